Partial Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvPurchaseFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NonInvItemChk = New System.Windows.Forms.CheckBox
        Me.LeadTimeTxt = New System.Windows.Forms.TextBox
        Me.SupplierNameCmb = New System.Windows.Forms.ComboBox
        Me.DateShipTxt = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TaxableChk = New System.Windows.Forms.CheckBox
        Me.CartFrame1 = New System.Windows.Forms.GroupBox
        Me.ProductRootNum = New System.Windows.Forms.TextBox
        Me.CartFrame = New System.Windows.Forms.GroupBox
        Me.ExtenedDescriptiontTxt = New System.Windows.Forms.TextBox
        Me.CartStyleTxt = New System.Windows.Forms.TextBox
        Me.CartColorTxt = New System.Windows.Forms.TextBox
        Me.CartSizeTxt = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.SerializedChk = New System.Windows.Forms.CheckBox
        Me.SerialNumbersCmd = New System.Windows.Forms.Button
        Me.RevNumTxt = New System.Windows.Forms.TextBox
        Me.WeightTxt = New System.Windows.Forms.TextBox
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.AddCategoryCmd = New System.Windows.Forms.Button
        Me.ManfPartNumCmb = New System.Windows.Forms.ComboBox
        Me.CategoryCmb = New System.Windows.Forms.ComboBox
        Me.UsageLocationTxt = New System.Windows.Forms.TextBox
        Me.CheckNumTxt = New System.Windows.Forms.TextBox
        Me.ShippingAccountNumCmb = New System.Windows.Forms.ComboBox
        Me.ShipOnAccountChk = New System.Windows.Forms.CheckBox
        Me.VendorInternalPartNumTxt = New System.Windows.Forms.TextBox
        Me.CreditCardExpTxt = New System.Windows.Forms.TextBox
        Me.CreditCardNumTxt = New System.Windows.Forms.TextBox
        Me.PrintPoRecvCmd = New System.Windows.Forms.Button
        Me.ManfNameCmb = New System.Windows.Forms.ComboBox
        Me.DropShipChk = New System.Windows.Forms.CheckBox
        Me.ShippingCompanyTxt = New System.Windows.Forms.TextBox
        Me.ServiceCmb = New System.Windows.Forms.ComboBox
        Me.PrintPOCmd = New System.Windows.Forms.Button
        Me.ReceiveFrame = New System.Windows.Forms.GroupBox
        Me.InvoicePanel = New System.Windows.Forms.Panel
        Me.PaidInfullLbl = New System.Windows.Forms.Label
        Me.PaidInFullChk = New System.Windows.Forms.CheckBox
        Me.InvoiceNumTxt = New System.Windows.Forms.TextBox
        Me.InvoiceNumLbl = New System.Windows.Forms.Label
        Me.RecvDetails = New System.Windows.Forms.Button
        Me.BinLocationTxt = New System.Windows.Forms.TextBox
        Me.LineItemClosedChk = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.DateRecv3Lbl = New System.Windows.Forms.Label
        Me.QtyRecv3Lbl = New System.Windows.Forms.Label
        Me.DateRecv2Lbl = New System.Windows.Forms.Label
        Me.DateRecv1Lbl = New System.Windows.Forms.Label
        Me.QtyRecv2Lbl = New System.Windows.Forms.Label
        Me.QtyRecv1Lbl = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.FobPointCmb = New System.Windows.Forms.ComboBox
        Me.ShipViaCmb = New System.Windows.Forms.ComboBox
        Me.TermsCmb = New System.Windows.Forms.ComboBox
        Me.TrackingNumTxt = New System.Windows.Forms.TextBox
        Me.ShippingCostTxt = New System.Windows.Forms.TextBox
        Me.PoNumTxt = New System.Windows.Forms.TextBox
        Me.TotalCostTxt = New System.Windows.Forms.TextBox
        Me.BuyerCmb = New System.Windows.Forms.ComboBox
        Me.UnitCostTxt = New System.Windows.Forms.TextBox
        Me.PoDateTxt_1 = New System.Windows.Forms.TextBox
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.ButtonFrame = New System.Windows.Forms.GroupBox
        Me.DrawingsCmd = New System.Windows.Forms.Button
        Me.DeletePurchaseOrderCmd = New System.Windows.Forms.Button
        Me.AddEditInvoiceNumCmd = New System.Windows.Forms.Button
        Me.CancelCurrentCmd = New System.Windows.Forms.Button
        Me.Add2ndSourceCmd = New System.Windows.Forms.Button
        Me.ReturnToVendorCmd = New System.Windows.Forms.Button
        Me.ReceiveCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.NewCmd = New System.Windows.Forms.Button
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.SupplierNameOpenPoOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.SupplierPartNumOpt = New System.Windows.Forms.RadioButton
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
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.SupplierInternalPartNumberLbl = New System.Windows.Forms.Label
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
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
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
        Me.CommentsRTxt = New System.Windows.Forms.RichTextBox
        Me.ShipToRTxt = New System.Windows.Forms.RichTextBox
        Me.EmailPoCmd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.AddNewCostCodeCmd = New System.Windows.Forms.Button
        Me.GetNewNumberCmd = New System.Windows.Forms.Button
        Me.Warehouseframe = New System.Windows.Forms.GroupBox
        Me.MultiReOrderQtyTxt = New System.Windows.Forms.TextBox
        Me.MultiMaxQtyTxt = New System.Windows.Forms.TextBox
        Me.MultiBinLocationTxt = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.MinMaxCmd = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.UnitsFrame = New System.Windows.Forms.GroupBox
        Me.SetUnitsCmd = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
        Me.PurchaseUnit_InventoryUnitLbl = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.InventoryUnitsLbl = New System.Windows.Forms.Label
        Me.PurchaseUnitsLbl = New System.Windows.Forms.Label
        Me.SearchAndSelectPartNumsCmd = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.SellPrices = New System.Windows.Forms.TabPage
        Me.SellPriceFrame = New System.Windows.Forms.GroupBox
        Me.MarkedUpSellPriceTxt = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.SellPriceTxt = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.OtherPrices = New System.Windows.Forms.TabPage
        Me.Price6Lbl = New System.Windows.Forms.Label
        Me.Price6Txt = New System.Windows.Forms.TextBox
        Me.Price5Txt = New System.Windows.Forms.TextBox
        Me.Price5Lbl = New System.Windows.Forms.Label
        Me.Price4Txt = New System.Windows.Forms.TextBox
        Me.Price4Lbl = New System.Windows.Forms.Label
        Me.Price3Lbl = New System.Windows.Forms.Label
        Me.Price3Txt = New System.Windows.Forms.TextBox
        Me.Price2Txt = New System.Windows.Forms.TextBox
        Me.Price2Lbl = New System.Windows.Forms.Label
        Me.Price1Txt = New System.Windows.Forms.TextBox
        Me.Price1Lbl = New System.Windows.Forms.Label
        Me.SetCustomFieldsCmd = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.CycleCountCodeTxt = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.CommentPopupCmd = New System.Windows.Forms.Button
        Me.ReOrderQtyTxt = New System.Windows.Forms.TextBox
        Me.PoDateTxt = New System.Windows.Forms.DateTimePicker
        Me.SerialNumberLst = New System.Windows.Forms.ListBox
        Me.ViewCustomFieldsCmd = New System.Windows.Forms.Button
        Me.CartFrame1.SuspendLayout()
        Me.CartFrame.SuspendLayout()
        Me.ReceiveFrame.SuspendLayout()
        Me.InvoicePanel.SuspendLayout()
        Me.ButtonFrame.SuspendLayout()
        Me.SearchByFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Warehouseframe.SuspendLayout()
        Me.UnitsFrame.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SellPrices.SuspendLayout()
        Me.SellPriceFrame.SuspendLayout()
        Me.OtherPrices.SuspendLayout()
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
        Me.ProductRootNum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
        'SerialNumbersCmd
        '
        Me.SerialNumbersCmd.AccessibleDescription = Nothing
        Me.SerialNumbersCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SerialNumbersCmd, "SerialNumbersCmd")
        Me.SerialNumbersCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SerialNumbersCmd.BackgroundImage = Nothing
        Me.SerialNumbersCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumbersCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SerialNumbersCmd.Name = "SerialNumbersCmd"
        Me.ToolTip1.SetToolTip(Me.SerialNumbersCmd, resources.GetString("SerialNumbersCmd.ToolTip"))
        Me.SerialNumbersCmd.UseVisualStyleBackColor = False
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
        'PrintPoRecvCmd
        '
        Me.PrintPoRecvCmd.AccessibleDescription = Nothing
        Me.PrintPoRecvCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintPoRecvCmd, "PrintPoRecvCmd")
        Me.PrintPoRecvCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintPoRecvCmd.BackgroundImage = Nothing
        Me.PrintPoRecvCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintPoRecvCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintPoRecvCmd.Name = "PrintPoRecvCmd"
        Me.ToolTip1.SetToolTip(Me.PrintPoRecvCmd, resources.GetString("PrintPoRecvCmd.ToolTip"))
        Me.PrintPoRecvCmd.UseVisualStyleBackColor = False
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
        'ReceiveFrame
        '
        Me.ReceiveFrame.AccessibleDescription = Nothing
        Me.ReceiveFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.ReceiveFrame, "ReceiveFrame")
        Me.ReceiveFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame.BackgroundImage = Nothing
        Me.ReceiveFrame.Controls.Add(Me.InvoicePanel)
        Me.ReceiveFrame.Controls.Add(Me.RecvDetails)
        Me.ReceiveFrame.Controls.Add(Me.BinLocationTxt)
        Me.ReceiveFrame.Controls.Add(Me.LineItemClosedChk)
        Me.ReceiveFrame.Controls.Add(Me.Label24)
        Me.ReceiveFrame.Controls.Add(Me.Label29)
        Me.ReceiveFrame.Controls.Add(Me.DateRecv3Lbl)
        Me.ReceiveFrame.Controls.Add(Me.QtyRecv3Lbl)
        Me.ReceiveFrame.Controls.Add(Me.DateRecv2Lbl)
        Me.ReceiveFrame.Controls.Add(Me.DateRecv1Lbl)
        Me.ReceiveFrame.Controls.Add(Me.QtyRecv2Lbl)
        Me.ReceiveFrame.Controls.Add(Me.QtyRecv1Lbl)
        Me.ReceiveFrame.Controls.Add(Me.Label22)
        Me.ReceiveFrame.Controls.Add(Me.Label9)
        Me.ReceiveFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReceiveFrame.Name = "ReceiveFrame"
        Me.ReceiveFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ReceiveFrame, resources.GetString("ReceiveFrame.ToolTip"))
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
        'RecvDetails
        '
        Me.RecvDetails.AccessibleDescription = Nothing
        Me.RecvDetails.AccessibleName = Nothing
        resources.ApplyResources(Me.RecvDetails, "RecvDetails")
        Me.RecvDetails.BackgroundImage = Nothing
        Me.RecvDetails.Font = Nothing
        Me.RecvDetails.Name = "RecvDetails"
        Me.ToolTip1.SetToolTip(Me.RecvDetails, resources.GetString("RecvDetails.ToolTip"))
        '
        'BinLocationTxt
        '
        Me.BinLocationTxt.AcceptsReturn = True
        Me.BinLocationTxt.AccessibleDescription = Nothing
        Me.BinLocationTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.BinLocationTxt, "BinLocationTxt")
        Me.BinLocationTxt.BackColor = System.Drawing.SystemColors.Window
        Me.BinLocationTxt.BackgroundImage = Nothing
        Me.BinLocationTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BinLocationTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BinLocationTxt.Name = "BinLocationTxt"
        Me.BinLocationTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.BinLocationTxt, resources.GetString("BinLocationTxt.ToolTip"))
        '
        'LineItemClosedChk
        '
        Me.LineItemClosedChk.AccessibleDescription = Nothing
        Me.LineItemClosedChk.AccessibleName = Nothing
        resources.ApplyResources(Me.LineItemClosedChk, "LineItemClosedChk")
        Me.LineItemClosedChk.BackColor = System.Drawing.SystemColors.Control
        Me.LineItemClosedChk.BackgroundImage = Nothing
        Me.LineItemClosedChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineItemClosedChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LineItemClosedChk.Name = "LineItemClosedChk"
        Me.ToolTip1.SetToolTip(Me.LineItemClosedChk, resources.GetString("LineItemClosedChk.ToolTip"))
        Me.LineItemClosedChk.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        Me.ToolTip1.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Name = "Label29"
        Me.ToolTip1.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
        '
        'DateRecv3Lbl
        '
        Me.DateRecv3Lbl.AccessibleDescription = Nothing
        Me.DateRecv3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv3Lbl, "DateRecv3Lbl")
        Me.DateRecv3Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateRecv3Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv3Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateRecv3Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateRecv3Lbl.Name = "DateRecv3Lbl"
        Me.ToolTip1.SetToolTip(Me.DateRecv3Lbl, resources.GetString("DateRecv3Lbl.ToolTip"))
        '
        'QtyRecv3Lbl
        '
        Me.QtyRecv3Lbl.AccessibleDescription = Nothing
        Me.QtyRecv3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv3Lbl, "QtyRecv3Lbl")
        Me.QtyRecv3Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyRecv3Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv3Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyRecv3Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyRecv3Lbl.Name = "QtyRecv3Lbl"
        Me.ToolTip1.SetToolTip(Me.QtyRecv3Lbl, resources.GetString("QtyRecv3Lbl.ToolTip"))
        '
        'DateRecv2Lbl
        '
        Me.DateRecv2Lbl.AccessibleDescription = Nothing
        Me.DateRecv2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv2Lbl, "DateRecv2Lbl")
        Me.DateRecv2Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateRecv2Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv2Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateRecv2Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateRecv2Lbl.Name = "DateRecv2Lbl"
        Me.ToolTip1.SetToolTip(Me.DateRecv2Lbl, resources.GetString("DateRecv2Lbl.ToolTip"))
        '
        'DateRecv1Lbl
        '
        Me.DateRecv1Lbl.AccessibleDescription = Nothing
        Me.DateRecv1Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateRecv1Lbl, "DateRecv1Lbl")
        Me.DateRecv1Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateRecv1Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateRecv1Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateRecv1Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DateRecv1Lbl.Name = "DateRecv1Lbl"
        Me.ToolTip1.SetToolTip(Me.DateRecv1Lbl, resources.GetString("DateRecv1Lbl.ToolTip"))
        '
        'QtyRecv2Lbl
        '
        Me.QtyRecv2Lbl.AccessibleDescription = Nothing
        Me.QtyRecv2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv2Lbl, "QtyRecv2Lbl")
        Me.QtyRecv2Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyRecv2Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv2Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyRecv2Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyRecv2Lbl.Name = "QtyRecv2Lbl"
        Me.ToolTip1.SetToolTip(Me.QtyRecv2Lbl, resources.GetString("QtyRecv2Lbl.ToolTip"))
        '
        'QtyRecv1Lbl
        '
        Me.QtyRecv1Lbl.AccessibleDescription = Nothing
        Me.QtyRecv1Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyRecv1Lbl, "QtyRecv1Lbl")
        Me.QtyRecv1Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyRecv1Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRecv1Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyRecv1Lbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyRecv1Lbl.Name = "QtyRecv1Lbl"
        Me.ToolTip1.SetToolTip(Me.QtyRecv1Lbl, resources.GetString("QtyRecv1Lbl.ToolTip"))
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
        'PoDateTxt_1
        '
        Me.PoDateTxt_1.AcceptsReturn = True
        Me.PoDateTxt_1.AccessibleDescription = Nothing
        Me.PoDateTxt_1.AccessibleName = Nothing
        resources.ApplyResources(Me.PoDateTxt_1, "PoDateTxt_1")
        Me.PoDateTxt_1.BackColor = System.Drawing.SystemColors.Window
        Me.PoDateTxt_1.BackgroundImage = Nothing
        Me.PoDateTxt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PoDateTxt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoDateTxt_1.Name = "PoDateTxt_1"
        Me.PoDateTxt_1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PoDateTxt_1, resources.GetString("PoDateTxt_1.ToolTip"))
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
        Me.ButtonFrame.Controls.Add(Me.DeletePurchaseOrderCmd)
        Me.ButtonFrame.Controls.Add(Me.AddEditInvoiceNumCmd)
        Me.ButtonFrame.Controls.Add(Me.CancelCurrentCmd)
        Me.ButtonFrame.Controls.Add(Me.Add2ndSourceCmd)
        Me.ButtonFrame.Controls.Add(Me.ReturnToVendorCmd)
        Me.ButtonFrame.Controls.Add(Me.ReceiveCmd)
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
        'DeletePurchaseOrderCmd
        '
        Me.DeletePurchaseOrderCmd.AccessibleDescription = Nothing
        Me.DeletePurchaseOrderCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DeletePurchaseOrderCmd, "DeletePurchaseOrderCmd")
        Me.DeletePurchaseOrderCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DeletePurchaseOrderCmd.BackgroundImage = Nothing
        Me.DeletePurchaseOrderCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeletePurchaseOrderCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeletePurchaseOrderCmd.Name = "DeletePurchaseOrderCmd"
        Me.ToolTip1.SetToolTip(Me.DeletePurchaseOrderCmd, resources.GetString("DeletePurchaseOrderCmd.ToolTip"))
        Me.DeletePurchaseOrderCmd.UseVisualStyleBackColor = False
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
        'CancelCurrentCmd
        '
        Me.CancelCurrentCmd.AccessibleDescription = Nothing
        Me.CancelCurrentCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CancelCurrentCmd, "CancelCurrentCmd")
        Me.CancelCurrentCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCurrentCmd.BackgroundImage = Nothing
        Me.CancelCurrentCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCurrentCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCurrentCmd.Name = "CancelCurrentCmd"
        Me.ToolTip1.SetToolTip(Me.CancelCurrentCmd, resources.GetString("CancelCurrentCmd.ToolTip"))
        Me.CancelCurrentCmd.UseVisualStyleBackColor = False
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
        'ReturnToVendorCmd
        '
        Me.ReturnToVendorCmd.AccessibleDescription = Nothing
        Me.ReturnToVendorCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ReturnToVendorCmd, "ReturnToVendorCmd")
        Me.ReturnToVendorCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ReturnToVendorCmd.BackgroundImage = Nothing
        Me.ReturnToVendorCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReturnToVendorCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReturnToVendorCmd.Name = "ReturnToVendorCmd"
        Me.ToolTip1.SetToolTip(Me.ReturnToVendorCmd, resources.GetString("ReturnToVendorCmd.ToolTip"))
        Me.ReturnToVendorCmd.UseVisualStyleBackColor = False
        '
        'ReceiveCmd
        '
        Me.ReceiveCmd.AccessibleDescription = Nothing
        Me.ReceiveCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ReceiveCmd, "ReceiveCmd")
        Me.ReceiveCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveCmd.BackgroundImage = Nothing
        Me.ReceiveCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReceiveCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReceiveCmd.Name = "ReceiveCmd"
        Me.ToolTip1.SetToolTip(Me.ReceiveCmd, resources.GetString("ReceiveCmd.ToolTip"))
        Me.ReceiveCmd.UseVisualStyleBackColor = False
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
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpenPoOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierPartNumOpt)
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
        'SupplierNameOpenPoOpt
        '
        Me.SupplierNameOpenPoOpt.AccessibleDescription = Nothing
        Me.SupplierNameOpenPoOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierNameOpenPoOpt, "SupplierNameOpenPoOpt")
        Me.SupplierNameOpenPoOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNameOpenPoOpt.BackgroundImage = Nothing
        Me.SupplierNameOpenPoOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameOpenPoOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNameOpenPoOpt.Name = "SupplierNameOpenPoOpt"
        Me.SupplierNameOpenPoOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.SupplierNameOpenPoOpt, resources.GetString("SupplierNameOpenPoOpt.ToolTip"))
        Me.SupplierNameOpenPoOpt.UseVisualStyleBackColor = False
        '
        'SupplierNameOpt
        '
        Me.SupplierNameOpt.AccessibleDescription = Nothing
        Me.SupplierNameOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierNameOpt, "SupplierNameOpt")
        Me.SupplierNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNameOpt.BackgroundImage = Nothing
        Me.SupplierNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.SupplierNameOpt, resources.GetString("SupplierNameOpt.ToolTip"))
        Me.SupplierNameOpt.UseVisualStyleBackColor = False
        '
        'SupplierPartNumOpt
        '
        Me.SupplierPartNumOpt.AccessibleDescription = Nothing
        Me.SupplierPartNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierPartNumOpt, "SupplierPartNumOpt")
        Me.SupplierPartNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierPartNumOpt.BackgroundImage = Nothing
        Me.SupplierPartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierPartNumOpt.Name = "SupplierPartNumOpt"
        Me.SupplierPartNumOpt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.SupplierPartNumOpt, resources.GetString("SupplierPartNumOpt.ToolTip"))
        Me.SupplierPartNumOpt.UseVisualStyleBackColor = False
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
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Name = "Label32"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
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
        'SupplierInternalPartNumberLbl
        '
        Me.SupplierInternalPartNumberLbl.AccessibleDescription = Nothing
        Me.SupplierInternalPartNumberLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierInternalPartNumberLbl, "SupplierInternalPartNumberLbl")
        Me.SupplierInternalPartNumberLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierInternalPartNumberLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierInternalPartNumberLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierInternalPartNumberLbl.Name = "SupplierInternalPartNumberLbl"
        Me.ToolTip1.SetToolTip(Me.SupplierInternalPartNumberLbl, resources.GetString("SupplierInternalPartNumberLbl.ToolTip"))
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
        'StockNumLbl
        '
        Me.StockNumLbl.AccessibleDescription = Nothing
        Me.StockNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.StockNumLbl, "StockNumLbl")
        Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.ToolTip1.SetToolTip(Me.StockNumLbl, resources.GetString("StockNumLbl.ToolTip"))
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
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.AccessibleDescription = Nothing
        Me.ManfPartNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ManfPartNumLbl, "ManfPartNumLbl")
        Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ToolTip1.SetToolTip(Me.ManfPartNumLbl, resources.GetString("ManfPartNumLbl.ToolTip"))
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
        Me.DateShipPick.Font = Nothing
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
        'CommentsRTxt
        '
        Me.CommentsRTxt.AccessibleDescription = Nothing
        Me.CommentsRTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CommentsRTxt, "CommentsRTxt")
        Me.CommentsRTxt.BackgroundImage = Nothing
        Me.CommentsRTxt.Font = Nothing
        Me.CommentsRTxt.Name = "CommentsRTxt"
        Me.ToolTip1.SetToolTip(Me.CommentsRTxt, resources.GetString("CommentsRTxt.ToolTip"))
        '
        'ShipToRTxt
        '
        Me.ShipToRTxt.AccessibleDescription = Nothing
        Me.ShipToRTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ShipToRTxt, "ShipToRTxt")
        Me.ShipToRTxt.BackgroundImage = Nothing
        Me.ShipToRTxt.Font = Nothing
        Me.ShipToRTxt.Name = "ShipToRTxt"
        Me.ToolTip1.SetToolTip(Me.ShipToRTxt, resources.GetString("ShipToRTxt.ToolTip"))
        '
        'EmailPoCmd
        '
        Me.EmailPoCmd.AccessibleDescription = Nothing
        Me.EmailPoCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.EmailPoCmd, "EmailPoCmd")
        Me.EmailPoCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EmailPoCmd.BackgroundImage = Nothing
        Me.EmailPoCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EmailPoCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmailPoCmd.Name = "EmailPoCmd"
        Me.ToolTip1.SetToolTip(Me.EmailPoCmd, resources.GetString("EmailPoCmd.ToolTip"))
        Me.EmailPoCmd.UseVisualStyleBackColor = False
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
        'Warehouseframe
        '
        Me.Warehouseframe.AccessibleDescription = Nothing
        Me.Warehouseframe.AccessibleName = Nothing
        resources.ApplyResources(Me.Warehouseframe, "Warehouseframe")
        Me.Warehouseframe.BackgroundImage = Nothing
        Me.Warehouseframe.Controls.Add(Me.MultiReOrderQtyTxt)
        Me.Warehouseframe.Controls.Add(Me.MultiMaxQtyTxt)
        Me.Warehouseframe.Controls.Add(Me.MultiBinLocationTxt)
        Me.Warehouseframe.Controls.Add(Me.Label28)
        Me.Warehouseframe.Controls.Add(Me.MinMaxCmd)
        Me.Warehouseframe.Controls.Add(Me.Label18)
        Me.Warehouseframe.Controls.Add(Me.WarehouseCmb)
        Me.Warehouseframe.Controls.Add(Me.Label15)
        Me.Warehouseframe.Font = Nothing
        Me.Warehouseframe.Name = "Warehouseframe"
        Me.Warehouseframe.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Warehouseframe, resources.GetString("Warehouseframe.ToolTip"))
        '
        'MultiReOrderQtyTxt
        '
        Me.MultiReOrderQtyTxt.AccessibleDescription = Nothing
        Me.MultiReOrderQtyTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.MultiReOrderQtyTxt, "MultiReOrderQtyTxt")
        Me.MultiReOrderQtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.MultiReOrderQtyTxt.BackgroundImage = Nothing
        Me.MultiReOrderQtyTxt.Font = Nothing
        Me.MultiReOrderQtyTxt.Name = "MultiReOrderQtyTxt"
        Me.MultiReOrderQtyTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.MultiReOrderQtyTxt, resources.GetString("MultiReOrderQtyTxt.ToolTip"))
        '
        'MultiMaxQtyTxt
        '
        Me.MultiMaxQtyTxt.AccessibleDescription = Nothing
        Me.MultiMaxQtyTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.MultiMaxQtyTxt, "MultiMaxQtyTxt")
        Me.MultiMaxQtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.MultiMaxQtyTxt.BackgroundImage = Nothing
        Me.MultiMaxQtyTxt.Font = Nothing
        Me.MultiMaxQtyTxt.Name = "MultiMaxQtyTxt"
        Me.MultiMaxQtyTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.MultiMaxQtyTxt, resources.GetString("MultiMaxQtyTxt.ToolTip"))
        '
        'MultiBinLocationTxt
        '
        Me.MultiBinLocationTxt.AcceptsReturn = True
        Me.MultiBinLocationTxt.AccessibleDescription = Nothing
        Me.MultiBinLocationTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.MultiBinLocationTxt, "MultiBinLocationTxt")
        Me.MultiBinLocationTxt.BackColor = System.Drawing.SystemColors.Window
        Me.MultiBinLocationTxt.BackgroundImage = Nothing
        Me.MultiBinLocationTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MultiBinLocationTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiBinLocationTxt.Name = "MultiBinLocationTxt"
        Me.MultiBinLocationTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.MultiBinLocationTxt, resources.GetString("MultiBinLocationTxt.ToolTip"))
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
        'MinMaxCmd
        '
        Me.MinMaxCmd.AccessibleDescription = Nothing
        Me.MinMaxCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.MinMaxCmd, "MinMaxCmd")
        Me.MinMaxCmd.BackgroundImage = Nothing
        Me.MinMaxCmd.Font = Nothing
        Me.MinMaxCmd.Name = "MinMaxCmd"
        Me.ToolTip1.SetToolTip(Me.MinMaxCmd, resources.GetString("MinMaxCmd.ToolTip"))
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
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
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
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
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.SellPrices)
        Me.TabControl1.Controls.Add(Me.OtherPrices)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.ToolTip1.SetToolTip(Me.TabControl1, resources.GetString("TabControl1.ToolTip"))
        '
        'SellPrices
        '
        Me.SellPrices.AccessibleDescription = Nothing
        Me.SellPrices.AccessibleName = Nothing
        resources.ApplyResources(Me.SellPrices, "SellPrices")
        Me.SellPrices.BackgroundImage = Nothing
        Me.SellPrices.Controls.Add(Me.SellPriceFrame)
        Me.SellPrices.Font = Nothing
        Me.SellPrices.Name = "SellPrices"
        Me.ToolTip1.SetToolTip(Me.SellPrices, resources.GetString("SellPrices.ToolTip"))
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
        'OtherPrices
        '
        Me.OtherPrices.AccessibleDescription = Nothing
        Me.OtherPrices.AccessibleName = Nothing
        resources.ApplyResources(Me.OtherPrices, "OtherPrices")
        Me.OtherPrices.BackgroundImage = Nothing
        Me.OtherPrices.Controls.Add(Me.Price6Lbl)
        Me.OtherPrices.Controls.Add(Me.Price6Txt)
        Me.OtherPrices.Controls.Add(Me.Price5Txt)
        Me.OtherPrices.Controls.Add(Me.Price5Lbl)
        Me.OtherPrices.Controls.Add(Me.Price4Txt)
        Me.OtherPrices.Controls.Add(Me.Price4Lbl)
        Me.OtherPrices.Controls.Add(Me.Price3Lbl)
        Me.OtherPrices.Controls.Add(Me.Price3Txt)
        Me.OtherPrices.Controls.Add(Me.Price2Txt)
        Me.OtherPrices.Controls.Add(Me.Price2Lbl)
        Me.OtherPrices.Controls.Add(Me.Price1Txt)
        Me.OtherPrices.Controls.Add(Me.Price1Lbl)
        Me.OtherPrices.Font = Nothing
        Me.OtherPrices.Name = "OtherPrices"
        Me.ToolTip1.SetToolTip(Me.OtherPrices, resources.GetString("OtherPrices.ToolTip"))
        '
        'Price6Lbl
        '
        Me.Price6Lbl.AccessibleDescription = Nothing
        Me.Price6Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price6Lbl, "Price6Lbl")
        Me.Price6Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price6Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price6Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price6Lbl.Name = "Price6Lbl"
        Me.ToolTip1.SetToolTip(Me.Price6Lbl, resources.GetString("Price6Lbl.ToolTip"))
        '
        'Price6Txt
        '
        Me.Price6Txt.AccessibleDescription = Nothing
        Me.Price6Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price6Txt, "Price6Txt")
        Me.Price6Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price6Txt.BackgroundImage = Nothing
        Me.Price6Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price6Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price6Txt.Name = "Price6Txt"
        Me.Price6Txt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.Price6Txt, resources.GetString("Price6Txt.ToolTip"))
        '
        'Price5Txt
        '
        Me.Price5Txt.AccessibleDescription = Nothing
        Me.Price5Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price5Txt, "Price5Txt")
        Me.Price5Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price5Txt.BackgroundImage = Nothing
        Me.Price5Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price5Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price5Txt.Name = "Price5Txt"
        Me.Price5Txt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.Price5Txt, resources.GetString("Price5Txt.ToolTip"))
        '
        'Price5Lbl
        '
        Me.Price5Lbl.AccessibleDescription = Nothing
        Me.Price5Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price5Lbl, "Price5Lbl")
        Me.Price5Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price5Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price5Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price5Lbl.Name = "Price5Lbl"
        Me.ToolTip1.SetToolTip(Me.Price5Lbl, resources.GetString("Price5Lbl.ToolTip"))
        '
        'Price4Txt
        '
        Me.Price4Txt.AccessibleDescription = Nothing
        Me.Price4Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price4Txt, "Price4Txt")
        Me.Price4Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price4Txt.BackgroundImage = Nothing
        Me.Price4Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price4Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price4Txt.Name = "Price4Txt"
        Me.Price4Txt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.Price4Txt, resources.GetString("Price4Txt.ToolTip"))
        '
        'Price4Lbl
        '
        Me.Price4Lbl.AccessibleDescription = Nothing
        Me.Price4Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price4Lbl, "Price4Lbl")
        Me.Price4Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price4Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price4Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price4Lbl.Name = "Price4Lbl"
        Me.ToolTip1.SetToolTip(Me.Price4Lbl, resources.GetString("Price4Lbl.ToolTip"))
        '
        'Price3Lbl
        '
        Me.Price3Lbl.AccessibleDescription = Nothing
        Me.Price3Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price3Lbl, "Price3Lbl")
        Me.Price3Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price3Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price3Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price3Lbl.Name = "Price3Lbl"
        Me.ToolTip1.SetToolTip(Me.Price3Lbl, resources.GetString("Price3Lbl.ToolTip"))
        '
        'Price3Txt
        '
        Me.Price3Txt.AccessibleDescription = Nothing
        Me.Price3Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price3Txt, "Price3Txt")
        Me.Price3Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price3Txt.BackgroundImage = Nothing
        Me.Price3Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price3Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price3Txt.Name = "Price3Txt"
        Me.Price3Txt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.Price3Txt, resources.GetString("Price3Txt.ToolTip"))
        '
        'Price2Txt
        '
        Me.Price2Txt.AccessibleDescription = Nothing
        Me.Price2Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price2Txt, "Price2Txt")
        Me.Price2Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price2Txt.BackgroundImage = Nothing
        Me.Price2Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price2Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price2Txt.Name = "Price2Txt"
        Me.Price2Txt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.Price2Txt, resources.GetString("Price2Txt.ToolTip"))
        '
        'Price2Lbl
        '
        Me.Price2Lbl.AccessibleDescription = Nothing
        Me.Price2Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price2Lbl, "Price2Lbl")
        Me.Price2Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price2Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price2Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price2Lbl.Name = "Price2Lbl"
        Me.ToolTip1.SetToolTip(Me.Price2Lbl, resources.GetString("Price2Lbl.ToolTip"))
        '
        'Price1Txt
        '
        Me.Price1Txt.AccessibleDescription = Nothing
        Me.Price1Txt.AccessibleName = Nothing
        resources.ApplyResources(Me.Price1Txt, "Price1Txt")
        Me.Price1Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price1Txt.BackgroundImage = Nothing
        Me.Price1Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price1Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price1Txt.Name = "Price1Txt"
        Me.Price1Txt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.Price1Txt, resources.GetString("Price1Txt.ToolTip"))
        '
        'Price1Lbl
        '
        Me.Price1Lbl.AccessibleDescription = Nothing
        Me.Price1Lbl.AccessibleName = Nothing
        resources.ApplyResources(Me.Price1Lbl, "Price1Lbl")
        Me.Price1Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price1Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price1Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price1Lbl.Name = "Price1Lbl"
        Me.ToolTip1.SetToolTip(Me.Price1Lbl, resources.GetString("Price1Lbl.ToolTip"))
        '
        'SetCustomFieldsCmd
        '
        Me.SetCustomFieldsCmd.AccessibleDescription = Nothing
        Me.SetCustomFieldsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SetCustomFieldsCmd, "SetCustomFieldsCmd")
        Me.SetCustomFieldsCmd.BackColor = System.Drawing.Color.CadetBlue
        Me.SetCustomFieldsCmd.BackgroundImage = Nothing
        Me.SetCustomFieldsCmd.Font = Nothing
        Me.SetCustomFieldsCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetCustomFieldsCmd.Name = "SetCustomFieldsCmd"
        Me.ToolTip1.SetToolTip(Me.SetCustomFieldsCmd, resources.GetString("SetCustomFieldsCmd.ToolTip"))
        Me.SetCustomFieldsCmd.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.AccessibleDescription = Nothing
        Me.Label40.AccessibleName = Nothing
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Name = "Label40"
        Me.ToolTip1.SetToolTip(Me.Label40, resources.GetString("Label40.ToolTip"))
        '
        'CycleCountCodeTxt
        '
        Me.CycleCountCodeTxt.AcceptsReturn = True
        Me.CycleCountCodeTxt.AccessibleDescription = Nothing
        Me.CycleCountCodeTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CycleCountCodeTxt, "CycleCountCodeTxt")
        Me.CycleCountCodeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CycleCountCodeTxt.BackgroundImage = Nothing
        Me.CycleCountCodeTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CycleCountCodeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CycleCountCodeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CycleCountCodeTxt.Name = "CycleCountCodeTxt"
        Me.CycleCountCodeTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CycleCountCodeTxt, resources.GetString("CycleCountCodeTxt.ToolTip"))
        '
        'Label41
        '
        Me.Label41.AccessibleDescription = Nothing
        Me.Label41.AccessibleName = Nothing
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Name = "Label41"
        Me.ToolTip1.SetToolTip(Me.Label41, resources.GetString("Label41.ToolTip"))
        '
        'CommentPopupCmd
        '
        Me.CommentPopupCmd.AccessibleDescription = Nothing
        Me.CommentPopupCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.CommentPopupCmd, "CommentPopupCmd")
        Me.CommentPopupCmd.BackColor = System.Drawing.Color.CadetBlue
        Me.CommentPopupCmd.BackgroundImage = Nothing
        Me.CommentPopupCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommentPopupCmd.Name = "CommentPopupCmd"
        Me.ToolTip1.SetToolTip(Me.CommentPopupCmd, resources.GetString("CommentPopupCmd.ToolTip"))
        Me.CommentPopupCmd.UseVisualStyleBackColor = False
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
        'PoDateTxt
        '
        Me.PoDateTxt.AccessibleDescription = Nothing
        Me.PoDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PoDateTxt, "PoDateTxt")
        Me.PoDateTxt.BackgroundImage = Nothing
        Me.PoDateTxt.CalendarFont = Nothing
        Me.PoDateTxt.CustomFormat = Nothing
        Me.PoDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PoDateTxt.Name = "PoDateTxt"
        Me.ToolTip1.SetToolTip(Me.PoDateTxt, resources.GetString("PoDateTxt.ToolTip"))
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
        'ViewCustomFieldsCmd
        '
        Me.ViewCustomFieldsCmd.AccessibleDescription = Nothing
        Me.ViewCustomFieldsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ViewCustomFieldsCmd, "ViewCustomFieldsCmd")
        Me.ViewCustomFieldsCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewCustomFieldsCmd.BackgroundImage = Nothing
        Me.ViewCustomFieldsCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewCustomFieldsCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewCustomFieldsCmd.Name = "ViewCustomFieldsCmd"
        Me.ToolTip1.SetToolTip(Me.ViewCustomFieldsCmd, resources.GetString("ViewCustomFieldsCmd.ToolTip"))
        Me.ViewCustomFieldsCmd.UseVisualStyleBackColor = False
        '
        'InvPurchaseFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.ViewCustomFieldsCmd)
        Me.Controls.Add(Me.SerialNumberLst)
        Me.Controls.Add(Me.PoDateTxt)
        Me.Controls.Add(Me.Warehouseframe)
        Me.Controls.Add(Me.ReOrderQtyTxt)
        Me.Controls.Add(Me.CommentPopupCmd)
        Me.Controls.Add(Me.DateShipPick)
        Me.Controls.Add(Me.PartDescriptionTxt)
        Me.Controls.Add(Me.CycleCountCodeTxt)
        Me.Controls.Add(Me.LeadTimeTxt)
        Me.Controls.Add(Me.RevNumTxt)
        Me.Controls.Add(Me.WeightTxt)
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
        Me.Controls.Add(Me.PoDateTxt_1)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.PartDateCodeTxt)
        Me.Controls.Add(Me.DateShipTxt)
        Me.Controls.Add(Me.ManfPartNumCmb)
        Me.Controls.Add(Me.ManfNameCmb)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.SetCustomFieldsCmd)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.SearchAndSelectPartNumsCmd)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.UnitsFrame)
        Me.Controls.Add(Me.GetNewNumberCmd)
        Me.Controls.Add(Me.AddNewCostCodeCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.EmailPoCmd)
        Me.Controls.Add(Me.ShipToRTxt)
        Me.Controls.Add(Me.CommentsRTxt)
        Me.Controls.Add(Me.CostCodeCmb)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.SubCategoryCmb)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.NonInvItemChk)
        Me.Controls.Add(Me.TaxableChk)
        Me.Controls.Add(Me.CartFrame1)
        Me.Controls.Add(Me.CartFrame)
        Me.Controls.Add(Me.SerializedChk)
        Me.Controls.Add(Me.SerialNumbersCmd)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.AddCategoryCmd)
        Me.Controls.Add(Me.CategoryCmb)
        Me.Controls.Add(Me.ShippingAccountNumCmb)
        Me.Controls.Add(Me.ShipOnAccountChk)
        Me.Controls.Add(Me.PrintPoRecvCmd)
        Me.Controls.Add(Me.DropShipChk)
        Me.Controls.Add(Me.ServiceCmb)
        Me.Controls.Add(Me.PrintPOCmd)
        Me.Controls.Add(Me.ReceiveFrame)
        Me.Controls.Add(Me.FobPointCmb)
        Me.Controls.Add(Me.ShipViaCmb)
        Me.Controls.Add(Me.TermsCmb)
        Me.Controls.Add(Me.BuyerCmb)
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
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.SupplierInternalPartNumberLbl)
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
        Me.Controls.Add(Me.StockNumLbl)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ManfPartNumLbl)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SearchLst)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "InvPurchaseFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.CartFrame1.ResumeLayout(False)
        Me.CartFrame1.PerformLayout()
        Me.CartFrame.ResumeLayout(False)
        Me.CartFrame.PerformLayout()
        Me.ReceiveFrame.ResumeLayout(False)
        Me.ReceiveFrame.PerformLayout()
        Me.InvoicePanel.ResumeLayout(False)
        Me.InvoicePanel.PerformLayout()
        Me.ButtonFrame.ResumeLayout(False)
        Me.SearchByFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Warehouseframe.ResumeLayout(False)
        Me.Warehouseframe.PerformLayout()
        Me.UnitsFrame.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.SellPrices.ResumeLayout(False)
        Me.SellPriceFrame.ResumeLayout(False)
        Me.SellPriceFrame.PerformLayout()
        Me.OtherPrices.ResumeLayout(False)
        Me.OtherPrices.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
