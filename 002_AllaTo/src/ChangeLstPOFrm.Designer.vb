<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeLstPOFrm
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
	Public WithEvents SaveCmd As System.Windows.Forms.Button
	Public WithEvents PoNumTxt As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChangeLstPOFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.SaveCmd = New System.Windows.Forms.Button
		Me.PoNumTxt = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'SaveCmd
		'
		Me.SaveCmd.AccessibleDescription = resources.GetString("SaveCmd.AccessibleDescription")
		Me.SaveCmd.AccessibleName = resources.GetString("SaveCmd.AccessibleName")
		Me.SaveCmd.Anchor = CType(resources.GetObject("SaveCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.SaveCmd.BackColor = System.Drawing.SystemColors.Control
		Me.SaveCmd.BackgroundImage = CType(resources.GetObject("SaveCmd.BackgroundImage"), System.Drawing.Image)
		Me.SaveCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.SaveCmd.Dock = CType(resources.GetObject("SaveCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.SaveCmd.Enabled = CType(resources.GetObject("SaveCmd.Enabled"), Boolean)
		Me.SaveCmd.FlatStyle = CType(resources.GetObject("SaveCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.SaveCmd.Font = CType(resources.GetObject("SaveCmd.Font"), System.Drawing.Font)
		Me.SaveCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SaveCmd.Image = CType(resources.GetObject("SaveCmd.Image"), System.Drawing.Image)
		Me.SaveCmd.ImageAlign = CType(resources.GetObject("SaveCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.SaveCmd.ImageIndex = CType(resources.GetObject("SaveCmd.ImageIndex"), Integer)
		Me.SaveCmd.ImeMode = CType(resources.GetObject("SaveCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.SaveCmd.Location = CType(resources.GetObject("SaveCmd.Location"), System.Drawing.Point)
		Me.SaveCmd.Name = "SaveCmd"
		Me.SaveCmd.RightToLeft = CType(resources.GetObject("SaveCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.SaveCmd.Size = CType(resources.GetObject("SaveCmd.Size"), System.Drawing.Size)
		Me.SaveCmd.TabIndex = CType(resources.GetObject("SaveCmd.TabIndex"), Integer)
		Me.SaveCmd.Text = resources.GetString("SaveCmd.Text")
		Me.SaveCmd.TextAlign = CType(resources.GetObject("SaveCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.SaveCmd, resources.GetString("SaveCmd.ToolTip"))
		Me.SaveCmd.Visible = CType(resources.GetObject("SaveCmd.Visible"), Boolean)
		'
		'PoNumTxt
		'
		Me.PoNumTxt.AcceptsReturn = True
		Me.PoNumTxt.AccessibleDescription = resources.GetString("PoNumTxt.AccessibleDescription")
		Me.PoNumTxt.AccessibleName = resources.GetString("PoNumTxt.AccessibleName")
		Me.PoNumTxt.Anchor = CType(resources.GetObject("PoNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.PoNumTxt.AutoSize = CType(resources.GetObject("PoNumTxt.AutoSize"), Boolean)
		Me.PoNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.PoNumTxt.BackgroundImage = CType(resources.GetObject("PoNumTxt.BackgroundImage"), System.Drawing.Image)
		Me.PoNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PoNumTxt.Dock = CType(resources.GetObject("PoNumTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.PoNumTxt.Enabled = CType(resources.GetObject("PoNumTxt.Enabled"), Boolean)
		Me.PoNumTxt.Font = CType(resources.GetObject("PoNumTxt.Font"), System.Drawing.Font)
		Me.PoNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PoNumTxt.ImeMode = CType(resources.GetObject("PoNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.PoNumTxt.Location = CType(resources.GetObject("PoNumTxt.Location"), System.Drawing.Point)
		Me.PoNumTxt.MaxLength = CType(resources.GetObject("PoNumTxt.MaxLength"), Integer)
		Me.PoNumTxt.Multiline = CType(resources.GetObject("PoNumTxt.Multiline"), Boolean)
		Me.PoNumTxt.Name = "PoNumTxt"
		Me.PoNumTxt.PasswordChar = CType(resources.GetObject("PoNumTxt.PasswordChar"), Char)
		Me.PoNumTxt.RightToLeft = CType(resources.GetObject("PoNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.PoNumTxt.ScrollBars = CType(resources.GetObject("PoNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.PoNumTxt.Size = CType(resources.GetObject("PoNumTxt.Size"), System.Drawing.Size)
		Me.PoNumTxt.TabIndex = CType(resources.GetObject("PoNumTxt.TabIndex"), Integer)
		Me.PoNumTxt.Text = resources.GetString("PoNumTxt.Text")
		Me.PoNumTxt.TextAlign = CType(resources.GetObject("PoNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.PoNumTxt, resources.GetString("PoNumTxt.ToolTip"))
		Me.PoNumTxt.Visible = CType(resources.GetObject("PoNumTxt.Visible"), Boolean)
		Me.PoNumTxt.WordWrap = CType(resources.GetObject("PoNumTxt.WordWrap"), Boolean)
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
		'ChangeLstPOFrm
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
		Me.Controls.Add(Me.SaveCmd)
		Me.Controls.Add(Me.PoNumTxt)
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
		Me.Name = "ChangeLstPOFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
