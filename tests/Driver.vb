<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmMain as a user does: the window shown, in a working folder of its own, a control
''' reached by its name and clicked on the tab that holds it, and the message loop run until the
''' module's answer is read.
''' </summary>
Public Class Driver
    Implements IDisposable

    Public Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ls-tests")

    Public ReadOnly Form As frmMain

    ''' <param name="KeepConfig">False starts without Default.cfg.</param>
    Public Sub New(Optional ByVal KeepConfig As Boolean = False)
        IO.Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        If Not KeepConfig Then IO.File.Delete("Default.cfg")
        Form = New frmMain
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Function Find(Of T As Control)(ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    Public Function Text(ByVal Name As String) As String
        Return Find(Of Control)(Name).Text
    End Function

    Public Sub SelectTab(ByVal Control As Control)
        Do Until Control Is Nothing OrElse TypeOf Control Is TabPage
            Control = Control.Parent
        Loop
        If Control IsNot Nothing Then Find(Of TabControl)("tabMain").SelectedTab = CType(Control, TabPage)
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal Name As String)
        Dim Control As Control = Find(Of Control)(Name)
        SelectTab(Control)
        Control.Focus()
        If TypeOf Control Is CheckBox Then
            CType(Control, CheckBox).Checked = Not CType(Control, CheckBox).Checked
        ElseIf TypeOf Control Is RadioButton Then
            CType(Control, RadioButton).PerformClick()
        Else
            CType(Control, Button).PerformClick()
        End If
    End Sub

    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Double = 5) As Boolean
        Dim Deadline As DateTime = DateTime.Now.AddSeconds(Seconds)
        Do Until Condition()
            If DateTime.Now > Deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs Action and answers the dialog that it opens with Result, or hands the dialog to Answer;
    ''' returns the dialog's title, or Nothing when none opened.
    ''' </summary>
    Public Shared Function Dialog(ByVal Action As Action, Optional ByVal Result As DialogResult = DialogResult.OK, _
                                  Optional ByVal Answer As Action(Of Form) = Nothing) As String
        Dim Title As String = Nothing
        Dim Watcher As New Timer With {.Interval = 50}
        AddHandler Watcher.Tick, Sub()
                                     For Each Open As Form In Application.OpenForms
                                         If Open.Modal AndAlso Title Is Nothing Then
                                             Title = Open.Text
                                             If Answer Is Nothing Then Open.DialogResult = Result Else Answer(Open)
                                             Exit For
                                         End If
                                     Next
                                 End Sub
        Watcher.Start()
        Action()
        Watcher.Dispose()
        Return Title
    End Function

    ''' <summary>
    ''' Closes the window from the first tab, so that a warning for leaving the Tracking tab comes
    ''' and is answered first.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Form.IsDisposed Then Return
        Dialog(Sub() SelectTab(Find(Of Control)("GroupBox4")))
        Form.Dispose()
    End Sub

End Class
