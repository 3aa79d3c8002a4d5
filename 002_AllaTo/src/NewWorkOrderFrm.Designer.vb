<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class NewWorkOrderFrm
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewWorkOrderFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.WarehouseCmb = New System.Windows.Forms.ComboBox
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.CreateCmd = New System.Windows.Forms.Button
		Me.WorkOrderNameTxt = New System.Windows.Forms.TextBox
		Me.WorkOrderNumTxt = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.WarehouseLbl = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.WOComment = New System.Windows.Forms.RichTextBox
		Me.CostCodeCmb = New System.Windows.Forms.ComboBox
		Me.AddNewCostCodeCmd = New System.Windows.Forms.Button
		Me.CostCodeLbl = New System.Windows.Forms.Label
		Me.AccountNumlBL = New System.Windows.Forms.Label
		Me.AccountNumCmb = New System.Windows.Forms.ComboBox
		Me.AddNewAccountNumCmd = New System.Windows.Forms.Button
		Me.Label6 = New System.Windows.Forms.Label
		Me.WorkOrderDatePick = New System.Windows.Forms.DateTimePicker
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
		Me.WorkOrderNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.WorkOrderNumTxt.BackgroundImage = CType(resources.GetObject("WorkOrderNumTxt.BackgroundImage"), System.Drawing.Image)
		Me.WorkOrderNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
		'Label5
		'
		Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
		Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
		Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
		Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
		Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
		Me.Label5.ForeColor = System.Drawing.Color.Red
		Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
		Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
		Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
		Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
		Me.Label5.Text = resources.GetString("Label5.Text")
		Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
		Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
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
		'CostCodeCmb
		'
		Me.CostCodeCmb.AccessibleDescription = resources.GetString("CostCodeCmb.AccessibleDescription")
		Me.CostCodeCmb.AccessibleName = resources.GetString("CostCodeCmb.AccessibleName")
		Me.CostCodeCmb.Anchor = CType(resources.GetObject("CostCodeCmb.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.CostCodeCmb.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.CostCodeCmb.BackgroundImage = CType(resources.GetObject("CostCodeCmb.BackgroundImage"), System.Drawing.Image)
		Me.CostCodeCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.CostCodeCmb.Dock = CType(resources.GetObject("CostCodeCmb.Dock"), System.Windows.Forms.DockStyle)
		Me.CostCodeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CostCodeCmb.Enabled = CType(resources.GetObject("CostCodeCmb.Enabled"), Boolean)
		Me.CostCodeCmb.Font = CType(resources.GetObject("CostCodeCmb.Font"), System.Drawing.Font)
		Me.CostCodeCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CostCodeCmb.ImeMode = CType(resources.GetObject("CostCodeCmb.ImeMode"), System.Windows.Forms.ImeMode)
		Me.CostCodeCmb.IntegralHeight = CType(resources.GetObject("CostCodeCmb.IntegralHeight"), Boolean)
		Me.CostCodeCmb.ItemHeight = CType(resources.GetObject("CostCodeCmb.ItemHeight"), Integer)
		Me.CostCodeCmb.Location = CType(resources.GetObject("CostCodeCmb.Location"), System.Drawing.Point)
		Me.CostCodeCmb.MaxDropDownItems = CType(resources.GetObject("CostCodeCmb.MaxDropDownItems"), Integer)
		Me.CostCodeCmb.MaxLength = CType(resources.GetObject("CostCodeCmb.MaxLength"), Integer)
		Me.CostCodeCmb.Name = "CostCodeCmb"
		Me.CostCodeCmb.RightToLeft = CType(resources.GetObject("CostCodeCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.CostCodeCmb.Size = CType(resources.GetObject("CostCodeCmb.Size"), System.Drawing.Size)
		Me.CostCodeCmb.TabIndex = CType(resources.GetObject("CostCodeCmb.TabIndex"), Integer)
		Me.CostCodeCmb.Text = resources.GetString("CostCodeCmb.Text")
		Me.ToolTip1.SetToolTip(Me.CostCodeCmb, resources.GetString("CostCodeCmb.ToolTip"))
		Me.CostCodeCmb.Visible = CType(resources.GetObject("CostCodeCmb.Visible"), Boolean)
		'
		'AddNewCostCodeCmd
		'
		Me.AddNewCostCodeCmd.AccessibleDescription = resources.GetString("AddNewCostCodeCmd.AccessibleDescription")
		Me.AddNewCostCodeCmd.AccessibleName = resources.GetString("AddNewCostCodeCmd.AccessibleName")
		Me.AddNewCostCodeCmd.Anchor = CType(resources.GetObject("AddNewCostCodeCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AddNewCostCodeCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddNewCostCodeCmd.BackgroundImage = CType(resources.GetObject("AddNewCostCodeCmd.BackgroundImage"), System.Drawing.Image)
		Me.AddNewCostCodeCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddNewCostCodeCmd.Dock = CType(resources.GetObject("AddNewCostCodeCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.AddNewCostCodeCmd.Enabled = CType(resources.GetObject("AddNewCostCodeCmd.Enabled"), Boolean)
		Me.AddNewCostCodeCmd.FlatStyle = CType(resources.GetObject("AddNewCostCodeCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.AddNewCostCodeCmd.Font = CType(resources.GetObject("AddNewCostCodeCmd.Font"), System.Drawing.Font)
		Me.AddNewCostCodeCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddNewCostCodeCmd.Image = CType(resources.GetObject("AddNewCostCodeCmd.Image"), System.Drawing.Image)
		Me.AddNewCostCodeCmd.ImageAlign = CType(resources.GetObject("AddNewCostCodeCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.AddNewCostCodeCmd.ImageIndex = CType(resources.GetObject("AddNewCostCodeCmd.ImageIndex"), Integer)
		Me.AddNewCostCodeCmd.ImeMode = CType(resources.GetObject("AddNewCostCodeCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AddNewCostCodeCmd.Location = CType(resources.GetObject("AddNewCostCodeCmd.Location"), System.Drawing.Point)
		Me.AddNewCostCodeCmd.Name = "AddNewCostCodeCmd"
		Me.AddNewCostCodeCmd.RightToLeft = CType(resources.GetObject("AddNewCostCodeCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AddNewCostCodeCmd.Size = CType(resources.GetObject("AddNewCostCodeCmd.Size"), System.Drawing.Size)
		Me.AddNewCostCodeCmd.TabIndex = CType(resources.GetObject("AddNewCostCodeCmd.TabIndex"), Integer)
		Me.AddNewCostCodeCmd.Text = resources.GetString("AddNewCostCodeCmd.Text")
		Me.AddNewCostCodeCmd.TextAlign = CType(resources.GetObject("AddNewCostCodeCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.AddNewCostCodeCmd, resources.GetString("AddNewCostCodeCmd.ToolTip"))
		Me.AddNewCostCodeCmd.Visible = CType(resources.GetObject("AddNewCostCodeCmd.Visible"), Boolean)
		'
		'CostCodeLbl
		'
		Me.CostCodeLbl.AccessibleDescription = resources.GetString("CostCodeLbl.AccessibleDescription")
		Me.CostCodeLbl.AccessibleName = resources.GetString("CostCodeLbl.AccessibleName")
		Me.CostCodeLbl.Anchor = CType(resources.GetObject("CostCodeLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.CostCodeLbl.AutoSize = CType(resources.GetObject("CostCodeLbl.AutoSize"), Boolean)
		Me.CostCodeLbl.BackColor = System.Drawing.SystemColors.Control
		Me.CostCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.CostCodeLbl.Dock = CType(resources.GetObject("CostCodeLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.CostCodeLbl.Enabled = CType(resources.GetObject("CostCodeLbl.Enabled"), Boolean)
		Me.CostCodeLbl.Font = CType(resources.GetObject("CostCodeLbl.Font"), System.Drawing.Font)
		Me.CostCodeLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CostCodeLbl.Image = CType(resources.GetObject("CostCodeLbl.Image"), System.Drawing.Image)
		Me.CostCodeLbl.ImageAlign = CType(resources.GetObject("CostCodeLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.CostCodeLbl.ImageIndex = CType(resources.GetObject("CostCodeLbl.ImageIndex"), Integer)
		Me.CostCodeLbl.ImeMode = CType(resources.GetObject("CostCodeLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.CostCodeLbl.Location = CType(resources.GetObject("CostCodeLbl.Location"), System.Drawing.Point)
		Me.CostCodeLbl.Name = "CostCodeLbl"
		Me.CostCodeLbl.RightToLeft = CType(resources.GetObject("CostCodeLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.CostCodeLbl.Size = CType(resources.GetObject("CostCodeLbl.Size"), System.Drawing.Size)
		Me.CostCodeLbl.TabIndex = CType(resources.GetObject("CostCodeLbl.TabIndex"), Integer)
		Me.CostCodeLbl.Text = resources.GetString("CostCodeLbl.Text")
		Me.CostCodeLbl.TextAlign = CType(resources.GetObject("CostCodeLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.CostCodeLbl, resources.GetString("CostCodeLbl.ToolTip"))
		Me.CostCodeLbl.Visible = CType(resources.GetObject("CostCodeLbl.Visible"), Boolean)
		'
		'AccountNumlBL
		'
		Me.AccountNumlBL.AccessibleDescription = resources.GetString("AccountNumlBL.AccessibleDescription")
		Me.AccountNumlBL.AccessibleName = resources.GetString("AccountNumlBL.AccessibleName")
		Me.AccountNumlBL.Anchor = CType(resources.GetObject("AccountNumlBL.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AccountNumlBL.AutoSize = CType(resources.GetObject("AccountNumlBL.AutoSize"), Boolean)
		Me.AccountNumlBL.BackColor = System.Drawing.SystemColors.Control
		Me.AccountNumlBL.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNumlBL.Dock = CType(resources.GetObject("AccountNumlBL.Dock"), System.Windows.Forms.DockStyle)
		Me.AccountNumlBL.Enabled = CType(resources.GetObject("AccountNumlBL.Enabled"), Boolean)
		Me.AccountNumlBL.Font = CType(resources.GetObject("AccountNumlBL.Font"), System.Drawing.Font)
		Me.AccountNumlBL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AccountNumlBL.Image = CType(resources.GetObject("AccountNumlBL.Image"), System.Drawing.Image)
		Me.AccountNumlBL.ImageAlign = CType(resources.GetObject("AccountNumlBL.ImageAlign"), System.Drawing.ContentAlignment)
		Me.AccountNumlBL.ImageIndex = CType(resources.GetObject("AccountNumlBL.ImageIndex"), Integer)
		Me.AccountNumlBL.ImeMode = CType(resources.GetObject("AccountNumlBL.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AccountNumlBL.Location = CType(resources.GetObject("AccountNumlBL.Location"), System.Drawing.Point)
		Me.AccountNumlBL.Name = "AccountNumlBL"
		Me.AccountNumlBL.RightToLeft = CType(resources.GetObject("AccountNumlBL.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AccountNumlBL.Size = CType(resources.GetObject("AccountNumlBL.Size"), System.Drawing.Size)
		Me.AccountNumlBL.TabIndex = CType(resources.GetObject("AccountNumlBL.TabIndex"), Integer)
		Me.AccountNumlBL.Text = resources.GetString("AccountNumlBL.Text")
		Me.AccountNumlBL.TextAlign = CType(resources.GetObject("AccountNumlBL.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.AccountNumlBL, resources.GetString("AccountNumlBL.ToolTip"))
		Me.AccountNumlBL.Visible = CType(resources.GetObject("AccountNumlBL.Visible"), Boolean)
		'
		'AccountNumCmb
		'
		Me.AccountNumCmb.AccessibleDescription = resources.GetString("AccountNumCmb.AccessibleDescription")
		Me.AccountNumCmb.AccessibleName = resources.GetString("AccountNumCmb.AccessibleName")
		Me.AccountNumCmb.Anchor = CType(resources.GetObject("AccountNumCmb.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AccountNumCmb.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.AccountNumCmb.BackgroundImage = CType(resources.GetObject("AccountNumCmb.BackgroundImage"), System.Drawing.Image)
		Me.AccountNumCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNumCmb.Dock = CType(resources.GetObject("AccountNumCmb.Dock"), System.Windows.Forms.DockStyle)
		Me.AccountNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.AccountNumCmb.Enabled = CType(resources.GetObject("AccountNumCmb.Enabled"), Boolean)
		Me.AccountNumCmb.Font = CType(resources.GetObject("AccountNumCmb.Font"), System.Drawing.Font)
		Me.AccountNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccountNumCmb.ImeMode = CType(resources.GetObject("AccountNumCmb.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AccountNumCmb.IntegralHeight = CType(resources.GetObject("AccountNumCmb.IntegralHeight"), Boolean)
		Me.AccountNumCmb.ItemHeight = CType(resources.GetObject("AccountNumCmb.ItemHeight"), Integer)
		Me.AccountNumCmb.Location = CType(resources.GetObject("AccountNumCmb.Location"), System.Drawing.Point)
		Me.AccountNumCmb.MaxDropDownItems = CType(resources.GetObject("AccountNumCmb.MaxDropDownItems"), Integer)
		Me.AccountNumCmb.MaxLength = CType(resources.GetObject("AccountNumCmb.MaxLength"), Integer)
		Me.AccountNumCmb.Name = "AccountNumCmb"
		Me.AccountNumCmb.RightToLeft = CType(resources.GetObject("AccountNumCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AccountNumCmb.Size = CType(resources.GetObject("AccountNumCmb.Size"), System.Drawing.Size)
		Me.AccountNumCmb.TabIndex = CType(resources.GetObject("AccountNumCmb.TabIndex"), Integer)
		Me.AccountNumCmb.Text = resources.GetString("AccountNumCmb.Text")
		Me.ToolTip1.SetToolTip(Me.AccountNumCmb, resources.GetString("AccountNumCmb.ToolTip"))
		Me.AccountNumCmb.Visible = CType(resources.GetObject("AccountNumCmb.Visible"), Boolean)
		'
		'AddNewAccountNumCmd
		'
		Me.AddNewAccountNumCmd.AccessibleDescription = resources.GetString("AddNewAccountNumCmd.AccessibleDescription")
		Me.AddNewAccountNumCmd.AccessibleName = resources.GetString("AddNewAccountNumCmd.AccessibleName")
		Me.AddNewAccountNumCmd.Anchor = CType(resources.GetObject("AddNewAccountNumCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AddNewAccountNumCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddNewAccountNumCmd.BackgroundImage = CType(resources.GetObject("AddNewAccountNumCmd.BackgroundImage"), System.Drawing.Image)
		Me.AddNewAccountNumCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddNewAccountNumCmd.Dock = CType(resources.GetObject("AddNewAccountNumCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.AddNewAccountNumCmd.Enabled = CType(resources.GetObject("AddNewAccountNumCmd.Enabled"), Boolean)
		Me.AddNewAccountNumCmd.FlatStyle = CType(resources.GetObject("AddNewAccountNumCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.AddNewAccountNumCmd.Font = CType(resources.GetObject("AddNewAccountNumCmd.Font"), System.Drawing.Font)
		Me.AddNewAccountNumCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddNewAccountNumCmd.Image = CType(resources.GetObject("AddNewAccountNumCmd.Image"), System.Drawing.Image)
		Me.AddNewAccountNumCmd.ImageAlign = CType(resources.GetObject("AddNewAccountNumCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.AddNewAccountNumCmd.ImageIndex = CType(resources.GetObject("AddNewAccountNumCmd.ImageIndex"), Integer)
		Me.AddNewAccountNumCmd.ImeMode = CType(resources.GetObject("AddNewAccountNumCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AddNewAccountNumCmd.Location = CType(resources.GetObject("AddNewAccountNumCmd.Location"), System.Drawing.Point)
		Me.AddNewAccountNumCmd.Name = "AddNewAccountNumCmd"
		Me.AddNewAccountNumCmd.RightToLeft = CType(resources.GetObject("AddNewAccountNumCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AddNewAccountNumCmd.Size = CType(resources.GetObject("AddNewAccountNumCmd.Size"), System.Drawing.Size)
		Me.AddNewAccountNumCmd.TabIndex = CType(resources.GetObject("AddNewAccountNumCmd.TabIndex"), Integer)
		Me.AddNewAccountNumCmd.Text = resources.GetString("AddNewAccountNumCmd.Text")
		Me.AddNewAccountNumCmd.TextAlign = CType(resources.GetObject("AddNewAccountNumCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.AddNewAccountNumCmd, resources.GetString("AddNewAccountNumCmd.ToolTip"))
		Me.AddNewAccountNumCmd.Visible = CType(resources.GetObject("AddNewAccountNumCmd.Visible"), Boolean)
		'
		'Label6
		'
		Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
		Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
		Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
		Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
		Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
		Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
		Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
		Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
		Me.Label6.Text = resources.GetString("Label6.Text")
		Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
		Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
		'
		'WorkOrderDatePick
		'
		Me.WorkOrderDatePick.AccessibleDescription = resources.GetString("WorkOrderDatePick.AccessibleDescription")
		Me.WorkOrderDatePick.AccessibleName = resources.GetString("WorkOrderDatePick.AccessibleName")
		Me.WorkOrderDatePick.Anchor = CType(resources.GetObject("WorkOrderDatePick.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.WorkOrderDatePick.BackgroundImage = CType(resources.GetObject("WorkOrderDatePick.BackgroundImage"), System.Drawing.Image)
		Me.WorkOrderDatePick.CalendarFont = CType(resources.GetObject("WorkOrderDatePick.CalendarFont"), System.Drawing.Font)
		Me.WorkOrderDatePick.Dock = CType(resources.GetObject("WorkOrderDatePick.Dock"), System.Windows.Forms.DockStyle)
		Me.WorkOrderDatePick.DropDownAlign = CType(resources.GetObject("WorkOrderDatePick.DropDownAlign"), System.Windows.Forms.LeftRightAlignment)
		Me.WorkOrderDatePick.Enabled = CType(resources.GetObject("WorkOrderDatePick.Enabled"), Boolean)
		Me.WorkOrderDatePick.Font = CType(resources.GetObject("WorkOrderDatePick.Font"), System.Drawing.Font)
		Me.WorkOrderDatePick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.WorkOrderDatePick.ImeMode = CType(resources.GetObject("WorkOrderDatePick.ImeMode"), System.Windows.Forms.ImeMode)
		Me.WorkOrderDatePick.Location = CType(resources.GetObject("WorkOrderDatePick.Location"), System.Drawing.Point)
		Me.WorkOrderDatePick.Name = "WorkOrderDatePick"
		Me.WorkOrderDatePick.RightToLeft = CType(resources.GetObject("WorkOrderDatePick.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.WorkOrderDatePick.Size = CType(resources.GetObject("WorkOrderDatePick.Size"), System.Drawing.Size)
		Me.WorkOrderDatePick.TabIndex = CType(resources.GetObject("WorkOrderDatePick.TabIndex"), Integer)
		Me.ToolTip1.SetToolTip(Me.WorkOrderDatePick, resources.GetString("WorkOrderDatePick.ToolTip"))
		Me.WorkOrderDatePick.Visible = CType(resources.GetObject("WorkOrderDatePick.Visible"), Boolean)
		'
		'NewWorkOrderFrm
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
		Me.Controls.Add(Me.WorkOrderDatePick)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.AddNewAccountNumCmd)
		Me.Controls.Add(Me.AccountNumCmb)
		Me.Controls.Add(Me.AccountNumlBL)
		Me.Controls.Add(Me.CostCodeLbl)
		Me.Controls.Add(Me.AddNewCostCodeCmd)
		Me.Controls.Add(Me.CostCodeCmb)
		Me.Controls.Add(Me.WOComment)
		Me.Controls.Add(Me.WarehouseCmb)
		Me.Controls.Add(Me.CancelCmd)
		Me.Controls.Add(Me.CreateCmd)
		Me.Controls.Add(Me.WorkOrderNameTxt)
		Me.Controls.Add(Me.WorkOrderNumTxt)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.WarehouseLbl)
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
		Me.Name = "NewWorkOrderFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents CreateCmd As System.Windows.Forms.Button
    Public WithEvents WorkOrderNameTxt As System.Windows.Forms.TextBox
    Public WithEvents WorkOrderNumTxt As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WOComment As System.Windows.Forms.RichTextBox
    Public WithEvents CostCodeCmb As System.Windows.Forms.ComboBox
    Public WithEvents AddNewCostCodeCmd As System.Windows.Forms.Button
    Public WithEvents CostCodeLbl As System.Windows.Forms.Label
    Public WithEvents AccountNumlBL As System.Windows.Forms.Label
    Public WithEvents AccountNumCmb As System.Windows.Forms.ComboBox
    Public WithEvents AddNewAccountNumCmd As System.Windows.Forms.Button
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WorkOrderDatePick As System.Windows.Forms.DateTimePicker
#End Region 
End Class
