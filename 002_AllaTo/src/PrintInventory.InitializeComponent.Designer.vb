Partial Class PrintInventory
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintInventory))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TotalAllWarehousesChk = New System.Windows.Forms.CheckBox
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.IncludeWIPChk = New System.Windows.Forms.CheckBox
        Me.IncludePurchaseInfo = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SimpleWithBarcodeOpt = New System.Windows.Forms.RadioButton
        Me.ReportTypeComplete = New System.Windows.Forms.RadioButton
        Me.ReportTypeSimpleOpt = New System.Windows.Forms.RadioButton
        Me.ExcludePriceChk = New System.Windows.Forms.CheckBox
        Me.IncludePicturesChk = New System.Windows.Forms.CheckBox
        Me.ToDisplayOpt = New System.Windows.Forms.RadioButton
        Me.ToFileOpt = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.CycleCountCodeOpt = New System.Windows.Forms.RadioButton
        Me.ExcludeAssemblies = New System.Windows.Forms.CheckBox
        Me.AllInventoryOpt = New System.Windows.Forms.RadioButton
        Me.AllNonInventoryOpt = New System.Windows.Forms.RadioButton
        Me.SingleStockNumOpt = New System.Windows.Forms.RadioButton
        Me.BinLocationOpt = New System.Windows.Forms.RadioButton
        Me.SubCategoryOpt = New System.Windows.Forms.RadioButton
        Me.SingleManfNameOpt = New System.Windows.Forms.RadioButton
        Me.ExcludeZeroChk = New System.Windows.Forms.CheckBox
        Me.DateCodeOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocBelowOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocOpt = New System.Windows.Forms.RadioButton
        Me.CompleteOpt = New System.Windows.Forms.RadioButton
        Me.TotalOpt = New System.Windows.Forms.RadioButton
        Me.UnitCostOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.SingleManfNumOpt = New System.Windows.Forms.RadioButton
        Me.CategoryLst = New System.Windows.Forms.ListBox
        Me.PrintItCmd = New System.Windows.Forms.Button
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.HoldCntrolKeyLbl1 = New System.Windows.Forms.Label
        Me.SubCategoryLst = New System.Windows.Forms.ListBox
        Me.SubCategoryLbl = New System.Windows.Forms.Label
        Me.ListContainsLbl = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Picture3 = New System.Windows.Forms.PictureBox
        Me.Picture4 = New System.Windows.Forms.PictureBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.Picture5 = New System.Windows.Forms.PictureBox
        Me.SearchLbl = New System.Windows.Forms.Label
        Me.HoldCntrolKeyLbl2 = New System.Windows.Forms.Label
        Me.HoldCntrolKeyLbl3 = New System.Windows.Forms.Label
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
        Me.DateCodeLbl = New System.Windows.Forms.Label
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar
        Me.SortDateCodeOpt = New System.Windows.Forms.RadioButton
        Me.SortUsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.SortBinLocationOpt = New System.Windows.Forms.RadioButton
        Me.SortCategoryOpt = New System.Windows.Forms.RadioButton
        Me.SortStockNumOpt = New System.Windows.Forms.RadioButton
        Me.SortManfNameOpt = New System.Windows.Forms.RadioButton
        Me.SortManfPartNumOpt = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.SortNonInventoryOpt = New System.Windows.Forms.RadioButton
        Me.Sort_RePrint = New System.Windows.Forms.Button
        Me.SortTotalCostDESC = New System.Windows.Forms.RadioButton
        Me.SortTotalCostASC = New System.Windows.Forms.RadioButton
        Me.SortUnitCostDesc = New System.Windows.Forms.RadioButton
        Me.SortUnitCostAsc = New System.Windows.Forms.RadioButton
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.Frame4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TotalAllWarehousesChk
        '
        Me.TotalAllWarehousesChk.AccessibleDescription = Nothing
        Me.TotalAllWarehousesChk.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalAllWarehousesChk, "TotalAllWarehousesChk")
        Me.TotalAllWarehousesChk.BackColor = System.Drawing.SystemColors.Control
        Me.TotalAllWarehousesChk.BackgroundImage = Nothing
        Me.TotalAllWarehousesChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalAllWarehousesChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalAllWarehousesChk.Name = "TotalAllWarehousesChk"
        Me.ToolTip1.SetToolTip(Me.TotalAllWarehousesChk, resources.GetString("TotalAllWarehousesChk.ToolTip"))
        Me.TotalAllWarehousesChk.UseVisualStyleBackColor = False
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
        'Frame4
        '
        Me.Frame4.AccessibleDescription = Nothing
        Me.Frame4.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.BackgroundImage = Nothing
        Me.Frame4.Controls.Add(Me.IncludeWIPChk)
        Me.Frame4.Controls.Add(Me.IncludePurchaseInfo)
        Me.Frame4.Controls.Add(Me.GroupBox1)
        Me.Frame4.Controls.Add(Me.ExcludePriceChk)
        Me.Frame4.Controls.Add(Me.IncludePicturesChk)
        Me.Frame4.Controls.Add(Me.ToDisplayOpt)
        Me.Frame4.Controls.Add(Me.ToFileOpt)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Name = "Frame4"
        Me.Frame4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame4, resources.GetString("Frame4.ToolTip"))
        '
        'IncludeWIPChk
        '
        Me.IncludeWIPChk.AccessibleDescription = Nothing
        Me.IncludeWIPChk.AccessibleName = Nothing
        resources.ApplyResources(Me.IncludeWIPChk, "IncludeWIPChk")
        Me.IncludeWIPChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludeWIPChk.BackgroundImage = Nothing
        Me.IncludeWIPChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludeWIPChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludeWIPChk.Name = "IncludeWIPChk"
        Me.ToolTip1.SetToolTip(Me.IncludeWIPChk, resources.GetString("IncludeWIPChk.ToolTip"))
        Me.IncludeWIPChk.UseVisualStyleBackColor = False
        '
        'IncludePurchaseInfo
        '
        Me.IncludePurchaseInfo.AccessibleDescription = Nothing
        Me.IncludePurchaseInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.IncludePurchaseInfo, "IncludePurchaseInfo")
        Me.IncludePurchaseInfo.BackColor = System.Drawing.SystemColors.Control
        Me.IncludePurchaseInfo.BackgroundImage = Nothing
        Me.IncludePurchaseInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludePurchaseInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludePurchaseInfo.Name = "IncludePurchaseInfo"
        Me.ToolTip1.SetToolTip(Me.IncludePurchaseInfo, resources.GetString("IncludePurchaseInfo.ToolTip"))
        Me.IncludePurchaseInfo.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.SimpleWithBarcodeOpt)
        Me.GroupBox1.Controls.Add(Me.ReportTypeComplete)
        Me.GroupBox1.Controls.Add(Me.ReportTypeSimpleOpt)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'SimpleWithBarcodeOpt
        '
        Me.SimpleWithBarcodeOpt.AccessibleDescription = Nothing
        Me.SimpleWithBarcodeOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SimpleWithBarcodeOpt, "SimpleWithBarcodeOpt")
        Me.SimpleWithBarcodeOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SimpleWithBarcodeOpt.BackgroundImage = Nothing
        Me.SimpleWithBarcodeOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SimpleWithBarcodeOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SimpleWithBarcodeOpt.Name = "SimpleWithBarcodeOpt"
        Me.ToolTip1.SetToolTip(Me.SimpleWithBarcodeOpt, resources.GetString("SimpleWithBarcodeOpt.ToolTip"))
        Me.SimpleWithBarcodeOpt.UseVisualStyleBackColor = False
        '
        'ReportTypeComplete
        '
        Me.ReportTypeComplete.AccessibleDescription = Nothing
        Me.ReportTypeComplete.AccessibleName = Nothing
        resources.ApplyResources(Me.ReportTypeComplete, "ReportTypeComplete")
        Me.ReportTypeComplete.BackColor = System.Drawing.SystemColors.Control
        Me.ReportTypeComplete.BackgroundImage = Nothing
        Me.ReportTypeComplete.Checked = True
        Me.ReportTypeComplete.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportTypeComplete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReportTypeComplete.Name = "ReportTypeComplete"
        Me.ReportTypeComplete.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ReportTypeComplete, resources.GetString("ReportTypeComplete.ToolTip"))
        Me.ReportTypeComplete.UseVisualStyleBackColor = False
        '
        'ReportTypeSimpleOpt
        '
        Me.ReportTypeSimpleOpt.AccessibleDescription = Nothing
        Me.ReportTypeSimpleOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.ReportTypeSimpleOpt, "ReportTypeSimpleOpt")
        Me.ReportTypeSimpleOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ReportTypeSimpleOpt.BackgroundImage = Nothing
        Me.ReportTypeSimpleOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportTypeSimpleOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReportTypeSimpleOpt.Name = "ReportTypeSimpleOpt"
        Me.ToolTip1.SetToolTip(Me.ReportTypeSimpleOpt, resources.GetString("ReportTypeSimpleOpt.ToolTip"))
        Me.ReportTypeSimpleOpt.UseVisualStyleBackColor = False
        '
        'ExcludePriceChk
        '
        Me.ExcludePriceChk.AccessibleDescription = Nothing
        Me.ExcludePriceChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ExcludePriceChk, "ExcludePriceChk")
        Me.ExcludePriceChk.BackColor = System.Drawing.SystemColors.Control
        Me.ExcludePriceChk.BackgroundImage = Nothing
        Me.ExcludePriceChk.Checked = True
        Me.ExcludePriceChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExcludePriceChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExcludePriceChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExcludePriceChk.Name = "ExcludePriceChk"
        Me.ToolTip1.SetToolTip(Me.ExcludePriceChk, resources.GetString("ExcludePriceChk.ToolTip"))
        Me.ExcludePriceChk.UseVisualStyleBackColor = False
        '
        'IncludePicturesChk
        '
        Me.IncludePicturesChk.AccessibleDescription = Nothing
        Me.IncludePicturesChk.AccessibleName = Nothing
        resources.ApplyResources(Me.IncludePicturesChk, "IncludePicturesChk")
        Me.IncludePicturesChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludePicturesChk.BackgroundImage = Nothing
        Me.IncludePicturesChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludePicturesChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludePicturesChk.Name = "IncludePicturesChk"
        Me.ToolTip1.SetToolTip(Me.IncludePicturesChk, resources.GetString("IncludePicturesChk.ToolTip"))
        Me.IncludePicturesChk.UseVisualStyleBackColor = False
        '
        'ToDisplayOpt
        '
        Me.ToDisplayOpt.AccessibleDescription = Nothing
        Me.ToDisplayOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.ToDisplayOpt, "ToDisplayOpt")
        Me.ToDisplayOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ToDisplayOpt.BackgroundImage = Nothing
        Me.ToDisplayOpt.Checked = True
        Me.ToDisplayOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToDisplayOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToDisplayOpt.Name = "ToDisplayOpt"
        Me.ToDisplayOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ToDisplayOpt, resources.GetString("ToDisplayOpt.ToolTip"))
        Me.ToDisplayOpt.UseVisualStyleBackColor = False
        '
        'ToFileOpt
        '
        Me.ToFileOpt.AccessibleDescription = Nothing
        Me.ToFileOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.ToFileOpt, "ToFileOpt")
        Me.ToFileOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ToFileOpt.BackgroundImage = Nothing
        Me.ToFileOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToFileOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToFileOpt.Name = "ToFileOpt"
        Me.ToolTip1.SetToolTip(Me.ToFileOpt, resources.GetString("ToFileOpt.ToolTip"))
        Me.ToFileOpt.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.AccessibleDescription = Nothing
        Me.Frame3.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame3, "Frame3")
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.BackgroundImage = Nothing
        Me.Frame3.Controls.Add(Me.CycleCountCodeOpt)
        Me.Frame3.Controls.Add(Me.ExcludeAssemblies)
        Me.Frame3.Controls.Add(Me.AllInventoryOpt)
        Me.Frame3.Controls.Add(Me.AllNonInventoryOpt)
        Me.Frame3.Controls.Add(Me.SingleStockNumOpt)
        Me.Frame3.Controls.Add(Me.BinLocationOpt)
        Me.Frame3.Controls.Add(Me.SubCategoryOpt)
        Me.Frame3.Controls.Add(Me.SingleManfNameOpt)
        Me.Frame3.Controls.Add(Me.ExcludeZeroChk)
        Me.Frame3.Controls.Add(Me.DateCodeOpt)
        Me.Frame3.Controls.Add(Me.UsageLocBelowOpt)
        Me.Frame3.Controls.Add(Me.UsageLocOpt)
        Me.Frame3.Controls.Add(Me.CompleteOpt)
        Me.Frame3.Controls.Add(Me.TotalOpt)
        Me.Frame3.Controls.Add(Me.UnitCostOpt)
        Me.Frame3.Controls.Add(Me.CategoryOpt)
        Me.Frame3.Controls.Add(Me.SingleManfNumOpt)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Name = "Frame3"
        Me.Frame3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame3, resources.GetString("Frame3.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CycleCountCodeOpt, resources.GetString("CycleCountCodeOpt.ToolTip"))
        Me.CycleCountCodeOpt.UseVisualStyleBackColor = False
        '
        'ExcludeAssemblies
        '
        Me.ExcludeAssemblies.AccessibleDescription = Nothing
        Me.ExcludeAssemblies.AccessibleName = Nothing
        resources.ApplyResources(Me.ExcludeAssemblies, "ExcludeAssemblies")
        Me.ExcludeAssemblies.BackColor = System.Drawing.SystemColors.Control
        Me.ExcludeAssemblies.BackgroundImage = Nothing
        Me.ExcludeAssemblies.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExcludeAssemblies.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExcludeAssemblies.Name = "ExcludeAssemblies"
        Me.ToolTip1.SetToolTip(Me.ExcludeAssemblies, resources.GetString("ExcludeAssemblies.ToolTip"))
        Me.ExcludeAssemblies.UseVisualStyleBackColor = False
        '
        'AllInventoryOpt
        '
        Me.AllInventoryOpt.AccessibleDescription = Nothing
        Me.AllInventoryOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.AllInventoryOpt, "AllInventoryOpt")
        Me.AllInventoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AllInventoryOpt.BackgroundImage = Nothing
        Me.AllInventoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllInventoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllInventoryOpt.Name = "AllInventoryOpt"
        Me.ToolTip1.SetToolTip(Me.AllInventoryOpt, resources.GetString("AllInventoryOpt.ToolTip"))
        Me.AllInventoryOpt.UseVisualStyleBackColor = False
        '
        'AllNonInventoryOpt
        '
        Me.AllNonInventoryOpt.AccessibleDescription = Nothing
        Me.AllNonInventoryOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.AllNonInventoryOpt, "AllNonInventoryOpt")
        Me.AllNonInventoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AllNonInventoryOpt.BackgroundImage = Nothing
        Me.AllNonInventoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllNonInventoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllNonInventoryOpt.Name = "AllNonInventoryOpt"
        Me.ToolTip1.SetToolTip(Me.AllNonInventoryOpt, resources.GetString("AllNonInventoryOpt.ToolTip"))
        Me.AllNonInventoryOpt.UseVisualStyleBackColor = False
        '
        'SingleStockNumOpt
        '
        Me.SingleStockNumOpt.AccessibleDescription = Nothing
        Me.SingleStockNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SingleStockNumOpt, "SingleStockNumOpt")
        Me.SingleStockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SingleStockNumOpt.BackgroundImage = Nothing
        Me.SingleStockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SingleStockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SingleStockNumOpt.Name = "SingleStockNumOpt"
        Me.ToolTip1.SetToolTip(Me.SingleStockNumOpt, resources.GetString("SingleStockNumOpt.ToolTip"))
        Me.SingleStockNumOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.BinLocationOpt, resources.GetString("BinLocationOpt.ToolTip"))
        Me.BinLocationOpt.UseVisualStyleBackColor = False
        '
        'SubCategoryOpt
        '
        Me.SubCategoryOpt.AccessibleDescription = Nothing
        Me.SubCategoryOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SubCategoryOpt, "SubCategoryOpt")
        Me.SubCategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SubCategoryOpt.BackgroundImage = Nothing
        Me.SubCategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubCategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SubCategoryOpt.Name = "SubCategoryOpt"
        Me.ToolTip1.SetToolTip(Me.SubCategoryOpt, resources.GetString("SubCategoryOpt.ToolTip"))
        Me.SubCategoryOpt.UseVisualStyleBackColor = False
        '
        'SingleManfNameOpt
        '
        Me.SingleManfNameOpt.AccessibleDescription = Nothing
        Me.SingleManfNameOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SingleManfNameOpt, "SingleManfNameOpt")
        Me.SingleManfNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SingleManfNameOpt.BackgroundImage = Nothing
        Me.SingleManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SingleManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SingleManfNameOpt.Name = "SingleManfNameOpt"
        Me.ToolTip1.SetToolTip(Me.SingleManfNameOpt, resources.GetString("SingleManfNameOpt.ToolTip"))
        Me.SingleManfNameOpt.UseVisualStyleBackColor = False
        '
        'ExcludeZeroChk
        '
        Me.ExcludeZeroChk.AccessibleDescription = Nothing
        Me.ExcludeZeroChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ExcludeZeroChk, "ExcludeZeroChk")
        Me.ExcludeZeroChk.BackColor = System.Drawing.SystemColors.Control
        Me.ExcludeZeroChk.BackgroundImage = Nothing
        Me.ExcludeZeroChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExcludeZeroChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExcludeZeroChk.Name = "ExcludeZeroChk"
        Me.ToolTip1.SetToolTip(Me.ExcludeZeroChk, resources.GetString("ExcludeZeroChk.ToolTip"))
        Me.ExcludeZeroChk.UseVisualStyleBackColor = False
        '
        'DateCodeOpt
        '
        Me.DateCodeOpt.AccessibleDescription = Nothing
        Me.DateCodeOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.DateCodeOpt, "DateCodeOpt")
        Me.DateCodeOpt.BackColor = System.Drawing.SystemColors.Control
        Me.DateCodeOpt.BackgroundImage = Nothing
        Me.DateCodeOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateCodeOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DateCodeOpt.Name = "DateCodeOpt"
        Me.ToolTip1.SetToolTip(Me.DateCodeOpt, resources.GetString("DateCodeOpt.ToolTip"))
        Me.DateCodeOpt.UseVisualStyleBackColor = False
        '
        'UsageLocBelowOpt
        '
        Me.UsageLocBelowOpt.AccessibleDescription = Nothing
        Me.UsageLocBelowOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.UsageLocBelowOpt, "UsageLocBelowOpt")
        Me.UsageLocBelowOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UsageLocBelowOpt.BackgroundImage = Nothing
        Me.UsageLocBelowOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocBelowOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageLocBelowOpt.Name = "UsageLocBelowOpt"
        Me.ToolTip1.SetToolTip(Me.UsageLocBelowOpt, resources.GetString("UsageLocBelowOpt.ToolTip"))
        Me.UsageLocBelowOpt.UseVisualStyleBackColor = False
        '
        'UsageLocOpt
        '
        Me.UsageLocOpt.AccessibleDescription = Nothing
        Me.UsageLocOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.UsageLocOpt, "UsageLocOpt")
        Me.UsageLocOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UsageLocOpt.BackgroundImage = Nothing
        Me.UsageLocOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageLocOpt.Name = "UsageLocOpt"
        Me.ToolTip1.SetToolTip(Me.UsageLocOpt, resources.GetString("UsageLocOpt.ToolTip"))
        Me.UsageLocOpt.UseVisualStyleBackColor = False
        '
        'CompleteOpt
        '
        Me.CompleteOpt.AccessibleDescription = Nothing
        Me.CompleteOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.CompleteOpt, "CompleteOpt")
        Me.CompleteOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CompleteOpt.BackgroundImage = Nothing
        Me.CompleteOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CompleteOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CompleteOpt.Name = "CompleteOpt"
        Me.ToolTip1.SetToolTip(Me.CompleteOpt, resources.GetString("CompleteOpt.ToolTip"))
        Me.CompleteOpt.UseVisualStyleBackColor = False
        '
        'TotalOpt
        '
        Me.TotalOpt.AccessibleDescription = Nothing
        Me.TotalOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalOpt, "TotalOpt")
        Me.TotalOpt.BackColor = System.Drawing.SystemColors.Control
        Me.TotalOpt.BackgroundImage = Nothing
        Me.TotalOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalOpt.Name = "TotalOpt"
        Me.ToolTip1.SetToolTip(Me.TotalOpt, resources.GetString("TotalOpt.ToolTip"))
        Me.TotalOpt.UseVisualStyleBackColor = False
        '
        'UnitCostOpt
        '
        Me.UnitCostOpt.AccessibleDescription = Nothing
        Me.UnitCostOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.UnitCostOpt, "UnitCostOpt")
        Me.UnitCostOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UnitCostOpt.BackgroundImage = Nothing
        Me.UnitCostOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitCostOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UnitCostOpt.Name = "UnitCostOpt"
        Me.ToolTip1.SetToolTip(Me.UnitCostOpt, resources.GetString("UnitCostOpt.ToolTip"))
        Me.UnitCostOpt.UseVisualStyleBackColor = False
        '
        'CategoryOpt
        '
        Me.CategoryOpt.AccessibleDescription = Nothing
        Me.CategoryOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.CategoryOpt, "CategoryOpt")
        Me.CategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CategoryOpt.BackgroundImage = Nothing
        Me.CategoryOpt.Checked = True
        Me.CategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CategoryOpt, resources.GetString("CategoryOpt.ToolTip"))
        Me.CategoryOpt.UseVisualStyleBackColor = False
        '
        'SingleManfNumOpt
        '
        Me.SingleManfNumOpt.AccessibleDescription = Nothing
        Me.SingleManfNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SingleManfNumOpt, "SingleManfNumOpt")
        Me.SingleManfNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SingleManfNumOpt.BackgroundImage = Nothing
        Me.SingleManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SingleManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SingleManfNumOpt.Name = "SingleManfNumOpt"
        Me.ToolTip1.SetToolTip(Me.SingleManfNumOpt, resources.GetString("SingleManfNumOpt.ToolTip"))
        Me.SingleManfNumOpt.UseVisualStyleBackColor = False
        '
        'CategoryLst
        '
        Me.CategoryLst.AccessibleDescription = Nothing
        Me.CategoryLst.AccessibleName = Nothing
        resources.ApplyResources(Me.CategoryLst, "CategoryLst")
        Me.CategoryLst.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryLst.BackgroundImage = Nothing
        Me.CategoryLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CategoryLst.Name = "CategoryLst"
        Me.CategoryLst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.CategoryLst.Sorted = True
        Me.ToolTip1.SetToolTip(Me.CategoryLst, resources.GetString("CategoryLst.ToolTip"))
        '
        'PrintItCmd
        '
        Me.PrintItCmd.AccessibleDescription = Nothing
        Me.PrintItCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintItCmd, "PrintItCmd")
        Me.PrintItCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintItCmd.BackgroundImage = Nothing
        Me.PrintItCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintItCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintItCmd.Name = "PrintItCmd"
        Me.ToolTip1.SetToolTip(Me.PrintItCmd, resources.GetString("PrintItCmd.ToolTip"))
        Me.PrintItCmd.UseVisualStyleBackColor = False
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
        'Picture2
        '
        Me.Picture2.AccessibleDescription = Nothing
        Me.Picture2.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture2, "Picture2")
        Me.Picture2.BackgroundImage = Nothing
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = Nothing
        Me.Picture2.ImageLocation = Nothing
        Me.Picture2.Name = "Picture2"
        Me.Picture2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture2, resources.GetString("Picture2.ToolTip"))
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
        'HoldCntrolKeyLbl1
        '
        Me.HoldCntrolKeyLbl1.AccessibleDescription = Nothing
        Me.HoldCntrolKeyLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.HoldCntrolKeyLbl1, "HoldCntrolKeyLbl1")
        Me.HoldCntrolKeyLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.HoldCntrolKeyLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HoldCntrolKeyLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HoldCntrolKeyLbl1.Name = "HoldCntrolKeyLbl1"
        Me.ToolTip1.SetToolTip(Me.HoldCntrolKeyLbl1, resources.GetString("HoldCntrolKeyLbl1.ToolTip"))
        '
        'SubCategoryLst
        '
        Me.SubCategoryLst.AccessibleDescription = Nothing
        Me.SubCategoryLst.AccessibleName = Nothing
        resources.ApplyResources(Me.SubCategoryLst, "SubCategoryLst")
        Me.SubCategoryLst.BackColor = System.Drawing.SystemColors.Window
        Me.SubCategoryLst.BackgroundImage = Nothing
        Me.SubCategoryLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubCategoryLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubCategoryLst.Name = "SubCategoryLst"
        Me.SubCategoryLst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SubCategoryLst.Sorted = True
        Me.ToolTip1.SetToolTip(Me.SubCategoryLst, resources.GetString("SubCategoryLst.ToolTip"))
        '
        'SubCategoryLbl
        '
        Me.SubCategoryLbl.AccessibleDescription = Nothing
        Me.SubCategoryLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SubCategoryLbl, "SubCategoryLbl")
        Me.SubCategoryLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SubCategoryLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubCategoryLbl.ForeColor = System.Drawing.Color.Blue
        Me.SubCategoryLbl.Name = "SubCategoryLbl"
        Me.ToolTip1.SetToolTip(Me.SubCategoryLbl, resources.GetString("SubCategoryLbl.ToolTip"))
        '
        'ListContainsLbl
        '
        Me.ListContainsLbl.AccessibleDescription = Nothing
        Me.ListContainsLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ListContainsLbl, "ListContainsLbl")
        Me.ListContainsLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ListContainsLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListContainsLbl.ForeColor = System.Drawing.Color.Blue
        Me.ListContainsLbl.Name = "ListContainsLbl"
        Me.ToolTip1.SetToolTip(Me.ListContainsLbl, resources.GetString("ListContainsLbl.ToolTip"))
        '
        'ProgressBar1
        '
        Me.ProgressBar1.AccessibleDescription = Nothing
        Me.ProgressBar1.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.BackgroundImage = Nothing
        Me.ProgressBar1.Font = Nothing
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ToolTip1.SetToolTip(Me.ProgressBar1, resources.GetString("ProgressBar1.ToolTip"))
        '
        'Picture3
        '
        Me.Picture3.AccessibleDescription = Nothing
        Me.Picture3.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture3, "Picture3")
        Me.Picture3.BackgroundImage = Nothing
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.Font = Nothing
        Me.Picture3.ImageLocation = Nothing
        Me.Picture3.Name = "Picture3"
        Me.Picture3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture3, resources.GetString("Picture3.ToolTip"))
        '
        'Picture4
        '
        Me.Picture4.AccessibleDescription = Nothing
        Me.Picture4.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture4, "Picture4")
        Me.Picture4.BackgroundImage = Nothing
        Me.Picture4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.Font = Nothing
        Me.Picture4.ImageLocation = Nothing
        Me.Picture4.Name = "Picture4"
        Me.Picture4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture4, resources.GetString("Picture4.ToolTip"))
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
        Me.SearchLst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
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
        'Picture5
        '
        Me.Picture5.AccessibleDescription = Nothing
        Me.Picture5.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture5, "Picture5")
        Me.Picture5.BackgroundImage = Nothing
        Me.Picture5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture5.Font = Nothing
        Me.Picture5.ImageLocation = Nothing
        Me.Picture5.Name = "Picture5"
        Me.Picture5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture5, resources.GetString("Picture5.ToolTip"))
        '
        'SearchLbl
        '
        Me.SearchLbl.AccessibleDescription = Nothing
        Me.SearchLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SearchLbl, "SearchLbl")
        Me.SearchLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SearchLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchLbl.Name = "SearchLbl"
        Me.ToolTip1.SetToolTip(Me.SearchLbl, resources.GetString("SearchLbl.ToolTip"))
        '
        'HoldCntrolKeyLbl2
        '
        Me.HoldCntrolKeyLbl2.AccessibleDescription = Nothing
        Me.HoldCntrolKeyLbl2.AccessibleName = Nothing
        resources.ApplyResources(Me.HoldCntrolKeyLbl2, "HoldCntrolKeyLbl2")
        Me.HoldCntrolKeyLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.HoldCntrolKeyLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HoldCntrolKeyLbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HoldCntrolKeyLbl2.Name = "HoldCntrolKeyLbl2"
        Me.ToolTip1.SetToolTip(Me.HoldCntrolKeyLbl2, resources.GetString("HoldCntrolKeyLbl2.ToolTip"))
        '
        'HoldCntrolKeyLbl3
        '
        Me.HoldCntrolKeyLbl3.AccessibleDescription = Nothing
        Me.HoldCntrolKeyLbl3.AccessibleName = Nothing
        resources.ApplyResources(Me.HoldCntrolKeyLbl3, "HoldCntrolKeyLbl3")
        Me.HoldCntrolKeyLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.HoldCntrolKeyLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HoldCntrolKeyLbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HoldCntrolKeyLbl3.Name = "HoldCntrolKeyLbl3"
        Me.ToolTip1.SetToolTip(Me.HoldCntrolKeyLbl3, resources.GetString("HoldCntrolKeyLbl3.ToolTip"))
        '
        'EndDateTxt
        '
        Me.EndDateTxt.AccessibleDescription = Nothing
        Me.EndDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.EndDateTxt, "EndDateTxt")
        Me.EndDateTxt.BackgroundImage = Nothing
        Me.EndDateTxt.CalendarFont = Nothing
        Me.EndDateTxt.CustomFormat = Nothing
        Me.EndDateTxt.Font = Nothing
        Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDateTxt.Name = "EndDateTxt"
        Me.ToolTip1.SetToolTip(Me.EndDateTxt, resources.GetString("EndDateTxt.ToolTip"))
        '
        'DateCodeLbl
        '
        Me.DateCodeLbl.AccessibleDescription = Nothing
        Me.DateCodeLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateCodeLbl, "DateCodeLbl")
        Me.DateCodeLbl.BackColor = System.Drawing.SystemColors.Control
        Me.DateCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateCodeLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DateCodeLbl.Name = "DateCodeLbl"
        Me.ToolTip1.SetToolTip(Me.DateCodeLbl, resources.GetString("DateCodeLbl.ToolTip"))
        '
        'ProgressBar2
        '
        Me.ProgressBar2.AccessibleDescription = Nothing
        Me.ProgressBar2.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBar2, "ProgressBar2")
        Me.ProgressBar2.BackgroundImage = Nothing
        Me.ProgressBar2.Font = Nothing
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ToolTip1.SetToolTip(Me.ProgressBar2, resources.GetString("ProgressBar2.ToolTip"))
        '
        'ProgressBar3
        '
        Me.ProgressBar3.AccessibleDescription = Nothing
        Me.ProgressBar3.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBar3, "ProgressBar3")
        Me.ProgressBar3.BackgroundImage = Nothing
        Me.ProgressBar3.Font = Nothing
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ToolTip1.SetToolTip(Me.ProgressBar3, resources.GetString("ProgressBar3.ToolTip"))
        '
        'ProgressBar4
        '
        Me.ProgressBar4.AccessibleDescription = Nothing
        Me.ProgressBar4.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBar4, "ProgressBar4")
        Me.ProgressBar4.BackgroundImage = Nothing
        Me.ProgressBar4.Font = Nothing
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ToolTip1.SetToolTip(Me.ProgressBar4, resources.GetString("ProgressBar4.ToolTip"))
        '
        'SortDateCodeOpt
        '
        Me.SortDateCodeOpt.AccessibleDescription = Nothing
        Me.SortDateCodeOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortDateCodeOpt, "SortDateCodeOpt")
        Me.SortDateCodeOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortDateCodeOpt.BackgroundImage = Nothing
        Me.SortDateCodeOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortDateCodeOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortDateCodeOpt.Name = "SortDateCodeOpt"
        Me.ToolTip1.SetToolTip(Me.SortDateCodeOpt, resources.GetString("SortDateCodeOpt.ToolTip"))
        Me.SortDateCodeOpt.UseVisualStyleBackColor = False
        '
        'SortUsageLocationOpt
        '
        Me.SortUsageLocationOpt.AccessibleDescription = Nothing
        Me.SortUsageLocationOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortUsageLocationOpt, "SortUsageLocationOpt")
        Me.SortUsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortUsageLocationOpt.BackgroundImage = Nothing
        Me.SortUsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortUsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortUsageLocationOpt.Name = "SortUsageLocationOpt"
        Me.ToolTip1.SetToolTip(Me.SortUsageLocationOpt, resources.GetString("SortUsageLocationOpt.ToolTip"))
        Me.SortUsageLocationOpt.UseVisualStyleBackColor = False
        '
        'SortBinLocationOpt
        '
        Me.SortBinLocationOpt.AccessibleDescription = Nothing
        Me.SortBinLocationOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortBinLocationOpt, "SortBinLocationOpt")
        Me.SortBinLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortBinLocationOpt.BackgroundImage = Nothing
        Me.SortBinLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortBinLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortBinLocationOpt.Name = "SortBinLocationOpt"
        Me.ToolTip1.SetToolTip(Me.SortBinLocationOpt, resources.GetString("SortBinLocationOpt.ToolTip"))
        Me.SortBinLocationOpt.UseVisualStyleBackColor = False
        '
        'SortCategoryOpt
        '
        Me.SortCategoryOpt.AccessibleDescription = Nothing
        Me.SortCategoryOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortCategoryOpt, "SortCategoryOpt")
        Me.SortCategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortCategoryOpt.BackgroundImage = Nothing
        Me.SortCategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortCategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortCategoryOpt.Name = "SortCategoryOpt"
        Me.ToolTip1.SetToolTip(Me.SortCategoryOpt, resources.GetString("SortCategoryOpt.ToolTip"))
        Me.SortCategoryOpt.UseVisualStyleBackColor = False
        '
        'SortStockNumOpt
        '
        Me.SortStockNumOpt.AccessibleDescription = Nothing
        Me.SortStockNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortStockNumOpt, "SortStockNumOpt")
        Me.SortStockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortStockNumOpt.BackgroundImage = Nothing
        Me.SortStockNumOpt.Checked = True
        Me.SortStockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortStockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortStockNumOpt.Name = "SortStockNumOpt"
        Me.SortStockNumOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.SortStockNumOpt, resources.GetString("SortStockNumOpt.ToolTip"))
        Me.SortStockNumOpt.UseVisualStyleBackColor = False
        '
        'SortManfNameOpt
        '
        Me.SortManfNameOpt.AccessibleDescription = Nothing
        Me.SortManfNameOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortManfNameOpt, "SortManfNameOpt")
        Me.SortManfNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortManfNameOpt.BackgroundImage = Nothing
        Me.SortManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortManfNameOpt.Name = "SortManfNameOpt"
        Me.ToolTip1.SetToolTip(Me.SortManfNameOpt, resources.GetString("SortManfNameOpt.ToolTip"))
        Me.SortManfNameOpt.UseVisualStyleBackColor = False
        '
        'SortManfPartNumOpt
        '
        Me.SortManfPartNumOpt.AccessibleDescription = Nothing
        Me.SortManfPartNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortManfPartNumOpt, "SortManfPartNumOpt")
        Me.SortManfPartNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortManfPartNumOpt.BackgroundImage = Nothing
        Me.SortManfPartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortManfPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortManfPartNumOpt.Name = "SortManfPartNumOpt"
        Me.ToolTip1.SetToolTip(Me.SortManfPartNumOpt, resources.GetString("SortManfPartNumOpt.ToolTip"))
        Me.SortManfPartNumOpt.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.AccessibleDescription = Nothing
        Me.Frame2.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame2, "Frame2")
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.BackgroundImage = Nothing
        Me.Frame2.Controls.Add(Me.SortNonInventoryOpt)
        Me.Frame2.Controls.Add(Me.Sort_RePrint)
        Me.Frame2.Controls.Add(Me.SortTotalCostDESC)
        Me.Frame2.Controls.Add(Me.SortTotalCostASC)
        Me.Frame2.Controls.Add(Me.SortUnitCostDesc)
        Me.Frame2.Controls.Add(Me.SortUnitCostAsc)
        Me.Frame2.Controls.Add(Me.SortDateCodeOpt)
        Me.Frame2.Controls.Add(Me.SortUsageLocationOpt)
        Me.Frame2.Controls.Add(Me.SortBinLocationOpt)
        Me.Frame2.Controls.Add(Me.SortCategoryOpt)
        Me.Frame2.Controls.Add(Me.SortStockNumOpt)
        Me.Frame2.Controls.Add(Me.SortManfNameOpt)
        Me.Frame2.Controls.Add(Me.SortManfPartNumOpt)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Name = "Frame2"
        Me.Frame2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame2, resources.GetString("Frame2.ToolTip"))
        '
        'SortNonInventoryOpt
        '
        Me.SortNonInventoryOpt.AccessibleDescription = Nothing
        Me.SortNonInventoryOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SortNonInventoryOpt, "SortNonInventoryOpt")
        Me.SortNonInventoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortNonInventoryOpt.BackgroundImage = Nothing
        Me.SortNonInventoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortNonInventoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortNonInventoryOpt.Name = "SortNonInventoryOpt"
        Me.ToolTip1.SetToolTip(Me.SortNonInventoryOpt, resources.GetString("SortNonInventoryOpt.ToolTip"))
        Me.SortNonInventoryOpt.UseVisualStyleBackColor = False
        '
        'Sort_RePrint
        '
        Me.Sort_RePrint.AccessibleDescription = Nothing
        Me.Sort_RePrint.AccessibleName = Nothing
        resources.ApplyResources(Me.Sort_RePrint, "Sort_RePrint")
        Me.Sort_RePrint.BackgroundImage = Nothing
        Me.Sort_RePrint.Font = Nothing
        Me.Sort_RePrint.Name = "Sort_RePrint"
        Me.ToolTip1.SetToolTip(Me.Sort_RePrint, resources.GetString("Sort_RePrint.ToolTip"))
        '
        'SortTotalCostDESC
        '
        Me.SortTotalCostDESC.AccessibleDescription = Nothing
        Me.SortTotalCostDESC.AccessibleName = Nothing
        resources.ApplyResources(Me.SortTotalCostDESC, "SortTotalCostDESC")
        Me.SortTotalCostDESC.BackColor = System.Drawing.SystemColors.Control
        Me.SortTotalCostDESC.BackgroundImage = Nothing
        Me.SortTotalCostDESC.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortTotalCostDESC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortTotalCostDESC.Name = "SortTotalCostDESC"
        Me.ToolTip1.SetToolTip(Me.SortTotalCostDESC, resources.GetString("SortTotalCostDESC.ToolTip"))
        Me.SortTotalCostDESC.UseVisualStyleBackColor = False
        '
        'SortTotalCostASC
        '
        Me.SortTotalCostASC.AccessibleDescription = Nothing
        Me.SortTotalCostASC.AccessibleName = Nothing
        resources.ApplyResources(Me.SortTotalCostASC, "SortTotalCostASC")
        Me.SortTotalCostASC.BackColor = System.Drawing.SystemColors.Control
        Me.SortTotalCostASC.BackgroundImage = Nothing
        Me.SortTotalCostASC.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortTotalCostASC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortTotalCostASC.Name = "SortTotalCostASC"
        Me.ToolTip1.SetToolTip(Me.SortTotalCostASC, resources.GetString("SortTotalCostASC.ToolTip"))
        Me.SortTotalCostASC.UseVisualStyleBackColor = False
        '
        'SortUnitCostDesc
        '
        Me.SortUnitCostDesc.AccessibleDescription = Nothing
        Me.SortUnitCostDesc.AccessibleName = Nothing
        resources.ApplyResources(Me.SortUnitCostDesc, "SortUnitCostDesc")
        Me.SortUnitCostDesc.BackColor = System.Drawing.SystemColors.Control
        Me.SortUnitCostDesc.BackgroundImage = Nothing
        Me.SortUnitCostDesc.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortUnitCostDesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortUnitCostDesc.Name = "SortUnitCostDesc"
        Me.ToolTip1.SetToolTip(Me.SortUnitCostDesc, resources.GetString("SortUnitCostDesc.ToolTip"))
        Me.SortUnitCostDesc.UseVisualStyleBackColor = False
        '
        'SortUnitCostAsc
        '
        Me.SortUnitCostAsc.AccessibleDescription = Nothing
        Me.SortUnitCostAsc.AccessibleName = Nothing
        resources.ApplyResources(Me.SortUnitCostAsc, "SortUnitCostAsc")
        Me.SortUnitCostAsc.BackColor = System.Drawing.SystemColors.Control
        Me.SortUnitCostAsc.BackgroundImage = Nothing
        Me.SortUnitCostAsc.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortUnitCostAsc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortUnitCostAsc.Name = "SortUnitCostAsc"
        Me.ToolTip1.SetToolTip(Me.SortUnitCostAsc, resources.GetString("SortUnitCostAsc.ToolTip"))
        Me.SortUnitCostAsc.UseVisualStyleBackColor = False
        '
        'CancelCmd
        '
        Me.CancelCmd.AccessibleDescription = Nothing
        Me.CancelCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CancelCmd, "CancelCmd")
        Me.CancelCmd.BackColor = System.Drawing.Color.LightCoral
        Me.CancelCmd.BackgroundImage = Nothing
        Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCmd.Name = "CancelCmd"
        Me.ToolTip1.SetToolTip(Me.CancelCmd, resources.GetString("CancelCmd.ToolTip"))
        Me.CancelCmd.UseVisualStyleBackColor = False
        '
        'PrintInventory
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar3)
        Me.Controls.Add(Me.ProgressBar4)
        Me.Controls.Add(Me.EndDateTxt)
        Me.Controls.Add(Me.DateCodeLbl)
        Me.Controls.Add(Me.HoldCntrolKeyLbl3)
        Me.Controls.Add(Me.HoldCntrolKeyLbl2)
        Me.Controls.Add(Me.SearchLbl)
        Me.Controls.Add(Me.Picture5)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.Picture4)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ListContainsLbl)
        Me.Controls.Add(Me.SubCategoryLbl)
        Me.Controls.Add(Me.SubCategoryLst)
        Me.Controls.Add(Me.TotalAllWarehousesChk)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.CategoryLst)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.PrintItCmd)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.HoldCntrolKeyLbl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "PrintInventory"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
