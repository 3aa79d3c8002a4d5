Partial Class BarcoderFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarcoderFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ContinueCmd = New System.Windows.Forms.Button
		Me.SerialNumberLst = New System.Windows.Forms.CheckedListBox
		Me.WarehouseCmb = New System.Windows.Forms.ComboBox
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.SerialNumberLbl = New System.Windows.Forms.Label
		Me.SerialNumberInfoLbl = New System.Windows.Forms.Label
		Me.WarehouseLbl = New System.Windows.Forms.Label
		Me.Infotxt = New System.Windows.Forms.Label
		Me.QtyOnOrderLbl2 = New System.Windows.Forms.Label
		Me.QtyOnOrderLbl1 = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.AccountNameLbl1 = New System.Windows.Forms.Label
		Me.AccountNameLbl = New System.Windows.Forms.Label
		Me.QtyEnteredLbl1 = New System.Windows.Forms.Label
		Me.QtyEnteredLbl = New System.Windows.Forms.Label
		Me.UserNameLbl1 = New System.Windows.Forms.Label
		Me.UserNameLbl = New System.Windows.Forms.Label
		Me.ActionLbl1 = New System.Windows.Forms.Label
		Me.ActionLbl = New System.Windows.Forms.Label
		Me.DescriptionLbl1 = New System.Windows.Forms.Label
		Me.StockNumLbl1 = New System.Windows.Forms.Label
		Me.ManfPartNumLbl1 = New System.Windows.Forms.Label
		Me.DescriptionLbl = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.QtyInstkLbl = New System.Windows.Forms.Label
		Me.QtyInStockLbl1 = New System.Windows.Forms.Label
		Me.ManfPartNumTxt = New System.Windows.Forms.Label
		Me.StockNumLbl = New System.Windows.Forms.Label
		Me.SerialInput1Lbl = New System.Windows.Forms.Label
		Me.SerialInput2Lbl = New System.Windows.Forms.Label
		Me.statusBar = New System.Windows.Forms.StatusBar
		Me.panelMain = New System.Windows.Forms.StatusBarPanel
		Me.CustomerOrderNumLbl1 = New System.Windows.Forms.Label
		Me.CustomerOrderNumLbl = New System.Windows.Forms.Label
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.MultiSelectFrame = New System.Windows.Forms.GroupBox
		Me.ClearSelectCmd = New System.Windows.Forms.Button
		Me.SelectCmd = New System.Windows.Forms.Button
		Me.EndSerialNumberLbl = New System.Windows.Forms.Label
		Me.StartSerialNumberLbl = New System.Windows.Forms.Label
		Me.EndSerialNumberCmb = New System.Windows.Forms.ComboBox
		Me.StartSerialNumberCmb = New System.Windows.Forms.ComboBox
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
		Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
		Me.SerialPort2 = New System.IO.Ports.SerialPort(Me.components)
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelMain, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MultiSelectFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'ContinueCmd
		'
		Me.ContinueCmd.AccessibleDescription = Nothing
		Me.ContinueCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.ContinueCmd, "ContinueCmd")
		Me.ContinueCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ContinueCmd.BackgroundImage = Nothing
		Me.ContinueCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.ContinueCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ContinueCmd.Name = "ContinueCmd"
		Me.ToolTip1.SetToolTip(Me.ContinueCmd, resources.GetString("ContinueCmd.ToolTip"))
		Me.ContinueCmd.UseVisualStyleBackColor = False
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
		'Infotxt
		'
		Me.Infotxt.AccessibleDescription = Nothing
		Me.Infotxt.AccessibleName = Nothing
		resources.ApplyResources(Me.Infotxt, "Infotxt")
		Me.Infotxt.BackColor = System.Drawing.SystemColors.Control
		Me.Infotxt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Infotxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Infotxt.Name = "Infotxt"
		Me.ToolTip1.SetToolTip(Me.Infotxt, resources.GetString("Infotxt.ToolTip"))
		'
		'QtyOnOrderLbl2
		'
		Me.QtyOnOrderLbl2.AccessibleDescription = Nothing
		Me.QtyOnOrderLbl2.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyOnOrderLbl2, "QtyOnOrderLbl2")
		Me.QtyOnOrderLbl2.BackColor = System.Drawing.SystemColors.Control
		Me.QtyOnOrderLbl2.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyOnOrderLbl2.ForeColor = System.Drawing.Color.DarkViolet
		Me.QtyOnOrderLbl2.Name = "QtyOnOrderLbl2"
		Me.ToolTip1.SetToolTip(Me.QtyOnOrderLbl2, resources.GetString("QtyOnOrderLbl2.ToolTip"))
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
		'Image1
		'
		Me.Image1.AccessibleDescription = Nothing
		Me.Image1.AccessibleName = Nothing
		resources.ApplyResources(Me.Image1, "Image1")
		Me.Image1.BackgroundImage = Nothing
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Font = Nothing
		Me.Image1.ImageLocation = Nothing
		Me.Image1.Name = "Image1"
		Me.Image1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Image1, resources.GetString("Image1.ToolTip"))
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
		'AccountNameLbl
		'
		Me.AccountNameLbl.AccessibleDescription = Nothing
		Me.AccountNameLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.AccountNameLbl, "AccountNameLbl")
		Me.AccountNameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.AccountNameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.AccountNameLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.AccountNameLbl.Name = "AccountNameLbl"
		Me.ToolTip1.SetToolTip(Me.AccountNameLbl, resources.GetString("AccountNameLbl.ToolTip"))
		'
		'QtyEnteredLbl1
		'
		Me.QtyEnteredLbl1.AccessibleDescription = Nothing
		Me.QtyEnteredLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyEnteredLbl1, "QtyEnteredLbl1")
		Me.QtyEnteredLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.QtyEnteredLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyEnteredLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QtyEnteredLbl1.Name = "QtyEnteredLbl1"
		Me.ToolTip1.SetToolTip(Me.QtyEnteredLbl1, resources.GetString("QtyEnteredLbl1.ToolTip"))
		'
		'QtyEnteredLbl
		'
		Me.QtyEnteredLbl.AccessibleDescription = Nothing
		Me.QtyEnteredLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyEnteredLbl, "QtyEnteredLbl")
		Me.QtyEnteredLbl.BackColor = System.Drawing.SystemColors.Control
		Me.QtyEnteredLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyEnteredLbl.ForeColor = System.Drawing.Color.Teal
		Me.QtyEnteredLbl.Name = "QtyEnteredLbl"
		Me.ToolTip1.SetToolTip(Me.QtyEnteredLbl, resources.GetString("QtyEnteredLbl.ToolTip"))
		'
		'UserNameLbl1
		'
		Me.UserNameLbl1.AccessibleDescription = Nothing
		Me.UserNameLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.UserNameLbl1, "UserNameLbl1")
		Me.UserNameLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.UserNameLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.UserNameLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UserNameLbl1.Name = "UserNameLbl1"
		Me.ToolTip1.SetToolTip(Me.UserNameLbl1, resources.GetString("UserNameLbl1.ToolTip"))
		'
		'UserNameLbl
		'
		Me.UserNameLbl.AccessibleDescription = Nothing
		Me.UserNameLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.UserNameLbl, "UserNameLbl")
		Me.UserNameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.UserNameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.UserNameLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.UserNameLbl.Name = "UserNameLbl"
		Me.ToolTip1.SetToolTip(Me.UserNameLbl, resources.GetString("UserNameLbl.ToolTip"))
		'
		'ActionLbl1
		'
		Me.ActionLbl1.AccessibleDescription = Nothing
		Me.ActionLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.ActionLbl1, "ActionLbl1")
		Me.ActionLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.ActionLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ActionLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ActionLbl1.Name = "ActionLbl1"
		Me.ToolTip1.SetToolTip(Me.ActionLbl1, resources.GetString("ActionLbl1.ToolTip"))
		'
		'ActionLbl
		'
		Me.ActionLbl.AccessibleDescription = Nothing
		Me.ActionLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.ActionLbl, "ActionLbl")
		Me.ActionLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ActionLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ActionLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.ActionLbl.Name = "ActionLbl"
		Me.ToolTip1.SetToolTip(Me.ActionLbl, resources.GetString("ActionLbl.ToolTip"))
		'
		'DescriptionLbl1
		'
		Me.DescriptionLbl1.AccessibleDescription = Nothing
		Me.DescriptionLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.DescriptionLbl1, "DescriptionLbl1")
		Me.DescriptionLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.DescriptionLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.DescriptionLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DescriptionLbl1.Name = "DescriptionLbl1"
		Me.ToolTip1.SetToolTip(Me.DescriptionLbl1, resources.GetString("DescriptionLbl1.ToolTip"))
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
		'DescriptionLbl
		'
		Me.DescriptionLbl.AccessibleDescription = Nothing
		Me.DescriptionLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.DescriptionLbl, "DescriptionLbl")
		Me.DescriptionLbl.BackColor = System.Drawing.SystemColors.Control
		Me.DescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DescriptionLbl.ForeColor = System.Drawing.Color.Black
		Me.DescriptionLbl.Name = "DescriptionLbl"
		Me.ToolTip1.SetToolTip(Me.DescriptionLbl, resources.GetString("DescriptionLbl.ToolTip"))
		'
		'Picture1
		'
		Me.Picture1.AccessibleDescription = Nothing
		Me.Picture1.AccessibleName = Nothing
		resources.ApplyResources(Me.Picture1, "Picture1")
		Me.Picture1.BackgroundImage = Nothing
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = Nothing
		Me.Picture1.ImageLocation = Nothing
		Me.Picture1.Name = "Picture1"
		Me.Picture1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Picture1, resources.GetString("Picture1.ToolTip"))
		'
		'QtyInstkLbl
		'
		Me.QtyInstkLbl.AccessibleDescription = Nothing
		Me.QtyInstkLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyInstkLbl, "QtyInstkLbl")
		Me.QtyInstkLbl.BackColor = System.Drawing.SystemColors.Control
		Me.QtyInstkLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyInstkLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QtyInstkLbl.Name = "QtyInstkLbl"
		Me.ToolTip1.SetToolTip(Me.QtyInstkLbl, resources.GetString("QtyInstkLbl.ToolTip"))
		'
		'QtyInStockLbl1
		'
		Me.QtyInStockLbl1.AccessibleDescription = Nothing
		Me.QtyInStockLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.QtyInStockLbl1, "QtyInStockLbl1")
		Me.QtyInStockLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.QtyInStockLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.QtyInStockLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QtyInStockLbl1.Name = "QtyInStockLbl1"
		Me.ToolTip1.SetToolTip(Me.QtyInStockLbl1, resources.GetString("QtyInStockLbl1.ToolTip"))
		'
		'ManfPartNumTxt
		'
		Me.ManfPartNumTxt.AccessibleDescription = Nothing
		Me.ManfPartNumTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.ManfPartNumTxt, "ManfPartNumTxt")
		Me.ManfPartNumTxt.BackColor = System.Drawing.SystemColors.Control
		Me.ManfPartNumTxt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfPartNumTxt.ForeColor = System.Drawing.Color.Blue
		Me.ManfPartNumTxt.Name = "ManfPartNumTxt"
		Me.ToolTip1.SetToolTip(Me.ManfPartNumTxt, resources.GetString("ManfPartNumTxt.ToolTip"))
		'
		'StockNumLbl
		'
		Me.StockNumLbl.AccessibleDescription = Nothing
		Me.StockNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.StockNumLbl, "StockNumLbl")
		Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Control
		Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.StockNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.StockNumLbl.Name = "StockNumLbl"
		Me.ToolTip1.SetToolTip(Me.StockNumLbl, resources.GetString("StockNumLbl.ToolTip"))
		'
		'SerialInput1Lbl
		'
		Me.SerialInput1Lbl.AccessibleDescription = Nothing
		Me.SerialInput1Lbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SerialInput1Lbl, "SerialInput1Lbl")
		Me.SerialInput1Lbl.Font = Nothing
		Me.SerialInput1Lbl.Name = "SerialInput1Lbl"
		Me.ToolTip1.SetToolTip(Me.SerialInput1Lbl, resources.GetString("SerialInput1Lbl.ToolTip"))
		'
		'SerialInput2Lbl
		'
		Me.SerialInput2Lbl.AccessibleDescription = Nothing
		Me.SerialInput2Lbl.AccessibleName = Nothing
		resources.ApplyResources(Me.SerialInput2Lbl, "SerialInput2Lbl")
		Me.SerialInput2Lbl.Font = Nothing
		Me.SerialInput2Lbl.Name = "SerialInput2Lbl"
		Me.ToolTip1.SetToolTip(Me.SerialInput2Lbl, resources.GetString("SerialInput2Lbl.ToolTip"))
		'
		'statusBar
		'
		Me.statusBar.AccessibleDescription = Nothing
		Me.statusBar.AccessibleName = Nothing
		resources.ApplyResources(Me.statusBar, "statusBar")
		Me.statusBar.BackgroundImage = Nothing
		Me.statusBar.Font = Nothing
		Me.statusBar.Name = "statusBar"
		Me.statusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.panelMain})
		Me.statusBar.ShowPanels = True
		Me.ToolTip1.SetToolTip(Me.statusBar, resources.GetString("statusBar.ToolTip"))
		'
		'panelMain
		'
		resources.ApplyResources(Me.panelMain, "panelMain")
		Me.panelMain.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.panelMain.Icon = Nothing
		'
		'CustomerOrderNumLbl1
		'
		Me.CustomerOrderNumLbl1.AccessibleDescription = Nothing
		Me.CustomerOrderNumLbl1.AccessibleName = Nothing
		resources.ApplyResources(Me.CustomerOrderNumLbl1, "CustomerOrderNumLbl1")
		Me.CustomerOrderNumLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.CustomerOrderNumLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerOrderNumLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CustomerOrderNumLbl1.Name = "CustomerOrderNumLbl1"
		Me.ToolTip1.SetToolTip(Me.CustomerOrderNumLbl1, resources.GetString("CustomerOrderNumLbl1.ToolTip"))
		'
		'CustomerOrderNumLbl
		'
		Me.CustomerOrderNumLbl.AccessibleDescription = Nothing
		Me.CustomerOrderNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.CustomerOrderNumLbl, "CustomerOrderNumLbl")
		Me.CustomerOrderNumLbl.BackColor = System.Drawing.SystemColors.Control
		Me.CustomerOrderNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerOrderNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.CustomerOrderNumLbl.Name = "CustomerOrderNumLbl"
		Me.ToolTip1.SetToolTip(Me.CustomerOrderNumLbl, resources.GetString("CustomerOrderNumLbl.ToolTip"))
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
		'Timer1
		'
		Me.Timer1.Enabled = True
		Me.Timer1.Interval = 200
		'
		'BarcoderFrm
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.MultiSelectFrame)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.CustomerOrderNumLbl1)
		Me.Controls.Add(Me.CustomerOrderNumLbl)
		Me.Controls.Add(Me.statusBar)
		Me.Controls.Add(Me.SerialInput2Lbl)
		Me.Controls.Add(Me.SerialInput1Lbl)
		Me.Controls.Add(Me.ContinueCmd)
		Me.Controls.Add(Me.SerialNumberLst)
		Me.Controls.Add(Me.WarehouseCmb)
		Me.Controls.Add(Me.EnterTxt)
		Me.Controls.Add(Me.SerialNumberLbl)
		Me.Controls.Add(Me.SerialNumberInfoLbl)
		Me.Controls.Add(Me.WarehouseLbl)
		Me.Controls.Add(Me.Infotxt)
		Me.Controls.Add(Me.QtyOnOrderLbl2)
		Me.Controls.Add(Me.QtyOnOrderLbl1)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.AccountNameLbl1)
		Me.Controls.Add(Me.AccountNameLbl)
		Me.Controls.Add(Me.QtyEnteredLbl1)
		Me.Controls.Add(Me.QtyEnteredLbl)
		Me.Controls.Add(Me.UserNameLbl1)
		Me.Controls.Add(Me.UserNameLbl)
		Me.Controls.Add(Me.ActionLbl1)
		Me.Controls.Add(Me.ActionLbl)
		Me.Controls.Add(Me.DescriptionLbl1)
		Me.Controls.Add(Me.StockNumLbl1)
		Me.Controls.Add(Me.ManfPartNumLbl1)
		Me.Controls.Add(Me.DescriptionLbl)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.QtyInstkLbl)
		Me.Controls.Add(Me.QtyInStockLbl1)
		Me.Controls.Add(Me.ManfPartNumTxt)
		Me.Controls.Add(Me.StockNumLbl)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = Nothing
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "BarcoderFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelMain, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MultiSelectFrame.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
