Partial Class ChangeBuildOrderNameFrm
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChangeBuildOrderNameFrm))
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
		'
		'CancelCmd
		'
		Me.CancelCmd.AccessibleDescription = resources.GetString("CancelCmd.AccessibleDescription")
		Me.CancelCmd.AccessibleName = resources.GetString("CancelCmd.AccessibleName")
		Me.CancelCmd.Anchor = CType(resources.GetObject("CancelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.CancelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CancelCmd.BackgroundImage = CType(resources.GetObject("CancelCmd.BackgroundImage"), System.Drawing.Image)
		Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelCmd.Dock = CType(resources.GetObject("CancelCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.CancelCmd.Enabled = CType(resources.GetObject("CancelCmd.Enabled"), Boolean)
		Me.CancelCmd.FlatStyle = CType(resources.GetObject("CancelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.CancelCmd.Font = CType(resources.GetObject("CancelCmd.Font"), System.Drawing.Font)
		Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelCmd.Image = CType(resources.GetObject("CancelCmd.Image"), System.Drawing.Image)
		Me.CancelCmd.ImageAlign = CType(resources.GetObject("CancelCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.CancelCmd.ImageIndex = CType(resources.GetObject("CancelCmd.ImageIndex"), Integer)
		Me.CancelCmd.ImeMode = CType(resources.GetObject("CancelCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.CancelCmd.Location = CType(resources.GetObject("CancelCmd.Location"), System.Drawing.Point)
		Me.CancelCmd.Name = "CancelCmd"
		Me.CancelCmd.RightToLeft = CType(resources.GetObject("CancelCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.CancelCmd.Size = CType(resources.GetObject("CancelCmd.Size"), System.Drawing.Size)
		Me.CancelCmd.TabIndex = CType(resources.GetObject("CancelCmd.TabIndex"), Integer)
		Me.CancelCmd.Text = resources.GetString("CancelCmd.Text")
		Me.CancelCmd.TextAlign = CType(resources.GetObject("CancelCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.CancelCmd, resources.GetString("CancelCmd.ToolTip"))
		Me.CancelCmd.Visible = CType(resources.GetObject("CancelCmd.Visible"), Boolean)
		'
		'CreateCmd
		'
		Me.CreateCmd.AccessibleDescription = resources.GetString("CreateCmd.AccessibleDescription")
		Me.CreateCmd.AccessibleName = resources.GetString("CreateCmd.AccessibleName")
		Me.CreateCmd.Anchor = CType(resources.GetObject("CreateCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.CreateCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CreateCmd.BackgroundImage = CType(resources.GetObject("CreateCmd.BackgroundImage"), System.Drawing.Image)
		Me.CreateCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CreateCmd.Dock = CType(resources.GetObject("CreateCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.CreateCmd.Enabled = CType(resources.GetObject("CreateCmd.Enabled"), Boolean)
		Me.CreateCmd.FlatStyle = CType(resources.GetObject("CreateCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.CreateCmd.Font = CType(resources.GetObject("CreateCmd.Font"), System.Drawing.Font)
		Me.CreateCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CreateCmd.Image = CType(resources.GetObject("CreateCmd.Image"), System.Drawing.Image)
		Me.CreateCmd.ImageAlign = CType(resources.GetObject("CreateCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.CreateCmd.ImageIndex = CType(resources.GetObject("CreateCmd.ImageIndex"), Integer)
		Me.CreateCmd.ImeMode = CType(resources.GetObject("CreateCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.CreateCmd.Location = CType(resources.GetObject("CreateCmd.Location"), System.Drawing.Point)
		Me.CreateCmd.Name = "CreateCmd"
		Me.CreateCmd.RightToLeft = CType(resources.GetObject("CreateCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.CreateCmd.Size = CType(resources.GetObject("CreateCmd.Size"), System.Drawing.Size)
		Me.CreateCmd.TabIndex = CType(resources.GetObject("CreateCmd.TabIndex"), Integer)
		Me.CreateCmd.Text = resources.GetString("CreateCmd.Text")
		Me.CreateCmd.TextAlign = CType(resources.GetObject("CreateCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.CreateCmd, resources.GetString("CreateCmd.ToolTip"))
		Me.CreateCmd.Visible = CType(resources.GetObject("CreateCmd.Visible"), Boolean)
		'
		'WorkOrderNameTxt
		'
		Me.WorkOrderNameTxt.AcceptsReturn = True
		Me.WorkOrderNameTxt.AccessibleDescription = resources.GetString("WorkOrderNameTxt.AccessibleDescription")
		Me.WorkOrderNameTxt.AccessibleName = resources.GetString("WorkOrderNameTxt.AccessibleName")
		Me.WorkOrderNameTxt.Anchor = CType(resources.GetObject("WorkOrderNameTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.WorkOrderNameTxt.AutoSize = CType(resources.GetObject("WorkOrderNameTxt.AutoSize"), Boolean)
		Me.WorkOrderNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.WorkOrderNameTxt.BackgroundImage = CType(resources.GetObject("WorkOrderNameTxt.BackgroundImage"), System.Drawing.Image)
		Me.WorkOrderNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WorkOrderNameTxt.Dock = CType(resources.GetObject("WorkOrderNameTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.WorkOrderNameTxt.Enabled = CType(resources.GetObject("WorkOrderNameTxt.Enabled"), Boolean)
		Me.WorkOrderNameTxt.Font = CType(resources.GetObject("WorkOrderNameTxt.Font"), System.Drawing.Font)
		Me.WorkOrderNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WorkOrderNameTxt.ImeMode = CType(resources.GetObject("WorkOrderNameTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.WorkOrderNameTxt.Location = CType(resources.GetObject("WorkOrderNameTxt.Location"), System.Drawing.Point)
		Me.WorkOrderNameTxt.MaxLength = CType(resources.GetObject("WorkOrderNameTxt.MaxLength"), Integer)
		Me.WorkOrderNameTxt.Multiline = CType(resources.GetObject("WorkOrderNameTxt.Multiline"), Boolean)
		Me.WorkOrderNameTxt.Name = "WorkOrderNameTxt"
		Me.WorkOrderNameTxt.PasswordChar = CType(resources.GetObject("WorkOrderNameTxt.PasswordChar"), Char)
		Me.WorkOrderNameTxt.RightToLeft = CType(resources.GetObject("WorkOrderNameTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.WorkOrderNameTxt.ScrollBars = CType(resources.GetObject("WorkOrderNameTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.WorkOrderNameTxt.Size = CType(resources.GetObject("WorkOrderNameTxt.Size"), System.Drawing.Size)
		Me.WorkOrderNameTxt.TabIndex = CType(resources.GetObject("WorkOrderNameTxt.TabIndex"), Integer)
		Me.WorkOrderNameTxt.Text = resources.GetString("WorkOrderNameTxt.Text")
		Me.WorkOrderNameTxt.TextAlign = CType(resources.GetObject("WorkOrderNameTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.WorkOrderNameTxt, resources.GetString("WorkOrderNameTxt.ToolTip"))
		Me.WorkOrderNameTxt.Visible = CType(resources.GetObject("WorkOrderNameTxt.Visible"), Boolean)
		Me.WorkOrderNameTxt.WordWrap = CType(resources.GetObject("WorkOrderNameTxt.WordWrap"), Boolean)
		'
		'WorkOrderNumTxt
		'
		Me.WorkOrderNumTxt.AcceptsReturn = True
		Me.WorkOrderNumTxt.AccessibleDescription = resources.GetString("WorkOrderNumTxt.AccessibleDescription")
		Me.WorkOrderNumTxt.AccessibleName = resources.GetString("WorkOrderNumTxt.AccessibleName")
		Me.WorkOrderNumTxt.Anchor = CType(resources.GetObject("WorkOrderNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.WorkOrderNumTxt.AutoSize = CType(resources.GetObject("WorkOrderNumTxt.AutoSize"), Boolean)
		Me.WorkOrderNumTxt.BackColor = System.Drawing.Color.White
		Me.WorkOrderNumTxt.BackgroundImage = CType(resources.GetObject("WorkOrderNumTxt.BackgroundImage"), System.Drawing.Image)
		Me.WorkOrderNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WorkOrderNumTxt.Dock = CType(resources.GetObject("WorkOrderNumTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.WorkOrderNumTxt.Enabled = CType(resources.GetObject("WorkOrderNumTxt.Enabled"), Boolean)
		Me.WorkOrderNumTxt.Font = CType(resources.GetObject("WorkOrderNumTxt.Font"), System.Drawing.Font)
		Me.WorkOrderNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WorkOrderNumTxt.ImeMode = CType(resources.GetObject("WorkOrderNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.WorkOrderNumTxt.Location = CType(resources.GetObject("WorkOrderNumTxt.Location"), System.Drawing.Point)
		Me.WorkOrderNumTxt.MaxLength = CType(resources.GetObject("WorkOrderNumTxt.MaxLength"), Integer)
		Me.WorkOrderNumTxt.Multiline = CType(resources.GetObject("WorkOrderNumTxt.Multiline"), Boolean)
		Me.WorkOrderNumTxt.Name = "WorkOrderNumTxt"
		Me.WorkOrderNumTxt.PasswordChar = CType(resources.GetObject("WorkOrderNumTxt.PasswordChar"), Char)
		Me.WorkOrderNumTxt.ReadOnly = True
		Me.WorkOrderNumTxt.RightToLeft = CType(resources.GetObject("WorkOrderNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.WorkOrderNumTxt.ScrollBars = CType(resources.GetObject("WorkOrderNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.WorkOrderNumTxt.Size = CType(resources.GetObject("WorkOrderNumTxt.Size"), System.Drawing.Size)
		Me.WorkOrderNumTxt.TabIndex = CType(resources.GetObject("WorkOrderNumTxt.TabIndex"), Integer)
		Me.WorkOrderNumTxt.Text = resources.GetString("WorkOrderNumTxt.Text")
		Me.WorkOrderNumTxt.TextAlign = CType(resources.GetObject("WorkOrderNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.WorkOrderNumTxt, resources.GetString("WorkOrderNumTxt.ToolTip"))
		Me.WorkOrderNumTxt.Visible = CType(resources.GetObject("WorkOrderNumTxt.Visible"), Boolean)
		Me.WorkOrderNumTxt.WordWrap = CType(resources.GetObject("WorkOrderNumTxt.WordWrap"), Boolean)
		'
		'Label3
		'
		Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
		Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
		Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
		Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
		Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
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
		Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
		Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
		'
		'Label2
		'
		Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
		Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
		Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
		Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
		Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
		Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
		Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
		Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
		Me.Label2.Text = resources.GetString("Label2.Text")
		Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
		Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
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
		'WOComment
		'
		Me.WOComment.AccessibleDescription = resources.GetString("WOComment.AccessibleDescription")
		Me.WOComment.AccessibleName = resources.GetString("WOComment.AccessibleName")
		Me.WOComment.Anchor = CType(resources.GetObject("WOComment.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.WOComment.AutoSize = CType(resources.GetObject("WOComment.AutoSize"), Boolean)
		Me.WOComment.BackColor = System.Drawing.Color.LightYellow
		Me.WOComment.BackgroundImage = CType(resources.GetObject("WOComment.BackgroundImage"), System.Drawing.Image)
		Me.WOComment.BulletIndent = CType(resources.GetObject("WOComment.BulletIndent"), Integer)
		Me.WOComment.Dock = CType(resources.GetObject("WOComment.Dock"), System.Windows.Forms.DockStyle)
		Me.WOComment.Enabled = CType(resources.GetObject("WOComment.Enabled"), Boolean)
		Me.WOComment.Font = CType(resources.GetObject("WOComment.Font"), System.Drawing.Font)
		Me.WOComment.ImeMode = CType(resources.GetObject("WOComment.ImeMode"), System.Windows.Forms.ImeMode)
		Me.WOComment.Location = CType(resources.GetObject("WOComment.Location"), System.Drawing.Point)
		Me.WOComment.MaxLength = CType(resources.GetObject("WOComment.MaxLength"), Integer)
		Me.WOComment.Multiline = CType(resources.GetObject("WOComment.Multiline"), Boolean)
		Me.WOComment.Name = "WOComment"
		Me.WOComment.RightMargin = CType(resources.GetObject("WOComment.RightMargin"), Integer)
		Me.WOComment.RightToLeft = CType(resources.GetObject("WOComment.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.WOComment.ScrollBars = CType(resources.GetObject("WOComment.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		Me.WOComment.Size = CType(resources.GetObject("WOComment.Size"), System.Drawing.Size)
		Me.WOComment.TabIndex = CType(resources.GetObject("WOComment.TabIndex"), Integer)
		Me.WOComment.Text = resources.GetString("WOComment.Text")
		Me.ToolTip1.SetToolTip(Me.WOComment, resources.GetString("WOComment.ToolTip"))
		Me.WOComment.Visible = CType(resources.GetObject("WOComment.Visible"), Boolean)
		Me.WOComment.WordWrap = CType(resources.GetObject("WOComment.WordWrap"), Boolean)
		Me.WOComment.ZoomFactor = CType(resources.GetObject("WOComment.ZoomFactor"), Single)
		'
		'ChangeBuildOrderNameFrm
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
		Me.ControlBox = False
		Me.Controls.Add(Me.WOComment)
		Me.Controls.Add(Me.CancelCmd)
		Me.Controls.Add(Me.CreateCmd)
		Me.Controls.Add(Me.WorkOrderNameTxt)
		Me.Controls.Add(Me.WorkOrderNumTxt)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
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
		Me.Name = "ChangeBuildOrderNameFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
