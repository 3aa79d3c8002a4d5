Partial Class EmployeeFrm
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DelCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.BarCodeNameTxt = New System.Windows.Forms.TextBox
        Me.EmployeeNameTxt = New System.Windows.Forms.TextBox
        Me.EMailAddressTxt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.TitleTxt = New System.Windows.Forms.TextBox
        Me.TitleLbl = New System.Windows.Forms.Label
        Me.IDTxt = New System.Windows.Forms.TextBox
        Me.IdLbl = New System.Windows.Forms.Label
        Me.LocationTxt = New System.Windows.Forms.TextBox
        Me.LocationLbl = New System.Windows.Forms.Label
        Me.ContactNumberTxt = New System.Windows.Forms.TextBox
        Me.ContactNumberLbl = New System.Windows.Forms.Label
        Me.HireDatePick = New System.Windows.Forms.DateTimePicker
        Me.HireDateLbl = New System.Windows.Forms.Label
        Me.ClearanceTxt = New System.Windows.Forms.TextBox
        Me.ClearanceLbl = New System.Windows.Forms.Label
        Me.ClearedDatePick = New System.Windows.Forms.DateTimePicker
        Me.DateClearedLbl = New System.Windows.Forms.Label
        Me.DateReviewPick = New System.Windows.Forms.DateTimePicker
        Me.ReviewDateLbl = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.AccessibleDescription = Nothing
        Me.Frame1.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame1, "Frame1")
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.BackgroundImage = Nothing
        Me.Frame1.Controls.Add(Me.DelCmd)
        Me.Frame1.Controls.Add(Me.AddCmd)
        Me.Frame1.Controls.Add(Me.EditCmd)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Name = "Frame1"
        Me.Frame1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame1, resources.GetString("Frame1.ToolTip"))
        '
        'DelCmd
        '
        Me.DelCmd.AccessibleDescription = Nothing
        Me.DelCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DelCmd, "DelCmd")
        Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DelCmd.BackgroundImage = Nothing
        Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DelCmd.Name = "DelCmd"
        Me.ToolTip1.SetToolTip(Me.DelCmd, resources.GetString("DelCmd.ToolTip"))
        Me.DelCmd.UseVisualStyleBackColor = False
        '
        'AddCmd
        '
        Me.AddCmd.AccessibleDescription = Nothing
        Me.AddCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddCmd, "AddCmd")
        Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddCmd.BackgroundImage = Nothing
        Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddCmd.Name = "AddCmd"
        Me.ToolTip1.SetToolTip(Me.AddCmd, resources.GetString("AddCmd.ToolTip"))
        Me.AddCmd.UseVisualStyleBackColor = False
        '
        'EditCmd
        '
        Me.EditCmd.AccessibleDescription = Nothing
        Me.EditCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.EditCmd, "EditCmd")
        Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditCmd.BackgroundImage = Nothing
        Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditCmd.Name = "EditCmd"
        Me.ToolTip1.SetToolTip(Me.EditCmd, resources.GetString("EditCmd.ToolTip"))
        Me.EditCmd.UseVisualStyleBackColor = False
        '
        'BarCodeNameTxt
        '
        Me.BarCodeNameTxt.AcceptsReturn = True
        Me.BarCodeNameTxt.AccessibleDescription = Nothing
        Me.BarCodeNameTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.BarCodeNameTxt, "BarCodeNameTxt")
        Me.BarCodeNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.BarCodeNameTxt.BackgroundImage = Nothing
        Me.BarCodeNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BarCodeNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BarCodeNameTxt.Name = "BarCodeNameTxt"
        Me.ToolTip1.SetToolTip(Me.BarCodeNameTxt, resources.GetString("BarCodeNameTxt.ToolTip"))
        '
        'EmployeeNameTxt
        '
        Me.EmployeeNameTxt.AcceptsReturn = True
        Me.EmployeeNameTxt.AccessibleDescription = Nothing
        Me.EmployeeNameTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.EmployeeNameTxt, "EmployeeNameTxt")
        Me.EmployeeNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.EmployeeNameTxt.BackgroundImage = Nothing
        Me.EmployeeNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EmployeeNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EmployeeNameTxt.Name = "EmployeeNameTxt"
        Me.ToolTip1.SetToolTip(Me.EmployeeNameTxt, resources.GetString("EmployeeNameTxt.ToolTip"))
        '
        'EMailAddressTxt
        '
        Me.EMailAddressTxt.AcceptsReturn = True
        Me.EMailAddressTxt.AccessibleDescription = Nothing
        Me.EMailAddressTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.EMailAddressTxt, "EMailAddressTxt")
        Me.EMailAddressTxt.BackColor = System.Drawing.Color.LightYellow
        Me.EMailAddressTxt.BackgroundImage = Nothing
        Me.EMailAddressTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EMailAddressTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EMailAddressTxt.Name = "EMailAddressTxt"
        Me.ToolTip1.SetToolTip(Me.EMailAddressTxt, resources.GetString("EMailAddressTxt.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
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
        'DBGrid1
        '
        Me.DBGrid1.AccessibleDescription = Nothing
        Me.DBGrid1.AccessibleName = Nothing
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        resources.ApplyResources(Me.DBGrid1, "DBGrid1")
        Me.DBGrid1.BackgroundImage = Nothing
        Me.DBGrid1.CaptionFont = Nothing
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.Font = Nothing
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Name = "DBGrid1"
        Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
        '
        'TitleTxt
        '
        Me.TitleTxt.AcceptsReturn = True
        Me.TitleTxt.AccessibleDescription = Nothing
        Me.TitleTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.TitleTxt, "TitleTxt")
        Me.TitleTxt.BackColor = System.Drawing.Color.LightYellow
        Me.TitleTxt.BackgroundImage = Nothing
        Me.TitleTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TitleTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TitleTxt.Name = "TitleTxt"
        Me.ToolTip1.SetToolTip(Me.TitleTxt, resources.GetString("TitleTxt.ToolTip"))
        '
        'TitleLbl
        '
        Me.TitleLbl.AccessibleDescription = Nothing
        Me.TitleLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.TitleLbl, "TitleLbl")
        Me.TitleLbl.BackColor = System.Drawing.SystemColors.Control
        Me.TitleLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TitleLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TitleLbl.Name = "TitleLbl"
        Me.ToolTip1.SetToolTip(Me.TitleLbl, resources.GetString("TitleLbl.ToolTip"))
        '
        'IDTxt
        '
        Me.IDTxt.AcceptsReturn = True
        Me.IDTxt.AccessibleDescription = Nothing
        Me.IDTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.IDTxt, "IDTxt")
        Me.IDTxt.BackColor = System.Drawing.Color.LightYellow
        Me.IDTxt.BackgroundImage = Nothing
        Me.IDTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IDTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IDTxt.Name = "IDTxt"
        Me.ToolTip1.SetToolTip(Me.IDTxt, resources.GetString("IDTxt.ToolTip"))
        '
        'IdLbl
        '
        Me.IdLbl.AccessibleDescription = Nothing
        Me.IdLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.IdLbl, "IdLbl")
        Me.IdLbl.BackColor = System.Drawing.SystemColors.Control
        Me.IdLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.IdLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdLbl.Name = "IdLbl"
        Me.ToolTip1.SetToolTip(Me.IdLbl, resources.GetString("IdLbl.ToolTip"))
        '
        'LocationTxt
        '
        Me.LocationTxt.AcceptsReturn = True
        Me.LocationTxt.AccessibleDescription = Nothing
        Me.LocationTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.LocationTxt, "LocationTxt")
        Me.LocationTxt.BackColor = System.Drawing.Color.LightYellow
        Me.LocationTxt.BackgroundImage = Nothing
        Me.LocationTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LocationTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LocationTxt.Name = "LocationTxt"
        Me.ToolTip1.SetToolTip(Me.LocationTxt, resources.GetString("LocationTxt.ToolTip"))
        '
        'LocationLbl
        '
        Me.LocationLbl.AccessibleDescription = Nothing
        Me.LocationLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.LocationLbl, "LocationLbl")
        Me.LocationLbl.BackColor = System.Drawing.SystemColors.Control
        Me.LocationLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LocationLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LocationLbl.Name = "LocationLbl"
        Me.ToolTip1.SetToolTip(Me.LocationLbl, resources.GetString("LocationLbl.ToolTip"))
        '
        'ContactNumberTxt
        '
        Me.ContactNumberTxt.AcceptsReturn = True
        Me.ContactNumberTxt.AccessibleDescription = Nothing
        Me.ContactNumberTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ContactNumberTxt, "ContactNumberTxt")
        Me.ContactNumberTxt.BackColor = System.Drawing.Color.LightYellow
        Me.ContactNumberTxt.BackgroundImage = Nothing
        Me.ContactNumberTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ContactNumberTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ContactNumberTxt.Name = "ContactNumberTxt"
        Me.ToolTip1.SetToolTip(Me.ContactNumberTxt, resources.GetString("ContactNumberTxt.ToolTip"))
        '
        'ContactNumberLbl
        '
        Me.ContactNumberLbl.AccessibleDescription = Nothing
        Me.ContactNumberLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ContactNumberLbl, "ContactNumberLbl")
        Me.ContactNumberLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ContactNumberLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContactNumberLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ContactNumberLbl.Name = "ContactNumberLbl"
        Me.ToolTip1.SetToolTip(Me.ContactNumberLbl, resources.GetString("ContactNumberLbl.ToolTip"))
        '
        'HireDatePick
        '
        Me.HireDatePick.AccessibleDescription = Nothing
        Me.HireDatePick.AccessibleName = Nothing
        resources.ApplyResources(Me.HireDatePick, "HireDatePick")
        Me.HireDatePick.BackgroundImage = Nothing
        Me.HireDatePick.CalendarFont = Nothing
        Me.HireDatePick.CustomFormat = Nothing
        Me.HireDatePick.Font = Nothing
        Me.HireDatePick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.HireDatePick.Name = "HireDatePick"
        Me.ToolTip1.SetToolTip(Me.HireDatePick, resources.GetString("HireDatePick.ToolTip"))
        '
        'HireDateLbl
        '
        Me.HireDateLbl.AccessibleDescription = Nothing
        Me.HireDateLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.HireDateLbl, "HireDateLbl")
        Me.HireDateLbl.BackColor = System.Drawing.SystemColors.Control
        Me.HireDateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.HireDateLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HireDateLbl.Name = "HireDateLbl"
        Me.ToolTip1.SetToolTip(Me.HireDateLbl, resources.GetString("HireDateLbl.ToolTip"))
        '
        'ClearanceTxt
        '
        Me.ClearanceTxt.AcceptsReturn = True
        Me.ClearanceTxt.AccessibleDescription = Nothing
        Me.ClearanceTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ClearanceTxt, "ClearanceTxt")
        Me.ClearanceTxt.BackColor = System.Drawing.Color.LightYellow
        Me.ClearanceTxt.BackgroundImage = Nothing
        Me.ClearanceTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ClearanceTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ClearanceTxt.Name = "ClearanceTxt"
        Me.ToolTip1.SetToolTip(Me.ClearanceTxt, resources.GetString("ClearanceTxt.ToolTip"))
        '
        'ClearanceLbl
        '
        Me.ClearanceLbl.AccessibleDescription = Nothing
        Me.ClearanceLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ClearanceLbl, "ClearanceLbl")
        Me.ClearanceLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ClearanceLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearanceLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClearanceLbl.Name = "ClearanceLbl"
        Me.ToolTip1.SetToolTip(Me.ClearanceLbl, resources.GetString("ClearanceLbl.ToolTip"))
        '
        'ClearedDatePick
        '
        Me.ClearedDatePick.AccessibleDescription = Nothing
        Me.ClearedDatePick.AccessibleName = Nothing
        resources.ApplyResources(Me.ClearedDatePick, "ClearedDatePick")
        Me.ClearedDatePick.BackgroundImage = Nothing
        Me.ClearedDatePick.CalendarFont = Nothing
        Me.ClearedDatePick.CustomFormat = Nothing
        Me.ClearedDatePick.Font = Nothing
        Me.ClearedDatePick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ClearedDatePick.Name = "ClearedDatePick"
        Me.ToolTip1.SetToolTip(Me.ClearedDatePick, resources.GetString("ClearedDatePick.ToolTip"))
        '
        'DateClearedLbl
        '
        Me.DateClearedLbl.AccessibleDescription = Nothing
        Me.DateClearedLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.DateClearedLbl, "DateClearedLbl")
        Me.DateClearedLbl.BackColor = System.Drawing.SystemColors.Control
        Me.DateClearedLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateClearedLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DateClearedLbl.Name = "DateClearedLbl"
        Me.ToolTip1.SetToolTip(Me.DateClearedLbl, resources.GetString("DateClearedLbl.ToolTip"))
        '
        'DateReviewPick
        '
        Me.DateReviewPick.AccessibleDescription = Nothing
        Me.DateReviewPick.AccessibleName = Nothing
        resources.ApplyResources(Me.DateReviewPick, "DateReviewPick")
        Me.DateReviewPick.BackgroundImage = Nothing
        Me.DateReviewPick.CalendarFont = Nothing
        Me.DateReviewPick.CustomFormat = Nothing
        Me.DateReviewPick.Font = Nothing
        Me.DateReviewPick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateReviewPick.Name = "DateReviewPick"
        Me.ToolTip1.SetToolTip(Me.DateReviewPick, resources.GetString("DateReviewPick.ToolTip"))
        '
        'ReviewDateLbl
        '
        Me.ReviewDateLbl.AccessibleDescription = Nothing
        Me.ReviewDateLbl.AccessibleName = Nothing
        resources.ApplyResources(Me.ReviewDateLbl, "ReviewDateLbl")
        Me.ReviewDateLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ReviewDateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReviewDateLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReviewDateLbl.Name = "ReviewDateLbl"
        Me.ToolTip1.SetToolTip(Me.ReviewDateLbl, resources.GetString("ReviewDateLbl.ToolTip"))
        '
        'EmployeeFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.DateReviewPick)
        Me.Controls.Add(Me.ReviewDateLbl)
        Me.Controls.Add(Me.ClearedDatePick)
        Me.Controls.Add(Me.DateClearedLbl)
        Me.Controls.Add(Me.HireDatePick)
        Me.Controls.Add(Me.ClearanceTxt)
        Me.Controls.Add(Me.ClearanceLbl)
        Me.Controls.Add(Me.HireDateLbl)
        Me.Controls.Add(Me.ContactNumberTxt)
        Me.Controls.Add(Me.ContactNumberLbl)
        Me.Controls.Add(Me.LocationTxt)
        Me.Controls.Add(Me.LocationLbl)
        Me.Controls.Add(Me.IDTxt)
        Me.Controls.Add(Me.IdLbl)
        Me.Controls.Add(Me.TitleTxt)
        Me.Controls.Add(Me.TitleLbl)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.BarCodeNameTxt)
        Me.Controls.Add(Me.EmployeeNameTxt)
        Me.Controls.Add(Me.EMailAddressTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "EmployeeFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents BarCodeNameTxt As System.Windows.Forms.TextBox
    Public WithEvents EmployeeNameTxt As System.Windows.Forms.TextBox
    Public WithEvents EMailAddressTxt As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents TitleTxt As System.Windows.Forms.TextBox
    Public WithEvents TitleLbl As System.Windows.Forms.Label
    Public WithEvents IDTxt As System.Windows.Forms.TextBox
    Public WithEvents IdLbl As System.Windows.Forms.Label
    Public WithEvents LocationTxt As System.Windows.Forms.TextBox
    Public WithEvents LocationLbl As System.Windows.Forms.Label
    Public WithEvents ContactNumberTxt As System.Windows.Forms.TextBox
    Public WithEvents ContactNumberLbl As System.Windows.Forms.Label
    Friend WithEvents HireDatePick As System.Windows.Forms.DateTimePicker
    Public WithEvents HireDateLbl As System.Windows.Forms.Label
    Public WithEvents ClearanceTxt As System.Windows.Forms.TextBox
    Public WithEvents ClearanceLbl As System.Windows.Forms.Label
    Friend WithEvents ClearedDatePick As System.Windows.Forms.DateTimePicker
    Public WithEvents DateClearedLbl As System.Windows.Forms.Label
    Friend WithEvents DateReviewPick As System.Windows.Forms.DateTimePicker
    Public WithEvents ReviewDateLbl As System.Windows.Forms.Label
#End Region 
End Class
