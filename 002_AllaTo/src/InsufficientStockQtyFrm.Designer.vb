<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsufficientStockQtyFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.QtyRequestedLbl = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.QtyInStockLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.OKCmd = New System.Windows.Forms.Button
        Me.DoNotShowChk = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stock #"
        '
        'StockNumLbl
        '
        Me.StockNumLbl.Location = New System.Drawing.Point(135, 15)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.Size = New System.Drawing.Size(230, 16)
        Me.StockNumLbl.TabIndex = 1
        Me.StockNumLbl.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Manf Part #"
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(135, 40)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(230, 16)
        Me.ManfPartNumLbl.TabIndex = 3
        Me.ManfPartNumLbl.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Qty Requested"
        '
        'QtyRequestedLbl
        '
        Me.QtyRequestedLbl.Location = New System.Drawing.Point(135, 65)
        Me.QtyRequestedLbl.Name = "QtyRequestedLbl"
        Me.QtyRequestedLbl.Size = New System.Drawing.Size(230, 16)
        Me.QtyRequestedLbl.TabIndex = 5
        Me.QtyRequestedLbl.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Qty In Stock"
        '
        'QtyInStockLbl
        '
        Me.QtyInStockLbl.Location = New System.Drawing.Point(135, 90)
        Me.QtyInStockLbl.Name = "QtyInStockLbl"
        Me.QtyInStockLbl.Size = New System.Drawing.Size(230, 16)
        Me.QtyInStockLbl.TabIndex = 7
        Me.QtyInStockLbl.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(356, 30)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Only the quantity in stock will be issued."
        '
        'OKCmd
        '
        Me.OKCmd.Location = New System.Drawing.Point(268, 150)
        Me.OKCmd.Name = "OKCmd"
        Me.OKCmd.Size = New System.Drawing.Size(100, 30)
        Me.OKCmd.TabIndex = 9
        Me.OKCmd.Text = "OK"
        Me.OKCmd.UseVisualStyleBackColor = True
        '
        'DoNotShowChk
        '
        Me.DoNotShowChk.Location = New System.Drawing.Point(12, 154)
        Me.DoNotShowChk.Name = "DoNotShowChk"
        Me.DoNotShowChk.Size = New System.Drawing.Size(240, 24)
        Me.DoNotShowChk.TabIndex = 10
        Me.DoNotShowChk.Text = "Do not show this message again"
        Me.DoNotShowChk.UseVisualStyleBackColor = True
        '
        'InsufficientStockQtyFrm
        '
        Me.AcceptButton = Me.OKCmd
        Me.CancelButton = Me.OKCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 190)
        Me.Controls.Add(Me.DoNotShowChk)
        Me.Controls.Add(Me.OKCmd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.QtyInStockLbl)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.QtyRequestedLbl)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ManfPartNumLbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StockNumLbl)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsufficientStockQtyFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Insufficient Stock Qty"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StockNumLbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents QtyRequestedLbl As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents QtyInStockLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OKCmd As System.Windows.Forms.Button
    Friend WithEvents DoNotShowChk As System.Windows.Forms.CheckBox
End Class
