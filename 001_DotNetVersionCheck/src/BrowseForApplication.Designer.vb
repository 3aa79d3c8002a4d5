<System.Diagnostics.DebuggerStepThrough()> Partial Class BrowseForApplication
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FindFileCmd As System.Windows.Forms.Button
    Friend WithEvents InfoRText As System.Windows.Forms.RichTextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FindFileCmd = New System.Windows.Forms.Button
        Me.InfoRText = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'FindFileCmd
        '
        Me.FindFileCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindFileCmd.Location = New System.Drawing.Point(85, 125)
        Me.FindFileCmd.Name = "FindFileCmd"
        Me.FindFileCmd.Size = New System.Drawing.Size(395, 30)
        Me.FindFileCmd.TabIndex = 0
        Me.FindFileCmd.Text = "Find File"
        '
        'InfoRText
        '
        Me.InfoRText.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.InfoRText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoRText.ForeColor = System.Drawing.Color.Red
        Me.InfoRText.Location = New System.Drawing.Point(20, 15)
        Me.InfoRText.Name = "InfoRText"
        Me.InfoRText.ReadOnly = True
        Me.InfoRText.Size = New System.Drawing.Size(550, 90)
        Me.InfoRText.TabIndex = 1
        Me.InfoRText.Text = ""
        '
        'BrowseForApplication
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 165)
        Me.Controls.Add(Me.InfoRText)
        Me.Controls.Add(Me.FindFileCmd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "BrowseForApplication"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Browse For AllaTo.exe Application"
        Me.ResumeLayout(False)

    End Sub

End Class
