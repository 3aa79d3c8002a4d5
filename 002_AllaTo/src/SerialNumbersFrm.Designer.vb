<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialNumbersFrm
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
        Me.InfoLbl = New System.Windows.Forms.Label
        Me.SerialGrid = New System.Windows.Forms.DataGrid
        Me.SaveAndClose = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        CType(Me.SerialGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoLbl
        '
        Me.InfoLbl.Location = New System.Drawing.Point(12, 12)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.Size = New System.Drawing.Size(596, 16)
        Me.InfoLbl.TabIndex = 0
        Me.InfoLbl.Text = ""
        '
        'SerialGrid
        '
        Me.SerialGrid.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.SerialGrid.DataMember = ""
        Me.SerialGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.SerialGrid.ReadOnly = True
        Me.SerialGrid.Location = New System.Drawing.Point(12, 36)
        Me.SerialGrid.Name = "SerialGrid"
        Me.SerialGrid.Size = New System.Drawing.Size(596, 310)
        Me.SerialGrid.TabIndex = 1
        '
        'SaveAndClose
        '
        Me.SaveAndClose.Location = New System.Drawing.Point(398, 356)
        Me.SaveAndClose.Name = "SaveAndClose"
        Me.SaveAndClose.Size = New System.Drawing.Size(100, 30)
        Me.SaveAndClose.TabIndex = 2
        Me.SaveAndClose.Text = "Save && Close"
        Me.SaveAndClose.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(508, 356)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 3
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'SerialNumbersFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 400)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.SaveAndClose)
        Me.Controls.Add(Me.SerialGrid)
        Me.Controls.Add(Me.InfoLbl)
        Me.MinimizeBox = False
        Me.Name = "SerialNumbersFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serial Numbers"
        CType(Me.SerialGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoLbl As System.Windows.Forms.Label
    Friend WithEvents SerialGrid As System.Windows.Forms.DataGrid
    Friend WithEvents SaveAndClose As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
