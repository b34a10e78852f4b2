''' <summary>
''' The jobs that talk to the module: connection, module number, port, port settings, distance,
''' temperature, laser, version and the module's error line.
''' </summary>
Public Class ModuleTest

    <Fact>
    Public Sub CheckConnection_IsOkWhenTheModuleAnswersAndFailsForAnotherModuleNumber()
        ' Rs232 starts as module 0 on COM1 at 19200-7-E, the settings frmMain opens with, so the
        ' check is answered.
        Using Driver As New Driver
            Driver.Click("btCheckConnect")
            Assert.Equal("Connect OK", Driver.Text("lbStatusLine"))

            ' Rs232 answers only lines that begin with "s0", so the check sent to module 1 as
            ' s1N00N goes unanswered; choosing a number alone resets the status.
            Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex = 1
            Assert.Equal("Connection not checked", Driver.Text("lbStatusLine"))
            Driver.Click("btCheckConnect")
            Assert.Equal("Connect failed", Driver.Text("lbStatusLine"))
            Assert.Contains("-> s1N00N", Driver.Text("tbTrace"))
        End Using
    End Sub

    <Fact>
    Public Sub Port_ThatCannotOpenShowsTheAccessError()
        Using Driver As New Driver
            ' Rs232's Open throws for any port but LS_MODULE_PORT, 1 by default, so COM2 fails and
            ' COM1 opens again below.
            Driver.Find(Of ComboBox)("cbPort").SelectedIndex = 1
            Assert.Equal("Cannot open port COM2", Driver.Text("lbStatusLine"))
            Assert.EndsWith("Open port COM2 @ 19200-7-E-1" & vbCrLf & "Port access error" & vbCrLf, Driver.Text("tbTrace"))

            Driver.Find(Of ComboBox)("cbPort").SelectedIndex = 0
            Driver.Click("btCheckConnect")
            Assert.Equal("Connect OK", Driver.Text("lbStatusLine"))
        End Using
    End Sub

    <Fact>
    Public Sub PortSettings_WithAutoSyncSwitchTheModuleAndTheProgram()
        Using Driver As New Driver
            ' Index 2 is 19200-8-N in Rs232's speed table; br+2 is acknowledged at the old speed
            ' before the module switches, and the port is then reopened at the new one.
            Dim Title = Driver.Dialog(Sub() Driver.Find(Of ComboBox)("cbPortSettings").SelectedIndex = 2)
            Assert.Equal("Port settings", Title)
            Assert.Contains("-> s0br+2", Driver.Text("tbTrace"))
            Assert.EndsWith("Open port COM1 @ 19200-8-N-1" & vbCrLf, Driver.Text("tbTrace"))
            Driver.Click("btCheckConnect")
            Assert.Equal("Connect OK", Driver.Text("lbStatusLine"))
        End Using
    End Sub

    <Fact>
    Public Sub PortSettings_WithoutAutoSyncSwitchOnlyTheProgram()
        Using Driver As New Driver
            ' Clicking turns auto sync off, so no br command or dialog comes; the port moves to
            ' 19200-8-N while the module still listens at 19200-7-E and drops every line.
            Driver.Click("cbAutoSync")
            Assert.Null(Driver.Dialog(Sub() Driver.Find(Of ComboBox)("cbPortSettings").SelectedIndex = 2))
            Assert.EndsWith("Open port COM1 @ 19200-8-N-1" & vbCrLf, Driver.Text("tbTrace"))
            Driver.Click("btCheckConnect")
            Assert.Equal("Connect failed", Driver.Text("lbStatusLine"))
        End Using
    End Sub

    <Fact>
    Public Sub PortSettings_ThatTheModuleDoesNotTakeAreReverted()
        Using Driver As New Driver
            ' Module 1 never acknowledges br+2, so speed 7 stays and the port is not reopened.
            Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex = 1
            Dim Title = Driver.Dialog(Sub() Driver.Find(Of ComboBox)("cbPortSettings").SelectedIndex = 2)
            Assert.Equal("Port settings not changed", Title)
            Assert.Equal(7, Driver.Find(Of ComboBox)("cbPortSettings").SelectedIndex)
            Assert.DoesNotContain("19200-8-N-1", Driver.Text("tbTrace"))
        End Using
    End Sub

    <Fact>
    Public Sub Distance_IsShownInTheUnitAndRescaledWhenItChanges()
        Using Driver As New Driver
            ' The module's 12345 in 0.1 mm is 1234.5 mm, shown as 1234; the unit change rescales
            ' the shown value at once, to 123 cm, and in metres a new measurement shows 1.
            Driver.Click("btStartDist")
            Assert.True(Driver.WaitFor(Function() Driver.Text("lbDist") = "1234"))
            Driver.Click("rbUnitCm")
            Assert.Equal("123", Driver.Text("lbDist"))
            Driver.Click("rbUnitM")
            Driver.Click("btStartDist")
            Assert.True(Driver.WaitFor(Function() Driver.Text("lbDist") = "1"))
        End Using
    End Sub

    <Fact>
    Public Sub Temperature_IsShownInDegrees()
        ' Rs232 reads the variable at each measurement and answers t-00000047, shown as -4.7 in
        ' the current culture; Finally restores the default 235 for the later tests.
        Environment.SetEnvironmentVariable("LS_MODULE_TEMPERATURE", "-47")
        Try
            Using Driver As New Driver
                Driver.Click("btStartTemp")
                Assert.True(Driver.WaitFor(Function() Driver.Text("lbTemp") = (-4.7F).ToString))
            End Using
        Finally
            Environment.SetEnvironmentVariable("LS_MODULE_TEMPERATURE", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub Laser_IsSwitchedOnAndOff()
        Using Driver As New Driver
            Driver.Click("btLaserOn")
            ' The status reads Command sent before the answer g0? is read, and OK after it.
            Assert.Equal("Command sent", Driver.Text("lbStatusLine"))
            Assert.True(Driver.WaitFor(Function() Driver.Text("tbTrace").EndsWith("-> s0o" & vbCrLf & "<- g0?" & vbCrLf)))
            Assert.Equal("OK", Driver.Text("lbStatusLine"))
            Driver.Click("btLaserOff")
            Assert.True(Driver.WaitFor(Function() Driver.Text("tbTrace").EndsWith("-> s0p" & vbCrLf & "<- g0?" & vbCrLf)))
        End Using
    End Sub

    <Fact>
    Public Sub Version_FillsTheSevenFields()
        Using Driver As New Driver
            Driver.Click("btGetVersion")
            Dim Fields = {"txtVerSWInterface", "txtVerSWBoard", "txtVerSWModule", "txtVerHWBoard", "txtVerHWRevision", "txtVerSerialNumber", "txtVerSerialDate"}
            ' The N00N answer splits into three fields of four characters, N01N into six and two,
            ' and the eight-digit N03N answer is shown as a short date.
            Assert.Equal({"1.01", "1.02", "1.03", "LSSTUB", "01", "00000001", New DateTime(2026, 8, 1).ToString("d")}, Fields.Select(Function(Name) Driver.Text(Name)))
        End Using
    End Sub

    <Fact>
    Public Sub Version_WithoutAnAnswerShowsTheError()
        Using Driver As New Driver
            Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex = 1
            ' The silent module 1 brings the Version dialog, leaves the fields empty and the tabs
            ' enabled again.
            Assert.Equal("Version", Driver.Dialog(Sub() Driver.Click("btGetVersion")))
            Assert.Equal("", Driver.Text("txtVerSWInterface"))
            Assert.True(Driver.Find(Of TabControl)("tabMain").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorLine_ShowsTheCodeAndItsText()
        ' Measure refuses a negative distance with @E255; the status shows the code with its text
        ' and the distance a dash.
        Environment.SetEnvironmentVariable("LS_MODULE_DISTANCE", "-5")
        Try
            Using Driver As New Driver
                Driver.Click("btStartDist")
                Assert.True(Driver.WaitFor(Function() Driver.Text("lbStatusLine") = "E255 - Measurement out of range"))
                Assert.Equal("-", Driver.Text("lbDist"))
            End Using
        Finally
            Environment.SetEnvironmentVariable("LS_MODULE_DISTANCE", Nothing)
        End Try
    End Sub

End Class
