<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAA8130DefaultsFrm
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
        Me.Field1Txt = New System.Windows.Forms.TextBox
        Me.TrackingNumChk = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Field9Txt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Field21Txt = New System.Windows.Forms.TextBox
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Field 1"
        '
        'Field1Txt
        '
        Me.Field1Txt.Location = New System.Drawing.Point(145, 12)
        Me.Field1Txt.Name = "Field1Txt"
        Me.Field1Txt.Size = New System.Drawing.Size(300, 20)
        Me.Field1Txt.TabIndex = 1
        Me.Field1Txt.Text = ""
        '
        'TrackingNumChk
        '
        Me.TrackingNumChk.Location = New System.Drawing.Point(145, 40)
        Me.TrackingNumChk.Name = "TrackingNumChk"
        Me.TrackingNumChk.Size = New System.Drawing.Size(300, 21)
        Me.TrackingNumChk.TabIndex = 2
        Me.TrackingNumChk.Text = "Tracking # equals Traveler #"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Field 9"
        '
        'Field9Txt
        '
        Me.Field9Txt.Location = New System.Drawing.Point(145, 70)
        Me.Field9Txt.Name = "Field9Txt"
        Me.Field9Txt.Size = New System.Drawing.Size(300, 20)
        Me.Field9Txt.TabIndex = 4
        Me.Field9Txt.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Field 21"
        '
        'Field21Txt
        '
        Me.Field21Txt.Location = New System.Drawing.Point(145, 100)
        Me.Field21Txt.Name = "Field21Txt"
        Me.Field21Txt.Size = New System.Drawing.Size(300, 20)
        Me.Field21Txt.TabIndex = 6
        Me.Field21Txt.Text = ""
        '
        'SaveCmd
        '
        Me.SaveCmd.Location = New System.Drawing.Point(235, 165)
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.Size = New System.Drawing.Size(100, 30)
        Me.SaveCmd.TabIndex = 7
        Me.SaveCmd.Text = "Save"
        Me.SaveCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(345, 165)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 8
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'FAA8130DefaultsFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 210)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.SaveCmd)
        Me.Controls.Add(Me.Field21Txt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Field9Txt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TrackingNumChk)
        Me.Controls.Add(Me.Field1Txt)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FAA8130DefaultsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FAA 8130 Defaults"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Field1Txt As System.Windows.Forms.TextBox
    Friend WithEvents TrackingNumChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Field9Txt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Field21Txt As System.Windows.Forms.TextBox
    Friend WithEvents SaveCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
