Partial Class ChangeInventoryInformation
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangeInventoryInformation))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.CategoryCmb = New System.Windows.Forms.ComboBox
		Me.ItemToChangeFrame = New System.Windows.Forms.GroupBox
		Me.CycleCountCodeOpt = New System.Windows.Forms.RadioButton
		Me.CngStyleOpt = New System.Windows.Forms.RadioButton
		Me.CngColorOpt = New System.Windows.Forms.RadioButton
		Me.CngSizeOpt = New System.Windows.Forms.RadioButton
		Me.CngExtDescriptionOpt = New System.Windows.Forms.RadioButton
		Me.CngSellPriceOpt = New System.Windows.Forms.RadioButton
		Me.CngProductRootIdOpt = New System.Windows.Forms.RadioButton
		Me.CngSubCategorgOpt = New System.Windows.Forms.RadioButton
		Me.CngMaxQtyOpt = New System.Windows.Forms.RadioButton
		Me.CngUsageLocationOpt = New System.Windows.Forms.RadioButton
		Me.CngPartDateCodeOpt = New System.Windows.Forms.RadioButton
		Me.CngReOrderPointOpt = New System.Windows.Forms.RadioButton
		Me.CngCategoryOpt = New System.Windows.Forms.RadioButton
		Me.CngBinLocationOpt = New System.Windows.Forms.RadioButton
		Me.CngPartDescriptionOpt = New System.Windows.Forms.RadioButton
		Me.CngManfNameOpt = New System.Windows.Forms.RadioButton
		Me.CngManfPartNumOpt = New System.Windows.Forms.RadioButton
		Me.CngStockNumOpt = New System.Windows.Forms.RadioButton
		Me.EditCmd = New System.Windows.Forms.Button
		Me.MakeChangeCmd = New System.Windows.Forms.Button
		Me.PoNumLst = New System.Windows.Forms.ListBox
		Me.ChangeTxt = New System.Windows.Forms.TextBox
		Me.WarehouseCmb = New System.Windows.Forms.ComboBox
		Me.PartInfoFrame = New System.Windows.Forms.GroupBox
		Me.CycleCountCodeLbl = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.ShoppingCartFrame = New System.Windows.Forms.GroupBox
		Me.Label22 = New System.Windows.Forms.Label
		Me.SellPriceLbl = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.StyleLbl = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.ColorLbl = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.SizeLbl = New System.Windows.Forms.Label
		Me.ExtenedDescriptiontTxt = New System.Windows.Forms.TextBox
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.ProductRootIdLbl = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.SubCategoryLbl = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.MaxQtyLbl = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.UsageLocationLbl = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.DateCodeLbl = New System.Windows.Forms.Label
		Me.ReOrderPointLbl = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.ManfPartNumLbl = New System.Windows.Forms.Label
		Me.StockNumLbl = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.ManfNameLbl = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.PartDescriptionLbl = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.BinLocationLbl = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.CategoryLbl = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.NewNumLbl = New System.Windows.Forms.Label
		Me.WarehouseLbl = New System.Windows.Forms.Label
		Me.NameLbl = New System.Windows.Forms.Label
		Me.SearchLst = New System.Windows.Forms.ListBox
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.RefineCmd = New System.Windows.Forms.Button
		Me.SearchByFrame = New System.Windows.Forms.GroupBox
		Me.BinLocationOpt = New System.Windows.Forms.RadioButton
		Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
		Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
		Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
		Me.CategoryOpt = New System.Windows.Forms.RadioButton
		Me.StockNumOpt = New System.Windows.Forms.RadioButton
		Me.ManfNumOpt = New System.Windows.Forms.RadioButton
		Me.ManfNameOpt = New System.Windows.Forms.RadioButton
		Me.PartNameOpt = New System.Windows.Forms.RadioButton
		Me.SearchLst1 = New System.Windows.Forms.ListBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.SubCategoryCmb = New System.Windows.Forms.ComboBox
		Me.ChangingWhereLbl = New System.Windows.Forms.Label
		Me.ItemToChangeFrame.SuspendLayout()
		Me.PartInfoFrame.SuspendLayout()
		Me.ShoppingCartFrame.SuspendLayout()
		Me.SearchByFrame.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CategoryCmb
		'
		Me.CategoryCmb.AccessibleDescription = Nothing
		Me.CategoryCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.CategoryCmb, "CategoryCmb")
		Me.CategoryCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CategoryCmb.BackgroundImage = Nothing
		Me.CategoryCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.CategoryCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CategoryCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CategoryCmb.Name = "CategoryCmb"
		Me.ToolTip1.SetToolTip(Me.CategoryCmb, resources.GetString("CategoryCmb.ToolTip"))
		'
		'ItemToChangeFrame
		'
		Me.ItemToChangeFrame.AccessibleDescription = Nothing
		Me.ItemToChangeFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.ItemToChangeFrame, "ItemToChangeFrame")
		Me.ItemToChangeFrame.BackColor = System.Drawing.SystemColors.Control
		Me.ItemToChangeFrame.BackgroundImage = Nothing
		Me.ItemToChangeFrame.Controls.Add(Me.CycleCountCodeOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngStyleOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngColorOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngSizeOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngExtDescriptionOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngSellPriceOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngProductRootIdOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngSubCategorgOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngMaxQtyOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngUsageLocationOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngPartDateCodeOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngReOrderPointOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngCategoryOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngBinLocationOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngPartDescriptionOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngManfNameOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngManfPartNumOpt)
		Me.ItemToChangeFrame.Controls.Add(Me.CngStockNumOpt)
		Me.ItemToChangeFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ItemToChangeFrame.Name = "ItemToChangeFrame"
		Me.ItemToChangeFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.ItemToChangeFrame, resources.GetString("ItemToChangeFrame.ToolTip"))
		'
		'CycleCountCodeOpt
		'
		Me.CycleCountCodeOpt.AccessibleDescription = Nothing
		Me.CycleCountCodeOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CycleCountCodeOpt, "CycleCountCodeOpt")
		Me.CycleCountCodeOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CycleCountCodeOpt.BackgroundImage = Nothing
		Me.CycleCountCodeOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CycleCountCodeOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CycleCountCodeOpt.Name = "CycleCountCodeOpt"
		Me.CycleCountCodeOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CycleCountCodeOpt, resources.GetString("CycleCountCodeOpt.ToolTip"))
		Me.CycleCountCodeOpt.UseVisualStyleBackColor = False
		'
		'CngStyleOpt
		'
		Me.CngStyleOpt.AccessibleDescription = Nothing
		Me.CngStyleOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngStyleOpt, "CngStyleOpt")
		Me.CngStyleOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngStyleOpt.BackgroundImage = Nothing
		Me.CngStyleOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngStyleOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngStyleOpt.Name = "CngStyleOpt"
		Me.CngStyleOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngStyleOpt, resources.GetString("CngStyleOpt.ToolTip"))
		Me.CngStyleOpt.UseVisualStyleBackColor = False
		'
		'CngColorOpt
		'
		Me.CngColorOpt.AccessibleDescription = Nothing
		Me.CngColorOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngColorOpt, "CngColorOpt")
		Me.CngColorOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngColorOpt.BackgroundImage = Nothing
		Me.CngColorOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngColorOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngColorOpt.Name = "CngColorOpt"
		Me.CngColorOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngColorOpt, resources.GetString("CngColorOpt.ToolTip"))
		Me.CngColorOpt.UseVisualStyleBackColor = False
		'
		'CngSizeOpt
		'
		Me.CngSizeOpt.AccessibleDescription = Nothing
		Me.CngSizeOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngSizeOpt, "CngSizeOpt")
		Me.CngSizeOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngSizeOpt.BackgroundImage = Nothing
		Me.CngSizeOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngSizeOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngSizeOpt.Name = "CngSizeOpt"
		Me.CngSizeOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngSizeOpt, resources.GetString("CngSizeOpt.ToolTip"))
		Me.CngSizeOpt.UseVisualStyleBackColor = False
		'
		'CngExtDescriptionOpt
		'
		Me.CngExtDescriptionOpt.AccessibleDescription = Nothing
		Me.CngExtDescriptionOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngExtDescriptionOpt, "CngExtDescriptionOpt")
		Me.CngExtDescriptionOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngExtDescriptionOpt.BackgroundImage = Nothing
		Me.CngExtDescriptionOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngExtDescriptionOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngExtDescriptionOpt.Name = "CngExtDescriptionOpt"
		Me.CngExtDescriptionOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngExtDescriptionOpt, resources.GetString("CngExtDescriptionOpt.ToolTip"))
		Me.CngExtDescriptionOpt.UseVisualStyleBackColor = False
		'
		'CngSellPriceOpt
		'
		Me.CngSellPriceOpt.AccessibleDescription = Nothing
		Me.CngSellPriceOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngSellPriceOpt, "CngSellPriceOpt")
		Me.CngSellPriceOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngSellPriceOpt.BackgroundImage = Nothing
		Me.CngSellPriceOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngSellPriceOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngSellPriceOpt.Name = "CngSellPriceOpt"
		Me.CngSellPriceOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngSellPriceOpt, resources.GetString("CngSellPriceOpt.ToolTip"))
		Me.CngSellPriceOpt.UseVisualStyleBackColor = False
		'
		'CngProductRootIdOpt
		'
		Me.CngProductRootIdOpt.AccessibleDescription = Nothing
		Me.CngProductRootIdOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngProductRootIdOpt, "CngProductRootIdOpt")
		Me.CngProductRootIdOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngProductRootIdOpt.BackgroundImage = Nothing
		Me.CngProductRootIdOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngProductRootIdOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngProductRootIdOpt.Name = "CngProductRootIdOpt"
		Me.CngProductRootIdOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngProductRootIdOpt, resources.GetString("CngProductRootIdOpt.ToolTip"))
		Me.CngProductRootIdOpt.UseVisualStyleBackColor = False
		'
		'CngSubCategorgOpt
		'
		Me.CngSubCategorgOpt.AccessibleDescription = Nothing
		Me.CngSubCategorgOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngSubCategorgOpt, "CngSubCategorgOpt")
		Me.CngSubCategorgOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngSubCategorgOpt.BackgroundImage = Nothing
		Me.CngSubCategorgOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngSubCategorgOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngSubCategorgOpt.Name = "CngSubCategorgOpt"
		Me.CngSubCategorgOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngSubCategorgOpt, resources.GetString("CngSubCategorgOpt.ToolTip"))
		Me.CngSubCategorgOpt.UseVisualStyleBackColor = False
		'
		'CngMaxQtyOpt
		'
		Me.CngMaxQtyOpt.AccessibleDescription = Nothing
		Me.CngMaxQtyOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngMaxQtyOpt, "CngMaxQtyOpt")
		Me.CngMaxQtyOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngMaxQtyOpt.BackgroundImage = Nothing
		Me.CngMaxQtyOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngMaxQtyOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngMaxQtyOpt.Name = "CngMaxQtyOpt"
		Me.CngMaxQtyOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngMaxQtyOpt, resources.GetString("CngMaxQtyOpt.ToolTip"))
		Me.CngMaxQtyOpt.UseVisualStyleBackColor = False
		'
		'CngUsageLocationOpt
		'
		Me.CngUsageLocationOpt.AccessibleDescription = Nothing
		Me.CngUsageLocationOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngUsageLocationOpt, "CngUsageLocationOpt")
		Me.CngUsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngUsageLocationOpt.BackgroundImage = Nothing
		Me.CngUsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngUsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngUsageLocationOpt.Name = "CngUsageLocationOpt"
		Me.CngUsageLocationOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngUsageLocationOpt, resources.GetString("CngUsageLocationOpt.ToolTip"))
		Me.CngUsageLocationOpt.UseVisualStyleBackColor = False
		'
		'CngPartDateCodeOpt
		'
		Me.CngPartDateCodeOpt.AccessibleDescription = Nothing
		Me.CngPartDateCodeOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngPartDateCodeOpt, "CngPartDateCodeOpt")
		Me.CngPartDateCodeOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngPartDateCodeOpt.BackgroundImage = Nothing
		Me.CngPartDateCodeOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngPartDateCodeOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngPartDateCodeOpt.Name = "CngPartDateCodeOpt"
		Me.CngPartDateCodeOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngPartDateCodeOpt, resources.GetString("CngPartDateCodeOpt.ToolTip"))
		Me.CngPartDateCodeOpt.UseVisualStyleBackColor = False
		'
		'CngReOrderPointOpt
		'
		Me.CngReOrderPointOpt.AccessibleDescription = Nothing
		Me.CngReOrderPointOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngReOrderPointOpt, "CngReOrderPointOpt")
		Me.CngReOrderPointOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngReOrderPointOpt.BackgroundImage = Nothing
		Me.CngReOrderPointOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngReOrderPointOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngReOrderPointOpt.Name = "CngReOrderPointOpt"
		Me.CngReOrderPointOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngReOrderPointOpt, resources.GetString("CngReOrderPointOpt.ToolTip"))
		Me.CngReOrderPointOpt.UseVisualStyleBackColor = False
		'
		'CngCategoryOpt
		'
		Me.CngCategoryOpt.AccessibleDescription = Nothing
		Me.CngCategoryOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngCategoryOpt, "CngCategoryOpt")
		Me.CngCategoryOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngCategoryOpt.BackgroundImage = Nothing
		Me.CngCategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngCategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngCategoryOpt.Name = "CngCategoryOpt"
		Me.CngCategoryOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngCategoryOpt, resources.GetString("CngCategoryOpt.ToolTip"))
		Me.CngCategoryOpt.UseVisualStyleBackColor = False
		'
		'CngBinLocationOpt
		'
		Me.CngBinLocationOpt.AccessibleDescription = Nothing
		Me.CngBinLocationOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngBinLocationOpt, "CngBinLocationOpt")
		Me.CngBinLocationOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngBinLocationOpt.BackgroundImage = Nothing
		Me.CngBinLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngBinLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngBinLocationOpt.Name = "CngBinLocationOpt"
		Me.CngBinLocationOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngBinLocationOpt, resources.GetString("CngBinLocationOpt.ToolTip"))
		Me.CngBinLocationOpt.UseVisualStyleBackColor = False
		'
		'CngPartDescriptionOpt
		'
		Me.CngPartDescriptionOpt.AccessibleDescription = Nothing
		Me.CngPartDescriptionOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngPartDescriptionOpt, "CngPartDescriptionOpt")
		Me.CngPartDescriptionOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngPartDescriptionOpt.BackgroundImage = Nothing
		Me.CngPartDescriptionOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngPartDescriptionOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngPartDescriptionOpt.Name = "CngPartDescriptionOpt"
		Me.CngPartDescriptionOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngPartDescriptionOpt, resources.GetString("CngPartDescriptionOpt.ToolTip"))
		Me.CngPartDescriptionOpt.UseVisualStyleBackColor = False
		'
		'CngManfNameOpt
		'
		Me.CngManfNameOpt.AccessibleDescription = Nothing
		Me.CngManfNameOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngManfNameOpt, "CngManfNameOpt")
		Me.CngManfNameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngManfNameOpt.BackgroundImage = Nothing
		Me.CngManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngManfNameOpt.Name = "CngManfNameOpt"
		Me.CngManfNameOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngManfNameOpt, resources.GetString("CngManfNameOpt.ToolTip"))
		Me.CngManfNameOpt.UseVisualStyleBackColor = False
		'
		'CngManfPartNumOpt
		'
		Me.CngManfPartNumOpt.AccessibleDescription = Nothing
		Me.CngManfPartNumOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngManfPartNumOpt, "CngManfPartNumOpt")
		Me.CngManfPartNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngManfPartNumOpt.BackgroundImage = Nothing
		Me.CngManfPartNumOpt.Checked = True
		Me.CngManfPartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngManfPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngManfPartNumOpt.Name = "CngManfPartNumOpt"
		Me.CngManfPartNumOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngManfPartNumOpt, resources.GetString("CngManfPartNumOpt.ToolTip"))
		Me.CngManfPartNumOpt.UseVisualStyleBackColor = False
		'
		'CngStockNumOpt
		'
		Me.CngStockNumOpt.AccessibleDescription = Nothing
		Me.CngStockNumOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CngStockNumOpt, "CngStockNumOpt")
		Me.CngStockNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CngStockNumOpt.BackgroundImage = Nothing
		Me.CngStockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CngStockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CngStockNumOpt.Name = "CngStockNumOpt"
		Me.CngStockNumOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CngStockNumOpt, resources.GetString("CngStockNumOpt.ToolTip"))
		Me.CngStockNumOpt.UseVisualStyleBackColor = False
		'
		'EditCmd
		'
		Me.EditCmd.AccessibleDescription = Nothing
		Me.EditCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.EditCmd, "EditCmd")
		Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditCmd.BackgroundImage = Nothing
		Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditCmd.Name = "EditCmd"
		Me.ToolTip1.SetToolTip(Me.EditCmd, resources.GetString("EditCmd.ToolTip"))
		Me.EditCmd.UseVisualStyleBackColor = False
		'
		'MakeChangeCmd
		'
		Me.MakeChangeCmd.AccessibleDescription = Nothing
		Me.MakeChangeCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.MakeChangeCmd, "MakeChangeCmd")
		Me.MakeChangeCmd.BackColor = System.Drawing.SystemColors.Control
		Me.MakeChangeCmd.BackgroundImage = Nothing
		Me.MakeChangeCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.MakeChangeCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MakeChangeCmd.Name = "MakeChangeCmd"
		Me.ToolTip1.SetToolTip(Me.MakeChangeCmd, resources.GetString("MakeChangeCmd.ToolTip"))
		Me.MakeChangeCmd.UseVisualStyleBackColor = False
		'
		'PoNumLst
		'
		Me.PoNumLst.AccessibleDescription = Nothing
		Me.PoNumLst.AccessibleName = Nothing
		resources.ApplyResources(Me.PoNumLst, "PoNumLst")
		Me.PoNumLst.BackColor = System.Drawing.SystemColors.Window
		Me.PoNumLst.BackgroundImage = Nothing
		Me.PoNumLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.PoNumLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PoNumLst.Name = "PoNumLst"
		Me.ToolTip1.SetToolTip(Me.PoNumLst, resources.GetString("PoNumLst.ToolTip"))
		'
		'ChangeTxt
		'
		Me.ChangeTxt.AcceptsReturn = True
		Me.ChangeTxt.AccessibleDescription = Nothing
		Me.ChangeTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.ChangeTxt, "ChangeTxt")
		Me.ChangeTxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ChangeTxt.BackgroundImage = Nothing
		Me.ChangeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ChangeTxt.ForeColor = System.Drawing.Color.Black
		Me.ChangeTxt.Name = "ChangeTxt"
		Me.ToolTip1.SetToolTip(Me.ChangeTxt, resources.GetString("ChangeTxt.ToolTip"))
		'
		'WarehouseCmb
		'
		Me.WarehouseCmb.AccessibleDescription = Nothing
		Me.WarehouseCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.WarehouseCmb, "WarehouseCmb")
		Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.WarehouseCmb.BackgroundImage = Nothing
		Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WarehouseCmb.Name = "WarehouseCmb"
		Me.ToolTip1.SetToolTip(Me.WarehouseCmb, resources.GetString("WarehouseCmb.ToolTip"))
		'
		'PartInfoFrame
		'
		Me.PartInfoFrame.AccessibleDescription = Nothing
		Me.PartInfoFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.PartInfoFrame, "PartInfoFrame")
		Me.PartInfoFrame.BackColor = System.Drawing.SystemColors.Control
		Me.PartInfoFrame.BackgroundImage = Nothing
		Me.PartInfoFrame.Controls.Add(Me.CycleCountCodeLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label40)
		Me.PartInfoFrame.Controls.Add(Me.ShoppingCartFrame)
		Me.PartInfoFrame.Controls.Add(Me.Label3)
		Me.PartInfoFrame.Controls.Add(Me.SubCategoryLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label20)
		Me.PartInfoFrame.Controls.Add(Me.MaxQtyLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label18)
		Me.PartInfoFrame.Controls.Add(Me.UsageLocationLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label16)
		Me.PartInfoFrame.Controls.Add(Me.DateCodeLbl)
		Me.PartInfoFrame.Controls.Add(Me.ReOrderPointLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label14)
		Me.PartInfoFrame.Controls.Add(Me.ManfPartNumLbl)
		Me.PartInfoFrame.Controls.Add(Me.StockNumLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label1)
		Me.PartInfoFrame.Controls.Add(Me.Label4)
		Me.PartInfoFrame.Controls.Add(Me.ManfNameLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label6)
		Me.PartInfoFrame.Controls.Add(Me.PartDescriptionLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label8)
		Me.PartInfoFrame.Controls.Add(Me.BinLocationLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label10)
		Me.PartInfoFrame.Controls.Add(Me.CategoryLbl)
		Me.PartInfoFrame.Controls.Add(Me.Label12)
		Me.PartInfoFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PartInfoFrame.Name = "PartInfoFrame"
		Me.PartInfoFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.PartInfoFrame, resources.GetString("PartInfoFrame.ToolTip"))
		'
		'CycleCountCodeLbl
		'
		Me.CycleCountCodeLbl.AccessibleDescription = Nothing
		Me.CycleCountCodeLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.CycleCountCodeLbl, "CycleCountCodeLbl")
		Me.CycleCountCodeLbl.BackColor = System.Drawing.SystemColors.Window
		Me.CycleCountCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.CycleCountCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.CycleCountCodeLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CycleCountCodeLbl.Name = "CycleCountCodeLbl"
		Me.ToolTip1.SetToolTip(Me.CycleCountCodeLbl, resources.GetString("CycleCountCodeLbl.ToolTip"))
		'
		'Label40
		'
		Me.Label40.AccessibleDescription = Nothing
		Me.Label40.AccessibleName = Nothing
		resources.ApplyResources(Me.Label40, "Label40")
		Me.Label40.BackColor = System.Drawing.SystemColors.Control
		Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label40.Name = "Label40"
		Me.ToolTip1.SetToolTip(Me.Label40, resources.GetString("Label40.ToolTip"))
		'
		'ShoppingCartFrame
		'
		Me.ShoppingCartFrame.AccessibleDescription = Nothing
		Me.ShoppingCartFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.ShoppingCartFrame, "ShoppingCartFrame")
		Me.ShoppingCartFrame.BackgroundImage = Nothing
		Me.ShoppingCartFrame.Controls.Add(Me.Label22)
		Me.ShoppingCartFrame.Controls.Add(Me.SellPriceLbl)
		Me.ShoppingCartFrame.Controls.Add(Me.Label19)
		Me.ShoppingCartFrame.Controls.Add(Me.StyleLbl)
		Me.ShoppingCartFrame.Controls.Add(Me.Label15)
		Me.ShoppingCartFrame.Controls.Add(Me.ColorLbl)
		Me.ShoppingCartFrame.Controls.Add(Me.Label13)
		Me.ShoppingCartFrame.Controls.Add(Me.SizeLbl)
		Me.ShoppingCartFrame.Controls.Add(Me.ExtenedDescriptiontTxt)
		Me.ShoppingCartFrame.Controls.Add(Me.Label30)
		Me.ShoppingCartFrame.Controls.Add(Me.Label9)
		Me.ShoppingCartFrame.Controls.Add(Me.ProductRootIdLbl)
		Me.ShoppingCartFrame.Font = Nothing
		Me.ShoppingCartFrame.Name = "ShoppingCartFrame"
		Me.ShoppingCartFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.ShoppingCartFrame, resources.GetString("ShoppingCartFrame.ToolTip"))
		'
		'Label22
		'
		Me.Label22.AccessibleDescription = Nothing
		Me.Label22.AccessibleName = Nothing
		resources.ApplyResources(Me.Label22, "Label22")
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Name = "Label22"
		Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
		'
		'SellPriceLbl
		'
		Me.SellPriceLbl.AccessibleDescription = Nothing
		Me.SellPriceLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SellPriceLbl, "SellPriceLbl")
		Me.SellPriceLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SellPriceLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SellPriceLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SellPriceLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.SellPriceLbl.Name = "SellPriceLbl"
		Me.ToolTip1.SetToolTip(Me.SellPriceLbl, resources.GetString("SellPriceLbl.ToolTip"))
		'
		'Label19
		'
		Me.Label19.AccessibleDescription = Nothing
		Me.Label19.AccessibleName = Nothing
		resources.ApplyResources(Me.Label19, "Label19")
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Name = "Label19"
		Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
		'
		'StyleLbl
		'
		Me.StyleLbl.AccessibleDescription = Nothing
		Me.StyleLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.StyleLbl, "StyleLbl")
		Me.StyleLbl.BackColor = System.Drawing.SystemColors.Window
		Me.StyleLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StyleLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.StyleLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.StyleLbl.Name = "StyleLbl"
		Me.ToolTip1.SetToolTip(Me.StyleLbl, resources.GetString("StyleLbl.ToolTip"))
		'
		'Label15
		'
		Me.Label15.AccessibleDescription = Nothing
		Me.Label15.AccessibleName = Nothing
		resources.ApplyResources(Me.Label15, "Label15")
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Name = "Label15"
		Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
		'
		'ColorLbl
		'
		Me.ColorLbl.AccessibleDescription = Nothing
		Me.ColorLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ColorLbl, "ColorLbl")
		Me.ColorLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ColorLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ColorLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ColorLbl.Name = "ColorLbl"
		Me.ToolTip1.SetToolTip(Me.ColorLbl, resources.GetString("ColorLbl.ToolTip"))
		'
		'Label13
		'
		Me.Label13.AccessibleDescription = Nothing
		Me.Label13.AccessibleName = Nothing
		resources.ApplyResources(Me.Label13, "Label13")
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Name = "Label13"
		Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
		'
		'SizeLbl
		'
		Me.SizeLbl.AccessibleDescription = Nothing
		Me.SizeLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SizeLbl, "SizeLbl")
		Me.SizeLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SizeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SizeLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SizeLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.SizeLbl.Name = "SizeLbl"
		Me.ToolTip1.SetToolTip(Me.SizeLbl, resources.GetString("SizeLbl.ToolTip"))
		'
		'ExtenedDescriptiontTxt
		'
		Me.ExtenedDescriptiontTxt.AcceptsReturn = True
		Me.ExtenedDescriptiontTxt.AccessibleDescription = Nothing
		Me.ExtenedDescriptiontTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.ExtenedDescriptiontTxt, "ExtenedDescriptiontTxt")
		Me.ExtenedDescriptiontTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ExtenedDescriptiontTxt.BackgroundImage = Nothing
		Me.ExtenedDescriptiontTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ExtenedDescriptiontTxt.Name = "ExtenedDescriptiontTxt"
		Me.ExtenedDescriptiontTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.ExtenedDescriptiontTxt, resources.GetString("ExtenedDescriptiontTxt.ToolTip"))
		'
		'Label30
		'
		Me.Label30.AccessibleDescription = Nothing
		Me.Label30.AccessibleName = Nothing
		resources.ApplyResources(Me.Label30, "Label30")
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Name = "Label30"
		Me.ToolTip1.SetToolTip(Me.Label30, resources.GetString("Label30.ToolTip"))
		'
		'Label9
		'
		Me.Label9.AccessibleDescription = Nothing
		Me.Label9.AccessibleName = Nothing
		resources.ApplyResources(Me.Label9, "Label9")
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Name = "Label9"
		Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
		'
		'ProductRootIdLbl
		'
		Me.ProductRootIdLbl.AccessibleDescription = Nothing
		Me.ProductRootIdLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ProductRootIdLbl, "ProductRootIdLbl")
		Me.ProductRootIdLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ProductRootIdLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ProductRootIdLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ProductRootIdLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ProductRootIdLbl.Name = "ProductRootIdLbl"
		Me.ToolTip1.SetToolTip(Me.ProductRootIdLbl, resources.GetString("ProductRootIdLbl.ToolTip"))
		'
		'Label3
		'
		Me.Label3.AccessibleDescription = Nothing
		Me.Label3.AccessibleName = Nothing
		resources.ApplyResources(Me.Label3, "Label3")
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Name = "Label3"
		Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
		'
		'SubCategoryLbl
		'
		Me.SubCategoryLbl.AccessibleDescription = Nothing
		Me.SubCategoryLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SubCategoryLbl, "SubCategoryLbl")
		Me.SubCategoryLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SubCategoryLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SubCategoryLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SubCategoryLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.SubCategoryLbl.Name = "SubCategoryLbl"
		Me.ToolTip1.SetToolTip(Me.SubCategoryLbl, resources.GetString("SubCategoryLbl.ToolTip"))
		'
		'Label20
		'
		Me.Label20.AccessibleDescription = Nothing
		Me.Label20.AccessibleName = Nothing
		resources.ApplyResources(Me.Label20, "Label20")
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Name = "Label20"
		Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
		'
		'MaxQtyLbl
		'
		Me.MaxQtyLbl.AccessibleDescription = Nothing
		Me.MaxQtyLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.MaxQtyLbl, "MaxQtyLbl")
		Me.MaxQtyLbl.BackColor = System.Drawing.SystemColors.Window
		Me.MaxQtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.MaxQtyLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.MaxQtyLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.MaxQtyLbl.Name = "MaxQtyLbl"
		Me.ToolTip1.SetToolTip(Me.MaxQtyLbl, resources.GetString("MaxQtyLbl.ToolTip"))
		'
		'Label18
		'
		Me.Label18.AccessibleDescription = Nothing
		Me.Label18.AccessibleName = Nothing
		resources.ApplyResources(Me.Label18, "Label18")
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Name = "Label18"
		Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
		'
		'UsageLocationLbl
		'
		Me.UsageLocationLbl.AccessibleDescription = Nothing
		Me.UsageLocationLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.UsageLocationLbl, "UsageLocationLbl")
		Me.UsageLocationLbl.BackColor = System.Drawing.SystemColors.Window
		Me.UsageLocationLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.UsageLocationLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.UsageLocationLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.UsageLocationLbl.Name = "UsageLocationLbl"
		Me.ToolTip1.SetToolTip(Me.UsageLocationLbl, resources.GetString("UsageLocationLbl.ToolTip"))
		'
		'Label16
		'
		Me.Label16.AccessibleDescription = Nothing
		Me.Label16.AccessibleName = Nothing
		resources.ApplyResources(Me.Label16, "Label16")
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Name = "Label16"
		Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
		'
		'DateCodeLbl
		'
		Me.DateCodeLbl.AccessibleDescription = Nothing
		Me.DateCodeLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.DateCodeLbl, "DateCodeLbl")
		Me.DateCodeLbl.BackColor = System.Drawing.SystemColors.Window
		Me.DateCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.DateCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DateCodeLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.DateCodeLbl.Name = "DateCodeLbl"
		Me.ToolTip1.SetToolTip(Me.DateCodeLbl, resources.GetString("DateCodeLbl.ToolTip"))
		'
		'ReOrderPointLbl
		'
		Me.ReOrderPointLbl.AccessibleDescription = Nothing
		Me.ReOrderPointLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ReOrderPointLbl, "ReOrderPointLbl")
		Me.ReOrderPointLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ReOrderPointLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ReOrderPointLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReOrderPointLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ReOrderPointLbl.Name = "ReOrderPointLbl"
		Me.ToolTip1.SetToolTip(Me.ReOrderPointLbl, resources.GetString("ReOrderPointLbl.ToolTip"))
		'
		'Label14
		'
		Me.Label14.AccessibleDescription = Nothing
		Me.Label14.AccessibleName = Nothing
		resources.ApplyResources(Me.Label14, "Label14")
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Name = "Label14"
		Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
		'
		'ManfPartNumLbl
		'
		Me.ManfPartNumLbl.AccessibleDescription = Nothing
		Me.ManfPartNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfPartNumLbl, "ManfPartNumLbl")
		Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
		Me.ToolTip1.SetToolTip(Me.ManfPartNumLbl, resources.GetString("ManfPartNumLbl.ToolTip"))
		'
		'StockNumLbl
		'
		Me.StockNumLbl.AccessibleDescription = Nothing
		Me.StockNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.StockNumLbl, "StockNumLbl")
		Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.StockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.StockNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.StockNumLbl.Name = "StockNumLbl"
		Me.ToolTip1.SetToolTip(Me.StockNumLbl, resources.GetString("StockNumLbl.ToolTip"))
		'
		'Label1
		'
		Me.Label1.AccessibleDescription = Nothing
		Me.Label1.AccessibleName = Nothing
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Name = "Label1"
		Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
		'
		'Label4
		'
		Me.Label4.AccessibleDescription = Nothing
		Me.Label4.AccessibleName = Nothing
		resources.ApplyResources(Me.Label4, "Label4")
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Name = "Label4"
		Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
		'
		'ManfNameLbl
		'
		Me.ManfNameLbl.AccessibleDescription = Nothing
		Me.ManfNameLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfNameLbl, "ManfNameLbl")
		Me.ManfNameLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ManfNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ManfNameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfNameLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ManfNameLbl.Name = "ManfNameLbl"
		Me.ToolTip1.SetToolTip(Me.ManfNameLbl, resources.GetString("ManfNameLbl.ToolTip"))
		'
		'Label6
		'
		Me.Label6.AccessibleDescription = Nothing
		Me.Label6.AccessibleName = Nothing
		resources.ApplyResources(Me.Label6, "Label6")
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Name = "Label6"
		Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
		'
		'PartDescriptionLbl
		'
		Me.PartDescriptionLbl.AccessibleDescription = Nothing
		Me.PartDescriptionLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.PartDescriptionLbl, "PartDescriptionLbl")
		Me.PartDescriptionLbl.BackColor = System.Drawing.SystemColors.Window
		Me.PartDescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PartDescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.PartDescriptionLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
		Me.ToolTip1.SetToolTip(Me.PartDescriptionLbl, resources.GetString("PartDescriptionLbl.ToolTip"))
		'
		'Label8
		'
		Me.Label8.AccessibleDescription = Nothing
		Me.Label8.AccessibleName = Nothing
		resources.ApplyResources(Me.Label8, "Label8")
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Name = "Label8"
		Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
		'
		'BinLocationLbl
		'
		Me.BinLocationLbl.AccessibleDescription = Nothing
		Me.BinLocationLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.BinLocationLbl, "BinLocationLbl")
		Me.BinLocationLbl.BackColor = System.Drawing.SystemColors.Window
		Me.BinLocationLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BinLocationLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.BinLocationLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.BinLocationLbl.Name = "BinLocationLbl"
		Me.ToolTip1.SetToolTip(Me.BinLocationLbl, resources.GetString("BinLocationLbl.ToolTip"))
		'
		'Label10
		'
		Me.Label10.AccessibleDescription = Nothing
		Me.Label10.AccessibleName = Nothing
		resources.ApplyResources(Me.Label10, "Label10")
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Name = "Label10"
		Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
		'
		'CategoryLbl
		'
		Me.CategoryLbl.AccessibleDescription = Nothing
		Me.CategoryLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.CategoryLbl, "CategoryLbl")
		Me.CategoryLbl.BackColor = System.Drawing.SystemColors.Window
		Me.CategoryLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.CategoryLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.CategoryLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CategoryLbl.Name = "CategoryLbl"
		Me.ToolTip1.SetToolTip(Me.CategoryLbl, resources.GetString("CategoryLbl.ToolTip"))
		'
		'Label12
		'
		Me.Label12.AccessibleDescription = Nothing
		Me.Label12.AccessibleName = Nothing
		resources.ApplyResources(Me.Label12, "Label12")
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Name = "Label12"
		Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
		'
		'CancelCmd
		'
		Me.CancelCmd.AccessibleDescription = Nothing
		Me.CancelCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.CancelCmd, "CancelCmd")
		Me.CancelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CancelCmd.BackgroundImage = Nothing
		Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelCmd.Name = "CancelCmd"
		Me.ToolTip1.SetToolTip(Me.CancelCmd, resources.GetString("CancelCmd.ToolTip"))
		Me.CancelCmd.UseVisualStyleBackColor = False
		'
		'NewNumLbl
		'
		Me.NewNumLbl.AccessibleDescription = Nothing
		Me.NewNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.NewNumLbl, "NewNumLbl")
		Me.NewNumLbl.BackColor = System.Drawing.SystemColors.Control
		Me.NewNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.NewNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.NewNumLbl.Name = "NewNumLbl"
		Me.ToolTip1.SetToolTip(Me.NewNumLbl, resources.GetString("NewNumLbl.ToolTip"))
		'
		'WarehouseLbl
		'
		Me.WarehouseLbl.AccessibleDescription = Nothing
		Me.WarehouseLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.WarehouseLbl, "WarehouseLbl")
		Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
		Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WarehouseLbl.Name = "WarehouseLbl"
		Me.ToolTip1.SetToolTip(Me.WarehouseLbl, resources.GetString("WarehouseLbl.ToolTip"))
		'
		'NameLbl
		'
		Me.NameLbl.AccessibleDescription = Nothing
		Me.NameLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.NameLbl, "NameLbl")
		Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NameLbl.Name = "NameLbl"
		Me.ToolTip1.SetToolTip(Me.NameLbl, resources.GetString("NameLbl.ToolTip"))
		'
		'SearchLst
		'
		Me.SearchLst.AccessibleDescription = Nothing
		Me.SearchLst.AccessibleName = Nothing
		resources.ApplyResources(Me.SearchLst, "SearchLst")
		Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
		Me.SearchLst.BackgroundImage = Nothing
		Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SearchLst.Name = "SearchLst"
		Me.ToolTip1.SetToolTip(Me.SearchLst, resources.GetString("SearchLst.ToolTip"))
		'
		'EnterTxt
		'
		Me.EnterTxt.AcceptsReturn = True
		Me.EnterTxt.AccessibleDescription = Nothing
		Me.EnterTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.EnterTxt, "EnterTxt")
		Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
		Me.EnterTxt.BackgroundImage = Nothing
		Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnterTxt.Name = "EnterTxt"
		Me.ToolTip1.SetToolTip(Me.EnterTxt, resources.GetString("EnterTxt.ToolTip"))
		'
		'RefineCmd
		'
		Me.RefineCmd.AccessibleDescription = Nothing
		Me.RefineCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.RefineCmd, "RefineCmd")
		Me.RefineCmd.BackColor = System.Drawing.SystemColors.Control
		Me.RefineCmd.BackgroundImage = Nothing
		Me.RefineCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.RefineCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RefineCmd.Name = "RefineCmd"
		Me.ToolTip1.SetToolTip(Me.RefineCmd, resources.GetString("RefineCmd.ToolTip"))
		Me.RefineCmd.UseVisualStyleBackColor = False
		'
		'SearchByFrame
		'
		Me.SearchByFrame.AccessibleDescription = Nothing
		Me.SearchByFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.SearchByFrame, "SearchByFrame")
		Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
		Me.SearchByFrame.BackgroundImage = Nothing
		Me.SearchByFrame.Controls.Add(Me.BinLocationOpt)
		Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
		Me.SearchByFrame.Controls.Add(Me.SupplierNumOpt)
		Me.SearchByFrame.Controls.Add(Me.UsageLocationOpt)
		Me.SearchByFrame.Controls.Add(Me.CategoryOpt)
		Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
		Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
		Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
		Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
		Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SearchByFrame.Name = "SearchByFrame"
		Me.SearchByFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.SearchByFrame, resources.GetString("SearchByFrame.ToolTip"))
		'
		'BinLocationOpt
		'
		Me.BinLocationOpt.AccessibleDescription = Nothing
		Me.BinLocationOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.BinLocationOpt, "BinLocationOpt")
		Me.BinLocationOpt.BackColor = System.Drawing.SystemColors.Control
		Me.BinLocationOpt.BackgroundImage = Nothing
		Me.BinLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.BinLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BinLocationOpt.Name = "BinLocationOpt"
		Me.BinLocationOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.BinLocationOpt, resources.GetString("BinLocationOpt.ToolTip"))
		Me.BinLocationOpt.UseVisualStyleBackColor = False
		'
		'SupplierNameOpt
		'
		Me.SupplierNameOpt.AccessibleDescription = Nothing
		Me.SupplierNameOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.SupplierNameOpt, "SupplierNameOpt")
		Me.SupplierNameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.SupplierNameOpt.BackgroundImage = Nothing
		Me.SupplierNameOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.SupplierNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SupplierNameOpt.Name = "SupplierNameOpt"
		Me.SupplierNameOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.SupplierNameOpt, resources.GetString("SupplierNameOpt.ToolTip"))
		Me.SupplierNameOpt.UseVisualStyleBackColor = False
		'
		'SupplierNumOpt
		'
		Me.SupplierNumOpt.AccessibleDescription = Nothing
		Me.SupplierNumOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.SupplierNumOpt, "SupplierNumOpt")
		Me.SupplierNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.SupplierNumOpt.BackgroundImage = Nothing
		Me.SupplierNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.SupplierNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SupplierNumOpt.Name = "SupplierNumOpt"
		Me.SupplierNumOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.SupplierNumOpt, resources.GetString("SupplierNumOpt.ToolTip"))
		Me.SupplierNumOpt.UseVisualStyleBackColor = False
		'
		'UsageLocationOpt
		'
		Me.UsageLocationOpt.AccessibleDescription = Nothing
		Me.UsageLocationOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.UsageLocationOpt, "UsageLocationOpt")
		Me.UsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
		Me.UsageLocationOpt.BackgroundImage = Nothing
		Me.UsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.UsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UsageLocationOpt.Name = "UsageLocationOpt"
		Me.UsageLocationOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.UsageLocationOpt, resources.GetString("UsageLocationOpt.ToolTip"))
		Me.UsageLocationOpt.UseVisualStyleBackColor = False
		'
		'CategoryOpt
		'
		Me.CategoryOpt.AccessibleDescription = Nothing
		Me.CategoryOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.CategoryOpt, "CategoryOpt")
		Me.CategoryOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CategoryOpt.BackgroundImage = Nothing
		Me.CategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.CategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CategoryOpt.Name = "CategoryOpt"
		Me.CategoryOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.CategoryOpt, resources.GetString("CategoryOpt.ToolTip"))
		Me.CategoryOpt.UseVisualStyleBackColor = False
		'
		'StockNumOpt
		'
		Me.StockNumOpt.AccessibleDescription = Nothing
		Me.StockNumOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.StockNumOpt, "StockNumOpt")
		Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.StockNumOpt.BackgroundImage = Nothing
		Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StockNumOpt.Name = "StockNumOpt"
		Me.StockNumOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.StockNumOpt, resources.GetString("StockNumOpt.ToolTip"))
		Me.StockNumOpt.UseVisualStyleBackColor = False
		'
		'ManfNumOpt
		'
		Me.ManfNumOpt.AccessibleDescription = Nothing
		Me.ManfNumOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfNumOpt, "ManfNumOpt")
		Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.ManfNumOpt.BackgroundImage = Nothing
		Me.ManfNumOpt.Checked = True
		Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManfNumOpt.Name = "ManfNumOpt"
		Me.ManfNumOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.ManfNumOpt, resources.GetString("ManfNumOpt.ToolTip"))
		Me.ManfNumOpt.UseVisualStyleBackColor = False
		'
		'ManfNameOpt
		'
		Me.ManfNameOpt.AccessibleDescription = Nothing
		Me.ManfNameOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfNameOpt, "ManfNameOpt")
		Me.ManfNameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.ManfNameOpt.BackgroundImage = Nothing
		Me.ManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManfNameOpt.Name = "ManfNameOpt"
		Me.ManfNameOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.ManfNameOpt, resources.GetString("ManfNameOpt.ToolTip"))
		Me.ManfNameOpt.UseVisualStyleBackColor = False
		'
		'PartNameOpt
		'
		Me.PartNameOpt.AccessibleDescription = Nothing
		Me.PartNameOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.PartNameOpt, "PartNameOpt")
		Me.PartNameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.PartNameOpt.BackgroundImage = Nothing
		Me.PartNameOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.PartNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PartNameOpt.Name = "PartNameOpt"
		Me.PartNameOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.PartNameOpt, resources.GetString("PartNameOpt.ToolTip"))
		Me.PartNameOpt.UseVisualStyleBackColor = False
		'
		'SearchLst1
		'
		Me.SearchLst1.AccessibleDescription = Nothing
		Me.SearchLst1.AccessibleName = Nothing
		resources.ApplyResources(Me.SearchLst1, "SearchLst1")
		Me.SearchLst1.BackColor = System.Drawing.SystemColors.Window
		Me.SearchLst1.BackgroundImage = Nothing
		Me.SearchLst1.Cursor = System.Windows.Forms.Cursors.Default
		Me.SearchLst1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SearchLst1.Name = "SearchLst1"
		Me.ToolTip1.SetToolTip(Me.SearchLst1, resources.GetString("SearchLst1.ToolTip"))
		'
		'Label7
		'
		Me.Label7.AccessibleDescription = Nothing
		Me.Label7.AccessibleName = Nothing
		resources.ApplyResources(Me.Label7, "Label7")
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Name = "Label7"
		Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
		'
		'Picture1
		'
		Me.Picture1.AccessibleDescription = Nothing
		Me.Picture1.AccessibleName = Nothing
		resources.ApplyResources(Me.Picture1, "Picture1")
		Me.Picture1.BackgroundImage = Nothing
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = Nothing
		Me.Picture1.ImageLocation = Nothing
		Me.Picture1.Name = "Picture1"
		Me.Picture1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Picture1, resources.GetString("Picture1.ToolTip"))
		'
		'SubCategoryCmb
		'
		Me.SubCategoryCmb.AccessibleDescription = Nothing
		Me.SubCategoryCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.SubCategoryCmb, "SubCategoryCmb")
		Me.SubCategoryCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.SubCategoryCmb.BackgroundImage = Nothing
		Me.SubCategoryCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.SubCategoryCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.SubCategoryCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SubCategoryCmb.Name = "SubCategoryCmb"
		Me.ToolTip1.SetToolTip(Me.SubCategoryCmb, resources.GetString("SubCategoryCmb.ToolTip"))
		'
		'ChangingWhereLbl
		'
		Me.ChangingWhereLbl.AccessibleDescription = Nothing
		Me.ChangingWhereLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ChangingWhereLbl, "ChangingWhereLbl")
		Me.ChangingWhereLbl.ForeColor = System.Drawing.Color.DarkBlue
		Me.ChangingWhereLbl.Name = "ChangingWhereLbl"
		Me.ToolTip1.SetToolTip(Me.ChangingWhereLbl, resources.GetString("ChangingWhereLbl.ToolTip"))
		'
		'ChangeInventoryInformation
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.ChangingWhereLbl)
		Me.Controls.Add(Me.SubCategoryCmb)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.SearchLst)
		Me.Controls.Add(Me.EnterTxt)
		Me.Controls.Add(Me.ChangeTxt)
		Me.Controls.Add(Me.RefineCmd)
		Me.Controls.Add(Me.SearchByFrame)
		Me.Controls.Add(Me.SearchLst1)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.CategoryCmb)
		Me.Controls.Add(Me.ItemToChangeFrame)
		Me.Controls.Add(Me.EditCmd)
		Me.Controls.Add(Me.MakeChangeCmd)
		Me.Controls.Add(Me.PoNumLst)
		Me.Controls.Add(Me.WarehouseCmb)
		Me.Controls.Add(Me.PartInfoFrame)
		Me.Controls.Add(Me.CancelCmd)
		Me.Controls.Add(Me.NewNumLbl)
		Me.Controls.Add(Me.WarehouseLbl)
		Me.Controls.Add(Me.NameLbl)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "ChangeInventoryInformation"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ItemToChangeFrame.ResumeLayout(False)
		Me.PartInfoFrame.ResumeLayout(False)
		Me.ShoppingCartFrame.ResumeLayout(False)
		Me.ShoppingCartFrame.PerformLayout()
		Me.SearchByFrame.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
