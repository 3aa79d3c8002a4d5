<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class SerialNumberReturnToVendorFrm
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents SerialNumberLst As System.Windows.Forms.ListBox
    Public WithEvents CloseCmd As System.Windows.Forms.Button
    Public WithEvents QtyLbl As System.Windows.Forms.Label
    Public WithEvents LotNumLbl As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.SerialNumberLst = New System.Windows.Forms.ListBox
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.QtyLbl = New System.Windows.Forms.Label
        Me.LotNumLbl = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CancelCmd
        '
        Me.CancelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCmd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCmd.Location = New System.Drawing.Point(208, 544)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelCmd.Size = New System.Drawing.Size(73, 25)
        Me.CancelCmd.TabIndex = 10
        Me.CancelCmd.Text = "Cancel"
        '
        'SerialNumberLst
        '
        Me.SerialNumberLst.BackColor = System.Drawing.SystemColors.Window
        Me.SerialNumberLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumberLst.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialNumberLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialNumberLst.ItemHeight = 14
        Me.SerialNumberLst.Location = New System.Drawing.Point(52, 120)
        Me.SerialNumberLst.Name = "SerialNumberLst"
        Me.SerialNumberLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialNumberLst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SerialNumberLst.Size = New System.Drawing.Size(209, 340)
        Me.SerialNumberLst.TabIndex = 6
        '
        'CloseCmd
        '
        Me.CloseCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CloseCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseCmd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseCmd.Location = New System.Drawing.Point(20, 540)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseCmd.Size = New System.Drawing.Size(105, 33)
        Me.CloseCmd.TabIndex = 4
        Me.CloseCmd.Text = "Select and Close"
        '
        'QtyLbl
        '
        Me.QtyLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyLbl.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyLbl.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtyLbl.Location = New System.Drawing.Point(88, 504)
        Me.QtyLbl.Name = "QtyLbl"
        Me.QtyLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyLbl.Size = New System.Drawing.Size(125, 21)
        Me.QtyLbl.TabIndex = 9
        Me.QtyLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LotNumLbl
        '
        Me.LotNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.LotNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LotNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LotNumLbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LotNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.LotNumLbl.Location = New System.Drawing.Point(52, 92)
        Me.LotNumLbl.Name = "LotNumLbl"
        Me.LotNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LotNumLbl.Size = New System.Drawing.Size(209, 17)
        Me.LotNumLbl.TabIndex = 8
        Me.LotNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(48, 476)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(237, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Hold Down Ctrl Key to Select More than One"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(140, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Lot #"
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumLbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(8, 56)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(293, 17)
        Me.ManfPartNumLbl.TabIndex = 3
        Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(120, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(69, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Manf Part #"
        '
        'StockNumLbl
        '
        Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumLbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.StockNumLbl.Location = New System.Drawing.Point(8, 20)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumLbl.Size = New System.Drawing.Size(293, 17)
        Me.StockNumLbl.TabIndex = 1
        Me.StockNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(128, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(53, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stock #"
        '
        'SerialNumberReturnToVendorFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(312, 582)
        Me.ControlBox = False
        Me.Controls.Add(CancelCmd)
        Me.Controls.Add(SerialNumberLst)
        Me.Controls.Add(CloseCmd)
        Me.Controls.Add(QtyLbl)
        Me.Controls.Add(LotNumLbl)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(ManfPartNumLbl)
        Me.Controls.Add(Label2)
        Me.Controls.Add(StockNumLbl)
        Me.Controls.Add(Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "SerialNumberReturnToVendorFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Serial Numbers"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
