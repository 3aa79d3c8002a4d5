Partial Class NewECOFrm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewECOFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OriginatorCmb = New System.Windows.Forms.ComboBox
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.AssyNumOpt = New System.Windows.Forms.RadioButton
        Me.AssyNameOpt = New System.Windows.Forms.RadioButton
        Me.EnterAsyTxt = New System.Windows.Forms.TextBox
        Me.SearchAsyLst = New System.Windows.Forms.ListBox
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.CreateCmd = New System.Windows.Forms.Button
        Me.EcoTxt = New System.Windows.Forms.TextBox
        Me.ReleasedLbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TypeOfAssyLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AssyHrsLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.AssyRevLevelLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SelectedAssyNum = New System.Windows.Forms.Label
        Me.NameLbl = New System.Windows.Forms.Label
        Me.AsyPicture = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DropShipChk = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.OffsetDaysLbl = New System.Windows.Forms.Label
        Me.SearchByFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'OriginatorCmb
        '
        Me.OriginatorCmb.AccessibleDescription = resources.GetString("OriginatorCmb.AccessibleDescription")
        Me.OriginatorCmb.AccessibleName = resources.GetString("OriginatorCmb.AccessibleName")
        Me.OriginatorCmb.Anchor = CType(resources.GetObject("OriginatorCmb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OriginatorCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.OriginatorCmb.BackgroundImage = CType(resources.GetObject("OriginatorCmb.BackgroundImage"), System.Drawing.Image)
        Me.OriginatorCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.OriginatorCmb.Dock = CType(resources.GetObject("OriginatorCmb.Dock"), System.Windows.Forms.DockStyle)
        Me.OriginatorCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OriginatorCmb.Enabled = CType(resources.GetObject("OriginatorCmb.Enabled"), Boolean)
        Me.OriginatorCmb.Font = CType(resources.GetObject("OriginatorCmb.Font"), System.Drawing.Font)
        Me.OriginatorCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OriginatorCmb.ImeMode = CType(resources.GetObject("OriginatorCmb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OriginatorCmb.IntegralHeight = CType(resources.GetObject("OriginatorCmb.IntegralHeight"), Boolean)
        Me.OriginatorCmb.ItemHeight = CType(resources.GetObject("OriginatorCmb.ItemHeight"), Integer)
        Me.OriginatorCmb.Location = CType(resources.GetObject("OriginatorCmb.Location"), System.Drawing.Point)
        Me.OriginatorCmb.MaxDropDownItems = CType(resources.GetObject("OriginatorCmb.MaxDropDownItems"), Integer)
        Me.OriginatorCmb.MaxLength = CType(resources.GetObject("OriginatorCmb.MaxLength"), Integer)
        Me.OriginatorCmb.Name = "OriginatorCmb"
        Me.OriginatorCmb.RightToLeft = CType(resources.GetObject("OriginatorCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OriginatorCmb.Size = CType(resources.GetObject("OriginatorCmb.Size"), System.Drawing.Size)
        Me.OriginatorCmb.Sorted = True
        Me.OriginatorCmb.TabIndex = CType(resources.GetObject("OriginatorCmb.TabIndex"), Integer)
        Me.OriginatorCmb.Text = resources.GetString("OriginatorCmb.Text")
        Me.ToolTip1.SetToolTip(Me.OriginatorCmb, resources.GetString("OriginatorCmb.ToolTip"))
        Me.OriginatorCmb.Visible = CType(resources.GetObject("OriginatorCmb.Visible"), Boolean)
        '
        'SearchByFrame
        '
        Me.SearchByFrame.AccessibleDescription = resources.GetString("SearchByFrame.AccessibleDescription")
        Me.SearchByFrame.AccessibleName = resources.GetString("SearchByFrame.AccessibleName")
        Me.SearchByFrame.Anchor = CType(resources.GetObject("SearchByFrame.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.BackgroundImage = CType(resources.GetObject("SearchByFrame.BackgroundImage"), System.Drawing.Image)
        Me.SearchByFrame.Controls.Add(Me.AssyNumOpt)
        Me.SearchByFrame.Controls.Add(Me.AssyNameOpt)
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
        'AssyNumOpt
        '
        Me.AssyNumOpt.AccessibleDescription = resources.GetString("AssyNumOpt.AccessibleDescription")
        Me.AssyNumOpt.AccessibleName = resources.GetString("AssyNumOpt.AccessibleName")
        Me.AssyNumOpt.Anchor = CType(resources.GetObject("AssyNumOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AssyNumOpt.Appearance = CType(resources.GetObject("AssyNumOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.AssyNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AssyNumOpt.BackgroundImage = CType(resources.GetObject("AssyNumOpt.BackgroundImage"), System.Drawing.Image)
        Me.AssyNumOpt.CheckAlign = CType(resources.GetObject("AssyNumOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.AssyNumOpt.Checked = True
        Me.AssyNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssyNumOpt.Dock = CType(resources.GetObject("AssyNumOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.AssyNumOpt.Enabled = CType(resources.GetObject("AssyNumOpt.Enabled"), Boolean)
        Me.AssyNumOpt.FlatStyle = CType(resources.GetObject("AssyNumOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.AssyNumOpt.Font = CType(resources.GetObject("AssyNumOpt.Font"), System.Drawing.Font)
        Me.AssyNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssyNumOpt.Image = CType(resources.GetObject("AssyNumOpt.Image"), System.Drawing.Image)
        Me.AssyNumOpt.ImageAlign = CType(resources.GetObject("AssyNumOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.AssyNumOpt.ImageIndex = CType(resources.GetObject("AssyNumOpt.ImageIndex"), Integer)
        Me.AssyNumOpt.ImeMode = CType(resources.GetObject("AssyNumOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AssyNumOpt.Location = CType(resources.GetObject("AssyNumOpt.Location"), System.Drawing.Point)
        Me.AssyNumOpt.Name = "AssyNumOpt"
        Me.AssyNumOpt.RightToLeft = CType(resources.GetObject("AssyNumOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AssyNumOpt.Size = CType(resources.GetObject("AssyNumOpt.Size"), System.Drawing.Size)
        Me.AssyNumOpt.TabIndex = CType(resources.GetObject("AssyNumOpt.TabIndex"), Integer)
        Me.AssyNumOpt.TabStop = True
        Me.AssyNumOpt.Text = resources.GetString("AssyNumOpt.Text")
        Me.AssyNumOpt.TextAlign = CType(resources.GetObject("AssyNumOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.AssyNumOpt, resources.GetString("AssyNumOpt.ToolTip"))
        Me.AssyNumOpt.Visible = CType(resources.GetObject("AssyNumOpt.Visible"), Boolean)
        '
        'AssyNameOpt
        '
        Me.AssyNameOpt.AccessibleDescription = resources.GetString("AssyNameOpt.AccessibleDescription")
        Me.AssyNameOpt.AccessibleName = resources.GetString("AssyNameOpt.AccessibleName")
        Me.AssyNameOpt.Anchor = CType(resources.GetObject("AssyNameOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AssyNameOpt.Appearance = CType(resources.GetObject("AssyNameOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.AssyNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AssyNameOpt.BackgroundImage = CType(resources.GetObject("AssyNameOpt.BackgroundImage"), System.Drawing.Image)
        Me.AssyNameOpt.CheckAlign = CType(resources.GetObject("AssyNameOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.AssyNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssyNameOpt.Dock = CType(resources.GetObject("AssyNameOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.AssyNameOpt.Enabled = CType(resources.GetObject("AssyNameOpt.Enabled"), Boolean)
        Me.AssyNameOpt.FlatStyle = CType(resources.GetObject("AssyNameOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.AssyNameOpt.Font = CType(resources.GetObject("AssyNameOpt.Font"), System.Drawing.Font)
        Me.AssyNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssyNameOpt.Image = CType(resources.GetObject("AssyNameOpt.Image"), System.Drawing.Image)
        Me.AssyNameOpt.ImageAlign = CType(resources.GetObject("AssyNameOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.AssyNameOpt.ImageIndex = CType(resources.GetObject("AssyNameOpt.ImageIndex"), Integer)
        Me.AssyNameOpt.ImeMode = CType(resources.GetObject("AssyNameOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AssyNameOpt.Location = CType(resources.GetObject("AssyNameOpt.Location"), System.Drawing.Point)
        Me.AssyNameOpt.Name = "AssyNameOpt"
        Me.AssyNameOpt.RightToLeft = CType(resources.GetObject("AssyNameOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AssyNameOpt.Size = CType(resources.GetObject("AssyNameOpt.Size"), System.Drawing.Size)
        Me.AssyNameOpt.TabIndex = CType(resources.GetObject("AssyNameOpt.TabIndex"), Integer)
        Me.AssyNameOpt.TabStop = True
        Me.AssyNameOpt.Text = resources.GetString("AssyNameOpt.Text")
        Me.AssyNameOpt.TextAlign = CType(resources.GetObject("AssyNameOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.AssyNameOpt, resources.GetString("AssyNameOpt.ToolTip"))
        Me.AssyNameOpt.Visible = CType(resources.GetObject("AssyNameOpt.Visible"), Boolean)
        '
        'EnterAsyTxt
        '
        Me.EnterAsyTxt.AcceptsReturn = True
        Me.EnterAsyTxt.AccessibleDescription = resources.GetString("EnterAsyTxt.AccessibleDescription")
        Me.EnterAsyTxt.AccessibleName = resources.GetString("EnterAsyTxt.AccessibleName")
        Me.EnterAsyTxt.Anchor = CType(resources.GetObject("EnterAsyTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EnterAsyTxt.AutoSize = CType(resources.GetObject("EnterAsyTxt.AutoSize"), Boolean)
        Me.EnterAsyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterAsyTxt.BackgroundImage = CType(resources.GetObject("EnterAsyTxt.BackgroundImage"), System.Drawing.Image)
        Me.EnterAsyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterAsyTxt.Dock = CType(resources.GetObject("EnterAsyTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.EnterAsyTxt.Enabled = CType(resources.GetObject("EnterAsyTxt.Enabled"), Boolean)
        Me.EnterAsyTxt.Font = CType(resources.GetObject("EnterAsyTxt.Font"), System.Drawing.Font)
        Me.EnterAsyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterAsyTxt.ImeMode = CType(resources.GetObject("EnterAsyTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EnterAsyTxt.Location = CType(resources.GetObject("EnterAsyTxt.Location"), System.Drawing.Point)
        Me.EnterAsyTxt.MaxLength = CType(resources.GetObject("EnterAsyTxt.MaxLength"), Integer)
        Me.EnterAsyTxt.Multiline = CType(resources.GetObject("EnterAsyTxt.Multiline"), Boolean)
        Me.EnterAsyTxt.Name = "EnterAsyTxt"
        Me.EnterAsyTxt.PasswordChar = CType(resources.GetObject("EnterAsyTxt.PasswordChar"), Char)
        Me.EnterAsyTxt.RightToLeft = CType(resources.GetObject("EnterAsyTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EnterAsyTxt.ScrollBars = CType(resources.GetObject("EnterAsyTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.EnterAsyTxt.Size = CType(resources.GetObject("EnterAsyTxt.Size"), System.Drawing.Size)
        Me.EnterAsyTxt.TabIndex = CType(resources.GetObject("EnterAsyTxt.TabIndex"), Integer)
        Me.EnterAsyTxt.Text = resources.GetString("EnterAsyTxt.Text")
        Me.EnterAsyTxt.TextAlign = CType(resources.GetObject("EnterAsyTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.EnterAsyTxt, resources.GetString("EnterAsyTxt.ToolTip"))
        Me.EnterAsyTxt.Visible = CType(resources.GetObject("EnterAsyTxt.Visible"), Boolean)
        Me.EnterAsyTxt.WordWrap = CType(resources.GetObject("EnterAsyTxt.WordWrap"), Boolean)
        '
        'SearchAsyLst
        '
        Me.SearchAsyLst.AccessibleDescription = resources.GetString("SearchAsyLst.AccessibleDescription")
        Me.SearchAsyLst.AccessibleName = resources.GetString("SearchAsyLst.AccessibleName")
        Me.SearchAsyLst.Anchor = CType(resources.GetObject("SearchAsyLst.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchAsyLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchAsyLst.BackgroundImage = CType(resources.GetObject("SearchAsyLst.BackgroundImage"), System.Drawing.Image)
        Me.SearchAsyLst.ColumnWidth = CType(resources.GetObject("SearchAsyLst.ColumnWidth"), Integer)
        Me.SearchAsyLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchAsyLst.Dock = CType(resources.GetObject("SearchAsyLst.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchAsyLst.Enabled = CType(resources.GetObject("SearchAsyLst.Enabled"), Boolean)
        Me.SearchAsyLst.Font = CType(resources.GetObject("SearchAsyLst.Font"), System.Drawing.Font)
        Me.SearchAsyLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchAsyLst.HorizontalExtent = CType(resources.GetObject("SearchAsyLst.HorizontalExtent"), Integer)
        Me.SearchAsyLst.HorizontalScrollbar = CType(resources.GetObject("SearchAsyLst.HorizontalScrollbar"), Boolean)
        Me.SearchAsyLst.ImeMode = CType(resources.GetObject("SearchAsyLst.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchAsyLst.IntegralHeight = CType(resources.GetObject("SearchAsyLst.IntegralHeight"), Boolean)
        Me.SearchAsyLst.ItemHeight = CType(resources.GetObject("SearchAsyLst.ItemHeight"), Integer)
        Me.SearchAsyLst.Location = CType(resources.GetObject("SearchAsyLst.Location"), System.Drawing.Point)
        Me.SearchAsyLst.Name = "SearchAsyLst"
        Me.SearchAsyLst.RightToLeft = CType(resources.GetObject("SearchAsyLst.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchAsyLst.ScrollAlwaysVisible = CType(resources.GetObject("SearchAsyLst.ScrollAlwaysVisible"), Boolean)
        Me.SearchAsyLst.Size = CType(resources.GetObject("SearchAsyLst.Size"), System.Drawing.Size)
        Me.SearchAsyLst.TabIndex = CType(resources.GetObject("SearchAsyLst.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.SearchAsyLst, resources.GetString("SearchAsyLst.ToolTip"))
        Me.SearchAsyLst.Visible = CType(resources.GetObject("SearchAsyLst.Visible"), Boolean)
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
        'EcoTxt
        '
        Me.EcoTxt.AcceptsReturn = True
        Me.EcoTxt.AccessibleDescription = resources.GetString("EcoTxt.AccessibleDescription")
        Me.EcoTxt.AccessibleName = resources.GetString("EcoTxt.AccessibleName")
        Me.EcoTxt.Anchor = CType(resources.GetObject("EcoTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EcoTxt.AutoSize = CType(resources.GetObject("EcoTxt.AutoSize"), Boolean)
        Me.EcoTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.EcoTxt.BackgroundImage = CType(resources.GetObject("EcoTxt.BackgroundImage"), System.Drawing.Image)
        Me.EcoTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EcoTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EcoTxt.Dock = CType(resources.GetObject("EcoTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.EcoTxt.Enabled = CType(resources.GetObject("EcoTxt.Enabled"), Boolean)
        Me.EcoTxt.Font = CType(resources.GetObject("EcoTxt.Font"), System.Drawing.Font)
        Me.EcoTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EcoTxt.ImeMode = CType(resources.GetObject("EcoTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EcoTxt.Location = CType(resources.GetObject("EcoTxt.Location"), System.Drawing.Point)
        Me.EcoTxt.MaxLength = CType(resources.GetObject("EcoTxt.MaxLength"), Integer)
        Me.EcoTxt.Multiline = CType(resources.GetObject("EcoTxt.Multiline"), Boolean)
        Me.EcoTxt.Name = "EcoTxt"
        Me.EcoTxt.PasswordChar = CType(resources.GetObject("EcoTxt.PasswordChar"), Char)
        Me.EcoTxt.RightToLeft = CType(resources.GetObject("EcoTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EcoTxt.ScrollBars = CType(resources.GetObject("EcoTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.EcoTxt.Size = CType(resources.GetObject("EcoTxt.Size"), System.Drawing.Size)
        Me.EcoTxt.TabIndex = CType(resources.GetObject("EcoTxt.TabIndex"), Integer)
        Me.EcoTxt.Text = resources.GetString("EcoTxt.Text")
        Me.EcoTxt.TextAlign = CType(resources.GetObject("EcoTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.EcoTxt, resources.GetString("EcoTxt.ToolTip"))
        Me.EcoTxt.Visible = CType(resources.GetObject("EcoTxt.Visible"), Boolean)
        Me.EcoTxt.WordWrap = CType(resources.GetObject("EcoTxt.WordWrap"), Boolean)
        '
        'ReleasedLbl
        '
        Me.ReleasedLbl.AccessibleDescription = resources.GetString("ReleasedLbl.AccessibleDescription")
        Me.ReleasedLbl.AccessibleName = resources.GetString("ReleasedLbl.AccessibleName")
        Me.ReleasedLbl.Anchor = CType(resources.GetObject("ReleasedLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ReleasedLbl.AutoSize = CType(resources.GetObject("ReleasedLbl.AutoSize"), Boolean)
        Me.ReleasedLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ReleasedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReleasedLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReleasedLbl.Dock = CType(resources.GetObject("ReleasedLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.ReleasedLbl.Enabled = CType(resources.GetObject("ReleasedLbl.Enabled"), Boolean)
        Me.ReleasedLbl.Font = CType(resources.GetObject("ReleasedLbl.Font"), System.Drawing.Font)
        Me.ReleasedLbl.ForeColor = System.Drawing.SystemColors.Window
        Me.ReleasedLbl.Image = CType(resources.GetObject("ReleasedLbl.Image"), System.Drawing.Image)
        Me.ReleasedLbl.ImageAlign = CType(resources.GetObject("ReleasedLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ReleasedLbl.ImageIndex = CType(resources.GetObject("ReleasedLbl.ImageIndex"), Integer)
        Me.ReleasedLbl.ImeMode = CType(resources.GetObject("ReleasedLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ReleasedLbl.Location = CType(resources.GetObject("ReleasedLbl.Location"), System.Drawing.Point)
        Me.ReleasedLbl.Name = "ReleasedLbl"
        Me.ReleasedLbl.RightToLeft = CType(resources.GetObject("ReleasedLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ReleasedLbl.Size = CType(resources.GetObject("ReleasedLbl.Size"), System.Drawing.Size)
        Me.ReleasedLbl.TabIndex = CType(resources.GetObject("ReleasedLbl.TabIndex"), Integer)
        Me.ReleasedLbl.Text = resources.GetString("ReleasedLbl.Text")
        Me.ReleasedLbl.TextAlign = CType(resources.GetObject("ReleasedLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ReleasedLbl, resources.GetString("ReleasedLbl.ToolTip"))
        Me.ReleasedLbl.Visible = CType(resources.GetObject("ReleasedLbl.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'TypeOfAssyLbl
        '
        Me.TypeOfAssyLbl.AccessibleDescription = resources.GetString("TypeOfAssyLbl.AccessibleDescription")
        Me.TypeOfAssyLbl.AccessibleName = resources.GetString("TypeOfAssyLbl.AccessibleName")
        Me.TypeOfAssyLbl.Anchor = CType(resources.GetObject("TypeOfAssyLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TypeOfAssyLbl.AutoSize = CType(resources.GetObject("TypeOfAssyLbl.AutoSize"), Boolean)
        Me.TypeOfAssyLbl.BackColor = System.Drawing.SystemColors.Window
        Me.TypeOfAssyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TypeOfAssyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TypeOfAssyLbl.Dock = CType(resources.GetObject("TypeOfAssyLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.TypeOfAssyLbl.Enabled = CType(resources.GetObject("TypeOfAssyLbl.Enabled"), Boolean)
        Me.TypeOfAssyLbl.Font = CType(resources.GetObject("TypeOfAssyLbl.Font"), System.Drawing.Font)
        Me.TypeOfAssyLbl.ForeColor = System.Drawing.Color.Blue
        Me.TypeOfAssyLbl.Image = CType(resources.GetObject("TypeOfAssyLbl.Image"), System.Drawing.Image)
        Me.TypeOfAssyLbl.ImageAlign = CType(resources.GetObject("TypeOfAssyLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.TypeOfAssyLbl.ImageIndex = CType(resources.GetObject("TypeOfAssyLbl.ImageIndex"), Integer)
        Me.TypeOfAssyLbl.ImeMode = CType(resources.GetObject("TypeOfAssyLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TypeOfAssyLbl.Location = CType(resources.GetObject("TypeOfAssyLbl.Location"), System.Drawing.Point)
        Me.TypeOfAssyLbl.Name = "TypeOfAssyLbl"
        Me.TypeOfAssyLbl.RightToLeft = CType(resources.GetObject("TypeOfAssyLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TypeOfAssyLbl.Size = CType(resources.GetObject("TypeOfAssyLbl.Size"), System.Drawing.Size)
        Me.TypeOfAssyLbl.TabIndex = CType(resources.GetObject("TypeOfAssyLbl.TabIndex"), Integer)
        Me.TypeOfAssyLbl.Text = resources.GetString("TypeOfAssyLbl.Text")
        Me.TypeOfAssyLbl.TextAlign = CType(resources.GetObject("TypeOfAssyLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.TypeOfAssyLbl, resources.GetString("TypeOfAssyLbl.ToolTip"))
        Me.TypeOfAssyLbl.Visible = CType(resources.GetObject("TypeOfAssyLbl.Visible"), Boolean)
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
        'AssyHrsLbl
        '
        Me.AssyHrsLbl.AccessibleDescription = resources.GetString("AssyHrsLbl.AccessibleDescription")
        Me.AssyHrsLbl.AccessibleName = resources.GetString("AssyHrsLbl.AccessibleName")
        Me.AssyHrsLbl.Anchor = CType(resources.GetObject("AssyHrsLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AssyHrsLbl.AutoSize = CType(resources.GetObject("AssyHrsLbl.AutoSize"), Boolean)
        Me.AssyHrsLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AssyHrsLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssyHrsLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssyHrsLbl.Dock = CType(resources.GetObject("AssyHrsLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.AssyHrsLbl.Enabled = CType(resources.GetObject("AssyHrsLbl.Enabled"), Boolean)
        Me.AssyHrsLbl.Font = CType(resources.GetObject("AssyHrsLbl.Font"), System.Drawing.Font)
        Me.AssyHrsLbl.ForeColor = System.Drawing.Color.Blue
        Me.AssyHrsLbl.Image = CType(resources.GetObject("AssyHrsLbl.Image"), System.Drawing.Image)
        Me.AssyHrsLbl.ImageAlign = CType(resources.GetObject("AssyHrsLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.AssyHrsLbl.ImageIndex = CType(resources.GetObject("AssyHrsLbl.ImageIndex"), Integer)
        Me.AssyHrsLbl.ImeMode = CType(resources.GetObject("AssyHrsLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AssyHrsLbl.Location = CType(resources.GetObject("AssyHrsLbl.Location"), System.Drawing.Point)
        Me.AssyHrsLbl.Name = "AssyHrsLbl"
        Me.AssyHrsLbl.RightToLeft = CType(resources.GetObject("AssyHrsLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AssyHrsLbl.Size = CType(resources.GetObject("AssyHrsLbl.Size"), System.Drawing.Size)
        Me.AssyHrsLbl.TabIndex = CType(resources.GetObject("AssyHrsLbl.TabIndex"), Integer)
        Me.AssyHrsLbl.Text = resources.GetString("AssyHrsLbl.Text")
        Me.AssyHrsLbl.TextAlign = CType(resources.GetObject("AssyHrsLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.AssyHrsLbl, resources.GetString("AssyHrsLbl.ToolTip"))
        Me.AssyHrsLbl.Visible = CType(resources.GetObject("AssyHrsLbl.Visible"), Boolean)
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
        'AssyRevLevelLbl
        '
        Me.AssyRevLevelLbl.AccessibleDescription = resources.GetString("AssyRevLevelLbl.AccessibleDescription")
        Me.AssyRevLevelLbl.AccessibleName = resources.GetString("AssyRevLevelLbl.AccessibleName")
        Me.AssyRevLevelLbl.Anchor = CType(resources.GetObject("AssyRevLevelLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AssyRevLevelLbl.AutoSize = CType(resources.GetObject("AssyRevLevelLbl.AutoSize"), Boolean)
        Me.AssyRevLevelLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AssyRevLevelLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssyRevLevelLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssyRevLevelLbl.Dock = CType(resources.GetObject("AssyRevLevelLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.AssyRevLevelLbl.Enabled = CType(resources.GetObject("AssyRevLevelLbl.Enabled"), Boolean)
        Me.AssyRevLevelLbl.Font = CType(resources.GetObject("AssyRevLevelLbl.Font"), System.Drawing.Font)
        Me.AssyRevLevelLbl.ForeColor = System.Drawing.Color.Blue
        Me.AssyRevLevelLbl.Image = CType(resources.GetObject("AssyRevLevelLbl.Image"), System.Drawing.Image)
        Me.AssyRevLevelLbl.ImageAlign = CType(resources.GetObject("AssyRevLevelLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.AssyRevLevelLbl.ImageIndex = CType(resources.GetObject("AssyRevLevelLbl.ImageIndex"), Integer)
        Me.AssyRevLevelLbl.ImeMode = CType(resources.GetObject("AssyRevLevelLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AssyRevLevelLbl.Location = CType(resources.GetObject("AssyRevLevelLbl.Location"), System.Drawing.Point)
        Me.AssyRevLevelLbl.Name = "AssyRevLevelLbl"
        Me.AssyRevLevelLbl.RightToLeft = CType(resources.GetObject("AssyRevLevelLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AssyRevLevelLbl.Size = CType(resources.GetObject("AssyRevLevelLbl.Size"), System.Drawing.Size)
        Me.AssyRevLevelLbl.TabIndex = CType(resources.GetObject("AssyRevLevelLbl.TabIndex"), Integer)
        Me.AssyRevLevelLbl.Text = resources.GetString("AssyRevLevelLbl.Text")
        Me.AssyRevLevelLbl.TextAlign = CType(resources.GetObject("AssyRevLevelLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.AssyRevLevelLbl, resources.GetString("AssyRevLevelLbl.ToolTip"))
        Me.AssyRevLevelLbl.Visible = CType(resources.GetObject("AssyRevLevelLbl.Visible"), Boolean)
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
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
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
        'SelectedAssyNum
        '
        Me.SelectedAssyNum.AccessibleDescription = resources.GetString("SelectedAssyNum.AccessibleDescription")
        Me.SelectedAssyNum.AccessibleName = resources.GetString("SelectedAssyNum.AccessibleName")
        Me.SelectedAssyNum.Anchor = CType(resources.GetObject("SelectedAssyNum.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SelectedAssyNum.AutoSize = CType(resources.GetObject("SelectedAssyNum.AutoSize"), Boolean)
        Me.SelectedAssyNum.BackColor = System.Drawing.SystemColors.Window
        Me.SelectedAssyNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelectedAssyNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelectedAssyNum.Dock = CType(resources.GetObject("SelectedAssyNum.Dock"), System.Windows.Forms.DockStyle)
        Me.SelectedAssyNum.Enabled = CType(resources.GetObject("SelectedAssyNum.Enabled"), Boolean)
        Me.SelectedAssyNum.Font = CType(resources.GetObject("SelectedAssyNum.Font"), System.Drawing.Font)
        Me.SelectedAssyNum.ForeColor = System.Drawing.Color.Red
        Me.SelectedAssyNum.Image = CType(resources.GetObject("SelectedAssyNum.Image"), System.Drawing.Image)
        Me.SelectedAssyNum.ImageAlign = CType(resources.GetObject("SelectedAssyNum.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SelectedAssyNum.ImageIndex = CType(resources.GetObject("SelectedAssyNum.ImageIndex"), Integer)
        Me.SelectedAssyNum.ImeMode = CType(resources.GetObject("SelectedAssyNum.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SelectedAssyNum.Location = CType(resources.GetObject("SelectedAssyNum.Location"), System.Drawing.Point)
        Me.SelectedAssyNum.Name = "SelectedAssyNum"
        Me.SelectedAssyNum.RightToLeft = CType(resources.GetObject("SelectedAssyNum.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SelectedAssyNum.Size = CType(resources.GetObject("SelectedAssyNum.Size"), System.Drawing.Size)
        Me.SelectedAssyNum.TabIndex = CType(resources.GetObject("SelectedAssyNum.TabIndex"), Integer)
        Me.SelectedAssyNum.Text = resources.GetString("SelectedAssyNum.Text")
        Me.SelectedAssyNum.TextAlign = CType(resources.GetObject("SelectedAssyNum.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SelectedAssyNum, resources.GetString("SelectedAssyNum.ToolTip"))
        Me.SelectedAssyNum.Visible = CType(resources.GetObject("SelectedAssyNum.Visible"), Boolean)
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
        'AsyPicture
        '
        Me.AsyPicture.AccessibleDescription = resources.GetString("AsyPicture.AccessibleDescription")
        Me.AsyPicture.AccessibleName = resources.GetString("AsyPicture.AccessibleName")
        Me.AsyPicture.Anchor = CType(resources.GetObject("AsyPicture.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AsyPicture.BackgroundImage = CType(resources.GetObject("AsyPicture.BackgroundImage"), System.Drawing.Image)
        Me.AsyPicture.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.AsyPicture.Cursor = System.Windows.Forms.Cursors.Default
        Me.AsyPicture.Dock = CType(resources.GetObject("AsyPicture.Dock"), System.Windows.Forms.DockStyle)
        Me.AsyPicture.Enabled = CType(resources.GetObject("AsyPicture.Enabled"), Boolean)
        Me.AsyPicture.Font = CType(resources.GetObject("AsyPicture.Font"), System.Drawing.Font)
        Me.AsyPicture.Image = CType(resources.GetObject("AsyPicture.Image"), System.Drawing.Image)
        Me.AsyPicture.ImeMode = CType(resources.GetObject("AsyPicture.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AsyPicture.Location = CType(resources.GetObject("AsyPicture.Location"), System.Drawing.Point)
        Me.AsyPicture.Name = "AsyPicture"
        Me.AsyPicture.RightToLeft = CType(resources.GetObject("AsyPicture.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AsyPicture.Size = CType(resources.GetObject("AsyPicture.Size"), System.Drawing.Size)
        Me.AsyPicture.SizeMode = CType(resources.GetObject("AsyPicture.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.AsyPicture.TabIndex = CType(resources.GetObject("AsyPicture.TabIndex"), Integer)
        Me.AsyPicture.TabStop = False
        Me.AsyPicture.Text = resources.GetString("AsyPicture.Text")
        Me.ToolTip1.SetToolTip(Me.AsyPicture, resources.GetString("AsyPicture.ToolTip"))
        Me.AsyPicture.Visible = CType(resources.GetObject("AsyPicture.Visible"), Boolean)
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
        'DropShipChk
        '
        Me.DropShipChk.AccessibleDescription = resources.GetString("DropShipChk.AccessibleDescription")
        Me.DropShipChk.AccessibleName = resources.GetString("DropShipChk.AccessibleName")
        Me.DropShipChk.Anchor = CType(resources.GetObject("DropShipChk.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DropShipChk.Appearance = CType(resources.GetObject("DropShipChk.Appearance"), System.Windows.Forms.Appearance)
        Me.DropShipChk.BackgroundImage = CType(resources.GetObject("DropShipChk.BackgroundImage"), System.Drawing.Image)
        Me.DropShipChk.CheckAlign = CType(resources.GetObject("DropShipChk.CheckAlign"), System.Drawing.ContentAlignment)
        Me.DropShipChk.Dock = CType(resources.GetObject("DropShipChk.Dock"), System.Windows.Forms.DockStyle)
        Me.DropShipChk.Enabled = CType(resources.GetObject("DropShipChk.Enabled"), Boolean)
        Me.DropShipChk.FlatStyle = CType(resources.GetObject("DropShipChk.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.DropShipChk.Font = CType(resources.GetObject("DropShipChk.Font"), System.Drawing.Font)
        Me.DropShipChk.Image = CType(resources.GetObject("DropShipChk.Image"), System.Drawing.Image)
        Me.DropShipChk.ImageAlign = CType(resources.GetObject("DropShipChk.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DropShipChk.ImageIndex = CType(resources.GetObject("DropShipChk.ImageIndex"), Integer)
        Me.DropShipChk.ImeMode = CType(resources.GetObject("DropShipChk.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DropShipChk.Location = CType(resources.GetObject("DropShipChk.Location"), System.Drawing.Point)
        Me.DropShipChk.Name = "DropShipChk"
        Me.DropShipChk.RightToLeft = CType(resources.GetObject("DropShipChk.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DropShipChk.Size = CType(resources.GetObject("DropShipChk.Size"), System.Drawing.Size)
        Me.DropShipChk.TabIndex = CType(resources.GetObject("DropShipChk.TabIndex"), Integer)
        Me.DropShipChk.Text = resources.GetString("DropShipChk.Text")
        Me.DropShipChk.TextAlign = CType(resources.GetObject("DropShipChk.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DropShipChk, resources.GetString("DropShipChk.ToolTip"))
        Me.DropShipChk.Visible = CType(resources.GetObject("DropShipChk.Visible"), Boolean)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
        Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
        Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
        '
        'OffsetDaysLbl
        '
        Me.OffsetDaysLbl.AccessibleDescription = resources.GetString("OffsetDaysLbl.AccessibleDescription")
        Me.OffsetDaysLbl.AccessibleName = resources.GetString("OffsetDaysLbl.AccessibleName")
        Me.OffsetDaysLbl.Anchor = CType(resources.GetObject("OffsetDaysLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OffsetDaysLbl.AutoSize = CType(resources.GetObject("OffsetDaysLbl.AutoSize"), Boolean)
        Me.OffsetDaysLbl.BackColor = System.Drawing.SystemColors.Window
        Me.OffsetDaysLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OffsetDaysLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffsetDaysLbl.Dock = CType(resources.GetObject("OffsetDaysLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.OffsetDaysLbl.Enabled = CType(resources.GetObject("OffsetDaysLbl.Enabled"), Boolean)
        Me.OffsetDaysLbl.Font = CType(resources.GetObject("OffsetDaysLbl.Font"), System.Drawing.Font)
        Me.OffsetDaysLbl.ForeColor = System.Drawing.Color.Blue
        Me.OffsetDaysLbl.Image = CType(resources.GetObject("OffsetDaysLbl.Image"), System.Drawing.Image)
        Me.OffsetDaysLbl.ImageAlign = CType(resources.GetObject("OffsetDaysLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.OffsetDaysLbl.ImageIndex = CType(resources.GetObject("OffsetDaysLbl.ImageIndex"), Integer)
        Me.OffsetDaysLbl.ImeMode = CType(resources.GetObject("OffsetDaysLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OffsetDaysLbl.Location = CType(resources.GetObject("OffsetDaysLbl.Location"), System.Drawing.Point)
        Me.OffsetDaysLbl.Name = "OffsetDaysLbl"
        Me.OffsetDaysLbl.RightToLeft = CType(resources.GetObject("OffsetDaysLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OffsetDaysLbl.Size = CType(resources.GetObject("OffsetDaysLbl.Size"), System.Drawing.Size)
        Me.OffsetDaysLbl.TabIndex = CType(resources.GetObject("OffsetDaysLbl.TabIndex"), Integer)
        Me.OffsetDaysLbl.Text = resources.GetString("OffsetDaysLbl.Text")
        Me.OffsetDaysLbl.TextAlign = CType(resources.GetObject("OffsetDaysLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.OffsetDaysLbl, resources.GetString("OffsetDaysLbl.ToolTip"))
        Me.OffsetDaysLbl.Visible = CType(resources.GetObject("OffsetDaysLbl.Visible"), Boolean)
        '
        'NewECOFrm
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
        Me.Controls.Add(Me.OffsetDaysLbl)
        Me.Controls.Add(Me.DropShipChk)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.OriginatorCmb)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.EnterAsyTxt)
        Me.Controls.Add(Me.SearchAsyLst)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.CreateCmd)
        Me.Controls.Add(Me.EcoTxt)
        Me.Controls.Add(Me.ReleasedLbl)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TypeOfAssyLbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AssyHrsLbl)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AssyRevLevelLbl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SelectedAssyNum)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.AsyPicture)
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
        Me.Name = "NewECOFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.SearchByFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	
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
	Public WithEvents OriginatorCmb As System.Windows.Forms.ComboBox
    Public WithEvents AssyNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents AssyNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents EnterAsyTxt As System.Windows.Forms.TextBox
    Public WithEvents SearchAsyLst As System.Windows.Forms.ListBox
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents CreateCmd As System.Windows.Forms.Button
    Public WithEvents EcoTxt As System.Windows.Forms.TextBox
	Public WithEvents ReleasedLbl As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents TypeOfAssyLbl As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents AssyHrsLbl As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents AssyRevLevelLbl As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents SelectedAssyNum As System.Windows.Forms.Label
	Public WithEvents NameLbl As System.Windows.Forms.Label
	Public WithEvents AsyPicture As System.Windows.Forms.PictureBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents DropShipChk As System.Windows.Forms.CheckBox
	Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents OffsetDaysLbl As System.Windows.Forms.Label
#End Region
End Class
