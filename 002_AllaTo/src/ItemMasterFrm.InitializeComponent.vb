Option Strict Off
Option Explicit On
' InitializeComponent of ItemMasterFrm: no piece of the first commit holds it; written from the controls
' that the form's pieces declare and use.
Partial Friend Class ItemMasterFrm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SortByStockNumOpt = New System.Windows.Forms.RadioButton()
        Me.SortByManfPartNumOpt = New System.Windows.Forms.RadioButton()
        Me.SortByFrame = New System.Windows.Forms.GroupBox()
        Me.MaxTxt = New System.Windows.Forms.TextBox()
        Me.UsageLocationTxt = New System.Windows.Forms.TextBox()
        Me.MarkedUpSellPriceTxt = New System.Windows.Forms.TextBox()
        Me.SellPriceTxt = New System.Windows.Forms.TextBox()
        Me.BinLocationTxt = New System.Windows.Forms.TextBox()
        Me.ManfPartNumTxt = New System.Windows.Forms.TextBox()
        Me.ReOrderQtyTxt = New System.Windows.Forms.TextBox()
        Me.UnitCostTxt = New System.Windows.Forms.TextBox()
        Me.QtyInStockTxt = New System.Windows.Forms.TextBox()
        Me.AddCategoryCmd = New System.Windows.Forms.Button()
        Me.CategoryCmb = New System.Windows.Forms.ComboBox()
        Me.RevNumTxt = New System.Windows.Forms.TextBox()
        Me.PartDateCodeTxt = New System.Windows.Forms.TextBox()
        Me.AddNewVendorCmd = New System.Windows.Forms.Button()
        Me.GetNewNumberCmd = New System.Windows.Forms.Button()
        Me.StockNumTxt = New System.Windows.Forms.TextBox()
        Me.PartDescriptionTxt = New System.Windows.Forms.TextBox()
        Me.VendorInternalPartNumTxt = New System.Windows.Forms.TextBox()
        Me.SupplierNameCmb = New System.Windows.Forms.ComboBox()
        Me.MaxQtyLbl = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox()
        Me.ManfPartNumOpt = New System.Windows.Forms.RadioButton()
        Me.StockNumOpt = New System.Windows.Forms.RadioButton()
        Me.SearckByFrame = New System.Windows.Forms.GroupBox()
        Me.EnterTxt = New System.Windows.Forms.TextBox()
        Me.DeleteCmd = New System.Windows.Forms.Button()
        Me.EditCmd = New System.Windows.Forms.Button()
        Me.AddCmd = New System.Windows.Forms.Button()
        Me.WarehouseLbl = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CommentsRTxt = New System.Windows.Forms.RichTextBox()
        Me.DBGrid1 = New System.Windows.Forms.DataGrid()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SubCategoryCmb = New System.Windows.Forms.ComboBox()
        Me.ManfNameCmb = New System.Windows.Forms.ComboBox()
        Me.Price1Txt = New System.Windows.Forms.TextBox()
        Me.Price1Lbl = New System.Windows.Forms.Label()
        Me.Price2Txt = New System.Windows.Forms.TextBox()
        Me.Price2Lbl = New System.Windows.Forms.Label()
        Me.Price3Txt = New System.Windows.Forms.TextBox()
        Me.Price3Lbl = New System.Windows.Forms.Label()
        Me.Price6Txt = New System.Windows.Forms.TextBox()
        Me.Price6Lbl = New System.Windows.Forms.Label()
        Me.Price5Txt = New System.Windows.Forms.TextBox()
        Me.Price5Lbl = New System.Windows.Forms.Label()
        Me.Price4Txt = New System.Windows.Forms.TextBox()
        Me.Price4Lbl = New System.Windows.Forms.Label()
        Me.NonInvItemChk = New System.Windows.Forms.CheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.InventoryUnitsLbl = New System.Windows.Forms.Label()
        Me.SetUnitsCmd = New System.Windows.Forms.Button()
        Me.CustomTxt1 = New System.Windows.Forms.TextBox()
        Me.CustomLbl1 = New System.Windows.Forms.Label()
        Me.CustomTxt2 = New System.Windows.Forms.TextBox()
        Me.CustomLbl2 = New System.Windows.Forms.Label()
        Me.CustomTxt3 = New System.Windows.Forms.TextBox()
        Me.CustomLbl3 = New System.Windows.Forms.Label()
        Me.CustomTxt4 = New System.Windows.Forms.TextBox()
        Me.CustomLbl4 = New System.Windows.Forms.Label()
        Me.SortByCategoryOpt = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CycleCountCodeTxt = New System.Windows.Forms.TextBox()
        Me.SortByFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SearckByFrame.SuspendLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SortByStockNumOpt
        '
        Me.SortByStockNumOpt.Location = New System.Drawing.Point(6, 18)
        Me.SortByStockNumOpt.Name = "SortByStockNumOpt"
        Me.SortByStockNumOpt.Size = New System.Drawing.Size(144, 20)
        Me.SortByStockNumOpt.TabIndex = 0
        Me.SortByStockNumOpt.Text = "Sort By Stock Num"
        '
        'SortByManfPartNumOpt
        '
        Me.SortByManfPartNumOpt.Location = New System.Drawing.Point(6, 42)
        Me.SortByManfPartNumOpt.Name = "SortByManfPartNumOpt"
        Me.SortByManfPartNumOpt.Size = New System.Drawing.Size(144, 20)
        Me.SortByManfPartNumOpt.TabIndex = 1
        Me.SortByManfPartNumOpt.Text = "Sort By Manf Part Num"
        '
        'SortByFrame
        '
        Me.SortByFrame.Controls.Add(Me.SortByStockNumOpt)
        Me.SortByFrame.Controls.Add(Me.SortByManfPartNumOpt)
        Me.SortByFrame.Controls.Add(Me.SortByCategoryOpt)
        Me.SortByFrame.Location = New System.Drawing.Point(6, 8)
        Me.SortByFrame.Name = "SortByFrame"
        Me.SortByFrame.Size = New System.Drawing.Size(156, 92)
        Me.SortByFrame.TabIndex = 0
        Me.SortByFrame.Text = "Sort By"
        '
        'MaxTxt
        '
        Me.MaxTxt.Location = New System.Drawing.Point(521, 322)
        Me.MaxTxt.Name = "MaxTxt"
        Me.MaxTxt.Size = New System.Drawing.Size(94, 20)
        Me.MaxTxt.TabIndex = 44
        '
        'UsageLocationTxt
        '
        Me.UsageLocationTxt.Location = New System.Drawing.Point(521, 238)
        Me.UsageLocationTxt.Name = "UsageLocationTxt"
        Me.UsageLocationTxt.Size = New System.Drawing.Size(94, 20)
        Me.UsageLocationTxt.TabIndex = 38
        '
        'MarkedUpSellPriceTxt
        '
        Me.MarkedUpSellPriceTxt.Location = New System.Drawing.Point(521, 294)
        Me.MarkedUpSellPriceTxt.Name = "MarkedUpSellPriceTxt"
        Me.MarkedUpSellPriceTxt.Size = New System.Drawing.Size(94, 20)
        Me.MarkedUpSellPriceTxt.TabIndex = 42
        '
        'SellPriceTxt
        '
        Me.SellPriceTxt.Location = New System.Drawing.Point(521, 266)
        Me.SellPriceTxt.Name = "SellPriceTxt"
        Me.SellPriceTxt.Size = New System.Drawing.Size(94, 20)
        Me.SellPriceTxt.TabIndex = 40
        '
        'BinLocationTxt
        '
        Me.BinLocationTxt.Location = New System.Drawing.Point(521, 210)
        Me.BinLocationTxt.Name = "BinLocationTxt"
        Me.BinLocationTxt.Size = New System.Drawing.Size(94, 20)
        Me.BinLocationTxt.TabIndex = 36
        '
        'ManfPartNumTxt
        '
        Me.ManfPartNumTxt.Location = New System.Drawing.Point(139, 154)
        Me.ManfPartNumTxt.Name = "ManfPartNumTxt"
        Me.ManfPartNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.ManfPartNumTxt.TabIndex = 14
        '
        'ReOrderQtyTxt
        '
        Me.ReOrderQtyTxt.Location = New System.Drawing.Point(521, 182)
        Me.ReOrderQtyTxt.Name = "ReOrderQtyTxt"
        Me.ReOrderQtyTxt.Size = New System.Drawing.Size(94, 20)
        Me.ReOrderQtyTxt.TabIndex = 34
        '
        'UnitCostTxt
        '
        Me.UnitCostTxt.Location = New System.Drawing.Point(521, 154)
        Me.UnitCostTxt.Name = "UnitCostTxt"
        Me.UnitCostTxt.Size = New System.Drawing.Size(94, 20)
        Me.UnitCostTxt.TabIndex = 32
        '
        'QtyInStockTxt
        '
        Me.QtyInStockTxt.Location = New System.Drawing.Point(521, 126)
        Me.QtyInStockTxt.Name = "QtyInStockTxt"
        Me.QtyInStockTxt.Size = New System.Drawing.Size(94, 20)
        Me.QtyInStockTxt.TabIndex = 30
        '
        'AddCategoryCmd
        '
        Me.AddCategoryCmd.Location = New System.Drawing.Point(304, 264)
        Me.AddCategoryCmd.Name = "AddCategoryCmd"
        Me.AddCategoryCmd.Size = New System.Drawing.Size(102, 25)
        Me.AddCategoryCmd.TabIndex = 24
        Me.AddCategoryCmd.Text = "Add Category"
        '
        'CategoryCmb
        '
        Me.CategoryCmb.Location = New System.Drawing.Point(139, 266)
        Me.CategoryCmb.Name = "CategoryCmb"
        Me.CategoryCmb.Size = New System.Drawing.Size(160, 21)
        Me.CategoryCmb.TabIndex = 23
        '
        'RevNumTxt
        '
        Me.RevNumTxt.Location = New System.Drawing.Point(139, 294)
        Me.RevNumTxt.Name = "RevNumTxt"
        Me.RevNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.RevNumTxt.TabIndex = 26
        '
        'PartDateCodeTxt
        '
        Me.PartDateCodeTxt.Location = New System.Drawing.Point(139, 322)
        Me.PartDateCodeTxt.Name = "PartDateCodeTxt"
        Me.PartDateCodeTxt.Size = New System.Drawing.Size(160, 20)
        Me.PartDateCodeTxt.TabIndex = 28
        '
        'AddNewVendorCmd
        '
        Me.AddNewVendorCmd.Location = New System.Drawing.Point(304, 208)
        Me.AddNewVendorCmd.Name = "AddNewVendorCmd"
        Me.AddNewVendorCmd.Size = New System.Drawing.Size(102, 25)
        Me.AddNewVendorCmd.TabIndex = 19
        Me.AddNewVendorCmd.Text = "Add New Vendor"
        '
        'GetNewNumberCmd
        '
        Me.GetNewNumberCmd.Location = New System.Drawing.Point(304, 124)
        Me.GetNewNumberCmd.Name = "GetNewNumberCmd"
        Me.GetNewNumberCmd.Size = New System.Drawing.Size(102, 25)
        Me.GetNewNumberCmd.TabIndex = 12
        Me.GetNewNumberCmd.Text = "Get New Number"
        '
        'StockNumTxt
        '
        Me.StockNumTxt.Location = New System.Drawing.Point(139, 126)
        Me.StockNumTxt.Name = "StockNumTxt"
        Me.StockNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.StockNumTxt.TabIndex = 11
        '
        'PartDescriptionTxt
        '
        Me.PartDescriptionTxt.Location = New System.Drawing.Point(139, 182)
        Me.PartDescriptionTxt.Name = "PartDescriptionTxt"
        Me.PartDescriptionTxt.Size = New System.Drawing.Size(266, 20)
        Me.PartDescriptionTxt.TabIndex = 16
        '
        'VendorInternalPartNumTxt
        '
        Me.VendorInternalPartNumTxt.Location = New System.Drawing.Point(139, 238)
        Me.VendorInternalPartNumTxt.Name = "VendorInternalPartNumTxt"
        Me.VendorInternalPartNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.VendorInternalPartNumTxt.TabIndex = 21
        '
        'SupplierNameCmb
        '
        Me.SupplierNameCmb.Location = New System.Drawing.Point(139, 210)
        Me.SupplierNameCmb.Name = "SupplierNameCmb"
        Me.SupplierNameCmb.Size = New System.Drawing.Size(160, 21)
        Me.SupplierNameCmb.TabIndex = 18
        '
        'MaxQtyLbl
        '
        Me.MaxQtyLbl.Location = New System.Drawing.Point(418, 325)
        Me.MaxQtyLbl.Name = "MaxQtyLbl"
        Me.MaxQtyLbl.Size = New System.Drawing.Size(98, 17)
        Me.MaxQtyLbl.TabIndex = 43
        Me.MaxQtyLbl.Text = "Max Qty"
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(634, 8)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(94, 90)
        Me.Picture1.TabIndex = 8
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(418, 297)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 17)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "Marked Up Sell Price"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(418, 241)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 17)
        Me.Label34.TabIndex = 37
        Me.Label34.Text = "Usage Location"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(418, 269)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(98, 17)
        Me.Label37.TabIndex = 39
        Me.Label37.Text = "Sell Price"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(418, 213)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 17)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Bin Location"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(12, 157)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(122, 17)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Manf Part #"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(418, 185)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(98, 17)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Reorder Qty"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(418, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 17)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Unit Cost"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(418, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 17)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Qty In Stock"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(634, 157)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 17)
        Me.Label31.TabIndex = 47
        Me.Label31.Text = "Sub Category"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(634, 129)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 17)
        Me.Label33.TabIndex = 45
        Me.Label33.Text = "Manf Name"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 269)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 17)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Category"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(12, 297)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(122, 17)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "Rev #"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 325)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 17)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Date Code"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Stock #"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 185)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(122, 17)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Part Description"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(12, 241)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(122, 17)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Vendor Part #"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 17)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Supplier: click for contact"
        '
        'Frame1
        '
        Me.Frame1.Location = New System.Drawing.Point(6, 106)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(615, 244)
        Me.Frame1.TabIndex = 9
        Me.Frame1.Text = "Item"
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.Location = New System.Drawing.Point(452, 44)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.Size = New System.Drawing.Size(170, 21)
        Me.WarehouseCmb.TabIndex = 7
        '
        'ManfPartNumOpt
        '
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(6, 18)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(97, 20)
        Me.ManfPartNumOpt.TabIndex = 0
        Me.ManfPartNumOpt.Text = "Manf Part Num"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.Location = New System.Drawing.Point(106, 18)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Size = New System.Drawing.Size(86, 20)
        Me.StockNumOpt.TabIndex = 1
        Me.StockNumOpt.Text = "Stock Num"
        '
        'SearckByFrame
        '
        Me.SearckByFrame.Controls.Add(Me.ManfPartNumOpt)
        Me.SearckByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearckByFrame.Location = New System.Drawing.Point(175, 8)
        Me.SearckByFrame.Name = "SearckByFrame"
        Me.SearckByFrame.Size = New System.Drawing.Size(200, 46)
        Me.SearckByFrame.TabIndex = 1
        Me.SearckByFrame.Text = "Search By"
        '
        'EnterTxt
        '
        Me.EnterTxt.Location = New System.Drawing.Point(175, 60)
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.Size = New System.Drawing.Size(200, 20)
        Me.EnterTxt.TabIndex = 2
        '
        'DeleteCmd
        '
        Me.DeleteCmd.Location = New System.Drawing.Point(547, 8)
        Me.DeleteCmd.Name = "DeleteCmd"
        Me.DeleteCmd.Size = New System.Drawing.Size(75, 25)
        Me.DeleteCmd.TabIndex = 5
        Me.DeleteCmd.Text = "Delete"
        '
        'EditCmd
        '
        Me.EditCmd.Location = New System.Drawing.Point(467, 8)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.Size = New System.Drawing.Size(75, 25)
        Me.EditCmd.TabIndex = 4
        Me.EditCmd.Text = "Edit"
        '
        'AddCmd
        '
        Me.AddCmd.Location = New System.Drawing.Point(388, 8)
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.Size = New System.Drawing.Size(75, 25)
        Me.AddCmd.TabIndex = 3
        Me.AddCmd.Text = "Add"
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.Location = New System.Drawing.Point(388, 47)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.Size = New System.Drawing.Size(59, 17)
        Me.WarehouseLbl.TabIndex = 6
        Me.WarehouseLbl.Text = "Warehouse"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 358)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 17)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Comments"
        '
        'CommentsRTxt
        '
        Me.CommentsRTxt.Location = New System.Drawing.Point(6, 377)
        Me.CommentsRTxt.Name = "CommentsRTxt"
        Me.CommentsRTxt.Size = New System.Drawing.Size(615, 161)
        Me.CommentsRTxt.TabIndex = 76
        Me.CommentsRTxt.Text = ""
        '
        'DBGrid1
        '
        Me.DBGrid1.Location = New System.Drawing.Point(6, 565)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(868, 240)
        Me.DBGrid1.TabIndex = 78
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 546)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(203, 17)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "Parts: click one to show it"
        '
        'SubCategoryCmb
        '
        Me.SubCategoryCmb.Location = New System.Drawing.Point(726, 154)
        Me.SubCategoryCmb.Name = "SubCategoryCmb"
        Me.SubCategoryCmb.Size = New System.Drawing.Size(148, 21)
        Me.SubCategoryCmb.TabIndex = 48
        '
        'ManfNameCmb
        '
        Me.ManfNameCmb.Location = New System.Drawing.Point(726, 126)
        Me.ManfNameCmb.Name = "ManfNameCmb"
        Me.ManfNameCmb.Size = New System.Drawing.Size(148, 21)
        Me.ManfNameCmb.TabIndex = 46
        '
        'Price1Txt
        '
        Me.Price1Txt.Location = New System.Drawing.Point(726, 210)
        Me.Price1Txt.Name = "Price1Txt"
        Me.Price1Txt.Size = New System.Drawing.Size(148, 20)
        Me.Price1Txt.TabIndex = 52
        '
        'Price1Lbl
        '
        Me.Price1Lbl.Location = New System.Drawing.Point(634, 213)
        Me.Price1Lbl.Name = "Price1Lbl"
        Me.Price1Lbl.Size = New System.Drawing.Size(88, 17)
        Me.Price1Lbl.TabIndex = 51
        Me.Price1Lbl.Text = "Price1"
        '
        'Price2Txt
        '
        Me.Price2Txt.Location = New System.Drawing.Point(726, 238)
        Me.Price2Txt.Name = "Price2Txt"
        Me.Price2Txt.Size = New System.Drawing.Size(148, 20)
        Me.Price2Txt.TabIndex = 54
        '
        'Price2Lbl
        '
        Me.Price2Lbl.Location = New System.Drawing.Point(634, 241)
        Me.Price2Lbl.Name = "Price2Lbl"
        Me.Price2Lbl.Size = New System.Drawing.Size(88, 17)
        Me.Price2Lbl.TabIndex = 53
        Me.Price2Lbl.Text = "Price2"
        '
        'Price3Txt
        '
        Me.Price3Txt.Location = New System.Drawing.Point(726, 266)
        Me.Price3Txt.Name = "Price3Txt"
        Me.Price3Txt.Size = New System.Drawing.Size(148, 20)
        Me.Price3Txt.TabIndex = 56
        '
        'Price3Lbl
        '
        Me.Price3Lbl.Location = New System.Drawing.Point(634, 269)
        Me.Price3Lbl.Name = "Price3Lbl"
        Me.Price3Lbl.Size = New System.Drawing.Size(88, 17)
        Me.Price3Lbl.TabIndex = 55
        Me.Price3Lbl.Text = "Price3"
        '
        'Price6Txt
        '
        Me.Price6Txt.Location = New System.Drawing.Point(726, 350)
        Me.Price6Txt.Name = "Price6Txt"
        Me.Price6Txt.Size = New System.Drawing.Size(148, 20)
        Me.Price6Txt.TabIndex = 62
        '
        'Price6Lbl
        '
        Me.Price6Lbl.Location = New System.Drawing.Point(634, 353)
        Me.Price6Lbl.Name = "Price6Lbl"
        Me.Price6Lbl.Size = New System.Drawing.Size(88, 17)
        Me.Price6Lbl.TabIndex = 61
        Me.Price6Lbl.Text = "Price6"
        '
        'Price5Txt
        '
        Me.Price5Txt.Location = New System.Drawing.Point(726, 322)
        Me.Price5Txt.Name = "Price5Txt"
        Me.Price5Txt.Size = New System.Drawing.Size(148, 20)
        Me.Price5Txt.TabIndex = 60
        '
        'Price5Lbl
        '
        Me.Price5Lbl.Location = New System.Drawing.Point(634, 325)
        Me.Price5Lbl.Name = "Price5Lbl"
        Me.Price5Lbl.Size = New System.Drawing.Size(88, 17)
        Me.Price5Lbl.TabIndex = 59
        Me.Price5Lbl.Text = "Price5"
        '
        'Price4Txt
        '
        Me.Price4Txt.Location = New System.Drawing.Point(726, 294)
        Me.Price4Txt.Name = "Price4Txt"
        Me.Price4Txt.Size = New System.Drawing.Size(148, 20)
        Me.Price4Txt.TabIndex = 58
        '
        'Price4Lbl
        '
        Me.Price4Lbl.Location = New System.Drawing.Point(634, 297)
        Me.Price4Lbl.Name = "Price4Lbl"
        Me.Price4Lbl.Size = New System.Drawing.Size(88, 17)
        Me.Price4Lbl.TabIndex = 57
        Me.Price4Lbl.Text = "Price4"
        '
        'NonInvItemChk
        '
        Me.NonInvItemChk.Location = New System.Drawing.Point(634, 406)
        Me.NonInvItemChk.Name = "NonInvItemChk"
        Me.NonInvItemChk.Size = New System.Drawing.Size(241, 20)
        Me.NonInvItemChk.TabIndex = 66
        Me.NonInvItemChk.Text = "Non Inventory Item"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(634, 381)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(88, 17)
        Me.Label46.TabIndex = 63
        Me.Label46.Text = "Inventory Units:"
        '
        'InventoryUnitsLbl
        '
        Me.InventoryUnitsLbl.Location = New System.Drawing.Point(726, 381)
        Me.InventoryUnitsLbl.Name = "InventoryUnitsLbl"
        Me.InventoryUnitsLbl.Size = New System.Drawing.Size(75, 17)
        Me.InventoryUnitsLbl.TabIndex = 64
        Me.InventoryUnitsLbl.Text = "Inventory Units"
        '
        'SetUnitsCmd
        '
        Me.SetUnitsCmd.Location = New System.Drawing.Point(804, 376)
        Me.SetUnitsCmd.Name = "SetUnitsCmd"
        Me.SetUnitsCmd.Size = New System.Drawing.Size(70, 25)
        Me.SetUnitsCmd.TabIndex = 65
        Me.SetUnitsCmd.Text = "Set Units"
        '
        'CustomTxt1
        '
        Me.CustomTxt1.Location = New System.Drawing.Point(726, 434)
        Me.CustomTxt1.Name = "CustomTxt1"
        Me.CustomTxt1.Size = New System.Drawing.Size(148, 20)
        Me.CustomTxt1.TabIndex = 68
        '
        'CustomLbl1
        '
        Me.CustomLbl1.Location = New System.Drawing.Point(634, 437)
        Me.CustomLbl1.Name = "CustomLbl1"
        Me.CustomLbl1.Size = New System.Drawing.Size(88, 17)
        Me.CustomLbl1.TabIndex = 67
        Me.CustomLbl1.Text = "Custom Lbl1"
        '
        'CustomTxt2
        '
        Me.CustomTxt2.Location = New System.Drawing.Point(726, 462)
        Me.CustomTxt2.Name = "CustomTxt2"
        Me.CustomTxt2.Size = New System.Drawing.Size(148, 20)
        Me.CustomTxt2.TabIndex = 70
        '
        'CustomLbl2
        '
        Me.CustomLbl2.Location = New System.Drawing.Point(634, 465)
        Me.CustomLbl2.Name = "CustomLbl2"
        Me.CustomLbl2.Size = New System.Drawing.Size(88, 17)
        Me.CustomLbl2.TabIndex = 69
        Me.CustomLbl2.Text = "Custom Lbl2"
        '
        'CustomTxt3
        '
        Me.CustomTxt3.Location = New System.Drawing.Point(726, 490)
        Me.CustomTxt3.Name = "CustomTxt3"
        Me.CustomTxt3.Size = New System.Drawing.Size(148, 20)
        Me.CustomTxt3.TabIndex = 72
        '
        'CustomLbl3
        '
        Me.CustomLbl3.Location = New System.Drawing.Point(634, 493)
        Me.CustomLbl3.Name = "CustomLbl3"
        Me.CustomLbl3.Size = New System.Drawing.Size(88, 17)
        Me.CustomLbl3.TabIndex = 71
        Me.CustomLbl3.Text = "Custom Lbl3"
        '
        'CustomTxt4
        '
        Me.CustomTxt4.Location = New System.Drawing.Point(726, 518)
        Me.CustomTxt4.Name = "CustomTxt4"
        Me.CustomTxt4.Size = New System.Drawing.Size(148, 20)
        Me.CustomTxt4.TabIndex = 74
        '
        'CustomLbl4
        '
        Me.CustomLbl4.Location = New System.Drawing.Point(634, 521)
        Me.CustomLbl4.Name = "CustomLbl4"
        Me.CustomLbl4.Size = New System.Drawing.Size(88, 17)
        Me.CustomLbl4.TabIndex = 73
        Me.CustomLbl4.Text = "Custom Lbl4"
        '
        'SortByCategoryOpt
        '
        Me.SortByCategoryOpt.Location = New System.Drawing.Point(6, 66)
        Me.SortByCategoryOpt.Name = "SortByCategoryOpt"
        Me.SortByCategoryOpt.Size = New System.Drawing.Size(144, 20)
        Me.SortByCategoryOpt.TabIndex = 2
        Me.SortByCategoryOpt.Text = "Sort By Category"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(634, 185)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(88, 17)
        Me.Label40.TabIndex = 49
        Me.Label40.Text = "Cycle Count Code"
        '
        'CycleCountCodeTxt
        '
        Me.CycleCountCodeTxt.Location = New System.Drawing.Point(726, 182)
        Me.CycleCountCodeTxt.Name = "CycleCountCodeTxt"
        Me.CycleCountCodeTxt.Size = New System.Drawing.Size(148, 20)
        Me.CycleCountCodeTxt.TabIndex = 50
        '
        'ItemMasterFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(881, 813)
        Me.Controls.Add(Me.SortByFrame)
        Me.Controls.Add(Me.MaxTxt)
        Me.Controls.Add(Me.UsageLocationTxt)
        Me.Controls.Add(Me.MarkedUpSellPriceTxt)
        Me.Controls.Add(Me.SellPriceTxt)
        Me.Controls.Add(Me.BinLocationTxt)
        Me.Controls.Add(Me.ManfPartNumTxt)
        Me.Controls.Add(Me.ReOrderQtyTxt)
        Me.Controls.Add(Me.UnitCostTxt)
        Me.Controls.Add(Me.QtyInStockTxt)
        Me.Controls.Add(Me.AddCategoryCmd)
        Me.Controls.Add(Me.CategoryCmb)
        Me.Controls.Add(Me.RevNumTxt)
        Me.Controls.Add(Me.PartDateCodeTxt)
        Me.Controls.Add(Me.AddNewVendorCmd)
        Me.Controls.Add(Me.GetNewNumberCmd)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.PartDescriptionTxt)
        Me.Controls.Add(Me.VendorInternalPartNumTxt)
        Me.Controls.Add(Me.SupplierNameCmb)
        Me.Controls.Add(Me.MaxQtyLbl)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.SearckByFrame)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.DeleteCmd)
        Me.Controls.Add(Me.EditCmd)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CommentsRTxt)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SubCategoryCmb)
        Me.Controls.Add(Me.ManfNameCmb)
        Me.Controls.Add(Me.Price1Txt)
        Me.Controls.Add(Me.Price1Lbl)
        Me.Controls.Add(Me.Price2Txt)
        Me.Controls.Add(Me.Price2Lbl)
        Me.Controls.Add(Me.Price3Txt)
        Me.Controls.Add(Me.Price3Lbl)
        Me.Controls.Add(Me.Price6Txt)
        Me.Controls.Add(Me.Price6Lbl)
        Me.Controls.Add(Me.Price5Txt)
        Me.Controls.Add(Me.Price5Lbl)
        Me.Controls.Add(Me.Price4Txt)
        Me.Controls.Add(Me.Price4Lbl)
        Me.Controls.Add(Me.NonInvItemChk)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.InventoryUnitsLbl)
        Me.Controls.Add(Me.SetUnitsCmd)
        Me.Controls.Add(Me.CustomTxt1)
        Me.Controls.Add(Me.CustomLbl1)
        Me.Controls.Add(Me.CustomTxt2)
        Me.Controls.Add(Me.CustomLbl2)
        Me.Controls.Add(Me.CustomTxt3)
        Me.Controls.Add(Me.CustomLbl3)
        Me.Controls.Add(Me.CustomTxt4)
        Me.Controls.Add(Me.CustomLbl4)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.CycleCountCodeTxt)
        Me.Name = "ItemMasterFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Master"
        Me.SortByFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.SearckByFrame.ResumeLayout(False)
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
