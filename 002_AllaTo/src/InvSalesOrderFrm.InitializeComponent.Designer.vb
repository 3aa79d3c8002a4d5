Partial Class InvSalesOrderFrm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvSalesOrderFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
		Me.DateShipTxt = New System.Windows.Forms.TextBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.DateDueTxt = New System.Windows.Forms.TextBox
		Me.Label29 = New System.Windows.Forms.Label
		Me.TaxableChk = New System.Windows.Forms.CheckBox
		Me.SerialNumberLst = New System.Windows.Forms.ListBox
		Me.WarehouseCmb = New System.Windows.Forms.ComboBox
		Me.WePayShippingChk = New System.Windows.Forms.CheckBox
		Me.CheckNumTxt = New System.Windows.Forms.TextBox
		Me.ShippingAccountNumTxt = New System.Windows.Forms.TextBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Label19 = New System.Windows.Forms.Label
		Me.QtyInStkLbl = New System.Windows.Forms.Label
		Me.BilltoDifferentAccountChk = New System.Windows.Forms.CheckBox
		Me.CustomerInternalStockNumTxt = New System.Windows.Forms.TextBox
		Me.CreditCardNumTxt = New System.Windows.Forms.TextBox
		Me.CreditCardExpTxt = New System.Windows.Forms.TextBox
		Me.DropShipChk = New System.Windows.Forms.CheckBox
		Me.ManfPartNumTxt = New System.Windows.Forms.TextBox
		Me.AddNewCustomerCmd = New System.Windows.Forms.Button
		Me.ShippingCompanyTxt = New System.Windows.Forms.TextBox
		Me.ShipViaCmb = New System.Windows.Forms.ComboBox
		Me.ProfitFrame = New System.Windows.Forms.GroupBox
		Me.TotalGrossProfitlbl = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.GrossItemProfitLbl = New System.Windows.Forms.Label
		Me.UnitCostLbl = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.SalesPersonCmb = New System.Windows.Forms.ComboBox
		Me.ButtonFrame = New System.Windows.Forms.GroupBox
		Me.ProcessShipmentCmd = New System.Windows.Forms.Button
		Me.AddEditInvoiceNumCmd = New System.Windows.Forms.Button
		Me.DeleteSalesOrderCmd = New System.Windows.Forms.Button
		Me.ApplyTemplateCmd = New System.Windows.Forms.Button
		Me.NewCmd = New System.Windows.Forms.Button
		Me.EditCmd = New System.Windows.Forms.Button
		Me.DelCmd = New System.Windows.Forms.Button
		Me.AddCmd = New System.Windows.Forms.Button
		Me.TrackingNumTxt = New System.Windows.Forms.TextBox
		Me.TermsCmb = New System.Windows.Forms.ComboBox
		Me.FobPointCmb = New System.Windows.Forms.ComboBox
		Me.SearchByFrame = New System.Windows.Forms.GroupBox
		Me.ManfNumOpt = New System.Windows.Forms.RadioButton
		Me.CustomerNameOpt = New System.Windows.Forms.RadioButton
		Me.SalesPersonOpt = New System.Windows.Forms.RadioButton
		Me.PartNameOpt = New System.Windows.Forms.RadioButton
		Me.StockNumOpt = New System.Windows.Forms.RadioButton
		Me.CustomerNumOpt = New System.Windows.Forms.RadioButton
		Me.SalesOrderOpt = New System.Windows.Forms.RadioButton
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.SalesOrderLst = New System.Windows.Forms.ListBox
		Me.SearchLst = New System.Windows.Forms.ListBox
		Me.ShippingCostTxt = New System.Windows.Forms.TextBox
		Me.TotalPriceTxt = New System.Windows.Forms.TextBox
		Me.UnitPriceTxt = New System.Windows.Forms.TextBox
		Me.QtyTxt = New System.Windows.Forms.TextBox
		Me.StockNumLst = New System.Windows.Forms.ListBox
		Me.ServiceCmb = New System.Windows.Forms.ComboBox
		Me.DateTxt = New System.Windows.Forms.TextBox
		Me.CustomerOrderTxt = New System.Windows.Forms.TextBox
		Me.SalesOrderTxt = New System.Windows.Forms.TextBox
		Me.AccountNumLbl1 = New System.Windows.Forms.Label
		Me.AccountNumLbl = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.TotalSalesTaxLbl = New System.Windows.Forms.Label
		Me.SalesTaxLbl = New System.Windows.Forms.Label
		Me.TaxableLbl = New System.Windows.Forms.Label
		Me.TemplateNum = New System.Windows.Forms.Label
		Me.WarehouseLbl = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.TextLbl1 = New System.Windows.Forms.Label
		Me.ExpDateLbl = New System.Windows.Forms.Label
		Me.ShipToLbl = New System.Windows.Forms.Label
		Me.ShippingCompanyLbl = New System.Windows.Forms.Label
		Me.PartDescriptionLbl = New System.Windows.Forms.Label
		Me.TotalSalesCostLbl = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.NameLbl = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.CommentsRTxt = New System.Windows.Forms.RichTextBox
		Me.DateShipPick = New System.Windows.Forms.DateTimePicker
		Me.ShipToRTxt = New System.Windows.Forms.RichTextBox
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.PrintSOShippingQtyCmd = New System.Windows.Forms.Button
		Me.OnePerPageOpt = New System.Windows.Forms.CheckBox
		Me.IncludeBarcodePicturesChk = New System.Windows.Forms.CheckBox
		Me.IncludeGrossProfitChk = New System.Windows.Forms.CheckBox
		Me.PrintSOCmd = New System.Windows.Forms.Button
		Me.CartIssueStatusFrame = New System.Windows.Forms.GroupBox
		Me.AllItemsIssuedLbl = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.ItemIssuedLbl = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.BatchCodeTxt = New System.Windows.Forms.TextBox
		Me.Label22 = New System.Windows.Forms.Label
		Me.PartRevCmb = New System.Windows.Forms.ComboBox
		Me.Label24 = New System.Windows.Forms.Label
		Me.RevNumTxt = New System.Windows.Forms.TextBox
		Me.ItemNumTxt = New System.Windows.Forms.TextBox
		Me.ItemNumLbl = New System.Windows.Forms.Label
		Me.StockNumTxt = New System.Windows.Forms.TextBox
		Me.SearchAndSelectPartNumsCmd = New System.Windows.Forms.Button
		Me.Label25 = New System.Windows.Forms.Label
		Me.AccountNumCmb = New System.Windows.Forms.ComboBox
		Me.InvoicePanel = New System.Windows.Forms.Panel
		Me.PaidInfullLbl = New System.Windows.Forms.Label
		Me.PaidInFullChk = New System.Windows.Forms.CheckBox
		Me.InvoiceNumTxt = New System.Windows.Forms.TextBox
		Me.InvoiceNumLbl = New System.Windows.Forms.Label
		Me.SalesFooterFrame = New System.Windows.Forms.Panel
		Me.SalesFooterRTxt = New System.Windows.Forms.RichTextBox
		Me.GetDefaulfSalesFooterCmd = New System.Windows.Forms.Button
		Me.Label28 = New System.Windows.Forms.Label
		Me.CommentPopupCmd = New System.Windows.Forms.Button
		Me.DateDuePick = New System.Windows.Forms.DateTimePicker
		Me.SerialNumbersCmd = New System.Windows.Forms.Button
		Me.AmendmentTxt = New System.Windows.Forms.TextBox
		Me.Label31 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.ProfitFrame.SuspendLayout()
		Me.ButtonFrame.SuspendLayout()
		Me.SearchByFrame.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.CartIssueStatusFrame.SuspendLayout()
		Me.InvoicePanel.SuspendLayout()
		Me.SalesFooterFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'CustomerNameCmb
		'
		Me.CustomerNameCmb.BackColor = System.Drawing.SystemColors.Window
		Me.CustomerNameCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.CustomerNameCmb, "CustomerNameCmb")
		Me.CustomerNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CustomerNameCmb.Name = "CustomerNameCmb"
		Me.CustomerNameCmb.Sorted = True
		Me.ToolTip1.SetToolTip(Me.CustomerNameCmb, resources.GetString("CustomerNameCmb.ToolTip"))
		'
		'DateShipTxt
		'
		Me.DateShipTxt.AcceptsReturn = True
		Me.DateShipTxt.BackColor = System.Drawing.SystemColors.Window
		Me.DateShipTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DateShipTxt, "DateShipTxt")
		Me.DateShipTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DateShipTxt.Name = "DateShipTxt"
		Me.DateShipTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.DateShipTxt, resources.GetString("DateShipTxt.ToolTip"))
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label17, "Label17")
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Name = "Label17"
		Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
		'
		'DateDueTxt
		'
		Me.DateDueTxt.AcceptsReturn = True
		Me.DateDueTxt.BackColor = System.Drawing.SystemColors.Window
		Me.DateDueTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DateDueTxt, "DateDueTxt")
		Me.DateDueTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DateDueTxt.Name = "DateDueTxt"
		Me.DateDueTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.DateDueTxt, resources.GetString("DateDueTxt.ToolTip"))
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label29, "Label29")
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Name = "Label29"
		Me.ToolTip1.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
		'
		'TaxableChk
		'
		Me.TaxableChk.BackColor = System.Drawing.SystemColors.Control
		Me.TaxableChk.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TaxableChk, "TaxableChk")
		Me.TaxableChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TaxableChk.Name = "TaxableChk"
		Me.TaxableChk.UseVisualStyleBackColor = False
		'
		'SerialNumberLst
		'
		Me.SerialNumberLst.BackColor = System.Drawing.SystemColors.Window
		Me.SerialNumberLst.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.SerialNumberLst, "SerialNumberLst")
		Me.SerialNumberLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SerialNumberLst.Name = "SerialNumberLst"
		'
		'WarehouseCmb
		'
		Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.WarehouseCmb, "WarehouseCmb")
		Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WarehouseCmb.Name = "WarehouseCmb"
		'
		'WePayShippingChk
		'
		Me.WePayShippingChk.BackColor = System.Drawing.SystemColors.Control
		Me.WePayShippingChk.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.WePayShippingChk, "WePayShippingChk")
		Me.WePayShippingChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WePayShippingChk.Name = "WePayShippingChk"
		Me.WePayShippingChk.UseVisualStyleBackColor = False
		'
		'CheckNumTxt
		'
		Me.CheckNumTxt.AcceptsReturn = True
		Me.CheckNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.CheckNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.CheckNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CheckNumTxt, "CheckNumTxt")
		Me.CheckNumTxt.Name = "CheckNumTxt"
		Me.CheckNumTxt.ReadOnly = True
		'
		'ShippingAccountNumTxt
		'
		Me.ShippingAccountNumTxt.AcceptsReturn = True
		Me.ShippingAccountNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ShippingAccountNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ShippingAccountNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.ShippingAccountNumTxt, "ShippingAccountNumTxt")
		Me.ShippingAccountNumTxt.Name = "ShippingAccountNumTxt"
		Me.ShippingAccountNumTxt.ReadOnly = True
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Label19)
		Me.Frame1.Controls.Add(Me.QtyInStkLbl)
		resources.ApplyResources(Me.Frame1, "Frame1")
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Name = "Frame1"
		Me.Frame1.TabStop = False
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label19, "Label19")
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Name = "Label19"
		'
		'QtyInStkLbl
		'
		Me.QtyInStkLbl.BackColor = System.Drawing.SystemColors.Window
		Me.QtyInStkLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.QtyInStkLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.QtyInStkLbl, "QtyInStkLbl")
		Me.QtyInStkLbl.ForeColor = System.Drawing.Color.Black
		Me.QtyInStkLbl.Name = "QtyInStkLbl"
		'
		'BilltoDifferentAccountChk
		'
		Me.BilltoDifferentAccountChk.BackColor = System.Drawing.SystemColors.Control
		Me.BilltoDifferentAccountChk.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BilltoDifferentAccountChk, "BilltoDifferentAccountChk")
		Me.BilltoDifferentAccountChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BilltoDifferentAccountChk.Name = "BilltoDifferentAccountChk"
		Me.BilltoDifferentAccountChk.UseVisualStyleBackColor = False
		'
		'CustomerInternalStockNumTxt
		'
		Me.CustomerInternalStockNumTxt.AcceptsReturn = True
		Me.CustomerInternalStockNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.CustomerInternalStockNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.CustomerInternalStockNumTxt, "CustomerInternalStockNumTxt")
		Me.CustomerInternalStockNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CustomerInternalStockNumTxt.Name = "CustomerInternalStockNumTxt"
		Me.CustomerInternalStockNumTxt.ReadOnly = True
		'
		'CreditCardNumTxt
		'
		Me.CreditCardNumTxt.AcceptsReturn = True
		Me.CreditCardNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.CreditCardNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.CreditCardNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CreditCardNumTxt, "CreditCardNumTxt")
		Me.CreditCardNumTxt.Name = "CreditCardNumTxt"
		Me.CreditCardNumTxt.ReadOnly = True
		'
		'CreditCardExpTxt
		'
		Me.CreditCardExpTxt.AcceptsReturn = True
		Me.CreditCardExpTxt.BackColor = System.Drawing.SystemColors.Window
		Me.CreditCardExpTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.CreditCardExpTxt, "CreditCardExpTxt")
		Me.CreditCardExpTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CreditCardExpTxt.Name = "CreditCardExpTxt"
		Me.CreditCardExpTxt.ReadOnly = True
		'
		'DropShipChk
		'
		Me.DropShipChk.BackColor = System.Drawing.SystemColors.Control
		Me.DropShipChk.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.DropShipChk, "DropShipChk")
		Me.DropShipChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DropShipChk.Name = "DropShipChk"
		Me.DropShipChk.UseVisualStyleBackColor = False
		'
		'ManfPartNumTxt
		'
		Me.ManfPartNumTxt.AcceptsReturn = True
		Me.ManfPartNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ManfPartNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.ManfPartNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.ManfPartNumTxt, "ManfPartNumTxt")
		Me.ManfPartNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ManfPartNumTxt.Name = "ManfPartNumTxt"
		Me.ManfPartNumTxt.ReadOnly = True
		'
		'AddNewCustomerCmd
		'
		Me.AddNewCustomerCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddNewCustomerCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.AddNewCustomerCmd, "AddNewCustomerCmd")
		Me.AddNewCustomerCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddNewCustomerCmd.Name = "AddNewCustomerCmd"
		Me.AddNewCustomerCmd.UseVisualStyleBackColor = False
		'
		'ShippingCompanyTxt
		'
		Me.ShippingCompanyTxt.AcceptsReturn = True
		Me.ShippingCompanyTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ShippingCompanyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.ShippingCompanyTxt, "ShippingCompanyTxt")
		Me.ShippingCompanyTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ShippingCompanyTxt.Name = "ShippingCompanyTxt"
		Me.ShippingCompanyTxt.ReadOnly = True
		'
		'ShipViaCmb
		'
		Me.ShipViaCmb.BackColor = System.Drawing.SystemColors.Window
		Me.ShipViaCmb.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ShipViaCmb, "ShipViaCmb")
		Me.ShipViaCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ShipViaCmb.Name = "ShipViaCmb"
		'
		'ProfitFrame
		'
		Me.ProfitFrame.BackColor = System.Drawing.SystemColors.Control
		Me.ProfitFrame.Controls.Add(Me.TotalGrossProfitlbl)
		Me.ProfitFrame.Controls.Add(Me.Label30)
		Me.ProfitFrame.Controls.Add(Me.GrossItemProfitLbl)
		Me.ProfitFrame.Controls.Add(Me.UnitCostLbl)
		Me.ProfitFrame.Controls.Add(Me.Label27)
		Me.ProfitFrame.Controls.Add(Me.Label26)
		resources.ApplyResources(Me.ProfitFrame, "ProfitFrame")
		Me.ProfitFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ProfitFrame.Name = "ProfitFrame"
		Me.ProfitFrame.TabStop = False
		'
		'TotalGrossProfitlbl
		'
		Me.TotalGrossProfitlbl.BackColor = System.Drawing.SystemColors.Window
		Me.TotalGrossProfitlbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TotalGrossProfitlbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TotalGrossProfitlbl, "TotalGrossProfitlbl")
		Me.TotalGrossProfitlbl.ForeColor = System.Drawing.Color.Black
		Me.TotalGrossProfitlbl.Name = "TotalGrossProfitlbl"
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label30, "Label30")
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Name = "Label30"
		'
		'GrossItemProfitLbl
		'
		Me.GrossItemProfitLbl.BackColor = System.Drawing.SystemColors.Window
		Me.GrossItemProfitLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.GrossItemProfitLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.GrossItemProfitLbl, "GrossItemProfitLbl")
		Me.GrossItemProfitLbl.ForeColor = System.Drawing.Color.Black
		Me.GrossItemProfitLbl.Name = "GrossItemProfitLbl"
		'
		'UnitCostLbl
		'
		Me.UnitCostLbl.BackColor = System.Drawing.SystemColors.Window
		Me.UnitCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.UnitCostLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.UnitCostLbl, "UnitCostLbl")
		Me.UnitCostLbl.ForeColor = System.Drawing.Color.Black
		Me.UnitCostLbl.Name = "UnitCostLbl"
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label27, "Label27")
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Name = "Label27"
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label26, "Label26")
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Name = "Label26"
		'
		'SalesPersonCmb
		'
		Me.SalesPersonCmb.BackColor = System.Drawing.SystemColors.Window
		Me.SalesPersonCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.SalesPersonCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.SalesPersonCmb, "SalesPersonCmb")
		Me.SalesPersonCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SalesPersonCmb.Name = "SalesPersonCmb"
		Me.SalesPersonCmb.Sorted = True
		'
		'ButtonFrame
		'
		Me.ButtonFrame.BackColor = System.Drawing.SystemColors.Control
		Me.ButtonFrame.Controls.Add(Me.ProcessShipmentCmd)
		Me.ButtonFrame.Controls.Add(Me.AddEditInvoiceNumCmd)
		Me.ButtonFrame.Controls.Add(Me.DeleteSalesOrderCmd)
		Me.ButtonFrame.Controls.Add(Me.ApplyTemplateCmd)
		Me.ButtonFrame.Controls.Add(Me.NewCmd)
		Me.ButtonFrame.Controls.Add(Me.EditCmd)
		Me.ButtonFrame.Controls.Add(Me.DelCmd)
		Me.ButtonFrame.Controls.Add(Me.AddCmd)
		resources.ApplyResources(Me.ButtonFrame, "ButtonFrame")
		Me.ButtonFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ButtonFrame.Name = "ButtonFrame"
		Me.ButtonFrame.TabStop = False
		'
		'ProcessShipmentCmd
		'
		Me.ProcessShipmentCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ProcessShipmentCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ProcessShipmentCmd, "ProcessShipmentCmd")
		Me.ProcessShipmentCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ProcessShipmentCmd.Name = "ProcessShipmentCmd"
		Me.ProcessShipmentCmd.UseVisualStyleBackColor = False
		'
		'AddEditInvoiceNumCmd
		'
		Me.AddEditInvoiceNumCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddEditInvoiceNumCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.AddEditInvoiceNumCmd, "AddEditInvoiceNumCmd")
		Me.AddEditInvoiceNumCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddEditInvoiceNumCmd.Name = "AddEditInvoiceNumCmd"
		Me.AddEditInvoiceNumCmd.UseVisualStyleBackColor = False
		'
		'DeleteSalesOrderCmd
		'
		Me.DeleteSalesOrderCmd.BackColor = System.Drawing.SystemColors.Control
		Me.DeleteSalesOrderCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.DeleteSalesOrderCmd, "DeleteSalesOrderCmd")
		Me.DeleteSalesOrderCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DeleteSalesOrderCmd.Name = "DeleteSalesOrderCmd"
		Me.DeleteSalesOrderCmd.UseVisualStyleBackColor = False
		'
		'ApplyTemplateCmd
		'
		Me.ApplyTemplateCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ApplyTemplateCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ApplyTemplateCmd, "ApplyTemplateCmd")
		Me.ApplyTemplateCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ApplyTemplateCmd.Name = "ApplyTemplateCmd"
		Me.ApplyTemplateCmd.UseVisualStyleBackColor = False
		'
		'NewCmd
		'
		Me.NewCmd.BackColor = System.Drawing.SystemColors.Control
		Me.NewCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.NewCmd, "NewCmd")
		Me.NewCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NewCmd.Name = "NewCmd"
		Me.NewCmd.UseVisualStyleBackColor = False
		'
		'EditCmd
		'
		Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.EditCmd, "EditCmd")
		Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditCmd.Name = "EditCmd"
		Me.EditCmd.UseVisualStyleBackColor = False
		'
		'DelCmd
		'
		Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.DelCmd, "DelCmd")
		Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DelCmd.Name = "DelCmd"
		Me.DelCmd.UseVisualStyleBackColor = False
		'
		'AddCmd
		'
		Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.AddCmd, "AddCmd")
		Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddCmd.Name = "AddCmd"
		Me.AddCmd.UseVisualStyleBackColor = False
		'
		'TrackingNumTxt
		'
		Me.TrackingNumTxt.AcceptsReturn = True
		Me.TrackingNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.TrackingNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TrackingNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.TrackingNumTxt, "TrackingNumTxt")
		Me.TrackingNumTxt.Name = "TrackingNumTxt"
		Me.TrackingNumTxt.ReadOnly = True
		'
		'TermsCmb
		'
		Me.TermsCmb.BackColor = System.Drawing.SystemColors.Window
		Me.TermsCmb.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TermsCmb, "TermsCmb")
		Me.TermsCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TermsCmb.Name = "TermsCmb"
		'
		'FobPointCmb
		'
		Me.FobPointCmb.BackColor = System.Drawing.SystemColors.Window
		Me.FobPointCmb.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.FobPointCmb, "FobPointCmb")
		Me.FobPointCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FobPointCmb.Name = "FobPointCmb"
		'
		'SearchByFrame
		'
		Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
		Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
		Me.SearchByFrame.Controls.Add(Me.CustomerNameOpt)
		Me.SearchByFrame.Controls.Add(Me.SalesPersonOpt)
		Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
		Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
		Me.SearchByFrame.Controls.Add(Me.CustomerNumOpt)
		Me.SearchByFrame.Controls.Add(Me.SalesOrderOpt)
		resources.ApplyResources(Me.SearchByFrame, "SearchByFrame")
		Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SearchByFrame.Name = "SearchByFrame"
		Me.SearchByFrame.TabStop = False
		'
		'ManfNumOpt
		'
		Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ManfNumOpt, "ManfNumOpt")
		Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManfNumOpt.Name = "ManfNumOpt"
		Me.ManfNumOpt.TabStop = True
		Me.ManfNumOpt.UseVisualStyleBackColor = False
		'
		'CustomerNameOpt
		'
		Me.CustomerNameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CustomerNameOpt.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.CustomerNameOpt, "CustomerNameOpt")
		Me.CustomerNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CustomerNameOpt.Name = "CustomerNameOpt"
		Me.CustomerNameOpt.TabStop = True
		Me.CustomerNameOpt.UseVisualStyleBackColor = False
		'
		'SalesPersonOpt
		'
		Me.SalesPersonOpt.BackColor = System.Drawing.SystemColors.Control
		Me.SalesPersonOpt.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.SalesPersonOpt, "SalesPersonOpt")
		Me.SalesPersonOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SalesPersonOpt.Name = "SalesPersonOpt"
		Me.SalesPersonOpt.TabStop = True
		Me.SalesPersonOpt.UseVisualStyleBackColor = False
		'
		'PartNameOpt
		'
		Me.PartNameOpt.BackColor = System.Drawing.SystemColors.Control
		Me.PartNameOpt.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.PartNameOpt, "PartNameOpt")
		Me.PartNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PartNameOpt.Name = "PartNameOpt"
		Me.PartNameOpt.TabStop = True
		Me.PartNameOpt.UseVisualStyleBackColor = False
		'
		'StockNumOpt
		'
		Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.StockNumOpt, "StockNumOpt")
		Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StockNumOpt.Name = "StockNumOpt"
		Me.StockNumOpt.TabStop = True
		Me.StockNumOpt.UseVisualStyleBackColor = False
		'
		'CustomerNumOpt
		'
		Me.CustomerNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.CustomerNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.CustomerNumOpt, "CustomerNumOpt")
		Me.CustomerNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CustomerNumOpt.Name = "CustomerNumOpt"
		Me.CustomerNumOpt.TabStop = True
		Me.CustomerNumOpt.UseVisualStyleBackColor = False
		'
		'SalesOrderOpt
		'
		Me.SalesOrderOpt.BackColor = System.Drawing.SystemColors.Control
		Me.SalesOrderOpt.Checked = True
		Me.SalesOrderOpt.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.SalesOrderOpt, "SalesOrderOpt")
		Me.SalesOrderOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SalesOrderOpt.Name = "SalesOrderOpt"
		Me.SalesOrderOpt.TabStop = True
		Me.SalesOrderOpt.UseVisualStyleBackColor = False
		'
		'EnterTxt
		'
		Me.EnterTxt.AcceptsReturn = True
		Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
		Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.EnterTxt, "EnterTxt")
		Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnterTxt.Name = "EnterTxt"
		'
		'SalesOrderLst
		'
		Me.SalesOrderLst.BackColor = System.Drawing.SystemColors.Window
		Me.SalesOrderLst.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.SalesOrderLst, "SalesOrderLst")
		Me.SalesOrderLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SalesOrderLst.Name = "SalesOrderLst"
		'
		'SearchLst
		'
		Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
		Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.SearchLst, "SearchLst")
		Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SearchLst.Name = "SearchLst"
		'
		'ShippingCostTxt
		'
		Me.ShippingCostTxt.AcceptsReturn = True
		Me.ShippingCostTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ShippingCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.ShippingCostTxt, "ShippingCostTxt")
		Me.ShippingCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ShippingCostTxt.Name = "ShippingCostTxt"
		Me.ShippingCostTxt.ReadOnly = True
		'
		'TotalPriceTxt
		'
		Me.TotalPriceTxt.AcceptsReturn = True
		Me.TotalPriceTxt.BackColor = System.Drawing.SystemColors.Window
		Me.TotalPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.TotalPriceTxt, "TotalPriceTxt")
		Me.TotalPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TotalPriceTxt.Name = "TotalPriceTxt"
		'
		'UnitPriceTxt
		'
		Me.UnitPriceTxt.AcceptsReturn = True
		Me.UnitPriceTxt.BackColor = System.Drawing.SystemColors.Window
		Me.UnitPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.UnitPriceTxt, "UnitPriceTxt")
		Me.UnitPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.UnitPriceTxt.Name = "UnitPriceTxt"
		Me.UnitPriceTxt.ReadOnly = True
		'
		'QtyTxt
		'
		Me.QtyTxt.AcceptsReturn = True
		Me.QtyTxt.BackColor = System.Drawing.SystemColors.Window
		Me.QtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.QtyTxt, "QtyTxt")
		Me.QtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyTxt.Name = "QtyTxt"
		Me.QtyTxt.ReadOnly = True
		'
		'StockNumLst
		'
		Me.StockNumLst.BackColor = System.Drawing.SystemColors.Window
		Me.StockNumLst.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.StockNumLst, "StockNumLst")
		Me.StockNumLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.StockNumLst.Name = "StockNumLst"
		'
		'ServiceCmb
		'
		Me.ServiceCmb.BackColor = System.Drawing.SystemColors.Window
		Me.ServiceCmb.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ServiceCmb, "ServiceCmb")
		Me.ServiceCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ServiceCmb.Name = "ServiceCmb"
		'
		'DateTxt
		'
		Me.DateTxt.AcceptsReturn = True
		Me.DateTxt.BackColor = System.Drawing.SystemColors.Window
		Me.DateTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DateTxt, "DateTxt")
		Me.DateTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DateTxt.Name = "DateTxt"
		'
		'CustomerOrderTxt
		'
		Me.CustomerOrderTxt.AcceptsReturn = True
		Me.CustomerOrderTxt.BackColor = System.Drawing.SystemColors.Window
		Me.CustomerOrderTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.CustomerOrderTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.CustomerOrderTxt, "CustomerOrderTxt")
		Me.CustomerOrderTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CustomerOrderTxt.Name = "CustomerOrderTxt"
		Me.CustomerOrderTxt.ReadOnly = True
		'
		'SalesOrderTxt
		'
		Me.SalesOrderTxt.AcceptsReturn = True
		Me.SalesOrderTxt.BackColor = System.Drawing.SystemColors.Window
		Me.SalesOrderTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.SalesOrderTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.SalesOrderTxt, "SalesOrderTxt")
		Me.SalesOrderTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SalesOrderTxt.Name = "SalesOrderTxt"
		Me.SalesOrderTxt.ReadOnly = True
		'
		'AccountNumLbl1
		'
		Me.AccountNumLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.AccountNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.AccountNumLbl1, "AccountNumLbl1")
		Me.AccountNumLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AccountNumLbl1.Name = "AccountNumLbl1"
		'
		'AccountNumLbl
		'
		Me.AccountNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.AccountNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.AccountNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.AccountNumLbl, "AccountNumLbl")
		Me.AccountNumLbl.ForeColor = System.Drawing.Color.Black
		Me.AccountNumLbl.Name = "AccountNumLbl"
		'
		'Label36
		'
		Me.Label36.BackColor = System.Drawing.SystemColors.Control
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label36, "Label36")
		Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label36.Name = "Label36"
		'
		'TotalSalesTaxLbl
		'
		Me.TotalSalesTaxLbl.BackColor = System.Drawing.SystemColors.Window
		Me.TotalSalesTaxLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TotalSalesTaxLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TotalSalesTaxLbl, "TotalSalesTaxLbl")
		Me.TotalSalesTaxLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TotalSalesTaxLbl.Name = "TotalSalesTaxLbl"
		'
		'SalesTaxLbl
		'
		Me.SalesTaxLbl.BackColor = System.Drawing.SystemColors.Control
		Me.SalesTaxLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.SalesTaxLbl, "SalesTaxLbl")
		Me.SalesTaxLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SalesTaxLbl.Name = "SalesTaxLbl"
		'
		'TaxableLbl
		'
		Me.TaxableLbl.BackColor = System.Drawing.SystemColors.Control
		Me.TaxableLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TaxableLbl, "TaxableLbl")
		Me.TaxableLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TaxableLbl.Name = "TaxableLbl"
		'
		'TemplateNum
		'
		Me.TemplateNum.BackColor = System.Drawing.SystemColors.Control
		Me.TemplateNum.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TemplateNum, "TemplateNum")
		Me.TemplateNum.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TemplateNum.Name = "TemplateNum"
		'
		'WarehouseLbl
		'
		Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
		Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.WarehouseLbl, "WarehouseLbl")
		Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WarehouseLbl.Name = "WarehouseLbl"
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label21, "Label21")
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Name = "Label21"
		'
		'TextLbl1
		'
		Me.TextLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.TextLbl1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TextLbl1, "TextLbl1")
		Me.TextLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TextLbl1.Name = "TextLbl1"
		'
		'ExpDateLbl
		'
		Me.ExpDateLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ExpDateLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ExpDateLbl, "ExpDateLbl")
		Me.ExpDateLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExpDateLbl.Name = "ExpDateLbl"
		'
		'ShipToLbl
		'
		Me.ShipToLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ShipToLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ShipToLbl, "ShipToLbl")
		Me.ShipToLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShipToLbl.Name = "ShipToLbl"
		'
		'ShippingCompanyLbl
		'
		Me.ShippingCompanyLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ShippingCompanyLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ShippingCompanyLbl, "ShippingCompanyLbl")
		Me.ShippingCompanyLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShippingCompanyLbl.Name = "ShippingCompanyLbl"
		'
		'PartDescriptionLbl
		'
		Me.PartDescriptionLbl.BackColor = System.Drawing.SystemColors.Window
		Me.PartDescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PartDescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.PartDescriptionLbl, "PartDescriptionLbl")
		Me.PartDescriptionLbl.ForeColor = System.Drawing.Color.Black
		Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
		'
		'TotalSalesCostLbl
		'
		Me.TotalSalesCostLbl.BackColor = System.Drawing.SystemColors.Window
		Me.TotalSalesCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TotalSalesCostLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.TotalSalesCostLbl, "TotalSalesCostLbl")
		Me.TotalSalesCostLbl.ForeColor = System.Drawing.Color.Black
		Me.TotalSalesCostLbl.Name = "TotalSalesCostLbl"
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label23, "Label23")
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Name = "Label23"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label16, "Label16")
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Name = "Label16"
		'
		'NameLbl
		'
		Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.NameLbl, "NameLbl")
		Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NameLbl.Name = "NameLbl"
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label14, "Label14")
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Name = "Label14"
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label20, "Label20")
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Name = "Label20"
		'
		'Picture1
		'
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Picture1, "Picture1")
		Me.Picture1.Name = "Picture1"
		Me.Picture1.TabStop = False
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label15, "Label15")
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Name = "Label15"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label13, "Label13")
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Name = "Label13"
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label12, "Label12")
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Name = "Label12"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label11, "Label11")
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Name = "Label11"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label9, "Label9")
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Name = "Label9"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label8, "Label8")
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Name = "Label8"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label7, "Label7")
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Name = "Label7"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label6, "Label6")
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Name = "Label6"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label5, "Label5")
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Name = "Label5"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label4, "Label4")
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Name = "Label4"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label3, "Label3")
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Name = "Label3"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Name = "Label2"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Name = "Label1"
		'
		'CommentsRTxt
		'
		Me.CommentsRTxt.BackColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Me.CommentsRTxt, "CommentsRTxt")
		Me.CommentsRTxt.Name = "CommentsRTxt"
		'
		'DateShipPick
		'
		Me.DateShipPick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		resources.ApplyResources(Me.DateShipPick, "DateShipPick")
		Me.DateShipPick.Name = "DateShipPick"
		'
		'ShipToRTxt
		'
		Me.ShipToRTxt.BackColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Me.ShipToRTxt, "ShipToRTxt")
		Me.ShipToRTxt.Name = "ShipToRTxt"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.PrintSOShippingQtyCmd)
		Me.GroupBox1.Controls.Add(Me.OnePerPageOpt)
		Me.GroupBox1.Controls.Add(Me.IncludeBarcodePicturesChk)
		Me.GroupBox1.Controls.Add(Me.IncludeGrossProfitChk)
		Me.GroupBox1.Controls.Add(Me.PrintSOCmd)
		resources.ApplyResources(Me.GroupBox1, "GroupBox1")
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.TabStop = False
		'
		'PrintSOShippingQtyCmd
		'
		Me.PrintSOShippingQtyCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintSOShippingQtyCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.PrintSOShippingQtyCmd, "PrintSOShippingQtyCmd")
		Me.PrintSOShippingQtyCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintSOShippingQtyCmd.Name = "PrintSOShippingQtyCmd"
		Me.PrintSOShippingQtyCmd.UseVisualStyleBackColor = False
		'
		'OnePerPageOpt
		'
		resources.ApplyResources(Me.OnePerPageOpt, "OnePerPageOpt")
		Me.OnePerPageOpt.Name = "OnePerPageOpt"
		'
		'IncludeBarcodePicturesChk
		'
		resources.ApplyResources(Me.IncludeBarcodePicturesChk, "IncludeBarcodePicturesChk")
		Me.IncludeBarcodePicturesChk.Name = "IncludeBarcodePicturesChk"
		'
		'IncludeGrossProfitChk
		'
		resources.ApplyResources(Me.IncludeGrossProfitChk, "IncludeGrossProfitChk")
		Me.IncludeGrossProfitChk.Name = "IncludeGrossProfitChk"
		'
		'PrintSOCmd
		'
		Me.PrintSOCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintSOCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.PrintSOCmd, "PrintSOCmd")
		Me.PrintSOCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintSOCmd.Name = "PrintSOCmd"
		Me.PrintSOCmd.UseVisualStyleBackColor = False
		'
		'CartIssueStatusFrame
		'
		Me.CartIssueStatusFrame.Controls.Add(Me.AllItemsIssuedLbl)
		Me.CartIssueStatusFrame.Controls.Add(Me.Label18)
		Me.CartIssueStatusFrame.Controls.Add(Me.ItemIssuedLbl)
		Me.CartIssueStatusFrame.Controls.Add(Me.Label10)
		resources.ApplyResources(Me.CartIssueStatusFrame, "CartIssueStatusFrame")
		Me.CartIssueStatusFrame.Name = "CartIssueStatusFrame"
		Me.CartIssueStatusFrame.TabStop = False
		'
		'AllItemsIssuedLbl
		'
		resources.ApplyResources(Me.AllItemsIssuedLbl, "AllItemsIssuedLbl")
		Me.AllItemsIssuedLbl.ForeColor = System.Drawing.Color.Red
		Me.AllItemsIssuedLbl.Name = "AllItemsIssuedLbl"
		'
		'Label18
		'
		resources.ApplyResources(Me.Label18, "Label18")
		Me.Label18.Name = "Label18"
		'
		'ItemIssuedLbl
		'
		resources.ApplyResources(Me.ItemIssuedLbl, "ItemIssuedLbl")
		Me.ItemIssuedLbl.ForeColor = System.Drawing.Color.Red
		Me.ItemIssuedLbl.Name = "ItemIssuedLbl"
		'
		'Label10
		'
		resources.ApplyResources(Me.Label10, "Label10")
		Me.Label10.Name = "Label10"
		'
		'BatchCodeTxt
		'
		Me.BatchCodeTxt.AcceptsReturn = True
		Me.BatchCodeTxt.BackColor = System.Drawing.SystemColors.Window
		Me.BatchCodeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.BatchCodeTxt, "BatchCodeTxt")
		Me.BatchCodeTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BatchCodeTxt.Name = "BatchCodeTxt"
		Me.BatchCodeTxt.ReadOnly = True
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label22, "Label22")
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Name = "Label22"
		'
		'PartRevCmb
		'
		Me.PartRevCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.PartRevCmb, "PartRevCmb")
		Me.PartRevCmb.Name = "PartRevCmb"
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label24, "Label24")
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Name = "Label24"
		'
		'RevNumTxt
		'
		Me.RevNumTxt.AcceptsReturn = True
		Me.RevNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.RevNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.RevNumTxt, "RevNumTxt")
		Me.RevNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RevNumTxt.Name = "RevNumTxt"
		Me.RevNumTxt.ReadOnly = True
		'
		'ItemNumTxt
		'
		Me.ItemNumTxt.AcceptsReturn = True
		Me.ItemNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ItemNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.ItemNumTxt, "ItemNumTxt")
		Me.ItemNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ItemNumTxt.Name = "ItemNumTxt"
		Me.ItemNumTxt.ReadOnly = True
		'
		'ItemNumLbl
		'
		Me.ItemNumLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ItemNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.ItemNumLbl, "ItemNumLbl")
		Me.ItemNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ItemNumLbl.Name = "ItemNumLbl"
		'
		'StockNumTxt
		'
		Me.StockNumTxt.AcceptsReturn = True
		Me.StockNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.StockNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.StockNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.StockNumTxt, "StockNumTxt")
		Me.StockNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.StockNumTxt.Name = "StockNumTxt"
		Me.StockNumTxt.ReadOnly = True
		'
		'SearchAndSelectPartNumsCmd
		'
		Me.SearchAndSelectPartNumsCmd.BackColor = System.Drawing.Color.CadetBlue
		Me.SearchAndSelectPartNumsCmd.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SearchAndSelectPartNumsCmd, "SearchAndSelectPartNumsCmd")
		Me.SearchAndSelectPartNumsCmd.Name = "SearchAndSelectPartNumsCmd"
		Me.SearchAndSelectPartNumsCmd.UseVisualStyleBackColor = False
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label25, "Label25")
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Name = "Label25"
		'
		'AccountNumCmb
		'
		Me.AccountNumCmb.BackColor = System.Drawing.Color.LightGoldenrodYellow
		Me.AccountNumCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.AccountNumCmb, "AccountNumCmb")
		Me.AccountNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccountNumCmb.Name = "AccountNumCmb"
		Me.AccountNumCmb.Sorted = True
		'
		'InvoicePanel
		'
		Me.InvoicePanel.BackColor = System.Drawing.Color.DarkGray
		Me.InvoicePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.InvoicePanel.Controls.Add(Me.PaidInfullLbl)
		Me.InvoicePanel.Controls.Add(Me.PaidInFullChk)
		Me.InvoicePanel.Controls.Add(Me.InvoiceNumTxt)
		Me.InvoicePanel.Controls.Add(Me.InvoiceNumLbl)
		resources.ApplyResources(Me.InvoicePanel, "InvoicePanel")
		Me.InvoicePanel.Name = "InvoicePanel"
		'
		'PaidInfullLbl
		'
		Me.PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
		Me.PaidInfullLbl.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.PaidInfullLbl, "PaidInfullLbl")
		Me.PaidInfullLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PaidInfullLbl.Name = "PaidInfullLbl"
		'
		'PaidInFullChk
		'
		Me.PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
		Me.PaidInFullChk.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.PaidInFullChk, "PaidInFullChk")
		Me.PaidInFullChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PaidInFullChk.Name = "PaidInFullChk"
		Me.PaidInFullChk.UseVisualStyleBackColor = False
		'
		'InvoiceNumTxt
		'
		Me.InvoiceNumTxt.AcceptsReturn = True
		Me.InvoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
		Me.InvoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.InvoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.InvoiceNumTxt, "InvoiceNumTxt")
		Me.InvoiceNumTxt.Name = "InvoiceNumTxt"
		Me.InvoiceNumTxt.ReadOnly = True
		'
		'InvoiceNumLbl
		'
		resources.ApplyResources(Me.InvoiceNumLbl, "InvoiceNumLbl")
		Me.InvoiceNumLbl.Name = "InvoiceNumLbl"
		'
		'SalesFooterFrame
		'
		Me.SalesFooterFrame.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SalesFooterFrame.Controls.Add(Me.SalesFooterRTxt)
		Me.SalesFooterFrame.Controls.Add(Me.GetDefaulfSalesFooterCmd)
		Me.SalesFooterFrame.Controls.Add(Me.Label28)
		resources.ApplyResources(Me.SalesFooterFrame, "SalesFooterFrame")
		Me.SalesFooterFrame.Name = "SalesFooterFrame"
		'
		'SalesFooterRTxt
		'
		Me.SalesFooterRTxt.BackColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Me.SalesFooterRTxt, "SalesFooterRTxt")
		Me.SalesFooterRTxt.Name = "SalesFooterRTxt"
		Me.SalesFooterRTxt.ReadOnly = True
		'
		'GetDefaulfSalesFooterCmd
		'
		Me.GetDefaulfSalesFooterCmd.BackColor = System.Drawing.SystemColors.Control
		Me.GetDefaulfSalesFooterCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.GetDefaulfSalesFooterCmd, "GetDefaulfSalesFooterCmd")
		Me.GetDefaulfSalesFooterCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetDefaulfSalesFooterCmd.Name = "GetDefaulfSalesFooterCmd"
		Me.GetDefaulfSalesFooterCmd.UseVisualStyleBackColor = False
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label28, "Label28")
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Name = "Label28"
		'
		'CommentPopupCmd
		'
		Me.CommentPopupCmd.BackColor = System.Drawing.Color.CadetBlue
		Me.CommentPopupCmd.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.CommentPopupCmd, "CommentPopupCmd")
		Me.CommentPopupCmd.Name = "CommentPopupCmd"
		Me.CommentPopupCmd.UseVisualStyleBackColor = False
		'
		'DateDuePick
		'
		Me.DateDuePick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		resources.ApplyResources(Me.DateDuePick, "DateDuePick")
		Me.DateDuePick.Name = "DateDuePick"
		'
		'SerialNumbersCmd
		'
		Me.SerialNumbersCmd.BackColor = System.Drawing.SystemColors.Control
		Me.SerialNumbersCmd.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.SerialNumbersCmd, "SerialNumbersCmd")
		Me.SerialNumbersCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SerialNumbersCmd.Name = "SerialNumbersCmd"
		Me.SerialNumbersCmd.UseVisualStyleBackColor = False
		'
		'AmendmentTxt
		'
		Me.AmendmentTxt.AcceptsReturn = True
		Me.AmendmentTxt.BackColor = System.Drawing.SystemColors.Window
		Me.AmendmentTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AmendmentTxt, "AmendmentTxt")
		Me.AmendmentTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AmendmentTxt.Name = "AmendmentTxt"
		Me.AmendmentTxt.ReadOnly = True
		'
		'Label31
		'
		Me.Label31.BackColor = System.Drawing.SystemColors.Control
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label31, "Label31")
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Name = "Label31"
		'
		'InvSalesOrderFrm
		'
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me.Label31)
		Me.Controls.Add(Me.AmendmentTxt)
		Me.Controls.Add(Me.StockNumTxt)
		Me.Controls.Add(Me.ItemNumTxt)
		Me.Controls.Add(Me.BatchCodeTxt)
		Me.Controls.Add(Me.CheckNumTxt)
		Me.Controls.Add(Me.ShippingAccountNumTxt)
		Me.Controls.Add(Me.CustomerInternalStockNumTxt)
		Me.Controls.Add(Me.CreditCardNumTxt)
		Me.Controls.Add(Me.CreditCardExpTxt)
		Me.Controls.Add(Me.ManfPartNumTxt)
		Me.Controls.Add(Me.ShippingCompanyTxt)
		Me.Controls.Add(Me.TrackingNumTxt)
		Me.Controls.Add(Me.EnterTxt)
		Me.Controls.Add(Me.ShippingCostTxt)
		Me.Controls.Add(Me.TotalPriceTxt)
		Me.Controls.Add(Me.UnitPriceTxt)
		Me.Controls.Add(Me.QtyTxt)
		Me.Controls.Add(Me.DateTxt)
		Me.Controls.Add(Me.CustomerOrderTxt)
		Me.Controls.Add(Me.SalesOrderTxt)
		Me.Controls.Add(Me.DateShipTxt)
		Me.Controls.Add(Me.RevNumTxt)
		Me.Controls.Add(Me.SerialNumbersCmd)
		Me.Controls.Add(Me.Label29)
		Me.Controls.Add(Me.DateDuePick)
		Me.Controls.Add(Me.CommentPopupCmd)
		Me.Controls.Add(Me.SalesFooterFrame)
		Me.Controls.Add(Me.InvoicePanel)
		Me.Controls.Add(Me.AccountNumCmb)
		Me.Controls.Add(Me.SearchAndSelectPartNumsCmd)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.AccountNumLbl)
		Me.Controls.Add(Me.ItemNumLbl)
		Me.Controls.Add(Me.Label24)
		Me.Controls.Add(Me.PartRevCmb)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.CartIssueStatusFrame)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.ShipToRTxt)
		Me.Controls.Add(Me.DateShipPick)
		Me.Controls.Add(Me.CommentsRTxt)
		Me.Controls.Add(Me.TaxableChk)
		Me.Controls.Add(Me.SerialNumberLst)
		Me.Controls.Add(Me.WarehouseCmb)
		Me.Controls.Add(Me.WePayShippingChk)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.BilltoDifferentAccountChk)
		Me.Controls.Add(Me.DropShipChk)
		Me.Controls.Add(Me.AddNewCustomerCmd)
		Me.Controls.Add(Me.ShipViaCmb)
		Me.Controls.Add(Me.ProfitFrame)
		Me.Controls.Add(Me.SalesPersonCmb)
		Me.Controls.Add(Me.ButtonFrame)
		Me.Controls.Add(Me.TermsCmb)
		Me.Controls.Add(Me.FobPointCmb)
		Me.Controls.Add(Me.SearchByFrame)
		Me.Controls.Add(Me.SalesOrderLst)
		Me.Controls.Add(Me.SearchLst)
		Me.Controls.Add(Me.StockNumLst)
		Me.Controls.Add(Me.ServiceCmb)
		Me.Controls.Add(Me.CustomerNameCmb)
		Me.Controls.Add(Me.AccountNumLbl1)
		Me.Controls.Add(Me.Label36)
		Me.Controls.Add(Me.TotalSalesTaxLbl)
		Me.Controls.Add(Me.SalesTaxLbl)
		Me.Controls.Add(Me.TaxableLbl)
		Me.Controls.Add(Me.TemplateNum)
		Me.Controls.Add(Me.WarehouseLbl)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.TextLbl1)
		Me.Controls.Add(Me.ExpDateLbl)
		Me.Controls.Add(Me.ShipToLbl)
		Me.Controls.Add(Me.ShippingCompanyLbl)
		Me.Controls.Add(Me.PartDescriptionLbl)
		Me.Controls.Add(Me.TotalSalesCostLbl)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.NameLbl)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.DateDueTxt)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "InvSalesOrderFrm"
		Me.Frame1.ResumeLayout(False)
		Me.ProfitFrame.ResumeLayout(False)
		Me.ButtonFrame.ResumeLayout(False)
		Me.SearchByFrame.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.CartIssueStatusFrame.ResumeLayout(False)
		Me.InvoicePanel.ResumeLayout(False)
		Me.InvoicePanel.PerformLayout()
		Me.SalesFooterFrame.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
