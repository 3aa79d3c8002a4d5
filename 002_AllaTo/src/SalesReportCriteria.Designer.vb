<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportCriteria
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

    Friend WithEvents SelectCmd As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Opt1 As System.Windows.Forms.RadioButton
    Public WithEvents Opt2 As System.Windows.Forms.RadioButton
    Public WithEvents Opt3 As System.Windows.Forms.RadioButton
    Public WithEvents Opt4 As System.Windows.Forms.RadioButton
    Public WithEvents Opt5 As System.Windows.Forms.RadioButton
    Public WithEvents Opt9 As System.Windows.Forms.RadioButton
    Public WithEvents Opt10 As System.Windows.Forms.RadioButton
    Public WithEvents Opt11 As System.Windows.Forms.RadioButton
    Public WithEvents Opt12 As System.Windows.Forms.RadioButton
    Public WithEvents Opt13 As System.Windows.Forms.RadioButton
    Public WithEvents Opt14 As System.Windows.Forms.RadioButton
    Public WithEvents Opt15 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents NoDateRangeOpt As System.Windows.Forms.RadioButton
    Public WithEvents LessThanOrEqualToOpt As System.Windows.Forms.RadioButton
    Public WithEvents GreaterThanOrEqualToOpt As System.Windows.Forms.RadioButton
    Public WithEvents WithInDateRange As System.Windows.Forms.RadioButton
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents ThruLbl As System.Windows.Forms.Label
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents PaidFrame As System.Windows.Forms.GroupBox
    Public WithEvents AllPaidOpt As System.Windows.Forms.RadioButton
    Public WithEvents PaidOpt As System.Windows.Forms.RadioButton
    Public WithEvents NotPaidOpt As System.Windows.Forms.RadioButton
    Public WithEvents BuyerCmb As System.Windows.Forms.ComboBox
    Public WithEvents CustomerNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents InfoLbl2 As System.Windows.Forms.Label
    Friend WithEvents NumLbl As System.Windows.Forms.Label
    Public WithEvents NumTxt As System.Windows.Forms.TextBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SelectCmd = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Opt1 = New System.Windows.Forms.RadioButton
        Me.Opt2 = New System.Windows.Forms.RadioButton
        Me.Opt3 = New System.Windows.Forms.RadioButton
        Me.Opt4 = New System.Windows.Forms.RadioButton
        Me.Opt5 = New System.Windows.Forms.RadioButton
        Me.Opt9 = New System.Windows.Forms.RadioButton
        Me.Opt10 = New System.Windows.Forms.RadioButton
        Me.Opt11 = New System.Windows.Forms.RadioButton
        Me.Opt12 = New System.Windows.Forms.RadioButton
        Me.Opt13 = New System.Windows.Forms.RadioButton
        Me.Opt14 = New System.Windows.Forms.RadioButton
        Me.Opt15 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NoDateRangeOpt = New System.Windows.Forms.RadioButton
        Me.LessThanOrEqualToOpt = New System.Windows.Forms.RadioButton
        Me.GreaterThanOrEqualToOpt = New System.Windows.Forms.RadioButton
        Me.WithInDateRange = New System.Windows.Forms.RadioButton
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.ThruLbl = New System.Windows.Forms.Label
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
        Me.PaidFrame = New System.Windows.Forms.GroupBox
        Me.AllPaidOpt = New System.Windows.Forms.RadioButton
        Me.PaidOpt = New System.Windows.Forms.RadioButton
        Me.NotPaidOpt = New System.Windows.Forms.RadioButton
        Me.BuyerCmb = New System.Windows.Forms.ComboBox
        Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
        Me.InfoLbl2 = New System.Windows.Forms.Label
        Me.NumLbl = New System.Windows.Forms.Label
        Me.NumTxt = New System.Windows.Forms.TextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PaidFrame.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Opt1
        '
        Me.Opt1.Location = New System.Drawing.Point(12, 20)
        Me.Opt1.Size = New System.Drawing.Size(200, 20)
        Me.Opt1.TabIndex = 0
        Me.Opt1.Text = "By Stock #"
        Me.Opt1.UseVisualStyleBackColor = True
        Me.Opt1.Checked = True
        Me.Opt1.TabStop = True
        Me.Opt1.Name = "Opt1"
        '
        'Opt2
        '
        Me.Opt2.Location = New System.Drawing.Point(12, 42)
        Me.Opt2.Size = New System.Drawing.Size(200, 20)
        Me.Opt2.TabIndex = 1
        Me.Opt2.Text = "By Customer"
        Me.Opt2.UseVisualStyleBackColor = True
        Me.Opt2.Name = "Opt2"
        '
        'Opt3
        '
        Me.Opt3.Location = New System.Drawing.Point(12, 64)
        Me.Opt3.Size = New System.Drawing.Size(200, 20)
        Me.Opt3.TabIndex = 2
        Me.Opt3.Text = "All Sales Orders"
        Me.Opt3.UseVisualStyleBackColor = True
        Me.Opt3.Name = "Opt3"
        '
        'Opt4
        '
        Me.Opt4.Location = New System.Drawing.Point(12, 86)
        Me.Opt4.Size = New System.Drawing.Size(200, 20)
        Me.Opt4.TabIndex = 3
        Me.Opt4.Text = "By Sales Order # Prefix"
        Me.Opt4.UseVisualStyleBackColor = True
        Me.Opt4.Name = "Opt4"
        '
        'Opt5
        '
        Me.Opt5.Location = New System.Drawing.Point(12, 108)
        Me.Opt5.Size = New System.Drawing.Size(200, 20)
        Me.Opt5.TabIndex = 4
        Me.Opt5.Text = "Items Not Issued"
        Me.Opt5.UseVisualStyleBackColor = True
        Me.Opt5.Name = "Opt5"
        '
        'Opt9
        '
        Me.Opt9.Location = New System.Drawing.Point(12, 130)
        Me.Opt9.Size = New System.Drawing.Size(200, 20)
        Me.Opt9.TabIndex = 5
        Me.Opt9.Text = "Negative Gross Profit"
        Me.Opt9.UseVisualStyleBackColor = True
        Me.Opt9.Name = "Opt9"
        '
        'Opt10
        '
        Me.Opt10.Location = New System.Drawing.Point(12, 152)
        Me.Opt10.Size = New System.Drawing.Size(200, 20)
        Me.Opt10.TabIndex = 6
        Me.Opt10.Text = "By Sales Person"
        Me.Opt10.UseVisualStyleBackColor = True
        Me.Opt10.Name = "Opt10"
        '
        'Opt11
        '
        Me.Opt11.Location = New System.Drawing.Point(12, 174)
        Me.Opt11.Size = New System.Drawing.Size(200, 20)
        Me.Opt11.TabIndex = 7
        Me.Opt11.Text = "By Customer Order # Prefix"
        Me.Opt11.UseVisualStyleBackColor = True
        Me.Opt11.Name = "Opt11"
        '
        'Opt12
        '
        Me.Opt12.Location = New System.Drawing.Point(12, 196)
        Me.Opt12.Size = New System.Drawing.Size(200, 20)
        Me.Opt12.TabIndex = 8
        Me.Opt12.Text = "Unit Price Greater Than"
        Me.Opt12.UseVisualStyleBackColor = True
        Me.Opt12.Name = "Opt12"
        '
        'Opt13
        '
        Me.Opt13.Location = New System.Drawing.Point(12, 218)
        Me.Opt13.Size = New System.Drawing.Size(200, 20)
        Me.Opt13.TabIndex = 9
        Me.Opt13.Text = "Total Price Greater Than"
        Me.Opt13.UseVisualStyleBackColor = True
        Me.Opt13.Name = "Opt13"
        '
        'Opt14
        '
        Me.Opt14.Location = New System.Drawing.Point(12, 240)
        Me.Opt14.Size = New System.Drawing.Size(200, 20)
        Me.Opt14.TabIndex = 10
        Me.Opt14.Text = "By Date Due"
        Me.Opt14.UseVisualStyleBackColor = True
        Me.Opt14.Name = "Opt14"
        '
        'Opt15
        '
        Me.Opt15.Location = New System.Drawing.Point(12, 262)
        Me.Opt15.Size = New System.Drawing.Size(200, 20)
        Me.Opt15.TabIndex = 11
        Me.Opt15.Text = "By Date Shipped"
        Me.Opt15.UseVisualStyleBackColor = True
        Me.Opt15.Name = "Opt15"
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(12, 12)
        Me.Frame2.Size = New System.Drawing.Size(225, 290)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Report Type"
        Me.Frame2.Controls.Add(Me.Opt1)
        Me.Frame2.Controls.Add(Me.Opt2)
        Me.Frame2.Controls.Add(Me.Opt3)
        Me.Frame2.Controls.Add(Me.Opt4)
        Me.Frame2.Controls.Add(Me.Opt5)
        Me.Frame2.Controls.Add(Me.Opt9)
        Me.Frame2.Controls.Add(Me.Opt10)
        Me.Frame2.Controls.Add(Me.Opt11)
        Me.Frame2.Controls.Add(Me.Opt12)
        Me.Frame2.Controls.Add(Me.Opt13)
        Me.Frame2.Controls.Add(Me.Opt14)
        Me.Frame2.Controls.Add(Me.Opt15)
        Me.Frame2.Name = "Frame2"
        '
        'NoDateRangeOpt
        '
        Me.NoDateRangeOpt.Location = New System.Drawing.Point(12, 20)
        Me.NoDateRangeOpt.Size = New System.Drawing.Size(150, 20)
        Me.NoDateRangeOpt.TabIndex = 0
        Me.NoDateRangeOpt.Text = "No Date Range"
        Me.NoDateRangeOpt.UseVisualStyleBackColor = True
        Me.NoDateRangeOpt.Checked = True
        Me.NoDateRangeOpt.TabStop = True
        Me.NoDateRangeOpt.Name = "NoDateRangeOpt"
        '
        'LessThanOrEqualToOpt
        '
        Me.LessThanOrEqualToOpt.Location = New System.Drawing.Point(12, 42)
        Me.LessThanOrEqualToOpt.Size = New System.Drawing.Size(150, 20)
        Me.LessThanOrEqualToOpt.TabIndex = 1
        Me.LessThanOrEqualToOpt.Text = "On or Before"
        Me.LessThanOrEqualToOpt.UseVisualStyleBackColor = True
        Me.LessThanOrEqualToOpt.Name = "LessThanOrEqualToOpt"
        '
        'GreaterThanOrEqualToOpt
        '
        Me.GreaterThanOrEqualToOpt.Location = New System.Drawing.Point(12, 64)
        Me.GreaterThanOrEqualToOpt.Size = New System.Drawing.Size(150, 20)
        Me.GreaterThanOrEqualToOpt.TabIndex = 2
        Me.GreaterThanOrEqualToOpt.Text = "On or After"
        Me.GreaterThanOrEqualToOpt.UseVisualStyleBackColor = True
        Me.GreaterThanOrEqualToOpt.Name = "GreaterThanOrEqualToOpt"
        '
        'WithInDateRange
        '
        Me.WithInDateRange.Location = New System.Drawing.Point(12, 86)
        Me.WithInDateRange.Size = New System.Drawing.Size(150, 20)
        Me.WithInDateRange.TabIndex = 3
        Me.WithInDateRange.Text = "Within Date Range"
        Me.WithInDateRange.UseVisualStyleBackColor = True
        Me.WithInDateRange.Name = "WithInDateRange"
        '
        'StartDateTxt
        '
        Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.StartDateTxt.Location = New System.Drawing.Point(12, 112)
        Me.StartDateTxt.Size = New System.Drawing.Size(100, 20)
        Me.StartDateTxt.TabIndex = 4
        Me.StartDateTxt.Visible = False
        Me.StartDateTxt.Name = "StartDateTxt"
        '
        'ThruLbl
        '
        Me.ThruLbl.AutoSize = True
        Me.ThruLbl.Location = New System.Drawing.Point(118, 115)
        Me.ThruLbl.Size = New System.Drawing.Size(28, 13)
        Me.ThruLbl.TabIndex = 5
        Me.ThruLbl.Text = "Thru"
        Me.ThruLbl.Visible = False
        Me.ThruLbl.Name = "ThruLbl"
        '
        'EndDateTxt
        '
        Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.EndDateTxt.Location = New System.Drawing.Point(152, 112)
        Me.EndDateTxt.Size = New System.Drawing.Size(100, 20)
        Me.EndDateTxt.TabIndex = 6
        Me.EndDateTxt.Visible = False
        Me.EndDateTxt.Name = "EndDateTxt"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(250, 12)
        Me.GroupBox1.Size = New System.Drawing.Size(265, 145)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sales Order Date"
        Me.GroupBox1.Controls.Add(Me.NoDateRangeOpt)
        Me.GroupBox1.Controls.Add(Me.LessThanOrEqualToOpt)
        Me.GroupBox1.Controls.Add(Me.GreaterThanOrEqualToOpt)
        Me.GroupBox1.Controls.Add(Me.WithInDateRange)
        Me.GroupBox1.Controls.Add(Me.StartDateTxt)
        Me.GroupBox1.Controls.Add(Me.ThruLbl)
        Me.GroupBox1.Controls.Add(Me.EndDateTxt)
        Me.GroupBox1.Name = "GroupBox1"
        '
        'AllPaidOpt
        '
        Me.AllPaidOpt.Location = New System.Drawing.Point(12, 20)
        Me.AllPaidOpt.Size = New System.Drawing.Size(150, 20)
        Me.AllPaidOpt.TabIndex = 0
        Me.AllPaidOpt.Text = "All"
        Me.AllPaidOpt.UseVisualStyleBackColor = True
        Me.AllPaidOpt.Checked = True
        Me.AllPaidOpt.TabStop = True
        Me.AllPaidOpt.Name = "AllPaidOpt"
        '
        'PaidOpt
        '
        Me.PaidOpt.Location = New System.Drawing.Point(12, 42)
        Me.PaidOpt.Size = New System.Drawing.Size(150, 20)
        Me.PaidOpt.TabIndex = 1
        Me.PaidOpt.Text = "Paid In Full"
        Me.PaidOpt.UseVisualStyleBackColor = True
        Me.PaidOpt.Name = "PaidOpt"
        '
        'NotPaidOpt
        '
        Me.NotPaidOpt.Location = New System.Drawing.Point(12, 64)
        Me.NotPaidOpt.Size = New System.Drawing.Size(150, 20)
        Me.NotPaidOpt.TabIndex = 2
        Me.NotPaidOpt.Text = "Not Paid In Full"
        Me.NotPaidOpt.UseVisualStyleBackColor = True
        Me.NotPaidOpt.Name = "NotPaidOpt"
        '
        'PaidFrame
        '
        Me.PaidFrame.Location = New System.Drawing.Point(250, 165)
        Me.PaidFrame.Size = New System.Drawing.Size(265, 95)
        Me.PaidFrame.TabIndex = 2
        Me.PaidFrame.TabStop = False
        Me.PaidFrame.Text = "Paid In Full"
        Me.PaidFrame.Controls.Add(Me.AllPaidOpt)
        Me.PaidFrame.Controls.Add(Me.PaidOpt)
        Me.PaidFrame.Controls.Add(Me.NotPaidOpt)
        Me.PaidFrame.Name = "PaidFrame"
        '
        'InfoLbl2
        '
        Me.InfoLbl2.AutoSize = True
        Me.InfoLbl2.Location = New System.Drawing.Point(12, 312)
        Me.InfoLbl2.Size = New System.Drawing.Size(75, 13)
        Me.InfoLbl2.TabIndex = 3
        Me.InfoLbl2.Text = "Enter Stock #"
        Me.InfoLbl2.Name = "InfoLbl2"
        '
        'NumLbl
        '
        Me.NumLbl.AutoSize = True
        Me.NumLbl.Location = New System.Drawing.Point(12, 336)
        Me.NumLbl.Size = New System.Drawing.Size(45, 13)
        Me.NumLbl.TabIndex = 4
        Me.NumLbl.Text = "Stock #"
        Me.NumLbl.Name = "NumLbl"
        '
        'NumTxt
        '
        Me.NumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NumTxt.Location = New System.Drawing.Point(100, 333)
        Me.NumTxt.Size = New System.Drawing.Size(200, 20)
        Me.NumTxt.TabIndex = 5
        Me.NumTxt.Name = "NumTxt"
        '
        'BuyerCmb
        '
        Me.BuyerCmb.Location = New System.Drawing.Point(100, 333)
        Me.BuyerCmb.Size = New System.Drawing.Size(200, 21)
        Me.BuyerCmb.TabIndex = 6
        Me.BuyerCmb.Visible = False
        Me.BuyerCmb.Name = "BuyerCmb"
        '
        'CustomerNameCmb
        '
        Me.CustomerNameCmb.Location = New System.Drawing.Point(100, 333)
        Me.CustomerNameCmb.Size = New System.Drawing.Size(200, 21)
        Me.CustomerNameCmb.TabIndex = 7
        Me.CustomerNameCmb.Visible = False
        Me.CustomerNameCmb.Name = "CustomerNameCmb"
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(320, 270)
        Me.Picture1.Size = New System.Drawing.Size(100, 90)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Picture1.TabIndex = 8
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        Me.Picture1.Name = "Picture1"
        '
        'SelectCmd
        '
        Me.SelectCmd.BackColor = System.Drawing.Color.LightSeaGreen
        Me.SelectCmd.Location = New System.Drawing.Point(430, 330)
        Me.SelectCmd.Size = New System.Drawing.Size(85, 30)
        Me.SelectCmd.TabIndex = 9
        Me.SelectCmd.Text = "Select"
        Me.SelectCmd.UseVisualStyleBackColor = False
        Me.SelectCmd.Name = "SelectCmd"
        '
        'SalesReportCriteria
        '
        Me.AcceptButton = Me.SelectCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 372)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.NumLbl)
        Me.Controls.Add(Me.NumTxt)
        Me.Controls.Add(Me.InfoLbl2)
        Me.Controls.Add(Me.BuyerCmb)
        Me.Controls.Add(Me.CustomerNameCmb)
        Me.Controls.Add(Me.PaidFrame)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SelectCmd)
        Me.Controls.Add(Me.Frame2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SalesReportCriteria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Report Criteria"
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PaidFrame.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
