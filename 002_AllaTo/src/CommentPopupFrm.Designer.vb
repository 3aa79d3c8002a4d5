<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommentPopupFrm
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
        Me.CommentsRTxt = New System.Windows.Forms.RichTextBox
        Me.OKCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CommentsRTxt
        '
        Me.CommentsRTxt.Location = New System.Drawing.Point(12, 12)
        Me.CommentsRTxt.Name = "CommentsRTxt"
        Me.CommentsRTxt.Size = New System.Drawing.Size(496, 280)
        Me.CommentsRTxt.TabIndex = 0
        Me.CommentsRTxt.Text = ""
        '
        'OKCmd
        '
        Me.OKCmd.Location = New System.Drawing.Point(298, 300)
        Me.OKCmd.Name = "OKCmd"
        Me.OKCmd.Size = New System.Drawing.Size(100, 30)
        Me.OKCmd.TabIndex = 1
        Me.OKCmd.Text = "OK"
        Me.OKCmd.UseVisualStyleBackColor = True
        '
        'CancelCmd
        '
        Me.CancelCmd.Location = New System.Drawing.Point(408, 300)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Size = New System.Drawing.Size(100, 30)
        Me.CancelCmd.TabIndex = 2
        Me.CancelCmd.Text = "Cancel"
        Me.CancelCmd.UseVisualStyleBackColor = True
        '
        'CommentPopupFrm
        '
        Me.CancelButton = Me.CancelCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 340)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.OKCmd)
        Me.Controls.Add(Me.CommentsRTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CommentPopupFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comments"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CommentsRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents OKCmd As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
End Class
