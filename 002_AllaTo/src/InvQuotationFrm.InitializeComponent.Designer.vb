Partial Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvQuotationFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NonInvItemChk = New System.Windows.Forms.CheckBox
        Me.LeadTimeTxt = New System.Windows.Forms.TextBox
        Me.SupplierNameCmb = New System.Windows.Forms.ComboBox
        Me.DateShipTxt = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TaxableChk = New System.Windows.Forms.CheckBox
        Me.SellPriceFrame = New System.Windows.Forms.GroupBox
        Me.MarkedUpSellPriceTxt = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.SellPriceTxt = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.CartFrame1 = New System.Windows.Forms.GroupBox
        Me.ProductRootNum = New System.Windows.Forms.TextBox
        Me.CartFrame = New System.Windows.Forms.GroupBox
        Me.ExtenedDescriptiontTxt = New System.Windows.Forms.TextBox
        Me.CartStyleTxt = New System.Windows.Forms.TextBox
        Me.CartColorTxt = New System.Windows.Forms.TextBox
        Me.CartSizeTxt = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.SerializedChk = New System.Windows.Forms.CheckBox
        Me.RevNumTxt = New System.Windows.Forms.TextBox
        Me.WeightTxt = New System.Windows.Forms.TextBox
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.AddCategoryCmd = New System.Windows.Forms.Button
        Me.ManfPartNumCmb = New System.Windows.Forms.ComboBox
        Me.CategoryCmb = New System.Windows.Forms.ComboBox
        Me.ReOrderQtyTxt = New System.Windows.Forms.TextBox
        Me.UsageLocationTxt = New System.Windows.Forms.TextBox
        Me.CheckNumTxt = New System.Windows.Forms.TextBox
        Me.ShippingAccountNumCmb = New System.Windows.Forms.ComboBox
        Me.ShipOnAccountChk = New System.Windows.Forms.CheckBox
        Me.VendorInternalPartNumTxt = New System.Windows.Forms.TextBox
        Me.CreditCardExpTxt = New System.Windows.Forms.TextBox
        Me.CreditCardNumTxt = New System.Windows.Forms.TextBox
        Me.ManfNameCmb = New System.Windows.Forms.ComboBox
        Me.DropShipChk = New System.Windows.Forms.CheckBox
        Me.ShippingCompanyTxt = New System.Windows.Forms.TextBox
        Me.ServiceCmb = New System.Windows.Forms.ComboBox
        Me.PrintPOCmd = New System.Windows.Forms.Button
        Me.FobPointCmb = New System.Windows.Forms.ComboBox
        Me.ShipViaCmb = New System.Windows.Forms.ComboBox
        Me.TermsCmb = New System.Windows.Forms.ComboBox
        Me.TrackingNumTxt = New System.Windows.Forms.TextBox
        Me.ShippingCostTxt = New System.Windows.Forms.TextBox
        Me.PoNumTxt = New System.Windows.Forms.TextBox
        Me.TotalCostTxt = New System.Windows.Forms.TextBox
        Me.BuyerCmb = New System.Windows.Forms.ComboBox
        Me.UnitCostTxt = New System.Windows.Forms.TextBox
        Me.PoDateTxt = New System.Windows.Forms.TextBox
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.ButtonFrame = New System.Windows.Forms.GroupBox
        Me.DrawingsCmd = New System.Windows.Forms.Button
        Me.CreatePurchaseOrderCmd = New System.Windows.Forms.Button
        Me.DeleteQuoteCmd = New System.Windows.Forms.Button
        Me.Add2ndSourceCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.NewCmd = New System.Windows.Forms.Button
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.AllOpenPOOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.BuyerOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.PoNumOpt = New System.Windows.Forms.RadioButton
        Me.StockNumTxt = New System.Windows.Forms.TextBox
        Me.PartDescriptionTxt = New System.Windows.Forms.TextBox
        Me.PartDateCodeTxt = New System.Windows.Forms.TextBox
        Me.StockNumLst = New System.Windows.Forms.ListBox
        Me.AddNewVendorCmd = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.TaxableLbl = New System.Windows.Forms.Label
        Me.TotalSalesTaxLbl = New System.Windows.Forms.Label
        Me.SalesTaxLbl = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.ExpDateLbl = New System.Windows.Forms.Label
        Me.TextLbl1 = New System.Windows.Forms.Label
        Me.ShipToLbl = New System.Windows.Forms.Label
        Me.ShippingCompanyLbl = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.CancelLbl = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.TotalPoCostLbl = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateShipPick = New System.Windows.Forms.DateTimePicker
        Me.SubCategoryCmb = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.CostCodeCmb = New System.Windows.Forms.ComboBox
        Me.PurchaseOrderFrame = New System.Windows.Forms.GroupBox
        Me.PurchaseOrderNumberLbl = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.CommentsRTxt = New System.Windows.Forms.RichTextBox
        Me.ShipToRTxt = New System.Windows.Forms.RichTextBox
        Me.QuoteFooterFrame = New System.Windows.Forms.Panel
        Me.SaveDefaultQuoteFooter = New System.Windows.Forms.Button
        Me.GetDefaulfQuoteFooterCmd = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.QuoteFooterRTxt = New System.Windows.Forms.RichTextBox
        Me.EmailQuoteCmd = New System.Windows.Forms.Button
        Me.GetNewNumberCmd = New System.Windows.Forms.Button
        Me.AddNewCostCodeCmd = New System.Windows.Forms.Button
        Me.UnitsFrame = New System.Windows.Forms.GroupBox
        Me.SetUnitsCmd = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
        Me.PurchaseUnit_InventoryUnitLbl = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.InventoryUnitsLbl = New System.Windows.Forms.Label
        Me.PurchaseUnitsLbl = New System.Windows.Forms.Label
        Me.SearchAndSelectPartNumsCmd = New System.Windows.Forms.Button
        Me.SellPriceFrame.SuspendLayout()
        Me.CartFrame1.SuspendLayout()
        Me.CartFrame.SuspendLayout()
        Me.ButtonFrame.SuspendLayout()
        Me.SearchByFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PurchaseOrderFrame.SuspendLayout()
        Me.QuoteFooterFrame.SuspendLayout()
        Me.UnitsFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'NonInvItemChk
        '
        Me.NonInvItemChk.AccessibleDescription = Nothing
        Me.NonInvItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.NonInvItemChk, "NonInvItemChk")
        Me.NonInvItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.NonInvItemChk.BackgroundImage = Nothing
        Me.NonInvItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.NonInvItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NonInvItemChk.Name = "NonInvItemChk"
        Me.ToolTip1.SetToolTip(Me.NonInvItemChk, resources.GetString("NonInvItemChk.ToolTip"))
        Me.NonInvItemChk.UseVisualStyleBackColor = False
        '
        'LeadTimeTxt
        '
        Me.LeadTimeTxt.AcceptsReturn = True
        Me.LeadTimeTxt.AccessibleDescription = Nothing
        Me.LeadTimeTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.LeadTimeTxt, "LeadTimeTxt")
        Me.LeadTimeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.LeadTimeTxt.BackgroundImage = Nothing
        Me.LeadTimeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LeadTimeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LeadTimeTxt.Name = "LeadTimeTxt"
        Me.LeadTimeTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.LeadTimeTxt, resources.GetString("LeadTimeTxt.ToolTip"))
        '
        'SupplierNameCmb
        '
        Me.SupplierNameCmb.AccessibleDescription = Nothing
        Me.SupplierNameCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierNameCmb, "SupplierNameCmb")
        Me.SupplierNameCmb.BackColor = System.Drawing.SystemColors.Window
        Me.SupplierNameCmb.BackgroundImage = Nothing
        Me.SupplierNameCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SupplierNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SupplierNameCmb.Name = "SupplierNameCmb"
        Me.SupplierNameCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.SupplierNameCmb, resources.GetString("SupplierNameCmb.ToolTip"))
        '
        'DateShipTxt
        '
        Me.DateShipTxt.AcceptsReturn = True
        Me.DateShipTxt.AccessibleDescription = Nothing
        Me.DateShipTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.DateShipTxt, "DateShipTxt")
        Me.DateShipTxt.BackColor = System.Drawing.SystemColors.Window
        Me.DateShipTxt.BackgroundImage = Nothing
        Me.DateShipTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DateShipTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateShipTxt.Name = "DateShipTxt"
        Me.DateShipTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DateShipTxt, resources.GetString("DateShipTxt.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'TaxableChk
        '
        Me.TaxableChk.AccessibleDescription = Nothing
        Me.TaxableChk.AccessibleName = Nothing
        resources.ApplyResources(Me.TaxableChk, "TaxableChk")
        Me.TaxableChk.BackColor = System.Drawing.SystemColors.Control
        Me.TaxableChk.BackgroundImage = Nothing
        Me.TaxableChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.TaxableChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TaxableChk.Name = "TaxableChk"
        Me.ToolTip1.SetToolTip(Me.TaxableChk, resources.GetString("TaxableChk.ToolTip"))
        Me.TaxableChk.UseVisualStyleBackColor = False
        '
        'SellPriceFrame
        '
        Me.SellPriceFrame.AccessibleDescription = Nothing
        Me.SellPriceFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.SellPriceFrame, "SellPriceFrame")
        Me.SellPriceFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SellPriceFrame.BackgroundImage = Nothing
        Me.SellPriceFrame.Controls.Add(Me.MarkedUpSellPriceTxt)
        Me.SellPriceFrame.Controls.Add(Me.Label38)
        Me.SellPriceFrame.Controls.Add(Me.SellPriceTxt)
        Me.SellPriceFrame.Controls.Add(Me.Label34)
        Me.SellPriceFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SellPriceFrame.Name = "SellPriceFrame"
        Me.SellPriceFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SellPriceFrame, resources.GetString("SellPriceFrame.ToolTip"))
        '
        'MarkedUpSellPriceTxt
        '
        Me.MarkedUpSellPriceTxt.AcceptsReturn = True
        Me.MarkedUpSellPriceTxt.AccessibleDescription = Nothing
        Me.MarkedUpSellPriceTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.MarkedUpSellPriceTxt, "MarkedUpSellPriceTxt")
        Me.MarkedUpSellPriceTxt.BackColor = System.Drawing.SystemColors.Window
        Me.MarkedUpSellPriceTxt.BackgroundImage = Nothing
        Me.MarkedUpSellPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MarkedUpSellPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MarkedUpSellPriceTxt.Name = "MarkedUpSellPriceTxt"
        Me.MarkedUpSellPriceTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.MarkedUpSellPriceTxt, resources.GetString("MarkedUpSellPriceTxt.ToolTip"))
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = Nothing
        Me.Label38.AccessibleName = Nothing
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Name = "Label38"
        Me.ToolTip1.SetToolTip(Me.Label38, resources.GetString("Label38.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.SellPriceTxt, resources.GetString("SellPriceTxt.ToolTip"))
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = Nothing
        Me.Label34.AccessibleName = Nothing
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        '
        'CartFrame1
        '
        Me.CartFrame1.AccessibleDescription = Nothing
        Me.CartFrame1.AccessibleName = Nothing
        resources.ApplyResources(Me.CartFrame1, "CartFrame1")
        Me.CartFrame1.BackColor = System.Drawing.SystemColors.Control
        Me.CartFrame1.BackgroundImage = Nothing
        Me.CartFrame1.Controls.Add(Me.ProductRootNum)
        Me.CartFrame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CartFrame1.Name = "CartFrame1"
        Me.CartFrame1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CartFrame1, resources.GetString("CartFrame1.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.ProductRootNum, resources.GetString("ProductRootNum.ToolTip"))
        '
        'CartFrame
        '
        Me.CartFrame.AccessibleDescription = Nothing
        Me.CartFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.CartFrame, "CartFrame")
        Me.CartFrame.BackColor = System.Drawing.SystemColors.Control
        Me.CartFrame.BackgroundImage = Nothing
        Me.CartFrame.Controls.Add(Me.ExtenedDescriptiontTxt)
        Me.CartFrame.Controls.Add(Me.CartStyleTxt)
        Me.CartFrame.Controls.Add(Me.CartColorTxt)
        Me.CartFrame.Controls.Add(Me.CartSizeTxt)
        Me.CartFrame.Controls.Add(Me.Label30)
        Me.CartFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CartFrame.Name = "CartFrame"
        Me.CartFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CartFrame, resources.GetString("CartFrame.ToolTip"))
        '
        'ExtenedDescriptiontTxt
        '
        Me.ExtenedDescriptiontTxt.AcceptsReturn = True
        Me.ExtenedDescriptiontTxt.AccessibleDescription = Nothing
        Me.ExtenedDescriptiontTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ExtenedDescriptiontTxt, "ExtenedDescriptiontTxt")
        Me.ExtenedDescriptiontTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ExtenedDescriptiontTxt.BackgroundImage = Nothing
        Me.ExtenedDescriptiontTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ExtenedDescriptiontTxt.Name = "ExtenedDescriptiontTxt"
        Me.ExtenedDescriptiontTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.ExtenedDescriptiontTxt, resources.GetString("ExtenedDescriptiontTxt.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CartStyleTxt, resources.GetString("CartStyleTxt.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CartColorTxt, resources.GetString("CartColorTxt.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.CartSizeTxt, resources.GetString("CartSizeTxt.ToolTip"))
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Name = "Label30"
        Me.ToolTip1.SetToolTip(Me.Label30, resources.GetString("Label30.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.SerializedChk, resources.GetString("SerializedChk.ToolTip"))
        Me.SerializedChk.UseVisualStyleBackColor = False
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
        'WeightTxt
        '
        Me.WeightTxt.AcceptsReturn = True
        Me.WeightTxt.AccessibleDescription = Nothing
        Me.WeightTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.WeightTxt, "WeightTxt")
        Me.WeightTxt.BackColor = System.Drawing.SystemColors.Window
        Me.WeightTxt.BackgroundImage = Nothing
        Me.WeightTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.WeightTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WeightTxt.Name = "WeightTxt"
        Me.WeightTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.WeightTxt, resources.GetString("WeightTxt.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.PoNumLst, resources.GetString("PoNumLst.ToolTip"))
        '
        'AddCategoryCmd
        '
        Me.AddCategoryCmd.AccessibleDescription = Nothing
        Me.AddCategoryCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddCategoryCmd, "AddCategoryCmd")
        Me.AddCategoryCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddCategoryCmd.BackgroundImage = Nothing
        Me.AddCategoryCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddCategoryCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddCategoryCmd.Name = "AddCategoryCmd"
        Me.ToolTip1.SetToolTip(Me.AddCategoryCmd, resources.GetString("AddCategoryCmd.ToolTip"))
        Me.AddCategoryCmd.UseVisualStyleBackColor = False
        '
        'ManfPartNumCmb
        '
        Me.ManfPartNumCmb.AccessibleDescription = Nothing
        Me.ManfPartNumCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfPartNumCmb, "ManfPartNumCmb")
        Me.ManfPartNumCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumCmb.BackgroundImage = Nothing
        Me.ManfPartNumCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ManfPartNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManfPartNumCmb.Name = "ManfPartNumCmb"
        Me.ToolTip1.SetToolTip(Me.ManfPartNumCmb, resources.GetString("ManfPartNumCmb.ToolTip"))
        '
        'CategoryCmb
        '
        Me.CategoryCmb.AccessibleDescription = Nothing
        Me.CategoryCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.CategoryCmb, "CategoryCmb")
        Me.CategoryCmb.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryCmb.BackgroundImage = Nothing
        Me.CategoryCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CategoryCmb.Name = "CategoryCmb"
        Me.CategoryCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.CategoryCmb, resources.GetString("CategoryCmb.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.ReOrderQtyTxt, resources.GetString("ReOrderQtyTxt.ToolTip"))
        '
        'UsageLocationTxt
        '
        Me.UsageLocationTxt.AcceptsReturn = True
        Me.UsageLocationTxt.AccessibleDescription = Nothing
        Me.UsageLocationTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.UsageLocationTxt, "UsageLocationTxt")
        Me.UsageLocationTxt.BackColor = System.Drawing.SystemColors.Window
        Me.UsageLocationTxt.BackgroundImage = Nothing
        Me.UsageLocationTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UsageLocationTxt.Font = Nothing
        Me.UsageLocationTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UsageLocationTxt.Name = "UsageLocationTxt"
        Me.UsageLocationTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.UsageLocationTxt, resources.GetString("UsageLocationTxt.ToolTip"))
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
        'ShippingAccountNumCmb
        '
        Me.ShippingAccountNumCmb.AccessibleDescription = Nothing
        Me.ShippingAccountNumCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ShippingAccountNumCmb, "ShippingAccountNumCmb")
        Me.ShippingAccountNumCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ShippingAccountNumCmb.BackgroundImage = Nothing
        Me.ShippingAccountNumCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShippingAccountNumCmb.Font = Nothing
        Me.ShippingAccountNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShippingAccountNumCmb.Name = "ShippingAccountNumCmb"
        Me.ShippingAccountNumCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.ShippingAccountNumCmb, resources.GetString("ShippingAccountNumCmb.ToolTip"))
        '
        'ShipOnAccountChk
        '
        Me.ShipOnAccountChk.AccessibleDescription = Nothing
        Me.ShipOnAccountChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipOnAccountChk, "ShipOnAccountChk")
        Me.ShipOnAccountChk.BackColor = System.Drawing.SystemColors.Control
        Me.ShipOnAccountChk.BackgroundImage = Nothing
        Me.ShipOnAccountChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShipOnAccountChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShipOnAccountChk.Name = "ShipOnAccountChk"
        Me.ToolTip1.SetToolTip(Me.ShipOnAccountChk, resources.GetString("ShipOnAccountChk.ToolTip"))
        Me.ShipOnAccountChk.UseVisualStyleBackColor = False
        '
        'VendorInternalPartNumTxt
        '
        Me.VendorInternalPartNumTxt.AcceptsReturn = True
        Me.VendorInternalPartNumTxt.AccessibleDescription = Nothing
        Me.VendorInternalPartNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.VendorInternalPartNumTxt, "VendorInternalPartNumTxt")
        Me.VendorInternalPartNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.VendorInternalPartNumTxt.BackgroundImage = Nothing
        Me.VendorInternalPartNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VendorInternalPartNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VendorInternalPartNumTxt.Name = "VendorInternalPartNumTxt"
        Me.VendorInternalPartNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.VendorInternalPartNumTxt, resources.GetString("VendorInternalPartNumTxt.ToolTip"))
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
        'ManfNameCmb
        '
        Me.ManfNameCmb.AccessibleDescription = Nothing
        Me.ManfNameCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfNameCmb, "ManfNameCmb")
        Me.ManfNameCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ManfNameCmb.BackgroundImage = Nothing
        Me.ManfNameCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ManfNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManfNameCmb.Name = "ManfNameCmb"
        Me.ToolTip1.SetToolTip(Me.ManfNameCmb, resources.GetString("ManfNameCmb.ToolTip"))
        '
        'DropShipChk
        '
        Me.DropShipChk.AccessibleDescription = Nothing
        Me.DropShipChk.AccessibleName = Nothing
        resources.ApplyResources(Me.DropShipChk, "DropShipChk")
        Me.DropShipChk.BackColor = System.Drawing.SystemColors.Control
        Me.DropShipChk.BackgroundImage = Nothing
        Me.DropShipChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.DropShipChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DropShipChk.Name = "DropShipChk"
        Me.ToolTip1.SetToolTip(Me.DropShipChk, resources.GetString("DropShipChk.ToolTip"))
        Me.DropShipChk.UseVisualStyleBackColor = False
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
        'ServiceCmb
        '
        Me.ServiceCmb.AccessibleDescription = Nothing
        Me.ServiceCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ServiceCmb, "ServiceCmb")
        Me.ServiceCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ServiceCmb.BackgroundImage = Nothing
        Me.ServiceCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ServiceCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServiceCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ServiceCmb.Name = "ServiceCmb"
        Me.ToolTip1.SetToolTip(Me.ServiceCmb, resources.GetString("ServiceCmb.ToolTip"))
        '
        'PrintPOCmd
        '
        Me.PrintPOCmd.AccessibleDescription = Nothing
        Me.PrintPOCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintPOCmd, "PrintPOCmd")
        Me.PrintPOCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintPOCmd.BackgroundImage = Nothing
        Me.PrintPOCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintPOCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintPOCmd.Name = "PrintPOCmd"
        Me.ToolTip1.SetToolTip(Me.PrintPOCmd, resources.GetString("PrintPOCmd.ToolTip"))
        Me.PrintPOCmd.UseVisualStyleBackColor = False
        '
        'FobPointCmb
        '
        Me.FobPointCmb.AccessibleDescription = Nothing
        Me.FobPointCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.FobPointCmb, "FobPointCmb")
        Me.FobPointCmb.BackColor = System.Drawing.SystemColors.Window
        Me.FobPointCmb.BackgroundImage = Nothing
        Me.FobPointCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.FobPointCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FobPointCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FobPointCmb.Name = "FobPointCmb"
        Me.ToolTip1.SetToolTip(Me.FobPointCmb, resources.GetString("FobPointCmb.ToolTip"))
        '
        'ShipViaCmb
        '
        Me.ShipViaCmb.AccessibleDescription = Nothing
        Me.ShipViaCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipViaCmb, "ShipViaCmb")
        Me.ShipViaCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ShipViaCmb.BackgroundImage = Nothing
        Me.ShipViaCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShipViaCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ShipViaCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipViaCmb.Name = "ShipViaCmb"
        Me.ToolTip1.SetToolTip(Me.ShipViaCmb, resources.GetString("ShipViaCmb.ToolTip"))
        '
        'TermsCmb
        '
        Me.TermsCmb.AccessibleDescription = Nothing
        Me.TermsCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.TermsCmb, "TermsCmb")
        Me.TermsCmb.BackColor = System.Drawing.SystemColors.Window
        Me.TermsCmb.BackgroundImage = Nothing
        Me.TermsCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.TermsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TermsCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TermsCmb.Name = "TermsCmb"
        Me.ToolTip1.SetToolTip(Me.TermsCmb, resources.GetString("TermsCmb.ToolTip"))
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
        'PoNumTxt
        '
        Me.PoNumTxt.AcceptsReturn = True
        Me.PoNumTxt.AccessibleDescription = Nothing
        Me.PoNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PoNumTxt, "PoNumTxt")
        Me.PoNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PoNumTxt.BackgroundImage = Nothing
        Me.PoNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PoNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PoNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoNumTxt.Name = "PoNumTxt"
        Me.PoNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PoNumTxt, resources.GetString("PoNumTxt.ToolTip"))
        '
        'TotalCostTxt
        '
        Me.TotalCostTxt.AcceptsReturn = True
        Me.TotalCostTxt.AccessibleDescription = Nothing
        Me.TotalCostTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalCostTxt, "TotalCostTxt")
        Me.TotalCostTxt.BackColor = System.Drawing.SystemColors.Window
        Me.TotalCostTxt.BackgroundImage = Nothing
        Me.TotalCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TotalCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TotalCostTxt.Name = "TotalCostTxt"
        Me.TotalCostTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TotalCostTxt, resources.GetString("TotalCostTxt.ToolTip"))
        '
        'BuyerCmb
        '
        Me.BuyerCmb.AccessibleDescription = Nothing
        Me.BuyerCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.BuyerCmb, "BuyerCmb")
        Me.BuyerCmb.BackColor = System.Drawing.SystemColors.Window
        Me.BuyerCmb.BackgroundImage = Nothing
        Me.BuyerCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuyerCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BuyerCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuyerCmb.Name = "BuyerCmb"
        Me.ToolTip1.SetToolTip(Me.BuyerCmb, resources.GetString("BuyerCmb.ToolTip"))
        '
        'UnitCostTxt
        '
        Me.UnitCostTxt.AcceptsReturn = True
        Me.UnitCostTxt.AccessibleDescription = Nothing
        Me.UnitCostTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.UnitCostTxt, "UnitCostTxt")
        Me.UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
        Me.UnitCostTxt.BackgroundImage = Nothing
        Me.UnitCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UnitCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UnitCostTxt.Name = "UnitCostTxt"
        Me.UnitCostTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.UnitCostTxt, resources.GetString("UnitCostTxt.ToolTip"))
        '
        'PoDateTxt
        '
        Me.PoDateTxt.AcceptsReturn = True
        Me.PoDateTxt.AccessibleDescription = Nothing
        Me.PoDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PoDateTxt, "PoDateTxt")
        Me.PoDateTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PoDateTxt.BackgroundImage = Nothing
        Me.PoDateTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PoDateTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoDateTxt.Name = "PoDateTxt"
        Me.PoDateTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PoDateTxt, resources.GetString("PoDateTxt.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.EnterTxt, resources.GetString("EnterTxt.ToolTip"))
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
        'ButtonFrame
        '
        Me.ButtonFrame.AccessibleDescription = Nothing
        Me.ButtonFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonFrame, "ButtonFrame")
        Me.ButtonFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonFrame.BackgroundImage = Nothing
        Me.ButtonFrame.Controls.Add(Me.DrawingsCmd)
        Me.ButtonFrame.Controls.Add(Me.CreatePurchaseOrderCmd)
        Me.ButtonFrame.Controls.Add(Me.DeleteQuoteCmd)
        Me.ButtonFrame.Controls.Add(Me.Add2ndSourceCmd)
        Me.ButtonFrame.Controls.Add(Me.AddCmd)
        Me.ButtonFrame.Controls.Add(Me.DelCmd)
        Me.ButtonFrame.Controls.Add(Me.EditCmd)
        Me.ButtonFrame.Controls.Add(Me.NewCmd)
        Me.ButtonFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonFrame.Name = "ButtonFrame"
        Me.ButtonFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ButtonFrame, resources.GetString("ButtonFrame.ToolTip"))
        '
        'DrawingsCmd
        '
        Me.DrawingsCmd.AccessibleDescription = Nothing
        Me.DrawingsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DrawingsCmd, "DrawingsCmd")
        Me.DrawingsCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DrawingsCmd.BackgroundImage = Nothing
        Me.DrawingsCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DrawingsCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DrawingsCmd.Name = "DrawingsCmd"
        Me.ToolTip1.SetToolTip(Me.DrawingsCmd, resources.GetString("DrawingsCmd.ToolTip"))
        Me.DrawingsCmd.UseVisualStyleBackColor = False
        '
        'CreatePurchaseOrderCmd
        '
        Me.CreatePurchaseOrderCmd.AccessibleDescription = Nothing
        Me.CreatePurchaseOrderCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CreatePurchaseOrderCmd, "CreatePurchaseOrderCmd")
        Me.CreatePurchaseOrderCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CreatePurchaseOrderCmd.BackgroundImage = Nothing
        Me.CreatePurchaseOrderCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CreatePurchaseOrderCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreatePurchaseOrderCmd.Name = "CreatePurchaseOrderCmd"
        Me.ToolTip1.SetToolTip(Me.CreatePurchaseOrderCmd, resources.GetString("CreatePurchaseOrderCmd.ToolTip"))
        Me.CreatePurchaseOrderCmd.UseVisualStyleBackColor = False
        '
        'DeleteQuoteCmd
        '
        Me.DeleteQuoteCmd.AccessibleDescription = Nothing
        Me.DeleteQuoteCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DeleteQuoteCmd, "DeleteQuoteCmd")
        Me.DeleteQuoteCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteQuoteCmd.BackgroundImage = Nothing
        Me.DeleteQuoteCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteQuoteCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteQuoteCmd.Name = "DeleteQuoteCmd"
        Me.ToolTip1.SetToolTip(Me.DeleteQuoteCmd, resources.GetString("DeleteQuoteCmd.ToolTip"))
        Me.DeleteQuoteCmd.UseVisualStyleBackColor = False
        '
        'Add2ndSourceCmd
        '
        Me.Add2ndSourceCmd.AccessibleDescription = Nothing
        Me.Add2ndSourceCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.Add2ndSourceCmd, "Add2ndSourceCmd")
        Me.Add2ndSourceCmd.BackColor = System.Drawing.SystemColors.Control
        Me.Add2ndSourceCmd.BackgroundImage = Nothing
        Me.Add2ndSourceCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add2ndSourceCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Add2ndSourceCmd.Name = "Add2ndSourceCmd"
        Me.ToolTip1.SetToolTip(Me.Add2ndSourceCmd, resources.GetString("Add2ndSourceCmd.ToolTip"))
        Me.Add2ndSourceCmd.UseVisualStyleBackColor = False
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
        'SearchByFrame
        '
        Me.SearchByFrame.AccessibleDescription = Nothing
        Me.SearchByFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.SearchByFrame, "SearchByFrame")
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.BackgroundImage = Nothing
        Me.SearchByFrame.Controls.Add(Me.AllOpenPOOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.SearchByFrame.Controls.Add(Me.BuyerOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.SearchByFrame.Controls.Add(Me.PoNumOpt)
        Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SearchByFrame, resources.GetString("SearchByFrame.ToolTip"))
        '
        'AllOpenPOOpt
        '
        Me.AllOpenPOOpt.AccessibleDescription = Nothing
        Me.AllOpenPOOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.AllOpenPOOpt, "AllOpenPOOpt")
        Me.AllOpenPOOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AllOpenPOOpt.BackgroundImage = Nothing
        Me.AllOpenPOOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllOpenPOOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllOpenPOOpt.Name = "AllOpenPOOpt"
        Me.AllOpenPOOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.AllOpenPOOpt, resources.GetString("AllOpenPOOpt.ToolTip"))
        Me.AllOpenPOOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.ManfNameOpt, resources.GetString("ManfNameOpt.ToolTip"))
        Me.ManfNameOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.StockNumOpt, resources.GetString("StockNumOpt.ToolTip"))
        Me.StockNumOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.PartNameOpt, resources.GetString("PartNameOpt.ToolTip"))
        Me.PartNameOpt.UseVisualStyleBackColor = False
        '
        'BuyerOpt
        '
        Me.BuyerOpt.AccessibleDescription = Nothing
        Me.BuyerOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.BuyerOpt, "BuyerOpt")
        Me.BuyerOpt.BackColor = System.Drawing.SystemColors.Control
        Me.BuyerOpt.BackgroundImage = Nothing
        Me.BuyerOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuyerOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuyerOpt.Name = "BuyerOpt"
        Me.BuyerOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.BuyerOpt, resources.GetString("BuyerOpt.ToolTip"))
        Me.BuyerOpt.UseVisualStyleBackColor = False
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.AccessibleDescription = Nothing
        Me.ManfNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfNumOpt, "ManfNumOpt")
        Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNumOpt.BackgroundImage = Nothing
        Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ManfNumOpt, resources.GetString("ManfNumOpt.ToolTip"))
        Me.ManfNumOpt.UseVisualStyleBackColor = False
        '
        'PoNumOpt
        '
        Me.PoNumOpt.AccessibleDescription = Nothing
        Me.PoNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.PoNumOpt, "PoNumOpt")
        Me.PoNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PoNumOpt.BackgroundImage = Nothing
        Me.PoNumOpt.Checked = True
        Me.PoNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PoNumOpt.Name = "PoNumOpt"
        Me.PoNumOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.PoNumOpt, resources.GetString("PoNumOpt.ToolTip"))
        Me.PoNumOpt.UseVisualStyleBackColor = False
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
        'PartDescriptionTxt
        '
        Me.PartDescriptionTxt.AcceptsReturn = True
        Me.PartDescriptionTxt.AccessibleDescription = Nothing
        Me.PartDescriptionTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PartDescriptionTxt, "PartDescriptionTxt")
        Me.PartDescriptionTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PartDescriptionTxt.BackgroundImage = Nothing
        Me.PartDescriptionTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PartDescriptionTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartDescriptionTxt.Name = "PartDescriptionTxt"
        Me.PartDescriptionTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PartDescriptionTxt, resources.GetString("PartDescriptionTxt.ToolTip"))
        '
        'PartDateCodeTxt
        '
        Me.PartDateCodeTxt.AcceptsReturn = True
        Me.PartDateCodeTxt.AccessibleDescription = Nothing
        Me.PartDateCodeTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PartDateCodeTxt, "PartDateCodeTxt")
        Me.PartDateCodeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PartDateCodeTxt.BackgroundImage = Nothing
        Me.PartDateCodeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PartDateCodeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartDateCodeTxt.Name = "PartDateCodeTxt"
        Me.PartDateCodeTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PartDateCodeTxt, resources.GetString("PartDateCodeTxt.ToolTip"))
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
        'AddNewVendorCmd
        '
        Me.AddNewVendorCmd.AccessibleDescription = Nothing
        Me.AddNewVendorCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddNewVendorCmd, "AddNewVendorCmd")
        Me.AddNewVendorCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewVendorCmd.BackgroundImage = Nothing
        Me.AddNewVendorCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddNewVendorCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewVendorCmd.Name = "AddNewVendorCmd"
        Me.ToolTip1.SetToolTip(Me.AddNewVendorCmd, resources.GetString("AddNewVendorCmd.ToolTip"))
        Me.AddNewVendorCmd.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = Nothing
        Me.Label35.AccessibleName = Nothing
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Name = "Label35"
        Me.ToolTip1.SetToolTip(Me.Label35, resources.GetString("Label35.ToolTip"))
        '
        'TaxableLbl
        '
        Me.TaxableLbl.AccessibleDescription = Nothing
        Me.TaxableLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TaxableLbl, "TaxableLbl")
        Me.TaxableLbl.BackColor = System.Drawing.SystemColors.Control
        Me.TaxableLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TaxableLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TaxableLbl.Name = "TaxableLbl"
        Me.ToolTip1.SetToolTip(Me.TaxableLbl, resources.GetString("TaxableLbl.ToolTip"))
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
        Me.SalesTaxLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SalesTaxLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesTaxLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesTaxLbl.Name = "SalesTaxLbl"
        Me.ToolTip1.SetToolTip(Me.SalesTaxLbl, resources.GetString("SalesTaxLbl.ToolTip"))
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
        'Label33
        '
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        Me.ToolTip1.SetToolTip(Me.Label33, resources.GetString("Label33.ToolTip"))
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Name = "Label31"
        Me.ToolTip1.SetToolTip(Me.Label31, resources.GetString("Label31.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label27, resources.GetString("Label27.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        '
        'ExpDateLbl
        '
        Me.ExpDateLbl.AccessibleDescription = Nothing
        Me.ExpDateLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ExpDateLbl, "ExpDateLbl")
        Me.ExpDateLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ExpDateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExpDateLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExpDateLbl.Name = "ExpDateLbl"
        Me.ToolTip1.SetToolTip(Me.ExpDateLbl, resources.GetString("ExpDateLbl.ToolTip"))
        '
        'TextLbl1
        '
        Me.TextLbl1.AccessibleDescription = Nothing
        Me.TextLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextLbl1, "TextLbl1")
        Me.TextLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.TextLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextLbl1.Name = "TextLbl1"
        Me.ToolTip1.SetToolTip(Me.TextLbl1, resources.GetString("TextLbl1.ToolTip"))
        '
        'ShipToLbl
        '
        Me.ShipToLbl.AccessibleDescription = Nothing
        Me.ShipToLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipToLbl, "ShipToLbl")
        Me.ShipToLbl.BackColor = System.Drawing.SystemColors.Control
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
        Me.ShippingCompanyLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ShippingCompanyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShippingCompanyLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShippingCompanyLbl.Name = "ShippingCompanyLbl"
        Me.ToolTip1.SetToolTip(Me.ShippingCompanyLbl, resources.GetString("ShippingCompanyLbl.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'CancelLbl
        '
        Me.CancelLbl.AccessibleDescription = Nothing
        Me.CancelLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.CancelLbl, "CancelLbl")
        Me.CancelLbl.BackColor = System.Drawing.SystemColors.Control
        Me.CancelLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelLbl.ForeColor = System.Drawing.Color.Red
        Me.CancelLbl.Name = "CancelLbl"
        Me.ToolTip1.SetToolTip(Me.CancelLbl, resources.GetString("CancelLbl.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'TotalPoCostLbl
        '
        Me.TotalPoCostLbl.AccessibleDescription = Nothing
        Me.TotalPoCostLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalPoCostLbl, "TotalPoCostLbl")
        Me.TotalPoCostLbl.BackColor = System.Drawing.SystemColors.Window
        Me.TotalPoCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalPoCostLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalPoCostLbl.ForeColor = System.Drawing.Color.Black
        Me.TotalPoCostLbl.Name = "TotalPoCostLbl"
        Me.ToolTip1.SetToolTip(Me.TotalPoCostLbl, resources.GetString("TotalPoCostLbl.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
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
        'NameLbl
        '
        Me.NameLbl.AccessibleDescription = Nothing
        Me.NameLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.NameLbl, "NameLbl")
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Name = "NameLbl"
        Me.ToolTip1.SetToolTip(Me.NameLbl, resources.GetString("NameLbl.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'DateShipPick
        '
        Me.DateShipPick.AccessibleDescription = Nothing
        Me.DateShipPick.AccessibleName = Nothing
        resources.ApplyResources(Me.DateShipPick, "DateShipPick")
        Me.DateShipPick.BackgroundImage = Nothing
        Me.DateShipPick.CalendarFont = Nothing
        Me.DateShipPick.CustomFormat = Nothing
        Me.DateShipPick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateShipPick.Name = "DateShipPick"
        Me.ToolTip1.SetToolTip(Me.DateShipPick, resources.GetString("DateShipPick.ToolTip"))
        '
        'SubCategoryCmb
        '
        Me.SubCategoryCmb.AccessibleDescription = Nothing
        Me.SubCategoryCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.SubCategoryCmb, "SubCategoryCmb")
        Me.SubCategoryCmb.BackColor = System.Drawing.SystemColors.Window
        Me.SubCategoryCmb.BackgroundImage = Nothing
        Me.SubCategoryCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubCategoryCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SubCategoryCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubCategoryCmb.Name = "SubCategoryCmb"
        Me.SubCategoryCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.SubCategoryCmb, resources.GetString("SubCategoryCmb.ToolTip"))
        '
        'Label37
        '
        Me.Label37.AccessibleDescription = Nothing
        Me.Label37.AccessibleName = Nothing
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Name = "Label37"
        Me.ToolTip1.SetToolTip(Me.Label37, resources.GetString("Label37.ToolTip"))
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = Nothing
        Me.Label39.AccessibleName = Nothing
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Name = "Label39"
        Me.ToolTip1.SetToolTip(Me.Label39, resources.GetString("Label39.ToolTip"))
        '
        'CostCodeCmb
        '
        Me.CostCodeCmb.AccessibleDescription = Nothing
        Me.CostCodeCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.CostCodeCmb, "CostCodeCmb")
        Me.CostCodeCmb.BackColor = System.Drawing.SystemColors.Window
        Me.CostCodeCmb.BackgroundImage = Nothing
        Me.CostCodeCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CostCodeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CostCodeCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CostCodeCmb.Name = "CostCodeCmb"
        Me.ToolTip1.SetToolTip(Me.CostCodeCmb, resources.GetString("CostCodeCmb.ToolTip"))
        '
        'PurchaseOrderFrame
        '
        Me.PurchaseOrderFrame.AccessibleDescription = Nothing
        Me.PurchaseOrderFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseOrderFrame, "PurchaseOrderFrame")
        Me.PurchaseOrderFrame.BackgroundImage = Nothing
        Me.PurchaseOrderFrame.Controls.Add(Me.PurchaseOrderNumberLbl)
        Me.PurchaseOrderFrame.ForeColor = System.Drawing.Color.Blue
        Me.PurchaseOrderFrame.Name = "PurchaseOrderFrame"
        Me.PurchaseOrderFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PurchaseOrderFrame, resources.GetString("PurchaseOrderFrame.ToolTip"))
        '
        'PurchaseOrderNumberLbl
        '
        Me.PurchaseOrderNumberLbl.AccessibleDescription = Nothing
        Me.PurchaseOrderNumberLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseOrderNumberLbl, "PurchaseOrderNumberLbl")
        Me.PurchaseOrderNumberLbl.ForeColor = System.Drawing.Color.Red
        Me.PurchaseOrderNumberLbl.Name = "PurchaseOrderNumberLbl"
        Me.ToolTip1.SetToolTip(Me.PurchaseOrderNumberLbl, resources.GetString("PurchaseOrderNumberLbl.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        '
        'CommentsRTxt
        '
        Me.CommentsRTxt.AccessibleDescription = Nothing
        Me.CommentsRTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CommentsRTxt, "CommentsRTxt")
        Me.CommentsRTxt.BackgroundImage = Nothing
        Me.CommentsRTxt.Name = "CommentsRTxt"
        Me.ToolTip1.SetToolTip(Me.CommentsRTxt, resources.GetString("CommentsRTxt.ToolTip"))
        '
        'ShipToRTxt
        '
        Me.ShipToRTxt.AccessibleDescription = Nothing
        Me.ShipToRTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipToRTxt, "ShipToRTxt")
        Me.ShipToRTxt.BackgroundImage = Nothing
        Me.ShipToRTxt.Name = "ShipToRTxt"
        Me.ToolTip1.SetToolTip(Me.ShipToRTxt, resources.GetString("ShipToRTxt.ToolTip"))
        '
        'QuoteFooterFrame
        '
        Me.QuoteFooterFrame.AccessibleDescription = Nothing
        Me.QuoteFooterFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.QuoteFooterFrame, "QuoteFooterFrame")
        Me.QuoteFooterFrame.BackgroundImage = Nothing
        Me.QuoteFooterFrame.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QuoteFooterFrame.Controls.Add(Me.SaveDefaultQuoteFooter)
        Me.QuoteFooterFrame.Controls.Add(Me.GetDefaulfQuoteFooterCmd)
        Me.QuoteFooterFrame.Controls.Add(Me.Label9)
        Me.QuoteFooterFrame.Controls.Add(Me.QuoteFooterRTxt)
        Me.QuoteFooterFrame.Font = Nothing
        Me.QuoteFooterFrame.Name = "QuoteFooterFrame"
        Me.ToolTip1.SetToolTip(Me.QuoteFooterFrame, resources.GetString("QuoteFooterFrame.ToolTip"))
        '
        'SaveDefaultQuoteFooter
        '
        Me.SaveDefaultQuoteFooter.AccessibleDescription = Nothing
        Me.SaveDefaultQuoteFooter.AccessibleName = Nothing
        resources.ApplyResources(Me.SaveDefaultQuoteFooter, "SaveDefaultQuoteFooter")
        Me.SaveDefaultQuoteFooter.BackColor = System.Drawing.SystemColors.Control
        Me.SaveDefaultQuoteFooter.BackgroundImage = Nothing
        Me.SaveDefaultQuoteFooter.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveDefaultQuoteFooter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveDefaultQuoteFooter.Name = "SaveDefaultQuoteFooter"
        Me.ToolTip1.SetToolTip(Me.SaveDefaultQuoteFooter, resources.GetString("SaveDefaultQuoteFooter.ToolTip"))
        Me.SaveDefaultQuoteFooter.UseVisualStyleBackColor = False
        '
        'GetDefaulfQuoteFooterCmd
        '
        Me.GetDefaulfQuoteFooterCmd.AccessibleDescription = Nothing
        Me.GetDefaulfQuoteFooterCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.GetDefaulfQuoteFooterCmd, "GetDefaulfQuoteFooterCmd")
        Me.GetDefaulfQuoteFooterCmd.BackColor = System.Drawing.SystemColors.Control
        Me.GetDefaulfQuoteFooterCmd.BackgroundImage = Nothing
        Me.GetDefaulfQuoteFooterCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetDefaulfQuoteFooterCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetDefaulfQuoteFooterCmd.Name = "GetDefaulfQuoteFooterCmd"
        Me.ToolTip1.SetToolTip(Me.GetDefaulfQuoteFooterCmd, resources.GetString("GetDefaulfQuoteFooterCmd.ToolTip"))
        Me.GetDefaulfQuoteFooterCmd.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'QuoteFooterRTxt
        '
        Me.QuoteFooterRTxt.AccessibleDescription = Nothing
        Me.QuoteFooterRTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.QuoteFooterRTxt, "QuoteFooterRTxt")
        Me.QuoteFooterRTxt.BackgroundImage = Nothing
        Me.QuoteFooterRTxt.Name = "QuoteFooterRTxt"
        Me.ToolTip1.SetToolTip(Me.QuoteFooterRTxt, resources.GetString("QuoteFooterRTxt.ToolTip"))
        '
        'EmailQuoteCmd
        '
        Me.EmailQuoteCmd.AccessibleDescription = Nothing
        Me.EmailQuoteCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.EmailQuoteCmd, "EmailQuoteCmd")
        Me.EmailQuoteCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EmailQuoteCmd.BackgroundImage = Nothing
        Me.EmailQuoteCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EmailQuoteCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmailQuoteCmd.Name = "EmailQuoteCmd"
        Me.ToolTip1.SetToolTip(Me.EmailQuoteCmd, resources.GetString("EmailQuoteCmd.ToolTip"))
        Me.EmailQuoteCmd.UseVisualStyleBackColor = False
        '
        'GetNewNumberCmd
        '
        Me.GetNewNumberCmd.AccessibleDescription = Nothing
        Me.GetNewNumberCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.GetNewNumberCmd, "GetNewNumberCmd")
        Me.GetNewNumberCmd.BackgroundImage = Nothing
        Me.GetNewNumberCmd.Font = Nothing
        Me.GetNewNumberCmd.Name = "GetNewNumberCmd"
        Me.ToolTip1.SetToolTip(Me.GetNewNumberCmd, resources.GetString("GetNewNumberCmd.ToolTip"))
        '
        'AddNewCostCodeCmd
        '
        Me.AddNewCostCodeCmd.AccessibleDescription = Nothing
        Me.AddNewCostCodeCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddNewCostCodeCmd, "AddNewCostCodeCmd")
        Me.AddNewCostCodeCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewCostCodeCmd.BackgroundImage = Nothing
        Me.AddNewCostCodeCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddNewCostCodeCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewCostCodeCmd.Name = "AddNewCostCodeCmd"
        Me.ToolTip1.SetToolTip(Me.AddNewCostCodeCmd, resources.GetString("AddNewCostCodeCmd.ToolTip"))
        Me.AddNewCostCodeCmd.UseVisualStyleBackColor = False
        '
        'UnitsFrame
        '
        Me.UnitsFrame.AccessibleDescription = Nothing
        Me.UnitsFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.UnitsFrame, "UnitsFrame")
        Me.UnitsFrame.BackgroundImage = Nothing
        Me.UnitsFrame.Controls.Add(Me.SetUnitsCmd)
        Me.UnitsFrame.Controls.Add(Me.Label49)
        Me.UnitsFrame.Controls.Add(Me.PurchaseUnit_InventoryUnitLbl)
        Me.UnitsFrame.Controls.Add(Me.Label47)
        Me.UnitsFrame.Controls.Add(Me.Label46)
        Me.UnitsFrame.Controls.Add(Me.InventoryUnitsLbl)
        Me.UnitsFrame.Controls.Add(Me.PurchaseUnitsLbl)
        Me.UnitsFrame.Font = Nothing
        Me.UnitsFrame.Name = "UnitsFrame"
        Me.UnitsFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UnitsFrame, resources.GetString("UnitsFrame.ToolTip"))
        '
        'SetUnitsCmd
        '
        Me.SetUnitsCmd.AccessibleDescription = Nothing
        Me.SetUnitsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SetUnitsCmd, "SetUnitsCmd")
        Me.SetUnitsCmd.BackgroundImage = Nothing
        Me.SetUnitsCmd.Font = Nothing
        Me.SetUnitsCmd.Name = "SetUnitsCmd"
        Me.ToolTip1.SetToolTip(Me.SetUnitsCmd, resources.GetString("SetUnitsCmd.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label49, resources.GetString("Label49.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.PurchaseUnit_InventoryUnitLbl, resources.GetString("PurchaseUnit_InventoryUnitLbl.ToolTip"))
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Font = Nothing
        Me.Label47.Name = "Label47"
        Me.ToolTip1.SetToolTip(Me.Label47, resources.GetString("Label47.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Label46, resources.GetString("Label46.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.InventoryUnitsLbl, resources.GetString("InventoryUnitsLbl.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.PurchaseUnitsLbl, resources.GetString("PurchaseUnitsLbl.ToolTip"))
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
        'InvQuotationFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.SearchAndSelectPartNumsCmd)
        Me.Controls.Add(Me.UnitsFrame)
        Me.Controls.Add(Me.AddNewCostCodeCmd)
        Me.Controls.Add(Me.GetNewNumberCmd)
        Me.Controls.Add(Me.EmailQuoteCmd)
        Me.Controls.Add(Me.QuoteFooterFrame)
        Me.Controls.Add(Me.ShipToRTxt)
        Me.Controls.Add(Me.CommentsRTxt)
        Me.Controls.Add(Me.PurchaseOrderFrame)
        Me.Controls.Add(Me.CostCodeCmb)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.SubCategoryCmb)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.DateShipPick)
        Me.Controls.Add(Me.LeadTimeTxt)
        Me.Controls.Add(Me.RevNumTxt)
        Me.Controls.Add(Me.WeightTxt)
        Me.Controls.Add(Me.ReOrderQtyTxt)
        Me.Controls.Add(Me.UsageLocationTxt)
        Me.Controls.Add(Me.CheckNumTxt)
        Me.Controls.Add(Me.VendorInternalPartNumTxt)
        Me.Controls.Add(Me.CreditCardExpTxt)
        Me.Controls.Add(Me.CreditCardNumTxt)
        Me.Controls.Add(Me.ShippingCompanyTxt)
        Me.Controls.Add(Me.TrackingNumTxt)
        Me.Controls.Add(Me.ShippingCostTxt)
        Me.Controls.Add(Me.PoNumTxt)
        Me.Controls.Add(Me.TotalCostTxt)
        Me.Controls.Add(Me.UnitCostTxt)
        Me.Controls.Add(Me.PoDateTxt)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.PartDescriptionTxt)
        Me.Controls.Add(Me.PartDateCodeTxt)
        Me.Controls.Add(Me.DateShipTxt)
        Me.Controls.Add(Me.ManfPartNumCmb)
        Me.Controls.Add(Me.ManfNameCmb)
        Me.Controls.Add(Me.NonInvItemChk)
        Me.Controls.Add(Me.TaxableChk)
        Me.Controls.Add(Me.SellPriceFrame)
        Me.Controls.Add(Me.CartFrame1)
        Me.Controls.Add(Me.CartFrame)
        Me.Controls.Add(Me.SerializedChk)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.AddCategoryCmd)
        Me.Controls.Add(Me.CategoryCmb)
        Me.Controls.Add(Me.ShippingAccountNumCmb)
        Me.Controls.Add(Me.ShipOnAccountChk)
        Me.Controls.Add(Me.DropShipChk)
        Me.Controls.Add(Me.ServiceCmb)
        Me.Controls.Add(Me.PrintPOCmd)
        Me.Controls.Add(Me.FobPointCmb)
        Me.Controls.Add(Me.ShipViaCmb)
        Me.Controls.Add(Me.TermsCmb)
        Me.Controls.Add(Me.BuyerCmb)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.ButtonFrame)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.SupplierNameCmb)
        Me.Controls.Add(Me.StockNumLst)
        Me.Controls.Add(Me.AddNewVendorCmd)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TaxableLbl)
        Me.Controls.Add(Me.TotalSalesTaxLbl)
        Me.Controls.Add(Me.SalesTaxLbl)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.ExpDateLbl)
        Me.Controls.Add(Me.TextLbl1)
        Me.Controls.Add(Me.ShipToLbl)
        Me.Controls.Add(Me.ShippingCompanyLbl)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CancelLbl)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TotalPoCostLbl)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label22)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = Nothing
        Me.Name = "InvQuotationFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.SellPriceFrame.ResumeLayout(False)
        Me.SellPriceFrame.PerformLayout()
        Me.CartFrame1.ResumeLayout(False)
        Me.CartFrame1.PerformLayout()
        Me.CartFrame.ResumeLayout(False)
        Me.CartFrame.PerformLayout()
        Me.ButtonFrame.ResumeLayout(False)
        Me.SearchByFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PurchaseOrderFrame.ResumeLayout(False)
        Me.QuoteFooterFrame.ResumeLayout(False)
        Me.UnitsFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
