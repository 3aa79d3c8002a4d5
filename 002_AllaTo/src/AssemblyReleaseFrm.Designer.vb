<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssemblyReleaseFrm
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
        Me.NotReleasedOpt = New System.Windows.Forms.RadioButton
        Me.ReleasedOpt = New System.Windows.Forms.RadioButton
        Me.AllOpt = New System.Windows.Forms.RadioButton
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.ReleaseCmd = New System.Windows.Forms.Button
        Me.UnReleaseCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NotReleasedOpt
        '
        Me.NotReleasedOpt.Checked = True
        Me.NotReleasedOpt.Location = New System.Drawing.Point(12, 12)
        Me.NotReleasedOpt.Name = "NotReleasedOpt"
        Me.NotReleasedOpt.Size = New System.Drawing.Size(120, 21)
        Me.NotReleasedOpt.TabIndex = 0
        Me.NotReleasedOpt.Text = "Not Released"
        '
        'ReleasedOpt
        '
        Me.ReleasedOpt.Location = New System.Drawing.Point(135, 12)
        Me.ReleasedOpt.Name = "ReleasedOpt"
        Me.ReleasedOpt.Size = New System.Drawing.Size(120, 21)
        Me.ReleasedOpt.TabIndex = 1
        Me.ReleasedOpt.Text = "Released"
        '
        'AllOpt
        '
        Me.AllOpt.Location = New System.Drawing.Point(258, 12)
        Me.AllOpt.Name = "AllOpt"
        Me.AllOpt.Size = New System.Drawing.Size(120, 21)
        Me.AllOpt.TabIndex = 2
        Me.AllOpt.Text = "All"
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
        Me.DBGrid1.TabIndex = 3
        '
        'ReleaseCmd
        '
        Me.ReleaseCmd.Location = New System.Drawing.Point(12, 430)
        Me.ReleaseCmd.Name = "ReleaseCmd"
        Me.ReleaseCmd.Size = New System.Drawing.Size(160, 30)
        Me.ReleaseCmd.TabIndex = 4
        Me.ReleaseCmd.Text = "Release to Production"
        Me.ReleaseCmd.UseVisualStyleBackColor = True
        '
        'UnReleaseCmd
        '
        Me.UnReleaseCmd.Location = New System.Drawing.Point(182, 430)
        Me.UnReleaseCmd.Name = "UnReleaseCmd"
        Me.UnReleaseCmd.Size = New System.Drawing.Size(160, 30)
        Me.UnReleaseCmd.TabIndex = 5
        Me.UnReleaseCmd.Text = "Remove Release"
        Me.UnReleaseCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 430)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 6
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'AssemblyReleaseFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.UnReleaseCmd)
        Me.Controls.Add(Me.ReleaseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.AllOpt)
        Me.Controls.Add(Me.ReleasedOpt)
        Me.Controls.Add(Me.NotReleasedOpt)
        Me.MinimizeBox = False
        Me.Name = "AssemblyReleaseFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assembly Release"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NotReleasedOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ReleasedOpt As System.Windows.Forms.RadioButton
    Friend WithEvents AllOpt As System.Windows.Forms.RadioButton
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents ReleaseCmd As System.Windows.Forms.Button
    Friend WithEvents UnReleaseCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
