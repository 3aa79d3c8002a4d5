Partial Class ChangeWorkOrderNameFrm
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChangeWorkOrderNameFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.CreateCmd = New System.Windows.Forms.Button
		Me.WorkOrderNameTxt = New System.Windows.Forms.TextBox
		Me.WorkOrderNumTxt = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.WOComment = New System.Windows.Forms.RichTextBox
		Me.SuspendLayout()
		CancelCmd.AccessibleDescription = resources.GetString("CancelCmd.AccessibleDescription")
		CancelCmd.AccessibleName = resources.GetString("CancelCmd.AccessibleName")
		CancelCmd.Anchor = CType(resources.GetObject("CancelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		CancelCmd.BackColor = System.Drawing.SystemColors.Control
		CancelCmd.BackgroundImage = CType(resources.GetObject("CancelCmd.BackgroundImage"), System.Drawing.Image)
		CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
		CancelCmd.Dock = CType(resources.GetObject("CancelCmd.Dock"), System.Windows.Forms.DockStyle)
		CancelCmd.Enabled = CType(resources.GetObject("CancelCmd.Enabled"), Boolean)
		CancelCmd.FlatStyle = CType(resources.GetObject("CancelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		CancelCmd.Font = CType(resources.GetObject("CancelCmd.Font"), System.Drawing.Font)
		CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		CancelCmd.Image = CType(resources.GetObject("CancelCmd.Image"), System.Drawing.Image)
		CancelCmd.ImageAlign = CType(resources.GetObject("CancelCmd.ImageAlign"), System.Drawing.ContentAlignment)
		CancelCmd.ImageIndex = CType(resources.GetObject("CancelCmd.ImageIndex"), Integer)
		CancelCmd.ImeMode = CType(resources.GetObject("CancelCmd.ImeMode"), System.Windows.Forms.ImeMode)
		CancelCmd.Location = CType(resources.GetObject("CancelCmd.Location"), System.Drawing.Point)
		CancelCmd.Name = "CancelCmd"
		CancelCmd.RightToLeft = CType(resources.GetObject("CancelCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		CancelCmd.Size = CType(resources.GetObject("CancelCmd.Size"), System.Drawing.Size)
		CancelCmd.TabIndex = CType(resources.GetObject("CancelCmd.TabIndex"), Integer)
		CancelCmd.Text = resources.GetString("CancelCmd.Text")
		CancelCmd.TextAlign = CType(resources.GetObject("CancelCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(CancelCmd, resources.GetString("CancelCmd.ToolTip"))
		CancelCmd.Visible = CType(resources.GetObject("CancelCmd.Visible"), Boolean)
		CreateCmd.AccessibleDescription = resources.GetString("CreateCmd.AccessibleDescription")
		CreateCmd.AccessibleName = resources.GetString("CreateCmd.AccessibleName")
		CreateCmd.Anchor = CType(resources.GetObject("CreateCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		CreateCmd.BackColor = System.Drawing.SystemColors.Control
		CreateCmd.BackgroundImage = CType(resources.GetObject("CreateCmd.BackgroundImage"), System.Drawing.Image)
		CreateCmd.Cursor = System.Windows.Forms.Cursors.Default
		CreateCmd.Dock = CType(resources.GetObject("CreateCmd.Dock"), System.Windows.Forms.DockStyle)
		CreateCmd.Enabled = CType(resources.GetObject("CreateCmd.Enabled"), Boolean)
		CreateCmd.FlatStyle = CType(resources.GetObject("CreateCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		CreateCmd.Font = CType(resources.GetObject("CreateCmd.Font"), System.Drawing.Font)
		CreateCmd.ForeColor = System.Drawing.SystemColors.ControlText
		CreateCmd.Image = CType(resources.GetObject("CreateCmd.Image"), System.Drawing.Image)
		CreateCmd.ImageAlign = CType(resources.GetObject("CreateCmd.ImageAlign"), System.Drawing.ContentAlignment)
		CreateCmd.ImageIndex = CType(resources.GetObject("CreateCmd.ImageIndex"), Integer)
		CreateCmd.ImeMode = CType(resources.GetObject("CreateCmd.ImeMode"), System.Windows.Forms.ImeMode)
		CreateCmd.Location = CType(resources.GetObject("CreateCmd.Location"), System.Drawing.Point)
		CreateCmd.Name = "CreateCmd"
		CreateCmd.RightToLeft = CType(resources.GetObject("CreateCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		CreateCmd.Size = CType(resources.GetObject("CreateCmd.Size"), System.Drawing.Size)
		CreateCmd.TabIndex = CType(resources.GetObject("CreateCmd.TabIndex"), Integer)
		CreateCmd.Text = resources.GetString("CreateCmd.Text")
		CreateCmd.TextAlign = CType(resources.GetObject("CreateCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(CreateCmd, resources.GetString("CreateCmd.ToolTip"))
		CreateCmd.Visible = CType(resources.GetObject("CreateCmd.Visible"), Boolean)
		WorkOrderNameTxt.AcceptsReturn = True
		WorkOrderNameTxt.AccessibleDescription = resources.GetString("WorkOrderNameTxt.AccessibleDescription")
		WorkOrderNameTxt.AccessibleName = resources.GetString("WorkOrderNameTxt.AccessibleName")
		WorkOrderNameTxt.Anchor = CType(resources.GetObject("WorkOrderNameTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		WorkOrderNameTxt.AutoSize = CType(resources.GetObject("WorkOrderNameTxt.AutoSize"), Boolean)
		WorkOrderNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		WorkOrderNameTxt.BackgroundImage = CType(resources.GetObject("WorkOrderNameTxt.BackgroundImage"), System.Drawing.Image)
		WorkOrderNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		WorkOrderNameTxt.Dock = CType(resources.GetObject("WorkOrderNameTxt.Dock"), System.Windows.Forms.DockStyle)
		WorkOrderNameTxt.Enabled = CType(resources.GetObject("WorkOrderNameTxt.Enabled"), Boolean)
		WorkOrderNameTxt.Font = CType(resources.GetObject("WorkOrderNameTxt.Font"), System.Drawing.Font)
		WorkOrderNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
		WorkOrderNameTxt.ImeMode = CType(resources.GetObject("WorkOrderNameTxt.ImeMode"), System.Windows.Forms.ImeMode)
		WorkOrderNameTxt.Location = CType(resources.GetObject("WorkOrderNameTxt.Location"), System.Drawing.Point)
		WorkOrderNameTxt.MaxLength = CType(resources.GetObject("WorkOrderNameTxt.MaxLength"), Integer)
		WorkOrderNameTxt.Multiline = CType(resources.GetObject("WorkOrderNameTxt.Multiline"), Boolean)
		WorkOrderNameTxt.Name = "WorkOrderNameTxt"
		WorkOrderNameTxt.PasswordChar = CType(resources.GetObject("WorkOrderNameTxt.PasswordChar"), Char)
		WorkOrderNameTxt.RightToLeft = CType(resources.GetObject("WorkOrderNameTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		WorkOrderNameTxt.ScrollBars = CType(resources.GetObject("WorkOrderNameTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		WorkOrderNameTxt.Size = CType(resources.GetObject("WorkOrderNameTxt.Size"), System.Drawing.Size)
		WorkOrderNameTxt.TabIndex = CType(resources.GetObject("WorkOrderNameTxt.TabIndex"), Integer)
		WorkOrderNameTxt.Text = resources.GetString("WorkOrderNameTxt.Text")
		WorkOrderNameTxt.TextAlign = CType(resources.GetObject("WorkOrderNameTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(WorkOrderNameTxt, resources.GetString("WorkOrderNameTxt.ToolTip"))
		WorkOrderNameTxt.Visible = CType(resources.GetObject("WorkOrderNameTxt.Visible"), Boolean)
		WorkOrderNameTxt.WordWrap = CType(resources.GetObject("WorkOrderNameTxt.WordWrap"), Boolean)
		WorkOrderNumTxt.AcceptsReturn = True
		WorkOrderNumTxt.AccessibleDescription = resources.GetString("WorkOrderNumTxt.AccessibleDescription")
		WorkOrderNumTxt.AccessibleName = resources.GetString("WorkOrderNumTxt.AccessibleName")
		WorkOrderNumTxt.Anchor = CType(resources.GetObject("WorkOrderNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		WorkOrderNumTxt.AutoSize = CType(resources.GetObject("WorkOrderNumTxt.AutoSize"), Boolean)
		WorkOrderNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		WorkOrderNumTxt.BackgroundImage = CType(resources.GetObject("WorkOrderNumTxt.BackgroundImage"), System.Drawing.Image)
		WorkOrderNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		WorkOrderNumTxt.Dock = CType(resources.GetObject("WorkOrderNumTxt.Dock"), System.Windows.Forms.DockStyle)
		WorkOrderNumTxt.Enabled = CType(resources.GetObject("WorkOrderNumTxt.Enabled"), Boolean)
		WorkOrderNumTxt.Font = CType(resources.GetObject("WorkOrderNumTxt.Font"), System.Drawing.Font)
		WorkOrderNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		WorkOrderNumTxt.ImeMode = CType(resources.GetObject("WorkOrderNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
		WorkOrderNumTxt.Location = CType(resources.GetObject("WorkOrderNumTxt.Location"), System.Drawing.Point)
		WorkOrderNumTxt.MaxLength = CType(resources.GetObject("WorkOrderNumTxt.MaxLength"), Integer)
		WorkOrderNumTxt.Multiline = CType(resources.GetObject("WorkOrderNumTxt.Multiline"), Boolean)
		WorkOrderNumTxt.Name = "WorkOrderNumTxt"
		WorkOrderNumTxt.PasswordChar = CType(resources.GetObject("WorkOrderNumTxt.PasswordChar"), Char)
		WorkOrderNumTxt.ReadOnly = True
		WorkOrderNumTxt.RightToLeft = CType(resources.GetObject("WorkOrderNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		WorkOrderNumTxt.ScrollBars = CType(resources.GetObject("WorkOrderNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		WorkOrderNumTxt.Size = CType(resources.GetObject("WorkOrderNumTxt.Size"), System.Drawing.Size)
		WorkOrderNumTxt.TabIndex = CType(resources.GetObject("WorkOrderNumTxt.TabIndex"), Integer)
		WorkOrderNumTxt.Text = resources.GetString("WorkOrderNumTxt.Text")
		WorkOrderNumTxt.TextAlign = CType(resources.GetObject("WorkOrderNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(WorkOrderNumTxt, resources.GetString("WorkOrderNumTxt.ToolTip"))
		WorkOrderNumTxt.Visible = CType(resources.GetObject("WorkOrderNumTxt.Visible"), Boolean)
		WorkOrderNumTxt.WordWrap = CType(resources.GetObject("WorkOrderNumTxt.WordWrap"), Boolean)
		Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
		Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
		Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
		Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
		Label3.BackColor = System.Drawing.SystemColors.Control
		Label3.Cursor = System.Windows.Forms.Cursors.Default
		Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
		Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
		Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
		Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
		Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
		Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
		Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
		Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
		Label3.Name = "Label3"
		Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
		Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
		Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
		Label3.Text = resources.GetString("Label3.Text")
		Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Label3, resources.GetString("Label3.ToolTip"))
		Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
		Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
		Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
		Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
		Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
		Label2.BackColor = System.Drawing.SystemColors.Control
		Label2.Cursor = System.Windows.Forms.Cursors.Default
		Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
		Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
		Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
		Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
		Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
		Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
		Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
		Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
		Label2.Name = "Label2"
		Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
		Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
		Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
		Label2.Text = resources.GetString("Label2.Text")
		Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Label2, resources.GetString("Label2.ToolTip"))
		Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
		Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
		Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
		Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
		Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
		Label1.BackColor = System.Drawing.SystemColors.Control
		Label1.Cursor = System.Windows.Forms.Cursors.Default
		Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
		Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
		Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
		Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
		Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
		Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
		Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
		Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
		Label1.Name = "Label1"
		Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
		Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
		Label1.Text = resources.GetString("Label1.Text")
		Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Label1, resources.GetString("Label1.ToolTip"))
		Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
		WOComment.AccessibleDescription = resources.GetString("WOComment.AccessibleDescription")
		WOComment.AccessibleName = resources.GetString("WOComment.AccessibleName")
		WOComment.Anchor = CType(resources.GetObject("WOComment.Anchor"), System.Windows.Forms.AnchorStyles)
		WOComment.AutoSize = CType(resources.GetObject("WOComment.AutoSize"), Boolean)
		WOComment.BackColor = System.Drawing.Color.LightYellow
		WOComment.BackgroundImage = CType(resources.GetObject("WOComment.BackgroundImage"), System.Drawing.Image)
		WOComment.BulletIndent = CType(resources.GetObject("WOComment.BulletIndent"), Integer)
		WOComment.Dock = CType(resources.GetObject("WOComment.Dock"), System.Windows.Forms.DockStyle)
		WOComment.Enabled = CType(resources.GetObject("WOComment.Enabled"), Boolean)
		WOComment.Font = CType(resources.GetObject("WOComment.Font"), System.Drawing.Font)
		WOComment.ImeMode = CType(resources.GetObject("WOComment.ImeMode"), System.Windows.Forms.ImeMode)
		WOComment.Location = CType(resources.GetObject("WOComment.Location"), System.Drawing.Point)
		WOComment.MaxLength = CType(resources.GetObject("WOComment.MaxLength"), Integer)
		WOComment.Multiline = CType(resources.GetObject("WOComment.Multiline"), Boolean)
		WOComment.Name = "WOComment"
		WOComment.RightMargin = CType(resources.GetObject("WOComment.RightMargin"), Integer)
		WOComment.RightToLeft = CType(resources.GetObject("WOComment.RightToLeft"), System.Windows.Forms.RightToLeft)
		WOComment.ScrollBars = CType(resources.GetObject("WOComment.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		WOComment.Size = CType(resources.GetObject("WOComment.Size"), System.Drawing.Size)
		WOComment.TabIndex = CType(resources.GetObject("WOComment.TabIndex"), Integer)
		WOComment.Text = resources.GetString("WOComment.Text")
		Me.ToolTip1.SetToolTip(WOComment, resources.GetString("WOComment.ToolTip"))
		WOComment.Visible = CType(resources.GetObject("WOComment.Visible"), Boolean)
		WOComment.WordWrap = CType(resources.GetObject("WOComment.WordWrap"), Boolean)
		WOComment.ZoomFactor = CType(resources.GetObject("WOComment.ZoomFactor"), Single)
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.ControlBox = False
		Me.Controls.Add(WOComment)
		Me.Controls.Add(CancelCmd)
		Me.Controls.Add(CreateCmd)
		Me.Controls.Add(WorkOrderNameTxt)
		Me.Controls.Add(WorkOrderNumTxt)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "ChangeWorkOrderNameFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CancelCmd As System.Windows.Forms.Button
	Public WithEvents CreateCmd As System.Windows.Forms.Button
	Public WithEvents WorkOrderNameTxt As System.Windows.Forms.TextBox
	Public WithEvents WorkOrderNumTxt As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents WOComment As System.Windows.Forms.RichTextBox
#End Region 
End Class
