<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewBuildOrderFrm
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewBuildOrderFrm))
		Me.BOComment = New System.Windows.Forms.RichTextBox
		Me.WarehouseCmb = New System.Windows.Forms.ComboBox
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.CreateCmd = New System.Windows.Forms.Button
		Me.BuildOrderNameTxt = New System.Windows.Forms.TextBox
		Me.BuildOrderNumTxt = New System.Windows.Forms.TextBox
		Me.WarehouseLbl = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.IncludeSubAssembliesChk = New System.Windows.Forms.CheckBox
		Me.SubtractQtyInStockChk = New System.Windows.Forms.CheckBox
		Me.UseLeadTimeOpt = New System.Windows.Forms.RadioButton
		Me.UseOffsetDaysOpt = New System.Windows.Forms.RadioButton
		Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
		Me.DateLbl = New System.Windows.Forms.Label
		Me.DropShipAddressTxt = New System.Windows.Forms.RichTextBox
		Me.DropShipAddressLbl = New System.Windows.Forms.Label
		Me.NoteLbl = New System.Windows.Forms.Label
		Me.DropShipInfoLbl = New System.Windows.Forms.Label
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'BOComment
		'
		Me.BOComment.AccessibleDescription = resources.GetString("BOComment.AccessibleDescription")
		Me.BOComment.AccessibleName = resources.GetString("BOComment.AccessibleName")
		Me.BOComment.Anchor = CType(resources.GetObject("BOComment.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.BOComment.AutoSize = CType(resources.GetObject("BOComment.AutoSize"), Boolean)
		Me.BOComment.BackColor = System.Drawing.Color.LightYellow
		Me.BOComment.BackgroundImage = CType(resources.GetObject("BOComment.BackgroundImage"), System.Drawing.Image)
		Me.BOComment.BulletIndent = CType(resources.GetObject("BOComment.BulletIndent"), Integer)
		Me.BOComment.Dock = CType(resources.GetObject("BOComment.Dock"), System.Windows.Forms.DockStyle)
		Me.BOComment.Enabled = CType(resources.GetObject("BOComment.Enabled"), Boolean)
		Me.BOComment.Font = CType(resources.GetObject("BOComment.Font"), System.Drawing.Font)
		Me.BOComment.ImeMode = CType(resources.GetObject("BOComment.ImeMode"), System.Windows.Forms.ImeMode)
		Me.BOComment.Location = CType(resources.GetObject("BOComment.Location"), System.Drawing.Point)
		Me.BOComment.MaxLength = CType(resources.GetObject("BOComment.MaxLength"), Integer)
		Me.BOComment.Multiline = CType(resources.GetObject("BOComment.Multiline"), Boolean)
		Me.BOComment.Name = "BOComment"
		Me.BOComment.RightMargin = CType(resources.GetObject("BOComment.RightMargin"), Integer)
		Me.BOComment.RightToLeft = CType(resources.GetObject("BOComment.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.BOComment.ScrollBars = CType(resources.GetObject("BOComment.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		Me.BOComment.Size = CType(resources.GetObject("BOComment.Size"), System.Drawing.Size)
		Me.BOComment.TabIndex = CType(resources.GetObject("BOComment.TabIndex"), Integer)
		Me.BOComment.Text = resources.GetString("BOComment.Text")
		Me.BOComment.Visible = CType(resources.GetObject("BOComment.Visible"), Boolean)
		Me.BOComment.WordWrap = CType(resources.GetObject("BOComment.WordWrap"), Boolean)
		Me.BOComment.ZoomFactor = CType(resources.GetObject("BOComment.ZoomFactor"), Single)
		'
		'WarehouseCmb
		'
		Me.WarehouseCmb.AccessibleDescription = resources.GetString("WarehouseCmb.AccessibleDescription")
		Me.WarehouseCmb.AccessibleName = resources.GetString("WarehouseCmb.AccessibleName")
		Me.WarehouseCmb.Anchor = CType(resources.GetObject("WarehouseCmb.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(224, Byte), CType(192, Byte))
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
		Me.CreateCmd.Visible = CType(resources.GetObject("CreateCmd.Visible"), Boolean)
		'
		'BuildOrderNameTxt
		'
		Me.BuildOrderNameTxt.AcceptsReturn = True
		Me.BuildOrderNameTxt.AccessibleDescription = resources.GetString("BuildOrderNameTxt.AccessibleDescription")
		Me.BuildOrderNameTxt.AccessibleName = resources.GetString("BuildOrderNameTxt.AccessibleName")
		Me.BuildOrderNameTxt.Anchor = CType(resources.GetObject("BuildOrderNameTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.BuildOrderNameTxt.AutoSize = CType(resources.GetObject("BuildOrderNameTxt.AutoSize"), Boolean)
		Me.BuildOrderNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.BuildOrderNameTxt.BackgroundImage = CType(resources.GetObject("BuildOrderNameTxt.BackgroundImage"), System.Drawing.Image)
		Me.BuildOrderNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BuildOrderNameTxt.Dock = CType(resources.GetObject("BuildOrderNameTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.BuildOrderNameTxt.Enabled = CType(resources.GetObject("BuildOrderNameTxt.Enabled"), Boolean)
		Me.BuildOrderNameTxt.Font = CType(resources.GetObject("BuildOrderNameTxt.Font"), System.Drawing.Font)
		Me.BuildOrderNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BuildOrderNameTxt.ImeMode = CType(resources.GetObject("BuildOrderNameTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.BuildOrderNameTxt.Location = CType(resources.GetObject("BuildOrderNameTxt.Location"), System.Drawing.Point)
		Me.BuildOrderNameTxt.MaxLength = CType(resources.GetObject("BuildOrderNameTxt.MaxLength"), Integer)
		Me.BuildOrderNameTxt.Multiline = CType(resources.GetObject("BuildOrderNameTxt.Multiline"), Boolean)
		Me.BuildOrderNameTxt.Name = "BuildOrderNameTxt"
		Me.BuildOrderNameTxt.PasswordChar = CType(resources.GetObject("BuildOrderNameTxt.PasswordChar"), Char)
		Me.BuildOrderNameTxt.RightToLeft = CType(resources.GetObject("BuildOrderNameTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.BuildOrderNameTxt.ScrollBars = CType(resources.GetObject("BuildOrderNameTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.BuildOrderNameTxt.Size = CType(resources.GetObject("BuildOrderNameTxt.Size"), System.Drawing.Size)
		Me.BuildOrderNameTxt.TabIndex = CType(resources.GetObject("BuildOrderNameTxt.TabIndex"), Integer)
		Me.BuildOrderNameTxt.Text = resources.GetString("BuildOrderNameTxt.Text")
		Me.BuildOrderNameTxt.TextAlign = CType(resources.GetObject("BuildOrderNameTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.BuildOrderNameTxt.Visible = CType(resources.GetObject("BuildOrderNameTxt.Visible"), Boolean)
		Me.BuildOrderNameTxt.WordWrap = CType(resources.GetObject("BuildOrderNameTxt.WordWrap"), Boolean)
		'
		'BuildOrderNumTxt
		'
		Me.BuildOrderNumTxt.AcceptsReturn = True
		Me.BuildOrderNumTxt.AccessibleDescription = resources.GetString("BuildOrderNumTxt.AccessibleDescription")
		Me.BuildOrderNumTxt.AccessibleName = resources.GetString("BuildOrderNumTxt.AccessibleName")
		Me.BuildOrderNumTxt.Anchor = CType(resources.GetObject("BuildOrderNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.BuildOrderNumTxt.AutoSize = CType(resources.GetObject("BuildOrderNumTxt.AutoSize"), Boolean)
		Me.BuildOrderNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.BuildOrderNumTxt.BackgroundImage = CType(resources.GetObject("BuildOrderNumTxt.BackgroundImage"), System.Drawing.Image)
		Me.BuildOrderNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.BuildOrderNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BuildOrderNumTxt.Dock = CType(resources.GetObject("BuildOrderNumTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.BuildOrderNumTxt.Enabled = CType(resources.GetObject("BuildOrderNumTxt.Enabled"), Boolean)
		Me.BuildOrderNumTxt.Font = CType(resources.GetObject("BuildOrderNumTxt.Font"), System.Drawing.Font)
		Me.BuildOrderNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BuildOrderNumTxt.ImeMode = CType(resources.GetObject("BuildOrderNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.BuildOrderNumTxt.Location = CType(resources.GetObject("BuildOrderNumTxt.Location"), System.Drawing.Point)
		Me.BuildOrderNumTxt.MaxLength = CType(resources.GetObject("BuildOrderNumTxt.MaxLength"), Integer)
		Me.BuildOrderNumTxt.Multiline = CType(resources.GetObject("BuildOrderNumTxt.Multiline"), Boolean)
		Me.BuildOrderNumTxt.Name = "BuildOrderNumTxt"
		Me.BuildOrderNumTxt.PasswordChar = CType(resources.GetObject("BuildOrderNumTxt.PasswordChar"), Char)
		Me.BuildOrderNumTxt.RightToLeft = CType(resources.GetObject("BuildOrderNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.BuildOrderNumTxt.ScrollBars = CType(resources.GetObject("BuildOrderNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.BuildOrderNumTxt.Size = CType(resources.GetObject("BuildOrderNumTxt.Size"), System.Drawing.Size)
		Me.BuildOrderNumTxt.TabIndex = CType(resources.GetObject("BuildOrderNumTxt.TabIndex"), Integer)
		Me.BuildOrderNumTxt.Text = resources.GetString("BuildOrderNumTxt.Text")
		Me.BuildOrderNumTxt.TextAlign = CType(resources.GetObject("BuildOrderNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.BuildOrderNumTxt.Visible = CType(resources.GetObject("BuildOrderNumTxt.Visible"), Boolean)
		Me.BuildOrderNumTxt.WordWrap = CType(resources.GetObject("BuildOrderNumTxt.WordWrap"), Boolean)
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
		Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
		'
		'GroupBox1
		'
		Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
		Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
		Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
		Me.GroupBox1.Controls.Add(Me.IncludeSubAssembliesChk)
		Me.GroupBox1.Controls.Add(Me.SubtractQtyInStockChk)
		Me.GroupBox1.Controls.Add(Me.UseLeadTimeOpt)
		Me.GroupBox1.Controls.Add(Me.UseOffsetDaysOpt)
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
		'IncludeSubAssembliesChk
		'
		Me.IncludeSubAssembliesChk.AccessibleDescription = resources.GetString("IncludeSubAssembliesChk.AccessibleDescription")
		Me.IncludeSubAssembliesChk.AccessibleName = resources.GetString("IncludeSubAssembliesChk.AccessibleName")
		Me.IncludeSubAssembliesChk.Anchor = CType(resources.GetObject("IncludeSubAssembliesChk.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.IncludeSubAssembliesChk.Appearance = CType(resources.GetObject("IncludeSubAssembliesChk.Appearance"), System.Windows.Forms.Appearance)
		Me.IncludeSubAssembliesChk.BackgroundImage = CType(resources.GetObject("IncludeSubAssembliesChk.BackgroundImage"), System.Drawing.Image)
		Me.IncludeSubAssembliesChk.CheckAlign = CType(resources.GetObject("IncludeSubAssembliesChk.CheckAlign"), System.Drawing.ContentAlignment)
		Me.IncludeSubAssembliesChk.Checked = True
		Me.IncludeSubAssembliesChk.CheckState = System.Windows.Forms.CheckState.Checked
		Me.IncludeSubAssembliesChk.Dock = CType(resources.GetObject("IncludeSubAssembliesChk.Dock"), System.Windows.Forms.DockStyle)
		Me.IncludeSubAssembliesChk.Enabled = CType(resources.GetObject("IncludeSubAssembliesChk.Enabled"), Boolean)
		Me.IncludeSubAssembliesChk.FlatStyle = CType(resources.GetObject("IncludeSubAssembliesChk.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.IncludeSubAssembliesChk.Font = CType(resources.GetObject("IncludeSubAssembliesChk.Font"), System.Drawing.Font)
		Me.IncludeSubAssembliesChk.Image = CType(resources.GetObject("IncludeSubAssembliesChk.Image"), System.Drawing.Image)
		Me.IncludeSubAssembliesChk.ImageAlign = CType(resources.GetObject("IncludeSubAssembliesChk.ImageAlign"), System.Drawing.ContentAlignment)
		Me.IncludeSubAssembliesChk.ImageIndex = CType(resources.GetObject("IncludeSubAssembliesChk.ImageIndex"), Integer)
		Me.IncludeSubAssembliesChk.ImeMode = CType(resources.GetObject("IncludeSubAssembliesChk.ImeMode"), System.Windows.Forms.ImeMode)
		Me.IncludeSubAssembliesChk.Location = CType(resources.GetObject("IncludeSubAssembliesChk.Location"), System.Drawing.Point)
		Me.IncludeSubAssembliesChk.Name = "IncludeSubAssembliesChk"
		Me.IncludeSubAssembliesChk.RightToLeft = CType(resources.GetObject("IncludeSubAssembliesChk.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.IncludeSubAssembliesChk.Size = CType(resources.GetObject("IncludeSubAssembliesChk.Size"), System.Drawing.Size)
		Me.IncludeSubAssembliesChk.TabIndex = CType(resources.GetObject("IncludeSubAssembliesChk.TabIndex"), Integer)
		Me.IncludeSubAssembliesChk.Text = resources.GetString("IncludeSubAssembliesChk.Text")
		Me.IncludeSubAssembliesChk.TextAlign = CType(resources.GetObject("IncludeSubAssembliesChk.TextAlign"), System.Drawing.ContentAlignment)
		Me.IncludeSubAssembliesChk.Visible = CType(resources.GetObject("IncludeSubAssembliesChk.Visible"), Boolean)
		'
		'SubtractQtyInStockChk
		'
		Me.SubtractQtyInStockChk.AccessibleDescription = resources.GetString("SubtractQtyInStockChk.AccessibleDescription")
		Me.SubtractQtyInStockChk.AccessibleName = resources.GetString("SubtractQtyInStockChk.AccessibleName")
		Me.SubtractQtyInStockChk.Anchor = CType(resources.GetObject("SubtractQtyInStockChk.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.SubtractQtyInStockChk.Appearance = CType(resources.GetObject("SubtractQtyInStockChk.Appearance"), System.Windows.Forms.Appearance)
		Me.SubtractQtyInStockChk.BackgroundImage = CType(resources.GetObject("SubtractQtyInStockChk.BackgroundImage"), System.Drawing.Image)
		Me.SubtractQtyInStockChk.CheckAlign = CType(resources.GetObject("SubtractQtyInStockChk.CheckAlign"), System.Drawing.ContentAlignment)
		Me.SubtractQtyInStockChk.Dock = CType(resources.GetObject("SubtractQtyInStockChk.Dock"), System.Windows.Forms.DockStyle)
		Me.SubtractQtyInStockChk.Enabled = CType(resources.GetObject("SubtractQtyInStockChk.Enabled"), Boolean)
		Me.SubtractQtyInStockChk.FlatStyle = CType(resources.GetObject("SubtractQtyInStockChk.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.SubtractQtyInStockChk.Font = CType(resources.GetObject("SubtractQtyInStockChk.Font"), System.Drawing.Font)
		Me.SubtractQtyInStockChk.Image = CType(resources.GetObject("SubtractQtyInStockChk.Image"), System.Drawing.Image)
		Me.SubtractQtyInStockChk.ImageAlign = CType(resources.GetObject("SubtractQtyInStockChk.ImageAlign"), System.Drawing.ContentAlignment)
		Me.SubtractQtyInStockChk.ImageIndex = CType(resources.GetObject("SubtractQtyInStockChk.ImageIndex"), Integer)
		Me.SubtractQtyInStockChk.ImeMode = CType(resources.GetObject("SubtractQtyInStockChk.ImeMode"), System.Windows.Forms.ImeMode)
		Me.SubtractQtyInStockChk.Location = CType(resources.GetObject("SubtractQtyInStockChk.Location"), System.Drawing.Point)
		Me.SubtractQtyInStockChk.Name = "SubtractQtyInStockChk"
		Me.SubtractQtyInStockChk.RightToLeft = CType(resources.GetObject("SubtractQtyInStockChk.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.SubtractQtyInStockChk.Size = CType(resources.GetObject("SubtractQtyInStockChk.Size"), System.Drawing.Size)
		Me.SubtractQtyInStockChk.TabIndex = CType(resources.GetObject("SubtractQtyInStockChk.TabIndex"), Integer)
		Me.SubtractQtyInStockChk.Text = resources.GetString("SubtractQtyInStockChk.Text")
		Me.SubtractQtyInStockChk.TextAlign = CType(resources.GetObject("SubtractQtyInStockChk.TextAlign"), System.Drawing.ContentAlignment)
		Me.SubtractQtyInStockChk.Visible = CType(resources.GetObject("SubtractQtyInStockChk.Visible"), Boolean)
		'
		'UseLeadTimeOpt
		'
		Me.UseLeadTimeOpt.AccessibleDescription = resources.GetString("UseLeadTimeOpt.AccessibleDescription")
		Me.UseLeadTimeOpt.AccessibleName = resources.GetString("UseLeadTimeOpt.AccessibleName")
		Me.UseLeadTimeOpt.Anchor = CType(resources.GetObject("UseLeadTimeOpt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.UseLeadTimeOpt.Appearance = CType(resources.GetObject("UseLeadTimeOpt.Appearance"), System.Windows.Forms.Appearance)
		Me.UseLeadTimeOpt.BackgroundImage = CType(resources.GetObject("UseLeadTimeOpt.BackgroundImage"), System.Drawing.Image)
		Me.UseLeadTimeOpt.CheckAlign = CType(resources.GetObject("UseLeadTimeOpt.CheckAlign"), System.Drawing.ContentAlignment)
		Me.UseLeadTimeOpt.Dock = CType(resources.GetObject("UseLeadTimeOpt.Dock"), System.Windows.Forms.DockStyle)
		Me.UseLeadTimeOpt.Enabled = CType(resources.GetObject("UseLeadTimeOpt.Enabled"), Boolean)
		Me.UseLeadTimeOpt.FlatStyle = CType(resources.GetObject("UseLeadTimeOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.UseLeadTimeOpt.Font = CType(resources.GetObject("UseLeadTimeOpt.Font"), System.Drawing.Font)
		Me.UseLeadTimeOpt.Image = CType(resources.GetObject("UseLeadTimeOpt.Image"), System.Drawing.Image)
		Me.UseLeadTimeOpt.ImageAlign = CType(resources.GetObject("UseLeadTimeOpt.ImageAlign"), System.Drawing.ContentAlignment)
		Me.UseLeadTimeOpt.ImageIndex = CType(resources.GetObject("UseLeadTimeOpt.ImageIndex"), Integer)
		Me.UseLeadTimeOpt.ImeMode = CType(resources.GetObject("UseLeadTimeOpt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.UseLeadTimeOpt.Location = CType(resources.GetObject("UseLeadTimeOpt.Location"), System.Drawing.Point)
		Me.UseLeadTimeOpt.Name = "UseLeadTimeOpt"
		Me.UseLeadTimeOpt.RightToLeft = CType(resources.GetObject("UseLeadTimeOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.UseLeadTimeOpt.Size = CType(resources.GetObject("UseLeadTimeOpt.Size"), System.Drawing.Size)
		Me.UseLeadTimeOpt.TabIndex = CType(resources.GetObject("UseLeadTimeOpt.TabIndex"), Integer)
		Me.UseLeadTimeOpt.Text = resources.GetString("UseLeadTimeOpt.Text")
		Me.UseLeadTimeOpt.TextAlign = CType(resources.GetObject("UseLeadTimeOpt.TextAlign"), System.Drawing.ContentAlignment)
		Me.UseLeadTimeOpt.Visible = CType(resources.GetObject("UseLeadTimeOpt.Visible"), Boolean)
		'
		'UseOffsetDaysOpt
		'
		Me.UseOffsetDaysOpt.AccessibleDescription = resources.GetString("UseOffsetDaysOpt.AccessibleDescription")
		Me.UseOffsetDaysOpt.AccessibleName = resources.GetString("UseOffsetDaysOpt.AccessibleName")
		Me.UseOffsetDaysOpt.Anchor = CType(resources.GetObject("UseOffsetDaysOpt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.UseOffsetDaysOpt.Appearance = CType(resources.GetObject("UseOffsetDaysOpt.Appearance"), System.Windows.Forms.Appearance)
		Me.UseOffsetDaysOpt.BackgroundImage = CType(resources.GetObject("UseOffsetDaysOpt.BackgroundImage"), System.Drawing.Image)
		Me.UseOffsetDaysOpt.CheckAlign = CType(resources.GetObject("UseOffsetDaysOpt.CheckAlign"), System.Drawing.ContentAlignment)
		Me.UseOffsetDaysOpt.Dock = CType(resources.GetObject("UseOffsetDaysOpt.Dock"), System.Windows.Forms.DockStyle)
		Me.UseOffsetDaysOpt.Enabled = CType(resources.GetObject("UseOffsetDaysOpt.Enabled"), Boolean)
		Me.UseOffsetDaysOpt.FlatStyle = CType(resources.GetObject("UseOffsetDaysOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.UseOffsetDaysOpt.Font = CType(resources.GetObject("UseOffsetDaysOpt.Font"), System.Drawing.Font)
		Me.UseOffsetDaysOpt.Image = CType(resources.GetObject("UseOffsetDaysOpt.Image"), System.Drawing.Image)
		Me.UseOffsetDaysOpt.ImageAlign = CType(resources.GetObject("UseOffsetDaysOpt.ImageAlign"), System.Drawing.ContentAlignment)
		Me.UseOffsetDaysOpt.ImageIndex = CType(resources.GetObject("UseOffsetDaysOpt.ImageIndex"), Integer)
		Me.UseOffsetDaysOpt.ImeMode = CType(resources.GetObject("UseOffsetDaysOpt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.UseOffsetDaysOpt.Location = CType(resources.GetObject("UseOffsetDaysOpt.Location"), System.Drawing.Point)
		Me.UseOffsetDaysOpt.Name = "UseOffsetDaysOpt"
		Me.UseOffsetDaysOpt.RightToLeft = CType(resources.GetObject("UseOffsetDaysOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.UseOffsetDaysOpt.Size = CType(resources.GetObject("UseOffsetDaysOpt.Size"), System.Drawing.Size)
		Me.UseOffsetDaysOpt.TabIndex = CType(resources.GetObject("UseOffsetDaysOpt.TabIndex"), Integer)
		Me.UseOffsetDaysOpt.Text = resources.GetString("UseOffsetDaysOpt.Text")
		Me.UseOffsetDaysOpt.TextAlign = CType(resources.GetObject("UseOffsetDaysOpt.TextAlign"), System.Drawing.ContentAlignment)
		Me.UseOffsetDaysOpt.Visible = CType(resources.GetObject("UseOffsetDaysOpt.Visible"), Boolean)
		'
		'StartDateTxt
		'
		Me.StartDateTxt.AccessibleDescription = resources.GetString("StartDateTxt.AccessibleDescription")
		Me.StartDateTxt.AccessibleName = resources.GetString("StartDateTxt.AccessibleName")
		Me.StartDateTxt.Anchor = CType(resources.GetObject("StartDateTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.StartDateTxt.BackgroundImage = CType(resources.GetObject("StartDateTxt.BackgroundImage"), System.Drawing.Image)
		Me.StartDateTxt.CalendarFont = CType(resources.GetObject("StartDateTxt.CalendarFont"), System.Drawing.Font)
		Me.StartDateTxt.Dock = CType(resources.GetObject("StartDateTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.StartDateTxt.DropDownAlign = CType(resources.GetObject("StartDateTxt.DropDownAlign"), System.Windows.Forms.LeftRightAlignment)
		Me.StartDateTxt.Enabled = CType(resources.GetObject("StartDateTxt.Enabled"), Boolean)
		Me.StartDateTxt.Font = CType(resources.GetObject("StartDateTxt.Font"), System.Drawing.Font)
		Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.StartDateTxt.ImeMode = CType(resources.GetObject("StartDateTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.StartDateTxt.Location = CType(resources.GetObject("StartDateTxt.Location"), System.Drawing.Point)
		Me.StartDateTxt.Name = "StartDateTxt"
		Me.StartDateTxt.RightToLeft = CType(resources.GetObject("StartDateTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartDateTxt.Size = CType(resources.GetObject("StartDateTxt.Size"), System.Drawing.Size)
		Me.StartDateTxt.TabIndex = CType(resources.GetObject("StartDateTxt.TabIndex"), Integer)
		Me.StartDateTxt.Visible = CType(resources.GetObject("StartDateTxt.Visible"), Boolean)
		'
		'DateLbl
		'
		Me.DateLbl.AccessibleDescription = resources.GetString("DateLbl.AccessibleDescription")
		Me.DateLbl.AccessibleName = resources.GetString("DateLbl.AccessibleName")
		Me.DateLbl.Anchor = CType(resources.GetObject("DateLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DateLbl.AutoSize = CType(resources.GetObject("DateLbl.AutoSize"), Boolean)
		Me.DateLbl.BackColor = System.Drawing.SystemColors.Control
		Me.DateLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DateLbl.Dock = CType(resources.GetObject("DateLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.DateLbl.Enabled = CType(resources.GetObject("DateLbl.Enabled"), Boolean)
		Me.DateLbl.Font = CType(resources.GetObject("DateLbl.Font"), System.Drawing.Font)
		Me.DateLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DateLbl.Image = CType(resources.GetObject("DateLbl.Image"), System.Drawing.Image)
		Me.DateLbl.ImageAlign = CType(resources.GetObject("DateLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DateLbl.ImageIndex = CType(resources.GetObject("DateLbl.ImageIndex"), Integer)
		Me.DateLbl.ImeMode = CType(resources.GetObject("DateLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DateLbl.Location = CType(resources.GetObject("DateLbl.Location"), System.Drawing.Point)
		Me.DateLbl.Name = "DateLbl"
		Me.DateLbl.RightToLeft = CType(resources.GetObject("DateLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DateLbl.Size = CType(resources.GetObject("DateLbl.Size"), System.Drawing.Size)
		Me.DateLbl.TabIndex = CType(resources.GetObject("DateLbl.TabIndex"), Integer)
		Me.DateLbl.Text = resources.GetString("DateLbl.Text")
		Me.DateLbl.TextAlign = CType(resources.GetObject("DateLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.DateLbl.Visible = CType(resources.GetObject("DateLbl.Visible"), Boolean)
		'
		'DropShipAddressTxt
		'
		Me.DropShipAddressTxt.AccessibleDescription = resources.GetString("DropShipAddressTxt.AccessibleDescription")
		Me.DropShipAddressTxt.AccessibleName = resources.GetString("DropShipAddressTxt.AccessibleName")
		Me.DropShipAddressTxt.Anchor = CType(resources.GetObject("DropShipAddressTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DropShipAddressTxt.AutoSize = CType(resources.GetObject("DropShipAddressTxt.AutoSize"), Boolean)
		Me.DropShipAddressTxt.BackColor = System.Drawing.Color.LightYellow
		Me.DropShipAddressTxt.BackgroundImage = CType(resources.GetObject("DropShipAddressTxt.BackgroundImage"), System.Drawing.Image)
		Me.DropShipAddressTxt.BulletIndent = CType(resources.GetObject("DropShipAddressTxt.BulletIndent"), Integer)
		Me.DropShipAddressTxt.Dock = CType(resources.GetObject("DropShipAddressTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.DropShipAddressTxt.Enabled = CType(resources.GetObject("DropShipAddressTxt.Enabled"), Boolean)
		Me.DropShipAddressTxt.Font = CType(resources.GetObject("DropShipAddressTxt.Font"), System.Drawing.Font)
		Me.DropShipAddressTxt.ImeMode = CType(resources.GetObject("DropShipAddressTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DropShipAddressTxt.Location = CType(resources.GetObject("DropShipAddressTxt.Location"), System.Drawing.Point)
		Me.DropShipAddressTxt.MaxLength = CType(resources.GetObject("DropShipAddressTxt.MaxLength"), Integer)
		Me.DropShipAddressTxt.Multiline = CType(resources.GetObject("DropShipAddressTxt.Multiline"), Boolean)
		Me.DropShipAddressTxt.Name = "DropShipAddressTxt"
		Me.DropShipAddressTxt.RightMargin = CType(resources.GetObject("DropShipAddressTxt.RightMargin"), Integer)
		Me.DropShipAddressTxt.RightToLeft = CType(resources.GetObject("DropShipAddressTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DropShipAddressTxt.ScrollBars = CType(resources.GetObject("DropShipAddressTxt.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		Me.DropShipAddressTxt.Size = CType(resources.GetObject("DropShipAddressTxt.Size"), System.Drawing.Size)
		Me.DropShipAddressTxt.TabIndex = CType(resources.GetObject("DropShipAddressTxt.TabIndex"), Integer)
		Me.DropShipAddressTxt.Text = resources.GetString("DropShipAddressTxt.Text")
		Me.DropShipAddressTxt.Visible = CType(resources.GetObject("DropShipAddressTxt.Visible"), Boolean)
		Me.DropShipAddressTxt.WordWrap = CType(resources.GetObject("DropShipAddressTxt.WordWrap"), Boolean)
		Me.DropShipAddressTxt.ZoomFactor = CType(resources.GetObject("DropShipAddressTxt.ZoomFactor"), Single)
		'
		'DropShipAddressLbl
		'
		Me.DropShipAddressLbl.AccessibleDescription = resources.GetString("DropShipAddressLbl.AccessibleDescription")
		Me.DropShipAddressLbl.AccessibleName = resources.GetString("DropShipAddressLbl.AccessibleName")
		Me.DropShipAddressLbl.Anchor = CType(resources.GetObject("DropShipAddressLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DropShipAddressLbl.AutoSize = CType(resources.GetObject("DropShipAddressLbl.AutoSize"), Boolean)
		Me.DropShipAddressLbl.BackColor = System.Drawing.SystemColors.Control
		Me.DropShipAddressLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DropShipAddressLbl.Dock = CType(resources.GetObject("DropShipAddressLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.DropShipAddressLbl.Enabled = CType(resources.GetObject("DropShipAddressLbl.Enabled"), Boolean)
		Me.DropShipAddressLbl.Font = CType(resources.GetObject("DropShipAddressLbl.Font"), System.Drawing.Font)
		Me.DropShipAddressLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DropShipAddressLbl.Image = CType(resources.GetObject("DropShipAddressLbl.Image"), System.Drawing.Image)
		Me.DropShipAddressLbl.ImageAlign = CType(resources.GetObject("DropShipAddressLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DropShipAddressLbl.ImageIndex = CType(resources.GetObject("DropShipAddressLbl.ImageIndex"), Integer)
		Me.DropShipAddressLbl.ImeMode = CType(resources.GetObject("DropShipAddressLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DropShipAddressLbl.Location = CType(resources.GetObject("DropShipAddressLbl.Location"), System.Drawing.Point)
		Me.DropShipAddressLbl.Name = "DropShipAddressLbl"
		Me.DropShipAddressLbl.RightToLeft = CType(resources.GetObject("DropShipAddressLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DropShipAddressLbl.Size = CType(resources.GetObject("DropShipAddressLbl.Size"), System.Drawing.Size)
		Me.DropShipAddressLbl.TabIndex = CType(resources.GetObject("DropShipAddressLbl.TabIndex"), Integer)
		Me.DropShipAddressLbl.Text = resources.GetString("DropShipAddressLbl.Text")
		Me.DropShipAddressLbl.TextAlign = CType(resources.GetObject("DropShipAddressLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.DropShipAddressLbl.Visible = CType(resources.GetObject("DropShipAddressLbl.Visible"), Boolean)
		'
		'NoteLbl
		'
		Me.NoteLbl.AccessibleDescription = resources.GetString("NoteLbl.AccessibleDescription")
		Me.NoteLbl.AccessibleName = resources.GetString("NoteLbl.AccessibleName")
		Me.NoteLbl.Anchor = CType(resources.GetObject("NoteLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.NoteLbl.AutoSize = CType(resources.GetObject("NoteLbl.AutoSize"), Boolean)
		Me.NoteLbl.Dock = CType(resources.GetObject("NoteLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.NoteLbl.Enabled = CType(resources.GetObject("NoteLbl.Enabled"), Boolean)
		Me.NoteLbl.Font = CType(resources.GetObject("NoteLbl.Font"), System.Drawing.Font)
		Me.NoteLbl.ForeColor = System.Drawing.Color.Red
		Me.NoteLbl.Image = CType(resources.GetObject("NoteLbl.Image"), System.Drawing.Image)
		Me.NoteLbl.ImageAlign = CType(resources.GetObject("NoteLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.NoteLbl.ImageIndex = CType(resources.GetObject("NoteLbl.ImageIndex"), Integer)
		Me.NoteLbl.ImeMode = CType(resources.GetObject("NoteLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.NoteLbl.Location = CType(resources.GetObject("NoteLbl.Location"), System.Drawing.Point)
		Me.NoteLbl.Name = "NoteLbl"
		Me.NoteLbl.RightToLeft = CType(resources.GetObject("NoteLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.NoteLbl.Size = CType(resources.GetObject("NoteLbl.Size"), System.Drawing.Size)
		Me.NoteLbl.TabIndex = CType(resources.GetObject("NoteLbl.TabIndex"), Integer)
		Me.NoteLbl.Text = resources.GetString("NoteLbl.Text")
		Me.NoteLbl.TextAlign = CType(resources.GetObject("NoteLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.NoteLbl.Visible = CType(resources.GetObject("NoteLbl.Visible"), Boolean)
		'
		'DropShipInfoLbl
		'
		Me.DropShipInfoLbl.AccessibleDescription = resources.GetString("DropShipInfoLbl.AccessibleDescription")
		Me.DropShipInfoLbl.AccessibleName = resources.GetString("DropShipInfoLbl.AccessibleName")
		Me.DropShipInfoLbl.Anchor = CType(resources.GetObject("DropShipInfoLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DropShipInfoLbl.AutoSize = CType(resources.GetObject("DropShipInfoLbl.AutoSize"), Boolean)
		Me.DropShipInfoLbl.Dock = CType(resources.GetObject("DropShipInfoLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.DropShipInfoLbl.Enabled = CType(resources.GetObject("DropShipInfoLbl.Enabled"), Boolean)
		Me.DropShipInfoLbl.Font = CType(resources.GetObject("DropShipInfoLbl.Font"), System.Drawing.Font)
		Me.DropShipInfoLbl.ForeColor = System.Drawing.Color.RoyalBlue
		Me.DropShipInfoLbl.Image = CType(resources.GetObject("DropShipInfoLbl.Image"), System.Drawing.Image)
		Me.DropShipInfoLbl.ImageAlign = CType(resources.GetObject("DropShipInfoLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DropShipInfoLbl.ImageIndex = CType(resources.GetObject("DropShipInfoLbl.ImageIndex"), Integer)
		Me.DropShipInfoLbl.ImeMode = CType(resources.GetObject("DropShipInfoLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DropShipInfoLbl.Location = CType(resources.GetObject("DropShipInfoLbl.Location"), System.Drawing.Point)
		Me.DropShipInfoLbl.Name = "DropShipInfoLbl"
		Me.DropShipInfoLbl.RightToLeft = CType(resources.GetObject("DropShipInfoLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DropShipInfoLbl.Size = CType(resources.GetObject("DropShipInfoLbl.Size"), System.Drawing.Size)
		Me.DropShipInfoLbl.TabIndex = CType(resources.GetObject("DropShipInfoLbl.TabIndex"), Integer)
		Me.DropShipInfoLbl.Text = resources.GetString("DropShipInfoLbl.Text")
		Me.DropShipInfoLbl.TextAlign = CType(resources.GetObject("DropShipInfoLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.DropShipInfoLbl.Visible = CType(resources.GetObject("DropShipInfoLbl.Visible"), Boolean)
		'
		'NewBuildOrderFrm
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.ControlBox = False
		Me.Controls.Add(Me.DropShipInfoLbl)
		Me.Controls.Add(Me.NoteLbl)
		Me.Controls.Add(Me.DropShipAddressTxt)
		Me.Controls.Add(Me.DropShipAddressLbl)
		Me.Controls.Add(Me.DateLbl)
		Me.Controls.Add(Me.StartDateTxt)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.BOComment)
		Me.Controls.Add(Me.WarehouseCmb)
		Me.Controls.Add(Me.CancelCmd)
		Me.Controls.Add(Me.CreateCmd)
		Me.Controls.Add(Me.BuildOrderNameTxt)
		Me.Controls.Add(Me.BuildOrderNumTxt)
		Me.Controls.Add(Me.WarehouseLbl)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "NewBuildOrderFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
	Public WithEvents CancelCmd As System.Windows.Forms.Button
	Public WithEvents CreateCmd As System.Windows.Forms.Button
	Public WithEvents WarehouseLbl As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents BOComment As System.Windows.Forms.RichTextBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents IncludeSubAssembliesChk As System.Windows.Forms.CheckBox
	Friend WithEvents SubtractQtyInStockChk As System.Windows.Forms.CheckBox
	Friend WithEvents UseLeadTimeOpt As System.Windows.Forms.RadioButton
	Friend WithEvents UseOffsetDaysOpt As System.Windows.Forms.RadioButton
	Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
	Public WithEvents DateLbl As System.Windows.Forms.Label
	Public WithEvents BuildOrderNameTxt As System.Windows.Forms.TextBox
	Public WithEvents BuildOrderNumTxt As System.Windows.Forms.TextBox
	Friend WithEvents DropShipAddressTxt As System.Windows.Forms.RichTextBox
	Public WithEvents DropShipAddressLbl As System.Windows.Forms.Label
	Friend WithEvents NoteLbl As System.Windows.Forms.Label
	Friend WithEvents DropShipInfoLbl As System.Windows.Forms.Label
#End Region
End Class
