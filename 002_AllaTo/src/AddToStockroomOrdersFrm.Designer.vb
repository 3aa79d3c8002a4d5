Partial Class AddToStockroomOrdersFrm
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents AddCmd As System.Windows.Forms.Button
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents AccountNameDropDn As System.Windows.Forms.ComboBox
	Public WithEvents AccountNumCmb As System.Windows.Forms.ComboBox
	Public WithEvents NameCombo As System.Windows.Forms.ComboBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents ReOrderQtyLbl As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents QtyInStockLbl As System.Windows.Forms.Label
	Public WithEvents StockNumLbl As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
	Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents EnterTxt As System.Windows.Forms.TextBox
	Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
	Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
	Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
	Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
	Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents BinLocationOpt As System.Windows.Forms.RadioButton
	Public WithEvents RefineCmd As System.Windows.Forms.Button
	Public WithEvents WarehouseLbl As System.Windows.Forms.Label
	Public WithEvents QtyTxt As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents NameLbl As System.Windows.Forms.Label
	Public WithEvents PoNumLst As System.Windows.Forms.ListBox
	Public WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents DoubleClickLbl As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddToStockroomOrdersFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EnterTxt = New System.Windows.Forms.TextBox()
        Me.AddCmd = New System.Windows.Forms.Button()
        Me.Picture2 = New System.Windows.Forms.PictureBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.AccountNameDropDn = New System.Windows.Forms.ComboBox()
        Me.AccountNumCmb = New System.Windows.Forms.ComboBox()
        Me.NameCombo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ReOrderQtyLbl = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.QtyInStockLbl = New System.Windows.Forms.Label()
        Me.StockNumLbl = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ManfPartNumLbl = New System.Windows.Forms.Label()
        Me.PartDescriptionLbl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox()
        Me.SearchLst = New System.Windows.Forms.ListBox()
        Me.SearchLst1 = New System.Windows.Forms.ListBox()
        Me.SearchByFrame = New System.Windows.Forms.GroupBox()
        Me.PartNameOpt = New System.Windows.Forms.RadioButton()
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton()
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton()
        Me.StockNumOpt = New System.Windows.Forms.RadioButton()
        Me.CategoryOpt = New System.Windows.Forms.RadioButton()
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton()
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton()
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton()
        Me.BinLocationOpt = New System.Windows.Forms.RadioButton()
        Me.RefineCmd = New System.Windows.Forms.Button()
        Me.WarehouseLbl = New System.Windows.Forms.Label()
        Me.QtyTxt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NameLbl = New System.Windows.Forms.Label()
        Me.PoNumLst = New System.Windows.Forms.ListBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.DoubleClickLbl = New System.Windows.Forms.Label()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchByFrame.SuspendLayout()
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
        'AccountNameDropDn
        '
        Me.AccountNameDropDn.AccessibleDescription = Nothing
        Me.AccountNameDropDn.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNameDropDn, "AccountNameDropDn")
        Me.AccountNameDropDn.BackColor = System.Drawing.Color.LightYellow
        Me.AccountNameDropDn.BackgroundImage = Nothing
        Me.AccountNameDropDn.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNameDropDn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AccountNameDropDn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNameDropDn.Name = "AccountNameDropDn"
        Me.AccountNameDropDn.Sorted = True
        Me.ToolTip1.SetToolTip(Me.AccountNameDropDn, resources.GetString("AccountNameDropDn.ToolTip"))
        '
        'AccountNumCmb
        '
        Me.AccountNumCmb.AccessibleDescription = Nothing
        Me.AccountNumCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNumCmb, "AccountNumCmb")
        Me.AccountNumCmb.BackColor = System.Drawing.Color.LightYellow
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
        'DoubleClickLbl
        '
        Me.DoubleClickLbl.AccessibleDescription = Nothing
        Me.DoubleClickLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DoubleClickLbl, "DoubleClickLbl")
        Me.DoubleClickLbl.BackColor = System.Drawing.Color.White
        Me.DoubleClickLbl.Font = Nothing
        Me.DoubleClickLbl.ForeColor = System.Drawing.Color.Red
        Me.DoubleClickLbl.Name = "DoubleClickLbl"
        Me.ToolTip1.SetToolTip(Me.DoubleClickLbl, resources.GetString("DoubleClickLbl.ToolTip"))
        '
        'AddToStockroomOrdersFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.DoubleClickLbl)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.RefineCmd)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.SearchLst1)
        Me.Controls.Add(Me.ReOrderQtyLbl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.QtyInStockLbl)
        Me.Controls.Add(Me.StockNumLbl)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ManfPartNumLbl)
        Me.Controls.Add(Me.PartDescriptionLbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.AccountNameDropDn)
        Me.Controls.Add(Me.AccountNumCmb)
        Me.Controls.Add(Me.NameCombo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "AddToStockroomOrdersFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchByFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
