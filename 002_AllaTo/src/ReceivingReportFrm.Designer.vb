Partial Class ReceivingReportFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents SelectCriteria As System.Windows.Forms.Button
    Friend WithEvents CriteriaLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents ThruLbl As System.Windows.Forms.Label
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents DetailsCmd As System.Windows.Forms.Button
    Public WithEvents PrintOnePoPerPageCmd As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SerialNumLbl As System.Windows.Forms.Label
    Friend WithEvents SerialNumberLst As System.Windows.Forms.ListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReceivingReportFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.PrintOnePoPerPageCmd = New System.Windows.Forms.Button
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.SelectCriteria = New System.Windows.Forms.Button
        Me.CriteriaLbl = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SerialNumberLst = New System.Windows.Forms.ListBox
        Me.SerialNumLbl = New System.Windows.Forms.Label
        Me.DetailsCmd = New System.Windows.Forms.Button
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
        Me.ThruLbl = New System.Windows.Forms.Label
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Frame4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.AccessibleDescription = Nothing
        Me.Frame4.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.BackgroundImage = Nothing
        Me.Frame4.Controls.Add(Me.PrintOnePoPerPageCmd)
        Me.Frame4.Controls.Add(Me.PrintCmd)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Name = "Frame4"
        Me.Frame4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame4, resources.GetString("Frame4.ToolTip"))
        '
        'PrintOnePoPerPageCmd
        '
        Me.PrintOnePoPerPageCmd.AccessibleDescription = Nothing
        Me.PrintOnePoPerPageCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintOnePoPerPageCmd, "PrintOnePoPerPageCmd")
        Me.PrintOnePoPerPageCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintOnePoPerPageCmd.BackgroundImage = Nothing
        Me.PrintOnePoPerPageCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintOnePoPerPageCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintOnePoPerPageCmd.Name = "PrintOnePoPerPageCmd"
        Me.ToolTip1.SetToolTip(Me.PrintOnePoPerPageCmd, resources.GetString("PrintOnePoPerPageCmd.ToolTip"))
        Me.PrintOnePoPerPageCmd.UseVisualStyleBackColor = False
        '
        'PrintCmd
        '
        Me.PrintCmd.AccessibleDescription = Nothing
        Me.PrintCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintCmd, "PrintCmd")
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.BackgroundImage = Nothing
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Name = "PrintCmd"
        Me.ToolTip1.SetToolTip(Me.PrintCmd, resources.GetString("PrintCmd.ToolTip"))
        Me.PrintCmd.UseVisualStyleBackColor = False
        '
        'SelectCriteria
        '
        Me.SelectCriteria.AccessibleDescription = Nothing
        Me.SelectCriteria.AccessibleName = Nothing
        resources.ApplyResources(Me.SelectCriteria, "SelectCriteria")
        Me.SelectCriteria.BackgroundImage = Nothing
        Me.SelectCriteria.Name = "SelectCriteria"
        Me.ToolTip1.SetToolTip(Me.SelectCriteria, resources.GetString("SelectCriteria.ToolTip"))
        '
        'CriteriaLbl
        '
        Me.CriteriaLbl.AccessibleDescription = Nothing
        Me.CriteriaLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.CriteriaLbl, "CriteriaLbl")
        Me.CriteriaLbl.ForeColor = System.Drawing.Color.MediumBlue
        Me.CriteriaLbl.Name = "CriteriaLbl"
        Me.ToolTip1.SetToolTip(Me.CriteriaLbl, resources.GetString("CriteriaLbl.ToolTip"))
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.SerialNumberLst)
        Me.GroupBox1.Controls.Add(Me.SerialNumLbl)
        Me.GroupBox1.Controls.Add(Me.DetailsCmd)
        Me.GroupBox1.Controls.Add(Me.DBGrid1)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'SerialNumberLst
        '
        Me.SerialNumberLst.AccessibleDescription = Nothing
        Me.SerialNumberLst.AccessibleName = Nothing
        resources.ApplyResources(Me.SerialNumberLst, "SerialNumberLst")
        Me.SerialNumberLst.BackgroundImage = Nothing
        Me.SerialNumberLst.Font = Nothing
        Me.SerialNumberLst.Name = "SerialNumberLst"
        Me.ToolTip1.SetToolTip(Me.SerialNumberLst, resources.GetString("SerialNumberLst.ToolTip"))
        '
        'SerialNumLbl
        '
        Me.SerialNumLbl.AccessibleDescription = Nothing
        Me.SerialNumLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.SerialNumLbl, "SerialNumLbl")
        Me.SerialNumLbl.Font = Nothing
        Me.SerialNumLbl.Name = "SerialNumLbl"
        Me.ToolTip1.SetToolTip(Me.SerialNumLbl, resources.GetString("SerialNumLbl.ToolTip"))
        '
        'DetailsCmd
        '
        Me.DetailsCmd.AccessibleDescription = Nothing
        Me.DetailsCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DetailsCmd, "DetailsCmd")
        Me.DetailsCmd.BackgroundImage = Nothing
        Me.DetailsCmd.Font = Nothing
        Me.DetailsCmd.Name = "DetailsCmd"
        Me.ToolTip1.SetToolTip(Me.DetailsCmd, resources.GetString("DetailsCmd.ToolTip"))
        '
        'DBGrid1
        '
        Me.DBGrid1.AccessibleDescription = Nothing
        Me.DBGrid1.AccessibleName = Nothing
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        resources.ApplyResources(Me.DBGrid1, "DBGrid1")
        Me.DBGrid1.BackgroundImage = Nothing
        Me.DBGrid1.CaptionFont = Nothing
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
        '
        'ProgressBar1
        '
        Me.ProgressBar1.AccessibleDescription = Nothing
        Me.ProgressBar1.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.BackgroundImage = Nothing
        Me.ProgressBar1.Font = Nothing
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ToolTip1.SetToolTip(Me.ProgressBar1, resources.GetString("ProgressBar1.ToolTip"))
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.EndDateTxt)
        Me.GroupBox4.Controls.Add(Me.ThruLbl)
        Me.GroupBox4.Controls.Add(Me.StartDateTxt)
        Me.GroupBox4.Font = Nothing
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox4, resources.GetString("GroupBox4.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.EndDateTxt, resources.GetString("EndDateTxt.ToolTip"))
        '
        'ThruLbl
        '
        Me.ThruLbl.AccessibleDescription = Nothing
        Me.ThruLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ThruLbl, "ThruLbl")
        Me.ThruLbl.Font = Nothing
        Me.ThruLbl.Name = "ThruLbl"
        Me.ToolTip1.SetToolTip(Me.ThruLbl, resources.GetString("ThruLbl.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.StartDateTxt, resources.GetString("StartDateTxt.ToolTip"))
        '
        'Picture1
        '
        Me.Picture1.AccessibleDescription = Nothing
        Me.Picture1.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture1, "Picture1")
        Me.Picture1.BackgroundImage = Nothing
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = Nothing
        Me.Picture1.ImageLocation = Nothing
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture1, resources.GetString("Picture1.ToolTip"))
        '
        'ReceivingReportFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CriteriaLbl)
        Me.Controls.Add(Me.SelectCriteria)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "ReceivingReportFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
