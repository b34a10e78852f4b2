Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        '
        'txtVerHWRevision
        '
        Me.txtVerHWRevision.Visible = CType(resources.GetObject("txtVerHWRevision.Visible"), Boolean)
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = CType(resources.GetObject("Label32.AccessibleDescription"), String)
        Me.Label32.AccessibleName = CType(resources.GetObject("Label32.AccessibleName"), String)
        Me.Label32.Anchor = CType(resources.GetObject("Label32.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = CType(resources.GetObject("Label32.AutoSize"), Boolean)
        Me.Label32.Dock = CType(resources.GetObject("Label32.Dock"), System.Windows.Forms.DockStyle)
        Me.Label32.Enabled = CType(resources.GetObject("Label32.Enabled"), Boolean)
        Me.Label32.Font = CType(resources.GetObject("Label32.Font"), System.Drawing.Font)
        Me.Label32.Image = CType(resources.GetObject("Label32.Image"), System.Drawing.Image)
        Me.Label32.ImageAlign = CType(resources.GetObject("Label32.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label32.ImageIndex = CType(resources.GetObject("Label32.ImageIndex"), Integer)
        Me.Label32.ImeMode = CType(resources.GetObject("Label32.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label32.Location = CType(resources.GetObject("Label32.Location"), System.Drawing.Point)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = CType(resources.GetObject("Label32.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label32.Size = CType(resources.GetObject("Label32.Size"), System.Drawing.Size)
        Me.Label32.TabIndex = CType(resources.GetObject("Label32.TabIndex"), Integer)
        Me.Label32.Text = resources.GetString("Label32.Text")
        Me.Label32.TextAlign = CType(resources.GetObject("Label32.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label32.Visible = CType(resources.GetObject("Label32.Visible"), Boolean)
        '
        'txtVerHWBoard
        '
        Me.txtVerHWBoard.AccessibleDescription = CType(resources.GetObject("txtVerHWBoard.AccessibleDescription"), String)
        Me.txtVerHWBoard.AccessibleName = CType(resources.GetObject("txtVerHWBoard.AccessibleName"), String)
        Me.txtVerHWBoard.Anchor = CType(resources.GetObject("txtVerHWBoard.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtVerHWBoard.AutoSize = CType(resources.GetObject("txtVerHWBoard.AutoSize"), Boolean)
        Me.txtVerHWBoard.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtVerHWBoard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtVerHWBoard.Dock = CType(resources.GetObject("txtVerHWBoard.Dock"), System.Windows.Forms.DockStyle)
        Me.txtVerHWBoard.Enabled = CType(resources.GetObject("txtVerHWBoard.Enabled"), Boolean)
        Me.txtVerHWBoard.Font = CType(resources.GetObject("txtVerHWBoard.Font"), System.Drawing.Font)
        Me.txtVerHWBoard.Image = CType(resources.GetObject("txtVerHWBoard.Image"), System.Drawing.Image)
        Me.txtVerHWBoard.ImageAlign = CType(resources.GetObject("txtVerHWBoard.ImageAlign"), System.Drawing.ContentAlignment)
        Me.txtVerHWBoard.ImageIndex = CType(resources.GetObject("txtVerHWBoard.ImageIndex"), Integer)
        Me.txtVerHWBoard.ImeMode = CType(resources.GetObject("txtVerHWBoard.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtVerHWBoard.Location = CType(resources.GetObject("txtVerHWBoard.Location"), System.Drawing.Point)
        Me.txtVerHWBoard.Name = "txtVerHWBoard"
        Me.txtVerHWBoard.RightToLeft = CType(resources.GetObject("txtVerHWBoard.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtVerHWBoard.Size = CType(resources.GetObject("txtVerHWBoard.Size"), System.Drawing.Size)
        Me.txtVerHWBoard.TabIndex = CType(resources.GetObject("txtVerHWBoard.TabIndex"), Integer)
        Me.txtVerHWBoard.Text = resources.GetString("txtVerHWBoard.Text")
        Me.txtVerHWBoard.TextAlign = CType(resources.GetObject("txtVerHWBoard.TextAlign"), System.Drawing.ContentAlignment)
        Me.txtVerHWBoard.Visible = CType(resources.GetObject("txtVerHWBoard.Visible"), Boolean)
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = CType(resources.GetObject("Label36.AccessibleDescription"), String)
        Me.Label36.AccessibleName = CType(resources.GetObject("Label36.AccessibleName"), String)
        Me.Label36.Anchor = CType(resources.GetObject("Label36.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = CType(resources.GetObject("Label36.AutoSize"), Boolean)
        Me.Label36.Dock = CType(resources.GetObject("Label36.Dock"), System.Windows.Forms.DockStyle)
        Me.Label36.Enabled = CType(resources.GetObject("Label36.Enabled"), Boolean)
        Me.Label36.Font = CType(resources.GetObject("Label36.Font"), System.Drawing.Font)
        Me.Label36.Image = CType(resources.GetObject("Label36.Image"), System.Drawing.Image)
        Me.Label36.ImageAlign = CType(resources.GetObject("Label36.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label36.ImageIndex = CType(resources.GetObject("Label36.ImageIndex"), Integer)
        Me.Label36.ImeMode = CType(resources.GetObject("Label36.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label36.Location = CType(resources.GetObject("Label36.Location"), System.Drawing.Point)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = CType(resources.GetObject("Label36.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label36.Size = CType(resources.GetObject("Label36.Size"), System.Drawing.Size)
        Me.Label36.TabIndex = CType(resources.GetObject("Label36.TabIndex"), Integer)
        Me.Label36.Text = resources.GetString("Label36.Text")
        Me.Label36.TextAlign = CType(resources.GetObject("Label36.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label36.Visible = CType(resources.GetObject("Label36.Visible"), Boolean)
        '
        'GroupBox12
        '
        Me.GroupBox12.AccessibleDescription = CType(resources.GetObject("GroupBox12.AccessibleDescription"), String)
        Me.GroupBox12.AccessibleName = CType(resources.GetObject("GroupBox12.AccessibleName"), String)
        Me.GroupBox12.Anchor = CType(resources.GetObject("GroupBox12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.BackgroundImage = CType(resources.GetObject("GroupBox12.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox12.Dock = CType(resources.GetObject("GroupBox12.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox12.Enabled = CType(resources.GetObject("GroupBox12.Enabled"), Boolean)
        Me.GroupBox12.Font = CType(resources.GetObject("GroupBox12.Font"), System.Drawing.Font)
        Me.GroupBox12.ImeMode = CType(resources.GetObject("GroupBox12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox12.Location = CType(resources.GetObject("GroupBox12.Location"), System.Drawing.Point)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.RightToLeft = CType(resources.GetObject("GroupBox12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox12.Size = CType(resources.GetObject("GroupBox12.Size"), System.Drawing.Size)
        Me.GroupBox12.TabIndex = CType(resources.GetObject("GroupBox12.TabIndex"), Integer)
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = resources.GetString("GroupBox12.Text")
        Me.GroupBox12.Visible = CType(resources.GetObject("GroupBox12.Visible"), Boolean)
        '
        'btDefault
        '
        Me.btDefault.AccessibleDescription = CType(resources.GetObject("btDefault.AccessibleDescription"), String)
        Me.btDefault.AccessibleName = CType(resources.GetObject("btDefault.AccessibleName"), String)
        Me.btDefault.Anchor = CType(resources.GetObject("btDefault.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btDefault.BackgroundImage = CType(resources.GetObject("btDefault.BackgroundImage"), System.Drawing.Image)
        Me.btDefault.Dock = CType(resources.GetObject("btDefault.Dock"), System.Windows.Forms.DockStyle)
        Me.btDefault.Enabled = CType(resources.GetObject("btDefault.Enabled"), Boolean)
        Me.btDefault.FlatStyle = CType(resources.GetObject("btDefault.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btDefault.Font = CType(resources.GetObject("btDefault.Font"), System.Drawing.Font)
        Me.btDefault.Image = CType(resources.GetObject("btDefault.Image"), System.Drawing.Image)
        Me.btDefault.ImageAlign = CType(resources.GetObject("btDefault.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btDefault.ImageIndex = CType(resources.GetObject("btDefault.ImageIndex"), Integer)
        Me.btDefault.ImeMode = CType(resources.GetObject("btDefault.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btDefault.Location = CType(resources.GetObject("btDefault.Location"), System.Drawing.Point)
        Me.btDefault.Name = "btDefault"
        Me.btDefault.RightToLeft = CType(resources.GetObject("btDefault.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btDefault.Size = CType(resources.GetObject("btDefault.Size"), System.Drawing.Size)
        Me.btDefault.TabIndex = CType(resources.GetObject("btDefault.TabIndex"), Integer)
        Me.btDefault.Text = resources.GetString("btDefault.Text")
        Me.btDefault.TextAlign = CType(resources.GetObject("btDefault.TextAlign"), System.Drawing.ContentAlignment)
        Me.btDefault.Visible = CType(resources.GetObject("btDefault.Visible"), Boolean)
        '
        'lbStatusLine
        '
        Me.lbStatusLine.AccessibleDescription = CType(resources.GetObject("lbStatusLine.AccessibleDescription"), String)
        Me.lbStatusLine.AccessibleName = CType(resources.GetObject("lbStatusLine.AccessibleName"), String)
        Me.lbStatusLine.Anchor = CType(resources.GetObject("lbStatusLine.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbStatusLine.AutoSize = CType(resources.GetObject("lbStatusLine.AutoSize"), Boolean)
        Me.lbStatusLine.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbStatusLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbStatusLine.Dock = CType(resources.GetObject("lbStatusLine.Dock"), System.Windows.Forms.DockStyle)
        Me.lbStatusLine.Enabled = CType(resources.GetObject("lbStatusLine.Enabled"), Boolean)
        Me.lbStatusLine.Font = CType(resources.GetObject("lbStatusLine.Font"), System.Drawing.Font)
        Me.lbStatusLine.Image = CType(resources.GetObject("lbStatusLine.Image"), System.Drawing.Image)
        Me.lbStatusLine.ImageAlign = CType(resources.GetObject("lbStatusLine.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbStatusLine.ImageIndex = CType(resources.GetObject("lbStatusLine.ImageIndex"), Integer)
        Me.lbStatusLine.ImeMode = CType(resources.GetObject("lbStatusLine.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbStatusLine.Location = CType(resources.GetObject("lbStatusLine.Location"), System.Drawing.Point)
        Me.lbStatusLine.Name = "lbStatusLine"
        Me.lbStatusLine.RightToLeft = CType(resources.GetObject("lbStatusLine.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbStatusLine.Size = CType(resources.GetObject("lbStatusLine.Size"), System.Drawing.Size)
        Me.lbStatusLine.TabIndex = CType(resources.GetObject("lbStatusLine.TabIndex"), Integer)
        Me.lbStatusLine.Text = resources.GetString("lbStatusLine.Text")
        Me.lbStatusLine.TextAlign = CType(resources.GetObject("lbStatusLine.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbStatusLine.Visible = CType(resources.GetObject("lbStatusLine.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = CType(resources.GetObject("Label3.AccessibleDescription"), String)
        Me.Label3.AccessibleName = CType(resources.GetObject("Label3.AccessibleName"), String)
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = CType(resources.GetObject("PictureBox1.AccessibleDescription"), String)
        Me.PictureBox1.AccessibleName = CType(resources.GetObject("PictureBox1.AccessibleName"), String)
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Bitmap)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'frmMain
        '
        Me.AccessibleDescription = CType(resources.GetObject("$this.AccessibleDescription"), String)
        Me.AccessibleName = CType(resources.GetObject("$this.AccessibleName"), String)
        Me.Anchor = CType(resources.GetObject("$this.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbStatusLine, Me.Label3, Me.tabMain, Me.Label1, Me.btnClear, Me.tbTrace, Me.btDefault, Me.PictureBox1})
        Me.Dock = CType(resources.GetObject("$this.Dock"), System.Windows.Forms.DockStyle)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.mnuMain
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmMain"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Visible = CType(resources.GetObject("$this.Visible"), Boolean)
        Me.tabMain.ResumeLayout(False)
        Me.InterTab.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.CmdTab.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TrackingTab.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.OutputTab.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ConfigTab.ResumeLayout(False)
        Me.gbVersion.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
