<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetUnitsItemMasterFrm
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
        Me.DescriptionLbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PurchaseUnitsCmb = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.InventoryUnitsCmb = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.UnitsPerTxt = New System.Windows.Forms.TextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stock #"
        '
        'StockNumLbl
        '
        Me.StockNumLbl.Location = New System.Drawing.Point(155, 15)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.Size = New System.Drawing.Size(270, 16)
        Me.StockNumLbl.TabIndex = 1
        Me.StockNumLbl.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Description"
        '
        'DescriptionLbl
        '
        Me.DescriptionLbl.Location = New System.Drawing.Point(155, 38)
        Me.DescriptionLbl.Name = "DescriptionLbl"
        Me.DescriptionLbl.Size = New System.Drawing.Size(270, 16)
        Me.DescriptionLbl.TabIndex = 3
        Me.DescriptionLbl.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Purchase Units"
        '
        'PurchaseUnitsCmb
        '
        Me.PurchaseUnitsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PurchaseUnitsCmb.Location = New System.Drawing.Point(155, 67)
        Me.PurchaseUnitsCmb.Name = "PurchaseUnitsCmb"
        Me.PurchaseUnitsCmb.Size = New System.Drawing.Size(200, 21)
        Me.PurchaseUnitsCmb.TabIndex = 5
        Me.PurchaseUnitsCmb.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Inventory Units"
        '
        'InventoryUnitsCmb
        '
        Me.InventoryUnitsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.InventoryUnitsCmb.Location = New System.Drawing.Point(155, 97)
        Me.InventoryUnitsCmb.Name = "InventoryUnitsCmb"
        Me.InventoryUnitsCmb.Size = New System.Drawing.Size(200, 21)
        Me.InventoryUnitsCmb.TabIndex = 7
        Me.InventoryUnitsCmb.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Inventory Units per Purchase Unit"
        '
        'UnitsPerTxt
        '
        Me.UnitsPerTxt.Location = New System.Drawing.Point(155, 127)
        Me.UnitsPerTxt.Name = "UnitsPerTxt"
        Me.UnitsPerTxt.Size = New System.Drawing.Size(80, 20)
        Me.UnitsPerTxt.TabIndex = 9
        Me.UnitsPerTxt.Text = "1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 160)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(413, 16)
        Me.ProgressBar1.TabIndex = 10
        '
        'SaveCmd
        '
        Me.SaveCmd.Location = New System.Drawing.Point(215, 188)
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.Size = New System.Drawing.Size(100, 30)
        Me.SaveCmd.TabIndex = 11
        Me.SaveCmd.Text = "Save"
        Me.SaveCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(325, 188)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 12
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'SetUnitsItemMasterFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 230)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.SaveCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.UnitsPerTxt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.InventoryUnitsCmb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PurchaseUnitsCmb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DescriptionLbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StockNumLbl)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetUnitsItemMasterFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Units"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StockNumLbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PurchaseUnitsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents InventoryUnitsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UnitsPerTxt As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents SaveCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
