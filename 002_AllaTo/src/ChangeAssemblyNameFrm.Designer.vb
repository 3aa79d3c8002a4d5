<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeAssemblyNameFrm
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
        Me.AssyNumCmb = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.AssyNameLbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.NewAssyNumTxt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.NewAssyNameTxt = New System.Windows.Forms.TextBox
        Me.ChangeCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Assembly #"
        '
        'AssyNumCmb
        '
        Me.AssyNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AssyNumCmb.Location = New System.Drawing.Point(145, 12)
        Me.AssyNumCmb.Name = "AssyNumCmb"
        Me.AssyNumCmb.Size = New System.Drawing.Size(280, 21)
        Me.AssyNumCmb.TabIndex = 1
        Me.AssyNumCmb.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Assembly Name"
        '
        'AssyNameLbl
        '
        Me.AssyNameLbl.Location = New System.Drawing.Point(145, 45)
        Me.AssyNameLbl.Name = "AssyNameLbl"
        Me.AssyNameLbl.Size = New System.Drawing.Size(280, 16)
        Me.AssyNameLbl.TabIndex = 3
        Me.AssyNameLbl.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "New Assembly #"
        '
        'NewAssyNumTxt
        '
        Me.NewAssyNumTxt.Location = New System.Drawing.Point(145, 77)
        Me.NewAssyNumTxt.Name = "NewAssyNumTxt"
        Me.NewAssyNumTxt.Size = New System.Drawing.Size(280, 20)
        Me.NewAssyNumTxt.TabIndex = 5
        Me.NewAssyNumTxt.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "New Assembly Name"
        '
        'NewAssyNameTxt
        '
        Me.NewAssyNameTxt.Location = New System.Drawing.Point(145, 107)
        Me.NewAssyNameTxt.Name = "NewAssyNameTxt"
        Me.NewAssyNameTxt.Size = New System.Drawing.Size(280, 20)
        Me.NewAssyNameTxt.TabIndex = 7
        Me.NewAssyNameTxt.Text = ""
        '
        'ChangeCmd
        '
        Me.ChangeCmd.Location = New System.Drawing.Point(215, 155)
        Me.ChangeCmd.Name = "ChangeCmd"
        Me.ChangeCmd.Size = New System.Drawing.Size(100, 30)
        Me.ChangeCmd.TabIndex = 8
        Me.ChangeCmd.Text = "Change"
        Me.ChangeCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(325, 155)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 9
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'ChangeAssemblyNameFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 200)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.ChangeCmd)
        Me.Controls.Add(Me.NewAssyNameTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NewAssyNumTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.AssyNameLbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AssyNumCmb)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangeAssemblyNameFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Assembly Number / Name"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AssyNumCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AssyNameLbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NewAssyNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NewAssyNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents ChangeCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
