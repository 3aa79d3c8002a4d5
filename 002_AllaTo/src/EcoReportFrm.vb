#Region " Imports "

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports VB = Microsoft.VisualBasic

#End Region

Partial Friend Class EcoReportFrm
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EcoReportFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.SearchTxt = New System.Windows.Forms.TextBox
		Me.EmployeeCmb = New System.Windows.Forms.ComboBox
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.DropShipLbl1 = New System.Windows.Forms.Label
		Me.DropShipChk1 = New System.Windows.Forms.CheckBox
		Me.OffsetDaysLbl = New System.Windows.Forms.Label
		Me.OffsetDaysLbl1 = New System.Windows.Forms.Label
		Me.ItemRevLbl = New System.Windows.Forms.Label
		Me.ItemRevLbl1 = New System.Windows.Forms.Label
		Me.AssyTypeLbl = New System.Windows.Forms.Label
		Me.AssyTypeLbl1 = New System.Windows.Forms.Label
		Me.LaborHrsLbl = New System.Windows.Forms.Label
		Me.LaborHrsLbl1 = New System.Windows.Forms.Label
		Me.DescriptionLbl1 = New System.Windows.Forms.Label
		Me.DescriptionLbl = New System.Windows.Forms.Label
		Me.ItemReasonRTxt = New System.Windows.Forms.RichTextBox
		Me.ItemReasonLbl = New System.Windows.Forms.Label
		Me.DBGrid2 = New System.Windows.Forms.DataGrid
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.AssyInfoFrame = New System.Windows.Forms.GroupBox
		Me.AssyTypeTxt = New System.Windows.Forms.TextBox
		Me.Label24 = New System.Windows.Forms.Label
		Me.LaborHrsTxt = New System.Windows.Forms.TextBox
		Me.Label22 = New System.Windows.Forms.Label
		Me.DropShipChk = New System.Windows.Forms.CheckBox
		Me.Label19 = New System.Windows.Forms.Label
		Me.OffsetDaysTxt = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.EcoChangeReasonRTxt = New System.Windows.Forms.RichTextBox
		Me.DBGrid1 = New System.Windows.Forms.DataGrid
		Me.EcoProductionFrame = New System.Windows.Forms.GroupBox
		Me.StopProductionChk = New System.Windows.Forms.CheckBox
		Me.UseAsIsOpt = New System.Windows.Forms.RadioButton
		Me.ReworkOpt = New System.Windows.Forms.RadioButton
		Me.ScrapOpt = New System.Windows.Forms.RadioButton
		Me.OriginatorLbl = New System.Windows.Forms.Label
		Me.PreparedByLbl = New System.Windows.Forms.Label
		Me.ReasonLbl = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.PrintCmd = New System.Windows.Forms.Button
		Me.ViewCmd = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.ReportOpt8 = New System.Windows.Forms.RadioButton
		Me.ReportOpt4 = New System.Windows.Forms.RadioButton
		Me.ReportOpt3 = New System.Windows.Forms.RadioButton
		Me.ReportOpt7 = New System.Windows.Forms.RadioButton
		Me.ReportOpt5 = New System.Windows.Forms.RadioButton
		Me.ReportOpt2 = New System.Windows.Forms.RadioButton
		Me.ReportOpt6 = New System.Windows.Forms.RadioButton
		Me.ReportOpt1 = New System.Windows.Forms.RadioButton
		Me.ReportOpt16 = New System.Windows.Forms.RadioButton
		Me.InfoLbl = New System.Windows.Forms.Label
		Me.ToLbl = New System.Windows.Forms.Label
		Me.FromLbl = New System.Windows.Forms.Label
		Me.InfoLbl2 = New System.Windows.Forms.Label
		Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
		Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
		Me.Frame3.SuspendLayout()
		CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		Me.AssyInfoFrame.SuspendLayout()
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.EcoProductionFrame.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		'
		'SearchTxt
		'
		Me.SearchTxt.AcceptsReturn = True
		Me.SearchTxt.AccessibleDescription = resources.GetString("SearchTxt.AccessibleDescription")
		Me.SearchTxt.AccessibleName = resources.GetString("SearchTxt.AccessibleName")
		Me.SearchTxt.Anchor = CType(resources.GetObject("SearchTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.SearchTxt.AutoSize = CType(resources.GetObject("SearchTxt.AutoSize"), Boolean)
		Me.SearchTxt.BackColor = System.Drawing.SystemColors.Window
		Me.SearchTxt.BackgroundImage = CType(resources.GetObject("SearchTxt.BackgroundImage"), System.Drawing.Image)
		Me.SearchTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SearchTxt.Dock = CType(resources.GetObject("SearchTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.SearchTxt.Enabled = CType(resources.GetObject("SearchTxt.Enabled"), Boolean)
		Me.SearchTxt.Font = CType(resources.GetObject("SearchTxt.Font"), System.Drawing.Font)
		Me.SearchTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SearchTxt.ImeMode = CType(resources.GetObject("SearchTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.SearchTxt.Location = CType(resources.GetObject("SearchTxt.Location"), System.Drawing.Point)
		Me.SearchTxt.MaxLength = CType(resources.GetObject("SearchTxt.MaxLength"), Integer)
		Me.SearchTxt.Multiline = CType(resources.GetObject("SearchTxt.Multiline"), Boolean)
		Me.SearchTxt.Name = "SearchTxt"
		Me.SearchTxt.PasswordChar = CType(resources.GetObject("SearchTxt.PasswordChar"), Char)
		Me.SearchTxt.RightToLeft = CType(resources.GetObject("SearchTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.SearchTxt.ScrollBars = CType(resources.GetObject("SearchTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.SearchTxt.Size = CType(resources.GetObject("SearchTxt.Size"), System.Drawing.Size)
		Me.SearchTxt.TabIndex = CType(resources.GetObject("SearchTxt.TabIndex"), Integer)
		Me.SearchTxt.Text = resources.GetString("SearchTxt.Text")
		Me.SearchTxt.TextAlign = CType(resources.GetObject("SearchTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.SearchTxt, resources.GetString("SearchTxt.ToolTip"))
		Me.SearchTxt.Visible = CType(resources.GetObject("SearchTxt.Visible"), Boolean)
		Me.SearchTxt.WordWrap = CType(resources.GetObject("SearchTxt.WordWrap"), Boolean)
		'
		'EmployeeCmb
		'
		Me.EmployeeCmb.AccessibleDescription = resources.GetString("EmployeeCmb.AccessibleDescription")
		Me.EmployeeCmb.AccessibleName = resources.GetString("EmployeeCmb.AccessibleName")
		Me.EmployeeCmb.Anchor = CType(resources.GetObject("EmployeeCmb.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.EmployeeCmb.BackColor = System.Drawing.SystemColors.Window
		Me.EmployeeCmb.BackgroundImage = CType(resources.GetObject("EmployeeCmb.BackgroundImage"), System.Drawing.Image)
		Me.EmployeeCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.EmployeeCmb.Dock = CType(resources.GetObject("EmployeeCmb.Dock"), System.Windows.Forms.DockStyle)
		Me.EmployeeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.EmployeeCmb.Enabled = CType(resources.GetObject("EmployeeCmb.Enabled"), Boolean)
		Me.EmployeeCmb.Font = CType(resources.GetObject("EmployeeCmb.Font"), System.Drawing.Font)
		Me.EmployeeCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EmployeeCmb.ImeMode = CType(resources.GetObject("EmployeeCmb.ImeMode"), System.Windows.Forms.ImeMode)
		Me.EmployeeCmb.IntegralHeight = CType(resources.GetObject("EmployeeCmb.IntegralHeight"), Boolean)
		Me.EmployeeCmb.ItemHeight = CType(resources.GetObject("EmployeeCmb.ItemHeight"), Integer)
		Me.EmployeeCmb.Location = CType(resources.GetObject("EmployeeCmb.Location"), System.Drawing.Point)
		Me.EmployeeCmb.MaxDropDownItems = CType(resources.GetObject("EmployeeCmb.MaxDropDownItems"), Integer)
		Me.EmployeeCmb.MaxLength = CType(resources.GetObject("EmployeeCmb.MaxLength"), Integer)
		Me.EmployeeCmb.Name = "EmployeeCmb"
		Me.EmployeeCmb.RightToLeft = CType(resources.GetObject("EmployeeCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.EmployeeCmb.Size = CType(resources.GetObject("EmployeeCmb.Size"), System.Drawing.Size)
		Me.EmployeeCmb.TabIndex = CType(resources.GetObject("EmployeeCmb.TabIndex"), Integer)
		Me.EmployeeCmb.Text = resources.GetString("EmployeeCmb.Text")
		Me.ToolTip1.SetToolTip(Me.EmployeeCmb, resources.GetString("EmployeeCmb.ToolTip"))
		Me.EmployeeCmb.Visible = CType(resources.GetObject("EmployeeCmb.Visible"), Boolean)
		'
		'Frame3
		'
		Me.Frame3.AccessibleDescription = resources.GetString("Frame3.AccessibleDescription")
		Me.Frame3.AccessibleName = resources.GetString("Frame3.AccessibleName")
		Me.Frame3.Anchor = CType(resources.GetObject("Frame3.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.BackgroundImage = CType(resources.GetObject("Frame3.BackgroundImage"), System.Drawing.Image)
		Me.Frame3.Controls.Add(Me.DropShipLbl1)
		Me.Frame3.Controls.Add(Me.DropShipChk1)
		Me.Frame3.Controls.Add(Me.OffsetDaysLbl)
		Me.Frame3.Controls.Add(Me.OffsetDaysLbl1)
		Me.Frame3.Controls.Add(Me.ItemRevLbl)
		Me.Frame3.Controls.Add(Me.ItemRevLbl1)
		Me.Frame3.Controls.Add(Me.AssyTypeLbl)
		Me.Frame3.Controls.Add(Me.AssyTypeLbl1)
		Me.Frame3.Controls.Add(Me.LaborHrsLbl)
		Me.Frame3.Controls.Add(Me.LaborHrsLbl1)
		Me.Frame3.Controls.Add(Me.DescriptionLbl1)
		Me.Frame3.Controls.Add(Me.DescriptionLbl)
		Me.Frame3.Controls.Add(Me.ItemReasonRTxt)
		Me.Frame3.Controls.Add(Me.ItemReasonLbl)
		Me.Frame3.Controls.Add(Me.DBGrid2)
		Me.Frame3.Controls.Add(Me.Picture1)
		Me.Frame3.Dock = CType(resources.GetObject("Frame3.Dock"), System.Windows.Forms.DockStyle)
		Me.Frame3.Enabled = CType(resources.GetObject("Frame3.Enabled"), Boolean)
		Me.Frame3.Font = CType(resources.GetObject("Frame3.Font"), System.Drawing.Font)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.ImeMode = CType(resources.GetObject("Frame3.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Frame3.Location = CType(resources.GetObject("Frame3.Location"), System.Drawing.Point)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = CType(resources.GetObject("Frame3.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Frame3.Size = CType(resources.GetObject("Frame3.Size"), System.Drawing.Size)
		Me.Frame3.TabIndex = CType(resources.GetObject("Frame3.TabIndex"), Integer)
		Me.Frame3.TabStop = False
		Me.Frame3.Text = resources.GetString("Frame3.Text")
		Me.ToolTip1.SetToolTip(Me.Frame3, resources.GetString("Frame3.ToolTip"))
		Me.Frame3.Visible = CType(resources.GetObject("Frame3.Visible"), Boolean)
		'
		'DropShipLbl1
		'
		Me.DropShipLbl1.AccessibleDescription = resources.GetString("DropShipLbl1.AccessibleDescription")
		Me.DropShipLbl1.AccessibleName = resources.GetString("DropShipLbl1.AccessibleName")
		Me.DropShipLbl1.Anchor = CType(resources.GetObject("DropShipLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DropShipLbl1.AutoSize = CType(resources.GetObject("DropShipLbl1.AutoSize"), Boolean)
		Me.DropShipLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.DropShipLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.DropShipLbl1.Dock = CType(resources.GetObject("DropShipLbl1.Dock"), System.Windows.Forms.DockStyle)
		Me.DropShipLbl1.Enabled = CType(resources.GetObject("DropShipLbl1.Enabled"), Boolean)
		Me.DropShipLbl1.Font = CType(resources.GetObject("DropShipLbl1.Font"), System.Drawing.Font)
		Me.DropShipLbl1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DropShipLbl1.Image = CType(resources.GetObject("DropShipLbl1.Image"), System.Drawing.Image)
		Me.DropShipLbl1.ImageAlign = CType(resources.GetObject("DropShipLbl1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DropShipLbl1.ImageIndex = CType(resources.GetObject("DropShipLbl1.ImageIndex"), Integer)
		Me.DropShipLbl1.ImeMode = CType(resources.GetObject("DropShipLbl1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DropShipLbl1.Location = CType(resources.GetObject("DropShipLbl1.Location"), System.Drawing.Point)
		Me.DropShipLbl1.Name = "DropShipLbl1"
		Me.DropShipLbl1.RightToLeft = CType(resources.GetObject("DropShipLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DropShipLbl1.Size = CType(resources.GetObject("DropShipLbl1.Size"), System.Drawing.Size)
		Me.DropShipLbl1.TabIndex = CType(resources.GetObject("DropShipLbl1.TabIndex"), Integer)
		Me.DropShipLbl1.Text = resources.GetString("DropShipLbl1.Text")
		Me.DropShipLbl1.TextAlign = CType(resources.GetObject("DropShipLbl1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.DropShipLbl1, resources.GetString("DropShipLbl1.ToolTip"))
		Me.DropShipLbl1.Visible = CType(resources.GetObject("DropShipLbl1.Visible"), Boolean)
		'
		'DropShipChk1
		'
		Me.DropShipChk1.AccessibleDescription = resources.GetString("DropShipChk1.AccessibleDescription")
		Me.DropShipChk1.AccessibleName = resources.GetString("DropShipChk1.AccessibleName")
		Me.DropShipChk1.Anchor = CType(resources.GetObject("DropShipChk1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DropShipChk1.Appearance = CType(resources.GetObject("DropShipChk1.Appearance"), System.Windows.Forms.Appearance)
		Me.DropShipChk1.BackgroundImage = CType(resources.GetObject("DropShipChk1.BackgroundImage"), System.Drawing.Image)
		Me.DropShipChk1.CheckAlign = CType(resources.GetObject("DropShipChk1.CheckAlign"), System.Drawing.ContentAlignment)
		Me.DropShipChk1.Dock = CType(resources.GetObject("DropShipChk1.Dock"), System.Windows.Forms.DockStyle)
		Me.DropShipChk1.Enabled = CType(resources.GetObject("DropShipChk1.Enabled"), Boolean)
		Me.DropShipChk1.FlatStyle = CType(resources.GetObject("DropShipChk1.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.DropShipChk1.Font = CType(resources.GetObject("DropShipChk1.Font"), System.Drawing.Font)
		Me.DropShipChk1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DropShipChk1.Image = CType(resources.GetObject("DropShipChk1.Image"), System.Drawing.Image)
		Me.DropShipChk1.ImageAlign = CType(resources.GetObject("DropShipChk1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DropShipChk1.ImageIndex = CType(resources.GetObject("DropShipChk1.ImageIndex"), Integer)
		Me.DropShipChk1.ImeMode = CType(resources.GetObject("DropShipChk1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DropShipChk1.Location = CType(resources.GetObject("DropShipChk1.Location"), System.Drawing.Point)
		Me.DropShipChk1.Name = "DropShipChk1"
		Me.DropShipChk1.RightToLeft = CType(resources.GetObject("DropShipChk1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DropShipChk1.Size = CType(resources.GetObject("DropShipChk1.Size"), System.Drawing.Size)
		Me.DropShipChk1.TabIndex = CType(resources.GetObject("DropShipChk1.TabIndex"), Integer)
		Me.DropShipChk1.Text = resources.GetString("DropShipChk1.Text")
		Me.DropShipChk1.TextAlign = CType(resources.GetObject("DropShipChk1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.DropShipChk1, resources.GetString("DropShipChk1.ToolTip"))
		Me.DropShipChk1.Visible = CType(resources.GetObject("DropShipChk1.Visible"), Boolean)
		'
		'OffsetDaysLbl
		'
		Me.OffsetDaysLbl.AccessibleDescription = resources.GetString("OffsetDaysLbl.AccessibleDescription")
		Me.OffsetDaysLbl.AccessibleName = resources.GetString("OffsetDaysLbl.AccessibleName")
		Me.OffsetDaysLbl.Anchor = CType(resources.GetObject("OffsetDaysLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.OffsetDaysLbl.AutoSize = CType(resources.GetObject("OffsetDaysLbl.AutoSize"), Boolean)
		Me.OffsetDaysLbl.BackColor = System.Drawing.SystemColors.Window
		Me.OffsetDaysLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.OffsetDaysLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.OffsetDaysLbl.Dock = CType(resources.GetObject("OffsetDaysLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.OffsetDaysLbl.Enabled = CType(resources.GetObject("OffsetDaysLbl.Enabled"), Boolean)
		Me.OffsetDaysLbl.Font = CType(resources.GetObject("OffsetDaysLbl.Font"), System.Drawing.Font)
		Me.OffsetDaysLbl.ForeColor = System.Drawing.Color.Blue
		Me.OffsetDaysLbl.Image = CType(resources.GetObject("OffsetDaysLbl.Image"), System.Drawing.Image)
		Me.OffsetDaysLbl.ImageAlign = CType(resources.GetObject("OffsetDaysLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.OffsetDaysLbl.ImageIndex = CType(resources.GetObject("OffsetDaysLbl.ImageIndex"), Integer)
		Me.OffsetDaysLbl.ImeMode = CType(resources.GetObject("OffsetDaysLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.OffsetDaysLbl.Location = CType(resources.GetObject("OffsetDaysLbl.Location"), System.Drawing.Point)
		Me.OffsetDaysLbl.Name = "OffsetDaysLbl"
		Me.OffsetDaysLbl.RightToLeft = CType(resources.GetObject("OffsetDaysLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.OffsetDaysLbl.Size = CType(resources.GetObject("OffsetDaysLbl.Size"), System.Drawing.Size)
		Me.OffsetDaysLbl.TabIndex = CType(resources.GetObject("OffsetDaysLbl.TabIndex"), Integer)
		Me.OffsetDaysLbl.Text = resources.GetString("OffsetDaysLbl.Text")
		Me.OffsetDaysLbl.TextAlign = CType(resources.GetObject("OffsetDaysLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.OffsetDaysLbl, resources.GetString("OffsetDaysLbl.ToolTip"))
		Me.OffsetDaysLbl.Visible = CType(resources.GetObject("OffsetDaysLbl.Visible"), Boolean)
		'
		'OffsetDaysLbl1
		'
		Me.OffsetDaysLbl1.AccessibleDescription = resources.GetString("OffsetDaysLbl1.AccessibleDescription")
		Me.OffsetDaysLbl1.AccessibleName = resources.GetString("OffsetDaysLbl1.AccessibleName")
		Me.OffsetDaysLbl1.Anchor = CType(resources.GetObject("OffsetDaysLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.OffsetDaysLbl1.AutoSize = CType(resources.GetObject("OffsetDaysLbl1.AutoSize"), Boolean)
		Me.OffsetDaysLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.OffsetDaysLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.OffsetDaysLbl1.Dock = CType(resources.GetObject("OffsetDaysLbl1.Dock"), System.Windows.Forms.DockStyle)
		Me.OffsetDaysLbl1.Enabled = CType(resources.GetObject("OffsetDaysLbl1.Enabled"), Boolean)
		Me.OffsetDaysLbl1.Font = CType(resources.GetObject("OffsetDaysLbl1.Font"), System.Drawing.Font)
		Me.OffsetDaysLbl1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OffsetDaysLbl1.Image = CType(resources.GetObject("OffsetDaysLbl1.Image"), System.Drawing.Image)
		Me.OffsetDaysLbl1.ImageAlign = CType(resources.GetObject("OffsetDaysLbl1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.OffsetDaysLbl1.ImageIndex = CType(resources.GetObject("OffsetDaysLbl1.ImageIndex"), Integer)
		Me.OffsetDaysLbl1.ImeMode = CType(resources.GetObject("OffsetDaysLbl1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.OffsetDaysLbl1.Location = CType(resources.GetObject("OffsetDaysLbl1.Location"), System.Drawing.Point)
		Me.OffsetDaysLbl1.Name = "OffsetDaysLbl1"
		Me.OffsetDaysLbl1.RightToLeft = CType(resources.GetObject("OffsetDaysLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.OffsetDaysLbl1.Size = CType(resources.GetObject("OffsetDaysLbl1.Size"), System.Drawing.Size)
		Me.OffsetDaysLbl1.TabIndex = CType(resources.GetObject("OffsetDaysLbl1.TabIndex"), Integer)
		Me.OffsetDaysLbl1.Text = resources.GetString("OffsetDaysLbl1.Text")
		Me.OffsetDaysLbl1.TextAlign = CType(resources.GetObject("OffsetDaysLbl1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.OffsetDaysLbl1, resources.GetString("OffsetDaysLbl1.ToolTip"))
		Me.OffsetDaysLbl1.Visible = CType(resources.GetObject("OffsetDaysLbl1.Visible"), Boolean)
		'
		'ItemRevLbl
		'
		Me.ItemRevLbl.AccessibleDescription = resources.GetString("ItemRevLbl.AccessibleDescription")
		Me.ItemRevLbl.AccessibleName = resources.GetString("ItemRevLbl.AccessibleName")
		Me.ItemRevLbl.Anchor = CType(resources.GetObject("ItemRevLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ItemRevLbl.AutoSize = CType(resources.GetObject("ItemRevLbl.AutoSize"), Boolean)
		Me.ItemRevLbl.BackColor = System.Drawing.SystemColors.Window
		Me.ItemRevLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ItemRevLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ItemRevLbl.Dock = CType(resources.GetObject("ItemRevLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.ItemRevLbl.Enabled = CType(resources.GetObject("ItemRevLbl.Enabled"), Boolean)
		Me.ItemRevLbl.Font = CType(resources.GetObject("ItemRevLbl.Font"), System.Drawing.Font)
		Me.ItemRevLbl.ForeColor = System.Drawing.Color.Blue
		Me.ItemRevLbl.Image = CType(resources.GetObject("ItemRevLbl.Image"), System.Drawing.Image)
		Me.ItemRevLbl.ImageAlign = CType(resources.GetObject("ItemRevLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ItemRevLbl.ImageIndex = CType(resources.GetObject("ItemRevLbl.ImageIndex"), Integer)
		Me.ItemRevLbl.ImeMode = CType(resources.GetObject("ItemRevLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ItemRevLbl.Location = CType(resources.GetObject("ItemRevLbl.Location"), System.Drawing.Point)
		Me.ItemRevLbl.Name = "ItemRevLbl"
		Me.ItemRevLbl.RightToLeft = CType(resources.GetObject("ItemRevLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ItemRevLbl.Size = CType(resources.GetObject("ItemRevLbl.Size"), System.Drawing.Size)
		Me.ItemRevLbl.TabIndex = CType(resources.GetObject("ItemRevLbl.TabIndex"), Integer)
		Me.ItemRevLbl.Text = resources.GetString("ItemRevLbl.Text")
		Me.ItemRevLbl.TextAlign = CType(resources.GetObject("ItemRevLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ItemRevLbl, resources.GetString("ItemRevLbl.ToolTip"))
		Me.ItemRevLbl.Visible = CType(resources.GetObject("ItemRevLbl.Visible"), Boolean)
		'
		'ItemRevLbl1
		'
		Me.ItemRevLbl1.AccessibleDescription = resources.GetString("ItemRevLbl1.AccessibleDescription")
		Me.ItemRevLbl1.AccessibleName = resources.GetString("ItemRevLbl1.AccessibleName")
		Me.ItemRevLbl1.Anchor = CType(resources.GetObject("ItemRevLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ItemRevLbl1.AutoSize = CType(resources.GetObject("ItemRevLbl1.AutoSize"), Boolean)
		Me.ItemRevLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.ItemRevLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ItemRevLbl1.Dock = CType(resources.GetObject("ItemRevLbl1.Dock"), System.Windows.Forms.DockStyle)
		Me.ItemRevLbl1.Enabled = CType(resources.GetObject("ItemRevLbl1.Enabled"), Boolean)
		Me.ItemRevLbl1.Font = CType(resources.GetObject("ItemRevLbl1.Font"), System.Drawing.Font)
		Me.ItemRevLbl1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ItemRevLbl1.Image = CType(resources.GetObject("ItemRevLbl1.Image"), System.Drawing.Image)
		Me.ItemRevLbl1.ImageAlign = CType(resources.GetObject("ItemRevLbl1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ItemRevLbl1.ImageIndex = CType(resources.GetObject("ItemRevLbl1.ImageIndex"), Integer)
		Me.ItemRevLbl1.ImeMode = CType(resources.GetObject("ItemRevLbl1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ItemRevLbl1.Location = CType(resources.GetObject("ItemRevLbl1.Location"), System.Drawing.Point)
		Me.ItemRevLbl1.Name = "ItemRevLbl1"
		Me.ItemRevLbl1.RightToLeft = CType(resources.GetObject("ItemRevLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ItemRevLbl1.Size = CType(resources.GetObject("ItemRevLbl1.Size"), System.Drawing.Size)
		Me.ItemRevLbl1.TabIndex = CType(resources.GetObject("ItemRevLbl1.TabIndex"), Integer)
		Me.ItemRevLbl1.Text = resources.GetString("ItemRevLbl1.Text")
		Me.ItemRevLbl1.TextAlign = CType(resources.GetObject("ItemRevLbl1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ItemRevLbl1, resources.GetString("ItemRevLbl1.ToolTip"))
		Me.ItemRevLbl1.Visible = CType(resources.GetObject("ItemRevLbl1.Visible"), Boolean)
		'
		'AssyTypeLbl
		'
		Me.AssyTypeLbl.AccessibleDescription = resources.GetString("AssyTypeLbl.AccessibleDescription")
		Me.AssyTypeLbl.AccessibleName = resources.GetString("AssyTypeLbl.AccessibleName")
		Me.AssyTypeLbl.Anchor = CType(resources.GetObject("AssyTypeLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AssyTypeLbl.AutoSize = CType(resources.GetObject("AssyTypeLbl.AutoSize"), Boolean)
		Me.AssyTypeLbl.BackColor = System.Drawing.SystemColors.Window
		Me.AssyTypeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.AssyTypeLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.AssyTypeLbl.Dock = CType(resources.GetObject("AssyTypeLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.AssyTypeLbl.Enabled = CType(resources.GetObject("AssyTypeLbl.Enabled"), Boolean)
		Me.AssyTypeLbl.Font = CType(resources.GetObject("AssyTypeLbl.Font"), System.Drawing.Font)
		Me.AssyTypeLbl.ForeColor = System.Drawing.Color.Blue
		Me.AssyTypeLbl.Image = CType(resources.GetObject("AssyTypeLbl.Image"), System.Drawing.Image)
		Me.AssyTypeLbl.ImageAlign = CType(resources.GetObject("AssyTypeLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.AssyTypeLbl.ImageIndex = CType(resources.GetObject("AssyTypeLbl.ImageIndex"), Integer)
		Me.AssyTypeLbl.ImeMode = CType(resources.GetObject("AssyTypeLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AssyTypeLbl.Location = CType(resources.GetObject("AssyTypeLbl.Location"), System.Drawing.Point)
		Me.AssyTypeLbl.Name = "AssyTypeLbl"
		Me.AssyTypeLbl.RightToLeft = CType(resources.GetObject("AssyTypeLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AssyTypeLbl.Size = CType(resources.GetObject("AssyTypeLbl.Size"), System.Drawing.Size)
		Me.AssyTypeLbl.TabIndex = CType(resources.GetObject("AssyTypeLbl.TabIndex"), Integer)
		Me.AssyTypeLbl.Text = resources.GetString("AssyTypeLbl.Text")
		Me.AssyTypeLbl.TextAlign = CType(resources.GetObject("AssyTypeLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.AssyTypeLbl, resources.GetString("AssyTypeLbl.ToolTip"))
		Me.AssyTypeLbl.Visible = CType(resources.GetObject("AssyTypeLbl.Visible"), Boolean)
		'
		'AssyTypeLbl1
		'
		Me.AssyTypeLbl1.AccessibleDescription = resources.GetString("AssyTypeLbl1.AccessibleDescription")
		Me.AssyTypeLbl1.AccessibleName = resources.GetString("AssyTypeLbl1.AccessibleName")
		Me.AssyTypeLbl1.Anchor = CType(resources.GetObject("AssyTypeLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AssyTypeLbl1.AutoSize = CType(resources.GetObject("AssyTypeLbl1.AutoSize"), Boolean)
		Me.AssyTypeLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.AssyTypeLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.AssyTypeLbl1.Dock = CType(resources.GetObject("AssyTypeLbl1.Dock"), System.Windows.Forms.DockStyle)
		Me.AssyTypeLbl1.Enabled = CType(resources.GetObject("AssyTypeLbl1.Enabled"), Boolean)
		Me.AssyTypeLbl1.Font = CType(resources.GetObject("AssyTypeLbl1.Font"), System.Drawing.Font)
		Me.AssyTypeLbl1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AssyTypeLbl1.Image = CType(resources.GetObject("AssyTypeLbl1.Image"), System.Drawing.Image)
		Me.AssyTypeLbl1.ImageAlign = CType(resources.GetObject("AssyTypeLbl1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.AssyTypeLbl1.ImageIndex = CType(resources.GetObject("AssyTypeLbl1.ImageIndex"), Integer)
		Me.AssyTypeLbl1.ImeMode = CType(resources.GetObject("AssyTypeLbl1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AssyTypeLbl1.Location = CType(resources.GetObject("AssyTypeLbl1.Location"), System.Drawing.Point)
		Me.AssyTypeLbl1.Name = "AssyTypeLbl1"
		Me.AssyTypeLbl1.RightToLeft = CType(resources.GetObject("AssyTypeLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AssyTypeLbl1.Size = CType(resources.GetObject("AssyTypeLbl1.Size"), System.Drawing.Size)
		Me.AssyTypeLbl1.TabIndex = CType(resources.GetObject("AssyTypeLbl1.TabIndex"), Integer)
		Me.AssyTypeLbl1.Text = resources.GetString("AssyTypeLbl1.Text")
		Me.AssyTypeLbl1.TextAlign = CType(resources.GetObject("AssyTypeLbl1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.AssyTypeLbl1, resources.GetString("AssyTypeLbl1.ToolTip"))
		Me.AssyTypeLbl1.Visible = CType(resources.GetObject("AssyTypeLbl1.Visible"), Boolean)
		'
		'LaborHrsLbl
		'
		Me.LaborHrsLbl.AccessibleDescription = resources.GetString("LaborHrsLbl.AccessibleDescription")
		Me.LaborHrsLbl.AccessibleName = resources.GetString("LaborHrsLbl.AccessibleName")
		Me.LaborHrsLbl.Anchor = CType(resources.GetObject("LaborHrsLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.LaborHrsLbl.AutoSize = CType(resources.GetObject("LaborHrsLbl.AutoSize"), Boolean)
		Me.LaborHrsLbl.BackColor = System.Drawing.SystemColors.Window
		Me.LaborHrsLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LaborHrsLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.LaborHrsLbl.Dock = CType(resources.GetObject("LaborHrsLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.LaborHrsLbl.Enabled = CType(resources.GetObject("LaborHrsLbl.Enabled"), Boolean)
		Me.LaborHrsLbl.Font = CType(resources.GetObject("LaborHrsLbl.Font"), System.Drawing.Font)
		Me.LaborHrsLbl.ForeColor = System.Drawing.Color.Blue
		Me.LaborHrsLbl.Image = CType(resources.GetObject("LaborHrsLbl.Image"), System.Drawing.Image)
		Me.LaborHrsLbl.ImageAlign = CType(resources.GetObject("LaborHrsLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.LaborHrsLbl.ImageIndex = CType(resources.GetObject("LaborHrsLbl.ImageIndex"), Integer)
		Me.LaborHrsLbl.ImeMode = CType(resources.GetObject("LaborHrsLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.LaborHrsLbl.Location = CType(resources.GetObject("LaborHrsLbl.Location"), System.Drawing.Point)
		Me.LaborHrsLbl.Name = "LaborHrsLbl"
		Me.LaborHrsLbl.RightToLeft = CType(resources.GetObject("LaborHrsLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.LaborHrsLbl.Size = CType(resources.GetObject("LaborHrsLbl.Size"), System.Drawing.Size)
		Me.LaborHrsLbl.TabIndex = CType(resources.GetObject("LaborHrsLbl.TabIndex"), Integer)
		Me.LaborHrsLbl.Text = resources.GetString("LaborHrsLbl.Text")
		Me.LaborHrsLbl.TextAlign = CType(resources.GetObject("LaborHrsLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.LaborHrsLbl, resources.GetString("LaborHrsLbl.ToolTip"))
		Me.LaborHrsLbl.Visible = CType(resources.GetObject("LaborHrsLbl.Visible"), Boolean)
		'
		'LaborHrsLbl1
		'
		Me.LaborHrsLbl1.AccessibleDescription = resources.GetString("LaborHrsLbl1.AccessibleDescription")
		Me.LaborHrsLbl1.AccessibleName = resources.GetString("LaborHrsLbl1.AccessibleName")
		Me.LaborHrsLbl1.Anchor = CType(resources.GetObject("LaborHrsLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.LaborHrsLbl1.AutoSize = CType(resources.GetObject("LaborHrsLbl1.AutoSize"), Boolean)
		Me.LaborHrsLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.LaborHrsLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LaborHrsLbl1.Dock = CType(resources.GetObject("LaborHrsLbl1.Dock"), System.Windows.Forms.DockStyle)
		Me.LaborHrsLbl1.Enabled = CType(resources.GetObject("LaborHrsLbl1.Enabled"), Boolean)
		Me.LaborHrsLbl1.Font = CType(resources.GetObject("LaborHrsLbl1.Font"), System.Drawing.Font)
		Me.LaborHrsLbl1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LaborHrsLbl1.Image = CType(resources.GetObject("LaborHrsLbl1.Image"), System.Drawing.Image)
		Me.LaborHrsLbl1.ImageAlign = CType(resources.GetObject("LaborHrsLbl1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.LaborHrsLbl1.ImageIndex = CType(resources.GetObject("LaborHrsLbl1.ImageIndex"), Integer)
		Me.LaborHrsLbl1.ImeMode = CType(resources.GetObject("LaborHrsLbl1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.LaborHrsLbl1.Location = CType(resources.GetObject("LaborHrsLbl1.Location"), System.Drawing.Point)
		Me.LaborHrsLbl1.Name = "LaborHrsLbl1"
		Me.LaborHrsLbl1.RightToLeft = CType(resources.GetObject("LaborHrsLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.LaborHrsLbl1.Size = CType(resources.GetObject("LaborHrsLbl1.Size"), System.Drawing.Size)
		Me.LaborHrsLbl1.TabIndex = CType(resources.GetObject("LaborHrsLbl1.TabIndex"), Integer)
		Me.LaborHrsLbl1.Text = resources.GetString("LaborHrsLbl1.Text")
		Me.LaborHrsLbl1.TextAlign = CType(resources.GetObject("LaborHrsLbl1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.LaborHrsLbl1, resources.GetString("LaborHrsLbl1.ToolTip"))
		Me.LaborHrsLbl1.Visible = CType(resources.GetObject("LaborHrsLbl1.Visible"), Boolean)
		'
		'DescriptionLbl1
		'
		Me.DescriptionLbl1.AccessibleDescription = resources.GetString("DescriptionLbl1.AccessibleDescription")
		Me.DescriptionLbl1.AccessibleName = resources.GetString("DescriptionLbl1.AccessibleName")
		Me.DescriptionLbl1.Anchor = CType(resources.GetObject("DescriptionLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DescriptionLbl1.AutoSize = CType(resources.GetObject("DescriptionLbl1.AutoSize"), Boolean)
		Me.DescriptionLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.DescriptionLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.DescriptionLbl1.Dock = CType(resources.GetObject("DescriptionLbl1.Dock"), System.Windows.Forms.DockStyle)
		Me.DescriptionLbl1.Enabled = CType(resources.GetObject("DescriptionLbl1.Enabled"), Boolean)
		Me.DescriptionLbl1.Font = CType(resources.GetObject("DescriptionLbl1.Font"), System.Drawing.Font)
		Me.DescriptionLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DescriptionLbl1.Image = CType(resources.GetObject("DescriptionLbl1.Image"), System.Drawing.Image)
		Me.DescriptionLbl1.ImageAlign = CType(resources.GetObject("DescriptionLbl1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DescriptionLbl1.ImageIndex = CType(resources.GetObject("DescriptionLbl1.ImageIndex"), Integer)
		Me.DescriptionLbl1.ImeMode = CType(resources.GetObject("DescriptionLbl1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DescriptionLbl1.Location = CType(resources.GetObject("DescriptionLbl1.Location"), System.Drawing.Point)
		Me.DescriptionLbl1.Name = "DescriptionLbl1"
		Me.DescriptionLbl1.RightToLeft = CType(resources.GetObject("DescriptionLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DescriptionLbl1.Size = CType(resources.GetObject("DescriptionLbl1.Size"), System.Drawing.Size)
		Me.DescriptionLbl1.TabIndex = CType(resources.GetObject("DescriptionLbl1.TabIndex"), Integer)
		Me.DescriptionLbl1.Text = resources.GetString("DescriptionLbl1.Text")
		Me.DescriptionLbl1.TextAlign = CType(resources.GetObject("DescriptionLbl1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.DescriptionLbl1, resources.GetString("DescriptionLbl1.ToolTip"))
		Me.DescriptionLbl1.Visible = CType(resources.GetObject("DescriptionLbl1.Visible"), Boolean)
		'
		'DescriptionLbl
		'
		Me.DescriptionLbl.AccessibleDescription = resources.GetString("DescriptionLbl.AccessibleDescription")
		Me.DescriptionLbl.AccessibleName = resources.GetString("DescriptionLbl.AccessibleName")
		Me.DescriptionLbl.Anchor = CType(resources.GetObject("DescriptionLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DescriptionLbl.AutoSize = CType(resources.GetObject("DescriptionLbl.AutoSize"), Boolean)
		Me.DescriptionLbl.BackColor = System.Drawing.SystemColors.Window
		Me.DescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.DescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DescriptionLbl.Dock = CType(resources.GetObject("DescriptionLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.DescriptionLbl.Enabled = CType(resources.GetObject("DescriptionLbl.Enabled"), Boolean)
		Me.DescriptionLbl.Font = CType(resources.GetObject("DescriptionLbl.Font"), System.Drawing.Font)
		Me.DescriptionLbl.ForeColor = System.Drawing.Color.Blue
		Me.DescriptionLbl.Image = CType(resources.GetObject("DescriptionLbl.Image"), System.Drawing.Image)
		Me.DescriptionLbl.ImageAlign = CType(resources.GetObject("DescriptionLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DescriptionLbl.ImageIndex = CType(resources.GetObject("DescriptionLbl.ImageIndex"), Integer)
		Me.DescriptionLbl.ImeMode = CType(resources.GetObject("DescriptionLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DescriptionLbl.Location = CType(resources.GetObject("DescriptionLbl.Location"), System.Drawing.Point)
		Me.DescriptionLbl.Name = "DescriptionLbl"
		Me.DescriptionLbl.RightToLeft = CType(resources.GetObject("DescriptionLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DescriptionLbl.Size = CType(resources.GetObject("DescriptionLbl.Size"), System.Drawing.Size)
		Me.DescriptionLbl.TabIndex = CType(resources.GetObject("DescriptionLbl.TabIndex"), Integer)
		Me.DescriptionLbl.Text = resources.GetString("DescriptionLbl.Text")
		Me.DescriptionLbl.TextAlign = CType(resources.GetObject("DescriptionLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.DescriptionLbl, resources.GetString("DescriptionLbl.ToolTip"))
		Me.DescriptionLbl.Visible = CType(resources.GetObject("DescriptionLbl.Visible"), Boolean)
		'
		'ItemReasonRTxt
		'
		Me.ItemReasonRTxt.AccessibleDescription = resources.GetString("ItemReasonRTxt.AccessibleDescription")
		Me.ItemReasonRTxt.AccessibleName = resources.GetString("ItemReasonRTxt.AccessibleName")
		Me.ItemReasonRTxt.Anchor = CType(resources.GetObject("ItemReasonRTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ItemReasonRTxt.AutoSize = CType(resources.GetObject("ItemReasonRTxt.AutoSize"), Boolean)
		Me.ItemReasonRTxt.BackgroundImage = CType(resources.GetObject("ItemReasonRTxt.BackgroundImage"), System.Drawing.Image)
		Me.ItemReasonRTxt.BulletIndent = CType(resources.GetObject("ItemReasonRTxt.BulletIndent"), Integer)
		Me.ItemReasonRTxt.Dock = CType(resources.GetObject("ItemReasonRTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.ItemReasonRTxt.Enabled = CType(resources.GetObject("ItemReasonRTxt.Enabled"), Boolean)
		Me.ItemReasonRTxt.Font = CType(resources.GetObject("ItemReasonRTxt.Font"), System.Drawing.Font)
		Me.ItemReasonRTxt.ImeMode = CType(resources.GetObject("ItemReasonRTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ItemReasonRTxt.Location = CType(resources.GetObject("ItemReasonRTxt.Location"), System.Drawing.Point)
		Me.ItemReasonRTxt.MaxLength = CType(resources.GetObject("ItemReasonRTxt.MaxLength"), Integer)
		Me.ItemReasonRTxt.Multiline = CType(resources.GetObject("ItemReasonRTxt.Multiline"), Boolean)
		Me.ItemReasonRTxt.Name = "ItemReasonRTxt"
		Me.ItemReasonRTxt.ReadOnly = True
		Me.ItemReasonRTxt.RightMargin = CType(resources.GetObject("ItemReasonRTxt.RightMargin"), Integer)
		Me.ItemReasonRTxt.RightToLeft = CType(resources.GetObject("ItemReasonRTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ItemReasonRTxt.ScrollBars = CType(resources.GetObject("ItemReasonRTxt.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		Me.ItemReasonRTxt.Size = CType(resources.GetObject("ItemReasonRTxt.Size"), System.Drawing.Size)
		Me.ItemReasonRTxt.TabIndex = CType(resources.GetObject("ItemReasonRTxt.TabIndex"), Integer)
		Me.ItemReasonRTxt.Text = resources.GetString("ItemReasonRTxt.Text")
		Me.ToolTip1.SetToolTip(Me.ItemReasonRTxt, resources.GetString("ItemReasonRTxt.ToolTip"))
		Me.ItemReasonRTxt.Visible = CType(resources.GetObject("ItemReasonRTxt.Visible"), Boolean)
		Me.ItemReasonRTxt.WordWrap = CType(resources.GetObject("ItemReasonRTxt.WordWrap"), Boolean)
		Me.ItemReasonRTxt.ZoomFactor = CType(resources.GetObject("ItemReasonRTxt.ZoomFactor"), Single)
		'
		'ItemReasonLbl
		'
		Me.ItemReasonLbl.AccessibleDescription = resources.GetString("ItemReasonLbl.AccessibleDescription")
		Me.ItemReasonLbl.AccessibleName = resources.GetString("ItemReasonLbl.AccessibleName")
		Me.ItemReasonLbl.Anchor = CType(resources.GetObject("ItemReasonLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ItemReasonLbl.AutoSize = CType(resources.GetObject("ItemReasonLbl.AutoSize"), Boolean)
		Me.ItemReasonLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ItemReasonLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ItemReasonLbl.Dock = CType(resources.GetObject("ItemReasonLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.ItemReasonLbl.Enabled = CType(resources.GetObject("ItemReasonLbl.Enabled"), Boolean)
		Me.ItemReasonLbl.Font = CType(resources.GetObject("ItemReasonLbl.Font"), System.Drawing.Font)
		Me.ItemReasonLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ItemReasonLbl.Image = CType(resources.GetObject("ItemReasonLbl.Image"), System.Drawing.Image)
		Me.ItemReasonLbl.ImageAlign = CType(resources.GetObject("ItemReasonLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ItemReasonLbl.ImageIndex = CType(resources.GetObject("ItemReasonLbl.ImageIndex"), Integer)
		Me.ItemReasonLbl.ImeMode = CType(resources.GetObject("ItemReasonLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ItemReasonLbl.Location = CType(resources.GetObject("ItemReasonLbl.Location"), System.Drawing.Point)
		Me.ItemReasonLbl.Name = "ItemReasonLbl"
		Me.ItemReasonLbl.RightToLeft = CType(resources.GetObject("ItemReasonLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ItemReasonLbl.Size = CType(resources.GetObject("ItemReasonLbl.Size"), System.Drawing.Size)
		Me.ItemReasonLbl.TabIndex = CType(resources.GetObject("ItemReasonLbl.TabIndex"), Integer)
		Me.ItemReasonLbl.Text = resources.GetString("ItemReasonLbl.Text")
		Me.ItemReasonLbl.TextAlign = CType(resources.GetObject("ItemReasonLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ItemReasonLbl, resources.GetString("ItemReasonLbl.ToolTip"))
		Me.ItemReasonLbl.Visible = CType(resources.GetObject("ItemReasonLbl.Visible"), Boolean)
		'
		'DBGrid2
		'
		Me.DBGrid2.AccessibleDescription = resources.GetString("DBGrid2.AccessibleDescription")
		Me.DBGrid2.AccessibleName = resources.GetString("DBGrid2.AccessibleName")
		Me.DBGrid2.AllowSorting = False
		Me.DBGrid2.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid2.Anchor = CType(resources.GetObject("DBGrid2.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DBGrid2.BackgroundImage = CType(resources.GetObject("DBGrid2.BackgroundImage"), System.Drawing.Image)
		Me.DBGrid2.CaptionFont = CType(resources.GetObject("DBGrid2.CaptionFont"), System.Drawing.Font)
		Me.DBGrid2.CaptionText = resources.GetString("DBGrid2.CaptionText")
		Me.DBGrid2.CaptionVisible = False
		Me.DBGrid2.DataMember = ""
		Me.DBGrid2.Dock = CType(resources.GetObject("DBGrid2.Dock"), System.Windows.Forms.DockStyle)
		Me.DBGrid2.Enabled = CType(resources.GetObject("DBGrid2.Enabled"), Boolean)
		Me.DBGrid2.Font = CType(resources.GetObject("DBGrid2.Font"), System.Drawing.Font)
		Me.DBGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid2.ImeMode = CType(resources.GetObject("DBGrid2.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DBGrid2.Location = CType(resources.GetObject("DBGrid2.Location"), System.Drawing.Point)
		Me.DBGrid2.Name = "DBGrid2"
		Me.DBGrid2.ReadOnly = True
		Me.DBGrid2.RightToLeft = CType(resources.GetObject("DBGrid2.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DBGrid2.Size = CType(resources.GetObject("DBGrid2.Size"), System.Drawing.Size)
		Me.DBGrid2.TabIndex = CType(resources.GetObject("DBGrid2.TabIndex"), Integer)
		Me.ToolTip1.SetToolTip(Me.DBGrid2, resources.GetString("DBGrid2.ToolTip"))
		Me.DBGrid2.Visible = CType(resources.GetObject("DBGrid2.Visible"), Boolean)
		'
		'Picture1
		'
		Me.Picture1.AccessibleDescription = resources.GetString("Picture1.AccessibleDescription")
		Me.Picture1.AccessibleName = resources.GetString("Picture1.AccessibleName")
		Me.Picture1.Anchor = CType(resources.GetObject("Picture1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Picture1.BackgroundImage = CType(resources.GetObject("Picture1.BackgroundImage"), System.Drawing.Image)
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Dock = CType(resources.GetObject("Picture1.Dock"), System.Windows.Forms.DockStyle)
		Me.Picture1.Enabled = CType(resources.GetObject("Picture1.Enabled"), Boolean)
		Me.Picture1.Font = CType(resources.GetObject("Picture1.Font"), System.Drawing.Font)
		Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
		Me.Picture1.ImeMode = CType(resources.GetObject("Picture1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Picture1.Location = CType(resources.GetObject("Picture1.Location"), System.Drawing.Point)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = CType(resources.GetObject("Picture1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Picture1.Size = CType(resources.GetObject("Picture1.Size"), System.Drawing.Size)
		Me.Picture1.SizeMode = CType(resources.GetObject("Picture1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
		Me.Picture1.TabIndex = CType(resources.GetObject("Picture1.TabIndex"), Integer)
		Me.Picture1.TabStop = False
		Me.Picture1.Text = resources.GetString("Picture1.Text")
		Me.ToolTip1.SetToolTip(Me.Picture1, resources.GetString("Picture1.ToolTip"))
		Me.Picture1.Visible = CType(resources.GetObject("Picture1.Visible"), Boolean)
		'
		'Frame1
		'
		Me.Frame1.AccessibleDescription = resources.GetString("Frame1.AccessibleDescription")
		Me.Frame1.AccessibleName = resources.GetString("Frame1.AccessibleName")
		Me.Frame1.Anchor = CType(resources.GetObject("Frame1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
		Me.Frame1.Controls.Add(Me.AssyInfoFrame)
		Me.Frame1.Controls.Add(Me.EcoChangeReasonRTxt)
		Me.Frame1.Controls.Add(Me.DBGrid1)
		Me.Frame1.Controls.Add(Me.EcoProductionFrame)
		Me.Frame1.Controls.Add(Me.OriginatorLbl)
		Me.Frame1.Controls.Add(Me.PreparedByLbl)
		Me.Frame1.Controls.Add(Me.ReasonLbl)
		Me.Frame1.Controls.Add(Me.Image1)
		Me.Frame1.Dock = CType(resources.GetObject("Frame1.Dock"), System.Windows.Forms.DockStyle)
		Me.Frame1.Enabled = CType(resources.GetObject("Frame1.Enabled"), Boolean)
		Me.Frame1.Font = CType(resources.GetObject("Frame1.Font"), System.Drawing.Font)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.ImeMode = CType(resources.GetObject("Frame1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Frame1.Location = CType(resources.GetObject("Frame1.Location"), System.Drawing.Point)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = CType(resources.GetObject("Frame1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Frame1.Size = CType(resources.GetObject("Frame1.Size"), System.Drawing.Size)
		Me.Frame1.TabIndex = CType(resources.GetObject("Frame1.TabIndex"), Integer)
		Me.Frame1.TabStop = False
		Me.Frame1.Text = resources.GetString("Frame1.Text")
		Me.ToolTip1.SetToolTip(Me.Frame1, resources.GetString("Frame1.ToolTip"))
		Me.Frame1.Visible = CType(resources.GetObject("Frame1.Visible"), Boolean)
		'
		'AssyInfoFrame
		'
		Me.AssyInfoFrame.AccessibleDescription = resources.GetString("AssyInfoFrame.AccessibleDescription")
		Me.AssyInfoFrame.AccessibleName = resources.GetString("AssyInfoFrame.AccessibleName")
		Me.AssyInfoFrame.Anchor = CType(resources.GetObject("AssyInfoFrame.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AssyInfoFrame.BackgroundImage = CType(resources.GetObject("AssyInfoFrame.BackgroundImage"), System.Drawing.Image)
		Me.AssyInfoFrame.Controls.Add(Me.AssyTypeTxt)
		Me.AssyInfoFrame.Controls.Add(Me.Label24)
		Me.AssyInfoFrame.Controls.Add(Me.LaborHrsTxt)
		Me.AssyInfoFrame.Controls.Add(Me.Label22)
		Me.AssyInfoFrame.Controls.Add(Me.DropShipChk)
		Me.AssyInfoFrame.Controls.Add(Me.Label19)
		Me.AssyInfoFrame.Controls.Add(Me.OffsetDaysTxt)
		Me.AssyInfoFrame.Controls.Add(Me.Label13)
		Me.AssyInfoFrame.Dock = CType(resources.GetObject("AssyInfoFrame.Dock"), System.Windows.Forms.DockStyle)
		Me.AssyInfoFrame.Enabled = CType(resources.GetObject("AssyInfoFrame.Enabled"), Boolean)
		Me.AssyInfoFrame.Font = CType(resources.GetObject("AssyInfoFrame.Font"), System.Drawing.Font)
		Me.AssyInfoFrame.ImeMode = CType(resources.GetObject("AssyInfoFrame.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AssyInfoFrame.Location = CType(resources.GetObject("AssyInfoFrame.Location"), System.Drawing.Point)
		Me.AssyInfoFrame.Name = "AssyInfoFrame"
		Me.AssyInfoFrame.RightToLeft = CType(resources.GetObject("AssyInfoFrame.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AssyInfoFrame.Size = CType(resources.GetObject("AssyInfoFrame.Size"), System.Drawing.Size)
		Me.AssyInfoFrame.TabIndex = CType(resources.GetObject("AssyInfoFrame.TabIndex"), Integer)
		Me.AssyInfoFrame.TabStop = False
		Me.AssyInfoFrame.Text = resources.GetString("AssyInfoFrame.Text")
		Me.ToolTip1.SetToolTip(Me.AssyInfoFrame, resources.GetString("AssyInfoFrame.ToolTip"))
		Me.AssyInfoFrame.Visible = CType(resources.GetObject("AssyInfoFrame.Visible"), Boolean)
		'
		'AssyTypeTxt
		'
		Me.AssyTypeTxt.AcceptsReturn = True
		Me.AssyTypeTxt.AccessibleDescription = resources.GetString("AssyTypeTxt.AccessibleDescription")
		Me.AssyTypeTxt.AccessibleName = resources.GetString("AssyTypeTxt.AccessibleName")
		Me.AssyTypeTxt.Anchor = CType(resources.GetObject("AssyTypeTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.AssyTypeTxt.AutoSize = CType(resources.GetObject("AssyTypeTxt.AutoSize"), Boolean)
		Me.AssyTypeTxt.BackColor = System.Drawing.SystemColors.Window
		Me.AssyTypeTxt.BackgroundImage = CType(resources.GetObject("AssyTypeTxt.BackgroundImage"), System.Drawing.Image)
		Me.AssyTypeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.AssyTypeTxt.Dock = CType(resources.GetObject("AssyTypeTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.AssyTypeTxt.Enabled = CType(resources.GetObject("AssyTypeTxt.Enabled"), Boolean)
		Me.AssyTypeTxt.Font = CType(resources.GetObject("AssyTypeTxt.Font"), System.Drawing.Font)
		Me.AssyTypeTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AssyTypeTxt.ImeMode = CType(resources.GetObject("AssyTypeTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.AssyTypeTxt.Location = CType(resources.GetObject("AssyTypeTxt.Location"), System.Drawing.Point)
		Me.AssyTypeTxt.MaxLength = CType(resources.GetObject("AssyTypeTxt.MaxLength"), Integer)
		Me.AssyTypeTxt.Multiline = CType(resources.GetObject("AssyTypeTxt.Multiline"), Boolean)
		Me.AssyTypeTxt.Name = "AssyTypeTxt"
		Me.AssyTypeTxt.PasswordChar = CType(resources.GetObject("AssyTypeTxt.PasswordChar"), Char)
		Me.AssyTypeTxt.ReadOnly = True
		Me.AssyTypeTxt.RightToLeft = CType(resources.GetObject("AssyTypeTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.AssyTypeTxt.ScrollBars = CType(resources.GetObject("AssyTypeTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.AssyTypeTxt.Size = CType(resources.GetObject("AssyTypeTxt.Size"), System.Drawing.Size)
		Me.AssyTypeTxt.TabIndex = CType(resources.GetObject("AssyTypeTxt.TabIndex"), Integer)
		Me.AssyTypeTxt.Text = resources.GetString("AssyTypeTxt.Text")
		Me.AssyTypeTxt.TextAlign = CType(resources.GetObject("AssyTypeTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.AssyTypeTxt, resources.GetString("AssyTypeTxt.ToolTip"))
		Me.AssyTypeTxt.Visible = CType(resources.GetObject("AssyTypeTxt.Visible"), Boolean)
		Me.AssyTypeTxt.WordWrap = CType(resources.GetObject("AssyTypeTxt.WordWrap"), Boolean)
		'
		'Label24
		'
		Me.Label24.AccessibleDescription = resources.GetString("Label24.AccessibleDescription")
		Me.Label24.AccessibleName = resources.GetString("Label24.AccessibleName")
		Me.Label24.Anchor = CType(resources.GetObject("Label24.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label24.AutoSize = CType(resources.GetObject("Label24.AutoSize"), Boolean)
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Dock = CType(resources.GetObject("Label24.Dock"), System.Windows.Forms.DockStyle)
		Me.Label24.Enabled = CType(resources.GetObject("Label24.Enabled"), Boolean)
		Me.Label24.Font = CType(resources.GetObject("Label24.Font"), System.Drawing.Font)
		Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label24.Image = CType(resources.GetObject("Label24.Image"), System.Drawing.Image)
		Me.Label24.ImageAlign = CType(resources.GetObject("Label24.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label24.ImageIndex = CType(resources.GetObject("Label24.ImageIndex"), Integer)
		Me.Label24.ImeMode = CType(resources.GetObject("Label24.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.Point)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = CType(resources.GetObject("Label24.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label24.Size = CType(resources.GetObject("Label24.Size"), System.Drawing.Size)
		Me.Label24.TabIndex = CType(resources.GetObject("Label24.TabIndex"), Integer)
		Me.Label24.Text = resources.GetString("Label24.Text")
		Me.Label24.TextAlign = CType(resources.GetObject("Label24.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
		Me.Label24.Visible = CType(resources.GetObject("Label24.Visible"), Boolean)
		'
		'LaborHrsTxt
		'
		Me.LaborHrsTxt.AcceptsReturn = True
		Me.LaborHrsTxt.AccessibleDescription = resources.GetString("LaborHrsTxt.AccessibleDescription")
		Me.LaborHrsTxt.AccessibleName = resources.GetString("LaborHrsTxt.AccessibleName")
		Me.LaborHrsTxt.Anchor = CType(resources.GetObject("LaborHrsTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.LaborHrsTxt.AutoSize = CType(resources.GetObject("LaborHrsTxt.AutoSize"), Boolean)
		Me.LaborHrsTxt.BackColor = System.Drawing.SystemColors.Window
		Me.LaborHrsTxt.BackgroundImage = CType(resources.GetObject("LaborHrsTxt.BackgroundImage"), System.Drawing.Image)
		Me.LaborHrsTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.LaborHrsTxt.Dock = CType(resources.GetObject("LaborHrsTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.LaborHrsTxt.Enabled = CType(resources.GetObject("LaborHrsTxt.Enabled"), Boolean)
		Me.LaborHrsTxt.Font = CType(resources.GetObject("LaborHrsTxt.Font"), System.Drawing.Font)
		Me.LaborHrsTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LaborHrsTxt.ImeMode = CType(resources.GetObject("LaborHrsTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.LaborHrsTxt.Location = CType(resources.GetObject("LaborHrsTxt.Location"), System.Drawing.Point)
		Me.LaborHrsTxt.MaxLength = CType(resources.GetObject("LaborHrsTxt.MaxLength"), Integer)
		Me.LaborHrsTxt.Multiline = CType(resources.GetObject("LaborHrsTxt.Multiline"), Boolean)
		Me.LaborHrsTxt.Name = "LaborHrsTxt"
		Me.LaborHrsTxt.PasswordChar = CType(resources.GetObject("LaborHrsTxt.PasswordChar"), Char)
		Me.LaborHrsTxt.ReadOnly = True
		Me.LaborHrsTxt.RightToLeft = CType(resources.GetObject("LaborHrsTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.LaborHrsTxt.ScrollBars = CType(resources.GetObject("LaborHrsTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.LaborHrsTxt.Size = CType(resources.GetObject("LaborHrsTxt.Size"), System.Drawing.Size)
		Me.LaborHrsTxt.TabIndex = CType(resources.GetObject("LaborHrsTxt.TabIndex"), Integer)
		Me.LaborHrsTxt.Text = resources.GetString("LaborHrsTxt.Text")
		Me.LaborHrsTxt.TextAlign = CType(resources.GetObject("LaborHrsTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.LaborHrsTxt, resources.GetString("LaborHrsTxt.ToolTip"))
		Me.LaborHrsTxt.Visible = CType(resources.GetObject("LaborHrsTxt.Visible"), Boolean)
		Me.LaborHrsTxt.WordWrap = CType(resources.GetObject("LaborHrsTxt.WordWrap"), Boolean)
		'
		'Label22
		'
		Me.Label22.AccessibleDescription = resources.GetString("Label22.AccessibleDescription")
		Me.Label22.AccessibleName = resources.GetString("Label22.AccessibleName")
		Me.Label22.Anchor = CType(resources.GetObject("Label22.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label22.AutoSize = CType(resources.GetObject("Label22.AutoSize"), Boolean)
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.Dock = CType(resources.GetObject("Label22.Dock"), System.Windows.Forms.DockStyle)
		Me.Label22.Enabled = CType(resources.GetObject("Label22.Enabled"), Boolean)
		Me.Label22.Font = CType(resources.GetObject("Label22.Font"), System.Drawing.Font)
		Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label22.Image = CType(resources.GetObject("Label22.Image"), System.Drawing.Image)
		Me.Label22.ImageAlign = CType(resources.GetObject("Label22.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label22.ImageIndex = CType(resources.GetObject("Label22.ImageIndex"), Integer)
		Me.Label22.ImeMode = CType(resources.GetObject("Label22.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.Point)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = CType(resources.GetObject("Label22.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label22.Size = CType(resources.GetObject("Label22.Size"), System.Drawing.Size)
		Me.Label22.TabIndex = CType(resources.GetObject("Label22.TabIndex"), Integer)
		Me.Label22.Text = resources.GetString("Label22.Text")
		Me.Label22.TextAlign = CType(resources.GetObject("Label22.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
		Me.Label22.Visible = CType(resources.GetObject("Label22.Visible"), Boolean)
		'
		'DropShipChk
		'
		Me.DropShipChk.AccessibleDescription = resources.GetString("DropShipChk.AccessibleDescription")
		Me.DropShipChk.AccessibleName = resources.GetString("DropShipChk.AccessibleName")
		Me.DropShipChk.Anchor = CType(resources.GetObject("DropShipChk.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DropShipChk.Appearance = CType(resources.GetObject("DropShipChk.Appearance"), System.Windows.Forms.Appearance)
		Me.DropShipChk.BackgroundImage = CType(resources.GetObject("DropShipChk.BackgroundImage"), System.Drawing.Image)
		Me.DropShipChk.CheckAlign = CType(resources.GetObject("DropShipChk.CheckAlign"), System.Drawing.ContentAlignment)
		Me.DropShipChk.Dock = CType(resources.GetObject("DropShipChk.Dock"), System.Windows.Forms.DockStyle)
		Me.DropShipChk.Enabled = CType(resources.GetObject("DropShipChk.Enabled"), Boolean)
		Me.DropShipChk.FlatStyle = CType(resources.GetObject("DropShipChk.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.DropShipChk.Font = CType(resources.GetObject("DropShipChk.Font"), System.Drawing.Font)
		Me.DropShipChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DropShipChk.Image = CType(resources.GetObject("DropShipChk.Image"), System.Drawing.Image)
		Me.DropShipChk.ImageAlign = CType(resources.GetObject("DropShipChk.ImageAlign"), System.Drawing.ContentAlignment)
		Me.DropShipChk.ImageIndex = CType(resources.GetObject("DropShipChk.ImageIndex"), Integer)
		Me.DropShipChk.ImeMode = CType(resources.GetObject("DropShipChk.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DropShipChk.Location = CType(resources.GetObject("DropShipChk.Location"), System.Drawing.Point)
		Me.DropShipChk.Name = "DropShipChk"
		Me.DropShipChk.RightToLeft = CType(resources.GetObject("DropShipChk.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DropShipChk.Size = CType(resources.GetObject("DropShipChk.Size"), System.Drawing.Size)
		Me.DropShipChk.TabIndex = CType(resources.GetObject("DropShipChk.TabIndex"), Integer)
		Me.DropShipChk.Text = resources.GetString("DropShipChk.Text")
		Me.DropShipChk.TextAlign = CType(resources.GetObject("DropShipChk.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.DropShipChk, resources.GetString("DropShipChk.ToolTip"))
		Me.DropShipChk.Visible = CType(resources.GetObject("DropShipChk.Visible"), Boolean)
		'
		'Label19
		'
		Me.Label19.AccessibleDescription = resources.GetString("Label19.AccessibleDescription")
		Me.Label19.AccessibleName = resources.GetString("Label19.AccessibleName")
		Me.Label19.Anchor = CType(resources.GetObject("Label19.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label19.AutoSize = CType(resources.GetObject("Label19.AutoSize"), Boolean)
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Dock = CType(resources.GetObject("Label19.Dock"), System.Windows.Forms.DockStyle)
		Me.Label19.Enabled = CType(resources.GetObject("Label19.Enabled"), Boolean)
		Me.Label19.Font = CType(resources.GetObject("Label19.Font"), System.Drawing.Font)
		Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label19.Image = CType(resources.GetObject("Label19.Image"), System.Drawing.Image)
		Me.Label19.ImageAlign = CType(resources.GetObject("Label19.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label19.ImageIndex = CType(resources.GetObject("Label19.ImageIndex"), Integer)
		Me.Label19.ImeMode = CType(resources.GetObject("Label19.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.Point)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = CType(resources.GetObject("Label19.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label19.Size = CType(resources.GetObject("Label19.Size"), System.Drawing.Size)
		Me.Label19.TabIndex = CType(resources.GetObject("Label19.TabIndex"), Integer)
		Me.Label19.Text = resources.GetString("Label19.Text")
		Me.Label19.TextAlign = CType(resources.GetObject("Label19.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
		Me.Label19.Visible = CType(resources.GetObject("Label19.Visible"), Boolean)
		'
		'OffsetDaysTxt
		'
		Me.OffsetDaysTxt.AcceptsReturn = True
		Me.OffsetDaysTxt.AccessibleDescription = resources.GetString("OffsetDaysTxt.AccessibleDescription")
		Me.OffsetDaysTxt.AccessibleName = resources.GetString("OffsetDaysTxt.AccessibleName")
		Me.OffsetDaysTxt.Anchor = CType(resources.GetObject("OffsetDaysTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.OffsetDaysTxt.AutoSize = CType(resources.GetObject("OffsetDaysTxt.AutoSize"), Boolean)
		Me.OffsetDaysTxt.BackColor = System.Drawing.SystemColors.Window
		Me.OffsetDaysTxt.BackgroundImage = CType(resources.GetObject("OffsetDaysTxt.BackgroundImage"), System.Drawing.Image)
		Me.OffsetDaysTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OffsetDaysTxt.Dock = CType(resources.GetObject("OffsetDaysTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.OffsetDaysTxt.Enabled = CType(resources.GetObject("OffsetDaysTxt.Enabled"), Boolean)
		Me.OffsetDaysTxt.Font = CType(resources.GetObject("OffsetDaysTxt.Font"), System.Drawing.Font)
		Me.OffsetDaysTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OffsetDaysTxt.ImeMode = CType(resources.GetObject("OffsetDaysTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.OffsetDaysTxt.Location = CType(resources.GetObject("OffsetDaysTxt.Location"), System.Drawing.Point)
		Me.OffsetDaysTxt.MaxLength = CType(resources.GetObject("OffsetDaysTxt.MaxLength"), Integer)
		Me.OffsetDaysTxt.Multiline = CType(resources.GetObject("OffsetDaysTxt.Multiline"), Boolean)
		Me.OffsetDaysTxt.Name = "OffsetDaysTxt"
		Me.OffsetDaysTxt.PasswordChar = CType(resources.GetObject("OffsetDaysTxt.PasswordChar"), Char)
		Me.OffsetDaysTxt.ReadOnly = True
		Me.OffsetDaysTxt.RightToLeft = CType(resources.GetObject("OffsetDaysTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.OffsetDaysTxt.ScrollBars = CType(resources.GetObject("OffsetDaysTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.OffsetDaysTxt.Size = CType(resources.GetObject("OffsetDaysTxt.Size"), System.Drawing.Size)
		Me.OffsetDaysTxt.TabIndex = CType(resources.GetObject("OffsetDaysTxt.TabIndex"), Integer)
		Me.OffsetDaysTxt.Text = resources.GetString("OffsetDaysTxt.Text")
		Me.OffsetDaysTxt.TextAlign = CType(resources.GetObject("OffsetDaysTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.ToolTip1.SetToolTip(Me.OffsetDaysTxt, resources.GetString("OffsetDaysTxt.ToolTip"))
		Me.OffsetDaysTxt.Visible = CType(resources.GetObject("OffsetDaysTxt.Visible"), Boolean)
		Me.OffsetDaysTxt.WordWrap = CType(resources.GetObject("OffsetDaysTxt.WordWrap"), Boolean)
		'
		'Label13
		'
		Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
		Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
		Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
		Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
		Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
		Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
		Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
		Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
		Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
		Me.Label13.Text = resources.GetString("Label13.Text")
		Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
		Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
		'
		'EcoChangeReasonRTxt
		'
		Me.EcoChangeReasonRTxt.AccessibleDescription = resources.GetString("EcoChangeReasonRTxt.AccessibleDescription")
		Me.EcoChangeReasonRTxt.AccessibleName = resources.GetString("EcoChangeReasonRTxt.AccessibleName")
		Me.EcoChangeReasonRTxt.Anchor = CType(resources.GetObject("EcoChangeReasonRTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.EcoChangeReasonRTxt.AutoSize = CType(resources.GetObject("EcoChangeReasonRTxt.AutoSize"), Boolean)
		Me.EcoChangeReasonRTxt.BackgroundImage = CType(resources.GetObject("EcoChangeReasonRTxt.BackgroundImage"), System.Drawing.Image)
		Me.EcoChangeReasonRTxt.BulletIndent = CType(resources.GetObject("EcoChangeReasonRTxt.BulletIndent"), Integer)
		Me.EcoChangeReasonRTxt.Dock = CType(resources.GetObject("EcoChangeReasonRTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.EcoChangeReasonRTxt.Enabled = CType(resources.GetObject("EcoChangeReasonRTxt.Enabled"), Boolean)
		Me.EcoChangeReasonRTxt.Font = CType(resources.GetObject("EcoChangeReasonRTxt.Font"), System.Drawing.Font)
		Me.EcoChangeReasonRTxt.ImeMode = CType(resources.GetObject("EcoChangeReasonRTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.EcoChangeReasonRTxt.Location = CType(resources.GetObject("EcoChangeReasonRTxt.Location"), System.Drawing.Point)
		Me.EcoChangeReasonRTxt.MaxLength = CType(resources.GetObject("EcoChangeReasonRTxt.MaxLength"), Integer)
		Me.EcoChangeReasonRTxt.Multiline = CType(resources.GetObject("EcoChangeReasonRTxt.Multiline"), Boolean)
		Me.EcoChangeReasonRTxt.Name = "EcoChangeReasonRTxt"
		Me.EcoChangeReasonRTxt.ReadOnly = True
		Me.EcoChangeReasonRTxt.RightMargin = CType(resources.GetObject("EcoChangeReasonRTxt.RightMargin"), Integer)
		Me.EcoChangeReasonRTxt.RightToLeft = CType(resources.GetObject("EcoChangeReasonRTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.EcoChangeReasonRTxt.ScrollBars = CType(resources.GetObject("EcoChangeReasonRTxt.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
		Me.EcoChangeReasonRTxt.Size = CType(resources.GetObject("EcoChangeReasonRTxt.Size"), System.Drawing.Size)
		Me.EcoChangeReasonRTxt.TabIndex = CType(resources.GetObject("EcoChangeReasonRTxt.TabIndex"), Integer)
		Me.EcoChangeReasonRTxt.Text = resources.GetString("EcoChangeReasonRTxt.Text")
		Me.ToolTip1.SetToolTip(Me.EcoChangeReasonRTxt, resources.GetString("EcoChangeReasonRTxt.ToolTip"))
		Me.EcoChangeReasonRTxt.Visible = CType(resources.GetObject("EcoChangeReasonRTxt.Visible"), Boolean)
		Me.EcoChangeReasonRTxt.WordWrap = CType(resources.GetObject("EcoChangeReasonRTxt.WordWrap"), Boolean)
		Me.EcoChangeReasonRTxt.ZoomFactor = CType(resources.GetObject("EcoChangeReasonRTxt.ZoomFactor"), Single)
		'
		'DBGrid1
		'
		Me.DBGrid1.AccessibleDescription = resources.GetString("DBGrid1.AccessibleDescription")
		Me.DBGrid1.AccessibleName = resources.GetString("DBGrid1.AccessibleName")
		Me.DBGrid1.AllowSorting = False
		Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid1.Anchor = CType(resources.GetObject("DBGrid1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.DBGrid1.BackgroundImage = CType(resources.GetObject("DBGrid1.BackgroundImage"), System.Drawing.Image)
		Me.DBGrid1.CaptionFont = CType(resources.GetObject("DBGrid1.CaptionFont"), System.Drawing.Font)
		Me.DBGrid1.CaptionText = resources.GetString("DBGrid1.CaptionText")
		Me.DBGrid1.CaptionVisible = False
		Me.DBGrid1.DataMember = ""
		Me.DBGrid1.Dock = CType(resources.GetObject("DBGrid1.Dock"), System.Windows.Forms.DockStyle)
		Me.DBGrid1.Enabled = CType(resources.GetObject("DBGrid1.Enabled"), Boolean)
		Me.DBGrid1.Font = CType(resources.GetObject("DBGrid1.Font"), System.Drawing.Font)
		Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid1.ImeMode = CType(resources.GetObject("DBGrid1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.DBGrid1.Location = CType(resources.GetObject("DBGrid1.Location"), System.Drawing.Point)
		Me.DBGrid1.Name = "DBGrid1"
		Me.DBGrid1.ReadOnly = True
		Me.DBGrid1.RightToLeft = CType(resources.GetObject("DBGrid1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.DBGrid1.Size = CType(resources.GetObject("DBGrid1.Size"), System.Drawing.Size)
		Me.DBGrid1.TabIndex = CType(resources.GetObject("DBGrid1.TabIndex"), Integer)
		Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
		Me.DBGrid1.Visible = CType(resources.GetObject("DBGrid1.Visible"), Boolean)
		'
		'EcoProductionFrame
		'
		Me.EcoProductionFrame.AccessibleDescription = resources.GetString("EcoProductionFrame.AccessibleDescription")
		Me.EcoProductionFrame.AccessibleName = resources.GetString("EcoProductionFrame.AccessibleName")
		Me.EcoProductionFrame.Anchor = CType(resources.GetObject("EcoProductionFrame.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.EcoProductionFrame.BackColor = System.Drawing.SystemColors.Control
		Me.EcoProductionFrame.BackgroundImage = CType(resources.GetObject("EcoProductionFrame.BackgroundImage"), System.Drawing.Image)
		Me.EcoProductionFrame.Controls.Add(Me.StopProductionChk)
		Me.EcoProductionFrame.Controls.Add(Me.UseAsIsOpt)
		Me.EcoProductionFrame.Controls.Add(Me.ReworkOpt)
		Me.EcoProductionFrame.Controls.Add(Me.ScrapOpt)
		Me.EcoProductionFrame.Dock = CType(resources.GetObject("EcoProductionFrame.Dock"), System.Windows.Forms.DockStyle)
		Me.EcoProductionFrame.Enabled = CType(resources.GetObject("EcoProductionFrame.Enabled"), Boolean)
		Me.EcoProductionFrame.Font = CType(resources.GetObject("EcoProductionFrame.Font"), System.Drawing.Font)
		Me.EcoProductionFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EcoProductionFrame.ImeMode = CType(resources.GetObject("EcoProductionFrame.ImeMode"), System.Windows.Forms.ImeMode)
		Me.EcoProductionFrame.Location = CType(resources.GetObject("EcoProductionFrame.Location"), System.Drawing.Point)
		Me.EcoProductionFrame.Name = "EcoProductionFrame"
		Me.EcoProductionFrame.RightToLeft = CType(resources.GetObject("EcoProductionFrame.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.EcoProductionFrame.Size = CType(resources.GetObject("EcoProductionFrame.Size"), System.Drawing.Size)
		Me.EcoProductionFrame.TabIndex = CType(resources.GetObject("EcoProductionFrame.TabIndex"), Integer)
		Me.EcoProductionFrame.TabStop = False
		Me.EcoProductionFrame.Text = resources.GetString("EcoProductionFrame.Text")
		Me.ToolTip1.SetToolTip(Me.EcoProductionFrame, resources.GetString("EcoProductionFrame.ToolTip"))
		Me.EcoProductionFrame.Visible = CType(resources.GetObject("EcoProductionFrame.Visible"), Boolean)
		'
		'StopProductionChk
		'
		Me.StopProductionChk.AccessibleDescription = resources.GetString("StopProductionChk.AccessibleDescription")
		Me.StopProductionChk.AccessibleName = resources.GetString("StopProductionChk.AccessibleName")
		Me.StopProductionChk.Anchor = CType(resources.GetObject("StopProductionChk.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.StopProductionChk.Appearance = CType(resources.GetObject("StopProductionChk.Appearance"), System.Windows.Forms.Appearance)
		Me.StopProductionChk.BackColor = System.Drawing.SystemColors.Control
		Me.StopProductionChk.BackgroundImage = CType(resources.GetObject("StopProductionChk.BackgroundImage"), System.Drawing.Image)
		Me.StopProductionChk.CheckAlign = CType(resources.GetObject("StopProductionChk.CheckAlign"), System.Drawing.ContentAlignment)
		Me.StopProductionChk.Cursor = System.Windows.Forms.Cursors.Default
		Me.StopProductionChk.Dock = CType(resources.GetObject("StopProductionChk.Dock"), System.Windows.Forms.DockStyle)
		Me.StopProductionChk.Enabled = CType(resources.GetObject("StopProductionChk.Enabled"), Boolean)
		Me.StopProductionChk.FlatStyle = CType(resources.GetObject("StopProductionChk.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.StopProductionChk.Font = CType(resources.GetObject("StopProductionChk.Font"), System.Drawing.Font)
		Me.StopProductionChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StopProductionChk.Image = CType(resources.GetObject("StopProductionChk.Image"), System.Drawing.Image)
		Me.StopProductionChk.ImageAlign = CType(resources.GetObject("StopProductionChk.ImageAlign"), System.Drawing.ContentAlignment)
		Me.StopProductionChk.ImageIndex = CType(resources.GetObject("StopProductionChk.ImageIndex"), Integer)
		Me.StopProductionChk.ImeMode = CType(resources.GetObject("StopProductionChk.ImeMode"), System.Windows.Forms.ImeMode)
		Me.StopProductionChk.Location = CType(resources.GetObject("StopProductionChk.Location"), System.Drawing.Point)
		Me.StopProductionChk.Name = "StopProductionChk"
		Me.StopProductionChk.RightToLeft = CType(resources.GetObject("StopProductionChk.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StopProductionChk.Size = CType(resources.GetObject("StopProductionChk.Size"), System.Drawing.Size)
		Me.StopProductionChk.TabIndex = CType(resources.GetObject("StopProductionChk.TabIndex"), Integer)
		Me.StopProductionChk.Text = resources.GetString("StopProductionChk.Text")
		Me.StopProductionChk.TextAlign = CType(resources.GetObject("StopProductionChk.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.StopProductionChk, resources.GetString("StopProductionChk.ToolTip"))
		Me.StopProductionChk.Visible = CType(resources.GetObject("StopProductionChk.Visible"), Boolean)
		'
		'UseAsIsOpt
		'
		Me.UseAsIsOpt.AccessibleDescription = resources.GetString("UseAsIsOpt.AccessibleDescription")
		Me.UseAsIsOpt.AccessibleName = resources.GetString("UseAsIsOpt.AccessibleName")
		Me.UseAsIsOpt.Anchor = CType(resources.GetObject("UseAsIsOpt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.UseAsIsOpt.Appearance = CType(resources.GetObject("UseAsIsOpt.Appearance"), System.Windows.Forms.Appearance)
		Me.UseAsIsOpt.BackColor = System.Drawing.SystemColors.Control
		Me.UseAsIsOpt.BackgroundImage = CType(resources.GetObject("UseAsIsOpt.BackgroundImage"), System.Drawing.Image)
		Me.UseAsIsOpt.CheckAlign = CType(resources.GetObject("UseAsIsOpt.CheckAlign"), System.Drawing.ContentAlignment)
		Me.UseAsIsOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.UseAsIsOpt.Dock = CType(resources.GetObject("UseAsIsOpt.Dock"), System.Windows.Forms.DockStyle)
		Me.UseAsIsOpt.Enabled = CType(resources.GetObject("UseAsIsOpt.Enabled"), Boolean)
		Me.UseAsIsOpt.FlatStyle = CType(resources.GetObject("UseAsIsOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.UseAsIsOpt.Font = CType(resources.GetObject("UseAsIsOpt.Font"), System.Drawing.Font)
		Me.UseAsIsOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UseAsIsOpt.Image = CType(resources.GetObject("UseAsIsOpt.Image"), System.Drawing.Image)
		Me.UseAsIsOpt.ImageAlign = CType(resources.GetObject("UseAsIsOpt.ImageAlign"), System.Drawing.ContentAlignment)
		Me.UseAsIsOpt.ImageIndex = CType(resources.GetObject("UseAsIsOpt.ImageIndex"), Integer)
		Me.UseAsIsOpt.ImeMode = CType(resources.GetObject("UseAsIsOpt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.UseAsIsOpt.Location = CType(resources.GetObject("UseAsIsOpt.Location"), System.Drawing.Point)
		Me.UseAsIsOpt.Name = "UseAsIsOpt"
		Me.UseAsIsOpt.RightToLeft = CType(resources.GetObject("UseAsIsOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.UseAsIsOpt.Size = CType(resources.GetObject("UseAsIsOpt.Size"), System.Drawing.Size)
		Me.UseAsIsOpt.TabIndex = CType(resources.GetObject("UseAsIsOpt.TabIndex"), Integer)
		Me.UseAsIsOpt.TabStop = True
		Me.UseAsIsOpt.Text = resources.GetString("UseAsIsOpt.Text")
		Me.UseAsIsOpt.TextAlign = CType(resources.GetObject("UseAsIsOpt.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.UseAsIsOpt, resources.GetString("UseAsIsOpt.ToolTip"))
		Me.UseAsIsOpt.Visible = CType(resources.GetObject("UseAsIsOpt.Visible"), Boolean)
		'
		'ReworkOpt
		'
		Me.ReworkOpt.AccessibleDescription = resources.GetString("ReworkOpt.AccessibleDescription")
		Me.ReworkOpt.AccessibleName = resources.GetString("ReworkOpt.AccessibleName")
		Me.ReworkOpt.Anchor = CType(resources.GetObject("ReworkOpt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReworkOpt.Appearance = CType(resources.GetObject("ReworkOpt.Appearance"), System.Windows.Forms.Appearance)
		Me.ReworkOpt.BackColor = System.Drawing.SystemColors.Control
		Me.ReworkOpt.BackgroundImage = CType(resources.GetObject("ReworkOpt.BackgroundImage"), System.Drawing.Image)
		Me.ReworkOpt.CheckAlign = CType(resources.GetObject("ReworkOpt.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReworkOpt.Checked = True
		Me.ReworkOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReworkOpt.Dock = CType(resources.GetObject("ReworkOpt.Dock"), System.Windows.Forms.DockStyle)
		Me.ReworkOpt.Enabled = CType(resources.GetObject("ReworkOpt.Enabled"), Boolean)
		Me.ReworkOpt.FlatStyle = CType(resources.GetObject("ReworkOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReworkOpt.Font = CType(resources.GetObject("ReworkOpt.Font"), System.Drawing.Font)
		Me.ReworkOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReworkOpt.Image = CType(resources.GetObject("ReworkOpt.Image"), System.Drawing.Image)
		Me.ReworkOpt.ImageAlign = CType(resources.GetObject("ReworkOpt.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReworkOpt.ImageIndex = CType(resources.GetObject("ReworkOpt.ImageIndex"), Integer)
		Me.ReworkOpt.ImeMode = CType(resources.GetObject("ReworkOpt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReworkOpt.Location = CType(resources.GetObject("ReworkOpt.Location"), System.Drawing.Point)
		Me.ReworkOpt.Name = "ReworkOpt"
		Me.ReworkOpt.RightToLeft = CType(resources.GetObject("ReworkOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReworkOpt.Size = CType(resources.GetObject("ReworkOpt.Size"), System.Drawing.Size)
		Me.ReworkOpt.TabIndex = CType(resources.GetObject("ReworkOpt.TabIndex"), Integer)
		Me.ReworkOpt.TabStop = True
		Me.ReworkOpt.Text = resources.GetString("ReworkOpt.Text")
		Me.ReworkOpt.TextAlign = CType(resources.GetObject("ReworkOpt.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReworkOpt, resources.GetString("ReworkOpt.ToolTip"))
		Me.ReworkOpt.Visible = CType(resources.GetObject("ReworkOpt.Visible"), Boolean)
		'
		'ScrapOpt
		'
		Me.ScrapOpt.AccessibleDescription = resources.GetString("ScrapOpt.AccessibleDescription")
		Me.ScrapOpt.AccessibleName = resources.GetString("ScrapOpt.AccessibleName")
		Me.ScrapOpt.Anchor = CType(resources.GetObject("ScrapOpt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ScrapOpt.Appearance = CType(resources.GetObject("ScrapOpt.Appearance"), System.Windows.Forms.Appearance)
		Me.ScrapOpt.BackColor = System.Drawing.SystemColors.Control
		Me.ScrapOpt.BackgroundImage = CType(resources.GetObject("ScrapOpt.BackgroundImage"), System.Drawing.Image)
		Me.ScrapOpt.CheckAlign = CType(resources.GetObject("ScrapOpt.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ScrapOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ScrapOpt.Dock = CType(resources.GetObject("ScrapOpt.Dock"), System.Windows.Forms.DockStyle)
		Me.ScrapOpt.Enabled = CType(resources.GetObject("ScrapOpt.Enabled"), Boolean)
		Me.ScrapOpt.FlatStyle = CType(resources.GetObject("ScrapOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ScrapOpt.Font = CType(resources.GetObject("ScrapOpt.Font"), System.Drawing.Font)
		Me.ScrapOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ScrapOpt.Image = CType(resources.GetObject("ScrapOpt.Image"), System.Drawing.Image)
		Me.ScrapOpt.ImageAlign = CType(resources.GetObject("ScrapOpt.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ScrapOpt.ImageIndex = CType(resources.GetObject("ScrapOpt.ImageIndex"), Integer)
		Me.ScrapOpt.ImeMode = CType(resources.GetObject("ScrapOpt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ScrapOpt.Location = CType(resources.GetObject("ScrapOpt.Location"), System.Drawing.Point)
		Me.ScrapOpt.Name = "ScrapOpt"
		Me.ScrapOpt.RightToLeft = CType(resources.GetObject("ScrapOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ScrapOpt.Size = CType(resources.GetObject("ScrapOpt.Size"), System.Drawing.Size)
		Me.ScrapOpt.TabIndex = CType(resources.GetObject("ScrapOpt.TabIndex"), Integer)
		Me.ScrapOpt.TabStop = True
		Me.ScrapOpt.Text = resources.GetString("ScrapOpt.Text")
		Me.ScrapOpt.TextAlign = CType(resources.GetObject("ScrapOpt.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ScrapOpt, resources.GetString("ScrapOpt.ToolTip"))
		Me.ScrapOpt.Visible = CType(resources.GetObject("ScrapOpt.Visible"), Boolean)
		'
		'OriginatorLbl
		'
		Me.OriginatorLbl.AccessibleDescription = resources.GetString("OriginatorLbl.AccessibleDescription")
		Me.OriginatorLbl.AccessibleName = resources.GetString("OriginatorLbl.AccessibleName")
		Me.OriginatorLbl.Anchor = CType(resources.GetObject("OriginatorLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.OriginatorLbl.AutoSize = CType(resources.GetObject("OriginatorLbl.AutoSize"), Boolean)
		Me.OriginatorLbl.BackColor = System.Drawing.SystemColors.Window
		Me.OriginatorLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.OriginatorLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.OriginatorLbl.Dock = CType(resources.GetObject("OriginatorLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.OriginatorLbl.Enabled = CType(resources.GetObject("OriginatorLbl.Enabled"), Boolean)
		Me.OriginatorLbl.Font = CType(resources.GetObject("OriginatorLbl.Font"), System.Drawing.Font)
		Me.OriginatorLbl.ForeColor = System.Drawing.Color.Blue
		Me.OriginatorLbl.Image = CType(resources.GetObject("OriginatorLbl.Image"), System.Drawing.Image)
		Me.OriginatorLbl.ImageAlign = CType(resources.GetObject("OriginatorLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.OriginatorLbl.ImageIndex = CType(resources.GetObject("OriginatorLbl.ImageIndex"), Integer)
		Me.OriginatorLbl.ImeMode = CType(resources.GetObject("OriginatorLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.OriginatorLbl.Location = CType(resources.GetObject("OriginatorLbl.Location"), System.Drawing.Point)
		Me.OriginatorLbl.Name = "OriginatorLbl"
		Me.OriginatorLbl.RightToLeft = CType(resources.GetObject("OriginatorLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.OriginatorLbl.Size = CType(resources.GetObject("OriginatorLbl.Size"), System.Drawing.Size)
		Me.OriginatorLbl.TabIndex = CType(resources.GetObject("OriginatorLbl.TabIndex"), Integer)
		Me.OriginatorLbl.Text = resources.GetString("OriginatorLbl.Text")
		Me.OriginatorLbl.TextAlign = CType(resources.GetObject("OriginatorLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.OriginatorLbl, resources.GetString("OriginatorLbl.ToolTip"))
		Me.OriginatorLbl.Visible = CType(resources.GetObject("OriginatorLbl.Visible"), Boolean)
		'
		'PreparedByLbl
		'
		Me.PreparedByLbl.AccessibleDescription = resources.GetString("PreparedByLbl.AccessibleDescription")
		Me.PreparedByLbl.AccessibleName = resources.GetString("PreparedByLbl.AccessibleName")
		Me.PreparedByLbl.Anchor = CType(resources.GetObject("PreparedByLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.PreparedByLbl.AutoSize = CType(resources.GetObject("PreparedByLbl.AutoSize"), Boolean)
		Me.PreparedByLbl.BackColor = System.Drawing.SystemColors.Control
		Me.PreparedByLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.PreparedByLbl.Dock = CType(resources.GetObject("PreparedByLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.PreparedByLbl.Enabled = CType(resources.GetObject("PreparedByLbl.Enabled"), Boolean)
		Me.PreparedByLbl.Font = CType(resources.GetObject("PreparedByLbl.Font"), System.Drawing.Font)
		Me.PreparedByLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PreparedByLbl.Image = CType(resources.GetObject("PreparedByLbl.Image"), System.Drawing.Image)
		Me.PreparedByLbl.ImageAlign = CType(resources.GetObject("PreparedByLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.PreparedByLbl.ImageIndex = CType(resources.GetObject("PreparedByLbl.ImageIndex"), Integer)
		Me.PreparedByLbl.ImeMode = CType(resources.GetObject("PreparedByLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.PreparedByLbl.Location = CType(resources.GetObject("PreparedByLbl.Location"), System.Drawing.Point)
		Me.PreparedByLbl.Name = "PreparedByLbl"
		Me.PreparedByLbl.RightToLeft = CType(resources.GetObject("PreparedByLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.PreparedByLbl.Size = CType(resources.GetObject("PreparedByLbl.Size"), System.Drawing.Size)
		Me.PreparedByLbl.TabIndex = CType(resources.GetObject("PreparedByLbl.TabIndex"), Integer)
		Me.PreparedByLbl.Text = resources.GetString("PreparedByLbl.Text")
		Me.PreparedByLbl.TextAlign = CType(resources.GetObject("PreparedByLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.PreparedByLbl, resources.GetString("PreparedByLbl.ToolTip"))
		Me.PreparedByLbl.Visible = CType(resources.GetObject("PreparedByLbl.Visible"), Boolean)
		'
		'ReasonLbl
		'
		Me.ReasonLbl.AccessibleDescription = resources.GetString("ReasonLbl.AccessibleDescription")
		Me.ReasonLbl.AccessibleName = resources.GetString("ReasonLbl.AccessibleName")
		Me.ReasonLbl.Anchor = CType(resources.GetObject("ReasonLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReasonLbl.AutoSize = CType(resources.GetObject("ReasonLbl.AutoSize"), Boolean)
		Me.ReasonLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ReasonLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReasonLbl.Dock = CType(resources.GetObject("ReasonLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.ReasonLbl.Enabled = CType(resources.GetObject("ReasonLbl.Enabled"), Boolean)
		Me.ReasonLbl.Font = CType(resources.GetObject("ReasonLbl.Font"), System.Drawing.Font)
		Me.ReasonLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReasonLbl.Image = CType(resources.GetObject("ReasonLbl.Image"), System.Drawing.Image)
		Me.ReasonLbl.ImageAlign = CType(resources.GetObject("ReasonLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReasonLbl.ImageIndex = CType(resources.GetObject("ReasonLbl.ImageIndex"), Integer)
		Me.ReasonLbl.ImeMode = CType(resources.GetObject("ReasonLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReasonLbl.Location = CType(resources.GetObject("ReasonLbl.Location"), System.Drawing.Point)
		Me.ReasonLbl.Name = "ReasonLbl"
		Me.ReasonLbl.RightToLeft = CType(resources.GetObject("ReasonLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReasonLbl.Size = CType(resources.GetObject("ReasonLbl.Size"), System.Drawing.Size)
		Me.ReasonLbl.TabIndex = CType(resources.GetObject("ReasonLbl.TabIndex"), Integer)
		Me.ReasonLbl.Text = resources.GetString("ReasonLbl.Text")
		Me.ReasonLbl.TextAlign = CType(resources.GetObject("ReasonLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReasonLbl, resources.GetString("ReasonLbl.ToolTip"))
		Me.ReasonLbl.Visible = CType(resources.GetObject("ReasonLbl.Visible"), Boolean)
		'
		'Image1
		'
		Me.Image1.AccessibleDescription = resources.GetString("Image1.AccessibleDescription")
		Me.Image1.AccessibleName = resources.GetString("Image1.AccessibleName")
		Me.Image1.Anchor = CType(resources.GetObject("Image1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Image1.BackgroundImage = CType(resources.GetObject("Image1.BackgroundImage"), System.Drawing.Image)
		Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Dock = CType(resources.GetObject("Image1.Dock"), System.Windows.Forms.DockStyle)
		Me.Image1.Enabled = CType(resources.GetObject("Image1.Enabled"), Boolean)
		Me.Image1.Font = CType(resources.GetObject("Image1.Font"), System.Drawing.Font)
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.ImeMode = CType(resources.GetObject("Image1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Image1.Location = CType(resources.GetObject("Image1.Location"), System.Drawing.Point)
		Me.Image1.Name = "Image1"
		Me.Image1.RightToLeft = CType(resources.GetObject("Image1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Image1.Size = CType(resources.GetObject("Image1.Size"), System.Drawing.Size)
		Me.Image1.SizeMode = CType(resources.GetObject("Image1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
		Me.Image1.TabIndex = CType(resources.GetObject("Image1.TabIndex"), Integer)
		Me.Image1.TabStop = False
		Me.Image1.Text = resources.GetString("Image1.Text")
		Me.ToolTip1.SetToolTip(Me.Image1, resources.GetString("Image1.ToolTip"))
		Me.Image1.Visible = CType(resources.GetObject("Image1.Visible"), Boolean)
		'
		'PrintCmd
		'
		Me.PrintCmd.AccessibleDescription = resources.GetString("PrintCmd.AccessibleDescription")
		Me.PrintCmd.AccessibleName = resources.GetString("PrintCmd.AccessibleName")
		Me.PrintCmd.Anchor = CType(resources.GetObject("PrintCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintCmd.BackgroundImage = CType(resources.GetObject("PrintCmd.BackgroundImage"), System.Drawing.Image)
		Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintCmd.Dock = CType(resources.GetObject("PrintCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.PrintCmd.Enabled = CType(resources.GetObject("PrintCmd.Enabled"), Boolean)
		Me.PrintCmd.FlatStyle = CType(resources.GetObject("PrintCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.PrintCmd.Font = CType(resources.GetObject("PrintCmd.Font"), System.Drawing.Font)
		Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintCmd.Image = CType(resources.GetObject("PrintCmd.Image"), System.Drawing.Image)
		Me.PrintCmd.ImageAlign = CType(resources.GetObject("PrintCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.PrintCmd.ImageIndex = CType(resources.GetObject("PrintCmd.ImageIndex"), Integer)
		Me.PrintCmd.ImeMode = CType(resources.GetObject("PrintCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.PrintCmd.Location = CType(resources.GetObject("PrintCmd.Location"), System.Drawing.Point)
		Me.PrintCmd.Name = "PrintCmd"
		Me.PrintCmd.RightToLeft = CType(resources.GetObject("PrintCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.PrintCmd.Size = CType(resources.GetObject("PrintCmd.Size"), System.Drawing.Size)
		Me.PrintCmd.TabIndex = CType(resources.GetObject("PrintCmd.TabIndex"), Integer)
		Me.PrintCmd.Text = resources.GetString("PrintCmd.Text")
		Me.PrintCmd.TextAlign = CType(resources.GetObject("PrintCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.PrintCmd, resources.GetString("PrintCmd.ToolTip"))
		Me.PrintCmd.Visible = CType(resources.GetObject("PrintCmd.Visible"), Boolean)
		'
		'ViewCmd
		'
		Me.ViewCmd.AccessibleDescription = resources.GetString("ViewCmd.AccessibleDescription")
		Me.ViewCmd.AccessibleName = resources.GetString("ViewCmd.AccessibleName")
		Me.ViewCmd.Anchor = CType(resources.GetObject("ViewCmd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ViewCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ViewCmd.BackgroundImage = CType(resources.GetObject("ViewCmd.BackgroundImage"), System.Drawing.Image)
		Me.ViewCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.ViewCmd.Dock = CType(resources.GetObject("ViewCmd.Dock"), System.Windows.Forms.DockStyle)
		Me.ViewCmd.Enabled = CType(resources.GetObject("ViewCmd.Enabled"), Boolean)
		Me.ViewCmd.FlatStyle = CType(resources.GetObject("ViewCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ViewCmd.Font = CType(resources.GetObject("ViewCmd.Font"), System.Drawing.Font)
		Me.ViewCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ViewCmd.Image = CType(resources.GetObject("ViewCmd.Image"), System.Drawing.Image)
		Me.ViewCmd.ImageAlign = CType(resources.GetObject("ViewCmd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ViewCmd.ImageIndex = CType(resources.GetObject("ViewCmd.ImageIndex"), Integer)
		Me.ViewCmd.ImeMode = CType(resources.GetObject("ViewCmd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ViewCmd.Location = CType(resources.GetObject("ViewCmd.Location"), System.Drawing.Point)
		Me.ViewCmd.Name = "ViewCmd"
		Me.ViewCmd.RightToLeft = CType(resources.GetObject("ViewCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ViewCmd.Size = CType(resources.GetObject("ViewCmd.Size"), System.Drawing.Size)
		Me.ViewCmd.TabIndex = CType(resources.GetObject("ViewCmd.TabIndex"), Integer)
		Me.ViewCmd.Text = resources.GetString("ViewCmd.Text")
		Me.ViewCmd.TextAlign = CType(resources.GetObject("ViewCmd.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ViewCmd, resources.GetString("ViewCmd.ToolTip"))
		Me.ViewCmd.Visible = CType(resources.GetObject("ViewCmd.Visible"), Boolean)
		'
		'Frame2
		'
		Me.Frame2.AccessibleDescription = resources.GetString("Frame2.AccessibleDescription")
		Me.Frame2.AccessibleName = resources.GetString("Frame2.AccessibleName")
		Me.Frame2.Anchor = CType(resources.GetObject("Frame2.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.BackgroundImage = CType(resources.GetObject("Frame2.BackgroundImage"), System.Drawing.Image)
		Me.Frame2.Controls.Add(Me.ReportOpt8)
		Me.Frame2.Controls.Add(Me.ReportOpt4)
		Me.Frame2.Controls.Add(Me.ReportOpt3)
		Me.Frame2.Controls.Add(Me.ReportOpt7)
		Me.Frame2.Controls.Add(Me.ReportOpt5)
		Me.Frame2.Controls.Add(Me.ReportOpt2)
		Me.Frame2.Controls.Add(Me.ReportOpt6)
		Me.Frame2.Controls.Add(Me.ReportOpt1)
		Me.Frame2.Controls.Add(Me.ReportOpt16)
		Me.Frame2.Dock = CType(resources.GetObject("Frame2.Dock"), System.Windows.Forms.DockStyle)
		Me.Frame2.Enabled = CType(resources.GetObject("Frame2.Enabled"), Boolean)
		Me.Frame2.Font = CType(resources.GetObject("Frame2.Font"), System.Drawing.Font)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.ImeMode = CType(resources.GetObject("Frame2.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Frame2.Location = CType(resources.GetObject("Frame2.Location"), System.Drawing.Point)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = CType(resources.GetObject("Frame2.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Frame2.Size = CType(resources.GetObject("Frame2.Size"), System.Drawing.Size)
		Me.Frame2.TabIndex = CType(resources.GetObject("Frame2.TabIndex"), Integer)
		Me.Frame2.TabStop = False
		Me.Frame2.Text = resources.GetString("Frame2.Text")
		Me.ToolTip1.SetToolTip(Me.Frame2, resources.GetString("Frame2.ToolTip"))
		Me.Frame2.Visible = CType(resources.GetObject("Frame2.Visible"), Boolean)
		'
		'ReportOpt8
		'
		Me.ReportOpt8.AccessibleDescription = resources.GetString("ReportOpt8.AccessibleDescription")
		Me.ReportOpt8.AccessibleName = resources.GetString("ReportOpt8.AccessibleName")
		Me.ReportOpt8.Anchor = CType(resources.GetObject("ReportOpt8.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt8.Appearance = CType(resources.GetObject("ReportOpt8.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt8.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt8.BackgroundImage = CType(resources.GetObject("ReportOpt8.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt8.CheckAlign = CType(resources.GetObject("ReportOpt8.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt8.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt8.Dock = CType(resources.GetObject("ReportOpt8.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt8.Enabled = CType(resources.GetObject("ReportOpt8.Enabled"), Boolean)
		Me.ReportOpt8.FlatStyle = CType(resources.GetObject("ReportOpt8.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt8.Font = CType(resources.GetObject("ReportOpt8.Font"), System.Drawing.Font)
		Me.ReportOpt8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt8.Image = CType(resources.GetObject("ReportOpt8.Image"), System.Drawing.Image)
		Me.ReportOpt8.ImageAlign = CType(resources.GetObject("ReportOpt8.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt8.ImageIndex = CType(resources.GetObject("ReportOpt8.ImageIndex"), Integer)
		Me.ReportOpt8.ImeMode = CType(resources.GetObject("ReportOpt8.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt8.Location = CType(resources.GetObject("ReportOpt8.Location"), System.Drawing.Point)
		Me.ReportOpt8.Name = "ReportOpt8"
		Me.ReportOpt8.RightToLeft = CType(resources.GetObject("ReportOpt8.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt8.Size = CType(resources.GetObject("ReportOpt8.Size"), System.Drawing.Size)
		Me.ReportOpt8.TabIndex = CType(resources.GetObject("ReportOpt8.TabIndex"), Integer)
		Me.ReportOpt8.Text = resources.GetString("ReportOpt8.Text")
		Me.ReportOpt8.TextAlign = CType(resources.GetObject("ReportOpt8.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt8, resources.GetString("ReportOpt8.ToolTip"))
		Me.ReportOpt8.Visible = CType(resources.GetObject("ReportOpt8.Visible"), Boolean)
		'
		'ReportOpt4
		'
		Me.ReportOpt4.AccessibleDescription = resources.GetString("ReportOpt4.AccessibleDescription")
		Me.ReportOpt4.AccessibleName = resources.GetString("ReportOpt4.AccessibleName")
		Me.ReportOpt4.Anchor = CType(resources.GetObject("ReportOpt4.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt4.Appearance = CType(resources.GetObject("ReportOpt4.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt4.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt4.BackgroundImage = CType(resources.GetObject("ReportOpt4.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt4.CheckAlign = CType(resources.GetObject("ReportOpt4.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt4.Dock = CType(resources.GetObject("ReportOpt4.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt4.Enabled = CType(resources.GetObject("ReportOpt4.Enabled"), Boolean)
		Me.ReportOpt4.FlatStyle = CType(resources.GetObject("ReportOpt4.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt4.Font = CType(resources.GetObject("ReportOpt4.Font"), System.Drawing.Font)
		Me.ReportOpt4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt4.Image = CType(resources.GetObject("ReportOpt4.Image"), System.Drawing.Image)
		Me.ReportOpt4.ImageAlign = CType(resources.GetObject("ReportOpt4.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt4.ImageIndex = CType(resources.GetObject("ReportOpt4.ImageIndex"), Integer)
		Me.ReportOpt4.ImeMode = CType(resources.GetObject("ReportOpt4.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt4.Location = CType(resources.GetObject("ReportOpt4.Location"), System.Drawing.Point)
		Me.ReportOpt4.Name = "ReportOpt4"
		Me.ReportOpt4.RightToLeft = CType(resources.GetObject("ReportOpt4.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt4.Size = CType(resources.GetObject("ReportOpt4.Size"), System.Drawing.Size)
		Me.ReportOpt4.TabIndex = CType(resources.GetObject("ReportOpt4.TabIndex"), Integer)
		Me.ReportOpt4.Text = resources.GetString("ReportOpt4.Text")
		Me.ReportOpt4.TextAlign = CType(resources.GetObject("ReportOpt4.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt4, resources.GetString("ReportOpt4.ToolTip"))
		Me.ReportOpt4.Visible = CType(resources.GetObject("ReportOpt4.Visible"), Boolean)
		'
		'ReportOpt3
		'
		Me.ReportOpt3.AccessibleDescription = resources.GetString("ReportOpt3.AccessibleDescription")
		Me.ReportOpt3.AccessibleName = resources.GetString("ReportOpt3.AccessibleName")
		Me.ReportOpt3.Anchor = CType(resources.GetObject("ReportOpt3.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt3.Appearance = CType(resources.GetObject("ReportOpt3.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt3.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt3.BackgroundImage = CType(resources.GetObject("ReportOpt3.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt3.CheckAlign = CType(resources.GetObject("ReportOpt3.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt3.Dock = CType(resources.GetObject("ReportOpt3.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt3.Enabled = CType(resources.GetObject("ReportOpt3.Enabled"), Boolean)
		Me.ReportOpt3.FlatStyle = CType(resources.GetObject("ReportOpt3.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt3.Font = CType(resources.GetObject("ReportOpt3.Font"), System.Drawing.Font)
		Me.ReportOpt3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt3.Image = CType(resources.GetObject("ReportOpt3.Image"), System.Drawing.Image)
		Me.ReportOpt3.ImageAlign = CType(resources.GetObject("ReportOpt3.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt3.ImageIndex = CType(resources.GetObject("ReportOpt3.ImageIndex"), Integer)
		Me.ReportOpt3.ImeMode = CType(resources.GetObject("ReportOpt3.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt3.Location = CType(resources.GetObject("ReportOpt3.Location"), System.Drawing.Point)
		Me.ReportOpt3.Name = "ReportOpt3"
		Me.ReportOpt3.RightToLeft = CType(resources.GetObject("ReportOpt3.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt3.Size = CType(resources.GetObject("ReportOpt3.Size"), System.Drawing.Size)
		Me.ReportOpt3.TabIndex = CType(resources.GetObject("ReportOpt3.TabIndex"), Integer)
		Me.ReportOpt3.Text = resources.GetString("ReportOpt3.Text")
		Me.ReportOpt3.TextAlign = CType(resources.GetObject("ReportOpt3.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt3, resources.GetString("ReportOpt3.ToolTip"))
		Me.ReportOpt3.Visible = CType(resources.GetObject("ReportOpt3.Visible"), Boolean)
		'
		'ReportOpt7
		'
		Me.ReportOpt7.AccessibleDescription = resources.GetString("ReportOpt7.AccessibleDescription")
		Me.ReportOpt7.AccessibleName = resources.GetString("ReportOpt7.AccessibleName")
		Me.ReportOpt7.Anchor = CType(resources.GetObject("ReportOpt7.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt7.Appearance = CType(resources.GetObject("ReportOpt7.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt7.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt7.BackgroundImage = CType(resources.GetObject("ReportOpt7.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt7.CheckAlign = CType(resources.GetObject("ReportOpt7.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt7.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt7.Dock = CType(resources.GetObject("ReportOpt7.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt7.Enabled = CType(resources.GetObject("ReportOpt7.Enabled"), Boolean)
		Me.ReportOpt7.FlatStyle = CType(resources.GetObject("ReportOpt7.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt7.Font = CType(resources.GetObject("ReportOpt7.Font"), System.Drawing.Font)
		Me.ReportOpt7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt7.Image = CType(resources.GetObject("ReportOpt7.Image"), System.Drawing.Image)
		Me.ReportOpt7.ImageAlign = CType(resources.GetObject("ReportOpt7.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt7.ImageIndex = CType(resources.GetObject("ReportOpt7.ImageIndex"), Integer)
		Me.ReportOpt7.ImeMode = CType(resources.GetObject("ReportOpt7.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt7.Location = CType(resources.GetObject("ReportOpt7.Location"), System.Drawing.Point)
		Me.ReportOpt7.Name = "ReportOpt7"
		Me.ReportOpt7.RightToLeft = CType(resources.GetObject("ReportOpt7.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt7.Size = CType(resources.GetObject("ReportOpt7.Size"), System.Drawing.Size)
		Me.ReportOpt7.TabIndex = CType(resources.GetObject("ReportOpt7.TabIndex"), Integer)
		Me.ReportOpt7.Text = resources.GetString("ReportOpt7.Text")
		Me.ReportOpt7.TextAlign = CType(resources.GetObject("ReportOpt7.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt7, resources.GetString("ReportOpt7.ToolTip"))
		Me.ReportOpt7.Visible = CType(resources.GetObject("ReportOpt7.Visible"), Boolean)
		'
		'ReportOpt5
		'
		Me.ReportOpt5.AccessibleDescription = resources.GetString("ReportOpt5.AccessibleDescription")
		Me.ReportOpt5.AccessibleName = resources.GetString("ReportOpt5.AccessibleName")
		Me.ReportOpt5.Anchor = CType(resources.GetObject("ReportOpt5.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt5.Appearance = CType(resources.GetObject("ReportOpt5.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt5.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt5.BackgroundImage = CType(resources.GetObject("ReportOpt5.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt5.CheckAlign = CType(resources.GetObject("ReportOpt5.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt5.Dock = CType(resources.GetObject("ReportOpt5.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt5.Enabled = CType(resources.GetObject("ReportOpt5.Enabled"), Boolean)
		Me.ReportOpt5.FlatStyle = CType(resources.GetObject("ReportOpt5.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt5.Font = CType(resources.GetObject("ReportOpt5.Font"), System.Drawing.Font)
		Me.ReportOpt5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt5.Image = CType(resources.GetObject("ReportOpt5.Image"), System.Drawing.Image)
		Me.ReportOpt5.ImageAlign = CType(resources.GetObject("ReportOpt5.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt5.ImageIndex = CType(resources.GetObject("ReportOpt5.ImageIndex"), Integer)
		Me.ReportOpt5.ImeMode = CType(resources.GetObject("ReportOpt5.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt5.Location = CType(resources.GetObject("ReportOpt5.Location"), System.Drawing.Point)
		Me.ReportOpt5.Name = "ReportOpt5"
		Me.ReportOpt5.RightToLeft = CType(resources.GetObject("ReportOpt5.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt5.Size = CType(resources.GetObject("ReportOpt5.Size"), System.Drawing.Size)
		Me.ReportOpt5.TabIndex = CType(resources.GetObject("ReportOpt5.TabIndex"), Integer)
		Me.ReportOpt5.Text = resources.GetString("ReportOpt5.Text")
		Me.ReportOpt5.TextAlign = CType(resources.GetObject("ReportOpt5.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt5, resources.GetString("ReportOpt5.ToolTip"))
		Me.ReportOpt5.Visible = CType(resources.GetObject("ReportOpt5.Visible"), Boolean)
		'
		'ReportOpt2
		'
		Me.ReportOpt2.AccessibleDescription = resources.GetString("ReportOpt2.AccessibleDescription")
		Me.ReportOpt2.AccessibleName = resources.GetString("ReportOpt2.AccessibleName")
		Me.ReportOpt2.Anchor = CType(resources.GetObject("ReportOpt2.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt2.Appearance = CType(resources.GetObject("ReportOpt2.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt2.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt2.BackgroundImage = CType(resources.GetObject("ReportOpt2.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt2.CheckAlign = CType(resources.GetObject("ReportOpt2.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt2.Dock = CType(resources.GetObject("ReportOpt2.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt2.Enabled = CType(resources.GetObject("ReportOpt2.Enabled"), Boolean)
		Me.ReportOpt2.FlatStyle = CType(resources.GetObject("ReportOpt2.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt2.Font = CType(resources.GetObject("ReportOpt2.Font"), System.Drawing.Font)
		Me.ReportOpt2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt2.Image = CType(resources.GetObject("ReportOpt2.Image"), System.Drawing.Image)
		Me.ReportOpt2.ImageAlign = CType(resources.GetObject("ReportOpt2.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt2.ImageIndex = CType(resources.GetObject("ReportOpt2.ImageIndex"), Integer)
		Me.ReportOpt2.ImeMode = CType(resources.GetObject("ReportOpt2.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt2.Location = CType(resources.GetObject("ReportOpt2.Location"), System.Drawing.Point)
		Me.ReportOpt2.Name = "ReportOpt2"
		Me.ReportOpt2.RightToLeft = CType(resources.GetObject("ReportOpt2.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt2.Size = CType(resources.GetObject("ReportOpt2.Size"), System.Drawing.Size)
		Me.ReportOpt2.TabIndex = CType(resources.GetObject("ReportOpt2.TabIndex"), Integer)
		Me.ReportOpt2.Text = resources.GetString("ReportOpt2.Text")
		Me.ReportOpt2.TextAlign = CType(resources.GetObject("ReportOpt2.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt2, resources.GetString("ReportOpt2.ToolTip"))
		Me.ReportOpt2.Visible = CType(resources.GetObject("ReportOpt2.Visible"), Boolean)
		'
		'ReportOpt6
		'
		Me.ReportOpt6.AccessibleDescription = resources.GetString("ReportOpt6.AccessibleDescription")
		Me.ReportOpt6.AccessibleName = resources.GetString("ReportOpt6.AccessibleName")
		Me.ReportOpt6.Anchor = CType(resources.GetObject("ReportOpt6.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt6.Appearance = CType(resources.GetObject("ReportOpt6.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt6.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt6.BackgroundImage = CType(resources.GetObject("ReportOpt6.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt6.CheckAlign = CType(resources.GetObject("ReportOpt6.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt6.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt6.Dock = CType(resources.GetObject("ReportOpt6.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt6.Enabled = CType(resources.GetObject("ReportOpt6.Enabled"), Boolean)
		Me.ReportOpt6.FlatStyle = CType(resources.GetObject("ReportOpt6.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt6.Font = CType(resources.GetObject("ReportOpt6.Font"), System.Drawing.Font)
		Me.ReportOpt6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt6.Image = CType(resources.GetObject("ReportOpt6.Image"), System.Drawing.Image)
		Me.ReportOpt6.ImageAlign = CType(resources.GetObject("ReportOpt6.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt6.ImageIndex = CType(resources.GetObject("ReportOpt6.ImageIndex"), Integer)
		Me.ReportOpt6.ImeMode = CType(resources.GetObject("ReportOpt6.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt6.Location = CType(resources.GetObject("ReportOpt6.Location"), System.Drawing.Point)
		Me.ReportOpt6.Name = "ReportOpt6"
		Me.ReportOpt6.RightToLeft = CType(resources.GetObject("ReportOpt6.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt6.Size = CType(resources.GetObject("ReportOpt6.Size"), System.Drawing.Size)
		Me.ReportOpt6.TabIndex = CType(resources.GetObject("ReportOpt6.TabIndex"), Integer)
		Me.ReportOpt6.Text = resources.GetString("ReportOpt6.Text")
		Me.ReportOpt6.TextAlign = CType(resources.GetObject("ReportOpt6.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt6, resources.GetString("ReportOpt6.ToolTip"))
		Me.ReportOpt6.Visible = CType(resources.GetObject("ReportOpt6.Visible"), Boolean)
		'
		'ReportOpt1
		'
		Me.ReportOpt1.AccessibleDescription = resources.GetString("ReportOpt1.AccessibleDescription")
		Me.ReportOpt1.AccessibleName = resources.GetString("ReportOpt1.AccessibleName")
		Me.ReportOpt1.Anchor = CType(resources.GetObject("ReportOpt1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt1.Appearance = CType(resources.GetObject("ReportOpt1.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt1.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt1.BackgroundImage = CType(resources.GetObject("ReportOpt1.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt1.CheckAlign = CType(resources.GetObject("ReportOpt1.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt1.Dock = CType(resources.GetObject("ReportOpt1.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt1.Enabled = CType(resources.GetObject("ReportOpt1.Enabled"), Boolean)
		Me.ReportOpt1.FlatStyle = CType(resources.GetObject("ReportOpt1.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt1.Font = CType(resources.GetObject("ReportOpt1.Font"), System.Drawing.Font)
		Me.ReportOpt1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt1.Image = CType(resources.GetObject("ReportOpt1.Image"), System.Drawing.Image)
		Me.ReportOpt1.ImageAlign = CType(resources.GetObject("ReportOpt1.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt1.ImageIndex = CType(resources.GetObject("ReportOpt1.ImageIndex"), Integer)
		Me.ReportOpt1.ImeMode = CType(resources.GetObject("ReportOpt1.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt1.Location = CType(resources.GetObject("ReportOpt1.Location"), System.Drawing.Point)
		Me.ReportOpt1.Name = "ReportOpt1"
		Me.ReportOpt1.RightToLeft = CType(resources.GetObject("ReportOpt1.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt1.Size = CType(resources.GetObject("ReportOpt1.Size"), System.Drawing.Size)
		Me.ReportOpt1.TabIndex = CType(resources.GetObject("ReportOpt1.TabIndex"), Integer)
		Me.ReportOpt1.Text = resources.GetString("ReportOpt1.Text")
		Me.ReportOpt1.TextAlign = CType(resources.GetObject("ReportOpt1.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt1, resources.GetString("ReportOpt1.ToolTip"))
		Me.ReportOpt1.Visible = CType(resources.GetObject("ReportOpt1.Visible"), Boolean)
		'
		'ReportOpt16
		'
		Me.ReportOpt16.AccessibleDescription = resources.GetString("ReportOpt16.AccessibleDescription")
		Me.ReportOpt16.AccessibleName = resources.GetString("ReportOpt16.AccessibleName")
		Me.ReportOpt16.Anchor = CType(resources.GetObject("ReportOpt16.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ReportOpt16.Appearance = CType(resources.GetObject("ReportOpt16.Appearance"), System.Windows.Forms.Appearance)
		Me.ReportOpt16.BackColor = System.Drawing.SystemColors.Control
		Me.ReportOpt16.BackgroundImage = CType(resources.GetObject("ReportOpt16.BackgroundImage"), System.Drawing.Image)
		Me.ReportOpt16.CheckAlign = CType(resources.GetObject("ReportOpt16.CheckAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt16.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportOpt16.Dock = CType(resources.GetObject("ReportOpt16.Dock"), System.Windows.Forms.DockStyle)
		Me.ReportOpt16.Enabled = CType(resources.GetObject("ReportOpt16.Enabled"), Boolean)
		Me.ReportOpt16.FlatStyle = CType(resources.GetObject("ReportOpt16.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.ReportOpt16.Font = CType(resources.GetObject("ReportOpt16.Font"), System.Drawing.Font)
		Me.ReportOpt16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReportOpt16.Image = CType(resources.GetObject("ReportOpt16.Image"), System.Drawing.Image)
		Me.ReportOpt16.ImageAlign = CType(resources.GetObject("ReportOpt16.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ReportOpt16.ImageIndex = CType(resources.GetObject("ReportOpt16.ImageIndex"), Integer)
		Me.ReportOpt16.ImeMode = CType(resources.GetObject("ReportOpt16.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ReportOpt16.Location = CType(resources.GetObject("ReportOpt16.Location"), System.Drawing.Point)
		Me.ReportOpt16.Name = "ReportOpt16"
		Me.ReportOpt16.RightToLeft = CType(resources.GetObject("ReportOpt16.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ReportOpt16.Size = CType(resources.GetObject("ReportOpt16.Size"), System.Drawing.Size)
		Me.ReportOpt16.TabIndex = CType(resources.GetObject("ReportOpt16.TabIndex"), Integer)
		Me.ReportOpt16.Text = resources.GetString("ReportOpt16.Text")
		Me.ReportOpt16.TextAlign = CType(resources.GetObject("ReportOpt16.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ReportOpt16, resources.GetString("ReportOpt16.ToolTip"))
		Me.ReportOpt16.Visible = CType(resources.GetObject("ReportOpt16.Visible"), Boolean)
		'
		'InfoLbl
		'
		Me.InfoLbl.AccessibleDescription = resources.GetString("InfoLbl.AccessibleDescription")
		Me.InfoLbl.AccessibleName = resources.GetString("InfoLbl.AccessibleName")
		Me.InfoLbl.Anchor = CType(resources.GetObject("InfoLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.InfoLbl.AutoSize = CType(resources.GetObject("InfoLbl.AutoSize"), Boolean)
		Me.InfoLbl.BackColor = System.Drawing.SystemColors.Control
		Me.InfoLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.InfoLbl.Dock = CType(resources.GetObject("InfoLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.InfoLbl.Enabled = CType(resources.GetObject("InfoLbl.Enabled"), Boolean)
		Me.InfoLbl.Font = CType(resources.GetObject("InfoLbl.Font"), System.Drawing.Font)
		Me.InfoLbl.ForeColor = System.Drawing.Color.Red
		Me.InfoLbl.Image = CType(resources.GetObject("InfoLbl.Image"), System.Drawing.Image)
		Me.InfoLbl.ImageAlign = CType(resources.GetObject("InfoLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.InfoLbl.ImageIndex = CType(resources.GetObject("InfoLbl.ImageIndex"), Integer)
		Me.InfoLbl.ImeMode = CType(resources.GetObject("InfoLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.InfoLbl.Location = CType(resources.GetObject("InfoLbl.Location"), System.Drawing.Point)
		Me.InfoLbl.Name = "InfoLbl"
		Me.InfoLbl.RightToLeft = CType(resources.GetObject("InfoLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.InfoLbl.Size = CType(resources.GetObject("InfoLbl.Size"), System.Drawing.Size)
		Me.InfoLbl.TabIndex = CType(resources.GetObject("InfoLbl.TabIndex"), Integer)
		Me.InfoLbl.Text = resources.GetString("InfoLbl.Text")
		Me.InfoLbl.TextAlign = CType(resources.GetObject("InfoLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.InfoLbl, resources.GetString("InfoLbl.ToolTip"))
		Me.InfoLbl.Visible = CType(resources.GetObject("InfoLbl.Visible"), Boolean)
		'
		'ToLbl
		'
		Me.ToLbl.AccessibleDescription = resources.GetString("ToLbl.AccessibleDescription")
		Me.ToLbl.AccessibleName = resources.GetString("ToLbl.AccessibleName")
		Me.ToLbl.Anchor = CType(resources.GetObject("ToLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.ToLbl.AutoSize = CType(resources.GetObject("ToLbl.AutoSize"), Boolean)
		Me.ToLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ToLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ToLbl.Dock = CType(resources.GetObject("ToLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.ToLbl.Enabled = CType(resources.GetObject("ToLbl.Enabled"), Boolean)
		Me.ToLbl.Font = CType(resources.GetObject("ToLbl.Font"), System.Drawing.Font)
		Me.ToLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ToLbl.Image = CType(resources.GetObject("ToLbl.Image"), System.Drawing.Image)
		Me.ToLbl.ImageAlign = CType(resources.GetObject("ToLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.ToLbl.ImageIndex = CType(resources.GetObject("ToLbl.ImageIndex"), Integer)
		Me.ToLbl.ImeMode = CType(resources.GetObject("ToLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.ToLbl.Location = CType(resources.GetObject("ToLbl.Location"), System.Drawing.Point)
		Me.ToLbl.Name = "ToLbl"
		Me.ToLbl.RightToLeft = CType(resources.GetObject("ToLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ToLbl.Size = CType(resources.GetObject("ToLbl.Size"), System.Drawing.Size)
		Me.ToLbl.TabIndex = CType(resources.GetObject("ToLbl.TabIndex"), Integer)
		Me.ToLbl.Text = resources.GetString("ToLbl.Text")
		Me.ToLbl.TextAlign = CType(resources.GetObject("ToLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.ToLbl, resources.GetString("ToLbl.ToolTip"))
		Me.ToLbl.Visible = CType(resources.GetObject("ToLbl.Visible"), Boolean)
		'
		'FromLbl
		'
		Me.FromLbl.AccessibleDescription = resources.GetString("FromLbl.AccessibleDescription")
		Me.FromLbl.AccessibleName = resources.GetString("FromLbl.AccessibleName")
		Me.FromLbl.Anchor = CType(resources.GetObject("FromLbl.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.FromLbl.AutoSize = CType(resources.GetObject("FromLbl.AutoSize"), Boolean)
		Me.FromLbl.BackColor = System.Drawing.SystemColors.Control
		Me.FromLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.FromLbl.Dock = CType(resources.GetObject("FromLbl.Dock"), System.Windows.Forms.DockStyle)
		Me.FromLbl.Enabled = CType(resources.GetObject("FromLbl.Enabled"), Boolean)
		Me.FromLbl.Font = CType(resources.GetObject("FromLbl.Font"), System.Drawing.Font)
		Me.FromLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FromLbl.Image = CType(resources.GetObject("FromLbl.Image"), System.Drawing.Image)
		Me.FromLbl.ImageAlign = CType(resources.GetObject("FromLbl.ImageAlign"), System.Drawing.ContentAlignment)
		Me.FromLbl.ImageIndex = CType(resources.GetObject("FromLbl.ImageIndex"), Integer)
		Me.FromLbl.ImeMode = CType(resources.GetObject("FromLbl.ImeMode"), System.Windows.Forms.ImeMode)
		Me.FromLbl.Location = CType(resources.GetObject("FromLbl.Location"), System.Drawing.Point)
		Me.FromLbl.Name = "FromLbl"
		Me.FromLbl.RightToLeft = CType(resources.GetObject("FromLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.FromLbl.Size = CType(resources.GetObject("FromLbl.Size"), System.Drawing.Size)
		Me.FromLbl.TabIndex = CType(resources.GetObject("FromLbl.TabIndex"), Integer)
		Me.FromLbl.Text = resources.GetString("FromLbl.Text")
		Me.FromLbl.TextAlign = CType(resources.GetObject("FromLbl.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.FromLbl, resources.GetString("FromLbl.ToolTip"))
		Me.FromLbl.Visible = CType(resources.GetObject("FromLbl.Visible"), Boolean)
		'
		'InfoLbl2
		'
		Me.InfoLbl2.AccessibleDescription = resources.GetString("InfoLbl2.AccessibleDescription")
		Me.InfoLbl2.AccessibleName = resources.GetString("InfoLbl2.AccessibleName")
		Me.InfoLbl2.Anchor = CType(resources.GetObject("InfoLbl2.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.InfoLbl2.AutoSize = CType(resources.GetObject("InfoLbl2.AutoSize"), Boolean)
		Me.InfoLbl2.BackColor = System.Drawing.SystemColors.Control
		Me.InfoLbl2.Cursor = System.Windows.Forms.Cursors.Default
		Me.InfoLbl2.Dock = CType(resources.GetObject("InfoLbl2.Dock"), System.Windows.Forms.DockStyle)
		Me.InfoLbl2.Enabled = CType(resources.GetObject("InfoLbl2.Enabled"), Boolean)
		Me.InfoLbl2.Font = CType(resources.GetObject("InfoLbl2.Font"), System.Drawing.Font)
		Me.InfoLbl2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.InfoLbl2.Image = CType(resources.GetObject("InfoLbl2.Image"), System.Drawing.Image)
		Me.InfoLbl2.ImageAlign = CType(resources.GetObject("InfoLbl2.ImageAlign"), System.Drawing.ContentAlignment)
		Me.InfoLbl2.ImageIndex = CType(resources.GetObject("InfoLbl2.ImageIndex"), Integer)
		Me.InfoLbl2.ImeMode = CType(resources.GetObject("InfoLbl2.ImeMode"), System.Windows.Forms.ImeMode)
		Me.InfoLbl2.Location = CType(resources.GetObject("InfoLbl2.Location"), System.Drawing.Point)
		Me.InfoLbl2.Name = "InfoLbl2"
		Me.InfoLbl2.RightToLeft = CType(resources.GetObject("InfoLbl2.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.InfoLbl2.Size = CType(resources.GetObject("InfoLbl2.Size"), System.Drawing.Size)
		Me.InfoLbl2.TabIndex = CType(resources.GetObject("InfoLbl2.TabIndex"), Integer)
		Me.InfoLbl2.Text = resources.GetString("InfoLbl2.Text")
		Me.InfoLbl2.TextAlign = CType(resources.GetObject("InfoLbl2.TextAlign"), System.Drawing.ContentAlignment)
		Me.ToolTip1.SetToolTip(Me.InfoLbl2, resources.GetString("InfoLbl2.ToolTip"))
		Me.InfoLbl2.Visible = CType(resources.GetObject("InfoLbl2.Visible"), Boolean)
		'
		'StartDateTxt
		'
		Me.StartDateTxt.AccessibleDescription = resources.GetString("StartDateTxt.AccessibleDescription")
		Me.StartDateTxt.AccessibleName = resources.GetString("StartDateTxt.AccessibleName")
		Me.StartDateTxt.Anchor = CType(resources.GetObject("StartDateTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.StartDateTxt.BackgroundImage = CType(resources.GetObject("StartDateTxt.BackgroundImage"), System.Drawing.Image)
		Me.StartDateTxt.CalendarFont = CType(resources.GetObject("StartDateTxt.CalendarFont"), System.Drawing.Font)
		Me.StartDateTxt.Dock = CType(resources.GetObject("StartDateTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.StartDateTxt.DropDownAlign = CType(resources.GetObject("StartDateTxt.DropDownAlign"), System.Windows.Forms.LeftRightAlignment)
		Me.StartDateTxt.Enabled = CType(resources.GetObject("StartDateTxt.Enabled"), Boolean)
		Me.StartDateTxt.Font = CType(resources.GetObject("StartDateTxt.Font"), System.Drawing.Font)
		Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.StartDateTxt.ImeMode = CType(resources.GetObject("StartDateTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.StartDateTxt.Location = CType(resources.GetObject("StartDateTxt.Location"), System.Drawing.Point)
		Me.StartDateTxt.Name = "StartDateTxt"
		Me.StartDateTxt.RightToLeft = CType(resources.GetObject("StartDateTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartDateTxt.Size = CType(resources.GetObject("StartDateTxt.Size"), System.Drawing.Size)
		Me.StartDateTxt.TabIndex = CType(resources.GetObject("StartDateTxt.TabIndex"), Integer)
		Me.ToolTip1.SetToolTip(Me.StartDateTxt, resources.GetString("StartDateTxt.ToolTip"))
		Me.StartDateTxt.Visible = CType(resources.GetObject("StartDateTxt.Visible"), Boolean)
		'
		'EndDateTxt
		'
		Me.EndDateTxt.AccessibleDescription = resources.GetString("EndDateTxt.AccessibleDescription")
		Me.EndDateTxt.AccessibleName = resources.GetString("EndDateTxt.AccessibleName")
		Me.EndDateTxt.Anchor = CType(resources.GetObject("EndDateTxt.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.EndDateTxt.BackgroundImage = CType(resources.GetObject("EndDateTxt.BackgroundImage"), System.Drawing.Image)
		Me.EndDateTxt.CalendarFont = CType(resources.GetObject("EndDateTxt.CalendarFont"), System.Drawing.Font)
		Me.EndDateTxt.Dock = CType(resources.GetObject("EndDateTxt.Dock"), System.Windows.Forms.DockStyle)
		Me.EndDateTxt.DropDownAlign = CType(resources.GetObject("EndDateTxt.DropDownAlign"), System.Windows.Forms.LeftRightAlignment)
		Me.EndDateTxt.Enabled = CType(resources.GetObject("EndDateTxt.Enabled"), Boolean)
		Me.EndDateTxt.Font = CType(resources.GetObject("EndDateTxt.Font"), System.Drawing.Font)
		Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.EndDateTxt.ImeMode = CType(resources.GetObject("EndDateTxt.ImeMode"), System.Windows.Forms.ImeMode)
		Me.EndDateTxt.Location = CType(resources.GetObject("EndDateTxt.Location"), System.Drawing.Point)
		Me.EndDateTxt.Name = "EndDateTxt"
		Me.EndDateTxt.RightToLeft = CType(resources.GetObject("EndDateTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.EndDateTxt.Size = CType(resources.GetObject("EndDateTxt.Size"), System.Drawing.Size)
		Me.EndDateTxt.TabIndex = CType(resources.GetObject("EndDateTxt.TabIndex"), Integer)
		Me.ToolTip1.SetToolTip(Me.EndDateTxt, resources.GetString("EndDateTxt.ToolTip"))
		Me.EndDateTxt.Visible = CType(resources.GetObject("EndDateTxt.Visible"), Boolean)
		'
		'EcoReportFrm
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.EndDateTxt)
		Me.Controls.Add(Me.StartDateTxt)
		Me.Controls.Add(Me.SearchTxt)
		Me.Controls.Add(Me.EmployeeCmb)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.PrintCmd)
		Me.Controls.Add(Me.ViewCmd)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.InfoLbl)
		Me.Controls.Add(Me.ToLbl)
		Me.Controls.Add(Me.FromLbl)
		Me.Controls.Add(Me.InfoLbl2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "EcoReportFrm"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.Frame3.ResumeLayout(False)
		CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.AssyInfoFrame.ResumeLayout(False)
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.EcoProductionFrame.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region
	
End Class
