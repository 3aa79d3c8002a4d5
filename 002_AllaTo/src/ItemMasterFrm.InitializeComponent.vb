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
        Me.SortByStockNumOpt.Location = New System.Drawing.Point(8, 18)
        Me.SortByStockNumOpt.Name = "SortByStockNumOpt"
        Me.SortByStockNumOpt.Size = New System.Drawing.Size(200, 20)
        Me.SortByStockNumOpt.TabIndex = 0
        Me.SortByStockNumOpt.Text = "Sort By Stock Num"
        '
        'SortByManfPartNumOpt
        '
        Me.SortByManfPartNumOpt.Location = New System.Drawing.Point(8, 42)
        Me.SortByManfPartNumOpt.Name = "SortByManfPartNumOpt"
        Me.SortByManfPartNumOpt.Size = New System.Drawing.Size(200, 20)
        Me.SortByManfPartNumOpt.TabIndex = 1
        Me.SortByManfPartNumOpt.Text = "Sort By Manf Part Num"
        '
        'SortByFrame
        '
        Me.SortByFrame.Controls.Add(Me.SortByStockNumOpt)
        Me.SortByFrame.Controls.Add(Me.SortByManfPartNumOpt)
        Me.SortByFrame.Controls.Add(Me.SortByCategoryOpt)
        Me.SortByFrame.Location = New System.Drawing.Point(8, 8)
        Me.SortByFrame.Name = "SortByFrame"
        Me.SortByFrame.Size = New System.Drawing.Size(216, 94)
        Me.SortByFrame.TabIndex = 2
        Me.SortByFrame.Text = "Sort By"
        '
        'MaxTxt
        '
        Me.MaxTxt.Location = New System.Drawing.Point(8, 106)
        Me.MaxTxt.Name = "MaxTxt"
        Me.MaxTxt.Size = New System.Drawing.Size(160, 20)
        Me.MaxTxt.TabIndex = 3
        '
        'UsageLocationTxt
        '
        Me.UsageLocationTxt.Location = New System.Drawing.Point(8, 130)
        Me.UsageLocationTxt.Name = "UsageLocationTxt"
        Me.UsageLocationTxt.Size = New System.Drawing.Size(160, 20)
        Me.UsageLocationTxt.TabIndex = 4
        '
        'MarkedUpSellPriceTxt
        '
        Me.MarkedUpSellPriceTxt.Location = New System.Drawing.Point(8, 154)
        Me.MarkedUpSellPriceTxt.Name = "MarkedUpSellPriceTxt"
        Me.MarkedUpSellPriceTxt.Size = New System.Drawing.Size(160, 20)
        Me.MarkedUpSellPriceTxt.TabIndex = 5
        '
        'SellPriceTxt
        '
        Me.SellPriceTxt.Location = New System.Drawing.Point(8, 178)
        Me.SellPriceTxt.Name = "SellPriceTxt"
        Me.SellPriceTxt.Size = New System.Drawing.Size(160, 20)
        Me.SellPriceTxt.TabIndex = 6
        '
        'BinLocationTxt
        '
        Me.BinLocationTxt.Location = New System.Drawing.Point(8, 202)
        Me.BinLocationTxt.Name = "BinLocationTxt"
        Me.BinLocationTxt.Size = New System.Drawing.Size(160, 20)
        Me.BinLocationTxt.TabIndex = 7
        '
        'ManfPartNumTxt
        '
        Me.ManfPartNumTxt.Location = New System.Drawing.Point(8, 226)
        Me.ManfPartNumTxt.Name = "ManfPartNumTxt"
        Me.ManfPartNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.ManfPartNumTxt.TabIndex = 8
        '
        'ReOrderQtyTxt
        '
        Me.ReOrderQtyTxt.Location = New System.Drawing.Point(8, 250)
        Me.ReOrderQtyTxt.Name = "ReOrderQtyTxt"
        Me.ReOrderQtyTxt.Size = New System.Drawing.Size(160, 20)
        Me.ReOrderQtyTxt.TabIndex = 9
        '
        'UnitCostTxt
        '
        Me.UnitCostTxt.Location = New System.Drawing.Point(8, 274)
        Me.UnitCostTxt.Name = "UnitCostTxt"
        Me.UnitCostTxt.Size = New System.Drawing.Size(160, 20)
        Me.UnitCostTxt.TabIndex = 10
        '
        'QtyInStockTxt
        '
        Me.QtyInStockTxt.Location = New System.Drawing.Point(8, 298)
        Me.QtyInStockTxt.Name = "QtyInStockTxt"
        Me.QtyInStockTxt.Size = New System.Drawing.Size(160, 20)
        Me.QtyInStockTxt.TabIndex = 11
        '
        'AddCategoryCmd
        '
        Me.AddCategoryCmd.Location = New System.Drawing.Point(8, 322)
        Me.AddCategoryCmd.Name = "AddCategoryCmd"
        Me.AddCategoryCmd.Size = New System.Drawing.Size(120, 25)
        Me.AddCategoryCmd.TabIndex = 12
        Me.AddCategoryCmd.Text = "Add Category"
        '
        'CategoryCmb
        '
        Me.CategoryCmb.Location = New System.Drawing.Point(8, 351)
        Me.CategoryCmb.Name = "CategoryCmb"
        Me.CategoryCmb.Size = New System.Drawing.Size(160, 21)
        Me.CategoryCmb.TabIndex = 13
        '
        'RevNumTxt
        '
        Me.RevNumTxt.Location = New System.Drawing.Point(8, 376)
        Me.RevNumTxt.Name = "RevNumTxt"
        Me.RevNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.RevNumTxt.TabIndex = 14
        '
        'PartDateCodeTxt
        '
        Me.PartDateCodeTxt.Location = New System.Drawing.Point(8, 400)
        Me.PartDateCodeTxt.Name = "PartDateCodeTxt"
        Me.PartDateCodeTxt.Size = New System.Drawing.Size(160, 20)
        Me.PartDateCodeTxt.TabIndex = 15
        '
        'AddNewVendorCmd
        '
        Me.AddNewVendorCmd.Location = New System.Drawing.Point(8, 424)
        Me.AddNewVendorCmd.Name = "AddNewVendorCmd"
        Me.AddNewVendorCmd.Size = New System.Drawing.Size(120, 25)
        Me.AddNewVendorCmd.TabIndex = 16
        Me.AddNewVendorCmd.Text = "Add New Vendor"
        '
        'GetNewNumberCmd
        '
        Me.GetNewNumberCmd.Location = New System.Drawing.Point(8, 453)
        Me.GetNewNumberCmd.Name = "GetNewNumberCmd"
        Me.GetNewNumberCmd.Size = New System.Drawing.Size(120, 25)
        Me.GetNewNumberCmd.TabIndex = 17
        Me.GetNewNumberCmd.Text = "Get New Number"
        '
        'StockNumTxt
        '
        Me.StockNumTxt.Location = New System.Drawing.Point(8, 482)
        Me.StockNumTxt.Name = "StockNumTxt"
        Me.StockNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.StockNumTxt.TabIndex = 18
        '
        'PartDescriptionTxt
        '
        Me.PartDescriptionTxt.Location = New System.Drawing.Point(8, 506)
        Me.PartDescriptionTxt.Name = "PartDescriptionTxt"
        Me.PartDescriptionTxt.Size = New System.Drawing.Size(160, 20)
        Me.PartDescriptionTxt.TabIndex = 19
        '
        'VendorInternalPartNumTxt
        '
        Me.VendorInternalPartNumTxt.Location = New System.Drawing.Point(8, 530)
        Me.VendorInternalPartNumTxt.Name = "VendorInternalPartNumTxt"
        Me.VendorInternalPartNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.VendorInternalPartNumTxt.TabIndex = 20
        '
        'SupplierNameCmb
        '
        Me.SupplierNameCmb.Location = New System.Drawing.Point(232, 8)
        Me.SupplierNameCmb.Name = "SupplierNameCmb"
        Me.SupplierNameCmb.Size = New System.Drawing.Size(160, 21)
        Me.SupplierNameCmb.TabIndex = 21
        '
        'MaxQtyLbl
        '
        Me.MaxQtyLbl.Location = New System.Drawing.Point(232, 33)
        Me.MaxQtyLbl.Name = "MaxQtyLbl"
        Me.MaxQtyLbl.Size = New System.Drawing.Size(160, 17)
        Me.MaxQtyLbl.TabIndex = 22
        Me.MaxQtyLbl.Text = "Max Qty"
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(232, 54)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(120, 90)
        Me.Picture1.TabIndex = 23
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(232, 148)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 17)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "<< Marked Up Sell Price"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(232, 169)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(168, 17)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "Usage Location (above Marked Up)"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(232, 190)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 17)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "<< Sell Price"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(232, 211)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 17)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "<< Bin Location"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(232, 232)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 17)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "<< Manf Part #"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(232, 253)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 17)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "<< Reorder Qty"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(232, 274)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 17)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "<< Unit Cost"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(232, 295)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 17)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "<< Qty In Stock"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(232, 316)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(168, 17)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Sub Category (price column, top)"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(232, 337)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(168, 17)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "Manf Name (price column, 2nd)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(232, 358)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 17)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "<< Category"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(232, 379)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 17)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "<< Rev #"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(232, 400)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 17)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "<< Date Code"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(232, 421)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 17)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "<< Stock # (3rd last box)"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(232, 442)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 17)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "<< Part Description (2nd last)"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(232, 463)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 17)
        Me.Label28.TabIndex = 39
        Me.Label28.Text = "<< Vendor Part # (last box)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(232, 484)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 17)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Supplier (top): click for contact"
        '
        'Frame1
        '
        Me.Frame1.Location = New System.Drawing.Point(232, 505)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(120, 40)
        Me.Frame1.TabIndex = 41
        Me.Frame1.Text = "Item"
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.Location = New System.Drawing.Point(400, 8)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.Size = New System.Drawing.Size(160, 21)
        Me.WarehouseCmb.TabIndex = 42
        '
        'ManfPartNumOpt
        '
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(8, 18)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(200, 20)
        Me.ManfPartNumOpt.TabIndex = 43
        Me.ManfPartNumOpt.Text = "Manf Part Num"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.Location = New System.Drawing.Point(8, 42)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Size = New System.Drawing.Size(200, 20)
        Me.StockNumOpt.TabIndex = 44
        Me.StockNumOpt.Text = "Stock Num"
        '
        'SearckByFrame
        '
        Me.SearckByFrame.Controls.Add(Me.ManfPartNumOpt)
        Me.SearckByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearckByFrame.Location = New System.Drawing.Point(400, 33)
        Me.SearckByFrame.Name = "SearckByFrame"
        Me.SearckByFrame.Size = New System.Drawing.Size(216, 70)
        Me.SearckByFrame.TabIndex = 45
        Me.SearckByFrame.Text = "Search By"
        '
        'EnterTxt
        '
        Me.EnterTxt.Location = New System.Drawing.Point(400, 107)
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.Size = New System.Drawing.Size(160, 20)
        Me.EnterTxt.TabIndex = 46
        '
        'DeleteCmd
        '
        Me.DeleteCmd.Location = New System.Drawing.Point(400, 131)
        Me.DeleteCmd.Name = "DeleteCmd"
        Me.DeleteCmd.Size = New System.Drawing.Size(120, 25)
        Me.DeleteCmd.TabIndex = 47
        Me.DeleteCmd.Text = "Delete"
        '
        'EditCmd
        '
        Me.EditCmd.Location = New System.Drawing.Point(400, 160)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.Size = New System.Drawing.Size(120, 25)
        Me.EditCmd.TabIndex = 48
        Me.EditCmd.Text = "Edit"
        '
        'AddCmd
        '
        Me.AddCmd.Location = New System.Drawing.Point(400, 189)
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.Size = New System.Drawing.Size(120, 25)
        Me.AddCmd.TabIndex = 49
        Me.AddCmd.Text = "Add"
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.Location = New System.Drawing.Point(400, 218)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.Size = New System.Drawing.Size(160, 17)
        Me.WarehouseLbl.TabIndex = 50
        Me.WarehouseLbl.Text = "Warehouse"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(400, 239)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 17)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Comments (below)"
        '
        'CommentsRTxt
        '
        Me.CommentsRTxt.Location = New System.Drawing.Point(400, 260)
        Me.CommentsRTxt.Name = "CommentsRTxt"
        Me.CommentsRTxt.Size = New System.Drawing.Size(300, 60)
        Me.CommentsRTxt.TabIndex = 52
        Me.CommentsRTxt.Text = ""
        '
        'DBGrid1
        '
        Me.DBGrid1.Location = New System.Drawing.Point(400, 324)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(560, 200)
        Me.DBGrid1.TabIndex = 53
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(400, 528)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(220, 17)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Parts (above): click one to show it"
        '
        'SubCategoryCmb
        '
        Me.SubCategoryCmb.Location = New System.Drawing.Point(968, 8)
        Me.SubCategoryCmb.Name = "SubCategoryCmb"
        Me.SubCategoryCmb.Size = New System.Drawing.Size(160, 21)
        Me.SubCategoryCmb.TabIndex = 55
        '
        'ManfNameCmb
        '
        Me.ManfNameCmb.Location = New System.Drawing.Point(968, 33)
        Me.ManfNameCmb.Name = "ManfNameCmb"
        Me.ManfNameCmb.Size = New System.Drawing.Size(160, 21)
        Me.ManfNameCmb.TabIndex = 56
        '
        'Price1Txt
        '
        Me.Price1Txt.Location = New System.Drawing.Point(968, 58)
        Me.Price1Txt.Name = "Price1Txt"
        Me.Price1Txt.Size = New System.Drawing.Size(160, 20)
        Me.Price1Txt.TabIndex = 57
        '
        'Price1Lbl
        '
        Me.Price1Lbl.Location = New System.Drawing.Point(968, 82)
        Me.Price1Lbl.Name = "Price1Lbl"
        Me.Price1Lbl.Size = New System.Drawing.Size(160, 17)
        Me.Price1Lbl.TabIndex = 58
        Me.Price1Lbl.Text = "Price1"
        '
        'Price2Txt
        '
        Me.Price2Txt.Location = New System.Drawing.Point(968, 103)
        Me.Price2Txt.Name = "Price2Txt"
        Me.Price2Txt.Size = New System.Drawing.Size(160, 20)
        Me.Price2Txt.TabIndex = 59
        '
        'Price2Lbl
        '
        Me.Price2Lbl.Location = New System.Drawing.Point(968, 127)
        Me.Price2Lbl.Name = "Price2Lbl"
        Me.Price2Lbl.Size = New System.Drawing.Size(160, 17)
        Me.Price2Lbl.TabIndex = 60
        Me.Price2Lbl.Text = "Price2"
        '
        'Price3Txt
        '
        Me.Price3Txt.Location = New System.Drawing.Point(968, 148)
        Me.Price3Txt.Name = "Price3Txt"
        Me.Price3Txt.Size = New System.Drawing.Size(160, 20)
        Me.Price3Txt.TabIndex = 61
        '
        'Price3Lbl
        '
        Me.Price3Lbl.Location = New System.Drawing.Point(968, 172)
        Me.Price3Lbl.Name = "Price3Lbl"
        Me.Price3Lbl.Size = New System.Drawing.Size(160, 17)
        Me.Price3Lbl.TabIndex = 62
        Me.Price3Lbl.Text = "Price3"
        '
        'Price6Txt
        '
        Me.Price6Txt.Location = New System.Drawing.Point(968, 193)
        Me.Price6Txt.Name = "Price6Txt"
        Me.Price6Txt.Size = New System.Drawing.Size(160, 20)
        Me.Price6Txt.TabIndex = 63
        '
        'Price6Lbl
        '
        Me.Price6Lbl.Location = New System.Drawing.Point(968, 217)
        Me.Price6Lbl.Name = "Price6Lbl"
        Me.Price6Lbl.Size = New System.Drawing.Size(160, 17)
        Me.Price6Lbl.TabIndex = 64
        Me.Price6Lbl.Text = "Price6"
        '
        'Price5Txt
        '
        Me.Price5Txt.Location = New System.Drawing.Point(968, 238)
        Me.Price5Txt.Name = "Price5Txt"
        Me.Price5Txt.Size = New System.Drawing.Size(160, 20)
        Me.Price5Txt.TabIndex = 65
        '
        'Price5Lbl
        '
        Me.Price5Lbl.Location = New System.Drawing.Point(968, 262)
        Me.Price5Lbl.Name = "Price5Lbl"
        Me.Price5Lbl.Size = New System.Drawing.Size(160, 17)
        Me.Price5Lbl.TabIndex = 66
        Me.Price5Lbl.Text = "Price5"
        '
        'Price4Txt
        '
        Me.Price4Txt.Location = New System.Drawing.Point(968, 283)
        Me.Price4Txt.Name = "Price4Txt"
        Me.Price4Txt.Size = New System.Drawing.Size(160, 20)
        Me.Price4Txt.TabIndex = 67
        '
        'Price4Lbl
        '
        Me.Price4Lbl.Location = New System.Drawing.Point(968, 307)
        Me.Price4Lbl.Name = "Price4Lbl"
        Me.Price4Lbl.Size = New System.Drawing.Size(160, 17)
        Me.Price4Lbl.TabIndex = 68
        Me.Price4Lbl.Text = "Price4"
        '
        'NonInvItemChk
        '
        Me.NonInvItemChk.Location = New System.Drawing.Point(968, 328)
        Me.NonInvItemChk.Name = "NonInvItemChk"
        Me.NonInvItemChk.Size = New System.Drawing.Size(200, 20)
        Me.NonInvItemChk.TabIndex = 69
        Me.NonInvItemChk.Text = "Non Inventory Item"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(968, 352)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(160, 17)
        Me.Label46.TabIndex = 70
        Me.Label46.Text = "Inventory Units:"
        '
        'InventoryUnitsLbl
        '
        Me.InventoryUnitsLbl.Location = New System.Drawing.Point(968, 373)
        Me.InventoryUnitsLbl.Name = "InventoryUnitsLbl"
        Me.InventoryUnitsLbl.Size = New System.Drawing.Size(160, 17)
        Me.InventoryUnitsLbl.TabIndex = 71
        Me.InventoryUnitsLbl.Text = "Inventory Units"
        '
        'SetUnitsCmd
        '
        Me.SetUnitsCmd.Location = New System.Drawing.Point(968, 394)
        Me.SetUnitsCmd.Name = "SetUnitsCmd"
        Me.SetUnitsCmd.Size = New System.Drawing.Size(120, 25)
        Me.SetUnitsCmd.TabIndex = 72
        Me.SetUnitsCmd.Text = "Set Units"
        '
        'CustomTxt1
        '
        Me.CustomTxt1.Location = New System.Drawing.Point(968, 423)
        Me.CustomTxt1.Name = "CustomTxt1"
        Me.CustomTxt1.Size = New System.Drawing.Size(160, 20)
        Me.CustomTxt1.TabIndex = 73
        '
        'CustomLbl1
        '
        Me.CustomLbl1.Location = New System.Drawing.Point(968, 447)
        Me.CustomLbl1.Name = "CustomLbl1"
        Me.CustomLbl1.Size = New System.Drawing.Size(160, 17)
        Me.CustomLbl1.TabIndex = 74
        Me.CustomLbl1.Text = "Custom Lbl1"
        '
        'CustomTxt2
        '
        Me.CustomTxt2.Location = New System.Drawing.Point(968, 468)
        Me.CustomTxt2.Name = "CustomTxt2"
        Me.CustomTxt2.Size = New System.Drawing.Size(160, 20)
        Me.CustomTxt2.TabIndex = 75
        '
        'CustomLbl2
        '
        Me.CustomLbl2.Location = New System.Drawing.Point(968, 492)
        Me.CustomLbl2.Name = "CustomLbl2"
        Me.CustomLbl2.Size = New System.Drawing.Size(160, 17)
        Me.CustomLbl2.TabIndex = 76
        Me.CustomLbl2.Text = "Custom Lbl2"
        '
        'CustomTxt3
        '
        Me.CustomTxt3.Location = New System.Drawing.Point(968, 513)
        Me.CustomTxt3.Name = "CustomTxt3"
        Me.CustomTxt3.Size = New System.Drawing.Size(160, 20)
        Me.CustomTxt3.TabIndex = 77
        '
        'CustomLbl3
        '
        Me.CustomLbl3.Location = New System.Drawing.Point(968, 537)
        Me.CustomLbl3.Name = "CustomLbl3"
        Me.CustomLbl3.Size = New System.Drawing.Size(160, 17)
        Me.CustomLbl3.TabIndex = 78
        Me.CustomLbl3.Text = "Custom Lbl3"
        '
        'CustomTxt4
        '
        Me.CustomTxt4.Location = New System.Drawing.Point(1176, 8)
        Me.CustomTxt4.Name = "CustomTxt4"
        Me.CustomTxt4.Size = New System.Drawing.Size(160, 20)
        Me.CustomTxt4.TabIndex = 79
        '
        'CustomLbl4
        '
        Me.CustomLbl4.Location = New System.Drawing.Point(1176, 32)
        Me.CustomLbl4.Name = "CustomLbl4"
        Me.CustomLbl4.Size = New System.Drawing.Size(160, 17)
        Me.CustomLbl4.TabIndex = 80
        Me.CustomLbl4.Text = "Custom Lbl4"
        '
        'SortByCategoryOpt
        '
        Me.SortByCategoryOpt.Location = New System.Drawing.Point(8, 66)
        Me.SortByCategoryOpt.Name = "SortByCategoryOpt"
        Me.SortByCategoryOpt.Size = New System.Drawing.Size(200, 20)
        Me.SortByCategoryOpt.TabIndex = 81
        Me.SortByCategoryOpt.Text = "Sort By Category"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(1176, 53)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(160, 17)
        Me.Label40.TabIndex = 82
        Me.Label40.Text = "Cycle Count Code (below)"
        '
        'CycleCountCodeTxt
        '
        Me.CycleCountCodeTxt.Location = New System.Drawing.Point(1176, 74)
        Me.CycleCountCodeTxt.Name = "CycleCountCodeTxt"
        Me.CycleCountCodeTxt.Size = New System.Drawing.Size(160, 20)
        Me.CycleCountCodeTxt.TabIndex = 83
        '
        'ItemMasterFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1344, 562)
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
