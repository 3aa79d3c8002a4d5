Partial Class RequisitionFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RequisitionFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.AccountNameDropDn = New System.Windows.Forms.ComboBox
        Me.RefineCmd = New System.Windows.Forms.Button
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.CustomSearch5Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch4Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch3Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch2Opt = New System.Windows.Forms.RadioButton
        Me.CustomSearch1Opt = New System.Windows.Forms.RadioButton
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.BinLocationOpt = New System.Windows.Forms.RadioButton
        Me.SerialNumberLst = New System.Windows.Forms.CheckedListBox
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.AccountNumCmb = New System.Windows.Forms.ComboBox
        Me.NameCombo = New System.Windows.Forms.ComboBox
        Me.RemoveCmd = New System.Windows.Forms.Button
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.SearchLst1 = New System.Windows.Forms.ListBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.ReOrderQtyLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.QtyInStockLbl = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.SerialNumberInfoLbl = New System.Windows.Forms.Label
        Me.SerialNumberLbl = New System.Windows.Forms.Label
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.CustomerOrderNumLbl = New System.Windows.Forms.Label
        Me.CustomerOrderNumTxt = New System.Windows.Forms.TextBox
        Me.RequisitionModeFrame = New System.Windows.Forms.GroupBox
        Me.UseCustomerOrderNumOpt = New System.Windows.Forms.RadioButton
        Me.UseAccountNumOpt = New System.Windows.Forms.RadioButton
        Me.CustomTxt5 = New System.Windows.Forms.TextBox
        Me.CustomLbl5 = New System.Windows.Forms.Label
        Me.CustomTxt4 = New System.Windows.Forms.TextBox
        Me.CustomLbl4 = New System.Windows.Forms.Label
        Me.CustomTxt3 = New System.Windows.Forms.TextBox
        Me.CustomLbl3 = New System.Windows.Forms.Label
        Me.CustomTxt2 = New System.Windows.Forms.TextBox
        Me.CustomLbl2 = New System.Windows.Forms.Label
        Me.CustomTxt1 = New System.Windows.Forms.TextBox
        Me.CustomLbl1 = New System.Windows.Forms.Label
        Me.MultiSelectFrame = New System.Windows.Forms.GroupBox
        Me.ClearSelectCmd = New System.Windows.Forms.Button
        Me.SelectCmd = New System.Windows.Forms.Button
        Me.EndSerialNumberLbl = New System.Windows.Forms.Label
        Me.StartSerialNumberLbl = New System.Windows.Forms.Label
        Me.EndSerialNumberCmb = New System.Windows.Forms.ComboBox
        Me.StartSerialNumberCmb = New System.Windows.Forms.ComboBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.SearchByFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RequisitionModeFrame.SuspendLayout()
        Me.MultiSelectFrame.SuspendLayout()
        Me.SuspendLayout()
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
        'AccountNameDropDn
        '
        Me.AccountNameDropDn.AccessibleDescription = Nothing
        Me.AccountNameDropDn.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNameDropDn, "AccountNameDropDn")
        Me.AccountNameDropDn.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.AccountNameDropDn.BackgroundImage = Nothing
        Me.AccountNameDropDn.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNameDropDn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AccountNameDropDn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNameDropDn.Name = "AccountNameDropDn"
        Me.AccountNameDropDn.Sorted = True
        Me.ToolTip1.SetToolTip(Me.AccountNameDropDn, resources.GetString("AccountNameDropDn.ToolTip"))
        '
        'RefineCmd
        '
        Me.RefineCmd.AccessibleDescription = Nothing
        Me.RefineCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.RefineCmd, "RefineCmd")
        Me.RefineCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RefineCmd.BackgroundImage = Nothing
        Me.RefineCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RefineCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefineCmd.Name = "RefineCmd"
        Me.ToolTip1.SetToolTip(Me.RefineCmd, resources.GetString("RefineCmd.ToolTip"))
        Me.RefineCmd.UseVisualStyleBackColor = False
        '
        'SearchByFrame
        '
        Me.SearchByFrame.AccessibleDescription = Nothing
        Me.SearchByFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.SearchByFrame, "SearchByFrame")
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.BackgroundImage = Nothing
        Me.SearchByFrame.Controls.Add(Me.CustomSearch5Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch4Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch3Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch2Opt)
        Me.SearchByFrame.Controls.Add(Me.CustomSearch1Opt)
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearchByFrame.Controls.Add(Me.CategoryOpt)
        Me.SearchByFrame.Controls.Add(Me.UsageLocationOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNumOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SearchByFrame.Controls.Add(Me.BinLocationOpt)
        Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SearchByFrame, resources.GetString("SearchByFrame.ToolTip"))
        '
        'CustomSearch5Opt
        '
        Me.CustomSearch5Opt.AccessibleDescription = Nothing
        Me.CustomSearch5Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch5Opt, "CustomSearch5Opt")
        Me.CustomSearch5Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch5Opt.BackgroundImage = Nothing
        Me.CustomSearch5Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch5Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch5Opt.Name = "CustomSearch5Opt"
        Me.CustomSearch5Opt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CustomSearch5Opt, resources.GetString("CustomSearch5Opt.ToolTip"))
        Me.CustomSearch5Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch4Opt
        '
        Me.CustomSearch4Opt.AccessibleDescription = Nothing
        Me.CustomSearch4Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch4Opt, "CustomSearch4Opt")
        Me.CustomSearch4Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch4Opt.BackgroundImage = Nothing
        Me.CustomSearch4Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch4Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch4Opt.Name = "CustomSearch4Opt"
        Me.CustomSearch4Opt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CustomSearch4Opt, resources.GetString("CustomSearch4Opt.ToolTip"))
        Me.CustomSearch4Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch3Opt
        '
        Me.CustomSearch3Opt.AccessibleDescription = Nothing
        Me.CustomSearch3Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch3Opt, "CustomSearch3Opt")
        Me.CustomSearch3Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch3Opt.BackgroundImage = Nothing
        Me.CustomSearch3Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch3Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch3Opt.Name = "CustomSearch3Opt"
        Me.CustomSearch3Opt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CustomSearch3Opt, resources.GetString("CustomSearch3Opt.ToolTip"))
        Me.CustomSearch3Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch2Opt
        '
        Me.CustomSearch2Opt.AccessibleDescription = Nothing
        Me.CustomSearch2Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch2Opt, "CustomSearch2Opt")
        Me.CustomSearch2Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch2Opt.BackgroundImage = Nothing
        Me.CustomSearch2Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch2Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch2Opt.Name = "CustomSearch2Opt"
        Me.CustomSearch2Opt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CustomSearch2Opt, resources.GetString("CustomSearch2Opt.ToolTip"))
        Me.CustomSearch2Opt.UseVisualStyleBackColor = False
        '
        'CustomSearch1Opt
        '
        Me.CustomSearch1Opt.AccessibleDescription = Nothing
        Me.CustomSearch1Opt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomSearch1Opt, "CustomSearch1Opt")
        Me.CustomSearch1Opt.BackColor = System.Drawing.SystemColors.Control
        Me.CustomSearch1Opt.BackgroundImage = Nothing
        Me.CustomSearch1Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomSearch1Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomSearch1Opt.Name = "CustomSearch1Opt"
        Me.CustomSearch1Opt.TabStop = True
        Me.ToolTip1.SetToolTip(Me.CustomSearch1Opt, resources.GetString("CustomSearch1Opt.ToolTip"))
        Me.CustomSearch1Opt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.PartNameOpt, resources.GetString("PartNameOpt.ToolTip"))
        Me.PartNameOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.ManfNameOpt, resources.GetString("ManfNameOpt.ToolTip"))
        Me.ManfNameOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.ManfNumOpt, resources.GetString("ManfNumOpt.ToolTip"))
        Me.ManfNumOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.StockNumOpt, resources.GetString("StockNumOpt.ToolTip"))
        Me.StockNumOpt.UseVisualStyleBackColor = False
        '
        'CategoryOpt
        '
        Me.CategoryOpt.AccessibleDescription = Nothing
        Me.CategoryOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.CategoryOpt, "CategoryOpt")
        Me.CategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CategoryOpt.BackgroundImage = Nothing
        Me.CategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.ToolTip1.SetToolTip(Me.CategoryOpt, resources.GetString("CategoryOpt.ToolTip"))
        Me.CategoryOpt.UseVisualStyleBackColor = False
        '
        'UsageLocationOpt
        '
        Me.UsageLocationOpt.AccessibleDescription = Nothing
        Me.UsageLocationOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.UsageLocationOpt, "UsageLocationOpt")
        Me.UsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UsageLocationOpt.BackgroundImage = Nothing
        Me.UsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.ToolTip1.SetToolTip(Me.UsageLocationOpt, resources.GetString("UsageLocationOpt.ToolTip"))
        Me.UsageLocationOpt.UseVisualStyleBackColor = False
        '
        'SupplierNumOpt
        '
        Me.SupplierNumOpt.AccessibleDescription = Nothing
        Me.SupplierNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.SupplierNumOpt, "SupplierNumOpt")
        Me.SupplierNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNumOpt.BackgroundImage = Nothing
        Me.SupplierNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.ToolTip1.SetToolTip(Me.SupplierNumOpt, resources.GetString("SupplierNumOpt.ToolTip"))
        Me.SupplierNumOpt.UseVisualStyleBackColor = False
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
        Me.ToolTip1.SetToolTip(Me.SupplierNameOpt, resources.GetString("SupplierNameOpt.ToolTip"))
        Me.SupplierNameOpt.UseVisualStyleBackColor = False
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
        'AccountNumCmb
        '
        Me.AccountNumCmb.AccessibleDescription = Nothing
        Me.AccountNumCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNumCmb, "AccountNumCmb")
        Me.AccountNumCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.AccountNumCmb.BackgroundImage = Nothing
        Me.AccountNumCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AccountNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNumCmb.Name = "AccountNumCmb"
        Me.AccountNumCmb.Sorted = True
        Me.ToolTip1.SetToolTip(Me.AccountNumCmb, resources.GetString("AccountNumCmb.ToolTip"))
        '
        'NameCombo
        '
        Me.NameCombo.AccessibleDescription = Nothing
        Me.NameCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.NameCombo, "NameCombo")
        Me.NameCombo.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.NameCombo.BackgroundImage = Nothing
        Me.NameCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NameCombo.Name = "NameCombo"
        Me.NameCombo.Sorted = True
        Me.ToolTip1.SetToolTip(Me.NameCombo, resources.GetString("NameCombo.ToolTip"))
        '
        'RemoveCmd
        '
        Me.RemoveCmd.AccessibleDescription = Nothing
        Me.RemoveCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.RemoveCmd, "RemoveCmd")
        Me.RemoveCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveCmd.BackgroundImage = Nothing
        Me.RemoveCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemoveCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveCmd.Name = "RemoveCmd"
        Me.ToolTip1.SetToolTip(Me.RemoveCmd, resources.GetString("RemoveCmd.ToolTip"))
        Me.RemoveCmd.UseVisualStyleBackColor = False
        '
        'QtyTxt
        '
        Me.QtyTxt.AcceptsReturn = True
        Me.QtyTxt.AccessibleDescription = Nothing
        Me.QtyTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyTxt, "QtyTxt")
        Me.QtyTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.QtyTxt.BackgroundImage = Nothing
        Me.QtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyTxt.Name = "QtyTxt"
        Me.ToolTip1.SetToolTip(Me.QtyTxt, resources.GetString("QtyTxt.ToolTip"))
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
        'SearchLst1
        '
        Me.SearchLst1.AccessibleDescription = Nothing
        Me.SearchLst1.AccessibleName = Nothing
        resources.ApplyResources(Me.SearchLst1, "SearchLst1")
        Me.SearchLst1.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst1.BackgroundImage = Nothing
        Me.SearchLst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst1.Name = "SearchLst1"
        Me.ToolTip1.SetToolTip(Me.SearchLst1, resources.GetString("SearchLst1.ToolTip"))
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
        'ReOrderQtyLbl
        '
        Me.ReOrderQtyLbl.AccessibleDescription = Nothing
        Me.ReOrderQtyLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ReOrderQtyLbl, "ReOrderQtyLbl")
        Me.ReOrderQtyLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ReOrderQtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReOrderQtyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReOrderQtyLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReOrderQtyLbl.Name = "ReOrderQtyLbl"
        Me.ToolTip1.SetToolTip(Me.ReOrderQtyLbl, resources.GetString("ReOrderQtyLbl.ToolTip"))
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
        'QtyInStockLbl
        '
        Me.QtyInStockLbl.AccessibleDescription = Nothing
        Me.QtyInStockLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyInStockLbl, "QtyInStockLbl")
        Me.QtyInStockLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyInStockLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyInStockLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyInStockLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyInStockLbl.Name = "QtyInStockLbl"
        Me.ToolTip1.SetToolTip(Me.QtyInStockLbl, resources.GetString("QtyInStockLbl.ToolTip"))
        '
        'StockNumLbl
        '
        Me.StockNumLbl.AccessibleDescription = Nothing
        Me.StockNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.StockNumLbl, "StockNumLbl")
        Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.ToolTip1.SetToolTip(Me.StockNumLbl, resources.GetString("StockNumLbl.ToolTip"))
        '
        'SerialNumberInfoLbl
        '
        Me.SerialNumberInfoLbl.AccessibleDescription = Nothing
        Me.SerialNumberInfoLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SerialNumberInfoLbl, "SerialNumberInfoLbl")
        Me.SerialNumberInfoLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SerialNumberInfoLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumberInfoLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SerialNumberInfoLbl.Name = "SerialNumberInfoLbl"
        Me.ToolTip1.SetToolTip(Me.SerialNumberInfoLbl, resources.GetString("SerialNumberInfoLbl.ToolTip"))
        '
        'SerialNumberLbl
        '
        Me.SerialNumberLbl.AccessibleDescription = Nothing
        Me.SerialNumberLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SerialNumberLbl, "SerialNumberLbl")
        Me.SerialNumberLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SerialNumberLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumberLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SerialNumberLbl.Name = "SerialNumberLbl"
        Me.ToolTip1.SetToolTip(Me.SerialNumberLbl, resources.GetString("SerialNumberLbl.ToolTip"))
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
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.AccessibleDescription = Nothing
        Me.PartDescriptionLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.PartDescriptionLbl, "PartDescriptionLbl")
        Me.PartDescriptionLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PartDescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartDescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartDescriptionLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.ToolTip1.SetToolTip(Me.PartDescriptionLbl, resources.GetString("PartDescriptionLbl.ToolTip"))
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
        'CustomerOrderNumLbl
        '
        Me.CustomerOrderNumLbl.AccessibleDescription = Nothing
        Me.CustomerOrderNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerOrderNumLbl, "CustomerOrderNumLbl")
        Me.CustomerOrderNumLbl.BackColor = System.Drawing.SystemColors.Control
        Me.CustomerOrderNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerOrderNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomerOrderNumLbl.Name = "CustomerOrderNumLbl"
        Me.ToolTip1.SetToolTip(Me.CustomerOrderNumLbl, resources.GetString("CustomerOrderNumLbl.ToolTip"))
        '
        'CustomerOrderNumTxt
        '
        Me.CustomerOrderNumTxt.AccessibleDescription = Nothing
        Me.CustomerOrderNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerOrderNumTxt, "CustomerOrderNumTxt")
        Me.CustomerOrderNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CustomerOrderNumTxt.BackgroundImage = Nothing
        Me.CustomerOrderNumTxt.Font = Nothing
        Me.CustomerOrderNumTxt.Name = "CustomerOrderNumTxt"
        Me.ToolTip1.SetToolTip(Me.CustomerOrderNumTxt, resources.GetString("CustomerOrderNumTxt.ToolTip"))
        '
        'RequisitionModeFrame
        '
        Me.RequisitionModeFrame.AccessibleDescription = Nothing
        Me.RequisitionModeFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.RequisitionModeFrame, "RequisitionModeFrame")
        Me.RequisitionModeFrame.BackgroundImage = Nothing
        Me.RequisitionModeFrame.Controls.Add(Me.UseCustomerOrderNumOpt)
        Me.RequisitionModeFrame.Controls.Add(Me.UseAccountNumOpt)
        Me.RequisitionModeFrame.Font = Nothing
        Me.RequisitionModeFrame.Name = "RequisitionModeFrame"
        Me.RequisitionModeFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RequisitionModeFrame, resources.GetString("RequisitionModeFrame.ToolTip"))
        '
        'UseCustomerOrderNumOpt
        '
        Me.UseCustomerOrderNumOpt.AccessibleDescription = Nothing
        Me.UseCustomerOrderNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.UseCustomerOrderNumOpt, "UseCustomerOrderNumOpt")
        Me.UseCustomerOrderNumOpt.BackgroundImage = Nothing
        Me.UseCustomerOrderNumOpt.Font = Nothing
        Me.UseCustomerOrderNumOpt.Name = "UseCustomerOrderNumOpt"
        Me.ToolTip1.SetToolTip(Me.UseCustomerOrderNumOpt, resources.GetString("UseCustomerOrderNumOpt.ToolTip"))
        '
        'UseAccountNumOpt
        '
        Me.UseAccountNumOpt.AccessibleDescription = Nothing
        Me.UseAccountNumOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.UseAccountNumOpt, "UseAccountNumOpt")
        Me.UseAccountNumOpt.BackgroundImage = Nothing
        Me.UseAccountNumOpt.Font = Nothing
        Me.UseAccountNumOpt.Name = "UseAccountNumOpt"
        Me.ToolTip1.SetToolTip(Me.UseAccountNumOpt, resources.GetString("UseAccountNumOpt.ToolTip"))
        '
        'CustomTxt5
        '
        Me.CustomTxt5.AcceptsReturn = True
        Me.CustomTxt5.AccessibleDescription = Nothing
        Me.CustomTxt5.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt5, "CustomTxt5")
        Me.CustomTxt5.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt5.BackgroundImage = Nothing
        Me.CustomTxt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt5.Font = Nothing
        Me.CustomTxt5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt5.Name = "CustomTxt5"
        Me.CustomTxt5.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CustomTxt5, resources.GetString("CustomTxt5.ToolTip"))
        '
        'CustomLbl5
        '
        Me.CustomLbl5.AccessibleDescription = Nothing
        Me.CustomLbl5.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl5, "CustomLbl5")
        Me.CustomLbl5.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl5.Name = "CustomLbl5"
        Me.ToolTip1.SetToolTip(Me.CustomLbl5, resources.GetString("CustomLbl5.ToolTip"))
        '
        'CustomTxt4
        '
        Me.CustomTxt4.AcceptsReturn = True
        Me.CustomTxt4.AccessibleDescription = Nothing
        Me.CustomTxt4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt4, "CustomTxt4")
        Me.CustomTxt4.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt4.BackgroundImage = Nothing
        Me.CustomTxt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt4.Font = Nothing
        Me.CustomTxt4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt4.Name = "CustomTxt4"
        Me.CustomTxt4.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CustomTxt4, resources.GetString("CustomTxt4.ToolTip"))
        '
        'CustomLbl4
        '
        Me.CustomLbl4.AccessibleDescription = Nothing
        Me.CustomLbl4.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl4, "CustomLbl4")
        Me.CustomLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl4.Name = "CustomLbl4"
        Me.ToolTip1.SetToolTip(Me.CustomLbl4, resources.GetString("CustomLbl4.ToolTip"))
        '
        'CustomTxt3
        '
        Me.CustomTxt3.AcceptsReturn = True
        Me.CustomTxt3.AccessibleDescription = Nothing
        Me.CustomTxt3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt3, "CustomTxt3")
        Me.CustomTxt3.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt3.BackgroundImage = Nothing
        Me.CustomTxt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt3.Font = Nothing
        Me.CustomTxt3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt3.Name = "CustomTxt3"
        Me.CustomTxt3.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CustomTxt3, resources.GetString("CustomTxt3.ToolTip"))
        '
        'CustomLbl3
        '
        Me.CustomLbl3.AccessibleDescription = Nothing
        Me.CustomLbl3.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl3, "CustomLbl3")
        Me.CustomLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl3.Name = "CustomLbl3"
        Me.ToolTip1.SetToolTip(Me.CustomLbl3, resources.GetString("CustomLbl3.ToolTip"))
        '
        'CustomTxt2
        '
        Me.CustomTxt2.AcceptsReturn = True
        Me.CustomTxt2.AccessibleDescription = Nothing
        Me.CustomTxt2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt2, "CustomTxt2")
        Me.CustomTxt2.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt2.BackgroundImage = Nothing
        Me.CustomTxt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt2.Font = Nothing
        Me.CustomTxt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt2.Name = "CustomTxt2"
        Me.CustomTxt2.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CustomTxt2, resources.GetString("CustomTxt2.ToolTip"))
        '
        'CustomLbl2
        '
        Me.CustomLbl2.AccessibleDescription = Nothing
        Me.CustomLbl2.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl2, "CustomLbl2")
        Me.CustomLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl2.Name = "CustomLbl2"
        Me.ToolTip1.SetToolTip(Me.CustomLbl2, resources.GetString("CustomLbl2.ToolTip"))
        '
        'CustomTxt1
        '
        Me.CustomTxt1.AcceptsReturn = True
        Me.CustomTxt1.AccessibleDescription = Nothing
        Me.CustomTxt1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomTxt1, "CustomTxt1")
        Me.CustomTxt1.BackColor = System.Drawing.SystemColors.Window
        Me.CustomTxt1.BackgroundImage = Nothing
        Me.CustomTxt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomTxt1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt1.Font = Nothing
        Me.CustomTxt1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt1.Name = "CustomTxt1"
        Me.CustomTxt1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CustomTxt1, resources.GetString("CustomTxt1.ToolTip"))
        '
        'CustomLbl1
        '
        Me.CustomLbl1.AccessibleDescription = Nothing
        Me.CustomLbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomLbl1, "CustomLbl1")
        Me.CustomLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomLbl1.Name = "CustomLbl1"
        Me.ToolTip1.SetToolTip(Me.CustomLbl1, resources.GetString("CustomLbl1.ToolTip"))
        '
        'MultiSelectFrame
        '
        Me.MultiSelectFrame.AccessibleDescription = Nothing
        Me.MultiSelectFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.MultiSelectFrame, "MultiSelectFrame")
        Me.MultiSelectFrame.BackgroundImage = Nothing
        Me.MultiSelectFrame.Controls.Add(Me.ClearSelectCmd)
        Me.MultiSelectFrame.Controls.Add(Me.SelectCmd)
        Me.MultiSelectFrame.Controls.Add(Me.EndSerialNumberLbl)
        Me.MultiSelectFrame.Controls.Add(Me.StartSerialNumberLbl)
        Me.MultiSelectFrame.Controls.Add(Me.EndSerialNumberCmb)
        Me.MultiSelectFrame.Controls.Add(Me.StartSerialNumberCmb)
        Me.MultiSelectFrame.Font = Nothing
        Me.MultiSelectFrame.Name = "MultiSelectFrame"
        Me.MultiSelectFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.MultiSelectFrame, resources.GetString("MultiSelectFrame.ToolTip"))
        '
        'ClearSelectCmd
        '
        Me.ClearSelectCmd.AccessibleDescription = Nothing
        Me.ClearSelectCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ClearSelectCmd, "ClearSelectCmd")
        Me.ClearSelectCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ClearSelectCmd.BackgroundImage = Nothing
        Me.ClearSelectCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearSelectCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClearSelectCmd.Name = "ClearSelectCmd"
        Me.ToolTip1.SetToolTip(Me.ClearSelectCmd, resources.GetString("ClearSelectCmd.ToolTip"))
        Me.ClearSelectCmd.UseVisualStyleBackColor = False
        '
        'SelectCmd
        '
        Me.SelectCmd.AccessibleDescription = Nothing
        Me.SelectCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SelectCmd, "SelectCmd")
        Me.SelectCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SelectCmd.BackgroundImage = Nothing
        Me.SelectCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelectCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectCmd.Name = "SelectCmd"
        Me.ToolTip1.SetToolTip(Me.SelectCmd, resources.GetString("SelectCmd.ToolTip"))
        Me.SelectCmd.UseVisualStyleBackColor = False
        '
        'EndSerialNumberLbl
        '
        Me.EndSerialNumberLbl.AccessibleDescription = Nothing
        Me.EndSerialNumberLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.EndSerialNumberLbl, "EndSerialNumberLbl")
        Me.EndSerialNumberLbl.BackColor = System.Drawing.SystemColors.Control
        Me.EndSerialNumberLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.EndSerialNumberLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EndSerialNumberLbl.Name = "EndSerialNumberLbl"
        Me.ToolTip1.SetToolTip(Me.EndSerialNumberLbl, resources.GetString("EndSerialNumberLbl.ToolTip"))
        '
        'StartSerialNumberLbl
        '
        Me.StartSerialNumberLbl.AccessibleDescription = Nothing
        Me.StartSerialNumberLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.StartSerialNumberLbl, "StartSerialNumberLbl")
        Me.StartSerialNumberLbl.BackColor = System.Drawing.SystemColors.Control
        Me.StartSerialNumberLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.StartSerialNumberLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StartSerialNumberLbl.Name = "StartSerialNumberLbl"
        Me.ToolTip1.SetToolTip(Me.StartSerialNumberLbl, resources.GetString("StartSerialNumberLbl.ToolTip"))
        '
        'EndSerialNumberCmb
        '
        Me.EndSerialNumberCmb.AccessibleDescription = Nothing
        Me.EndSerialNumberCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.EndSerialNumberCmb, "EndSerialNumberCmb")
        Me.EndSerialNumberCmb.BackgroundImage = Nothing
        Me.EndSerialNumberCmb.Font = Nothing
        Me.EndSerialNumberCmb.Name = "EndSerialNumberCmb"
        Me.ToolTip1.SetToolTip(Me.EndSerialNumberCmb, resources.GetString("EndSerialNumberCmb.ToolTip"))
        '
        'StartSerialNumberCmb
        '
        Me.StartSerialNumberCmb.AccessibleDescription = Nothing
        Me.StartSerialNumberCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.StartSerialNumberCmb, "StartSerialNumberCmb")
        Me.StartSerialNumberCmb.BackgroundImage = Nothing
        Me.StartSerialNumberCmb.Font = Nothing
        Me.StartSerialNumberCmb.Name = "StartSerialNumberCmb"
        Me.ToolTip1.SetToolTip(Me.StartSerialNumberCmb, resources.GetString("StartSerialNumberCmb.ToolTip"))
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
        'RequisitionFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MultiSelectFrame)
        Me.Controls.Add(Me.CustomTxt5)
        Me.Controls.Add(Me.CustomTxt4)
        Me.Controls.Add(Me.CustomTxt3)
        Me.Controls.Add(Me.CustomTxt2)
        Me.Controls.Add(Me.CustomTxt1)
        Me.Controls.Add(Me.CustomerOrderNumTxt)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.CustomLbl5)
        Me.Controls.Add(Me.CustomLbl4)
        Me.Controls.Add(Me.CustomLbl3)
        Me.Controls.Add(Me.CustomLbl2)
        Me.Controls.Add(Me.CustomLbl1)
        Me.Controls.Add(Me.RequisitionModeFrame)
        Me.Controls.Add(Me.CustomerOrderNumLbl)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.AccountNameDropDn)
        Me.Controls.Add(Me.RefineCmd)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.SerialNumberLst)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.AccountNumCmb)
        Me.Controls.Add(Me.NameCombo)
        Me.Controls.Add(Me.RemoveCmd)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.SearchLst1)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.ReOrderQtyLbl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.QtyInStockLbl)
        Me.Controls.Add(Me.StockNumLbl)
        Me.Controls.Add(Me.SerialNumberInfoLbl)
        Me.Controls.Add(Me.SerialNumberLbl)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ManfPartNumLbl)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PartDescriptionLbl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "RequisitionFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.SearchByFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RequisitionModeFrame.ResumeLayout(False)
        Me.MultiSelectFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
