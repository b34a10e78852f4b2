' Handles the main form's module configuration: timed readout queries, unit switching for the
' tracking distance, sending settings to the module as command/reply exchanges, querying its
' version, and resetting, saving or loading the settings. The form's text boxes, radio buttons and
' check boxes hold the settings. SetDefault and ReadConfigFile fill them, while btDownload_Click
' and WriteConfigFile read them back with CSng and CInt. Port settings change only between
' CloseComm and InitializeComm, so the reset and load handlers close communication first and
' reopen it afterwards. A config file is read in exactly the field order WriteConfigFile writes.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Constants"

    ''' <summary>
    ''' SetDefault writes this into tbMaxDist; btDownload_Click sends the box value times ten, so
    ''' the default goes out as 10000.
    ''' </summary>
    Private Const DefMaxDist As Single = 1000

    ''' <summary>
    ''' Channel 1 switches on above its off level (2005 over 1995) and channel 2 the other way round
    ''' (995 under 1005), each pair 10 apart. btDownload_Click sends them times ten, for example
    ''' 20050 and 19950.
    ''' </summary>
    Private Const DefLevelOn1 As Single = 2005
    Private Const DefLevelOff1 As Single = 1995
    Private Const DefLevelOn2 As Single = 995
    Private Const DefLevelOff2 As Single = 1005

    ''' <summary>
    ''' Passed as the timeout to every WaitForAnswer call in this file, in whatever unit
    ''' WaitForAnswer uses.
    ''' </summary>
    Private Const AnswerTimeOut As Integer = 500

#End Region

#Region "Attributes"
    ' Module-Settings
    Private Const CountAnswerSampled_Reload As Integer = 10
#End Region

#Region "Tracking Settings"
    ''' <summary>
    ''' Zeroing both counters and disabling the timer stops sampled queries. The manual readout and
    ''' sample-time controls are re-enabled, and only the start button accepts the next click.
    ''' </summary>
    Private Sub btStopSampledReadOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStopSampledReadOut.Click
        SampledReadOutReload = 0
        SampledReadOutCount = 0
        tmrSampledReadOut.Enabled = False

        btManualReadOut.Enabled = True
        lbSampleTimeReadOut.Enabled = True
        lbSampleTimeReadOutUnit.Enabled = True
        tbSampleTimeReadOut.Enabled = True
        btStartSampledReadOut.Enabled = True
        btStopSampledReadOut.Enabled = False
    End Sub
    ''' <summary>
    ''' SampledReadOutCount counts timer ticks down; one query goes out per SampledReadOutReload
    ''' ticks.
    ''' </summary>
    Private Sub tmrSampledReadOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSampledReadOut.Tick
        SampledReadOutCount = SampledReadOutCount - 1
        If (SampledReadOutCount <= 0) Then

            ' CountAnswerSampled drops by one for each query sent. While it is negative, no query
            ' is sent and each period shows the readout error instead. Starting from 0, one more
            ' query goes out and the next period reports the error.
            If (CountAnswerSampled < 0) Then
                lbStatusLine.Text = ResErr.GetString("Error_ReadOut")
            Else
                WriteComm("s" & ModuleID.ToString & "q", False)
                CountAnswerSampled = CountAnswerSampled - 1
            End If

            ' Reloading here makes the period restart only after it has fully elapsed, whether a
            ' query was sent or an error was shown.
            SampledReadOutCount = SampledReadOutReload
        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on the radio being cleared as well as on the one being set, so the
    ''' Checked test makes only the newly selected unit rescale.
    ''' </summary>
    Private Sub rbUnitMmTracking_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles rbUnitMmTracking.CheckedChanged
        If rbUnitMmTracking.Checked Then UnitChangedTracking(0.1)
    End Sub
    Private Sub rbUnitCmTracking_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles rbUnitCmTracking.CheckedChanged
        If rbUnitCmTracking.Checked Then UnitChangedTracking(0.01)
    End Sub
    Private Sub rbUnitMTracking_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles rbUnitMTracking.CheckedChanged
        If rbUnitMTracking.Checked Then UnitChangedTracking(0.0001)
    End Sub
    ''' <summary>
    ''' Rescales the shown tracking distance by the ratio of new to old gain. Switching from mm
    ''' (0.1) to cm (0.01) with "1234" shown gives 1234 × 0.01 / 0.1 = 123.4, displayed as 123.
    ''' </summary>
    Private Sub UnitChangedTracking(ByVal NewDistGain As Single)
        Try
            Dim OldDistGain As Single
            Dim CurrentDistance As Single

            OldDistGain = DistGainTracking
            ' The gain is stored before the label is parsed. If the label text does not convert,
            ' the exception is swallowed, the new gain stays in place and the label is left
            ' unchanged.
            DistGainTracking = NewDistGain

            CurrentDistance = CSng(lbDistTracking.Text)
            CurrentDistance = CurrentDistance * (DistGainTracking / OldDistGain)

            ' CInt rounds to the nearest integer, with halves going to the even neighbour, so 12.5
            ' displays as 12.
            lbDistTracking.Text = CStr(CInt(CurrentDistance))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Skipped while Startup is set, so tab changes during start-up do not raise the warning.
    ''' </summary>
    Private Sub TrackingTab_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackingTab.Leave
        ' Stop tracking when tab is leaving
        If Not Startup And IsTracking Then
            MessageBox.Show(ResMsg.GetString("TrackingTabLeave_Line1"), ResMsg.GetString("TrackingTabLeave_Title"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' The tab's own sender and event args are passed on to the stop handler rather than
            ' the button's.
            Call btStopTracking_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Configuration Settings"
    ''' <summary>
    ''' Each step is a send/reply exchange with the module, with the module number embedded in both.
    ''' A zero return aborts the remaining steps, but commands already acknowledged stay applied. A
    ''' text box that fails to convert, or holds a value too large for CInt, is reported as a
    ''' format error before or between sends.
    ''' </summary>
    Private Sub btDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDownload.Click
        Try
            Dim Retvalue As Integer
            Dim Level As Integer
            Dim Dist1 As Integer
            Dim Dist2 As Integer

            Dim Str As String

            ' Disabling the tabs blocks other commands for the whole exchange sequence; the
            ' Finally block re-enables them on every exit path.
            tabMain.Enabled = False

            ' send config command
            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "c", "g" & ModuleID.ToString, AnswerTimeOut, False)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            ' min level
            If rbMinLevel0.Checked Then
                ' The min-level radios map to the flag 0 or 1 in the command, with rbMinLevel0
                ' giving 0 and any other state 1.
                Str = "s" & ModuleID.ToString & "vm+0"
            Else
                Str = "s" & ModuleID.ToString & "vm+1"
            End If

            Retvalue = WaitForAnswer(Str, "g" & ModuleID.ToString & "vm?", AnswerTimeOut, False)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            ' threshold tolerance
            Level = CInt(CSng(tbErrorLevel.Text) * 10)

            ' The tolerance is sent in tenths with a field width of 3, so 1.5 in the box becomes
            ' ConvertInt(15, 3).
            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "ve+" & ConvertInt(Level, 3), "g" & ModuleID.ToString & "ve?", AnswerTimeOut, False)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            ' measuring wide row
            Dist1 = CInt(CSng(tbMinDist.Text) * 10)
            Dist2 = CInt(CSng(tbMaxDist.Text) * 10)
            ' The min and max distances go in one command, each scaled by ten into an 8-wide
            ' field. For example, 0 and 1000 become 0 and 10000.
            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "v+" & ConvertInt(Dist1, 8) & "+" & ConvertInt(Dist2, 8), "g" & ModuleID.ToString & "v?", AnswerTimeOut, False)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            ' level on/off channel 1
            Level = CInt(CSng(tbLevelOn1.Text) * 10)
            Dist1 = CInt(CSng(tbLevelOff1.Text) * 10)
            ' Level becomes the on value and Dist1 is reused for the off value. Both are scaled by
            ' ten into 8-wide fields.
            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "1+" & ConvertInt(Level, 8) & "+" & ConvertInt(Dist1, 8), "g" & ModuleID.ToString & "1?", AnswerTimeOut, False)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            ' level on/off channel 2
            Level = CInt(CSng(tbLevelOn2.Text) * 10)
            Dist1 = CInt(CSng(tbLevelOff2.Text) * 10)
            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "2+" & ConvertInt(Level, 8) & "+" & ConvertInt(Dist1, 8), "g" & ModuleID.ToString & "2?", AnswerTimeOut, False)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            ' store settings
            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "s", "g" & ModuleID.ToString & "s?", AnswerTimeOut, False)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            ' sample time automatic mode
            If (cbAutoMode.Checked) Then
                ' The sample time is scaled by 100 rather than ten. It is sent after the store
                ' command, and only when automatic mode is checked.
                Dist1 = CInt(CSng(tbAutoSampleTime.Text) * 100)
                Retvalue = WaitForAnswer("s" & ModuleID.ToString & "A+" & ConvertInt(Dist1, 8), "g" & ModuleID.ToString & "A?", AnswerTimeOut, False)
                If (Retvalue = 0) Then
                    Throw New ApplicationException("no answer")
                End If
            End If

            ' Only reached when every exchange returned a nonzero value.
            lbStatusLine.Text = ResMsg.GetString("Status_DownloadOk")
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ' Conversion and overflow errors can occur after some commands have already been
            ' acknowledged. Those earlier settings stay on the module.
            MessageBox.Show(ResMsg.GetString("FormatCheck_Line1"), ResMsg.GetString("FormatCheck_Title"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As ApplicationException
            Dim Str As String
            Str = ResMsg.GetString("DownloadError_Line1") & ControlChars.NewLine & ResMsg.GetString("DownloadError_Line2") & ControlChars.NewLine & ResMsg.GetString("DownloadError_Line3")

            MessageBox.Show(Str, ResMsg.GetString("DownloadError_Title"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            tabMain.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' SetDefault and ReadConfigFile also run this by assigning cbAutoMode.Checked, so the
    ''' sample-time controls follow loaded values. The Checked value only changes when the new value
    ''' differs.
    ''' </summary>
    Private Sub cbAutoMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAutoMode.CheckedChanged
        If cbAutoMode.Checked Then
            lbAutoSampleTime.Enabled = True
            tbAutoSampleTime.Enabled = True
            lbAutoSampleTimeUnit.Enabled = True
        Else
            lbAutoSampleTime.Enabled = False
            tbAutoSampleTime.Enabled = False
            lbAutoSampleTimeUnit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sends the four queries N00N to N03N in order, each expecting a reply carrying the same code.
    ''' The first zero return skips the rest.
    ''' </summary>
    Private Sub btGetVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGetVersion.Click
        Try
            Dim Retvalue As Integer
            tabMain.Enabled = False

            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "N00N", "g" & ModuleID.ToString & "N00N", AnswerTimeOut, True)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "N01N", "g" & ModuleID.ToString & "N01N", AnswerTimeOut, True)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "N02N", "g" & ModuleID.ToString & "N02N", AnswerTimeOut, True)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If

            Retvalue = WaitForAnswer("s" & ModuleID.ToString & "N03N", "g" & ModuleID.ToString & "N03N", AnswerTimeOut, True)
            If (Retvalue = 0) Then
                Throw New ApplicationException("no answer")
            End If
        Catch ex As Exception
            Dim Str As String
            ' Any exception, not only a missing answer, shows this message. It borrows the second
            ' and third lines of the download error text.
            Str = ResMsg.GetString("VersionError_Line1") & ControlChars.NewLine & ResMsg.GetString("DownloadError_Line2") & ControlChars.NewLine & ResMsg.GetString("DownloadError_Line3")
            MessageBox.Show(Str, ResMsg.GetString("VersionError_Title"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            tabMain.Enabled = True
        End Try
    End Sub

    Private Sub btDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDefault.Click
        Dim Str As String
        Dim result As Windows.Forms.DialogResult

        Str = ResMsg.GetString("Reset_Line1") & ControlChars.NewLine & ControlChars.NewLine
        Str = Str & ResMsg.GetString("Reset_Line2") & ControlChars.NewLine
        Str = Str & ResMsg.GetString("Reset_Line3") & ControlChars.NewLine
        Str = Str & ResMsg.GetString("Reset_Line4") & ControlChars.NewLine
        Str = Str & ResMsg.GetString("Reset_Line5") & ControlChars.NewLine
        Str = Str & ResMsg.GetString("Reset_Line6") & ControlChars.NewLine
        Str = Str & ResMsg.GetString("Reset_Line7") & ControlChars.NewLine
        Str = Str & ResMsg.GetString("Reset_Line8")

        result = MessageBox.Show(Str, ResMsg.GetString("Reset_Title"), MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

        If result = Windows.Forms.DialogResult.OK Then
            ' Communication is closed before SetDefault runs, because SetDefault calls
            ' SetPortSettings; it is reopened with the default port afterwards.
            CloseComm(False)
            SetDefault()

            WriteMessage(ResMsg.GetString("Trace_Default"), True)

            InitializeComm()

            cbAutoSync.Checked = True

            ' ModuleID is updated directly here. SetDefault only sets the combo box index, and
            ' assigning the index again keeps the two in step.
            ModuleID = DefModuleID
            cbModuleID.SelectedIndex = ModuleID
        End If
    End Sub
    ''' <summary>
    ''' Puts every setting shown on the form back to its default. These are the same fields, in the
    ''' same order, that ReadConfigFile loads, and it is ReadConfigFile's fallback after a read
    ''' error.
    ''' </summary>
    Private Sub SetDefault()
        ' ModuleID
        cbModuleID.SelectedIndex = DefModuleID

        ' serial port
        ActivePort = DefActivePort
        ' Port numbers start at 1 and the combo list at 0, so port 1 selects index 0.
        cbPort.SelectedIndex = ActivePort - 1

        ActivePortSettings = DefActivePortSettings
        SetPortSettings(ActivePortSettings)
        cbPortSettings.SelectedIndex = ActivePortSettings

        ' DefDistUnit selects case 1, mm. The case numbers match the unit bytes stored in the
        ' config file.
        Select Case DefDistUnit
            Case 1
                rbUnitMm.Checked = True
            Case 2
                rbUnitCm.Checked = True
            Case 3
                rbUnitM.Checked = True
        End Select

        ' tracking
        tbSampleTimeTracking.Text = CStr(DefSampleTimeTracking)

        ' Checking a tracking unit radio fires its CheckedChanged handler, which rescales
        ' lbDistTracking through UnitChangedTracking.
        Select Case DefDistUnitTracking
            Case 1
                rbUnitMmTracking.Checked = True
            Case 2
                rbUnitCmTracking.Checked = True
            Case 3
                rbUnitMTracking.Checked = True
        End Select

        cbFastTracking.Checked = DefFastTracking

        ' readout
        tbSampleTimeReadOut.Text = CStr(DefSampleTimeReadOut)

        ' Both radios are assigned explicitly so the pair stays consistent even if one assignment
        ' does not raise the other's change.
        rbMinLevel0.Checked = Not DefMinLevel4
        rbMinLevel4.Checked = DefMinLevel4

        ' configuration
        tbErrorLevel.Text = CStr(DefErrorLevel)
        ' Values are formatted with CStr so that btDownload_Click and WriteConfigFile can read
        ' them back with CSng under the same culture.
        tbMinDist.Text = CStr(DefMinDist)
        tbMaxDist.Text = CStr(DefMaxDist)
        tbLevelOn1.Text = CStr(DefLevelOn1)
        tbLevelOff1.Text = CStr(DefLevelOff1)
        tbLevelOn2.Text = CStr(DefLevelOn2)
        tbLevelOff2.Text = CStr(DefLevelOff2)
        cbAutoMode.Checked = DefAutoMode
        tbAutoSampleTime.Text = CStr(DefAutoSampleTime)
    End Sub

    ''' <summary>
    ''' Reads three Int32 values (module index, port, port settings), then a unit byte, a Single and
    ''' a unit byte. Then come a Boolean, a Single and a Boolean, seven Singles, a Boolean and a
    ''' final Single. This is exactly WriteConfigFile's order.
    ''' </summary>
    Private Sub ReadConfigFile(ByVal FileName As String)
        Dim s As FileStream
        Dim Min4 As Boolean
        Dim reader As BinaryReader

        ' The stream is opened outside the Try, so a missing file raises FileNotFoundException to
        ' the caller instead of falling back to defaults.
        s = New FileStream(FileName, FileMode.Open)
        reader = New BinaryReader(s)

        Try
            lbStatusLine.Text = "OK"

            ' ModuleID
            cbModuleID.SelectedIndex = reader.ReadInt32

            ' serial port
            ActivePort = reader.ReadInt32
            cbPort.SelectedIndex = ActivePort - 1

            ActivePortSettings = reader.ReadInt32
            SetPortSettings(ActivePortSettings)
            cbPortSettings.SelectedIndex = ActivePortSettings

            ' A unit byte other than 1, 2 or 3 leaves the unit radios as they were.
            Select Case reader.ReadByte
                Case 1
                    rbUnitMm.Checked = True
                Case 2
                    rbUnitCm.Checked = True
                Case 3
                    rbUnitM.Checked = True
            End Select

            ' tracking
            tbSampleTimeTracking.Text = CStr(reader.ReadSingle)

            Select Case reader.ReadByte
                Case 1
                    rbUnitMmTracking.Checked = True
                Case 2
                    rbUnitCmTracking.Checked = True
                Case 3
                    rbUnitMTracking.Checked = True
            End Select

            cbFastTracking.Checked = reader.ReadBoolean

            ' readout
            tbSampleTimeReadOut.Text = CStr(reader.ReadSingle)

            Min4 = reader.ReadBoolean
            rbMinLevel0.Checked = Not Min4
            rbMinLevel4.Checked = Min4

            ' configuration
            tbErrorLevel.Text = CStr(reader.ReadSingle)
            tbMinDist.Text = CStr(reader.ReadSingle)
            tbMaxDist.Text = CStr(reader.ReadSingle)
            tbLevelOn1.Text = CStr(reader.ReadSingle)
            tbLevelOff1.Text = CStr(reader.ReadSingle)
            tbLevelOn2.Text = CStr(reader.ReadSingle)
            tbLevelOff2.Text = CStr(reader.ReadSingle)
            cbAutoMode.Checked = reader.ReadBoolean
            tbAutoSampleTime.Text = CStr(reader.ReadSingle)
        Catch ex As Exception
            ' A short file or an out-of-range index lands here. SetDefault then overwrites every
            ' field, including those already read.
            lbStatusLine.Text = ResMsg.GetString("Status_ReadFileError")

            SetDefault()
        Finally
            s.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the settings as a binary layout that must stay in the same field order as
    ''' ReadConfigFile.
    ''' </summary>
    Private Sub WriteConfigFile(ByVal FileName As String)
        Dim s As FileStream = Nothing
        Try
            ' FileMode.Create empties an existing file first. A conversion failure later leaves
            ' only the fields written before it.
            s = New FileStream(FileName, FileMode.Create)
            Dim writer As New BinaryWriter(s)
            Dim UnitConfig As Byte
            writer.Write(cbModuleID.SelectedIndex)

            writer.Write(ActivePort)
            writer.Write(ActivePortSettings)

            ' UnitConfig stays 0 if no display unit radio is checked.
            If rbUnitMm.Checked Then
                UnitConfig = 1
            ElseIf rbUnitCm.Checked Then
                UnitConfig = 2
            ElseIf rbUnitM.Checked Then
                UnitConfig = 3
            End If
            writer.Write(UnitConfig)

            ' CSng raises InvalidCastException on text that is not a number, and that is handled
            ' by the format warning below.
            writer.Write(CSng(tbSampleTimeTracking.Text))
            ' UnitConfig is reused, so if no tracking radio is checked, the display unit byte is
            ' written again.
            If rbUnitMmTracking.Checked Then
                UnitConfig = 1
            ElseIf rbUnitCmTracking.Checked Then
                UnitConfig = 2
            ElseIf rbUnitMTracking.Checked Then
                UnitConfig = 3
            End If
            writer.Write(UnitConfig)
            writer.Write(cbFastTracking.Checked)

            writer.Write(CSng(tbSampleTimeReadOut.Text))
            writer.Write(rbMinLevel4.Checked)

            writer.Write(CSng(tbErrorLevel.Text))
            writer.Write(CSng(tbMinDist.Text))
            writer.Write(CSng(tbMaxDist.Text))
            writer.Write(CSng(tbLevelOn1.Text))
            writer.Write(CSng(tbLevelOff1.Text))
            writer.Write(CSng(tbLevelOn2.Text))
            writer.Write(CSng(tbLevelOff2.Text))
            writer.Write(cbAutoMode.Checked)
            writer.Write(CSng(tbAutoSampleTime.Text))
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            MessageBox.Show(ResMsg.GetString("FormatCheck_Line1"), ResMsg.GetString("FormatCheck_Title"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' s stays Nothing when the FileStream constructor fails, and that exception is not
            ' among those caught.
            If Not s Is Nothing Then s.Close()
        End Try
    End Sub

    Private Sub mnuSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveConfig.Click
        Dim Name As String
        Dim SaveFileDialog1 As New SaveFileDialog()

        SaveFileDialog1.Filter = "config files (*.cfg)|*.cfg"
        SaveFileDialog1.FilterIndex = 0
        ' RestoreDirectory puts the working directory back after the dialog, so the relative
        ' "Default.cfg" path still resolves as before.
        SaveFileDialog1.InitialDirectory = "."
        SaveFileDialog1.RestoreDirectory = True

        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Name = SaveFileDialog1.FileName
            If Not Name Is Nothing Then
                WriteConfigFile(Name)
            End If
        End If
    End Sub
    Private Sub mnuLoadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadConfig.Click
        Dim Name As String
        Dim OpenFileDialog1 As New OpenFileDialog()

        OpenFileDialog1.Filter = "config files (*.cfg)|*.cfg"
        OpenFileDialog1.FilterIndex = 0
        OpenFileDialog1.InitialDirectory = "."
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Name = OpenFileDialog1.FileName
            If Not Name Is Nothing Then
                ' Communication is closed around the read, because ReadConfigFile can change the
                ' port and its settings.
                CloseComm(False)
                ReadConfigFile(Name)
                InitializeComm()
            End If
        End If
    End Sub
    Private Sub LoadConfigDefault()
        Try
            lbStatusLine.Text = "OK"
            ' The relative name resolves against the current working directory. Only a missing
            ' file is caught here; read errors inside the file are handled by ReadConfigFile
            ' itself.
            ReadConfigFile("Default.cfg")
        Catch ex As FileNotFoundException
            lbStatusLine.Text = ResMsg.GetString("Status_NoDefault")
            SetDefault()
        End Try
    End Sub
    Private Sub SaveConfigDefault()
        ' Uses the same relative path as LoadConfigDefault, so the settings saved here are the
        ' ones loaded at the next LoadConfigDefault.
        WriteConfigFile("Default.cfg")
    End Sub
#End Region

End Class
