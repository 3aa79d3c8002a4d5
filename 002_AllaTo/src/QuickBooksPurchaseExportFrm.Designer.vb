<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuickBooksPurchaseExportFrm
    Inherits QuickBooksSessionFrm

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
        Me.OrderLst = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.StatusLst = New System.Windows.Forms.ListBox
        Me.ExportCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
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
        'OrderLst
        '
        Me.OrderLst.Location = New System.Drawing.Point(12, 32)
        Me.OrderLst.Name = "OrderLst"
        Me.OrderLst.Size = New System.Drawing.Size(496, 160)
        Me.OrderLst.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(496, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Results"
        '
        'StatusLst
        '
        Me.StatusLst.Location = New System.Drawing.Point(12, 220)
        Me.StatusLst.Name = "StatusLst"
        Me.StatusLst.Size = New System.Drawing.Size(496, 130)
        Me.StatusLst.TabIndex = 3
        '
        'ExportCmd
        '
        Me.ExportCmd.Location = New System.Drawing.Point(298, 360)
        Me.ExportCmd.Name = "ExportCmd"
        Me.ExportCmd.Size = New System.Drawing.Size(100, 30)
        Me.ExportCmd.TabIndex = 4
        Me.ExportCmd.Text = "Export"
        Me.ExportCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(408, 360)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 5
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'QuickBooksPurchaseExportFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.ExportCmd)
        Me.Controls.Add(Me.StatusLst)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OrderLst)
        Me.Controls.Add(Me.InfoLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QuickBooksPurchaseExportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Books Export Purchase Orders"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoLbl As System.Windows.Forms.Label
    Friend WithEvents OrderLst As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusLst As System.Windows.Forms.ListBox
    Friend WithEvents ExportCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
