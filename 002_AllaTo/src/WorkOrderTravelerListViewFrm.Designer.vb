<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkOrderTravelerListViewFrm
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

    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents TravelerInfoFrame As System.Windows.Forms.GroupBox
    Friend WithEvents CustomerOrderNumLbl As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SerialNumLbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField4Lbl_Info As System.Windows.Forms.Label
    Friend WithEvents UserDefField3Lbl_Info As System.Windows.Forms.Label
    Friend WithEvents UserDefField2Lbl_Info As System.Windows.Forms.Label
    Friend WithEvents UserDefField1Lbl_Info As System.Windows.Forms.Label
    Friend WithEvents WOTotalHours As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents WOTotalCostLbl As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents WODateClosedLbl As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents WOComment As System.Windows.Forms.RichTextBox
    Friend WithEvents DueDateLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TravelerDateCreatedLbl As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TravelerNameLbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField4Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField3Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField2Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField1Lbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents SerialNumLbl1 As System.Windows.Forms.Label
    Friend WithEvents TravelerItemComment As System.Windows.Forms.RichTextBox
    Friend WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Friend WithEvents StockNumLbl As System.Windows.Forms.Label
    Friend WithEvents QtyLbl As System.Windows.Forms.Label
    Friend WithEvents RevNumLbl As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ViewTravelerCmd As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.TravelerInfoFrame = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RevNumLbl = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.QtyLbl = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TravelerItemComment = New System.Windows.Forms.RichTextBox
        Me.SerialNumLbl1 = New System.Windows.Forms.Label
        Me.CustomerOrderNumLbl = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SerialNumLbl = New System.Windows.Forms.Label
        Me.UserDefField4Lbl_Info = New System.Windows.Forms.Label
        Me.UserDefField3Lbl_Info = New System.Windows.Forms.Label
        Me.UserDefField2Lbl_Info = New System.Windows.Forms.Label
        Me.UserDefField1Lbl_Info = New System.Windows.Forms.Label
        Me.WOTotalHours = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.WOTotalCostLbl = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.WODateClosedLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.WOComment = New System.Windows.Forms.RichTextBox
        Me.DueDateLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TravelerDateCreatedLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TravelerNameLbl = New System.Windows.Forms.Label
        Me.UserDefField4Lbl = New System.Windows.Forms.Label
        Me.UserDefField3Lbl = New System.Windows.Forms.Label
        Me.UserDefField2Lbl = New System.Windows.Forms.Label
        Me.UserDefField1Lbl = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ViewTravelerCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TravelerInfoFrame.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(5, 5)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.Size = New System.Drawing.Size(985, 335)
        Me.DBGrid1.TabIndex = 87
        '
        'TravelerInfoFrame
        '
        Me.TravelerInfoFrame.Controls.Add(Me.GroupBox1)
        Me.TravelerInfoFrame.Controls.Add(Me.Label3)
        Me.TravelerInfoFrame.Controls.Add(Me.TravelerItemComment)
        Me.TravelerInfoFrame.Controls.Add(Me.SerialNumLbl1)
        Me.TravelerInfoFrame.Controls.Add(Me.CustomerOrderNumLbl)
        Me.TravelerInfoFrame.Controls.Add(Me.Label12)
        Me.TravelerInfoFrame.Controls.Add(Me.Label7)
        Me.TravelerInfoFrame.Controls.Add(Me.SerialNumLbl)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField4Lbl_Info)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField3Lbl_Info)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField2Lbl_Info)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField1Lbl_Info)
        Me.TravelerInfoFrame.Controls.Add(Me.WOTotalHours)
        Me.TravelerInfoFrame.Controls.Add(Me.Label11)
        Me.TravelerInfoFrame.Controls.Add(Me.WOTotalCostLbl)
        Me.TravelerInfoFrame.Controls.Add(Me.Label10)
        Me.TravelerInfoFrame.Controls.Add(Me.WODateClosedLbl)
        Me.TravelerInfoFrame.Controls.Add(Me.Label9)
        Me.TravelerInfoFrame.Controls.Add(Me.WOComment)
        Me.TravelerInfoFrame.Controls.Add(Me.DueDateLbl)
        Me.TravelerInfoFrame.Controls.Add(Me.Label5)
        Me.TravelerInfoFrame.Controls.Add(Me.TravelerDateCreatedLbl)
        Me.TravelerInfoFrame.Controls.Add(Me.Label6)
        Me.TravelerInfoFrame.Controls.Add(Me.Label2)
        Me.TravelerInfoFrame.Controls.Add(Me.TravelerNameLbl)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField4Lbl)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField3Lbl)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField2Lbl)
        Me.TravelerInfoFrame.Controls.Add(Me.UserDefField1Lbl)
        Me.TravelerInfoFrame.Location = New System.Drawing.Point(0, 350)
        Me.TravelerInfoFrame.Name = "TravelerInfoFrame"
        Me.TravelerInfoFrame.Size = New System.Drawing.Size(990, 225)
        Me.TravelerInfoFrame.TabIndex = 108
        Me.TravelerInfoFrame.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RevNumLbl)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.QtyLbl)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.StockNumLbl)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.PartDescriptionLbl)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(550, 95)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(425, 125)
        Me.GroupBox1.TabIndex = 154
        Me.GroupBox1.TabStop = False
        '
        'RevNumLbl
        '
        Me.RevNumLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.RevNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RevNumLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RevNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.RevNumLbl.Location = New System.Drawing.Point(265, 65)
        Me.RevNumLbl.Name = "RevNumLbl"
        Me.RevNumLbl.Size = New System.Drawing.Size(65, 20)
        Me.RevNumLbl.TabIndex = 162
        Me.RevNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(270, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(55, 15)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "Rev #"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QtyLbl
        '
        Me.QtyLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.QtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyLbl.ForeColor = System.Drawing.Color.Blue
        Me.QtyLbl.Location = New System.Drawing.Point(190, 65)
        Me.QtyLbl.Name = "QtyLbl"
        Me.QtyLbl.Size = New System.Drawing.Size(65, 20)
        Me.QtyLbl.TabIndex = 160
        Me.QtyLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(195, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(55, 15)
        Me.Label16.TabIndex = 159
        Me.Label16.Text = "Qty"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(70, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(50, 15)
        Me.Label14.TabIndex = 158
        Me.Label14.Text = "Stock #"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StockNumLbl
        '
        Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.StockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StockNumLbl.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.StockNumLbl.Location = New System.Drawing.Point(10, 65)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.Size = New System.Drawing.Size(175, 20)
        Me.StockNumLbl.TabIndex = 157
        Me.StockNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(140, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(130, 15)
        Me.Label8.TabIndex = 156
        Me.Label8.Text = "Item Description"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.PartDescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartDescriptionLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartDescriptionLbl.ForeColor = System.Drawing.Color.Blue
        Me.PartDescriptionLbl.Location = New System.Drawing.Point(10, 25)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.PartDescriptionLbl.Size = New System.Drawing.Size(410, 20)
        Me.PartDescriptionLbl.TabIndex = 155
        Me.PartDescriptionLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Location = New System.Drawing.Point(340, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(75, 65)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 154
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(350, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(130, 15)
        Me.Label3.TabIndex = 152
        Me.Label3.Text = "Traveler Item  Comment"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TravelerItemComment
        '
        Me.TravelerItemComment.BackColor = System.Drawing.SystemColors.Menu
        Me.TravelerItemComment.ForeColor = System.Drawing.Color.Blue
        Me.TravelerItemComment.Location = New System.Drawing.Point(280, 105)
        Me.TravelerItemComment.Name = "TravelerItemComment"
        Me.TravelerItemComment.ReadOnly = True
        Me.TravelerItemComment.Size = New System.Drawing.Size(260, 70)
        Me.TravelerItemComment.TabIndex = 151
        Me.TravelerItemComment.Text = ""
        '
        'SerialNumLbl1
        '
        Me.SerialNumLbl1.BackColor = System.Drawing.SystemColors.Menu
        Me.SerialNumLbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SerialNumLbl1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialNumLbl1.ForeColor = System.Drawing.Color.Blue
        Me.SerialNumLbl1.Location = New System.Drawing.Point(800, 25)
        Me.SerialNumLbl1.Name = "SerialNumLbl1"
        Me.SerialNumLbl1.Size = New System.Drawing.Size(175, 20)
        Me.SerialNumLbl1.TabIndex = 150
        Me.SerialNumLbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustomerOrderNumLbl
        '
        Me.CustomerOrderNumLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.CustomerOrderNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomerOrderNumLbl.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerOrderNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.CustomerOrderNumLbl.Location = New System.Drawing.Point(305, 25)
        Me.CustomerOrderNumLbl.Name = "CustomerOrderNumLbl"
        Me.CustomerOrderNumLbl.Size = New System.Drawing.Size(130, 20)
        Me.CustomerOrderNumLbl.TabIndex = 149
        Me.CustomerOrderNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(325, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 15)
        Me.Label12.TabIndex = 148
        Me.Label12.Text = "Customer Order #"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(95, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(100, 15)
        Me.Label7.TabIndex = 144
        Me.Label7.Text = "Traveler Comment"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SerialNumLbl
        '
        Me.SerialNumLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SerialNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SerialNumLbl.Location = New System.Drawing.Point(860, 10)
        Me.SerialNumLbl.Name = "SerialNumLbl"
        Me.SerialNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialNumLbl.Size = New System.Drawing.Size(50, 15)
        Me.SerialNumLbl.TabIndex = 143
        Me.SerialNumLbl.Text = "Serial #"
        Me.SerialNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserDefField4Lbl_Info
        '
        Me.UserDefField4Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
        Me.UserDefField4Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserDefField4Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserDefField4Lbl_Info.ForeColor = System.Drawing.Color.Blue
        Me.UserDefField4Lbl_Info.Location = New System.Drawing.Point(740, 65)
        Me.UserDefField4Lbl_Info.Name = "UserDefField4Lbl_Info"
        Me.UserDefField4Lbl_Info.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField4Lbl_Info.TabIndex = 134
        Me.UserDefField4Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserDefField3Lbl_Info
        '
        Me.UserDefField3Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
        Me.UserDefField3Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserDefField3Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserDefField3Lbl_Info.ForeColor = System.Drawing.Color.Blue
        Me.UserDefField3Lbl_Info.Location = New System.Drawing.Point(495, 65)
        Me.UserDefField3Lbl_Info.Name = "UserDefField3Lbl_Info"
        Me.UserDefField3Lbl_Info.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField3Lbl_Info.TabIndex = 132
        Me.UserDefField3Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserDefField2Lbl_Info
        '
        Me.UserDefField2Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
        Me.UserDefField2Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserDefField2Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserDefField2Lbl_Info.ForeColor = System.Drawing.Color.Blue
        Me.UserDefField2Lbl_Info.Location = New System.Drawing.Point(250, 65)
        Me.UserDefField2Lbl_Info.Name = "UserDefField2Lbl_Info"
        Me.UserDefField2Lbl_Info.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField2Lbl_Info.TabIndex = 130
        Me.UserDefField2Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserDefField1Lbl_Info
        '
        Me.UserDefField1Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
        Me.UserDefField1Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserDefField1Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserDefField1Lbl_Info.ForeColor = System.Drawing.Color.Blue
        Me.UserDefField1Lbl_Info.Location = New System.Drawing.Point(10, 65)
        Me.UserDefField1Lbl_Info.Name = "UserDefField1Lbl_Info"
        Me.UserDefField1Lbl_Info.Size = New System.Drawing.Size(235, 20)
        Me.UserDefField1Lbl_Info.TabIndex = 128
        Me.UserDefField1Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WOTotalHours
        '
        Me.WOTotalHours.BackColor = System.Drawing.SystemColors.Menu
        Me.WOTotalHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WOTotalHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WOTotalHours.ForeColor = System.Drawing.Color.Blue
        Me.WOTotalHours.Location = New System.Drawing.Point(655, 25)
        Me.WOTotalHours.Name = "WOTotalHours"
        Me.WOTotalHours.Size = New System.Drawing.Size(65, 20)
        Me.WOTotalHours.TabIndex = 125
        Me.WOTotalHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(660, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(55, 15)
        Me.Label11.TabIndex = 124
        Me.Label11.Text = "Total Hrs"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WOTotalCostLbl
        '
        Me.WOTotalCostLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.WOTotalCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WOTotalCostLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WOTotalCostLbl.ForeColor = System.Drawing.Color.Blue
        Me.WOTotalCostLbl.Location = New System.Drawing.Point(725, 25)
        Me.WOTotalCostLbl.Name = "WOTotalCostLbl"
        Me.WOTotalCostLbl.Size = New System.Drawing.Size(65, 20)
        Me.WOTotalCostLbl.TabIndex = 123
        Me.WOTotalCostLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(715, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(85, 15)
        Me.Label10.TabIndex = 122
        Me.Label10.Text = "Total Labor Cost"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WODateClosedLbl
        '
        Me.WODateClosedLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.WODateClosedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WODateClosedLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WODateClosedLbl.ForeColor = System.Drawing.Color.Blue
        Me.WODateClosedLbl.Location = New System.Drawing.Point(585, 25)
        Me.WODateClosedLbl.Name = "WODateClosedLbl"
        Me.WODateClosedLbl.Size = New System.Drawing.Size(65, 20)
        Me.WODateClosedLbl.TabIndex = 121
        Me.WODateClosedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(585, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(65, 15)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "Date Closed"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WOComment
        '
        Me.WOComment.BackColor = System.Drawing.SystemColors.Menu
        Me.WOComment.ForeColor = System.Drawing.Color.Blue
        Me.WOComment.Location = New System.Drawing.Point(10, 105)
        Me.WOComment.Name = "WOComment"
        Me.WOComment.ReadOnly = True
        Me.WOComment.Size = New System.Drawing.Size(260, 70)
        Me.WOComment.TabIndex = 116
        Me.WOComment.Text = ""
        '
        'DueDateLbl
        '
        Me.DueDateLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.DueDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DueDateLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DueDateLbl.ForeColor = System.Drawing.Color.Blue
        Me.DueDateLbl.Location = New System.Drawing.Point(515, 25)
        Me.DueDateLbl.Name = "DueDateLbl"
        Me.DueDateLbl.Size = New System.Drawing.Size(65, 20)
        Me.DueDateLbl.TabIndex = 115
        Me.DueDateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(520, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "Due Date"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TravelerDateCreatedLbl
        '
        Me.TravelerDateCreatedLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.TravelerDateCreatedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TravelerDateCreatedLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TravelerDateCreatedLbl.ForeColor = System.Drawing.Color.Blue
        Me.TravelerDateCreatedLbl.Location = New System.Drawing.Point(445, 25)
        Me.TravelerDateCreatedLbl.Name = "TravelerDateCreatedLbl"
        Me.TravelerDateCreatedLbl.Size = New System.Drawing.Size(65, 20)
        Me.TravelerDateCreatedLbl.TabIndex = 113
        Me.TravelerDateCreatedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(445, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(70, 15)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Date Created"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(100, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 15)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "Traveler Name"
        '
        'TravelerNameLbl
        '
        Me.TravelerNameLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.TravelerNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TravelerNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TravelerNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.TravelerNameLbl.Location = New System.Drawing.Point(10, 25)
        Me.TravelerNameLbl.Name = "TravelerNameLbl"
        Me.TravelerNameLbl.Size = New System.Drawing.Size(285, 20)
        Me.TravelerNameLbl.TabIndex = 108
        Me.TravelerNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserDefField4Lbl
        '
        Me.UserDefField4Lbl.Location = New System.Drawing.Point(740, 50)
        Me.UserDefField4Lbl.Name = "UserDefField4Lbl"
        Me.UserDefField4Lbl.Size = New System.Drawing.Size(235, 15)
        Me.UserDefField4Lbl.TabIndex = 133
        Me.UserDefField4Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserDefField4Lbl.Visible = False
        '
        'UserDefField3Lbl
        '
        Me.UserDefField3Lbl.Location = New System.Drawing.Point(495, 50)
        Me.UserDefField3Lbl.Name = "UserDefField3Lbl"
        Me.UserDefField3Lbl.Size = New System.Drawing.Size(235, 15)
        Me.UserDefField3Lbl.TabIndex = 131
        Me.UserDefField3Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserDefField3Lbl.Visible = False
        '
        'UserDefField2Lbl
        '
        Me.UserDefField2Lbl.Location = New System.Drawing.Point(250, 50)
        Me.UserDefField2Lbl.Name = "UserDefField2Lbl"
        Me.UserDefField2Lbl.Size = New System.Drawing.Size(235, 15)
        Me.UserDefField2Lbl.TabIndex = 129
        Me.UserDefField2Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserDefField2Lbl.Visible = False
        '
        'UserDefField1Lbl
        '
        Me.UserDefField1Lbl.Location = New System.Drawing.Point(5, 50)
        Me.UserDefField1Lbl.Name = "UserDefField1Lbl"
        Me.UserDefField1Lbl.Size = New System.Drawing.Size(235, 15)
        Me.UserDefField1Lbl.TabIndex = 127
        Me.UserDefField1Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserDefField1Lbl.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 645)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(990, 10)
        Me.ProgressBar1.TabIndex = 109
        Me.ProgressBar1.Visible = False
        '
        'ViewTravelerCmd
        '
        Me.ViewTravelerCmd.Location = New System.Drawing.Point(890, 595)
        Me.ViewTravelerCmd.Name = "ViewTravelerCmd"
        Me.ViewTravelerCmd.Size = New System.Drawing.Size(100, 30)
        Me.ViewTravelerCmd.TabIndex = 110
        Me.ViewTravelerCmd.Text = "View Traveler"
        '
        'WorkOrderTravelerListViewFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(999, 665)
        Me.Controls.Add(Me.ViewTravelerCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TravelerInfoFrame)
        Me.Controls.Add(Me.DBGrid1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "WorkOrderTravelerListViewFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Work Order Traveler List View Menu"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TravelerInfoFrame.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
