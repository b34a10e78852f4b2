''' <summary>
''' The download of the output configuration.
''' </summary>
Public Class OutputTest

    <Fact>
    Public Sub Download_SendsTheConfigurationAndReportsOk()
        Using Driver As New Driver
            Driver.Click("cbAutoMode")
            Assert.True(Driver.Find(Of TextBox)("tbAutoSampleTime").Enabled)
            Driver.Click("btDownload")
            Assert.Equal("Download OK", Driver.Text("lbStatusLine"))
            Dim Sent = Driver.Find(Of TextBox)("tbTrace").Lines.Where(Function(Line) Line.StartsWith("-> "))
            ' Each configuration command matches Rs232's pattern and is acknowledged; the v line
            ' carries 0 and the maximum distance 1000 in 0.1 mm, 00010000.
            Assert.Equal({"-> s0c", "-> s0vm+1", "-> s0ve+000", "-> s0v+00000000+00010000", "-> s01+00020050+00019950", _
                          "-> s02+00009950+00010050", "-> s0s", "-> s0A+00000100"}, Sent)
        End Using
    End Sub

    <Fact>
    Public Sub Download_WithoutAnAnswerShowsTheError()
        Using Driver As New Driver
            Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex = 1
            ' Module 1 stays silent, so the Download dialog comes and the tabs are enabled again.
            Assert.Equal("Download", Driver.Dialog(Sub() Driver.Click("btDownload")))
            Assert.True(Driver.Find(Of TabControl)("tabMain").Enabled)
            Assert.NotEqual("Download OK", Driver.Text("lbStatusLine"))
        End Using
    End Sub

    <Fact>
    Public Sub Download_OfAFieldThatIsNoNumberShowsTheFormatMessage()
        Using Driver As New Driver
            Driver.Find(Of TextBox)("tbMinDist").Text = "near"
            ' The text is refused before the v command is sent; it is put back to 0 before the
            ' window closes and saves Default.cfg.
            Assert.Equal("Format", Driver.Dialog(Sub() Driver.Click("btDownload")))
            Assert.DoesNotContain("-> s0v+", Driver.Text("tbTrace"))
            Driver.Find(Of TextBox)("tbMinDist").Text = "0"
        End Using
    End Sub

End Class
