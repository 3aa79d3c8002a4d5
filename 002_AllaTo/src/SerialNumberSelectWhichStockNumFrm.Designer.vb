Partial Class SerialNumberSelectWhichStockNumFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents PartInfoFrame As System.Windows.Forms.GroupBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents CategoryLbl As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents ManfNameLbl As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents DateCodeLbl As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents UsageLocationLbl As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents SubCategoryLbl As System.Windows.Forms.Label
    Friend WithEvents StockNumLst As System.Windows.Forms.ListBox
    Friend WithEvents SubmitAndCloseCmd As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.StockNumLst = New System.Windows.Forms.ListBox
        Me.PartInfoFrame = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.SubCategoryLbl = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CategoryLbl = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ManfNameLbl = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.DateCodeLbl = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.UsageLocationLbl = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SubmitAndCloseCmd = New System.Windows.Forms.Button
        Me.PartInfoFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StockNumLst
        '
        Me.StockNumLst.Location = New System.Drawing.Point(335, 160)
        Me.StockNumLst.Name = "StockNumLst"
        Me.StockNumLst.Size = New System.Drawing.Size(260, 82)
        Me.StockNumLst.TabIndex = 0
        '
        'PartInfoFrame
        '
        Me.PartInfoFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PartInfoFrame.Controls.Add(Me.Label5)
        Me.PartInfoFrame.Controls.Add(Me.SubCategoryLbl)
        Me.PartInfoFrame.Controls.Add(Me.Picture1)
        Me.PartInfoFrame.Controls.Add(Me.Label12)
        Me.PartInfoFrame.Controls.Add(Me.CategoryLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label8)
        Me.PartInfoFrame.Controls.Add(Me.PartDescriptionLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label6)
        Me.PartInfoFrame.Controls.Add(Me.ManfNameLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label4)
        Me.PartInfoFrame.Controls.Add(Me.Label1)
        Me.PartInfoFrame.Controls.Add(Me.StockNumLbl)
        Me.PartInfoFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.PartInfoFrame.Controls.Add(Me.DateCodeLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label16)
        Me.PartInfoFrame.Controls.Add(Me.UsageLocationLbl)
        Me.PartInfoFrame.Controls.Add(Me.Label18)
        Me.PartInfoFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartInfoFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartInfoFrame.Location = New System.Drawing.Point(5, 30)
        Me.PartInfoFrame.Name = "PartInfoFrame"
        Me.PartInfoFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartInfoFrame.Size = New System.Drawing.Size(935, 120)
        Me.PartInfoFrame.TabIndex = 16
        Me.PartInfoFrame.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(335, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "Sub Category"
        '
        'SubCategoryLbl
        '
        Me.SubCategoryLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SubCategoryLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SubCategoryLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubCategoryLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubCategoryLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubCategoryLbl.Location = New System.Drawing.Point(255, 95)
        Me.SubCategoryLbl.Name = "SubCategoryLbl"
        Me.SubCategoryLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SubCategoryLbl.Size = New System.Drawing.Size(229, 17)
        Me.SubCategoryLbl.TabIndex = 55
        Me.SubCategoryLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(830, 26)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(97, 77)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 54
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(90, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Category"
        '
        'CategoryLbl
        '
        Me.CategoryLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CategoryLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CategoryLbl.Location = New System.Drawing.Point(10, 95)
        Me.CategoryLbl.Name = "CategoryLbl"
        Me.CategoryLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CategoryLbl.Size = New System.Drawing.Size(229, 17)
        Me.CategoryLbl.TabIndex = 34
        Me.CategoryLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(404, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Part Description"
        '
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PartDescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartDescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartDescriptionLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartDescriptionLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PartDescriptionLbl.Location = New System.Drawing.Point(8, 60)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.PartDescriptionLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartDescriptionLbl.Size = New System.Drawing.Size(813, 17)
        Me.PartDescriptionLbl.TabIndex = 30
        Me.PartDescriptionLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(724, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Manf Name"
        '
        'ManfNameLbl
        '
        Me.ManfNameLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfNameLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ManfNameLbl.Location = New System.Drawing.Point(652, 24)
        Me.ManfNameLbl.Name = "ManfNameLbl"
        Me.ManfNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfNameLbl.Size = New System.Drawing.Size(169, 17)
        Me.ManfNameLbl.TabIndex = 28
        Me.ManfNameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(340, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Manf Part #"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(76, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Stock #"
        '
        'StockNumLbl
        '
        Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StockNumLbl.Location = New System.Drawing.Point(8, 24)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumLbl.Size = New System.Drawing.Size(197, 17)
        Me.StockNumLbl.TabIndex = 25
        Me.StockNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(220, 24)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(313, 17)
        Me.ManfPartNumLbl.TabIndex = 24
        Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DateCodeLbl
        '
        Me.DateCodeLbl.BackColor = System.Drawing.SystemColors.Window
        Me.DateCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateCodeLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateCodeLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateCodeLbl.Location = New System.Drawing.Point(544, 24)
        Me.DateCodeLbl.Name = "DateCodeLbl"
        Me.DateCodeLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateCodeLbl.Size = New System.Drawing.Size(89, 17)
        Me.DateCodeLbl.TabIndex = 21
        Me.DateCodeLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(568, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(69, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Date Code"
        '
        'UsageLocationLbl
        '
        Me.UsageLocationLbl.BackColor = System.Drawing.SystemColors.Window
        Me.UsageLocationLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsageLocationLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocationLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsageLocationLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UsageLocationLbl.Location = New System.Drawing.Point(495, 95)
        Me.UsageLocationLbl.Name = "UsageLocationLbl"
        Me.UsageLocationLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UsageLocationLbl.Size = New System.Drawing.Size(225, 17)
        Me.UsageLocationLbl.TabIndex = 19
        Me.UsageLocationLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(555, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(105, 13)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Usage Location"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(315, 250)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(310, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Please Select Stock Number from the List"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(290, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(420, 15)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "There are Multiple Stock Numbers Associated with this Serial Number"
        '
        'SubmitAndCloseCmd
        '
        Me.SubmitAndCloseCmd.BackColor = System.Drawing.Color.LimeGreen
        Me.SubmitAndCloseCmd.Location = New System.Drawing.Point(840, 215)
        Me.SubmitAndCloseCmd.Name = "SubmitAndCloseCmd"
        Me.SubmitAndCloseCmd.Size = New System.Drawing.Size(90, 45)
        Me.SubmitAndCloseCmd.TabIndex = 19
        Me.SubmitAndCloseCmd.Text = "Submit and Close"
        Me.SubmitAndCloseCmd.UseVisualStyleBackColor = False
        '
        'SerialNumberSelectWhichStockNumFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(944, 273)
        Me.ControlBox = False
        Me.Controls.Add(Me.SubmitAndCloseCmd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PartInfoFrame)
        Me.Controls.Add(Me.StockNumLst)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SerialNumberSelectWhichStockNumFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Which Stock Number Menu"
        Me.PartInfoFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
