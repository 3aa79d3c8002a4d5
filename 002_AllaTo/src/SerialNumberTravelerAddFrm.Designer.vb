<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialNumberTravelerAddFrm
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
        Me.InfoLbl = New System.Windows.Forms.Label
        Me.SerialLst = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SerialNumTxt = New System.Windows.Forms.TextBox
        Me.AddCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'InfoLbl
        '
        Me.InfoLbl.Location = New System.Drawing.Point(12, 12)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.Size = New System.Drawing.Size(376, 16)
        Me.InfoLbl.TabIndex = 0
        Me.InfoLbl.Text = ""
        '
        'SerialLst
        '
        Me.SerialLst.Location = New System.Drawing.Point(12, 35)
        Me.SerialLst.Name = "SerialLst"
        Me.SerialLst.Size = New System.Drawing.Size(376, 250)
        Me.SerialLst.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 298)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Serial #"
        '
        'SerialNumTxt
        '
        Me.SerialNumTxt.Location = New System.Drawing.Point(95, 295)
        Me.SerialNumTxt.Name = "SerialNumTxt"
        Me.SerialNumTxt.Size = New System.Drawing.Size(183, 20)
        Me.SerialNumTxt.TabIndex = 3
        Me.SerialNumTxt.Text = ""
        '
        'AddCmd
        '
        Me.AddCmd.Location = New System.Drawing.Point(288, 292)
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.Size = New System.Drawing.Size(100, 26)
        Me.AddCmd.TabIndex = 4
        Me.AddCmd.Text = "Add"
        Me.AddCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(288, 340)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 5
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'SerialNumberTravelerAddFrm
        '
        Me.AcceptButton = Me.AddCmd
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 380)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.SerialNumTxt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SerialLst)
        Me.Controls.Add(Me.InfoLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SerialNumberTravelerAddFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Traveler Serial Numbers"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoLbl As System.Windows.Forms.Label
    Friend WithEvents SerialLst As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SerialNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents AddCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
