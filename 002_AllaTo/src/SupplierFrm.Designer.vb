<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupplierFrm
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
        Me.SearchTxt = New System.Windows.Forms.TextBox
        Me.SupplierLst = New System.Windows.Forms.ListBox
        Me.FieldLbl1 = New System.Windows.Forms.Label
        Me.FieldTxt1 = New System.Windows.Forms.TextBox
        Me.FieldLbl2 = New System.Windows.Forms.Label
        Me.FieldTxt2 = New System.Windows.Forms.TextBox
        Me.FieldLbl3 = New System.Windows.Forms.Label
        Me.FieldTxt3 = New System.Windows.Forms.TextBox
        Me.FieldLbl4 = New System.Windows.Forms.Label
        Me.FieldTxt4 = New System.Windows.Forms.TextBox
        Me.FieldLbl5 = New System.Windows.Forms.Label
        Me.FieldTxt5 = New System.Windows.Forms.TextBox
        Me.FieldLbl6 = New System.Windows.Forms.Label
        Me.FieldTxt6 = New System.Windows.Forms.TextBox
        Me.FieldLbl7 = New System.Windows.Forms.Label
        Me.FieldTxt7 = New System.Windows.Forms.TextBox
        Me.FieldLbl8 = New System.Windows.Forms.Label
        Me.FieldTxt8 = New System.Windows.Forms.TextBox
        Me.FieldLbl9 = New System.Windows.Forms.Label
        Me.FieldTxt9 = New System.Windows.Forms.TextBox
        Me.FieldLbl10 = New System.Windows.Forms.Label
        Me.FieldTxt10 = New System.Windows.Forms.TextBox
        Me.FieldLbl11 = New System.Windows.Forms.Label
        Me.FieldTxt11 = New System.Windows.Forms.TextBox
        Me.FieldLbl12 = New System.Windows.Forms.Label
        Me.FieldTxt12 = New System.Windows.Forms.TextBox
        Me.FieldLbl13 = New System.Windows.Forms.Label
        Me.FieldTxt13 = New System.Windows.Forms.TextBox
        Me.FieldLbl14 = New System.Windows.Forms.Label
        Me.FieldTxt14 = New System.Windows.Forms.TextBox
        Me.AddCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Search Supplier Name"
        '
        'SearchTxt
        '
        Me.SearchTxt.Location = New System.Drawing.Point(12, 30)
        Me.SearchTxt.Name = "SearchTxt"
        Me.SearchTxt.Size = New System.Drawing.Size(200, 20)
        Me.SearchTxt.TabIndex = 1
        Me.SearchTxt.Text = ""
        '
        'SupplierLst
        '
        Me.SupplierLst.Location = New System.Drawing.Point(12, 56)
        Me.SupplierLst.Name = "SupplierLst"
        Me.SupplierLst.Size = New System.Drawing.Size(200, 394)
        Me.SupplierLst.TabIndex = 2
        '
        'FieldLbl1
        '
        Me.FieldLbl1.Location = New System.Drawing.Point(225, 15)
        Me.FieldLbl1.Name = "FieldLbl1"
        Me.FieldLbl1.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl1.TabIndex = 3
        Me.FieldLbl1.Text = "Name"
        '
        'FieldTxt1
        '
        Me.FieldTxt1.ReadOnly = True
        Me.FieldTxt1.Location = New System.Drawing.Point(340, 12)
        Me.FieldTxt1.Name = "FieldTxt1"
        Me.FieldTxt1.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt1.TabIndex = 4
        Me.FieldTxt1.Text = ""
        '
        'FieldLbl2
        '
        Me.FieldLbl2.Location = New System.Drawing.Point(225, 41)
        Me.FieldLbl2.Name = "FieldLbl2"
        Me.FieldLbl2.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl2.TabIndex = 5
        Me.FieldLbl2.Text = "Address"
        '
        'FieldTxt2
        '
        Me.FieldTxt2.Multiline = True
        Me.FieldTxt2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FieldTxt2.ReadOnly = True
        Me.FieldTxt2.Location = New System.Drawing.Point(340, 38)
        Me.FieldTxt2.Name = "FieldTxt2"
        Me.FieldTxt2.Size = New System.Drawing.Size(280, 60)
        Me.FieldTxt2.TabIndex = 6
        Me.FieldTxt2.Text = ""
        '
        'FieldLbl3
        '
        Me.FieldLbl3.Location = New System.Drawing.Point(225, 107)
        Me.FieldLbl3.Name = "FieldLbl3"
        Me.FieldLbl3.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl3.TabIndex = 7
        Me.FieldLbl3.Text = "Phone"
        '
        'FieldTxt3
        '
        Me.FieldTxt3.ReadOnly = True
        Me.FieldTxt3.Location = New System.Drawing.Point(340, 104)
        Me.FieldTxt3.Name = "FieldTxt3"
        Me.FieldTxt3.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt3.TabIndex = 8
        Me.FieldTxt3.Text = ""
        '
        'FieldLbl4
        '
        Me.FieldLbl4.Location = New System.Drawing.Point(225, 133)
        Me.FieldLbl4.Name = "FieldLbl4"
        Me.FieldLbl4.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl4.TabIndex = 9
        Me.FieldLbl4.Text = "Fax"
        '
        'FieldTxt4
        '
        Me.FieldTxt4.ReadOnly = True
        Me.FieldTxt4.Location = New System.Drawing.Point(340, 130)
        Me.FieldTxt4.Name = "FieldTxt4"
        Me.FieldTxt4.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt4.TabIndex = 10
        Me.FieldTxt4.Text = ""
        '
        'FieldLbl5
        '
        Me.FieldLbl5.Location = New System.Drawing.Point(225, 159)
        Me.FieldLbl5.Name = "FieldLbl5"
        Me.FieldLbl5.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl5.TabIndex = 11
        Me.FieldLbl5.Text = "Contact"
        '
        'FieldTxt5
        '
        Me.FieldTxt5.ReadOnly = True
        Me.FieldTxt5.Location = New System.Drawing.Point(340, 156)
        Me.FieldTxt5.Name = "FieldTxt5"
        Me.FieldTxt5.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt5.TabIndex = 12
        Me.FieldTxt5.Text = ""
        '
        'FieldLbl6
        '
        Me.FieldLbl6.Location = New System.Drawing.Point(225, 185)
        Me.FieldLbl6.Name = "FieldLbl6"
        Me.FieldLbl6.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl6.TabIndex = 13
        Me.FieldLbl6.Text = "Email"
        '
        'FieldTxt6
        '
        Me.FieldTxt6.ReadOnly = True
        Me.FieldTxt6.Location = New System.Drawing.Point(340, 182)
        Me.FieldTxt6.Name = "FieldTxt6"
        Me.FieldTxt6.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt6.TabIndex = 14
        Me.FieldTxt6.Text = ""
        '
        'FieldLbl7
        '
        Me.FieldLbl7.Location = New System.Drawing.Point(225, 211)
        Me.FieldLbl7.Name = "FieldLbl7"
        Me.FieldLbl7.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl7.TabIndex = 15
        Me.FieldLbl7.Text = "Comment"
        '
        'FieldTxt7
        '
        Me.FieldTxt7.ReadOnly = True
        Me.FieldTxt7.Location = New System.Drawing.Point(340, 208)
        Me.FieldTxt7.Name = "FieldTxt7"
        Me.FieldTxt7.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt7.TabIndex = 16
        Me.FieldTxt7.Text = ""
        '
        'FieldLbl8
        '
        Me.FieldLbl8.Location = New System.Drawing.Point(225, 237)
        Me.FieldLbl8.Name = "FieldLbl8"
        Me.FieldLbl8.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl8.TabIndex = 17
        Me.FieldLbl8.Text = "Grade"
        '
        'FieldTxt8
        '
        Me.FieldTxt8.ReadOnly = True
        Me.FieldTxt8.Location = New System.Drawing.Point(340, 234)
        Me.FieldTxt8.Name = "FieldTxt8"
        Me.FieldTxt8.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt8.TabIndex = 18
        Me.FieldTxt8.Text = ""
        '
        'FieldLbl9
        '
        Me.FieldLbl9.Location = New System.Drawing.Point(225, 263)
        Me.FieldLbl9.Name = "FieldLbl9"
        Me.FieldLbl9.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl9.TabIndex = 19
        Me.FieldLbl9.Text = "Sales Tax %"
        '
        'FieldTxt9
        '
        Me.FieldTxt9.ReadOnly = True
        Me.FieldTxt9.Location = New System.Drawing.Point(340, 260)
        Me.FieldTxt9.Name = "FieldTxt9"
        Me.FieldTxt9.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt9.TabIndex = 20
        Me.FieldTxt9.Text = ""
        '
        'FieldLbl10
        '
        Me.FieldLbl10.Location = New System.Drawing.Point(225, 289)
        Me.FieldLbl10.Name = "FieldLbl10"
        Me.FieldLbl10.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl10.TabIndex = 21
        Me.FieldLbl10.Text = "Terms"
        '
        'FieldTxt10
        '
        Me.FieldTxt10.ReadOnly = True
        Me.FieldTxt10.Location = New System.Drawing.Point(340, 286)
        Me.FieldTxt10.Name = "FieldTxt10"
        Me.FieldTxt10.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt10.TabIndex = 22
        Me.FieldTxt10.Text = ""
        '
        'FieldLbl11
        '
        Me.FieldLbl11.Location = New System.Drawing.Point(225, 315)
        Me.FieldLbl11.Name = "FieldLbl11"
        Me.FieldLbl11.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl11.TabIndex = 23
        Me.FieldLbl11.Text = "FOB Point"
        '
        'FieldTxt11
        '
        Me.FieldTxt11.ReadOnly = True
        Me.FieldTxt11.Location = New System.Drawing.Point(340, 312)
        Me.FieldTxt11.Name = "FieldTxt11"
        Me.FieldTxt11.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt11.TabIndex = 24
        Me.FieldTxt11.Text = ""
        '
        'FieldLbl12
        '
        Me.FieldLbl12.Location = New System.Drawing.Point(225, 341)
        Me.FieldLbl12.Name = "FieldLbl12"
        Me.FieldLbl12.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl12.TabIndex = 25
        Me.FieldLbl12.Text = "Ship Via"
        '
        'FieldTxt12
        '
        Me.FieldTxt12.ReadOnly = True
        Me.FieldTxt12.Location = New System.Drawing.Point(340, 338)
        Me.FieldTxt12.Name = "FieldTxt12"
        Me.FieldTxt12.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt12.TabIndex = 26
        Me.FieldTxt12.Text = ""
        '
        'FieldLbl13
        '
        Me.FieldLbl13.Location = New System.Drawing.Point(225, 367)
        Me.FieldLbl13.Name = "FieldLbl13"
        Me.FieldLbl13.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl13.TabIndex = 27
        Me.FieldLbl13.Text = "Service"
        '
        'FieldTxt13
        '
        Me.FieldTxt13.ReadOnly = True
        Me.FieldTxt13.Location = New System.Drawing.Point(340, 364)
        Me.FieldTxt13.Name = "FieldTxt13"
        Me.FieldTxt13.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt13.TabIndex = 28
        Me.FieldTxt13.Text = ""
        '
        'FieldLbl14
        '
        Me.FieldLbl14.Location = New System.Drawing.Point(225, 393)
        Me.FieldLbl14.Name = "FieldLbl14"
        Me.FieldLbl14.Size = New System.Drawing.Size(110, 16)
        Me.FieldLbl14.TabIndex = 29
        Me.FieldLbl14.Text = "Shipping Company"
        '
        'FieldTxt14
        '
        Me.FieldTxt14.ReadOnly = True
        Me.FieldTxt14.Location = New System.Drawing.Point(340, 390)
        Me.FieldTxt14.Name = "FieldTxt14"
        Me.FieldTxt14.Size = New System.Drawing.Size(280, 20)
        Me.FieldTxt14.TabIndex = 30
        Me.FieldTxt14.Text = ""
        '
        'AddCmd
        '
        Me.AddCmd.Location = New System.Drawing.Point(225, 420)
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.Size = New System.Drawing.Size(90, 30)
        Me.AddCmd.TabIndex = 31
        Me.AddCmd.Text = "Add"
        Me.AddCmd.UseVisualStyleBackColor = True
        '
        'EditCmd
        '
        Me.EditCmd.Location = New System.Drawing.Point(325, 420)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.Size = New System.Drawing.Size(90, 30)
        Me.EditCmd.TabIndex = 32
        Me.EditCmd.Text = "Edit"
        Me.EditCmd.UseVisualStyleBackColor = True
        '
        'DelCmd
        '
        Me.DelCmd.Location = New System.Drawing.Point(425, 420)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.Size = New System.Drawing.Size(90, 30)
        Me.DelCmd.TabIndex = 33
        Me.DelCmd.Text = "Delete"
        Me.DelCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(530, 420)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(90, 30)
        Me.CloseCmd.TabIndex = 34
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'SupplierFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 462)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.EditCmd)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.FieldTxt14)
        Me.Controls.Add(Me.FieldLbl14)
        Me.Controls.Add(Me.FieldTxt13)
        Me.Controls.Add(Me.FieldLbl13)
        Me.Controls.Add(Me.FieldTxt12)
        Me.Controls.Add(Me.FieldLbl12)
        Me.Controls.Add(Me.FieldTxt11)
        Me.Controls.Add(Me.FieldLbl11)
        Me.Controls.Add(Me.FieldTxt10)
        Me.Controls.Add(Me.FieldLbl10)
        Me.Controls.Add(Me.FieldTxt9)
        Me.Controls.Add(Me.FieldLbl9)
        Me.Controls.Add(Me.FieldTxt8)
        Me.Controls.Add(Me.FieldLbl8)
        Me.Controls.Add(Me.FieldTxt7)
        Me.Controls.Add(Me.FieldLbl7)
        Me.Controls.Add(Me.FieldTxt6)
        Me.Controls.Add(Me.FieldLbl6)
        Me.Controls.Add(Me.FieldTxt5)
        Me.Controls.Add(Me.FieldLbl5)
        Me.Controls.Add(Me.FieldTxt4)
        Me.Controls.Add(Me.FieldLbl4)
        Me.Controls.Add(Me.FieldTxt3)
        Me.Controls.Add(Me.FieldLbl3)
        Me.Controls.Add(Me.FieldTxt2)
        Me.Controls.Add(Me.FieldLbl2)
        Me.Controls.Add(Me.FieldTxt1)
        Me.Controls.Add(Me.FieldLbl1)
        Me.Controls.Add(Me.SupplierLst)
        Me.Controls.Add(Me.SearchTxt)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SupplierFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supplier Scan Screen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SearchTxt As System.Windows.Forms.TextBox
    Friend WithEvents SupplierLst As System.Windows.Forms.ListBox
    Friend WithEvents FieldLbl1 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt1 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl2 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl3 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt3 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl4 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt4 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl5 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt5 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl6 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt6 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl7 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt7 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl8 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt8 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl9 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt9 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl10 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt10 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl11 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt11 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl12 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt12 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl13 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt13 As System.Windows.Forms.TextBox
    Friend WithEvents FieldLbl14 As System.Windows.Forms.Label
    Friend WithEvents FieldTxt14 As System.Windows.Forms.TextBox
    Friend WithEvents AddCmd As System.Windows.Forms.Button
    Friend WithEvents EditCmd As System.Windows.Forms.Button
    Friend WithEvents DelCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
