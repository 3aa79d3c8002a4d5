<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PackingListReportFrm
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
        Me.SearchByFrame = New System.Windows.Forms.Panel
        Me.AllOpt = New System.Windows.Forms.RadioButton
        Me.NumOpt = New System.Windows.Forms.RadioButton
        Me.CustomerOpt = New System.Windows.Forms.RadioButton
        Me.NumTxt = New System.Windows.Forms.TextBox
        Me.NoDateRangeOpt = New System.Windows.Forms.RadioButton
        Me.WithInDateRangeOpt = New System.Windows.Forms.RadioButton
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
        Me.SearchCmd = New System.Windows.Forms.Button
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.CloseCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SearchByFrame
        '
        Me.SearchByFrame.Controls.Add(Me.AllOpt)
        Me.SearchByFrame.Controls.Add(Me.NumOpt)
        Me.SearchByFrame.Controls.Add(Me.CustomerOpt)
        Me.SearchByFrame.Location = New System.Drawing.Point(12, 8)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.Size = New System.Drawing.Size(300, 29)
        Me.SearchByFrame.TabIndex = 0
        '
        'AllOpt
        '
        Me.AllOpt.Checked = True
        Me.AllOpt.Location = New System.Drawing.Point(0, 4)
        Me.AllOpt.Name = "AllOpt"
        Me.AllOpt.Size = New System.Drawing.Size(90, 21)
        Me.AllOpt.TabIndex = 0
        Me.AllOpt.Text = "All"
        '
        'NumOpt
        '
        Me.NumOpt.Location = New System.Drawing.Point(93, 4)
        Me.NumOpt.Name = "NumOpt"
        Me.NumOpt.Size = New System.Drawing.Size(110, 21)
        Me.NumOpt.TabIndex = 1
        Me.NumOpt.Text = "Packing List #"
        '
        'CustomerOpt
        '
        Me.CustomerOpt.Location = New System.Drawing.Point(208, 4)
        Me.CustomerOpt.Name = "CustomerOpt"
        Me.CustomerOpt.Size = New System.Drawing.Size(90, 21)
        Me.CustomerOpt.TabIndex = 2
        Me.CustomerOpt.Text = "Customer"
        '
        'NumTxt
        '
        Me.NumTxt.Location = New System.Drawing.Point(313, 12)
        Me.NumTxt.Name = "NumTxt"
        Me.NumTxt.Size = New System.Drawing.Size(200, 20)
        Me.NumTxt.TabIndex = 3
        Me.NumTxt.Text = ""
        '
        'NoDateRangeOpt
        '
        Me.NoDateRangeOpt.Checked = True
        Me.NoDateRangeOpt.Location = New System.Drawing.Point(12, 44)
        Me.NoDateRangeOpt.Name = "NoDateRangeOpt"
        Me.NoDateRangeOpt.Size = New System.Drawing.Size(90, 21)
        Me.NoDateRangeOpt.TabIndex = 4
        Me.NoDateRangeOpt.Text = "All Dates"
        '
        'WithInDateRangeOpt
        '
        Me.WithInDateRangeOpt.Location = New System.Drawing.Point(105, 44)
        Me.WithInDateRangeOpt.Name = "WithInDateRangeOpt"
        Me.WithInDateRangeOpt.Size = New System.Drawing.Size(75, 21)
        Me.WithInDateRangeOpt.TabIndex = 5
        Me.WithInDateRangeOpt.Text = "From"
        '
        'StartDateTxt
        '
        Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.StartDateTxt.Location = New System.Drawing.Point(180, 44)
        Me.StartDateTxt.Name = "StartDateTxt"
        Me.StartDateTxt.Size = New System.Drawing.Size(100, 20)
        Me.StartDateTxt.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(288, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "To"
        '
        'EndDateTxt
        '
        Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.EndDateTxt.Location = New System.Drawing.Point(313, 44)
        Me.EndDateTxt.Name = "EndDateTxt"
        Me.EndDateTxt.Size = New System.Drawing.Size(100, 20)
        Me.EndDateTxt.TabIndex = 8
        '
        'SearchCmd
        '
        Me.SearchCmd.Location = New System.Drawing.Point(430, 41)
        Me.SearchCmd.Name = "SearchCmd"
        Me.SearchCmd.Size = New System.Drawing.Size(100, 26)
        Me.SearchCmd.TabIndex = 9
        Me.SearchCmd.Text = "Search"
        Me.SearchCmd.UseVisualStyleBackColor = True
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(12, 75)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(736, 345)
        Me.DBGrid1.TabIndex = 10
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 430)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 11
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'PackingListReportFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.SearchCmd)
        Me.Controls.Add(Me.EndDateTxt)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.StartDateTxt)
        Me.Controls.Add(Me.WithInDateRangeOpt)
        Me.Controls.Add(Me.NoDateRangeOpt)
        Me.Controls.Add(Me.NumTxt)
        Me.Controls.Add(Me.SearchByFrame)
        Me.MinimizeBox = False
        Me.Name = "PackingListReportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Packing List Report"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SearchByFrame As System.Windows.Forms.Panel
    Friend WithEvents AllOpt As System.Windows.Forms.RadioButton
    Friend WithEvents NumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents CustomerOpt As System.Windows.Forms.RadioButton
    Friend WithEvents NumTxt As System.Windows.Forms.TextBox
    Friend WithEvents NoDateRangeOpt As System.Windows.Forms.RadioButton
    Friend WithEvents WithInDateRangeOpt As System.Windows.Forms.RadioButton
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents SearchCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
