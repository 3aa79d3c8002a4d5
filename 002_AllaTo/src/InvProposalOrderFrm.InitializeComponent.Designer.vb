Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvProposalOrderFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
        Me.DateDueTxt = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TaxableChk = New System.Windows.Forms.CheckBox
        Me.SerialNumberLst = New System.Windows.Forms.ListBox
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
        Me.UnitCostLbl = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.SalesPersonCmb = New System.Windows.Forms.ComboBox
        Me.ButtonFrame = New System.Windows.Forms.GroupBox
        Me.CreateSalesOrderCmd = New System.Windows.Forms.Button
        Me.DeleteSalesOrderCmd = New System.Windows.Forms.Button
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
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextLbl1 = New System.Windows.Forms.Label
        Me.ExpDateLbl = New System.Windows.Forms.Label
        Me.ShipToLbl = New System.Windows.Forms.Label
        Me.ShippingCompanyLbl = New System.Windows.Forms.Label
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
        Me.DateDuePick = New System.Windows.Forms.DateTimePicker
        Me.ShipToRTxt = New System.Windows.Forms.RichTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OnePerPageOpt = New System.Windows.Forms.CheckBox
        Me.IncludeBarcodePicturesChk = New System.Windows.Forms.CheckBox
        Me.PrintSOCmd = New System.Windows.Forms.Button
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
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.SalesOrderFrame = New System.Windows.Forms.GroupBox
        Me.SalesOrderNumberLbl = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.TextBox
        Me.PartNotInInventoryLbl = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CommentPopupCmd = New System.Windows.Forms.Button
        Me.AccountNumCmb = New System.Windows.Forms.ComboBox
        Me.Frame1.SuspendLayout()
        Me.ProfitFrame.SuspendLayout()
        Me.ButtonFrame.SuspendLayout()
        Me.SearchByFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SalesOrderFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomerNameCmb
        '
        Me.CustomerNameCmb.AccessibleDescription = Nothing
        Me.CustomerNameCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerNameCmb, "CustomerNameCmb")
        Me.CustomerNameCmb.BackColor = System.Drawing.SystemColors.Window
        Me.CustomerNameCmb.BackgroundImage = Nothing
        Me.CustomerNameCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CustomerNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomerNameCmb.Name = "CustomerNameCmb"
        Me.CustomerNameCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.CustomerNameCmb, resources.GetString("CustomerNameCmb.ToolTip"))
        '
        'DateDueTxt
        '
        Me.DateDueTxt.AcceptsReturn = True
        Me.DateDueTxt.AccessibleDescription = Nothing
        Me.DateDueTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.DateDueTxt, "DateDueTxt")
        Me.DateDueTxt.BackColor = System.Drawing.SystemColors.Window
        Me.DateDueTxt.BackgroundImage = Nothing
        Me.DateDueTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DateDueTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateDueTxt.Name = "DateDueTxt"
        Me.DateDueTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DateDueTxt, resources.GetString("DateDueTxt.ToolTip"))
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Gainsboro
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'TaxableChk
        '
        Me.TaxableChk.AccessibleDescription = Nothing
        Me.TaxableChk.AccessibleName = Nothing
        resources.ApplyResources(Me.TaxableChk, "TaxableChk")
        Me.TaxableChk.BackColor = System.Drawing.Color.Gainsboro
        Me.TaxableChk.BackgroundImage = Nothing
        Me.TaxableChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.TaxableChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TaxableChk.Name = "TaxableChk"
        Me.ToolTip1.SetToolTip(Me.TaxableChk, resources.GetString("TaxableChk.ToolTip"))
        Me.TaxableChk.UseVisualStyleBackColor = False
        '
        'SerialNumberLst
        '
        Me.SerialNumberLst.AccessibleDescription = Nothing
        Me.SerialNumberLst.AccessibleName = Nothing
        resources.ApplyResources(Me.SerialNumberLst, "SerialNumberLst")
        Me.SerialNumberLst.BackColor = System.Drawing.SystemColors.Window
        Me.SerialNumberLst.BackgroundImage = Nothing
        Me.SerialNumberLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumberLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialNumberLst.Name = "SerialNumberLst"
        Me.ToolTip1.SetToolTip(Me.SerialNumberLst, resources.GetString("SerialNumberLst.ToolTip"))
        '
        'WePayShippingChk
        '
        Me.WePayShippingChk.AccessibleDescription = Nothing
        Me.WePayShippingChk.AccessibleName = Nothing
        resources.ApplyResources(Me.WePayShippingChk, "WePayShippingChk")
        Me.WePayShippingChk.BackColor = System.Drawing.Color.Gainsboro
        Me.WePayShippingChk.BackgroundImage = Nothing
        Me.WePayShippingChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.WePayShippingChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WePayShippingChk.Name = "WePayShippingChk"
        Me.ToolTip1.SetToolTip(Me.WePayShippingChk, resources.GetString("WePayShippingChk.ToolTip"))
        Me.WePayShippingChk.UseVisualStyleBackColor = False
        '
        'CheckNumTxt
        '
        Me.CheckNumTxt.AcceptsReturn = True
        Me.CheckNumTxt.AccessibleDescription = Nothing
        Me.CheckNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckNumTxt, "CheckNumTxt")
        Me.CheckNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CheckNumTxt.BackgroundImage = Nothing
        Me.CheckNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CheckNumTxt.Font = Nothing
        Me.CheckNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CheckNumTxt.Name = "CheckNumTxt"
        Me.CheckNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CheckNumTxt, resources.GetString("CheckNumTxt.ToolTip"))
        '
        'ShippingAccountNumTxt
        '
        Me.ShippingAccountNumTxt.AcceptsReturn = True
        Me.ShippingAccountNumTxt.AccessibleDescription = Nothing
        Me.ShippingAccountNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ShippingAccountNumTxt, "ShippingAccountNumTxt")
        Me.ShippingAccountNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ShippingAccountNumTxt.BackgroundImage = Nothing
        Me.ShippingAccountNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ShippingAccountNumTxt.Font = Nothing
        Me.ShippingAccountNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShippingAccountNumTxt.Name = "ShippingAccountNumTxt"
        Me.ShippingAccountNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.ShippingAccountNumTxt, resources.GetString("ShippingAccountNumTxt.ToolTip"))
        '
        'Frame1
        '
        Me.Frame1.AccessibleDescription = Nothing
        Me.Frame1.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame1, "Frame1")
        Me.Frame1.BackColor = System.Drawing.Color.Gainsboro
        Me.Frame1.BackgroundImage = Nothing
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.QtyInStkLbl)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Name = "Frame1"
        Me.Frame1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame1, resources.GetString("Frame1.ToolTip"))
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.Gainsboro
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'QtyInStkLbl
        '
        Me.QtyInStkLbl.AccessibleDescription = Nothing
        Me.QtyInStkLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyInStkLbl, "QtyInStkLbl")
        Me.QtyInStkLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyInStkLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyInStkLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyInStkLbl.ForeColor = System.Drawing.Color.Black
        Me.QtyInStkLbl.Name = "QtyInStkLbl"
        Me.ToolTip1.SetToolTip(Me.QtyInStkLbl, resources.GetString("QtyInStkLbl.ToolTip"))
        '
        'BilltoDifferentAccountChk
        '
        Me.BilltoDifferentAccountChk.AccessibleDescription = Nothing
        Me.BilltoDifferentAccountChk.AccessibleName = Nothing
        resources.ApplyResources(Me.BilltoDifferentAccountChk, "BilltoDifferentAccountChk")
        Me.BilltoDifferentAccountChk.BackColor = System.Drawing.Color.Gainsboro
        Me.BilltoDifferentAccountChk.BackgroundImage = Nothing
        Me.BilltoDifferentAccountChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BilltoDifferentAccountChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BilltoDifferentAccountChk.Name = "BilltoDifferentAccountChk"
        Me.ToolTip1.SetToolTip(Me.BilltoDifferentAccountChk, resources.GetString("BilltoDifferentAccountChk.ToolTip"))
        Me.BilltoDifferentAccountChk.UseVisualStyleBackColor = False
        '
        'CustomerInternalStockNumTxt
        '
        Me.CustomerInternalStockNumTxt.AcceptsReturn = True
        Me.CustomerInternalStockNumTxt.AccessibleDescription = Nothing
        Me.CustomerInternalStockNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerInternalStockNumTxt, "CustomerInternalStockNumTxt")
        Me.CustomerInternalStockNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CustomerInternalStockNumTxt.BackgroundImage = Nothing
        Me.CustomerInternalStockNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomerInternalStockNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomerInternalStockNumTxt.Name = "CustomerInternalStockNumTxt"
        Me.CustomerInternalStockNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CustomerInternalStockNumTxt, resources.GetString("CustomerInternalStockNumTxt.ToolTip"))
        '
        'CreditCardNumTxt
        '
        Me.CreditCardNumTxt.AcceptsReturn = True
        Me.CreditCardNumTxt.AccessibleDescription = Nothing
        Me.CreditCardNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CreditCardNumTxt, "CreditCardNumTxt")
        Me.CreditCardNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CreditCardNumTxt.BackgroundImage = Nothing
        Me.CreditCardNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CreditCardNumTxt.Font = Nothing
        Me.CreditCardNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CreditCardNumTxt.Name = "CreditCardNumTxt"
        Me.CreditCardNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CreditCardNumTxt, resources.GetString("CreditCardNumTxt.ToolTip"))
        '
        'CreditCardExpTxt
        '
        Me.CreditCardExpTxt.AcceptsReturn = True
        Me.CreditCardExpTxt.AccessibleDescription = Nothing
        Me.CreditCardExpTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CreditCardExpTxt, "CreditCardExpTxt")
        Me.CreditCardExpTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CreditCardExpTxt.BackgroundImage = Nothing
        Me.CreditCardExpTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CreditCardExpTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CreditCardExpTxt.Name = "CreditCardExpTxt"
        Me.CreditCardExpTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CreditCardExpTxt, resources.GetString("CreditCardExpTxt.ToolTip"))
        '
        'DropShipChk
        '
        Me.DropShipChk.AccessibleDescription = Nothing
        Me.DropShipChk.AccessibleName = Nothing
        resources.ApplyResources(Me.DropShipChk, "DropShipChk")
        Me.DropShipChk.BackColor = System.Drawing.Color.Gainsboro
        Me.DropShipChk.BackgroundImage = Nothing
        Me.DropShipChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.DropShipChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DropShipChk.Name = "DropShipChk"
        Me.ToolTip1.SetToolTip(Me.DropShipChk, resources.GetString("DropShipChk.ToolTip"))
        Me.DropShipChk.UseVisualStyleBackColor = False
        '
        'ManfPartNumTxt
        '
        Me.ManfPartNumTxt.AcceptsReturn = True
        Me.ManfPartNumTxt.AccessibleDescription = Nothing
        Me.ManfPartNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfPartNumTxt, "ManfPartNumTxt")
        Me.ManfPartNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumTxt.BackgroundImage = Nothing
        Me.ManfPartNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ManfPartNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ManfPartNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManfPartNumTxt.Name = "ManfPartNumTxt"
        Me.ManfPartNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.ManfPartNumTxt, resources.GetString("ManfPartNumTxt.ToolTip"))
        '
        'AddNewCustomerCmd
        '
        Me.AddNewCustomerCmd.AccessibleDescription = Nothing
        Me.AddNewCustomerCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddNewCustomerCmd, "AddNewCustomerCmd")
        Me.AddNewCustomerCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewCustomerCmd.BackgroundImage = Nothing
        Me.AddNewCustomerCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddNewCustomerCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewCustomerCmd.Name = "AddNewCustomerCmd"
        Me.ToolTip1.SetToolTip(Me.AddNewCustomerCmd, resources.GetString("AddNewCustomerCmd.ToolTip"))
        Me.AddNewCustomerCmd.UseVisualStyleBackColor = False
        '
        'ShippingCompanyTxt
        '
        Me.ShippingCompanyTxt.AcceptsReturn = True
        Me.ShippingCompanyTxt.AccessibleDescription = Nothing
        Me.ShippingCompanyTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ShippingCompanyTxt, "ShippingCompanyTxt")
        Me.ShippingCompanyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ShippingCompanyTxt.BackgroundImage = Nothing
        Me.ShippingCompanyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ShippingCompanyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShippingCompanyTxt.Name = "ShippingCompanyTxt"
        Me.ShippingCompanyTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.ShippingCompanyTxt, resources.GetString("ShippingCompanyTxt.ToolTip"))
        '
        'ShipViaCmb
        '
        Me.ShipViaCmb.AccessibleDescription = Nothing
        Me.ShipViaCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipViaCmb, "ShipViaCmb")
        Me.ShipViaCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ShipViaCmb.BackgroundImage = Nothing
        Me.ShipViaCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShipViaCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipViaCmb.Name = "ShipViaCmb"
        Me.ToolTip1.SetToolTip(Me.ShipViaCmb, resources.GetString("ShipViaCmb.ToolTip"))
        '
        'ProfitFrame
        '
        Me.ProfitFrame.AccessibleDescription = Nothing
        Me.ProfitFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.ProfitFrame, "ProfitFrame")
        Me.ProfitFrame.BackColor = System.Drawing.Color.Gainsboro
        Me.ProfitFrame.BackgroundImage = Nothing
        Me.ProfitFrame.Controls.Add(Me.UnitCostLbl)
        Me.ProfitFrame.Controls.Add(Me.Label27)
        Me.ProfitFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProfitFrame.Name = "ProfitFrame"
        Me.ProfitFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ProfitFrame, resources.GetString("ProfitFrame.ToolTip"))
        '
        'UnitCostLbl
        '
        Me.UnitCostLbl.AccessibleDescription = Nothing
        Me.UnitCostLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.UnitCostLbl, "UnitCostLbl")
        Me.UnitCostLbl.BackColor = System.Drawing.SystemColors.Window
        Me.UnitCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitCostLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitCostLbl.ForeColor = System.Drawing.Color.Black
        Me.UnitCostLbl.Name = "UnitCostLbl"
        Me.ToolTip1.SetToolTip(Me.UnitCostLbl, resources.GetString("UnitCostLbl.ToolTip"))
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Name = "Label27"
        Me.ToolTip1.SetToolTip(Me.Label27, resources.GetString("Label27.ToolTip"))
        '
        'SalesPersonCmb
        '
        Me.SalesPersonCmb.AccessibleDescription = Nothing
        Me.SalesPersonCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesPersonCmb, "SalesPersonCmb")
        Me.SalesPersonCmb.BackColor = System.Drawing.SystemColors.Window
        Me.SalesPersonCmb.BackgroundImage = Nothing
        Me.SalesPersonCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesPersonCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SalesPersonCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SalesPersonCmb.Name = "SalesPersonCmb"
        Me.SalesPersonCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.SalesPersonCmb, resources.GetString("SalesPersonCmb.ToolTip"))
        '
        'ButtonFrame
        '
        Me.ButtonFrame.AccessibleDescription = Nothing
        Me.ButtonFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonFrame, "ButtonFrame")
        Me.ButtonFrame.BackColor = System.Drawing.Color.Gainsboro
        Me.ButtonFrame.BackgroundImage = Nothing
        Me.ButtonFrame.Controls.Add(Me.CreateSalesOrderCmd)
        Me.ButtonFrame.Controls.Add(Me.DeleteSalesOrderCmd)
        Me.ButtonFrame.Controls.Add(Me.NewCmd)
        Me.ButtonFrame.Controls.Add(Me.EditCmd)
        Me.ButtonFrame.Controls.Add(Me.DelCmd)
        Me.ButtonFrame.Controls.Add(Me.AddCmd)
        Me.ButtonFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonFrame.Name = "ButtonFrame"
        Me.ButtonFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ButtonFrame, resources.GetString("ButtonFrame.ToolTip"))
        '
        'CreateSalesOrderCmd
        '
        Me.CreateSalesOrderCmd.AccessibleDescription = Nothing
        Me.CreateSalesOrderCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CreateSalesOrderCmd, "CreateSalesOrderCmd")
        Me.CreateSalesOrderCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CreateSalesOrderCmd.BackgroundImage = Nothing
        Me.CreateSalesOrderCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CreateSalesOrderCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreateSalesOrderCmd.Name = "CreateSalesOrderCmd"
        Me.ToolTip1.SetToolTip(Me.CreateSalesOrderCmd, resources.GetString("CreateSalesOrderCmd.ToolTip"))
        Me.CreateSalesOrderCmd.UseVisualStyleBackColor = False
        '
        'DeleteSalesOrderCmd
        '
        Me.DeleteSalesOrderCmd.AccessibleDescription = Nothing
        Me.DeleteSalesOrderCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DeleteSalesOrderCmd, "DeleteSalesOrderCmd")
        Me.DeleteSalesOrderCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteSalesOrderCmd.BackgroundImage = Nothing
        Me.DeleteSalesOrderCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteSalesOrderCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteSalesOrderCmd.Name = "DeleteSalesOrderCmd"
        Me.ToolTip1.SetToolTip(Me.DeleteSalesOrderCmd, resources.GetString("DeleteSalesOrderCmd.ToolTip"))
        Me.DeleteSalesOrderCmd.UseVisualStyleBackColor = False
        '
        'NewCmd
        '
        Me.NewCmd.AccessibleDescription = Nothing
        Me.NewCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.NewCmd, "NewCmd")
        Me.NewCmd.BackColor = System.Drawing.SystemColors.Control
        Me.NewCmd.BackgroundImage = Nothing
        Me.NewCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.NewCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NewCmd.Name = "NewCmd"
        Me.ToolTip1.SetToolTip(Me.NewCmd, resources.GetString("NewCmd.ToolTip"))
        Me.NewCmd.UseVisualStyleBackColor = False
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
        'DelCmd
        '
        Me.DelCmd.AccessibleDescription = Nothing
        Me.DelCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DelCmd, "DelCmd")
        Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DelCmd.BackgroundImage = Nothing
        Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DelCmd.Name = "DelCmd"
        Me.ToolTip1.SetToolTip(Me.DelCmd, resources.GetString("DelCmd.ToolTip"))
        Me.DelCmd.UseVisualStyleBackColor = False
        '
        'AddCmd
        '
        Me.AddCmd.AccessibleDescription = Nothing
        Me.AddCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddCmd, "AddCmd")
        Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddCmd.BackgroundImage = Nothing
        Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddCmd.Name = "AddCmd"
        Me.ToolTip1.SetToolTip(Me.AddCmd, resources.GetString("AddCmd.ToolTip"))
        Me.AddCmd.UseVisualStyleBackColor = False
        '
        'TrackingNumTxt
        '
        Me.TrackingNumTxt.AcceptsReturn = True
        Me.TrackingNumTxt.AccessibleDescription = Nothing
        Me.TrackingNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.TrackingNumTxt, "TrackingNumTxt")
        Me.TrackingNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.TrackingNumTxt.BackgroundImage = Nothing
        Me.TrackingNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TrackingNumTxt.Font = Nothing
        Me.TrackingNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TrackingNumTxt.Name = "TrackingNumTxt"
        Me.TrackingNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TrackingNumTxt, resources.GetString("TrackingNumTxt.ToolTip"))
        '
        'TermsCmb
        '
        Me.TermsCmb.AccessibleDescription = Nothing
        Me.TermsCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.TermsCmb, "TermsCmb")
        Me.TermsCmb.BackColor = System.Drawing.SystemColors.Window
        Me.TermsCmb.BackgroundImage = Nothing
        Me.TermsCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.TermsCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TermsCmb.Name = "TermsCmb"
        Me.ToolTip1.SetToolTip(Me.TermsCmb, resources.GetString("TermsCmb.ToolTip"))
        '
        'FobPointCmb
        '
        Me.FobPointCmb.AccessibleDescription = Nothing
        Me.FobPointCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.FobPointCmb, "FobPointCmb")
        Me.FobPointCmb.BackColor = System.Drawing.SystemColors.Window
        Me.FobPointCmb.BackgroundImage = Nothing
        Me.FobPointCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.FobPointCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FobPointCmb.Name = "FobPointCmb"
        Me.ToolTip1.SetToolTip(Me.FobPointCmb, resources.GetString("FobPointCmb.ToolTip"))
        '
        'SearchByFrame
        '
        Me.SearchByFrame.AccessibleDescription = Nothing
        Me.SearchByFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.SearchByFrame, "SearchByFrame")
        Me.SearchByFrame.BackColor = System.Drawing.Color.Gainsboro
        Me.SearchByFrame.BackgroundImage = Nothing
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.SearchByFrame.Controls.Add(Me.CustomerNameOpt)
        Me.SearchByFrame.Controls.Add(Me.SalesPersonOpt)
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearchByFrame.Controls.Add(Me.CustomerNumOpt)
        Me.SearchByFrame.Controls.Add(Me.SalesOrderOpt)
        Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SearchByFrame, resources.GetString("SearchByFrame.ToolTip"))
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.AccessibleDescription = Nothing
        Me.ManfNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfNumOpt, "ManfNumOpt")
        Me.ManfNumOpt.BackColor = System.Drawing.Color.Gainsboro
        Me.ManfNumOpt.BackgroundImage = Nothing
        Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ManfNumOpt, resources.GetString("ManfNumOpt.ToolTip"))
        Me.ManfNumOpt.UseVisualStyleBackColor = False
        '
        'CustomerNameOpt
        '
        Me.CustomerNameOpt.AccessibleDescription = Nothing
        Me.CustomerNameOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerNameOpt, "CustomerNameOpt")
        Me.CustomerNameOpt.BackColor = System.Drawing.Color.Gainsboro
        Me.CustomerNameOpt.BackgroundImage = Nothing
        Me.CustomerNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomerNameOpt.Name = "CustomerNameOpt"
        Me.CustomerNameOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CustomerNameOpt, resources.GetString("CustomerNameOpt.ToolTip"))
        Me.CustomerNameOpt.UseVisualStyleBackColor = False
        '
        'SalesPersonOpt
        '
        Me.SalesPersonOpt.AccessibleDescription = Nothing
        Me.SalesPersonOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesPersonOpt, "SalesPersonOpt")
        Me.SalesPersonOpt.BackColor = System.Drawing.Color.Gainsboro
        Me.SalesPersonOpt.BackgroundImage = Nothing
        Me.SalesPersonOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesPersonOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesPersonOpt.Name = "SalesPersonOpt"
        Me.SalesPersonOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.SalesPersonOpt, resources.GetString("SalesPersonOpt.ToolTip"))
        Me.SalesPersonOpt.UseVisualStyleBackColor = False
        '
        'PartNameOpt
        '
        Me.PartNameOpt.AccessibleDescription = Nothing
        Me.PartNameOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.PartNameOpt, "PartNameOpt")
        Me.PartNameOpt.BackColor = System.Drawing.Color.Gainsboro
        Me.PartNameOpt.BackgroundImage = Nothing
        Me.PartNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.PartNameOpt, resources.GetString("PartNameOpt.ToolTip"))
        Me.PartNameOpt.UseVisualStyleBackColor = False
        '
        'StockNumOpt
        '
        Me.StockNumOpt.AccessibleDescription = Nothing
        Me.StockNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.StockNumOpt, "StockNumOpt")
        Me.StockNumOpt.BackColor = System.Drawing.Color.Gainsboro
        Me.StockNumOpt.BackgroundImage = Nothing
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.StockNumOpt, resources.GetString("StockNumOpt.ToolTip"))
        Me.StockNumOpt.UseVisualStyleBackColor = False
        '
        'CustomerNumOpt
        '
        Me.CustomerNumOpt.AccessibleDescription = Nothing
        Me.CustomerNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerNumOpt, "CustomerNumOpt")
        Me.CustomerNumOpt.BackColor = System.Drawing.Color.Gainsboro
        Me.CustomerNumOpt.BackgroundImage = Nothing
        Me.CustomerNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomerNumOpt.Name = "CustomerNumOpt"
        Me.CustomerNumOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CustomerNumOpt, resources.GetString("CustomerNumOpt.ToolTip"))
        Me.CustomerNumOpt.UseVisualStyleBackColor = False
        '
        'SalesOrderOpt
        '
        Me.SalesOrderOpt.AccessibleDescription = Nothing
        Me.SalesOrderOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesOrderOpt, "SalesOrderOpt")
        Me.SalesOrderOpt.BackColor = System.Drawing.Color.Gainsboro
        Me.SalesOrderOpt.BackgroundImage = Nothing
        Me.SalesOrderOpt.Checked = True
        Me.SalesOrderOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesOrderOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesOrderOpt.Name = "SalesOrderOpt"
        Me.SalesOrderOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.SalesOrderOpt, resources.GetString("SalesOrderOpt.ToolTip"))
        Me.SalesOrderOpt.UseVisualStyleBackColor = False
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
        'SalesOrderLst
        '
        Me.SalesOrderLst.AccessibleDescription = Nothing
        Me.SalesOrderLst.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesOrderLst, "SalesOrderLst")
        Me.SalesOrderLst.BackColor = System.Drawing.SystemColors.Window
        Me.SalesOrderLst.BackgroundImage = Nothing
        Me.SalesOrderLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesOrderLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SalesOrderLst.Name = "SalesOrderLst"
        Me.ToolTip1.SetToolTip(Me.SalesOrderLst, resources.GetString("SalesOrderLst.ToolTip"))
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
        'ShippingCostTxt
        '
        Me.ShippingCostTxt.AcceptsReturn = True
        Me.ShippingCostTxt.AccessibleDescription = Nothing
        Me.ShippingCostTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ShippingCostTxt, "ShippingCostTxt")
        Me.ShippingCostTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ShippingCostTxt.BackgroundImage = Nothing
        Me.ShippingCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ShippingCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShippingCostTxt.Name = "ShippingCostTxt"
        Me.ShippingCostTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.ShippingCostTxt, resources.GetString("ShippingCostTxt.ToolTip"))
        '
        'TotalPriceTxt
        '
        Me.TotalPriceTxt.AcceptsReturn = True
        Me.TotalPriceTxt.AccessibleDescription = Nothing
        Me.TotalPriceTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalPriceTxt, "TotalPriceTxt")
        Me.TotalPriceTxt.BackColor = System.Drawing.SystemColors.Window
        Me.TotalPriceTxt.BackgroundImage = Nothing
        Me.TotalPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TotalPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TotalPriceTxt.Name = "TotalPriceTxt"
        Me.ToolTip1.SetToolTip(Me.TotalPriceTxt, resources.GetString("TotalPriceTxt.ToolTip"))
        '
        'UnitPriceTxt
        '
        Me.UnitPriceTxt.AcceptsReturn = True
        Me.UnitPriceTxt.AccessibleDescription = Nothing
        Me.UnitPriceTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.UnitPriceTxt, "UnitPriceTxt")
        Me.UnitPriceTxt.BackColor = System.Drawing.SystemColors.Window
        Me.UnitPriceTxt.BackgroundImage = Nothing
        Me.UnitPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UnitPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UnitPriceTxt.Name = "UnitPriceTxt"
        Me.UnitPriceTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.UnitPriceTxt, resources.GetString("UnitPriceTxt.ToolTip"))
        '
        'QtyTxt
        '
        Me.QtyTxt.AcceptsReturn = True
        Me.QtyTxt.AccessibleDescription = Nothing
        Me.QtyTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyTxt, "QtyTxt")
        Me.QtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.QtyTxt.BackgroundImage = Nothing
        Me.QtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyTxt.Name = "QtyTxt"
        Me.QtyTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.QtyTxt, resources.GetString("QtyTxt.ToolTip"))
        '
        'StockNumLst
        '
        Me.StockNumLst.AccessibleDescription = Nothing
        Me.StockNumLst.AccessibleName = Nothing
        resources.ApplyResources(Me.StockNumLst, "StockNumLst")
        Me.StockNumLst.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumLst.BackgroundImage = Nothing
        Me.StockNumLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockNumLst.Name = "StockNumLst"
        Me.ToolTip1.SetToolTip(Me.StockNumLst, resources.GetString("StockNumLst.ToolTip"))
        '
        'ServiceCmb
        '
        Me.ServiceCmb.AccessibleDescription = Nothing
        Me.ServiceCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ServiceCmb, "ServiceCmb")
        Me.ServiceCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ServiceCmb.BackgroundImage = Nothing
        Me.ServiceCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ServiceCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ServiceCmb.Name = "ServiceCmb"
        Me.ToolTip1.SetToolTip(Me.ServiceCmb, resources.GetString("ServiceCmb.ToolTip"))
        '
        'DateTxt
        '
        Me.DateTxt.AcceptsReturn = True
        Me.DateTxt.AccessibleDescription = Nothing
        Me.DateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTxt, "DateTxt")
        Me.DateTxt.BackColor = System.Drawing.SystemColors.Window
        Me.DateTxt.BackgroundImage = Nothing
        Me.DateTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DateTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateTxt.Name = "DateTxt"
        Me.ToolTip1.SetToolTip(Me.DateTxt, resources.GetString("DateTxt.ToolTip"))
        '
        'CustomerOrderTxt
        '
        Me.CustomerOrderTxt.AcceptsReturn = True
        Me.CustomerOrderTxt.AccessibleDescription = Nothing
        Me.CustomerOrderTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerOrderTxt, "CustomerOrderTxt")
        Me.CustomerOrderTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CustomerOrderTxt.BackgroundImage = Nothing
        Me.CustomerOrderTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CustomerOrderTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomerOrderTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomerOrderTxt.Name = "CustomerOrderTxt"
        Me.CustomerOrderTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CustomerOrderTxt, resources.GetString("CustomerOrderTxt.ToolTip"))
        '
        'SalesOrderTxt
        '
        Me.SalesOrderTxt.AcceptsReturn = True
        Me.SalesOrderTxt.AccessibleDescription = Nothing
        Me.SalesOrderTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesOrderTxt, "SalesOrderTxt")
        Me.SalesOrderTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SalesOrderTxt.BackgroundImage = Nothing
        Me.SalesOrderTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SalesOrderTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SalesOrderTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SalesOrderTxt.Name = "SalesOrderTxt"
        Me.SalesOrderTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.SalesOrderTxt, resources.GetString("SalesOrderTxt.ToolTip"))
        '
        'AccountNumLbl1
        '
        Me.AccountNumLbl1.AccessibleDescription = Nothing
        Me.AccountNumLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNumLbl1, "AccountNumLbl1")
        Me.AccountNumLbl1.BackColor = System.Drawing.Color.Gainsboro
        Me.AccountNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNumLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccountNumLbl1.Name = "AccountNumLbl1"
        Me.ToolTip1.SetToolTip(Me.AccountNumLbl1, resources.GetString("AccountNumLbl1.ToolTip"))
        '
        'AccountNumLbl
        '
        Me.AccountNumLbl.AccessibleDescription = Nothing
        Me.AccountNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNumLbl, "AccountNumLbl")
        Me.AccountNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AccountNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AccountNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNumLbl.ForeColor = System.Drawing.Color.Black
        Me.AccountNumLbl.Name = "AccountNumLbl"
        Me.ToolTip1.SetToolTip(Me.AccountNumLbl, resources.GetString("AccountNumLbl.ToolTip"))
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.BackColor = System.Drawing.Color.Gainsboro
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Name = "Label36"
        Me.ToolTip1.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        '
        'TotalSalesTaxLbl
        '
        Me.TotalSalesTaxLbl.AccessibleDescription = Nothing
        Me.TotalSalesTaxLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalSalesTaxLbl, "TotalSalesTaxLbl")
        Me.TotalSalesTaxLbl.BackColor = System.Drawing.SystemColors.Window
        Me.TotalSalesTaxLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalSalesTaxLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalSalesTaxLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TotalSalesTaxLbl.Name = "TotalSalesTaxLbl"
        Me.ToolTip1.SetToolTip(Me.TotalSalesTaxLbl, resources.GetString("TotalSalesTaxLbl.ToolTip"))
        '
        'SalesTaxLbl
        '
        Me.SalesTaxLbl.AccessibleDescription = Nothing
        Me.SalesTaxLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesTaxLbl, "SalesTaxLbl")
        Me.SalesTaxLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.SalesTaxLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesTaxLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesTaxLbl.Name = "SalesTaxLbl"
        Me.ToolTip1.SetToolTip(Me.SalesTaxLbl, resources.GetString("SalesTaxLbl.ToolTip"))
        '
        'TaxableLbl
        '
        Me.TaxableLbl.AccessibleDescription = Nothing
        Me.TaxableLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TaxableLbl, "TaxableLbl")
        Me.TaxableLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.TaxableLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TaxableLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TaxableLbl.Name = "TaxableLbl"
        Me.ToolTip1.SetToolTip(Me.TaxableLbl, resources.GetString("TaxableLbl.ToolTip"))
        '
        'TemplateNum
        '
        Me.TemplateNum.AccessibleDescription = Nothing
        Me.TemplateNum.AccessibleName = Nothing
        resources.ApplyResources(Me.TemplateNum, "TemplateNum")
        Me.TemplateNum.BackColor = System.Drawing.Color.Gainsboro
        Me.TemplateNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.TemplateNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TemplateNum.Name = "TemplateNum"
        Me.ToolTip1.SetToolTip(Me.TemplateNum, resources.GetString("TemplateNum.ToolTip"))
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        Me.ToolTip1.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
        '
        'TextLbl1
        '
        Me.TextLbl1.AccessibleDescription = Nothing
        Me.TextLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextLbl1, "TextLbl1")
        Me.TextLbl1.BackColor = System.Drawing.Color.Gainsboro
        Me.TextLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLbl1.Name = "TextLbl1"
        Me.ToolTip1.SetToolTip(Me.TextLbl1, resources.GetString("TextLbl1.ToolTip"))
        '
        'ExpDateLbl
        '
        Me.ExpDateLbl.AccessibleDescription = Nothing
        Me.ExpDateLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ExpDateLbl, "ExpDateLbl")
        Me.ExpDateLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.ExpDateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExpDateLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExpDateLbl.Name = "ExpDateLbl"
        Me.ToolTip1.SetToolTip(Me.ExpDateLbl, resources.GetString("ExpDateLbl.ToolTip"))
        '
        'ShipToLbl
        '
        Me.ShipToLbl.AccessibleDescription = Nothing
        Me.ShipToLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipToLbl, "ShipToLbl")
        Me.ShipToLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.ShipToLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShipToLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShipToLbl.Name = "ShipToLbl"
        Me.ToolTip1.SetToolTip(Me.ShipToLbl, resources.GetString("ShipToLbl.ToolTip"))
        '
        'ShippingCompanyLbl
        '
        Me.ShippingCompanyLbl.AccessibleDescription = Nothing
        Me.ShippingCompanyLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ShippingCompanyLbl, "ShippingCompanyLbl")
        Me.ShippingCompanyLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.ShippingCompanyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShippingCompanyLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShippingCompanyLbl.Name = "ShippingCompanyLbl"
        Me.ToolTip1.SetToolTip(Me.ShippingCompanyLbl, resources.GetString("ShippingCompanyLbl.ToolTip"))
        '
        'TotalSalesCostLbl
        '
        Me.TotalSalesCostLbl.AccessibleDescription = Nothing
        Me.TotalSalesCostLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalSalesCostLbl, "TotalSalesCostLbl")
        Me.TotalSalesCostLbl.BackColor = System.Drawing.SystemColors.Window
        Me.TotalSalesCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalSalesCostLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalSalesCostLbl.ForeColor = System.Drawing.Color.Black
        Me.TotalSalesCostLbl.Name = "TotalSalesCostLbl"
        Me.ToolTip1.SetToolTip(Me.TotalSalesCostLbl, resources.GetString("TotalSalesCostLbl.ToolTip"))
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Gainsboro
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'NameLbl
        '
        Me.NameLbl.AccessibleDescription = Nothing
        Me.NameLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.NameLbl, "NameLbl")
        Me.NameLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Name = "NameLbl"
        Me.ToolTip1.SetToolTip(Me.NameLbl, resources.GetString("NameLbl.ToolTip"))
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Gainsboro
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Gainsboro
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Name = "Label20"
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        '
        'Picture1
        '
        Me.Picture1.AccessibleDescription = Nothing
        Me.Picture1.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture1, "Picture1")
        Me.Picture1.BackgroundImage = Nothing
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = Nothing
        Me.Picture1.ImageLocation = Nothing
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture1, resources.GetString("Picture1.ToolTip"))
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Gainsboro
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CommentsRTxt, resources.GetString("CommentsRTxt.ToolTip"))
        '
        'DateDuePick
        '
        Me.DateDuePick.AccessibleDescription = Nothing
        Me.DateDuePick.AccessibleName = Nothing
        resources.ApplyResources(Me.DateDuePick, "DateDuePick")
        Me.DateDuePick.BackgroundImage = Nothing
        Me.DateDuePick.CalendarFont = Nothing
        Me.DateDuePick.CustomFormat = Nothing
        Me.DateDuePick.Font = Nothing
        Me.DateDuePick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDuePick.Name = "DateDuePick"
        Me.ToolTip1.SetToolTip(Me.DateDuePick, resources.GetString("DateDuePick.ToolTip"))
        '
        'ShipToRTxt
        '
        Me.ShipToRTxt.AccessibleDescription = Nothing
        Me.ShipToRTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipToRTxt, "ShipToRTxt")
        Me.ShipToRTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ShipToRTxt.BackgroundImage = Nothing
        Me.ShipToRTxt.Font = Nothing
        Me.ShipToRTxt.Name = "ShipToRTxt"
        Me.ToolTip1.SetToolTip(Me.ShipToRTxt, resources.GetString("ShipToRTxt.ToolTip"))
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.OnePerPageOpt)
        Me.GroupBox1.Controls.Add(Me.IncludeBarcodePicturesChk)
        Me.GroupBox1.Controls.Add(Me.PrintSOCmd)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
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
        'PrintSOCmd
        '
        Me.PrintSOCmd.AccessibleDescription = Nothing
        Me.PrintSOCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintSOCmd, "PrintSOCmd")
        Me.PrintSOCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintSOCmd.BackgroundImage = Nothing
        Me.PrintSOCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintSOCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintSOCmd.Name = "PrintSOCmd"
        Me.ToolTip1.SetToolTip(Me.PrintSOCmd, resources.GetString("PrintSOCmd.ToolTip"))
        Me.PrintSOCmd.UseVisualStyleBackColor = False
        '
        'BatchCodeTxt
        '
        Me.BatchCodeTxt.AcceptsReturn = True
        Me.BatchCodeTxt.AccessibleDescription = Nothing
        Me.BatchCodeTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.BatchCodeTxt, "BatchCodeTxt")
        Me.BatchCodeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.BatchCodeTxt.BackgroundImage = Nothing
        Me.BatchCodeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BatchCodeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BatchCodeTxt.Name = "BatchCodeTxt"
        Me.BatchCodeTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.BatchCodeTxt, resources.GetString("BatchCodeTxt.ToolTip"))
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Gainsboro
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        '
        'PartRevCmb
        '
        Me.PartRevCmb.AccessibleDescription = Nothing
        Me.PartRevCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.PartRevCmb, "PartRevCmb")
        Me.PartRevCmb.BackgroundImage = Nothing
        Me.PartRevCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PartRevCmb.Font = Nothing
        Me.PartRevCmb.Name = "PartRevCmb"
        Me.ToolTip1.SetToolTip(Me.PartRevCmb, resources.GetString("PartRevCmb.ToolTip"))
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        Me.ToolTip1.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
        '
        'RevNumTxt
        '
        Me.RevNumTxt.AcceptsReturn = True
        Me.RevNumTxt.AccessibleDescription = Nothing
        Me.RevNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.RevNumTxt, "RevNumTxt")
        Me.RevNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.RevNumTxt.BackgroundImage = Nothing
        Me.RevNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RevNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RevNumTxt.Name = "RevNumTxt"
        Me.RevNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.RevNumTxt, resources.GetString("RevNumTxt.ToolTip"))
        '
        'ItemNumTxt
        '
        Me.ItemNumTxt.AcceptsReturn = True
        Me.ItemNumTxt.AccessibleDescription = Nothing
        Me.ItemNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ItemNumTxt, "ItemNumTxt")
        Me.ItemNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ItemNumTxt.BackgroundImage = Nothing
        Me.ItemNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ItemNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ItemNumTxt.Name = "ItemNumTxt"
        Me.ItemNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.ItemNumTxt, resources.GetString("ItemNumTxt.ToolTip"))
        '
        'ItemNumLbl
        '
        Me.ItemNumLbl.AccessibleDescription = Nothing
        Me.ItemNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ItemNumLbl, "ItemNumLbl")
        Me.ItemNumLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.ItemNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ItemNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ItemNumLbl.Name = "ItemNumLbl"
        Me.ToolTip1.SetToolTip(Me.ItemNumLbl, resources.GetString("ItemNumLbl.ToolTip"))
        '
        'StockNumTxt
        '
        Me.StockNumTxt.AcceptsReturn = True
        Me.StockNumTxt.AccessibleDescription = Nothing
        Me.StockNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.StockNumTxt, "StockNumTxt")
        Me.StockNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumTxt.BackgroundImage = Nothing
        Me.StockNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.StockNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StockNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockNumTxt.Name = "StockNumTxt"
        Me.StockNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.StockNumTxt, resources.GetString("StockNumTxt.ToolTip"))
        '
        'SearchAndSelectPartNumsCmd
        '
        Me.SearchAndSelectPartNumsCmd.AccessibleDescription = Nothing
        Me.SearchAndSelectPartNumsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SearchAndSelectPartNumsCmd, "SearchAndSelectPartNumsCmd")
        Me.SearchAndSelectPartNumsCmd.BackColor = System.Drawing.Color.CadetBlue
        Me.SearchAndSelectPartNumsCmd.BackgroundImage = Nothing
        Me.SearchAndSelectPartNumsCmd.Font = Nothing
        Me.SearchAndSelectPartNumsCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchAndSelectPartNumsCmd.Name = "SearchAndSelectPartNumsCmd"
        Me.ToolTip1.SetToolTip(Me.SearchAndSelectPartNumsCmd, resources.GetString("SearchAndSelectPartNumsCmd.ToolTip"))
        Me.SearchAndSelectPartNumsCmd.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.Label25, resources.GetString("Label25.ToolTip"))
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
        Me.WarehouseLbl.BackColor = System.Drawing.Color.Gainsboro
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.ToolTip1.SetToolTip(Me.WarehouseLbl, resources.GetString("WarehouseLbl.ToolTip"))
        '
        'SalesOrderFrame
        '
        Me.SalesOrderFrame.AccessibleDescription = Nothing
        Me.SalesOrderFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesOrderFrame, "SalesOrderFrame")
        Me.SalesOrderFrame.BackgroundImage = Nothing
        Me.SalesOrderFrame.Controls.Add(Me.SalesOrderNumberLbl)
        Me.SalesOrderFrame.ForeColor = System.Drawing.Color.Blue
        Me.SalesOrderFrame.Name = "SalesOrderFrame"
        Me.SalesOrderFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SalesOrderFrame, resources.GetString("SalesOrderFrame.ToolTip"))
        '
        'SalesOrderNumberLbl
        '
        Me.SalesOrderNumberLbl.AccessibleDescription = Nothing
        Me.SalesOrderNumberLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesOrderNumberLbl, "SalesOrderNumberLbl")
        Me.SalesOrderNumberLbl.ForeColor = System.Drawing.Color.Red
        Me.SalesOrderNumberLbl.Name = "SalesOrderNumberLbl"
        Me.ToolTip1.SetToolTip(Me.SalesOrderNumberLbl, resources.GetString("SalesOrderNumberLbl.ToolTip"))
        '
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.AccessibleDescription = Nothing
        Me.PartDescriptionLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PartDescriptionLbl, "PartDescriptionLbl")
        Me.PartDescriptionLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PartDescriptionLbl.BackgroundImage = Nothing
        Me.PartDescriptionLbl.Font = Nothing
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.PartDescriptionLbl.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PartDescriptionLbl, resources.GetString("PartDescriptionLbl.ToolTip"))
        '
        'PartNotInInventoryLbl
        '
        Me.PartNotInInventoryLbl.AccessibleDescription = Nothing
        Me.PartNotInInventoryLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PartNotInInventoryLbl, "PartNotInInventoryLbl")
        Me.PartNotInInventoryLbl.ForeColor = System.Drawing.Color.Red
        Me.PartNotInInventoryLbl.Name = "PartNotInInventoryLbl"
        Me.ToolTip1.SetToolTip(Me.PartNotInInventoryLbl, resources.GetString("PartNotInInventoryLbl.ToolTip"))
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
        'CommentPopupCmd
        '
        Me.CommentPopupCmd.AccessibleDescription = Nothing
        Me.CommentPopupCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CommentPopupCmd, "CommentPopupCmd")
        Me.CommentPopupCmd.BackColor = System.Drawing.Color.CadetBlue
        Me.CommentPopupCmd.BackgroundImage = Nothing
        Me.CommentPopupCmd.Font = Nothing
        Me.CommentPopupCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommentPopupCmd.Name = "CommentPopupCmd"
        Me.ToolTip1.SetToolTip(Me.CommentPopupCmd, resources.GetString("CommentPopupCmd.ToolTip"))
        Me.CommentPopupCmd.UseVisualStyleBackColor = False
        '
        'AccountNumCmb
        '
        Me.AccountNumCmb.AccessibleDescription = Nothing
        Me.AccountNumCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNumCmb, "AccountNumCmb")
        Me.AccountNumCmb.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.AccountNumCmb.BackgroundImage = Nothing
        Me.AccountNumCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AccountNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNumCmb.Name = "AccountNumCmb"
        Me.AccountNumCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.AccountNumCmb, resources.GetString("AccountNumCmb.ToolTip"))
        '
        'InvProposalOrderFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.AccountNumCmb)
        Me.Controls.Add(Me.CommentPopupCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.PartNotInInventoryLbl)
        Me.Controls.Add(Me.PartDescriptionLbl)
        Me.Controls.Add(Me.SalesOrderFrame)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.SearchAndSelectPartNumsCmd)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.AccountNumLbl)
        Me.Controls.Add(Me.ItemNumTxt)
        Me.Controls.Add(Me.ItemNumLbl)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.PartRevCmb)
        Me.Controls.Add(Me.BatchCodeTxt)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ShipToRTxt)
        Me.Controls.Add(Me.DateDuePick)
        Me.Controls.Add(Me.CommentsRTxt)
        Me.Controls.Add(Me.TaxableChk)
        Me.Controls.Add(Me.SerialNumberLst)
        Me.Controls.Add(Me.WePayShippingChk)
        Me.Controls.Add(Me.CheckNumTxt)
        Me.Controls.Add(Me.ShippingAccountNumTxt)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.BilltoDifferentAccountChk)
        Me.Controls.Add(Me.CustomerInternalStockNumTxt)
        Me.Controls.Add(Me.CreditCardNumTxt)
        Me.Controls.Add(Me.CreditCardExpTxt)
        Me.Controls.Add(Me.DropShipChk)
        Me.Controls.Add(Me.ManfPartNumTxt)
        Me.Controls.Add(Me.AddNewCustomerCmd)
        Me.Controls.Add(Me.ShippingCompanyTxt)
        Me.Controls.Add(Me.ShipViaCmb)
        Me.Controls.Add(Me.ProfitFrame)
        Me.Controls.Add(Me.SalesPersonCmb)
        Me.Controls.Add(Me.ButtonFrame)
        Me.Controls.Add(Me.TrackingNumTxt)
        Me.Controls.Add(Me.TermsCmb)
        Me.Controls.Add(Me.FobPointCmb)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.SalesOrderLst)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.ShippingCostTxt)
        Me.Controls.Add(Me.TotalPriceTxt)
        Me.Controls.Add(Me.UnitPriceTxt)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.StockNumLst)
        Me.Controls.Add(Me.ServiceCmb)
        Me.Controls.Add(Me.DateTxt)
        Me.Controls.Add(Me.CustomerOrderTxt)
        Me.Controls.Add(Me.SalesOrderTxt)
        Me.Controls.Add(Me.CustomerNameCmb)
        Me.Controls.Add(Me.DateDueTxt)
        Me.Controls.Add(Me.AccountNumLbl1)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TotalSalesTaxLbl)
        Me.Controls.Add(Me.SalesTaxLbl)
        Me.Controls.Add(Me.TaxableLbl)
        Me.Controls.Add(Me.TemplateNum)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextLbl1)
        Me.Controls.Add(Me.ExpDateLbl)
        Me.Controls.Add(Me.ShipToLbl)
        Me.Controls.Add(Me.ShippingCompanyLbl)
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
        Me.Controls.Add(Me.RevNumTxt)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "InvProposalOrderFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame1.ResumeLayout(False)
        Me.ProfitFrame.ResumeLayout(False)
        Me.ButtonFrame.ResumeLayout(False)
        Me.SearchByFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.SalesOrderFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
