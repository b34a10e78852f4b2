''' <summary>
''' The start, the window's layout, the configuration files, the menus and the trace.
''' </summary>
Public Class StartTest

    <Fact>
    Public Sub Start_ShowsFiveTabsTheTitleAndTheOpenedPort()
        ' The Driver deletes Default.cfg, so the start is on defaults and the first trace line
        ' opens COM1 at the module's own speed 19200-7-E.
        Using Driver As New Driver
            Dim Tabs = Driver.Find(Of TabControl)("tabMain").TabPages.Cast(Of TabPage).Select(Function(Page) Page.Name)
            Assert.Equal({"InterTab", "CmdTab", "TrackingTab", "OutputTab", "ConfigTab"}, Tabs)
            Dim Title = CType(Attribute.GetCustomAttribute(GetType(frmMain).Assembly, GetType(Reflection.AssemblyTitleAttribute)), Reflection.AssemblyTitleAttribute)
            Assert.Equal(Title.Title, Driver.Form.Text)
            Assert.Equal("Open port COM1 @ 19200-7-E-1" & vbCrLf, Driver.Text("tbTrace"))
            Assert.Equal("No default file: defaults set", Driver.Text("lbStatusLine"))
        End Using
    End Sub

    <Fact>
    Public Sub Layout_EachControlIsShownInsideItsParentApartFromTheOthers()
        Using Driver As New Driver
            ' Check is declared first so that the lambda can call itself for each child.
            Dim Check As Action(Of Control) = Nothing
            Check = Sub(Parent)
                        ' PictureBox1 is neither checked nor searched for children.
                        Dim Shown = Parent.Controls.Cast(Of Control).Where(Function(Child) Child.Name <> "PictureBox1").ToList
                        For Each Child In Shown
                            Assert.True(Child.Visible AndAlso Child.Width > 0 AndAlso Child.Height > 0, Child.Name)
                            Assert.True(Parent.ClientRectangle.Contains(Child.Bounds), Child.Name & " inside " & Parent.Name)
                            For Each Other In Shown
                                Assert.True(Child Is Other OrElse Not Child.Bounds.IntersectsWith(Other.Bounds), Child.Name & " apart from " & Other.Name)
                            Next
                            ' Tab pages share the same bounds and only the selected one is
                            ' visible, so a TabControl is not entered here; each page is checked
                            ' after being selected below.
                            If Not TypeOf Child Is TabControl Then Check(Child)
                        Next
                    End Sub
            Check(Driver.Form)
            For Each Page As TabPage In Driver.Find(Of TabControl)("tabMain").TabPages
                Driver.SelectTab(Page)
                Check(Page)
            Next
            ' The window must fit a 1024 x 768 screen.
            Assert.True(Driver.Form.Width <= 1024 AndAlso Driver.Form.Height <= 768)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultCfg_IsSavedOnCloseAndReadAtTheNextStart()
        Using Driver As New Driver
            ' Closing the first window saves Default.cfg in the working folder, and the second
            ' Driver keeps it and reads it at start.
            Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex = 3
            Driver.Click("rbUnitCm")
            Driver.Click("cbFastTracking")
            Driver.Find(Of TextBox)("tbMaxDist").Text = "500"
        End Using
        Using Driver As New Driver(KeepConfig:=True)
            Assert.Equal(3, Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex)
            Assert.True(Driver.Find(Of RadioButton)("rbUnitCm").Checked)
            Assert.True(Driver.Find(Of CheckBox)("cbFastTracking").Checked)
            ' Fast tracking, read back as checked, disables the sample time field.
            Assert.False(Driver.Find(Of TextBox)("tbSampleTimeTracking").Enabled)
            Assert.Equal("500", Driver.Text("tbMaxDist"))
            Assert.Equal("OK", Driver.Text("lbStatusLine"))
        End Using
    End Sub

    <Fact>
    Public Sub DefaultCfg_ThatCannotBeReadGivesTheDefaults()
        ' The folder may not exist yet, since only a Driver creates it, and the file is written
        ' before the Driver starts; its bytes are no readable configuration.
        IO.Directory.CreateDirectory(Driver.Folder)
        IO.File.WriteAllBytes(IO.Path.Combine(Driver.Folder, "Default.cfg"), {3, 0, 0, 0, 2})
        Using Driver As New Driver(KeepConfig:=True)
            Assert.Equal("The configuration file could not be read: defaults set", Driver.Text("lbStatusLine"))
            Assert.Equal(0, Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex)
            Assert.Equal("1000", Driver.Text("tbMaxDist"))
        End Using
    End Sub

    <Fact>
    Public Sub Configuration_IsSavedAndLoadedThroughTheFileMenu()
        Using Driver As New Driver
            Dim File = IO.Path.Combine(Driver.Folder, "saved.cfg")
            IO.File.Delete(File)
            ' Answers the file dialog: it searches the dialog's controls one level deep, types the
            ' path into the empty combo box and presses Save or Open.
            Dim ChooseFile = Sub(Dialog As Form)
                                 Dim Controls = Dialog.Controls.Cast(Of Control).SelectMany(Function(Child) Child.Controls.Cast(Of Control).Concat({Child}))
                                 Controls.OfType(Of ComboBox).First(Function(Box) Box.Text = "").Text = File
                                 Controls.OfType(Of Button).First(Function(Button) Button.Text = "Save" OrElse Button.Text = "Open").PerformClick()
                             End Sub
            Driver.Find(Of TextBox)("tbLevelOn1").Text = "1234"
            ' File menu item 1 brings the Save As dialog.
            Assert.Equal("Save As", Driver.Dialog(Sub() Driver.Form.Menu.MenuItems(0).MenuItems(1).PerformClick(), Answer:=ChooseFile))
            Assert.True(IO.File.Exists(File))

            Driver.Find(Of TextBox)("tbLevelOn1").Text = "1"
            Driver.Find(Of ComboBox)("cbPortSettings").SelectedIndex = 7
            ' File menu item 0 loads saved.cfg, which brings back 1234 and reopens the port at the
            ' loaded 19200-7-E-1.
            Driver.Dialog(Sub() Driver.Form.Menu.MenuItems(0).MenuItems(0).PerformClick(), Answer:=ChooseFile)
            Assert.Equal("1234", Driver.Text("tbLevelOn1"))
            Assert.EndsWith("Open port COM1 @ 19200-7-E-1" & vbCrLf, Driver.Text("tbTrace"))
        End Using
    End Sub

    <Fact>
    Public Sub Defaults_AreRestoredAfterTheConfirmationAndThePortOpened()
        Using Driver As New Driver
            Driver.Find(Of TextBox)("tbMaxDist").Text = "500"
            ' Auto sync is turned off so that the restore can be seen to check it again.
            Driver.Click("cbAutoSync")
            ' Cancel leaves every field as it is.
            Assert.Equal("Defaults", Driver.Dialog(Sub() Driver.Click("btDefault"), DialogResult.Cancel))
            Assert.Equal("500", Driver.Text("tbMaxDist"))

            Assert.Equal("Defaults", Driver.Dialog(Sub() Driver.Click("btDefault"), DialogResult.OK))
            Assert.Equal("1000", Driver.Text("tbMaxDist"))
            Assert.True(Driver.Find(Of CheckBox)("cbAutoSync").Checked)
            Assert.EndsWith("Defaults restored" & vbCrLf & "Open port COM1 @ 19200-7-E-1" & vbCrLf, Driver.Text("tbTrace"))
        End Using
    End Sub

    <Fact>
    Public Sub About_ShowsTheTitleAndOkClosesIt()
        Using Driver As New Driver
            Dim Shown As String = Nothing
            Dim About = Driver.Form.Menu.MenuItems(1).MenuItems(0)
            Assert.EndsWith(Driver.Form.Text, About.Text)
            Driver.Dialog(Sub() About.PerformClick(), Answer:=Sub(Dialog)
                                                                  Shown = Dialog.Controls.Find("lbTitle", True)(0).Text
                                                                  ' The dialog's AcceptButton closes it, so no modal
                                                                  ' form stays open.
                                                                  CType(Dialog.AcceptButton, Button).PerformClick()
                                                              End Sub)
            Assert.Equal(Driver.Form.Text, Shown)
            Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(Open) Open.Modal))
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Using Driver As New Driver
            ' File menu item 2 closes the window; the Driver's Dispose then returns at once for a
            ' disposed form.
            Driver.Form.Menu.MenuItems(0).MenuItems(2).PerformClick()
            Assert.True(Driver.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Trace_KeepsTheLastLinesAndClearEmptiesIt()
        Using Driver As New Driver
            For Count = 1 To 12
                Driver.Click("btStartTemp")
                ' Each query adds a sent and a received line, the module answering t+00000235 for
                ' its default 23.5 degrees.
                Assert.True(Driver.WaitFor(Function() Driver.Text("tbTrace").EndsWith("<- g0t+00000235" & vbCrLf)))
            Next
            Dim Lines = Driver.Find(Of TextBox)("tbTrace").Lines
            ' Twelve queries add 24 lines to the opening line, 25 in all, and the trace keeps only
            ' the last 20, so the open port line is gone.
            Assert.Equal(20, Lines.Length)
            Assert.DoesNotContain("Open port COM1 @ 19200-7-E-1", Lines)
            Driver.Click("btnClear")
            Assert.Equal("", Driver.Text("tbTrace"))
        End Using
    End Sub

End Class
