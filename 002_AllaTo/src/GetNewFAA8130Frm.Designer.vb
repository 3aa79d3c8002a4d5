<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetNewFAA8130Frm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Field1Txt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Field3Txt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CompanyNameLbl As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Field5Txt As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Field7Lbl As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Field8Lbl As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Field9Txt As System.Windows.Forms.TextBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Field10Lbl As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Field12Lbl As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Field13Txt As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Field14AChk As System.Windows.Forms.CheckBox
    Friend WithEvents Field14BChk As System.Windows.Forms.CheckBox
    Friend WithEvents Field19AChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Field20Image As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Field21Txt As System.Windows.Forms.TextBox
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Field16Txt As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Field17Cmb As System.Windows.Forms.ComboBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Field18Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Field23Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Field15Image As System.Windows.Forms.PictureBox
    Friend WithEvents Field22Cmb As System.Windows.Forms.ComboBox
    Friend WithEvents SaveAndCloseCmd As System.Windows.Forms.Button
    Friend WithEvents CompanyAddressLbl As System.Windows.Forms.Label
    Friend WithEvents Field6Txt As System.Windows.Forms.TextBox
    Public WithEvents Field18Txt As System.Windows.Forms.TextBox
    Public WithEvents Field23Txt As System.Windows.Forms.TextBox
    Friend WithEvents Field19bChk As System.Windows.Forms.CheckBox
    Friend WithEvents Field11Lbl As System.Windows.Forms.RichTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Field1Txt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Field3Txt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CompanyAddressLbl = New System.Windows.Forms.Label
        Me.CompanyNameLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Field5Txt = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Field6Txt = New System.Windows.Forms.TextBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Field7Lbl = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Field8Lbl = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Field9Txt = New System.Windows.Forms.TextBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Field10Lbl = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Field11Lbl = New System.Windows.Forms.RichTextBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Field12Lbl = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Field13Txt = New System.Windows.Forms.RichTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Field14BChk = New System.Windows.Forms.CheckBox
        Me.Field14AChk = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Field19bChk = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Field19AChk = New System.Windows.Forms.CheckBox
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Field20Image = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Field21Txt = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Field15Image = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Field16Txt = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Field17Cmb = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Field18Date = New System.Windows.Forms.DateTimePicker
        Me.Label30 = New System.Windows.Forms.Label
        Me.Field18Txt = New System.Windows.Forms.TextBox
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Field22Cmb = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Field23Date = New System.Windows.Forms.DateTimePicker
        Me.Label32 = New System.Windows.Forms.Label
        Me.Field23Txt = New System.Windows.Forms.TextBox
        Me.SaveAndCloseCmd = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Field1Txt)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(180, 65)
        Me.Panel1.TabIndex = 4
        '
        'Field1Txt
        '
        Me.Field1Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Field1Txt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field1Txt.Location = New System.Drawing.Point(10, 35)
        Me.Field1Txt.MaxLength = 20
        Me.Field1Txt.Name = "Field1Txt"
        Me.Field1Txt.Size = New System.Drawing.Size(155, 20)
        Me.Field1Txt.TabIndex = 4
        Me.Field1Txt.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(35, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Authority/Country:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "1. Approving National Aviation"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(180, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(615, 65)
        Me.Panel2.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(110, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(365, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "FAA Form 8130-3, AIRWORTHINESS APPROVAL TAG"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(535, 35)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "AUTHORIZED RELEASE CERTIFICATE"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "2."
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Field3Txt)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Location = New System.Drawing.Point(795, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(180, 65)
        Me.Panel3.TabIndex = 6
        '
        'Field3Txt
        '
        Me.Field3Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Field3Txt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field3Txt.Location = New System.Drawing.Point(10, 35)
        Me.Field3Txt.MaxLength = 20
        Me.Field3Txt.Name = "Field3Txt"
        Me.Field3Txt.Size = New System.Drawing.Size(155, 20)
        Me.Field3Txt.TabIndex = 4
        Me.Field3Txt.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "3. Form Tracking Number:"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.CompanyAddressLbl)
        Me.Panel4.Controls.Add(Me.CompanyNameLbl)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Location = New System.Drawing.Point(0, 65)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(795, 65)
        Me.Panel4.TabIndex = 7
        '
        'CompanyAddressLbl
        '
        Me.CompanyAddressLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CompanyAddressLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompanyAddressLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyAddressLbl.ForeColor = System.Drawing.Color.Blue
        Me.CompanyAddressLbl.Location = New System.Drawing.Point(10, 35)
        Me.CompanyAddressLbl.Name = "CompanyAddressLbl"
        Me.CompanyAddressLbl.Size = New System.Drawing.Size(775, 20)
        Me.CompanyAddressLbl.TabIndex = 4
        Me.CompanyAddressLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompanyNameLbl
        '
        Me.CompanyNameLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CompanyNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompanyNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.CompanyNameLbl.Location = New System.Drawing.Point(185, 5)
        Me.CompanyNameLbl.Name = "CompanyNameLbl"
        Me.CompanyNameLbl.Size = New System.Drawing.Size(600, 25)
        Me.CompanyNameLbl.TabIndex = 3
        Me.CompanyNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(185, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "4. Organization Name and Address"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Field5Txt)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Location = New System.Drawing.Point(795, 65)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(180, 65)
        Me.Panel5.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 11)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Number:"
        '
        'Field5Txt
        '
        Me.Field5Txt.BackColor = System.Drawing.SystemColors.Window
        Me.Field5Txt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field5Txt.Location = New System.Drawing.Point(10, 35)
        Me.Field5Txt.MaxLength = 20
        Me.Field5Txt.Name = "Field5Txt"
        Me.Field5Txt.ReadOnly = True
        Me.Field5Txt.Size = New System.Drawing.Size(155, 20)
        Me.Field5Txt.TabIndex = 4
        Me.Field5Txt.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "5. Work Order/Contract/Invoice"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Location = New System.Drawing.Point(0, 130)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(60, 20)
        Me.Panel6.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 15)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "6. Item"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Location = New System.Drawing.Point(60, 130)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(210, 20)
        Me.Panel7.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "7.        Description:"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Location = New System.Drawing.Point(270, 130)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(165, 20)
        Me.Panel8.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(15, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 15)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "8.      Part Number:"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Location = New System.Drawing.Point(435, 130)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(175, 20)
        Me.Panel9.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(15, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "9.            Eligibilitiy: *"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label15)
        Me.Panel10.Location = New System.Drawing.Point(610, 130)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(90, 20)
        Me.Panel10.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 15)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "10.    Quantity:"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Location = New System.Drawing.Point(700, 130)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(145, 20)
        Me.Panel11.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(135, 15)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "11. Serial/Batch Number:"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label17)
        Me.Panel12.Location = New System.Drawing.Point(845, 130)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(130, 20)
        Me.Panel12.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 15)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "12.     Status/Work:"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Field6Txt)
        Me.Panel13.Location = New System.Drawing.Point(0, 150)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(60, 40)
        Me.Panel13.TabIndex = 16
        '
        'Field6Txt
        '
        Me.Field6Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Field6Txt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field6Txt.Location = New System.Drawing.Point(10, 9)
        Me.Field6Txt.MaxLength = 20
        Me.Field6Txt.Name = "Field6Txt"
        Me.Field6Txt.Size = New System.Drawing.Size(35, 20)
        Me.Field6Txt.TabIndex = 18
        Me.Field6Txt.Text = ""
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Field7Lbl)
        Me.Panel14.Location = New System.Drawing.Point(60, 150)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(210, 40)
        Me.Panel14.TabIndex = 17
        '
        'Field7Lbl
        '
        Me.Field7Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.Field7Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field7Lbl.Font = New System.Drawing.Font("Arial Narrow", 7.25!)
        Me.Field7Lbl.ForeColor = System.Drawing.Color.Blue
        Me.Field7Lbl.Location = New System.Drawing.Point(5, 10)
        Me.Field7Lbl.Name = "Field7Lbl"
        Me.Field7Lbl.Size = New System.Drawing.Size(200, 20)
        Me.Field7Lbl.TabIndex = 2
        Me.Field7Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Field8Lbl)
        Me.Panel15.Location = New System.Drawing.Point(270, 150)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(165, 40)
        Me.Panel15.TabIndex = 18
        '
        'Field8Lbl
        '
        Me.Field8Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.Field8Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field8Lbl.Font = New System.Drawing.Font("Arial Narrow", 7.25!)
        Me.Field8Lbl.ForeColor = System.Drawing.Color.Blue
        Me.Field8Lbl.Location = New System.Drawing.Point(5, 10)
        Me.Field8Lbl.Name = "Field8Lbl"
        Me.Field8Lbl.Size = New System.Drawing.Size(155, 20)
        Me.Field8Lbl.TabIndex = 20
        Me.Field8Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Field9Txt)
        Me.Panel16.Location = New System.Drawing.Point(435, 150)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(175, 40)
        Me.Panel16.TabIndex = 19
        '
        'Field9Txt
        '
        Me.Field9Txt.BackColor = System.Drawing.Color.LightYellow
        Me.Field9Txt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field9Txt.Location = New System.Drawing.Point(9, 9)
        Me.Field9Txt.MaxLength = 20
        Me.Field9Txt.Name = "Field9Txt"
        Me.Field9Txt.Size = New System.Drawing.Size(155, 20)
        Me.Field9Txt.TabIndex = 5
        Me.Field9Txt.Text = ""
        Me.Field9Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Field10Lbl)
        Me.Panel17.Location = New System.Drawing.Point(610, 150)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(90, 40)
        Me.Panel17.TabIndex = 20
        '
        'Field10Lbl
        '
        Me.Field10Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.Field10Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field10Lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field10Lbl.ForeColor = System.Drawing.Color.Blue
        Me.Field10Lbl.Location = New System.Drawing.Point(15, 9)
        Me.Field10Lbl.Name = "Field10Lbl"
        Me.Field10Lbl.Size = New System.Drawing.Size(59, 20)
        Me.Field10Lbl.TabIndex = 22
        Me.Field10Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Field11Lbl)
        Me.Panel18.Location = New System.Drawing.Point(700, 150)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(145, 40)
        Me.Panel18.TabIndex = 144
        '
        'Field11Lbl
        '
        Me.Field11Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.Field11Lbl.ForeColor = System.Drawing.Color.Blue
        Me.Field11Lbl.Location = New System.Drawing.Point(1, 4)
        Me.Field11Lbl.Name = "Field11Lbl"
        Me.Field11Lbl.ReadOnly = True
        Me.Field11Lbl.Size = New System.Drawing.Size(140, 30)
        Me.Field11Lbl.TabIndex = 143
        Me.Field11Lbl.Text = ""
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Field12Lbl)
        Me.Panel19.Location = New System.Drawing.Point(845, 150)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(130, 40)
        Me.Panel19.TabIndex = 145
        '
        'Field12Lbl
        '
        Me.Field12Lbl.BackColor = System.Drawing.SystemColors.Window
        Me.Field12Lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field12Lbl.Font = New System.Drawing.Font("Arial Narrow", 7.25!)
        Me.Field12Lbl.ForeColor = System.Drawing.Color.Blue
        Me.Field12Lbl.Location = New System.Drawing.Point(5, 8)
        Me.Field12Lbl.Name = "Field12Lbl"
        Me.Field12Lbl.Size = New System.Drawing.Size(115, 20)
        Me.Field12Lbl.TabIndex = 23
        Me.Field12Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Field13Txt)
        Me.Panel20.Controls.Add(Me.Label18)
        Me.Panel20.Location = New System.Drawing.Point(0, 190)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(975, 185)
        Me.Panel20.TabIndex = 146
        '
        'Field13Txt
        '
        Me.Field13Txt.BackColor = System.Drawing.Color.LightYellow
        Me.Field13Txt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Field13Txt.Location = New System.Drawing.Point(10, 20)
        Me.Field13Txt.Name = "Field13Txt"
        Me.Field13Txt.Size = New System.Drawing.Size(955, 150)
        Me.Field13Txt.TabIndex = 145
        Me.Field13Txt.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(5, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 15)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "13. Remarks"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Field14BChk)
        Me.Panel21.Controls.Add(Me.Field14AChk)
        Me.Panel21.Controls.Add(Me.Label19)
        Me.Panel21.Location = New System.Drawing.Point(0, 375)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(485, 90)
        Me.Panel21.TabIndex = 147
        '
        'Field14BChk
        '
        Me.Field14BChk.Location = New System.Drawing.Point(50, 55)
        Me.Field14BChk.Name = "Field14BChk"
        Me.Field14BChk.Size = New System.Drawing.Size(350, 15)
        Me.Field14BChk.TabIndex = 5
        Me.Field14BChk.Text = "Non-approved design data specified in Block 13."
        '
        'Field14AChk
        '
        Me.Field14AChk.Location = New System.Drawing.Point(50, 30)
        Me.Field14AChk.Name = "Field14AChk"
        Me.Field14AChk.Size = New System.Drawing.Size(350, 15)
        Me.Field14AChk.TabIndex = 4
        Me.Field14AChk.Text = "Approved design data and are in a condition for safe operation."
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(5, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(385, 15)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "14. Certifies the items identified above were manufactured in conformity to:"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label24)
        Me.Panel22.Controls.Add(Me.Label23)
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Controls.Add(Me.Label21)
        Me.Panel22.Controls.Add(Me.Field19bChk)
        Me.Panel22.Controls.Add(Me.Label20)
        Me.Panel22.Controls.Add(Me.Field19AChk)
        Me.Panel22.Location = New System.Drawing.Point(485, 375)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(490, 90)
        Me.Panel22.TabIndex = 148
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(25, 70)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(420, 15)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "return to service."
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(25, 55)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(420, 15)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Federal Regulations, part 43 and in respect to that work, the items are approved for"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(25, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(420, 15)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "and described in Block 13 was accomplished in accordance with Title 14, Code of"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(25, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(420, 15)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Certifies that unless otherwise specified in Block 13, the work identified in Block 12"
        '
        'Field19bChk
        '
        Me.Field19bChk.Location = New System.Drawing.Point(260, 5)
        Me.Field19bChk.Name = "Field19bChk"
        Me.Field19bChk.Size = New System.Drawing.Size(215, 15)
        Me.Field19bChk.TabIndex = 5
        Me.Field19bChk.Text = "Other regulation specified in Block 13"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(0, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 15)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "19."
        '
        'Field19AChk
        '
        Me.Field19AChk.Location = New System.Drawing.Point(50, 5)
        Me.Field19AChk.Name = "Field19AChk"
        Me.Field19AChk.Size = New System.Drawing.Size(180, 15)
        Me.Field19AChk.TabIndex = 0
        Me.Field19AChk.Text = "14 CFR 43.9 Return to Service"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Field20Image)
        Me.Panel23.Controls.Add(Me.Label25)
        Me.Panel23.Location = New System.Drawing.Point(485, 465)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(320, 55)
        Me.Panel23.TabIndex = 149
        '
        'Field20Image
        '
        Me.Field20Image.Location = New System.Drawing.Point(15, 15)
        Me.Field20Image.Name = "Field20Image"
        Me.Field20Image.Size = New System.Drawing.Size(300, 35)
        Me.Field20Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Field20Image.TabIndex = 153
        Me.Field20Image.TabStop = False
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(135, 15)
        Me.Label25.TabIndex = 152
        Me.Label25.Text = "20. Authorized Signature:"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Field21Txt)
        Me.Panel24.Controls.Add(Me.Label26)
        Me.Panel24.Location = New System.Drawing.Point(805, 465)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(170, 55)
        Me.Panel24.TabIndex = 150
        '
        'Field21Txt
        '
        Me.Field21Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Field21Txt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field21Txt.Location = New System.Drawing.Point(5, 20)
        Me.Field21Txt.MaxLength = 20
        Me.Field21Txt.Name = "Field21Txt"
        Me.Field21Txt.Size = New System.Drawing.Size(155, 20)
        Me.Field21Txt.TabIndex = 155
        Me.Field21Txt.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(155, 15)
        Me.Label26.TabIndex = 154
        Me.Label26.Text = "21. Approval/Certificate No.:"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Field15Image)
        Me.Panel25.Controls.Add(Me.Label27)
        Me.Panel25.Location = New System.Drawing.Point(0, 465)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(320, 55)
        Me.Panel25.TabIndex = 151
        '
        'Field15Image
        '
        Me.Field15Image.Location = New System.Drawing.Point(15, 15)
        Me.Field15Image.Name = "Field15Image"
        Me.Field15Image.Size = New System.Drawing.Size(300, 35)
        Me.Field15Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Field15Image.TabIndex = 153
        Me.Field15Image.TabStop = False
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(135, 15)
        Me.Label27.TabIndex = 152
        Me.Label27.Text = "15. Authorized Signature:"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Field16Txt)
        Me.Panel26.Controls.Add(Me.Label28)
        Me.Panel26.Location = New System.Drawing.Point(320, 465)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(165, 55)
        Me.Panel26.TabIndex = 152
        '
        'Field16Txt
        '
        Me.Field16Txt.BackColor = System.Drawing.Color.LightYellow
        Me.Field16Txt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field16Txt.Location = New System.Drawing.Point(5, 20)
        Me.Field16Txt.MaxLength = 20
        Me.Field16Txt.Name = "Field16Txt"
        Me.Field16Txt.Size = New System.Drawing.Size(155, 20)
        Me.Field16Txt.TabIndex = 155
        Me.Field16Txt.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(165, 15)
        Me.Label28.TabIndex = 154
        Me.Label28.Text = "16. Approval/Authorization No.:"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Field17Cmb)
        Me.Panel27.Controls.Add(Me.Label29)
        Me.Panel27.Location = New System.Drawing.Point(0, 520)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(320, 55)
        Me.Panel27.TabIndex = 153
        '
        'Field17Cmb
        '
        Me.Field17Cmb.BackColor = System.Drawing.Color.LightYellow
        Me.Field17Cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Field17Cmb.Location = New System.Drawing.Point(25, 20)
        Me.Field17Cmb.Name = "Field17Cmb"
        Me.Field17Cmb.Size = New System.Drawing.Size(260, 21)
        Me.Field17Cmb.TabIndex = 153
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(165, 15)
        Me.Label29.TabIndex = 152
        Me.Label29.Text = "17. Name (Typed or Printed):"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Field18Date)
        Me.Panel28.Controls.Add(Me.Label30)
        Me.Panel28.Controls.Add(Me.Field18Txt)
        Me.Panel28.Location = New System.Drawing.Point(320, 520)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(165, 55)
        Me.Panel28.TabIndex = 154
        '
        'Field18Date
        '
        Me.Field18Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Field18Date.Location = New System.Drawing.Point(30, 20)
        Me.Field18Date.Name = "Field18Date"
        Me.Field18Date.Size = New System.Drawing.Size(90, 20)
        Me.Field18Date.TabIndex = 155
        Me.Field18Date.Visible = False
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 15)
        Me.Label30.TabIndex = 154
        Me.Label30.Text = "18. Date (m/d/y):"
        '
        'Field18Txt
        '
        Me.Field18Txt.AutoSize = False
        Me.Field18Txt.BackColor = System.Drawing.Color.LightYellow
        Me.Field18Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Field18Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field18Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Field18Txt.Location = New System.Drawing.Point(30, 20)
        Me.Field18Txt.MaxLength = 10
        Me.Field18Txt.Name = "Field18Txt"
        Me.Field18Txt.ReadOnly = True
        Me.Field18Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Field18Txt.Size = New System.Drawing.Size(90, 21)
        Me.Field18Txt.TabIndex = 156
        Me.Field18Txt.Text = ""
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Field22Cmb)
        Me.Panel29.Controls.Add(Me.Label31)
        Me.Panel29.Location = New System.Drawing.Point(485, 520)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(320, 55)
        Me.Panel29.TabIndex = 155
        '
        'Field22Cmb
        '
        Me.Field22Cmb.BackColor = System.Drawing.Color.LightYellow
        Me.Field22Cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Field22Cmb.Location = New System.Drawing.Point(30, 20)
        Me.Field22Cmb.Name = "Field22Cmb"
        Me.Field22Cmb.Size = New System.Drawing.Size(260, 21)
        Me.Field22Cmb.TabIndex = 153
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 15)
        Me.Label31.TabIndex = 152
        Me.Label31.Text = "22. Name (Typed or Printed):"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Field23Date)
        Me.Panel30.Controls.Add(Me.Label32)
        Me.Panel30.Controls.Add(Me.Field23Txt)
        Me.Panel30.Location = New System.Drawing.Point(805, 520)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(170, 55)
        Me.Panel30.TabIndex = 156
        '
        'Field23Date
        '
        Me.Field23Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Field23Date.Location = New System.Drawing.Point(30, 20)
        Me.Field23Date.Name = "Field23Date"
        Me.Field23Date.Size = New System.Drawing.Size(90, 20)
        Me.Field23Date.TabIndex = 155
        Me.Field23Date.Visible = False
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(115, 15)
        Me.Label32.TabIndex = 154
        Me.Label32.Text = "23. Date (m/d/y):"
        '
        'Field23Txt
        '
        Me.Field23Txt.AutoSize = False
        Me.Field23Txt.BackColor = System.Drawing.Color.LightYellow
        Me.Field23Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Field23Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field23Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Field23Txt.Location = New System.Drawing.Point(30, 20)
        Me.Field23Txt.MaxLength = 10
        Me.Field23Txt.Name = "Field23Txt"
        Me.Field23Txt.ReadOnly = True
        Me.Field23Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Field23Txt.Size = New System.Drawing.Size(90, 21)
        Me.Field23Txt.TabIndex = 157
        Me.Field23Txt.Text = ""
        '
        'SaveAndCloseCmd
        '
        Me.SaveAndCloseCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveAndCloseCmd.Location = New System.Drawing.Point(380, 605)
        Me.SaveAndCloseCmd.Name = "SaveAndCloseCmd"
        Me.SaveAndCloseCmd.Size = New System.Drawing.Size(205, 40)
        Me.SaveAndCloseCmd.TabIndex = 157
        Me.SaveAndCloseCmd.Text = "Save and Close"
        '
        'GetNewFAA8130Frm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(977, 673)
        Me.Controls.Add(Me.SaveAndCloseCmd)
        Me.Controls.Add(Me.Panel30)
        Me.Controls.Add(Me.Panel29)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "GetNewFAA8130Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GetNewFAA8130Frm"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
