Partial Friend Class PartsListFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.CalcLevelLst = New System.Windows.Forms.ListBox
        Me.ViewHistoryChk = New System.Windows.Forms.CheckBox
        Me.AssyHrsTxt = New System.Windows.Forms.TextBox
        Me.HistoryFrame = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.DateInLbl = New System.Windows.Forms.Label
        Me.DateOutLbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ItemNumTxt = New System.Windows.Forms.TextBox
        Me.RefineCmd = New System.Windows.Forms.Button
        Me.PartsOptFrame = New System.Windows.Forms.GroupBox
        Me.CustomSearch5Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch4Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch3Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch2Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch1Opt = New System.Windows.Forms.RadioButton
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.AssyRevLevelTxt = New System.Windows.Forms.TextBox
        Me.RevNumTxt = New System.Windows.Forms.TextBox
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.AssyNameOpt = New System.Windows.Forms.RadioButton
        Me.AssyNumOpt = New System.Windows.Forms.RadioButton
        Me.EnterAsyTxt = New System.Windows.Forms.TextBox
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.PLEditFrame = New System.Windows.Forms.GroupBox
        Me.EditPartCmd = New System.Windows.Forms.Button
        Me.RemovePartCmd = New System.Windows.Forms.Button
        Me.AddPartCmd = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.CopyBomCmd = New System.Windows.Forms.Button
        Me.IncludePicturesChk = New System.Windows.Forms.CheckBox
        Me.ImportBomCmd = New System.Windows.Forms.Button
        Me.PrintCostChk = New System.Windows.Forms.CheckBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.ToFileOpt = New System.Windows.Forms.RadioButton
        Me.ToDisplayOpt = New System.Windows.Forms.RadioButton
        Me.PrintMultiLvlCmd = New System.Windows.Forms.Button
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.DeleteCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.CreateNewCmd = New System.Windows.Forms.Button
        Me.PartListLst = New System.Windows.Forms.ListBox
        Me.SearchAsyLst = New System.Windows.Forms.ListBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.DoWhatLbl = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.NameLbl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.AsyPicture = New System.Windows.Forms.PictureBox
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.RefDesRTxt = New System.Windows.Forms.RichTextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.AssyTree = New System.Windows.Forms.TreeView
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.SearchLst1 = New System.Windows.Forms.ListBox
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.OffsetDaysTxt = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.DropShipChk = New System.Windows.Forms.CheckBox
        Me.UnitsLbl = New System.Windows.Forms.Label
        Me.RenumberAllCmd = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.PartRevCmb = New System.Windows.Forms.ComboBox
        Me.ViewDocCmd = New System.Windows.Forms.Button
        Me.HistoryFrame.SuspendLayout()
        Me.PartsOptFrame.SuspendLayout()
        Me.SearchByFrame.SuspendLayout()
        Me.PLEditFrame.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.AutoSize = False
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.Location = New System.Drawing.Point(255, 595)
        Me.EnterTxt.MaxLength = 0
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnterTxt.Size = New System.Drawing.Size(355, 23)
        Me.EnterTxt.TabIndex = 70
        Me.EnterTxt.Text = ""
        Me.ToolTip1.SetToolTip(Me.EnterTxt, "Use Back Space to Clear Text")
        Me.EnterTxt.Visible = False
        '
        'CalcLevelLst
        '
        Me.CalcLevelLst.BackColor = System.Drawing.SystemColors.Window
        Me.CalcLevelLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalcLevelLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcLevelLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CalcLevelLst.ItemHeight = 14
        Me.CalcLevelLst.Location = New System.Drawing.Point(24, 268)
        Me.CalcLevelLst.Name = "CalcLevelLst"
        Me.CalcLevelLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalcLevelLst.Size = New System.Drawing.Size(65, 18)
        Me.CalcLevelLst.TabIndex = 63
        Me.CalcLevelLst.Visible = False
        '
        'ViewHistoryChk
        '
        Me.ViewHistoryChk.BackColor = System.Drawing.SystemColors.Control
        Me.ViewHistoryChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewHistoryChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewHistoryChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewHistoryChk.Location = New System.Drawing.Point(752, 196)
        Me.ViewHistoryChk.Name = "ViewHistoryChk"
        Me.ViewHistoryChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewHistoryChk.Size = New System.Drawing.Size(88, 19)
        Me.ViewHistoryChk.TabIndex = 49
        Me.ViewHistoryChk.Text = "View History"
        Me.ViewHistoryChk.Visible = False
        '
        'AssyHrsTxt
        '
        Me.AssyHrsTxt.AcceptsReturn = True
        Me.AssyHrsTxt.AutoSize = False
        Me.AssyHrsTxt.BackColor = System.Drawing.SystemColors.Window
        Me.AssyHrsTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AssyHrsTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssyHrsTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AssyHrsTxt.Location = New System.Drawing.Point(135, 490)
        Me.AssyHrsTxt.MaxLength = 0
        Me.AssyHrsTxt.Name = "AssyHrsTxt"
        Me.AssyHrsTxt.ReadOnly = True
        Me.AssyHrsTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssyHrsTxt.Size = New System.Drawing.Size(93, 21)
        Me.AssyHrsTxt.TabIndex = 47
        Me.AssyHrsTxt.Text = ""
        '
        'HistoryFrame
        '
        Me.HistoryFrame.BackColor = System.Drawing.SystemColors.Control
        Me.HistoryFrame.Controls.Add(Me.Label6)
        Me.HistoryFrame.Controls.Add(Me.DateInLbl)
        Me.HistoryFrame.Controls.Add(Me.DateOutLbl)
        Me.HistoryFrame.Controls.Add(Me.Label7)
        Me.HistoryFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoryFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HistoryFrame.Location = New System.Drawing.Point(728, 116)
        Me.HistoryFrame.Name = "HistoryFrame"
        Me.HistoryFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HistoryFrame.Size = New System.Drawing.Size(121, 101)
        Me.HistoryFrame.TabIndex = 42
        Me.HistoryFrame.TabStop = False
        Me.HistoryFrame.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(40, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Date In"
        '
        'DateInLbl
        '
        Me.DateInLbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateInLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateInLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateInLbl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateInLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateInLbl.Location = New System.Drawing.Point(16, 24)
        Me.DateInLbl.Name = "DateInLbl"
        Me.DateInLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateInLbl.Size = New System.Drawing.Size(89, 21)
        Me.DateInLbl.TabIndex = 45
        Me.DateInLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DateOutLbl
        '
        Me.DateOutLbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateOutLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateOutLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateOutLbl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateOutLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateOutLbl.Location = New System.Drawing.Point(16, 56)
        Me.DateOutLbl.Name = "DateOutLbl"
        Me.DateOutLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateOutLbl.Size = New System.Drawing.Size(89, 21)
        Me.DateOutLbl.TabIndex = 44
        Me.DateOutLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(36, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Date Out"
        '
        'ItemNumTxt
        '
        Me.ItemNumTxt.AcceptsReturn = True
        Me.ItemNumTxt.AutoSize = False
        Me.ItemNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ItemNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ItemNumTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ItemNumTxt.Location = New System.Drawing.Point(430, 235)
        Me.ItemNumTxt.MaxLength = 0
        Me.ItemNumTxt.Name = "ItemNumTxt"
        Me.ItemNumTxt.ReadOnly = True
        Me.ItemNumTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ItemNumTxt.Size = New System.Drawing.Size(59, 25)
        Me.ItemNumTxt.TabIndex = 3
        Me.ItemNumTxt.Text = ""
        Me.ItemNumTxt.Visible = False
        '
        'RefineCmd
        '
        Me.RefineCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RefineCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RefineCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefineCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefineCmd.Location = New System.Drawing.Point(630, 625)
        Me.RefineCmd.Name = "RefineCmd"
        Me.RefineCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RefineCmd.Size = New System.Drawing.Size(227, 21)
        Me.RefineCmd.TabIndex = 37
        Me.RefineCmd.Text = "Refine"
        Me.RefineCmd.Visible = False
        '
        'PartsOptFrame
        '
        Me.PartsOptFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PartsOptFrame.Controls.Add(Me.CustomSearch5Opt)
        Me.PartsOptFrame.Controls.Add(Me.CustomSearch4Opt)
        Me.PartsOptFrame.Controls.Add(Me.CustomSearch3Opt)
        Me.PartsOptFrame.Controls.Add(Me.CustomSearch2Opt)
        Me.PartsOptFrame.Controls.Add(Me.CustomSearch1Opt)
        Me.PartsOptFrame.Controls.Add(Me.PartNameOpt)
        Me.PartsOptFrame.Controls.Add(Me.ManfNameOpt)
        Me.PartsOptFrame.Controls.Add(Me.ManfNumOpt)
        Me.PartsOptFrame.Controls.Add(Me.StockNumOpt)
        Me.PartsOptFrame.Controls.Add(Me.CategoryOpt)
        Me.PartsOptFrame.Controls.Add(Me.UsageLocationOpt)
        Me.PartsOptFrame.Controls.Add(Me.SupplierNumOpt)
        Me.PartsOptFrame.Controls.Add(Me.SupplierNameOpt)
        Me.PartsOptFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartsOptFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartsOptFrame.Location = New System.Drawing.Point(620, 445)
        Me.PartsOptFrame.Name = "PartsOptFrame"
        Me.PartsOptFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartsOptFrame.Size = New System.Drawing.Size(240, 170)
        Me.PartsOptFrame.TabIndex = 28
        Me.PartsOptFrame.TabStop = False
        Me.PartsOptFrame.Text = "Search By"
        Me.PartsOptFrame.Visible = False
        '
        'CustomSearch5Opt
        '
        Me.CustomSearch5Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch5Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch5Opt.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomSearch5Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch5Opt.Location = New System.Drawing.Point(16, 150)
        Me.CustomSearch5Opt.Name = "CustomSearch5Opt"
        Me.CustomSearch5Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CustomSearch5Opt.Size = New System.Drawing.Size(215, 15)
        Me.CustomSearch5Opt.TabIndex = 74
        Me.CustomSearch5Opt.TabStop = True
        Me.CustomSearch5Opt.Visible = False
        '
        'CustomSearch4Opt
        '
        Me.CustomSearch4Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch4Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch4Opt.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomSearch4Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch4Opt.Location = New System.Drawing.Point(16, 135)
        Me.CustomSearch4Opt.Name = "CustomSearch4Opt"
        Me.CustomSearch4Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CustomSearch4Opt.Size = New System.Drawing.Size(215, 15)
        Me.CustomSearch4Opt.TabIndex = 73
        Me.CustomSearch4Opt.TabStop = True
        Me.CustomSearch4Opt.Visible = False
        '
        'CustomSearch3Opt
        '
        Me.CustomSearch3Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch3Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch3Opt.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomSearch3Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch3Opt.Location = New System.Drawing.Point(16, 120)
        Me.CustomSearch3Opt.Name = "CustomSearch3Opt"
        Me.CustomSearch3Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CustomSearch3Opt.Size = New System.Drawing.Size(215, 15)
        Me.CustomSearch3Opt.TabIndex = 72
        Me.CustomSearch3Opt.TabStop = True
        Me.CustomSearch3Opt.Visible = False
        '
        'CustomSearch2Opt
        '
        Me.CustomSearch2Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch2Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch2Opt.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomSearch2Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch2Opt.Location = New System.Drawing.Point(16, 105)
        Me.CustomSearch2Opt.Name = "CustomSearch2Opt"
        Me.CustomSearch2Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CustomSearch2Opt.Size = New System.Drawing.Size(215, 15)
        Me.CustomSearch2Opt.TabIndex = 71
        Me.CustomSearch2Opt.TabStop = True
        Me.CustomSearch2Opt.Visible = False
        '
        'CustomSearch1Opt
        '
        Me.CustomSearch1Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch1Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch1Opt.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomSearch1Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch1Opt.Location = New System.Drawing.Point(16, 90)
        Me.CustomSearch1Opt.Name = "CustomSearch1Opt"
        Me.CustomSearch1Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CustomSearch1Opt.Size = New System.Drawing.Size(215, 15)
        Me.CustomSearch1Opt.TabIndex = 70
        Me.CustomSearch1Opt.TabStop = True
        Me.CustomSearch1Opt.Visible = False
        '
        'PartNameOpt
        '
        Me.PartNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PartNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartNameOpt.Location = New System.Drawing.Point(16, 32)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartNameOpt.Size = New System.Drawing.Size(104, 21)
        Me.PartNameOpt.TabIndex = 36
        Me.PartNameOpt.TabStop = True
        Me.PartNameOpt.Text = "Part Description"
        '
        'ManfNameOpt
        '
        Me.ManfNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNameOpt.Location = New System.Drawing.Point(120, 32)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfNameOpt.Size = New System.Drawing.Size(95, 21)
        Me.ManfNameOpt.TabIndex = 35
        Me.ManfNameOpt.TabStop = True
        Me.ManfNameOpt.Text = "Manf Name"
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNumOpt.Checked = True
        Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNumOpt.Location = New System.Drawing.Point(16, 16)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfNumOpt.Size = New System.Drawing.Size(89, 13)
        Me.ManfNumOpt.TabIndex = 34
        Me.ManfNumOpt.TabStop = True
        Me.ManfNumOpt.Text = "Manf Part #"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Location = New System.Drawing.Point(120, 16)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumOpt.Size = New System.Drawing.Size(89, 13)
        Me.StockNumOpt.TabIndex = 33
        Me.StockNumOpt.TabStop = True
        Me.StockNumOpt.Text = "Stock #"
        '
        'CategoryOpt
        '
        Me.CategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoryOpt.Location = New System.Drawing.Point(16, 52)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CategoryOpt.Size = New System.Drawing.Size(81, 21)
        Me.CategoryOpt.TabIndex = 32
        Me.CategoryOpt.TabStop = True
        Me.CategoryOpt.Text = "Category"
        '
        'UsageLocationOpt
        '
        Me.UsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocationOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageLocationOpt.Location = New System.Drawing.Point(120, 52)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UsageLocationOpt.Size = New System.Drawing.Size(100, 21)
        Me.UsageLocationOpt.TabIndex = 31
        Me.UsageLocationOpt.TabStop = True
        Me.UsageLocationOpt.Text = "Usage Location"
        '
        'SupplierNumOpt
        '
        Me.SupplierNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNumOpt.Location = New System.Drawing.Point(16, 72)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SupplierNumOpt.Size = New System.Drawing.Size(97, 21)
        Me.SupplierNumOpt.TabIndex = 30
        Me.SupplierNumOpt.TabStop = True
        Me.SupplierNumOpt.Text = "Supplier Part #"
        '
        'SupplierNameOpt
        '
        Me.SupplierNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNameOpt.Location = New System.Drawing.Point(120, 72)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SupplierNameOpt.Size = New System.Drawing.Size(97, 21)
        Me.SupplierNameOpt.TabIndex = 29
        Me.SupplierNameOpt.TabStop = True
        Me.SupplierNameOpt.Text = "Supplier Name"
        '
        'AssyRevLevelTxt
        '
        Me.AssyRevLevelTxt.AcceptsReturn = True
        Me.AssyRevLevelTxt.AutoSize = False
        Me.AssyRevLevelTxt.BackColor = System.Drawing.SystemColors.Window
        Me.AssyRevLevelTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AssyRevLevelTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AssyRevLevelTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssyRevLevelTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AssyRevLevelTxt.Location = New System.Drawing.Point(135, 455)
        Me.AssyRevLevelTxt.MaxLength = 10
        Me.AssyRevLevelTxt.Name = "AssyRevLevelTxt"
        Me.AssyRevLevelTxt.ReadOnly = True
        Me.AssyRevLevelTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssyRevLevelTxt.Size = New System.Drawing.Size(93, 20)
        Me.AssyRevLevelTxt.TabIndex = 25
        Me.AssyRevLevelTxt.Text = ""
        '
        'RevNumTxt
        '
        Me.RevNumTxt.AcceptsReturn = True
        Me.RevNumTxt.AutoSize = False
        Me.RevNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.RevNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RevNumTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RevNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RevNumTxt.Location = New System.Drawing.Point(650, 235)
        Me.RevNumTxt.MaxLength = 5
        Me.RevNumTxt.Name = "RevNumTxt"
        Me.RevNumTxt.ReadOnly = True
        Me.RevNumTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RevNumTxt.Size = New System.Drawing.Size(70, 25)
        Me.RevNumTxt.TabIndex = 23
        Me.RevNumTxt.Text = ""
        Me.RevNumTxt.Visible = False
        '
        'SearchByFrame
        '
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.Controls.Add(Me.AssyNameOpt)
        Me.SearchByFrame.Controls.Add(Me.AssyNumOpt)
        Me.SearchByFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchByFrame.Location = New System.Drawing.Point(120, 595)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchByFrame.Size = New System.Drawing.Size(117, 53)
        Me.SearchByFrame.TabIndex = 19
        Me.SearchByFrame.TabStop = False
        Me.SearchByFrame.Text = "Search By"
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
        Me.AssyNameOpt.TabIndex = 21
        Me.AssyNameOpt.TabStop = True
        Me.AssyNameOpt.Text = "Description"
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
        Me.AssyNumOpt.TabIndex = 20
        Me.AssyNumOpt.TabStop = True
        Me.AssyNumOpt.Text = "Assembly  #"
        '
        'EnterAsyTxt
        '
        Me.EnterAsyTxt.AcceptsReturn = True
        Me.EnterAsyTxt.AutoSize = False
        Me.EnterAsyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterAsyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterAsyTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterAsyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterAsyTxt.Location = New System.Drawing.Point(255, 595)
        Me.EnterAsyTxt.MaxLength = 0
        Me.EnterAsyTxt.Name = "EnterAsyTxt"
        Me.EnterAsyTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnterAsyTxt.Size = New System.Drawing.Size(353, 23)
        Me.EnterAsyTxt.TabIndex = 0
        Me.EnterAsyTxt.Text = ""
        '
        'QtyTxt
        '
        Me.QtyTxt.AcceptsReturn = True
        Me.QtyTxt.AutoSize = False
        Me.QtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.QtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QtyTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyTxt.Location = New System.Drawing.Point(12, 236)
        Me.QtyTxt.MaxLength = 0
        Me.QtyTxt.Name = "QtyTxt"
        Me.QtyTxt.ReadOnly = True
        Me.QtyTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyTxt.Size = New System.Drawing.Size(89, 25)
        Me.QtyTxt.TabIndex = 1
        Me.QtyTxt.Text = ""
        Me.QtyTxt.Visible = False
        '
        'PLEditFrame
        '
        Me.PLEditFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PLEditFrame.Controls.Add(Me.EditPartCmd)
        Me.PLEditFrame.Controls.Add(Me.RemovePartCmd)
        Me.PLEditFrame.Controls.Add(Me.AddPartCmd)
        Me.PLEditFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLEditFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PLEditFrame.Location = New System.Drawing.Point(728, 216)
        Me.PLEditFrame.Name = "PLEditFrame"
        Me.PLEditFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PLEditFrame.Size = New System.Drawing.Size(121, 97)
        Me.PLEditFrame.TabIndex = 11
        Me.PLEditFrame.TabStop = False
        Me.PLEditFrame.Visible = False
        '
        'EditPartCmd
        '
        Me.EditPartCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditPartCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditPartCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditPartCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditPartCmd.Location = New System.Drawing.Point(24, 40)
        Me.EditPartCmd.Name = "EditPartCmd"
        Me.EditPartCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditPartCmd.Size = New System.Drawing.Size(76, 21)
        Me.EditPartCmd.TabIndex = 13
        Me.EditPartCmd.Text = "Edit Part"
        '
        'RemovePartCmd
        '
        Me.RemovePartCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RemovePartCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemovePartCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemovePartCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemovePartCmd.Location = New System.Drawing.Point(24, 68)
        Me.RemovePartCmd.Name = "RemovePartCmd"
        Me.RemovePartCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RemovePartCmd.Size = New System.Drawing.Size(76, 21)
        Me.RemovePartCmd.TabIndex = 12
        Me.RemovePartCmd.Text = "Remove Part"
        '
        'AddPartCmd
        '
        Me.AddPartCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddPartCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddPartCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddPartCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddPartCmd.Location = New System.Drawing.Point(24, 12)
        Me.AddPartCmd.Name = "AddPartCmd"
        Me.AddPartCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddPartCmd.Size = New System.Drawing.Size(76, 21)
        Me.AddPartCmd.TabIndex = 5
        Me.AddPartCmd.Text = "Add Part"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.CopyBomCmd)
        Me.Frame1.Controls.Add(Me.IncludePicturesChk)
        Me.Frame1.Controls.Add(Me.ImportBomCmd)
        Me.Frame1.Controls.Add(Me.PrintCostChk)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.PrintMultiLvlCmd)
        Me.Frame1.Controls.Add(Me.PrintCmd)
        Me.Frame1.Controls.Add(Me.DeleteCmd)
        Me.Frame1.Controls.Add(Me.EditCmd)
        Me.Frame1.Controls.Add(Me.CreateNewCmd)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 288)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(113, 362)
        Me.Frame1.TabIndex = 7
        Me.Frame1.TabStop = False
        '
        'CopyBomCmd
        '
        Me.CopyBomCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CopyBomCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CopyBomCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyBomCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CopyBomCmd.Location = New System.Drawing.Point(12, 220)
        Me.CopyBomCmd.Name = "CopyBomCmd"
        Me.CopyBomCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CopyBomCmd.Size = New System.Drawing.Size(89, 29)
        Me.CopyBomCmd.TabIndex = 97
        Me.CopyBomCmd.Text = "Copy BOM"
        '
        'IncludePicturesChk
        '
        Me.IncludePicturesChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludePicturesChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludePicturesChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludePicturesChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludePicturesChk.Location = New System.Drawing.Point(15, 275)
        Me.IncludePicturesChk.Name = "IncludePicturesChk"
        Me.IncludePicturesChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IncludePicturesChk.Size = New System.Drawing.Size(90, 17)
        Me.IncludePicturesChk.TabIndex = 96
        Me.IncludePicturesChk.Text = "Print Pictures"
        '
        'ImportBomCmd
        '
        Me.ImportBomCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ImportBomCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImportBomCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportBomCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ImportBomCmd.Location = New System.Drawing.Point(12, 184)
        Me.ImportBomCmd.Name = "ImportBomCmd"
        Me.ImportBomCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ImportBomCmd.Size = New System.Drawing.Size(89, 29)
        Me.ImportBomCmd.TabIndex = 64
        Me.ImportBomCmd.Text = "Import BOM"
        '
        'PrintCostChk
        '
        Me.PrintCostChk.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCostChk.Checked = True
        Me.PrintCostChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PrintCostChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCostChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCostChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCostChk.Location = New System.Drawing.Point(15, 255)
        Me.PrintCostChk.Name = "PrintCostChk"
        Me.PrintCostChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintCostChk.Size = New System.Drawing.Size(81, 17)
        Me.PrintCostChk.TabIndex = 61
        Me.PrintCostChk.Text = "Print Cost"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.ToFileOpt)
        Me.Frame2.Controls.Add(Me.ToDisplayOpt)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(15, 295)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(73, 58)
        Me.Frame2.TabIndex = 57
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Print To"
        '
        'ToFileOpt
        '
        Me.ToFileOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ToFileOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToFileOpt.Enabled = False
        Me.ToFileOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToFileOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToFileOpt.Location = New System.Drawing.Point(5, 35)
        Me.ToFileOpt.Name = "ToFileOpt"
        Me.ToFileOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToFileOpt.Size = New System.Drawing.Size(49, 13)
        Me.ToFileOpt.TabIndex = 60
        Me.ToFileOpt.Text = "File"
        '
        'ToDisplayOpt
        '
        Me.ToDisplayOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ToDisplayOpt.Checked = True
        Me.ToDisplayOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToDisplayOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToDisplayOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToDisplayOpt.Location = New System.Drawing.Point(5, 15)
        Me.ToDisplayOpt.Name = "ToDisplayOpt"
        Me.ToDisplayOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToDisplayOpt.Size = New System.Drawing.Size(62, 15)
        Me.ToDisplayOpt.TabIndex = 59
        Me.ToDisplayOpt.TabStop = True
        Me.ToDisplayOpt.Text = "Display"
        '
        'PrintMultiLvlCmd
        '
        Me.PrintMultiLvlCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintMultiLvlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintMultiLvlCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintMultiLvlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintMultiLvlCmd.Location = New System.Drawing.Point(12, 148)
        Me.PrintMultiLvlCmd.Name = "PrintMultiLvlCmd"
        Me.PrintMultiLvlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintMultiLvlCmd.Size = New System.Drawing.Size(89, 29)
        Me.PrintMultiLvlCmd.TabIndex = 56
        Me.PrintMultiLvlCmd.Text = "Print Multi Level"
        '
        'PrintCmd
        '
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Location = New System.Drawing.Point(12, 116)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintCmd.Size = New System.Drawing.Size(89, 25)
        Me.PrintCmd.TabIndex = 17
        Me.PrintCmd.Text = "Print BOM"
        '
        'DeleteCmd
        '
        Me.DeleteCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteCmd.Location = New System.Drawing.Point(12, 84)
        Me.DeleteCmd.Name = "DeleteCmd"
        Me.DeleteCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteCmd.Size = New System.Drawing.Size(89, 25)
        Me.DeleteCmd.TabIndex = 10
        Me.DeleteCmd.Text = "Delete BOM"
        '
        'EditCmd
        '
        Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditCmd.Location = New System.Drawing.Point(12, 52)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditCmd.Size = New System.Drawing.Size(89, 25)
        Me.EditCmd.TabIndex = 9
        Me.EditCmd.Text = "Edit BOM"
        '
        'CreateNewCmd
        '
        Me.CreateNewCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CreateNewCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CreateNewCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreateNewCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreateNewCmd.Location = New System.Drawing.Point(12, 16)
        Me.CreateNewCmd.Name = "CreateNewCmd"
        Me.CreateNewCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CreateNewCmd.Size = New System.Drawing.Size(89, 29)
        Me.CreateNewCmd.TabIndex = 8
        Me.CreateNewCmd.Text = "Create New BOM"
        '
        'PartListLst
        '
        Me.PartListLst.BackColor = System.Drawing.SystemColors.Window
        Me.PartListLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartListLst.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartListLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartListLst.ItemHeight = 15
        Me.PartListLst.Location = New System.Drawing.Point(5, 15)
        Me.PartListLst.Name = "PartListLst"
        Me.PartListLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartListLst.Size = New System.Drawing.Size(717, 199)
        Me.PartListLst.TabIndex = 6
        Me.PartListLst.Visible = False
        '
        'SearchAsyLst
        '
        Me.SearchAsyLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchAsyLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchAsyLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchAsyLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchAsyLst.ItemHeight = 14
        Me.SearchAsyLst.Location = New System.Drawing.Point(255, 405)
        Me.SearchAsyLst.Name = "SearchAsyLst"
        Me.SearchAsyLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchAsyLst.Size = New System.Drawing.Size(355, 186)
        Me.SearchAsyLst.TabIndex = 18
        Me.SearchAsyLst.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(336, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(82, 15)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Part Description"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(88, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(41, 15)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "Stock #"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(35, 15)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Item #"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label10.Visible = False
        '
        'DoWhatLbl
        '
        Me.DoWhatLbl.BackColor = System.Drawing.SystemColors.Control
        Me.DoWhatLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoWhatLbl.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoWhatLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DoWhatLbl.Location = New System.Drawing.Point(265, 625)
        Me.DoWhatLbl.Name = "DoWhatLbl"
        Me.DoWhatLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DoWhatLbl.Size = New System.Drawing.Size(325, 25)
        Me.DoWhatLbl.TabIndex = 52
        Me.DoWhatLbl.Text = "Select Assembly"
        Me.DoWhatLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfPartNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(430, 290)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(290, 21)
        Me.ManfPartNumLbl.TabIndex = 51
        Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ManfPartNumLbl.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(560, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Units"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(150, 475)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(60, 15)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Assy Hrs"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(445, 215)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Item #"
        Me.Label5.Visible = False
        '
        'Picture1
        '
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(685, 320)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(130, 110)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 64
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(160, 440)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(45, 15)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Rev #"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(665, 215)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Rev #"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(190, 215)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(128, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Reference Designators"
        Me.Label3.Visible = False
        '
        'NameLbl
        '
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Location = New System.Drawing.Point(260, 365)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NameLbl.Size = New System.Drawing.Size(350, 30)
        Me.NameLbl.TabIndex = 15
        Me.NameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(32, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Quantity"
        Me.Label1.Visible = False
        '
        'AsyPicture
        '
        Me.AsyPicture.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.AsyPicture.Cursor = System.Windows.Forms.Cursors.Default
        Me.AsyPicture.Location = New System.Drawing.Point(125, 330)
        Me.AsyPicture.Name = "AsyPicture"
        Me.AsyPicture.Size = New System.Drawing.Size(117, 101)
        Me.AsyPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AsyPicture.TabIndex = 65
        Me.AsyPicture.TabStop = False
        Me.AsyPicture.Visible = False
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Location = New System.Drawing.Point(728, 8)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(121, 105)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 66
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        'RefDesRTxt
        '
        Me.RefDesRTxt.Location = New System.Drawing.Point(120, 230)
        Me.RefDesRTxt.Name = "RefDesRTxt"
        Me.RefDesRTxt.Size = New System.Drawing.Size(280, 80)
        Me.RefDesRTxt.TabIndex = 67
        Me.RefDesRTxt.Text = ""
        Me.RefDesRTxt.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 215)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(715, 15)
        Me.ProgressBar1.TabIndex = 68
        Me.ProgressBar1.Visible = False
        '
        'AssyTree
        '
        Me.AssyTree.ImageIndex = -1
        Me.AssyTree.Location = New System.Drawing.Point(620, 405)
        Me.AssyTree.Name = "AssyTree"
        Me.AssyTree.SelectedImageIndex = -1
        Me.AssyTree.Size = New System.Drawing.Size(240, 215)
        Me.AssyTree.TabIndex = 69
        Me.AssyTree.Visible = False
        '
        'SearchLst
        '
        Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst.ItemHeight = 14
        Me.SearchLst.Location = New System.Drawing.Point(255, 405)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchLst.Size = New System.Drawing.Size(355, 186)
        Me.SearchLst.TabIndex = 71
        Me.SearchLst.Visible = False
        '
        'SearchLst1
        '
        Me.SearchLst1.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst1.ItemHeight = 14
        Me.SearchLst1.Location = New System.Drawing.Point(255, 405)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchLst1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchLst1.Size = New System.Drawing.Size(355, 172)
        Me.SearchLst1.TabIndex = 72
        Me.SearchLst1.Visible = False
        '
        'PoNumLst
        '
        Me.PoNumLst.BackColor = System.Drawing.SystemColors.Window
        Me.PoNumLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoNumLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoNumLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoNumLst.ItemHeight = 14
        Me.PoNumLst.Location = New System.Drawing.Point(10, 270)
        Me.PoNumLst.Name = "PoNumLst"
        Me.PoNumLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PoNumLst.Size = New System.Drawing.Size(40, 18)
        Me.PoNumLst.TabIndex = 92
        Me.PoNumLst.Visible = False
        '
        'OffsetDaysTxt
        '
        Me.OffsetDaysTxt.AcceptsReturn = True
        Me.OffsetDaysTxt.AutoSize = False
        Me.OffsetDaysTxt.BackColor = System.Drawing.SystemColors.Window
        Me.OffsetDaysTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OffsetDaysTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffsetDaysTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OffsetDaysTxt.Location = New System.Drawing.Point(135, 525)
        Me.OffsetDaysTxt.MaxLength = 0
        Me.OffsetDaysTxt.Name = "OffsetDaysTxt"
        Me.OffsetDaysTxt.ReadOnly = True
        Me.OffsetDaysTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffsetDaysTxt.Size = New System.Drawing.Size(93, 21)
        Me.OffsetDaysTxt.TabIndex = 93
        Me.OffsetDaysTxt.Text = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(150, 510)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(65, 15)
        Me.Label13.TabIndex = 94
        Me.Label13.Text = "Offset Days"
        '
        'DropShipChk
        '
        Me.DropShipChk.Enabled = False
        Me.DropShipChk.Location = New System.Drawing.Point(140, 550)
        Me.DropShipChk.Name = "DropShipChk"
        Me.DropShipChk.Size = New System.Drawing.Size(85, 15)
        Me.DropShipChk.TabIndex = 95
        Me.DropShipChk.Text = "Drop Ship"
        '
        'UnitsLbl
        '
        Me.UnitsLbl.BackColor = System.Drawing.SystemColors.Window
        Me.UnitsLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitsLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitsLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitsLbl.ForeColor = System.Drawing.Color.Black
        Me.UnitsLbl.Location = New System.Drawing.Point(505, 235)
        Me.UnitsLbl.Name = "UnitsLbl"
        Me.UnitsLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitsLbl.Size = New System.Drawing.Size(135, 20)
        Me.UnitsLbl.TabIndex = 96
        Me.UnitsLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.UnitsLbl.Visible = False
        '
        'RenumberAllCmd
        '
        Me.RenumberAllCmd.Location = New System.Drawing.Point(410, 265)
        Me.RenumberAllCmd.Name = "RenumberAllCmd"
        Me.RenumberAllCmd.Size = New System.Drawing.Size(105, 20)
        Me.RenumberAllCmd.TabIndex = 97
        Me.RenumberAllCmd.Text = "Re-Number All"
        Me.RenumberAllCmd.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(540, 275)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(82, 15)
        Me.Label14.TabIndex = 98
        Me.Label14.Text = "Manf Part #"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label14.Visible = False
        '
        'PartRevCmb
        '
        Me.PartRevCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PartRevCmb.Location = New System.Drawing.Point(650, 235)
        Me.PartRevCmb.Name = "PartRevCmb"
        Me.PartRevCmb.Size = New System.Drawing.Size(75, 22)
        Me.PartRevCmb.TabIndex = 99
        Me.PartRevCmb.Visible = False
        '
        'ViewDocCmd
        '
        Me.ViewDocCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewDocCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewDocCmd.Enabled = False
        Me.ViewDocCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ViewDocCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewDocCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ViewDocCmd.Location = New System.Drawing.Point(120, 570)
        Me.ViewDocCmd.Name = "ViewDocCmd"
        Me.ViewDocCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewDocCmd.Size = New System.Drawing.Size(125, 21)
        Me.ViewDocCmd.TabIndex = 100
        Me.ViewDocCmd.Text = "View All Drawing(s)"
        '
        'PartsListFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(867, 653)
        Me.Controls.Add(Me.ViewDocCmd)
        Me.Controls.Add(Me.PartRevCmb)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.RenumberAllCmd)
        Me.Controls.Add(Me.UnitsLbl)
        Me.Controls.Add(Me.DropShipChk)
        Me.Controls.Add(Me.OffsetDaysTxt)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.SearchLst1)
        Me.Controls.Add(Me.AssyTree)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.RefDesRTxt)
        Me.Controls.Add(Me.CalcLevelLst)
        Me.Controls.Add(Me.ViewHistoryChk)
        Me.Controls.Add(Me.AssyHrsTxt)
        Me.Controls.Add(Me.HistoryFrame)
        Me.Controls.Add(Me.ItemNumTxt)
        Me.Controls.Add(Me.RefineCmd)
        Me.Controls.Add(Me.PartsOptFrame)
        Me.Controls.Add(Me.AssyRevLevelTxt)
        Me.Controls.Add(Me.RevNumTxt)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.EnterAsyTxt)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.PLEditFrame)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PartListLst)
        Me.Controls.Add(Me.SearchAsyLst)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DoWhatLbl)
        Me.Controls.Add(Me.ManfPartNumLbl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AsyPicture)
        Me.Controls.Add(Me.Picture2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "PartsListFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parts List Menu"
        Me.HistoryFrame.ResumeLayout(False)
        Me.PartsOptFrame.ResumeLayout(False)
        Me.SearchByFrame.ResumeLayout(False)
        Me.PLEditFrame.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
