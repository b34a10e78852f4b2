Option Explicit On 

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '*****************************************************************************
    'Menu Section
    '*****************************************************************************
    <DebuggerStepThrough()> _
    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click

        Dim frm As New frmAbout

        frm.ShowDialog(Me)
        ' ShowDialog does not dispose the form when it closes, so it is disposed here.
        frm.Dispose()

    End Sub

    <DebuggerStepThrough()> _
    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        Me.Close()

    End Sub
    '*****************************************************************************
    'Communication section
    '*****************************************************************************

    'Initialization function for CommPort
    Private Function InitializeComm() As Boolean

        'Conversion data for trace to code
        Dim ParityAnswer As String
        Dim StopBitAnswer As String

        Try

            'Determine exactly the answer for parity and stopbits
            Select Case CommPort.Parity
                ' The trace shows the settings in short form, such as "1 @ 9600-8-N-1". Parity or
                ' stop-bit values not listed leave that part empty.
                Case Rs232.DataParity.Parity_None : ParityAnswer = "N"
                Case Rs232.DataParity.Parity_Even : ParityAnswer = "E"
                Case Rs232.DataParity.Parity_Odd : ParityAnswer = "O"
                Case Rs232.DataParity.Parity_Mark : ParityAnswer = "M"
            End Select

            Select Case CommPort.StopBit
                Case Rs232.DataStopBit.StopBit_1 : StopBitAnswer = "1"
                Case Rs232.DataStopBit.StopBit_2 : StopBitAnswer = "2"
            End Select

            'Write settings to trace
            WriteMessage(ResMsg.GetString("Trace_Open") & CStr(ActivePort) & " @ " & CommPort.BaudRate.ToString & "-" & CommPort.DataBit.ToString & "-" & ParityAnswer & "-" & StopBitAnswer, True)

            'Open Commport; at the start the status of the configuration file stays
            If Not Startup Then lbStatusLine.Text = ResMsg.GetString("Status_NotChecked")
            ' ActivePort is a 1-based port number. The read timer starts only after Open succeeds.
            CommPort.Open(ActivePort)

            'Clear Readbuffer
            ReadBuf = ""

            'Start reading from commport
            tmrReadCommPort.Enabled = True

            'Initialization of the commport was successfull
            InitializeComm = True

        Catch exc As Exception

            WriteMessage(ResMsg.GetString("Trace_AccessError"), True)
            lbStatusLine.Text = ResMsg.GetString("Trace_AccessErrorStatus") & CStr(ActivePort)

            'Initialization of the commport was not successfull
            InitializeComm = False

        End Try

    End Function

    Private Sub CloseComm(ByVal SendStopCmd As Boolean)

        If SendStopCmd Then
            WriteComm("s" & ModuleID.ToString & "c", True)
            ' The sleep blocks the UI thread while the module answers. DoEvents then lets a
            ' pending read tick pick up the reply before the timer is stopped below.
            Threading.Thread.Sleep(AnswerTimeOut)
            Application.DoEvents()
        End If

        Try

            'Stop reading from commport
            tmrReadCommPort.Enabled = False

            'Close Commport
            CommPort.Close()

        Catch exc As Exception

            WriteMessage(ResMsg.GetString("Trace_AccessError"), True)
            lbStatusLine.Text = ResMsg.GetString("Trace_AccessError")

        End Try

    End Sub

    'Subroutine to write to Comm Port
    Private Sub WriteComm(ByVal Cmd As String, ByVal WriteStatusSent As Boolean)

        ' Clearing ReadBuf drops any half-received line, so each reply is built in an empty
        ' buffer.
        Try

            'Clear Readbuffer
            ReadBuf = ""

            'Send string and linefeed
            CommPort.Write(Cmd & vbCrLf)

            'WriteMessage to trace
            WriteMessage("-> " & Cmd, True)
            If WriteStatusSent Then
                lbStatusLine.Text = ResMsg.GetString("Status_Sent")
            End If

            'Leave Comm-portbuffers time to work with last outgoing char
            Application.DoEvents()

        Catch exc As Exception

            WriteMessage(ResMsg.GetString("Trace_AccessError"), True)
            lbStatusLine.Text = ResMsg.GetString("Trace_AccessError")

        End Try

    End Sub

    '*****************************************************************************
    'Timers
    '*****************************************************************************

    'tmrReadCommPort.Event was inserted
    Private Sub tmrReadCommPort_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tmrReadCommPort.Tick

        Dim ReadCharValue As Char

        Try

            'Read the port
            Do Until CommPort.Read(1) = -1

                ' Read(1) leaves the single byte in InputStream(0) and returns -1 once nothing is
                ' waiting, which ends the drain until the next tick. ReadBuf keeps a partial line
                ' between ticks.
                ReadCharValue = Chr(CommPort.InputStream(0))

                If ReadCharValue <> vbCr And ReadCharValue <> vbLf Then

                    'Build up answer in ReadBuffer
                    ReadBuf = ReadBuf & ReadCharValue

                ElseIf ReadCharValue = vbLf Then

                    ' Empty and one-character lines are not evaluated, but ReadBuf is still
                    ' cleared. EvalReadBuf runs before EvalReadBufError, so on a long non-error
                    ' line the status ends as "OK" after any answer handling.
                    If ReadBuf.Length > 1 Then

                        'Write answer to trace
                        WriteMessage("<- " & ReadBuf, True)

                        'Evaluate Readbuffer Answers
                        EvalReadBuf()

                        'Evaluate Readbuffer Errors
                        EvalReadBufError()

                    End If

                    'Make Read-buffer empty for reloading
                    ReadBuf = ""

                End If
            Loop

        Catch exc As Exception

        End Try

    End Sub

    '*****************************************************************************
    'General subroutines for communication section
    '*****************************************************************************

    Private Function WaitForAnswer(ByVal Command As String, ByVal Answer As String, ByVal TimeOut As Integer, ByVal Evaluate As Boolean) As Integer

        Dim ReadCharValue As Char
        Dim WaitCount As Integer = 1
        Dim AnswerFound As Integer = 0
        Dim ReadBufAnswer As String

        'Stop reading from commport
        tmrReadCommPort.Enabled = False

        'writeMessage Command to commport
        WriteComm(Command, True)

        ' The read timer is off from before the command goes out until the end, so the reply bytes
        ' are read here and not by tmrReadCommPort_Tick. It is switched back on even after an
        ' exception.
        Try

            'Do While not ok answer is found or no three time-outs occured, read commports
            Do While AnswerFound = 0 And WaitCount <= MaxIterTimeOut
                ' WaitCount starts at 1, so the loop makes at most three passes. A silent module
                ' costs about three times TimeOut before 0 is returned.
                WaitCount = WaitCount + 1

                'Wait for answer(s) to arrive
                Threading.Thread.Sleep(TimeOut)
                Application.DoEvents()

                'Do until no chars any more and compare always with desired answer
                Do Until CommPort.Read(1) = -1

                    ReadCharValue = Chr(CommPort.InputStream(0))
                    Application.DoEvents()

                    ' Only the first Answer.Length characters of a line are compared, so "g0N00N"
                    ' matches any line that starts with it, whatever follows.
                    If ReadCharValue <> vbCr And ReadCharValue <> vbLf Then

                        'Build up answer in ReadBuffer
                        ReadBuf = ReadBuf & ReadCharValue

                    ElseIf ReadCharValue = vbLf Then

                        'End of answer detected, start checking
                        'Write answer to trace
                        WriteMessage("<- " & ReadBuf, True)

                        'Evaluate Readbuffer Errors
                        If EvalReadBufError() Then

                            'Stop searching for answers, error situation encountered
                            AnswerFound = 2

                        Else
                            'Check answer against required answer
                            If ReadBuf.Length >= Answer.Length Then

                                'ONLY READ THE NEEDED LENGTH OF THE CHARACTERS
                                ReadBufAnswer = ReadBuf.Substring(0, Answer.Length)

                                'Compare is important with same length of arguments!
                                If ReadBufAnswer = Answer Then

                                    'Exit function because answer is found
                                    AnswerFound = 1

                                End If

                            End If

                            'Evaluate Readbuffer Answers
                            If Evaluate And AnswerFound = 1 Then
                                ' Only the matching line is evaluated, and only when Evaluate is
                                ' True.
                                EvalReadBuf()
                            End If

                            'Make Read-buffer empty for reloading
                            ReadBuf = ""

                        End If

                    End If

                Loop
            Loop

        Catch exc As Exception

        End Try

        'Start reading for answers again
        tmrReadCommPort.Enabled = True

        ' 0 means no matching line within three waits, 1 means a line began with Answer, and 2
        ' means the module sent an error line. Draining goes on after a match, so a later error
        ' line in the same batch turns 1 into 2.
        WaitForAnswer = AnswerFound

    End Function

    'Evaluate incoming data in the input buffer
    Private Sub EvalReadBuf()

        'Local variables
        Dim CurrentDistance As Single
        Dim ReadBufMsg As String
        Dim ReadBufCmd As String
        Dim ValueSingle As Single
        Dim ValueInteger As Integer
        Dim Year As Integer
        Dim Month As Integer
        Dim Day As Integer
        Dim ValueString As String
        Dim SerialDate As DateTime

        Try

            'Construct ASCII-answer of Module
            ReadBufCmd = "g" & ModuleID.ToString

            ' The three-character slices assume a single-digit ModuleID, so that "g", the digit
            ' and one letter fill them. With ModuleID 10 or higher no prefix here can match.
            If ReadBuf.Length >= 3 Then

                ReadBufMsg = ReadBuf.Substring(0, 3)

                'General ? - Command
                If ReadBufMsg = ReadBufCmd & "?" Then

                    WriteErrorCode("")

                End If

                'General ? - Command
                If (ReadBuf.Length = 4) Then

                    ' A four-character line of ReadBufCmd, any character, then "?" also counts as
                    ' an acknowledgement.
                    If (ReadBufMsg.Substring(0, 2) = ReadBufCmd) And _
                    (ReadBuf.Substring(3, 1) = "?") Then

                        WriteErrorCode("")

                    End If

                End If

                ' This needs at least 12 characters: the 3-character prefix, one skipped character
                ' at index 3, then 8 digits at index 4. "g0g+00012345" with DistGain 0.1 gives
                ' 1234.5, and CInt rounds half to even, so 1234 is shown.
                If (ReadBufMsg = ReadBufCmd & "g") AndAlso (ReadBuf.Length >= (3 + 8 + 1)) Then

                    'Extract distance, relevant since the distance is built on as a string
                    'Pay attention to the way the gain is applied
                    ValueSingle = CSng(ReadBuf.Substring(4, 8))
                    CurrentDistance = ValueSingle * DistGain
                    lbDist.Text = CInt(CurrentDistance)

                End If

                If (ReadBufMsg = ReadBufCmd & "t") AndAlso (ReadBuf.Length >= (3 + 8 + 1)) Then

                    'Extract temperature, relevant since the temperature is built on as a string
                    'Pay attention to the way the gain is applied
                    ValueSingle = CSng(ReadBuf.Substring(3, 9))
                    ' The gain is fixed at 0.1 and there is no rounding, so raw 235 displays as
                    ' 23.5.
                    Dim CurrentTemperature As Single = ValueSingle * 0.1F
                    lbTemp.Text = CurrentTemperature

                End If

                ' This needs 14 characters because the flag sits at index 13, after a skipped
                ' character at 12. The distance uses DistGainTracking, which UnitChanged leaves
                ' untouched.
                If (ReadBufMsg = ReadBufCmd & "q") AndAlso (ReadBuf.Length >= (3 + 8 + 1 + 1 + 1)) Then

                    'Reset the readout counter because new readout received
                    CountAnswerSampled = CountAnswerSampled_Reload

                    'Extract distance, relevant since the distance is built on as a string
                    'Pay attention to the way the gain is applied
                    ValueSingle = CSng(ReadBuf.Substring(4, 8))
                    CurrentDistance = ValueSingle * DistGainTracking
                    lbDistTracking.Text = CInt(CurrentDistance)

                    'New Measurement indication
                    ValueInteger = CInt(ReadBuf.Substring(13, 1))
                    ' 0 or less shows Tracking_No, 1 shows Tracking_Yes, 2 and up shows
                    ' Tracking_Overwritten. A non-digit throws and is swallowed after the distance
                    ' label is already updated.
                    If ValueInteger <= 0 Then
                        lbNewMessageTracking.Text = ResMsg.GetString("Tracking_No")
                    ElseIf ValueInteger = 1 Then
                        lbNewMessageTracking.Text = ResMsg.GetString("Tracking_Yes")
                    Else
                        lbNewMessageTracking.Text = ResMsg.GetString("Tracking_Overwritten")
                    End If

                End If

            End If

            ' These replies use a 6-character prefix such as "g0N00N"; index 6 is skipped and the
            ' fields start at index 7.
            If ReadBuf.Length >= 15 Then

                'Extend string to suit name comparison
                ReadBufMsg = ReadBuf.Substring(0, 6)

                'Version module
                'Answer from module
                If (ReadBufMsg = ReadBufCmd & "N00N") AndAlso (ReadBuf.Length >= (7 + 4 + 4 + 4)) Then

                    'Software Version (4 characters: S9.99)
                    txtVerSWInterface.Text = ReadBuf.Substring(7, 4)
                    ' The module version ends at index 18, within the 19 characters checked above.
                    txtVerSWBoard.Text = ReadBuf.Substring(11, 4)
                    txtVerSWModule.Text = ReadBuf.Substring(15, 4)

                End If

                If ReadBufMsg = ReadBufCmd & "N01N" Then

                    'Hardware-number and revision
                    txtVerHWBoard.Text = ReadBuf.Substring(7, 6)
                    txtVerHWRevision.Text = ReadBuf.Substring(13, 2)

                End If

                If ReadBufMsg = ReadBufCmd & "N02N" Then

                    'Hardware serial number
                    txtVerSerialNumber.Text = ReadBuf.Substring(7, 8)

                End If

                If ReadBufMsg = ReadBufCmd & "N03N" Then

                    'Hardware serial date (8 digits)
                    ValueString = ReadBuf.Substring(7, 8)
                    ' Eight digits start at index 7: four for the year, two for the month, two for
                    ' the day. A non-numeric or impossible date throws and the field keeps its old
                    ' text.
                    Year = CInt(ValueString.Substring(0, 4))
                    Month = CInt(ValueString.Substring(4, 2))
                    Day = CInt(ValueString.Substring(6, 2))
                    ' The numbers are read as a date in the current UI culture's calendar, and "d"
                    ' prints that culture's short date pattern.
                    SerialDate = New DateTime(Year, Month, Day, Threading.Thread.CurrentThread.CurrentUICulture.Calendar)
                    txtVerSerialDate.Text = SerialDate.ToString("d")

                End If

            End If

        Catch exc As Exception

        End Try

    End Sub

    'Evaluate incoming data in the input buffer
    Private Function EvalReadBufError() As Boolean

        'Local variables
        Dim ReadBufMsg As String
        Dim ReadBufCmd As String
        Dim ErrorCode As String

        EvalReadBufError = False

        ' Lines under 7 characters leave the status alone. A non-error line of 7 or more
        ' characters resets it to "OK".
        If ReadBuf.Length >= 7 Then

            'Parse Readbuffer to get message byte(s)
            ReadBufMsg = ReadBuf.Substring(0, 3)

            'Construct ASCII-answer of Module
            ReadBufCmd = "g" & ModuleID.ToString

            'General error-command (4 bytes)
            If ReadBufMsg = ReadBufCmd & "@" Then

                'Reset the readout counter because new readout received
                CountAnswerSampled = CountAnswerSampled_Reload

                'Write error code message
                ErrorCode = ReadBuf.Substring(3, 4)
                ' The error code is the four characters after the prefix, such as "E203" in
                ' "g0@E203".
                WriteErrorCode(ErrorCode)

                'Report error back
                EvalReadBufError = True

                'Clear the displayed distances if an error occurs
                lbDist.Text = "-"
                ' With "-" in lbDist, a later unit change fails to parse it; UnitChanged swallows
                ' that and only the gain changes.
                lbDistTracking.Text = "-"

            Else

                'Write ok status
                WriteErrorCode("")

            End If
        End If

    End Function

    'Write the error code to the right text area
    Private Sub WriteErrorCode(ByVal ErrorCode As String)

        Dim ErrorText As String = Nothing

        If ErrorCode = "" Then
            lbStatusLine.Text = "OK"
        Else

            'Write language specific error code
            If ErrorCode >= "E200" And ErrorCode <= "E259" Then
                ' The range tests compare strings, which order correctly for "E" plus three
                ' digits. "E203" looks up "Error_203", while 260 to 299 and 300 to 399 each share
                ' one text.
                ErrorText = ResErr.GetString("Error_" & ErrorCode.Substring(1, 3))
            End If
            If ErrorCode >= "E260" And ErrorCode <= "E299" Then
                ErrorText = ResErr.GetString("Error_260_299")
            End If
            If ErrorCode >= "E300" And ErrorCode <= "E399" Then
                ErrorText = ResErr.GetString("Error_300_399")
            End If
            ' Comparing a String to Nothing is also True for "", so an empty text falls back to
            ' Error_Else, as does a code outside all ranges.
            If ErrorText = Nothing Then
                ErrorText = ResErr.GetString("Error_Else")
            End If

            'Write full error message
            ErrorText = ErrorCode & " - " & ErrorText
            lbStatusLine.Text = ErrorText

        End If

    End Sub

    'Add line to memory trace
    Private Sub WriteMessage(ByVal message As String, ByVal linefeed As Boolean)

        Dim CountTextLines As Integer
        Dim PreviousLines() As String

        tbTrace.Text += message

        If linefeed = True Then
            tbTrace.Text += vbCrLf
        End If

        'Check contents
        If linefeed = True Or message = vbLf Then

            'Find out number of lines
            'Fill array with lines from textbox
            PreviousLines = tbTrace.Lines

            'Remove first part of lines
            If PreviousLines.GetUpperBound(0) > MaxTextLines Then

                'Remove all text
                tbTrace.Text = ""

                ' Once the trace holds more than MaxTextLines lines, it is rebuilt from Lines(1)
                ' to Lines(MaxTextLines). This drops the oldest line and the empty last element
                ' that follows the final CrLf.
                CountTextLines = 1

                Do

                    'Add the rest of the lines
                    tbTrace.Text += PreviousLines(CountTextLines) & vbCrLf

                    'Add one to counter
                    CountTextLines = CountTextLines + 1

                Loop Until CountTextLines > MaxTextLines

            End If
        End If

    End Sub

    'Converts a item from a fixed size out of an integer value
    '(adds leading 0's to the left of the value)
    Private Function ConvertInt(ByVal ValueInt As Integer, ByVal Size As Integer) As String

        ' Leading zeros pad the value to Size, so ConvertInt(7, 3) gives "007". A value already
        ' Size long or longer is returned unchanged.
        Dim IntToString As String = CStr(ValueInt)
        Dim CountZeros As Integer

        'Adding extra zero's in front of the value
        If IntToString.Length < Size Then
            For CountZeros = IntToString.Length + 1 To Size
                IntToString = "0" & IntToString
            Next
        End If

        'Give back the added string
        ConvertInt = IntToString

    End Function

    '*****************************************************************************
    'Controls Gui-Section
    '*****************************************************************************

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Close calibration module
        Me.Close()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClear.Click

        'Empty all trace text
        tbTrace.Text = ""

    End Sub

    'Set Moduleid
    Private Sub cbModuleID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cbModuleID.SelectedIndexChanged

        ' The list index is the module number sent in every command: index 0 gives "s0g".
        ModuleID = cbModuleID.SelectedIndex

        'Only if program has started overwrite status
        If Not Startup Then
            lbStatusLine.Text = ResMsg.GetString("Status_NotChecked")
        End If

    End Sub

    'Set ActivePort
    Private Sub cbPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cbPort.SelectedIndexChanged

        Dim NewPort As Integer

        'Only if program has started close and reopen
        If Not Startup Then

            'Count starts at 0 but ports at 1
            NewPort = cbPort.SelectedIndex + 1

            'Only if the port selection has changed
            If NewPort <> ActivePort Then

                'Close current Comm-port without stop command
                CloseComm(False)

                'Set new ActivePort
                ActivePort = NewPort

                'Start up Comm-port
                InitializeComm()

            End If

        End If

    End Sub

    'Set device speed
    Private Sub SetPortSettings(ByVal PortSettings As Integer)

        'Set commport settings for internal use
        Select Case PortSettings
            ' The case number must match the list order of cbPortSettings, because the same index
            ' is sent to the module in the "br+" command. Indexes outside 0 to 9 leave the
            ' previous speed, data bits and parity; the stop bit is always set to 1.
            Case 0 'According to manual
                CommPort.BaudRate = 1200
                CommPort.DataBit = 8
                CommPort.Parity = Rs232.DataParity.Parity_None

            Case 1
                CommPort.BaudRate = 9600
                CommPort.DataBit = 8
                CommPort.Parity = Rs232.DataParity.Parity_None

            Case 2
                CommPort.BaudRate = 19200
                CommPort.DataBit = 8
                CommPort.Parity = Rs232.DataParity.Parity_None

            Case 3
                CommPort.BaudRate = 1200
                CommPort.DataBit = 7
                CommPort.Parity = Rs232.DataParity.Parity_Even

            Case 4
                CommPort.BaudRate = 2400
                CommPort.DataBit = 7
                CommPort.Parity = Rs232.DataParity.Parity_Even

            Case 5
                CommPort.BaudRate = 4800
                CommPort.DataBit = 7
                CommPort.Parity = Rs232.DataParity.Parity_Even

            Case 6
                CommPort.BaudRate = 9600
                CommPort.DataBit = 7
                CommPort.Parity = Rs232.DataParity.Parity_Even

            Case 7
                CommPort.BaudRate = 19200
                CommPort.DataBit = 7
                CommPort.Parity = Rs232.DataParity.Parity_Even

            Case 8
                CommPort.BaudRate = 38400
                CommPort.DataBit = 8
                CommPort.Parity = Rs232.DataParity.Parity_None

            Case 9
                CommPort.BaudRate = 38400
                CommPort.DataBit = 7
                CommPort.Parity = Rs232.DataParity.Parity_Even
        End Select

        'Common value
        CommPort.StopBit = Rs232.DataStopBit.StopBit_1

    End Sub

    Private Sub cbPortSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cbPortSettings.SelectedIndexChanged

        'Define NewPortSetting
        Dim NewPortSettings As Integer

        'Define response to wait for
        Dim Response As Integer = 1

        'Only if program has started close and reopen
        If Not Startup Then

            'Selected index is the port setting number
            NewPortSettings = cbPortSettings.SelectedIndex

            'Only if the port selection has changed
            If NewPortSettings <> ActivePortSettings Then

                ' The status holds "?" until the outcome is known.
                lbStatusLine.Text = "?"

                'Ask to set PC and module to selected baudrate (or if already set, change result is 1
                If cbAutoSync.Checked Then

                    'Switch of NavigatorTabs
                    tabMain.Enabled = False

                    'Status while trying to connect is updated here
                    lbStatusLine.Text = ResMsg.GetString("Status_Wait")
                    ' DoEvents paints the wait status before WaitForAnswer blocks the UI thread.
                    Application.DoEvents()

                    'If your answer is here that if you have this setting now - It will change over to another setting
                    Response = WaitForAnswer("s" & ModuleID.ToString & "br+" & CStr(NewPortSettings), _
                                             "g" & ModuleID.ToString & "?", AnswerTimeOutPortSet, False)

                    ' The change command goes out at the old speed, and a reply starting with "g",
                    ' the module digit and "?" counts as acknowledgement. Response 2, an error
                    ' reply, shows no message and falls through to the revert.
                    If Response = 1 Then MessageBox.Show(ResMsg.GetString("AutoSync_Line1") & vbCrLf & _
                                                         ResMsg.GetString("AutoSync_Line2") & vbCrLf & _
                                                         ResMsg.GetString("AutoSync_Line3") & vbCrLf & _
                                                         ResMsg.GetString("AutoSync_Line4") & vbCrLf & _
                                                         ResMsg.GetString("AutoSync_Line5") & vbCrLf & _
                                                         ResMsg.GetString("AutoSync_Line6"), _
                                                         ResMsg.GetString("AutoSync_Title"), _
                                                         MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    If Response = 0 Then MessageBox.Show(ResMsg.GetString("AutoSyncError_Line1") & vbCrLf & _
                                                         ResMsg.GetString("AutoSyncError_Line2") & vbCrLf & _
                                                         ResMsg.GetString("AutoSyncError_Line3"), _
                                                         ResMsg.GetString("AutoSyncError_Title"), _
                                                         MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    'Switch on NavigatorTabs
                    tabMain.Enabled = True

                End If

                ' Response stays 1 when AutoSync is off, so no command is sent and only the PC
                ' side switches speed. Setting SelectedIndex back re-enters this handler, which
                ' then does nothing because the index equals ActivePortSettings.
                If Response = 1 Then

                    'Close current Comm-port without stop command
                    CloseComm(False)

                    'Set new ActivePort Settings
                    ActivePortSettings = NewPortSettings
                    SetPortSettings(ActivePortSettings)

                    'Start up Comm-port
                    InitializeComm()

                Else

                    'Reset to previous port-setting
                    cbPortSettings.SelectedIndex = ActivePortSettings

                End If

            End If
        End If

    End Sub

    '*****************************************************************************
    'Options Gui-Section
    '*****************************************************************************

    Private Sub btCheckConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCheckConnect.Click

        Dim Response As Integer = 1

        ' Closing first lets the check reopen the port from scratch. If InitializeComm fails, the
        ' access error status stays.
        CloseComm(False)

        If InitializeComm() Then

            'Obtain SW Version information
            Response = WaitForAnswer("s" & ModuleID.ToString & "N00N", "g" & ModuleID.ToString & "N00N", _
                                      AnswerTimeOut, False)

            ' Response 2 sets neither text, leaving the device error shown by WriteErrorCode.
            If Response = 1 Then lbStatusLine.Text = ResMsg.GetString("Status_ConnectOk")
            If Response = 0 Then lbStatusLine.Text = ResMsg.GetString("Status_ConnectFail")

        End If

    End Sub

    '*****************************************************************************
    'Distance Gui-Section
    '*****************************************************************************

    Private Sub btStartDist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStartDist.Click

        'Start Measuring
        WriteComm("s" & ModuleID.ToString & "g", True)

    End Sub

    Private Sub btStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Stop Measuring
        WriteComm("s" & ModuleID.ToString & "c", True)

    End Sub

    Private Sub btStartTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStartTemp.Click

        'Start Measuring
        WriteComm("s" & ModuleID.ToString & "t", True)

    End Sub

    Private Sub btLaserOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLaserOn.Click

        'Switch laser on
        WriteComm("s" & ModuleID.ToString & "o", True)

    End Sub

    Private Sub btLaserOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLaserOff.Click

        'Switch laser off
        WriteComm("s" & ModuleID.ToString & "p", True)

    End Sub

    Private Sub rbUnitMm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rbUnitMm.CheckedChanged

        If rbUnitMm.Checked Then
            'Display distance in mm
            UnitChanged(0.1)
        End If

    End Sub

    Private Sub rbUnitCm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rbUnitCm.CheckedChanged

        If rbUnitCm.Checked Then
            'Display distance in cm
            UnitChanged(0.01)
        End If

    End Sub

    Private Sub rbUnitM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rbUnitM.CheckedChanged

        If rbUnitM.Checked Then
            'Display distance in m
            UnitChanged(0.0001)
        End If

    End Sub

    'Recalculate the displayed value
    Private Sub UnitChanged(ByVal NewDistGain As Single)

        Dim CurrentDistance As Single
        Dim OldDistGain As Single

        Try
            'Select current gain-status
            OldDistGain = DistGain

            'Select new gain for use in other subroutines
            DistGain = NewDistGain

            'Recalculate current measured value
            'Pay attention that you recalculate from current * oldgain -> new current * newgain for accurate display
            CurrentDistance = CSng(lbDist.Text)
            ' The shown number is rescaled by the gain ratio. 1234 in mm becomes 1234 × (0.01 /
            ' 0.1) = 123.4 in cm, shown as 123.
            CurrentDistance = CurrentDistance * (DistGain / OldDistGain)
            lbDist.Text = CInt(CurrentDistance)

        Catch exc As Exception

        End Try

    End Sub

    '*****************************************************************************
    'Buttons for Tracking Gui-Section
    '*****************************************************************************

    Private Sub btStartTracking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btStartTracking.Click

        Dim SampleTimeTrackingInternal As Single

        Try

            'Check the value format
            If cbFastTracking.Checked Then
                ' Fast tracking sends "f+0".
                SampleTimeTrackingInternal = 0
            Else
                'Extract the value out of textbox with exceptionhandling
                SampleTimeTrackingInternal = CSng(tbSampleTimeTracking.Text) * 100
                ' The input is multiplied by 100, so "0.5" sends "f+50", and anything below 0.1 is
                ' rejected. Non-numeric text raises InvalidCastException from CSng.
                If SampleTimeTrackingInternal < 10 Then Throw New ArgumentOutOfRangeException
            End If

            'Write command
            WriteComm("s" & ModuleID.ToString & "f+" & CInt(SampleTimeTrackingInternal).ToString, True)

            'Set tracking variable
            IsTracking = True

            'ToolStrip buttons
            btManualReadOut.Enabled = True
            btStartSampledReadOut.Enabled = True
            btStopSampledReadOut.Enabled = False

            'Change form
            'Enable Sample Readout Textbox
            lbSampleTimeReadOut.Enabled = True
            lbSampleTimeReadOutUnit.Enabled = True
            tbSampleTimeReadOut.Enabled = True

            'Disable User Sample Tracking Textbox and checkbox fast tracking
            lbSampleTimeTracking.Enabled = False
            lbSampleTimeTrackingUnit.Enabled = False
            tbSampleTimeTracking.Enabled = False
            cbFastTracking.Enabled = False

            'Disable Start-tracking button
            btStartTracking.Enabled = False

        Catch exc As Exception When TypeOf exc Is InvalidCastException OrElse TypeOf exc Is OverflowException
            MessageBox.Show(ResMsg.GetString("FormatCheck_Line1"), _
                            ResMsg.GetString("FormatCheck_Title"), _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch exc As ArgumentOutOfRangeException
            MessageBox.Show(ResMsg.GetString("SampleTimeCheck_Line1"), _
                            ResMsg.GetString("SampleTimeCheck_Title"), _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub btStopTracking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btStopTracking.Click

        'Stop any sampled readouts
        btStopSampledReadOut_Click(sender, e)

        'Write command
        WriteComm("s" & ModuleID.ToString & "c", True)

        'Reset tracking variable
        IsTracking = False

        'ToolStrip buttons
        btManualReadOut.Enabled = False
        btStartSampledReadOut.Enabled = False
        btStopSampledReadOut.Enabled = False

        'Disable Sample Readout Textbox
        lbSampleTimeReadOut.Enabled = False
        lbSampleTimeReadOutUnit.Enabled = False
        tbSampleTimeReadOut.Enabled = False

        'Enable User Sample Tracking Textbox and checkbox fast tracking depending on value arrangement
        If cbFastTracking.Checked = False Then
            lbSampleTimeTracking.Enabled = True
            lbSampleTimeTrackingUnit.Enabled = True
            tbSampleTimeTracking.Enabled = True
        End If
        cbFastTracking.Enabled = True

        'Enable Start-tracking button
        btStartTracking.Enabled = True

    End Sub

    Private Sub btManualReadOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btManualReadOut.Click

        'Retrieve distance manually
        WriteComm("s" & ModuleID.ToString & "q", True)

    End Sub

    Private Sub cbFastTracking_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cbFastTracking.CheckedChanged

        If cbFastTracking.Checked Then
            'Disable sample time for tracking when doing fast tracking
            tbSampleTimeTracking.Enabled = False
            lbSampleTimeTracking.Enabled = False
            lbSampleTimeTrackingUnit.Enabled = False
        Else
            'Enable sample time for tracking when doing slow tracking
            tbSampleTimeTracking.Enabled = True
            lbSampleTimeTracking.Enabled = True
            lbSampleTimeTrackingUnit.Enabled = True
        End If

    End Sub

    Private Sub btStartSampledReadOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btStartSampledReadOut.Click

        'Check the value format
        Try

            'Extract the reloadvalue out of textbox with exceptionhandling
            SampledReadOutReload = CSng(tbSampleTimeReadOut.Text) * 100

            ' The minimum is checked on the input times 100, but the reload kept below is the
            ' input times 10. With input "2", the check compares 200 against
            ' CountAnswerSampled_Reload and the counter then starts at 20.
            If SampledReadOutReload < CountAnswerSampled_Reload Then
                Throw New ArgumentOutOfRangeException
            End If

            'Extract the reloadvalue out of textbox with exceptionhandling
            SampledReadOutReload = CSng(tbSampleTimeReadOut.Text) * 10

            'Set stuff to begin sampled readout
            SampledReadOutCount = SampledReadOutReload
            tmrSampledReadOut.Enabled = True
            ' CountAnswerSampled is also reloaded whenever a "q" tracking reply or an error reply
            ' arrives.
            CountAnswerSampled = CountAnswerSampled_Reload

            'ToolStrip button
            btManualReadOut.Enabled = False

            'Change form
            'Disable Sample Readout Textbox 
            lbSampleTimeReadOut.Enabled = False
            lbSampleTimeReadOutUnit.Enabled = False
            tbSampleTimeReadOut.Enabled = False

            'ToolStrip buttons
            btStartSampledReadOut.Enabled = False
            btStopSampledReadOut.Enabled = True

        Catch exc As Exception When TypeOf exc Is InvalidCastException OrElse TypeOf exc Is OverflowException
            MessageBox.Show(ResMsg.GetString("FormatCheck_Line1"), _
                            ResMsg.GetString("FormatCheck_Title"), _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch exc As ArgumentOutOfRangeException
            MessageBox.Show(ResMsg.GetString("SampleTimeCheck_Line1"), _
                            ResMsg.GetString("SampleTimeCheck_Title"), _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

End Class
