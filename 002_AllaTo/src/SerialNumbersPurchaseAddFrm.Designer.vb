<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialNumbersPurchaseAddFrm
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
        Me.CancelCmd = New System.Windows.Forms.Button
        CType(Me.SerialGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoLbl
        '
        Me.InfoLbl.Location = New System.Drawing.Point(12, 12)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.Size = New System.Drawing.Size(496, 16)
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
        Me.SerialGrid.Size = New System.Drawing.Size(496, 310)
        Me.SerialGrid.TabIndex = 1
        '
        'SaveAndClose
        '
        Me.SaveAndClose.Location = New System.Drawing.Point(298, 356)
        Me.SaveAndClose.Name = "SaveAndClose"
        Me.SaveAndClose.Size = New System.Drawing.Size(100, 30)
        Me.SaveAndClose.TabIndex = 2
        Me.SaveAndClose.Text = "Save && Close"
        Me.SaveAndClose.UseVisualStyleBackColor = True
        '
        'CancelCmd
        '
        Me.CancelCmd.Location = New System.Drawing.Point(408, 356)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Size = New System.Drawing.Size(100, 30)
        Me.CancelCmd.TabIndex = 3
        Me.CancelCmd.Text = "Cancel"
        Me.CancelCmd.UseVisualStyleBackColor = True
        '
        'SerialNumbersPurchaseAddFrm
        '
        Me.CancelButton = Me.CancelCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SaveAndClose)
        Me.Controls.Add(Me.SerialGrid)
        Me.Controls.Add(Me.InfoLbl)
        Me.MinimizeBox = False
        Me.Name = "SerialNumbersPurchaseAddFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Serial Numbers"
        CType(Me.SerialGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoLbl As System.Windows.Forms.Label
    Friend WithEvents SerialGrid As System.Windows.Forms.DataGrid
    Friend WithEvents SaveAndClose As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
End Class
