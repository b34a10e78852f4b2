''' <summary>
''' Help > About: the program's title and an OK button that closes the dialog.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents btOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' InitializeComponent must run first because it creates lbTitle; the label then shows the
        ' assembly's title attribute.
        Dim myappinfo As New AssemblyInfo
        Me.lbTitle.Text = myappinfo.Title
    End Sub

    Private Sub InitializeComponent()
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.btOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbTitle
        '
        Me.lbTitle.Location = New System.Drawing.Point(12, 16)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(276, 24)
        Me.lbTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btOK
        '
        Me.btOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btOK.Location = New System.Drawing.Point(112, 52)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(76, 24)
        Me.btOK.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btOK
        Me.ClientSize = New System.Drawing.Size(300, 88)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbTitle, Me.btOK})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)
    End Sub

End Class
