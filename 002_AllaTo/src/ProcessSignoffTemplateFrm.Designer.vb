<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcessSignoffTemplateFrm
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TemplateLst = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.StepLst = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SignoffLst = New System.Windows.Forms.CheckedListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TemplateNameTxt = New System.Windows.Forms.TextBox
        Me.NewCmd = New System.Windows.Forms.Button
        Me.SelectCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Templates"
        '
        'TemplateLst
        '
        Me.TemplateLst.Location = New System.Drawing.Point(12, 30)
        Me.TemplateLst.Name = "TemplateLst"
        Me.TemplateLst.Size = New System.Drawing.Size(190, 290)
        Me.TemplateLst.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(212, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Signoff Steps"
        '
        'StepLst
        '
        Me.StepLst.Location = New System.Drawing.Point(212, 30)
        Me.StepLst.Name = "StepLst"
        Me.StepLst.Size = New System.Drawing.Size(200, 290)
        Me.StepLst.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(424, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "New Template Steps"
        '
        'SignoffLst
        '
        Me.SignoffLst.Location = New System.Drawing.Point(424, 30)
        Me.SignoffLst.Name = "SignoffLst"
        Me.SignoffLst.Size = New System.Drawing.Size(204, 260)
        Me.SignoffLst.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(424, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Name"
        '
        'TemplateNameTxt
        '
        Me.TemplateNameTxt.Location = New System.Drawing.Point(470, 297)
        Me.TemplateNameTxt.Name = "TemplateNameTxt"
        Me.TemplateNameTxt.Size = New System.Drawing.Size(158, 20)
        Me.TemplateNameTxt.TabIndex = 7
        Me.TemplateNameTxt.Text = ""
        '
        'NewCmd
        '
        Me.NewCmd.Location = New System.Drawing.Point(424, 330)
        Me.NewCmd.Name = "NewCmd"
        Me.NewCmd.Size = New System.Drawing.Size(204, 30)
        Me.NewCmd.TabIndex = 8
        Me.NewCmd.Text = "Create Template"
        Me.NewCmd.UseVisualStyleBackColor = True
        '
        'SelectCmd
        '
        Me.SelectCmd.Location = New System.Drawing.Point(12, 330)
        Me.SelectCmd.Name = "SelectCmd"
        Me.SelectCmd.Size = New System.Drawing.Size(95, 30)
        Me.SelectCmd.TabIndex = 9
        Me.SelectCmd.Text = "Select"
        Me.SelectCmd.UseVisualStyleBackColor = True
        '
        'DelCmd
        '
        Me.DelCmd.Location = New System.Drawing.Point(112, 330)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.Size = New System.Drawing.Size(90, 30)
        Me.DelCmd.TabIndex = 10
        Me.DelCmd.Text = "Delete"
        Me.DelCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(528, 378)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 11
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'ProcessSignoffTemplateFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.SelectCmd)
        Me.Controls.Add(Me.NewCmd)
        Me.Controls.Add(Me.TemplateNameTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SignoffLst)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.StepLst)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TemplateLst)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProcessSignoffTemplateFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Process Signoff Templates"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TemplateLst As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StepLst As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SignoffLst As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TemplateNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents NewCmd As System.Windows.Forms.Button
    Friend WithEvents SelectCmd As System.Windows.Forms.Button
    Friend WithEvents DelCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
