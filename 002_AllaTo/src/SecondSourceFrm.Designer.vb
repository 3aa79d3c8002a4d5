Partial Class SecondSourceFrm
	Inherits System.Windows.Forms.Form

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
	Public WithEvents UnitCostTxt As System.Windows.Forms.TextBox
	Public WithEvents SupplierPartNum As System.Windows.Forms.TextBox
	Public WithEvents AddCmd As System.Windows.Forms.Button
	Public WithEvents EditCmd As System.Windows.Forms.Button
	Public WithEvents DelCmd As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents SearchLst As System.Windows.Forms.ListBox
	Public WithEvents SupplierNameCmb As System.Windows.Forms.ComboBox
	Public WithEvents AddNewVendorCmd As System.Windows.Forms.Button
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents StockNumLbl As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
	Friend WithEvents CommentsRTxt As System.Windows.Forms.TextBox

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.UnitCostTxt = New System.Windows.Forms.TextBox()
		Me.SupplierPartNum = New System.Windows.Forms.TextBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.AddCmd = New System.Windows.Forms.Button()
		Me.EditCmd = New System.Windows.Forms.Button()
		Me.DelCmd = New System.Windows.Forms.Button()
		Me.SearchLst = New System.Windows.Forms.ListBox()
		Me.SupplierNameCmb = New System.Windows.Forms.ComboBox()
		Me.AddNewVendorCmd = New System.Windows.Forms.Button()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.StockNumLbl = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.ManfPartNumLbl = New System.Windows.Forms.Label()
		Me.CommentsRTxt = New System.Windows.Forms.TextBox()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'UnitCostTxt
		'
		Me.UnitCostTxt.AcceptsReturn = True
		Me.UnitCostTxt.AutoSize = False
		Me.UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
		Me.UnitCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.UnitCostTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UnitCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.UnitCostTxt.Location = New System.Drawing.Point(384, 104)
		Me.UnitCostTxt.MaxLength = 30
		Me.UnitCostTxt.Name = "UnitCostTxt"
		Me.UnitCostTxt.ReadOnly = True
		Me.UnitCostTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UnitCostTxt.Size = New System.Drawing.Size(129, 21)
		Me.UnitCostTxt.TabIndex = 14
		Me.UnitCostTxt.Text = ""
		'
		'SupplierPartNum
		'
		Me.SupplierPartNum.AcceptsReturn = True
		Me.SupplierPartNum.AutoSize = False
		Me.SupplierPartNum.BackColor = System.Drawing.SystemColors.Window
		Me.SupplierPartNum.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SupplierPartNum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SupplierPartNum.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SupplierPartNum.Location = New System.Drawing.Point(16, 104)
		Me.SupplierPartNum.MaxLength = 30
		Me.SupplierPartNum.Name = "SupplierPartNum"
		Me.SupplierPartNum.ReadOnly = True
		Me.SupplierPartNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SupplierPartNum.Size = New System.Drawing.Size(349, 21)
		Me.SupplierPartNum.TabIndex = 8
		Me.SupplierPartNum.Text = ""
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.AddCmd)
		Me.Frame1.Controls.Add(Me.EditCmd)
		Me.Frame1.Controls.Add(Me.DelCmd)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(84, 388)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(381, 65)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		'
		'AddCmd
		'
		Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddCmd.Location = New System.Drawing.Point(20, 24)
		Me.AddCmd.Name = "AddCmd"
		Me.AddCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddCmd.Size = New System.Drawing.Size(69, 29)
		Me.AddCmd.TabIndex = 4
		Me.AddCmd.Text = "Add"
		'
		'EditCmd
		'
		Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditCmd.Location = New System.Drawing.Point(156, 24)
		Me.EditCmd.Name = "EditCmd"
		Me.EditCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EditCmd.Size = New System.Drawing.Size(69, 29)
		Me.EditCmd.TabIndex = 3
		Me.EditCmd.Text = "Edit"
		'
		'DelCmd
		'
		Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.DelCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DelCmd.Location = New System.Drawing.Point(292, 24)
		Me.DelCmd.Name = "DelCmd"
		Me.DelCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DelCmd.Size = New System.Drawing.Size(69, 29)
		Me.DelCmd.TabIndex = 2
		Me.DelCmd.Text = "Delete"
		'
		'SearchLst
		'
		Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
		Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SearchLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SearchLst.ForeColor = System.Drawing.Color.Black
		Me.SearchLst.ItemHeight = 14
		Me.SearchLst.Location = New System.Drawing.Point(80, 220)
		Me.SearchLst.Name = "SearchLst"
		Me.SearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SearchLst.Size = New System.Drawing.Size(389, 158)
		Me.SearchLst.TabIndex = 0
		'
		'SupplierNameCmb
		'
		Me.SupplierNameCmb.BackColor = System.Drawing.SystemColors.Window
		Me.SupplierNameCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.SupplierNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.SupplierNameCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SupplierNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SupplierNameCmb.Location = New System.Drawing.Point(84, 224)
		Me.SupplierNameCmb.Name = "SupplierNameCmb"
		Me.SupplierNameCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SupplierNameCmb.Size = New System.Drawing.Size(381, 22)
		Me.SupplierNameCmb.Sorted = True
		Me.SupplierNameCmb.TabIndex = 11
		Me.SupplierNameCmb.Visible = False
		'
		'AddNewVendorCmd
		'
		Me.AddNewVendorCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddNewVendorCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddNewVendorCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddNewVendorCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddNewVendorCmd.Location = New System.Drawing.Point(212, 252)
		Me.AddNewVendorCmd.Name = "AddNewVendorCmd"
		Me.AddNewVendorCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddNewVendorCmd.Size = New System.Drawing.Size(101, 21)
		Me.AddNewVendorCmd.TabIndex = 13
		Me.AddNewVendorCmd.Text = "Add New Supplier"
		Me.AddNewVendorCmd.Visible = False
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(240, 132)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(65, 17)
		Me.Label13.TabIndex = 17
		Me.Label13.Text = "Comments"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(424, 88)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(65, 17)
		Me.Label5.TabIndex = 15
		Me.Label5.Text = "Unit Cost"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(232, 200)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(85, 17)
		Me.Label3.TabIndex = 12
		Me.Label3.Text = "Supplier Name"
		'
		'StockNumLbl
		'
		Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.StockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.StockNumLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StockNumLbl.ForeColor = System.Drawing.Color.Blue
		Me.StockNumLbl.Location = New System.Drawing.Point(148, 16)
		Me.StockNumLbl.Name = "StockNumLbl"
		Me.StockNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StockNumLbl.Size = New System.Drawing.Size(249, 21)
		Me.StockNumLbl.TabIndex = 10
		Me.StockNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(244, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(61, 17)
		Me.Label1.TabIndex = 9
		Me.Label1.Text = "Stock #"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(136, 88)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(117, 17)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "Supplier Internal Part #"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(236, 40)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(77, 17)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "Manf Part #"
		'
		'ManfPartNumLbl
		'
		Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfPartNumLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.Blue
		Me.ManfPartNumLbl.Location = New System.Drawing.Point(68, 60)
		Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
		Me.ManfPartNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ManfPartNumLbl.Size = New System.Drawing.Size(397, 21)
		Me.ManfPartNumLbl.TabIndex = 5
		Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CommentsRTxt
		'
		Me.CommentsRTxt.BackColor = System.Drawing.SystemColors.Window
		Me.CommentsRTxt.Location = New System.Drawing.Point(15, 145)
		Me.CommentsRTxt.Multiline = True
		Me.CommentsRTxt.Name = "CommentsRTxt"
		Me.CommentsRTxt.ReadOnly = True
		Me.CommentsRTxt.Size = New System.Drawing.Size(500, 45)
		Me.CommentsRTxt.TabIndex = 40
		Me.CommentsRTxt.Text = ""
		'
		'SecondSourceFrm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(532, 463)
		Me.Controls.Add(Me.CommentsRTxt)
		Me.Controls.Add(Me.UnitCostTxt)
		Me.Controls.Add(Me.SupplierPartNum)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.SearchLst)
		Me.Controls.Add(Me.SupplierNameCmb)
		Me.Controls.Add(Me.AddNewVendorCmd)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.StockNumLbl)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.ManfPartNumLbl)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "SecondSourceFrm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Second Source Menu"
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
End Class
