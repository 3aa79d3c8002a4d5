<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProposalReportFrm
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
        Me.SelectCmd = New System.Windows.Forms.Button
        Me.CriteriaLbl = New System.Windows.Forms.Label
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.CloseCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectCmd
        '
        Me.SelectCmd.Location = New System.Drawing.Point(12, 12)
        Me.SelectCmd.Name = "SelectCmd"
        Me.SelectCmd.Size = New System.Drawing.Size(130, 28)
        Me.SelectCmd.TabIndex = 0
        Me.SelectCmd.Text = "Select Criteria"
        Me.SelectCmd.UseVisualStyleBackColor = True
        '
        'CriteriaLbl
        '
        Me.CriteriaLbl.Location = New System.Drawing.Point(155, 18)
        Me.CriteriaLbl.Name = "CriteriaLbl"
        Me.CriteriaLbl.Size = New System.Drawing.Size(590, 40)
        Me.CriteriaLbl.TabIndex = 1
        Me.CriteriaLbl.Text = ""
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
        Me.DBGrid1.TabIndex = 2
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 430)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 3
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'ProposalReportFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.CriteriaLbl)
        Me.Controls.Add(Me.SelectCmd)
        Me.MinimizeBox = False
        Me.Name = "ProposalReportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proposal Report"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SelectCmd As System.Windows.Forms.Button
    Friend WithEvents CriteriaLbl As System.Windows.Forms.Label
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
