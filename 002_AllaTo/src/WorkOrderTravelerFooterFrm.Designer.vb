<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkOrderTravelerFooterFrm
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
        Me.FooterRTxt = New System.Windows.Forms.RichTextBox
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'FooterRTxt
        '
        Me.FooterRTxt.Location = New System.Drawing.Point(12, 12)
        Me.FooterRTxt.Name = "FooterRTxt"
        Me.FooterRTxt.Size = New System.Drawing.Size(496, 240)
        Me.FooterRTxt.TabIndex = 0
        Me.FooterRTxt.Text = ""
        '
        'SaveCmd
        '
        Me.SaveCmd.Location = New System.Drawing.Point(298, 260)
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.Size = New System.Drawing.Size(100, 30)
        Me.SaveCmd.TabIndex = 1
        Me.SaveCmd.Text = "Save"
        Me.SaveCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(408, 260)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 2
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'WorkOrderTravelerFooterFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 300)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.SaveCmd)
        Me.Controls.Add(Me.FooterRTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WorkOrderTravelerFooterFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Work Order Traveler Footer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FooterRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents SaveCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
