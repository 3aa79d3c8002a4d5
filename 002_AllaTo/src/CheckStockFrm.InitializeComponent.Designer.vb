Partial Class CheckStockFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckStockFrm))
        Me.EnterTxt = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.ViewPurchaseCmd = New System.Windows.Forms.Button()
        Me.EditQtyCmd = New System.Windows.Forms.Button()
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox()
        Me.CreateListOfPartsCmd = New System.Windows.Forms.Button()
        Me.DocFrame = New System.Windows.Forms.GroupBox()
        Me.AddDrawingCmd = New System.Windows.Forms.Button()
        Me.ViewDocCmd = New System.Windows.Forms.Button()
        Me.CategoryCmb = New System.Windows.Forms.ComboBox()
        Me.AddCategoryCmd = New System.Windows.Forms.Button()
        Me.SupplierPartNumTxt = New System.Windows.Forms.TextBox()
        Me.SupplierNameTxt = New System.Windows.Forms.TextBox()
        Me.PoDateTxt = New System.Windows.Forms.TextBox()
        Me.PartNameTxt = New System.Windows.Forms.TextBox()
        Me.ManfPartNumTxt = New System.Windows.Forms.TextBox()
        Me.UsageLocationTxt = New System.Windows.Forms.TextBox()
        Me.ManfNameCmb = New System.Windows.Forms.ComboBox()
        Me.StockFrame = New System.Windows.Forms.GroupBox()
        Me.ViewAllWarehousesCmd = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CycleCountCodeTxt = New System.Windows.Forms.TextBox()
        Me.TotalWarehouseQtyTxt = New System.Windows.Forms.TextBox()
        Me.TotalWarehouseQtyLbl1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.InHouseCategoryTxt = New System.Windows.Forms.TextBox()
        Me.SubCategoryTxt = New System.Windows.Forms.TextBox()
        Me.SubCategoryCmb = New System.Windows.Forms.ComboBox()
        Me.SerialNumbersCmd = New System.Windows.Forms.Button()
        Me.SerializedChk = New System.Windows.Forms.CheckBox()
        Me.MaxTxt = New System.Windows.Forms.TextBox()
        Me.ReOrderQtyTxt = New System.Windows.Forms.TextBox()
        Me.BinLocationTxt = New System.Windows.Forms.TextBox()
        Me.InHouseQtyInStockTxt = New System.Windows.Forms.TextBox()
        Me.InternalInHouseStockNumTxt = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PoNumLst = New System.Windows.Forms.ListBox()
        Me.RefineCmd = New System.Windows.Forms.Button()
        Me.SearchByFrame = New System.Windows.Forms.GroupBox()
        Me.CustomSearch5Opt = New System.Windows.Forms.RadioButton()
        Me.CustomSearch4Opt = New System.Windows.Forms.RadioButton()
        Me.CustomSearch3Opt = New System.Windows.Forms.RadioButton()
        Me.CustomSearch2Opt = New System.Windows.Forms.RadioButton()
        Me.CustomSearch1Opt = New System.Windows.Forms.RadioButton()
        Me.BinLocationOpt = New System.Windows.Forms.RadioButton()
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton()
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton()
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton()
        Me.CategoryOpt = New System.Windows.Forms.RadioButton()
        Me.StockNumOpt = New System.Windows.Forms.RadioButton()
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton()
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton()
        Me.PartNameOpt = New System.Windows.Forms.RadioButton()
        Me.SearchLst1 = New System.Windows.Forms.ListBox()
        Me.SearchLst = New System.Windows.Forms.ListBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.WarehouseLbl = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NameLbl = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ReceiveInfo = New System.Windows.Forms.TabPage()
        Me.ReceiveFrame = New System.Windows.Forms.GroupBox()
        Me.RecvDetails = New System.Windows.Forms.Button()
        Me.CommentsRTxt = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LineItemClosedChk = New System.Windows.Forms.CheckBox()
        Me.PurchaseQtyLbl = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.QtyRecv1Lbl = New System.Windows.Forms.Label()
        Me.QtyRecv2Lbl = New System.Windows.Forms.Label()
        Me.DateRecv1Lbl = New System.Windows.Forms.Label()
        Me.DateRecv2Lbl = New System.Windows.Forms.Label()
        Me.QtyRecv3Lbl = New System.Windows.Forms.Label()
        Me.DateRecv3Lbl = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Pricing = New System.Windows.Forms.TabPage()
        Me.Price6Txt = New System.Windows.Forms.TextBox()
        Me.Price6Lbl = New System.Windows.Forms.Label()
        Me.Price5Txt = New System.Windows.Forms.TextBox()
        Me.Price5Lbl = New System.Windows.Forms.Label()
        Me.Price4Txt = New System.Windows.Forms.TextBox()
        Me.Price4Lbl = New System.Windows.Forms.Label()
        Me.Price3Txt = New System.Windows.Forms.TextBox()
        Me.Price3Lbl = New System.Windows.Forms.Label()
        Me.Price2Txt = New System.Windows.Forms.TextBox()
        Me.Price2Lbl = New System.Windows.Forms.Label()
        Me.Price1Txt = New System.Windows.Forms.TextBox()
        Me.Price1Lbl = New System.Windows.Forms.Label()
        Me.InternalInventoryTotalValueTxt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.InHouseUnitCostTxt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MarkedUpSellPricelbl = New System.Windows.Forms.Label()
        Me.MarkedUpSellPriceTxt = New System.Windows.Forms.TextBox()
        Me.SellPriceTxt = New System.Windows.Forms.TextBox()
        Me.SellPriceLbl = New System.Windows.Forms.Label()
        Me.CustomFields = New System.Windows.Forms.TabPage()
        Me.CustomTxt5 = New System.Windows.Forms.TextBox()
        Me.CustomLbl5 = New System.Windows.Forms.Label()
        Me.CustomTxt4 = New System.Windows.Forms.TextBox()
        Me.CustomLbl4 = New System.Windows.Forms.Label()
        Me.CustomTxt3 = New System.Windows.Forms.TextBox()
        Me.CustomLbl3 = New System.Windows.Forms.Label()
        Me.CustomTxt2 = New System.Windows.Forms.TextBox()
        Me.CustomLbl2 = New System.Windows.Forms.Label()
        Me.CustomTxt1 = New System.Windows.Forms.TextBox()
        Me.CustomLbl1 = New System.Windows.Forms.Label()
        Me.CartInfo = New System.Windows.Forms.TabPage()
        Me.CartFrame = New System.Windows.Forms.GroupBox()
        Me.ExtenedDescriptiontTxt = New System.Windows.Forms.TextBox()
        Me.ProductRootNum = New System.Windows.Forms.TextBox()
        Me.CartStyleTxt = New System.Windows.Forms.TextBox()
        Me.CartColorTxt = New System.Windows.Forms.TextBox()
        Me.CartSizeTxt = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PurchaseFields = New System.Windows.Forms.TabPage()
        Me.CustomPurchaseTxt4 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLbl4 = New System.Windows.Forms.Label()
        Me.CustomPurchaseTxt3 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLbl3 = New System.Windows.Forms.Label()
        Me.CustomPurchaseTxt2 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLbl2 = New System.Windows.Forms.Label()
        Me.CustomPurchaseTxt1 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLbl1 = New System.Windows.Forms.Label()
        Me.PurchaseLineFields = New System.Windows.Forms.TabPage()
        Me.CustomPurchaseLineTxt4 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLineLbl4 = New System.Windows.Forms.Label()
        Me.CustomPurchaseLineTxt3 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLineLbl3 = New System.Windows.Forms.Label()
        Me.CustomPurchaseLineTxt2 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLineLbl2 = New System.Windows.Forms.Label()
        Me.CustomPurchaseLineTxt1 = New System.Windows.Forms.TextBox()
        Me.CustomPurchaseLineLbl1 = New System.Windows.Forms.Label()
        Me.UnitsFrame = New System.Windows.Forms.GroupBox()
        Me.PurchaseUnitCostTxt = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.PurchaseUnit_InventoryUnitLbl = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.InventoryUnitsLbl = New System.Windows.Forms.Label()
        Me.PurchaseUnitsLbl = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PartDateCodeTxt = New System.Windows.Forms.TextBox()
        Me.ViewItemMasterCmd = New System.Windows.Forms.Button()
        Me.Frame2.SuspendLayout()
        Me.DocFrame.SuspendLayout()
        Me.StockFrame.SuspendLayout()
        Me.SearchByFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.ReceiveInfo.SuspendLayout()
        Me.ReceiveFrame.SuspendLayout()
        Me.Pricing.SuspendLayout()
        Me.CustomFields.SuspendLayout()
        Me.CartInfo.SuspendLayout()
        Me.CartFrame.SuspendLayout()
        Me.PurchaseFields.SuspendLayout()
        Me.PurchaseLineFields.SuspendLayout()
        Me.UnitsFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.AccessibleDescription = Nothing
        Me.EnterTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.EnterTxt, "EnterTxt")
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.BackgroundImage = Nothing
        Me.EnterTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.Name = "EnterTxt"
        '
        'Frame2
        '
        Me.Frame2.AccessibleDescription = Nothing
        Me.Frame2.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame2, "Frame2")
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.BackgroundImage = Nothing
        Me.Frame2.Controls.Add(Me.ViewPurchaseCmd)
        Me.Frame2.Controls.Add(Me.EditQtyCmd)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Name = "Frame2"
        Me.Frame2.TabStop = False
        '
        'ViewPurchaseCmd
        '
        Me.ViewPurchaseCmd.AccessibleDescription = Nothing
        Me.ViewPurchaseCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ViewPurchaseCmd, "ViewPurchaseCmd")
        Me.ViewPurchaseCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewPurchaseCmd.BackgroundImage = Nothing
        Me.ViewPurchaseCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewPurchaseCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewPurchaseCmd.Name = "ViewPurchaseCmd"
        Me.ViewPurchaseCmd.UseVisualStyleBackColor = False
        '
        'EditQtyCmd
        '
        Me.EditQtyCmd.AccessibleDescription = Nothing
        Me.EditQtyCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.EditQtyCmd, "EditQtyCmd")
        Me.EditQtyCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditQtyCmd.BackgroundImage = Nothing
        Me.EditQtyCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditQtyCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditQtyCmd.Name = "EditQtyCmd"
        Me.EditQtyCmd.UseVisualStyleBackColor = False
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
        '
        'CreateListOfPartsCmd
        '
        Me.CreateListOfPartsCmd.AccessibleDescription = Nothing
        Me.CreateListOfPartsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CreateListOfPartsCmd, "CreateListOfPartsCmd")
        Me.CreateListOfPartsCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CreateListOfPartsCmd.BackgroundImage = Nothing
        Me.CreateListOfPartsCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CreateListOfPartsCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreateListOfPartsCmd.Name = "CreateListOfPartsCmd"
        Me.CreateListOfPartsCmd.UseVisualStyleBackColor = False
        '
        'DocFrame
        '
        Me.DocFrame.AccessibleDescription = Nothing
        Me.DocFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.DocFrame, "DocFrame")
        Me.DocFrame.BackColor = System.Drawing.SystemColors.Control
        Me.DocFrame.BackgroundImage = Nothing
        Me.DocFrame.Controls.Add(Me.AddDrawingCmd)
        Me.DocFrame.Controls.Add(Me.ViewDocCmd)
        Me.DocFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DocFrame.Name = "DocFrame"
        Me.DocFrame.TabStop = False
        '
        'AddDrawingCmd
        '
        Me.AddDrawingCmd.AccessibleDescription = Nothing
        Me.AddDrawingCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddDrawingCmd, "AddDrawingCmd")
        Me.AddDrawingCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddDrawingCmd.BackgroundImage = Nothing
        Me.AddDrawingCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDrawingCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddDrawingCmd.Name = "AddDrawingCmd"
        Me.AddDrawingCmd.UseVisualStyleBackColor = False
        '
        'ViewDocCmd
        '
        Me.ViewDocCmd.AccessibleDescription = Nothing
        Me.ViewDocCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ViewDocCmd, "ViewDocCmd")
        Me.ViewDocCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewDocCmd.BackgroundImage = Nothing
        Me.ViewDocCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewDocCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewDocCmd.Name = "ViewDocCmd"
        Me.ViewDocCmd.UseVisualStyleBackColor = False
        '
        'CategoryCmb
        '
        Me.CategoryCmb.AccessibleDescription = Nothing
        Me.CategoryCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.CategoryCmb, "CategoryCmb")
        Me.CategoryCmb.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryCmb.BackgroundImage = Nothing
        Me.CategoryCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CategoryCmb.Name = "CategoryCmb"
        Me.CategoryCmb.Sorted = True
        '
        'AddCategoryCmd
        '
        Me.AddCategoryCmd.AccessibleDescription = Nothing
        Me.AddCategoryCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddCategoryCmd, "AddCategoryCmd")
        Me.AddCategoryCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddCategoryCmd.BackgroundImage = Nothing
        Me.AddCategoryCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddCategoryCmd.Font = Nothing
        Me.AddCategoryCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddCategoryCmd.Name = "AddCategoryCmd"
        Me.AddCategoryCmd.UseVisualStyleBackColor = False
        '
        'SupplierPartNumTxt
        '
        Me.SupplierPartNumTxt.AcceptsReturn = True
        Me.SupplierPartNumTxt.AccessibleDescription = Nothing
        Me.SupplierPartNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierPartNumTxt, "SupplierPartNumTxt")
        Me.SupplierPartNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SupplierPartNumTxt.BackgroundImage = Nothing
        Me.SupplierPartNumTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SupplierPartNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SupplierPartNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SupplierPartNumTxt.Name = "SupplierPartNumTxt"
        Me.SupplierPartNumTxt.ReadOnly = True
        '
        'SupplierNameTxt
        '
        Me.SupplierNameTxt.AcceptsReturn = True
        Me.SupplierNameTxt.AccessibleDescription = Nothing
        Me.SupplierNameTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierNameTxt, "SupplierNameTxt")
        Me.SupplierNameTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SupplierNameTxt.BackgroundImage = Nothing
        Me.SupplierNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SupplierNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SupplierNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SupplierNameTxt.Name = "SupplierNameTxt"
        Me.SupplierNameTxt.ReadOnly = True
        '
        'PoDateTxt
        '
        Me.PoDateTxt.AcceptsReturn = True
        Me.PoDateTxt.AccessibleDescription = Nothing
        Me.PoDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PoDateTxt, "PoDateTxt")
        Me.PoDateTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PoDateTxt.BackgroundImage = Nothing
        Me.PoDateTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PoDateTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PoDateTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoDateTxt.Name = "PoDateTxt"
        Me.PoDateTxt.ReadOnly = True
        '
        'PartNameTxt
        '
        Me.PartNameTxt.AcceptsReturn = True
        Me.PartNameTxt.AccessibleDescription = Nothing
        Me.PartNameTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PartNameTxt, "PartNameTxt")
        Me.PartNameTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PartNameTxt.BackgroundImage = Nothing
        Me.PartNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PartNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartNameTxt.Name = "PartNameTxt"
        Me.PartNameTxt.ReadOnly = True
        '
        'ManfPartNumTxt
        '
        Me.ManfPartNumTxt.AcceptsReturn = True
        Me.ManfPartNumTxt.AccessibleDescription = Nothing
        Me.ManfPartNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfPartNumTxt, "ManfPartNumTxt")
        Me.ManfPartNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumTxt.BackgroundImage = Nothing
        Me.ManfPartNumTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfPartNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ManfPartNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManfPartNumTxt.Name = "ManfPartNumTxt"
        Me.ManfPartNumTxt.ReadOnly = True
        '
        'UsageLocationTxt
        '
        Me.UsageLocationTxt.AcceptsReturn = True
        Me.UsageLocationTxt.AccessibleDescription = Nothing
        Me.UsageLocationTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.UsageLocationTxt, "UsageLocationTxt")
        Me.UsageLocationTxt.BackColor = System.Drawing.SystemColors.Window
        Me.UsageLocationTxt.BackgroundImage = Nothing
        Me.UsageLocationTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsageLocationTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UsageLocationTxt.Font = Nothing
        Me.UsageLocationTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UsageLocationTxt.Name = "UsageLocationTxt"
        Me.UsageLocationTxt.ReadOnly = True
        '
        'ManfNameCmb
        '
        Me.ManfNameCmb.AccessibleDescription = Nothing
        Me.ManfNameCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfNameCmb, "ManfNameCmb")
        Me.ManfNameCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ManfNameCmb.BackgroundImage = Nothing
        Me.ManfNameCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManfNameCmb.Name = "ManfNameCmb"
        '
        'StockFrame
        '
        Me.StockFrame.AccessibleDescription = Nothing
        Me.StockFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.StockFrame, "StockFrame")
        Me.StockFrame.BackColor = System.Drawing.SystemColors.Control
        Me.StockFrame.BackgroundImage = Nothing
        Me.StockFrame.Controls.Add(Me.ViewAllWarehousesCmd)
        Me.StockFrame.Controls.Add(Me.Label40)
        Me.StockFrame.Controls.Add(Me.CycleCountCodeTxt)
        Me.StockFrame.Controls.Add(Me.TotalWarehouseQtyTxt)
        Me.StockFrame.Controls.Add(Me.TotalWarehouseQtyLbl1)
        Me.StockFrame.Controls.Add(Me.Label27)
        Me.StockFrame.Controls.Add(Me.InHouseCategoryTxt)
        Me.StockFrame.Controls.Add(Me.SubCategoryTxt)
        Me.StockFrame.Controls.Add(Me.SubCategoryCmb)
        Me.StockFrame.Controls.Add(Me.SerialNumbersCmd)
        Me.StockFrame.Controls.Add(Me.SerializedChk)
        Me.StockFrame.Controls.Add(Me.MaxTxt)
        Me.StockFrame.Controls.Add(Me.ReOrderQtyTxt)
        Me.StockFrame.Controls.Add(Me.BinLocationTxt)
        Me.StockFrame.Controls.Add(Me.InHouseQtyInStockTxt)
        Me.StockFrame.Controls.Add(Me.InternalInHouseStockNumTxt)
        Me.StockFrame.Controls.Add(Me.Label18)
        Me.StockFrame.Controls.Add(Me.Label14)
        Me.StockFrame.Controls.Add(Me.Label2)
        Me.StockFrame.Controls.Add(Me.Label16)
        Me.StockFrame.Controls.Add(Me.Label6)
        Me.StockFrame.Controls.Add(Me.Label5)
        Me.StockFrame.Controls.Add(Me.CategoryCmb)
        Me.StockFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockFrame.Name = "StockFrame"
        Me.StockFrame.TabStop = False
        '
        'ViewAllWarehousesCmd
        '
        Me.ViewAllWarehousesCmd.AccessibleDescription = Nothing
        Me.ViewAllWarehousesCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ViewAllWarehousesCmd, "ViewAllWarehousesCmd")
        Me.ViewAllWarehousesCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewAllWarehousesCmd.BackgroundImage = Nothing
        Me.ViewAllWarehousesCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewAllWarehousesCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewAllWarehousesCmd.Name = "ViewAllWarehousesCmd"
        Me.ViewAllWarehousesCmd.UseVisualStyleBackColor = False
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
        '
        'CycleCountCodeTxt
        '
        Me.CycleCountCodeTxt.AcceptsReturn = True
        Me.CycleCountCodeTxt.AccessibleDescription = Nothing
        Me.CycleCountCodeTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CycleCountCodeTxt, "CycleCountCodeTxt")
        Me.CycleCountCodeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CycleCountCodeTxt.BackgroundImage = Nothing
        Me.CycleCountCodeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CycleCountCodeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CycleCountCodeTxt.Name = "CycleCountCodeTxt"
        Me.CycleCountCodeTxt.ReadOnly = True
        '
        'TotalWarehouseQtyTxt
        '
        Me.TotalWarehouseQtyTxt.AcceptsReturn = True
        Me.TotalWarehouseQtyTxt.AccessibleDescription = Nothing
        Me.TotalWarehouseQtyTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalWarehouseQtyTxt, "TotalWarehouseQtyTxt")
        Me.TotalWarehouseQtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.TotalWarehouseQtyTxt.BackgroundImage = Nothing
        Me.TotalWarehouseQtyTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalWarehouseQtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TotalWarehouseQtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TotalWarehouseQtyTxt.Name = "TotalWarehouseQtyTxt"
        Me.TotalWarehouseQtyTxt.ReadOnly = True
        Me.TotalWarehouseQtyTxt.TabStop = False
        '
        'TotalWarehouseQtyLbl1
        '
        Me.TotalWarehouseQtyLbl1.AccessibleDescription = Nothing
        Me.TotalWarehouseQtyLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalWarehouseQtyLbl1, "TotalWarehouseQtyLbl1")
        Me.TotalWarehouseQtyLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.TotalWarehouseQtyLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalWarehouseQtyLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalWarehouseQtyLbl1.Name = "TotalWarehouseQtyLbl1"
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Name = "Label27"
        '
        'InHouseCategoryTxt
        '
        Me.InHouseCategoryTxt.AcceptsReturn = True
        Me.InHouseCategoryTxt.AccessibleDescription = Nothing
        Me.InHouseCategoryTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.InHouseCategoryTxt, "InHouseCategoryTxt")
        Me.InHouseCategoryTxt.BackColor = System.Drawing.SystemColors.Window
        Me.InHouseCategoryTxt.BackgroundImage = Nothing
        Me.InHouseCategoryTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.InHouseCategoryTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InHouseCategoryTxt.Name = "InHouseCategoryTxt"
        Me.InHouseCategoryTxt.ReadOnly = True
        '
        'SubCategoryTxt
        '
        Me.SubCategoryTxt.AcceptsReturn = True
        Me.SubCategoryTxt.AccessibleDescription = Nothing
        Me.SubCategoryTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.SubCategoryTxt, "SubCategoryTxt")
        Me.SubCategoryTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SubCategoryTxt.BackgroundImage = Nothing
        Me.SubCategoryTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SubCategoryTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubCategoryTxt.Name = "SubCategoryTxt"
        Me.SubCategoryTxt.ReadOnly = True
        '
        'SubCategoryCmb
        '
        Me.SubCategoryCmb.AccessibleDescription = Nothing
        Me.SubCategoryCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.SubCategoryCmb, "SubCategoryCmb")
        Me.SubCategoryCmb.BackColor = System.Drawing.SystemColors.Window
        Me.SubCategoryCmb.BackgroundImage = Nothing
        Me.SubCategoryCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubCategoryCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubCategoryCmb.Name = "SubCategoryCmb"
        Me.SubCategoryCmb.Sorted = True
        '
        'SerialNumbersCmd
        '
        Me.SerialNumbersCmd.AccessibleDescription = Nothing
        Me.SerialNumbersCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SerialNumbersCmd, "SerialNumbersCmd")
        Me.SerialNumbersCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SerialNumbersCmd.BackgroundImage = Nothing
        Me.SerialNumbersCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumbersCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SerialNumbersCmd.Name = "SerialNumbersCmd"
        Me.SerialNumbersCmd.UseVisualStyleBackColor = False
        '
        'SerializedChk
        '
        Me.SerializedChk.AccessibleDescription = Nothing
        Me.SerializedChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SerializedChk, "SerializedChk")
        Me.SerializedChk.BackColor = System.Drawing.SystemColors.Control
        Me.SerializedChk.BackgroundImage = Nothing
        Me.SerializedChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerializedChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SerializedChk.Name = "SerializedChk"
        Me.SerializedChk.UseVisualStyleBackColor = False
        '
        'MaxTxt
        '
        Me.MaxTxt.AcceptsReturn = True
        Me.MaxTxt.AccessibleDescription = Nothing
        Me.MaxTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.MaxTxt, "MaxTxt")
        Me.MaxTxt.BackColor = System.Drawing.SystemColors.Window
        Me.MaxTxt.BackgroundImage = Nothing
        Me.MaxTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MaxTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MaxTxt.Name = "MaxTxt"
        Me.MaxTxt.ReadOnly = True
        Me.MaxTxt.TabStop = False
        '
        'ReOrderQtyTxt
        '
        Me.ReOrderQtyTxt.AcceptsReturn = True
        Me.ReOrderQtyTxt.AccessibleDescription = Nothing
        Me.ReOrderQtyTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ReOrderQtyTxt, "ReOrderQtyTxt")
        Me.ReOrderQtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ReOrderQtyTxt.BackgroundImage = Nothing
        Me.ReOrderQtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ReOrderQtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReOrderQtyTxt.Name = "ReOrderQtyTxt"
        Me.ReOrderQtyTxt.ReadOnly = True
        Me.ReOrderQtyTxt.TabStop = False
        '
        'BinLocationTxt
        '
        Me.BinLocationTxt.AcceptsReturn = True
        Me.BinLocationTxt.AccessibleDescription = Nothing
        Me.BinLocationTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.BinLocationTxt, "BinLocationTxt")
        Me.BinLocationTxt.BackColor = System.Drawing.Color.White
        Me.BinLocationTxt.BackgroundImage = Nothing
        Me.BinLocationTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BinLocationTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BinLocationTxt.Name = "BinLocationTxt"
        Me.BinLocationTxt.ReadOnly = True
        '
        'InHouseQtyInStockTxt
        '
        Me.InHouseQtyInStockTxt.AcceptsReturn = True
        Me.InHouseQtyInStockTxt.AccessibleDescription = Nothing
        Me.InHouseQtyInStockTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.InHouseQtyInStockTxt, "InHouseQtyInStockTxt")
        Me.InHouseQtyInStockTxt.BackColor = System.Drawing.SystemColors.Window
        Me.InHouseQtyInStockTxt.BackgroundImage = Nothing
        Me.InHouseQtyInStockTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InHouseQtyInStockTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.InHouseQtyInStockTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InHouseQtyInStockTxt.Name = "InHouseQtyInStockTxt"
        Me.InHouseQtyInStockTxt.ReadOnly = True
        Me.InHouseQtyInStockTxt.TabStop = False
        '
        'InternalInHouseStockNumTxt
        '
        Me.InternalInHouseStockNumTxt.AcceptsReturn = True
        Me.InternalInHouseStockNumTxt.AccessibleDescription = Nothing
        Me.InternalInHouseStockNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.InternalInHouseStockNumTxt, "InternalInHouseStockNumTxt")
        Me.InternalInHouseStockNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.InternalInHouseStockNumTxt.BackgroundImage = Nothing
        Me.InternalInHouseStockNumTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InternalInHouseStockNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.InternalInHouseStockNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InternalInHouseStockNumTxt.Name = "InternalInHouseStockNumTxt"
        Me.InternalInHouseStockNumTxt.ReadOnly = True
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
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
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
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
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
        Me.RefineCmd.UseVisualStyleBackColor = False
        '
        'SearchByFrame
        '
        Me.SearchByFrame.AccessibleDescription = Nothing
        Me.SearchByFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.SearchByFrame, "SearchByFrame")
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.BackgroundImage = Nothing
        Me.SearchByFrame.Controls.Add(Me.CustomSearch5Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch4Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch3Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch2Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch1Opt)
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
        '
        'CustomSearch5Opt
        '
        Me.CustomSearch5Opt.AccessibleDescription = Nothing
        Me.CustomSearch5Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch5Opt, "CustomSearch5Opt")
        Me.CustomSearch5Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch5Opt.BackgroundImage = Nothing
        Me.CustomSearch5Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch5Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch5Opt.Name = "CustomSearch5Opt"
        Me.CustomSearch5Opt.TabStop = True
        Me.CustomSearch5Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch4Opt
        '
        Me.CustomSearch4Opt.AccessibleDescription = Nothing
        Me.CustomSearch4Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch4Opt, "CustomSearch4Opt")
        Me.CustomSearch4Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch4Opt.BackgroundImage = Nothing
        Me.CustomSearch4Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch4Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch4Opt.Name = "CustomSearch4Opt"
        Me.CustomSearch4Opt.TabStop = True
        Me.CustomSearch4Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch3Opt
        '
        Me.CustomSearch3Opt.AccessibleDescription = Nothing
        Me.CustomSearch3Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch3Opt, "CustomSearch3Opt")
        Me.CustomSearch3Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch3Opt.BackgroundImage = Nothing
        Me.CustomSearch3Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch3Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch3Opt.Name = "CustomSearch3Opt"
        Me.CustomSearch3Opt.TabStop = True
        Me.CustomSearch3Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch2Opt
        '
        Me.CustomSearch2Opt.AccessibleDescription = Nothing
        Me.CustomSearch2Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch2Opt, "CustomSearch2Opt")
        Me.CustomSearch2Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch2Opt.BackgroundImage = Nothing
        Me.CustomSearch2Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch2Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch2Opt.Name = "CustomSearch2Opt"
        Me.CustomSearch2Opt.TabStop = True
        Me.CustomSearch2Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch1Opt
        '
        Me.CustomSearch1Opt.AccessibleDescription = Nothing
        Me.CustomSearch1Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch1Opt, "CustomSearch1Opt")
        Me.CustomSearch1Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch1Opt.BackgroundImage = Nothing
        Me.CustomSearch1Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch1Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch1Opt.Name = "CustomSearch1Opt"
        Me.CustomSearch1Opt.TabStop = True
        Me.CustomSearch1Opt.UseVisualStyleBackColor = False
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
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Name = "Label36"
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
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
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
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.ReceiveInfo)
        Me.TabControl1.Controls.Add(Me.Pricing)
        Me.TabControl1.Controls.Add(Me.CustomFields)
        Me.TabControl1.Controls.Add(Me.CartInfo)
        Me.TabControl1.Controls.Add(Me.PurchaseFields)
        Me.TabControl1.Controls.Add(Me.PurchaseLineFields)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'ReceiveInfo
        '
        Me.ReceiveInfo.AccessibleDescription = Nothing
        Me.ReceiveInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.ReceiveInfo, "ReceiveInfo")
        Me.ReceiveInfo.BackgroundImage = Nothing
        Me.ReceiveInfo.Controls.Add(Me.ReceiveFrame)
        Me.ReceiveInfo.Font = Nothing
        Me.ReceiveInfo.Name = "ReceiveInfo"
        '
        'ReceiveFrame
        '
        Me.ReceiveFrame.AccessibleDescription = Nothing
        Me.ReceiveFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.ReceiveFrame, "ReceiveFrame")
        Me.ReceiveFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame.BackgroundImage = Nothing
        Me.ReceiveFrame.Controls.Add(Me.RecvDetails)
        Me.ReceiveFrame.Controls.Add(Me.CommentsRTxt)
        Me.ReceiveFrame.Controls.Add(Me.Label15)
        Me.ReceiveFrame.Controls.Add(Me.LineItemClosedChk)
        Me.ReceiveFrame.Controls.Add(Me.PurchaseQtyLbl)
        Me.ReceiveFrame.Controls.Add(Me.Label19)
        Me.ReceiveFrame.Controls.Add(Me.Label10)
        Me.ReceiveFrame.Controls.Add(Me.Label22)
        Me.ReceiveFrame.Controls.Add(Me.QtyRecv1Lbl)
        Me.ReceiveFrame.Controls.Add(Me.QtyRecv2Lbl)
        Me.ReceiveFrame.Controls.Add(Me.DateRecv1Lbl)
        Me.ReceiveFrame.Controls.Add(Me.DateRecv2Lbl)
        Me.ReceiveFrame.Controls.Add(Me.QtyRecv3Lbl)
        Me.ReceiveFrame.Controls.Add(Me.DateRecv3Lbl)
        Me.ReceiveFrame.Controls.Add(Me.Label29)
        Me.ReceiveFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReceiveFrame.Name = "ReceiveFrame"
        Me.ReceiveFrame.TabStop = False
        '
        'RecvDetails
        '
        Me.RecvDetails.AccessibleDescription = Nothing
        Me.RecvDetails.AccessibleName = Nothing
        resources.ApplyResources(Me.RecvDetails, "RecvDetails")
        Me.RecvDetails.BackgroundImage = Nothing
        Me.RecvDetails.Font = Nothing
        Me.RecvDetails.Name = "RecvDetails"
        '
        'CommentsRTxt
        '
        Me.CommentsRTxt.AccessibleDescription = Nothing
        Me.CommentsRTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CommentsRTxt, "CommentsRTxt")
        Me.CommentsRTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CommentsRTxt.BackgroundImage = Nothing
        Me.CommentsRTxt.Font = Nothing
        Me.CommentsRTxt.Name = "CommentsRTxt"
        Me.CommentsRTxt.ReadOnly = True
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
        '
        'LineItemClosedChk
        '
        Me.LineItemClosedChk.AccessibleDescription = Nothing
        Me.LineItemClosedChk.AccessibleName = Nothing
        resources.ApplyResources(Me.LineItemClosedChk, "LineItemClosedChk")
        Me.LineItemClosedChk.BackColor = System.Drawing.SystemColors.Control
        Me.LineItemClosedChk.BackgroundImage = Nothing
        Me.LineItemClosedChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineItemClosedChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LineItemClosedChk.Name = "LineItemClosedChk"
        Me.LineItemClosedChk.UseVisualStyleBackColor = False
        '
        'PurchaseQtyLbl
        '
        Me.PurchaseQtyLbl.AccessibleDescription = Nothing
        Me.PurchaseQtyLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseQtyLbl, "PurchaseQtyLbl")
        Me.PurchaseQtyLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseQtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseQtyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseQtyLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PurchaseQtyLbl.Name = "PurchaseQtyLbl"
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
        '
        'QtyRecv1Lbl
        '
        Me.QtyRecv1Lbl.AccessibleDescription = Nothing
        Me.QtyRecv1Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv1Lbl, "QtyRecv1Lbl")
        Me.QtyRecv1Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyRecv1Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv1Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyRecv1Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyRecv1Lbl.Name = "QtyRecv1Lbl"
        '
        'QtyRecv2Lbl
        '
        Me.QtyRecv2Lbl.AccessibleDescription = Nothing
        Me.QtyRecv2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv2Lbl, "QtyRecv2Lbl")
        Me.QtyRecv2Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyRecv2Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv2Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyRecv2Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyRecv2Lbl.Name = "QtyRecv2Lbl"
        '
        'DateRecv1Lbl
        '
        Me.DateRecv1Lbl.AccessibleDescription = Nothing
        Me.DateRecv1Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv1Lbl, "DateRecv1Lbl")
        Me.DateRecv1Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateRecv1Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv1Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateRecv1Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateRecv1Lbl.Name = "DateRecv1Lbl"
        '
        'DateRecv2Lbl
        '
        Me.DateRecv2Lbl.AccessibleDescription = Nothing
        Me.DateRecv2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv2Lbl, "DateRecv2Lbl")
        Me.DateRecv2Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateRecv2Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv2Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateRecv2Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateRecv2Lbl.Name = "DateRecv2Lbl"
        '
        'QtyRecv3Lbl
        '
        Me.QtyRecv3Lbl.AccessibleDescription = Nothing
        Me.QtyRecv3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv3Lbl, "QtyRecv3Lbl")
        Me.QtyRecv3Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyRecv3Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv3Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyRecv3Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyRecv3Lbl.Name = "QtyRecv3Lbl"
        '
        'DateRecv3Lbl
        '
        Me.DateRecv3Lbl.AccessibleDescription = Nothing
        Me.DateRecv3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv3Lbl, "DateRecv3Lbl")
        Me.DateRecv3Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateRecv3Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv3Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateRecv3Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateRecv3Lbl.Name = "DateRecv3Lbl"
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Name = "Label29"
        '
        'Pricing
        '
        Me.Pricing.AccessibleDescription = Nothing
        Me.Pricing.AccessibleName = Nothing
        resources.ApplyResources(Me.Pricing, "Pricing")
        Me.Pricing.BackgroundImage = Nothing
        Me.Pricing.Controls.Add(Me.Price6Txt)
        Me.Pricing.Controls.Add(Me.Price6Lbl)
        Me.Pricing.Controls.Add(Me.Price5Txt)
        Me.Pricing.Controls.Add(Me.Price5Lbl)
        Me.Pricing.Controls.Add(Me.Price4Txt)
        Me.Pricing.Controls.Add(Me.Price4Lbl)
        Me.Pricing.Controls.Add(Me.Price3Txt)
        Me.Pricing.Controls.Add(Me.Price3Lbl)
        Me.Pricing.Controls.Add(Me.Price2Txt)
        Me.Pricing.Controls.Add(Me.Price2Lbl)
        Me.Pricing.Controls.Add(Me.Price1Txt)
        Me.Pricing.Controls.Add(Me.Price1Lbl)
        Me.Pricing.Controls.Add(Me.InternalInventoryTotalValueTxt)
        Me.Pricing.Controls.Add(Me.Label7)
        Me.Pricing.Controls.Add(Me.InHouseUnitCostTxt)
        Me.Pricing.Controls.Add(Me.Label17)
        Me.Pricing.Controls.Add(Me.MarkedUpSellPricelbl)
        Me.Pricing.Controls.Add(Me.MarkedUpSellPriceTxt)
        Me.Pricing.Controls.Add(Me.SellPriceTxt)
        Me.Pricing.Controls.Add(Me.SellPriceLbl)
        Me.Pricing.Font = Nothing
        Me.Pricing.Name = "Pricing"
        '
        'Price6Txt
        '
        Me.Price6Txt.AcceptsReturn = True
        Me.Price6Txt.AccessibleDescription = Nothing
        Me.Price6Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price6Txt, "Price6Txt")
        Me.Price6Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price6Txt.BackgroundImage = Nothing
        Me.Price6Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price6Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price6Txt.Name = "Price6Txt"
        Me.Price6Txt.ReadOnly = True
        '
        'Price6Lbl
        '
        Me.Price6Lbl.AccessibleDescription = Nothing
        Me.Price6Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price6Lbl, "Price6Lbl")
        Me.Price6Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price6Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price6Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price6Lbl.Name = "Price6Lbl"
        '
        'Price5Txt
        '
        Me.Price5Txt.AcceptsReturn = True
        Me.Price5Txt.AccessibleDescription = Nothing
        Me.Price5Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price5Txt, "Price5Txt")
        Me.Price5Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price5Txt.BackgroundImage = Nothing
        Me.Price5Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price5Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price5Txt.Name = "Price5Txt"
        Me.Price5Txt.ReadOnly = True
        '
        'Price5Lbl
        '
        Me.Price5Lbl.AccessibleDescription = Nothing
        Me.Price5Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price5Lbl, "Price5Lbl")
        Me.Price5Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price5Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price5Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price5Lbl.Name = "Price5Lbl"
        '
        'Price4Txt
        '
        Me.Price4Txt.AcceptsReturn = True
        Me.Price4Txt.AccessibleDescription = Nothing
        Me.Price4Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price4Txt, "Price4Txt")
        Me.Price4Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price4Txt.BackgroundImage = Nothing
        Me.Price4Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price4Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price4Txt.Name = "Price4Txt"
        Me.Price4Txt.ReadOnly = True
        '
        'Price4Lbl
        '
        Me.Price4Lbl.AccessibleDescription = Nothing
        Me.Price4Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price4Lbl, "Price4Lbl")
        Me.Price4Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price4Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price4Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price4Lbl.Name = "Price4Lbl"
        '
        'Price3Txt
        '
        Me.Price3Txt.AcceptsReturn = True
        Me.Price3Txt.AccessibleDescription = Nothing
        Me.Price3Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price3Txt, "Price3Txt")
        Me.Price3Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price3Txt.BackgroundImage = Nothing
        Me.Price3Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price3Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price3Txt.Name = "Price3Txt"
        Me.Price3Txt.ReadOnly = True
        '
        'Price3Lbl
        '
        Me.Price3Lbl.AccessibleDescription = Nothing
        Me.Price3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price3Lbl, "Price3Lbl")
        Me.Price3Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price3Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price3Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price3Lbl.Name = "Price3Lbl"
        '
        'Price2Txt
        '
        Me.Price2Txt.AcceptsReturn = True
        Me.Price2Txt.AccessibleDescription = Nothing
        Me.Price2Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price2Txt, "Price2Txt")
        Me.Price2Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price2Txt.BackgroundImage = Nothing
        Me.Price2Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price2Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price2Txt.Name = "Price2Txt"
        Me.Price2Txt.ReadOnly = True
        '
        'Price2Lbl
        '
        Me.Price2Lbl.AccessibleDescription = Nothing
        Me.Price2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price2Lbl, "Price2Lbl")
        Me.Price2Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price2Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price2Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price2Lbl.Name = "Price2Lbl"
        '
        'Price1Txt
        '
        Me.Price1Txt.AcceptsReturn = True
        Me.Price1Txt.AccessibleDescription = Nothing
        Me.Price1Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price1Txt, "Price1Txt")
        Me.Price1Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price1Txt.BackgroundImage = Nothing
        Me.Price1Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price1Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price1Txt.Name = "Price1Txt"
        Me.Price1Txt.ReadOnly = True
        '
        'Price1Lbl
        '
        Me.Price1Lbl.AccessibleDescription = Nothing
        Me.Price1Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price1Lbl, "Price1Lbl")
        Me.Price1Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price1Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price1Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price1Lbl.Name = "Price1Lbl"
        '
        'InternalInventoryTotalValueTxt
        '
        Me.InternalInventoryTotalValueTxt.AcceptsReturn = True
        Me.InternalInventoryTotalValueTxt.AccessibleDescription = Nothing
        Me.InternalInventoryTotalValueTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.InternalInventoryTotalValueTxt, "InternalInventoryTotalValueTxt")
        Me.InternalInventoryTotalValueTxt.BackColor = System.Drawing.SystemColors.Window
        Me.InternalInventoryTotalValueTxt.BackgroundImage = Nothing
        Me.InternalInventoryTotalValueTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InternalInventoryTotalValueTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.InternalInventoryTotalValueTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InternalInventoryTotalValueTxt.Name = "InternalInventoryTotalValueTxt"
        Me.InternalInventoryTotalValueTxt.ReadOnly = True
        Me.InternalInventoryTotalValueTxt.TabStop = False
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
        '
        'InHouseUnitCostTxt
        '
        Me.InHouseUnitCostTxt.AcceptsReturn = True
        Me.InHouseUnitCostTxt.AccessibleDescription = Nothing
        Me.InHouseUnitCostTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.InHouseUnitCostTxt, "InHouseUnitCostTxt")
        Me.InHouseUnitCostTxt.BackColor = System.Drawing.SystemColors.Window
        Me.InHouseUnitCostTxt.BackgroundImage = Nothing
        Me.InHouseUnitCostTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InHouseUnitCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.InHouseUnitCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InHouseUnitCostTxt.Name = "InHouseUnitCostTxt"
        Me.InHouseUnitCostTxt.ReadOnly = True
        Me.InHouseUnitCostTxt.TabStop = False
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Name = "Label17"
        '
        'MarkedUpSellPricelbl
        '
        Me.MarkedUpSellPricelbl.AccessibleDescription = Nothing
        Me.MarkedUpSellPricelbl.AccessibleName = Nothing
        resources.ApplyResources(Me.MarkedUpSellPricelbl, "MarkedUpSellPricelbl")
        Me.MarkedUpSellPricelbl.BackColor = System.Drawing.SystemColors.Control
        Me.MarkedUpSellPricelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MarkedUpSellPricelbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MarkedUpSellPricelbl.Name = "MarkedUpSellPricelbl"
        '
        'MarkedUpSellPriceTxt
        '
        Me.MarkedUpSellPriceTxt.AcceptsReturn = True
        Me.MarkedUpSellPriceTxt.AccessibleDescription = Nothing
        Me.MarkedUpSellPriceTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.MarkedUpSellPriceTxt, "MarkedUpSellPriceTxt")
        Me.MarkedUpSellPriceTxt.BackColor = System.Drawing.SystemColors.Window
        Me.MarkedUpSellPriceTxt.BackgroundImage = Nothing
        Me.MarkedUpSellPriceTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkedUpSellPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MarkedUpSellPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MarkedUpSellPriceTxt.Name = "MarkedUpSellPriceTxt"
        Me.MarkedUpSellPriceTxt.ReadOnly = True
        Me.MarkedUpSellPriceTxt.TabStop = False
        '
        'SellPriceTxt
        '
        Me.SellPriceTxt.AcceptsReturn = True
        Me.SellPriceTxt.AccessibleDescription = Nothing
        Me.SellPriceTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.SellPriceTxt, "SellPriceTxt")
        Me.SellPriceTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SellPriceTxt.BackgroundImage = Nothing
        Me.SellPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SellPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SellPriceTxt.Name = "SellPriceTxt"
        Me.SellPriceTxt.ReadOnly = True
        '
        'SellPriceLbl
        '
        Me.SellPriceLbl.AccessibleDescription = Nothing
        Me.SellPriceLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SellPriceLbl, "SellPriceLbl")
        Me.SellPriceLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SellPriceLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SellPriceLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SellPriceLbl.Name = "SellPriceLbl"
        '
        'CustomFields
        '
        Me.CustomFields.AccessibleDescription = Nothing
        Me.CustomFields.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomFields, "CustomFields")
        Me.CustomFields.BackgroundImage = Nothing
        Me.CustomFields.Controls.Add(Me.CustomTxt5)
        Me.CustomFields.Controls.Add(Me.CustomLbl5)
        Me.CustomFields.Controls.Add(Me.CustomTxt4)
        Me.CustomFields.Controls.Add(Me.CustomLbl4)
        Me.CustomFields.Controls.Add(Me.CustomTxt3)
        Me.CustomFields.Controls.Add(Me.CustomLbl3)
        Me.CustomFields.Controls.Add(Me.CustomTxt2)
        Me.CustomFields.Controls.Add(Me.CustomLbl2)
        Me.CustomFields.Controls.Add(Me.CustomTxt1)
        Me.CustomFields.Controls.Add(Me.CustomLbl1)
        Me.CustomFields.Font = Nothing
        Me.CustomFields.Name = "CustomFields"
        '
        'CustomTxt5
        '
        Me.CustomTxt5.AcceptsReturn = True
        Me.CustomTxt5.AccessibleDescription = Nothing
        Me.CustomTxt5.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt5, "CustomTxt5")
        Me.CustomTxt5.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt5.BackgroundImage = Nothing
        Me.CustomTxt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt5.Font = Nothing
        Me.CustomTxt5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt5.Name = "CustomTxt5"
        Me.CustomTxt5.ReadOnly = True
        '
        'CustomLbl5
        '
        Me.CustomLbl5.AccessibleDescription = Nothing
        Me.CustomLbl5.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl5, "CustomLbl5")
        Me.CustomLbl5.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl5.Name = "CustomLbl5"
        '
        'CustomTxt4
        '
        Me.CustomTxt4.AcceptsReturn = True
        Me.CustomTxt4.AccessibleDescription = Nothing
        Me.CustomTxt4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt4, "CustomTxt4")
        Me.CustomTxt4.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt4.BackgroundImage = Nothing
        Me.CustomTxt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt4.Font = Nothing
        Me.CustomTxt4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt4.Name = "CustomTxt4"
        Me.CustomTxt4.ReadOnly = True
        '
        'CustomLbl4
        '
        Me.CustomLbl4.AccessibleDescription = Nothing
        Me.CustomLbl4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl4, "CustomLbl4")
        Me.CustomLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl4.Name = "CustomLbl4"
        '
        'CustomTxt3
        '
        Me.CustomTxt3.AcceptsReturn = True
        Me.CustomTxt3.AccessibleDescription = Nothing
        Me.CustomTxt3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt3, "CustomTxt3")
        Me.CustomTxt3.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt3.BackgroundImage = Nothing
        Me.CustomTxt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt3.Font = Nothing
        Me.CustomTxt3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt3.Name = "CustomTxt3"
        Me.CustomTxt3.ReadOnly = True
        '
        'CustomLbl3
        '
        Me.CustomLbl3.AccessibleDescription = Nothing
        Me.CustomLbl3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl3, "CustomLbl3")
        Me.CustomLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl3.Name = "CustomLbl3"
        '
        'CustomTxt2
        '
        Me.CustomTxt2.AcceptsReturn = True
        Me.CustomTxt2.AccessibleDescription = Nothing
        Me.CustomTxt2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt2, "CustomTxt2")
        Me.CustomTxt2.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt2.BackgroundImage = Nothing
        Me.CustomTxt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt2.Font = Nothing
        Me.CustomTxt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt2.Name = "CustomTxt2"
        Me.CustomTxt2.ReadOnly = True
        '
        'CustomLbl2
        '
        Me.CustomLbl2.AccessibleDescription = Nothing
        Me.CustomLbl2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl2, "CustomLbl2")
        Me.CustomLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl2.Name = "CustomLbl2"
        '
        'CustomTxt1
        '
        Me.CustomTxt1.AcceptsReturn = True
        Me.CustomTxt1.AccessibleDescription = Nothing
        Me.CustomTxt1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt1, "CustomTxt1")
        Me.CustomTxt1.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt1.BackgroundImage = Nothing
        Me.CustomTxt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt1.Font = Nothing
        Me.CustomTxt1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt1.Name = "CustomTxt1"
        Me.CustomTxt1.ReadOnly = True
        '
        'CustomLbl1
        '
        Me.CustomLbl1.AccessibleDescription = Nothing
        Me.CustomLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl1, "CustomLbl1")
        Me.CustomLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl1.Name = "CustomLbl1"
        '
        'CartInfo
        '
        Me.CartInfo.AccessibleDescription = Nothing
        Me.CartInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.CartInfo, "CartInfo")
        Me.CartInfo.BackgroundImage = Nothing
        Me.CartInfo.Controls.Add(Me.CartFrame)
        Me.CartInfo.Font = Nothing
        Me.CartInfo.Name = "CartInfo"
        '
        'CartFrame
        '
        Me.CartFrame.AccessibleDescription = Nothing
        Me.CartFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.CartFrame, "CartFrame")
        Me.CartFrame.BackColor = System.Drawing.SystemColors.Control
        Me.CartFrame.BackgroundImage = Nothing
        Me.CartFrame.Controls.Add(Me.ExtenedDescriptiontTxt)
        Me.CartFrame.Controls.Add(Me.ProductRootNum)
        Me.CartFrame.Controls.Add(Me.CartStyleTxt)
        Me.CartFrame.Controls.Add(Me.CartColorTxt)
        Me.CartFrame.Controls.Add(Me.CartSizeTxt)
        Me.CartFrame.Controls.Add(Me.Label26)
        Me.CartFrame.Controls.Add(Me.Label25)
        Me.CartFrame.Controls.Add(Me.Label23)
        Me.CartFrame.Controls.Add(Me.Label21)
        Me.CartFrame.Controls.Add(Me.Label20)
        Me.CartFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CartFrame.Name = "CartFrame"
        Me.CartFrame.TabStop = False
        '
        'ExtenedDescriptiontTxt
        '
        Me.ExtenedDescriptiontTxt.AccessibleDescription = Nothing
        Me.ExtenedDescriptiontTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ExtenedDescriptiontTxt, "ExtenedDescriptiontTxt")
        Me.ExtenedDescriptiontTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ExtenedDescriptiontTxt.BackgroundImage = Nothing
        Me.ExtenedDescriptiontTxt.Font = Nothing
        Me.ExtenedDescriptiontTxt.Name = "ExtenedDescriptiontTxt"
        Me.ExtenedDescriptiontTxt.ReadOnly = True
        '
        'ProductRootNum
        '
        Me.ProductRootNum.AcceptsReturn = True
        Me.ProductRootNum.AccessibleDescription = Nothing
        Me.ProductRootNum.AccessibleName = Nothing
        resources.ApplyResources(Me.ProductRootNum, "ProductRootNum")
        Me.ProductRootNum.BackColor = System.Drawing.SystemColors.Window
        Me.ProductRootNum.BackgroundImage = Nothing
        Me.ProductRootNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProductRootNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ProductRootNum.Name = "ProductRootNum"
        Me.ProductRootNum.ReadOnly = True
        '
        'CartStyleTxt
        '
        Me.CartStyleTxt.AcceptsReturn = True
        Me.CartStyleTxt.AccessibleDescription = Nothing
        Me.CartStyleTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CartStyleTxt, "CartStyleTxt")
        Me.CartStyleTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CartStyleTxt.BackgroundImage = Nothing
        Me.CartStyleTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CartStyleTxt.Font = Nothing
        Me.CartStyleTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CartStyleTxt.Name = "CartStyleTxt"
        Me.CartStyleTxt.ReadOnly = True
        '
        'CartColorTxt
        '
        Me.CartColorTxt.AcceptsReturn = True
        Me.CartColorTxt.AccessibleDescription = Nothing
        Me.CartColorTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CartColorTxt, "CartColorTxt")
        Me.CartColorTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CartColorTxt.BackgroundImage = Nothing
        Me.CartColorTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CartColorTxt.Font = Nothing
        Me.CartColorTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CartColorTxt.Name = "CartColorTxt"
        Me.CartColorTxt.ReadOnly = True
        '
        'CartSizeTxt
        '
        Me.CartSizeTxt.AcceptsReturn = True
        Me.CartSizeTxt.AccessibleDescription = Nothing
        Me.CartSizeTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CartSizeTxt, "CartSizeTxt")
        Me.CartSizeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CartSizeTxt.BackgroundImage = Nothing
        Me.CartSizeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CartSizeTxt.Font = Nothing
        Me.CartSizeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CartSizeTxt.Name = "CartSizeTxt"
        Me.CartSizeTxt.ReadOnly = True
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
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
        '
        'PurchaseFields
        '
        Me.PurchaseFields.AccessibleDescription = Nothing
        Me.PurchaseFields.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseFields, "PurchaseFields")
        Me.PurchaseFields.BackgroundImage = Nothing
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseTxt4)
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseLbl4)
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseTxt3)
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseLbl3)
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseTxt2)
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseLbl2)
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseTxt1)
        Me.PurchaseFields.Controls.Add(Me.CustomPurchaseLbl1)
        Me.PurchaseFields.Font = Nothing
        Me.PurchaseFields.Name = "PurchaseFields"
        '
        'CustomPurchaseTxt4
        '
        Me.CustomPurchaseTxt4.AcceptsReturn = True
        Me.CustomPurchaseTxt4.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt4, "CustomPurchaseTxt4")
        Me.CustomPurchaseTxt4.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseTxt4.BackgroundImage = Nothing
        Me.CustomPurchaseTxt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt4.Font = Nothing
        Me.CustomPurchaseTxt4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt4.Name = "CustomPurchaseTxt4"
        Me.CustomPurchaseTxt4.ReadOnly = True
        '
        'CustomPurchaseLbl4
        '
        Me.CustomPurchaseLbl4.AccessibleDescription = Nothing
        Me.CustomPurchaseLbl4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLbl4, "CustomPurchaseLbl4")
        Me.CustomPurchaseLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLbl4.Name = "CustomPurchaseLbl4"
        '
        'CustomPurchaseTxt3
        '
        Me.CustomPurchaseTxt3.AcceptsReturn = True
        Me.CustomPurchaseTxt3.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt3, "CustomPurchaseTxt3")
        Me.CustomPurchaseTxt3.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseTxt3.BackgroundImage = Nothing
        Me.CustomPurchaseTxt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt3.Font = Nothing
        Me.CustomPurchaseTxt3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt3.Name = "CustomPurchaseTxt3"
        Me.CustomPurchaseTxt3.ReadOnly = True
        '
        'CustomPurchaseLbl3
        '
        Me.CustomPurchaseLbl3.AccessibleDescription = Nothing
        Me.CustomPurchaseLbl3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLbl3, "CustomPurchaseLbl3")
        Me.CustomPurchaseLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLbl3.Name = "CustomPurchaseLbl3"
        '
        'CustomPurchaseTxt2
        '
        Me.CustomPurchaseTxt2.AcceptsReturn = True
        Me.CustomPurchaseTxt2.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt2, "CustomPurchaseTxt2")
        Me.CustomPurchaseTxt2.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseTxt2.BackgroundImage = Nothing
        Me.CustomPurchaseTxt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt2.Font = Nothing
        Me.CustomPurchaseTxt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt2.Name = "CustomPurchaseTxt2"
        Me.CustomPurchaseTxt2.ReadOnly = True
        '
        'CustomPurchaseLbl2
        '
        Me.CustomPurchaseLbl2.AccessibleDescription = Nothing
        Me.CustomPurchaseLbl2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLbl2, "CustomPurchaseLbl2")
        Me.CustomPurchaseLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLbl2.Name = "CustomPurchaseLbl2"
        '
        'CustomPurchaseTxt1
        '
        Me.CustomPurchaseTxt1.AcceptsReturn = True
        Me.CustomPurchaseTxt1.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt1, "CustomPurchaseTxt1")
        Me.CustomPurchaseTxt1.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseTxt1.BackgroundImage = Nothing
        Me.CustomPurchaseTxt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt1.Font = Nothing
        Me.CustomPurchaseTxt1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt1.Name = "CustomPurchaseTxt1"
        Me.CustomPurchaseTxt1.ReadOnly = True
        '
        'CustomPurchaseLbl1
        '
        Me.CustomPurchaseLbl1.AccessibleDescription = Nothing
        Me.CustomPurchaseLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLbl1, "CustomPurchaseLbl1")
        Me.CustomPurchaseLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLbl1.Name = "CustomPurchaseLbl1"
        '
        'PurchaseLineFields
        '
        Me.PurchaseLineFields.AccessibleDescription = Nothing
        Me.PurchaseLineFields.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseLineFields, "PurchaseLineFields")
        Me.PurchaseLineFields.BackgroundImage = Nothing
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineTxt4)
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineLbl4)
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineTxt3)
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineLbl3)
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineTxt2)
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineLbl2)
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineTxt1)
        Me.PurchaseLineFields.Controls.Add(Me.CustomPurchaseLineLbl1)
        Me.PurchaseLineFields.Font = Nothing
        Me.PurchaseLineFields.Name = "PurchaseLineFields"
        '
        'CustomPurchaseLineTxt4
        '
        Me.CustomPurchaseLineTxt4.AcceptsReturn = True
        Me.CustomPurchaseLineTxt4.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt4, "CustomPurchaseLineTxt4")
        Me.CustomPurchaseLineTxt4.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseLineTxt4.BackgroundImage = Nothing
        Me.CustomPurchaseLineTxt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt4.Font = Nothing
        Me.CustomPurchaseLineTxt4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt4.Name = "CustomPurchaseLineTxt4"
        Me.CustomPurchaseLineTxt4.ReadOnly = True
        '
        'CustomPurchaseLineLbl4
        '
        Me.CustomPurchaseLineLbl4.AccessibleDescription = Nothing
        Me.CustomPurchaseLineLbl4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineLbl4, "CustomPurchaseLineLbl4")
        Me.CustomPurchaseLineLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLineLbl4.Name = "CustomPurchaseLineLbl4"
        '
        'CustomPurchaseLineTxt3
        '
        Me.CustomPurchaseLineTxt3.AcceptsReturn = True
        Me.CustomPurchaseLineTxt3.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt3, "CustomPurchaseLineTxt3")
        Me.CustomPurchaseLineTxt3.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseLineTxt3.BackgroundImage = Nothing
        Me.CustomPurchaseLineTxt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt3.Font = Nothing
        Me.CustomPurchaseLineTxt3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt3.Name = "CustomPurchaseLineTxt3"
        Me.CustomPurchaseLineTxt3.ReadOnly = True
        '
        'CustomPurchaseLineLbl3
        '
        Me.CustomPurchaseLineLbl3.AccessibleDescription = Nothing
        Me.CustomPurchaseLineLbl3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineLbl3, "CustomPurchaseLineLbl3")
        Me.CustomPurchaseLineLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLineLbl3.Name = "CustomPurchaseLineLbl3"
        '
        'CustomPurchaseLineTxt2
        '
        Me.CustomPurchaseLineTxt2.AcceptsReturn = True
        Me.CustomPurchaseLineTxt2.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt2, "CustomPurchaseLineTxt2")
        Me.CustomPurchaseLineTxt2.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseLineTxt2.BackgroundImage = Nothing
        Me.CustomPurchaseLineTxt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt2.Font = Nothing
        Me.CustomPurchaseLineTxt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt2.Name = "CustomPurchaseLineTxt2"
        Me.CustomPurchaseLineTxt2.ReadOnly = True
        '
        'CustomPurchaseLineLbl2
        '
        Me.CustomPurchaseLineLbl2.AccessibleDescription = Nothing
        Me.CustomPurchaseLineLbl2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineLbl2, "CustomPurchaseLineLbl2")
        Me.CustomPurchaseLineLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLineLbl2.Name = "CustomPurchaseLineLbl2"
        '
        'CustomPurchaseLineTxt1
        '
        Me.CustomPurchaseLineTxt1.AcceptsReturn = True
        Me.CustomPurchaseLineTxt1.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt1, "CustomPurchaseLineTxt1")
        Me.CustomPurchaseLineTxt1.BackColor = System.Drawing.SystemColors.Window
        Me.CustomPurchaseLineTxt1.BackgroundImage = Nothing
        Me.CustomPurchaseLineTxt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt1.Font = Nothing
        Me.CustomPurchaseLineTxt1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt1.Name = "CustomPurchaseLineTxt1"
        Me.CustomPurchaseLineTxt1.ReadOnly = True
        '
        'CustomPurchaseLineLbl1
        '
        Me.CustomPurchaseLineLbl1.AccessibleDescription = Nothing
        Me.CustomPurchaseLineLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineLbl1, "CustomPurchaseLineLbl1")
        Me.CustomPurchaseLineLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLineLbl1.Name = "CustomPurchaseLineLbl1"
        '
        'UnitsFrame
        '
        Me.UnitsFrame.AccessibleDescription = Nothing
        Me.UnitsFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.UnitsFrame, "UnitsFrame")
        Me.UnitsFrame.BackgroundImage = Nothing
        Me.UnitsFrame.Controls.Add(Me.PurchaseUnitCostTxt)
        Me.UnitsFrame.Controls.Add(Me.Label24)
        Me.UnitsFrame.Controls.Add(Me.Label49)
        Me.UnitsFrame.Controls.Add(Me.PurchaseUnit_InventoryUnitLbl)
        Me.UnitsFrame.Controls.Add(Me.Label47)
        Me.UnitsFrame.Controls.Add(Me.Label46)
        Me.UnitsFrame.Controls.Add(Me.InventoryUnitsLbl)
        Me.UnitsFrame.Controls.Add(Me.PurchaseUnitsLbl)
        Me.UnitsFrame.Font = Nothing
        Me.UnitsFrame.Name = "UnitsFrame"
        Me.UnitsFrame.TabStop = False
        '
        'PurchaseUnitCostTxt
        '
        Me.PurchaseUnitCostTxt.AcceptsReturn = True
        Me.PurchaseUnitCostTxt.AccessibleDescription = Nothing
        Me.PurchaseUnitCostTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseUnitCostTxt, "PurchaseUnitCostTxt")
        Me.PurchaseUnitCostTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseUnitCostTxt.BackgroundImage = Nothing
        Me.PurchaseUnitCostTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseUnitCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PurchaseUnitCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PurchaseUnitCostTxt.Name = "PurchaseUnitCostTxt"
        Me.PurchaseUnitCostTxt.ReadOnly = True
        Me.PurchaseUnitCostTxt.TabStop = False
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        '
        'Label49
        '
        Me.Label49.AccessibleDescription = Nothing
        Me.Label49.AccessibleName = Nothing
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Name = "Label49"
        '
        'PurchaseUnit_InventoryUnitLbl
        '
        Me.PurchaseUnit_InventoryUnitLbl.AccessibleDescription = Nothing
        Me.PurchaseUnit_InventoryUnitLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseUnit_InventoryUnitLbl, "PurchaseUnit_InventoryUnitLbl")
        Me.PurchaseUnit_InventoryUnitLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseUnit_InventoryUnitLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseUnit_InventoryUnitLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseUnit_InventoryUnitLbl.ForeColor = System.Drawing.Color.Black
        Me.PurchaseUnit_InventoryUnitLbl.Name = "PurchaseUnit_InventoryUnitLbl"
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label46
        '
        Me.Label46.AccessibleDescription = Nothing
        Me.Label46.AccessibleName = Nothing
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Name = "Label46"
        '
        'InventoryUnitsLbl
        '
        Me.InventoryUnitsLbl.AccessibleDescription = Nothing
        Me.InventoryUnitsLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.InventoryUnitsLbl, "InventoryUnitsLbl")
        Me.InventoryUnitsLbl.BackColor = System.Drawing.SystemColors.Window
        Me.InventoryUnitsLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InventoryUnitsLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.InventoryUnitsLbl.ForeColor = System.Drawing.Color.Black
        Me.InventoryUnitsLbl.Name = "InventoryUnitsLbl"
        '
        'PurchaseUnitsLbl
        '
        Me.PurchaseUnitsLbl.AccessibleDescription = Nothing
        Me.PurchaseUnitsLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseUnitsLbl, "PurchaseUnitsLbl")
        Me.PurchaseUnitsLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseUnitsLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseUnitsLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseUnitsLbl.ForeColor = System.Drawing.Color.Black
        Me.PurchaseUnitsLbl.Name = "PurchaseUnitsLbl"
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Name = "Label28"
        '
        'PartDateCodeTxt
        '
        Me.PartDateCodeTxt.AcceptsReturn = True
        Me.PartDateCodeTxt.AccessibleDescription = Nothing
        Me.PartDateCodeTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PartDateCodeTxt, "PartDateCodeTxt")
        Me.PartDateCodeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PartDateCodeTxt.BackgroundImage = Nothing
        Me.PartDateCodeTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartDateCodeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PartDateCodeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartDateCodeTxt.Name = "PartDateCodeTxt"
        Me.PartDateCodeTxt.ReadOnly = True
        '
        'ViewItemMasterCmd
        '
        Me.ViewItemMasterCmd.AccessibleDescription = Nothing
        Me.ViewItemMasterCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ViewItemMasterCmd, "ViewItemMasterCmd")
        Me.ViewItemMasterCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewItemMasterCmd.BackgroundImage = Nothing
        Me.ViewItemMasterCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewItemMasterCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewItemMasterCmd.Name = "ViewItemMasterCmd"
        Me.ViewItemMasterCmd.UseVisualStyleBackColor = False
        '
        'CheckStockFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.ViewItemMasterCmd)
        Me.Controls.Add(Me.PartDateCodeTxt)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.UnitsFrame)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.SupplierPartNumTxt)
        Me.Controls.Add(Me.SupplierNameTxt)
        Me.Controls.Add(Me.PoDateTxt)
        Me.Controls.Add(Me.PartNameTxt)
        Me.Controls.Add(Me.ManfPartNumTxt)
        Me.Controls.Add(Me.UsageLocationTxt)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.CreateListOfPartsCmd)
        Me.Controls.Add(Me.DocFrame)
        Me.Controls.Add(Me.AddCategoryCmd)
        Me.Controls.Add(Me.ManfNameCmb)
        Me.Controls.Add(Me.StockFrame)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.RefineCmd)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.SearchLst1)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "CheckStockFrm"
        Me.Frame2.ResumeLayout(False)
        Me.DocFrame.ResumeLayout(False)
        Me.StockFrame.ResumeLayout(False)
        Me.StockFrame.PerformLayout()
        Me.SearchByFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ReceiveInfo.ResumeLayout(False)
        Me.ReceiveFrame.ResumeLayout(False)
        Me.ReceiveFrame.PerformLayout()
        Me.Pricing.ResumeLayout(False)
        Me.Pricing.PerformLayout()
        Me.CustomFields.ResumeLayout(False)
        Me.CustomFields.PerformLayout()
        Me.CartInfo.ResumeLayout(False)
        Me.CartFrame.ResumeLayout(False)
        Me.CartFrame.PerformLayout()
        Me.PurchaseFields.ResumeLayout(False)
        Me.PurchaseFields.PerformLayout()
        Me.PurchaseLineFields.ResumeLayout(False)
        Me.PurchaseLineFields.PerformLayout()
        Me.UnitsFrame.ResumeLayout(False)
        Me.UnitsFrame.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
