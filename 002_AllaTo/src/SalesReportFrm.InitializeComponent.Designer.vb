Partial Friend Class SalesReportFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesReportFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CustomSalesRptOpt = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.IncludeCurrentStockQtyChk = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.DetailedOpt = New System.Windows.Forms.RadioButton
        Me.SimpleOpt = New System.Windows.Forms.RadioButton
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.SelectCriteria = New System.Windows.Forms.Button
        Me.CriteriaLbl = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AutoCreatePoFrame = New System.Windows.Forms.GroupBox
        Me.PrintHardwareReleaseFormCmd = New System.Windows.Forms.Button
        Me.CreateWorkOrdersCmd = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckInventoryChk = New System.Windows.Forms.CheckBox
        Me.CreatePurchaseOrdersCmd = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.OnePerPageOpt = New System.Windows.Forms.CheckBox
        Me.IncludeBarcodePicturesChk = New System.Windows.Forms.CheckBox
        Me.IncludeGrossProfitChk = New System.Windows.Forms.CheckBox
        Me.AddEditInvoiceNumCmd = New System.Windows.Forms.Button
        Me.InvoicePanel = New System.Windows.Forms.Panel
        Me.PaidInfullLbl = New System.Windows.Forms.Label
        Me.PaidInFullChk = New System.Windows.Forms.CheckBox
        Me.InvoiceNumTxt = New System.Windows.Forms.TextBox
        Me.InvoiceNumLbl = New System.Windows.Forms.Label
        Me.PrintSalesOrderCmd = New System.Windows.Forms.Button
        Me.AllItemsIssuedLbl1 = New System.Windows.Forms.Label
        Me.AllItemsIssuedLbl = New System.Windows.Forms.Label
        Me.TotalGrossProfitTxt = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TotalPOCost = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ToTalSalesTaxLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TotalShippingCostLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.DueDateTxt = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ShipDateTxt = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.TaxabelChk = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TotalCostLbl = New System.Windows.Forms.Label
        Me.UnitCostLbl = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.QtyOrderedLbl = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.LineItemIssuedLbl = New System.Windows.Forms.Label
        Me.LineItemIssuedLbl1 = New System.Windows.Forms.Label
        Me.TotalLineItemsCostTxt = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.DBGrid2 = New System.Windows.Forms.DataGrid
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.SubLevelOffsetDaysLst = New System.Windows.Forms.ListBox
        Me.SubLevelQtyLst = New System.Windows.Forms.ListBox
        Me.SubLevelLst = New System.Windows.Forms.ListBox
        Me.Frame4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.AutoCreatePoFrame.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.InvoicePanel.SuspendLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CustomSalesRptOpt
        '
        Me.CustomSalesRptOpt.AccessibleDescription = Nothing
        Me.CustomSalesRptOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSalesRptOpt, "CustomSalesRptOpt")
        Me.CustomSalesRptOpt.BackgroundImage = Nothing
        Me.CustomSalesRptOpt.Font = Nothing
        Me.CustomSalesRptOpt.Name = "CustomSalesRptOpt"
        Me.ToolTip1.SetToolTip(Me.CustomSalesRptOpt, resources.GetString("CustomSalesRptOpt.ToolTip"))
        '
        'Frame4
        '
        Me.Frame4.AccessibleDescription = Nothing
        Me.Frame4.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.BackgroundImage = Nothing
        Me.Frame4.Controls.Add(Me.IncludeCurrentStockQtyChk)
        Me.Frame4.Controls.Add(Me.GroupBox4)
        Me.Frame4.Controls.Add(Me.PrintCmd)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Name = "Frame4"
        Me.Frame4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame4, resources.GetString("Frame4.ToolTip"))
        '
        'IncludeCurrentStockQtyChk
        '
        Me.IncludeCurrentStockQtyChk.AccessibleDescription = Nothing
        Me.IncludeCurrentStockQtyChk.AccessibleName = Nothing
        resources.ApplyResources(Me.IncludeCurrentStockQtyChk, "IncludeCurrentStockQtyChk")
        Me.IncludeCurrentStockQtyChk.BackgroundImage = Nothing
        Me.IncludeCurrentStockQtyChk.Font = Nothing
        Me.IncludeCurrentStockQtyChk.Name = "IncludeCurrentStockQtyChk"
        Me.ToolTip1.SetToolTip(Me.IncludeCurrentStockQtyChk, resources.GetString("IncludeCurrentStockQtyChk.ToolTip"))
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.CustomSalesRptOpt)
        Me.GroupBox4.Controls.Add(Me.DetailedOpt)
        Me.GroupBox4.Controls.Add(Me.SimpleOpt)
        Me.GroupBox4.Font = Nothing
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox4, resources.GetString("GroupBox4.ToolTip"))
        '
        'DetailedOpt
        '
        Me.DetailedOpt.AccessibleDescription = Nothing
        Me.DetailedOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.DetailedOpt, "DetailedOpt")
        Me.DetailedOpt.BackgroundImage = Nothing
        Me.DetailedOpt.Checked = True
        Me.DetailedOpt.Font = Nothing
        Me.DetailedOpt.Name = "DetailedOpt"
        Me.DetailedOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.DetailedOpt, resources.GetString("DetailedOpt.ToolTip"))
        '
        'SimpleOpt
        '
        Me.SimpleOpt.AccessibleDescription = Nothing
        Me.SimpleOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SimpleOpt, "SimpleOpt")
        Me.SimpleOpt.BackgroundImage = Nothing
        Me.SimpleOpt.Font = Nothing
        Me.SimpleOpt.Name = "SimpleOpt"
        Me.ToolTip1.SetToolTip(Me.SimpleOpt, resources.GetString("SimpleOpt.ToolTip"))
        '
        'PrintCmd
        '
        Me.PrintCmd.AccessibleDescription = Nothing
        Me.PrintCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintCmd, "PrintCmd")
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.BackgroundImage = Nothing
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Name = "PrintCmd"
        Me.ToolTip1.SetToolTip(Me.PrintCmd, resources.GetString("PrintCmd.ToolTip"))
        Me.PrintCmd.UseVisualStyleBackColor = False
        '
        'SelectCriteria
        '
        Me.SelectCriteria.AccessibleDescription = Nothing
        Me.SelectCriteria.AccessibleName = Nothing
        resources.ApplyResources(Me.SelectCriteria, "SelectCriteria")
        Me.SelectCriteria.BackgroundImage = Nothing
        Me.SelectCriteria.Name = "SelectCriteria"
        Me.ToolTip1.SetToolTip(Me.SelectCriteria, resources.GetString("SelectCriteria.ToolTip"))
        '
        'CriteriaLbl
        '
        Me.CriteriaLbl.AccessibleDescription = Nothing
        Me.CriteriaLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.CriteriaLbl, "CriteriaLbl")
        Me.CriteriaLbl.ForeColor = System.Drawing.Color.MediumBlue
        Me.CriteriaLbl.Name = "CriteriaLbl"
        Me.ToolTip1.SetToolTip(Me.CriteriaLbl, resources.GetString("CriteriaLbl.ToolTip"))
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.AutoCreatePoFrame)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.AddEditInvoiceNumCmd)
        Me.GroupBox1.Controls.Add(Me.InvoicePanel)
        Me.GroupBox1.Controls.Add(Me.PrintSalesOrderCmd)
        Me.GroupBox1.Controls.Add(Me.AllItemsIssuedLbl1)
        Me.GroupBox1.Controls.Add(Me.AllItemsIssuedLbl)
        Me.GroupBox1.Controls.Add(Me.TotalGrossProfitTxt)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TotalPOCost)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ToTalSalesTaxLbl)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TotalShippingCostLbl)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DBGrid1)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'AutoCreatePoFrame
        '
        Me.AutoCreatePoFrame.AccessibleDescription = Nothing
        Me.AutoCreatePoFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.AutoCreatePoFrame, "AutoCreatePoFrame")
        Me.AutoCreatePoFrame.BackgroundImage = Nothing
        Me.AutoCreatePoFrame.Controls.Add(Me.PrintHardwareReleaseFormCmd)
        Me.AutoCreatePoFrame.Controls.Add(Me.CreateWorkOrdersCmd)
        Me.AutoCreatePoFrame.Controls.Add(Me.Label2)
        Me.AutoCreatePoFrame.Controls.Add(Me.CheckInventoryChk)
        Me.AutoCreatePoFrame.Controls.Add(Me.CreatePurchaseOrdersCmd)
        Me.AutoCreatePoFrame.Font = Nothing
        Me.AutoCreatePoFrame.ForeColor = System.Drawing.Color.ForestGreen
        Me.AutoCreatePoFrame.Name = "AutoCreatePoFrame"
        Me.AutoCreatePoFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AutoCreatePoFrame, resources.GetString("AutoCreatePoFrame.ToolTip"))
        '
        'PrintHardwareReleaseFormCmd
        '
        Me.PrintHardwareReleaseFormCmd.AccessibleDescription = Nothing
        Me.PrintHardwareReleaseFormCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintHardwareReleaseFormCmd, "PrintHardwareReleaseFormCmd")
        Me.PrintHardwareReleaseFormCmd.BackgroundImage = Nothing
        Me.PrintHardwareReleaseFormCmd.ForeColor = System.Drawing.Color.Teal
        Me.PrintHardwareReleaseFormCmd.Name = "PrintHardwareReleaseFormCmd"
        Me.ToolTip1.SetToolTip(Me.PrintHardwareReleaseFormCmd, resources.GetString("PrintHardwareReleaseFormCmd.ToolTip"))
        '
        'CreateWorkOrdersCmd
        '
        Me.CreateWorkOrdersCmd.AccessibleDescription = Nothing
        Me.CreateWorkOrdersCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CreateWorkOrdersCmd, "CreateWorkOrdersCmd")
        Me.CreateWorkOrdersCmd.BackgroundImage = Nothing
        Me.CreateWorkOrdersCmd.ForeColor = System.Drawing.Color.Teal
        Me.CreateWorkOrdersCmd.Name = "CreateWorkOrdersCmd"
        Me.ToolTip1.SetToolTip(Me.CreateWorkOrdersCmd, resources.GetString("CreateWorkOrdersCmd.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'CheckInventoryChk
        '
        Me.CheckInventoryChk.AccessibleDescription = Nothing
        Me.CheckInventoryChk.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckInventoryChk, "CheckInventoryChk")
        Me.CheckInventoryChk.BackgroundImage = Nothing
        Me.CheckInventoryChk.Font = Nothing
        Me.CheckInventoryChk.Name = "CheckInventoryChk"
        Me.ToolTip1.SetToolTip(Me.CheckInventoryChk, resources.GetString("CheckInventoryChk.ToolTip"))
        '
        'CreatePurchaseOrdersCmd
        '
        Me.CreatePurchaseOrdersCmd.AccessibleDescription = Nothing
        Me.CreatePurchaseOrdersCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CreatePurchaseOrdersCmd, "CreatePurchaseOrdersCmd")
        Me.CreatePurchaseOrdersCmd.BackgroundImage = Nothing
        Me.CreatePurchaseOrdersCmd.ForeColor = System.Drawing.Color.Teal
        Me.CreatePurchaseOrdersCmd.Name = "CreatePurchaseOrdersCmd"
        Me.ToolTip1.SetToolTip(Me.CreatePurchaseOrdersCmd, resources.GetString("CreatePurchaseOrdersCmd.ToolTip"))
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.OnePerPageOpt)
        Me.GroupBox5.Controls.Add(Me.IncludeBarcodePicturesChk)
        Me.GroupBox5.Controls.Add(Me.IncludeGrossProfitChk)
        Me.GroupBox5.Font = Nothing
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox5, resources.GetString("GroupBox5.ToolTip"))
        '
        'OnePerPageOpt
        '
        Me.OnePerPageOpt.AccessibleDescription = Nothing
        Me.OnePerPageOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.OnePerPageOpt, "OnePerPageOpt")
        Me.OnePerPageOpt.BackgroundImage = Nothing
        Me.OnePerPageOpt.Font = Nothing
        Me.OnePerPageOpt.Name = "OnePerPageOpt"
        Me.ToolTip1.SetToolTip(Me.OnePerPageOpt, resources.GetString("OnePerPageOpt.ToolTip"))
        '
        'IncludeBarcodePicturesChk
        '
        Me.IncludeBarcodePicturesChk.AccessibleDescription = Nothing
        Me.IncludeBarcodePicturesChk.AccessibleName = Nothing
        resources.ApplyResources(Me.IncludeBarcodePicturesChk, "IncludeBarcodePicturesChk")
        Me.IncludeBarcodePicturesChk.BackgroundImage = Nothing
        Me.IncludeBarcodePicturesChk.Font = Nothing
        Me.IncludeBarcodePicturesChk.Name = "IncludeBarcodePicturesChk"
        Me.ToolTip1.SetToolTip(Me.IncludeBarcodePicturesChk, resources.GetString("IncludeBarcodePicturesChk.ToolTip"))
        '
        'IncludeGrossProfitChk
        '
        Me.IncludeGrossProfitChk.AccessibleDescription = Nothing
        Me.IncludeGrossProfitChk.AccessibleName = Nothing
        resources.ApplyResources(Me.IncludeGrossProfitChk, "IncludeGrossProfitChk")
        Me.IncludeGrossProfitChk.BackgroundImage = Nothing
        Me.IncludeGrossProfitChk.Font = Nothing
        Me.IncludeGrossProfitChk.Name = "IncludeGrossProfitChk"
        Me.ToolTip1.SetToolTip(Me.IncludeGrossProfitChk, resources.GetString("IncludeGrossProfitChk.ToolTip"))
        '
        'AddEditInvoiceNumCmd
        '
        Me.AddEditInvoiceNumCmd.AccessibleDescription = Nothing
        Me.AddEditInvoiceNumCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddEditInvoiceNumCmd, "AddEditInvoiceNumCmd")
        Me.AddEditInvoiceNumCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddEditInvoiceNumCmd.BackgroundImage = Nothing
        Me.AddEditInvoiceNumCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddEditInvoiceNumCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddEditInvoiceNumCmd.Name = "AddEditInvoiceNumCmd"
        Me.ToolTip1.SetToolTip(Me.AddEditInvoiceNumCmd, resources.GetString("AddEditInvoiceNumCmd.ToolTip"))
        Me.AddEditInvoiceNumCmd.UseVisualStyleBackColor = False
        '
        'InvoicePanel
        '
        Me.InvoicePanel.AccessibleDescription = Nothing
        Me.InvoicePanel.AccessibleName = Nothing
        resources.ApplyResources(Me.InvoicePanel, "InvoicePanel")
        Me.InvoicePanel.BackColor = System.Drawing.Color.DarkGray
        Me.InvoicePanel.BackgroundImage = Nothing
        Me.InvoicePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InvoicePanel.Controls.Add(Me.PaidInfullLbl)
        Me.InvoicePanel.Controls.Add(Me.PaidInFullChk)
        Me.InvoicePanel.Controls.Add(Me.InvoiceNumTxt)
        Me.InvoicePanel.Controls.Add(Me.InvoiceNumLbl)
        Me.InvoicePanel.Font = Nothing
        Me.InvoicePanel.Name = "InvoicePanel"
        Me.ToolTip1.SetToolTip(Me.InvoicePanel, resources.GetString("InvoicePanel.ToolTip"))
        '
        'PaidInfullLbl
        '
        Me.PaidInfullLbl.AccessibleDescription = Nothing
        Me.PaidInfullLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PaidInfullLbl, "PaidInfullLbl")
        Me.PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
        Me.PaidInfullLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PaidInfullLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PaidInfullLbl.Name = "PaidInfullLbl"
        Me.ToolTip1.SetToolTip(Me.PaidInfullLbl, resources.GetString("PaidInfullLbl.ToolTip"))
        '
        'PaidInFullChk
        '
        Me.PaidInFullChk.AccessibleDescription = Nothing
        Me.PaidInFullChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PaidInFullChk, "PaidInFullChk")
        Me.PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
        Me.PaidInFullChk.BackgroundImage = Nothing
        Me.PaidInFullChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PaidInFullChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PaidInFullChk.Name = "PaidInFullChk"
        Me.ToolTip1.SetToolTip(Me.PaidInFullChk, resources.GetString("PaidInFullChk.ToolTip"))
        Me.PaidInFullChk.UseVisualStyleBackColor = False
        '
        'InvoiceNumTxt
        '
        Me.InvoiceNumTxt.AcceptsReturn = True
        Me.InvoiceNumTxt.AccessibleDescription = Nothing
        Me.InvoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.InvoiceNumTxt, "InvoiceNumTxt")
        Me.InvoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.InvoiceNumTxt.BackgroundImage = Nothing
        Me.InvoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.InvoiceNumTxt.Font = Nothing
        Me.InvoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InvoiceNumTxt.Name = "InvoiceNumTxt"
        Me.InvoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.InvoiceNumTxt, resources.GetString("InvoiceNumTxt.ToolTip"))
        '
        'InvoiceNumLbl
        '
        Me.InvoiceNumLbl.AccessibleDescription = Nothing
        Me.InvoiceNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.InvoiceNumLbl, "InvoiceNumLbl")
        Me.InvoiceNumLbl.Font = Nothing
        Me.InvoiceNumLbl.Name = "InvoiceNumLbl"
        Me.ToolTip1.SetToolTip(Me.InvoiceNumLbl, resources.GetString("InvoiceNumLbl.ToolTip"))
        '
        'PrintSalesOrderCmd
        '
        Me.PrintSalesOrderCmd.AccessibleDescription = Nothing
        Me.PrintSalesOrderCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintSalesOrderCmd, "PrintSalesOrderCmd")
        Me.PrintSalesOrderCmd.BackgroundImage = Nothing
        Me.PrintSalesOrderCmd.Font = Nothing
        Me.PrintSalesOrderCmd.Name = "PrintSalesOrderCmd"
        Me.ToolTip1.SetToolTip(Me.PrintSalesOrderCmd, resources.GetString("PrintSalesOrderCmd.ToolTip"))
        '
        'AllItemsIssuedLbl1
        '
        Me.AllItemsIssuedLbl1.AccessibleDescription = Nothing
        Me.AllItemsIssuedLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.AllItemsIssuedLbl1, "AllItemsIssuedLbl1")
        Me.AllItemsIssuedLbl1.Font = Nothing
        Me.AllItemsIssuedLbl1.Name = "AllItemsIssuedLbl1"
        Me.ToolTip1.SetToolTip(Me.AllItemsIssuedLbl1, resources.GetString("AllItemsIssuedLbl1.ToolTip"))
        '
        'AllItemsIssuedLbl
        '
        Me.AllItemsIssuedLbl.AccessibleDescription = Nothing
        Me.AllItemsIssuedLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.AllItemsIssuedLbl, "AllItemsIssuedLbl")
        Me.AllItemsIssuedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AllItemsIssuedLbl.Font = Nothing
        Me.AllItemsIssuedLbl.ForeColor = System.Drawing.Color.Blue
        Me.AllItemsIssuedLbl.Name = "AllItemsIssuedLbl"
        Me.ToolTip1.SetToolTip(Me.AllItemsIssuedLbl, resources.GetString("AllItemsIssuedLbl.ToolTip"))
        '
        'TotalGrossProfitTxt
        '
        Me.TotalGrossProfitTxt.AccessibleDescription = Nothing
        Me.TotalGrossProfitTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalGrossProfitTxt, "TotalGrossProfitTxt")
        Me.TotalGrossProfitTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalGrossProfitTxt.Font = Nothing
        Me.TotalGrossProfitTxt.ForeColor = System.Drawing.Color.Blue
        Me.TotalGrossProfitTxt.Name = "TotalGrossProfitTxt"
        Me.ToolTip1.SetToolTip(Me.TotalGrossProfitTxt, resources.GetString("TotalGrossProfitTxt.ToolTip"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'TotalPOCost
        '
        Me.TotalPOCost.AccessibleDescription = Nothing
        Me.TotalPOCost.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalPOCost, "TotalPOCost")
        Me.TotalPOCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalPOCost.Font = Nothing
        Me.TotalPOCost.ForeColor = System.Drawing.Color.Blue
        Me.TotalPOCost.Name = "TotalPOCost"
        Me.ToolTip1.SetToolTip(Me.TotalPOCost, resources.GetString("TotalPOCost.ToolTip"))
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'ToTalSalesTaxLbl
        '
        Me.ToTalSalesTaxLbl.AccessibleDescription = Nothing
        Me.ToTalSalesTaxLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ToTalSalesTaxLbl, "ToTalSalesTaxLbl")
        Me.ToTalSalesTaxLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToTalSalesTaxLbl.Font = Nothing
        Me.ToTalSalesTaxLbl.ForeColor = System.Drawing.Color.Blue
        Me.ToTalSalesTaxLbl.Name = "ToTalSalesTaxLbl"
        Me.ToolTip1.SetToolTip(Me.ToTalSalesTaxLbl, resources.GetString("ToTalSalesTaxLbl.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'TotalShippingCostLbl
        '
        Me.TotalShippingCostLbl.AccessibleDescription = Nothing
        Me.TotalShippingCostLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalShippingCostLbl, "TotalShippingCostLbl")
        Me.TotalShippingCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalShippingCostLbl.Font = Nothing
        Me.TotalShippingCostLbl.ForeColor = System.Drawing.Color.Blue
        Me.TotalShippingCostLbl.Name = "TotalShippingCostLbl"
        Me.ToolTip1.SetToolTip(Me.TotalShippingCostLbl, resources.GetString("TotalShippingCostLbl.ToolTip"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'DBGrid1
        '
        Me.DBGrid1.AccessibleDescription = Nothing
        Me.DBGrid1.AccessibleName = Nothing
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.AllowNavigation = False ' Mono: NavigateTo on a missing relation otherwise leaves the grid without a current row
        resources.ApplyResources(Me.DBGrid1, "DBGrid1")
        Me.DBGrid1.BackgroundImage = Nothing
        Me.DBGrid1.CaptionFont = Nothing
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.TotalLineItemsCostTxt)
        Me.GroupBox2.Controls.Add(Me.Picture1)
        Me.GroupBox2.Controls.Add(Me.DBGrid2)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.DueDateTxt)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ShipDateTxt)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.TaxabelChk)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.TotalCostLbl)
        Me.GroupBox3.Controls.Add(Me.UnitCostLbl)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.QtyOrderedLbl)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.LineItemIssuedLbl)
        Me.GroupBox3.Controls.Add(Me.LineItemIssuedLbl1)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, resources.GetString("GroupBox3.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'DueDateTxt
        '
        Me.DueDateTxt.AccessibleDescription = Nothing
        Me.DueDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.DueDateTxt, "DueDateTxt")
        Me.DueDateTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DueDateTxt.Font = Nothing
        Me.DueDateTxt.ForeColor = System.Drawing.Color.Blue
        Me.DueDateTxt.Name = "DueDateTxt"
        Me.ToolTip1.SetToolTip(Me.DueDateTxt, resources.GetString("DueDateTxt.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'ShipDateTxt
        '
        Me.ShipDateTxt.AccessibleDescription = Nothing
        Me.ShipDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipDateTxt, "ShipDateTxt")
        Me.ShipDateTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShipDateTxt.Font = Nothing
        Me.ShipDateTxt.ForeColor = System.Drawing.Color.Blue
        Me.ShipDateTxt.Name = "ShipDateTxt"
        Me.ToolTip1.SetToolTip(Me.ShipDateTxt, resources.GetString("ShipDateTxt.ToolTip"))
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Font = Nothing
        Me.Label32.Name = "Label32"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
        '
        'TaxabelChk
        '
        Me.TaxabelChk.AccessibleDescription = Nothing
        Me.TaxabelChk.AccessibleName = Nothing
        resources.ApplyResources(Me.TaxabelChk, "TaxabelChk")
        Me.TaxabelChk.BackgroundImage = Nothing
        Me.TaxabelChk.Font = Nothing
        Me.TaxabelChk.Name = "TaxabelChk"
        Me.ToolTip1.SetToolTip(Me.TaxabelChk, resources.GetString("TaxabelChk.ToolTip"))
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Font = Nothing
        Me.Label36.Name = "Label36"
        Me.ToolTip1.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        '
        'TotalCostLbl
        '
        Me.TotalCostLbl.AccessibleDescription = Nothing
        Me.TotalCostLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalCostLbl, "TotalCostLbl")
        Me.TotalCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCostLbl.Font = Nothing
        Me.TotalCostLbl.ForeColor = System.Drawing.Color.Blue
        Me.TotalCostLbl.Name = "TotalCostLbl"
        Me.ToolTip1.SetToolTip(Me.TotalCostLbl, resources.GetString("TotalCostLbl.ToolTip"))
        '
        'UnitCostLbl
        '
        Me.UnitCostLbl.AccessibleDescription = Nothing
        Me.UnitCostLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.UnitCostLbl, "UnitCostLbl")
        Me.UnitCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitCostLbl.Font = Nothing
        Me.UnitCostLbl.ForeColor = System.Drawing.Color.Blue
        Me.UnitCostLbl.Name = "UnitCostLbl"
        Me.ToolTip1.SetToolTip(Me.UnitCostLbl, resources.GetString("UnitCostLbl.ToolTip"))
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Font = Nothing
        Me.Label30.Name = "Label30"
        Me.ToolTip1.SetToolTip(Me.Label30, resources.GetString("Label30.ToolTip"))
        '
        'QtyOrderedLbl
        '
        Me.QtyOrderedLbl.AccessibleDescription = Nothing
        Me.QtyOrderedLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyOrderedLbl, "QtyOrderedLbl")
        Me.QtyOrderedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyOrderedLbl.Font = Nothing
        Me.QtyOrderedLbl.ForeColor = System.Drawing.Color.Blue
        Me.QtyOrderedLbl.Name = "QtyOrderedLbl"
        Me.ToolTip1.SetToolTip(Me.QtyOrderedLbl, resources.GetString("QtyOrderedLbl.ToolTip"))
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Font = Nothing
        Me.Label28.Name = "Label28"
        Me.ToolTip1.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        '
        'LineItemIssuedLbl
        '
        Me.LineItemIssuedLbl.AccessibleDescription = Nothing
        Me.LineItemIssuedLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.LineItemIssuedLbl, "LineItemIssuedLbl")
        Me.LineItemIssuedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineItemIssuedLbl.Font = Nothing
        Me.LineItemIssuedLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LineItemIssuedLbl.Name = "LineItemIssuedLbl"
        Me.ToolTip1.SetToolTip(Me.LineItemIssuedLbl, resources.GetString("LineItemIssuedLbl.ToolTip"))
        '
        'LineItemIssuedLbl1
        '
        Me.LineItemIssuedLbl1.AccessibleDescription = Nothing
        Me.LineItemIssuedLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.LineItemIssuedLbl1, "LineItemIssuedLbl1")
        Me.LineItemIssuedLbl1.Font = Nothing
        Me.LineItemIssuedLbl1.Name = "LineItemIssuedLbl1"
        Me.ToolTip1.SetToolTip(Me.LineItemIssuedLbl1, resources.GetString("LineItemIssuedLbl1.ToolTip"))
        '
        'TotalLineItemsCostTxt
        '
        Me.TotalLineItemsCostTxt.AccessibleDescription = Nothing
        Me.TotalLineItemsCostTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalLineItemsCostTxt, "TotalLineItemsCostTxt")
        Me.TotalLineItemsCostTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalLineItemsCostTxt.Font = Nothing
        Me.TotalLineItemsCostTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalLineItemsCostTxt.Name = "TotalLineItemsCostTxt"
        Me.ToolTip1.SetToolTip(Me.TotalLineItemsCostTxt, resources.GetString("TotalLineItemsCostTxt.ToolTip"))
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
        'DBGrid2
        '
        Me.DBGrid2.AccessibleDescription = Nothing
        Me.DBGrid2.AccessibleName = Nothing
        Me.DBGrid2.AllowSorting = False
        Me.DBGrid2.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid2.AllowNavigation = False ' Mono: NavigateTo on a missing relation otherwise leaves the grid without a current row
        resources.ApplyResources(Me.DBGrid2, "DBGrid2")
        Me.DBGrid2.BackgroundImage = Nothing
        Me.DBGrid2.CaptionFont = Nothing
        Me.DBGrid2.CaptionVisible = False
        Me.DBGrid2.DataMember = ""
        Me.DBGrid2.Font = Nothing
        Me.DBGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid2.Name = "DBGrid2"
        Me.DBGrid2.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DBGrid2, resources.GetString("DBGrid2.ToolTip"))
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
        'SubLevelOffsetDaysLst
        '
        Me.SubLevelOffsetDaysLst.AccessibleDescription = Nothing
        Me.SubLevelOffsetDaysLst.AccessibleName = Nothing
        resources.ApplyResources(Me.SubLevelOffsetDaysLst, "SubLevelOffsetDaysLst")
        Me.SubLevelOffsetDaysLst.BackColor = System.Drawing.SystemColors.Window
        Me.SubLevelOffsetDaysLst.BackgroundImage = Nothing
        Me.SubLevelOffsetDaysLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubLevelOffsetDaysLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubLevelOffsetDaysLst.Name = "SubLevelOffsetDaysLst"
        Me.ToolTip1.SetToolTip(Me.SubLevelOffsetDaysLst, resources.GetString("SubLevelOffsetDaysLst.ToolTip"))
        '
        'SubLevelQtyLst
        '
        Me.SubLevelQtyLst.AccessibleDescription = Nothing
        Me.SubLevelQtyLst.AccessibleName = Nothing
        resources.ApplyResources(Me.SubLevelQtyLst, "SubLevelQtyLst")
        Me.SubLevelQtyLst.BackColor = System.Drawing.SystemColors.Window
        Me.SubLevelQtyLst.BackgroundImage = Nothing
        Me.SubLevelQtyLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubLevelQtyLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubLevelQtyLst.Name = "SubLevelQtyLst"
        Me.ToolTip1.SetToolTip(Me.SubLevelQtyLst, resources.GetString("SubLevelQtyLst.ToolTip"))
        '
        'SubLevelLst
        '
        Me.SubLevelLst.AccessibleDescription = Nothing
        Me.SubLevelLst.AccessibleName = Nothing
        resources.ApplyResources(Me.SubLevelLst, "SubLevelLst")
        Me.SubLevelLst.BackColor = System.Drawing.SystemColors.Window
        Me.SubLevelLst.BackgroundImage = Nothing
        Me.SubLevelLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubLevelLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubLevelLst.Name = "SubLevelLst"
        Me.ToolTip1.SetToolTip(Me.SubLevelLst, resources.GetString("SubLevelLst.ToolTip"))
        '
        'SalesReportFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.SubLevelOffsetDaysLst)
        Me.Controls.Add(Me.SubLevelQtyLst)
        Me.Controls.Add(Me.SubLevelLst)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CriteriaLbl)
        Me.Controls.Add(Me.SelectCriteria)
        Me.Controls.Add(Me.Frame4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "SalesReportFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.AutoCreatePoFrame.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.InvoicePanel.ResumeLayout(False)
        Me.InvoicePanel.PerformLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
