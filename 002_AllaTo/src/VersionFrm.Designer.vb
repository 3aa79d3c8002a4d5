<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VersionFrm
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
        Me.TitleLbl = New System.Windows.Forms.Label
        Me.VersionLbl = New System.Windows.Forms.Label
        Me.ProgramTypeLbl = New System.Windows.Forms.Label
        Me.OKCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TitleLbl
        '
        Me.TitleLbl.Location = New System.Drawing.Point(12, 15)
        Me.TitleLbl.Name = "TitleLbl"
        Me.TitleLbl.Size = New System.Drawing.Size(316, 20)
        Me.TitleLbl.TabIndex = 0
        Me.TitleLbl.Text = "AllaTo"
        '
        'VersionLbl
        '
        Me.VersionLbl.Location = New System.Drawing.Point(12, 45)
        Me.VersionLbl.Name = "VersionLbl"
        Me.VersionLbl.Size = New System.Drawing.Size(316, 20)
        Me.VersionLbl.TabIndex = 1
        Me.VersionLbl.Text = "Version"
        '
        'ProgramTypeLbl
        '
        Me.ProgramTypeLbl.Location = New System.Drawing.Point(12, 75)
        Me.ProgramTypeLbl.Name = "ProgramTypeLbl"
        Me.ProgramTypeLbl.Size = New System.Drawing.Size(316, 20)
        Me.ProgramTypeLbl.TabIndex = 2
        Me.ProgramTypeLbl.Text = ""
        '
        'OKCmd
        '
        Me.OKCmd.Location = New System.Drawing.Point(228, 110)
        Me.OKCmd.Name = "OKCmd"
        Me.OKCmd.Size = New System.Drawing.Size(100, 30)
        Me.OKCmd.TabIndex = 3
        Me.OKCmd.Text = "OK"
        Me.OKCmd.UseVisualStyleBackColor = True
        '
        'VersionFrm
        '
        Me.AcceptButton = Me.OKCmd
        Me.CancelButton = Me.OKCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 150)
        Me.Controls.Add(Me.OKCmd)
        Me.Controls.Add(Me.ProgramTypeLbl)
        Me.Controls.Add(Me.VersionLbl)
        Me.Controls.Add(Me.TitleLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VersionFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Version"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitleLbl As System.Windows.Forms.Label
    Friend WithEvents VersionLbl As System.Windows.Forms.Label
    Friend WithEvents ProgramTypeLbl As System.Windows.Forms.Label
    Friend WithEvents OKCmd As System.Windows.Forms.Button
End Class
