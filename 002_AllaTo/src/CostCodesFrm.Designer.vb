<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostCodesFrm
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
        Me.ItemLst = New System.Windows.Forms.ListBox
        Me.ItemTxt = New System.Windows.Forms.TextBox
        Me.AddCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ItemLst
        '
        Me.ItemLst.Location = New System.Drawing.Point(12, 12)
        Me.ItemLst.Name = "ItemLst"
        Me.ItemLst.Size = New System.Drawing.Size(250, 264)
        Me.ItemLst.TabIndex = 0
        '
        'ItemTxt
        '
        Me.ItemTxt.ReadOnly = True
        Me.ItemTxt.Location = New System.Drawing.Point(12, 290)
        Me.ItemTxt.Name = "ItemTxt"
        Me.ItemTxt.Size = New System.Drawing.Size(250, 20)
        Me.ItemTxt.TabIndex = 1
        Me.ItemTxt.Text = ""
        '
        'AddCmd
        '
        Me.AddCmd.Location = New System.Drawing.Point(276, 12)
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.Size = New System.Drawing.Size(92, 30)
        Me.AddCmd.TabIndex = 2
        Me.AddCmd.Text = "Add"
        Me.AddCmd.UseVisualStyleBackColor = True
        '
        'EditCmd
        '
        Me.EditCmd.Location = New System.Drawing.Point(276, 50)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.Size = New System.Drawing.Size(92, 30)
        Me.EditCmd.TabIndex = 3
        Me.EditCmd.Text = "Edit"
        Me.EditCmd.UseVisualStyleBackColor = True
        '
        'DelCmd
        '
        Me.DelCmd.Location = New System.Drawing.Point(276, 88)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.Size = New System.Drawing.Size(92, 30)
        Me.DelCmd.TabIndex = 4
        Me.DelCmd.Text = "Delete"
        Me.DelCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(276, 284)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(92, 30)
        Me.CloseCmd.TabIndex = 5
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'CostCodesFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 330)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.EditCmd)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.ItemTxt)
        Me.Controls.Add(Me.ItemLst)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CostCodesFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cost Codes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ItemLst As System.Windows.Forms.ListBox
    Friend WithEvents ItemTxt As System.Windows.Forms.TextBox
    Friend WithEvents AddCmd As System.Windows.Forms.Button
    Friend WithEvents EditCmd As System.Windows.Forms.Button
    Friend WithEvents DelCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
