<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewSalesOrderTemplateFrm
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CancelCmd As System.Windows.Forms.Button
	Public WithEvents CreateCmd As System.Windows.Forms.Button
	Public WithEvents TemplateNameTxt As System.Windows.Forms.TextBox
	Public WithEvents TemplateNumTxt As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewSalesOrderTemplateFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.CreateCmd = New System.Windows.Forms.Button
		Me.TemplateNameTxt = New System.Windows.Forms.TextBox
		Me.TemplateNumTxt = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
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
		Me.ToolTip1.SetToolTip(Me.CancelCmd, resources.GetString("CancelCmd.ToolTip"))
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
		Me.ToolTip1.SetToolTip(Me.CreateCmd, resources.GetString("CreateCmd.ToolTip"))
		CreateCmd.Visible = CType(resources.GetObject("CreateCmd.Visible"), Boolean)
		TemplateNameTxt.AcceptsReturn = True
		TemplateNameTxt.AccessibleDescription = resources.GetString("TemplateNameTxt.AccessibleDescription")
		TemplateNameTxt.AccessibleName = resources.GetString("TemplateNameTxt.AccessibleName")
		TemplateNameTxt.Anchor = CType(resources.GetObject("TemplateNameTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		TemplateNameTxt.AutoSize = CType(resources.GetObject("TemplateNameTxt.AutoSize"), Boolean)
		TemplateNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		TemplateNameTxt.BackgroundImage = CType(resources.GetObject("TemplateNameTxt.BackgroundImage"), System.Drawing.Image)
		TemplateNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		TemplateNameTxt.Dock = CType(resources.GetObject("TemplateNameTxt.Dock"), System.Windows.Forms.DockStyle)
		TemplateNameTxt.Enabled = CType(resources.GetObject("TemplateNameTxt.Enabled"), Boolean)
		TemplateNameTxt.Font = CType(resources.GetObject("TemplateNameTxt.Font"), System.Drawing.Font)
		TemplateNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
		TemplateNameTxt.ImeMode = CType(resources.GetObject("TemplateNameTxt.ImeMode"), System.Windows.Forms.ImeMode)
		TemplateNameTxt.Location = CType(resources.GetObject("TemplateNameTxt.Location"), System.Drawing.Point)
		TemplateNameTxt.MaxLength = CType(resources.GetObject("TemplateNameTxt.MaxLength"), Integer)
		TemplateNameTxt.Multiline = CType(resources.GetObject("TemplateNameTxt.Multiline"), Boolean)
		TemplateNameTxt.Name = "TemplateNameTxt"
		TemplateNameTxt.PasswordChar = CType(resources.GetObject("TemplateNameTxt.PasswordChar"), Char)
		TemplateNameTxt.RightToLeft = CType(resources.GetObject("TemplateNameTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		TemplateNameTxt.ScrollBars = CType(resources.GetObject("TemplateNameTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		TemplateNameTxt.Size = CType(resources.GetObject("TemplateNameTxt.Size"), System.Drawing.Size)
		TemplateNameTxt.TabIndex = CType(resources.GetObject("TemplateNameTxt.TabIndex"), Integer)
		TemplateNameTxt.Text = resources.GetString("TemplateNameTxt.Text")
		TemplateNameTxt.TextAlign = CType(resources.GetObject("TemplateNameTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.TemplateNameTxt, resources.GetString("TemplateNameTxt.ToolTip"))
		TemplateNameTxt.Visible = CType(resources.GetObject("TemplateNameTxt.Visible"), Boolean)
		TemplateNameTxt.WordWrap = CType(resources.GetObject("TemplateNameTxt.WordWrap"), Boolean)
		TemplateNumTxt.AcceptsReturn = True
		TemplateNumTxt.AccessibleDescription = resources.GetString("TemplateNumTxt.AccessibleDescription")
		TemplateNumTxt.AccessibleName = resources.GetString("TemplateNumTxt.AccessibleName")
		TemplateNumTxt.Anchor = CType(resources.GetObject("TemplateNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		TemplateNumTxt.AutoSize = CType(resources.GetObject("TemplateNumTxt.AutoSize"), Boolean)
		TemplateNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		TemplateNumTxt.BackgroundImage = CType(resources.GetObject("TemplateNumTxt.BackgroundImage"), System.Drawing.Image)
		TemplateNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		TemplateNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		TemplateNumTxt.Dock = CType(resources.GetObject("TemplateNumTxt.Dock"), System.Windows.Forms.DockStyle)
		TemplateNumTxt.Enabled = CType(resources.GetObject("TemplateNumTxt.Enabled"), Boolean)
		TemplateNumTxt.Font = CType(resources.GetObject("TemplateNumTxt.Font"), System.Drawing.Font)
		TemplateNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		TemplateNumTxt.ImeMode = CType(resources.GetObject("TemplateNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
		TemplateNumTxt.Location = CType(resources.GetObject("TemplateNumTxt.Location"), System.Drawing.Point)
		TemplateNumTxt.MaxLength = CType(resources.GetObject("TemplateNumTxt.MaxLength"), Integer)
		TemplateNumTxt.Multiline = CType(resources.GetObject("TemplateNumTxt.Multiline"), Boolean)
		TemplateNumTxt.Name = "TemplateNumTxt"
		TemplateNumTxt.PasswordChar = CType(resources.GetObject("TemplateNumTxt.PasswordChar"), Char)
		TemplateNumTxt.RightToLeft = CType(resources.GetObject("TemplateNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		TemplateNumTxt.ScrollBars = CType(resources.GetObject("TemplateNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		TemplateNumTxt.Size = CType(resources.GetObject("TemplateNumTxt.Size"), System.Drawing.Size)
		TemplateNumTxt.TabIndex = CType(resources.GetObject("TemplateNumTxt.TabIndex"), Integer)
		TemplateNumTxt.Text = resources.GetString("TemplateNumTxt.Text")
		TemplateNumTxt.TextAlign = CType(resources.GetObject("TemplateNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.TemplateNumTxt, resources.GetString("TemplateNumTxt.ToolTip"))
		TemplateNumTxt.Visible = CType(resources.GetObject("TemplateNumTxt.Visible"), Boolean)
		TemplateNumTxt.WordWrap = CType(resources.GetObject("TemplateNumTxt.WordWrap"), Boolean)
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
		Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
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
		Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
		Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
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
		Me.Controls.Add(CancelCmd)
		Me.Controls.Add(CreateCmd)
		Me.Controls.Add(TemplateNameTxt)
		Me.Controls.Add(TemplateNumTxt)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximizeBox = False
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimizeBox = False
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "NewSalesOrderTemplateFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
