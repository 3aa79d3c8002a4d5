Partial Class SpeedPurchaseFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpeedPurchaseFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SupplierNameCmb = New System.Windows.Forms.ComboBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.AddNewVendorCmd = New System.Windows.Forms.Button
        Me.AddCategoryCmd = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.CreatePurchaseCmd = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DeleteCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.CategoryCmb = New System.Windows.Forms.ComboBox
        Me.PoNumTxt = New System.Windows.Forms.TextBox
        Me.UnitCostTxt = New System.Windows.Forms.TextBox
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.PartDescriptionTxt = New System.Windows.Forms.TextBox
        Me.StockNumTxt = New System.Windows.Forms.TextBox
        Me.NeedDescriptionLbl = New System.Windows.Forms.Label
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.SerialInput2Lbl = New System.Windows.Forms.Label
        Me.AxMSComm1 = New AxMSCommLib.AxMSComm
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SupplierNameCmb
        '
        Me.SupplierNameCmb.BackColor = System.Drawing.SystemColors.Window
        Me.SupplierNameCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SupplierNameCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SupplierNameCmb.Location = New System.Drawing.Point(268, 28)
        Me.SupplierNameCmb.Name = "SupplierNameCmb"
        Me.SupplierNameCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SupplierNameCmb.Size = New System.Drawing.Size(433, 22)
        Me.SupplierNameCmb.Sorted = True
        Me.SupplierNameCmb.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.SupplierNameCmb, "Press ESC to view Details")
        '
        'Timer2
        '
        Me.Timer2.Interval = 4000
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.Location = New System.Drawing.Point(8, 568)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseCmb.Size = New System.Drawing.Size(249, 22)
        Me.WarehouseCmb.TabIndex = 22
        Me.WarehouseCmb.Visible = False
        '
        'AddNewVendorCmd
        '
        Me.AddNewVendorCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewVendorCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddNewVendorCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddNewVendorCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewVendorCmd.Location = New System.Drawing.Point(268, 4)
        Me.AddNewVendorCmd.Name = "AddNewVendorCmd"
        Me.AddNewVendorCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddNewVendorCmd.Size = New System.Drawing.Size(105, 21)
        Me.AddNewVendorCmd.TabIndex = 21
        Me.AddNewVendorCmd.Text = "Add New Supplier"
        Me.AddNewVendorCmd.UseVisualStyleBackColor = False
        '
        'AddCategoryCmd
        '
        Me.AddCategoryCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddCategoryCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddCategoryCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddCategoryCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddCategoryCmd.Location = New System.Drawing.Point(400, 145)
        Me.AddCategoryCmd.Name = "AddCategoryCmd"
        Me.AddCategoryCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddCategoryCmd.Size = New System.Drawing.Size(105, 21)
        Me.AddCategoryCmd.TabIndex = 20
        Me.AddCategoryCmd.Text = "Add New Category"
        Me.AddCategoryCmd.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.CreatePurchaseCmd)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(612, 540)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(213, 49)
        Me.Frame2.TabIndex = 18
        Me.Frame2.TabStop = False
        '
        'CreatePurchaseCmd
        '
        Me.CreatePurchaseCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CreatePurchaseCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CreatePurchaseCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreatePurchaseCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreatePurchaseCmd.Location = New System.Drawing.Point(12, 12)
        Me.CreatePurchaseCmd.Name = "CreatePurchaseCmd"
        Me.CreatePurchaseCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CreatePurchaseCmd.Size = New System.Drawing.Size(185, 25)
        Me.CreatePurchaseCmd.TabIndex = 19
        Me.CreatePurchaseCmd.Text = "Create Purchase Order"
        Me.CreatePurchaseCmd.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.DeleteCmd)
        Me.Frame1.Controls.Add(Me.EditCmd)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(296, 540)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(224, 49)
        Me.Frame1.TabIndex = 14
        Me.Frame1.TabStop = False
        '
        'DeleteCmd
        '
        Me.DeleteCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteCmd.Location = New System.Drawing.Point(112, 12)
        Me.DeleteCmd.Name = "DeleteCmd"
        Me.DeleteCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteCmd.Size = New System.Drawing.Size(103, 28)
        Me.DeleteCmd.TabIndex = 16
        Me.DeleteCmd.Text = "Delete Line Item"
        Me.DeleteCmd.UseVisualStyleBackColor = False
        '
        'EditCmd
        '
        Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditCmd.Location = New System.Drawing.Point(12, 12)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditCmd.Size = New System.Drawing.Size(89, 28)
        Me.EditCmd.TabIndex = 15
        Me.EditCmd.Text = "Edit Line Item"
        Me.EditCmd.UseVisualStyleBackColor = False
        '
        'CategoryCmb
        '
        Me.CategoryCmb.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CategoryCmb.Location = New System.Drawing.Point(340, 120)
        Me.CategoryCmb.Name = "CategoryCmb"
        Me.CategoryCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CategoryCmb.Size = New System.Drawing.Size(209, 22)
        Me.CategoryCmb.Sorted = True
        Me.CategoryCmb.TabIndex = 4
        '
        'PoNumTxt
        '
        Me.PoNumTxt.AcceptsReturn = True
        Me.PoNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PoNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PoNumTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoNumTxt.Location = New System.Drawing.Point(32, 28)
        Me.PoNumTxt.MaxLength = 20
        Me.PoNumTxt.Name = "PoNumTxt"
        Me.PoNumTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PoNumTxt.Size = New System.Drawing.Size(181, 20)
        Me.PoNumTxt.TabIndex = 12
        '
        'UnitCostTxt
        '
        Me.UnitCostTxt.AcceptsReturn = True
        Me.UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
        Me.UnitCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UnitCostTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UnitCostTxt.Location = New System.Drawing.Point(735, 120)
        Me.UnitCostTxt.MaxLength = 0
        Me.UnitCostTxt.Name = "UnitCostTxt"
        Me.UnitCostTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitCostTxt.Size = New System.Drawing.Size(93, 20)
        Me.UnitCostTxt.TabIndex = 5
        Me.UnitCostTxt.Text = "0.00"
        Me.UnitCostTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'QtyTxt
        '
        Me.QtyTxt.AcceptsReturn = True
        Me.QtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.QtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QtyTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyTxt.Location = New System.Drawing.Point(255, 120)
        Me.QtyTxt.MaxLength = 0
        Me.QtyTxt.Name = "QtyTxt"
        Me.QtyTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyTxt.Size = New System.Drawing.Size(77, 20)
        Me.QtyTxt.TabIndex = 3
        Me.QtyTxt.Text = "0"
        '
        'PartDescriptionTxt
        '
        Me.PartDescriptionTxt.AcceptsReturn = True
        Me.PartDescriptionTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PartDescriptionTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PartDescriptionTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartDescriptionTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartDescriptionTxt.Location = New System.Drawing.Point(28, 72)
        Me.PartDescriptionTxt.MaxLength = 100
        Me.PartDescriptionTxt.Name = "PartDescriptionTxt"
        Me.PartDescriptionTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartDescriptionTxt.Size = New System.Drawing.Size(669, 20)
        Me.PartDescriptionTxt.TabIndex = 2
        '
        'StockNumTxt
        '
        Me.StockNumTxt.AcceptsReturn = True
        Me.StockNumTxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StockNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StockNumTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockNumTxt.Location = New System.Drawing.Point(28, 120)
        Me.StockNumTxt.MaxLength = 25
        Me.StockNumTxt.Name = "StockNumTxt"
        Me.StockNumTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumTxt.Size = New System.Drawing.Size(213, 20)
        Me.StockNumTxt.TabIndex = 1
        '
        'NeedDescriptionLbl
        '
        Me.NeedDescriptionLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NeedDescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NeedDescriptionLbl.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NeedDescriptionLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NeedDescriptionLbl.Location = New System.Drawing.Point(20, 152)
        Me.NeedDescriptionLbl.Name = "NeedDescriptionLbl"
        Me.NeedDescriptionLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NeedDescriptionLbl.Size = New System.Drawing.Size(233, 29)
        Me.NeedDescriptionLbl.TabIndex = 24
        Me.NeedDescriptionLbl.Text = "Enter Description"
        Me.NeedDescriptionLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NeedDescriptionLbl.Visible = False
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Location = New System.Drawing.Point(96, 548)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseLbl.Size = New System.Drawing.Size(73, 13)
        Me.WarehouseLbl.TabIndex = 23
        Me.WarehouseLbl.Text = "Warehouse"
        Me.WarehouseLbl.Visible = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(410, 105)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(57, 17)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Category"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(104, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Stock #"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(760, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Unit Cost"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(265, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Quantity"
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(716, 12)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(105, 89)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 25
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(308, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Part Description"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(80, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(97, 17)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Purchase Order #"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(428, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Supplier Name"
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(10, 185)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Size = New System.Drawing.Size(820, 355)
        Me.DBGrid1.TabIndex = 43
        Me.DBGrid1.Visible = False
        '
        'SerialInput2Lbl
        '
        Me.SerialInput2Lbl.Location = New System.Drawing.Point(15, 605)
        Me.SerialInput2Lbl.Name = "SerialInput2Lbl"
        Me.SerialInput2Lbl.Size = New System.Drawing.Size(805, 20)
        Me.SerialInput2Lbl.TabIndex = 45
        Me.SerialInput2Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AxMSComm1
        '
        Me.AxMSComm1.Enabled = True
        Me.AxMSComm1.Location = New System.Drawing.Point(545, 550)
        Me.AxMSComm1.Name = "AxMSComm1"
        Me.AxMSComm1.OcxState = CType(resources.GetObject("AxMSComm1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSComm1.Size = New System.Drawing.Size(38, 38)
        Me.AxMSComm1.TabIndex = 46
        '
        'SpeedPurchaseFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(838, 628)
        Me.Controls.Add(Me.AxMSComm1)
        Me.Controls.Add(Me.SerialInput2Lbl)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.AddNewVendorCmd)
        Me.Controls.Add(Me.AddCategoryCmd)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CategoryCmb)
        Me.Controls.Add(Me.PoNumTxt)
        Me.Controls.Add(Me.UnitCostTxt)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.PartDescriptionTxt)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.SupplierNameCmb)
        Me.Controls.Add(Me.NeedDescriptionLbl)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "SpeedPurchaseFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Speed Purchase Entry Menu"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents AddNewVendorCmd As System.Windows.Forms.Button
    Public WithEvents AddCategoryCmd As System.Windows.Forms.Button
    Public WithEvents CreatePurchaseCmd As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents DeleteCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents CategoryCmb As System.Windows.Forms.ComboBox
    Public WithEvents PoNumTxt As System.Windows.Forms.TextBox
    Public WithEvents UnitCostTxt As System.Windows.Forms.TextBox
    Public WithEvents QtyTxt As System.Windows.Forms.TextBox
    Public WithEvents PartDescriptionTxt As System.Windows.Forms.TextBox
    Public WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Public WithEvents SupplierNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents NeedDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents SerialInput2Lbl As System.Windows.Forms.Label
    Friend WithEvents AxMSComm1 As AxMSCommLib.AxMSComm
End Class
