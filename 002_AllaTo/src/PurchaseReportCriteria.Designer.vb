<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseReportCriteria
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
        Me.ReportCmb = New System.Windows.Forms.ComboBox
        Me.NumLbl = New System.Windows.Forms.Label
        Me.NumTxt = New System.Windows.Forms.TextBox
        Me.SupplierCmb = New System.Windows.Forms.ComboBox
        Me.BuyerCmb = New System.Windows.Forms.ComboBox
        Me.CostCodeCmb = New System.Windows.Forms.ComboBox
        Me.DateFrame = New System.Windows.Forms.GroupBox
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
        Me.SelectCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.DateFrame.SuspendLayout()
        Me.PaidFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Report"
        '
        'ReportCmb
        '
        Me.ReportCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReportCmb.Location = New System.Drawing.Point(95, 12)
        Me.ReportCmb.Name = "ReportCmb"
        Me.ReportCmb.Size = New System.Drawing.Size(360, 21)
        Me.ReportCmb.TabIndex = 1
        Me.ReportCmb.Text = ""
        '
        'NumLbl
        '
        Me.NumLbl.Location = New System.Drawing.Point(12, 47)
        Me.NumLbl.Name = "NumLbl"
        Me.NumLbl.Size = New System.Drawing.Size(80, 16)
        Me.NumLbl.TabIndex = 2
        Me.NumLbl.Text = ""
        '
        'NumTxt
        '
        Me.NumTxt.Location = New System.Drawing.Point(95, 44)
        Me.NumTxt.Name = "NumTxt"
        Me.NumTxt.Size = New System.Drawing.Size(360, 20)
        Me.NumTxt.TabIndex = 3
        Me.NumTxt.Text = ""
        Me.NumTxt.Visible = False
        '
        'SupplierCmb
        '
        Me.SupplierCmb.Location = New System.Drawing.Point(95, 44)
        Me.SupplierCmb.Name = "SupplierCmb"
        Me.SupplierCmb.Size = New System.Drawing.Size(360, 21)
        Me.SupplierCmb.TabIndex = 4
        Me.SupplierCmb.Text = ""
        Me.SupplierCmb.Visible = False
        '
        'BuyerCmb
        '
        Me.BuyerCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BuyerCmb.Location = New System.Drawing.Point(95, 44)
        Me.BuyerCmb.Name = "BuyerCmb"
        Me.BuyerCmb.Size = New System.Drawing.Size(360, 21)
        Me.BuyerCmb.TabIndex = 5
        Me.BuyerCmb.Text = ""
        Me.BuyerCmb.Visible = False
        '
        'CostCodeCmb
        '
        Me.CostCodeCmb.Location = New System.Drawing.Point(95, 44)
        Me.CostCodeCmb.Name = "CostCodeCmb"
        Me.CostCodeCmb.Size = New System.Drawing.Size(360, 21)
        Me.CostCodeCmb.TabIndex = 6
        Me.CostCodeCmb.Text = ""
        Me.CostCodeCmb.Visible = False
        '
        'DateFrame
        '
        Me.DateFrame.Controls.Add(Me.NoDateRangeOpt)
        Me.DateFrame.Controls.Add(Me.LessThanOrEqualToOpt)
        Me.DateFrame.Controls.Add(Me.GreaterThanOrEqualToOpt)
        Me.DateFrame.Controls.Add(Me.WithInDateRange)
        Me.DateFrame.Controls.Add(Me.StartDateTxt)
        Me.DateFrame.Controls.Add(Me.ThruLbl)
        Me.DateFrame.Controls.Add(Me.EndDateTxt)
        Me.DateFrame.Location = New System.Drawing.Point(12, 76)
        Me.DateFrame.Name = "DateFrame"
        Me.DateFrame.Size = New System.Drawing.Size(443, 100)
        Me.DateFrame.TabIndex = 7
        Me.DateFrame.TabStop = False
        Me.DateFrame.Text = "Date"
        '
        'NoDateRangeOpt
        '
        Me.NoDateRangeOpt.Checked = True
        Me.NoDateRangeOpt.Location = New System.Drawing.Point(10, 18)
        Me.NoDateRangeOpt.Name = "NoDateRangeOpt"
        Me.NoDateRangeOpt.Size = New System.Drawing.Size(100, 21)
        Me.NoDateRangeOpt.TabIndex = 8
        Me.NoDateRangeOpt.Text = "All Dates"
        '
        'LessThanOrEqualToOpt
        '
        Me.LessThanOrEqualToOpt.Location = New System.Drawing.Point(115, 18)
        Me.LessThanOrEqualToOpt.Name = "LessThanOrEqualToOpt"
        Me.LessThanOrEqualToOpt.Size = New System.Drawing.Size(100, 21)
        Me.LessThanOrEqualToOpt.TabIndex = 9
        Me.LessThanOrEqualToOpt.Text = "On or Before"
        '
        'GreaterThanOrEqualToOpt
        '
        Me.GreaterThanOrEqualToOpt.Location = New System.Drawing.Point(220, 18)
        Me.GreaterThanOrEqualToOpt.Name = "GreaterThanOrEqualToOpt"
        Me.GreaterThanOrEqualToOpt.Size = New System.Drawing.Size(100, 21)
        Me.GreaterThanOrEqualToOpt.TabIndex = 10
        Me.GreaterThanOrEqualToOpt.Text = "On or After"
        '
        'WithInDateRange
        '
        Me.WithInDateRange.Location = New System.Drawing.Point(325, 18)
        Me.WithInDateRange.Name = "WithInDateRange"
        Me.WithInDateRange.Size = New System.Drawing.Size(100, 21)
        Me.WithInDateRange.TabIndex = 11
        Me.WithInDateRange.Text = "Between"
        '
        'StartDateTxt
        '
        Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.StartDateTxt.Location = New System.Drawing.Point(10, 55)
        Me.StartDateTxt.Name = "StartDateTxt"
        Me.StartDateTxt.Size = New System.Drawing.Size(120, 20)
        Me.StartDateTxt.TabIndex = 12
        Me.StartDateTxt.Visible = False
        '
        'ThruLbl
        '
        Me.ThruLbl.Location = New System.Drawing.Point(140, 58)
        Me.ThruLbl.Name = "ThruLbl"
        Me.ThruLbl.Size = New System.Drawing.Size(40, 16)
        Me.ThruLbl.TabIndex = 13
        Me.ThruLbl.Text = "thru"
        Me.ThruLbl.Visible = False
        '
        'EndDateTxt
        '
        Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.EndDateTxt.Location = New System.Drawing.Point(185, 55)
        Me.EndDateTxt.Name = "EndDateTxt"
        Me.EndDateTxt.Size = New System.Drawing.Size(120, 20)
        Me.EndDateTxt.TabIndex = 14
        Me.EndDateTxt.Visible = False
        '
        'PaidFrame
        '
        Me.PaidFrame.Controls.Add(Me.AllPaidOpt)
        Me.PaidFrame.Controls.Add(Me.PaidOpt)
        Me.PaidFrame.Controls.Add(Me.NotPaidOpt)
        Me.PaidFrame.Location = New System.Drawing.Point(12, 184)
        Me.PaidFrame.Name = "PaidFrame"
        Me.PaidFrame.Size = New System.Drawing.Size(443, 50)
        Me.PaidFrame.TabIndex = 15
        Me.PaidFrame.TabStop = False
        Me.PaidFrame.Text = "Paid"
        '
        'AllPaidOpt
        '
        Me.AllPaidOpt.Checked = True
        Me.AllPaidOpt.Location = New System.Drawing.Point(10, 18)
        Me.AllPaidOpt.Name = "AllPaidOpt"
        Me.AllPaidOpt.Size = New System.Drawing.Size(100, 21)
        Me.AllPaidOpt.TabIndex = 16
        Me.AllPaidOpt.Text = "All"
        '
        'PaidOpt
        '
        Me.PaidOpt.Location = New System.Drawing.Point(115, 18)
        Me.PaidOpt.Name = "PaidOpt"
        Me.PaidOpt.Size = New System.Drawing.Size(120, 21)
        Me.PaidOpt.TabIndex = 17
        Me.PaidOpt.Text = "Paid In Full"
        '
        'NotPaidOpt
        '
        Me.NotPaidOpt.Location = New System.Drawing.Point(240, 18)
        Me.NotPaidOpt.Name = "NotPaidOpt"
        Me.NotPaidOpt.Size = New System.Drawing.Size(140, 21)
        Me.NotPaidOpt.TabIndex = 18
        Me.NotPaidOpt.Text = "Not Paid In Full"
        '
        'SelectCmd
        '
        Me.SelectCmd.Location = New System.Drawing.Point(245, 285)
        Me.SelectCmd.Name = "SelectCmd"
        Me.SelectCmd.Size = New System.Drawing.Size(100, 30)
        Me.SelectCmd.TabIndex = 19
        Me.SelectCmd.Text = "Select"
        Me.SelectCmd.UseVisualStyleBackColor = True
        '
        'CancelCmd
        '
        Me.CancelCmd.Location = New System.Drawing.Point(355, 285)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Size = New System.Drawing.Size(100, 30)
        Me.CancelCmd.TabIndex = 20
        Me.CancelCmd.Text = "Cancel"
        Me.CancelCmd.UseVisualStyleBackColor = True
        '
        'PurchaseReportCriteria
        '
        Me.AcceptButton = Me.SelectCmd
        Me.CancelButton = Me.CancelCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 330)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SelectCmd)
        Me.Controls.Add(Me.PaidFrame)
        Me.Controls.Add(Me.DateFrame)
        Me.Controls.Add(Me.CostCodeCmb)
        Me.Controls.Add(Me.BuyerCmb)
        Me.Controls.Add(Me.SupplierCmb)
        Me.Controls.Add(Me.NumTxt)
        Me.Controls.Add(Me.NumLbl)
        Me.Controls.Add(Me.ReportCmb)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PurchaseReportCriteria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Purchase Report Criteria"
        Me.DateFrame.ResumeLayout(False)
        Me.PaidFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ReportCmb As System.Windows.Forms.ComboBox
    Friend WithEvents NumLbl As System.Windows.Forms.Label
    Friend WithEvents NumTxt As System.Windows.Forms.TextBox
    Friend WithEvents SupplierCmb As System.Windows.Forms.ComboBox
    Friend WithEvents BuyerCmb As System.Windows.Forms.ComboBox
    Friend WithEvents CostCodeCmb As System.Windows.Forms.ComboBox
    Friend WithEvents DateFrame As System.Windows.Forms.GroupBox
    Friend WithEvents NoDateRangeOpt As System.Windows.Forms.RadioButton
    Friend WithEvents LessThanOrEqualToOpt As System.Windows.Forms.RadioButton
    Friend WithEvents GreaterThanOrEqualToOpt As System.Windows.Forms.RadioButton
    Friend WithEvents WithInDateRange As System.Windows.Forms.RadioButton
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents ThruLbl As System.Windows.Forms.Label
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents PaidFrame As System.Windows.Forms.GroupBox
    Friend WithEvents AllPaidOpt As System.Windows.Forms.RadioButton
    Friend WithEvents PaidOpt As System.Windows.Forms.RadioButton
    Friend WithEvents NotPaidOpt As System.Windows.Forms.RadioButton
    Friend WithEvents SelectCmd As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
End Class
