Partial Class PackingListFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PackingListFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.PrintCmd = New System.Windows.Forms.Button
		Me.ItemFrame = New System.Windows.Forms.GroupBox
		Me.IssueFrame = New System.Windows.Forms.GroupBox
		Me.Label27 = New System.Windows.Forms.Label
		Me.QtyPackingListIssuedLbl = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.QtyIssuedLbl = New System.Windows.Forms.Label
		Me.ShipToLbl = New System.Windows.Forms.Label
		Me.ShipToRTxt = New System.Windows.Forms.RichTextBox
		Me.ManfPartNumLbl = New System.Windows.Forms.Label
		Me.DisplayAndSelectPartNumCmd = New System.Windows.Forms.Button
		Me.SalesOrderItemNumLbl = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.RevNumLbl = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.BatchCodeLbl = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.AddNewPackagingTypeCmd = New System.Windows.Forms.Button
		Me.AddNewItemTypeCmd = New System.Windows.Forms.Button
		Me.ContryOfOrignCmb = New System.Windows.Forms.ComboBox
		Me.DateCodeTxt = New System.Windows.Forms.TextBox
		Me.EditItemCmd = New System.Windows.Forms.Button
		Me.AddItemCmd = New System.Windows.Forms.Button
		Me.RemoveItemCmd = New System.Windows.Forms.Button
		Me.PackagingTypeCmb = New System.Windows.Forms.ComboBox
		Me.QtyOfPkgTxt = New System.Windows.Forms.TextBox
		Me.ItemNumList = New System.Windows.Forms.ListBox
		Me.QtyEachPkgTxt = New System.Windows.Forms.TextBox
		Me.ItemTypeCmb = New System.Windows.Forms.ComboBox
		Me.ContryofOriginLbl = New System.Windows.Forms.Label
		Me.SalesQtyLbl = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.TotalNumOfItemsLbl = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.InternalStockNumLbl = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.CustomerStockNumLbl = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.TotalPieceslbl = New System.Windows.Forms.Label
		Me.BoxFrame = New System.Windows.Forms.GroupBox
		Me.DateCreatedLbl = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.RemoveBoxCmd = New System.Windows.Forms.Button
		Me.AddBoxCmd = New System.Windows.Forms.Button
		Me.BoxNumberLst = New System.Windows.Forms.ListBox
		Me.BoxWeightTxt = New System.Windows.Forms.TextBox
		Me.LbsOpt = New System.Windows.Forms.RadioButton
		Me.KgOpt = New System.Windows.Forms.RadioButton
		Me.Label1 = New System.Windows.Forms.Label
		Me.TotalNumOfBoxesLbl = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.DeletePackingListCmd = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Avery5168Opt = New System.Windows.Forms.RadioButton
		Me.FullSheetOpt = New System.Windows.Forms.RadioButton
		Me.PrintBarcodeCmd = New System.Windows.Forms.Button
		Me.CreateNewCmd = New System.Windows.Forms.Button
		Me.SearchLst = New System.Windows.Forms.ListBox
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.BoxNumLbl = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.SalesOrderNumLbl = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.NoPackingListFoundLbl = New System.Windows.Forms.Label
		Me.NameLbl = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.PrintInvoiceCmd = New System.Windows.Forms.Button
		Me.PrintHardwareReleaseFormCmd = New System.Windows.Forms.Button
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.RequisitionCmd = New System.Windows.Forms.Button
		Me.WarehouseCmb = New System.Windows.Forms.ComboBox
		Me.WarehouseLbl = New System.Windows.Forms.Label
		Me.SerialNumberLst = New System.Windows.Forms.ListBox
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.ItemFrame.SuspendLayout()
		Me.IssueFrame.SuspendLayout()
		Me.BoxFrame.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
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
		'ItemFrame
		'
		Me.ItemFrame.AccessibleDescription = Nothing
		Me.ItemFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.ItemFrame, "ItemFrame")
		Me.ItemFrame.BackColor = System.Drawing.SystemColors.Control
		Me.ItemFrame.BackgroundImage = Nothing
		Me.ItemFrame.Controls.Add(Me.IssueFrame)
		Me.ItemFrame.Controls.Add(Me.ShipToLbl)
		Me.ItemFrame.Controls.Add(Me.ShipToRTxt)
		Me.ItemFrame.Controls.Add(Me.ManfPartNumLbl)
		Me.ItemFrame.Controls.Add(Me.DisplayAndSelectPartNumCmd)
		Me.ItemFrame.Controls.Add(Me.SalesOrderItemNumLbl)
		Me.ItemFrame.Controls.Add(Me.Label22)
		Me.ItemFrame.Controls.Add(Me.RevNumLbl)
		Me.ItemFrame.Controls.Add(Me.Label20)
		Me.ItemFrame.Controls.Add(Me.BatchCodeLbl)
		Me.ItemFrame.Controls.Add(Me.Label19)
		Me.ItemFrame.Controls.Add(Me.AddNewPackagingTypeCmd)
		Me.ItemFrame.Controls.Add(Me.AddNewItemTypeCmd)
		Me.ItemFrame.Controls.Add(Me.ContryOfOrignCmb)
		Me.ItemFrame.Controls.Add(Me.DateCodeTxt)
		Me.ItemFrame.Controls.Add(Me.EditItemCmd)
		Me.ItemFrame.Controls.Add(Me.AddItemCmd)
		Me.ItemFrame.Controls.Add(Me.RemoveItemCmd)
		Me.ItemFrame.Controls.Add(Me.PackagingTypeCmb)
		Me.ItemFrame.Controls.Add(Me.QtyOfPkgTxt)
		Me.ItemFrame.Controls.Add(Me.ItemNumList)
		Me.ItemFrame.Controls.Add(Me.QtyEachPkgTxt)
		Me.ItemFrame.Controls.Add(Me.ItemTypeCmb)
		Me.ItemFrame.Controls.Add(Me.ContryofOriginLbl)
		Me.ItemFrame.Controls.Add(Me.SalesQtyLbl)
		Me.ItemFrame.Controls.Add(Me.Label11)
		Me.ItemFrame.Controls.Add(Me.Label9)
		Me.ItemFrame.Controls.Add(Me.TotalNumOfItemsLbl)
		Me.ItemFrame.Controls.Add(Me.Label16)
		Me.ItemFrame.Controls.Add(Me.InternalStockNumLbl)
		Me.ItemFrame.Controls.Add(Me.Label8)
		Me.ItemFrame.Controls.Add(Me.Label4)
		Me.ItemFrame.Controls.Add(Me.Label2)
		Me.ItemFrame.Controls.Add(Me.Label6)
		Me.ItemFrame.Controls.Add(Me.Label7)
		Me.ItemFrame.Controls.Add(Me.Label10)
		Me.ItemFrame.Controls.Add(Me.Label21)
		Me.ItemFrame.Controls.Add(Me.CustomerStockNumLbl)
		Me.ItemFrame.Controls.Add(Me.Label12)
		Me.ItemFrame.Controls.Add(Me.Label13)
		Me.ItemFrame.Controls.Add(Me.TotalPieceslbl)
		Me.ItemFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ItemFrame.Name = "ItemFrame"
		Me.ItemFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.ItemFrame, resources.GetString("ItemFrame.ToolTip"))
		'
		'IssueFrame
		'
		Me.IssueFrame.AccessibleDescription = Nothing
		Me.IssueFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.IssueFrame, "IssueFrame")
		Me.IssueFrame.BackgroundImage = Nothing
		Me.IssueFrame.Controls.Add(Me.Label27)
		Me.IssueFrame.Controls.Add(Me.QtyPackingListIssuedLbl)
		Me.IssueFrame.Controls.Add(Me.Label26)
		Me.IssueFrame.Controls.Add(Me.Label18)
		Me.IssueFrame.Controls.Add(Me.Label24)
		Me.IssueFrame.Controls.Add(Me.QtyIssuedLbl)
		Me.IssueFrame.Font = Nothing
		Me.IssueFrame.Name = "IssueFrame"
		Me.IssueFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.IssueFrame, resources.GetString("IssueFrame.ToolTip"))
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
		'QtyPackingListIssuedLbl
		'
		Me.QtyPackingListIssuedLbl.AccessibleDescription = Nothing
		Me.QtyPackingListIssuedLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyPackingListIssuedLbl, "QtyPackingListIssuedLbl")
		Me.QtyPackingListIssuedLbl.BackColor = System.Drawing.SystemColors.Window
		Me.QtyPackingListIssuedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.QtyPackingListIssuedLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyPackingListIssuedLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyPackingListIssuedLbl.Name = "QtyPackingListIssuedLbl"
		Me.ToolTip1.SetToolTip(Me.QtyPackingListIssuedLbl, resources.GetString("QtyPackingListIssuedLbl.ToolTip"))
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
		'QtyIssuedLbl
		'
		Me.QtyIssuedLbl.AccessibleDescription = Nothing
		Me.QtyIssuedLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyIssuedLbl, "QtyIssuedLbl")
		Me.QtyIssuedLbl.BackColor = System.Drawing.SystemColors.Window
		Me.QtyIssuedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.QtyIssuedLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyIssuedLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyIssuedLbl.Name = "QtyIssuedLbl"
		Me.ToolTip1.SetToolTip(Me.QtyIssuedLbl, resources.GetString("QtyIssuedLbl.ToolTip"))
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
		'ShipToRTxt
		'
		Me.ShipToRTxt.AccessibleDescription = Nothing
		Me.ShipToRTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.ShipToRTxt, "ShipToRTxt")
		Me.ShipToRTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ShipToRTxt.BackgroundImage = Nothing
		Me.ShipToRTxt.Font = Nothing
		Me.ShipToRTxt.Name = "ShipToRTxt"
		Me.ShipToRTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.ShipToRTxt, resources.GetString("ShipToRTxt.ToolTip"))
		'
		'ManfPartNumLbl
		'
		Me.ManfPartNumLbl.AccessibleDescription = Nothing
		Me.ManfPartNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfPartNumLbl, "ManfPartNumLbl")
		Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfPartNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
		Me.ToolTip1.SetToolTip(Me.ManfPartNumLbl, resources.GetString("ManfPartNumLbl.ToolTip"))
		'
		'DisplayAndSelectPartNumCmd
		'
		Me.DisplayAndSelectPartNumCmd.AccessibleDescription = Nothing
		Me.DisplayAndSelectPartNumCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.DisplayAndSelectPartNumCmd, "DisplayAndSelectPartNumCmd")
		Me.DisplayAndSelectPartNumCmd.BackColor = System.Drawing.Color.CadetBlue
		Me.DisplayAndSelectPartNumCmd.BackgroundImage = Nothing
		Me.DisplayAndSelectPartNumCmd.Font = Nothing
		Me.DisplayAndSelectPartNumCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisplayAndSelectPartNumCmd.Name = "DisplayAndSelectPartNumCmd"
		Me.ToolTip1.SetToolTip(Me.DisplayAndSelectPartNumCmd, resources.GetString("DisplayAndSelectPartNumCmd.ToolTip"))
		Me.DisplayAndSelectPartNumCmd.UseVisualStyleBackColor = False
		'
		'SalesOrderItemNumLbl
		'
		Me.SalesOrderItemNumLbl.AccessibleDescription = Nothing
		Me.SalesOrderItemNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SalesOrderItemNumLbl, "SalesOrderItemNumLbl")
		Me.SalesOrderItemNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SalesOrderItemNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SalesOrderItemNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SalesOrderItemNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SalesOrderItemNumLbl.Name = "SalesOrderItemNumLbl"
		Me.ToolTip1.SetToolTip(Me.SalesOrderItemNumLbl, resources.GetString("SalesOrderItemNumLbl.ToolTip"))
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
		'RevNumLbl
		'
		Me.RevNumLbl.AccessibleDescription = Nothing
		Me.RevNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.RevNumLbl, "RevNumLbl")
		Me.RevNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.RevNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.RevNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.RevNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RevNumLbl.Name = "RevNumLbl"
		Me.ToolTip1.SetToolTip(Me.RevNumLbl, resources.GetString("RevNumLbl.ToolTip"))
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
		'BatchCodeLbl
		'
		Me.BatchCodeLbl.AccessibleDescription = Nothing
		Me.BatchCodeLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.BatchCodeLbl, "BatchCodeLbl")
		Me.BatchCodeLbl.BackColor = System.Drawing.SystemColors.Window
		Me.BatchCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BatchCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.BatchCodeLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BatchCodeLbl.Name = "BatchCodeLbl"
		Me.ToolTip1.SetToolTip(Me.BatchCodeLbl, resources.GetString("BatchCodeLbl.ToolTip"))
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
		'AddNewPackagingTypeCmd
		'
		Me.AddNewPackagingTypeCmd.AccessibleDescription = Nothing
		Me.AddNewPackagingTypeCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.AddNewPackagingTypeCmd, "AddNewPackagingTypeCmd")
		Me.AddNewPackagingTypeCmd.BackgroundImage = Nothing
		Me.AddNewPackagingTypeCmd.Name = "AddNewPackagingTypeCmd"
		Me.ToolTip1.SetToolTip(Me.AddNewPackagingTypeCmd, resources.GetString("AddNewPackagingTypeCmd.ToolTip"))
		'
		'AddNewItemTypeCmd
		'
		Me.AddNewItemTypeCmd.AccessibleDescription = Nothing
		Me.AddNewItemTypeCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.AddNewItemTypeCmd, "AddNewItemTypeCmd")
		Me.AddNewItemTypeCmd.BackgroundImage = Nothing
		Me.AddNewItemTypeCmd.Name = "AddNewItemTypeCmd"
		Me.ToolTip1.SetToolTip(Me.AddNewItemTypeCmd, resources.GetString("AddNewItemTypeCmd.ToolTip"))
		'
		'ContryOfOrignCmb
		'
		Me.ContryOfOrignCmb.AccessibleDescription = Nothing
		Me.ContryOfOrignCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.ContryOfOrignCmb, "ContryOfOrignCmb")
		Me.ContryOfOrignCmb.BackColor = System.Drawing.SystemColors.Window
		Me.ContryOfOrignCmb.BackgroundImage = Nothing
		Me.ContryOfOrignCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.ContryOfOrignCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ContryOfOrignCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ContryOfOrignCmb.Name = "ContryOfOrignCmb"
		Me.ToolTip1.SetToolTip(Me.ContryOfOrignCmb, resources.GetString("ContryOfOrignCmb.ToolTip"))
		'
		'DateCodeTxt
		'
		Me.DateCodeTxt.AcceptsReturn = True
		Me.DateCodeTxt.AccessibleDescription = Nothing
		Me.DateCodeTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.DateCodeTxt, "DateCodeTxt")
		Me.DateCodeTxt.BackColor = System.Drawing.SystemColors.Window
		Me.DateCodeTxt.BackgroundImage = Nothing
		Me.DateCodeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.DateCodeTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DateCodeTxt.Name = "DateCodeTxt"
		Me.DateCodeTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.DateCodeTxt, resources.GetString("DateCodeTxt.ToolTip"))
		'
		'EditItemCmd
		'
		Me.EditItemCmd.AccessibleDescription = Nothing
		Me.EditItemCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.EditItemCmd, "EditItemCmd")
		Me.EditItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditItemCmd.BackgroundImage = Nothing
		Me.EditItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditItemCmd.Name = "EditItemCmd"
		Me.ToolTip1.SetToolTip(Me.EditItemCmd, resources.GetString("EditItemCmd.ToolTip"))
		Me.EditItemCmd.UseVisualStyleBackColor = False
		'
		'AddItemCmd
		'
		Me.AddItemCmd.AccessibleDescription = Nothing
		Me.AddItemCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.AddItemCmd, "AddItemCmd")
		Me.AddItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddItemCmd.BackgroundImage = Nothing
		Me.AddItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddItemCmd.Name = "AddItemCmd"
		Me.ToolTip1.SetToolTip(Me.AddItemCmd, resources.GetString("AddItemCmd.ToolTip"))
		Me.AddItemCmd.UseVisualStyleBackColor = False
		'
		'RemoveItemCmd
		'
		Me.RemoveItemCmd.AccessibleDescription = Nothing
		Me.RemoveItemCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.RemoveItemCmd, "RemoveItemCmd")
		Me.RemoveItemCmd.BackColor = System.Drawing.SystemColors.Control
		Me.RemoveItemCmd.BackgroundImage = Nothing
		Me.RemoveItemCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.RemoveItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RemoveItemCmd.Name = "RemoveItemCmd"
		Me.ToolTip1.SetToolTip(Me.RemoveItemCmd, resources.GetString("RemoveItemCmd.ToolTip"))
		Me.RemoveItemCmd.UseVisualStyleBackColor = False
		'
		'PackagingTypeCmb
		'
		Me.PackagingTypeCmb.AccessibleDescription = Nothing
		Me.PackagingTypeCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.PackagingTypeCmb, "PackagingTypeCmb")
		Me.PackagingTypeCmb.BackColor = System.Drawing.SystemColors.Window
		Me.PackagingTypeCmb.BackgroundImage = Nothing
		Me.PackagingTypeCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.PackagingTypeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.PackagingTypeCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PackagingTypeCmb.Name = "PackagingTypeCmb"
		Me.ToolTip1.SetToolTip(Me.PackagingTypeCmb, resources.GetString("PackagingTypeCmb.ToolTip"))
		'
		'QtyOfPkgTxt
		'
		Me.QtyOfPkgTxt.AcceptsReturn = True
		Me.QtyOfPkgTxt.AccessibleDescription = Nothing
		Me.QtyOfPkgTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyOfPkgTxt, "QtyOfPkgTxt")
		Me.QtyOfPkgTxt.BackColor = System.Drawing.SystemColors.Window
		Me.QtyOfPkgTxt.BackgroundImage = Nothing
		Me.QtyOfPkgTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.QtyOfPkgTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyOfPkgTxt.Name = "QtyOfPkgTxt"
		Me.QtyOfPkgTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.QtyOfPkgTxt, resources.GetString("QtyOfPkgTxt.ToolTip"))
		'
		'ItemNumList
		'
		Me.ItemNumList.AccessibleDescription = Nothing
		Me.ItemNumList.AccessibleName = Nothing
		resources.ApplyResources(Me.ItemNumList, "ItemNumList")
		Me.ItemNumList.BackColor = System.Drawing.SystemColors.Window
		Me.ItemNumList.BackgroundImage = Nothing
		Me.ItemNumList.Cursor = System.Windows.Forms.Cursors.Default
		Me.ItemNumList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ItemNumList.Name = "ItemNumList"
		Me.ToolTip1.SetToolTip(Me.ItemNumList, resources.GetString("ItemNumList.ToolTip"))
		'
		'QtyEachPkgTxt
		'
		Me.QtyEachPkgTxt.AcceptsReturn = True
		Me.QtyEachPkgTxt.AccessibleDescription = Nothing
		Me.QtyEachPkgTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyEachPkgTxt, "QtyEachPkgTxt")
		Me.QtyEachPkgTxt.BackColor = System.Drawing.SystemColors.Window
		Me.QtyEachPkgTxt.BackgroundImage = Nothing
		Me.QtyEachPkgTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.QtyEachPkgTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyEachPkgTxt.Name = "QtyEachPkgTxt"
		Me.QtyEachPkgTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.QtyEachPkgTxt, resources.GetString("QtyEachPkgTxt.ToolTip"))
		'
		'ItemTypeCmb
		'
		Me.ItemTypeCmb.AccessibleDescription = Nothing
		Me.ItemTypeCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.ItemTypeCmb, "ItemTypeCmb")
		Me.ItemTypeCmb.BackColor = System.Drawing.SystemColors.Window
		Me.ItemTypeCmb.BackgroundImage = Nothing
		Me.ItemTypeCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.ItemTypeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ItemTypeCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ItemTypeCmb.Name = "ItemTypeCmb"
		Me.ToolTip1.SetToolTip(Me.ItemTypeCmb, resources.GetString("ItemTypeCmb.ToolTip"))
		'
		'ContryofOriginLbl
		'
		Me.ContryofOriginLbl.AccessibleDescription = Nothing
		Me.ContryofOriginLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ContryofOriginLbl, "ContryofOriginLbl")
		Me.ContryofOriginLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ContryofOriginLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ContryofOriginLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ContryofOriginLbl.Name = "ContryofOriginLbl"
		Me.ToolTip1.SetToolTip(Me.ContryofOriginLbl, resources.GetString("ContryofOriginLbl.ToolTip"))
		'
		'SalesQtyLbl
		'
		Me.SalesQtyLbl.AccessibleDescription = Nothing
		Me.SalesQtyLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SalesQtyLbl, "SalesQtyLbl")
		Me.SalesQtyLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SalesQtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SalesQtyLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SalesQtyLbl.ForeColor = System.Drawing.Color.DarkViolet
		Me.SalesQtyLbl.Name = "SalesQtyLbl"
		Me.ToolTip1.SetToolTip(Me.SalesQtyLbl, resources.GetString("SalesQtyLbl.ToolTip"))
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
		'TotalNumOfItemsLbl
		'
		Me.TotalNumOfItemsLbl.AccessibleDescription = Nothing
		Me.TotalNumOfItemsLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.TotalNumOfItemsLbl, "TotalNumOfItemsLbl")
		Me.TotalNumOfItemsLbl.BackColor = System.Drawing.SystemColors.Window
		Me.TotalNumOfItemsLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TotalNumOfItemsLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.TotalNumOfItemsLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TotalNumOfItemsLbl.Name = "TotalNumOfItemsLbl"
		Me.ToolTip1.SetToolTip(Me.TotalNumOfItemsLbl, resources.GetString("TotalNumOfItemsLbl.ToolTip"))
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
		'InternalStockNumLbl
		'
		Me.InternalStockNumLbl.AccessibleDescription = Nothing
		Me.InternalStockNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.InternalStockNumLbl, "InternalStockNumLbl")
		Me.InternalStockNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.InternalStockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.InternalStockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.InternalStockNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InternalStockNumLbl.Name = "InternalStockNumLbl"
		Me.ToolTip1.SetToolTip(Me.InternalStockNumLbl, resources.GetString("InternalStockNumLbl.ToolTip"))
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
		'CustomerStockNumLbl
		'
		Me.CustomerStockNumLbl.AccessibleDescription = Nothing
		Me.CustomerStockNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.CustomerStockNumLbl, "CustomerStockNumLbl")
		Me.CustomerStockNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.CustomerStockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.CustomerStockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerStockNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CustomerStockNumLbl.Name = "CustomerStockNumLbl"
		Me.ToolTip1.SetToolTip(Me.CustomerStockNumLbl, resources.GetString("CustomerStockNumLbl.ToolTip"))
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
		'TotalPieceslbl
		'
		Me.TotalPieceslbl.AccessibleDescription = Nothing
		Me.TotalPieceslbl.AccessibleName = Nothing
		resources.ApplyResources(Me.TotalPieceslbl, "TotalPieceslbl")
		Me.TotalPieceslbl.BackColor = System.Drawing.SystemColors.Window
		Me.TotalPieceslbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TotalPieceslbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.TotalPieceslbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TotalPieceslbl.Name = "TotalPieceslbl"
		Me.ToolTip1.SetToolTip(Me.TotalPieceslbl, resources.GetString("TotalPieceslbl.ToolTip"))
		'
		'BoxFrame
		'
		Me.BoxFrame.AccessibleDescription = Nothing
		Me.BoxFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.BoxFrame, "BoxFrame")
		Me.BoxFrame.BackColor = System.Drawing.SystemColors.Control
		Me.BoxFrame.BackgroundImage = Nothing
		Me.BoxFrame.Controls.Add(Me.DateCreatedLbl)
		Me.BoxFrame.Controls.Add(Me.Label23)
		Me.BoxFrame.Controls.Add(Me.RemoveBoxCmd)
		Me.BoxFrame.Controls.Add(Me.AddBoxCmd)
		Me.BoxFrame.Controls.Add(Me.BoxNumberLst)
		Me.BoxFrame.Controls.Add(Me.BoxWeightTxt)
		Me.BoxFrame.Controls.Add(Me.LbsOpt)
		Me.BoxFrame.Controls.Add(Me.KgOpt)
		Me.BoxFrame.Controls.Add(Me.Label1)
		Me.BoxFrame.Controls.Add(Me.TotalNumOfBoxesLbl)
		Me.BoxFrame.Controls.Add(Me.Label3)
		Me.BoxFrame.Controls.Add(Me.Label5)
		Me.BoxFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BoxFrame.Name = "BoxFrame"
		Me.BoxFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BoxFrame, resources.GetString("BoxFrame.ToolTip"))
		'
		'DateCreatedLbl
		'
		Me.DateCreatedLbl.AccessibleDescription = Nothing
		Me.DateCreatedLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.DateCreatedLbl, "DateCreatedLbl")
		Me.DateCreatedLbl.BackColor = System.Drawing.SystemColors.Window
		Me.DateCreatedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.DateCreatedLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DateCreatedLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.DateCreatedLbl.Name = "DateCreatedLbl"
		Me.ToolTip1.SetToolTip(Me.DateCreatedLbl, resources.GetString("DateCreatedLbl.ToolTip"))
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
		'RemoveBoxCmd
		'
		Me.RemoveBoxCmd.AccessibleDescription = Nothing
		Me.RemoveBoxCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.RemoveBoxCmd, "RemoveBoxCmd")
		Me.RemoveBoxCmd.BackColor = System.Drawing.SystemColors.Control
		Me.RemoveBoxCmd.BackgroundImage = Nothing
		Me.RemoveBoxCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.RemoveBoxCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RemoveBoxCmd.Name = "RemoveBoxCmd"
		Me.ToolTip1.SetToolTip(Me.RemoveBoxCmd, resources.GetString("RemoveBoxCmd.ToolTip"))
		Me.RemoveBoxCmd.UseVisualStyleBackColor = False
		'
		'AddBoxCmd
		'
		Me.AddBoxCmd.AccessibleDescription = Nothing
		Me.AddBoxCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.AddBoxCmd, "AddBoxCmd")
		Me.AddBoxCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddBoxCmd.BackgroundImage = Nothing
		Me.AddBoxCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddBoxCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddBoxCmd.Name = "AddBoxCmd"
		Me.ToolTip1.SetToolTip(Me.AddBoxCmd, resources.GetString("AddBoxCmd.ToolTip"))
		Me.AddBoxCmd.UseVisualStyleBackColor = False
		'
		'BoxNumberLst
		'
		Me.BoxNumberLst.AccessibleDescription = Nothing
		Me.BoxNumberLst.AccessibleName = Nothing
		resources.ApplyResources(Me.BoxNumberLst, "BoxNumberLst")
		Me.BoxNumberLst.BackColor = System.Drawing.SystemColors.Window
		Me.BoxNumberLst.BackgroundImage = Nothing
		Me.BoxNumberLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.BoxNumberLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BoxNumberLst.Name = "BoxNumberLst"
		Me.ToolTip1.SetToolTip(Me.BoxNumberLst, resources.GetString("BoxNumberLst.ToolTip"))
		'
		'BoxWeightTxt
		'
		Me.BoxWeightTxt.AcceptsReturn = True
		Me.BoxWeightTxt.AccessibleDescription = Nothing
		Me.BoxWeightTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.BoxWeightTxt, "BoxWeightTxt")
		Me.BoxWeightTxt.BackColor = System.Drawing.SystemColors.Window
		Me.BoxWeightTxt.BackgroundImage = Nothing
		Me.BoxWeightTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BoxWeightTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BoxWeightTxt.Name = "BoxWeightTxt"
		Me.BoxWeightTxt.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.BoxWeightTxt, resources.GetString("BoxWeightTxt.ToolTip"))
		'
		'LbsOpt
		'
		Me.LbsOpt.AccessibleDescription = Nothing
		Me.LbsOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.LbsOpt, "LbsOpt")
		Me.LbsOpt.BackColor = System.Drawing.SystemColors.Control
		Me.LbsOpt.BackgroundImage = Nothing
		Me.LbsOpt.Checked = True
		Me.LbsOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.LbsOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LbsOpt.Name = "LbsOpt"
		Me.LbsOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.LbsOpt, resources.GetString("LbsOpt.ToolTip"))
		Me.LbsOpt.UseVisualStyleBackColor = False
		'
		'KgOpt
		'
		Me.KgOpt.AccessibleDescription = Nothing
		Me.KgOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.KgOpt, "KgOpt")
		Me.KgOpt.BackColor = System.Drawing.SystemColors.Control
		Me.KgOpt.BackgroundImage = Nothing
		Me.KgOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.KgOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.KgOpt.Name = "KgOpt"
		Me.KgOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.KgOpt, resources.GetString("KgOpt.ToolTip"))
		Me.KgOpt.UseVisualStyleBackColor = False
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
		'TotalNumOfBoxesLbl
		'
		Me.TotalNumOfBoxesLbl.AccessibleDescription = Nothing
		Me.TotalNumOfBoxesLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.TotalNumOfBoxesLbl, "TotalNumOfBoxesLbl")
		Me.TotalNumOfBoxesLbl.BackColor = System.Drawing.SystemColors.Window
		Me.TotalNumOfBoxesLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TotalNumOfBoxesLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.TotalNumOfBoxesLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TotalNumOfBoxesLbl.Name = "TotalNumOfBoxesLbl"
		Me.ToolTip1.SetToolTip(Me.TotalNumOfBoxesLbl, resources.GetString("TotalNumOfBoxesLbl.ToolTip"))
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
		'Frame1
		'
		Me.Frame1.AccessibleDescription = Nothing
		Me.Frame1.AccessibleName = Nothing
		resources.ApplyResources(Me.Frame1, "Frame1")
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.BackgroundImage = Nothing
		Me.Frame1.Controls.Add(Me.DeletePackingListCmd)
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Controls.Add(Me.PrintBarcodeCmd)
		Me.Frame1.Controls.Add(Me.CreateNewCmd)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Name = "Frame1"
		Me.Frame1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Frame1, resources.GetString("Frame1.ToolTip"))
		'
		'DeletePackingListCmd
		'
		Me.DeletePackingListCmd.AccessibleDescription = Nothing
		Me.DeletePackingListCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.DeletePackingListCmd, "DeletePackingListCmd")
		Me.DeletePackingListCmd.BackColor = System.Drawing.SystemColors.Control
		Me.DeletePackingListCmd.BackgroundImage = Nothing
		Me.DeletePackingListCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.DeletePackingListCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DeletePackingListCmd.Name = "DeletePackingListCmd"
		Me.ToolTip1.SetToolTip(Me.DeletePackingListCmd, resources.GetString("DeletePackingListCmd.ToolTip"))
		Me.DeletePackingListCmd.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.AccessibleDescription = Nothing
		Me.Frame2.AccessibleName = Nothing
		resources.ApplyResources(Me.Frame2, "Frame2")
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.BackgroundImage = Nothing
		Me.Frame2.Controls.Add(Me.Avery5168Opt)
		Me.Frame2.Controls.Add(Me.FullSheetOpt)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Name = "Frame2"
		Me.Frame2.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Frame2, resources.GetString("Frame2.ToolTip"))
		'
		'Avery5168Opt
		'
		Me.Avery5168Opt.AccessibleDescription = Nothing
		Me.Avery5168Opt.AccessibleName = Nothing
		resources.ApplyResources(Me.Avery5168Opt, "Avery5168Opt")
		Me.Avery5168Opt.BackColor = System.Drawing.SystemColors.Control
		Me.Avery5168Opt.BackgroundImage = Nothing
		Me.Avery5168Opt.Checked = True
		Me.Avery5168Opt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Avery5168Opt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Avery5168Opt.Name = "Avery5168Opt"
		Me.Avery5168Opt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.Avery5168Opt, resources.GetString("Avery5168Opt.ToolTip"))
		Me.Avery5168Opt.UseVisualStyleBackColor = False
		'
		'FullSheetOpt
		'
		Me.FullSheetOpt.AccessibleDescription = Nothing
		Me.FullSheetOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.FullSheetOpt, "FullSheetOpt")
		Me.FullSheetOpt.BackColor = System.Drawing.SystemColors.Control
		Me.FullSheetOpt.BackgroundImage = Nothing
		Me.FullSheetOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.FullSheetOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FullSheetOpt.Name = "FullSheetOpt"
		Me.FullSheetOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.FullSheetOpt, resources.GetString("FullSheetOpt.ToolTip"))
		Me.FullSheetOpt.UseVisualStyleBackColor = False
		'
		'PrintBarcodeCmd
		'
		Me.PrintBarcodeCmd.AccessibleDescription = Nothing
		Me.PrintBarcodeCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.PrintBarcodeCmd, "PrintBarcodeCmd")
		Me.PrintBarcodeCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintBarcodeCmd.BackgroundImage = Nothing
		Me.PrintBarcodeCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintBarcodeCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintBarcodeCmd.Name = "PrintBarcodeCmd"
		Me.ToolTip1.SetToolTip(Me.PrintBarcodeCmd, resources.GetString("PrintBarcodeCmd.ToolTip"))
		Me.PrintBarcodeCmd.UseVisualStyleBackColor = False
		'
		'CreateNewCmd
		'
		Me.CreateNewCmd.AccessibleDescription = Nothing
		Me.CreateNewCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.CreateNewCmd, "CreateNewCmd")
		Me.CreateNewCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CreateNewCmd.BackgroundImage = Nothing
		Me.CreateNewCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CreateNewCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CreateNewCmd.Name = "CreateNewCmd"
		Me.ToolTip1.SetToolTip(Me.CreateNewCmd, resources.GetString("CreateNewCmd.ToolTip"))
		Me.CreateNewCmd.UseVisualStyleBackColor = False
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
		'BoxNumLbl
		'
		Me.BoxNumLbl.AccessibleDescription = Nothing
		Me.BoxNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.BoxNumLbl, "BoxNumLbl")
		Me.BoxNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.BoxNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BoxNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.BoxNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.BoxNumLbl.Name = "BoxNumLbl"
		Me.ToolTip1.SetToolTip(Me.BoxNumLbl, resources.GetString("BoxNumLbl.ToolTip"))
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
		'SalesOrderNumLbl
		'
		Me.SalesOrderNumLbl.AccessibleDescription = Nothing
		Me.SalesOrderNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SalesOrderNumLbl, "SalesOrderNumLbl")
		Me.SalesOrderNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SalesOrderNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SalesOrderNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SalesOrderNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.SalesOrderNumLbl.Name = "SalesOrderNumLbl"
		Me.ToolTip1.SetToolTip(Me.SalesOrderNumLbl, resources.GetString("SalesOrderNumLbl.ToolTip"))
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
		'NoPackingListFoundLbl
		'
		Me.NoPackingListFoundLbl.AccessibleDescription = Nothing
		Me.NoPackingListFoundLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.NoPackingListFoundLbl, "NoPackingListFoundLbl")
		Me.NoPackingListFoundLbl.BackColor = System.Drawing.SystemColors.Control
		Me.NoPackingListFoundLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.NoPackingListFoundLbl.ForeColor = System.Drawing.Color.Red
		Me.NoPackingListFoundLbl.Name = "NoPackingListFoundLbl"
		Me.ToolTip1.SetToolTip(Me.NoPackingListFoundLbl, resources.GetString("NoPackingListFoundLbl.ToolTip"))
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
		'Label14
		'
		Me.Label14.AccessibleDescription = Nothing
		Me.Label14.AccessibleName = Nothing
		resources.ApplyResources(Me.Label14, "Label14")
		Me.Label14.Font = Nothing
		Me.Label14.Name = "Label14"
		Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
		'
		'PrintInvoiceCmd
		'
		Me.PrintInvoiceCmd.AccessibleDescription = Nothing
		Me.PrintInvoiceCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.PrintInvoiceCmd, "PrintInvoiceCmd")
		Me.PrintInvoiceCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintInvoiceCmd.BackgroundImage = Nothing
		Me.PrintInvoiceCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintInvoiceCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintInvoiceCmd.Name = "PrintInvoiceCmd"
		Me.ToolTip1.SetToolTip(Me.PrintInvoiceCmd, resources.GetString("PrintInvoiceCmd.ToolTip"))
		Me.PrintInvoiceCmd.UseVisualStyleBackColor = False
		'
		'PrintHardwareReleaseFormCmd
		'
		Me.PrintHardwareReleaseFormCmd.AccessibleDescription = Nothing
		Me.PrintHardwareReleaseFormCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.PrintHardwareReleaseFormCmd, "PrintHardwareReleaseFormCmd")
		Me.PrintHardwareReleaseFormCmd.BackgroundImage = Nothing
		Me.PrintHardwareReleaseFormCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintHardwareReleaseFormCmd.Name = "PrintHardwareReleaseFormCmd"
		Me.ToolTip1.SetToolTip(Me.PrintHardwareReleaseFormCmd, resources.GetString("PrintHardwareReleaseFormCmd.ToolTip"))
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
		'RequisitionCmd
		'
		Me.RequisitionCmd.AccessibleDescription = Nothing
		Me.RequisitionCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.RequisitionCmd, "RequisitionCmd")
		Me.RequisitionCmd.BackgroundImage = Nothing
		Me.RequisitionCmd.ForeColor = System.Drawing.Color.ForestGreen
		Me.RequisitionCmd.Name = "RequisitionCmd"
		Me.ToolTip1.SetToolTip(Me.RequisitionCmd, resources.GetString("RequisitionCmd.ToolTip"))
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
		'PackingListFrm
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.SerialNumberLst)
		Me.Controls.Add(Me.WarehouseCmb)
		Me.Controls.Add(Me.WarehouseLbl)
		Me.Controls.Add(Me.RequisitionCmd)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.PrintHardwareReleaseFormCmd)
		Me.Controls.Add(Me.PrintInvoiceCmd)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.PrintCmd)
		Me.Controls.Add(Me.ItemFrame)
		Me.Controls.Add(Me.BoxFrame)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.SearchLst)
		Me.Controls.Add(Me.EnterTxt)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.BoxNumLbl)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.SalesOrderNumLbl)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.NoPackingListFoundLbl)
		Me.Controls.Add(Me.NameLbl)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "PackingListFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ItemFrame.ResumeLayout(False)
		Me.ItemFrame.PerformLayout()
		Me.IssueFrame.ResumeLayout(False)
		Me.BoxFrame.ResumeLayout(False)
		Me.BoxFrame.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
