Partial Class GetNewStockNumFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GetNewStockNumFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SubmitAndCloseCmd = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SellPriceTxt = New System.Windows.Forms.TextBox
        Me.SellPriceLbl = New System.Windows.Forms.Label
        Me.PartDescriptionTxt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.QtyLbl = New System.Windows.Forms.Label
        Me.SerialNumTxt = New System.Windows.Forms.TextBox
        Me.SerialNumLbl = New System.Windows.Forms.Label
        Me.ItemTypeTxt = New System.Windows.Forms.TextBox
        Me.ItemTypeLbl = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.GetNewStockNumCmd = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.StockNumTxt = New System.Windows.Forms.TextBox
        Me.ManfPartNumTxt = New System.Windows.Forms.TextBox
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.RefineCmd = New System.Windows.Forms.Button
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.CustomSearch5Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch4Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch3Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch2Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch1Opt = New System.Windows.Forms.RadioButton
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.SearchLst1 = New System.Windows.Forms.ListBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SearchByFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'SubmitAndCloseCmd
        '
        Me.SubmitAndCloseCmd.AccessibleDescription = resources.GetString("SubmitAndCloseCmd.AccessibleDescription")
        Me.SubmitAndCloseCmd.AccessibleName = resources.GetString("SubmitAndCloseCmd.AccessibleName")
        Me.SubmitAndCloseCmd.Anchor = CType(resources.GetObject("SubmitAndCloseCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SubmitAndCloseCmd.BackColor = System.Drawing.Color.LimeGreen
        Me.SubmitAndCloseCmd.BackgroundImage = CType(resources.GetObject("SubmitAndCloseCmd.BackgroundImage"), System.Drawing.Image)
        Me.SubmitAndCloseCmd.Dock = CType(resources.GetObject("SubmitAndCloseCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.SubmitAndCloseCmd.Enabled = CType(resources.GetObject("SubmitAndCloseCmd.Enabled"), Boolean)
        Me.SubmitAndCloseCmd.FlatStyle = CType(resources.GetObject("SubmitAndCloseCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SubmitAndCloseCmd.Font = CType(resources.GetObject("SubmitAndCloseCmd.Font"), System.Drawing.Font)
        Me.SubmitAndCloseCmd.Image = CType(resources.GetObject("SubmitAndCloseCmd.Image"), System.Drawing.Image)
        Me.SubmitAndCloseCmd.ImageAlign = CType(resources.GetObject("SubmitAndCloseCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SubmitAndCloseCmd.ImageIndex = CType(resources.GetObject("SubmitAndCloseCmd.ImageIndex"), Integer)
        Me.SubmitAndCloseCmd.ImeMode = CType(resources.GetObject("SubmitAndCloseCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SubmitAndCloseCmd.Location = CType(resources.GetObject("SubmitAndCloseCmd.Location"), System.Drawing.Point)
        Me.SubmitAndCloseCmd.Name = "SubmitAndCloseCmd"
        Me.SubmitAndCloseCmd.RightToLeft = CType(resources.GetObject("SubmitAndCloseCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SubmitAndCloseCmd.Size = CType(resources.GetObject("SubmitAndCloseCmd.Size"), System.Drawing.Size)
        Me.SubmitAndCloseCmd.TabIndex = CType(resources.GetObject("SubmitAndCloseCmd.TabIndex"), Integer)
        Me.SubmitAndCloseCmd.Text = resources.GetString("SubmitAndCloseCmd.Text")
        Me.SubmitAndCloseCmd.TextAlign = CType(resources.GetObject("SubmitAndCloseCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SubmitAndCloseCmd, resources.GetString("SubmitAndCloseCmd.ToolTip"))
        Me.SubmitAndCloseCmd.Visible = CType(resources.GetObject("SubmitAndCloseCmd.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.SellPriceTxt)
        Me.GroupBox1.Controls.Add(Me.SellPriceLbl)
        Me.GroupBox1.Controls.Add(Me.PartDescriptionTxt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.QtyTxt)
        Me.GroupBox1.Controls.Add(Me.QtyLbl)
        Me.GroupBox1.Controls.Add(Me.SerialNumTxt)
        Me.GroupBox1.Controls.Add(Me.SerialNumLbl)
        Me.GroupBox1.Controls.Add(Me.ItemTypeTxt)
        Me.GroupBox1.Controls.Add(Me.ItemTypeLbl)
        Me.GroupBox1.Controls.Add(Me.PartDescriptionLbl)
        Me.GroupBox1.Controls.Add(Me.GetNewStockNumCmd)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.StockNumTxt)
        Me.GroupBox1.Controls.Add(Me.ManfPartNumTxt)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkViolet
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'SellPriceTxt
        '
        Me.SellPriceTxt.AccessibleDescription = resources.GetString("SellPriceTxt.AccessibleDescription")
        Me.SellPriceTxt.AccessibleName = resources.GetString("SellPriceTxt.AccessibleName")
        Me.SellPriceTxt.Anchor = CType(resources.GetObject("SellPriceTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SellPriceTxt.AutoSize = CType(resources.GetObject("SellPriceTxt.AutoSize"), Boolean)
        Me.SellPriceTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SellPriceTxt.BackgroundImage = CType(resources.GetObject("SellPriceTxt.BackgroundImage"), System.Drawing.Image)
        Me.SellPriceTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SellPriceTxt.Dock = CType(resources.GetObject("SellPriceTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.SellPriceTxt.Enabled = CType(resources.GetObject("SellPriceTxt.Enabled"), Boolean)
        Me.SellPriceTxt.Font = CType(resources.GetObject("SellPriceTxt.Font"), System.Drawing.Font)
        Me.SellPriceTxt.ForeColor = System.Drawing.SystemColors.MenuText
        Me.SellPriceTxt.ImeMode = CType(resources.GetObject("SellPriceTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SellPriceTxt.Location = CType(resources.GetObject("SellPriceTxt.Location"), System.Drawing.Point)
        Me.SellPriceTxt.MaxLength = CType(resources.GetObject("SellPriceTxt.MaxLength"), Integer)
        Me.SellPriceTxt.Multiline = CType(resources.GetObject("SellPriceTxt.Multiline"), Boolean)
        Me.SellPriceTxt.Name = "SellPriceTxt"
        Me.SellPriceTxt.PasswordChar = CType(resources.GetObject("SellPriceTxt.PasswordChar"), Char)
        Me.SellPriceTxt.RightToLeft = CType(resources.GetObject("SellPriceTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SellPriceTxt.ScrollBars = CType(resources.GetObject("SellPriceTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.SellPriceTxt.Size = CType(resources.GetObject("SellPriceTxt.Size"), System.Drawing.Size)
        Me.SellPriceTxt.TabIndex = CType(resources.GetObject("SellPriceTxt.TabIndex"), Integer)
        Me.SellPriceTxt.Text = resources.GetString("SellPriceTxt.Text")
        Me.SellPriceTxt.TextAlign = CType(resources.GetObject("SellPriceTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.SellPriceTxt, resources.GetString("SellPriceTxt.ToolTip"))
        Me.SellPriceTxt.Visible = CType(resources.GetObject("SellPriceTxt.Visible"), Boolean)
        Me.SellPriceTxt.WordWrap = CType(resources.GetObject("SellPriceTxt.WordWrap"), Boolean)
        '
        'SellPriceLbl
        '
        Me.SellPriceLbl.AccessibleDescription = resources.GetString("SellPriceLbl.AccessibleDescription")
        Me.SellPriceLbl.AccessibleName = resources.GetString("SellPriceLbl.AccessibleName")
        Me.SellPriceLbl.Anchor = CType(resources.GetObject("SellPriceLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SellPriceLbl.AutoSize = CType(resources.GetObject("SellPriceLbl.AutoSize"), Boolean)
        Me.SellPriceLbl.Dock = CType(resources.GetObject("SellPriceLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SellPriceLbl.Enabled = CType(resources.GetObject("SellPriceLbl.Enabled"), Boolean)
        Me.SellPriceLbl.Font = CType(resources.GetObject("SellPriceLbl.Font"), System.Drawing.Font)
        Me.SellPriceLbl.ForeColor = System.Drawing.Color.DarkMagenta
        Me.SellPriceLbl.Image = CType(resources.GetObject("SellPriceLbl.Image"), System.Drawing.Image)
        Me.SellPriceLbl.ImageAlign = CType(resources.GetObject("SellPriceLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SellPriceLbl.ImageIndex = CType(resources.GetObject("SellPriceLbl.ImageIndex"), Integer)
        Me.SellPriceLbl.ImeMode = CType(resources.GetObject("SellPriceLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SellPriceLbl.Location = CType(resources.GetObject("SellPriceLbl.Location"), System.Drawing.Point)
        Me.SellPriceLbl.Name = "SellPriceLbl"
        Me.SellPriceLbl.RightToLeft = CType(resources.GetObject("SellPriceLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SellPriceLbl.Size = CType(resources.GetObject("SellPriceLbl.Size"), System.Drawing.Size)
        Me.SellPriceLbl.TabIndex = CType(resources.GetObject("SellPriceLbl.TabIndex"), Integer)
        Me.SellPriceLbl.Text = resources.GetString("SellPriceLbl.Text")
        Me.SellPriceLbl.TextAlign = CType(resources.GetObject("SellPriceLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SellPriceLbl, resources.GetString("SellPriceLbl.ToolTip"))
        Me.SellPriceLbl.Visible = CType(resources.GetObject("SellPriceLbl.Visible"), Boolean)
        '
        'PartDescriptionTxt
        '
        Me.PartDescriptionTxt.AccessibleDescription = resources.GetString("PartDescriptionTxt.AccessibleDescription")
        Me.PartDescriptionTxt.AccessibleName = resources.GetString("PartDescriptionTxt.AccessibleName")
        Me.PartDescriptionTxt.Anchor = CType(resources.GetObject("PartDescriptionTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PartDescriptionTxt.AutoSize = CType(resources.GetObject("PartDescriptionTxt.AutoSize"), Boolean)
        Me.PartDescriptionTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PartDescriptionTxt.BackgroundImage = CType(resources.GetObject("PartDescriptionTxt.BackgroundImage"), System.Drawing.Image)
        Me.PartDescriptionTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PartDescriptionTxt.Dock = CType(resources.GetObject("PartDescriptionTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.PartDescriptionTxt.Enabled = CType(resources.GetObject("PartDescriptionTxt.Enabled"), Boolean)
        Me.PartDescriptionTxt.Font = CType(resources.GetObject("PartDescriptionTxt.Font"), System.Drawing.Font)
        Me.PartDescriptionTxt.ForeColor = System.Drawing.Color.Blue
        Me.PartDescriptionTxt.ImeMode = CType(resources.GetObject("PartDescriptionTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PartDescriptionTxt.Location = CType(resources.GetObject("PartDescriptionTxt.Location"), System.Drawing.Point)
        Me.PartDescriptionTxt.MaxLength = CType(resources.GetObject("PartDescriptionTxt.MaxLength"), Integer)
        Me.PartDescriptionTxt.Multiline = CType(resources.GetObject("PartDescriptionTxt.Multiline"), Boolean)
        Me.PartDescriptionTxt.Name = "PartDescriptionTxt"
        Me.PartDescriptionTxt.PasswordChar = CType(resources.GetObject("PartDescriptionTxt.PasswordChar"), Char)
        Me.PartDescriptionTxt.RightToLeft = CType(resources.GetObject("PartDescriptionTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PartDescriptionTxt.ScrollBars = CType(resources.GetObject("PartDescriptionTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.PartDescriptionTxt.Size = CType(resources.GetObject("PartDescriptionTxt.Size"), System.Drawing.Size)
        Me.PartDescriptionTxt.TabIndex = CType(resources.GetObject("PartDescriptionTxt.TabIndex"), Integer)
        Me.PartDescriptionTxt.Text = resources.GetString("PartDescriptionTxt.Text")
        Me.PartDescriptionTxt.TextAlign = CType(resources.GetObject("PartDescriptionTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.PartDescriptionTxt, resources.GetString("PartDescriptionTxt.ToolTip"))
        Me.PartDescriptionTxt.Visible = CType(resources.GetObject("PartDescriptionTxt.Visible"), Boolean)
        Me.PartDescriptionTxt.WordWrap = CType(resources.GetObject("PartDescriptionTxt.WordWrap"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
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
        'QtyTxt
        '
        Me.QtyTxt.AccessibleDescription = resources.GetString("QtyTxt.AccessibleDescription")
        Me.QtyTxt.AccessibleName = resources.GetString("QtyTxt.AccessibleName")
        Me.QtyTxt.Anchor = CType(resources.GetObject("QtyTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.QtyTxt.AutoSize = CType(resources.GetObject("QtyTxt.AutoSize"), Boolean)
        Me.QtyTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.QtyTxt.BackgroundImage = CType(resources.GetObject("QtyTxt.BackgroundImage"), System.Drawing.Image)
        Me.QtyTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.QtyTxt.Dock = CType(resources.GetObject("QtyTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.QtyTxt.Enabled = CType(resources.GetObject("QtyTxt.Enabled"), Boolean)
        Me.QtyTxt.Font = CType(resources.GetObject("QtyTxt.Font"), System.Drawing.Font)
        Me.QtyTxt.ForeColor = System.Drawing.SystemColors.MenuText
        Me.QtyTxt.ImeMode = CType(resources.GetObject("QtyTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.QtyTxt.Location = CType(resources.GetObject("QtyTxt.Location"), System.Drawing.Point)
        Me.QtyTxt.MaxLength = CType(resources.GetObject("QtyTxt.MaxLength"), Integer)
        Me.QtyTxt.Multiline = CType(resources.GetObject("QtyTxt.Multiline"), Boolean)
        Me.QtyTxt.Name = "QtyTxt"
        Me.QtyTxt.PasswordChar = CType(resources.GetObject("QtyTxt.PasswordChar"), Char)
        Me.QtyTxt.RightToLeft = CType(resources.GetObject("QtyTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.QtyTxt.ScrollBars = CType(resources.GetObject("QtyTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.QtyTxt.Size = CType(resources.GetObject("QtyTxt.Size"), System.Drawing.Size)
        Me.QtyTxt.TabIndex = CType(resources.GetObject("QtyTxt.TabIndex"), Integer)
        Me.QtyTxt.Text = resources.GetString("QtyTxt.Text")
        Me.QtyTxt.TextAlign = CType(resources.GetObject("QtyTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.QtyTxt, resources.GetString("QtyTxt.ToolTip"))
        Me.QtyTxt.Visible = CType(resources.GetObject("QtyTxt.Visible"), Boolean)
        Me.QtyTxt.WordWrap = CType(resources.GetObject("QtyTxt.WordWrap"), Boolean)
        '
        'QtyLbl
        '
        Me.QtyLbl.AccessibleDescription = resources.GetString("QtyLbl.AccessibleDescription")
        Me.QtyLbl.AccessibleName = resources.GetString("QtyLbl.AccessibleName")
        Me.QtyLbl.Anchor = CType(resources.GetObject("QtyLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.QtyLbl.AutoSize = CType(resources.GetObject("QtyLbl.AutoSize"), Boolean)
        Me.QtyLbl.Dock = CType(resources.GetObject("QtyLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.QtyLbl.Enabled = CType(resources.GetObject("QtyLbl.Enabled"), Boolean)
        Me.QtyLbl.Font = CType(resources.GetObject("QtyLbl.Font"), System.Drawing.Font)
        Me.QtyLbl.ForeColor = System.Drawing.Color.DarkMagenta
        Me.QtyLbl.Image = CType(resources.GetObject("QtyLbl.Image"), System.Drawing.Image)
        Me.QtyLbl.ImageAlign = CType(resources.GetObject("QtyLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.QtyLbl.ImageIndex = CType(resources.GetObject("QtyLbl.ImageIndex"), Integer)
        Me.QtyLbl.ImeMode = CType(resources.GetObject("QtyLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.QtyLbl.Location = CType(resources.GetObject("QtyLbl.Location"), System.Drawing.Point)
        Me.QtyLbl.Name = "QtyLbl"
        Me.QtyLbl.RightToLeft = CType(resources.GetObject("QtyLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.QtyLbl.Size = CType(resources.GetObject("QtyLbl.Size"), System.Drawing.Size)
        Me.QtyLbl.TabIndex = CType(resources.GetObject("QtyLbl.TabIndex"), Integer)
        Me.QtyLbl.Text = resources.GetString("QtyLbl.Text")
        Me.QtyLbl.TextAlign = CType(resources.GetObject("QtyLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.QtyLbl, resources.GetString("QtyLbl.ToolTip"))
        Me.QtyLbl.Visible = CType(resources.GetObject("QtyLbl.Visible"), Boolean)
        '
        'SerialNumTxt
        '
        Me.SerialNumTxt.AccessibleDescription = resources.GetString("SerialNumTxt.AccessibleDescription")
        Me.SerialNumTxt.AccessibleName = resources.GetString("SerialNumTxt.AccessibleName")
        Me.SerialNumTxt.Anchor = CType(resources.GetObject("SerialNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SerialNumTxt.AutoSize = CType(resources.GetObject("SerialNumTxt.AutoSize"), Boolean)
        Me.SerialNumTxt.BackColor = System.Drawing.Color.LightYellow
        Me.SerialNumTxt.BackgroundImage = CType(resources.GetObject("SerialNumTxt.BackgroundImage"), System.Drawing.Image)
        Me.SerialNumTxt.Dock = CType(resources.GetObject("SerialNumTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.SerialNumTxt.Enabled = CType(resources.GetObject("SerialNumTxt.Enabled"), Boolean)
        Me.SerialNumTxt.Font = CType(resources.GetObject("SerialNumTxt.Font"), System.Drawing.Font)
        Me.SerialNumTxt.ForeColor = System.Drawing.SystemColors.MenuText
        Me.SerialNumTxt.ImeMode = CType(resources.GetObject("SerialNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SerialNumTxt.Location = CType(resources.GetObject("SerialNumTxt.Location"), System.Drawing.Point)
        Me.SerialNumTxt.MaxLength = CType(resources.GetObject("SerialNumTxt.MaxLength"), Integer)
        Me.SerialNumTxt.Multiline = CType(resources.GetObject("SerialNumTxt.Multiline"), Boolean)
        Me.SerialNumTxt.Name = "SerialNumTxt"
        Me.SerialNumTxt.PasswordChar = CType(resources.GetObject("SerialNumTxt.PasswordChar"), Char)
        Me.SerialNumTxt.RightToLeft = CType(resources.GetObject("SerialNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SerialNumTxt.ScrollBars = CType(resources.GetObject("SerialNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.SerialNumTxt.Size = CType(resources.GetObject("SerialNumTxt.Size"), System.Drawing.Size)
        Me.SerialNumTxt.TabIndex = CType(resources.GetObject("SerialNumTxt.TabIndex"), Integer)
        Me.SerialNumTxt.Text = resources.GetString("SerialNumTxt.Text")
        Me.SerialNumTxt.TextAlign = CType(resources.GetObject("SerialNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.SerialNumTxt, resources.GetString("SerialNumTxt.ToolTip"))
        Me.SerialNumTxt.Visible = CType(resources.GetObject("SerialNumTxt.Visible"), Boolean)
        Me.SerialNumTxt.WordWrap = CType(resources.GetObject("SerialNumTxt.WordWrap"), Boolean)
        '
        'SerialNumLbl
        '
        Me.SerialNumLbl.AccessibleDescription = resources.GetString("SerialNumLbl.AccessibleDescription")
        Me.SerialNumLbl.AccessibleName = resources.GetString("SerialNumLbl.AccessibleName")
        Me.SerialNumLbl.Anchor = CType(resources.GetObject("SerialNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SerialNumLbl.AutoSize = CType(resources.GetObject("SerialNumLbl.AutoSize"), Boolean)
        Me.SerialNumLbl.Dock = CType(resources.GetObject("SerialNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SerialNumLbl.Enabled = CType(resources.GetObject("SerialNumLbl.Enabled"), Boolean)
        Me.SerialNumLbl.Font = CType(resources.GetObject("SerialNumLbl.Font"), System.Drawing.Font)
        Me.SerialNumLbl.ForeColor = System.Drawing.Color.DarkMagenta
        Me.SerialNumLbl.Image = CType(resources.GetObject("SerialNumLbl.Image"), System.Drawing.Image)
        Me.SerialNumLbl.ImageAlign = CType(resources.GetObject("SerialNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SerialNumLbl.ImageIndex = CType(resources.GetObject("SerialNumLbl.ImageIndex"), Integer)
        Me.SerialNumLbl.ImeMode = CType(resources.GetObject("SerialNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SerialNumLbl.Location = CType(resources.GetObject("SerialNumLbl.Location"), System.Drawing.Point)
        Me.SerialNumLbl.Name = "SerialNumLbl"
        Me.SerialNumLbl.RightToLeft = CType(resources.GetObject("SerialNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SerialNumLbl.Size = CType(resources.GetObject("SerialNumLbl.Size"), System.Drawing.Size)
        Me.SerialNumLbl.TabIndex = CType(resources.GetObject("SerialNumLbl.TabIndex"), Integer)
        Me.SerialNumLbl.Text = resources.GetString("SerialNumLbl.Text")
        Me.SerialNumLbl.TextAlign = CType(resources.GetObject("SerialNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SerialNumLbl, resources.GetString("SerialNumLbl.ToolTip"))
        Me.SerialNumLbl.Visible = CType(resources.GetObject("SerialNumLbl.Visible"), Boolean)
        '
        'ItemTypeTxt
        '
        Me.ItemTypeTxt.AccessibleDescription = resources.GetString("ItemTypeTxt.AccessibleDescription")
        Me.ItemTypeTxt.AccessibleName = resources.GetString("ItemTypeTxt.AccessibleName")
        Me.ItemTypeTxt.Anchor = CType(resources.GetObject("ItemTypeTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ItemTypeTxt.AutoSize = CType(resources.GetObject("ItemTypeTxt.AutoSize"), Boolean)
        Me.ItemTypeTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ItemTypeTxt.BackgroundImage = CType(resources.GetObject("ItemTypeTxt.BackgroundImage"), System.Drawing.Image)
        Me.ItemTypeTxt.Dock = CType(resources.GetObject("ItemTypeTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.ItemTypeTxt.Enabled = CType(resources.GetObject("ItemTypeTxt.Enabled"), Boolean)
        Me.ItemTypeTxt.Font = CType(resources.GetObject("ItemTypeTxt.Font"), System.Drawing.Font)
        Me.ItemTypeTxt.ForeColor = System.Drawing.SystemColors.MenuText
        Me.ItemTypeTxt.ImeMode = CType(resources.GetObject("ItemTypeTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ItemTypeTxt.Location = CType(resources.GetObject("ItemTypeTxt.Location"), System.Drawing.Point)
        Me.ItemTypeTxt.MaxLength = CType(resources.GetObject("ItemTypeTxt.MaxLength"), Integer)
        Me.ItemTypeTxt.Multiline = CType(resources.GetObject("ItemTypeTxt.Multiline"), Boolean)
        Me.ItemTypeTxt.Name = "ItemTypeTxt"
        Me.ItemTypeTxt.PasswordChar = CType(resources.GetObject("ItemTypeTxt.PasswordChar"), Char)
        Me.ItemTypeTxt.RightToLeft = CType(resources.GetObject("ItemTypeTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ItemTypeTxt.ScrollBars = CType(resources.GetObject("ItemTypeTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ItemTypeTxt.Size = CType(resources.GetObject("ItemTypeTxt.Size"), System.Drawing.Size)
        Me.ItemTypeTxt.TabIndex = CType(resources.GetObject("ItemTypeTxt.TabIndex"), Integer)
        Me.ItemTypeTxt.Text = resources.GetString("ItemTypeTxt.Text")
        Me.ItemTypeTxt.TextAlign = CType(resources.GetObject("ItemTypeTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.ItemTypeTxt, resources.GetString("ItemTypeTxt.ToolTip"))
        Me.ItemTypeTxt.Visible = CType(resources.GetObject("ItemTypeTxt.Visible"), Boolean)
        Me.ItemTypeTxt.WordWrap = CType(resources.GetObject("ItemTypeTxt.WordWrap"), Boolean)
        '
        'ItemTypeLbl
        '
        Me.ItemTypeLbl.AccessibleDescription = resources.GetString("ItemTypeLbl.AccessibleDescription")
        Me.ItemTypeLbl.AccessibleName = resources.GetString("ItemTypeLbl.AccessibleName")
        Me.ItemTypeLbl.Anchor = CType(resources.GetObject("ItemTypeLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ItemTypeLbl.AutoSize = CType(resources.GetObject("ItemTypeLbl.AutoSize"), Boolean)
        Me.ItemTypeLbl.Dock = CType(resources.GetObject("ItemTypeLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.ItemTypeLbl.Enabled = CType(resources.GetObject("ItemTypeLbl.Enabled"), Boolean)
        Me.ItemTypeLbl.Font = CType(resources.GetObject("ItemTypeLbl.Font"), System.Drawing.Font)
        Me.ItemTypeLbl.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ItemTypeLbl.Image = CType(resources.GetObject("ItemTypeLbl.Image"), System.Drawing.Image)
        Me.ItemTypeLbl.ImageAlign = CType(resources.GetObject("ItemTypeLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ItemTypeLbl.ImageIndex = CType(resources.GetObject("ItemTypeLbl.ImageIndex"), Integer)
        Me.ItemTypeLbl.ImeMode = CType(resources.GetObject("ItemTypeLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ItemTypeLbl.Location = CType(resources.GetObject("ItemTypeLbl.Location"), System.Drawing.Point)
        Me.ItemTypeLbl.Name = "ItemTypeLbl"
        Me.ItemTypeLbl.RightToLeft = CType(resources.GetObject("ItemTypeLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ItemTypeLbl.Size = CType(resources.GetObject("ItemTypeLbl.Size"), System.Drawing.Size)
        Me.ItemTypeLbl.TabIndex = CType(resources.GetObject("ItemTypeLbl.TabIndex"), Integer)
        Me.ItemTypeLbl.Text = resources.GetString("ItemTypeLbl.Text")
        Me.ItemTypeLbl.TextAlign = CType(resources.GetObject("ItemTypeLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ItemTypeLbl, resources.GetString("ItemTypeLbl.ToolTip"))
        Me.ItemTypeLbl.Visible = CType(resources.GetObject("ItemTypeLbl.Visible"), Boolean)
        '
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.AccessibleDescription = resources.GetString("PartDescriptionLbl.AccessibleDescription")
        Me.PartDescriptionLbl.AccessibleName = resources.GetString("PartDescriptionLbl.AccessibleName")
        Me.PartDescriptionLbl.Anchor = CType(resources.GetObject("PartDescriptionLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PartDescriptionLbl.AutoSize = CType(resources.GetObject("PartDescriptionLbl.AutoSize"), Boolean)
        Me.PartDescriptionLbl.Dock = CType(resources.GetObject("PartDescriptionLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.PartDescriptionLbl.Enabled = CType(resources.GetObject("PartDescriptionLbl.Enabled"), Boolean)
        Me.PartDescriptionLbl.Font = CType(resources.GetObject("PartDescriptionLbl.Font"), System.Drawing.Font)
        Me.PartDescriptionLbl.Image = CType(resources.GetObject("PartDescriptionLbl.Image"), System.Drawing.Image)
        Me.PartDescriptionLbl.ImageAlign = CType(resources.GetObject("PartDescriptionLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.PartDescriptionLbl.ImageIndex = CType(resources.GetObject("PartDescriptionLbl.ImageIndex"), Integer)
        Me.PartDescriptionLbl.ImeMode = CType(resources.GetObject("PartDescriptionLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PartDescriptionLbl.Location = CType(resources.GetObject("PartDescriptionLbl.Location"), System.Drawing.Point)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.PartDescriptionLbl.RightToLeft = CType(resources.GetObject("PartDescriptionLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PartDescriptionLbl.Size = CType(resources.GetObject("PartDescriptionLbl.Size"), System.Drawing.Size)
        Me.PartDescriptionLbl.TabIndex = CType(resources.GetObject("PartDescriptionLbl.TabIndex"), Integer)
        Me.PartDescriptionLbl.Text = resources.GetString("PartDescriptionLbl.Text")
        Me.PartDescriptionLbl.TextAlign = CType(resources.GetObject("PartDescriptionLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.PartDescriptionLbl, resources.GetString("PartDescriptionLbl.ToolTip"))
        Me.PartDescriptionLbl.Visible = CType(resources.GetObject("PartDescriptionLbl.Visible"), Boolean)
        '
        'GetNewStockNumCmd
        '
        Me.GetNewStockNumCmd.AccessibleDescription = resources.GetString("GetNewStockNumCmd.AccessibleDescription")
        Me.GetNewStockNumCmd.AccessibleName = resources.GetString("GetNewStockNumCmd.AccessibleName")
        Me.GetNewStockNumCmd.Anchor = CType(resources.GetObject("GetNewStockNumCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GetNewStockNumCmd.BackgroundImage = CType(resources.GetObject("GetNewStockNumCmd.BackgroundImage"), System.Drawing.Image)
        Me.GetNewStockNumCmd.Dock = CType(resources.GetObject("GetNewStockNumCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.GetNewStockNumCmd.Enabled = CType(resources.GetObject("GetNewStockNumCmd.Enabled"), Boolean)
        Me.GetNewStockNumCmd.FlatStyle = CType(resources.GetObject("GetNewStockNumCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.GetNewStockNumCmd.Font = CType(resources.GetObject("GetNewStockNumCmd.Font"), System.Drawing.Font)
        Me.GetNewStockNumCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetNewStockNumCmd.Image = CType(resources.GetObject("GetNewStockNumCmd.Image"), System.Drawing.Image)
        Me.GetNewStockNumCmd.ImageAlign = CType(resources.GetObject("GetNewStockNumCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.GetNewStockNumCmd.ImageIndex = CType(resources.GetObject("GetNewStockNumCmd.ImageIndex"), Integer)
        Me.GetNewStockNumCmd.ImeMode = CType(resources.GetObject("GetNewStockNumCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GetNewStockNumCmd.Location = CType(resources.GetObject("GetNewStockNumCmd.Location"), System.Drawing.Point)
        Me.GetNewStockNumCmd.Name = "GetNewStockNumCmd"
        Me.GetNewStockNumCmd.RightToLeft = CType(resources.GetObject("GetNewStockNumCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GetNewStockNumCmd.Size = CType(resources.GetObject("GetNewStockNumCmd.Size"), System.Drawing.Size)
        Me.GetNewStockNumCmd.TabIndex = CType(resources.GetObject("GetNewStockNumCmd.TabIndex"), Integer)
        Me.GetNewStockNumCmd.Text = resources.GetString("GetNewStockNumCmd.Text")
        Me.GetNewStockNumCmd.TextAlign = CType(resources.GetObject("GetNewStockNumCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.GetNewStockNumCmd, resources.GetString("GetNewStockNumCmd.ToolTip"))
        Me.GetNewStockNumCmd.Visible = CType(resources.GetObject("GetNewStockNumCmd.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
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
        'StockNumTxt
        '
        Me.StockNumTxt.AccessibleDescription = resources.GetString("StockNumTxt.AccessibleDescription")
        Me.StockNumTxt.AccessibleName = resources.GetString("StockNumTxt.AccessibleName")
        Me.StockNumTxt.Anchor = CType(resources.GetObject("StockNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StockNumTxt.AutoSize = CType(resources.GetObject("StockNumTxt.AutoSize"), Boolean)
        Me.StockNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.StockNumTxt.BackgroundImage = CType(resources.GetObject("StockNumTxt.BackgroundImage"), System.Drawing.Image)
        Me.StockNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.StockNumTxt.Dock = CType(resources.GetObject("StockNumTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.StockNumTxt.Enabled = CType(resources.GetObject("StockNumTxt.Enabled"), Boolean)
        Me.StockNumTxt.Font = CType(resources.GetObject("StockNumTxt.Font"), System.Drawing.Font)
        Me.StockNumTxt.ForeColor = System.Drawing.Color.Blue
        Me.StockNumTxt.ImeMode = CType(resources.GetObject("StockNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StockNumTxt.Location = CType(resources.GetObject("StockNumTxt.Location"), System.Drawing.Point)
        Me.StockNumTxt.MaxLength = CType(resources.GetObject("StockNumTxt.MaxLength"), Integer)
        Me.StockNumTxt.Multiline = CType(resources.GetObject("StockNumTxt.Multiline"), Boolean)
        Me.StockNumTxt.Name = "StockNumTxt"
        Me.StockNumTxt.PasswordChar = CType(resources.GetObject("StockNumTxt.PasswordChar"), Char)
        Me.StockNumTxt.RightToLeft = CType(resources.GetObject("StockNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StockNumTxt.ScrollBars = CType(resources.GetObject("StockNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.StockNumTxt.Size = CType(resources.GetObject("StockNumTxt.Size"), System.Drawing.Size)
        Me.StockNumTxt.TabIndex = CType(resources.GetObject("StockNumTxt.TabIndex"), Integer)
        Me.StockNumTxt.Text = resources.GetString("StockNumTxt.Text")
        Me.StockNumTxt.TextAlign = CType(resources.GetObject("StockNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.StockNumTxt, resources.GetString("StockNumTxt.ToolTip"))
        Me.StockNumTxt.Visible = CType(resources.GetObject("StockNumTxt.Visible"), Boolean)
        Me.StockNumTxt.WordWrap = CType(resources.GetObject("StockNumTxt.WordWrap"), Boolean)
        '
        'ManfPartNumTxt
        '
        Me.ManfPartNumTxt.AccessibleDescription = resources.GetString("ManfPartNumTxt.AccessibleDescription")
        Me.ManfPartNumTxt.AccessibleName = resources.GetString("ManfPartNumTxt.AccessibleName")
        Me.ManfPartNumTxt.Anchor = CType(resources.GetObject("ManfPartNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ManfPartNumTxt.AutoSize = CType(resources.GetObject("ManfPartNumTxt.AutoSize"), Boolean)
        Me.ManfPartNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ManfPartNumTxt.BackgroundImage = CType(resources.GetObject("ManfPartNumTxt.BackgroundImage"), System.Drawing.Image)
        Me.ManfPartNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ManfPartNumTxt.Dock = CType(resources.GetObject("ManfPartNumTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.ManfPartNumTxt.Enabled = CType(resources.GetObject("ManfPartNumTxt.Enabled"), Boolean)
        Me.ManfPartNumTxt.Font = CType(resources.GetObject("ManfPartNumTxt.Font"), System.Drawing.Font)
        Me.ManfPartNumTxt.ForeColor = System.Drawing.Color.Blue
        Me.ManfPartNumTxt.ImeMode = CType(resources.GetObject("ManfPartNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ManfPartNumTxt.Location = CType(resources.GetObject("ManfPartNumTxt.Location"), System.Drawing.Point)
        Me.ManfPartNumTxt.MaxLength = CType(resources.GetObject("ManfPartNumTxt.MaxLength"), Integer)
        Me.ManfPartNumTxt.Multiline = CType(resources.GetObject("ManfPartNumTxt.Multiline"), Boolean)
        Me.ManfPartNumTxt.Name = "ManfPartNumTxt"
        Me.ManfPartNumTxt.PasswordChar = CType(resources.GetObject("ManfPartNumTxt.PasswordChar"), Char)
        Me.ManfPartNumTxt.RightToLeft = CType(resources.GetObject("ManfPartNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ManfPartNumTxt.ScrollBars = CType(resources.GetObject("ManfPartNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ManfPartNumTxt.Size = CType(resources.GetObject("ManfPartNumTxt.Size"), System.Drawing.Size)
        Me.ManfPartNumTxt.TabIndex = CType(resources.GetObject("ManfPartNumTxt.TabIndex"), Integer)
        Me.ManfPartNumTxt.Text = resources.GetString("ManfPartNumTxt.Text")
        Me.ManfPartNumTxt.TextAlign = CType(resources.GetObject("ManfPartNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.ManfPartNumTxt, resources.GetString("ManfPartNumTxt.ToolTip"))
        Me.ManfPartNumTxt.Visible = CType(resources.GetObject("ManfPartNumTxt.Visible"), Boolean)
        Me.ManfPartNumTxt.WordWrap = CType(resources.GetObject("ManfPartNumTxt.WordWrap"), Boolean)
        '
        'CancelCmd
        '
        Me.CancelCmd.AccessibleDescription = resources.GetString("CancelCmd.AccessibleDescription")
        Me.CancelCmd.AccessibleName = resources.GetString("CancelCmd.AccessibleName")
        Me.CancelCmd.Anchor = CType(resources.GetObject("CancelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CancelCmd.BackColor = System.Drawing.Color.LightCoral
        Me.CancelCmd.BackgroundImage = CType(resources.GetObject("CancelCmd.BackgroundImage"), System.Drawing.Image)
        Me.CancelCmd.Dock = CType(resources.GetObject("CancelCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.CancelCmd.Enabled = CType(resources.GetObject("CancelCmd.Enabled"), Boolean)
        Me.CancelCmd.FlatStyle = CType(resources.GetObject("CancelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CancelCmd.Font = CType(resources.GetObject("CancelCmd.Font"), System.Drawing.Font)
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
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.PoNumLst)
        Me.GroupBox2.Controls.Add(Me.SearchLst)
        Me.GroupBox2.Controls.Add(Me.EnterTxt)
        Me.GroupBox2.Controls.Add(Me.RefineCmd)
        Me.GroupBox2.Controls.Add(Me.SearchByFrame)
        Me.GroupBox2.Controls.Add(Me.SearchLst1)
        Me.GroupBox2.Controls.Add(Me.Picture1)
        Me.GroupBox2.Controls.Add(Me.NameLbl)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkViolet
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.Color.Red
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
        'PoNumLst
        '
        Me.PoNumLst.AccessibleDescription = resources.GetString("PoNumLst.AccessibleDescription")
        Me.PoNumLst.AccessibleName = resources.GetString("PoNumLst.AccessibleName")
        Me.PoNumLst.Anchor = CType(resources.GetObject("PoNumLst.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PoNumLst.BackColor = System.Drawing.SystemColors.Window
        Me.PoNumLst.BackgroundImage = CType(resources.GetObject("PoNumLst.BackgroundImage"), System.Drawing.Image)
        Me.PoNumLst.ColumnWidth = CType(resources.GetObject("PoNumLst.ColumnWidth"), Integer)
        Me.PoNumLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoNumLst.Dock = CType(resources.GetObject("PoNumLst.Dock"), System.Windows.Forms.DockStyle)
        Me.PoNumLst.Enabled = CType(resources.GetObject("PoNumLst.Enabled"), Boolean)
        Me.PoNumLst.Font = CType(resources.GetObject("PoNumLst.Font"), System.Drawing.Font)
        Me.PoNumLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoNumLst.HorizontalExtent = CType(resources.GetObject("PoNumLst.HorizontalExtent"), Integer)
        Me.PoNumLst.HorizontalScrollbar = CType(resources.GetObject("PoNumLst.HorizontalScrollbar"), Boolean)
        Me.PoNumLst.ImeMode = CType(resources.GetObject("PoNumLst.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PoNumLst.IntegralHeight = CType(resources.GetObject("PoNumLst.IntegralHeight"), Boolean)
        Me.PoNumLst.ItemHeight = CType(resources.GetObject("PoNumLst.ItemHeight"), Integer)
        Me.PoNumLst.Location = CType(resources.GetObject("PoNumLst.Location"), System.Drawing.Point)
        Me.PoNumLst.Name = "PoNumLst"
        Me.PoNumLst.RightToLeft = CType(resources.GetObject("PoNumLst.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PoNumLst.ScrollAlwaysVisible = CType(resources.GetObject("PoNumLst.ScrollAlwaysVisible"), Boolean)
        Me.PoNumLst.Size = CType(resources.GetObject("PoNumLst.Size"), System.Drawing.Size)
        Me.PoNumLst.TabIndex = CType(resources.GetObject("PoNumLst.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.PoNumLst, resources.GetString("PoNumLst.ToolTip"))
        Me.PoNumLst.Visible = CType(resources.GetObject("PoNumLst.Visible"), Boolean)
        '
        'SearchLst
        '
        Me.SearchLst.AccessibleDescription = resources.GetString("SearchLst.AccessibleDescription")
        Me.SearchLst.AccessibleName = resources.GetString("SearchLst.AccessibleName")
        Me.SearchLst.Anchor = CType(resources.GetObject("SearchLst.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst.BackgroundImage = CType(resources.GetObject("SearchLst.BackgroundImage"), System.Drawing.Image)
        Me.SearchLst.ColumnWidth = CType(resources.GetObject("SearchLst.ColumnWidth"), Integer)
        Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst.Dock = CType(resources.GetObject("SearchLst.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchLst.Enabled = CType(resources.GetObject("SearchLst.Enabled"), Boolean)
        Me.SearchLst.Font = CType(resources.GetObject("SearchLst.Font"), System.Drawing.Font)
        Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst.HorizontalExtent = CType(resources.GetObject("SearchLst.HorizontalExtent"), Integer)
        Me.SearchLst.HorizontalScrollbar = CType(resources.GetObject("SearchLst.HorizontalScrollbar"), Boolean)
        Me.SearchLst.ImeMode = CType(resources.GetObject("SearchLst.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchLst.IntegralHeight = CType(resources.GetObject("SearchLst.IntegralHeight"), Boolean)
        Me.SearchLst.ItemHeight = CType(resources.GetObject("SearchLst.ItemHeight"), Integer)
        Me.SearchLst.Location = CType(resources.GetObject("SearchLst.Location"), System.Drawing.Point)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.RightToLeft = CType(resources.GetObject("SearchLst.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchLst.ScrollAlwaysVisible = CType(resources.GetObject("SearchLst.ScrollAlwaysVisible"), Boolean)
        Me.SearchLst.Size = CType(resources.GetObject("SearchLst.Size"), System.Drawing.Size)
        Me.SearchLst.TabIndex = CType(resources.GetObject("SearchLst.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.SearchLst, resources.GetString("SearchLst.ToolTip"))
        Me.SearchLst.Visible = CType(resources.GetObject("SearchLst.Visible"), Boolean)
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.AccessibleDescription = resources.GetString("EnterTxt.AccessibleDescription")
        Me.EnterTxt.AccessibleName = resources.GetString("EnterTxt.AccessibleName")
        Me.EnterTxt.Anchor = CType(resources.GetObject("EnterTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EnterTxt.AutoSize = CType(resources.GetObject("EnterTxt.AutoSize"), Boolean)
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.BackgroundImage = CType(resources.GetObject("EnterTxt.BackgroundImage"), System.Drawing.Image)
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterTxt.Dock = CType(resources.GetObject("EnterTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.EnterTxt.Enabled = CType(resources.GetObject("EnterTxt.Enabled"), Boolean)
        Me.EnterTxt.Font = CType(resources.GetObject("EnterTxt.Font"), System.Drawing.Font)
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.ImeMode = CType(resources.GetObject("EnterTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EnterTxt.Location = CType(resources.GetObject("EnterTxt.Location"), System.Drawing.Point)
        Me.EnterTxt.MaxLength = CType(resources.GetObject("EnterTxt.MaxLength"), Integer)
        Me.EnterTxt.Multiline = CType(resources.GetObject("EnterTxt.Multiline"), Boolean)
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.PasswordChar = CType(resources.GetObject("EnterTxt.PasswordChar"), Char)
        Me.EnterTxt.RightToLeft = CType(resources.GetObject("EnterTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EnterTxt.ScrollBars = CType(resources.GetObject("EnterTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.EnterTxt.Size = CType(resources.GetObject("EnterTxt.Size"), System.Drawing.Size)
        Me.EnterTxt.TabIndex = CType(resources.GetObject("EnterTxt.TabIndex"), Integer)
        Me.EnterTxt.Text = resources.GetString("EnterTxt.Text")
        Me.EnterTxt.TextAlign = CType(resources.GetObject("EnterTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.EnterTxt, resources.GetString("EnterTxt.ToolTip"))
        Me.EnterTxt.Visible = CType(resources.GetObject("EnterTxt.Visible"), Boolean)
        Me.EnterTxt.WordWrap = CType(resources.GetObject("EnterTxt.WordWrap"), Boolean)
        '
        'RefineCmd
        '
        Me.RefineCmd.AccessibleDescription = resources.GetString("RefineCmd.AccessibleDescription")
        Me.RefineCmd.AccessibleName = resources.GetString("RefineCmd.AccessibleName")
        Me.RefineCmd.Anchor = CType(resources.GetObject("RefineCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RefineCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RefineCmd.BackgroundImage = CType(resources.GetObject("RefineCmd.BackgroundImage"), System.Drawing.Image)
        Me.RefineCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RefineCmd.Dock = CType(resources.GetObject("RefineCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.RefineCmd.Enabled = CType(resources.GetObject("RefineCmd.Enabled"), Boolean)
        Me.RefineCmd.FlatStyle = CType(resources.GetObject("RefineCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RefineCmd.Font = CType(resources.GetObject("RefineCmd.Font"), System.Drawing.Font)
        Me.RefineCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefineCmd.Image = CType(resources.GetObject("RefineCmd.Image"), System.Drawing.Image)
        Me.RefineCmd.ImageAlign = CType(resources.GetObject("RefineCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RefineCmd.ImageIndex = CType(resources.GetObject("RefineCmd.ImageIndex"), Integer)
        Me.RefineCmd.ImeMode = CType(resources.GetObject("RefineCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RefineCmd.Location = CType(resources.GetObject("RefineCmd.Location"), System.Drawing.Point)
        Me.RefineCmd.Name = "RefineCmd"
        Me.RefineCmd.RightToLeft = CType(resources.GetObject("RefineCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RefineCmd.Size = CType(resources.GetObject("RefineCmd.Size"), System.Drawing.Size)
        Me.RefineCmd.TabIndex = CType(resources.GetObject("RefineCmd.TabIndex"), Integer)
        Me.RefineCmd.Text = resources.GetString("RefineCmd.Text")
        Me.RefineCmd.TextAlign = CType(resources.GetObject("RefineCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.RefineCmd, resources.GetString("RefineCmd.ToolTip"))
        Me.RefineCmd.Visible = CType(resources.GetObject("RefineCmd.Visible"), Boolean)
        '
        'SearchByFrame
        '
        Me.SearchByFrame.AccessibleDescription = resources.GetString("SearchByFrame.AccessibleDescription")
        Me.SearchByFrame.AccessibleName = resources.GetString("SearchByFrame.AccessibleName")
        Me.SearchByFrame.Anchor = CType(resources.GetObject("SearchByFrame.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.BackgroundImage = CType(resources.GetObject("SearchByFrame.BackgroundImage"), System.Drawing.Image)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch5Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch4Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch3Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch2Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch1Opt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNumOpt)
        Me.SearchByFrame.Controls.Add(Me.UsageLocationOpt)
        Me.SearchByFrame.Controls.Add(Me.CategoryOpt)
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.SearchByFrame.Dock = CType(resources.GetObject("SearchByFrame.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchByFrame.Enabled = CType(resources.GetObject("SearchByFrame.Enabled"), Boolean)
        Me.SearchByFrame.Font = CType(resources.GetObject("SearchByFrame.Font"), System.Drawing.Font)
        Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchByFrame.ImeMode = CType(resources.GetObject("SearchByFrame.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchByFrame.Location = CType(resources.GetObject("SearchByFrame.Location"), System.Drawing.Point)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.RightToLeft = CType(resources.GetObject("SearchByFrame.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchByFrame.Size = CType(resources.GetObject("SearchByFrame.Size"), System.Drawing.Size)
        Me.SearchByFrame.TabIndex = CType(resources.GetObject("SearchByFrame.TabIndex"), Integer)
        Me.SearchByFrame.TabStop = False
        Me.SearchByFrame.Text = resources.GetString("SearchByFrame.Text")
        Me.ToolTip1.SetToolTip(Me.SearchByFrame, resources.GetString("SearchByFrame.ToolTip"))
        Me.SearchByFrame.Visible = CType(resources.GetObject("SearchByFrame.Visible"), Boolean)
        '
        'CustomSearch5Opt
        '
        Me.CustomSearch5Opt.AccessibleDescription = resources.GetString("CustomSearch5Opt.AccessibleDescription")
        Me.CustomSearch5Opt.AccessibleName = resources.GetString("CustomSearch5Opt.AccessibleName")
        Me.CustomSearch5Opt.Anchor = CType(resources.GetObject("CustomSearch5Opt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomSearch5Opt.Appearance = CType(resources.GetObject("CustomSearch5Opt.Appearance"), System.Windows.Forms.Appearance)
        Me.CustomSearch5Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch5Opt.BackgroundImage = CType(resources.GetObject("CustomSearch5Opt.BackgroundImage"), System.Drawing.Image)
        Me.CustomSearch5Opt.CheckAlign = CType(resources.GetObject("CustomSearch5Opt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch5Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch5Opt.Dock = CType(resources.GetObject("CustomSearch5Opt.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomSearch5Opt.Enabled = CType(resources.GetObject("CustomSearch5Opt.Enabled"), Boolean)
        Me.CustomSearch5Opt.FlatStyle = CType(resources.GetObject("CustomSearch5Opt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CustomSearch5Opt.Font = CType(resources.GetObject("CustomSearch5Opt.Font"), System.Drawing.Font)
        Me.CustomSearch5Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch5Opt.Image = CType(resources.GetObject("CustomSearch5Opt.Image"), System.Drawing.Image)
        Me.CustomSearch5Opt.ImageAlign = CType(resources.GetObject("CustomSearch5Opt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch5Opt.ImageIndex = CType(resources.GetObject("CustomSearch5Opt.ImageIndex"), Integer)
        Me.CustomSearch5Opt.ImeMode = CType(resources.GetObject("CustomSearch5Opt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomSearch5Opt.Location = CType(resources.GetObject("CustomSearch5Opt.Location"), System.Drawing.Point)
        Me.CustomSearch5Opt.Name = "CustomSearch5Opt"
        Me.CustomSearch5Opt.RightToLeft = CType(resources.GetObject("CustomSearch5Opt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomSearch5Opt.Size = CType(resources.GetObject("CustomSearch5Opt.Size"), System.Drawing.Size)
        Me.CustomSearch5Opt.TabIndex = CType(resources.GetObject("CustomSearch5Opt.TabIndex"), Integer)
        Me.CustomSearch5Opt.TabStop = True
        Me.CustomSearch5Opt.Text = resources.GetString("CustomSearch5Opt.Text")
        Me.CustomSearch5Opt.TextAlign = CType(resources.GetObject("CustomSearch5Opt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CustomSearch5Opt, resources.GetString("CustomSearch5Opt.ToolTip"))
        Me.CustomSearch5Opt.Visible = CType(resources.GetObject("CustomSearch5Opt.Visible"), Boolean)
        '
        'CustomSearch4Opt
        '
        Me.CustomSearch4Opt.AccessibleDescription = resources.GetString("CustomSearch4Opt.AccessibleDescription")
        Me.CustomSearch4Opt.AccessibleName = resources.GetString("CustomSearch4Opt.AccessibleName")
        Me.CustomSearch4Opt.Anchor = CType(resources.GetObject("CustomSearch4Opt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomSearch4Opt.Appearance = CType(resources.GetObject("CustomSearch4Opt.Appearance"), System.Windows.Forms.Appearance)
        Me.CustomSearch4Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch4Opt.BackgroundImage = CType(resources.GetObject("CustomSearch4Opt.BackgroundImage"), System.Drawing.Image)
        Me.CustomSearch4Opt.CheckAlign = CType(resources.GetObject("CustomSearch4Opt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch4Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch4Opt.Dock = CType(resources.GetObject("CustomSearch4Opt.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomSearch4Opt.Enabled = CType(resources.GetObject("CustomSearch4Opt.Enabled"), Boolean)
        Me.CustomSearch4Opt.FlatStyle = CType(resources.GetObject("CustomSearch4Opt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CustomSearch4Opt.Font = CType(resources.GetObject("CustomSearch4Opt.Font"), System.Drawing.Font)
        Me.CustomSearch4Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch4Opt.Image = CType(resources.GetObject("CustomSearch4Opt.Image"), System.Drawing.Image)
        Me.CustomSearch4Opt.ImageAlign = CType(resources.GetObject("CustomSearch4Opt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch4Opt.ImageIndex = CType(resources.GetObject("CustomSearch4Opt.ImageIndex"), Integer)
        Me.CustomSearch4Opt.ImeMode = CType(resources.GetObject("CustomSearch4Opt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomSearch4Opt.Location = CType(resources.GetObject("CustomSearch4Opt.Location"), System.Drawing.Point)
        Me.CustomSearch4Opt.Name = "CustomSearch4Opt"
        Me.CustomSearch4Opt.RightToLeft = CType(resources.GetObject("CustomSearch4Opt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomSearch4Opt.Size = CType(resources.GetObject("CustomSearch4Opt.Size"), System.Drawing.Size)
        Me.CustomSearch4Opt.TabIndex = CType(resources.GetObject("CustomSearch4Opt.TabIndex"), Integer)
        Me.CustomSearch4Opt.TabStop = True
        Me.CustomSearch4Opt.Text = resources.GetString("CustomSearch4Opt.Text")
        Me.CustomSearch4Opt.TextAlign = CType(resources.GetObject("CustomSearch4Opt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CustomSearch4Opt, resources.GetString("CustomSearch4Opt.ToolTip"))
        Me.CustomSearch4Opt.Visible = CType(resources.GetObject("CustomSearch4Opt.Visible"), Boolean)
        '
        'CustomSearch3Opt
        '
        Me.CustomSearch3Opt.AccessibleDescription = resources.GetString("CustomSearch3Opt.AccessibleDescription")
        Me.CustomSearch3Opt.AccessibleName = resources.GetString("CustomSearch3Opt.AccessibleName")
        Me.CustomSearch3Opt.Anchor = CType(resources.GetObject("CustomSearch3Opt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomSearch3Opt.Appearance = CType(resources.GetObject("CustomSearch3Opt.Appearance"), System.Windows.Forms.Appearance)
        Me.CustomSearch3Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch3Opt.BackgroundImage = CType(resources.GetObject("CustomSearch3Opt.BackgroundImage"), System.Drawing.Image)
        Me.CustomSearch3Opt.CheckAlign = CType(resources.GetObject("CustomSearch3Opt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch3Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch3Opt.Dock = CType(resources.GetObject("CustomSearch3Opt.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomSearch3Opt.Enabled = CType(resources.GetObject("CustomSearch3Opt.Enabled"), Boolean)
        Me.CustomSearch3Opt.FlatStyle = CType(resources.GetObject("CustomSearch3Opt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CustomSearch3Opt.Font = CType(resources.GetObject("CustomSearch3Opt.Font"), System.Drawing.Font)
        Me.CustomSearch3Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch3Opt.Image = CType(resources.GetObject("CustomSearch3Opt.Image"), System.Drawing.Image)
        Me.CustomSearch3Opt.ImageAlign = CType(resources.GetObject("CustomSearch3Opt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch3Opt.ImageIndex = CType(resources.GetObject("CustomSearch3Opt.ImageIndex"), Integer)
        Me.CustomSearch3Opt.ImeMode = CType(resources.GetObject("CustomSearch3Opt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomSearch3Opt.Location = CType(resources.GetObject("CustomSearch3Opt.Location"), System.Drawing.Point)
        Me.CustomSearch3Opt.Name = "CustomSearch3Opt"
        Me.CustomSearch3Opt.RightToLeft = CType(resources.GetObject("CustomSearch3Opt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomSearch3Opt.Size = CType(resources.GetObject("CustomSearch3Opt.Size"), System.Drawing.Size)
        Me.CustomSearch3Opt.TabIndex = CType(resources.GetObject("CustomSearch3Opt.TabIndex"), Integer)
        Me.CustomSearch3Opt.TabStop = True
        Me.CustomSearch3Opt.Text = resources.GetString("CustomSearch3Opt.Text")
        Me.CustomSearch3Opt.TextAlign = CType(resources.GetObject("CustomSearch3Opt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CustomSearch3Opt, resources.GetString("CustomSearch3Opt.ToolTip"))
        Me.CustomSearch3Opt.Visible = CType(resources.GetObject("CustomSearch3Opt.Visible"), Boolean)
        '
        'CustomSearch2Opt
        '
        Me.CustomSearch2Opt.AccessibleDescription = resources.GetString("CustomSearch2Opt.AccessibleDescription")
        Me.CustomSearch2Opt.AccessibleName = resources.GetString("CustomSearch2Opt.AccessibleName")
        Me.CustomSearch2Opt.Anchor = CType(resources.GetObject("CustomSearch2Opt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomSearch2Opt.Appearance = CType(resources.GetObject("CustomSearch2Opt.Appearance"), System.Windows.Forms.Appearance)
        Me.CustomSearch2Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch2Opt.BackgroundImage = CType(resources.GetObject("CustomSearch2Opt.BackgroundImage"), System.Drawing.Image)
        Me.CustomSearch2Opt.CheckAlign = CType(resources.GetObject("CustomSearch2Opt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch2Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch2Opt.Dock = CType(resources.GetObject("CustomSearch2Opt.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomSearch2Opt.Enabled = CType(resources.GetObject("CustomSearch2Opt.Enabled"), Boolean)
        Me.CustomSearch2Opt.FlatStyle = CType(resources.GetObject("CustomSearch2Opt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CustomSearch2Opt.Font = CType(resources.GetObject("CustomSearch2Opt.Font"), System.Drawing.Font)
        Me.CustomSearch2Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch2Opt.Image = CType(resources.GetObject("CustomSearch2Opt.Image"), System.Drawing.Image)
        Me.CustomSearch2Opt.ImageAlign = CType(resources.GetObject("CustomSearch2Opt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch2Opt.ImageIndex = CType(resources.GetObject("CustomSearch2Opt.ImageIndex"), Integer)
        Me.CustomSearch2Opt.ImeMode = CType(resources.GetObject("CustomSearch2Opt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomSearch2Opt.Location = CType(resources.GetObject("CustomSearch2Opt.Location"), System.Drawing.Point)
        Me.CustomSearch2Opt.Name = "CustomSearch2Opt"
        Me.CustomSearch2Opt.RightToLeft = CType(resources.GetObject("CustomSearch2Opt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomSearch2Opt.Size = CType(resources.GetObject("CustomSearch2Opt.Size"), System.Drawing.Size)
        Me.CustomSearch2Opt.TabIndex = CType(resources.GetObject("CustomSearch2Opt.TabIndex"), Integer)
        Me.CustomSearch2Opt.TabStop = True
        Me.CustomSearch2Opt.Text = resources.GetString("CustomSearch2Opt.Text")
        Me.CustomSearch2Opt.TextAlign = CType(resources.GetObject("CustomSearch2Opt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CustomSearch2Opt, resources.GetString("CustomSearch2Opt.ToolTip"))
        Me.CustomSearch2Opt.Visible = CType(resources.GetObject("CustomSearch2Opt.Visible"), Boolean)
        '
        'CustomSearch1Opt
        '
        Me.CustomSearch1Opt.AccessibleDescription = resources.GetString("CustomSearch1Opt.AccessibleDescription")
        Me.CustomSearch1Opt.AccessibleName = resources.GetString("CustomSearch1Opt.AccessibleName")
        Me.CustomSearch1Opt.Anchor = CType(resources.GetObject("CustomSearch1Opt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomSearch1Opt.Appearance = CType(resources.GetObject("CustomSearch1Opt.Appearance"), System.Windows.Forms.Appearance)
        Me.CustomSearch1Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch1Opt.BackgroundImage = CType(resources.GetObject("CustomSearch1Opt.BackgroundImage"), System.Drawing.Image)
        Me.CustomSearch1Opt.CheckAlign = CType(resources.GetObject("CustomSearch1Opt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch1Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch1Opt.Dock = CType(resources.GetObject("CustomSearch1Opt.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomSearch1Opt.Enabled = CType(resources.GetObject("CustomSearch1Opt.Enabled"), Boolean)
        Me.CustomSearch1Opt.FlatStyle = CType(resources.GetObject("CustomSearch1Opt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CustomSearch1Opt.Font = CType(resources.GetObject("CustomSearch1Opt.Font"), System.Drawing.Font)
        Me.CustomSearch1Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch1Opt.Image = CType(resources.GetObject("CustomSearch1Opt.Image"), System.Drawing.Image)
        Me.CustomSearch1Opt.ImageAlign = CType(resources.GetObject("CustomSearch1Opt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomSearch1Opt.ImageIndex = CType(resources.GetObject("CustomSearch1Opt.ImageIndex"), Integer)
        Me.CustomSearch1Opt.ImeMode = CType(resources.GetObject("CustomSearch1Opt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomSearch1Opt.Location = CType(resources.GetObject("CustomSearch1Opt.Location"), System.Drawing.Point)
        Me.CustomSearch1Opt.Name = "CustomSearch1Opt"
        Me.CustomSearch1Opt.RightToLeft = CType(resources.GetObject("CustomSearch1Opt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomSearch1Opt.Size = CType(resources.GetObject("CustomSearch1Opt.Size"), System.Drawing.Size)
        Me.CustomSearch1Opt.TabIndex = CType(resources.GetObject("CustomSearch1Opt.TabIndex"), Integer)
        Me.CustomSearch1Opt.TabStop = True
        Me.CustomSearch1Opt.Text = resources.GetString("CustomSearch1Opt.Text")
        Me.CustomSearch1Opt.TextAlign = CType(resources.GetObject("CustomSearch1Opt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CustomSearch1Opt, resources.GetString("CustomSearch1Opt.ToolTip"))
        Me.CustomSearch1Opt.Visible = CType(resources.GetObject("CustomSearch1Opt.Visible"), Boolean)
        '
        'SupplierNameOpt
        '
        Me.SupplierNameOpt.AccessibleDescription = resources.GetString("SupplierNameOpt.AccessibleDescription")
        Me.SupplierNameOpt.AccessibleName = resources.GetString("SupplierNameOpt.AccessibleName")
        Me.SupplierNameOpt.Anchor = CType(resources.GetObject("SupplierNameOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SupplierNameOpt.Appearance = CType(resources.GetObject("SupplierNameOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.SupplierNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNameOpt.BackgroundImage = CType(resources.GetObject("SupplierNameOpt.BackgroundImage"), System.Drawing.Image)
        Me.SupplierNameOpt.CheckAlign = CType(resources.GetObject("SupplierNameOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameOpt.Dock = CType(resources.GetObject("SupplierNameOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.SupplierNameOpt.Enabled = CType(resources.GetObject("SupplierNameOpt.Enabled"), Boolean)
        Me.SupplierNameOpt.FlatStyle = CType(resources.GetObject("SupplierNameOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SupplierNameOpt.Font = CType(resources.GetObject("SupplierNameOpt.Font"), System.Drawing.Font)
        Me.SupplierNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNameOpt.Image = CType(resources.GetObject("SupplierNameOpt.Image"), System.Drawing.Image)
        Me.SupplierNameOpt.ImageAlign = CType(resources.GetObject("SupplierNameOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNameOpt.ImageIndex = CType(resources.GetObject("SupplierNameOpt.ImageIndex"), Integer)
        Me.SupplierNameOpt.ImeMode = CType(resources.GetObject("SupplierNameOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SupplierNameOpt.Location = CType(resources.GetObject("SupplierNameOpt.Location"), System.Drawing.Point)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.RightToLeft = CType(resources.GetObject("SupplierNameOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SupplierNameOpt.Size = CType(resources.GetObject("SupplierNameOpt.Size"), System.Drawing.Size)
        Me.SupplierNameOpt.TabIndex = CType(resources.GetObject("SupplierNameOpt.TabIndex"), Integer)
        Me.SupplierNameOpt.Text = resources.GetString("SupplierNameOpt.Text")
        Me.SupplierNameOpt.TextAlign = CType(resources.GetObject("SupplierNameOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SupplierNameOpt, resources.GetString("SupplierNameOpt.ToolTip"))
        Me.SupplierNameOpt.Visible = CType(resources.GetObject("SupplierNameOpt.Visible"), Boolean)
        '
        'SupplierNumOpt
        '
        Me.SupplierNumOpt.AccessibleDescription = resources.GetString("SupplierNumOpt.AccessibleDescription")
        Me.SupplierNumOpt.AccessibleName = resources.GetString("SupplierNumOpt.AccessibleName")
        Me.SupplierNumOpt.Anchor = CType(resources.GetObject("SupplierNumOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SupplierNumOpt.Appearance = CType(resources.GetObject("SupplierNumOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.SupplierNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNumOpt.BackgroundImage = CType(resources.GetObject("SupplierNumOpt.BackgroundImage"), System.Drawing.Image)
        Me.SupplierNumOpt.CheckAlign = CType(resources.GetObject("SupplierNumOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNumOpt.Dock = CType(resources.GetObject("SupplierNumOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.SupplierNumOpt.Enabled = CType(resources.GetObject("SupplierNumOpt.Enabled"), Boolean)
        Me.SupplierNumOpt.FlatStyle = CType(resources.GetObject("SupplierNumOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SupplierNumOpt.Font = CType(resources.GetObject("SupplierNumOpt.Font"), System.Drawing.Font)
        Me.SupplierNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNumOpt.Image = CType(resources.GetObject("SupplierNumOpt.Image"), System.Drawing.Image)
        Me.SupplierNumOpt.ImageAlign = CType(resources.GetObject("SupplierNumOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNumOpt.ImageIndex = CType(resources.GetObject("SupplierNumOpt.ImageIndex"), Integer)
        Me.SupplierNumOpt.ImeMode = CType(resources.GetObject("SupplierNumOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SupplierNumOpt.Location = CType(resources.GetObject("SupplierNumOpt.Location"), System.Drawing.Point)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.RightToLeft = CType(resources.GetObject("SupplierNumOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SupplierNumOpt.Size = CType(resources.GetObject("SupplierNumOpt.Size"), System.Drawing.Size)
        Me.SupplierNumOpt.TabIndex = CType(resources.GetObject("SupplierNumOpt.TabIndex"), Integer)
        Me.SupplierNumOpt.Text = resources.GetString("SupplierNumOpt.Text")
        Me.SupplierNumOpt.TextAlign = CType(resources.GetObject("SupplierNumOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SupplierNumOpt, resources.GetString("SupplierNumOpt.ToolTip"))
        Me.SupplierNumOpt.Visible = CType(resources.GetObject("SupplierNumOpt.Visible"), Boolean)
        '
        'UsageLocationOpt
        '
        Me.UsageLocationOpt.AccessibleDescription = resources.GetString("UsageLocationOpt.AccessibleDescription")
        Me.UsageLocationOpt.AccessibleName = resources.GetString("UsageLocationOpt.AccessibleName")
        Me.UsageLocationOpt.Anchor = CType(resources.GetObject("UsageLocationOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.UsageLocationOpt.Appearance = CType(resources.GetObject("UsageLocationOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.UsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UsageLocationOpt.BackgroundImage = CType(resources.GetObject("UsageLocationOpt.BackgroundImage"), System.Drawing.Image)
        Me.UsageLocationOpt.CheckAlign = CType(resources.GetObject("UsageLocationOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.UsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocationOpt.Dock = CType(resources.GetObject("UsageLocationOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.UsageLocationOpt.Enabled = CType(resources.GetObject("UsageLocationOpt.Enabled"), Boolean)
        Me.UsageLocationOpt.FlatStyle = CType(resources.GetObject("UsageLocationOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.UsageLocationOpt.Font = CType(resources.GetObject("UsageLocationOpt.Font"), System.Drawing.Font)
        Me.UsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageLocationOpt.Image = CType(resources.GetObject("UsageLocationOpt.Image"), System.Drawing.Image)
        Me.UsageLocationOpt.ImageAlign = CType(resources.GetObject("UsageLocationOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.UsageLocationOpt.ImageIndex = CType(resources.GetObject("UsageLocationOpt.ImageIndex"), Integer)
        Me.UsageLocationOpt.ImeMode = CType(resources.GetObject("UsageLocationOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.UsageLocationOpt.Location = CType(resources.GetObject("UsageLocationOpt.Location"), System.Drawing.Point)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.RightToLeft = CType(resources.GetObject("UsageLocationOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.UsageLocationOpt.Size = CType(resources.GetObject("UsageLocationOpt.Size"), System.Drawing.Size)
        Me.UsageLocationOpt.TabIndex = CType(resources.GetObject("UsageLocationOpt.TabIndex"), Integer)
        Me.UsageLocationOpt.Text = resources.GetString("UsageLocationOpt.Text")
        Me.UsageLocationOpt.TextAlign = CType(resources.GetObject("UsageLocationOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.UsageLocationOpt, resources.GetString("UsageLocationOpt.ToolTip"))
        Me.UsageLocationOpt.Visible = CType(resources.GetObject("UsageLocationOpt.Visible"), Boolean)
        '
        'CategoryOpt
        '
        Me.CategoryOpt.AccessibleDescription = resources.GetString("CategoryOpt.AccessibleDescription")
        Me.CategoryOpt.AccessibleName = resources.GetString("CategoryOpt.AccessibleName")
        Me.CategoryOpt.Anchor = CType(resources.GetObject("CategoryOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CategoryOpt.Appearance = CType(resources.GetObject("CategoryOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.CategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CategoryOpt.BackgroundImage = CType(resources.GetObject("CategoryOpt.BackgroundImage"), System.Drawing.Image)
        Me.CategoryOpt.CheckAlign = CType(resources.GetObject("CategoryOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryOpt.Dock = CType(resources.GetObject("CategoryOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.CategoryOpt.Enabled = CType(resources.GetObject("CategoryOpt.Enabled"), Boolean)
        Me.CategoryOpt.FlatStyle = CType(resources.GetObject("CategoryOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CategoryOpt.Font = CType(resources.GetObject("CategoryOpt.Font"), System.Drawing.Font)
        Me.CategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoryOpt.Image = CType(resources.GetObject("CategoryOpt.Image"), System.Drawing.Image)
        Me.CategoryOpt.ImageAlign = CType(resources.GetObject("CategoryOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CategoryOpt.ImageIndex = CType(resources.GetObject("CategoryOpt.ImageIndex"), Integer)
        Me.CategoryOpt.ImeMode = CType(resources.GetObject("CategoryOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CategoryOpt.Location = CType(resources.GetObject("CategoryOpt.Location"), System.Drawing.Point)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.RightToLeft = CType(resources.GetObject("CategoryOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CategoryOpt.Size = CType(resources.GetObject("CategoryOpt.Size"), System.Drawing.Size)
        Me.CategoryOpt.TabIndex = CType(resources.GetObject("CategoryOpt.TabIndex"), Integer)
        Me.CategoryOpt.Text = resources.GetString("CategoryOpt.Text")
        Me.CategoryOpt.TextAlign = CType(resources.GetObject("CategoryOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CategoryOpt, resources.GetString("CategoryOpt.ToolTip"))
        Me.CategoryOpt.Visible = CType(resources.GetObject("CategoryOpt.Visible"), Boolean)
        '
        'StockNumOpt
        '
        Me.StockNumOpt.AccessibleDescription = resources.GetString("StockNumOpt.AccessibleDescription")
        Me.StockNumOpt.AccessibleName = resources.GetString("StockNumOpt.AccessibleName")
        Me.StockNumOpt.Anchor = CType(resources.GetObject("StockNumOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StockNumOpt.Appearance = CType(resources.GetObject("StockNumOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumOpt.BackgroundImage = CType(resources.GetObject("StockNumOpt.BackgroundImage"), System.Drawing.Image)
        Me.StockNumOpt.CheckAlign = CType(resources.GetObject("StockNumOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.Dock = CType(resources.GetObject("StockNumOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.StockNumOpt.Enabled = CType(resources.GetObject("StockNumOpt.Enabled"), Boolean)
        Me.StockNumOpt.FlatStyle = CType(resources.GetObject("StockNumOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.StockNumOpt.Font = CType(resources.GetObject("StockNumOpt.Font"), System.Drawing.Font)
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Image = CType(resources.GetObject("StockNumOpt.Image"), System.Drawing.Image)
        Me.StockNumOpt.ImageAlign = CType(resources.GetObject("StockNumOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.StockNumOpt.ImageIndex = CType(resources.GetObject("StockNumOpt.ImageIndex"), Integer)
        Me.StockNumOpt.ImeMode = CType(resources.GetObject("StockNumOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StockNumOpt.Location = CType(resources.GetObject("StockNumOpt.Location"), System.Drawing.Point)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.RightToLeft = CType(resources.GetObject("StockNumOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StockNumOpt.Size = CType(resources.GetObject("StockNumOpt.Size"), System.Drawing.Size)
        Me.StockNumOpt.TabIndex = CType(resources.GetObject("StockNumOpt.TabIndex"), Integer)
        Me.StockNumOpt.Text = resources.GetString("StockNumOpt.Text")
        Me.StockNumOpt.TextAlign = CType(resources.GetObject("StockNumOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.StockNumOpt, resources.GetString("StockNumOpt.ToolTip"))
        Me.StockNumOpt.Visible = CType(resources.GetObject("StockNumOpt.Visible"), Boolean)
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.AccessibleDescription = resources.GetString("ManfNumOpt.AccessibleDescription")
        Me.ManfNumOpt.AccessibleName = resources.GetString("ManfNumOpt.AccessibleName")
        Me.ManfNumOpt.Anchor = CType(resources.GetObject("ManfNumOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ManfNumOpt.Appearance = CType(resources.GetObject("ManfNumOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNumOpt.BackgroundImage = CType(resources.GetObject("ManfNumOpt.BackgroundImage"), System.Drawing.Image)
        Me.ManfNumOpt.CheckAlign = CType(resources.GetObject("ManfNumOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNumOpt.Dock = CType(resources.GetObject("ManfNumOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.ManfNumOpt.Enabled = CType(resources.GetObject("ManfNumOpt.Enabled"), Boolean)
        Me.ManfNumOpt.FlatStyle = CType(resources.GetObject("ManfNumOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ManfNumOpt.Font = CType(resources.GetObject("ManfNumOpt.Font"), System.Drawing.Font)
        Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNumOpt.Image = CType(resources.GetObject("ManfNumOpt.Image"), System.Drawing.Image)
        Me.ManfNumOpt.ImageAlign = CType(resources.GetObject("ManfNumOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ManfNumOpt.ImageIndex = CType(resources.GetObject("ManfNumOpt.ImageIndex"), Integer)
        Me.ManfNumOpt.ImeMode = CType(resources.GetObject("ManfNumOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ManfNumOpt.Location = CType(resources.GetObject("ManfNumOpt.Location"), System.Drawing.Point)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.RightToLeft = CType(resources.GetObject("ManfNumOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ManfNumOpt.Size = CType(resources.GetObject("ManfNumOpt.Size"), System.Drawing.Size)
        Me.ManfNumOpt.TabIndex = CType(resources.GetObject("ManfNumOpt.TabIndex"), Integer)
        Me.ManfNumOpt.Text = resources.GetString("ManfNumOpt.Text")
        Me.ManfNumOpt.TextAlign = CType(resources.GetObject("ManfNumOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ManfNumOpt, resources.GetString("ManfNumOpt.ToolTip"))
        Me.ManfNumOpt.Visible = CType(resources.GetObject("ManfNumOpt.Visible"), Boolean)
        '
        'ManfNameOpt
        '
        Me.ManfNameOpt.AccessibleDescription = resources.GetString("ManfNameOpt.AccessibleDescription")
        Me.ManfNameOpt.AccessibleName = resources.GetString("ManfNameOpt.AccessibleName")
        Me.ManfNameOpt.Anchor = CType(resources.GetObject("ManfNameOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ManfNameOpt.Appearance = CType(resources.GetObject("ManfNameOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.ManfNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNameOpt.BackgroundImage = CType(resources.GetObject("ManfNameOpt.BackgroundImage"), System.Drawing.Image)
        Me.ManfNameOpt.CheckAlign = CType(resources.GetObject("ManfNameOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameOpt.Dock = CType(resources.GetObject("ManfNameOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.ManfNameOpt.Enabled = CType(resources.GetObject("ManfNameOpt.Enabled"), Boolean)
        Me.ManfNameOpt.FlatStyle = CType(resources.GetObject("ManfNameOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ManfNameOpt.Font = CType(resources.GetObject("ManfNameOpt.Font"), System.Drawing.Font)
        Me.ManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNameOpt.Image = CType(resources.GetObject("ManfNameOpt.Image"), System.Drawing.Image)
        Me.ManfNameOpt.ImageAlign = CType(resources.GetObject("ManfNameOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ManfNameOpt.ImageIndex = CType(resources.GetObject("ManfNameOpt.ImageIndex"), Integer)
        Me.ManfNameOpt.ImeMode = CType(resources.GetObject("ManfNameOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ManfNameOpt.Location = CType(resources.GetObject("ManfNameOpt.Location"), System.Drawing.Point)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.RightToLeft = CType(resources.GetObject("ManfNameOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ManfNameOpt.Size = CType(resources.GetObject("ManfNameOpt.Size"), System.Drawing.Size)
        Me.ManfNameOpt.TabIndex = CType(resources.GetObject("ManfNameOpt.TabIndex"), Integer)
        Me.ManfNameOpt.Text = resources.GetString("ManfNameOpt.Text")
        Me.ManfNameOpt.TextAlign = CType(resources.GetObject("ManfNameOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ManfNameOpt, resources.GetString("ManfNameOpt.ToolTip"))
        Me.ManfNameOpt.Visible = CType(resources.GetObject("ManfNameOpt.Visible"), Boolean)
        '
        'PartNameOpt
        '
        Me.PartNameOpt.AccessibleDescription = resources.GetString("PartNameOpt.AccessibleDescription")
        Me.PartNameOpt.AccessibleName = resources.GetString("PartNameOpt.AccessibleName")
        Me.PartNameOpt.Anchor = CType(resources.GetObject("PartNameOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PartNameOpt.Appearance = CType(resources.GetObject("PartNameOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.PartNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PartNameOpt.BackgroundImage = CType(resources.GetObject("PartNameOpt.BackgroundImage"), System.Drawing.Image)
        Me.PartNameOpt.CheckAlign = CType(resources.GetObject("PartNameOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.PartNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartNameOpt.Dock = CType(resources.GetObject("PartNameOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.PartNameOpt.Enabled = CType(resources.GetObject("PartNameOpt.Enabled"), Boolean)
        Me.PartNameOpt.FlatStyle = CType(resources.GetObject("PartNameOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.PartNameOpt.Font = CType(resources.GetObject("PartNameOpt.Font"), System.Drawing.Font)
        Me.PartNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartNameOpt.Image = CType(resources.GetObject("PartNameOpt.Image"), System.Drawing.Image)
        Me.PartNameOpt.ImageAlign = CType(resources.GetObject("PartNameOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.PartNameOpt.ImageIndex = CType(resources.GetObject("PartNameOpt.ImageIndex"), Integer)
        Me.PartNameOpt.ImeMode = CType(resources.GetObject("PartNameOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PartNameOpt.Location = CType(resources.GetObject("PartNameOpt.Location"), System.Drawing.Point)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.RightToLeft = CType(resources.GetObject("PartNameOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PartNameOpt.Size = CType(resources.GetObject("PartNameOpt.Size"), System.Drawing.Size)
        Me.PartNameOpt.TabIndex = CType(resources.GetObject("PartNameOpt.TabIndex"), Integer)
        Me.PartNameOpt.Text = resources.GetString("PartNameOpt.Text")
        Me.PartNameOpt.TextAlign = CType(resources.GetObject("PartNameOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.PartNameOpt, resources.GetString("PartNameOpt.ToolTip"))
        Me.PartNameOpt.Visible = CType(resources.GetObject("PartNameOpt.Visible"), Boolean)
        '
        'SearchLst1
        '
        Me.SearchLst1.AccessibleDescription = resources.GetString("SearchLst1.AccessibleDescription")
        Me.SearchLst1.AccessibleName = resources.GetString("SearchLst1.AccessibleName")
        Me.SearchLst1.Anchor = CType(resources.GetObject("SearchLst1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchLst1.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst1.BackgroundImage = CType(resources.GetObject("SearchLst1.BackgroundImage"), System.Drawing.Image)
        Me.SearchLst1.ColumnWidth = CType(resources.GetObject("SearchLst1.ColumnWidth"), Integer)
        Me.SearchLst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst1.Dock = CType(resources.GetObject("SearchLst1.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchLst1.Enabled = CType(resources.GetObject("SearchLst1.Enabled"), Boolean)
        Me.SearchLst1.Font = CType(resources.GetObject("SearchLst1.Font"), System.Drawing.Font)
        Me.SearchLst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst1.HorizontalExtent = CType(resources.GetObject("SearchLst1.HorizontalExtent"), Integer)
        Me.SearchLst1.HorizontalScrollbar = CType(resources.GetObject("SearchLst1.HorizontalScrollbar"), Boolean)
        Me.SearchLst1.ImeMode = CType(resources.GetObject("SearchLst1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchLst1.IntegralHeight = CType(resources.GetObject("SearchLst1.IntegralHeight"), Boolean)
        Me.SearchLst1.ItemHeight = CType(resources.GetObject("SearchLst1.ItemHeight"), Integer)
        Me.SearchLst1.Location = CType(resources.GetObject("SearchLst1.Location"), System.Drawing.Point)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchLst1.RightToLeft = CType(resources.GetObject("SearchLst1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchLst1.ScrollAlwaysVisible = CType(resources.GetObject("SearchLst1.ScrollAlwaysVisible"), Boolean)
        Me.SearchLst1.Size = CType(resources.GetObject("SearchLst1.Size"), System.Drawing.Size)
        Me.SearchLst1.TabIndex = CType(resources.GetObject("SearchLst1.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.SearchLst1, resources.GetString("SearchLst1.ToolTip"))
        Me.SearchLst1.Visible = CType(resources.GetObject("SearchLst1.Visible"), Boolean)
        '
        'Picture1
        '
        Me.Picture1.AccessibleDescription = resources.GetString("Picture1.AccessibleDescription")
        Me.Picture1.AccessibleName = resources.GetString("Picture1.AccessibleName")
        Me.Picture1.Anchor = CType(resources.GetObject("Picture1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Picture1.BackgroundImage = CType(resources.GetObject("Picture1.BackgroundImage"), System.Drawing.Image)
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Dock = CType(resources.GetObject("Picture1.Dock"), System.Windows.Forms.DockStyle)
        Me.Picture1.Enabled = CType(resources.GetObject("Picture1.Enabled"), Boolean)
        Me.Picture1.Font = CType(resources.GetObject("Picture1.Font"), System.Drawing.Font)
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.ImeMode = CType(resources.GetObject("Picture1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Picture1.Location = CType(resources.GetObject("Picture1.Location"), System.Drawing.Point)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = CType(resources.GetObject("Picture1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Picture1.Size = CType(resources.GetObject("Picture1.Size"), System.Drawing.Size)
        Me.Picture1.SizeMode = CType(resources.GetObject("Picture1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.Picture1.TabIndex = CType(resources.GetObject("Picture1.TabIndex"), Integer)
        Me.Picture1.TabStop = False
        Me.Picture1.Text = resources.GetString("Picture1.Text")
        Me.ToolTip1.SetToolTip(Me.Picture1, resources.GetString("Picture1.ToolTip"))
        Me.Picture1.Visible = CType(resources.GetObject("Picture1.Visible"), Boolean)
        '
        'NameLbl
        '
        Me.NameLbl.AccessibleDescription = resources.GetString("NameLbl.AccessibleDescription")
        Me.NameLbl.AccessibleName = resources.GetString("NameLbl.AccessibleName")
        Me.NameLbl.Anchor = CType(resources.GetObject("NameLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NameLbl.AutoSize = CType(resources.GetObject("NameLbl.AutoSize"), Boolean)
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.Dock = CType(resources.GetObject("NameLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.NameLbl.Enabled = CType(resources.GetObject("NameLbl.Enabled"), Boolean)
        Me.NameLbl.Font = CType(resources.GetObject("NameLbl.Font"), System.Drawing.Font)
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Image = CType(resources.GetObject("NameLbl.Image"), System.Drawing.Image)
        Me.NameLbl.ImageAlign = CType(resources.GetObject("NameLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.NameLbl.ImageIndex = CType(resources.GetObject("NameLbl.ImageIndex"), Integer)
        Me.NameLbl.ImeMode = CType(resources.GetObject("NameLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NameLbl.Location = CType(resources.GetObject("NameLbl.Location"), System.Drawing.Point)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.RightToLeft = CType(resources.GetObject("NameLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NameLbl.Size = CType(resources.GetObject("NameLbl.Size"), System.Drawing.Size)
        Me.NameLbl.TabIndex = CType(resources.GetObject("NameLbl.TabIndex"), Integer)
        Me.NameLbl.Text = resources.GetString("NameLbl.Text")
        Me.NameLbl.TextAlign = CType(resources.GetObject("NameLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.NameLbl, resources.GetString("NameLbl.ToolTip"))
        Me.NameLbl.Visible = CType(resources.GetObject("NameLbl.Visible"), Boolean)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = resources.GetString("OpenFileDialog1.Filter")
        Me.OpenFileDialog1.Title = resources.GetString("OpenFileDialog1.Title")
        '
        'GetNewStockNumFrm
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
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SubmitAndCloseCmd)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "GetNewStockNumFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.SearchByFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
