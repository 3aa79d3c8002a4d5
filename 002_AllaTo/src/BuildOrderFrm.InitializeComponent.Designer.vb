<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuildOrderFrm
    Inherits System.Windows.Forms.Form
    'Plain layout: each group box lists its controls in columns; the form scrolls.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SearchAsyLst = New System.Windows.Forms.ListBox
        Me.EnterAsyTxt = New System.Windows.Forms.TextBox
        Me.ItemModifyFrame = New System.Windows.Forms.GroupBox
        Me.RemoveItemCmd = New System.Windows.Forms.Button
        Me.EditItemCmd = New System.Windows.Forms.Button
        Me.AddItemCmd = New System.Windows.Forms.Button
        Me.WOSearchByFrame = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.CreateNewCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.DeleteCmd = New System.Windows.Forms.Button
        Me.ChangeBoName = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PurchaseOrderCreatedLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PoPrefixTxt = New System.Windows.Forms.TextBox
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.DBGrid2 = New System.Windows.Forms.DataGrid
        Me.InvoiceNumTxt = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.EnterBOTxt = New System.Windows.Forms.TextBox
        Me.PaidInFillTxt = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PurchaseDetailsFrame = New System.Windows.Forms.GroupBox
        Me.DeletePurchaseOrdersCmd = New System.Windows.Forms.Button
        Me.CreatePurchaseOrdersCmd = New System.Windows.Forms.Button
        Me.EmailPurchaseOrderCmd = New System.Windows.Forms.Button
        Me.DoWhatLbl = New System.Windows.Forms.Label
        Me.BONameOpt = New System.Windows.Forms.RadioButton
        Me.BONumOpt = New System.Windows.Forms.RadioButton
        Me.PrintPoCmd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.OnlyOpenBOChk = New System.Windows.Forms.CheckBox
        Me.BOSearchLst = New System.Windows.Forms.ListBox
        Me.BOSearchAssyLst = New System.Windows.Forms.ListBox
        Me.AssySearchByFrame = New System.Windows.Forms.GroupBox
        Me.AssyNumOpt = New System.Windows.Forms.RadioButton
        Me.AssyNameOpt = New System.Windows.Forms.RadioButton
        Me.PurchaseOrderFrame = New System.Windows.Forms.GroupBox
        Me.BOCommentTxt = New System.Windows.Forms.RichTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.DropShipAddressTxt = New System.Windows.Forms.RichTextBox
        Me.DropShipAddressLbl = New System.Windows.Forms.Label
        Me.NameLbl = New System.Windows.Forms.Label
        Me.BOItemDataGrid = New System.Windows.Forms.DataGrid
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.StatusLbl = New System.Windows.Forms.Label
        Me.Start_DueDateTxt = New System.Windows.Forms.TextBox
        Me.IncludeSubAssembliesChk = New System.Windows.Forms.CheckBox
        Me.CheckQtyInStockChk = New System.Windows.Forms.CheckBox
        Me.UseLeadTimeOpt = New System.Windows.Forms.RadioButton
        Me.UseOffsetDaysOpt = New System.Windows.Forms.RadioButton
        Me.BuildDateCreatedLbl = New System.Windows.Forms.Label
        Me.BuildOrderStatusFrame = New System.Windows.Forms.GroupBox
        Me.Start_DueDateLbl1 = New System.Windows.Forms.Label
        Me.CheckAllPurchaseOrdersCmd = New System.Windows.Forms.Button
        Me.QtyToBuildLbl = New System.Windows.Forms.Label
        Me.QtyToBuildTxt = New System.Windows.Forms.TextBox
        Me.SubLevelQtyLst = New System.Windows.Forms.ListBox
        Me.SubLevelLst = New System.Windows.Forms.ListBox
        Me.BOAssyNumOpt = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.TotalShippingCostLbl = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ToTalSalesTaxLbl = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TotalPOCost = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.BOSearchLst1 = New System.Windows.Forms.ListBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.EmailedTxt = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.SubLevelOffsetDaysLst = New System.Windows.Forms.ListBox
        Me.AddTemplateCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOItemDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.SearchAsyLst.Location = New System.Drawing.Point(8, 114)
        Me.SearchAsyLst.Size = New System.Drawing.Size(220, 110)
        Me.SearchAsyLst.Name = "SearchAsyLst"
        Me.SearchAsyLst.TabIndex = 4
        Me.Controls.Add(Me.SearchAsyLst)
        Me.EnterAsyTxt.Location = New System.Drawing.Point(131, 88)
        Me.EnterAsyTxt.Size = New System.Drawing.Size(150, 20)
        Me.EnterAsyTxt.Name = "EnterAsyTxt"
        Me.EnterAsyTxt.TabIndex = 2
        Me.Controls.Add(Me.EnterAsyTxt)
        Me.RemoveItemCmd.Location = New System.Drawing.Point(280, 20)
        Me.RemoveItemCmd.Size = New System.Drawing.Size(130, 24)
        Me.RemoveItemCmd.Name = "RemoveItemCmd"
        Me.RemoveItemCmd.TabIndex = 2
        Me.RemoveItemCmd.Text = "Remove Item"
        Me.ItemModifyFrame.Controls.Add(Me.RemoveItemCmd)
        Me.EditItemCmd.Location = New System.Drawing.Point(144, 20)
        Me.EditItemCmd.Size = New System.Drawing.Size(130, 24)
        Me.EditItemCmd.Name = "EditItemCmd"
        Me.EditItemCmd.TabIndex = 1
        Me.EditItemCmd.Text = "Edit Item"
        Me.ItemModifyFrame.Controls.Add(Me.EditItemCmd)
        Me.AddItemCmd.Location = New System.Drawing.Point(8, 20)
        Me.AddItemCmd.Size = New System.Drawing.Size(130, 24)
        Me.AddItemCmd.Name = "AddItemCmd"
        Me.AddItemCmd.TabIndex = 0
        Me.AddItemCmd.Text = "Add Item"
        Me.ItemModifyFrame.Controls.Add(Me.AddItemCmd)
        Me.AddTemplateCmd.Location = New System.Drawing.Point(8, 50)
        Me.AddTemplateCmd.Size = New System.Drawing.Size(170, 24)
        Me.AddTemplateCmd.Name = "AddTemplateCmd"
        Me.AddTemplateCmd.TabIndex = 3
        Me.AddTemplateCmd.Text = "Get and Add Template"
        Me.ItemModifyFrame.Controls.Add(Me.AddTemplateCmd)
        Me.ItemModifyFrame.Location = New System.Drawing.Point(493, 96)
        Me.ItemModifyFrame.Size = New System.Drawing.Size(418, 82)
        Me.ItemModifyFrame.Name = "ItemModifyFrame"
        Me.ItemModifyFrame.TabIndex = 15
        Me.ItemModifyFrame.Text = "Item Modify"
        Me.Controls.Add(Me.ItemModifyFrame)
        Me.BONameOpt.Location = New System.Drawing.Point(124, 20)
        Me.BONameOpt.Size = New System.Drawing.Size(110, 20)
        Me.BONameOpt.Name = "BONameOpt"
        Me.BONameOpt.TabIndex = 1
        Me.BONameOpt.Text = "BOName"
        Me.WOSearchByFrame.Controls.Add(Me.BONameOpt)
        Me.BONumOpt.Location = New System.Drawing.Point(8, 20)
        Me.BONumOpt.Size = New System.Drawing.Size(110, 20)
        Me.BONumOpt.Name = "BONumOpt"
        Me.BONumOpt.TabIndex = 0
        Me.BONumOpt.Text = "BONum"
        Me.WOSearchByFrame.Controls.Add(Me.BONumOpt)
        Me.OnlyOpenBOChk.Location = New System.Drawing.Point(8, 46)
        Me.OnlyOpenBOChk.Size = New System.Drawing.Size(130, 20)
        Me.OnlyOpenBOChk.Name = "OnlyOpenBOChk"
        Me.OnlyOpenBOChk.TabIndex = 3
        Me.OnlyOpenBOChk.Text = "Only Open BO"
        Me.WOSearchByFrame.Controls.Add(Me.OnlyOpenBOChk)
        Me.BOAssyNumOpt.Location = New System.Drawing.Point(240, 20)
        Me.BOAssyNumOpt.Size = New System.Drawing.Size(110, 20)
        Me.BOAssyNumOpt.Name = "BOAssyNumOpt"
        Me.BOAssyNumOpt.TabIndex = 2
        Me.BOAssyNumOpt.Text = "BOAssy Num"
        Me.WOSearchByFrame.Controls.Add(Me.BOAssyNumOpt)
        Me.WOSearchByFrame.Location = New System.Drawing.Point(8, 8)
        Me.WOSearchByFrame.Size = New System.Drawing.Size(358, 74)
        Me.WOSearchByFrame.Name = "WOSearchByFrame"
        Me.WOSearchByFrame.TabIndex = 0
        Me.WOSearchByFrame.Text = "WOSearch By"
        Me.Controls.Add(Me.WOSearchByFrame)
        Me.Picture1.Location = New System.Drawing.Point(234, 134)
        Me.Picture1.Size = New System.Drawing.Size(80, 60)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabIndex = 6
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.Picture1)
        Me.PrintCmd.Location = New System.Drawing.Point(8, 20)
        Me.PrintCmd.Size = New System.Drawing.Size(130, 24)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.TabIndex = 0
        Me.PrintCmd.Text = "Print"
        Me.Frame1.Controls.Add(Me.PrintCmd)
        Me.CreateNewCmd.Location = New System.Drawing.Point(144, 20)
        Me.CreateNewCmd.Size = New System.Drawing.Size(130, 24)
        Me.CreateNewCmd.Name = "CreateNewCmd"
        Me.CreateNewCmd.TabIndex = 1
        Me.CreateNewCmd.Text = "Create New"
        Me.Frame1.Controls.Add(Me.CreateNewCmd)
        Me.EditCmd.Location = New System.Drawing.Point(280, 20)
        Me.EditCmd.Size = New System.Drawing.Size(130, 24)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.TabIndex = 2
        Me.EditCmd.Text = "Edit Build Order"
        Me.Frame1.Controls.Add(Me.EditCmd)
        Me.DeleteCmd.Location = New System.Drawing.Point(8, 50)
        Me.DeleteCmd.Size = New System.Drawing.Size(130, 24)
        Me.DeleteCmd.Name = "DeleteCmd"
        Me.DeleteCmd.TabIndex = 3
        Me.DeleteCmd.Text = "Delete"
        Me.Frame1.Controls.Add(Me.DeleteCmd)
        Me.ChangeBoName.Location = New System.Drawing.Point(144, 50)
        Me.ChangeBoName.Size = New System.Drawing.Size(130, 24)
        Me.ChangeBoName.Name = "ChangeBoName"
        Me.ChangeBoName.TabIndex = 4
        Me.ChangeBoName.Text = "Change Bo Name"
        Me.Frame1.Controls.Add(Me.ChangeBoName)
        Me.Frame1.Location = New System.Drawing.Point(493, 8)
        Me.Frame1.Size = New System.Drawing.Size(418, 82)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.TabIndex = 14
        Me.Frame1.Text = "Build Order"
        Me.Controls.Add(Me.Frame1)
        Me.GroupBox1.Location = New System.Drawing.Point(976, 528)
        Me.GroupBox1.Size = New System.Drawing.Size(160, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.Text = ""
        Me.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(976, 574)
        Me.GroupBox3.Size = New System.Drawing.Size(160, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 54
        Me.GroupBox3.Text = ""
        Me.Controls.Add(Me.GroupBox3)
        Me.Label1.Location = New System.Drawing.Point(927, 128)
        Me.Label1.Size = New System.Drawing.Size(120, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Ship Date"
        Me.Controls.Add(Me.Label1)
        Me.ShipDateTxt.Location = New System.Drawing.Point(1053, 128)
        Me.ShipDateTxt.Size = New System.Drawing.Size(90, 18)
        Me.ShipDateTxt.Name = "ShipDateTxt"
        Me.ShipDateTxt.TabIndex = 31
        Me.ShipDateTxt.Text = ""
        Me.Controls.Add(Me.ShipDateTxt)
        Me.Label32.Location = New System.Drawing.Point(927, 154)
        Me.Label32.Size = New System.Drawing.Size(120, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "P.O. Line Taxable"
        Me.Controls.Add(Me.Label32)
        Me.TaxabelChk.Location = New System.Drawing.Point(1053, 152)
        Me.TaxabelChk.Size = New System.Drawing.Size(90, 20)
        Me.TaxabelChk.Name = "TaxabelChk"
        Me.TaxabelChk.TabIndex = 33
        Me.TaxabelChk.Text = "Taxabel"
        Me.Controls.Add(Me.TaxabelChk)
        Me.Label36.Location = New System.Drawing.Point(927, 104)
        Me.Label36.Size = New System.Drawing.Size(120, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 28
        Me.Label36.Text = "Cost Code"
        Me.Controls.Add(Me.Label36)
        Me.CostCodeLbl.Location = New System.Drawing.Point(1053, 104)
        Me.CostCodeLbl.Size = New System.Drawing.Size(90, 18)
        Me.CostCodeLbl.Name = "CostCodeLbl"
        Me.CostCodeLbl.TabIndex = 29
        Me.CostCodeLbl.Text = ""
        Me.Controls.Add(Me.CostCodeLbl)
        Me.Label34.Location = New System.Drawing.Point(927, 80)
        Me.Label34.Size = New System.Drawing.Size(120, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "Line Total Cost"
        Me.Controls.Add(Me.Label34)
        Me.TotalCostLbl.Location = New System.Drawing.Point(1053, 80)
        Me.TotalCostLbl.Size = New System.Drawing.Size(90, 18)
        Me.TotalCostLbl.Name = "TotalCostLbl"
        Me.TotalCostLbl.TabIndex = 27
        Me.TotalCostLbl.Text = ""
        Me.Controls.Add(Me.TotalCostLbl)
        Me.UnitCostLbl.Location = New System.Drawing.Point(1053, 56)
        Me.UnitCostLbl.Size = New System.Drawing.Size(90, 18)
        Me.UnitCostLbl.Name = "UnitCostLbl"
        Me.UnitCostLbl.TabIndex = 25
        Me.UnitCostLbl.Text = ""
        Me.Controls.Add(Me.UnitCostLbl)
        Me.Label30.Location = New System.Drawing.Point(927, 56)
        Me.Label30.Size = New System.Drawing.Size(120, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Unit Cost"
        Me.Controls.Add(Me.Label30)
        Me.QtyOrderedLbl.Location = New System.Drawing.Point(1053, 32)
        Me.QtyOrderedLbl.Size = New System.Drawing.Size(90, 18)
        Me.QtyOrderedLbl.Name = "QtyOrderedLbl"
        Me.QtyOrderedLbl.TabIndex = 23
        Me.QtyOrderedLbl.Text = ""
        Me.Controls.Add(Me.QtyOrderedLbl)
        Me.Label28.Location = New System.Drawing.Point(927, 32)
        Me.Label28.Size = New System.Drawing.Size(120, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "Qty Ordered"
        Me.Controls.Add(Me.Label28)
        Me.Label26.Location = New System.Drawing.Point(927, 178)
        Me.Label26.Size = New System.Drawing.Size(120, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Invoice #"
        Me.Controls.Add(Me.Label26)
        Me.Label25.Location = New System.Drawing.Point(927, 250)
        Me.Label25.Size = New System.Drawing.Size(120, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "P.O. Total"
        Me.Controls.Add(Me.Label25)
        Me.Label24.Location = New System.Drawing.Point(927, 349)
        Me.Label24.Size = New System.Drawing.Size(120, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "Part Picture"
        Me.Controls.Add(Me.Label24)
        Me.Label2.Location = New System.Drawing.Point(927, 202)
        Me.Label2.Size = New System.Drawing.Size(120, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Paid In Full"
        Me.Controls.Add(Me.Label2)
        Me.TotalLineItemsCostTxt.Location = New System.Drawing.Point(1053, 250)
        Me.TotalLineItemsCostTxt.Size = New System.Drawing.Size(90, 18)
        Me.TotalLineItemsCostTxt.Name = "TotalLineItemsCostTxt"
        Me.TotalLineItemsCostTxt.TabIndex = 41
        Me.TotalLineItemsCostTxt.Text = ""
        Me.Controls.Add(Me.TotalLineItemsCostTxt)
        Me.PictureBox1.Location = New System.Drawing.Point(1053, 346)
        Me.PictureBox1.Size = New System.Drawing.Size(80, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PictureBox1)
        Me.InvoiceNumTxt.Location = New System.Drawing.Point(1053, 178)
        Me.InvoiceNumTxt.Size = New System.Drawing.Size(90, 18)
        Me.InvoiceNumTxt.Name = "InvoiceNumTxt"
        Me.InvoiceNumTxt.TabIndex = 35
        Me.InvoiceNumTxt.Text = ""
        Me.Controls.Add(Me.InvoiceNumTxt)
        Me.Label3.Location = New System.Drawing.Point(8, 90)
        Me.Label3.Size = New System.Drawing.Size(117, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Build Order Search"
        Me.Controls.Add(Me.Label3)
        Me.EnterBOTxt.Location = New System.Drawing.Point(131, 88)
        Me.EnterBOTxt.Size = New System.Drawing.Size(150, 20)
        Me.EnterBOTxt.Name = "EnterBOTxt"
        Me.EnterBOTxt.TabIndex = 2
        Me.Controls.Add(Me.EnterBOTxt)
        Me.PaidInFillTxt.Location = New System.Drawing.Point(1053, 202)
        Me.PaidInFillTxt.Size = New System.Drawing.Size(90, 18)
        Me.PaidInFillTxt.Name = "PaidInFillTxt"
        Me.PaidInFillTxt.TabIndex = 37
        Me.PaidInFillTxt.Text = ""
        Me.Controls.Add(Me.PaidInFillTxt)
        Me.Label9.Location = New System.Drawing.Point(398, 548)
        Me.Label9.Size = New System.Drawing.Size(100, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "P.O. Line Closed"
        Me.Controls.Add(Me.Label9)
        Me.LineItemClosedLbl.Location = New System.Drawing.Point(8, 20)
        Me.LineItemClosedLbl.Size = New System.Drawing.Size(90, 18)
        Me.LineItemClosedLbl.Name = "LineItemClosedLbl"
        Me.LineItemClosedLbl.TabIndex = 0
        Me.LineItemClosedLbl.Text = ""
        Me.PurchaseDetailsFrame.Controls.Add(Me.LineItemClosedLbl)
        Me.Label23.Location = New System.Drawing.Point(199, 20)
        Me.Label23.Size = New System.Drawing.Size(93, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Total Received"
        Me.PurchaseDetailsFrame.Controls.Add(Me.Label23)
        Me.TotalRecvLbl.Location = New System.Drawing.Point(298, 20)
        Me.TotalRecvLbl.Size = New System.Drawing.Size(60, 18)
        Me.TotalRecvLbl.Name = "TotalRecvLbl"
        Me.TotalRecvLbl.TabIndex = 2
        Me.TotalRecvLbl.Text = ""
        Me.PurchaseDetailsFrame.Controls.Add(Me.TotalRecvLbl)
        Me.Label21.Location = New System.Drawing.Point(8, 92)
        Me.Label21.Size = New System.Drawing.Size(79, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Date Recv 3"
        Me.PurchaseDetailsFrame.Controls.Add(Me.Label21)
        Me.DetailsCmd.Location = New System.Drawing.Point(8, 116)
        Me.DetailsCmd.Size = New System.Drawing.Size(110, 24)
        Me.DetailsCmd.Name = "DetailsCmd"
        Me.DetailsCmd.TabIndex = 15
        Me.DetailsCmd.Text = "Details"
        Me.PurchaseDetailsFrame.Controls.Add(Me.DetailsCmd)
        Me.DateRecv3Lbl.Location = New System.Drawing.Point(93, 92)
        Me.DateRecv3Lbl.Size = New System.Drawing.Size(90, 18)
        Me.DateRecv3Lbl.Name = "DateRecv3Lbl"
        Me.DateRecv3Lbl.TabIndex = 12
        Me.DateRecv3Lbl.Text = ""
        Me.PurchaseDetailsFrame.Controls.Add(Me.DateRecv3Lbl)
        Me.Label17.Location = New System.Drawing.Point(199, 92)
        Me.Label17.Size = New System.Drawing.Size(93, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Qty Recv 3"
        Me.PurchaseDetailsFrame.Controls.Add(Me.Label17)
        Me.QtyRecv3Lbl.Location = New System.Drawing.Point(298, 92)
        Me.QtyRecv3Lbl.Size = New System.Drawing.Size(60, 18)
        Me.QtyRecv3Lbl.Name = "QtyRecv3Lbl"
        Me.QtyRecv3Lbl.TabIndex = 14
        Me.QtyRecv3Lbl.Text = ""
        Me.PurchaseDetailsFrame.Controls.Add(Me.QtyRecv3Lbl)
        Me.Label19.Location = New System.Drawing.Point(8, 68)
        Me.Label19.Size = New System.Drawing.Size(79, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Date Recv 2"
        Me.PurchaseDetailsFrame.Controls.Add(Me.Label19)
        Me.DateRecv2Lbl.Location = New System.Drawing.Point(93, 68)
        Me.DateRecv2Lbl.Size = New System.Drawing.Size(90, 18)
        Me.DateRecv2Lbl.Name = "DateRecv2Lbl"
        Me.DateRecv2Lbl.TabIndex = 8
        Me.DateRecv2Lbl.Text = ""
        Me.PurchaseDetailsFrame.Controls.Add(Me.DateRecv2Lbl)
        Me.Label11.Location = New System.Drawing.Point(199, 68)
        Me.Label11.Size = New System.Drawing.Size(93, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Qty Recv 2"
        Me.PurchaseDetailsFrame.Controls.Add(Me.Label11)
        Me.QtyRecv2Lbl.Location = New System.Drawing.Point(298, 68)
        Me.QtyRecv2Lbl.Size = New System.Drawing.Size(60, 18)
        Me.QtyRecv2Lbl.Name = "QtyRecv2Lbl"
        Me.QtyRecv2Lbl.TabIndex = 10
        Me.QtyRecv2Lbl.Text = ""
        Me.PurchaseDetailsFrame.Controls.Add(Me.QtyRecv2Lbl)
        Me.Label15.Location = New System.Drawing.Point(8, 44)
        Me.Label15.Size = New System.Drawing.Size(79, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Date Recv 1"
        Me.PurchaseDetailsFrame.Controls.Add(Me.Label15)
        Me.DateRecv1lbl.Location = New System.Drawing.Point(93, 44)
        Me.DateRecv1lbl.Size = New System.Drawing.Size(90, 18)
        Me.DateRecv1lbl.Name = "DateRecv1lbl"
        Me.DateRecv1lbl.TabIndex = 4
        Me.DateRecv1lbl.Text = "Date Recv1lbl"
        Me.PurchaseDetailsFrame.Controls.Add(Me.DateRecv1lbl)
        Me.Label7.Location = New System.Drawing.Point(199, 44)
        Me.Label7.Size = New System.Drawing.Size(93, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Qty Recv 1"
        Me.PurchaseDetailsFrame.Controls.Add(Me.Label7)
        Me.QtyRecv1Lbl.Location = New System.Drawing.Point(298, 44)
        Me.QtyRecv1Lbl.Size = New System.Drawing.Size(60, 18)
        Me.QtyRecv1Lbl.Name = "QtyRecv1Lbl"
        Me.QtyRecv1Lbl.TabIndex = 6
        Me.QtyRecv1Lbl.Text = ""
        Me.PurchaseDetailsFrame.Controls.Add(Me.QtyRecv1Lbl)
        Me.DBGrid2.Location = New System.Drawing.Point(8, 146)
        Me.DBGrid2.Size = New System.Drawing.Size(440, 130)
        Me.DBGrid2.Name = "DBGrid2"
        Me.DBGrid2.TabIndex = 16
        Me.PurchaseDetailsFrame.Controls.Add(Me.DBGrid2)
        Me.PurchaseDetailsFrame.Location = New System.Drawing.Point(500, 528)
        Me.PurchaseDetailsFrame.Size = New System.Drawing.Size(456, 284)
        Me.PurchaseDetailsFrame.Name = "PurchaseDetailsFrame"
        Me.PurchaseDetailsFrame.TabIndex = 52
        Me.PurchaseDetailsFrame.Text = "Purchase Details"
        Me.Controls.Add(Me.PurchaseDetailsFrame)
        Me.DoWhatLbl.Location = New System.Drawing.Point(287, 90)
        Me.DoWhatLbl.Size = New System.Drawing.Size(190, 18)
        Me.DoWhatLbl.Name = "DoWhatLbl"
        Me.DoWhatLbl.TabIndex = 3
        Me.DoWhatLbl.Text = ""
        Me.Controls.Add(Me.DoWhatLbl)
        Me.ProgressBar1.Location = New System.Drawing.Point(493, 184)
        Me.ProgressBar1.Size = New System.Drawing.Size(418, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.TabIndex = 16
        Me.ProgressBar1.Visible = False
        Me.Controls.Add(Me.ProgressBar1)
        Me.BOSearchLst.Location = New System.Drawing.Point(8, 114)
        Me.BOSearchLst.Size = New System.Drawing.Size(220, 110)
        Me.BOSearchLst.Name = "BOSearchLst"
        Me.BOSearchLst.TabIndex = 4
        Me.Controls.Add(Me.BOSearchLst)
        Me.BOSearchAssyLst.Location = New System.Drawing.Point(8, 114)
        Me.BOSearchAssyLst.Size = New System.Drawing.Size(220, 110)
        Me.BOSearchAssyLst.Name = "BOSearchAssyLst"
        Me.BOSearchAssyLst.TabIndex = 4
        Me.Controls.Add(Me.BOSearchAssyLst)
        Me.AssyNumOpt.Location = New System.Drawing.Point(8, 20)
        Me.AssyNumOpt.Size = New System.Drawing.Size(110, 20)
        Me.AssyNumOpt.Name = "AssyNumOpt"
        Me.AssyNumOpt.TabIndex = 0
        Me.AssyNumOpt.Text = "Assy Num"
        Me.AssySearchByFrame.Controls.Add(Me.AssyNumOpt)
        Me.AssyNameOpt.Location = New System.Drawing.Point(124, 20)
        Me.AssyNameOpt.Size = New System.Drawing.Size(110, 20)
        Me.AssyNameOpt.Name = "AssyNameOpt"
        Me.AssyNameOpt.TabIndex = 1
        Me.AssyNameOpt.Text = "Assy Name"
        Me.AssySearchByFrame.Controls.Add(Me.AssyNameOpt)
        Me.AssySearchByFrame.Location = New System.Drawing.Point(8, 8)
        Me.AssySearchByFrame.Size = New System.Drawing.Size(242, 48)
        Me.AssySearchByFrame.Name = "AssySearchByFrame"
        Me.AssySearchByFrame.TabIndex = 0
        Me.AssySearchByFrame.Text = "Assy Search By"
        Me.Controls.Add(Me.AssySearchByFrame)
        Me.DBGrid1.Location = New System.Drawing.Point(8, 20)
        Me.DBGrid1.Size = New System.Drawing.Size(358, 130)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.TabIndex = 0
        Me.PurchaseOrderFrame.Controls.Add(Me.DBGrid1)
        Me.DeletePurchaseOrdersCmd.Location = New System.Drawing.Point(190, 156)
        Me.DeletePurchaseOrdersCmd.Size = New System.Drawing.Size(176, 24)
        Me.DeletePurchaseOrdersCmd.Name = "DeletePurchaseOrdersCmd"
        Me.DeletePurchaseOrdersCmd.TabIndex = 2
        Me.DeletePurchaseOrdersCmd.Text = "Delete Purchase Orders"
        Me.PurchaseOrderFrame.Controls.Add(Me.DeletePurchaseOrdersCmd)
        Me.CreatePurchaseOrdersCmd.Location = New System.Drawing.Point(8, 156)
        Me.CreatePurchaseOrdersCmd.Size = New System.Drawing.Size(176, 24)
        Me.CreatePurchaseOrdersCmd.Name = "CreatePurchaseOrdersCmd"
        Me.CreatePurchaseOrdersCmd.TabIndex = 1
        Me.CreatePurchaseOrdersCmd.Text = "Create Purchase Orders"
        Me.PurchaseOrderFrame.Controls.Add(Me.CreatePurchaseOrdersCmd)
        Me.EmailPurchaseOrderCmd.Location = New System.Drawing.Point(190, 186)
        Me.EmailPurchaseOrderCmd.Size = New System.Drawing.Size(176, 24)
        Me.EmailPurchaseOrderCmd.Name = "EmailPurchaseOrderCmd"
        Me.EmailPurchaseOrderCmd.TabIndex = 4
        Me.EmailPurchaseOrderCmd.Text = "Email Purchase Order"
        Me.PurchaseOrderFrame.Controls.Add(Me.EmailPurchaseOrderCmd)
        Me.PrintPoCmd.Location = New System.Drawing.Point(8, 186)
        Me.PrintPoCmd.Size = New System.Drawing.Size(176, 24)
        Me.PrintPoCmd.Name = "PrintPoCmd"
        Me.PrintPoCmd.TabIndex = 3
        Me.PrintPoCmd.Text = "Print Po"
        Me.PurchaseOrderFrame.Controls.Add(Me.PrintPoCmd)
        Me.CheckAllPurchaseOrdersCmd.Location = New System.Drawing.Point(8, 216)
        Me.CheckAllPurchaseOrdersCmd.Size = New System.Drawing.Size(176, 24)
        Me.CheckAllPurchaseOrdersCmd.Name = "CheckAllPurchaseOrdersCmd"
        Me.CheckAllPurchaseOrdersCmd.TabIndex = 5
        Me.CheckAllPurchaseOrdersCmd.Text = "Check All Purchase Orders"
        Me.PurchaseOrderFrame.Controls.Add(Me.CheckAllPurchaseOrdersCmd)
        Me.PurchaseOrderFrame.Location = New System.Drawing.Point(8, 528)
        Me.PurchaseOrderFrame.Size = New System.Drawing.Size(374, 248)
        Me.PurchaseOrderFrame.Name = "PurchaseOrderFrame"
        Me.PurchaseOrderFrame.TabIndex = 50
        Me.PurchaseOrderFrame.Text = "Purchase Order"
        Me.Controls.Add(Me.PurchaseOrderFrame)
        Me.BOCommentTxt.Location = New System.Drawing.Point(8, 432)
        Me.BOCommentTxt.Size = New System.Drawing.Size(220, 60)
        Me.BOCommentTxt.Name = "BOCommentTxt"
        Me.BOCommentTxt.TabIndex = 9
        Me.Controls.Add(Me.BOCommentTxt)
        Me.Label10.Location = New System.Drawing.Point(8, 412)
        Me.Label10.Size = New System.Drawing.Size(150, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Build Order Comment"
        Me.Controls.Add(Me.Label10)
        Me.DropShipAddressTxt.Location = New System.Drawing.Point(234, 432)
        Me.DropShipAddressTxt.Size = New System.Drawing.Size(220, 60)
        Me.DropShipAddressTxt.Name = "DropShipAddressTxt"
        Me.DropShipAddressTxt.TabIndex = 11
        Me.Controls.Add(Me.DropShipAddressTxt)
        Me.DropShipAddressLbl.Location = New System.Drawing.Point(234, 412)
        Me.DropShipAddressLbl.Size = New System.Drawing.Size(150, 18)
        Me.DropShipAddressLbl.Name = "DropShipAddressLbl"
        Me.DropShipAddressLbl.TabIndex = 10
        Me.DropShipAddressLbl.Text = ""
        Me.Controls.Add(Me.DropShipAddressLbl)
        Me.NameLbl.Location = New System.Drawing.Point(234, 114)
        Me.NameLbl.Size = New System.Drawing.Size(150, 18)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.TabIndex = 5
        Me.NameLbl.Text = ""
        Me.Controls.Add(Me.NameLbl)
        Me.BOItemDataGrid.Location = New System.Drawing.Point(493, 206)
        Me.BOItemDataGrid.Size = New System.Drawing.Size(418, 150)
        Me.BOItemDataGrid.Name = "BOItemDataGrid"
        Me.BOItemDataGrid.TabIndex = 17
        Me.BOItemDataGrid.AllowNavigation = False
        Me.Controls.Add(Me.BOItemDataGrid)
        Me.WarehouseCmb.Location = New System.Drawing.Point(131, 498)
        Me.WarehouseCmb.Size = New System.Drawing.Size(150, 21)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.TabIndex = 13
        Me.Controls.Add(Me.WarehouseCmb)
        Me.WarehouseLbl.Location = New System.Drawing.Point(8, 501)
        Me.WarehouseLbl.Size = New System.Drawing.Size(117, 18)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.TabIndex = 12
        Me.WarehouseLbl.Text = ""
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Size = New System.Drawing.Size(95, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "P.O.s Created"
        Me.BuildOrderStatusFrame.Controls.Add(Me.Label4)
        Me.PurchaseOrderCreatedLbl.Location = New System.Drawing.Point(109, 72)
        Me.PurchaseOrderCreatedLbl.Size = New System.Drawing.Size(50, 18)
        Me.PurchaseOrderCreatedLbl.Name = "PurchaseOrderCreatedLbl"
        Me.PurchaseOrderCreatedLbl.TabIndex = 6
        Me.PurchaseOrderCreatedLbl.Text = ""
        Me.BuildOrderStatusFrame.Controls.Add(Me.PurchaseOrderCreatedLbl)
        Me.Label5.Location = New System.Drawing.Point(8, 22)
        Me.Label5.Size = New System.Drawing.Size(95, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Start/Due Date"
        Me.BuildOrderStatusFrame.Controls.Add(Me.Label5)
        Me.PoPrefixTxt.Location = New System.Drawing.Point(165, 70)
        Me.PoPrefixTxt.Size = New System.Drawing.Size(80, 20)
        Me.PoPrefixTxt.Name = "PoPrefixTxt"
        Me.PoPrefixTxt.TabIndex = 7
        Me.BuildOrderStatusFrame.Controls.Add(Me.PoPrefixTxt)
        Me.StatusLbl.Location = New System.Drawing.Point(215, 22)
        Me.StatusLbl.Size = New System.Drawing.Size(70, 18)
        Me.StatusLbl.Name = "StatusLbl"
        Me.StatusLbl.TabIndex = 2
        Me.StatusLbl.Text = ""
        Me.BuildOrderStatusFrame.Controls.Add(Me.StatusLbl)
        Me.Start_DueDateTxt.Location = New System.Drawing.Point(109, 20)
        Me.Start_DueDateTxt.Size = New System.Drawing.Size(100, 20)
        Me.Start_DueDateTxt.Name = "Start_DueDateTxt"
        Me.Start_DueDateTxt.TabIndex = 1
        Me.BuildOrderStatusFrame.Controls.Add(Me.Start_DueDateTxt)
        Me.IncludeSubAssembliesChk.Location = New System.Drawing.Point(8, 122)
        Me.IncludeSubAssembliesChk.Size = New System.Drawing.Size(170, 20)
        Me.IncludeSubAssembliesChk.Name = "IncludeSubAssembliesChk"
        Me.IncludeSubAssembliesChk.TabIndex = 10
        Me.IncludeSubAssembliesChk.Text = "Include Sub Assemblies"
        Me.BuildOrderStatusFrame.Controls.Add(Me.IncludeSubAssembliesChk)
        Me.CheckQtyInStockChk.Location = New System.Drawing.Point(184, 122)
        Me.CheckQtyInStockChk.Size = New System.Drawing.Size(150, 20)
        Me.CheckQtyInStockChk.Name = "CheckQtyInStockChk"
        Me.CheckQtyInStockChk.TabIndex = 11
        Me.CheckQtyInStockChk.Text = "Check Qty In Stock"
        Me.BuildOrderStatusFrame.Controls.Add(Me.CheckQtyInStockChk)
        Me.UseLeadTimeOpt.Location = New System.Drawing.Point(8, 96)
        Me.UseLeadTimeOpt.Size = New System.Drawing.Size(130, 20)
        Me.UseLeadTimeOpt.Name = "UseLeadTimeOpt"
        Me.UseLeadTimeOpt.TabIndex = 8
        Me.UseLeadTimeOpt.Text = "Use Lead Time"
        Me.BuildOrderStatusFrame.Controls.Add(Me.UseLeadTimeOpt)
        Me.UseOffsetDaysOpt.Location = New System.Drawing.Point(144, 96)
        Me.UseOffsetDaysOpt.Size = New System.Drawing.Size(130, 20)
        Me.UseOffsetDaysOpt.Name = "UseOffsetDaysOpt"
        Me.UseOffsetDaysOpt.TabIndex = 9
        Me.UseOffsetDaysOpt.Text = "Use Offset Days"
        Me.BuildOrderStatusFrame.Controls.Add(Me.UseOffsetDaysOpt)
        Me.BuildDateCreatedLbl.Location = New System.Drawing.Point(109, 46)
        Me.BuildDateCreatedLbl.Size = New System.Drawing.Size(100, 18)
        Me.BuildDateCreatedLbl.Name = "BuildDateCreatedLbl"
        Me.BuildDateCreatedLbl.TabIndex = 4
        Me.BuildDateCreatedLbl.Text = ""
        Me.BuildOrderStatusFrame.Controls.Add(Me.BuildDateCreatedLbl)
        Me.Start_DueDateLbl1.Location = New System.Drawing.Point(8, 46)
        Me.Start_DueDateLbl1.Size = New System.Drawing.Size(95, 18)
        Me.Start_DueDateLbl1.Name = "Start_DueDateLbl1"
        Me.Start_DueDateLbl1.TabIndex = 3
        Me.Start_DueDateLbl1.Text = ""
        Me.BuildOrderStatusFrame.Controls.Add(Me.Start_DueDateLbl1)
        Me.QtyToBuildLbl.Location = New System.Drawing.Point(8, 150)
        Me.QtyToBuildLbl.Size = New System.Drawing.Size(95, 18)
        Me.QtyToBuildLbl.Name = "QtyToBuildLbl"
        Me.QtyToBuildLbl.TabIndex = 12
        Me.QtyToBuildLbl.Text = ""
        Me.BuildOrderStatusFrame.Controls.Add(Me.QtyToBuildLbl)
        Me.QtyToBuildTxt.Location = New System.Drawing.Point(109, 148)
        Me.QtyToBuildTxt.Size = New System.Drawing.Size(80, 20)
        Me.QtyToBuildTxt.Name = "QtyToBuildTxt"
        Me.QtyToBuildTxt.TabIndex = 13
        Me.BuildOrderStatusFrame.Controls.Add(Me.QtyToBuildTxt)
        Me.BuildOrderStatusFrame.Location = New System.Drawing.Point(8, 230)
        Me.BuildOrderStatusFrame.Size = New System.Drawing.Size(342, 176)
        Me.BuildOrderStatusFrame.Name = "BuildOrderStatusFrame"
        Me.BuildOrderStatusFrame.TabIndex = 7
        Me.BuildOrderStatusFrame.Text = "Build Order Status"
        Me.Controls.Add(Me.BuildOrderStatusFrame)
        Me.SubLevelQtyLst.Location = New System.Drawing.Point(976, 620)
        Me.SubLevelQtyLst.Size = New System.Drawing.Size(160, 95)
        Me.SubLevelQtyLst.Name = "SubLevelQtyLst"
        Me.SubLevelQtyLst.TabIndex = 56
        Me.SubLevelQtyLst.Visible = False
        Me.Controls.Add(Me.SubLevelQtyLst)
        Me.SubLevelLst.Location = New System.Drawing.Point(976, 620)
        Me.SubLevelLst.Size = New System.Drawing.Size(160, 95)
        Me.SubLevelLst.Name = "SubLevelLst"
        Me.SubLevelLst.TabIndex = 55
        Me.SubLevelLst.Visible = False
        Me.Controls.Add(Me.SubLevelLst)
        Me.Label6.Location = New System.Drawing.Point(927, 274)
        Me.Label6.Size = New System.Drawing.Size(120, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Total Shipping Cost"
        Me.Controls.Add(Me.Label6)
        Me.TotalShippingCostLbl.Location = New System.Drawing.Point(1053, 274)
        Me.TotalShippingCostLbl.Size = New System.Drawing.Size(90, 18)
        Me.TotalShippingCostLbl.Name = "TotalShippingCostLbl"
        Me.TotalShippingCostLbl.TabIndex = 43
        Me.TotalShippingCostLbl.Text = ""
        Me.Controls.Add(Me.TotalShippingCostLbl)
        Me.Label8.Location = New System.Drawing.Point(927, 298)
        Me.Label8.Size = New System.Drawing.Size(120, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Total Sales Tax"
        Me.Controls.Add(Me.Label8)
        Me.ToTalSalesTaxLbl.Location = New System.Drawing.Point(1053, 298)
        Me.ToTalSalesTaxLbl.Size = New System.Drawing.Size(90, 18)
        Me.ToTalSalesTaxLbl.Name = "ToTalSalesTaxLbl"
        Me.ToTalSalesTaxLbl.TabIndex = 45
        Me.ToTalSalesTaxLbl.Text = ""
        Me.Controls.Add(Me.ToTalSalesTaxLbl)
        Me.Label12.Location = New System.Drawing.Point(927, 322)
        Me.Label12.Size = New System.Drawing.Size(120, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Total P.O. Cost"
        Me.Controls.Add(Me.Label12)
        Me.TotalPOCost.Location = New System.Drawing.Point(1053, 322)
        Me.TotalPOCost.Size = New System.Drawing.Size(90, 18)
        Me.TotalPOCost.Name = "TotalPOCost"
        Me.TotalPOCost.TabIndex = 47
        Me.TotalPOCost.Text = "Total POCost"
        Me.Controls.Add(Me.TotalPOCost)
        Me.Label13.Location = New System.Drawing.Point(493, 365)
        Me.Label13.Size = New System.Drawing.Size(78, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Item Picture"
        Me.Controls.Add(Me.Label13)
        Me.PictureBox2.Location = New System.Drawing.Point(577, 362)
        Me.PictureBox2.Size = New System.Drawing.Size(80, 60)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabIndex = 19
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PictureBox2)
        Me.BOSearchLst1.Location = New System.Drawing.Point(8, 114)
        Me.BOSearchLst1.Size = New System.Drawing.Size(220, 110)
        Me.BOSearchLst1.Name = "BOSearchLst1"
        Me.BOSearchLst1.TabIndex = 4
        Me.Controls.Add(Me.BOSearchLst1)
        Me.Label14.Location = New System.Drawing.Point(927, 226)
        Me.Label14.Size = New System.Drawing.Size(120, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "P.O. E-mailed"
        Me.Controls.Add(Me.Label14)
        Me.EmailedTxt.Location = New System.Drawing.Point(1053, 226)
        Me.EmailedTxt.Size = New System.Drawing.Size(90, 18)
        Me.EmailedTxt.Name = "EmailedTxt"
        Me.EmailedTxt.TabIndex = 39
        Me.EmailedTxt.Text = ""
        Me.Controls.Add(Me.EmailedTxt)
        Me.Label16.Location = New System.Drawing.Point(927, 8)
        Me.Label16.Size = New System.Drawing.Size(120, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "P.O. Line Stock #"
        Me.Controls.Add(Me.Label16)
        Me.StockNumLbl.Location = New System.Drawing.Point(1053, 8)
        Me.StockNumLbl.Size = New System.Drawing.Size(90, 18)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.TabIndex = 21
        Me.StockNumLbl.Text = ""
        Me.Controls.Add(Me.StockNumLbl)
        Me.SubLevelOffsetDaysLst.Location = New System.Drawing.Point(976, 620)
        Me.SubLevelOffsetDaysLst.Size = New System.Drawing.Size(160, 95)
        Me.SubLevelOffsetDaysLst.Name = "SubLevelOffsetDaysLst"
        Me.SubLevelOffsetDaysLst.TabIndex = 57
        Me.SubLevelOffsetDaysLst.Visible = False
        Me.Controls.Add(Me.SubLevelOffsetDaysLst)
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BOItemDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1151, 820)
        Me.Name = "BuildOrderFrm"
        Me.Text = "Build Order"
        Me.ResumeLayout(False)
    End Sub
End Class
