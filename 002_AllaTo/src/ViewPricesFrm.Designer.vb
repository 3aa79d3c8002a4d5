<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewPricesFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents Price6Txt As System.Windows.Forms.TextBox
    Public WithEvents Price6Lbl As System.Windows.Forms.Label
    Public WithEvents Price5Txt As System.Windows.Forms.TextBox
    Public WithEvents Price5Lbl As System.Windows.Forms.Label
    Public WithEvents Price4Txt As System.Windows.Forms.TextBox
    Public WithEvents Price4Lbl As System.Windows.Forms.Label
    Public WithEvents Price3Txt As System.Windows.Forms.TextBox
    Public WithEvents Price3Lbl As System.Windows.Forms.Label
    Public WithEvents Price2Txt As System.Windows.Forms.TextBox
    Public WithEvents Price2Lbl As System.Windows.Forms.Label
    Public WithEvents Price1Txt As System.Windows.Forms.TextBox
    Public WithEvents Price1Lbl As System.Windows.Forms.Label
    Public WithEvents MarkedUpSellPricelbl As System.Windows.Forms.Label
    Public WithEvents MarkedUpSellPriceTxt As System.Windows.Forms.TextBox
    Public WithEvents SellPriceTxt As System.Windows.Forms.TextBox
    Public WithEvents SellPriceLbl As System.Windows.Forms.Label
    Public WithEvents PercentDiscountTxt As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SetDiscountCmd As System.Windows.Forms.Button
    Public WithEvents PurchaseUnitCostTxt As System.Windows.Forms.TextBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Price6Txt = New System.Windows.Forms.TextBox
        Me.Price6Lbl = New System.Windows.Forms.Label
        Me.Price5Txt = New System.Windows.Forms.TextBox
        Me.Price5Lbl = New System.Windows.Forms.Label
        Me.Price4Txt = New System.Windows.Forms.TextBox
        Me.Price4Lbl = New System.Windows.Forms.Label
        Me.Price3Txt = New System.Windows.Forms.TextBox
        Me.Price3Lbl = New System.Windows.Forms.Label
        Me.Price2Txt = New System.Windows.Forms.TextBox
        Me.Price2Lbl = New System.Windows.Forms.Label
        Me.Price1Txt = New System.Windows.Forms.TextBox
        Me.Price1Lbl = New System.Windows.Forms.Label
        Me.MarkedUpSellPricelbl = New System.Windows.Forms.Label
        Me.MarkedUpSellPriceTxt = New System.Windows.Forms.TextBox
        Me.SellPriceTxt = New System.Windows.Forms.TextBox
        Me.SellPriceLbl = New System.Windows.Forms.Label
        Me.PercentDiscountTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SetDiscountCmd = New System.Windows.Forms.Button
        Me.PurchaseUnitCostTxt = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Price6Txt
        '
        Me.Price6Txt.AcceptsReturn = True
        Me.Price6Txt.AutoSize = False
        Me.Price6Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price6Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price6Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price6Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price6Txt.Location = New System.Drawing.Point(215, 170)
        Me.Price6Txt.MaxLength = 0
        Me.Price6Txt.Name = "Price6Txt"
        Me.Price6Txt.ReadOnly = True
        Me.Price6Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price6Txt.Size = New System.Drawing.Size(73, 19)
        Me.Price6Txt.TabIndex = 122
        Me.Price6Txt.Text = ""
        Me.Price6Txt.Visible = False
        '
        'Price6Lbl
        '
        Me.Price6Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price6Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price6Lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price6Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price6Lbl.Location = New System.Drawing.Point(215, 155)
        Me.Price6Lbl.Name = "Price6Lbl"
        Me.Price6Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price6Lbl.Size = New System.Drawing.Size(80, 15)
        Me.Price6Lbl.TabIndex = 121
        Me.Price6Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Price5Txt
        '
        Me.Price5Txt.AcceptsReturn = True
        Me.Price5Txt.AutoSize = False
        Me.Price5Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price5Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price5Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price5Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price5Txt.Location = New System.Drawing.Point(115, 170)
        Me.Price5Txt.MaxLength = 0
        Me.Price5Txt.Name = "Price5Txt"
        Me.Price5Txt.ReadOnly = True
        Me.Price5Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price5Txt.Size = New System.Drawing.Size(73, 19)
        Me.Price5Txt.TabIndex = 120
        Me.Price5Txt.Text = ""
        Me.Price5Txt.Visible = False
        '
        'Price5Lbl
        '
        Me.Price5Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price5Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price5Lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price5Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price5Lbl.Location = New System.Drawing.Point(110, 155)
        Me.Price5Lbl.Name = "Price5Lbl"
        Me.Price5Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price5Lbl.Size = New System.Drawing.Size(80, 15)
        Me.Price5Lbl.TabIndex = 119
        Me.Price5Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Price4Txt
        '
        Me.Price4Txt.AcceptsReturn = True
        Me.Price4Txt.AutoSize = False
        Me.Price4Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price4Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price4Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price4Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price4Txt.Location = New System.Drawing.Point(20, 170)
        Me.Price4Txt.MaxLength = 0
        Me.Price4Txt.Name = "Price4Txt"
        Me.Price4Txt.ReadOnly = True
        Me.Price4Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price4Txt.Size = New System.Drawing.Size(73, 19)
        Me.Price4Txt.TabIndex = 118
        Me.Price4Txt.Text = ""
        Me.Price4Txt.Visible = False
        '
        'Price4Lbl
        '
        Me.Price4Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price4Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price4Lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price4Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price4Lbl.Location = New System.Drawing.Point(15, 155)
        Me.Price4Lbl.Name = "Price4Lbl"
        Me.Price4Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price4Lbl.Size = New System.Drawing.Size(80, 15)
        Me.Price4Lbl.TabIndex = 117
        Me.Price4Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Price3Txt
        '
        Me.Price3Txt.AcceptsReturn = True
        Me.Price3Txt.AutoSize = False
        Me.Price3Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price3Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price3Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price3Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price3Txt.Location = New System.Drawing.Point(215, 130)
        Me.Price3Txt.MaxLength = 0
        Me.Price3Txt.Name = "Price3Txt"
        Me.Price3Txt.ReadOnly = True
        Me.Price3Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price3Txt.Size = New System.Drawing.Size(73, 19)
        Me.Price3Txt.TabIndex = 116
        Me.Price3Txt.Text = ""
        Me.Price3Txt.Visible = False
        '
        'Price3Lbl
        '
        Me.Price3Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price3Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price3Lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price3Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price3Lbl.Location = New System.Drawing.Point(215, 115)
        Me.Price3Lbl.Name = "Price3Lbl"
        Me.Price3Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price3Lbl.Size = New System.Drawing.Size(80, 15)
        Me.Price3Lbl.TabIndex = 115
        Me.Price3Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Price2Txt
        '
        Me.Price2Txt.AcceptsReturn = True
        Me.Price2Txt.AutoSize = False
        Me.Price2Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price2Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price2Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price2Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price2Txt.Location = New System.Drawing.Point(115, 130)
        Me.Price2Txt.MaxLength = 0
        Me.Price2Txt.Name = "Price2Txt"
        Me.Price2Txt.ReadOnly = True
        Me.Price2Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price2Txt.Size = New System.Drawing.Size(73, 19)
        Me.Price2Txt.TabIndex = 114
        Me.Price2Txt.Text = ""
        Me.Price2Txt.Visible = False
        '
        'Price2Lbl
        '
        Me.Price2Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price2Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price2Lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price2Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price2Lbl.Location = New System.Drawing.Point(110, 115)
        Me.Price2Lbl.Name = "Price2Lbl"
        Me.Price2Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price2Lbl.Size = New System.Drawing.Size(80, 15)
        Me.Price2Lbl.TabIndex = 113
        Me.Price2Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Price1Txt
        '
        Me.Price1Txt.AcceptsReturn = True
        Me.Price1Txt.AutoSize = False
        Me.Price1Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Price1Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Price1Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price1Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Price1Txt.Location = New System.Drawing.Point(20, 130)
        Me.Price1Txt.MaxLength = 0
        Me.Price1Txt.Name = "Price1Txt"
        Me.Price1Txt.ReadOnly = True
        Me.Price1Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price1Txt.Size = New System.Drawing.Size(73, 19)
        Me.Price1Txt.TabIndex = 112
        Me.Price1Txt.Text = ""
        Me.Price1Txt.Visible = False
        '
        'Price1Lbl
        '
        Me.Price1Lbl.BackColor = System.Drawing.SystemColors.Control
        Me.Price1Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Price1Lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price1Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Price1Lbl.Location = New System.Drawing.Point(15, 115)
        Me.Price1Lbl.Name = "Price1Lbl"
        Me.Price1Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Price1Lbl.Size = New System.Drawing.Size(80, 15)
        Me.Price1Lbl.TabIndex = 111
        Me.Price1Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MarkedUpSellPricelbl
        '
        Me.MarkedUpSellPricelbl.BackColor = System.Drawing.SystemColors.Control
        Me.MarkedUpSellPricelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MarkedUpSellPricelbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarkedUpSellPricelbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MarkedUpSellPricelbl.Location = New System.Drawing.Point(200, 5)
        Me.MarkedUpSellPricelbl.Name = "MarkedUpSellPricelbl"
        Me.MarkedUpSellPricelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MarkedUpSellPricelbl.Size = New System.Drawing.Size(110, 15)
        Me.MarkedUpSellPricelbl.TabIndex = 110
        Me.MarkedUpSellPricelbl.Text = "Marked Up Sell Price"
        Me.MarkedUpSellPricelbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MarkedUpSellPricelbl.Visible = False
        '
        'MarkedUpSellPriceTxt
        '
        Me.MarkedUpSellPriceTxt.AcceptsReturn = True
        Me.MarkedUpSellPriceTxt.AutoSize = False
        Me.MarkedUpSellPriceTxt.BackColor = System.Drawing.SystemColors.Window
        Me.MarkedUpSellPriceTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkedUpSellPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MarkedUpSellPriceTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarkedUpSellPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MarkedUpSellPriceTxt.Location = New System.Drawing.Point(215, 20)
        Me.MarkedUpSellPriceTxt.MaxLength = 0
        Me.MarkedUpSellPriceTxt.Name = "MarkedUpSellPriceTxt"
        Me.MarkedUpSellPriceTxt.ReadOnly = True
        Me.MarkedUpSellPriceTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MarkedUpSellPriceTxt.Size = New System.Drawing.Size(75, 21)
        Me.MarkedUpSellPriceTxt.TabIndex = 109
        Me.MarkedUpSellPriceTxt.TabStop = False
        Me.MarkedUpSellPriceTxt.Text = ""
        Me.MarkedUpSellPriceTxt.Visible = False
        '
        'SellPriceTxt
        '
        Me.SellPriceTxt.AcceptsReturn = True
        Me.SellPriceTxt.AutoSize = False
        Me.SellPriceTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SellPriceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SellPriceTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SellPriceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SellPriceTxt.Location = New System.Drawing.Point(20, 20)
        Me.SellPriceTxt.MaxLength = 0
        Me.SellPriceTxt.Name = "SellPriceTxt"
        Me.SellPriceTxt.ReadOnly = True
        Me.SellPriceTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SellPriceTxt.Size = New System.Drawing.Size(73, 19)
        Me.SellPriceTxt.TabIndex = 108
        Me.SellPriceTxt.Text = ""
        Me.SellPriceTxt.Visible = False
        '
        'SellPriceLbl
        '
        Me.SellPriceLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SellPriceLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SellPriceLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SellPriceLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SellPriceLbl.Location = New System.Drawing.Point(25, 5)
        Me.SellPriceLbl.Name = "SellPriceLbl"
        Me.SellPriceLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SellPriceLbl.Size = New System.Drawing.Size(64, 15)
        Me.SellPriceLbl.TabIndex = 107
        Me.SellPriceLbl.Text = "Sell Price"
        Me.SellPriceLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SellPriceLbl.Visible = False
        '
        'PercentDiscountTxt
        '
        Me.PercentDiscountTxt.AcceptsReturn = True
        Me.PercentDiscountTxt.AutoSize = False
        Me.PercentDiscountTxt.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PercentDiscountTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PercentDiscountTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercentDiscountTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PercentDiscountTxt.Location = New System.Drawing.Point(115, 20)
        Me.PercentDiscountTxt.MaxLength = 0
        Me.PercentDiscountTxt.Name = "PercentDiscountTxt"
        Me.PercentDiscountTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PercentDiscountTxt.Size = New System.Drawing.Size(73, 19)
        Me.PercentDiscountTxt.TabIndex = 123
        Me.PercentDiscountTxt.Text = "0"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(120, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(64, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "% Discount"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetDiscountCmd
        '
        Me.SetDiscountCmd.Location = New System.Drawing.Point(100, 45)
        Me.SetDiscountCmd.Name = "SetDiscountCmd"
        Me.SetDiscountCmd.Size = New System.Drawing.Size(100, 20)
        Me.SetDiscountCmd.TabIndex = 125
        Me.SetDiscountCmd.Text = "Set Discount"
        '
        'PurchaseUnitCostTxt
        '
        Me.PurchaseUnitCostTxt.AcceptsReturn = True
        Me.PurchaseUnitCostTxt.AutoSize = False
        Me.PurchaseUnitCostTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseUnitCostTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseUnitCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PurchaseUnitCostTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseUnitCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PurchaseUnitCostTxt.Location = New System.Drawing.Point(95, 90)
        Me.PurchaseUnitCostTxt.MaxLength = 0
        Me.PurchaseUnitCostTxt.Name = "PurchaseUnitCostTxt"
        Me.PurchaseUnitCostTxt.ReadOnly = True
        Me.PurchaseUnitCostTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PurchaseUnitCostTxt.Size = New System.Drawing.Size(115, 21)
        Me.PurchaseUnitCostTxt.TabIndex = 159
        Me.PurchaseUnitCostTxt.TabStop = False
        Me.PurchaseUnitCostTxt.Text = ""
        Me.PurchaseUnitCostTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(100, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(115, 13)
        Me.Label24.TabIndex = 160
        Me.Label24.Text = "Last Purchase Unit Cost"
        '
        'ViewPricesFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 200)
        Me.Controls.Add(Me.PurchaseUnitCostTxt)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.SetDiscountCmd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PercentDiscountTxt)
        Me.Controls.Add(Me.Price6Txt)
        Me.Controls.Add(Me.Price6Lbl)
        Me.Controls.Add(Me.Price5Txt)
        Me.Controls.Add(Me.Price5Lbl)
        Me.Controls.Add(Me.Price4Txt)
        Me.Controls.Add(Me.Price4Lbl)
        Me.Controls.Add(Me.Price3Txt)
        Me.Controls.Add(Me.Price3Lbl)
        Me.Controls.Add(Me.Price2Txt)
        Me.Controls.Add(Me.Price2Lbl)
        Me.Controls.Add(Me.Price1Txt)
        Me.Controls.Add(Me.Price1Lbl)
        Me.Controls.Add(Me.MarkedUpSellPricelbl)
        Me.Controls.Add(Me.MarkedUpSellPriceTxt)
        Me.Controls.Add(Me.SellPriceTxt)
        Me.Controls.Add(Me.SellPriceLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ViewPricesFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Prices Menu"
        Me.ResumeLayout(False)

    End Sub
End Class
