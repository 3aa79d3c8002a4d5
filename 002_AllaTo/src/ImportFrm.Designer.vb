<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportFrm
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
        Me.ImportSupplierCmd = New System.Windows.Forms.Button
        Me.ImportCustomerCmd = New System.Windows.Forms.Button
        Me.ImportPurchaseCmd = New System.Windows.Forms.Button
        Me.ImportSalesOrderCmd = New System.Windows.Forms.Button
        Me.FixDescriptionsCmd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ImportSupplierCmd
        '
        Me.ImportSupplierCmd.Location = New System.Drawing.Point(12, 12)
        Me.ImportSupplierCmd.Name = "ImportSupplierCmd"
        Me.ImportSupplierCmd.Size = New System.Drawing.Size(190, 30)
        Me.ImportSupplierCmd.TabIndex = 0
        Me.ImportSupplierCmd.Text = "Import Suppliers"
        Me.ImportSupplierCmd.UseVisualStyleBackColor = True
        '
        'ImportCustomerCmd
        '
        Me.ImportCustomerCmd.Location = New System.Drawing.Point(215, 12)
        Me.ImportCustomerCmd.Name = "ImportCustomerCmd"
        Me.ImportCustomerCmd.Size = New System.Drawing.Size(190, 30)
        Me.ImportCustomerCmd.TabIndex = 1
        Me.ImportCustomerCmd.Text = "Import Customers"
        Me.ImportCustomerCmd.UseVisualStyleBackColor = True
        '
        'ImportPurchaseCmd
        '
        Me.ImportPurchaseCmd.Location = New System.Drawing.Point(12, 52)
        Me.ImportPurchaseCmd.Name = "ImportPurchaseCmd"
        Me.ImportPurchaseCmd.Size = New System.Drawing.Size(190, 30)
        Me.ImportPurchaseCmd.TabIndex = 2
        Me.ImportPurchaseCmd.Text = "Import Purchase Orders"
        Me.ImportPurchaseCmd.UseVisualStyleBackColor = True
        '
        'ImportSalesOrderCmd
        '
        Me.ImportSalesOrderCmd.Location = New System.Drawing.Point(215, 52)
        Me.ImportSalesOrderCmd.Name = "ImportSalesOrderCmd"
        Me.ImportSalesOrderCmd.Size = New System.Drawing.Size(190, 30)
        Me.ImportSalesOrderCmd.TabIndex = 3
        Me.ImportSalesOrderCmd.Text = "Import Sales Orders"
        Me.ImportSalesOrderCmd.UseVisualStyleBackColor = True
        '
        'FixDescriptionsCmd
        '
        Me.FixDescriptionsCmd.Location = New System.Drawing.Point(12, 92)
        Me.FixDescriptionsCmd.Name = "FixDescriptionsCmd"
        Me.FixDescriptionsCmd.Size = New System.Drawing.Size(190, 30)
        Me.FixDescriptionsCmd.TabIndex = 4
        Me.FixDescriptionsCmd.Text = "Fix Descriptions"
        Me.FixDescriptionsCmd.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 145)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(393, 20)
        Me.ProgressBar1.TabIndex = 5
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(305, 200)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 6
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'ImportFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 240)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.FixDescriptionsCmd)
        Me.Controls.Add(Me.ImportSalesOrderCmd)
        Me.Controls.Add(Me.ImportPurchaseCmd)
        Me.Controls.Add(Me.ImportCustomerCmd)
        Me.Controls.Add(Me.ImportSupplierCmd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImportSupplierCmd As System.Windows.Forms.Button
    Friend WithEvents ImportCustomerCmd As System.Windows.Forms.Button
    Friend WithEvents ImportPurchaseCmd As System.Windows.Forms.Button
    Friend WithEvents ImportSalesOrderCmd As System.Windows.Forms.Button
    Friend WithEvents FixDescriptionsCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
