Option Strict Off
Option Explicit On
' InitializeComponent of UsageReportFrm: no piece of the first commit holds it; written from the controls
' that the form's pieces declare and use.
Partial Friend Class UsageReportFrm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SerialNumberList = New System.Windows.Forms.ListBox()
        Me.WorkOrderLst1 = New System.Windows.Forms.ListBox()
        Me.WorkOrderLst = New System.Windows.Forms.ListBox()
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CategoryLbl = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BinLocationLbl = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PartDescriptionLbl = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ManfNameLbl = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StockNumLbl = New System.Windows.Forms.Label()
        Me.ManfPartNumLbl = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ReOrderPointLbl = New System.Windows.Forms.Label()
        Me.DateCodeLbl = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.UsageLocationLbl = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.QtyInStockLbl = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PartInfoFrame = New System.Windows.Forms.GroupBox()
        Me.IncludeClosedWorkOrdersChk = New System.Windows.Forms.CheckBox()
        Me.AllTransactionsOpt = New System.Windows.Forms.RadioButton()
        Me.TotalUsageOpt = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.IncludePicturesChk = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.ViewCmd = New System.Windows.Forms.Button()
        Me.PrintCmd = New System.Windows.Forms.Button()
        Me.SerialNumLbl = New System.Windows.Forms.Label()
        Me.WaitLbl = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.WarehouseLbl = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.FromLbl = New System.Windows.Forms.Label()
        Me.ToLbl = New System.Windows.Forms.Label()
        Me.InfoLbl = New System.Windows.Forms.Label()
        Me.DBGrid1 = New System.Windows.Forms.DataGrid()
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker()
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker()
        Me.ToDisplayOpt = New System.Windows.Forms.RadioButton()
        Me.ToFileOpt = New System.Windows.Forms.RadioButton()
        Me.SearchByFrame = New System.Windows.Forms.GroupBox()
        Me.PartNameOpt = New System.Windows.Forms.RadioButton()
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton()
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton()
        Me.StockNumOpt = New System.Windows.Forms.RadioButton()
        Me.CategoryOpt = New System.Windows.Forms.RadioButton()
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton()
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton()
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton()
        Me.BinLocationOpt = New System.Windows.Forms.RadioButton()
        Me.RefineCmd = New System.Windows.Forms.Button()
        Me.EnterTxt = New System.Windows.Forms.TextBox()
        Me.SearchLst = New System.Windows.Forms.ListBox()
        Me.SearchLst1 = New System.Windows.Forms.ListBox()
        Me.NameLbl = New System.Windows.Forms.Label()
        Me.DoubleClickLbl = New System.Windows.Forms.Label()
        Me.PoNumLst = New System.Windows.Forms.ListBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CancelCmd = New System.Windows.Forms.Button()
        Me.AllTransactionsALLOpt = New System.Windows.Forms.RadioButton()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.PartInfoFrame.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchByFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialNumberList
        '
        Me.SerialNumberList.Location = New System.Drawing.Point(8, 8)
        Me.SerialNumberList.Name = "SerialNumberList"
        Me.SerialNumberList.Size = New System.Drawing.Size(240, 108)
        Me.SerialNumberList.TabIndex = 0
        '
        'WorkOrderLst1
        '
        Me.WorkOrderLst1.Location = New System.Drawing.Point(8, 120)
        Me.WorkOrderLst1.Name = "WorkOrderLst1"
        Me.WorkOrderLst1.Size = New System.Drawing.Size(240, 108)
        Me.WorkOrderLst1.TabIndex = 1
        '
        'WorkOrderLst
        '
        Me.WorkOrderLst.Location = New System.Drawing.Point(8, 232)
        Me.WorkOrderLst.Name = "WorkOrderLst"
        Me.WorkOrderLst.Size = New System.Drawing.Size(240, 108)
        Me.WorkOrderLst.TabIndex = 2
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.Location = New System.Drawing.Point(8, 344)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.Size = New System.Drawing.Size(160, 21)
        Me.WarehouseCmb.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 17)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Category:"
        '
        'CategoryLbl
        '
        Me.CategoryLbl.Location = New System.Drawing.Point(8, 39)
        Me.CategoryLbl.Name = "CategoryLbl"
        Me.CategoryLbl.Size = New System.Drawing.Size(160, 17)
        Me.CategoryLbl.TabIndex = 5
        Me.CategoryLbl.Text = "Category"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 17)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Bin Location:"
        '
        'BinLocationLbl
        '
        Me.BinLocationLbl.Location = New System.Drawing.Point(8, 81)
        Me.BinLocationLbl.Name = "BinLocationLbl"
        Me.BinLocationLbl.Size = New System.Drawing.Size(160, 17)
        Me.BinLocationLbl.TabIndex = 7
        Me.BinLocationLbl.Text = "Bin Location"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Part Description:"
        '
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.Location = New System.Drawing.Point(8, 123)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.PartDescriptionLbl.Size = New System.Drawing.Size(160, 17)
        Me.PartDescriptionLbl.TabIndex = 9
        Me.PartDescriptionLbl.Text = "Part Description"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Manf Name:"
        '
        'ManfNameLbl
        '
        Me.ManfNameLbl.Location = New System.Drawing.Point(8, 165)
        Me.ManfNameLbl.Name = "ManfNameLbl"
        Me.ManfNameLbl.Size = New System.Drawing.Size(160, 17)
        Me.ManfNameLbl.TabIndex = 11
        Me.ManfNameLbl.Text = "Manf Name"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Manf Part Num (3 lines down)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 207)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Stock Num:"
        '
        'StockNumLbl
        '
        Me.StockNumLbl.Location = New System.Drawing.Point(8, 228)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.Size = New System.Drawing.Size(160, 17)
        Me.StockNumLbl.TabIndex = 14
        Me.StockNumLbl.Text = "Stock Num"
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(8, 249)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(160, 17)
        Me.ManfPartNumLbl.TabIndex = 15
        Me.ManfPartNumLbl.Text = "Manf Part Num"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 270)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 17)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Re Order Point:"
        '
        'ReOrderPointLbl
        '
        Me.ReOrderPointLbl.Location = New System.Drawing.Point(8, 291)
        Me.ReOrderPointLbl.Name = "ReOrderPointLbl"
        Me.ReOrderPointLbl.Size = New System.Drawing.Size(160, 17)
        Me.ReOrderPointLbl.TabIndex = 17
        Me.ReOrderPointLbl.Text = "Re Order Point"
        '
        'DateCodeLbl
        '
        Me.DateCodeLbl.Location = New System.Drawing.Point(8, 312)
        Me.DateCodeLbl.Name = "DateCodeLbl"
        Me.DateCodeLbl.Size = New System.Drawing.Size(160, 17)
        Me.DateCodeLbl.TabIndex = 18
        Me.DateCodeLbl.Text = "Date Code"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 333)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 17)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Usage Location:"
        '
        'UsageLocationLbl
        '
        Me.UsageLocationLbl.Location = New System.Drawing.Point(8, 354)
        Me.UsageLocationLbl.Name = "UsageLocationLbl"
        Me.UsageLocationLbl.Size = New System.Drawing.Size(160, 17)
        Me.UsageLocationLbl.TabIndex = 20
        Me.UsageLocationLbl.Text = "Usage Location"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 375)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 17)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Qty In Stock:"
        '
        'QtyInStockLbl
        '
        Me.QtyInStockLbl.Location = New System.Drawing.Point(8, 396)
        Me.QtyInStockLbl.Name = "QtyInStockLbl"
        Me.QtyInStockLbl.Size = New System.Drawing.Size(160, 17)
        Me.QtyInStockLbl.TabIndex = 22
        Me.QtyInStockLbl.Text = "Qty In Stock"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 417)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 17)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Date Code (5 lines up)"
        '
        'PartInfoFrame
        '
        Me.PartInfoFrame.Controls.Add(Me.Label12)
        Me.PartInfoFrame.Controls.Add(Me.CategoryLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label10)
        Me.PartInfoFrame.Controls.Add(Me.BinLocationLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label8)
        Me.PartInfoFrame.Controls.Add(Me.PartDescriptionLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label6)
        Me.PartInfoFrame.Controls.Add(Me.ManfNameLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label4)
        Me.PartInfoFrame.Controls.Add(Me.Label1)
        Me.PartInfoFrame.Controls.Add(Me.StockNumLbl)
        Me.PartInfoFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label14)
        Me.PartInfoFrame.Controls.Add(Me.ReOrderPointLbl)
        Me.PartInfoFrame.Controls.Add(Me.DateCodeLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label16)
        Me.PartInfoFrame.Controls.Add(Me.UsageLocationLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label18)
        Me.PartInfoFrame.Controls.Add(Me.QtyInStockLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label20)
        Me.PartInfoFrame.Location = New System.Drawing.Point(256, 8)
        Me.PartInfoFrame.Name = "PartInfoFrame"
        Me.PartInfoFrame.Size = New System.Drawing.Size(176, 442)
        Me.PartInfoFrame.TabIndex = 24
        Me.PartInfoFrame.Text = "Part Information"
        '
        'IncludeClosedWorkOrdersChk
        '
        Me.IncludeClosedWorkOrdersChk.Location = New System.Drawing.Point(256, 454)
        Me.IncludeClosedWorkOrdersChk.Name = "IncludeClosedWorkOrdersChk"
        Me.IncludeClosedWorkOrdersChk.Size = New System.Drawing.Size(200, 20)
        Me.IncludeClosedWorkOrdersChk.TabIndex = 25
        Me.IncludeClosedWorkOrdersChk.Text = "Include Closed Work Orders"
        '
        'AllTransactionsOpt
        '
        Me.AllTransactionsOpt.Location = New System.Drawing.Point(8, 18)
        Me.AllTransactionsOpt.Name = "AllTransactionsOpt"
        Me.AllTransactionsOpt.Size = New System.Drawing.Size(200, 20)
        Me.AllTransactionsOpt.TabIndex = 26
        Me.AllTransactionsOpt.Text = "All Transactions"
        '
        'TotalUsageOpt
        '
        Me.TotalUsageOpt.Location = New System.Drawing.Point(8, 42)
        Me.TotalUsageOpt.Name = "TotalUsageOpt"
        Me.TotalUsageOpt.Size = New System.Drawing.Size(200, 20)
        Me.TotalUsageOpt.TabIndex = 27
        Me.TotalUsageOpt.Text = "Total Usage"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.AllTransactionsOpt)
        Me.Frame2.Controls.Add(Me.TotalUsageOpt)
        Me.Frame2.Controls.Add(Me.AllTransactionsALLOpt)
        Me.Frame2.Location = New System.Drawing.Point(464, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(216, 94)
        Me.Frame2.TabIndex = 28
        Me.Frame2.Text = "Report Type"
        '
        'IncludePicturesChk
        '
        Me.IncludePicturesChk.Location = New System.Drawing.Point(464, 106)
        Me.IncludePicturesChk.Name = "IncludePicturesChk"
        Me.IncludePicturesChk.Size = New System.Drawing.Size(200, 20)
        Me.IncludePicturesChk.TabIndex = 29
        Me.IncludePicturesChk.Text = "Include Pictures"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.ToDisplayOpt)
        Me.Frame4.Controls.Add(Me.ToFileOpt)
        Me.Frame4.Location = New System.Drawing.Point(464, 130)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(216, 70)
        Me.Frame4.TabIndex = 30
        Me.Frame4.Text = "Output"
        '
        'ViewCmd
        '
        Me.ViewCmd.Location = New System.Drawing.Point(464, 204)
        Me.ViewCmd.Name = "ViewCmd"
        Me.ViewCmd.Size = New System.Drawing.Size(120, 25)
        Me.ViewCmd.TabIndex = 31
        Me.ViewCmd.Text = "View"
        '
        'PrintCmd
        '
        Me.PrintCmd.Location = New System.Drawing.Point(464, 233)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.Size = New System.Drawing.Size(120, 25)
        Me.PrintCmd.TabIndex = 32
        Me.PrintCmd.Text = "Print"
        '
        'SerialNumLbl
        '
        Me.SerialNumLbl.Location = New System.Drawing.Point(464, 262)
        Me.SerialNumLbl.Name = "SerialNumLbl"
        Me.SerialNumLbl.Size = New System.Drawing.Size(160, 17)
        Me.SerialNumLbl.TabIndex = 33
        Me.SerialNumLbl.Text = "Serial Num"
        '
        'WaitLbl
        '
        Me.WaitLbl.Location = New System.Drawing.Point(464, 283)
        Me.WaitLbl.Name = "WaitLbl"
        Me.WaitLbl.Size = New System.Drawing.Size(160, 17)
        Me.WaitLbl.TabIndex = 34
        Me.WaitLbl.Text = "Wait"
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(464, 304)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(120, 90)
        Me.Picture1.TabIndex = 35
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.Location = New System.Drawing.Point(464, 398)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.Size = New System.Drawing.Size(160, 17)
        Me.WarehouseLbl.TabIndex = 36
        Me.WarehouseLbl.Text = "Warehouse"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(464, 419)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(160, 17)
        Me.Label36.TabIndex = 37
        Me.Label36.Text = "From:"
        '
        'FromLbl
        '
        Me.FromLbl.Location = New System.Drawing.Point(464, 440)
        Me.FromLbl.Name = "FromLbl"
        Me.FromLbl.Size = New System.Drawing.Size(160, 17)
        Me.FromLbl.TabIndex = 38
        Me.FromLbl.Text = "From"
        '
        'ToLbl
        '
        Me.ToLbl.Location = New System.Drawing.Point(464, 461)
        Me.ToLbl.Name = "ToLbl"
        Me.ToLbl.Size = New System.Drawing.Size(160, 17)
        Me.ToLbl.TabIndex = 39
        Me.ToLbl.Text = "To"
        '
        'InfoLbl
        '
        Me.InfoLbl.Location = New System.Drawing.Point(464, 482)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.Size = New System.Drawing.Size(160, 17)
        Me.InfoLbl.TabIndex = 40
        Me.InfoLbl.Text = "Info"
        '
        'DBGrid1
        '
        Me.DBGrid1.Location = New System.Drawing.Point(688, 8)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(560, 200)
        Me.DBGrid1.TabIndex = 41
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False
        '
        'EndDateTxt
        '
        Me.EndDateTxt.Location = New System.Drawing.Point(688, 212)
        Me.EndDateTxt.Name = "EndDateTxt"
        Me.EndDateTxt.Size = New System.Drawing.Size(160, 20)
        Me.EndDateTxt.TabIndex = 42
        '
        'StartDateTxt
        '
        Me.StartDateTxt.Location = New System.Drawing.Point(688, 236)
        Me.StartDateTxt.Name = "StartDateTxt"
        Me.StartDateTxt.Size = New System.Drawing.Size(160, 20)
        Me.StartDateTxt.TabIndex = 43
        '
        'ToDisplayOpt
        '
        Me.ToDisplayOpt.Location = New System.Drawing.Point(8, 18)
        Me.ToDisplayOpt.Name = "ToDisplayOpt"
        Me.ToDisplayOpt.Size = New System.Drawing.Size(200, 20)
        Me.ToDisplayOpt.TabIndex = 44
        Me.ToDisplayOpt.Text = "To Display"
        '
        'ToFileOpt
        '
        Me.ToFileOpt.Location = New System.Drawing.Point(8, 42)
        Me.ToFileOpt.Name = "ToFileOpt"
        Me.ToFileOpt.Size = New System.Drawing.Size(200, 20)
        Me.ToFileOpt.TabIndex = 45
        Me.ToFileOpt.Text = "To File"
        '
        'SearchByFrame
        '
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearchByFrame.Controls.Add(Me.CategoryOpt)
        Me.SearchByFrame.Controls.Add(Me.UsageLocationOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNumOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SearchByFrame.Controls.Add(Me.BinLocationOpt)
        Me.SearchByFrame.Location = New System.Drawing.Point(688, 260)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.Size = New System.Drawing.Size(216, 238)
        Me.SearchByFrame.TabIndex = 46
        Me.SearchByFrame.Text = "Search By"
        '
        'PartNameOpt
        '
        Me.PartNameOpt.Location = New System.Drawing.Point(8, 18)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.Size = New System.Drawing.Size(200, 20)
        Me.PartNameOpt.TabIndex = 47
        Me.PartNameOpt.Text = "Part Name"
        '
        'ManfNameOpt
        '
        Me.ManfNameOpt.Location = New System.Drawing.Point(8, 42)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.Size = New System.Drawing.Size(200, 20)
        Me.ManfNameOpt.TabIndex = 48
        Me.ManfNameOpt.Text = "Manf Name"
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.Location = New System.Drawing.Point(8, 66)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.Size = New System.Drawing.Size(200, 20)
        Me.ManfNumOpt.TabIndex = 49
        Me.ManfNumOpt.Text = "Manf Num"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.Location = New System.Drawing.Point(8, 90)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Size = New System.Drawing.Size(200, 20)
        Me.StockNumOpt.TabIndex = 50
        Me.StockNumOpt.Text = "Stock Num"
        '
        'CategoryOpt
        '
        Me.CategoryOpt.Location = New System.Drawing.Point(8, 114)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.Size = New System.Drawing.Size(200, 20)
        Me.CategoryOpt.TabIndex = 51
        Me.CategoryOpt.Text = "Category"
        '
        'UsageLocationOpt
        '
        Me.UsageLocationOpt.Location = New System.Drawing.Point(8, 138)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.Size = New System.Drawing.Size(200, 20)
        Me.UsageLocationOpt.TabIndex = 52
        Me.UsageLocationOpt.Text = "Usage Location"
        '
        'SupplierNumOpt
        '
        Me.SupplierNumOpt.Location = New System.Drawing.Point(8, 162)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.Size = New System.Drawing.Size(200, 20)
        Me.SupplierNumOpt.TabIndex = 53
        Me.SupplierNumOpt.Text = "Supplier Num"
        '
        'SupplierNameOpt
        '
        Me.SupplierNameOpt.Location = New System.Drawing.Point(8, 186)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.Size = New System.Drawing.Size(200, 20)
        Me.SupplierNameOpt.TabIndex = 54
        Me.SupplierNameOpt.Text = "Supplier Name"
        '
        'BinLocationOpt
        '
        Me.BinLocationOpt.Location = New System.Drawing.Point(8, 210)
        Me.BinLocationOpt.Name = "BinLocationOpt"
        Me.BinLocationOpt.Size = New System.Drawing.Size(200, 20)
        Me.BinLocationOpt.TabIndex = 55
        Me.BinLocationOpt.Text = "Bin Location"
        '
        'RefineCmd
        '
        Me.RefineCmd.Location = New System.Drawing.Point(688, 502)
        Me.RefineCmd.Name = "RefineCmd"
        Me.RefineCmd.Size = New System.Drawing.Size(120, 25)
        Me.RefineCmd.TabIndex = 56
        Me.RefineCmd.Text = "Refine"
        '
        'EnterTxt
        '
        Me.EnterTxt.Location = New System.Drawing.Point(688, 531)
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.Size = New System.Drawing.Size(160, 20)
        Me.EnterTxt.TabIndex = 57
        '
        'SearchLst
        '
        Me.SearchLst.Location = New System.Drawing.Point(1256, 8)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.Size = New System.Drawing.Size(240, 108)
        Me.SearchLst.TabIndex = 58
        '
        'SearchLst1
        '
        Me.SearchLst1.Location = New System.Drawing.Point(1256, 120)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchLst1.Size = New System.Drawing.Size(240, 108)
        Me.SearchLst1.TabIndex = 59
        '
        'NameLbl
        '
        Me.NameLbl.Location = New System.Drawing.Point(1256, 232)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.Size = New System.Drawing.Size(160, 17)
        Me.NameLbl.TabIndex = 60
        Me.NameLbl.Text = "Name"
        '
        'DoubleClickLbl
        '
        Me.DoubleClickLbl.Location = New System.Drawing.Point(1256, 253)
        Me.DoubleClickLbl.Name = "DoubleClickLbl"
        Me.DoubleClickLbl.Size = New System.Drawing.Size(160, 17)
        Me.DoubleClickLbl.TabIndex = 61
        Me.DoubleClickLbl.Text = "Double Click to Select"
        '
        'PoNumLst
        '
        Me.PoNumLst.Location = New System.Drawing.Point(1256, 274)
        Me.PoNumLst.Name = "PoNumLst"
        Me.PoNumLst.Size = New System.Drawing.Size(240, 108)
        Me.PoNumLst.TabIndex = 62
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(1256, 386)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ProgressBar1.TabIndex = 63
        '
        'CancelCmd
        '
        Me.CancelCmd.Location = New System.Drawing.Point(1256, 406)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Size = New System.Drawing.Size(120, 25)
        Me.CancelCmd.TabIndex = 64
        Me.CancelCmd.Text = "Cancel"
        '
        'AllTransactionsALLOpt
        '
        Me.AllTransactionsALLOpt.Location = New System.Drawing.Point(8, 66)
        Me.AllTransactionsALLOpt.Name = "AllTransactionsALLOpt"
        Me.AllTransactionsALLOpt.Size = New System.Drawing.Size(200, 20)
        Me.AllTransactionsALLOpt.TabIndex = 65
        Me.AllTransactionsALLOpt.Text = "All Transactions ALL Parts"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(1256, 435)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(200, 16)
        Me.ProgressBar2.TabIndex = 66
        '
        'UsageReportFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1504, 559)
        Me.Controls.Add(Me.SerialNumberList)
        Me.Controls.Add(Me.WorkOrderLst1)
        Me.Controls.Add(Me.WorkOrderLst)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.PartInfoFrame)
        Me.Controls.Add(Me.IncludeClosedWorkOrdersChk)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.IncludePicturesChk)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.ViewCmd)
        Me.Controls.Add(Me.PrintCmd)
        Me.Controls.Add(Me.SerialNumLbl)
        Me.Controls.Add(Me.WaitLbl)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.FromLbl)
        Me.Controls.Add(Me.ToLbl)
        Me.Controls.Add(Me.InfoLbl)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.EndDateTxt)
        Me.Controls.Add(Me.StartDateTxt)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.RefineCmd)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.SearchLst1)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.DoubleClickLbl)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Name = "UsageReportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Usage Report"
        Me.PartInfoFrame.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchByFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
