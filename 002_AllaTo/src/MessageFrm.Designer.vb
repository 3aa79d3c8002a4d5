<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageFrm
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
        Me.MessageRTxt = New System.Windows.Forms.RichTextBox
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'MessageRTxt
        '
        Me.MessageRTxt.ReadOnly = True
        Me.MessageRTxt.Location = New System.Drawing.Point(12, 12)
        Me.MessageRTxt.Name = "MessageRTxt"
        Me.MessageRTxt.Size = New System.Drawing.Size(496, 280)
        Me.MessageRTxt.TabIndex = 0
        Me.MessageRTxt.Text = ""
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(408, 300)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 1
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'MessageFrm
        '
        Me.AcceptButton = Me.CloseCmd
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 340)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.MessageRTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MessageRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
