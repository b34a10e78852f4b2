' Stand-in for the Rs232 serial-port class (a wrapper of the Windows API) and for the laser
' distance module on its line: neither can be had here. It keeps the port's settings, and a
' stand-in module answers each line that is written, from its own state:
'   LS_MODULE_PORT         the port number the module sits on (default 1); other ports fail to open
'   LS_MODULE_DISTANCE     the distance it measures, in 0.1 mm (default 12345)
'   LS_MODULE_TEMPERATURE  the temperature it measures, in 0.1 degC (default 235)
' It starts as module 0 at speed 7 (19200-7-E), and answers only while the port is set to its speed.
Imports System.Text.RegularExpressions

Public Class Rs232

    Public Enum DataParity
        Parity_None
        Parity_Odd
        Parity_Even
        Parity_Mark
    End Enum

    Public Enum DataStopBit
        StopBit_1
        StopBit_2
    End Enum

    Public Property BaudRate As Integer
    Public Property DataBit As Integer
    Public Property Parity As DataParity
    Public Property StopBit As DataStopBit

    ''' <summary>The bytes of the last Read.</summary>
    Public InputStream(0) As Byte

    Private IsOpen As Boolean = False
    Private Received As New Text.StringBuilder
    Private Waiting As New Queue(Of Byte)

    ' The speeds in the order of the module's "br+k" command.
    Private Shared ReadOnly Speeds() As String = {"1200-8-N", "9600-8-N", "19200-8-N", "1200-7-E", "2400-7-E", _
                                                  "4800-7-E", "9600-7-E", "19200-7-E", "38400-8-N", "38400-7-E"}

    ' The module's state
    Private ModuleNumber As Integer = 0
    Private ModuleSpeed As Integer = 7
    Private TrackingPeriod As TimeSpan = TimeSpan.Zero
    Private TrackingStart As DateTime
    Private SamplesReadOut As Long

    ' Error codes of the module
    Private Const ErrorSyntax As String = "E203"
    Private Const ErrorNotTracking As String = "E212"
    Private Const ErrorMeasurement As String = "E255"

    Public Sub Open(ByVal Port As Integer)
        If Port <> SettingOf("LS_MODULE_PORT", 1) Then
            Throw New IO.IOException("COM" & Port & " does not exist")
        End If
        IsOpen = True
    End Sub

    Public Sub Close()
        IsOpen = False
        Received.Length = 0
        Waiting.Clear()
    End Sub

    Public Sub Write(ByVal Data As String)
        If Not IsOpen Then Throw New InvalidOperationException("The port is closed")
        Received.Append(Data)
        Dim LineEnd As Integer = Received.ToString.IndexOf(vbCrLf)
        Do While LineEnd >= 0
            Dim Line As String = Received.ToString(0, LineEnd)
            Received.Remove(0, LineEnd + 2)
            ' A line sent at another speed arrives garbled, and the module keeps silent.
            If LineSpeed() = Speeds(ModuleSpeed) Then Answer(Line)
            LineEnd = Received.ToString.IndexOf(vbCrLf)
        Loop
    End Sub

    ''' <summary>
    ''' Moves up to Count waiting bytes into InputStream; -1 when none is waiting.
    ''' </summary>
    Public Function Read(ByVal Count As Integer) As Integer
        If Waiting.Count = 0 Then Return -1
        Dim Bytes As New List(Of Byte)
        Do While Bytes.Count < Count AndAlso Waiting.Count > 0
            Bytes.Add(Waiting.Dequeue())
        Loop
        InputStream = Bytes.ToArray()
        Return Bytes.Count
    End Function

    Private Function LineSpeed() As String
        Return BaudRate & "-" & DataBit & "-" & Parity.ToString.Substring(7, 1)
    End Function

    Private Shared Function SettingOf(ByVal Name As String, ByVal DefaultValue As Long) As Long
        Dim Value As String = Environment.GetEnvironmentVariable(Name)
        If String.IsNullOrEmpty(Value) Then Return DefaultValue
        Return CLng(Value)
    End Function

    Private Sub Answer(ByVal Line As String)
        Dim Id As String = ModuleNumber.ToString
        If Not Line.StartsWith("s" & Id) Then Exit Sub
        Dim Command As String = Line.Substring(Id.Length + 1)
        If Regex.IsMatch(Command, "^(vm\+[01]|ve\+\d{3}|v\+\d{8}\+\d{8}|1\+\d{8}\+\d{8}|2\+\d{8}\+\d{8}|s|A\+\d{8})$") Then
            ' Configuration: acknowledged under its command name.
            Send(Id & Regex.Match(Command, "^[^+]+").Value & "?")
        ElseIf Command = "g" OrElse Command = "t" Then
            Send(Id & Measure(Command))
        ElseIf Command = "o" OrElse Command = "p" Then
            Send(Id & "?")
        ElseIf Command = "c" Then
            TrackingPeriod = TimeSpan.Zero
            Send(Id & "?")
        ElseIf Regex.IsMatch(Command, "^f\+\d{1,8}$") Then
            ' A value every n x 10 ms, the first at once; n = 0 takes one every 10 ms.
            TrackingPeriod = TimeSpan.FromMilliseconds(10 * Math.Max(1, CLng(Command.Substring(2))))
            TrackingStart = DateTime.Now
            SamplesReadOut = 0
            Send(Id & "?")
        ElseIf Command = "q" Then
            Send(Id & ReadOutTracking())
        ElseIf Regex.IsMatch(Command, "^br\+\d$") Then
            ' Answered at the old speed; the module then listens at the new one.
            Send(Id & "?")
            ModuleSpeed = CInt(Command.Substring(3))
        ElseIf Regex.IsMatch(Command, "^N0[0-3]N$") Then
            Send(Id & Command & "+" & Version(Command))
        Else
            Send(Id & "@" & ErrorSyntax)
        End If
    End Sub

    ''' <summary>
    ''' A temperature for "t", else a distance, as the answer to the command Kind.
    ''' </summary>
    Private Function Measure(ByVal Kind As String) As String
        Dim Value As Long
        Try
            If Kind = "t" Then
                Value = SettingOf("LS_MODULE_TEMPERATURE", 235)
            Else
                Value = SettingOf("LS_MODULE_DISTANCE", 12345)
            End If
        Catch exc As InvalidCastException
            Return "@" & ErrorMeasurement
        End Try
        ' Only a temperature may be negative; eight digits at the most.
        If Math.Abs(Value) > 99999999 OrElse (Value < 0 AndAlso Kind <> "t") Then Return "@" & ErrorMeasurement
        Return Kind & If(Value < 0, "-", "+") & Math.Abs(Value).ToString("00000000")
    End Function

    ''' <summary>
    ''' The last value taken, and how many were taken since the previous readout: 0, 1, or 2 for more.
    ''' </summary>
    Private Function ReadOutTracking() As String
        If TrackingPeriod = TimeSpan.Zero Then Return "@" & ErrorNotTracking
        Dim Samples As Long = CLng(Math.Floor((DateTime.Now - TrackingStart).Ticks / TrackingPeriod.Ticks)) + 1
        Dim NewSamples As Long = Samples - SamplesReadOut
        SamplesReadOut = Samples
        Dim Value As String = Measure("q")
        If Value.StartsWith("@") Then Return Value
        Return Value & "+" & Math.Min(NewSamples, 2)
    End Function

    ''' <summary>
    ''' The stand-in's own identity, in the widths of the module's version answers.
    ''' </summary>
    Private Shared Function Version(ByVal Command As String) As String
        Select Case Command
            Case "N00N" : Return "1.01" & "1.02" & "1.03"
            Case "N01N" : Return "LSSTUB" & "01"
            Case "N02N" : Return "00000001"
            Case Else : Return "20260801"
        End Select
    End Function

    Private Sub Send(ByVal Answer As String)
        For Each Character As Char In "g" & Answer & vbCrLf
            Waiting.Enqueue(CByte(AscW(Character)))
        Next
    End Sub

End Class
