<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockroomOrdersFrm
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
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.DelCmd = New System.Windows.Forms.Button
        Me.RefreshCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(12, 12)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(696, 350)
        Me.DBGrid1.TabIndex = 0
        '
        'DelCmd
        '
        Me.DelCmd.Location = New System.Drawing.Point(12, 374)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.Size = New System.Drawing.Size(110, 30)
        Me.DelCmd.TabIndex = 1
        Me.DelCmd.Text = "Delete Order"
        Me.DelCmd.UseVisualStyleBackColor = True
        '
        'RefreshCmd
        '
        Me.RefreshCmd.Location = New System.Drawing.Point(132, 374)
        Me.RefreshCmd.Name = "RefreshCmd"
        Me.RefreshCmd.Size = New System.Drawing.Size(110, 30)
        Me.RefreshCmd.TabIndex = 2
        Me.RefreshCmd.Text = "Refresh"
        Me.RefreshCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(598, 374)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(110, 30)
        Me.CloseCmd.TabIndex = 3
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'StockroomOrdersFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 420)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.RefreshCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.MinimizeBox = False
        Me.Name = "StockroomOrdersFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stockroom Orders"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents DelCmd As System.Windows.Forms.Button
    Friend WithEvents RefreshCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
