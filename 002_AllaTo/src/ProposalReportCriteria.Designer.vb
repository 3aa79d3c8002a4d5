<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProposalReportCriteria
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
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents ThruLbl As System.Windows.Forms.Label
    Public WithEvents WithInDateRange As System.Windows.Forms.RadioButton
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Public WithEvents GreaterThanOrEqualToOpt As System.Windows.Forms.RadioButton
    Public WithEvents LessThanOrEqualToOpt As System.Windows.Forms.RadioButton
    Public WithEvents NoDateRangeOpt As System.Windows.Forms.RadioButton
    Public WithEvents BuyerCmb As System.Windows.Forms.ComboBox
    Public WithEvents InfoLbl2 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents NumTxt As System.Windows.Forms.TextBox
    Friend WithEvents NumLbl As System.Windows.Forms.Label
    Public WithEvents Opt11 As System.Windows.Forms.RadioButton
    Public WithEvents Opt3 As System.Windows.Forms.RadioButton
    Public WithEvents Opt2 As System.Windows.Forms.RadioButton
    Public WithEvents Opt10 As System.Windows.Forms.RadioButton
    Public WithEvents Opt12 As System.Windows.Forms.RadioButton
    Public WithEvents Opt13 As System.Windows.Forms.RadioButton
    Public WithEvents Opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents CustomerNameCmb As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProposalReportCriteria))
        Me.SelectCmd = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Opt11 = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Opt1 = New System.Windows.Forms.RadioButton
        Me.Opt3 = New System.Windows.Forms.RadioButton
        Me.Opt2 = New System.Windows.Forms.RadioButton
        Me.Opt10 = New System.Windows.Forms.RadioButton
        Me.Opt12 = New System.Windows.Forms.RadioButton
        Me.Opt13 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Opt4 = New System.Windows.Forms.RadioButton
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
        Me.ThruLbl = New System.Windows.Forms.Label
        Me.WithInDateRange = New System.Windows.Forms.RadioButton
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.GreaterThanOrEqualToOpt = New System.Windows.Forms.RadioButton
        Me.LessThanOrEqualToOpt = New System.Windows.Forms.RadioButton
        Me.NoDateRangeOpt = New System.Windows.Forms.RadioButton
        Me.BuyerCmb = New System.Windows.Forms.ComboBox
        Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
        Me.InfoLbl2 = New System.Windows.Forms.Label
        Me.NumTxt = New System.Windows.Forms.TextBox
        Me.NumLbl = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectCmd
        '
        Me.SelectCmd.AccessibleDescription = Nothing
        Me.SelectCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SelectCmd, "SelectCmd")
        Me.SelectCmd.BackColor = System.Drawing.Color.LightSeaGreen
        Me.SelectCmd.BackgroundImage = Nothing
        Me.SelectCmd.Name = "SelectCmd"
        Me.SelectCmd.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.AccessibleDescription = Nothing
        Me.Panel6.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.BackColor = System.Drawing.Color.DimGray
        Me.Panel6.BackgroundImage = Nothing
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Name = "Panel6"
        '
        'Panel5
        '
        Me.Panel5.AccessibleDescription = Nothing
        Me.Panel5.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.BackgroundImage = Nothing
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Name = "Panel5"
        '
        'Opt11
        '
        Me.Opt11.AccessibleDescription = Nothing
        Me.Opt11.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt11, "Opt11")
        Me.Opt11.BackColor = System.Drawing.SystemColors.Control
        Me.Opt11.BackgroundImage = Nothing
        Me.Opt11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt11.Name = "Opt11"
        Me.Opt11.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Name = "Panel4"
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.DimGray
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Name = "Panel3"
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = Nothing
        Me.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.BackgroundImage = Nothing
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Name = "Panel2"
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Name = "Panel1"
        '
        'Opt1
        '
        Me.Opt1.AccessibleDescription = Nothing
        Me.Opt1.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt1, "Opt1")
        Me.Opt1.BackColor = System.Drawing.SystemColors.Control
        Me.Opt1.BackgroundImage = Nothing
        Me.Opt1.Checked = True
        Me.Opt1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1.Name = "Opt1"
        Me.Opt1.TabStop = True
        Me.Opt1.UseVisualStyleBackColor = False
        '
        'Opt3
        '
        Me.Opt3.AccessibleDescription = Nothing
        Me.Opt3.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt3, "Opt3")
        Me.Opt3.BackColor = System.Drawing.SystemColors.Control
        Me.Opt3.BackgroundImage = Nothing
        Me.Opt3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt3.Name = "Opt3"
        Me.Opt3.UseVisualStyleBackColor = False
        '
        'Opt2
        '
        Me.Opt2.AccessibleDescription = Nothing
        Me.Opt2.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt2, "Opt2")
        Me.Opt2.BackColor = System.Drawing.SystemColors.Control
        Me.Opt2.BackgroundImage = Nothing
        Me.Opt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt2.Name = "Opt2"
        Me.Opt2.UseVisualStyleBackColor = False
        '
        'Opt10
        '
        Me.Opt10.AccessibleDescription = Nothing
        Me.Opt10.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt10, "Opt10")
        Me.Opt10.BackColor = System.Drawing.SystemColors.Control
        Me.Opt10.BackgroundImage = Nothing
        Me.Opt10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt10.Name = "Opt10"
        Me.Opt10.UseVisualStyleBackColor = False
        '
        'Opt12
        '
        Me.Opt12.AccessibleDescription = Nothing
        Me.Opt12.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt12, "Opt12")
        Me.Opt12.BackColor = System.Drawing.SystemColors.Control
        Me.Opt12.BackgroundImage = Nothing
        Me.Opt12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt12.Name = "Opt12"
        Me.Opt12.UseVisualStyleBackColor = False
        '
        'Opt13
        '
        Me.Opt13.AccessibleDescription = Nothing
        Me.Opt13.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt13, "Opt13")
        Me.Opt13.BackColor = System.Drawing.SystemColors.Control
        Me.Opt13.BackgroundImage = Nothing
        Me.Opt13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt13.Name = "Opt13"
        Me.Opt13.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.AccessibleDescription = Nothing
        Me.Frame2.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame2, "Frame2")
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.BackgroundImage = Nothing
        Me.Frame2.Controls.Add(Me.Opt4)
        Me.Frame2.Controls.Add(Me.Panel8)
        Me.Frame2.Controls.Add(Me.Panel6)
        Me.Frame2.Controls.Add(Me.Panel5)
        Me.Frame2.Controls.Add(Me.Opt11)
        Me.Frame2.Controls.Add(Me.Panel4)
        Me.Frame2.Controls.Add(Me.Panel3)
        Me.Frame2.Controls.Add(Me.Panel2)
        Me.Frame2.Controls.Add(Me.Panel1)
        Me.Frame2.Controls.Add(Me.Opt1)
        Me.Frame2.Controls.Add(Me.Opt3)
        Me.Frame2.Controls.Add(Me.Opt2)
        Me.Frame2.Controls.Add(Me.Opt10)
        Me.Frame2.Controls.Add(Me.Opt12)
        Me.Frame2.Controls.Add(Me.Opt13)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Name = "Frame2"
        Me.Frame2.TabStop = False
        '
        'Opt4
        '
        Me.Opt4.AccessibleDescription = Nothing
        Me.Opt4.AccessibleName = Nothing
        resources.ApplyResources(Me.Opt4, "Opt4")
        Me.Opt4.BackColor = System.Drawing.SystemColors.Control
        Me.Opt4.BackgroundImage = Nothing
        Me.Opt4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt4.Name = "Opt4"
        Me.Opt4.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.AccessibleDescription = Nothing
        Me.Panel8.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.BackColor = System.Drawing.Color.DimGray
        Me.Panel8.BackgroundImage = Nothing
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Name = "Panel8"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.EndDateTxt)
        Me.GroupBox1.Controls.Add(Me.ThruLbl)
        Me.GroupBox1.Controls.Add(Me.WithInDateRange)
        Me.GroupBox1.Controls.Add(Me.StartDateTxt)
        Me.GroupBox1.Controls.Add(Me.GreaterThanOrEqualToOpt)
        Me.GroupBox1.Controls.Add(Me.LessThanOrEqualToOpt)
        Me.GroupBox1.Controls.Add(Me.NoDateRangeOpt)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'EndDateTxt
        '
        Me.EndDateTxt.AccessibleDescription = Nothing
        Me.EndDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.EndDateTxt, "EndDateTxt")
        Me.EndDateTxt.BackgroundImage = Nothing
        Me.EndDateTxt.CalendarFont = Nothing
        Me.EndDateTxt.CustomFormat = Nothing
        Me.EndDateTxt.Font = Nothing
        Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDateTxt.Name = "EndDateTxt"
        '
        'ThruLbl
        '
        Me.ThruLbl.AccessibleDescription = Nothing
        Me.ThruLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ThruLbl, "ThruLbl")
        Me.ThruLbl.Font = Nothing
        Me.ThruLbl.Name = "ThruLbl"
        '
        'WithInDateRange
        '
        Me.WithInDateRange.AccessibleDescription = Nothing
        Me.WithInDateRange.AccessibleName = Nothing
        resources.ApplyResources(Me.WithInDateRange, "WithInDateRange")
        Me.WithInDateRange.BackColor = System.Drawing.SystemColors.Control
        Me.WithInDateRange.BackgroundImage = Nothing
        Me.WithInDateRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.WithInDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WithInDateRange.Name = "WithInDateRange"
        Me.WithInDateRange.UseVisualStyleBackColor = False
        '
        'StartDateTxt
        '
        Me.StartDateTxt.AccessibleDescription = Nothing
        Me.StartDateTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.StartDateTxt, "StartDateTxt")
        Me.StartDateTxt.BackgroundImage = Nothing
        Me.StartDateTxt.CalendarFont = Nothing
        Me.StartDateTxt.CustomFormat = Nothing
        Me.StartDateTxt.Font = Nothing
        Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDateTxt.Name = "StartDateTxt"
        '
        'GreaterThanOrEqualToOpt
        '
        Me.GreaterThanOrEqualToOpt.AccessibleDescription = Nothing
        Me.GreaterThanOrEqualToOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.GreaterThanOrEqualToOpt, "GreaterThanOrEqualToOpt")
        Me.GreaterThanOrEqualToOpt.BackColor = System.Drawing.SystemColors.Control
        Me.GreaterThanOrEqualToOpt.BackgroundImage = Nothing
        Me.GreaterThanOrEqualToOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.GreaterThanOrEqualToOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GreaterThanOrEqualToOpt.Name = "GreaterThanOrEqualToOpt"
        Me.GreaterThanOrEqualToOpt.UseVisualStyleBackColor = False
        '
        'LessThanOrEqualToOpt
        '
        Me.LessThanOrEqualToOpt.AccessibleDescription = Nothing
        Me.LessThanOrEqualToOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.LessThanOrEqualToOpt, "LessThanOrEqualToOpt")
        Me.LessThanOrEqualToOpt.BackColor = System.Drawing.SystemColors.Control
        Me.LessThanOrEqualToOpt.BackgroundImage = Nothing
        Me.LessThanOrEqualToOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LessThanOrEqualToOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LessThanOrEqualToOpt.Name = "LessThanOrEqualToOpt"
        Me.LessThanOrEqualToOpt.UseVisualStyleBackColor = False
        '
        'NoDateRangeOpt
        '
        Me.NoDateRangeOpt.AccessibleDescription = Nothing
        Me.NoDateRangeOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.NoDateRangeOpt, "NoDateRangeOpt")
        Me.NoDateRangeOpt.BackColor = System.Drawing.SystemColors.Control
        Me.NoDateRangeOpt.BackgroundImage = Nothing
        Me.NoDateRangeOpt.Checked = True
        Me.NoDateRangeOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoDateRangeOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NoDateRangeOpt.Name = "NoDateRangeOpt"
        Me.NoDateRangeOpt.TabStop = True
        Me.NoDateRangeOpt.UseVisualStyleBackColor = False
        '
        'BuyerCmb
        '
        Me.BuyerCmb.AccessibleDescription = Nothing
        Me.BuyerCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.BuyerCmb, "BuyerCmb")
        Me.BuyerCmb.BackColor = System.Drawing.SystemColors.Window
        Me.BuyerCmb.BackgroundImage = Nothing
        Me.BuyerCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuyerCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BuyerCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuyerCmb.Name = "BuyerCmb"
        '
        'CustomerNameCmb
        '
        Me.CustomerNameCmb.AccessibleDescription = Nothing
        Me.CustomerNameCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerNameCmb, "CustomerNameCmb")
        Me.CustomerNameCmb.BackColor = System.Drawing.SystemColors.Window
        Me.CustomerNameCmb.BackgroundImage = Nothing
        Me.CustomerNameCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CustomerNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomerNameCmb.Name = "CustomerNameCmb"
        Me.CustomerNameCmb.Sorted = True
        '
        'InfoLbl2
        '
        Me.InfoLbl2.AccessibleDescription = Nothing
        Me.InfoLbl2.AccessibleName = Nothing
        resources.ApplyResources(Me.InfoLbl2, "InfoLbl2")
        Me.InfoLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.InfoLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoLbl2.ForeColor = System.Drawing.Color.Green
        Me.InfoLbl2.Name = "InfoLbl2"
        '
        'NumTxt
        '
        Me.NumTxt.AcceptsReturn = True
        Me.NumTxt.AccessibleDescription = Nothing
        Me.NumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.NumTxt, "NumTxt")
        Me.NumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.NumTxt.BackgroundImage = Nothing
        Me.NumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NumTxt.Name = "NumTxt"
        '
        'NumLbl
        '
        Me.NumLbl.AccessibleDescription = Nothing
        Me.NumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.NumLbl, "NumLbl")
        Me.NumLbl.Font = Nothing
        Me.NumLbl.Name = "NumLbl"
        '
        'Picture1
        '
        Me.Picture1.AccessibleDescription = Nothing
        Me.Picture1.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture1, "Picture1")
        Me.Picture1.BackgroundImage = Nothing
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = Nothing
        Me.Picture1.ImageLocation = Nothing
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabStop = False
        '
        'ProposalReportCriteria
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.NumLbl)
        Me.Controls.Add(Me.NumTxt)
        Me.Controls.Add(Me.InfoLbl2)
        Me.Controls.Add(Me.BuyerCmb)
        Me.Controls.Add(Me.CustomerNameCmb)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SelectCmd)
        Me.Controls.Add(Me.Frame2)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "ProposalReportCriteria"
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
