<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RMAListViewFrm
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
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.NewRMACmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Return Material Authorizations"
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(12, 75)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(736, 345)
        Me.DBGrid1.TabIndex = 1
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 430)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 2
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'NewRMACmd
        '
        Me.NewRMACmd.Location = New System.Drawing.Point(538, 430)
        Me.NewRMACmd.Name = "NewRMACmd"
        Me.NewRMACmd.Size = New System.Drawing.Size(100, 30)
        Me.NewRMACmd.TabIndex = 0
        Me.NewRMACmd.Text = "New RMA"
        Me.NewRMACmd.UseVisualStyleBackColor = True
        '
        'RMAListViewFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.NewRMACmd)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.Label1)
        Me.MinimizeBox = False
        Me.Name = "RMAListViewFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RMA List"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
    Friend WithEvents NewRMACmd As System.Windows.Forms.Button
End Class
