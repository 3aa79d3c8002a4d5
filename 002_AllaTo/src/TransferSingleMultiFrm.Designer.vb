<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransferSingleMultiFrm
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
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.SingleToMultiCmd = New System.Windows.Forms.Button
        Me.MultiToSingleCmd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Warehouse #"
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.Location = New System.Drawing.Point(105, 12)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.Size = New System.Drawing.Size(200, 21)
        Me.WarehouseCmb.TabIndex = 1
        Me.WarehouseCmb.Text = ""
        '
        'SingleToMultiCmd
        '
        Me.SingleToMultiCmd.Location = New System.Drawing.Point(12, 50)
        Me.SingleToMultiCmd.Name = "SingleToMultiCmd"
        Me.SingleToMultiCmd.Size = New System.Drawing.Size(190, 30)
        Me.SingleToMultiCmd.TabIndex = 2
        Me.SingleToMultiCmd.Text = "Single to Multi Warehouse"
        Me.SingleToMultiCmd.UseVisualStyleBackColor = True
        '
        'MultiToSingleCmd
        '
        Me.MultiToSingleCmd.Location = New System.Drawing.Point(215, 50)
        Me.MultiToSingleCmd.Name = "MultiToSingleCmd"
        Me.MultiToSingleCmd.Size = New System.Drawing.Size(190, 30)
        Me.MultiToSingleCmd.TabIndex = 3
        Me.MultiToSingleCmd.Text = "Multi to Single Warehouse"
        Me.MultiToSingleCmd.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 95)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(393, 20)
        Me.ProgressBar1.TabIndex = 4
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(305, 150)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 5
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'TransferSingleMultiFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 190)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MultiToSingleCmd)
        Me.Controls.Add(Me.SingleToMultiCmd)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TransferSingleMultiFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Single / Multi Warehouse"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Friend WithEvents SingleToMultiCmd As System.Windows.Forms.Button
    Friend WithEvents MultiToSingleCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
