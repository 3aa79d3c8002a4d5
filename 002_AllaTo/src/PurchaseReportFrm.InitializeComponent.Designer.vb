Partial Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseReportFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.ReportTypeSimple = New System.Windows.Forms.RadioButton
        Me.ReportTypeStandard = New System.Windows.Forms.RadioButton
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.SelectCriteria = New System.Windows.Forms.Button
        Me.CriteriaLbl = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CustomPurchaseLbl4 = New System.Windows.Forms.Label
        Me.CustomPurchaseTxt4 = New System.Windows.Forms.Label
        Me.CustomPurchaseLbl3 = New System.Windows.Forms.Label
        Me.CustomPurchaseTxt3 = New System.Windows.Forms.Label
        Me.CustomPurchaseLbl2 = New System.Windows.Forms.Label
        Me.CustomPurchaseTxt2 = New System.Windows.Forms.Label
        Me.CustomPurchaseLbl1 = New System.Windows.Forms.Label
        Me.CustomPurchaseTxt1 = New System.Windows.Forms.Label
        Me.AddEditInvoiceNumCmd = New System.Windows.Forms.Button
        Me.InvoicePanel = New System.Windows.Forms.Panel
        Me.PaidInfullLbl = New System.Windows.Forms.Label
        Me.PaidInFullChk = New System.Windows.Forms.CheckBox
        Me.InvoiceNumTxt = New System.Windows.Forms.TextBox
        Me.InvoiceNumLbl = New System.Windows.Forms.Label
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
        Me.Open_CloseLineItemCmd = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CustomPurchaseLineLbl4 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineTxt4 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineLbl3 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineTxt3 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineLbl2 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineTxt2 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineLbl1 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineTxt1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ShipDateTxt = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.TaxabelChk = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.CostCodeLbl = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TotalCostLbl = New System.Windows.Forms.Label
        Me.UnitCostLbl = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.QtyOrderedLbl = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.LineItemClosedLbl = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.TotalRecvLbl = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.DetailsCmd = New System.Windows.Forms.Button
        Me.DateRecv3Lbl = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.QtyRecv3Lbl = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.DateRecv2Lbl = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.QtyRecv2Lbl = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.DateRecv1lbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.QtyRecv1Lbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TotalLineItemsCostTxt = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.DBGrid2 = New System.Windows.Forms.DataGrid
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Frame4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.InvoicePanel.SuspendLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.AccessibleDescription = Nothing
        Me.Frame4.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.BackgroundImage = Nothing
        Me.Frame4.Controls.Add(Me.ReportTypeSimple)
        Me.Frame4.Controls.Add(Me.ReportTypeStandard)
        Me.Frame4.Controls.Add(Me.PrintCmd)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Name = "Frame4"
        Me.Frame4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame4, resources.GetString("Frame4.ToolTip"))
        '
        'ReportTypeSimple
        '
        Me.ReportTypeSimple.AccessibleDescription = Nothing
        Me.ReportTypeSimple.AccessibleName = Nothing
        resources.ApplyResources(Me.ReportTypeSimple, "ReportTypeSimple")
        Me.ReportTypeSimple.BackgroundImage = Nothing
        Me.ReportTypeSimple.Font = Nothing
        Me.ReportTypeSimple.Name = "ReportTypeSimple"
        Me.ToolTip1.SetToolTip(Me.ReportTypeSimple, resources.GetString("ReportTypeSimple.ToolTip"))
        '
        'ReportTypeStandard
        '
        Me.ReportTypeStandard.AccessibleDescription = Nothing
        Me.ReportTypeStandard.AccessibleName = Nothing
        resources.ApplyResources(Me.ReportTypeStandard, "ReportTypeStandard")
        Me.ReportTypeStandard.BackgroundImage = Nothing
        Me.ReportTypeStandard.Checked = True
        Me.ReportTypeStandard.Font = Nothing
        Me.ReportTypeStandard.Name = "ReportTypeStandard"
        Me.ReportTypeStandard.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ReportTypeStandard, resources.GetString("ReportTypeStandard.ToolTip"))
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
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseLbl4)
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseTxt4)
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseLbl3)
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseTxt3)
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseLbl2)
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseTxt2)
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseLbl1)
        Me.GroupBox1.Controls.Add(Me.CustomPurchaseTxt1)
        Me.GroupBox1.Controls.Add(Me.AddEditInvoiceNumCmd)
        Me.GroupBox1.Controls.Add(Me.InvoicePanel)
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
        'CustomPurchaseLbl4
        '
        Me.CustomPurchaseLbl4.AccessibleDescription = Nothing
        Me.CustomPurchaseLbl4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLbl4, "CustomPurchaseLbl4")
        Me.CustomPurchaseLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomPurchaseLbl4.Name = "CustomPurchaseLbl4"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLbl4, resources.GetString("CustomPurchaseLbl4.ToolTip"))
        '
        'CustomPurchaseTxt4
        '
        Me.CustomPurchaseTxt4.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt4, "CustomPurchaseTxt4")
        Me.CustomPurchaseTxt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt4.Font = Nothing
        Me.CustomPurchaseTxt4.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseTxt4.Name = "CustomPurchaseTxt4"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseTxt4, resources.GetString("CustomPurchaseTxt4.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLbl3, resources.GetString("CustomPurchaseLbl3.ToolTip"))
        '
        'CustomPurchaseTxt3
        '
        Me.CustomPurchaseTxt3.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt3, "CustomPurchaseTxt3")
        Me.CustomPurchaseTxt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt3.Font = Nothing
        Me.CustomPurchaseTxt3.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseTxt3.Name = "CustomPurchaseTxt3"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseTxt3, resources.GetString("CustomPurchaseTxt3.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLbl2, resources.GetString("CustomPurchaseLbl2.ToolTip"))
        '
        'CustomPurchaseTxt2
        '
        Me.CustomPurchaseTxt2.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt2, "CustomPurchaseTxt2")
        Me.CustomPurchaseTxt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt2.Font = Nothing
        Me.CustomPurchaseTxt2.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseTxt2.Name = "CustomPurchaseTxt2"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseTxt2, resources.GetString("CustomPurchaseTxt2.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLbl1, resources.GetString("CustomPurchaseLbl1.ToolTip"))
        '
        'CustomPurchaseTxt1
        '
        Me.CustomPurchaseTxt1.AccessibleDescription = Nothing
        Me.CustomPurchaseTxt1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseTxt1, "CustomPurchaseTxt1")
        Me.CustomPurchaseTxt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseTxt1.Font = Nothing
        Me.CustomPurchaseTxt1.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseTxt1.Name = "CustomPurchaseTxt1"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseTxt1, resources.GetString("CustomPurchaseTxt1.ToolTip"))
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
        Me.InvoiceNumLbl.BackColor = System.Drawing.Color.Transparent
        Me.InvoiceNumLbl.Font = Nothing
        Me.InvoiceNumLbl.Name = "InvoiceNumLbl"
        Me.ToolTip1.SetToolTip(Me.InvoiceNumLbl, resources.GetString("InvoiceNumLbl.ToolTip"))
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
        resources.ApplyResources(Me.DBGrid1, "DBGrid1")
        Me.DBGrid1.BackgroundImage = Nothing
        Me.DBGrid1.CaptionFont = Nothing
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.Open_CloseLineItemCmd)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.TotalLineItemsCostTxt)
        Me.GroupBox2.Controls.Add(Me.Picture1)
        Me.GroupBox2.Controls.Add(Me.DBGrid2)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'Open_CloseLineItemCmd
        '
        Me.Open_CloseLineItemCmd.AccessibleDescription = Nothing
        Me.Open_CloseLineItemCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.Open_CloseLineItemCmd, "Open_CloseLineItemCmd")
        Me.Open_CloseLineItemCmd.BackColor = System.Drawing.SystemColors.Control
        Me.Open_CloseLineItemCmd.BackgroundImage = Nothing
        Me.Open_CloseLineItemCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Open_CloseLineItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Open_CloseLineItemCmd.Name = "Open_CloseLineItemCmd"
        Me.ToolTip1.SetToolTip(Me.Open_CloseLineItemCmd, resources.GetString("Open_CloseLineItemCmd.ToolTip"))
        Me.Open_CloseLineItemCmd.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl4)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt4)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl3)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt3)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl2)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt2)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl1)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ShipDateTxt)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.TaxabelChk)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.CostCodeLbl)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.TotalCostLbl)
        Me.GroupBox3.Controls.Add(Me.UnitCostLbl)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.QtyOrderedLbl)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.LineItemClosedLbl)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.TotalRecvLbl)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.DetailsCmd)
        Me.GroupBox3.Controls.Add(Me.DateRecv3Lbl)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.QtyRecv3Lbl)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.DateRecv2Lbl)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.QtyRecv2Lbl)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.DateRecv1lbl)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.QtyRecv1Lbl)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, resources.GetString("GroupBox3.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineLbl4, resources.GetString("CustomPurchaseLineLbl4.ToolTip"))
        '
        'CustomPurchaseLineTxt4
        '
        Me.CustomPurchaseLineTxt4.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt4, "CustomPurchaseLineTxt4")
        Me.CustomPurchaseLineTxt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt4.Font = Nothing
        Me.CustomPurchaseLineTxt4.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineTxt4.Name = "CustomPurchaseLineTxt4"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineTxt4, resources.GetString("CustomPurchaseLineTxt4.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineLbl3, resources.GetString("CustomPurchaseLineLbl3.ToolTip"))
        '
        'CustomPurchaseLineTxt3
        '
        Me.CustomPurchaseLineTxt3.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt3, "CustomPurchaseLineTxt3")
        Me.CustomPurchaseLineTxt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt3.Font = Nothing
        Me.CustomPurchaseLineTxt3.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineTxt3.Name = "CustomPurchaseLineTxt3"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineTxt3, resources.GetString("CustomPurchaseLineTxt3.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineLbl2, resources.GetString("CustomPurchaseLineLbl2.ToolTip"))
        '
        'CustomPurchaseLineTxt2
        '
        Me.CustomPurchaseLineTxt2.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt2, "CustomPurchaseLineTxt2")
        Me.CustomPurchaseLineTxt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt2.Font = Nothing
        Me.CustomPurchaseLineTxt2.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineTxt2.Name = "CustomPurchaseLineTxt2"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineTxt2, resources.GetString("CustomPurchaseLineTxt2.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineLbl1, resources.GetString("CustomPurchaseLineLbl1.ToolTip"))
        '
        'CustomPurchaseLineTxt1
        '
        Me.CustomPurchaseLineTxt1.AccessibleDescription = Nothing
        Me.CustomPurchaseLineTxt1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomPurchaseLineTxt1, "CustomPurchaseLineTxt1")
        Me.CustomPurchaseLineTxt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPurchaseLineTxt1.Font = Nothing
        Me.CustomPurchaseLineTxt1.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineTxt1.Name = "CustomPurchaseLineTxt1"
        Me.ToolTip1.SetToolTip(Me.CustomPurchaseLineTxt1, resources.GetString("CustomPurchaseLineTxt1.ToolTip"))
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
        'CostCodeLbl
        '
        Me.CostCodeLbl.AccessibleDescription = Nothing
        Me.CostCodeLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.CostCodeLbl, "CostCodeLbl")
        Me.CostCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CostCodeLbl.Font = Nothing
        Me.CostCodeLbl.ForeColor = System.Drawing.Color.Blue
        Me.CostCodeLbl.Name = "CostCodeLbl"
        Me.ToolTip1.SetToolTip(Me.CostCodeLbl, resources.GetString("CostCodeLbl.ToolTip"))
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = Nothing
        Me.Label34.AccessibleName = Nothing
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Font = Nothing
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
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
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        Me.ToolTip1.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        Me.ToolTip1.SetToolTip(Me.Label25, resources.GetString("Label25.ToolTip"))
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        Me.ToolTip1.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
        '
        'LineItemClosedLbl
        '
        Me.LineItemClosedLbl.AccessibleDescription = Nothing
        Me.LineItemClosedLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.LineItemClosedLbl, "LineItemClosedLbl")
        Me.LineItemClosedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineItemClosedLbl.Font = Nothing
        Me.LineItemClosedLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LineItemClosedLbl.Name = "LineItemClosedLbl"
        Me.ToolTip1.SetToolTip(Me.LineItemClosedLbl, resources.GetString("LineItemClosedLbl.ToolTip"))
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'TotalRecvLbl
        '
        Me.TotalRecvLbl.AccessibleDescription = Nothing
        Me.TotalRecvLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalRecvLbl, "TotalRecvLbl")
        Me.TotalRecvLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalRecvLbl.Font = Nothing
        Me.TotalRecvLbl.ForeColor = System.Drawing.Color.Blue
        Me.TotalRecvLbl.Name = "TotalRecvLbl"
        Me.ToolTip1.SetToolTip(Me.TotalRecvLbl, resources.GetString("TotalRecvLbl.ToolTip"))
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Font = Nothing
        Me.Label21.Name = "Label21"
        Me.ToolTip1.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
        '
        'DetailsCmd
        '
        Me.DetailsCmd.AccessibleDescription = Nothing
        Me.DetailsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DetailsCmd, "DetailsCmd")
        Me.DetailsCmd.BackgroundImage = Nothing
        Me.DetailsCmd.Font = Nothing
        Me.DetailsCmd.Name = "DetailsCmd"
        Me.ToolTip1.SetToolTip(Me.DetailsCmd, resources.GetString("DetailsCmd.ToolTip"))
        '
        'DateRecv3Lbl
        '
        Me.DateRecv3Lbl.AccessibleDescription = Nothing
        Me.DateRecv3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv3Lbl, "DateRecv3Lbl")
        Me.DateRecv3Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv3Lbl.Font = Nothing
        Me.DateRecv3Lbl.ForeColor = System.Drawing.Color.Blue
        Me.DateRecv3Lbl.Name = "DateRecv3Lbl"
        Me.ToolTip1.SetToolTip(Me.DateRecv3Lbl, resources.GetString("DateRecv3Lbl.ToolTip"))
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'QtyRecv3Lbl
        '
        Me.QtyRecv3Lbl.AccessibleDescription = Nothing
        Me.QtyRecv3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv3Lbl, "QtyRecv3Lbl")
        Me.QtyRecv3Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv3Lbl.Font = Nothing
        Me.QtyRecv3Lbl.ForeColor = System.Drawing.Color.Blue
        Me.QtyRecv3Lbl.Name = "QtyRecv3Lbl"
        Me.ToolTip1.SetToolTip(Me.QtyRecv3Lbl, resources.GetString("QtyRecv3Lbl.ToolTip"))
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'DateRecv2Lbl
        '
        Me.DateRecv2Lbl.AccessibleDescription = Nothing
        Me.DateRecv2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv2Lbl, "DateRecv2Lbl")
        Me.DateRecv2Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv2Lbl.Font = Nothing
        Me.DateRecv2Lbl.ForeColor = System.Drawing.Color.Blue
        Me.DateRecv2Lbl.Name = "DateRecv2Lbl"
        Me.ToolTip1.SetToolTip(Me.DateRecv2Lbl, resources.GetString("DateRecv2Lbl.ToolTip"))
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'QtyRecv2Lbl
        '
        Me.QtyRecv2Lbl.AccessibleDescription = Nothing
        Me.QtyRecv2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv2Lbl, "QtyRecv2Lbl")
        Me.QtyRecv2Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv2Lbl.Font = Nothing
        Me.QtyRecv2Lbl.ForeColor = System.Drawing.Color.Blue
        Me.QtyRecv2Lbl.Name = "QtyRecv2Lbl"
        Me.ToolTip1.SetToolTip(Me.QtyRecv2Lbl, resources.GetString("QtyRecv2Lbl.ToolTip"))
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'DateRecv1lbl
        '
        Me.DateRecv1lbl.AccessibleDescription = Nothing
        Me.DateRecv1lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv1lbl, "DateRecv1lbl")
        Me.DateRecv1lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv1lbl.Font = Nothing
        Me.DateRecv1lbl.ForeColor = System.Drawing.Color.Blue
        Me.DateRecv1lbl.Name = "DateRecv1lbl"
        Me.ToolTip1.SetToolTip(Me.DateRecv1lbl, resources.GetString("DateRecv1lbl.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'QtyRecv1Lbl
        '
        Me.QtyRecv1Lbl.AccessibleDescription = Nothing
        Me.QtyRecv1Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv1Lbl, "QtyRecv1Lbl")
        Me.QtyRecv1Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv1Lbl.Font = Nothing
        Me.QtyRecv1Lbl.ForeColor = System.Drawing.Color.Blue
        Me.QtyRecv1Lbl.Name = "QtyRecv1Lbl"
        Me.ToolTip1.SetToolTip(Me.QtyRecv1Lbl, resources.GetString("QtyRecv1Lbl.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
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
        resources.ApplyResources(Me.DBGrid2, "DBGrid2")
        Me.DBGrid2.BackgroundImage = Nothing
        Me.DBGrid2.CaptionFont = Nothing
        Me.DBGrid2.DataMember = ""
        Me.DBGrid2.Font = Nothing
        Me.DBGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid2.Name = "DBGrid2"
        Me.DBGrid2.AllowNavigation = False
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
        'PurchaseReportFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CriteriaLbl)
        Me.Controls.Add(Me.SelectCriteria)
        Me.Controls.Add(Me.Frame4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "PurchaseReportFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.InvoicePanel.ResumeLayout(False)
        Me.InvoicePanel.PerformLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
