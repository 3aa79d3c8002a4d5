Partial Class WorkOrderFrm
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(WorkOrderFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ContinueReturn = New System.Windows.Forms.Button
		Me.SerialNumberFrame = New System.Windows.Forms.GroupBox
		Me.NumberNeededLbl = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.AssemblyLbl = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.StockNumLbl1 = New System.Windows.Forms.Label
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Lbl1 = New System.Windows.Forms.Label
		Me.ContinueCmd = New System.Windows.Forms.Button
		Me.SerialNumberLst = New System.Windows.Forms.CheckedListBox
		Me.SubLevelQtyLst = New System.Windows.Forms.ListBox
		Me.SubLevelLst = New System.Windows.Forms.ListBox
		Me.WOSearchLst = New System.Windows.Forms.ListBox
		Me.WOSearchLst1 = New System.Windows.Forms.ListBox
		Me.ItemModifyFrame = New System.Windows.Forms.GroupBox
		Me.AddTemplateCmd = New System.Windows.Forms.Button
		Me.RemoveItemCmd = New System.Windows.Forms.Button
		Me.EditItemCmd = New System.Windows.Forms.Button
		Me.AddItemCmd = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.CostCodeCmb = New System.Windows.Forms.ComboBox
		Me.CostCodeLbl = New System.Windows.Forms.Label
		Me.WODateClosedTxt = New System.Windows.Forms.TextBox
		Me.WODateCreatedTxt = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.DateClosedLbl = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.WOCurrentStatusLbl = New System.Windows.Forms.Label
		Me.WOSearchByFrame = New System.Windows.Forms.GroupBox
		Me.PartNumOpt = New System.Windows.Forms.RadioButton
		Me.WONameOpt = New System.Windows.Forms.RadioButton
		Me.WorkStationOpt = New System.Windows.Forms.RadioButton
		Me.OnlyOpenWOChk = New System.Windows.Forms.CheckBox
		Me.WOAssyNumOpt = New System.Windows.Forms.RadioButton
		Me.WONumOpt = New System.Windows.Forms.RadioButton
		Me.EnterWOTxt = New System.Windows.Forms.TextBox
		Me.ItemControlFrame = New System.Windows.Forms.GroupBox
		Me.WorkorderIncludeSubLevelsLbl = New System.Windows.Forms.Label
		Me.TransferItemCmd = New System.Windows.Forms.Button
		Me.IssueItemCmd = New System.Windows.Forms.Button
		Me.PrintShortageCmd = New System.Windows.Forms.Button
		Me.PrintKitLabelsCmd = New System.Windows.Forms.Button
		Me.PrintKitListCmd = New System.Windows.Forms.Button
		Me.EnterAsyTxt = New System.Windows.Forms.TextBox
		Me.AssySearchByFrame = New System.Windows.Forms.GroupBox
		Me.AssyNumOpt = New System.Windows.Forms.RadioButton
		Me.AssyNameOpt = New System.Windows.Forms.RadioButton
		Me.SearchAsyLst = New System.Windows.Forms.ListBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.CreateTravelerCmd = New System.Windows.Forms.Button
		Me.IncludePicturesChk = New System.Windows.Forms.CheckBox
		Me.ChangeWoName = New System.Windows.Forms.Button
		Me.PrintCmd = New System.Windows.Forms.Button
		Me.PrintWOShortageCmd = New System.Windows.Forms.Button
		Me.CreateNewCmd = New System.Windows.Forms.Button
		Me.EditCmd = New System.Windows.Forms.Button
		Me.DeleteCmd = New System.Windows.Forms.Button
		Me.WOFrame = New System.Windows.Forms.GroupBox
		Me.WorkStationTxt = New System.Windows.Forms.TextBox
		Me.WOItemComment = New System.Windows.Forms.RichTextBox
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.WOItemLaborHrsEaTxt = New System.Windows.Forms.TextBox
		Me.WOItemRevTxt = New System.Windows.Forms.TextBox
		Me.WOItemBacktoStockTxt = New System.Windows.Forms.TextBox
		Me.WOItemDateIssuedTxt = New System.Windows.Forms.TextBox
		Me.WOItemDateClosedTxt = New System.Windows.Forms.TextBox
		Me.WOItemClosedChk = New System.Windows.Forms.CheckBox
		Me.IssueShortageCmd = New System.Windows.Forms.Button
		Me.WOItemQtyTxt = New System.Windows.Forms.TextBox
		Me.PartShortFrame = New System.Windows.Forms.GroupBox
		Me.PartShortageLst = New System.Windows.Forms.ListBox
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.QtyOnOrderLbl = New System.Windows.Forms.Label
		Me.ShipDateLbl = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.QtyShortLbl = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.PoNumLbl = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.QtyInStockLbl = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.ManfPartNumLbl = New System.Windows.Forms.Label
		Me.WOItemList = New System.Windows.Forms.ListBox
		Me.Picture2 = New System.Windows.Forms.PictureBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Picture3 = New System.Windows.Forms.PictureBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.MSComm1 = New AxMSCommLib.AxMSComm
		Me.Label14 = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.NameLbl = New System.Windows.Forms.Label
		Me.DoWhatLbl = New System.Windows.Forms.Label
		Me.WOCommentTxt = New System.Windows.Forms.RichTextBox
		Me.WOSearchAssyLst = New System.Windows.Forms.ListBox
		Me.WOSearchPartsLst = New System.Windows.Forms.ListBox
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.SerialNumLst = New System.Windows.Forms.ListBox
		Me.SerialNumQtylst = New System.Windows.Forms.ListBox
		Me.SerialNumbersTransferedRtxt = New System.Windows.Forms.RichTextBox
		Me.SerialNumberFrame.SuspendLayout()
		Me.ItemModifyFrame.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.WOSearchByFrame.SuspendLayout()
		Me.ItemControlFrame.SuspendLayout()
		Me.AssySearchByFrame.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.WOFrame.SuspendLayout()
		Me.PartShortFrame.SuspendLayout()
		CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ContinueReturn
		'
		Me.ContinueReturn.BackColor = System.Drawing.SystemColors.Control
		Me.ContinueReturn.Cursor = System.Windows.Forms.Cursors.Default
		Me.ContinueReturn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ContinueReturn.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ContinueReturn.Location = New System.Drawing.Point(5, 635)
		Me.ContinueReturn.Name = "ContinueReturn"
		Me.ContinueReturn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ContinueReturn.Size = New System.Drawing.Size(237, 25)
		Me.ContinueReturn.TabIndex = 94
		Me.ContinueReturn.Text = "Continue"
		Me.ContinueReturn.Visible = False
		'
		'SerialNumberFrame
		'
		Me.SerialNumberFrame.BackColor = System.Drawing.SystemColors.Control
		Me.SerialNumberFrame.Controls.Add(Me.NumberNeededLbl)
		Me.SerialNumberFrame.Controls.Add(Me.Image1)
		Me.SerialNumberFrame.Controls.Add(Me.AssemblyLbl)
		Me.SerialNumberFrame.Controls.Add(Me.Label18)
		Me.SerialNumberFrame.Controls.Add(Me.StockNumLbl1)
		Me.SerialNumberFrame.Controls.Add(Me.Image2)
		Me.SerialNumberFrame.Controls.Add(Me.Lbl1)
		Me.SerialNumberFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SerialNumberFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SerialNumberFrame.Location = New System.Drawing.Point(5, 310)
		Me.SerialNumberFrame.Name = "SerialNumberFrame"
		Me.SerialNumberFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SerialNumberFrame.Size = New System.Drawing.Size(255, 133)
		Me.SerialNumberFrame.TabIndex = 88
		Me.SerialNumberFrame.TabStop = False
		Me.SerialNumberFrame.Visible = False
		'
		'NumberNeededLbl
		'
		Me.NumberNeededLbl.BackColor = System.Drawing.SystemColors.Control
		Me.NumberNeededLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.NumberNeededLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NumberNeededLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NumberNeededLbl.Location = New System.Drawing.Point(12, 68)
		Me.NumberNeededLbl.Name = "NumberNeededLbl"
		Me.NumberNeededLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NumberNeededLbl.Size = New System.Drawing.Size(48, 21)
		Me.NumberNeededLbl.TabIndex = 93
		Me.NumberNeededLbl.Text = "Label21"
		Me.NumberNeededLbl.Visible = False
		'
		'Image1
		'
		Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(176, 16)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(57, 49)
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1.TabIndex = 94
		Me.Image1.TabStop = False
		'
		'AssemblyLbl
		'
		Me.AssemblyLbl.BackColor = System.Drawing.SystemColors.Window
		Me.AssemblyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.AssemblyLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.AssemblyLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AssemblyLbl.Location = New System.Drawing.Point(8, 40)
		Me.AssemblyLbl.Name = "AssemblyLbl"
		Me.AssemblyLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AssemblyLbl.Size = New System.Drawing.Size(161, 17)
		Me.AssemblyLbl.TabIndex = 92
		Me.AssemblyLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(52, 20)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(108, 17)
		Me.Label18.TabIndex = 91
		Me.Label18.Text = "Assembly Number"
		'
		'StockNumLbl1
		'
		Me.StockNumLbl1.BackColor = System.Drawing.SystemColors.Window
		Me.StockNumLbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StockNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.StockNumLbl1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.StockNumLbl1.Location = New System.Drawing.Point(8, 104)
		Me.StockNumLbl1.Name = "StockNumLbl1"
		Me.StockNumLbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StockNumLbl1.Size = New System.Drawing.Size(161, 17)
		Me.StockNumLbl1.TabIndex = 90
		Me.StockNumLbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Image2
		'
		Me.Image2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(176, 76)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(57, 49)
		Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image2.TabIndex = 95
		Me.Image2.TabStop = False
		'
		'Lbl1
		'
		Me.Lbl1.BackColor = System.Drawing.SystemColors.Control
		Me.Lbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Lbl1.Location = New System.Drawing.Point(56, 84)
		Me.Lbl1.Name = "Lbl1"
		Me.Lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl1.Size = New System.Drawing.Size(94, 17)
		Me.Lbl1.TabIndex = 89
		Me.Lbl1.Text = "Stock Number"
		'
		'ContinueCmd
		'
		Me.ContinueCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ContinueCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.ContinueCmd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ContinueCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ContinueCmd.Location = New System.Drawing.Point(5, 635)
		Me.ContinueCmd.Name = "ContinueCmd"
		Me.ContinueCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ContinueCmd.Size = New System.Drawing.Size(237, 25)
		Me.ContinueCmd.TabIndex = 87
		Me.ContinueCmd.Text = "Continue"
		Me.ContinueCmd.Visible = False
		'
		'SerialNumberLst
		'
		Me.SerialNumberLst.BackColor = System.Drawing.SystemColors.Window
		Me.SerialNumberLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SerialNumberLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SerialNumberLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SerialNumberLst.Location = New System.Drawing.Point(5, 440)
		Me.SerialNumberLst.Name = "SerialNumberLst"
		Me.SerialNumberLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SerialNumberLst.Size = New System.Drawing.Size(250, 184)
		Me.SerialNumberLst.TabIndex = 86
		Me.SerialNumberLst.Visible = False
		'
		'SubLevelQtyLst
		'
		Me.SubLevelQtyLst.BackColor = System.Drawing.SystemColors.Window
		Me.SubLevelQtyLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SubLevelQtyLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SubLevelQtyLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SubLevelQtyLst.ItemHeight = 14
		Me.SubLevelQtyLst.Location = New System.Drawing.Point(700, 320)
		Me.SubLevelQtyLst.Name = "SubLevelQtyLst"
		Me.SubLevelQtyLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SubLevelQtyLst.Size = New System.Drawing.Size(41, 18)
		Me.SubLevelQtyLst.TabIndex = 85
		Me.SubLevelQtyLst.Visible = False
		'
		'SubLevelLst
		'
		Me.SubLevelLst.BackColor = System.Drawing.SystemColors.Window
		Me.SubLevelLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SubLevelLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SubLevelLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SubLevelLst.ItemHeight = 14
		Me.SubLevelLst.Location = New System.Drawing.Point(710, 320)
		Me.SubLevelLst.Name = "SubLevelLst"
		Me.SubLevelLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SubLevelLst.Size = New System.Drawing.Size(45, 18)
		Me.SubLevelLst.TabIndex = 84
		Me.SubLevelLst.Visible = False
		'
		'WOSearchLst
		'
		Me.WOSearchLst.BackColor = System.Drawing.SystemColors.Window
		Me.WOSearchLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOSearchLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOSearchLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOSearchLst.ItemHeight = 14
		Me.WOSearchLst.Location = New System.Drawing.Point(260, 430)
		Me.WOSearchLst.Name = "WOSearchLst"
		Me.WOSearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOSearchLst.Size = New System.Drawing.Size(349, 158)
		Me.WOSearchLst.TabIndex = 56
		Me.WOSearchLst.Visible = False
		'
		'WOSearchLst1
		'
		Me.WOSearchLst1.BackColor = System.Drawing.SystemColors.Window
		Me.WOSearchLst1.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOSearchLst1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOSearchLst1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOSearchLst1.ItemHeight = 14
		Me.WOSearchLst1.Location = New System.Drawing.Point(260, 430)
		Me.WOSearchLst1.Name = "WOSearchLst1"
		Me.WOSearchLst1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOSearchLst1.Size = New System.Drawing.Size(349, 158)
		Me.WOSearchLst1.TabIndex = 77
		Me.WOSearchLst1.Visible = False
		'
		'ItemModifyFrame
		'
		Me.ItemModifyFrame.BackColor = System.Drawing.SystemColors.Control
		Me.ItemModifyFrame.Controls.Add(Me.AddTemplateCmd)
		Me.ItemModifyFrame.Controls.Add(Me.RemoveItemCmd)
		Me.ItemModifyFrame.Controls.Add(Me.EditItemCmd)
		Me.ItemModifyFrame.Controls.Add(Me.AddItemCmd)
		Me.ItemModifyFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ItemModifyFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ItemModifyFrame.Location = New System.Drawing.Point(785, 315)
		Me.ItemModifyFrame.Name = "ItemModifyFrame"
		Me.ItemModifyFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ItemModifyFrame.Size = New System.Drawing.Size(133, 145)
		Me.ItemModifyFrame.TabIndex = 71
		Me.ItemModifyFrame.TabStop = False
		Me.ItemModifyFrame.Visible = False
		'
		'AddTemplateCmd
		'
		Me.AddTemplateCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddTemplateCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddTemplateCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddTemplateCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddTemplateCmd.Location = New System.Drawing.Point(28, 100)
		Me.AddTemplateCmd.Name = "AddTemplateCmd"
		Me.AddTemplateCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddTemplateCmd.Size = New System.Drawing.Size(81, 30)
		Me.AddTemplateCmd.TabIndex = 76
		Me.AddTemplateCmd.Text = "Get and Add Template"
		'
		'RemoveItemCmd
		'
		Me.RemoveItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.RemoveItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.RemoveItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RemoveItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RemoveItemCmd.Location = New System.Drawing.Point(28, 72)
		Me.RemoveItemCmd.Name = "RemoveItemCmd"
		Me.RemoveItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RemoveItemCmd.Size = New System.Drawing.Size(81, 21)
		Me.RemoveItemCmd.TabIndex = 74
		Me.RemoveItemCmd.Text = "Remove Item"
		'
		'EditItemCmd
		'
		Me.EditItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EditItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditItemCmd.Location = New System.Drawing.Point(28, 44)
		Me.EditItemCmd.Name = "EditItemCmd"
		Me.EditItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EditItemCmd.Size = New System.Drawing.Size(81, 21)
		Me.EditItemCmd.TabIndex = 73
		Me.EditItemCmd.Text = "Edit Item"
		'
		'AddItemCmd
		'
		Me.AddItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddItemCmd.Location = New System.Drawing.Point(28, 16)
		Me.AddItemCmd.Name = "AddItemCmd"
		Me.AddItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddItemCmd.Size = New System.Drawing.Size(81, 21)
		Me.AddItemCmd.TabIndex = 72
		Me.AddItemCmd.Text = "Add Item"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.CostCodeCmb)
		Me.Frame3.Controls.Add(Me.CostCodeLbl)
		Me.Frame3.Controls.Add(Me.WODateClosedTxt)
		Me.Frame3.Controls.Add(Me.WODateCreatedTxt)
		Me.Frame3.Controls.Add(Me.Label9)
		Me.Frame3.Controls.Add(Me.DateClosedLbl)
		Me.Frame3.Controls.Add(Me.Label7)
		Me.Frame3.Controls.Add(Me.WOCurrentStatusLbl)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(110, 312)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(150, 200)
		Me.Frame3.TabIndex = 63
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Work Order Status"
		'
		'CostCodeCmb
		'
		Me.CostCodeCmb.BackColor = System.Drawing.SystemColors.Window
		Me.CostCodeCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.CostCodeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CostCodeCmb.Enabled = False
		Me.CostCodeCmb.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CostCodeCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CostCodeCmb.Location = New System.Drawing.Point(5, 160)
		Me.CostCodeCmb.Name = "CostCodeCmb"
		Me.CostCodeCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CostCodeCmb.Size = New System.Drawing.Size(140, 23)
		Me.CostCodeCmb.TabIndex = 102
		Me.CostCodeCmb.Visible = False
		'
		'CostCodeLbl
		'
		Me.CostCodeLbl.Location = New System.Drawing.Point(45, 145)
		Me.CostCodeLbl.Name = "CostCodeLbl"
		Me.CostCodeLbl.Size = New System.Drawing.Size(60, 15)
		Me.CostCodeLbl.TabIndex = 101
		Me.CostCodeLbl.Text = "Cost Code"
		Me.CostCodeLbl.Visible = False
		'
		'WODateClosedTxt
		'
		Me.WODateClosedTxt.AcceptsReturn = True
		Me.WODateClosedTxt.AutoSize = False
		Me.WODateClosedTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WODateClosedTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WODateClosedTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WODateClosedTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WODateClosedTxt.Location = New System.Drawing.Point(40, 75)
		Me.WODateClosedTxt.MaxLength = 0
		Me.WODateClosedTxt.Name = "WODateClosedTxt"
		Me.WODateClosedTxt.ReadOnly = True
		Me.WODateClosedTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WODateClosedTxt.Size = New System.Drawing.Size(65, 21)
		Me.WODateClosedTxt.TabIndex = 68
		Me.WODateClosedTxt.Text = ""
		'
		'WODateCreatedTxt
		'
		Me.WODateCreatedTxt.AcceptsReturn = True
		Me.WODateCreatedTxt.AutoSize = False
		Me.WODateCreatedTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WODateCreatedTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WODateCreatedTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WODateCreatedTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WODateCreatedTxt.Location = New System.Drawing.Point(40, 35)
		Me.WODateCreatedTxt.MaxLength = 0
		Me.WODateCreatedTxt.Name = "WODateCreatedTxt"
		Me.WODateCreatedTxt.ReadOnly = True
		Me.WODateCreatedTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WODateCreatedTxt.Size = New System.Drawing.Size(65, 21)
		Me.WODateCreatedTxt.TabIndex = 65
		Me.WODateCreatedTxt.Text = ""
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(35, 105)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(77, 17)
		Me.Label9.TabIndex = 70
		Me.Label9.Text = "Current Status"
		'
		'DateClosedLbl
		'
		Me.DateClosedLbl.BackColor = System.Drawing.SystemColors.Control
		Me.DateClosedLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DateClosedLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DateClosedLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DateClosedLbl.Location = New System.Drawing.Point(40, 60)
		Me.DateClosedLbl.Name = "DateClosedLbl"
		Me.DateClosedLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DateClosedLbl.Size = New System.Drawing.Size(65, 17)
		Me.DateClosedLbl.TabIndex = 69
		Me.DateClosedLbl.Text = "Date Closed"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(40, 20)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(75, 17)
		Me.Label7.TabIndex = 66
		Me.Label7.Text = "Date Created"
		'
		'WOCurrentStatusLbl
		'
		Me.WOCurrentStatusLbl.BackColor = System.Drawing.SystemColors.Window
		Me.WOCurrentStatusLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.WOCurrentStatusLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOCurrentStatusLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOCurrentStatusLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.WOCurrentStatusLbl.Location = New System.Drawing.Point(40, 125)
		Me.WOCurrentStatusLbl.Name = "WOCurrentStatusLbl"
		Me.WOCurrentStatusLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOCurrentStatusLbl.Size = New System.Drawing.Size(69, 17)
		Me.WOCurrentStatusLbl.TabIndex = 64
		Me.WOCurrentStatusLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'WOSearchByFrame
		'
		Me.WOSearchByFrame.BackColor = System.Drawing.SystemColors.Control
		Me.WOSearchByFrame.Controls.Add(Me.PartNumOpt)
		Me.WOSearchByFrame.Controls.Add(Me.WONameOpt)
		Me.WOSearchByFrame.Controls.Add(Me.WorkStationOpt)
		Me.WOSearchByFrame.Controls.Add(Me.OnlyOpenWOChk)
		Me.WOSearchByFrame.Controls.Add(Me.WOAssyNumOpt)
		Me.WOSearchByFrame.Controls.Add(Me.WONumOpt)
		Me.WOSearchByFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOSearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WOSearchByFrame.Location = New System.Drawing.Point(785, 470)
		Me.WOSearchByFrame.Name = "WOSearchByFrame"
		Me.WOSearchByFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOSearchByFrame.Size = New System.Drawing.Size(130, 150)
		Me.WOSearchByFrame.TabIndex = 58
		Me.WOSearchByFrame.TabStop = False
		Me.WOSearchByFrame.Text = "Search By"
		'
		'PartNumOpt
		'
		Me.PartNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.PartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.PartNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PartNumOpt.Location = New System.Drawing.Point(12, 64)
		Me.PartNumOpt.Name = "PartNumOpt"
		Me.PartNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PartNumOpt.Size = New System.Drawing.Size(97, 13)
		Me.PartNumOpt.TabIndex = 82
		Me.PartNumOpt.TabStop = True
		Me.PartNumOpt.Text = "Part Number"
		'
		'WONameOpt
		'
		Me.WONameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.WONameOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.WONameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WONameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WONameOpt.Location = New System.Drawing.Point(12, 32)
		Me.WONameOpt.Name = "WONameOpt"
		Me.WONameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WONameOpt.Size = New System.Drawing.Size(85, 13)
		Me.WONameOpt.TabIndex = 67
		Me.WONameOpt.TabStop = True
		Me.WONameOpt.Text = "W.O. Name"
		'
		'WorkStationOpt
		'
		Me.WorkStationOpt.BackColor = System.Drawing.SystemColors.Control
		Me.WorkStationOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.WorkStationOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WorkStationOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WorkStationOpt.Location = New System.Drawing.Point(12, 80)
		Me.WorkStationOpt.Name = "WorkStationOpt"
		Me.WorkStationOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WorkStationOpt.Size = New System.Drawing.Size(97, 13)
		Me.WorkStationOpt.TabIndex = 62
		Me.WorkStationOpt.TabStop = True
		Me.WorkStationOpt.Text = "Work Station"
		'
		'OnlyOpenWOChk
		'
		Me.OnlyOpenWOChk.BackColor = System.Drawing.SystemColors.Control
		Me.OnlyOpenWOChk.Checked = True
		Me.OnlyOpenWOChk.CheckState = System.Windows.Forms.CheckState.Checked
		Me.OnlyOpenWOChk.Cursor = System.Windows.Forms.Cursors.Default
		Me.OnlyOpenWOChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OnlyOpenWOChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OnlyOpenWOChk.Location = New System.Drawing.Point(10, 100)
		Me.OnlyOpenWOChk.Name = "OnlyOpenWOChk"
		Me.OnlyOpenWOChk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OnlyOpenWOChk.Size = New System.Drawing.Size(117, 17)
		Me.OnlyOpenWOChk.TabIndex = 61
		Me.OnlyOpenWOChk.Text = "Only Open W.O.'s"
		'
		'WOAssyNumOpt
		'
		Me.WOAssyNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.WOAssyNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOAssyNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOAssyNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WOAssyNumOpt.Location = New System.Drawing.Point(12, 48)
		Me.WOAssyNumOpt.Name = "WOAssyNumOpt"
		Me.WOAssyNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOAssyNumOpt.Size = New System.Drawing.Size(97, 13)
		Me.WOAssyNumOpt.TabIndex = 60
		Me.WOAssyNumOpt.TabStop = True
		Me.WOAssyNumOpt.Text = "Assy Number"
		'
		'WONumOpt
		'
		Me.WONumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.WONumOpt.Checked = True
		Me.WONumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.WONumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WONumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WONumOpt.Location = New System.Drawing.Point(12, 16)
		Me.WONumOpt.Name = "WONumOpt"
		Me.WONumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WONumOpt.Size = New System.Drawing.Size(98, 13)
		Me.WONumOpt.TabIndex = 59
		Me.WONumOpt.TabStop = True
		Me.WONumOpt.Text = "Work Order #"
		'
		'EnterWOTxt
		'
		Me.EnterWOTxt.AcceptsReturn = True
		Me.EnterWOTxt.AutoSize = False
		Me.EnterWOTxt.BackColor = System.Drawing.SystemColors.Window
		Me.EnterWOTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.EnterWOTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnterWOTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnterWOTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnterWOTxt.Location = New System.Drawing.Point(260, 595)
		Me.EnterWOTxt.MaxLength = 0
		Me.EnterWOTxt.Name = "EnterWOTxt"
		Me.EnterWOTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnterWOTxt.Size = New System.Drawing.Size(349, 23)
		Me.EnterWOTxt.TabIndex = 0
		Me.EnterWOTxt.Text = ""
		'
		'ItemControlFrame
		'
		Me.ItemControlFrame.BackColor = System.Drawing.SystemColors.Control
		Me.ItemControlFrame.Controls.Add(Me.WorkorderIncludeSubLevelsLbl)
		Me.ItemControlFrame.Controls.Add(Me.TransferItemCmd)
		Me.ItemControlFrame.Controls.Add(Me.IssueItemCmd)
		Me.ItemControlFrame.Controls.Add(Me.PrintShortageCmd)
		Me.ItemControlFrame.Controls.Add(Me.PrintKitLabelsCmd)
		Me.ItemControlFrame.Controls.Add(Me.PrintKitListCmd)
		Me.ItemControlFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ItemControlFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ItemControlFrame.Location = New System.Drawing.Point(260, 305)
		Me.ItemControlFrame.Name = "ItemControlFrame"
		Me.ItemControlFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ItemControlFrame.Size = New System.Drawing.Size(357, 105)
		Me.ItemControlFrame.TabIndex = 21
		Me.ItemControlFrame.TabStop = False
		Me.ItemControlFrame.Visible = False
		'
		'WorkorderIncludeSubLevelsLbl
		'
		Me.WorkorderIncludeSubLevelsLbl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WorkorderIncludeSubLevelsLbl.ForeColor = System.Drawing.Color.MediumOrchid
		Me.WorkorderIncludeSubLevelsLbl.Location = New System.Drawing.Point(45, 83)
		Me.WorkorderIncludeSubLevelsLbl.Name = "WorkorderIncludeSubLevelsLbl"
		Me.WorkorderIncludeSubLevelsLbl.Size = New System.Drawing.Size(255, 19)
		Me.WorkorderIncludeSubLevelsLbl.TabIndex = 103
		Me.WorkorderIncludeSubLevelsLbl.Text = "Include Sub Levels is Turned ON"
		Me.WorkorderIncludeSubLevelsLbl.Visible = False
		'
		'TransferItemCmd
		'
		Me.TransferItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.TransferItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.TransferItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TransferItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TransferItemCmd.Location = New System.Drawing.Point(265, 15)
		Me.TransferItemCmd.Name = "TransferItemCmd"
		Me.TransferItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TransferItemCmd.Size = New System.Drawing.Size(87, 64)
		Me.TransferItemCmd.TabIndex = 45
		Me.TransferItemCmd.Text = "Transfer Assembled Item From WIP to Stock"
		'
		'IssueItemCmd
		'
		Me.IssueItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.IssueItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.IssueItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IssueItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IssueItemCmd.Location = New System.Drawing.Point(175, 16)
		Me.IssueItemCmd.Name = "IssueItemCmd"
		Me.IssueItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IssueItemCmd.Size = New System.Drawing.Size(83, 64)
		Me.IssueItemCmd.TabIndex = 44
		Me.IssueItemCmd.Text = "Issue Item Parts From Stock To WIP"
		'
		'PrintShortageCmd
		'
		Me.PrintShortageCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintShortageCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintShortageCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintShortageCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintShortageCmd.Location = New System.Drawing.Point(90, 15)
		Me.PrintShortageCmd.Name = "PrintShortageCmd"
		Me.PrintShortageCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintShortageCmd.Size = New System.Drawing.Size(76, 30)
		Me.PrintShortageCmd.TabIndex = 43
		Me.PrintShortageCmd.Text = "Print Shortage"
		'
		'PrintKitLabelsCmd
		'
		Me.PrintKitLabelsCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintKitLabelsCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintKitLabelsCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintKitLabelsCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintKitLabelsCmd.Location = New System.Drawing.Point(5, 55)
		Me.PrintKitLabelsCmd.Name = "PrintKitLabelsCmd"
		Me.PrintKitLabelsCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintKitLabelsCmd.Size = New System.Drawing.Size(160, 25)
		Me.PrintKitLabelsCmd.TabIndex = 42
		Me.PrintKitLabelsCmd.Text = "Print Barcode Kit Labels"
		'
		'PrintKitListCmd
		'
		Me.PrintKitListCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintKitListCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintKitListCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintKitListCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintKitListCmd.Location = New System.Drawing.Point(5, 15)
		Me.PrintKitListCmd.Name = "PrintKitListCmd"
		Me.PrintKitListCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintKitListCmd.Size = New System.Drawing.Size(75, 30)
		Me.PrintKitListCmd.TabIndex = 22
		Me.PrintKitListCmd.Text = "Print Kit List"
		'
		'EnterAsyTxt
		'
		Me.EnterAsyTxt.AcceptsReturn = True
		Me.EnterAsyTxt.AutoSize = False
		Me.EnterAsyTxt.BackColor = System.Drawing.SystemColors.Window
		Me.EnterAsyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnterAsyTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnterAsyTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnterAsyTxt.Location = New System.Drawing.Point(260, 596)
		Me.EnterAsyTxt.MaxLength = 0
		Me.EnterAsyTxt.Name = "EnterAsyTxt"
		Me.EnterAsyTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnterAsyTxt.Size = New System.Drawing.Size(349, 23)
		Me.EnterAsyTxt.TabIndex = 18
		Me.EnterAsyTxt.Text = ""
		Me.EnterAsyTxt.Visible = False
		'
		'AssySearchByFrame
		'
		Me.AssySearchByFrame.BackColor = System.Drawing.SystemColors.Control
		Me.AssySearchByFrame.Controls.Add(Me.AssyNumOpt)
		Me.AssySearchByFrame.Controls.Add(Me.AssyNameOpt)
		Me.AssySearchByFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AssySearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AssySearchByFrame.Location = New System.Drawing.Point(792, 520)
		Me.AssySearchByFrame.Name = "AssySearchByFrame"
		Me.AssySearchByFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AssySearchByFrame.Size = New System.Drawing.Size(117, 53)
		Me.AssySearchByFrame.TabIndex = 14
		Me.AssySearchByFrame.TabStop = False
		Me.AssySearchByFrame.Text = "Search By"
		'
		'AssyNumOpt
		'
		Me.AssyNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.AssyNumOpt.Checked = True
		Me.AssyNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.AssyNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AssyNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AssyNumOpt.Location = New System.Drawing.Point(16, 16)
		Me.AssyNumOpt.Name = "AssyNumOpt"
		Me.AssyNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AssyNumOpt.Size = New System.Drawing.Size(89, 13)
		Me.AssyNumOpt.TabIndex = 16
		Me.AssyNumOpt.TabStop = True
		Me.AssyNumOpt.Text = "Assembly #"
		'
		'AssyNameOpt
		'
		Me.AssyNameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.AssyNameOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.AssyNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AssyNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AssyNameOpt.Location = New System.Drawing.Point(16, 28)
		Me.AssyNameOpt.Name = "AssyNameOpt"
		Me.AssyNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AssyNameOpt.Size = New System.Drawing.Size(97, 21)
		Me.AssyNameOpt.TabIndex = 15
		Me.AssyNameOpt.TabStop = True
		Me.AssyNameOpt.Text = "Description"
		'
		'SearchAsyLst
		'
		Me.SearchAsyLst.BackColor = System.Drawing.SystemColors.Window
		Me.SearchAsyLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SearchAsyLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SearchAsyLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SearchAsyLst.ItemHeight = 14
		Me.SearchAsyLst.Location = New System.Drawing.Point(260, 430)
		Me.SearchAsyLst.Name = "SearchAsyLst"
		Me.SearchAsyLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SearchAsyLst.Size = New System.Drawing.Size(349, 158)
		Me.SearchAsyLst.TabIndex = 13
		Me.SearchAsyLst.Visible = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.CreateTravelerCmd)
		Me.Frame1.Controls.Add(Me.IncludePicturesChk)
		Me.Frame1.Controls.Add(Me.ChangeWoName)
		Me.Frame1.Controls.Add(Me.PrintCmd)
		Me.Frame1.Controls.Add(Me.PrintWOShortageCmd)
		Me.Frame1.Controls.Add(Me.CreateNewCmd)
		Me.Frame1.Controls.Add(Me.EditCmd)
		Me.Frame1.Controls.Add(Me.DeleteCmd)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(5, 320)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(101, 313)
		Me.Frame1.TabIndex = 9
		Me.Frame1.TabStop = False
		'
		'CreateTravelerCmd
		'
		Me.CreateTravelerCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CreateTravelerCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CreateTravelerCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CreateTravelerCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CreateTravelerCmd.Location = New System.Drawing.Point(5, 225)
		Me.CreateTravelerCmd.Name = "CreateTravelerCmd"
		Me.CreateTravelerCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CreateTravelerCmd.Size = New System.Drawing.Size(89, 35)
		Me.CreateTravelerCmd.TabIndex = 85
		Me.CreateTravelerCmd.Text = "Create / View Traveler"
		'
		'IncludePicturesChk
		'
		Me.IncludePicturesChk.Location = New System.Drawing.Point(5, 265)
		Me.IncludePicturesChk.Name = "IncludePicturesChk"
		Me.IncludePicturesChk.Size = New System.Drawing.Size(85, 25)
		Me.IncludePicturesChk.TabIndex = 84
		Me.IncludePicturesChk.Text = "Include Pictures"
		'
		'ChangeWoName
		'
		Me.ChangeWoName.BackColor = System.Drawing.SystemColors.Control
		Me.ChangeWoName.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChangeWoName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChangeWoName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChangeWoName.Location = New System.Drawing.Point(5, 185)
		Me.ChangeWoName.Name = "ChangeWoName"
		Me.ChangeWoName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChangeWoName.Size = New System.Drawing.Size(89, 32)
		Me.ChangeWoName.TabIndex = 83
		Me.ChangeWoName.Text = "Edit W.O. Name"
		'
		'PrintCmd
		'
		Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintCmd.Location = New System.Drawing.Point(5, 115)
		Me.PrintCmd.Name = "PrintCmd"
		Me.PrintCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintCmd.Size = New System.Drawing.Size(89, 25)
		Me.PrintCmd.TabIndex = 55
		Me.PrintCmd.Text = "Print W.O. Info"
		'
		'PrintWOShortageCmd
		'
		Me.PrintWOShortageCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintWOShortageCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintWOShortageCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintWOShortageCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintWOShortageCmd.Location = New System.Drawing.Point(5, 145)
		Me.PrintWOShortageCmd.Name = "PrintWOShortageCmd"
		Me.PrintWOShortageCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintWOShortageCmd.Size = New System.Drawing.Size(89, 33)
		Me.PrintWOShortageCmd.TabIndex = 50
		Me.PrintWOShortageCmd.Text = "Print Current W.O. Shortages"
		'
		'CreateNewCmd
		'
		Me.CreateNewCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CreateNewCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CreateNewCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CreateNewCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CreateNewCmd.Location = New System.Drawing.Point(5, 20)
		Me.CreateNewCmd.Name = "CreateNewCmd"
		Me.CreateNewCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CreateNewCmd.Size = New System.Drawing.Size(89, 33)
		Me.CreateNewCmd.TabIndex = 12
		Me.CreateNewCmd.Text = "Create New Work Order"
		'
		'EditCmd
		'
		Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditCmd.Location = New System.Drawing.Point(5, 55)
		Me.EditCmd.Name = "EditCmd"
		Me.EditCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EditCmd.Size = New System.Drawing.Size(89, 25)
		Me.EditCmd.TabIndex = 11
		Me.EditCmd.Text = "Edit W.O."
		'
		'DeleteCmd
		'
		Me.DeleteCmd.BackColor = System.Drawing.SystemColors.Control
		Me.DeleteCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.DeleteCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DeleteCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DeleteCmd.Location = New System.Drawing.Point(5, 85)
		Me.DeleteCmd.Name = "DeleteCmd"
		Me.DeleteCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DeleteCmd.Size = New System.Drawing.Size(89, 25)
		Me.DeleteCmd.TabIndex = 10
		Me.DeleteCmd.Text = "Delete W.O."
		'
		'WOFrame
		'
		Me.WOFrame.BackColor = System.Drawing.SystemColors.Control
		Me.WOFrame.Controls.Add(Me.WorkStationTxt)
		Me.WOFrame.Controls.Add(Me.WOItemComment)
		Me.WOFrame.Controls.Add(Me.ProgressBar1)
		Me.WOFrame.Controls.Add(Me.WOItemLaborHrsEaTxt)
		Me.WOFrame.Controls.Add(Me.WOItemRevTxt)
		Me.WOFrame.Controls.Add(Me.WOItemBacktoStockTxt)
		Me.WOFrame.Controls.Add(Me.WOItemDateIssuedTxt)
		Me.WOFrame.Controls.Add(Me.WOItemDateClosedTxt)
		Me.WOFrame.Controls.Add(Me.WOItemClosedChk)
		Me.WOFrame.Controls.Add(Me.IssueShortageCmd)
		Me.WOFrame.Controls.Add(Me.WOItemQtyTxt)
		Me.WOFrame.Controls.Add(Me.PartShortFrame)
		Me.WOFrame.Controls.Add(Me.WOItemList)
		Me.WOFrame.Controls.Add(Me.Picture2)
		Me.WOFrame.Controls.Add(Me.Label3)
		Me.WOFrame.Controls.Add(Me.Label17)
		Me.WOFrame.Controls.Add(Me.Label16)
		Me.WOFrame.Controls.Add(Me.Label15)
		Me.WOFrame.Controls.Add(Me.Picture3)
		Me.WOFrame.Controls.Add(Me.Label11)
		Me.WOFrame.Controls.Add(Me.Label13)
		Me.WOFrame.Controls.Add(Me.Label12)
		Me.WOFrame.Controls.Add(Me.Label10)
		Me.WOFrame.Controls.Add(Me.Label1)
		Me.WOFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WOFrame.Location = New System.Drawing.Point(0, -4)
		Me.WOFrame.Name = "WOFrame"
		Me.WOFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOFrame.Size = New System.Drawing.Size(917, 313)
		Me.WOFrame.TabIndex = 23
		Me.WOFrame.TabStop = False
		Me.WOFrame.Visible = False
		'
		'WorkStationTxt
		'
		Me.WorkStationTxt.AcceptsReturn = True
		Me.WorkStationTxt.AutoSize = False
		Me.WorkStationTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WorkStationTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WorkStationTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WorkStationTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WorkStationTxt.Location = New System.Drawing.Point(170, 280)
		Me.WorkStationTxt.MaxLength = 0
		Me.WorkStationTxt.Name = "WorkStationTxt"
		Me.WorkStationTxt.ReadOnly = True
		Me.WorkStationTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WorkStationTxt.Size = New System.Drawing.Size(200, 21)
		Me.WorkStationTxt.TabIndex = 61
		Me.WorkStationTxt.Text = ""
		'
		'WOItemComment
		'
		Me.WOItemComment.Location = New System.Drawing.Point(770, 255)
		Me.WOItemComment.Name = "WOItemComment"
		Me.WOItemComment.ReadOnly = True
		Me.WOItemComment.Size = New System.Drawing.Size(140, 55)
		Me.WOItemComment.TabIndex = 60
		Me.WOItemComment.Text = ""
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(10, 255)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(760, 20)
		Me.ProgressBar1.TabIndex = 59
		Me.ProgressBar1.Visible = False
		'
		'WOItemLaborHrsEaTxt
		'
		Me.WOItemLaborHrsEaTxt.AcceptsReturn = True
		Me.WOItemLaborHrsEaTxt.AutoSize = False
		Me.WOItemLaborHrsEaTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WOItemLaborHrsEaTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WOItemLaborHrsEaTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemLaborHrsEaTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOItemLaborHrsEaTxt.Location = New System.Drawing.Point(696, 280)
		Me.WOItemLaborHrsEaTxt.MaxLength = 0
		Me.WOItemLaborHrsEaTxt.Name = "WOItemLaborHrsEaTxt"
		Me.WOItemLaborHrsEaTxt.ReadOnly = True
		Me.WOItemLaborHrsEaTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemLaborHrsEaTxt.Size = New System.Drawing.Size(65, 21)
		Me.WOItemLaborHrsEaTxt.TabIndex = 7
		Me.WOItemLaborHrsEaTxt.Text = ""
		'
		'WOItemRevTxt
		'
		Me.WOItemRevTxt.AcceptsReturn = True
		Me.WOItemRevTxt.AutoSize = False
		Me.WOItemRevTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WOItemRevTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WOItemRevTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemRevTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOItemRevTxt.Location = New System.Drawing.Point(92, 280)
		Me.WOItemRevTxt.MaxLength = 0
		Me.WOItemRevTxt.Name = "WOItemRevTxt"
		Me.WOItemRevTxt.ReadOnly = True
		Me.WOItemRevTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemRevTxt.Size = New System.Drawing.Size(65, 21)
		Me.WOItemRevTxt.TabIndex = 2
		Me.WOItemRevTxt.Text = ""
		'
		'WOItemBacktoStockTxt
		'
		Me.WOItemBacktoStockTxt.AcceptsReturn = True
		Me.WOItemBacktoStockTxt.AutoSize = False
		Me.WOItemBacktoStockTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WOItemBacktoStockTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WOItemBacktoStockTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemBacktoStockTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOItemBacktoStockTxt.Location = New System.Drawing.Point(464, 280)
		Me.WOItemBacktoStockTxt.MaxLength = 0
		Me.WOItemBacktoStockTxt.Name = "WOItemBacktoStockTxt"
		Me.WOItemBacktoStockTxt.ReadOnly = True
		Me.WOItemBacktoStockTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemBacktoStockTxt.Size = New System.Drawing.Size(65, 21)
		Me.WOItemBacktoStockTxt.TabIndex = 5
		Me.WOItemBacktoStockTxt.Text = ""
		'
		'WOItemDateIssuedTxt
		'
		Me.WOItemDateIssuedTxt.AcceptsReturn = True
		Me.WOItemDateIssuedTxt.AutoSize = False
		Me.WOItemDateIssuedTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WOItemDateIssuedTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WOItemDateIssuedTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemDateIssuedTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOItemDateIssuedTxt.Location = New System.Drawing.Point(380, 280)
		Me.WOItemDateIssuedTxt.MaxLength = 0
		Me.WOItemDateIssuedTxt.Name = "WOItemDateIssuedTxt"
		Me.WOItemDateIssuedTxt.ReadOnly = True
		Me.WOItemDateIssuedTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemDateIssuedTxt.Size = New System.Drawing.Size(65, 21)
		Me.WOItemDateIssuedTxt.TabIndex = 4
		Me.WOItemDateIssuedTxt.Text = ""
		'
		'WOItemDateClosedTxt
		'
		Me.WOItemDateClosedTxt.AcceptsReturn = True
		Me.WOItemDateClosedTxt.AutoSize = False
		Me.WOItemDateClosedTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WOItemDateClosedTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WOItemDateClosedTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemDateClosedTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOItemDateClosedTxt.Location = New System.Drawing.Point(612, 280)
		Me.WOItemDateClosedTxt.MaxLength = 0
		Me.WOItemDateClosedTxt.Name = "WOItemDateClosedTxt"
		Me.WOItemDateClosedTxt.ReadOnly = True
		Me.WOItemDateClosedTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemDateClosedTxt.Size = New System.Drawing.Size(65, 21)
		Me.WOItemDateClosedTxt.TabIndex = 6
		Me.WOItemDateClosedTxt.Text = ""
		'
		'WOItemClosedChk
		'
		Me.WOItemClosedChk.BackColor = System.Drawing.SystemColors.Control
		Me.WOItemClosedChk.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOItemClosedChk.Enabled = False
		Me.WOItemClosedChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemClosedChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WOItemClosedChk.Location = New System.Drawing.Point(568, 280)
		Me.WOItemClosedChk.Name = "WOItemClosedChk"
		Me.WOItemClosedChk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemClosedChk.Size = New System.Drawing.Size(29, 21)
		Me.WOItemClosedChk.TabIndex = 26
		Me.WOItemClosedChk.TabStop = False
		'
		'IssueShortageCmd
		'
		Me.IssueShortageCmd.BackColor = System.Drawing.SystemColors.Control
		Me.IssueShortageCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.IssueShortageCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IssueShortageCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IssueShortageCmd.Location = New System.Drawing.Point(780, 124)
		Me.IssueShortageCmd.Name = "IssueShortageCmd"
		Me.IssueShortageCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IssueShortageCmd.Size = New System.Drawing.Size(117, 17)
		Me.IssueShortageCmd.TabIndex = 25
		Me.IssueShortageCmd.Text = "Issue Shortage"
		Me.IssueShortageCmd.Visible = False
		'
		'WOItemQtyTxt
		'
		Me.WOItemQtyTxt.AcceptsReturn = True
		Me.WOItemQtyTxt.AutoSize = False
		Me.WOItemQtyTxt.BackColor = System.Drawing.SystemColors.Window
		Me.WOItemQtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WOItemQtyTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemQtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOItemQtyTxt.Location = New System.Drawing.Point(8, 280)
		Me.WOItemQtyTxt.MaxLength = 0
		Me.WOItemQtyTxt.Name = "WOItemQtyTxt"
		Me.WOItemQtyTxt.ReadOnly = True
		Me.WOItemQtyTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemQtyTxt.Size = New System.Drawing.Size(65, 21)
		Me.WOItemQtyTxt.TabIndex = 1
		Me.WOItemQtyTxt.Text = ""
		'
		'PartShortFrame
		'
		Me.PartShortFrame.BackColor = System.Drawing.SystemColors.Control
		Me.PartShortFrame.Controls.Add(Me.PartShortageLst)
		Me.PartShortFrame.Controls.Add(Me.Label20)
		Me.PartShortFrame.Controls.Add(Me.Label19)
		Me.PartShortFrame.Controls.Add(Me.QtyOnOrderLbl)
		Me.PartShortFrame.Controls.Add(Me.ShipDateLbl)
		Me.PartShortFrame.Controls.Add(Me.Label8)
		Me.PartShortFrame.Controls.Add(Me.QtyShortLbl)
		Me.PartShortFrame.Controls.Add(Me.Label6)
		Me.PartShortFrame.Controls.Add(Me.PoNumLbl)
		Me.PartShortFrame.Controls.Add(Me.Label5)
		Me.PartShortFrame.Controls.Add(Me.QtyInStockLbl)
		Me.PartShortFrame.Controls.Add(Me.Label4)
		Me.PartShortFrame.Controls.Add(Me.ManfPartNumLbl)
		Me.PartShortFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PartShortFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PartShortFrame.Location = New System.Drawing.Point(8, 12)
		Me.PartShortFrame.Name = "PartShortFrame"
		Me.PartShortFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PartShortFrame.Size = New System.Drawing.Size(761, 129)
		Me.PartShortFrame.TabIndex = 27
		Me.PartShortFrame.TabStop = False
		Me.PartShortFrame.Text = "Part Shortage"
		Me.PartShortFrame.Visible = False
		'
		'PartShortageLst
		'
		Me.PartShortageLst.BackColor = System.Drawing.SystemColors.Window
		Me.PartShortageLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.PartShortageLst.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PartShortageLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PartShortageLst.ItemHeight = 15
		Me.PartShortageLst.Location = New System.Drawing.Point(8, 16)
		Me.PartShortageLst.Name = "PartShortageLst"
		Me.PartShortageLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PartShortageLst.Size = New System.Drawing.Size(745, 64)
		Me.PartShortageLst.TabIndex = 28
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(570, 88)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(69, 13)
		Me.Label20.TabIndex = 81
		Me.Label20.Text = "Manf Part #"
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(115, 85)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(70, 13)
		Me.Label19.TabIndex = 80
		Me.Label19.Text = "Qty On Order"
		'
		'QtyOnOrderLbl
		'
		Me.QtyOnOrderLbl.BackColor = System.Drawing.SystemColors.Window
		Me.QtyOnOrderLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.QtyOnOrderLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyOnOrderLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QtyOnOrderLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyOnOrderLbl.Location = New System.Drawing.Point(192, 85)
		Me.QtyOnOrderLbl.Name = "QtyOnOrderLbl"
		Me.QtyOnOrderLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QtyOnOrderLbl.Size = New System.Drawing.Size(65, 17)
		Me.QtyOnOrderLbl.TabIndex = 79
		Me.QtyOnOrderLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'ShipDateLbl
		'
		Me.ShipDateLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ShipDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ShipDateLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShipDateLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ShipDateLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ShipDateLbl.Location = New System.Drawing.Point(316, 108)
		Me.ShipDateLbl.Name = "ShipDateLbl"
		Me.ShipDateLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShipDateLbl.Size = New System.Drawing.Size(73, 17)
		Me.ShipDateLbl.TabIndex = 37
		Me.ShipDateLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(264, 108)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(53, 17)
		Me.Label8.TabIndex = 36
		Me.Label8.Text = "Ship Date"
		'
		'QtyShortLbl
		'
		Me.QtyShortLbl.BackColor = System.Drawing.SystemColors.Window
		Me.QtyShortLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.QtyShortLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyShortLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QtyShortLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyShortLbl.Location = New System.Drawing.Point(192, 104)
		Me.QtyShortLbl.Name = "QtyShortLbl"
		Me.QtyShortLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QtyShortLbl.Size = New System.Drawing.Size(65, 17)
		Me.QtyShortLbl.TabIndex = 35
		Me.QtyShortLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(140, 105)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(56, 17)
		Me.Label6.TabIndex = 34
		Me.Label6.Text = "Qty Short"
		'
		'PoNumLbl
		'
		Me.PoNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.PoNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PoNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.PoNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PoNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PoNumLbl.Location = New System.Drawing.Point(316, 85)
		Me.PoNumLbl.Name = "PoNumLbl"
		Me.PoNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PoNumLbl.Size = New System.Drawing.Size(164, 17)
		Me.PoNumLbl.TabIndex = 33
		Me.PoNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(276, 88)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(41, 13)
		Me.Label5.TabIndex = 32
		Me.Label5.Text = "P.O. #"
		'
		'QtyInStockLbl
		'
		Me.QtyInStockLbl.BackColor = System.Drawing.SystemColors.Window
		Me.QtyInStockLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.QtyInStockLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyInStockLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QtyInStockLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyInStockLbl.Location = New System.Drawing.Point(72, 104)
		Me.QtyInStockLbl.Name = "QtyInStockLbl"
		Me.QtyInStockLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QtyInStockLbl.Size = New System.Drawing.Size(65, 17)
		Me.QtyInStockLbl.TabIndex = 31
		Me.QtyInStockLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 105)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(65, 17)
		Me.Label4.TabIndex = 30
		Me.Label4.Text = "Qty In Stock"
		'
		'ManfPartNumLbl
		'
		Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfPartNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ManfPartNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ManfPartNumLbl.Location = New System.Drawing.Point(450, 105)
		Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
		Me.ManfPartNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ManfPartNumLbl.Size = New System.Drawing.Size(305, 17)
		Me.ManfPartNumLbl.TabIndex = 29
		Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'WOItemList
		'
		Me.WOItemList.BackColor = System.Drawing.SystemColors.Window
		Me.WOItemList.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOItemList.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOItemList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOItemList.ItemHeight = 15
		Me.WOItemList.Location = New System.Drawing.Point(8, 144)
		Me.WOItemList.Name = "WOItemList"
		Me.WOItemList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOItemList.Size = New System.Drawing.Size(761, 109)
		Me.WOItemList.TabIndex = 24
		'
		'Picture2
		'
		Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.Location = New System.Drawing.Point(776, 12)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.Size = New System.Drawing.Size(129, 109)
		Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Picture2.TabIndex = 28
		Me.Picture2.TabStop = False
		Me.Picture2.Visible = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(236, 264)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(69, 17)
		Me.Label3.TabIndex = 57
		Me.Label3.Text = "Work Station"
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(675, 264)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(95, 13)
		Me.Label17.TabIndex = 54
		Me.Label17.Text = "Total Labor Hours"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(808, 240)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(65, 13)
		Me.Label16.TabIndex = 53
		Me.Label16.Text = "Comments"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(548, 264)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(57, 13)
		Me.Label15.TabIndex = 52
		Me.Label15.Text = "Item Closed"
		'
		'Picture3
		'
		Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.Location = New System.Drawing.Point(776, 144)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.Size = New System.Drawing.Size(129, 95)
		Me.Picture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Picture3.TabIndex = 58
		Me.Picture3.TabStop = False
		Me.Picture3.Visible = False
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(108, 264)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(41, 17)
		Me.Label11.TabIndex = 51
		Me.Label11.Text = "Rev #"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(456, 252)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(85, 25)
		Me.Label13.TabIndex = 41
		Me.Label13.Text = "Qty Assembled Returned to STK"
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(384, 264)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(61, 13)
		Me.Label12.TabIndex = 40
		Me.Label12.Text = "Date Issued"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(612, 264)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(65, 13)
		Me.Label10.TabIndex = 39
		Me.Label10.Text = "Date Closed"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(32, 264)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(29, 17)
		Me.Label1.TabIndex = 38
		Me.Label1.Text = "Qty"
		'
		'MSComm1
		'
		Me.MSComm1.Enabled = True
		Me.MSComm1.Location = New System.Drawing.Point(640, 312)
		Me.MSComm1.Name = "MSComm1"
		Me.MSComm1.OcxState = CType(resources.GetObject("MSComm1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.MSComm1.Size = New System.Drawing.Size(38, 38)
		Me.MSComm1.TabIndex = 95
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(668, 492)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(61, 13)
		Me.Label14.TabIndex = 76
		Me.Label14.Text = "Comment"
		'
		'Picture1
		'
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Location = New System.Drawing.Point(648, 396)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(101, 81)
		Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Picture1.TabIndex = 96
		Me.Picture1.TabStop = False
		Me.Picture1.Visible = False
		'
		'NameLbl
		'
		Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NameLbl.Location = New System.Drawing.Point(265, 410)
		Me.NameLbl.Name = "NameLbl"
		Me.NameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NameLbl.Size = New System.Drawing.Size(350, 20)
		Me.NameLbl.TabIndex = 20
		Me.NameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'DoWhatLbl
		'
		Me.DoWhatLbl.BackColor = System.Drawing.SystemColors.Control
		Me.DoWhatLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DoWhatLbl.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DoWhatLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.DoWhatLbl.Location = New System.Drawing.Point(316, 624)
		Me.DoWhatLbl.Name = "DoWhatLbl"
		Me.DoWhatLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DoWhatLbl.Size = New System.Drawing.Size(229, 25)
		Me.DoWhatLbl.TabIndex = 19
		Me.DoWhatLbl.Text = "Select Work Order"
		Me.DoWhatLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'WOCommentTxt
		'
		Me.WOCommentTxt.Location = New System.Drawing.Point(625, 505)
		Me.WOCommentTxt.Name = "WOCommentTxt"
		Me.WOCommentTxt.ReadOnly = True
		Me.WOCommentTxt.Size = New System.Drawing.Size(155, 115)
		Me.WOCommentTxt.TabIndex = 97
		Me.WOCommentTxt.Text = ""
		'
		'WOSearchAssyLst
		'
		Me.WOSearchAssyLst.BackColor = System.Drawing.SystemColors.Window
		Me.WOSearchAssyLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOSearchAssyLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOSearchAssyLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOSearchAssyLst.ItemHeight = 14
		Me.WOSearchAssyLst.Location = New System.Drawing.Point(260, 430)
		Me.WOSearchAssyLst.Name = "WOSearchAssyLst"
		Me.WOSearchAssyLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOSearchAssyLst.Size = New System.Drawing.Size(349, 158)
		Me.WOSearchAssyLst.TabIndex = 98
		Me.WOSearchAssyLst.Visible = False
		'
		'WOSearchPartsLst
		'
		Me.WOSearchPartsLst.BackColor = System.Drawing.SystemColors.Window
		Me.WOSearchPartsLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.WOSearchPartsLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOSearchPartsLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WOSearchPartsLst.ItemHeight = 14
		Me.WOSearchPartsLst.Location = New System.Drawing.Point(260, 430)
		Me.WOSearchPartsLst.Name = "WOSearchPartsLst"
		Me.WOSearchPartsLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WOSearchPartsLst.Size = New System.Drawing.Size(349, 158)
		Me.WOSearchPartsLst.TabIndex = 99
		Me.WOSearchPartsLst.Visible = False
		'
		'SerialNumLst
		'
		Me.SerialNumLst.ItemHeight = 14
		Me.SerialNumLst.Location = New System.Drawing.Point(660, 635)
		Me.SerialNumLst.Name = "SerialNumLst"
		Me.SerialNumLst.Size = New System.Drawing.Size(90, 18)
		Me.SerialNumLst.TabIndex = 100
		Me.SerialNumLst.Visible = False
		'
		'SerialNumQtylst
		'
		Me.SerialNumQtylst.ItemHeight = 14
		Me.SerialNumQtylst.Location = New System.Drawing.Point(775, 635)
		Me.SerialNumQtylst.Name = "SerialNumQtylst"
		Me.SerialNumQtylst.Size = New System.Drawing.Size(90, 18)
		Me.SerialNumQtylst.TabIndex = 101
		Me.SerialNumQtylst.Visible = False
		'
		'SerialNumbersTransferedRtxt
		'
		Me.SerialNumbersTransferedRtxt.Location = New System.Drawing.Point(585, 630)
		Me.SerialNumbersTransferedRtxt.Name = "SerialNumbersTransferedRtxt"
		Me.SerialNumbersTransferedRtxt.ReadOnly = True
		Me.SerialNumbersTransferedRtxt.Size = New System.Drawing.Size(50, 33)
		Me.SerialNumbersTransferedRtxt.TabIndex = 102
		Me.SerialNumbersTransferedRtxt.Text = ""
		Me.SerialNumbersTransferedRtxt.Visible = False
		'
		'WorkOrderFrm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(924, 669)
		Me.Controls.Add(Me.SerialNumbersTransferedRtxt)
		Me.Controls.Add(Me.SerialNumQtylst)
		Me.Controls.Add(Me.SerialNumLst)
		Me.Controls.Add(Me.WOSearchPartsLst)
		Me.Controls.Add(Me.WOSearchAssyLst)
		Me.Controls.Add(Me.WOCommentTxt)
		Me.Controls.Add(Me.ContinueReturn)
		Me.Controls.Add(Me.SerialNumberFrame)
		Me.Controls.Add(Me.ContinueCmd)
		Me.Controls.Add(Me.SerialNumberLst)
		Me.Controls.Add(Me.SubLevelQtyLst)
		Me.Controls.Add(Me.SubLevelLst)
		Me.Controls.Add(Me.WOSearchLst)
		Me.Controls.Add(Me.WOSearchLst1)
		Me.Controls.Add(Me.ItemModifyFrame)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.WOSearchByFrame)
		Me.Controls.Add(Me.EnterWOTxt)
		Me.Controls.Add(Me.EnterAsyTxt)
		Me.Controls.Add(Me.ItemControlFrame)
		Me.Controls.Add(Me.AssySearchByFrame)
		Me.Controls.Add(Me.SearchAsyLst)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.WOFrame)
		Me.Controls.Add(Me.MSComm1)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.NameLbl)
		Me.Controls.Add(Me.DoWhatLbl)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "WorkOrderFrm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Work Order Menu"
		Me.SerialNumberFrame.ResumeLayout(False)
		Me.ItemModifyFrame.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.WOSearchByFrame.ResumeLayout(False)
		Me.ItemControlFrame.ResumeLayout(False)
		Me.AssySearchByFrame.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.WOFrame.ResumeLayout(False)
		Me.PartShortFrame.ResumeLayout(False)
		CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
