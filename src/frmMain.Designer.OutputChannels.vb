Imports System.Windows.Forms
Imports System.Timers
Imports System.IO.Ports
Imports System.IO.IsolatedStorage
Imports System.Text
Imports System.Drawing
Imports System.Math
Imports System.Web
Imports System.Net.Dns
Imports System.Net.Sockets
Imports System.Resources
Imports Microsoft.VisualBasic
Imports Microsoft.Win32


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "GLOBAL_VARIABLES"

#Region "Settings_File_Stuff"
#End Region

#Region "Networking_Stuff"


#End Region

#Region "Serial_Stuff"
#End Region

#Region "DEBUG / OPTIONS"

#End Region

#Region "Post_Data_Count_Reload"

#End Region

#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.GroupBox14.BackgroundImage = CType(resources.GetObject("GroupBox14.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox14.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label16, Me.Label17, Me.lbNewMessageTracking, Me.lbDistTracking})
        Me.GroupBox14.Dock = CType(resources.GetObject("GroupBox14.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox14.Enabled = CType(resources.GetObject("GroupBox14.Enabled"), Boolean)
        Me.GroupBox14.Font = CType(resources.GetObject("GroupBox14.Font"), System.Drawing.Font)
        Me.GroupBox14.ImeMode = CType(resources.GetObject("GroupBox14.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox14.Location = CType(resources.GetObject("GroupBox14.Location"), System.Drawing.Point)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.RightToLeft = CType(resources.GetObject("GroupBox14.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox14.Size = CType(resources.GetObject("GroupBox14.Size"), System.Drawing.Size)
        Me.GroupBox14.TabIndex = CType(resources.GetObject("GroupBox14.TabIndex"), Integer)
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = resources.GetString("GroupBox14.Text")
        Me.GroupBox14.Visible = CType(resources.GetObject("GroupBox14.Visible"), Boolean)
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = CType(resources.GetObject("Label16.AccessibleDescription"), String)
        Me.Label16.AccessibleName = CType(resources.GetObject("Label16.AccessibleName"), String)
        Me.Label16.Anchor = CType(resources.GetObject("Label16.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = CType(resources.GetObject("Label16.AutoSize"), Boolean)
        Me.Label16.Dock = CType(resources.GetObject("Label16.Dock"), System.Windows.Forms.DockStyle)
        Me.Label16.Enabled = CType(resources.GetObject("Label16.Enabled"), Boolean)
        Me.Label16.Font = CType(resources.GetObject("Label16.Font"), System.Drawing.Font)
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = CType(resources.GetObject("Label16.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label16.ImageIndex = CType(resources.GetObject("Label16.ImageIndex"), Integer)
        Me.Label16.ImeMode = CType(resources.GetObject("Label16.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.Point)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = CType(resources.GetObject("Label16.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label16.Size = CType(resources.GetObject("Label16.Size"), System.Drawing.Size)
        Me.Label16.TabIndex = CType(resources.GetObject("Label16.TabIndex"), Integer)
        Me.Label16.Text = resources.GetString("Label16.Text")
        Me.Label16.TextAlign = CType(resources.GetObject("Label16.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label16.Visible = CType(resources.GetObject("Label16.Visible"), Boolean)
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = CType(resources.GetObject("Label17.AccessibleDescription"), String)
        Me.Label17.AccessibleName = CType(resources.GetObject("Label17.AccessibleName"), String)
        Me.Label17.Anchor = CType(resources.GetObject("Label17.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = CType(resources.GetObject("Label17.AutoSize"), Boolean)
        Me.Label17.Dock = CType(resources.GetObject("Label17.Dock"), System.Windows.Forms.DockStyle)
        Me.Label17.Enabled = CType(resources.GetObject("Label17.Enabled"), Boolean)
        Me.Label17.Font = CType(resources.GetObject("Label17.Font"), System.Drawing.Font)
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.ImageAlign = CType(resources.GetObject("Label17.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label17.ImageIndex = CType(resources.GetObject("Label17.ImageIndex"), Integer)
        Me.Label17.ImeMode = CType(resources.GetObject("Label17.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.Point)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = CType(resources.GetObject("Label17.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label17.Size = CType(resources.GetObject("Label17.Size"), System.Drawing.Size)
        Me.Label17.TabIndex = CType(resources.GetObject("Label17.TabIndex"), Integer)
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.Label17.TextAlign = CType(resources.GetObject("Label17.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label17.Visible = CType(resources.GetObject("Label17.Visible"), Boolean)
        '
        'lbNewMessageTracking
        '
        Me.lbNewMessageTracking.AccessibleDescription = CType(resources.GetObject("lbNewMessageTracking.AccessibleDescription"), String)
        Me.lbNewMessageTracking.AccessibleName = CType(resources.GetObject("lbNewMessageTracking.AccessibleName"), String)
        Me.lbNewMessageTracking.Anchor = CType(resources.GetObject("lbNewMessageTracking.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbNewMessageTracking.AutoSize = CType(resources.GetObject("lbNewMessageTracking.AutoSize"), Boolean)
        Me.lbNewMessageTracking.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbNewMessageTracking.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbNewMessageTracking.Dock = CType(resources.GetObject("lbNewMessageTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.lbNewMessageTracking.Enabled = CType(resources.GetObject("lbNewMessageTracking.Enabled"), Boolean)
        Me.lbNewMessageTracking.Font = CType(resources.GetObject("lbNewMessageTracking.Font"), System.Drawing.Font)
        Me.lbNewMessageTracking.Image = CType(resources.GetObject("lbNewMessageTracking.Image"), System.Drawing.Image)
        Me.lbNewMessageTracking.ImageAlign = CType(resources.GetObject("lbNewMessageTracking.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbNewMessageTracking.ImageIndex = CType(resources.GetObject("lbNewMessageTracking.ImageIndex"), Integer)
        Me.lbNewMessageTracking.ImeMode = CType(resources.GetObject("lbNewMessageTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbNewMessageTracking.Location = CType(resources.GetObject("lbNewMessageTracking.Location"), System.Drawing.Point)
        Me.lbNewMessageTracking.Name = "lbNewMessageTracking"
        Me.lbNewMessageTracking.RightToLeft = CType(resources.GetObject("lbNewMessageTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbNewMessageTracking.Size = CType(resources.GetObject("lbNewMessageTracking.Size"), System.Drawing.Size)
        Me.lbNewMessageTracking.TabIndex = CType(resources.GetObject("lbNewMessageTracking.TabIndex"), Integer)
        Me.lbNewMessageTracking.Text = resources.GetString("lbNewMessageTracking.Text")
        Me.lbNewMessageTracking.TextAlign = CType(resources.GetObject("lbNewMessageTracking.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbNewMessageTracking.Visible = CType(resources.GetObject("lbNewMessageTracking.Visible"), Boolean)
        '
        'lbDistTracking
        '
        Me.lbDistTracking.AccessibleDescription = CType(resources.GetObject("lbDistTracking.AccessibleDescription"), String)
        Me.lbDistTracking.AccessibleName = CType(resources.GetObject("lbDistTracking.AccessibleName"), String)
        Me.lbDistTracking.Anchor = CType(resources.GetObject("lbDistTracking.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbDistTracking.AutoSize = CType(resources.GetObject("lbDistTracking.AutoSize"), Boolean)
        Me.lbDistTracking.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbDistTracking.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDistTracking.Dock = CType(resources.GetObject("lbDistTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.lbDistTracking.Enabled = CType(resources.GetObject("lbDistTracking.Enabled"), Boolean)
        Me.lbDistTracking.Font = CType(resources.GetObject("lbDistTracking.Font"), System.Drawing.Font)
        Me.lbDistTracking.Image = CType(resources.GetObject("lbDistTracking.Image"), System.Drawing.Image)
        Me.lbDistTracking.ImageAlign = CType(resources.GetObject("lbDistTracking.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbDistTracking.ImageIndex = CType(resources.GetObject("lbDistTracking.ImageIndex"), Integer)
        Me.lbDistTracking.ImeMode = CType(resources.GetObject("lbDistTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbDistTracking.Location = CType(resources.GetObject("lbDistTracking.Location"), System.Drawing.Point)
        Me.lbDistTracking.Name = "lbDistTracking"
        Me.lbDistTracking.RightToLeft = CType(resources.GetObject("lbDistTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbDistTracking.Size = CType(resources.GetObject("lbDistTracking.Size"), System.Drawing.Size)
        Me.lbDistTracking.TabIndex = CType(resources.GetObject("lbDistTracking.TabIndex"), Integer)
        Me.lbDistTracking.Text = resources.GetString("lbDistTracking.Text")
        Me.lbDistTracking.TextAlign = CType(resources.GetObject("lbDistTracking.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbDistTracking.Visible = CType(resources.GetObject("lbDistTracking.Visible"), Boolean)
        '
        'OutputTab
        '
        Me.OutputTab.AccessibleDescription = CType(resources.GetObject("OutputTab.AccessibleDescription"), String)
        Me.OutputTab.AccessibleName = CType(resources.GetObject("OutputTab.AccessibleName"), String)
        Me.OutputTab.Anchor = CType(resources.GetObject("OutputTab.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OutputTab.AutoScroll = CType(resources.GetObject("OutputTab.AutoScroll"), Boolean)
        Me.OutputTab.AutoScrollMargin = CType(resources.GetObject("OutputTab.AutoScrollMargin"), System.Drawing.Size)
        Me.OutputTab.AutoScrollMinSize = CType(resources.GetObject("OutputTab.AutoScrollMinSize"), System.Drawing.Size)
        Me.OutputTab.BackgroundImage = CType(resources.GetObject("OutputTab.BackgroundImage"), System.Drawing.Image)
        Me.OutputTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.btDownload, Me.GroupBox10, Me.GroupBox9, Me.GroupBox6})
        Me.OutputTab.Dock = CType(resources.GetObject("OutputTab.Dock"), System.Windows.Forms.DockStyle)
        Me.OutputTab.Enabled = CType(resources.GetObject("OutputTab.Enabled"), Boolean)
        Me.OutputTab.Font = CType(resources.GetObject("OutputTab.Font"), System.Drawing.Font)
        Me.OutputTab.ImageIndex = CType(resources.GetObject("OutputTab.ImageIndex"), Integer)
        Me.OutputTab.ImeMode = CType(resources.GetObject("OutputTab.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OutputTab.Location = CType(resources.GetObject("OutputTab.Location"), System.Drawing.Point)
        Me.OutputTab.Name = "OutputTab"
        Me.OutputTab.RightToLeft = CType(resources.GetObject("OutputTab.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OutputTab.Size = CType(resources.GetObject("OutputTab.Size"), System.Drawing.Size)
        Me.OutputTab.TabIndex = CType(resources.GetObject("OutputTab.TabIndex"), Integer)
        Me.OutputTab.Text = resources.GetString("OutputTab.Text")
        Me.OutputTab.ToolTipText = resources.GetString("OutputTab.ToolTipText")
        Me.OutputTab.Visible = CType(resources.GetObject("OutputTab.Visible"), Boolean)
        '
        'btDownload
        '
        Me.btDownload.AccessibleDescription = CType(resources.GetObject("btDownload.AccessibleDescription"), String)
        Me.btDownload.AccessibleName = CType(resources.GetObject("btDownload.AccessibleName"), String)
        Me.btDownload.Anchor = CType(resources.GetObject("btDownload.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btDownload.BackgroundImage = CType(resources.GetObject("btDownload.BackgroundImage"), System.Drawing.Image)
        Me.btDownload.Dock = CType(resources.GetObject("btDownload.Dock"), System.Windows.Forms.DockStyle)
        Me.btDownload.Enabled = CType(resources.GetObject("btDownload.Enabled"), Boolean)
        Me.btDownload.FlatStyle = CType(resources.GetObject("btDownload.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btDownload.Font = CType(resources.GetObject("btDownload.Font"), System.Drawing.Font)
        Me.btDownload.Image = CType(resources.GetObject("btDownload.Image"), System.Drawing.Image)
        Me.btDownload.ImageAlign = CType(resources.GetObject("btDownload.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btDownload.ImageIndex = CType(resources.GetObject("btDownload.ImageIndex"), Integer)
        Me.btDownload.ImeMode = CType(resources.GetObject("btDownload.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btDownload.Location = CType(resources.GetObject("btDownload.Location"), System.Drawing.Point)
        Me.btDownload.Name = "btDownload"
        Me.btDownload.RightToLeft = CType(resources.GetObject("btDownload.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btDownload.Size = CType(resources.GetObject("btDownload.Size"), System.Drawing.Size)
        Me.btDownload.TabIndex = CType(resources.GetObject("btDownload.TabIndex"), Integer)
        Me.btDownload.Text = resources.GetString("btDownload.Text")
        Me.btDownload.TextAlign = CType(resources.GetObject("btDownload.TextAlign"), System.Drawing.ContentAlignment)
        Me.btDownload.Visible = CType(resources.GetObject("btDownload.Visible"), Boolean)
        '
        'GroupBox10
        '
        Me.GroupBox10.AccessibleDescription = CType(resources.GetObject("GroupBox10.AccessibleDescription"), String)
        Me.GroupBox10.AccessibleName = CType(resources.GetObject("GroupBox10.AccessibleName"), String)
        Me.GroupBox10.Anchor = CType(resources.GetObject("GroupBox10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.BackgroundImage = CType(resources.GetObject("GroupBox10.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox10.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label39, Me.Label40, Me.Label41, Me.tbLevelOff2, Me.Label42, Me.tbLevelOn2, Me.Label43, Me.Label38, Me.Label31, Me.Label30, Me.tbLevelOff1, Me.Label33, Me.tbLevelOn1, Me.Label37})
        Me.GroupBox10.Dock = CType(resources.GetObject("GroupBox10.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox10.Enabled = CType(resources.GetObject("GroupBox10.Enabled"), Boolean)
        Me.GroupBox10.Font = CType(resources.GetObject("GroupBox10.Font"), System.Drawing.Font)
        Me.GroupBox10.ImeMode = CType(resources.GetObject("GroupBox10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox10.Location = CType(resources.GetObject("GroupBox10.Location"), System.Drawing.Point)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.RightToLeft = CType(resources.GetObject("GroupBox10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox10.Size = CType(resources.GetObject("GroupBox10.Size"), System.Drawing.Size)
        Me.GroupBox10.TabIndex = CType(resources.GetObject("GroupBox10.TabIndex"), Integer)
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = resources.GetString("GroupBox10.Text")
        Me.GroupBox10.Visible = CType(resources.GetObject("GroupBox10.Visible"), Boolean)
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = CType(resources.GetObject("Label39.AccessibleDescription"), String)
        Me.Label39.AccessibleName = CType(resources.GetObject("Label39.AccessibleName"), String)
        Me.Label39.Anchor = CType(resources.GetObject("Label39.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = CType(resources.GetObject("Label39.AutoSize"), Boolean)
        Me.Label39.Dock = CType(resources.GetObject("Label39.Dock"), System.Windows.Forms.DockStyle)
        Me.Label39.Enabled = CType(resources.GetObject("Label39.Enabled"), Boolean)
        Me.Label39.Font = CType(resources.GetObject("Label39.Font"), System.Drawing.Font)
        Me.Label39.Image = CType(resources.GetObject("Label39.Image"), System.Drawing.Image)
        Me.Label39.ImageAlign = CType(resources.GetObject("Label39.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label39.ImageIndex = CType(resources.GetObject("Label39.ImageIndex"), Integer)
        Me.Label39.ImeMode = CType(resources.GetObject("Label39.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label39.Location = CType(resources.GetObject("Label39.Location"), System.Drawing.Point)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = CType(resources.GetObject("Label39.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label39.Size = CType(resources.GetObject("Label39.Size"), System.Drawing.Size)
        Me.Label39.TabIndex = CType(resources.GetObject("Label39.TabIndex"), Integer)
        Me.Label39.Text = resources.GetString("Label39.Text")
        Me.Label39.TextAlign = CType(resources.GetObject("Label39.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label39.Visible = CType(resources.GetObject("Label39.Visible"), Boolean)
        '
        'Label40
        '
        Me.Label40.AccessibleDescription = CType(resources.GetObject("Label40.AccessibleDescription"), String)
        Me.Label40.AccessibleName = CType(resources.GetObject("Label40.AccessibleName"), String)
        Me.Label40.Anchor = CType(resources.GetObject("Label40.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = CType(resources.GetObject("Label40.AutoSize"), Boolean)
        Me.Label40.Dock = CType(resources.GetObject("Label40.Dock"), System.Windows.Forms.DockStyle)
        Me.Label40.Enabled = CType(resources.GetObject("Label40.Enabled"), Boolean)
        Me.Label40.Font = CType(resources.GetObject("Label40.Font"), System.Drawing.Font)
        Me.Label40.Image = CType(resources.GetObject("Label40.Image"), System.Drawing.Image)
        Me.Label40.ImageAlign = CType(resources.GetObject("Label40.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label40.ImageIndex = CType(resources.GetObject("Label40.ImageIndex"), Integer)
        Me.Label40.ImeMode = CType(resources.GetObject("Label40.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label40.Location = CType(resources.GetObject("Label40.Location"), System.Drawing.Point)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = CType(resources.GetObject("Label40.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label40.Size = CType(resources.GetObject("Label40.Size"), System.Drawing.Size)
        Me.Label40.TabIndex = CType(resources.GetObject("Label40.TabIndex"), Integer)
        Me.Label40.Text = resources.GetString("Label40.Text")
        Me.Label40.TextAlign = CType(resources.GetObject("Label40.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label40.Visible = CType(resources.GetObject("Label40.Visible"), Boolean)
        '
        'Label41
        '
        Me.Label41.AccessibleDescription = CType(resources.GetObject("Label41.AccessibleDescription"), String)
        Me.Label41.AccessibleName = CType(resources.GetObject("Label41.AccessibleName"), String)
        Me.Label41.Anchor = CType(resources.GetObject("Label41.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = CType(resources.GetObject("Label41.AutoSize"), Boolean)
        Me.Label41.Dock = CType(resources.GetObject("Label41.Dock"), System.Windows.Forms.DockStyle)
        Me.Label41.Enabled = CType(resources.GetObject("Label41.Enabled"), Boolean)
        Me.Label41.Font = CType(resources.GetObject("Label41.Font"), System.Drawing.Font)
        Me.Label41.Image = CType(resources.GetObject("Label41.Image"), System.Drawing.Image)
        Me.Label41.ImageAlign = CType(resources.GetObject("Label41.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label41.ImageIndex = CType(resources.GetObject("Label41.ImageIndex"), Integer)
        Me.Label41.ImeMode = CType(resources.GetObject("Label41.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label41.Location = CType(resources.GetObject("Label41.Location"), System.Drawing.Point)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = CType(resources.GetObject("Label41.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label41.Size = CType(resources.GetObject("Label41.Size"), System.Drawing.Size)
        Me.Label41.TabIndex = CType(resources.GetObject("Label41.TabIndex"), Integer)
        Me.Label41.Text = resources.GetString("Label41.Text")
        Me.Label41.TextAlign = CType(resources.GetObject("Label41.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label41.Visible = CType(resources.GetObject("Label41.Visible"), Boolean)
        '
        'tbLevelOff2
        '
        Me.tbLevelOff2.AccessibleDescription = CType(resources.GetObject("tbLevelOff2.AccessibleDescription"), String)
        Me.tbLevelOff2.AccessibleName = CType(resources.GetObject("tbLevelOff2.AccessibleName"), String)
        Me.tbLevelOff2.Anchor = CType(resources.GetObject("tbLevelOff2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbLevelOff2.AutoSize = CType(resources.GetObject("tbLevelOff2.AutoSize"), Boolean)
        Me.tbLevelOff2.BackgroundImage = CType(resources.GetObject("tbLevelOff2.BackgroundImage"), System.Drawing.Image)
        Me.tbLevelOff2.Dock = CType(resources.GetObject("tbLevelOff2.Dock"), System.Windows.Forms.DockStyle)
        Me.tbLevelOff2.Enabled = CType(resources.GetObject("tbLevelOff2.Enabled"), Boolean)
        Me.tbLevelOff2.Font = CType(resources.GetObject("tbLevelOff2.Font"), System.Drawing.Font)
        Me.tbLevelOff2.ImeMode = CType(resources.GetObject("tbLevelOff2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbLevelOff2.Location = CType(resources.GetObject("tbLevelOff2.Location"), System.Drawing.Point)
        Me.tbLevelOff2.MaxLength = CType(resources.GetObject("tbLevelOff2.MaxLength"), Integer)
        Me.tbLevelOff2.Multiline = CType(resources.GetObject("tbLevelOff2.Multiline"), Boolean)
        Me.tbLevelOff2.Name = "tbLevelOff2"
        Me.tbLevelOff2.PasswordChar = CType(resources.GetObject("tbLevelOff2.PasswordChar"), Char)
        Me.tbLevelOff2.RightToLeft = CType(resources.GetObject("tbLevelOff2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbLevelOff2.ScrollBars = CType(resources.GetObject("tbLevelOff2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbLevelOff2.Size = CType(resources.GetObject("tbLevelOff2.Size"), System.Drawing.Size)
        Me.tbLevelOff2.TabIndex = CType(resources.GetObject("tbLevelOff2.TabIndex"), Integer)
        Me.tbLevelOff2.Text = resources.GetString("tbLevelOff2.Text")
        Me.tbLevelOff2.TextAlign = CType(resources.GetObject("tbLevelOff2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.tbLevelOff2.Visible = CType(resources.GetObject("tbLevelOff2.Visible"), Boolean)
        Me.tbLevelOff2.WordWrap = CType(resources.GetObject("tbLevelOff2.WordWrap"), Boolean)
        '
        'Label42
        '
        Me.Label42.AccessibleDescription = CType(resources.GetObject("Label42.AccessibleDescription"), String)
        Me.Label42.AccessibleName = CType(resources.GetObject("Label42.AccessibleName"), String)
        Me.Label42.Anchor = CType(resources.GetObject("Label42.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = CType(resources.GetObject("Label42.AutoSize"), Boolean)
        Me.Label42.Dock = CType(resources.GetObject("Label42.Dock"), System.Windows.Forms.DockStyle)
        Me.Label42.Enabled = CType(resources.GetObject("Label42.Enabled"), Boolean)
        Me.Label42.Font = CType(resources.GetObject("Label42.Font"), System.Drawing.Font)
        Me.Label42.Image = CType(resources.GetObject("Label42.Image"), System.Drawing.Image)
        Me.Label42.ImageAlign = CType(resources.GetObject("Label42.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label42.ImageIndex = CType(resources.GetObject("Label42.ImageIndex"), Integer)
        Me.Label42.ImeMode = CType(resources.GetObject("Label42.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label42.Location = CType(resources.GetObject("Label42.Location"), System.Drawing.Point)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = CType(resources.GetObject("Label42.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label42.Size = CType(resources.GetObject("Label42.Size"), System.Drawing.Size)
        Me.Label42.TabIndex = CType(resources.GetObject("Label42.TabIndex"), Integer)
        Me.Label42.Text = resources.GetString("Label42.Text")
        Me.Label42.TextAlign = CType(resources.GetObject("Label42.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label42.Visible = CType(resources.GetObject("Label42.Visible"), Boolean)
        '
        'tbLevelOn2
        '
        Me.tbLevelOn2.AccessibleDescription = CType(resources.GetObject("tbLevelOn2.AccessibleDescription"), String)
        Me.tbLevelOn2.AccessibleName = CType(resources.GetObject("tbLevelOn2.AccessibleName"), String)
        Me.tbLevelOn2.Anchor = CType(resources.GetObject("tbLevelOn2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbLevelOn2.AutoSize = CType(resources.GetObject("tbLevelOn2.AutoSize"), Boolean)
        Me.tbLevelOn2.BackgroundImage = CType(resources.GetObject("tbLevelOn2.BackgroundImage"), System.Drawing.Image)
        Me.tbLevelOn2.Dock = CType(resources.GetObject("tbLevelOn2.Dock"), System.Windows.Forms.DockStyle)
        Me.tbLevelOn2.Enabled = CType(resources.GetObject("tbLevelOn2.Enabled"), Boolean)
        Me.tbLevelOn2.Font = CType(resources.GetObject("tbLevelOn2.Font"), System.Drawing.Font)
        Me.tbLevelOn2.ImeMode = CType(resources.GetObject("tbLevelOn2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbLevelOn2.Location = CType(resources.GetObject("tbLevelOn2.Location"), System.Drawing.Point)
        Me.tbLevelOn2.MaxLength = CType(resources.GetObject("tbLevelOn2.MaxLength"), Integer)
        Me.tbLevelOn2.Multiline = CType(resources.GetObject("tbLevelOn2.Multiline"), Boolean)
        Me.tbLevelOn2.Name = "tbLevelOn2"
        Me.tbLevelOn2.PasswordChar = CType(resources.GetObject("tbLevelOn2.PasswordChar"), Char)
        Me.tbLevelOn2.RightToLeft = CType(resources.GetObject("tbLevelOn2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbLevelOn2.ScrollBars = CType(resources.GetObject("tbLevelOn2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbLevelOn2.Size = CType(resources.GetObject("tbLevelOn2.Size"), System.Drawing.Size)
        Me.tbLevelOn2.TabIndex = CType(resources.GetObject("tbLevelOn2.TabIndex"), Integer)
        Me.tbLevelOn2.Text = resources.GetString("tbLevelOn2.Text")
        Me.tbLevelOn2.TextAlign = CType(resources.GetObject("tbLevelOn2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.tbLevelOn2.Visible = CType(resources.GetObject("tbLevelOn2.Visible"), Boolean)
        Me.tbLevelOn2.WordWrap = CType(resources.GetObject("tbLevelOn2.WordWrap"), Boolean)
        '
        'Label43
        '
        Me.Label43.AccessibleDescription = CType(resources.GetObject("Label43.AccessibleDescription"), String)
        Me.Label43.AccessibleName = CType(resources.GetObject("Label43.AccessibleName"), String)
        Me.Label43.Anchor = CType(resources.GetObject("Label43.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = CType(resources.GetObject("Label43.AutoSize"), Boolean)
        Me.Label43.Dock = CType(resources.GetObject("Label43.Dock"), System.Windows.Forms.DockStyle)
        Me.Label43.Enabled = CType(resources.GetObject("Label43.Enabled"), Boolean)
        Me.Label43.Font = CType(resources.GetObject("Label43.Font"), System.Drawing.Font)
        Me.Label43.Image = CType(resources.GetObject("Label43.Image"), System.Drawing.Image)
        Me.Label43.ImageAlign = CType(resources.GetObject("Label43.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label43.ImageIndex = CType(resources.GetObject("Label43.ImageIndex"), Integer)
        Me.Label43.ImeMode = CType(resources.GetObject("Label43.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label43.Location = CType(resources.GetObject("Label43.Location"), System.Drawing.Point)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = CType(resources.GetObject("Label43.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label43.Size = CType(resources.GetObject("Label43.Size"), System.Drawing.Size)
        Me.Label43.TabIndex = CType(resources.GetObject("Label43.TabIndex"), Integer)
        Me.Label43.Text = resources.GetString("Label43.Text")
        Me.Label43.TextAlign = CType(resources.GetObject("Label43.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label43.Visible = CType(resources.GetObject("Label43.Visible"), Boolean)
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = CType(resources.GetObject("Label38.AccessibleDescription"), String)
        Me.Label38.AccessibleName = CType(resources.GetObject("Label38.AccessibleName"), String)
        Me.Label38.Anchor = CType(resources.GetObject("Label38.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = CType(resources.GetObject("Label38.AutoSize"), Boolean)
        Me.Label38.Dock = CType(resources.GetObject("Label38.Dock"), System.Windows.Forms.DockStyle)
        Me.Label38.Enabled = CType(resources.GetObject("Label38.Enabled"), Boolean)
        Me.Label38.Font = CType(resources.GetObject("Label38.Font"), System.Drawing.Font)
        Me.Label38.Image = CType(resources.GetObject("Label38.Image"), System.Drawing.Image)
        Me.Label38.ImageAlign = CType(resources.GetObject("Label38.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label38.ImageIndex = CType(resources.GetObject("Label38.ImageIndex"), Integer)
        Me.Label38.ImeMode = CType(resources.GetObject("Label38.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label38.Location = CType(resources.GetObject("Label38.Location"), System.Drawing.Point)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = CType(resources.GetObject("Label38.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label38.Size = CType(resources.GetObject("Label38.Size"), System.Drawing.Size)
        Me.Label38.TabIndex = CType(resources.GetObject("Label38.TabIndex"), Integer)
        Me.Label38.Text = resources.GetString("Label38.Text")
        Me.Label38.TextAlign = CType(resources.GetObject("Label38.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label38.Visible = CType(resources.GetObject("Label38.Visible"), Boolean)
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = CType(resources.GetObject("Label31.AccessibleDescription"), String)
        Me.Label31.AccessibleName = CType(resources.GetObject("Label31.AccessibleName"), String)
        Me.Label31.Anchor = CType(resources.GetObject("Label31.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = CType(resources.GetObject("Label31.AutoSize"), Boolean)
        Me.Label31.Dock = CType(resources.GetObject("Label31.Dock"), System.Windows.Forms.DockStyle)
        Me.Label31.Enabled = CType(resources.GetObject("Label31.Enabled"), Boolean)
        Me.Label31.Font = CType(resources.GetObject("Label31.Font"), System.Drawing.Font)
        Me.Label31.Image = CType(resources.GetObject("Label31.Image"), System.Drawing.Image)
        Me.Label31.ImageAlign = CType(resources.GetObject("Label31.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label31.ImageIndex = CType(resources.GetObject("Label31.ImageIndex"), Integer)
        Me.Label31.ImeMode = CType(resources.GetObject("Label31.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label31.Location = CType(resources.GetObject("Label31.Location"), System.Drawing.Point)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = CType(resources.GetObject("Label31.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label31.Size = CType(resources.GetObject("Label31.Size"), System.Drawing.Size)
        Me.Label31.TabIndex = CType(resources.GetObject("Label31.TabIndex"), Integer)
        Me.Label31.Text = resources.GetString("Label31.Text")
        Me.Label31.TextAlign = CType(resources.GetObject("Label31.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label31.Visible = CType(resources.GetObject("Label31.Visible"), Boolean)
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = CType(resources.GetObject("Label30.AccessibleDescription"), String)
        Me.Label30.AccessibleName = CType(resources.GetObject("Label30.AccessibleName"), String)
        Me.Label30.Anchor = CType(resources.GetObject("Label30.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = CType(resources.GetObject("Label30.AutoSize"), Boolean)
        Me.Label30.Dock = CType(resources.GetObject("Label30.Dock"), System.Windows.Forms.DockStyle)
        Me.Label30.Enabled = CType(resources.GetObject("Label30.Enabled"), Boolean)
        Me.Label30.Font = CType(resources.GetObject("Label30.Font"), System.Drawing.Font)
        Me.Label30.Image = CType(resources.GetObject("Label30.Image"), System.Drawing.Image)
        Me.Label30.ImageAlign = CType(resources.GetObject("Label30.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label30.ImageIndex = CType(resources.GetObject("Label30.ImageIndex"), Integer)
        Me.Label30.ImeMode = CType(resources.GetObject("Label30.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label30.Location = CType(resources.GetObject("Label30.Location"), System.Drawing.Point)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = CType(resources.GetObject("Label30.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label30.Size = CType(resources.GetObject("Label30.Size"), System.Drawing.Size)
        Me.Label30.TabIndex = CType(resources.GetObject("Label30.TabIndex"), Integer)
        Me.Label30.Text = resources.GetString("Label30.Text")
        Me.Label30.TextAlign = CType(resources.GetObject("Label30.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label30.Visible = CType(resources.GetObject("Label30.Visible"), Boolean)
        '
        'tbLevelOff1
        '
        Me.tbLevelOff1.AccessibleDescription = CType(resources.GetObject("tbLevelOff1.AccessibleDescription"), String)
        Me.tbLevelOff1.AccessibleName = CType(resources.GetObject("tbLevelOff1.AccessibleName"), String)
        Me.tbLevelOff1.Anchor = CType(resources.GetObject("tbLevelOff1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbLevelOff1.AutoSize = CType(resources.GetObject("tbLevelOff1.AutoSize"), Boolean)
        Me.tbLevelOff1.BackgroundImage = CType(resources.GetObject("tbLevelOff1.BackgroundImage"), System.Drawing.Image)
        Me.tbLevelOff1.Dock = CType(resources.GetObject("tbLevelOff1.Dock"), System.Windows.Forms.DockStyle)
        Me.tbLevelOff1.Enabled = CType(resources.GetObject("tbLevelOff1.Enabled"), Boolean)
        Me.tbLevelOff1.Font = CType(resources.GetObject("tbLevelOff1.Font"), System.Drawing.Font)
        Me.tbLevelOff1.ImeMode = CType(resources.GetObject("tbLevelOff1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbLevelOff1.Location = CType(resources.GetObject("tbLevelOff1.Location"), System.Drawing.Point)
        Me.tbLevelOff1.MaxLength = CType(resources.GetObject("tbLevelOff1.MaxLength"), Integer)
        Me.tbLevelOff1.Multiline = CType(resources.GetObject("tbLevelOff1.Multiline"), Boolean)
        Me.tbLevelOff1.Name = "tbLevelOff1"
        Me.tbLevelOff1.PasswordChar = CType(resources.GetObject("tbLevelOff1.PasswordChar"), Char)
        Me.tbLevelOff1.RightToLeft = CType(resources.GetObject("tbLevelOff1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbLevelOff1.ScrollBars = CType(resources.GetObject("tbLevelOff1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbLevelOff1.Size = CType(resources.GetObject("tbLevelOff1.Size"), System.Drawing.Size)
        Me.tbLevelOff1.TabIndex = CType(resources.GetObject("tbLevelOff1.TabIndex"), Integer)
        Me.tbLevelOff1.Text = resources.GetString("tbLevelOff1.Text")
        Me.tbLevelOff1.TextAlign = CType(resources.GetObject("tbLevelOff1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.tbLevelOff1.Visible = CType(resources.GetObject("tbLevelOff1.Visible"), Boolean)
        Me.tbLevelOff1.WordWrap = CType(resources.GetObject("tbLevelOff1.WordWrap"), Boolean)
    End Sub

End Class
