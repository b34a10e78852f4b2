''' <summary>
''' Tracking: start, readouts with the new-value flag, sampled readouts, stop and leaving the tab.
''' </summary>
Public Class TrackingTest

    ''' <summary>
    ''' Starts tracking with the given sample time in seconds and waits for the module's
    ''' acknowledgement g0?.
    ''' </summary>
    Private Shared Sub StartTracking(ByVal Driver As Driver, ByVal SampleTime As String)
        Driver.Find(Of TextBox)("tbSampleTimeTracking").Text = SampleTime
        Driver.Click("btStartTracking")
        Assert.True(Driver.WaitFor(Function() Driver.Text("tbTrace").EndsWith("<- g0?" & vbCrLf)))
    End Sub

    <Fact>
    Public Sub Tracking_ReadsOutWithTheNewValueFlagAndStops()
        Using Driver As New Driver
            StartTracking(Driver, "1")
            ' One second is sent as f+100, a count of 10 ms steps in Rs232.
            Assert.Contains("-> s0f+100", Driver.Text("tbTrace"))
            Assert.False(Driver.Find(Of Button)("btStartTracking").Enabled)
            Driver.Click("btManualReadOut")
            ' The first readout counts the sample taken at start, one new value, and the distance
            ' 12345 shows as 1234 mm.
            Assert.True(Driver.WaitFor(Function() Driver.Text("lbNewMessageTracking") = "New value"))
            Assert.Equal("1234", Driver.Text("lbDistTracking"))
            Driver.Click("btManualReadOut")
            ' A second readout within the one-second period finds no sample since the first.
            Assert.True(Driver.WaitFor(Function() Driver.Text("lbNewMessageTracking") = "No new value"))
            Driver.Click("rbUnitCmTracking")
            Assert.Equal("123", Driver.Text("lbDistTracking"))

            Driver.Click("btStopTracking")
            ' Stop sends c, which the module acknowledges and after which it refuses q with E212.
            Assert.True(Driver.WaitFor(Function() Driver.Text("tbTrace").EndsWith("-> s0c" & vbCrLf & "<- g0?" & vbCrLf)))
            Assert.True(Driver.Find(Of Button)("btStartTracking").Enabled)
            Assert.False(Driver.Find(Of Button)("btManualReadOut").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub FastTracking_OverwritesValuesBetweenReadouts()
        Using Driver As New Driver
            Driver.Click("cbFastTracking")
            Assert.False(Driver.Find(Of TextBox)("tbSampleTimeTracking").Enabled)
            StartTracking(Driver, "1")
            ' Fast tracking sends f+0, which Rs232 takes as one value every 10 ms; after 0.1 s
            ' about ten are new, and any count above one is reported as 2.
            Assert.Contains("-> s0f+0", Driver.Text("tbTrace"))
            ' A condition that never holds makes WaitFor just pump messages for 0.1 s.
            Driver.WaitFor(Function() False, 0.1)
            Driver.Click("btManualReadOut")
            Assert.True(Driver.WaitFor(Function() Driver.Text("lbNewMessageTracking") = "New value, earlier ones overwritten"))
        End Using
    End Sub

    <Fact>
    Public Sub SampleTime_ThatIsNoNumberOrTooShortIsRefused()
        Using Driver As New Driver
            Driver.Find(Of TextBox)("tbSampleTimeTracking").Text = ""
            Assert.Equal("Format", Driver.Dialog(Sub() Driver.Click("btStartTracking")))
            Driver.Find(Of TextBox)("tbSampleTimeTracking").Text = "0.05"
            ' 0.05 s is a number but too short, so a different dialog comes; neither attempt
            ' starts tracking.
            Assert.Equal("Sample time", Driver.Dialog(Sub() Driver.Click("btStartTracking")))
            Driver.Find(Of TextBox)("tbSampleTimeTracking").Text = "1"
            Assert.DoesNotContain("-> s0f", Driver.Text("tbTrace"))
            Assert.True(Driver.Find(Of Button)("btStartTracking").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SampledReadOut_QueriesEverySampleTimeUntilStopped()
        Using Driver As New Driver
            ' Values are taken every 0.1 s and queried every 0.2 s; manual readout is disabled
            ' while the sampled one runs.
            StartTracking(Driver, "0.1")
            Driver.Find(Of TextBox)("tbSampleTimeReadOut").Text = "0.2"
            Driver.Click("btStartSampledReadOut")
            Assert.False(Driver.Find(Of Button)("btManualReadOut").Enabled)
            Dim Queries = Function() Text.RegularExpressions.Regex.Matches(Driver.Text("tbTrace"), "-> s0q").Count
            Assert.True(Driver.WaitFor(Function() Queries() >= 3))
            Assert.Equal("1234", Driver.Text("lbDistTracking"))

            Driver.Click("btStopSampledReadOut")
            Dim Sent = Queries()
            ' For half a second after stopping, no further q may be sent.
            Driver.WaitFor(Function() False, 0.5)
            Assert.Equal(Sent, Queries())
            Assert.True(Driver.Find(Of Button)("btManualReadOut").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SampledReadOut_WithoutAnswersShowsTheReadOutError()
        Using Driver As New Driver
            StartTracking(Driver, "0.1")
            Driver.Find(Of TextBox)("tbSampleTimeReadOut").Text = "0.1"
            Driver.Click("btStartSampledReadOut")
            ' From now on queries go to module 1, which Rs232 never answers.
            Driver.Find(Of ComboBox)("cbModuleID").SelectedIndex = 1
            Assert.True(Driver.WaitFor(Function() Driver.Text("lbStatusLine") = "No answer to the sampled readout"))
            ' When the message shows, eleven unanswered queries to module 1 are in the trace.
            Assert.Equal(11, Text.RegularExpressions.Regex.Matches(Driver.Text("tbTrace"), "-> s1q").Count)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingTheTabWhileTracking_WarnsAndStops()
        Using Driver As New Driver
            StartTracking(Driver, "1")
            ' Selecting another tab while tracking brings the Tracking warning, answered with OK,
            ' after which tracking is stopped with c.
            Dim Title = Driver.Dialog(Sub() Driver.SelectTab(Driver.Find(Of Control)("btStartDist")))
            Assert.Equal("Tracking", Title)
            Assert.True(Driver.WaitFor(Function() Driver.Text("tbTrace").EndsWith("-> s0c" & vbCrLf & "<- g0?" & vbCrLf)))
            Assert.True(Driver.Find(Of Button)("btStartTracking").Enabled)
        End Using
    End Sub

End Class
