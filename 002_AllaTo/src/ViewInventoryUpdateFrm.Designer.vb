<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class ViewInventoryUpdateFrm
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
	Public WithEvents SearchTxt As System.Windows.Forms.TextBox
	Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
	Public WithEvents WHDiscrepanciesOpt As System.Windows.Forms.RadioButton
	Public WithEvents DiscrepanciesOpt As System.Windows.Forms.RadioButton
	Public WithEvents WarehouseDateOpt As System.Windows.Forms.RadioButton
	Public WithEvents WarehouseNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents FromToDateOpt As System.Windows.Forms.RadioButton
	Public WithEvents PersonReqOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfPartNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents ScratchPict1 As System.Windows.Forms.PictureBox
	Public WithEvents IncludePicturesChk As System.Windows.Forms.CheckBox
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents NameLst As System.Windows.Forms.ListBox
	Public WithEvents PrintCmd As System.Windows.Forms.Button
	Public WithEvents ViewCmd As System.Windows.Forms.Button
	Public WithEvents SortPersonReqOpt As System.Windows.Forms.RadioButton
	Public WithEvents SortWarehouseOpt As System.Windows.Forms.RadioButton
	Public WithEvents QtyReqOpt As System.Windows.Forms.RadioButton
	Public WithEvents SortManfPartNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents SortDateReqOpt As System.Windows.Forms.RadioButton
	Public WithEvents SortStockNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents WaitLbl As System.Windows.Forms.Label
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents InfoLbl As System.Windows.Forms.Label
	Public WithEvents ToLbl As System.Windows.Forms.Label
	Public WithEvents FromLbl As System.Windows.Forms.Label
	Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
	Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
	Friend WithEvents ToFileOpt As System.Windows.Forms.CheckBox
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SearchTxt = New System.Windows.Forms.TextBox
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.WHDiscrepanciesOpt = New System.Windows.Forms.RadioButton
        Me.DiscrepanciesOpt = New System.Windows.Forms.RadioButton
        Me.WarehouseDateOpt = New System.Windows.Forms.RadioButton
        Me.WarehouseNumOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.FromToDateOpt = New System.Windows.Forms.RadioButton
        Me.PersonReqOpt = New System.Windows.Forms.RadioButton
        Me.ManfPartNumOpt = New System.Windows.Forms.RadioButton
        Me.ScratchPict1 = New System.Windows.Forms.PictureBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.ToFileOpt = New System.Windows.Forms.CheckBox
        Me.IncludePicturesChk = New System.Windows.Forms.CheckBox
        Me.NameLst = New System.Windows.Forms.ListBox
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.ViewCmd = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.SortPersonReqOpt = New System.Windows.Forms.RadioButton
        Me.SortWarehouseOpt = New System.Windows.Forms.RadioButton
        Me.QtyReqOpt = New System.Windows.Forms.RadioButton
        Me.SortManfPartNumOpt = New System.Windows.Forms.RadioButton
        Me.SortDateReqOpt = New System.Windows.Forms.RadioButton
        Me.SortStockNumOpt = New System.Windows.Forms.RadioButton
        Me.WaitLbl = New System.Windows.Forms.Label
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.InfoLbl = New System.Windows.Forms.Label
        Me.ToLbl = New System.Windows.Forms.Label
        Me.FromLbl = New System.Windows.Forms.Label
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SearchTxt
        '
        Me.SearchTxt.AcceptsReturn = True
        Me.SearchTxt.AutoSize = False
        Me.SearchTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SearchTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SearchTxt.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchTxt.Location = New System.Drawing.Point(216, 404)
        Me.SearchTxt.MaxLength = 0
        Me.SearchTxt.Name = "SearchTxt"
        Me.SearchTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchTxt.Size = New System.Drawing.Size(361, 30)
        Me.SearchTxt.TabIndex = 0
        Me.SearchTxt.Text = ""
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.Location = New System.Drawing.Point(300, 460)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseCmb.Size = New System.Drawing.Size(205, 22)
        Me.WarehouseCmb.TabIndex = 27
        Me.WarehouseCmb.Visible = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.WHDiscrepanciesOpt)
        Me.Frame2.Controls.Add(Me.DiscrepanciesOpt)
        Me.Frame2.Controls.Add(Me.WarehouseDateOpt)
        Me.Frame2.Controls.Add(Me.WarehouseNumOpt)
        Me.Frame2.Controls.Add(Me.StockNumOpt)
        Me.Frame2.Controls.Add(Me.FromToDateOpt)
        Me.Frame2.Controls.Add(Me.PersonReqOpt)
        Me.Frame2.Controls.Add(Me.ManfPartNumOpt)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(584, 380)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(193, 193)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Search Criteria"
        '
        'WHDiscrepanciesOpt
        '
        Me.WHDiscrepanciesOpt.BackColor = System.Drawing.SystemColors.Control
        Me.WHDiscrepanciesOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.WHDiscrepanciesOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WHDiscrepanciesOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WHDiscrepanciesOpt.Location = New System.Drawing.Point(12, 152)
        Me.WHDiscrepanciesOpt.Name = "WHDiscrepanciesOpt"
        Me.WHDiscrepanciesOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WHDiscrepanciesOpt.Size = New System.Drawing.Size(173, 28)
        Me.WHDiscrepanciesOpt.TabIndex = 34
        Me.WHDiscrepanciesOpt.TabStop = True
        Me.WHDiscrepanciesOpt.Text = "Warehouse Discrepancies Between Dates"
        Me.WHDiscrepanciesOpt.Visible = False
        '
        'DiscrepanciesOpt
        '
        Me.DiscrepanciesOpt.BackColor = System.Drawing.SystemColors.Control
        Me.DiscrepanciesOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.DiscrepanciesOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscrepanciesOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiscrepanciesOpt.Location = New System.Drawing.Point(12, 76)
        Me.DiscrepanciesOpt.Name = "DiscrepanciesOpt"
        Me.DiscrepanciesOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiscrepanciesOpt.Size = New System.Drawing.Size(173, 17)
        Me.DiscrepanciesOpt.TabIndex = 33
        Me.DiscrepanciesOpt.TabStop = True
        Me.DiscrepanciesOpt.Text = "Discrepancies Between Dates"
        '
        'WarehouseDateOpt
        '
        Me.WarehouseDateOpt.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseDateOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseDateOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseDateOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseDateOpt.Location = New System.Drawing.Point(12, 132)
        Me.WarehouseDateOpt.Name = "WarehouseDateOpt"
        Me.WarehouseDateOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseDateOpt.Size = New System.Drawing.Size(113, 13)
        Me.WarehouseDateOpt.TabIndex = 26
        Me.WarehouseDateOpt.TabStop = True
        Me.WarehouseDateOpt.Text = "Warehouse / Date"
        '
        'WarehouseNumOpt
        '
        Me.WarehouseNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseNumOpt.Location = New System.Drawing.Point(12, 112)
        Me.WarehouseNumOpt.Name = "WarehouseNumOpt"
        Me.WarehouseNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseNumOpt.Size = New System.Drawing.Size(113, 17)
        Me.WarehouseNumOpt.TabIndex = 25
        Me.WarehouseNumOpt.TabStop = True
        Me.WarehouseNumOpt.Text = "Warehouse #"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumOpt.Checked = True
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Location = New System.Drawing.Point(12, 20)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumOpt.Size = New System.Drawing.Size(108, 17)
        Me.StockNumOpt.TabIndex = 24
        Me.StockNumOpt.TabStop = True
        Me.StockNumOpt.Text = "Stock #"
        '
        'FromToDateOpt
        '
        Me.FromToDateOpt.BackColor = System.Drawing.SystemColors.Control
        Me.FromToDateOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.FromToDateOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromToDateOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FromToDateOpt.Location = New System.Drawing.Point(12, 56)
        Me.FromToDateOpt.Name = "FromToDateOpt"
        Me.FromToDateOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FromToDateOpt.Size = New System.Drawing.Size(113, 17)
        Me.FromToDateOpt.TabIndex = 23
        Me.FromToDateOpt.TabStop = True
        Me.FromToDateOpt.Text = "Between Dates"
        '
        'PersonReqOpt
        '
        Me.PersonReqOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PersonReqOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PersonReqOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PersonReqOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PersonReqOpt.Location = New System.Drawing.Point(12, 95)
        Me.PersonReqOpt.Name = "PersonReqOpt"
        Me.PersonReqOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PersonReqOpt.Size = New System.Drawing.Size(88, 15)
        Me.PersonReqOpt.TabIndex = 22
        Me.PersonReqOpt.TabStop = True
        Me.PersonReqOpt.Text = "User Name"
        '
        'ManfPartNumOpt
        '
        Me.ManfPartNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfPartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(12, 36)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(103, 21)
        Me.ManfPartNumOpt.TabIndex = 21
        Me.ManfPartNumOpt.TabStop = True
        Me.ManfPartNumOpt.Text = "Manf Part #"
        '
        'ScratchPict1
        '
        Me.ScratchPict1.BackColor = System.Drawing.SystemColors.Control
        Me.ScratchPict1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ScratchPict1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ScratchPict1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScratchPict1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ScratchPict1.Location = New System.Drawing.Point(872, 4)
        Me.ScratchPict1.Name = "ScratchPict1"
        Me.ScratchPict1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ScratchPict1.Size = New System.Drawing.Size(309, 241)
        Me.ScratchPict1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ScratchPict1.TabIndex = 19
        Me.ScratchPict1.TabStop = False
        Me.ScratchPict1.Visible = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.ToFileOpt)
        Me.Frame4.Controls.Add(Me.IncludePicturesChk)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(16, 488)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(113, 89)
        Me.Frame4.TabIndex = 13
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Print To"
        '
        'ToFileOpt
        '
        Me.ToFileOpt.Location = New System.Drawing.Point(10, 25)
        Me.ToFileOpt.Name = "ToFileOpt"
        Me.ToFileOpt.Size = New System.Drawing.Size(85, 24)
        Me.ToFileOpt.TabIndex = 22
        Me.ToFileOpt.Text = "To File"
        '
        'IncludePicturesChk
        '
        Me.IncludePicturesChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludePicturesChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludePicturesChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludePicturesChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludePicturesChk.Location = New System.Drawing.Point(10, 60)
        Me.IncludePicturesChk.Name = "IncludePicturesChk"
        Me.IncludePicturesChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IncludePicturesChk.Size = New System.Drawing.Size(89, 17)
        Me.IncludePicturesChk.TabIndex = 17
        Me.IncludePicturesChk.Text = "Print Pictures"
        '
        'NameLst
        '
        Me.NameLst.BackColor = System.Drawing.SystemColors.Window
        Me.NameLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NameLst.ItemHeight = 14
        Me.NameLst.Location = New System.Drawing.Point(10, 250)
        Me.NameLst.Name = "NameLst"
        Me.NameLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NameLst.Size = New System.Drawing.Size(197, 158)
        Me.NameLst.TabIndex = 11
        Me.NameLst.Visible = False
        '
        'PrintCmd
        '
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCmd.Enabled = False
        Me.PrintCmd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Location = New System.Drawing.Point(456, 528)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintCmd.Size = New System.Drawing.Size(105, 37)
        Me.PrintCmd.TabIndex = 4
        Me.PrintCmd.Text = "Print Data"
        '
        'ViewCmd
        '
        Me.ViewCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewCmd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewCmd.Location = New System.Drawing.Point(224, 528)
        Me.ViewCmd.Name = "ViewCmd"
        Me.ViewCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewCmd.Size = New System.Drawing.Size(105, 37)
        Me.ViewCmd.TabIndex = 3
        Me.ViewCmd.Text = "View Data"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.SortPersonReqOpt)
        Me.Frame1.Controls.Add(Me.SortWarehouseOpt)
        Me.Frame1.Controls.Add(Me.QtyReqOpt)
        Me.Frame1.Controls.Add(Me.SortManfPartNumOpt)
        Me.Frame1.Controls.Add(Me.SortDateReqOpt)
        Me.Frame1.Controls.Add(Me.SortStockNumOpt)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(780, 424)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(113, 149)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Sort By"
        '
        'SortPersonReqOpt
        '
        Me.SortPersonReqOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortPersonReqOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortPersonReqOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortPersonReqOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortPersonReqOpt.Location = New System.Drawing.Point(12, 120)
        Me.SortPersonReqOpt.Name = "SortPersonReqOpt"
        Me.SortPersonReqOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SortPersonReqOpt.Size = New System.Drawing.Size(81, 17)
        Me.SortPersonReqOpt.TabIndex = 32
        Me.SortPersonReqOpt.TabStop = True
        Me.SortPersonReqOpt.Text = "User Name"
        '
        'SortWarehouseOpt
        '
        Me.SortWarehouseOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortWarehouseOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortWarehouseOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortWarehouseOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortWarehouseOpt.Location = New System.Drawing.Point(12, 100)
        Me.SortWarehouseOpt.Name = "SortWarehouseOpt"
        Me.SortWarehouseOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SortWarehouseOpt.Size = New System.Drawing.Size(88, 17)
        Me.SortWarehouseOpt.TabIndex = 31
        Me.SortWarehouseOpt.TabStop = True
        Me.SortWarehouseOpt.Text = "Warehouse"
        '
        'QtyReqOpt
        '
        Me.QtyReqOpt.BackColor = System.Drawing.SystemColors.Control
        Me.QtyReqOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyReqOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyReqOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QtyReqOpt.Location = New System.Drawing.Point(12, 80)
        Me.QtyReqOpt.Name = "QtyReqOpt"
        Me.QtyReqOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyReqOpt.Size = New System.Drawing.Size(88, 17)
        Me.QtyReqOpt.TabIndex = 12
        Me.QtyReqOpt.TabStop = True
        Me.QtyReqOpt.Text = "Update Qty"
        '
        'SortManfPartNumOpt
        '
        Me.SortManfPartNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortManfPartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortManfPartNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortManfPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortManfPartNumOpt.Location = New System.Drawing.Point(12, 40)
        Me.SortManfPartNumOpt.Name = "SortManfPartNumOpt"
        Me.SortManfPartNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SortManfPartNumOpt.Size = New System.Drawing.Size(88, 17)
        Me.SortManfPartNumOpt.TabIndex = 9
        Me.SortManfPartNumOpt.TabStop = True
        Me.SortManfPartNumOpt.Text = "Manf Part #"
        '
        'SortDateReqOpt
        '
        Me.SortDateReqOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortDateReqOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortDateReqOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortDateReqOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortDateReqOpt.Location = New System.Drawing.Point(12, 60)
        Me.SortDateReqOpt.Name = "SortDateReqOpt"
        Me.SortDateReqOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SortDateReqOpt.Size = New System.Drawing.Size(93, 17)
        Me.SortDateReqOpt.TabIndex = 8
        Me.SortDateReqOpt.TabStop = True
        Me.SortDateReqOpt.Text = "Date Updated"
        '
        'SortStockNumOpt
        '
        Me.SortStockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortStockNumOpt.Checked = True
        Me.SortStockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortStockNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortStockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortStockNumOpt.Location = New System.Drawing.Point(12, 20)
        Me.SortStockNumOpt.Name = "SortStockNumOpt"
        Me.SortStockNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SortStockNumOpt.Size = New System.Drawing.Size(85, 17)
        Me.SortStockNumOpt.TabIndex = 7
        Me.SortStockNumOpt.TabStop = True
        Me.SortStockNumOpt.Text = "Stock #"
        '
        'WaitLbl
        '
        Me.WaitLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WaitLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WaitLbl.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaitLbl.ForeColor = System.Drawing.Color.Red
        Me.WaitLbl.Location = New System.Drawing.Point(220, 256)
        Me.WaitLbl.Name = "WaitLbl"
        Me.WaitLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WaitLbl.Size = New System.Drawing.Size(357, 29)
        Me.WaitLbl.TabIndex = 18
        Me.WaitLbl.Text = "Please Wait"
        Me.WaitLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.WaitLbl.Visible = False
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Location = New System.Drawing.Point(356, 496)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(85, 69)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 29
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(12, 248)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(193, 165)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 30
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'InfoLbl
        '
        Me.InfoLbl.BackColor = System.Drawing.SystemColors.Control
        Me.InfoLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoLbl.Location = New System.Drawing.Point(316, 348)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoLbl.Size = New System.Drawing.Size(177, 17)
        Me.InfoLbl.TabIndex = 10
        Me.InfoLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToLbl
        '
        Me.ToLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ToLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToLbl.Location = New System.Drawing.Point(504, 348)
        Me.ToLbl.Name = "ToLbl"
        Me.ToLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToLbl.Size = New System.Drawing.Size(57, 21)
        Me.ToLbl.TabIndex = 6
        Me.ToLbl.Text = "To Date"
        Me.ToLbl.Visible = False
        '
        'FromLbl
        '
        Me.FromLbl.BackColor = System.Drawing.SystemColors.Control
        Me.FromLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.FromLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FromLbl.Location = New System.Drawing.Point(252, 348)
        Me.FromLbl.Name = "FromLbl"
        Me.FromLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FromLbl.Size = New System.Drawing.Size(57, 21)
        Me.FromLbl.TabIndex = 5
        Me.FromLbl.Text = "From Date"
        Me.FromLbl.Visible = False
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(5, 5)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Size = New System.Drawing.Size(885, 240)
        Me.DBGrid1.TabIndex = 43
        Me.DBGrid1.Visible = False
        '
        'EndDateTxt
        '
        Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDateTxt.Location = New System.Drawing.Point(480, 375)
        Me.EndDateTxt.Name = "EndDateTxt"
        Me.EndDateTxt.Size = New System.Drawing.Size(90, 20)
        Me.EndDateTxt.TabIndex = 46
        Me.EndDateTxt.Visible = False
        '
        'StartDateTxt
        '
        Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDateTxt.Location = New System.Drawing.Point(235, 375)
        Me.StartDateTxt.Name = "StartDateTxt"
        Me.StartDateTxt.Size = New System.Drawing.Size(90, 20)
        Me.StartDateTxt.TabIndex = 45
        Me.StartDateTxt.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 585)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(890, 10)
        Me.ProgressBar1.TabIndex = 69
        Me.ProgressBar1.Visible = False
        '
        'ViewInventoryUpdateFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(895, 598)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.EndDateTxt)
        Me.Controls.Add(Me.StartDateTxt)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.SearchTxt)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.ScratchPict1)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.NameLst)
        Me.Controls.Add(Me.PrintCmd)
        Me.Controls.Add(Me.ViewCmd)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.WaitLbl)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.InfoLbl)
        Me.Controls.Add(Me.ToLbl)
        Me.Controls.Add(Me.FromLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "ViewInventoryUpdateFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "View Inventory Adjustments Menu"
        Me.Frame2.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
