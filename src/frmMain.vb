' Main window of the program and its entry point. Construction builds the designer controls,
' creates resource managers for error and message strings, and takes the window title and About
' menu text from assembly information. It then calls LoadConfigDefault and InitializeComm in that
' order, and clears Startup last. Dispose works the other way round: it calls CloseComm, then
' SaveConfigDefault, and then releases the components. The constants give the starting values for
' port, port settings, units, sample times, quality level, error level, minimum distance and auto
' mode, and the private fields hold the live state used with the CommPort object and the two
' timers.
Option Strict On
Option Explicit On 

Imports Microsoft.Win32
Imports System.Resources
Imports System.Threading


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The constructor runs in a fixed order: base form, field initializers (so Startup is already
    ''' True), designer controls, string resources, title, configuration, communication. Startup
    ''' stays True through all of these steps, including InitializeComponent, LoadConfigDefault and
    ''' InitializeComm, and becomes False only after the last of them returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ResErr = New ResourceManager("LS.ErrorStrings", GetType(frmMain).Assembly)
        ' A ResourceManager only records the base name and assembly at this point. A missing
        ' resource is not detected here; it shows up later, when a string is looked up through
        ' ResErr or ResMsg.
        ResMsg = New ResourceManager("LS.MessageStrings", GetType(frmMain).Assembly)

        Dim myappinfo As New AssemblyInfo
        Me.Text = myappinfo.Title
        ' The title is appended to whatever text the designer gave the About item, so that text
        ' should end with a separator or a trailing space.
        Me.mnuAbout.Text = Me.mnuAbout.Text & myappinfo.Title

        ' LoadConfigDefault runs before InitializeComm, so anything the loaded configuration sets
        ' up is already in place when communication starts.
        LoadConfigDefault()
        InitializeComm()
        Startup = False
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' CloseComm and SaveConfigDefault sit outside the disposing check. They therefore run on
        ' every Dispose call, whether disposing is True or False, and the port is closed before
        ' the configuration is saved.
        CloseComm(False)
        SaveConfigDefault()
        ' Managed components are released only when disposing is True, which is the standard
        ' Windows Forms dispose pattern.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class must be disposed last, after this form's own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, event handlers elsewhere in the partial
    ''' class can attach with Handles clauses. Each field is Nothing until InitializeComponent
    ''' assigns it.
    ''' </summary>
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents tmrReadCommPort As System.Windows.Forms.Timer
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmdTab As System.Windows.Forms.TabPage
    Friend WithEvents ConfigTab As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbUnitMm As System.Windows.Forms.RadioButton
    Friend WithEvents rbUnitCm As System.Windows.Forms.RadioButton
    Friend WithEvents rbUnitM As System.Windows.Forms.RadioButton
    Friend WithEvents gbVersion As System.Windows.Forms.GroupBox
    Friend WithEvents btGetVersion As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbModuleID As System.Windows.Forms.ComboBox
    Friend WithEvents mnuLoadConfig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveConfig As System.Windows.Forms.MenuItem
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btStartDist As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btStartTemp As System.Windows.Forms.Button
    Friend WithEvents tbLevelOff2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btLaserOff As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btLaserOn As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbMinDist As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents rbMinLevel0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents rbMinLevel4 As System.Windows.Forms.RadioButton
    Friend WithEvents tbLevelOn2 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tbTrace As System.Windows.Forms.TextBox
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbSampleTimeReadOutUnit As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lbSampleTimeTrackingUnit As System.Windows.Forms.Label
    Friend WithEvents lbSampleTimeReadOut As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents lbDistTracking As System.Windows.Forms.Label
    Friend WithEvents rbUnitMmTracking As System.Windows.Forms.RadioButton
    Friend WithEvents cbFastTracking As System.Windows.Forms.CheckBox
    Friend WithEvents rbUnitCmTracking As System.Windows.Forms.RadioButton
    Friend WithEvents rbUnitMTracking As System.Windows.Forms.RadioButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lbNewMessageTracking As System.Windows.Forms.Label
    Friend WithEvents btStartTracking As System.Windows.Forms.Button
    Friend WithEvents btStopSampledReadOut As System.Windows.Forms.Button
    Friend WithEvents btManualReadOut As System.Windows.Forms.Button
    Friend WithEvents btStartSampledReadOut As System.Windows.Forms.Button
    Friend WithEvents lbStatusLine As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtVerHWBoard As System.Windows.Forms.Label
    Friend WithEvents txtVerHWRevision As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtVerSerialNumber As System.Windows.Forms.Label
    Friend WithEvents txtVerSerialDate As System.Windows.Forms.Label
    Friend WithEvents txtVerSWInterface As System.Windows.Forms.Label
    Friend WithEvents btStopTracking As System.Windows.Forms.Button
    Friend WithEvents tbLevelOff1 As System.Windows.Forms.TextBox
    Friend WithEvents txtVerSWBoard As System.Windows.Forms.Label
    Friend WithEvents txtVerSWModule As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btCheckConnect As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lbDist As System.Windows.Forms.Label
    Friend WithEvents cbAutoSync As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbAutoSampleTime As System.Windows.Forms.TextBox
    Friend WithEvents btDefault As System.Windows.Forms.Button
    Friend WithEvents tmrSampledReadOut As System.Windows.Forms.Timer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TrackingTab As System.Windows.Forms.TabPage
    Friend WithEvents cbAutoMode As System.Windows.Forms.CheckBox
    Friend WithEvents btDownload As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents OutputTab As System.Windows.Forms.TabPage
    Friend WithEvents InterTab As System.Windows.Forms.TabPage
    Friend WithEvents lbTemp As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbAutoSampleTime As System.Windows.Forms.Label
    Friend WithEvents tbMaxDist As System.Windows.Forms.TextBox
    Friend WithEvents tbSampleTimeTracking As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbAutoSampleTimeUnit As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tbLevelOn1 As System.Windows.Forms.TextBox
    Friend WithEvents cbPort As System.Windows.Forms.ComboBox
    Friend WithEvents tbSampleTimeReadOut As System.Windows.Forms.TextBox
    Friend WithEvents cbPortSettings As System.Windows.Forms.ComboBox
    Friend WithEvents tbErrorLevel As System.Windows.Forms.TextBox
    Friend WithEvents lbSampleTimeTracking As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' These defaults seed the matching private fields below, and they are the fallback values the
    ''' configuration routines can restore.
    ''' </summary>
    Const DefModuleID As Integer = 0
    Const DefActivePort As Integer = 1
    Const DefActivePortSettings As Integer = 7
    ''' <summary>
    ''' Distance units are coded as bytes. The value 1 is marked as millimetres here and again for
    ''' tracking at the next unit constant.
    ''' </summary>
    Const DefDistUnit As Byte = 1 ' mm
    Const DefSampleTimeTracking As Single = 1
    Const DefDistUnitTracking As Byte = 1 ' mm
    Const DefFastTracking As Boolean = False ' off
    Const DefSampleTimeReadOut As Single = 1
    ''' <summary>
    ''' True selects the level-4 option; the form offers rbMinLevel0 and rbMinLevel4 as the choices.
    ''' </summary>
    Const DefMinLevel4 As Boolean = True ' Set Quality Level 4
    Const DefErrorLevel As Single = 0
    Const DefMinDist As Single = 0
    Const DefAutoMode As Boolean = False ' off
    Const DefAutoSampleTime As Single = 1

    ''' <summary>
    ''' A fixed upper count of text lines, kept as a named constant so it is defined in one place.
    ''' </summary>
    Const MaxTextLines As Integer = 19

    ''' <summary>
    ''' The timeout for an answer after the port settings change, given in whatever unit the comm
    ''' code uses for its waits.
    ''' </summary>
    Const AnswerTimeOutPortSet As Integer = 7000

    ''' <summary>
    ''' The upper limit on retries after a timeout. A value of 3 allows three attempts before giving
    ''' up.
    ''' </summary>
    Const MaxIterTimeOut As Integer = 3

    ''' <summary>
    ''' The single communication object for the whole form. The constructor, Dispose and the timers
    ''' all work through this one instance.
    ''' </summary>
    Private CommPort As New Rs232

    Private ActivePort As Integer = DefActivePort
    Private ActivePortSettings As Integer = DefActivePortSettings
    ''' <summary>
    ''' Startup starts True through its field initializer and is cleared only at the end of the
    ''' constructor, so any code that checks it can tell construction from normal use.
    ''' </summary>
    Private Startup As Boolean = True
    Private ReadBuf As String = ""
    Private ModuleID As Integer = DefModuleID

    ''' <summary>
    ''' Tracking and sampled readout keep separate state. IsTracking flags the first, and the
    ''' count/reload pair plus CountAnswerSampled serve the second.
    ''' </summary>
    Private IsTracking As Boolean = False
    Private SampledReadOutCount As Integer = 0
    Private SampledReadOutReload As Integer = 0
    Private CountAnswerSampled As Integer = CountAnswerSampled_Reload
    ''' <summary>
    ''' DistGain and DistGainTracking start equal but are separate fields, so the readout and
    ''' tracking units can differ.
    ''' </summary>
    Private DistGain As Single = 0.1!
    Private DistGainTracking As Single = 0.1!
    ''' <summary>
    ''' This label is declared WithEvents outside the designer region, next to the private fields,
    ''' but it is still a form control.
    ''' </summary>
    Friend WithEvents Label As System.Windows.Forms.Label
    Private ResErr As ResourceManager
    Private ResMsg As ResourceManager

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as dialogs and
    ''' the clipboard. Application.Run shows the form and processes messages until it closes, and
    ''' closing it leads to the Dispose cleanup above.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

End Class
