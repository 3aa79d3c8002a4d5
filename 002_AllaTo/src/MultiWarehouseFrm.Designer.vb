<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiWarehouseFrm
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumTxt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.NameTxt = New System.Windows.Forms.TextBox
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
        Me.ItemLst.Size = New System.Drawing.Size(340, 248)
        Me.ItemLst.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 274)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Warehouse #"
        '
        'NumTxt
        '
        Me.NumTxt.ReadOnly = True
        Me.NumTxt.Location = New System.Drawing.Point(105, 271)
        Me.NumTxt.Name = "NumTxt"
        Me.NumTxt.Size = New System.Drawing.Size(247, 20)
        Me.NumTxt.TabIndex = 2
        Me.NumTxt.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 304)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Name"
        '
        'NameTxt
        '
        Me.NameTxt.ReadOnly = True
        Me.NameTxt.Location = New System.Drawing.Point(105, 301)
        Me.NameTxt.Name = "NameTxt"
        Me.NameTxt.Size = New System.Drawing.Size(247, 20)
        Me.NameTxt.TabIndex = 4
        Me.NameTxt.Text = ""
        '
        'AddCmd
        '
        Me.AddCmd.Location = New System.Drawing.Point(366, 12)
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.Size = New System.Drawing.Size(92, 30)
        Me.AddCmd.TabIndex = 5
        Me.AddCmd.Text = "Add"
        Me.AddCmd.UseVisualStyleBackColor = True
        '
        'EditCmd
        '
        Me.EditCmd.Location = New System.Drawing.Point(366, 50)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.Size = New System.Drawing.Size(92, 30)
        Me.EditCmd.TabIndex = 6
        Me.EditCmd.Text = "Edit"
        Me.EditCmd.UseVisualStyleBackColor = True
        '
        'DelCmd
        '
        Me.DelCmd.Location = New System.Drawing.Point(366, 88)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.Size = New System.Drawing.Size(92, 30)
        Me.DelCmd.TabIndex = 7
        Me.DelCmd.Text = "Delete"
        Me.DelCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(366, 318)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(92, 30)
        Me.CloseCmd.TabIndex = 8
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'MultiWarehouseFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 360)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.EditCmd)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.NameTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumTxt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ItemLst)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MultiWarehouseFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warehouses"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ItemLst As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NameTxt As System.Windows.Forms.TextBox
    Friend WithEvents AddCmd As System.Windows.Forms.Button
    Friend WithEvents EditCmd As System.Windows.Forms.Button
    Friend WithEvents DelCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
