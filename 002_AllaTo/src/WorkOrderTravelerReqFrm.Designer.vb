<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkOrderTravelerReqFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents ReqFrame As System.Windows.Forms.GroupBox
    Friend WithEvents AddNonReqPart As System.Windows.Forms.Button
    Friend WithEvents RequisitionCmd As System.Windows.Forms.Button
    Public WithEvents LoginUserNameDrop2 As System.Windows.Forms.ComboBox
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RemoveItemCmd As System.Windows.Forms.Button
    Friend WithEvents EditQtyCmd As System.Windows.Forms.Button
    Friend WithEvents QtyTxt As System.Windows.Forms.TextBox
    Friend WithEvents QtyLbl As System.Windows.Forms.Label
    Friend WithEvents PartInfoLbl As System.Windows.Forms.Label
    Friend WithEvents ModifyFrame As System.Windows.Forms.GroupBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DBGrid1 = New System.Windows.Forms.DataGrid()
        Me.ReqFrame = New System.Windows.Forms.GroupBox()
        Me.AddNonReqPart = New System.Windows.Forms.Button()
        Me.RequisitionCmd = New System.Windows.Forms.Button()
        Me.LoginUserNameDrop2 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ModifyFrame = New System.Windows.Forms.GroupBox()
        Me.QtyLbl = New System.Windows.Forms.Label()
        Me.QtyTxt = New System.Windows.Forms.TextBox()
        Me.EditQtyCmd = New System.Windows.Forms.Button()
        Me.RemoveItemCmd = New System.Windows.Forms.Button()
        Me.PartInfoLbl = New System.Windows.Forms.Label()
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox()
        Me.WarehouseLbl = New System.Windows.Forms.Label()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReqFrame.SuspendLayout()
        Me.ModifyFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(10, 10)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Size = New System.Drawing.Size(905, 410)
        Me.DBGrid1.TabIndex = 87
        '
        'ReqFrame
        '
        Me.ReqFrame.Controls.Add(Me.AddNonReqPart)
        Me.ReqFrame.Controls.Add(Me.RequisitionCmd)
        Me.ReqFrame.Controls.Add(Me.LoginUserNameDrop2)
        Me.ReqFrame.Location = New System.Drawing.Point(735, 485)
        Me.ReqFrame.Name = "ReqFrame"
        Me.ReqFrame.Size = New System.Drawing.Size(175, 120)
        Me.ReqFrame.TabIndex = 115
        Me.ReqFrame.TabStop = False
        Me.ReqFrame.Text = "Requisition Parts"
        '
        'AddNonReqPart
        '
        Me.AddNonReqPart.BackColor = System.Drawing.Color.CornflowerBlue
        Me.AddNonReqPart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddNonReqPart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNonReqPart.Location = New System.Drawing.Point(10, 85)
        Me.AddNonReqPart.Name = "AddNonReqPart"
        Me.AddNonReqPart.Size = New System.Drawing.Size(155, 25)
        Me.AddNonReqPart.TabIndex = 112
        Me.AddNonReqPart.Text = "Add Non Requisition Part"
        '
        'RequisitionCmd
        '
        Me.RequisitionCmd.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RequisitionCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RequisitionCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RequisitionCmd.Location = New System.Drawing.Point(20, 50)
        Me.RequisitionCmd.Name = "RequisitionCmd"
        Me.RequisitionCmd.Size = New System.Drawing.Size(135, 25)
        Me.RequisitionCmd.TabIndex = 111
        Me.RequisitionCmd.Text = "Requisition Stock Part"
        '
        'LoginUserNameDrop2
        '
        Me.LoginUserNameDrop2.BackColor = System.Drawing.SystemColors.Window
        Me.LoginUserNameDrop2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoginUserNameDrop2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LoginUserNameDrop2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginUserNameDrop2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LoginUserNameDrop2.Location = New System.Drawing.Point(9, 20)
        Me.LoginUserNameDrop2.Name = "LoginUserNameDrop2"
        Me.LoginUserNameDrop2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoginUserNameDrop2.Size = New System.Drawing.Size(157, 22)
        Me.LoginUserNameDrop2.TabIndex = 110
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Location = New System.Drawing.Point(365, 495)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 110)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 116
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'ModifyFrame
        '
        Me.ModifyFrame.Controls.Add(Me.QtyLbl)
        Me.ModifyFrame.Controls.Add(Me.QtyTxt)
        Me.ModifyFrame.Controls.Add(Me.EditQtyCmd)
        Me.ModifyFrame.Controls.Add(Me.RemoveItemCmd)
        Me.ModifyFrame.Location = New System.Drawing.Point(15, 430)
        Me.ModifyFrame.Name = "ModifyFrame"
        Me.ModifyFrame.Size = New System.Drawing.Size(135, 135)
        Me.ModifyFrame.TabIndex = 117
        Me.ModifyFrame.TabStop = False
        '
        'QtyLbl
        '
        Me.QtyLbl.Location = New System.Drawing.Point(35, 90)
        Me.QtyLbl.Name = "QtyLbl"
        Me.QtyLbl.Size = New System.Drawing.Size(50, 15)
        Me.QtyLbl.TabIndex = 3
        Me.QtyLbl.Text = "Quantity"
        Me.QtyLbl.Visible = False
        '
        'QtyTxt
        '
        Me.QtyTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.QtyTxt.Location = New System.Drawing.Point(15, 105)
        Me.QtyTxt.Name = "QtyTxt"
        Me.QtyTxt.Size = New System.Drawing.Size(95, 20)
        Me.QtyTxt.TabIndex = 2
        Me.QtyTxt.Text = ""
        Me.QtyTxt.Visible = False
        '
        'EditQtyCmd
        '
        Me.EditQtyCmd.Location = New System.Drawing.Point(20, 50)
        Me.EditQtyCmd.Name = "EditQtyCmd"
        Me.EditQtyCmd.Size = New System.Drawing.Size(85, 25)
        Me.EditQtyCmd.TabIndex = 1
        Me.EditQtyCmd.Text = "Edit Qty"
        '
        'RemoveItemCmd
        '
        Me.RemoveItemCmd.Location = New System.Drawing.Point(20, 15)
        Me.RemoveItemCmd.Name = "RemoveItemCmd"
        Me.RemoveItemCmd.Size = New System.Drawing.Size(85, 25)
        Me.RemoveItemCmd.TabIndex = 0
        Me.RemoveItemCmd.Text = "Remove Item"
        '
        'PartInfoLbl
        '
        Me.PartInfoLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartInfoLbl.ForeColor = System.Drawing.Color.ForestGreen
        Me.PartInfoLbl.Location = New System.Drawing.Point(305, 425)
        Me.PartInfoLbl.Name = "PartInfoLbl"
        Me.PartInfoLbl.Size = New System.Drawing.Size(265, 20)
        Me.PartInfoLbl.TabIndex = 118
        Me.PartInfoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.Location = New System.Drawing.Point(10, 595)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseCmb.Size = New System.Drawing.Size(205, 22)
        Me.WarehouseCmb.TabIndex = 119
        Me.WarehouseCmb.Visible = False
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Location = New System.Drawing.Point(70, 575)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseLbl.Size = New System.Drawing.Size(73, 13)
        Me.WarehouseLbl.TabIndex = 120
        Me.WarehouseLbl.Text = "Warehouse"
        Me.WarehouseLbl.Visible = False
        '
        'WorkOrderTravelerReqFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(924, 625)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.PartInfoLbl)
        Me.Controls.Add(Me.ModifyFrame)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ReqFrame)
        Me.Controls.Add(Me.DBGrid1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "WorkOrderTravelerReqFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WorkOrderTravelerReqFrm"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReqFrame.ResumeLayout(False)
        Me.ModifyFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
