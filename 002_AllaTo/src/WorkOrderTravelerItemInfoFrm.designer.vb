<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkOrderTravelerItemInfoFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents UserDefField1Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField2Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField3Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField4Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField1Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField2Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField3Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField4Lbl As System.Windows.Forms.Label
    Friend WithEvents IncludePartNumChk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludePartDescriptionChk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeManfNameChk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeSerialNumChk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeUsr1Chk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeUsr2Chk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeUsr3Chk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeUsr4Chk As System.Windows.Forms.CheckBox
    Friend WithEvents SaveCmd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Field1LinktoCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Field2LinktoCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Field3LinktoCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Field4LinktoCmb As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.IncludePartNumChk = New System.Windows.Forms.CheckBox
        Me.IncludePartDescriptionChk = New System.Windows.Forms.CheckBox
        Me.IncludeManfNameChk = New System.Windows.Forms.CheckBox
        Me.IncludeSerialNumChk = New System.Windows.Forms.CheckBox
        Me.IncludeUsr1Chk = New System.Windows.Forms.CheckBox
        Me.UserDefField1Txt = New System.Windows.Forms.TextBox
        Me.IncludeUsr2Chk = New System.Windows.Forms.CheckBox
        Me.UserDefField2Txt = New System.Windows.Forms.TextBox
        Me.IncludeUsr3Chk = New System.Windows.Forms.CheckBox
        Me.UserDefField3Txt = New System.Windows.Forms.TextBox
        Me.IncludeUsr4Chk = New System.Windows.Forms.CheckBox
        Me.UserDefField4Txt = New System.Windows.Forms.TextBox
        Me.UserDefField1Lbl = New System.Windows.Forms.Label
        Me.UserDefField2Lbl = New System.Windows.Forms.Label
        Me.UserDefField3Lbl = New System.Windows.Forms.Label
        Me.UserDefField4Lbl = New System.Windows.Forms.Label
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Field1LinktoCmb = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Field2LinktoCmb = New System.Windows.Forms.ComboBox
        Me.Field3LinktoCmb = New System.Windows.Forms.ComboBox
        Me.Field4LinktoCmb = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'IncludePartNumChk
        '
        Me.IncludePartNumChk.Checked = True
        Me.IncludePartNumChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncludePartNumChk.Enabled = False
        Me.IncludePartNumChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludePartNumChk.Location = New System.Drawing.Point(30, 20)
        Me.IncludePartNumChk.Name = "IncludePartNumChk"
        Me.IncludePartNumChk.Size = New System.Drawing.Size(125, 25)
        Me.IncludePartNumChk.TabIndex = 0
        Me.IncludePartNumChk.Text = "Include Part #"
        '
        'IncludePartDescriptionChk
        '
        Me.IncludePartDescriptionChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludePartDescriptionChk.Location = New System.Drawing.Point(30, 50)
        Me.IncludePartDescriptionChk.Name = "IncludePartDescriptionChk"
        Me.IncludePartDescriptionChk.Size = New System.Drawing.Size(180, 25)
        Me.IncludePartDescriptionChk.TabIndex = 1
        Me.IncludePartDescriptionChk.Text = "Include Part Description"
        '
        'IncludeManfNameChk
        '
        Me.IncludeManfNameChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeManfNameChk.Location = New System.Drawing.Point(30, 80)
        Me.IncludeManfNameChk.Name = "IncludeManfNameChk"
        Me.IncludeManfNameChk.Size = New System.Drawing.Size(200, 25)
        Me.IncludeManfNameChk.TabIndex = 2
        Me.IncludeManfNameChk.Text = "Include Manufacture Name"
        '
        'IncludeSerialNumChk
        '
        Me.IncludeSerialNumChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeSerialNumChk.Location = New System.Drawing.Point(30, 110)
        Me.IncludeSerialNumChk.Name = "IncludeSerialNumChk"
        Me.IncludeSerialNumChk.Size = New System.Drawing.Size(170, 25)
        Me.IncludeSerialNumChk.TabIndex = 3
        Me.IncludeSerialNumChk.Text = "Include Serial Number"
        '
        'IncludeUsr1Chk
        '
        Me.IncludeUsr1Chk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeUsr1Chk.Location = New System.Drawing.Point(30, 140)
        Me.IncludeUsr1Chk.Name = "IncludeUsr1Chk"
        Me.IncludeUsr1Chk.Size = New System.Drawing.Size(200, 25)
        Me.IncludeUsr1Chk.TabIndex = 4
        Me.IncludeUsr1Chk.Text = "Include User Defined Field 1"
        '
        'UserDefField1Txt
        '
        Me.UserDefField1Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.UserDefField1Txt.Location = New System.Drawing.Point(240, 145)
        Me.UserDefField1Txt.MaxLength = 30
        Me.UserDefField1Txt.Name = "UserDefField1Txt"
        Me.UserDefField1Txt.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField1Txt.TabIndex = 5
        Me.UserDefField1Txt.Text = ""
        Me.UserDefField1Txt.Visible = False
        '
        'IncludeUsr2Chk
        '
        Me.IncludeUsr2Chk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeUsr2Chk.Location = New System.Drawing.Point(30, 175)
        Me.IncludeUsr2Chk.Name = "IncludeUsr2Chk"
        Me.IncludeUsr2Chk.Size = New System.Drawing.Size(200, 25)
        Me.IncludeUsr2Chk.TabIndex = 6
        Me.IncludeUsr2Chk.Text = "Include User Defined Field 2"
        '
        'UserDefField2Txt
        '
        Me.UserDefField2Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.UserDefField2Txt.Location = New System.Drawing.Point(240, 180)
        Me.UserDefField2Txt.MaxLength = 30
        Me.UserDefField2Txt.Name = "UserDefField2Txt"
        Me.UserDefField2Txt.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField2Txt.TabIndex = 7
        Me.UserDefField2Txt.Text = ""
        Me.UserDefField2Txt.Visible = False
        '
        'IncludeUsr3Chk
        '
        Me.IncludeUsr3Chk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeUsr3Chk.Location = New System.Drawing.Point(30, 210)
        Me.IncludeUsr3Chk.Name = "IncludeUsr3Chk"
        Me.IncludeUsr3Chk.Size = New System.Drawing.Size(200, 25)
        Me.IncludeUsr3Chk.TabIndex = 8
        Me.IncludeUsr3Chk.Text = "Include User Defined Field 3"
        '
        'UserDefField3Txt
        '
        Me.UserDefField3Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.UserDefField3Txt.Location = New System.Drawing.Point(240, 215)
        Me.UserDefField3Txt.MaxLength = 30
        Me.UserDefField3Txt.Name = "UserDefField3Txt"
        Me.UserDefField3Txt.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField3Txt.TabIndex = 9
        Me.UserDefField3Txt.Text = ""
        Me.UserDefField3Txt.Visible = False
        '
        'IncludeUsr4Chk
        '
        Me.IncludeUsr4Chk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeUsr4Chk.Location = New System.Drawing.Point(30, 245)
        Me.IncludeUsr4Chk.Name = "IncludeUsr4Chk"
        Me.IncludeUsr4Chk.Size = New System.Drawing.Size(200, 25)
        Me.IncludeUsr4Chk.TabIndex = 10
        Me.IncludeUsr4Chk.Text = "Include User Defined Field 4"
        '
        'UserDefField4Txt
        '
        Me.UserDefField4Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.UserDefField4Txt.Location = New System.Drawing.Point(240, 250)
        Me.UserDefField4Txt.MaxLength = 30
        Me.UserDefField4Txt.Name = "UserDefField4Txt"
        Me.UserDefField4Txt.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField4Txt.TabIndex = 11
        Me.UserDefField4Txt.Text = ""
        Me.UserDefField4Txt.Visible = False
        '
        'UserDefField1Lbl
        '
        Me.UserDefField1Lbl.Location = New System.Drawing.Point(300, 130)
        Me.UserDefField1Lbl.Name = "UserDefField1Lbl"
        Me.UserDefField1Lbl.Size = New System.Drawing.Size(105, 15)
        Me.UserDefField1Lbl.TabIndex = 12
        Me.UserDefField1Lbl.Text = "Field Definition #1"
        Me.UserDefField1Lbl.Visible = False
        '
        'UserDefField2Lbl
        '
        Me.UserDefField2Lbl.Location = New System.Drawing.Point(300, 165)
        Me.UserDefField2Lbl.Name = "UserDefField2Lbl"
        Me.UserDefField2Lbl.Size = New System.Drawing.Size(105, 15)
        Me.UserDefField2Lbl.TabIndex = 13
        Me.UserDefField2Lbl.Text = "Field Definition #2"
        Me.UserDefField2Lbl.Visible = False
        '
        'UserDefField3Lbl
        '
        Me.UserDefField3Lbl.Location = New System.Drawing.Point(300, 200)
        Me.UserDefField3Lbl.Name = "UserDefField3Lbl"
        Me.UserDefField3Lbl.Size = New System.Drawing.Size(105, 15)
        Me.UserDefField3Lbl.TabIndex = 14
        Me.UserDefField3Lbl.Text = "Field Definition #3"
        Me.UserDefField3Lbl.Visible = False
        '
        'UserDefField4Lbl
        '
        Me.UserDefField4Lbl.Location = New System.Drawing.Point(300, 235)
        Me.UserDefField4Lbl.Name = "UserDefField4Lbl"
        Me.UserDefField4Lbl.Size = New System.Drawing.Size(105, 15)
        Me.UserDefField4Lbl.TabIndex = 15
        Me.UserDefField4Lbl.Text = "Field Definition #4"
        Me.UserDefField4Lbl.Visible = False
        '
        'SaveCmd
        '
        Me.SaveCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveCmd.Location = New System.Drawing.Point(310, 285)
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.Size = New System.Drawing.Size(145, 25)
        Me.SaveCmd.TabIndex = 16
        Me.SaveCmd.Text = "Save and Close"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(490, 145)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Link To"
        '
        'Field1LinktoCmb
        '
        Me.Field1LinktoCmb.BackColor = System.Drawing.Color.LightYellow
        Me.Field1LinktoCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Field1LinktoCmb.Location = New System.Drawing.Point(550, 145)
        Me.Field1LinktoCmb.Name = "Field1LinktoCmb"
        Me.Field1LinktoCmb.Size = New System.Drawing.Size(220, 21)
        Me.Field1LinktoCmb.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(490, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Link To"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(490, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 15)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Link To"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(490, 255)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Link To"
        '
        'Field2LinktoCmb
        '
        Me.Field2LinktoCmb.BackColor = System.Drawing.Color.LightYellow
        Me.Field2LinktoCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Field2LinktoCmb.Location = New System.Drawing.Point(550, 180)
        Me.Field2LinktoCmb.Name = "Field2LinktoCmb"
        Me.Field2LinktoCmb.Size = New System.Drawing.Size(220, 21)
        Me.Field2LinktoCmb.TabIndex = 22
        '
        'Field3LinktoCmb
        '
        Me.Field3LinktoCmb.BackColor = System.Drawing.Color.LightYellow
        Me.Field3LinktoCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Field3LinktoCmb.Location = New System.Drawing.Point(550, 215)
        Me.Field3LinktoCmb.Name = "Field3LinktoCmb"
        Me.Field3LinktoCmb.Size = New System.Drawing.Size(220, 21)
        Me.Field3LinktoCmb.TabIndex = 23
        '
        'Field4LinktoCmb
        '
        Me.Field4LinktoCmb.BackColor = System.Drawing.Color.LightYellow
        Me.Field4LinktoCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Field4LinktoCmb.Location = New System.Drawing.Point(550, 250)
        Me.Field4LinktoCmb.Name = "Field4LinktoCmb"
        Me.Field4LinktoCmb.Size = New System.Drawing.Size(220, 21)
        Me.Field4LinktoCmb.TabIndex = 24
        '
        'WorkOrderTravelerItemInfoFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(774, 320)
        Me.Controls.Add(Me.Field4LinktoCmb)
        Me.Controls.Add(Me.Field3LinktoCmb)
        Me.Controls.Add(Me.Field2LinktoCmb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Field1LinktoCmb)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SaveCmd)
        Me.Controls.Add(Me.UserDefField4Lbl)
        Me.Controls.Add(Me.UserDefField3Lbl)
        Me.Controls.Add(Me.UserDefField2Lbl)
        Me.Controls.Add(Me.UserDefField1Lbl)
        Me.Controls.Add(Me.UserDefField4Txt)
        Me.Controls.Add(Me.IncludeUsr4Chk)
        Me.Controls.Add(Me.UserDefField3Txt)
        Me.Controls.Add(Me.IncludeUsr3Chk)
        Me.Controls.Add(Me.UserDefField2Txt)
        Me.Controls.Add(Me.IncludeUsr2Chk)
        Me.Controls.Add(Me.UserDefField1Txt)
        Me.Controls.Add(Me.IncludeUsr1Chk)
        Me.Controls.Add(Me.IncludeSerialNumChk)
        Me.Controls.Add(Me.IncludeManfNameChk)
        Me.Controls.Add(Me.IncludePartDescriptionChk)
        Me.Controls.Add(Me.IncludePartNumChk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "WorkOrderTravelerItemInfoFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Work Order Traveler / RMA  Item Information Box"
        Me.ResumeLayout(False)

    End Sub

End Class
