Partial Class NewPlanFrm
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
	Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents CreateCmd As System.Windows.Forms.Button
    Public WithEvents PlanDescriptionTxt As System.Windows.Forms.TextBox
    Public WithEvents PlanOrderTxt As System.Windows.Forms.TextBox
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents CurrentDateLbl As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewPlanFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.CreateCmd = New System.Windows.Forms.Button
        Me.PlanDescriptionTxt = New System.Windows.Forms.TextBox
        Me.PlanOrderTxt = New System.Windows.Forms.TextBox
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.CurrentDateLbl = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PlanDueDateTxt = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.AccessibleDescription = resources.GetString("WarehouseCmb.AccessibleDescription")
        Me.WarehouseCmb.AccessibleName = resources.GetString("WarehouseCmb.AccessibleName")
        Me.WarehouseCmb.Anchor = CType(resources.GetObject("WarehouseCmb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.BackgroundImage = CType(resources.GetObject("WarehouseCmb.BackgroundImage"), System.Drawing.Image)
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.Dock = CType(resources.GetObject("WarehouseCmb.Dock"), System.Windows.Forms.DockStyle)
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Enabled = CType(resources.GetObject("WarehouseCmb.Enabled"), Boolean)
        Me.WarehouseCmb.Font = CType(resources.GetObject("WarehouseCmb.Font"), System.Drawing.Font)
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.ImeMode = CType(resources.GetObject("WarehouseCmb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.WarehouseCmb.IntegralHeight = CType(resources.GetObject("WarehouseCmb.IntegralHeight"), Boolean)
        Me.WarehouseCmb.ItemHeight = CType(resources.GetObject("WarehouseCmb.ItemHeight"), Integer)
        Me.WarehouseCmb.Location = CType(resources.GetObject("WarehouseCmb.Location"), System.Drawing.Point)
        Me.WarehouseCmb.MaxDropDownItems = CType(resources.GetObject("WarehouseCmb.MaxDropDownItems"), Integer)
        Me.WarehouseCmb.MaxLength = CType(resources.GetObject("WarehouseCmb.MaxLength"), Integer)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.RightToLeft = CType(resources.GetObject("WarehouseCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.WarehouseCmb.Size = CType(resources.GetObject("WarehouseCmb.Size"), System.Drawing.Size)
        Me.WarehouseCmb.TabIndex = CType(resources.GetObject("WarehouseCmb.TabIndex"), Integer)
        Me.WarehouseCmb.Text = resources.GetString("WarehouseCmb.Text")
        Me.ToolTip1.SetToolTip(Me.WarehouseCmb, resources.GetString("WarehouseCmb.ToolTip"))
        Me.WarehouseCmb.Visible = CType(resources.GetObject("WarehouseCmb.Visible"), Boolean)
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
        'PlanDescriptionTxt
        '
        Me.PlanDescriptionTxt.AcceptsReturn = True
        Me.PlanDescriptionTxt.AccessibleDescription = resources.GetString("PlanDescriptionTxt.AccessibleDescription")
        Me.PlanDescriptionTxt.AccessibleName = resources.GetString("PlanDescriptionTxt.AccessibleName")
        Me.PlanDescriptionTxt.Anchor = CType(resources.GetObject("PlanDescriptionTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PlanDescriptionTxt.AutoSize = CType(resources.GetObject("PlanDescriptionTxt.AutoSize"), Boolean)
        Me.PlanDescriptionTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PlanDescriptionTxt.BackgroundImage = CType(resources.GetObject("PlanDescriptionTxt.BackgroundImage"), System.Drawing.Image)
        Me.PlanDescriptionTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PlanDescriptionTxt.Dock = CType(resources.GetObject("PlanDescriptionTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.PlanDescriptionTxt.Enabled = CType(resources.GetObject("PlanDescriptionTxt.Enabled"), Boolean)
        Me.PlanDescriptionTxt.Font = CType(resources.GetObject("PlanDescriptionTxt.Font"), System.Drawing.Font)
        Me.PlanDescriptionTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PlanDescriptionTxt.ImeMode = CType(resources.GetObject("PlanDescriptionTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PlanDescriptionTxt.Location = CType(resources.GetObject("PlanDescriptionTxt.Location"), System.Drawing.Point)
        Me.PlanDescriptionTxt.MaxLength = CType(resources.GetObject("PlanDescriptionTxt.MaxLength"), Integer)
        Me.PlanDescriptionTxt.Multiline = CType(resources.GetObject("PlanDescriptionTxt.Multiline"), Boolean)
        Me.PlanDescriptionTxt.Name = "PlanDescriptionTxt"
        Me.PlanDescriptionTxt.PasswordChar = CType(resources.GetObject("PlanDescriptionTxt.PasswordChar"), Char)
        Me.PlanDescriptionTxt.RightToLeft = CType(resources.GetObject("PlanDescriptionTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PlanDescriptionTxt.ScrollBars = CType(resources.GetObject("PlanDescriptionTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.PlanDescriptionTxt.Size = CType(resources.GetObject("PlanDescriptionTxt.Size"), System.Drawing.Size)
        Me.PlanDescriptionTxt.TabIndex = CType(resources.GetObject("PlanDescriptionTxt.TabIndex"), Integer)
        Me.PlanDescriptionTxt.Text = resources.GetString("PlanDescriptionTxt.Text")
        Me.PlanDescriptionTxt.TextAlign = CType(resources.GetObject("PlanDescriptionTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.PlanDescriptionTxt, resources.GetString("PlanDescriptionTxt.ToolTip"))
        Me.PlanDescriptionTxt.Visible = CType(resources.GetObject("PlanDescriptionTxt.Visible"), Boolean)
        Me.PlanDescriptionTxt.WordWrap = CType(resources.GetObject("PlanDescriptionTxt.WordWrap"), Boolean)
        '
        'PlanOrderTxt
        '
        Me.PlanOrderTxt.AcceptsReturn = True
        Me.PlanOrderTxt.AccessibleDescription = resources.GetString("PlanOrderTxt.AccessibleDescription")
        Me.PlanOrderTxt.AccessibleName = resources.GetString("PlanOrderTxt.AccessibleName")
        Me.PlanOrderTxt.Anchor = CType(resources.GetObject("PlanOrderTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PlanOrderTxt.AutoSize = CType(resources.GetObject("PlanOrderTxt.AutoSize"), Boolean)
        Me.PlanOrderTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PlanOrderTxt.BackgroundImage = CType(resources.GetObject("PlanOrderTxt.BackgroundImage"), System.Drawing.Image)
        Me.PlanOrderTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PlanOrderTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PlanOrderTxt.Dock = CType(resources.GetObject("PlanOrderTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.PlanOrderTxt.Enabled = CType(resources.GetObject("PlanOrderTxt.Enabled"), Boolean)
        Me.PlanOrderTxt.Font = CType(resources.GetObject("PlanOrderTxt.Font"), System.Drawing.Font)
        Me.PlanOrderTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PlanOrderTxt.ImeMode = CType(resources.GetObject("PlanOrderTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PlanOrderTxt.Location = CType(resources.GetObject("PlanOrderTxt.Location"), System.Drawing.Point)
        Me.PlanOrderTxt.MaxLength = CType(resources.GetObject("PlanOrderTxt.MaxLength"), Integer)
        Me.PlanOrderTxt.Multiline = CType(resources.GetObject("PlanOrderTxt.Multiline"), Boolean)
        Me.PlanOrderTxt.Name = "PlanOrderTxt"
        Me.PlanOrderTxt.PasswordChar = CType(resources.GetObject("PlanOrderTxt.PasswordChar"), Char)
        Me.PlanOrderTxt.RightToLeft = CType(resources.GetObject("PlanOrderTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PlanOrderTxt.ScrollBars = CType(resources.GetObject("PlanOrderTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.PlanOrderTxt.Size = CType(resources.GetObject("PlanOrderTxt.Size"), System.Drawing.Size)
        Me.PlanOrderTxt.TabIndex = CType(resources.GetObject("PlanOrderTxt.TabIndex"), Integer)
        Me.PlanOrderTxt.Text = resources.GetString("PlanOrderTxt.Text")
        Me.PlanOrderTxt.TextAlign = CType(resources.GetObject("PlanOrderTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.PlanOrderTxt, resources.GetString("PlanOrderTxt.ToolTip"))
        Me.PlanOrderTxt.Visible = CType(resources.GetObject("PlanOrderTxt.Visible"), Boolean)
        Me.PlanOrderTxt.WordWrap = CType(resources.GetObject("PlanOrderTxt.WordWrap"), Boolean)
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.AccessibleDescription = resources.GetString("WarehouseLbl.AccessibleDescription")
        Me.WarehouseLbl.AccessibleName = resources.GetString("WarehouseLbl.AccessibleName")
        Me.WarehouseLbl.Anchor = CType(resources.GetObject("WarehouseLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.WarehouseLbl.AutoSize = CType(resources.GetObject("WarehouseLbl.AutoSize"), Boolean)
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.Dock = CType(resources.GetObject("WarehouseLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.WarehouseLbl.Enabled = CType(resources.GetObject("WarehouseLbl.Enabled"), Boolean)
        Me.WarehouseLbl.Font = CType(resources.GetObject("WarehouseLbl.Font"), System.Drawing.Font)
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Image = CType(resources.GetObject("WarehouseLbl.Image"), System.Drawing.Image)
        Me.WarehouseLbl.ImageAlign = CType(resources.GetObject("WarehouseLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.WarehouseLbl.ImageIndex = CType(resources.GetObject("WarehouseLbl.ImageIndex"), Integer)
        Me.WarehouseLbl.ImeMode = CType(resources.GetObject("WarehouseLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.WarehouseLbl.Location = CType(resources.GetObject("WarehouseLbl.Location"), System.Drawing.Point)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.RightToLeft = CType(resources.GetObject("WarehouseLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.WarehouseLbl.Size = CType(resources.GetObject("WarehouseLbl.Size"), System.Drawing.Size)
        Me.WarehouseLbl.TabIndex = CType(resources.GetObject("WarehouseLbl.TabIndex"), Integer)
        Me.WarehouseLbl.Text = resources.GetString("WarehouseLbl.Text")
        Me.WarehouseLbl.TextAlign = CType(resources.GetObject("WarehouseLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.WarehouseLbl, resources.GetString("WarehouseLbl.ToolTip"))
        Me.WarehouseLbl.Visible = CType(resources.GetObject("WarehouseLbl.Visible"), Boolean)
        '
        'CurrentDateLbl
        '
        Me.CurrentDateLbl.AccessibleDescription = resources.GetString("CurrentDateLbl.AccessibleDescription")
        Me.CurrentDateLbl.AccessibleName = resources.GetString("CurrentDateLbl.AccessibleName")
        Me.CurrentDateLbl.Anchor = CType(resources.GetObject("CurrentDateLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CurrentDateLbl.AutoSize = CType(resources.GetObject("CurrentDateLbl.AutoSize"), Boolean)
        Me.CurrentDateLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CurrentDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrentDateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CurrentDateLbl.Dock = CType(resources.GetObject("CurrentDateLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.CurrentDateLbl.Enabled = CType(resources.GetObject("CurrentDateLbl.Enabled"), Boolean)
        Me.CurrentDateLbl.Font = CType(resources.GetObject("CurrentDateLbl.Font"), System.Drawing.Font)
        Me.CurrentDateLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CurrentDateLbl.Image = CType(resources.GetObject("CurrentDateLbl.Image"), System.Drawing.Image)
        Me.CurrentDateLbl.ImageAlign = CType(resources.GetObject("CurrentDateLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CurrentDateLbl.ImageIndex = CType(resources.GetObject("CurrentDateLbl.ImageIndex"), Integer)
        Me.CurrentDateLbl.ImeMode = CType(resources.GetObject("CurrentDateLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CurrentDateLbl.Location = CType(resources.GetObject("CurrentDateLbl.Location"), System.Drawing.Point)
        Me.CurrentDateLbl.Name = "CurrentDateLbl"
        Me.CurrentDateLbl.RightToLeft = CType(resources.GetObject("CurrentDateLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CurrentDateLbl.Size = CType(resources.GetObject("CurrentDateLbl.Size"), System.Drawing.Size)
        Me.CurrentDateLbl.TabIndex = CType(resources.GetObject("CurrentDateLbl.TabIndex"), Integer)
        Me.CurrentDateLbl.Text = resources.GetString("CurrentDateLbl.Text")
        Me.CurrentDateLbl.TextAlign = CType(resources.GetObject("CurrentDateLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CurrentDateLbl, resources.GetString("CurrentDateLbl.ToolTip"))
        Me.CurrentDateLbl.Visible = CType(resources.GetObject("CurrentDateLbl.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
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
        'PlanDueDateTxt
        '
        Me.PlanDueDateTxt.AccessibleDescription = resources.GetString("PlanDueDateTxt.AccessibleDescription")
        Me.PlanDueDateTxt.AccessibleName = resources.GetString("PlanDueDateTxt.AccessibleName")
        Me.PlanDueDateTxt.Anchor = CType(resources.GetObject("PlanDueDateTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PlanDueDateTxt.BackgroundImage = CType(resources.GetObject("PlanDueDateTxt.BackgroundImage"), System.Drawing.Image)
        Me.PlanDueDateTxt.CalendarFont = CType(resources.GetObject("PlanDueDateTxt.CalendarFont"), System.Drawing.Font)
        Me.PlanDueDateTxt.Dock = CType(resources.GetObject("PlanDueDateTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.PlanDueDateTxt.DropDownAlign = CType(resources.GetObject("PlanDueDateTxt.DropDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.PlanDueDateTxt.Enabled = CType(resources.GetObject("PlanDueDateTxt.Enabled"), Boolean)
        Me.PlanDueDateTxt.Font = CType(resources.GetObject("PlanDueDateTxt.Font"), System.Drawing.Font)
        Me.PlanDueDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PlanDueDateTxt.ImeMode = CType(resources.GetObject("PlanDueDateTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PlanDueDateTxt.Location = CType(resources.GetObject("PlanDueDateTxt.Location"), System.Drawing.Point)
        Me.PlanDueDateTxt.Name = "PlanDueDateTxt"
        Me.PlanDueDateTxt.RightToLeft = CType(resources.GetObject("PlanDueDateTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PlanDueDateTxt.Size = CType(resources.GetObject("PlanDueDateTxt.Size"), System.Drawing.Size)
        Me.PlanDueDateTxt.TabIndex = CType(resources.GetObject("PlanDueDateTxt.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.PlanDueDateTxt, resources.GetString("PlanDueDateTxt.ToolTip"))
        Me.PlanDueDateTxt.Visible = CType(resources.GetObject("PlanDueDateTxt.Visible"), Boolean)
        '
        'NewPlanFrm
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
        Me.Controls.Add(Me.PlanDueDateTxt)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.CreateCmd)
        Me.Controls.Add(Me.PlanDescriptionTxt)
        Me.Controls.Add(Me.PlanOrderTxt)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.CurrentDateLbl)
        Me.Controls.Add(Me.Label4)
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
        Me.Name = "NewPlanFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PlanDueDateTxt As System.Windows.Forms.DateTimePicker
#End Region
End Class
