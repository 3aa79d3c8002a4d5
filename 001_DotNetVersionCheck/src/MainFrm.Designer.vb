<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LoadingVersionLbl As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RunCmd As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OldVersionDateLbl As System.Windows.Forms.Label
    Friend WithEvents NewVersionDateLbl As System.Windows.Forms.Label

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LoadingVersionLbl = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RunCmd = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OldVersionDateLbl = New System.Windows.Forms.Label()
        Me.NewVersionDateLbl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label1.Location = New System.Drawing.Point(210, 175)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bluepeak"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label2.Location = New System.Drawing.Point(245, 195)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label3.Location = New System.Drawing.Point(275, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Systems"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(15, 180)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'LoadingVersionLbl
        '
        Me.LoadingVersionLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingVersionLbl.ForeColor = System.Drawing.Color.Red
        Me.LoadingVersionLbl.Location = New System.Drawing.Point(60, 75)
        Me.LoadingVersionLbl.Name = "LoadingVersionLbl"
        Me.LoadingVersionLbl.Size = New System.Drawing.Size(245, 30)
        Me.LoadingVersionLbl.TabIndex = 4
        Me.LoadingVersionLbl.Text = "New Version Loaded"
        Me.LoadingVersionLbl.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(40, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(265, 30)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Visual Inventory Control"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(250, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Dot Net Version"
        '
        'RunCmd
        '
        Me.RunCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunCmd.Location = New System.Drawing.Point(130, 175)
        Me.RunCmd.Name = "RunCmd"
        Me.RunCmd.Size = New System.Drawing.Size(70, 55)
        Me.RunCmd.TabIndex = 7
        Me.RunCmd.Text = "Run"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(25, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Old Version Date"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(230, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "New Version Date"
        '
        'OldVersionDateLbl
        '
        Me.OldVersionDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OldVersionDateLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.OldVersionDateLbl.Location = New System.Drawing.Point(10, 130)
        Me.OldVersionDateLbl.Name = "OldVersionDateLbl"
        Me.OldVersionDateLbl.Size = New System.Drawing.Size(125, 20)
        Me.OldVersionDateLbl.TabIndex = 10
        Me.OldVersionDateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NewVersionDateLbl
        '
        Me.NewVersionDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NewVersionDateLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.NewVersionDateLbl.Location = New System.Drawing.Point(210, 130)
        Me.NewVersionDateLbl.Name = "NewVersionDateLbl"
        Me.NewVersionDateLbl.Size = New System.Drawing.Size(135, 20)
        Me.NewVersionDateLbl.TabIndex = 11
        Me.NewVersionDateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(357, 243)
        Me.Controls.Add(Me.NewVersionDateLbl)
        Me.Controls.Add(Me.OldVersionDateLbl)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.RunCmd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LoadingVersionLbl)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainMnu"
        Me.ResumeLayout(False)

	End Sub

End Class
