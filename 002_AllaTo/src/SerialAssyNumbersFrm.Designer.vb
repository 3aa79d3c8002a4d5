Imports System.ComponentModel
Partial Class SerialAssyNumbersFrm
#Region "Windows Form Designer generated code "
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents AutoSerializeChk As System.Windows.Forms.CheckBox
    Public WithEvents LotNumTxt As System.Windows.Forms.TextBox
    Public WithEvents RemoveCmd As System.Windows.Forms.Button
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents SaveAndClose As System.Windows.Forms.Button
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents SerialLst As System.Windows.Forms.ListBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents NumberEnteredLbl As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents NumberRequiredLbl As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents AssemblyNameLbl As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents AssemblyNumberLbl As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents CommentCmd As System.Windows.Forms.Button
    Public WithEvents AddDrawingCmd As System.Windows.Forms.Button
    Friend WithEvents CommentsRTxt As System.Windows.Forms.RichTextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents DrawingPathLbl As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.AutoSerializeChk = New System.Windows.Forms.CheckBox
        Me.LotNumTxt = New System.Windows.Forms.TextBox
        Me.RemoveCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.SaveAndClose = New System.Windows.Forms.Button
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.SerialLst = New System.Windows.Forms.ListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumberEnteredLbl = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumberRequiredLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AssemblyNameLbl = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.AssemblyNumberLbl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CommentCmd = New System.Windows.Forms.Button
        Me.AddDrawingCmd = New System.Windows.Forms.Button
        Me.CommentsRTxt = New System.Windows.Forms.RichTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.DrawingPathLbl = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'AutoSerializeChk
        '
        Me.AutoSerializeChk.BackColor = System.Drawing.SystemColors.Control
        Me.AutoSerializeChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.AutoSerializeChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoSerializeChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AutoSerializeChk.Location = New System.Drawing.Point(315, 590)
        Me.AutoSerializeChk.Name = "AutoSerializeChk"
        Me.AutoSerializeChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AutoSerializeChk.Size = New System.Drawing.Size(103, 21)
        Me.AutoSerializeChk.TabIndex = 19
        Me.AutoSerializeChk.Text = "Auto Serialize"
        '
        'LotNumTxt
        '
        Me.LotNumTxt.AcceptsReturn = True
        Me.LotNumTxt.AutoSize = False
        Me.LotNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.LotNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LotNumTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LotNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LotNumTxt.Location = New System.Drawing.Point(308, 204)
        Me.LotNumTxt.MaxLength = 25
        Me.LotNumTxt.Name = "LotNumTxt"
        Me.LotNumTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LotNumTxt.Size = New System.Drawing.Size(109, 21)
        Me.LotNumTxt.TabIndex = 17
        Me.LotNumTxt.Text = ""
        '
        'RemoveCmd
        '
        Me.RemoveCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemoveCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveCmd.Location = New System.Drawing.Point(325, 355)
        Me.RemoveCmd.Name = "RemoveCmd"
        Me.RemoveCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RemoveCmd.Size = New System.Drawing.Size(85, 25)
        Me.RemoveCmd.TabIndex = 16
        Me.RemoveCmd.Text = "Remove"
        '
        'CancelCmd
        '
        Me.CancelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCmd.Location = New System.Drawing.Point(320, 620)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelCmd.Size = New System.Drawing.Size(89, 33)
        Me.CancelCmd.TabIndex = 8
        Me.CancelCmd.Text = "Cancel"
        '
        'SaveAndClose
        '
        Me.SaveAndClose.BackColor = System.Drawing.SystemColors.Control
        Me.SaveAndClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveAndClose.Enabled = False
        Me.SaveAndClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveAndClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveAndClose.Location = New System.Drawing.Point(15, 625)
        Me.SaveAndClose.Name = "SaveAndClose"
        Me.SaveAndClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveAndClose.Size = New System.Drawing.Size(89, 29)
        Me.SaveAndClose.TabIndex = 7
        Me.SaveAndClose.Text = "Save and Close"
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.AutoSize = False
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.Location = New System.Drawing.Point(110, 590)
        Me.EnterTxt.MaxLength = 30
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnterTxt.Size = New System.Drawing.Size(189, 21)
        Me.EnterTxt.TabIndex = 5
        Me.EnterTxt.Text = ""
        '
        'SerialLst
        '
        Me.SerialLst.BackColor = System.Drawing.SystemColors.Window
        Me.SerialLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialLst.ItemHeight = 14
        Me.SerialLst.Location = New System.Drawing.Point(104, 100)
        Me.SerialLst.Name = "SerialLst"
        Me.SerialLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialLst.Size = New System.Drawing.Size(193, 284)
        Me.SerialLst.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(344, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Lot #"
        '
        'NumberEnteredLbl
        '
        Me.NumberEnteredLbl.BackColor = System.Drawing.SystemColors.Window
        Me.NumberEnteredLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumberEnteredLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NumberEnteredLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumberEnteredLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumberEnteredLbl.Location = New System.Drawing.Point(332, 148)
        Me.NumberEnteredLbl.Name = "NumberEnteredLbl"
        Me.NumberEnteredLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumberEnteredLbl.Size = New System.Drawing.Size(53, 17)
        Me.NumberEnteredLbl.TabIndex = 15
        Me.NumberEnteredLbl.Text = "0"
        Me.NumberEnteredLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(336, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(53, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Entered"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(336, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(53, 17)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Number"
        '
        'NumberRequiredLbl
        '
        Me.NumberRequiredLbl.BackColor = System.Drawing.SystemColors.Window
        Me.NumberRequiredLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumberRequiredLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NumberRequiredLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumberRequiredLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumberRequiredLbl.Location = New System.Drawing.Point(20, 144)
        Me.NumberRequiredLbl.Name = "NumberRequiredLbl"
        Me.NumberRequiredLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumberRequiredLbl.Size = New System.Drawing.Size(53, 17)
        Me.NumberRequiredLbl.TabIndex = 12
        Me.NumberRequiredLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(20, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(53, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Required"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(30, 570)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(350, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "After ALL Numbers have been Entered Press Save and Close"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(55, 550)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(317, 21)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Enter Serial Number Followed the Enter key"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(53, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Number"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(160, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Assembly Name"
        '
        'AssemblyNameLbl
        '
        Me.AssemblyNameLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AssemblyNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssemblyNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssemblyNameLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssemblyNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.AssemblyNameLbl.Location = New System.Drawing.Point(8, 72)
        Me.AssemblyNameLbl.Name = "AssemblyNameLbl"
        Me.AssemblyNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssemblyNameLbl.Size = New System.Drawing.Size(393, 17)
        Me.AssemblyNameLbl.TabIndex = 3
        Me.AssemblyNameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(332, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(65, 57)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 20
        Me.Image1.TabStop = False
        '
        'AssemblyNumberLbl
        '
        Me.AssemblyNumberLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AssemblyNumberLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssemblyNumberLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssemblyNumberLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssemblyNumberLbl.ForeColor = System.Drawing.Color.Blue
        Me.AssemblyNumberLbl.Location = New System.Drawing.Point(100, 20)
        Me.AssemblyNumberLbl.Name = "AssemblyNumberLbl"
        Me.AssemblyNumberLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssemblyNumberLbl.Size = New System.Drawing.Size(201, 17)
        Me.AssemblyNumberLbl.TabIndex = 1
        Me.AssemblyNumberLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(156, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Assembly Number"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 665)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(410, 10)
        Me.ProgressBar1.TabIndex = 21
        Me.ProgressBar1.Visible = False
        '
        'CommentCmd
        '
        Me.CommentCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CommentCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommentCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommentCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommentCmd.Location = New System.Drawing.Point(325, 320)
        Me.CommentCmd.Name = "CommentCmd"
        Me.CommentCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommentCmd.Size = New System.Drawing.Size(85, 25)
        Me.CommentCmd.TabIndex = 22
        Me.CommentCmd.Text = "Add Comment"
        '
        'AddDrawingCmd
        '
        Me.AddDrawingCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddDrawingCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDrawingCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDrawingCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddDrawingCmd.Location = New System.Drawing.Point(325, 285)
        Me.AddDrawingCmd.Name = "AddDrawingCmd"
        Me.AddDrawingCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddDrawingCmd.Size = New System.Drawing.Size(85, 25)
        Me.AddDrawingCmd.TabIndex = 23
        Me.AddDrawingCmd.Text = "Add Drawing"
        '
        'CommentsRTxt
        '
        Me.CommentsRTxt.Location = New System.Drawing.Point(20, 405)
        Me.CommentsRTxt.Name = "CommentsRTxt"
        Me.CommentsRTxt.ReadOnly = True
        Me.CommentsRTxt.Size = New System.Drawing.Size(385, 100)
        Me.CommentsRTxt.TabIndex = 38
        Me.CommentsRTxt.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(180, 390)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(60, 15)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Comment"
        '
        'DrawingPathLbl
        '
        Me.DrawingPathLbl.BackColor = System.Drawing.SystemColors.Window
        Me.DrawingPathLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DrawingPathLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DrawingPathLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DrawingPathLbl.ForeColor = System.Drawing.Color.Blue
        Me.DrawingPathLbl.Location = New System.Drawing.Point(10, 520)
        Me.DrawingPathLbl.Name = "DrawingPathLbl"
        Me.DrawingPathLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DrawingPathLbl.Size = New System.Drawing.Size(410, 17)
        Me.DrawingPathLbl.TabIndex = 40
        Me.DrawingPathLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(170, 505)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(75, 15)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Drawing Path"
        '
        'SerialAssyNumbersFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(429, 690)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DrawingPathLbl)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CommentsRTxt)
        Me.Controls.Add(Me.AddDrawingCmd)
        Me.Controls.Add(Me.CommentCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.AutoSerializeChk)
        Me.Controls.Add(Me.LotNumTxt)
        Me.Controls.Add(Me.RemoveCmd)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SaveAndClose)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.SerialLst)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.NumberEnteredLbl)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NumberRequiredLbl)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AssemblyNameLbl)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.AssemblyNumberLbl)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "SerialAssyNumbersFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enter Serial Number Menu"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
