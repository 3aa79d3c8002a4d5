Partial Class OperationsFrm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OperationsFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.DelCmd = New System.Windows.Forms.Button
		Me.EditCmd = New System.Windows.Forms.Button
		Me.AddCmd = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.OperationNameTxt = New System.Windows.Forms.TextBox
		Me.DBGrid1 = New System.Windows.Forms.DataGrid
		Me.Frame1.SuspendLayout()
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.AccessibleDescription = resources.GetString("Frame1.AccessibleDescription")
		Me.Frame1.AccessibleName = resources.GetString("Frame1.AccessibleName")
		Me.Frame1.Anchor = CType(resources.GetObject("Frame1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
		Me.Frame1.Controls.Add(Me.DelCmd)
		Me.Frame1.Controls.Add(Me.EditCmd)
		Me.Frame1.Controls.Add(Me.AddCmd)
		Me.Frame1.Dock = CType(resources.GetObject("Frame1.Dock"), System.Windows.Forms.DockStyle)
		Me.Frame1.Enabled = CType(resources.GetObject("Frame1.Enabled"), Boolean)
		Me.Frame1.Font = CType(resources.GetObject("Frame1.Font"), System.Drawing.Font)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.ImeMode = CType(resources.GetObject("Frame1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Frame1.Location = CType(resources.GetObject("Frame1.Location"), System.Drawing.Point)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = CType(resources.GetObject("Frame1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Frame1.Size = CType(resources.GetObject("Frame1.Size"), System.Drawing.Size)
		Me.Frame1.TabIndex = CType(resources.GetObject("Frame1.TabIndex"), Integer)
		Me.Frame1.TabStop = False
		Me.Frame1.Text = resources.GetString("Frame1.Text")
		Me.ToolTip1.SetToolTip(Me.Frame1, resources.GetString("Frame1.ToolTip"))
		Me.Frame1.Visible = CType(resources.GetObject("Frame1.Visible"), Boolean)
		'
		'DelCmd
		'
		Me.DelCmd.AccessibleDescription = resources.GetString("DelCmd.AccessibleDescription")
		Me.DelCmd.AccessibleName = resources.GetString("DelCmd.AccessibleName")
		Me.DelCmd.Anchor = CType(resources.GetObject("DelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.DelCmd.BackgroundImage = CType(resources.GetObject("DelCmd.BackgroundImage"), System.Drawing.Image)
		Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.DelCmd.Dock = CType(resources.GetObject("DelCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.DelCmd.Enabled = CType(resources.GetObject("DelCmd.Enabled"), Boolean)
		Me.DelCmd.FlatStyle = CType(resources.GetObject("DelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.DelCmd.Font = CType(resources.GetObject("DelCmd.Font"), System.Drawing.Font)
		Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DelCmd.Image = CType(resources.GetObject("DelCmd.Image"), System.Drawing.Image)
		Me.DelCmd.ImageAlign = CType(resources.GetObject("DelCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DelCmd.ImageIndex = CType(resources.GetObject("DelCmd.ImageIndex"), Integer)
		Me.DelCmd.ImeMode = CType(resources.GetObject("DelCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DelCmd.Location = CType(resources.GetObject("DelCmd.Location"), System.Drawing.Point)
		Me.DelCmd.Name = "DelCmd"
		Me.DelCmd.RightToLeft = CType(resources.GetObject("DelCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DelCmd.Size = CType(resources.GetObject("DelCmd.Size"), System.Drawing.Size)
		Me.DelCmd.TabIndex = CType(resources.GetObject("DelCmd.TabIndex"), Integer)
		Me.DelCmd.Text = resources.GetString("DelCmd.Text")
		Me.DelCmd.TextAlign = CType(resources.GetObject("DelCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.DelCmd, resources.GetString("DelCmd.ToolTip"))
		Me.DelCmd.Visible = CType(resources.GetObject("DelCmd.Visible"), Boolean)
		'
		'EditCmd
		'
		Me.EditCmd.AccessibleDescription = resources.GetString("EditCmd.AccessibleDescription")
		Me.EditCmd.AccessibleName = resources.GetString("EditCmd.AccessibleName")
		Me.EditCmd.Anchor = CType(resources.GetObject("EditCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditCmd.BackgroundImage = CType(resources.GetObject("EditCmd.BackgroundImage"), System.Drawing.Image)
		Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditCmd.Dock = CType(resources.GetObject("EditCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.EditCmd.Enabled = CType(resources.GetObject("EditCmd.Enabled"), Boolean)
		Me.EditCmd.FlatStyle = CType(resources.GetObject("EditCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.EditCmd.Font = CType(resources.GetObject("EditCmd.Font"), System.Drawing.Font)
		Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditCmd.Image = CType(resources.GetObject("EditCmd.Image"), System.Drawing.Image)
		Me.EditCmd.ImageAlign = CType(resources.GetObject("EditCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.EditCmd.ImageIndex = CType(resources.GetObject("EditCmd.ImageIndex"), Integer)
		Me.EditCmd.ImeMode = CType(resources.GetObject("EditCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.EditCmd.Location = CType(resources.GetObject("EditCmd.Location"), System.Drawing.Point)
		Me.EditCmd.Name = "EditCmd"
		Me.EditCmd.RightToLeft = CType(resources.GetObject("EditCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.EditCmd.Size = CType(resources.GetObject("EditCmd.Size"), System.Drawing.Size)
		Me.EditCmd.TabIndex = CType(resources.GetObject("EditCmd.TabIndex"), Integer)
		Me.EditCmd.Text = resources.GetString("EditCmd.Text")
		Me.EditCmd.TextAlign = CType(resources.GetObject("EditCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.EditCmd, resources.GetString("EditCmd.ToolTip"))
		Me.EditCmd.Visible = CType(resources.GetObject("EditCmd.Visible"), Boolean)
		'
		'AddCmd
		'
		Me.AddCmd.AccessibleDescription = resources.GetString("AddCmd.AccessibleDescription")
		Me.AddCmd.AccessibleName = resources.GetString("AddCmd.AccessibleName")
		Me.AddCmd.Anchor = CType(resources.GetObject("AddCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddCmd.BackgroundImage = CType(resources.GetObject("AddCmd.BackgroundImage"), System.Drawing.Image)
		Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddCmd.Dock = CType(resources.GetObject("AddCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.AddCmd.Enabled = CType(resources.GetObject("AddCmd.Enabled"), Boolean)
		Me.AddCmd.FlatStyle = CType(resources.GetObject("AddCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.AddCmd.Font = CType(resources.GetObject("AddCmd.Font"), System.Drawing.Font)
		Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddCmd.Image = CType(resources.GetObject("AddCmd.Image"), System.Drawing.Image)
		Me.AddCmd.ImageAlign = CType(resources.GetObject("AddCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.AddCmd.ImageIndex = CType(resources.GetObject("AddCmd.ImageIndex"), Integer)
		Me.AddCmd.ImeMode = CType(resources.GetObject("AddCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AddCmd.Location = CType(resources.GetObject("AddCmd.Location"), System.Drawing.Point)
		Me.AddCmd.Name = "AddCmd"
		Me.AddCmd.RightToLeft = CType(resources.GetObject("AddCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AddCmd.Size = CType(resources.GetObject("AddCmd.Size"), System.Drawing.Size)
		Me.AddCmd.TabIndex = CType(resources.GetObject("AddCmd.TabIndex"), Integer)
		Me.AddCmd.Text = resources.GetString("AddCmd.Text")
		Me.AddCmd.TextAlign = CType(resources.GetObject("AddCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.AddCmd, resources.GetString("AddCmd.ToolTip"))
		Me.AddCmd.Visible = CType(resources.GetObject("AddCmd.Visible"), Boolean)
		'
		'Label1
		'
		Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
		Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
		Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
		Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
		Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
		Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
		Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
		Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
		Me.Label1.Text = resources.GetString("Label1.Text")
		Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
		Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
		'
		'OperationNameTxt
		'
		Me.OperationNameTxt.AcceptsReturn = True
		Me.OperationNameTxt.AccessibleDescription = resources.GetString("OperationNameTxt.AccessibleDescription")
		Me.OperationNameTxt.AccessibleName = resources.GetString("OperationNameTxt.AccessibleName")
		Me.OperationNameTxt.Anchor = CType(resources.GetObject("OperationNameTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.OperationNameTxt.AutoSize = CType(resources.GetObject("OperationNameTxt.AutoSize"), Boolean)
		Me.OperationNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.OperationNameTxt.BackgroundImage = CType(resources.GetObject("OperationNameTxt.BackgroundImage"), System.Drawing.Image)
		Me.OperationNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OperationNameTxt.Dock = CType(resources.GetObject("OperationNameTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.OperationNameTxt.Enabled = CType(resources.GetObject("OperationNameTxt.Enabled"), Boolean)
		Me.OperationNameTxt.Font = CType(resources.GetObject("OperationNameTxt.Font"), System.Drawing.Font)
		Me.OperationNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OperationNameTxt.ImeMode = CType(resources.GetObject("OperationNameTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.OperationNameTxt.Location = CType(resources.GetObject("OperationNameTxt.Location"), System.Drawing.Point)
		Me.OperationNameTxt.MaxLength = CType(resources.GetObject("OperationNameTxt.MaxLength"), Integer)
		Me.OperationNameTxt.Multiline = CType(resources.GetObject("OperationNameTxt.Multiline"), Boolean)
		Me.OperationNameTxt.Name = "OperationNameTxt"
		Me.OperationNameTxt.PasswordChar = CType(resources.GetObject("OperationNameTxt.PasswordChar"), Char)
		Me.OperationNameTxt.RightToLeft = CType(resources.GetObject("OperationNameTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.OperationNameTxt.ScrollBars = CType(resources.GetObject("OperationNameTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.OperationNameTxt.Size = CType(resources.GetObject("OperationNameTxt.Size"), System.Drawing.Size)
		Me.OperationNameTxt.TabIndex = CType(resources.GetObject("OperationNameTxt.TabIndex"), Integer)
		Me.OperationNameTxt.Text = resources.GetString("OperationNameTxt.Text")
		Me.OperationNameTxt.TextAlign = CType(resources.GetObject("OperationNameTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.OperationNameTxt, resources.GetString("OperationNameTxt.ToolTip"))
		Me.OperationNameTxt.Visible = CType(resources.GetObject("OperationNameTxt.Visible"), Boolean)
		Me.OperationNameTxt.WordWrap = CType(resources.GetObject("OperationNameTxt.WordWrap"), Boolean)
		'
		'DBGrid1
		'
		Me.DBGrid1.AccessibleDescription = resources.GetString("DBGrid1.AccessibleDescription")
		Me.DBGrid1.AccessibleName = resources.GetString("DBGrid1.AccessibleName")
		Me.DBGrid1.AllowSorting = False
		Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid1.Anchor = CType(resources.GetObject("DBGrid1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DBGrid1.BackgroundImage = CType(resources.GetObject("DBGrid1.BackgroundImage"), System.Drawing.Image)
		Me.DBGrid1.CaptionFont = CType(resources.GetObject("DBGrid1.CaptionFont"), System.Drawing.Font)
		Me.DBGrid1.CaptionText = resources.GetString("DBGrid1.CaptionText")
		Me.DBGrid1.DataMember = ""
		Me.DBGrid1.Dock = CType(resources.GetObject("DBGrid1.Dock"), System.Windows.Forms.DockStyle)
		Me.DBGrid1.Enabled = CType(resources.GetObject("DBGrid1.Enabled"), Boolean)
		Me.DBGrid1.Font = CType(resources.GetObject("DBGrid1.Font"), System.Drawing.Font)
		Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid1.ImeMode = CType(resources.GetObject("DBGrid1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DBGrid1.Location = CType(resources.GetObject("DBGrid1.Location"), System.Drawing.Point)
		Me.DBGrid1.Name = "DBGrid1"
		Me.DBGrid1.AllowNavigation = False
		Me.DBGrid1.RightToLeft = CType(resources.GetObject("DBGrid1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DBGrid1.Size = CType(resources.GetObject("DBGrid1.Size"), System.Drawing.Size)
		Me.DBGrid1.TabIndex = CType(resources.GetObject("DBGrid1.TabIndex"), Integer)
		Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
		Me.DBGrid1.Visible = CType(resources.GetObject("DBGrid1.Visible"), Boolean)
		'
		'OperationsFrm
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.DBGrid1)
		Me.Controls.Add(Me.OperationNameTxt)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "OperationsFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.Frame1.ResumeLayout(False)
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents AddCmd As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents OperationNameTxt As System.Windows.Forms.TextBox
	Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
	Public WithEvents EditCmd As System.Windows.Forms.Button
	Public WithEvents DelCmd As System.Windows.Forms.Button
	Private components As System.ComponentModel.IContainer
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

#End Region
End Class
