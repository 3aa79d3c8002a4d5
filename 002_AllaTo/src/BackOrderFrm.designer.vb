Partial Class BackorderFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackorderFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.PrintCmd = New System.Windows.Forms.Button
		Me.WarehouseCmb = New System.Windows.Forms.ComboBox
		Me.PoList = New System.Windows.Forms.ListBox
		Me.StockStatusFrame = New System.Windows.Forms.GroupBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.QtyInStockLbl = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.ReOrderQtyLbl = New System.Windows.Forms.Label
		Me.QtyTxt = New System.Windows.Forms.TextBox
		Me.AccountNumCmb = New System.Windows.Forms.ComboBox
		Me.UserNameCmb = New System.Windows.Forms.ComboBox
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me.RefineCmd = New System.Windows.Forms.Button
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.SearchLst = New System.Windows.Forms.ListBox
		Me.AddPurchaseNumCmd = New System.Windows.Forms.Button
		Me.EditBackorderCmd = New System.Windows.Forms.Button
		Me.RemoveBackOrderCmd = New System.Windows.Forms.Button
		Me.AddBackorderCmd = New System.Windows.Forms.Button
		Me.SearchLst1 = New System.Windows.Forms.ListBox
		Me.PoSearchTxt = New System.Windows.Forms.TextBox
		Me.WarehouseLbl = New System.Windows.Forms.Label
		Me.InfoLbl = New System.Windows.Forms.Label
		Me.ShipDateLbl = New System.Windows.Forms.Label
		Me.ShipDateLbl1 = New System.Windows.Forms.Label
		Me.QtyOnOrderLbl = New System.Windows.Forms.Label
		Me.QtyOnOrderLbl1 = New System.Windows.Forms.Label
		Me.SelectedPoNumLbl = New System.Windows.Forms.Label
		Me.SelectedPoNumLbl1 = New System.Windows.Forms.Label
		Me.SelectedStockNumLbl = New System.Windows.Forms.Label
		Me.SelectedStockNumLbl1 = New System.Windows.Forms.Label
		Me.NameLbl = New System.Windows.Forms.Label
		Me.QtyRequiredLbl = New System.Windows.Forms.Label
		Me.AccountNameLbl1 = New System.Windows.Forms.Label
		Me.AccountNumLbl = New System.Windows.Forms.Label
		Me.UserNameLbl = New System.Windows.Forms.Label
		Me.ManfPartNumLbl = New System.Windows.Forms.Label
		Me.ManfPartNumLbl1 = New System.Windows.Forms.Label
		Me.PartDescriptionLbl1 = New System.Windows.Forms.Label
		Me.TotalBackorderQty = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.PartDescriptionLbl = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Picture2 = New System.Windows.Forms.PictureBox
		Me.DBGrid1 = New System.Windows.Forms.DataGrid
		Me.AccountNameDropDn = New System.Windows.Forms.ComboBox
		Me.SearchByFrame = New System.Windows.Forms.GroupBox
		Me.PartNameOpt = New System.Windows.Forms.RadioButton
		Me.ManfNameOpt = New System.Windows.Forms.RadioButton
		Me.ManfNumOpt = New System.Windows.Forms.RadioButton
		Me.StockNumOpt = New System.Windows.Forms.RadioButton
		Me.CategoryOpt = New System.Windows.Forms.RadioButton
		Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
		Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
		Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
		Me.BinLocationOpt = New System.Windows.Forms.RadioButton
		Me.PoNumLst = New System.Windows.Forms.ListBox
		Me.StockNumLbl = New System.Windows.Forms.Label
		Me.StockNumLbl1 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.PrintToFileOpt = New System.Windows.Forms.RadioButton
		Me.PrintToDisplayOpt = New System.Windows.Forms.RadioButton
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.CustomerNameLbl1 = New System.Windows.Forms.Label
		Me.CustomerNameLbl = New System.Windows.Forms.Label
		Me.StockStatusFrame.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SearchByFrame.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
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
		'PoList
		'
		Me.PoList.AccessibleDescription = Nothing
		Me.PoList.AccessibleName = Nothing
		resources.ApplyResources(Me.PoList, "PoList")
		Me.PoList.BackColor = System.Drawing.SystemColors.Window
		Me.PoList.BackgroundImage = Nothing
		Me.PoList.Cursor = System.Windows.Forms.Cursors.Default
		Me.PoList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PoList.Name = "PoList"
		Me.ToolTip1.SetToolTip(Me.PoList, resources.GetString("PoList.ToolTip"))
		'
		'StockStatusFrame
		'
		Me.StockStatusFrame.AccessibleDescription = Nothing
		Me.StockStatusFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.StockStatusFrame, "StockStatusFrame")
		Me.StockStatusFrame.BackColor = System.Drawing.SystemColors.Control
		Me.StockStatusFrame.BackgroundImage = Nothing
		Me.StockStatusFrame.Controls.Add(Me.Label8)
		Me.StockStatusFrame.Controls.Add(Me.QtyInStockLbl)
		Me.StockStatusFrame.Controls.Add(Me.Label9)
		Me.StockStatusFrame.Controls.Add(Me.ReOrderQtyLbl)
		Me.StockStatusFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StockStatusFrame.Name = "StockStatusFrame"
		Me.StockStatusFrame.TabStop = False
		Me.ToolTip1.SetToolTip(Me.StockStatusFrame, resources.GetString("StockStatusFrame.ToolTip"))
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
		'QtyTxt
		'
		Me.QtyTxt.AcceptsReturn = True
		Me.QtyTxt.AccessibleDescription = Nothing
		Me.QtyTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyTxt, "QtyTxt")
		Me.QtyTxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.QtyTxt.BackgroundImage = Nothing
		Me.QtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.QtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QtyTxt.Name = "QtyTxt"
		Me.ToolTip1.SetToolTip(Me.QtyTxt, resources.GetString("QtyTxt.ToolTip"))
		'
		'AccountNumCmb
		'
		Me.AccountNumCmb.AccessibleDescription = Nothing
		Me.AccountNumCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.AccountNumCmb, "AccountNumCmb")
		Me.AccountNumCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AccountNumCmb.BackgroundImage = Nothing
		Me.AccountNumCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.AccountNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccountNumCmb.Name = "AccountNumCmb"
		Me.AccountNumCmb.Sorted = True
		Me.ToolTip1.SetToolTip(Me.AccountNumCmb, resources.GetString("AccountNumCmb.ToolTip"))
		'
		'UserNameCmb
		'
		Me.UserNameCmb.AccessibleDescription = Nothing
		Me.UserNameCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.UserNameCmb, "UserNameCmb")
		Me.UserNameCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.UserNameCmb.BackgroundImage = Nothing
		Me.UserNameCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.UserNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.UserNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.UserNameCmb.Name = "UserNameCmb"
		Me.ToolTip1.SetToolTip(Me.UserNameCmb, resources.GetString("UserNameCmb.ToolTip"))
		'
		'Combo1
		'
		Me.Combo1.AccessibleDescription = Nothing
		Me.Combo1.AccessibleName = Nothing
		resources.ApplyResources(Me.Combo1, "Combo1")
		Me.Combo1.BackColor = System.Drawing.SystemColors.Window
		Me.Combo1.BackgroundImage = Nothing
		Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.Name = "Combo1"
		Me.ToolTip1.SetToolTip(Me.Combo1, resources.GetString("Combo1.ToolTip"))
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
		'AddPurchaseNumCmd
		'
		Me.AddPurchaseNumCmd.AccessibleDescription = Nothing
		Me.AddPurchaseNumCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.AddPurchaseNumCmd, "AddPurchaseNumCmd")
		Me.AddPurchaseNumCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddPurchaseNumCmd.BackgroundImage = Nothing
		Me.AddPurchaseNumCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddPurchaseNumCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddPurchaseNumCmd.Name = "AddPurchaseNumCmd"
		Me.ToolTip1.SetToolTip(Me.AddPurchaseNumCmd, resources.GetString("AddPurchaseNumCmd.ToolTip"))
		Me.AddPurchaseNumCmd.UseVisualStyleBackColor = False
		'
		'EditBackorderCmd
		'
		Me.EditBackorderCmd.AccessibleDescription = Nothing
		Me.EditBackorderCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.EditBackorderCmd, "EditBackorderCmd")
		Me.EditBackorderCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditBackorderCmd.BackgroundImage = Nothing
		Me.EditBackorderCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditBackorderCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditBackorderCmd.Name = "EditBackorderCmd"
		Me.ToolTip1.SetToolTip(Me.EditBackorderCmd, resources.GetString("EditBackorderCmd.ToolTip"))
		Me.EditBackorderCmd.UseVisualStyleBackColor = False
		'
		'RemoveBackOrderCmd
		'
		Me.RemoveBackOrderCmd.AccessibleDescription = Nothing
		Me.RemoveBackOrderCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.RemoveBackOrderCmd, "RemoveBackOrderCmd")
		Me.RemoveBackOrderCmd.BackColor = System.Drawing.SystemColors.Control
		Me.RemoveBackOrderCmd.BackgroundImage = Nothing
		Me.RemoveBackOrderCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.RemoveBackOrderCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RemoveBackOrderCmd.Name = "RemoveBackOrderCmd"
		Me.ToolTip1.SetToolTip(Me.RemoveBackOrderCmd, resources.GetString("RemoveBackOrderCmd.ToolTip"))
		Me.RemoveBackOrderCmd.UseVisualStyleBackColor = False
		'
		'AddBackorderCmd
		'
		Me.AddBackorderCmd.AccessibleDescription = Nothing
		Me.AddBackorderCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.AddBackorderCmd, "AddBackorderCmd")
		Me.AddBackorderCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddBackorderCmd.BackgroundImage = Nothing
		Me.AddBackorderCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddBackorderCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddBackorderCmd.Name = "AddBackorderCmd"
		Me.ToolTip1.SetToolTip(Me.AddBackorderCmd, resources.GetString("AddBackorderCmd.ToolTip"))
		Me.AddBackorderCmd.UseVisualStyleBackColor = False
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
		'PoSearchTxt
		'
		Me.PoSearchTxt.AcceptsReturn = True
		Me.PoSearchTxt.AccessibleDescription = Nothing
		Me.PoSearchTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.PoSearchTxt, "PoSearchTxt")
		Me.PoSearchTxt.BackColor = System.Drawing.SystemColors.Window
		Me.PoSearchTxt.BackgroundImage = Nothing
		Me.PoSearchTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PoSearchTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PoSearchTxt.Name = "PoSearchTxt"
		Me.ToolTip1.SetToolTip(Me.PoSearchTxt, resources.GetString("PoSearchTxt.ToolTip"))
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
		'InfoLbl
		'
		Me.InfoLbl.AccessibleDescription = Nothing
		Me.InfoLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.InfoLbl, "InfoLbl")
		Me.InfoLbl.BackColor = System.Drawing.Color.LemonChiffon
		Me.InfoLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.InfoLbl.ForeColor = System.Drawing.Color.Red
		Me.InfoLbl.Name = "InfoLbl"
		Me.ToolTip1.SetToolTip(Me.InfoLbl, resources.GetString("InfoLbl.ToolTip"))
		'
		'ShipDateLbl
		'
		Me.ShipDateLbl.AccessibleDescription = Nothing
		Me.ShipDateLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ShipDateLbl, "ShipDateLbl")
		Me.ShipDateLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ShipDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ShipDateLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShipDateLbl.ForeColor = System.Drawing.Color.Red
		Me.ShipDateLbl.Name = "ShipDateLbl"
		Me.ToolTip1.SetToolTip(Me.ShipDateLbl, resources.GetString("ShipDateLbl.ToolTip"))
		'
		'ShipDateLbl1
		'
		Me.ShipDateLbl1.AccessibleDescription = Nothing
		Me.ShipDateLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.ShipDateLbl1, "ShipDateLbl1")
		Me.ShipDateLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.ShipDateLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShipDateLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShipDateLbl1.Name = "ShipDateLbl1"
		Me.ToolTip1.SetToolTip(Me.ShipDateLbl1, resources.GetString("ShipDateLbl1.ToolTip"))
		'
		'QtyOnOrderLbl
		'
		Me.QtyOnOrderLbl.AccessibleDescription = Nothing
		Me.QtyOnOrderLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyOnOrderLbl, "QtyOnOrderLbl")
		Me.QtyOnOrderLbl.BackColor = System.Drawing.SystemColors.Window
		Me.QtyOnOrderLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.QtyOnOrderLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyOnOrderLbl.ForeColor = System.Drawing.Color.Red
		Me.QtyOnOrderLbl.Name = "QtyOnOrderLbl"
		Me.ToolTip1.SetToolTip(Me.QtyOnOrderLbl, resources.GetString("QtyOnOrderLbl.ToolTip"))
		'
		'QtyOnOrderLbl1
		'
		Me.QtyOnOrderLbl1.AccessibleDescription = Nothing
		Me.QtyOnOrderLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyOnOrderLbl1, "QtyOnOrderLbl1")
		Me.QtyOnOrderLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.QtyOnOrderLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyOnOrderLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QtyOnOrderLbl1.Name = "QtyOnOrderLbl1"
		Me.ToolTip1.SetToolTip(Me.QtyOnOrderLbl1, resources.GetString("QtyOnOrderLbl1.ToolTip"))
		'
		'SelectedPoNumLbl
		'
		Me.SelectedPoNumLbl.AccessibleDescription = Nothing
		Me.SelectedPoNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SelectedPoNumLbl, "SelectedPoNumLbl")
		Me.SelectedPoNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SelectedPoNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SelectedPoNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SelectedPoNumLbl.ForeColor = System.Drawing.Color.Red
		Me.SelectedPoNumLbl.Name = "SelectedPoNumLbl"
		Me.ToolTip1.SetToolTip(Me.SelectedPoNumLbl, resources.GetString("SelectedPoNumLbl.ToolTip"))
		'
		'SelectedPoNumLbl1
		'
		Me.SelectedPoNumLbl1.AccessibleDescription = Nothing
		Me.SelectedPoNumLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.SelectedPoNumLbl1, "SelectedPoNumLbl1")
		Me.SelectedPoNumLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.SelectedPoNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.SelectedPoNumLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SelectedPoNumLbl1.Name = "SelectedPoNumLbl1"
		Me.ToolTip1.SetToolTip(Me.SelectedPoNumLbl1, resources.GetString("SelectedPoNumLbl1.ToolTip"))
		'
		'SelectedStockNumLbl
		'
		Me.SelectedStockNumLbl.AccessibleDescription = Nothing
		Me.SelectedStockNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SelectedStockNumLbl, "SelectedStockNumLbl")
		Me.SelectedStockNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.SelectedStockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SelectedStockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SelectedStockNumLbl.ForeColor = System.Drawing.Color.Red
		Me.SelectedStockNumLbl.Name = "SelectedStockNumLbl"
		Me.ToolTip1.SetToolTip(Me.SelectedStockNumLbl, resources.GetString("SelectedStockNumLbl.ToolTip"))
		'
		'SelectedStockNumLbl1
		'
		Me.SelectedStockNumLbl1.AccessibleDescription = Nothing
		Me.SelectedStockNumLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.SelectedStockNumLbl1, "SelectedStockNumLbl1")
		Me.SelectedStockNumLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.SelectedStockNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.SelectedStockNumLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SelectedStockNumLbl1.Name = "SelectedStockNumLbl1"
		Me.ToolTip1.SetToolTip(Me.SelectedStockNumLbl1, resources.GetString("SelectedStockNumLbl1.ToolTip"))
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
		'QtyRequiredLbl
		'
		Me.QtyRequiredLbl.AccessibleDescription = Nothing
		Me.QtyRequiredLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyRequiredLbl, "QtyRequiredLbl")
		Me.QtyRequiredLbl.BackColor = System.Drawing.SystemColors.Control
		Me.QtyRequiredLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyRequiredLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QtyRequiredLbl.Name = "QtyRequiredLbl"
		Me.ToolTip1.SetToolTip(Me.QtyRequiredLbl, resources.GetString("QtyRequiredLbl.ToolTip"))
		'
		'AccountNameLbl1
		'
		Me.AccountNameLbl1.AccessibleDescription = Nothing
		Me.AccountNameLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.AccountNameLbl1, "AccountNameLbl1")
		Me.AccountNameLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.AccountNameLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNameLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AccountNameLbl1.Name = "AccountNameLbl1"
		Me.ToolTip1.SetToolTip(Me.AccountNameLbl1, resources.GetString("AccountNameLbl1.ToolTip"))
		'
		'AccountNumLbl
		'
		Me.AccountNumLbl.AccessibleDescription = Nothing
		Me.AccountNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.AccountNumLbl, "AccountNumLbl")
		Me.AccountNumLbl.BackColor = System.Drawing.SystemColors.Control
		Me.AccountNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AccountNumLbl.Name = "AccountNumLbl"
		Me.ToolTip1.SetToolTip(Me.AccountNumLbl, resources.GetString("AccountNumLbl.ToolTip"))
		'
		'UserNameLbl
		'
		Me.UserNameLbl.AccessibleDescription = Nothing
		Me.UserNameLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.UserNameLbl, "UserNameLbl")
		Me.UserNameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.UserNameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.UserNameLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UserNameLbl.Name = "UserNameLbl"
		Me.ToolTip1.SetToolTip(Me.UserNameLbl, resources.GetString("UserNameLbl.ToolTip"))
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
		'ManfPartNumLbl1
		'
		Me.ManfPartNumLbl1.AccessibleDescription = Nothing
		Me.ManfPartNumLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfPartNumLbl1, "ManfPartNumLbl1")
		Me.ManfPartNumLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.ManfPartNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfPartNumLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManfPartNumLbl1.Name = "ManfPartNumLbl1"
		Me.ToolTip1.SetToolTip(Me.ManfPartNumLbl1, resources.GetString("ManfPartNumLbl1.ToolTip"))
		'
		'PartDescriptionLbl1
		'
		Me.PartDescriptionLbl1.AccessibleDescription = Nothing
		Me.PartDescriptionLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.PartDescriptionLbl1, "PartDescriptionLbl1")
		Me.PartDescriptionLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.PartDescriptionLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.PartDescriptionLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PartDescriptionLbl1.Name = "PartDescriptionLbl1"
		Me.ToolTip1.SetToolTip(Me.PartDescriptionLbl1, resources.GetString("PartDescriptionLbl1.ToolTip"))
		'
		'TotalBackorderQty
		'
		Me.TotalBackorderQty.AccessibleDescription = Nothing
		Me.TotalBackorderQty.AccessibleName = Nothing
		resources.ApplyResources(Me.TotalBackorderQty, "TotalBackorderQty")
		Me.TotalBackorderQty.BackColor = System.Drawing.SystemColors.Window
		Me.TotalBackorderQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TotalBackorderQty.Cursor = System.Windows.Forms.Cursors.Default
		Me.TotalBackorderQty.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TotalBackorderQty.Name = "TotalBackorderQty"
		Me.ToolTip1.SetToolTip(Me.TotalBackorderQty, resources.GetString("TotalBackorderQty.ToolTip"))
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
		Me.DBGrid1.Font = Nothing
		Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid1.Name = "DBGrid1"
		Me.DBGrid1.AllowNavigation = False
		Me.DBGrid1.ReadOnly = True
		Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
		'
		'AccountNameDropDn
		'
		Me.AccountNameDropDn.AccessibleDescription = Nothing
		Me.AccountNameDropDn.AccessibleName = Nothing
		resources.ApplyResources(Me.AccountNameDropDn, "AccountNameDropDn")
		Me.AccountNameDropDn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AccountNameDropDn.BackgroundImage = Nothing
		Me.AccountNameDropDn.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNameDropDn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.AccountNameDropDn.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccountNameDropDn.Name = "AccountNameDropDn"
		Me.AccountNameDropDn.Sorted = True
		Me.ToolTip1.SetToolTip(Me.AccountNameDropDn, resources.GetString("AccountNameDropDn.ToolTip"))
		'
		'SearchByFrame
		'
		Me.SearchByFrame.AccessibleDescription = Nothing
		Me.SearchByFrame.AccessibleName = Nothing
		resources.ApplyResources(Me.SearchByFrame, "SearchByFrame")
		Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
		Me.SearchByFrame.BackgroundImage = Nothing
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
		'ManfNumOpt
		'
		Me.ManfNumOpt.AccessibleDescription = Nothing
		Me.ManfNumOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfNumOpt, "ManfNumOpt")
		Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.ManfNumOpt.BackgroundImage = Nothing
		Me.ManfNumOpt.Checked = True
		Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManfNumOpt.Name = "ManfNumOpt"
		Me.ManfNumOpt.TabStop = True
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
		Me.StockNumOpt.TabStop = True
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
		Me.CategoryOpt.TabStop = True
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
		Me.UsageLocationOpt.TabStop = True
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
		Me.SupplierNumOpt.TabStop = True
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
		Me.SupplierNameOpt.TabStop = True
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
		Me.BinLocationOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.BinLocationOpt, resources.GetString("BinLocationOpt.ToolTip"))
		Me.BinLocationOpt.UseVisualStyleBackColor = False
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
		'StockNumLbl1
		'
		Me.StockNumLbl1.AccessibleDescription = Nothing
		Me.StockNumLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.StockNumLbl1, "StockNumLbl1")
		Me.StockNumLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.StockNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.StockNumLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StockNumLbl1.Name = "StockNumLbl1"
		Me.ToolTip1.SetToolTip(Me.StockNumLbl1, resources.GetString("StockNumLbl1.ToolTip"))
		'
		'GroupBox1
		'
		Me.GroupBox1.AccessibleDescription = Nothing
		Me.GroupBox1.AccessibleName = Nothing
		resources.ApplyResources(Me.GroupBox1, "GroupBox1")
		Me.GroupBox1.BackgroundImage = Nothing
		Me.GroupBox1.Controls.Add(Me.PrintToFileOpt)
		Me.GroupBox1.Controls.Add(Me.PrintToDisplayOpt)
		Me.GroupBox1.Font = Nothing
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
		'
		'PrintToFileOpt
		'
		Me.PrintToFileOpt.AccessibleDescription = Nothing
		Me.PrintToFileOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.PrintToFileOpt, "PrintToFileOpt")
		Me.PrintToFileOpt.BackgroundImage = Nothing
		Me.PrintToFileOpt.Font = Nothing
		Me.PrintToFileOpt.Name = "PrintToFileOpt"
		Me.ToolTip1.SetToolTip(Me.PrintToFileOpt, resources.GetString("PrintToFileOpt.ToolTip"))
		'
		'PrintToDisplayOpt
		'
		Me.PrintToDisplayOpt.AccessibleDescription = Nothing
		Me.PrintToDisplayOpt.AccessibleName = Nothing
		resources.ApplyResources(Me.PrintToDisplayOpt, "PrintToDisplayOpt")
		Me.PrintToDisplayOpt.BackgroundImage = Nothing
		Me.PrintToDisplayOpt.Checked = True
		Me.PrintToDisplayOpt.Font = Nothing
		Me.PrintToDisplayOpt.Name = "PrintToDisplayOpt"
		Me.PrintToDisplayOpt.TabStop = True
		Me.ToolTip1.SetToolTip(Me.PrintToDisplayOpt, resources.GetString("PrintToDisplayOpt.ToolTip"))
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
		'CustomerNameLbl1
		'
		Me.CustomerNameLbl1.AccessibleDescription = Nothing
		Me.CustomerNameLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.CustomerNameLbl1, "CustomerNameLbl1")
		Me.CustomerNameLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.CustomerNameLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerNameLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CustomerNameLbl1.Name = "CustomerNameLbl1"
		Me.ToolTip1.SetToolTip(Me.CustomerNameLbl1, resources.GetString("CustomerNameLbl1.ToolTip"))
		'
		'CustomerNameLbl
		'
		Me.CustomerNameLbl.AccessibleDescription = Nothing
		Me.CustomerNameLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.CustomerNameLbl, "CustomerNameLbl")
		Me.CustomerNameLbl.BackColor = System.Drawing.SystemColors.Window
		Me.CustomerNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.CustomerNameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerNameLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CustomerNameLbl.Name = "CustomerNameLbl"
		Me.ToolTip1.SetToolTip(Me.CustomerNameLbl, resources.GetString("CustomerNameLbl.ToolTip"))
		'
		'BackorderFrm
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.CustomerNameLbl)
		Me.Controls.Add(Me.CustomerNameLbl1)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.StockNumLbl)
		Me.Controls.Add(Me.StockNumLbl1)
		Me.Controls.Add(Me.PoNumLst)
		Me.Controls.Add(Me.SearchByFrame)
		Me.Controls.Add(Me.DBGrid1)
		Me.Controls.Add(Me.AccountNameDropDn)
		Me.Controls.Add(Me.PrintCmd)
		Me.Controls.Add(Me.WarehouseCmb)
		Me.Controls.Add(Me.PoList)
		Me.Controls.Add(Me.StockStatusFrame)
		Me.Controls.Add(Me.QtyTxt)
		Me.Controls.Add(Me.EnterTxt)
		Me.Controls.Add(Me.PoSearchTxt)
		Me.Controls.Add(Me.AccountNumCmb)
		Me.Controls.Add(Me.UserNameCmb)
		Me.Controls.Add(Me.Combo1)
		Me.Controls.Add(Me.RefineCmd)
		Me.Controls.Add(Me.SearchLst)
		Me.Controls.Add(Me.AddPurchaseNumCmd)
		Me.Controls.Add(Me.EditBackorderCmd)
		Me.Controls.Add(Me.RemoveBackOrderCmd)
		Me.Controls.Add(Me.AddBackorderCmd)
		Me.Controls.Add(Me.SearchLst1)
		Me.Controls.Add(Me.WarehouseLbl)
		Me.Controls.Add(Me.InfoLbl)
		Me.Controls.Add(Me.ShipDateLbl)
		Me.Controls.Add(Me.ShipDateLbl1)
		Me.Controls.Add(Me.QtyOnOrderLbl)
		Me.Controls.Add(Me.QtyOnOrderLbl1)
		Me.Controls.Add(Me.SelectedPoNumLbl)
		Me.Controls.Add(Me.SelectedPoNumLbl1)
		Me.Controls.Add(Me.SelectedStockNumLbl)
		Me.Controls.Add(Me.SelectedStockNumLbl1)
		Me.Controls.Add(Me.NameLbl)
		Me.Controls.Add(Me.QtyRequiredLbl)
		Me.Controls.Add(Me.AccountNameLbl1)
		Me.Controls.Add(Me.AccountNumLbl)
		Me.Controls.Add(Me.UserNameLbl)
		Me.Controls.Add(Me.ManfPartNumLbl)
		Me.Controls.Add(Me.ManfPartNumLbl1)
		Me.Controls.Add(Me.PartDescriptionLbl1)
		Me.Controls.Add(Me.TotalBackorderQty)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.PartDescriptionLbl)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Picture2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "BackorderFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.StockStatusFrame.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SearchByFrame.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region

End Class
