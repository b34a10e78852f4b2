Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        '
        'rbUnitMmTracking
        '
        Me.rbUnitMmTracking.Dock = CType(resources.GetObject("rbUnitMmTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.rbUnitMmTracking.Enabled = CType(resources.GetObject("rbUnitMmTracking.Enabled"), Boolean)
        Me.rbUnitMmTracking.FlatStyle = CType(resources.GetObject("rbUnitMmTracking.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbUnitMmTracking.Font = CType(resources.GetObject("rbUnitMmTracking.Font"), System.Drawing.Font)
        Me.rbUnitMmTracking.Image = CType(resources.GetObject("rbUnitMmTracking.Image"), System.Drawing.Image)
        Me.rbUnitMmTracking.ImageAlign = CType(resources.GetObject("rbUnitMmTracking.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbUnitMmTracking.ImageIndex = CType(resources.GetObject("rbUnitMmTracking.ImageIndex"), Integer)
        Me.rbUnitMmTracking.ImeMode = CType(resources.GetObject("rbUnitMmTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbUnitMmTracking.Location = CType(resources.GetObject("rbUnitMmTracking.Location"), System.Drawing.Point)
        Me.rbUnitMmTracking.Name = "rbUnitMmTracking"
        Me.rbUnitMmTracking.RightToLeft = CType(resources.GetObject("rbUnitMmTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbUnitMmTracking.Size = CType(resources.GetObject("rbUnitMmTracking.Size"), System.Drawing.Size)
        Me.rbUnitMmTracking.TabIndex = CType(resources.GetObject("rbUnitMmTracking.TabIndex"), Integer)
        Me.rbUnitMmTracking.TabStop = True
        Me.rbUnitMmTracking.Text = resources.GetString("rbUnitMmTracking.Text")
        Me.rbUnitMmTracking.TextAlign = CType(resources.GetObject("rbUnitMmTracking.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbUnitMmTracking.Visible = CType(resources.GetObject("rbUnitMmTracking.Visible"), Boolean)
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = CType(resources.GetObject("Label35.AccessibleDescription"), String)
        Me.Label35.AccessibleName = CType(resources.GetObject("Label35.AccessibleName"), String)
        Me.Label35.Anchor = CType(resources.GetObject("Label35.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = CType(resources.GetObject("Label35.AutoSize"), Boolean)
        Me.Label35.Dock = CType(resources.GetObject("Label35.Dock"), System.Windows.Forms.DockStyle)
        Me.Label35.Enabled = CType(resources.GetObject("Label35.Enabled"), Boolean)
        Me.Label35.Font = CType(resources.GetObject("Label35.Font"), System.Drawing.Font)
        Me.Label35.Image = CType(resources.GetObject("Label35.Image"), System.Drawing.Image)
        Me.Label35.ImageAlign = CType(resources.GetObject("Label35.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label35.ImageIndex = CType(resources.GetObject("Label35.ImageIndex"), Integer)
        Me.Label35.ImeMode = CType(resources.GetObject("Label35.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label35.Location = CType(resources.GetObject("Label35.Location"), System.Drawing.Point)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = CType(resources.GetObject("Label35.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label35.Size = CType(resources.GetObject("Label35.Size"), System.Drawing.Size)
        Me.Label35.TabIndex = CType(resources.GetObject("Label35.TabIndex"), Integer)
        Me.Label35.Text = resources.GetString("Label35.Text")
        Me.Label35.TextAlign = CType(resources.GetObject("Label35.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label35.Visible = CType(resources.GetObject("Label35.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = CType(resources.GetObject("GroupBox1.AccessibleDescription"), String)
        Me.GroupBox1.AccessibleName = CType(resources.GetObject("GroupBox1.AccessibleName"), String)
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbFastTracking, Me.lbSampleTimeTrackingUnit, Me.lbSampleTimeTracking, Me.tbSampleTimeTracking, Me.btStartTracking, Me.btStopTracking})
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'cbFastTracking
        '
        Me.cbFastTracking.AccessibleDescription = CType(resources.GetObject("cbFastTracking.AccessibleDescription"), String)
        Me.cbFastTracking.AccessibleName = CType(resources.GetObject("cbFastTracking.AccessibleName"), String)
        Me.cbFastTracking.Anchor = CType(resources.GetObject("cbFastTracking.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbFastTracking.Appearance = CType(resources.GetObject("cbFastTracking.Appearance"), System.Windows.Forms.Appearance)
        Me.cbFastTracking.BackgroundImage = CType(resources.GetObject("cbFastTracking.BackgroundImage"), System.Drawing.Image)
        Me.cbFastTracking.CheckAlign = CType(resources.GetObject("cbFastTracking.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbFastTracking.Dock = CType(resources.GetObject("cbFastTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.cbFastTracking.Enabled = CType(resources.GetObject("cbFastTracking.Enabled"), Boolean)
        Me.cbFastTracking.FlatStyle = CType(resources.GetObject("cbFastTracking.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbFastTracking.Font = CType(resources.GetObject("cbFastTracking.Font"), System.Drawing.Font)
        Me.cbFastTracking.Image = CType(resources.GetObject("cbFastTracking.Image"), System.Drawing.Image)
        Me.cbFastTracking.ImageAlign = CType(resources.GetObject("cbFastTracking.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbFastTracking.ImageIndex = CType(resources.GetObject("cbFastTracking.ImageIndex"), Integer)
        Me.cbFastTracking.ImeMode = CType(resources.GetObject("cbFastTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbFastTracking.Location = CType(resources.GetObject("cbFastTracking.Location"), System.Drawing.Point)
        Me.cbFastTracking.Name = "cbFastTracking"
        Me.cbFastTracking.RightToLeft = CType(resources.GetObject("cbFastTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbFastTracking.Size = CType(resources.GetObject("cbFastTracking.Size"), System.Drawing.Size)
        Me.cbFastTracking.TabIndex = CType(resources.GetObject("cbFastTracking.TabIndex"), Integer)
        Me.cbFastTracking.Text = resources.GetString("cbFastTracking.Text")
        Me.cbFastTracking.TextAlign = CType(resources.GetObject("cbFastTracking.TextAlign"), System.Drawing.ContentAlignment)
        Me.cbFastTracking.Visible = CType(resources.GetObject("cbFastTracking.Visible"), Boolean)
        '
        'lbSampleTimeTrackingUnit
        '
        Me.lbSampleTimeTrackingUnit.AccessibleDescription = CType(resources.GetObject("lbSampleTimeTrackingUnit.AccessibleDescription"), String)
        Me.lbSampleTimeTrackingUnit.AccessibleName = CType(resources.GetObject("lbSampleTimeTrackingUnit.AccessibleName"), String)
        Me.lbSampleTimeTrackingUnit.Anchor = CType(resources.GetObject("lbSampleTimeTrackingUnit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbSampleTimeTrackingUnit.AutoSize = CType(resources.GetObject("lbSampleTimeTrackingUnit.AutoSize"), Boolean)
        Me.lbSampleTimeTrackingUnit.Dock = CType(resources.GetObject("lbSampleTimeTrackingUnit.Dock"), System.Windows.Forms.DockStyle)
        Me.lbSampleTimeTrackingUnit.Enabled = CType(resources.GetObject("lbSampleTimeTrackingUnit.Enabled"), Boolean)
        Me.lbSampleTimeTrackingUnit.Font = CType(resources.GetObject("lbSampleTimeTrackingUnit.Font"), System.Drawing.Font)
        Me.lbSampleTimeTrackingUnit.Image = CType(resources.GetObject("lbSampleTimeTrackingUnit.Image"), System.Drawing.Image)
        Me.lbSampleTimeTrackingUnit.ImageAlign = CType(resources.GetObject("lbSampleTimeTrackingUnit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeTrackingUnit.ImageIndex = CType(resources.GetObject("lbSampleTimeTrackingUnit.ImageIndex"), Integer)
        Me.lbSampleTimeTrackingUnit.ImeMode = CType(resources.GetObject("lbSampleTimeTrackingUnit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbSampleTimeTrackingUnit.Location = CType(resources.GetObject("lbSampleTimeTrackingUnit.Location"), System.Drawing.Point)
        Me.lbSampleTimeTrackingUnit.Name = "lbSampleTimeTrackingUnit"
        Me.lbSampleTimeTrackingUnit.RightToLeft = CType(resources.GetObject("lbSampleTimeTrackingUnit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbSampleTimeTrackingUnit.Size = CType(resources.GetObject("lbSampleTimeTrackingUnit.Size"), System.Drawing.Size)
        Me.lbSampleTimeTrackingUnit.TabIndex = CType(resources.GetObject("lbSampleTimeTrackingUnit.TabIndex"), Integer)
        Me.lbSampleTimeTrackingUnit.Text = resources.GetString("lbSampleTimeTrackingUnit.Text")
        Me.lbSampleTimeTrackingUnit.TextAlign = CType(resources.GetObject("lbSampleTimeTrackingUnit.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeTrackingUnit.Visible = CType(resources.GetObject("lbSampleTimeTrackingUnit.Visible"), Boolean)
        '
        'lbSampleTimeTracking
        '
        Me.lbSampleTimeTracking.AccessibleDescription = CType(resources.GetObject("lbSampleTimeTracking.AccessibleDescription"), String)
        Me.lbSampleTimeTracking.AccessibleName = CType(resources.GetObject("lbSampleTimeTracking.AccessibleName"), String)
        Me.lbSampleTimeTracking.Anchor = CType(resources.GetObject("lbSampleTimeTracking.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbSampleTimeTracking.AutoSize = CType(resources.GetObject("lbSampleTimeTracking.AutoSize"), Boolean)
        Me.lbSampleTimeTracking.Dock = CType(resources.GetObject("lbSampleTimeTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.lbSampleTimeTracking.Enabled = CType(resources.GetObject("lbSampleTimeTracking.Enabled"), Boolean)
        Me.lbSampleTimeTracking.Font = CType(resources.GetObject("lbSampleTimeTracking.Font"), System.Drawing.Font)
        Me.lbSampleTimeTracking.Image = CType(resources.GetObject("lbSampleTimeTracking.Image"), System.Drawing.Image)
        Me.lbSampleTimeTracking.ImageAlign = CType(resources.GetObject("lbSampleTimeTracking.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeTracking.ImageIndex = CType(resources.GetObject("lbSampleTimeTracking.ImageIndex"), Integer)
        Me.lbSampleTimeTracking.ImeMode = CType(resources.GetObject("lbSampleTimeTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbSampleTimeTracking.Location = CType(resources.GetObject("lbSampleTimeTracking.Location"), System.Drawing.Point)
        Me.lbSampleTimeTracking.Name = "lbSampleTimeTracking"
        Me.lbSampleTimeTracking.RightToLeft = CType(resources.GetObject("lbSampleTimeTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbSampleTimeTracking.Size = CType(resources.GetObject("lbSampleTimeTracking.Size"), System.Drawing.Size)
        Me.lbSampleTimeTracking.TabIndex = CType(resources.GetObject("lbSampleTimeTracking.TabIndex"), Integer)
        Me.lbSampleTimeTracking.Text = resources.GetString("lbSampleTimeTracking.Text")
        Me.lbSampleTimeTracking.TextAlign = CType(resources.GetObject("lbSampleTimeTracking.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeTracking.Visible = CType(resources.GetObject("lbSampleTimeTracking.Visible"), Boolean)
        '
        'tbSampleTimeTracking
        '
        Me.tbSampleTimeTracking.AccessibleDescription = CType(resources.GetObject("tbSampleTimeTracking.AccessibleDescription"), String)
        Me.tbSampleTimeTracking.AccessibleName = CType(resources.GetObject("tbSampleTimeTracking.AccessibleName"), String)
        Me.tbSampleTimeTracking.Anchor = CType(resources.GetObject("tbSampleTimeTracking.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbSampleTimeTracking.AutoSize = CType(resources.GetObject("tbSampleTimeTracking.AutoSize"), Boolean)
        Me.tbSampleTimeTracking.BackgroundImage = CType(resources.GetObject("tbSampleTimeTracking.BackgroundImage"), System.Drawing.Image)
        Me.tbSampleTimeTracking.Dock = CType(resources.GetObject("tbSampleTimeTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.tbSampleTimeTracking.Enabled = CType(resources.GetObject("tbSampleTimeTracking.Enabled"), Boolean)
        Me.tbSampleTimeTracking.Font = CType(resources.GetObject("tbSampleTimeTracking.Font"), System.Drawing.Font)
        Me.tbSampleTimeTracking.ImeMode = CType(resources.GetObject("tbSampleTimeTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbSampleTimeTracking.Location = CType(resources.GetObject("tbSampleTimeTracking.Location"), System.Drawing.Point)
        Me.tbSampleTimeTracking.MaxLength = CType(resources.GetObject("tbSampleTimeTracking.MaxLength"), Integer)
        Me.tbSampleTimeTracking.Multiline = CType(resources.GetObject("tbSampleTimeTracking.Multiline"), Boolean)
        Me.tbSampleTimeTracking.Name = "tbSampleTimeTracking"
        Me.tbSampleTimeTracking.PasswordChar = CType(resources.GetObject("tbSampleTimeTracking.PasswordChar"), Char)
        Me.tbSampleTimeTracking.RightToLeft = CType(resources.GetObject("tbSampleTimeTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbSampleTimeTracking.ScrollBars = CType(resources.GetObject("tbSampleTimeTracking.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbSampleTimeTracking.Size = CType(resources.GetObject("tbSampleTimeTracking.Size"), System.Drawing.Size)
        Me.tbSampleTimeTracking.TabIndex = CType(resources.GetObject("tbSampleTimeTracking.TabIndex"), Integer)
        Me.tbSampleTimeTracking.Text = resources.GetString("tbSampleTimeTracking.Text")
        Me.tbSampleTimeTracking.TextAlign = CType(resources.GetObject("tbSampleTimeTracking.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.tbSampleTimeTracking.Visible = CType(resources.GetObject("tbSampleTimeTracking.Visible"), Boolean)
        Me.tbSampleTimeTracking.WordWrap = CType(resources.GetObject("tbSampleTimeTracking.WordWrap"), Boolean)
        '
        'btStartTracking
        '
        Me.btStartTracking.AccessibleDescription = CType(resources.GetObject("btStartTracking.AccessibleDescription"), String)
        Me.btStartTracking.AccessibleName = CType(resources.GetObject("btStartTracking.AccessibleName"), String)
        Me.btStartTracking.Anchor = CType(resources.GetObject("btStartTracking.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btStartTracking.BackgroundImage = CType(resources.GetObject("btStartTracking.BackgroundImage"), System.Drawing.Image)
        Me.btStartTracking.Dock = CType(resources.GetObject("btStartTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.btStartTracking.Enabled = CType(resources.GetObject("btStartTracking.Enabled"), Boolean)
        Me.btStartTracking.FlatStyle = CType(resources.GetObject("btStartTracking.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btStartTracking.Font = CType(resources.GetObject("btStartTracking.Font"), System.Drawing.Font)
        Me.btStartTracking.Image = CType(resources.GetObject("btStartTracking.Image"), System.Drawing.Image)
        Me.btStartTracking.ImageAlign = CType(resources.GetObject("btStartTracking.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btStartTracking.ImageIndex = CType(resources.GetObject("btStartTracking.ImageIndex"), Integer)
        Me.btStartTracking.ImeMode = CType(resources.GetObject("btStartTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btStartTracking.Location = CType(resources.GetObject("btStartTracking.Location"), System.Drawing.Point)
        Me.btStartTracking.Name = "btStartTracking"
        Me.btStartTracking.RightToLeft = CType(resources.GetObject("btStartTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btStartTracking.Size = CType(resources.GetObject("btStartTracking.Size"), System.Drawing.Size)
        Me.btStartTracking.TabIndex = CType(resources.GetObject("btStartTracking.TabIndex"), Integer)
        Me.btStartTracking.Text = resources.GetString("btStartTracking.Text")
        Me.btStartTracking.TextAlign = CType(resources.GetObject("btStartTracking.TextAlign"), System.Drawing.ContentAlignment)
        Me.btStartTracking.Visible = CType(resources.GetObject("btStartTracking.Visible"), Boolean)
        '
        'btStopTracking
        '
        Me.btStopTracking.AccessibleDescription = CType(resources.GetObject("btStopTracking.AccessibleDescription"), String)
        Me.btStopTracking.AccessibleName = CType(resources.GetObject("btStopTracking.AccessibleName"), String)
        Me.btStopTracking.Anchor = CType(resources.GetObject("btStopTracking.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btStopTracking.BackgroundImage = CType(resources.GetObject("btStopTracking.BackgroundImage"), System.Drawing.Image)
        Me.btStopTracking.Dock = CType(resources.GetObject("btStopTracking.Dock"), System.Windows.Forms.DockStyle)
        Me.btStopTracking.Enabled = CType(resources.GetObject("btStopTracking.Enabled"), Boolean)
        Me.btStopTracking.FlatStyle = CType(resources.GetObject("btStopTracking.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btStopTracking.Font = CType(resources.GetObject("btStopTracking.Font"), System.Drawing.Font)
        Me.btStopTracking.Image = CType(resources.GetObject("btStopTracking.Image"), System.Drawing.Image)
        Me.btStopTracking.ImageAlign = CType(resources.GetObject("btStopTracking.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btStopTracking.ImageIndex = CType(resources.GetObject("btStopTracking.ImageIndex"), Integer)
        Me.btStopTracking.ImeMode = CType(resources.GetObject("btStopTracking.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btStopTracking.Location = CType(resources.GetObject("btStopTracking.Location"), System.Drawing.Point)
        Me.btStopTracking.Name = "btStopTracking"
        Me.btStopTracking.RightToLeft = CType(resources.GetObject("btStopTracking.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btStopTracking.Size = CType(resources.GetObject("btStopTracking.Size"), System.Drawing.Size)
        Me.btStopTracking.TabIndex = CType(resources.GetObject("btStopTracking.TabIndex"), Integer)
        Me.btStopTracking.Text = resources.GetString("btStopTracking.Text")
        Me.btStopTracking.TextAlign = CType(resources.GetObject("btStopTracking.TextAlign"), System.Drawing.ContentAlignment)
        Me.btStopTracking.Visible = CType(resources.GetObject("btStopTracking.Visible"), Boolean)
        '
        'GroupBox13
        '
        Me.GroupBox13.AccessibleDescription = CType(resources.GetObject("GroupBox13.AccessibleDescription"), String)
        Me.GroupBox13.AccessibleName = CType(resources.GetObject("GroupBox13.AccessibleName"), String)
        Me.GroupBox13.Anchor = CType(resources.GetObject("GroupBox13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.BackgroundImage = CType(resources.GetObject("GroupBox13.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox13.Controls.AddRange(New System.Windows.Forms.Control() {Me.btStopSampledReadOut, Me.tbSampleTimeReadOut, Me.btStartSampledReadOut, Me.lbSampleTimeReadOutUnit, Me.lbSampleTimeReadOut})
        Me.GroupBox13.Dock = CType(resources.GetObject("GroupBox13.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox13.Enabled = CType(resources.GetObject("GroupBox13.Enabled"), Boolean)
        Me.GroupBox13.Font = CType(resources.GetObject("GroupBox13.Font"), System.Drawing.Font)
        Me.GroupBox13.ImeMode = CType(resources.GetObject("GroupBox13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox13.Location = CType(resources.GetObject("GroupBox13.Location"), System.Drawing.Point)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.RightToLeft = CType(resources.GetObject("GroupBox13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox13.Size = CType(resources.GetObject("GroupBox13.Size"), System.Drawing.Size)
        Me.GroupBox13.TabIndex = CType(resources.GetObject("GroupBox13.TabIndex"), Integer)
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = resources.GetString("GroupBox13.Text")
        Me.GroupBox13.Visible = CType(resources.GetObject("GroupBox13.Visible"), Boolean)
        '
        'btStopSampledReadOut
        '
        Me.btStopSampledReadOut.AccessibleDescription = CType(resources.GetObject("btStopSampledReadOut.AccessibleDescription"), String)
        Me.btStopSampledReadOut.AccessibleName = CType(resources.GetObject("btStopSampledReadOut.AccessibleName"), String)
        Me.btStopSampledReadOut.Anchor = CType(resources.GetObject("btStopSampledReadOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btStopSampledReadOut.BackgroundImage = CType(resources.GetObject("btStopSampledReadOut.BackgroundImage"), System.Drawing.Image)
        Me.btStopSampledReadOut.Dock = CType(resources.GetObject("btStopSampledReadOut.Dock"), System.Windows.Forms.DockStyle)
        Me.btStopSampledReadOut.Enabled = CType(resources.GetObject("btStopSampledReadOut.Enabled"), Boolean)
        Me.btStopSampledReadOut.FlatStyle = CType(resources.GetObject("btStopSampledReadOut.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btStopSampledReadOut.Font = CType(resources.GetObject("btStopSampledReadOut.Font"), System.Drawing.Font)
        Me.btStopSampledReadOut.Image = CType(resources.GetObject("btStopSampledReadOut.Image"), System.Drawing.Image)
        Me.btStopSampledReadOut.ImageAlign = CType(resources.GetObject("btStopSampledReadOut.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btStopSampledReadOut.ImageIndex = CType(resources.GetObject("btStopSampledReadOut.ImageIndex"), Integer)
        Me.btStopSampledReadOut.ImeMode = CType(resources.GetObject("btStopSampledReadOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btStopSampledReadOut.Location = CType(resources.GetObject("btStopSampledReadOut.Location"), System.Drawing.Point)
        Me.btStopSampledReadOut.Name = "btStopSampledReadOut"
        Me.btStopSampledReadOut.RightToLeft = CType(resources.GetObject("btStopSampledReadOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btStopSampledReadOut.Size = CType(resources.GetObject("btStopSampledReadOut.Size"), System.Drawing.Size)
        Me.btStopSampledReadOut.TabIndex = CType(resources.GetObject("btStopSampledReadOut.TabIndex"), Integer)
        Me.btStopSampledReadOut.Text = resources.GetString("btStopSampledReadOut.Text")
        Me.btStopSampledReadOut.TextAlign = CType(resources.GetObject("btStopSampledReadOut.TextAlign"), System.Drawing.ContentAlignment)
        Me.btStopSampledReadOut.Visible = CType(resources.GetObject("btStopSampledReadOut.Visible"), Boolean)
        '
        'tbSampleTimeReadOut
        '
        Me.tbSampleTimeReadOut.AccessibleDescription = CType(resources.GetObject("tbSampleTimeReadOut.AccessibleDescription"), String)
        Me.tbSampleTimeReadOut.AccessibleName = CType(resources.GetObject("tbSampleTimeReadOut.AccessibleName"), String)
        Me.tbSampleTimeReadOut.Anchor = CType(resources.GetObject("tbSampleTimeReadOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbSampleTimeReadOut.AutoSize = CType(resources.GetObject("tbSampleTimeReadOut.AutoSize"), Boolean)
        Me.tbSampleTimeReadOut.BackgroundImage = CType(resources.GetObject("tbSampleTimeReadOut.BackgroundImage"), System.Drawing.Image)
        Me.tbSampleTimeReadOut.Dock = CType(resources.GetObject("tbSampleTimeReadOut.Dock"), System.Windows.Forms.DockStyle)
        Me.tbSampleTimeReadOut.Enabled = CType(resources.GetObject("tbSampleTimeReadOut.Enabled"), Boolean)
        Me.tbSampleTimeReadOut.Font = CType(resources.GetObject("tbSampleTimeReadOut.Font"), System.Drawing.Font)
        Me.tbSampleTimeReadOut.ImeMode = CType(resources.GetObject("tbSampleTimeReadOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbSampleTimeReadOut.Location = CType(resources.GetObject("tbSampleTimeReadOut.Location"), System.Drawing.Point)
        Me.tbSampleTimeReadOut.MaxLength = CType(resources.GetObject("tbSampleTimeReadOut.MaxLength"), Integer)
        Me.tbSampleTimeReadOut.Multiline = CType(resources.GetObject("tbSampleTimeReadOut.Multiline"), Boolean)
        Me.tbSampleTimeReadOut.Name = "tbSampleTimeReadOut"
        Me.tbSampleTimeReadOut.PasswordChar = CType(resources.GetObject("tbSampleTimeReadOut.PasswordChar"), Char)
        Me.tbSampleTimeReadOut.RightToLeft = CType(resources.GetObject("tbSampleTimeReadOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbSampleTimeReadOut.ScrollBars = CType(resources.GetObject("tbSampleTimeReadOut.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbSampleTimeReadOut.Size = CType(resources.GetObject("tbSampleTimeReadOut.Size"), System.Drawing.Size)
        Me.tbSampleTimeReadOut.TabIndex = CType(resources.GetObject("tbSampleTimeReadOut.TabIndex"), Integer)
        Me.tbSampleTimeReadOut.Text = resources.GetString("tbSampleTimeReadOut.Text")
        Me.tbSampleTimeReadOut.TextAlign = CType(resources.GetObject("tbSampleTimeReadOut.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.tbSampleTimeReadOut.Visible = CType(resources.GetObject("tbSampleTimeReadOut.Visible"), Boolean)
        Me.tbSampleTimeReadOut.WordWrap = CType(resources.GetObject("tbSampleTimeReadOut.WordWrap"), Boolean)
        '
        'btStartSampledReadOut
        '
        Me.btStartSampledReadOut.AccessibleDescription = CType(resources.GetObject("btStartSampledReadOut.AccessibleDescription"), String)
        Me.btStartSampledReadOut.AccessibleName = CType(resources.GetObject("btStartSampledReadOut.AccessibleName"), String)
        Me.btStartSampledReadOut.Anchor = CType(resources.GetObject("btStartSampledReadOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btStartSampledReadOut.BackgroundImage = CType(resources.GetObject("btStartSampledReadOut.BackgroundImage"), System.Drawing.Image)
        Me.btStartSampledReadOut.Dock = CType(resources.GetObject("btStartSampledReadOut.Dock"), System.Windows.Forms.DockStyle)
        Me.btStartSampledReadOut.Enabled = CType(resources.GetObject("btStartSampledReadOut.Enabled"), Boolean)
        Me.btStartSampledReadOut.FlatStyle = CType(resources.GetObject("btStartSampledReadOut.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btStartSampledReadOut.Font = CType(resources.GetObject("btStartSampledReadOut.Font"), System.Drawing.Font)
        Me.btStartSampledReadOut.Image = CType(resources.GetObject("btStartSampledReadOut.Image"), System.Drawing.Image)
        Me.btStartSampledReadOut.ImageAlign = CType(resources.GetObject("btStartSampledReadOut.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btStartSampledReadOut.ImageIndex = CType(resources.GetObject("btStartSampledReadOut.ImageIndex"), Integer)
        Me.btStartSampledReadOut.ImeMode = CType(resources.GetObject("btStartSampledReadOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btStartSampledReadOut.Location = CType(resources.GetObject("btStartSampledReadOut.Location"), System.Drawing.Point)
        Me.btStartSampledReadOut.Name = "btStartSampledReadOut"
        Me.btStartSampledReadOut.RightToLeft = CType(resources.GetObject("btStartSampledReadOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btStartSampledReadOut.Size = CType(resources.GetObject("btStartSampledReadOut.Size"), System.Drawing.Size)
        Me.btStartSampledReadOut.TabIndex = CType(resources.GetObject("btStartSampledReadOut.TabIndex"), Integer)
        Me.btStartSampledReadOut.Text = resources.GetString("btStartSampledReadOut.Text")
        Me.btStartSampledReadOut.TextAlign = CType(resources.GetObject("btStartSampledReadOut.TextAlign"), System.Drawing.ContentAlignment)
        Me.btStartSampledReadOut.Visible = CType(resources.GetObject("btStartSampledReadOut.Visible"), Boolean)
        '
        'lbSampleTimeReadOutUnit
        '
        Me.lbSampleTimeReadOutUnit.AccessibleDescription = CType(resources.GetObject("lbSampleTimeReadOutUnit.AccessibleDescription"), String)
        Me.lbSampleTimeReadOutUnit.AccessibleName = CType(resources.GetObject("lbSampleTimeReadOutUnit.AccessibleName"), String)
        Me.lbSampleTimeReadOutUnit.Anchor = CType(resources.GetObject("lbSampleTimeReadOutUnit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbSampleTimeReadOutUnit.AutoSize = CType(resources.GetObject("lbSampleTimeReadOutUnit.AutoSize"), Boolean)
        Me.lbSampleTimeReadOutUnit.Dock = CType(resources.GetObject("lbSampleTimeReadOutUnit.Dock"), System.Windows.Forms.DockStyle)
        Me.lbSampleTimeReadOutUnit.Enabled = CType(resources.GetObject("lbSampleTimeReadOutUnit.Enabled"), Boolean)
        Me.lbSampleTimeReadOutUnit.Font = CType(resources.GetObject("lbSampleTimeReadOutUnit.Font"), System.Drawing.Font)
        Me.lbSampleTimeReadOutUnit.Image = CType(resources.GetObject("lbSampleTimeReadOutUnit.Image"), System.Drawing.Image)
        Me.lbSampleTimeReadOutUnit.ImageAlign = CType(resources.GetObject("lbSampleTimeReadOutUnit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeReadOutUnit.ImageIndex = CType(resources.GetObject("lbSampleTimeReadOutUnit.ImageIndex"), Integer)
        Me.lbSampleTimeReadOutUnit.ImeMode = CType(resources.GetObject("lbSampleTimeReadOutUnit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbSampleTimeReadOutUnit.Location = CType(resources.GetObject("lbSampleTimeReadOutUnit.Location"), System.Drawing.Point)
        Me.lbSampleTimeReadOutUnit.Name = "lbSampleTimeReadOutUnit"
        Me.lbSampleTimeReadOutUnit.RightToLeft = CType(resources.GetObject("lbSampleTimeReadOutUnit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbSampleTimeReadOutUnit.Size = CType(resources.GetObject("lbSampleTimeReadOutUnit.Size"), System.Drawing.Size)
        Me.lbSampleTimeReadOutUnit.TabIndex = CType(resources.GetObject("lbSampleTimeReadOutUnit.TabIndex"), Integer)
        Me.lbSampleTimeReadOutUnit.Text = resources.GetString("lbSampleTimeReadOutUnit.Text")
        Me.lbSampleTimeReadOutUnit.TextAlign = CType(resources.GetObject("lbSampleTimeReadOutUnit.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeReadOutUnit.Visible = CType(resources.GetObject("lbSampleTimeReadOutUnit.Visible"), Boolean)
        '
        'lbSampleTimeReadOut
        '
        Me.lbSampleTimeReadOut.AccessibleDescription = CType(resources.GetObject("lbSampleTimeReadOut.AccessibleDescription"), String)
        Me.lbSampleTimeReadOut.AccessibleName = CType(resources.GetObject("lbSampleTimeReadOut.AccessibleName"), String)
        Me.lbSampleTimeReadOut.Anchor = CType(resources.GetObject("lbSampleTimeReadOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbSampleTimeReadOut.AutoSize = CType(resources.GetObject("lbSampleTimeReadOut.AutoSize"), Boolean)
        Me.lbSampleTimeReadOut.Dock = CType(resources.GetObject("lbSampleTimeReadOut.Dock"), System.Windows.Forms.DockStyle)
        Me.lbSampleTimeReadOut.Enabled = CType(resources.GetObject("lbSampleTimeReadOut.Enabled"), Boolean)
        Me.lbSampleTimeReadOut.Font = CType(resources.GetObject("lbSampleTimeReadOut.Font"), System.Drawing.Font)
        Me.lbSampleTimeReadOut.Image = CType(resources.GetObject("lbSampleTimeReadOut.Image"), System.Drawing.Image)
        Me.lbSampleTimeReadOut.ImageAlign = CType(resources.GetObject("lbSampleTimeReadOut.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeReadOut.ImageIndex = CType(resources.GetObject("lbSampleTimeReadOut.ImageIndex"), Integer)
        Me.lbSampleTimeReadOut.ImeMode = CType(resources.GetObject("lbSampleTimeReadOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbSampleTimeReadOut.Location = CType(resources.GetObject("lbSampleTimeReadOut.Location"), System.Drawing.Point)
        Me.lbSampleTimeReadOut.Name = "lbSampleTimeReadOut"
        Me.lbSampleTimeReadOut.RightToLeft = CType(resources.GetObject("lbSampleTimeReadOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbSampleTimeReadOut.Size = CType(resources.GetObject("lbSampleTimeReadOut.Size"), System.Drawing.Size)
        Me.lbSampleTimeReadOut.TabIndex = CType(resources.GetObject("lbSampleTimeReadOut.TabIndex"), Integer)
        Me.lbSampleTimeReadOut.Text = resources.GetString("lbSampleTimeReadOut.Text")
        Me.lbSampleTimeReadOut.TextAlign = CType(resources.GetObject("lbSampleTimeReadOut.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbSampleTimeReadOut.Visible = CType(resources.GetObject("lbSampleTimeReadOut.Visible"), Boolean)
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = CType(resources.GetObject("GroupBox5.AccessibleDescription"), String)
        Me.GroupBox5.AccessibleName = CType(resources.GetObject("GroupBox5.AccessibleName"), String)
        Me.GroupBox5.Anchor = CType(resources.GetObject("GroupBox5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackgroundImage = CType(resources.GetObject("GroupBox5.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.btManualReadOut})
        Me.GroupBox5.Dock = CType(resources.GetObject("GroupBox5.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox5.Enabled = CType(resources.GetObject("GroupBox5.Enabled"), Boolean)
        Me.GroupBox5.Font = CType(resources.GetObject("GroupBox5.Font"), System.Drawing.Font)
        Me.GroupBox5.ImeMode = CType(resources.GetObject("GroupBox5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox5.Location = CType(resources.GetObject("GroupBox5.Location"), System.Drawing.Point)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = CType(resources.GetObject("GroupBox5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox5.Size = CType(resources.GetObject("GroupBox5.Size"), System.Drawing.Size)
        Me.GroupBox5.TabIndex = CType(resources.GetObject("GroupBox5.TabIndex"), Integer)
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = resources.GetString("GroupBox5.Text")
        Me.GroupBox5.Visible = CType(resources.GetObject("GroupBox5.Visible"), Boolean)
        '
        'btManualReadOut
        '
        Me.btManualReadOut.AccessibleDescription = CType(resources.GetObject("btManualReadOut.AccessibleDescription"), String)
        Me.btManualReadOut.AccessibleName = CType(resources.GetObject("btManualReadOut.AccessibleName"), String)
        Me.btManualReadOut.Anchor = CType(resources.GetObject("btManualReadOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btManualReadOut.BackgroundImage = CType(resources.GetObject("btManualReadOut.BackgroundImage"), System.Drawing.Image)
        Me.btManualReadOut.Dock = CType(resources.GetObject("btManualReadOut.Dock"), System.Windows.Forms.DockStyle)
        Me.btManualReadOut.Enabled = CType(resources.GetObject("btManualReadOut.Enabled"), Boolean)
        Me.btManualReadOut.FlatStyle = CType(resources.GetObject("btManualReadOut.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btManualReadOut.Font = CType(resources.GetObject("btManualReadOut.Font"), System.Drawing.Font)
        Me.btManualReadOut.Image = CType(resources.GetObject("btManualReadOut.Image"), System.Drawing.Image)
        Me.btManualReadOut.ImageAlign = CType(resources.GetObject("btManualReadOut.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btManualReadOut.ImageIndex = CType(resources.GetObject("btManualReadOut.ImageIndex"), Integer)
        Me.btManualReadOut.ImeMode = CType(resources.GetObject("btManualReadOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btManualReadOut.Location = CType(resources.GetObject("btManualReadOut.Location"), System.Drawing.Point)
        Me.btManualReadOut.Name = "btManualReadOut"
        Me.btManualReadOut.RightToLeft = CType(resources.GetObject("btManualReadOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btManualReadOut.Size = CType(resources.GetObject("btManualReadOut.Size"), System.Drawing.Size)
        Me.btManualReadOut.TabIndex = CType(resources.GetObject("btManualReadOut.TabIndex"), Integer)
        Me.btManualReadOut.Text = resources.GetString("btManualReadOut.Text")
        Me.btManualReadOut.TextAlign = CType(resources.GetObject("btManualReadOut.TextAlign"), System.Drawing.ContentAlignment)
        Me.btManualReadOut.Visible = CType(resources.GetObject("btManualReadOut.Visible"), Boolean)
        '
        'GroupBox14
        '
        Me.GroupBox14.AccessibleDescription = CType(resources.GetObject("GroupBox14.AccessibleDescription"), String)
        Me.GroupBox14.AccessibleName = CType(resources.GetObject("GroupBox14.AccessibleName"), String)
        Me.GroupBox14.Anchor = CType(resources.GetObject("GroupBox14.Anchor"), System.Windows.Forms.AnchorStyles)

    End Sub

#End Region

End Class
