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
        Me.SerialNumberList.Location = New System.Drawing.Point(584, 492)
        Me.SerialNumberList.Name = "SerialNumberList"
        Me.SerialNumberList.Size = New System.Drawing.Size(150, 221)
        Me.SerialNumberList.TabIndex = 30
        '
        'WorkOrderLst1
        '
        Me.WorkOrderLst1.Location = New System.Drawing.Point(750, 555)
        Me.WorkOrderLst1.Name = "WorkOrderLst1"
        Me.WorkOrderLst1.Size = New System.Drawing.Size(89, 76)
        Me.WorkOrderLst1.TabIndex = 31
        '
        'WorkOrderLst
        '
        Me.WorkOrderLst.Location = New System.Drawing.Point(750, 473)
        Me.WorkOrderLst.Name = "WorkOrderLst"
        Me.WorkOrderLst.Size = New System.Drawing.Size(89, 76)
        Me.WorkOrderLst.TabIndex = 29
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.Location = New System.Drawing.Point(378, 266)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.Size = New System.Drawing.Size(150, 21)
        Me.WarehouseCmb.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 17)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Category:"
        '
        'CategoryLbl
        '
        Me.CategoryLbl.Location = New System.Drawing.Point(97, 112)
        Me.CategoryLbl.Name = "CategoryLbl"
        Me.CategoryLbl.Size = New System.Drawing.Size(150, 17)
        Me.CategoryLbl.TabIndex = 9
        Me.CategoryLbl.Text = "Category"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 17)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Bin Location:"
        '
        'BinLocationLbl
        '
        Me.BinLocationLbl.Location = New System.Drawing.Point(97, 135)
        Me.BinLocationLbl.Name = "BinLocationLbl"
        Me.BinLocationLbl.Size = New System.Drawing.Size(150, 17)
        Me.BinLocationLbl.TabIndex = 11
        Me.BinLocationLbl.Text = "Bin Location"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Part Description:"
        '
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.Location = New System.Drawing.Point(97, 66)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.PartDescriptionLbl.Size = New System.Drawing.Size(200, 17)
        Me.PartDescriptionLbl.TabIndex = 5
        Me.PartDescriptionLbl.Text = "Part Description"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Manf Name:"
        '
        'ManfNameLbl
        '
        Me.ManfNameLbl.Location = New System.Drawing.Point(97, 89)
        Me.ManfNameLbl.Name = "ManfNameLbl"
        Me.ManfNameLbl.Size = New System.Drawing.Size(150, 17)
        Me.ManfNameLbl.TabIndex = 7
        Me.ManfNameLbl.Text = "Manf Name"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Manf Part Num"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stock Num:"
        '
        'StockNumLbl
        '
        Me.StockNumLbl.Location = New System.Drawing.Point(97, 20)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.Size = New System.Drawing.Size(150, 17)
        Me.StockNumLbl.TabIndex = 1
        Me.StockNumLbl.Text = "Stock Num"
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(97, 43)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(150, 17)
        Me.ManfPartNumLbl.TabIndex = 3
        Me.ManfPartNumLbl.Text = "Manf Part Num"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 227)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 17)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Re Order Point:"
        '
        'ReOrderPointLbl
        '
        Me.ReOrderPointLbl.Location = New System.Drawing.Point(97, 227)
        Me.ReOrderPointLbl.Name = "ReOrderPointLbl"
        Me.ReOrderPointLbl.Size = New System.Drawing.Size(150, 17)
        Me.ReOrderPointLbl.TabIndex = 19
        Me.ReOrderPointLbl.Text = "Re Order Point"
        '
        'DateCodeLbl
        '
        Me.DateCodeLbl.Location = New System.Drawing.Point(97, 181)
        Me.DateCodeLbl.Name = "DateCodeLbl"
        Me.DateCodeLbl.Size = New System.Drawing.Size(150, 17)
        Me.DateCodeLbl.TabIndex = 15
        Me.DateCodeLbl.Text = "Date Code"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 158)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 17)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Usage Location:"
        '
        'UsageLocationLbl
        '
        Me.UsageLocationLbl.Location = New System.Drawing.Point(97, 158)
        Me.UsageLocationLbl.Name = "UsageLocationLbl"
        Me.UsageLocationLbl.Size = New System.Drawing.Size(150, 17)
        Me.UsageLocationLbl.TabIndex = 13
        Me.UsageLocationLbl.Text = "Usage Location"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 204)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(83, 17)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Qty In Stock:"
        '
        'QtyInStockLbl
        '
        Me.QtyInStockLbl.Location = New System.Drawing.Point(97, 204)
        Me.QtyInStockLbl.Name = "QtyInStockLbl"
        Me.QtyInStockLbl.Size = New System.Drawing.Size(150, 17)
        Me.QtyInStockLbl.TabIndex = 17
        Me.QtyInStockLbl.Text = "Qty In Stock"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 181)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 17)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Date Code"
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
        Me.PartInfoFrame.Location = New System.Drawing.Point(312, 8)
        Me.PartInfoFrame.Name = "PartInfoFrame"
        Me.PartInfoFrame.Size = New System.Drawing.Size(305, 252)
        Me.PartInfoFrame.TabIndex = 8
        Me.PartInfoFrame.Text = "Part Information"
        '
        'IncludeClosedWorkOrdersChk
        '
        Me.IncludeClosedWorkOrdersChk.Location = New System.Drawing.Point(633, 140)
        Me.IncludeClosedWorkOrdersChk.Name = "IncludeClosedWorkOrdersChk"
        Me.IncludeClosedWorkOrdersChk.Size = New System.Drawing.Size(180, 20)
        Me.IncludeClosedWorkOrdersChk.TabIndex = 14
        Me.IncludeClosedWorkOrdersChk.Text = "Include Closed Work Orders"
        '
        'AllTransactionsOpt
        '
        Me.AllTransactionsOpt.Location = New System.Drawing.Point(8, 20)
        Me.AllTransactionsOpt.Name = "AllTransactionsOpt"
        Me.AllTransactionsOpt.Size = New System.Drawing.Size(150, 20)
        Me.AllTransactionsOpt.TabIndex = 0
        Me.AllTransactionsOpt.Text = "All Transactions"
        '
        'TotalUsageOpt
        '
        Me.TotalUsageOpt.Location = New System.Drawing.Point(8, 46)
        Me.TotalUsageOpt.Name = "TotalUsageOpt"
        Me.TotalUsageOpt.Size = New System.Drawing.Size(150, 20)
        Me.TotalUsageOpt.TabIndex = 1
        Me.TotalUsageOpt.Text = "Total Usage"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.AllTransactionsOpt)
        Me.Frame2.Controls.Add(Me.TotalUsageOpt)
        Me.Frame2.Controls.Add(Me.AllTransactionsALLOpt)
        Me.Frame2.Location = New System.Drawing.Point(633, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(166, 100)
        Me.Frame2.TabIndex = 12
        Me.Frame2.Text = "Report Type"
        '
        'IncludePicturesChk
        '
        Me.IncludePicturesChk.Location = New System.Drawing.Point(633, 114)
        Me.IncludePicturesChk.Name = "IncludePicturesChk"
        Me.IncludePicturesChk.Size = New System.Drawing.Size(180, 20)
        Me.IncludePicturesChk.TabIndex = 13
        Me.IncludePicturesChk.Text = "Include Pictures"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.ToDisplayOpt)
        Me.Frame4.Controls.Add(Me.ToFileOpt)
        Me.Frame4.Location = New System.Drawing.Point(633, 166)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(166, 74)
        Me.Frame4.TabIndex = 15
        Me.Frame4.Text = "Output"
        '
        'ViewCmd
        '
        Me.ViewCmd.Location = New System.Drawing.Point(633, 298)
        Me.ViewCmd.Name = "ViewCmd"
        Me.ViewCmd.Size = New System.Drawing.Size(100, 25)
        Me.ViewCmd.TabIndex = 20
        Me.ViewCmd.Text = "View"
        '
        'PrintCmd
        '
        Me.PrintCmd.Location = New System.Drawing.Point(739, 298)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.Size = New System.Drawing.Size(100, 25)
        Me.PrintCmd.TabIndex = 21
        Me.PrintCmd.Text = "Print"
        '
        'SerialNumLbl
        '
        Me.SerialNumLbl.Location = New System.Drawing.Point(584, 473)
        Me.SerialNumLbl.Name = "SerialNumLbl"
        Me.SerialNumLbl.Size = New System.Drawing.Size(150, 17)
        Me.SerialNumLbl.TabIndex = 28
        Me.SerialNumLbl.Text = "Serial Num"
        '
        'WaitLbl
        '
        Me.WaitLbl.Location = New System.Drawing.Point(633, 360)
        Me.WaitLbl.Name = "WaitLbl"
        Me.WaitLbl.Size = New System.Drawing.Size(206, 17)
        Me.WaitLbl.TabIndex = 23
        Me.WaitLbl.Text = "Wait"
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(312, 293)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(120, 90)
        Me.Picture1.TabIndex = 11
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.Location = New System.Drawing.Point(312, 269)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.Size = New System.Drawing.Size(60, 17)
        Me.WarehouseLbl.TabIndex = 9
        Me.WarehouseLbl.Text = "Warehouse"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 11)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(36, 17)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "From:"
        '
        'FromLbl
        '
        Me.FromLbl.Location = New System.Drawing.Point(633, 249)
        Me.FromLbl.Name = "FromLbl"
        Me.FromLbl.Size = New System.Drawing.Size(40, 17)
        Me.FromLbl.TabIndex = 16
        Me.FromLbl.Text = "From"
        '
        'ToLbl
        '
        Me.ToLbl.Location = New System.Drawing.Point(633, 275)
        Me.ToLbl.Name = "ToLbl"
        Me.ToLbl.Size = New System.Drawing.Size(40, 17)
        Me.ToLbl.TabIndex = 18
        Me.ToLbl.Text = "To"
        '
        'InfoLbl
        '
        Me.InfoLbl.Location = New System.Drawing.Point(633, 427)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.Size = New System.Drawing.Size(206, 17)
        Me.InfoLbl.TabIndex = 26
        Me.InfoLbl.Text = "Info"
        '
        'DBGrid1
        '
        Me.DBGrid1.Location = New System.Drawing.Point(8, 473)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(560, 240)
        Me.DBGrid1.TabIndex = 27
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False
        '
        'EndDateTxt
        '
        Me.EndDateTxt.Location = New System.Drawing.Point(679, 272)
        Me.EndDateTxt.Name = "EndDateTxt"
        Me.EndDateTxt.Size = New System.Drawing.Size(160, 20)
        Me.EndDateTxt.TabIndex = 19
        '
        'StartDateTxt
        '
        Me.StartDateTxt.Location = New System.Drawing.Point(679, 246)
        Me.StartDateTxt.Name = "StartDateTxt"
        Me.StartDateTxt.Size = New System.Drawing.Size(160, 20)
        Me.StartDateTxt.TabIndex = 17
        '
        'ToDisplayOpt
        '
        Me.ToDisplayOpt.Location = New System.Drawing.Point(8, 20)
        Me.ToDisplayOpt.Name = "ToDisplayOpt"
        Me.ToDisplayOpt.Size = New System.Drawing.Size(150, 20)
        Me.ToDisplayOpt.TabIndex = 0
        Me.ToDisplayOpt.Text = "To Display"
        '
        'ToFileOpt
        '
        Me.ToFileOpt.Location = New System.Drawing.Point(8, 46)
        Me.ToFileOpt.Name = "ToFileOpt"
        Me.ToFileOpt.Size = New System.Drawing.Size(150, 20)
        Me.ToFileOpt.TabIndex = 1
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
        Me.SearchByFrame.Location = New System.Drawing.Point(8, 39)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.Size = New System.Drawing.Size(272, 152)
        Me.SearchByFrame.TabIndex = 3
        Me.SearchByFrame.Text = "Search By"
        '
        'PartNameOpt
        '
        Me.PartNameOpt.Location = New System.Drawing.Point(8, 20)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.Size = New System.Drawing.Size(120, 20)
        Me.PartNameOpt.TabIndex = 0
        Me.PartNameOpt.Text = "Part Name"
        '
        'ManfNameOpt
        '
        Me.ManfNameOpt.Location = New System.Drawing.Point(8, 46)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.Size = New System.Drawing.Size(120, 20)
        Me.ManfNameOpt.TabIndex = 1
        Me.ManfNameOpt.Text = "Manf Name"
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.Location = New System.Drawing.Point(8, 72)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.Size = New System.Drawing.Size(120, 20)
        Me.ManfNumOpt.TabIndex = 2
        Me.ManfNumOpt.Text = "Manf Num"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.Location = New System.Drawing.Point(8, 98)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Size = New System.Drawing.Size(120, 20)
        Me.StockNumOpt.TabIndex = 3
        Me.StockNumOpt.Text = "Stock Num"
        '
        'CategoryOpt
        '
        Me.CategoryOpt.Location = New System.Drawing.Point(8, 124)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.Size = New System.Drawing.Size(120, 20)
        Me.CategoryOpt.TabIndex = 4
        Me.CategoryOpt.Text = "Category"
        '
        'UsageLocationOpt
        '
        Me.UsageLocationOpt.Location = New System.Drawing.Point(144, 20)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.Size = New System.Drawing.Size(120, 20)
        Me.UsageLocationOpt.TabIndex = 5
        Me.UsageLocationOpt.Text = "Usage Location"
        '
        'SupplierNumOpt
        '
        Me.SupplierNumOpt.Location = New System.Drawing.Point(144, 46)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.Size = New System.Drawing.Size(120, 20)
        Me.SupplierNumOpt.TabIndex = 6
        Me.SupplierNumOpt.Text = "Supplier Num"
        '
        'SupplierNameOpt
        '
        Me.SupplierNameOpt.Location = New System.Drawing.Point(144, 72)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.Size = New System.Drawing.Size(120, 20)
        Me.SupplierNameOpt.TabIndex = 7
        Me.SupplierNameOpt.Text = "Supplier Name"
        '
        'BinLocationOpt
        '
        Me.BinLocationOpt.Location = New System.Drawing.Point(144, 98)
        Me.BinLocationOpt.Name = "BinLocationOpt"
        Me.BinLocationOpt.Size = New System.Drawing.Size(120, 20)
        Me.BinLocationOpt.TabIndex = 8
        Me.BinLocationOpt.Text = "Bin Location"
        '
        'RefineCmd
        '
        Me.RefineCmd.Location = New System.Drawing.Point(226, 8)
        Me.RefineCmd.Name = "RefineCmd"
        Me.RefineCmd.Size = New System.Drawing.Size(70, 25)
        Me.RefineCmd.TabIndex = 2
        Me.RefineCmd.Text = "Refine"
        '
        'EnterTxt
        '
        Me.EnterTxt.Location = New System.Drawing.Point(50, 10)
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.Size = New System.Drawing.Size(170, 20)
        Me.EnterTxt.TabIndex = 1
        '
        'SearchLst
        '
        Me.SearchLst.Location = New System.Drawing.Point(8, 220)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.Size = New System.Drawing.Size(262, 108)
        Me.SearchLst.TabIndex = 5
        '
        'SearchLst1
        '
        Me.SearchLst1.Location = New System.Drawing.Point(8, 334)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchLst1.Size = New System.Drawing.Size(262, 108)
        Me.SearchLst1.TabIndex = 6
        '
        'NameLbl
        '
        Me.NameLbl.Location = New System.Drawing.Point(8, 448)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.Size = New System.Drawing.Size(262, 17)
        Me.NameLbl.TabIndex = 7
        Me.NameLbl.Text = "Name"
        '
        'DoubleClickLbl
        '
        Me.DoubleClickLbl.Location = New System.Drawing.Point(8, 197)
        Me.DoubleClickLbl.Name = "DoubleClickLbl"
        Me.DoubleClickLbl.Size = New System.Drawing.Size(262, 17)
        Me.DoubleClickLbl.TabIndex = 4
        Me.DoubleClickLbl.Text = "Double Click to Select"
        '
        'PoNumLst
        '
        Me.PoNumLst.Location = New System.Drawing.Point(750, 637)
        Me.PoNumLst.Name = "PoNumLst"
        Me.PoNumLst.Size = New System.Drawing.Size(89, 76)
        Me.PoNumLst.TabIndex = 32
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(633, 383)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(206, 16)
        Me.ProgressBar1.TabIndex = 24
        '
        'CancelCmd
        '
        Me.CancelCmd.Location = New System.Drawing.Point(633, 329)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Size = New System.Drawing.Size(100, 25)
        Me.CancelCmd.TabIndex = 22
        Me.CancelCmd.Text = "Cancel"
        '
        'AllTransactionsALLOpt
        '
        Me.AllTransactionsALLOpt.Location = New System.Drawing.Point(8, 72)
        Me.AllTransactionsALLOpt.Name = "AllTransactionsALLOpt"
        Me.AllTransactionsALLOpt.Size = New System.Drawing.Size(150, 20)
        Me.AllTransactionsALLOpt.TabIndex = 2
        Me.AllTransactionsALLOpt.Text = "All Transactions ALL Parts"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(633, 405)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(206, 16)
        Me.ProgressBar2.TabIndex = 25
        '
        'UsageReportFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(847, 721)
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
