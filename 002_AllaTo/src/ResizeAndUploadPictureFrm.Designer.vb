Partial Class ResizeAndUploadPictureFrm
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.UploadCmd = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SelectedStockNum = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.RefineCmd = New System.Windows.Forms.Button
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.BinLocationOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.SearchLst1 = New System.Windows.Forms.ListBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ResizeFrame = New System.Windows.Forms.GroupBox
        Me.HeightLbl = New System.Windows.Forms.Label
        Me.WidthLbl = New System.Windows.Forms.Label
        Me.HeightTxt = New System.Windows.Forms.TextBox
        Me.WidthTxt = New System.Windows.Forms.TextBox
        Me.UserDefineOpt = New System.Windows.Forms.RadioButton
        Me.Resize640x480Opt = New System.Windows.Forms.RadioButton
        Me.Resize425x550Opt = New System.Windows.Forms.RadioButton
        Me.Resize320x240Opt = New System.Windows.Forms.RadioButton
        Me.ResizeChk = New System.Windows.Forms.CheckBox
        Me.SearchByFrame.SuspendLayout()
        Me.ResizeFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'UploadCmd
        '
        Me.UploadCmd.BackColor = System.Drawing.SystemColors.Control
        Me.UploadCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.UploadCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UploadCmd.Location = New System.Drawing.Point(52, 380)
        Me.UploadCmd.Name = "UploadCmd"
        Me.UploadCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UploadCmd.Size = New System.Drawing.Size(113, 45)
        Me.UploadCmd.TabIndex = 0
        Me.UploadCmd.Text = "Locate and Upload"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(592, 324)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "To Select"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(588, 308)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Double Click"
        '
        'SelectedStockNum
        '
        Me.SelectedStockNum.BackColor = System.Drawing.Color.Pink
        Me.SelectedStockNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelectedStockNum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectedStockNum.ForeColor = System.Drawing.Color.Blue
        Me.SelectedStockNum.Location = New System.Drawing.Point(8, 344)
        Me.SelectedStockNum.Name = "SelectedStockNum"
        Me.SelectedStockNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelectedStockNum.Size = New System.Drawing.Size(229, 17)
        Me.SelectedStockNum.TabIndex = 17
        Me.SelectedStockNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SelectedStockNum.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(68, 324)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Selected Stock #"
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(250, 10)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(320, 240)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 24
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'NameLbl
        '
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Location = New System.Drawing.Point(12, 264)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NameLbl.Size = New System.Drawing.Size(805, 21)
        Me.NameLbl.TabIndex = 15
        Me.NameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.AutoSize = False
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.Location = New System.Drawing.Point(245, 465)
        Me.EnterTxt.MaxLength = 0
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnterTxt.Size = New System.Drawing.Size(337, 23)
        Me.EnterTxt.TabIndex = 25
        Me.EnterTxt.Text = ""
        '
        'RefineCmd
        '
        Me.RefineCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RefineCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RefineCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefineCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefineCmd.Location = New System.Drawing.Point(675, 470)
        Me.RefineCmd.Name = "RefineCmd"
        Me.RefineCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RefineCmd.Size = New System.Drawing.Size(125, 21)
        Me.RefineCmd.TabIndex = 28
        Me.RefineCmd.Text = "Refine"
        Me.RefineCmd.Visible = False
        '
        'SearchByFrame
        '
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.Controls.Add(Me.BinLocationOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNumOpt)
        Me.SearchByFrame.Controls.Add(Me.UsageLocationOpt)
        Me.SearchByFrame.Controls.Add(Me.CategoryOpt)
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.SearchByFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchByFrame.Location = New System.Drawing.Point(665, 305)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchByFrame.Size = New System.Drawing.Size(146, 160)
        Me.SearchByFrame.TabIndex = 27
        Me.SearchByFrame.TabStop = False
        Me.SearchByFrame.Text = "Search By"
        '
        'BinLocationOpt
        '
        Me.BinLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.BinLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.BinLocationOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BinLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BinLocationOpt.Location = New System.Drawing.Point(16, 140)
        Me.BinLocationOpt.Name = "BinLocationOpt"
        Me.BinLocationOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BinLocationOpt.Size = New System.Drawing.Size(97, 13)
        Me.BinLocationOpt.TabIndex = 64
        Me.BinLocationOpt.Text = "Bin Location"
        '
        'SupplierNameOpt
        '
        Me.SupplierNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNameOpt.Location = New System.Drawing.Point(16, 124)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SupplierNameOpt.Size = New System.Drawing.Size(97, 17)
        Me.SupplierNameOpt.TabIndex = 63
        Me.SupplierNameOpt.Text = "Supplier Name"
        '
        'SupplierNumOpt
        '
        Me.SupplierNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNumOpt.Location = New System.Drawing.Point(16, 108)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SupplierNumOpt.Size = New System.Drawing.Size(97, 17)
        Me.SupplierNumOpt.TabIndex = 58
        Me.SupplierNumOpt.Text = "Supplier Part #"
        '
        'UsageLocationOpt
        '
        Me.UsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocationOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageLocationOpt.Location = New System.Drawing.Point(16, 92)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UsageLocationOpt.Size = New System.Drawing.Size(109, 21)
        Me.UsageLocationOpt.TabIndex = 51
        Me.UsageLocationOpt.Text = "Usage Location"
        '
        'CategoryOpt
        '
        Me.CategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoryOpt.Location = New System.Drawing.Point(16, 76)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CategoryOpt.Size = New System.Drawing.Size(97, 21)
        Me.CategoryOpt.TabIndex = 9
        Me.CategoryOpt.Text = "Category"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Location = New System.Drawing.Point(16, 32)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumOpt.Size = New System.Drawing.Size(89, 13)
        Me.StockNumOpt.TabIndex = 6
        Me.StockNumOpt.Text = "Stock #"
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNumOpt.Location = New System.Drawing.Point(16, 16)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfNumOpt.Size = New System.Drawing.Size(89, 13)
        Me.ManfNumOpt.TabIndex = 5
        Me.ManfNumOpt.Text = "Manf Part #"
        '
        'ManfNameOpt
        '
        Me.ManfNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNameOpt.Location = New System.Drawing.Point(16, 60)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfNameOpt.Size = New System.Drawing.Size(109, 21)
        Me.ManfNameOpt.TabIndex = 4
        Me.ManfNameOpt.Text = "Manf Name"
        '
        'PartNameOpt
        '
        Me.PartNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PartNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartNameOpt.Location = New System.Drawing.Point(16, 44)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartNameOpt.Size = New System.Drawing.Size(109, 21)
        Me.PartNameOpt.TabIndex = 3
        Me.PartNameOpt.Text = "Part Description"
        '
        'SearchLst1
        '
        Me.SearchLst1.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst1.ItemHeight = 14
        Me.SearchLst1.Location = New System.Drawing.Point(245, 320)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchLst1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchLst1.Size = New System.Drawing.Size(340, 130)
        Me.SearchLst1.TabIndex = 26
        Me.SearchLst1.Visible = False
        '
        'SearchLst
        '
        Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst.ItemHeight = 14
        Me.SearchLst.Location = New System.Drawing.Point(245, 320)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchLst.Size = New System.Drawing.Size(337, 130)
        Me.SearchLst.TabIndex = 29
        Me.SearchLst.Visible = False
        '
        'PoNumLst
        '
        Me.PoNumLst.BackColor = System.Drawing.SystemColors.Window
        Me.PoNumLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoNumLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoNumLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoNumLst.ItemHeight = 14
        Me.PoNumLst.Location = New System.Drawing.Point(645, 35)
        Me.PoNumLst.Name = "PoNumLst"
        Me.PoNumLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PoNumLst.Size = New System.Drawing.Size(141, 46)
        Me.PoNumLst.TabIndex = 30
        Me.PoNumLst.Visible = False
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.Location = New System.Drawing.Point(5, 465)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseCmb.Size = New System.Drawing.Size(225, 22)
        Me.WarehouseCmb.TabIndex = 67
        Me.WarehouseCmb.Visible = False
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Location = New System.Drawing.Point(80, 445)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseLbl.Size = New System.Drawing.Size(65, 13)
        Me.WarehouseLbl.TabIndex = 68
        Me.WarehouseLbl.Text = "Warehouse"
        Me.WarehouseLbl.Visible = False
        '
        'ResizeFrame
        '
        Me.ResizeFrame.Controls.Add(Me.HeightLbl)
        Me.ResizeFrame.Controls.Add(Me.WidthLbl)
        Me.ResizeFrame.Controls.Add(Me.HeightTxt)
        Me.ResizeFrame.Controls.Add(Me.WidthTxt)
        Me.ResizeFrame.Controls.Add(Me.UserDefineOpt)
        Me.ResizeFrame.Controls.Add(Me.Resize640x480Opt)
        Me.ResizeFrame.Controls.Add(Me.Resize425x550Opt)
        Me.ResizeFrame.Controls.Add(Me.Resize320x240Opt)
        Me.ResizeFrame.Location = New System.Drawing.Point(40, 40)
        Me.ResizeFrame.Name = "ResizeFrame"
        Me.ResizeFrame.Size = New System.Drawing.Size(145, 165)
        Me.ResizeFrame.TabIndex = 70
        Me.ResizeFrame.TabStop = False
        Me.ResizeFrame.Text = "Resize Options"
        '
        'HeightLbl
        '
        Me.HeightLbl.Location = New System.Drawing.Point(85, 110)
        Me.HeightLbl.Name = "HeightLbl"
        Me.HeightLbl.Size = New System.Drawing.Size(40, 15)
        Me.HeightLbl.TabIndex = 8
        Me.HeightLbl.Text = "Height"
        Me.HeightLbl.Visible = False
        '
        'WidthLbl
        '
        Me.WidthLbl.Location = New System.Drawing.Point(20, 110)
        Me.WidthLbl.Name = "WidthLbl"
        Me.WidthLbl.Size = New System.Drawing.Size(40, 15)
        Me.WidthLbl.TabIndex = 7
        Me.WidthLbl.Text = "Width"
        Me.WidthLbl.Visible = False
        '
        'HeightTxt
        '
        Me.HeightTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.HeightTxt.Location = New System.Drawing.Point(80, 130)
        Me.HeightTxt.Name = "HeightTxt"
        Me.HeightTxt.Size = New System.Drawing.Size(50, 20)
        Me.HeightTxt.TabIndex = 6
        Me.HeightTxt.Text = ""
        Me.HeightTxt.Visible = False
        '
        'WidthTxt
        '
        Me.WidthTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.WidthTxt.Location = New System.Drawing.Point(10, 130)
        Me.WidthTxt.Name = "WidthTxt"
        Me.WidthTxt.Size = New System.Drawing.Size(55, 20)
        Me.WidthTxt.TabIndex = 5
        Me.WidthTxt.Text = ""
        Me.WidthTxt.Visible = False
        '
        'UserDefineOpt
        '
        Me.UserDefineOpt.Location = New System.Drawing.Point(15, 85)
        Me.UserDefineOpt.Name = "UserDefineOpt"
        Me.UserDefineOpt.Size = New System.Drawing.Size(105, 15)
        Me.UserDefineOpt.TabIndex = 4
        Me.UserDefineOpt.Text = "User Define"
        '
        'Resize640x480Opt
        '
        Me.Resize640x480Opt.Location = New System.Drawing.Point(15, 65)
        Me.Resize640x480Opt.Name = "Resize640x480Opt"
        Me.Resize640x480Opt.Size = New System.Drawing.Size(105, 15)
        Me.Resize640x480Opt.TabIndex = 3
        Me.Resize640x480Opt.Text = "640 x 480"
        '
        'Resize425x550Opt
        '
        Me.Resize425x550Opt.Location = New System.Drawing.Point(15, 45)
        Me.Resize425x550Opt.Name = "Resize425x550Opt"
        Me.Resize425x550Opt.Size = New System.Drawing.Size(105, 15)
        Me.Resize425x550Opt.TabIndex = 2
        Me.Resize425x550Opt.Text = "425 x 550"
        '
        'Resize320x240Opt
        '
        Me.Resize320x240Opt.Checked = True
        Me.Resize320x240Opt.Location = New System.Drawing.Point(15, 25)
        Me.Resize320x240Opt.Name = "Resize320x240Opt"
        Me.Resize320x240Opt.Size = New System.Drawing.Size(105, 15)
        Me.Resize320x240Opt.TabIndex = 0
        Me.Resize320x240Opt.TabStop = True
        Me.Resize320x240Opt.Text = "320 x 240"
        '
        'ResizeChk
        '
        Me.ResizeChk.BackColor = System.Drawing.SystemColors.Control
        Me.ResizeChk.Checked = True
        Me.ResizeChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ResizeChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResizeChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResizeChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResizeChk.Location = New System.Drawing.Point(70, 215)
        Me.ResizeChk.Name = "ResizeChk"
        Me.ResizeChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResizeChk.Size = New System.Drawing.Size(105, 13)
        Me.ResizeChk.TabIndex = 20
        Me.ResizeChk.Text = "Resize Image"
        '
        'ResizeAndUploadPictureFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(835, 498)
        Me.Controls.Add(Me.ResizeFrame)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.RefineCmd)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.SearchLst1)
        Me.Controls.Add(Me.ResizeChk)
        Me.Controls.Add(Me.UploadCmd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SelectedStockNum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.NameLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "ResizeAndUploadPictureFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Resize and Upload Stock Part Image"
        Me.SearchByFrame.ResumeLayout(False)
        Me.ResizeFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents UploadCmd As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents SelectedStockNum As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents NameLbl As System.Windows.Forms.Label
	Public WithEvents EnterTxt As System.Windows.Forms.TextBox
	Public WithEvents RefineCmd As System.Windows.Forms.Button
	Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
	Public WithEvents BinLocationOpt As System.Windows.Forms.RadioButton
	Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
	Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
	Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
	Public WithEvents SearchLst As System.Windows.Forms.ListBox
	Public WithEvents PoNumLst As System.Windows.Forms.ListBox
	Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
	Public WithEvents WarehouseLbl As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Public WithEvents ResizeChk As System.Windows.Forms.CheckBox
	Friend WithEvents Resize320x240Opt As System.Windows.Forms.RadioButton
	Friend WithEvents Resize425x550Opt As System.Windows.Forms.RadioButton
	Friend WithEvents Resize640x480Opt As System.Windows.Forms.RadioButton
	Friend WithEvents UserDefineOpt As System.Windows.Forms.RadioButton
	Friend WithEvents WidthTxt As System.Windows.Forms.TextBox
	Friend WithEvents HeightTxt As System.Windows.Forms.TextBox
	Friend WithEvents WidthLbl As System.Windows.Forms.Label
	Friend WithEvents HeightLbl As System.Windows.Forms.Label
    Friend WithEvents ResizeFrame As System.Windows.Forms.GroupBox
#End Region 
End Class
