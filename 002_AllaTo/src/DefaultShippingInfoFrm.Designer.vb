Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefaultShippingInfoFrm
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
	Public WithEvents FobPointCmb As System.Windows.Forms.ComboBox
	Public WithEvents TrackingNumTxt As System.Windows.Forms.TextBox
	Public WithEvents DropShipChk As System.Windows.Forms.CheckBox
	Public WithEvents ShippingCompanyTxt As System.Windows.Forms.TextBox
	Public WithEvents ServiceCmb As System.Windows.Forms.ComboBox
	Public WithEvents ShipViaCmb As System.Windows.Forms.ComboBox
	Public WithEvents WePayShippingChk As System.Windows.Forms.CheckBox
	Public WithEvents ShippingCostTxt As System.Windows.Forms.TextBox
	Public WithEvents CheckNumTxt As System.Windows.Forms.TextBox
	Public WithEvents TermsCmb As System.Windows.Forms.ComboBox
	Public WithEvents ShippingAccountNumTxt As System.Windows.Forms.TextBox
	Public WithEvents BilltoDifferentAccountChk As System.Windows.Forms.CheckBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents ShipToLbl As System.Windows.Forms.Label
	Public WithEvents ShippingCompanyLbl As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents TextLbl1 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents ShipToRTxt As System.Windows.Forms.RichTextBox
	Public WithEvents Label6 As System.Windows.Forms.Label

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DefaultShippingInfoFrm))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.FobPointCmb = New System.Windows.Forms.ComboBox
Me.TrackingNumTxt = New System.Windows.Forms.TextBox
Me.DropShipChk = New System.Windows.Forms.CheckBox
Me.ShippingCompanyTxt = New System.Windows.Forms.TextBox
Me.ServiceCmb = New System.Windows.Forms.ComboBox
Me.ShipViaCmb = New System.Windows.Forms.ComboBox
Me.WePayShippingChk = New System.Windows.Forms.CheckBox
Me.ShippingCostTxt = New System.Windows.Forms.TextBox
Me.CheckNumTxt = New System.Windows.Forms.TextBox
Me.TermsCmb = New System.Windows.Forms.ComboBox
Me.ShippingAccountNumTxt = New System.Windows.Forms.TextBox
Me.BilltoDifferentAccountChk = New System.Windows.Forms.CheckBox
Me.Label7 = New System.Windows.Forms.Label
Me.Label14 = New System.Windows.Forms.Label
Me.ShipToLbl = New System.Windows.Forms.Label
Me.ShippingCompanyLbl = New System.Windows.Forms.Label
Me.Label9 = New System.Windows.Forms.Label
Me.Label15 = New System.Windows.Forms.Label
Me.TextLbl1 = New System.Windows.Forms.Label
Me.Label8 = New System.Windows.Forms.Label
Me.ShipToRTxt = New System.Windows.Forms.RichTextBox
Me.Label6 = New System.Windows.Forms.Label
Me.SuspendLayout()
'
'FobPointCmb
'
Me.FobPointCmb.AccessibleDescription = resources.GetString("FobPointCmb.AccessibleDescription")
Me.FobPointCmb.AccessibleName = resources.GetString("FobPointCmb.AccessibleName")
Me.FobPointCmb.Anchor = CType(resources.GetObject("FobPointCmb.Anchor"), System.Windows.Forms.AnchorStyles)
Me.FobPointCmb.BackColor = System.Drawing.SystemColors.Window
Me.FobPointCmb.BackgroundImage = CType(resources.GetObject("FobPointCmb.BackgroundImage"), System.Drawing.Image)
Me.FobPointCmb.Cursor = System.Windows.Forms.Cursors.Default
Me.FobPointCmb.Dock = CType(resources.GetObject("FobPointCmb.Dock"), System.Windows.Forms.DockStyle)
Me.FobPointCmb.Enabled = CType(resources.GetObject("FobPointCmb.Enabled"), Boolean)
Me.FobPointCmb.Font = CType(resources.GetObject("FobPointCmb.Font"), System.Drawing.Font)
Me.FobPointCmb.ForeColor = System.Drawing.SystemColors.WindowText
Me.FobPointCmb.ImeMode = CType(resources.GetObject("FobPointCmb.ImeMode"), System.Windows.Forms.ImeMode)
Me.FobPointCmb.IntegralHeight = CType(resources.GetObject("FobPointCmb.IntegralHeight"), Boolean)
Me.FobPointCmb.ItemHeight = CType(resources.GetObject("FobPointCmb.ItemHeight"), Integer)
Me.FobPointCmb.Location = CType(resources.GetObject("FobPointCmb.Location"), System.Drawing.Point)
Me.FobPointCmb.MaxDropDownItems = CType(resources.GetObject("FobPointCmb.MaxDropDownItems"), Integer)
Me.FobPointCmb.MaxLength = CType(resources.GetObject("FobPointCmb.MaxLength"), Integer)
Me.FobPointCmb.Name = "FobPointCmb"
Me.FobPointCmb.RightToLeft = CType(resources.GetObject("FobPointCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.FobPointCmb.Size = CType(resources.GetObject("FobPointCmb.Size"), System.Drawing.Size)
Me.FobPointCmb.TabIndex = CType(resources.GetObject("FobPointCmb.TabIndex"), Integer)
Me.FobPointCmb.Text = resources.GetString("FobPointCmb.Text")
Me.ToolTip1.SetToolTip(Me.FobPointCmb, resources.GetString("FobPointCmb.ToolTip"))
Me.FobPointCmb.Visible = CType(resources.GetObject("FobPointCmb.Visible"), Boolean)
'
'TrackingNumTxt
'
Me.TrackingNumTxt.AcceptsReturn = True
Me.TrackingNumTxt.AccessibleDescription = resources.GetString("TrackingNumTxt.AccessibleDescription")
Me.TrackingNumTxt.AccessibleName = resources.GetString("TrackingNumTxt.AccessibleName")
Me.TrackingNumTxt.Anchor = CType(resources.GetObject("TrackingNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
Me.TrackingNumTxt.AutoSize = CType(resources.GetObject("TrackingNumTxt.AutoSize"), Boolean)
Me.TrackingNumTxt.BackColor = System.Drawing.SystemColors.Window
Me.TrackingNumTxt.BackgroundImage = CType(resources.GetObject("TrackingNumTxt.BackgroundImage"), System.Drawing.Image)
Me.TrackingNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TrackingNumTxt.Dock = CType(resources.GetObject("TrackingNumTxt.Dock"), System.Windows.Forms.DockStyle)
Me.TrackingNumTxt.Enabled = CType(resources.GetObject("TrackingNumTxt.Enabled"), Boolean)
Me.TrackingNumTxt.Font = CType(resources.GetObject("TrackingNumTxt.Font"), System.Drawing.Font)
Me.TrackingNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
Me.TrackingNumTxt.ImeMode = CType(resources.GetObject("TrackingNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
Me.TrackingNumTxt.Location = CType(resources.GetObject("TrackingNumTxt.Location"), System.Drawing.Point)
Me.TrackingNumTxt.MaxLength = CType(resources.GetObject("TrackingNumTxt.MaxLength"), Integer)
Me.TrackingNumTxt.Multiline = CType(resources.GetObject("TrackingNumTxt.Multiline"), Boolean)
Me.TrackingNumTxt.Name = "TrackingNumTxt"
Me.TrackingNumTxt.PasswordChar = CType(resources.GetObject("TrackingNumTxt.PasswordChar"), Char)
Me.TrackingNumTxt.RightToLeft = CType(resources.GetObject("TrackingNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.TrackingNumTxt.ScrollBars = CType(resources.GetObject("TrackingNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
Me.TrackingNumTxt.Size = CType(resources.GetObject("TrackingNumTxt.Size"), System.Drawing.Size)
Me.TrackingNumTxt.TabIndex = CType(resources.GetObject("TrackingNumTxt.TabIndex"), Integer)
Me.TrackingNumTxt.Text = resources.GetString("TrackingNumTxt.Text")
Me.TrackingNumTxt.TextAlign = CType(resources.GetObject("TrackingNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
Me.ToolTip1.SetToolTip(Me.TrackingNumTxt, resources.GetString("TrackingNumTxt.ToolTip"))
Me.TrackingNumTxt.Visible = CType(resources.GetObject("TrackingNumTxt.Visible"), Boolean)
Me.TrackingNumTxt.WordWrap = CType(resources.GetObject("TrackingNumTxt.WordWrap"), Boolean)
'
'DropShipChk
'
Me.DropShipChk.AccessibleDescription = resources.GetString("DropShipChk.AccessibleDescription")
Me.DropShipChk.AccessibleName = resources.GetString("DropShipChk.AccessibleName")
Me.DropShipChk.Anchor = CType(resources.GetObject("DropShipChk.Anchor"), System.Windows.Forms.AnchorStyles)
Me.DropShipChk.Appearance = CType(resources.GetObject("DropShipChk.Appearance"), System.Windows.Forms.Appearance)
Me.DropShipChk.BackColor = System.Drawing.SystemColors.Control
Me.DropShipChk.BackgroundImage = CType(resources.GetObject("DropShipChk.BackgroundImage"), System.Drawing.Image)
Me.DropShipChk.CheckAlign = CType(resources.GetObject("DropShipChk.CheckAlign"), System.Drawing.ContentAlignment)
Me.DropShipChk.Cursor = System.Windows.Forms.Cursors.Default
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
'ShippingCompanyTxt
'
Me.ShippingCompanyTxt.AcceptsReturn = True
Me.ShippingCompanyTxt.AccessibleDescription = resources.GetString("ShippingCompanyTxt.AccessibleDescription")
Me.ShippingCompanyTxt.AccessibleName = resources.GetString("ShippingCompanyTxt.AccessibleName")
Me.ShippingCompanyTxt.Anchor = CType(resources.GetObject("ShippingCompanyTxt.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ShippingCompanyTxt.AutoSize = CType(resources.GetObject("ShippingCompanyTxt.AutoSize"), Boolean)
Me.ShippingCompanyTxt.BackColor = System.Drawing.SystemColors.Window
Me.ShippingCompanyTxt.BackgroundImage = CType(resources.GetObject("ShippingCompanyTxt.BackgroundImage"), System.Drawing.Image)
Me.ShippingCompanyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
Me.ShippingCompanyTxt.Dock = CType(resources.GetObject("ShippingCompanyTxt.Dock"), System.Windows.Forms.DockStyle)
Me.ShippingCompanyTxt.Enabled = CType(resources.GetObject("ShippingCompanyTxt.Enabled"), Boolean)
Me.ShippingCompanyTxt.Font = CType(resources.GetObject("ShippingCompanyTxt.Font"), System.Drawing.Font)
Me.ShippingCompanyTxt.ForeColor = System.Drawing.SystemColors.WindowText
Me.ShippingCompanyTxt.ImeMode = CType(resources.GetObject("ShippingCompanyTxt.ImeMode"), System.Windows.Forms.ImeMode)
Me.ShippingCompanyTxt.Location = CType(resources.GetObject("ShippingCompanyTxt.Location"), System.Drawing.Point)
Me.ShippingCompanyTxt.MaxLength = CType(resources.GetObject("ShippingCompanyTxt.MaxLength"), Integer)
Me.ShippingCompanyTxt.Multiline = CType(resources.GetObject("ShippingCompanyTxt.Multiline"), Boolean)
Me.ShippingCompanyTxt.Name = "ShippingCompanyTxt"
Me.ShippingCompanyTxt.PasswordChar = CType(resources.GetObject("ShippingCompanyTxt.PasswordChar"), Char)
Me.ShippingCompanyTxt.RightToLeft = CType(resources.GetObject("ShippingCompanyTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShippingCompanyTxt.ScrollBars = CType(resources.GetObject("ShippingCompanyTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
Me.ShippingCompanyTxt.Size = CType(resources.GetObject("ShippingCompanyTxt.Size"), System.Drawing.Size)
Me.ShippingCompanyTxt.TabIndex = CType(resources.GetObject("ShippingCompanyTxt.TabIndex"), Integer)
Me.ShippingCompanyTxt.Text = resources.GetString("ShippingCompanyTxt.Text")
Me.ShippingCompanyTxt.TextAlign = CType(resources.GetObject("ShippingCompanyTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
Me.ToolTip1.SetToolTip(Me.ShippingCompanyTxt, resources.GetString("ShippingCompanyTxt.ToolTip"))
Me.ShippingCompanyTxt.Visible = CType(resources.GetObject("ShippingCompanyTxt.Visible"), Boolean)
Me.ShippingCompanyTxt.WordWrap = CType(resources.GetObject("ShippingCompanyTxt.WordWrap"), Boolean)
'
'ServiceCmb
'
Me.ServiceCmb.AccessibleDescription = resources.GetString("ServiceCmb.AccessibleDescription")
Me.ServiceCmb.AccessibleName = resources.GetString("ServiceCmb.AccessibleName")
Me.ServiceCmb.Anchor = CType(resources.GetObject("ServiceCmb.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ServiceCmb.BackColor = System.Drawing.SystemColors.Window
Me.ServiceCmb.BackgroundImage = CType(resources.GetObject("ServiceCmb.BackgroundImage"), System.Drawing.Image)
Me.ServiceCmb.Cursor = System.Windows.Forms.Cursors.Default
Me.ServiceCmb.Dock = CType(resources.GetObject("ServiceCmb.Dock"), System.Windows.Forms.DockStyle)
Me.ServiceCmb.Enabled = CType(resources.GetObject("ServiceCmb.Enabled"), Boolean)
Me.ServiceCmb.Font = CType(resources.GetObject("ServiceCmb.Font"), System.Drawing.Font)
Me.ServiceCmb.ForeColor = System.Drawing.SystemColors.WindowText
Me.ServiceCmb.ImeMode = CType(resources.GetObject("ServiceCmb.ImeMode"), System.Windows.Forms.ImeMode)
Me.ServiceCmb.IntegralHeight = CType(resources.GetObject("ServiceCmb.IntegralHeight"), Boolean)
Me.ServiceCmb.ItemHeight = CType(resources.GetObject("ServiceCmb.ItemHeight"), Integer)
Me.ServiceCmb.Location = CType(resources.GetObject("ServiceCmb.Location"), System.Drawing.Point)
Me.ServiceCmb.MaxDropDownItems = CType(resources.GetObject("ServiceCmb.MaxDropDownItems"), Integer)
Me.ServiceCmb.MaxLength = CType(resources.GetObject("ServiceCmb.MaxLength"), Integer)
Me.ServiceCmb.Name = "ServiceCmb"
Me.ServiceCmb.RightToLeft = CType(resources.GetObject("ServiceCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ServiceCmb.Size = CType(resources.GetObject("ServiceCmb.Size"), System.Drawing.Size)
Me.ServiceCmb.TabIndex = CType(resources.GetObject("ServiceCmb.TabIndex"), Integer)
Me.ServiceCmb.Text = resources.GetString("ServiceCmb.Text")
Me.ToolTip1.SetToolTip(Me.ServiceCmb, resources.GetString("ServiceCmb.ToolTip"))
Me.ServiceCmb.Visible = CType(resources.GetObject("ServiceCmb.Visible"), Boolean)
'
'ShipViaCmb
'
Me.ShipViaCmb.AccessibleDescription = resources.GetString("ShipViaCmb.AccessibleDescription")
Me.ShipViaCmb.AccessibleName = resources.GetString("ShipViaCmb.AccessibleName")
Me.ShipViaCmb.Anchor = CType(resources.GetObject("ShipViaCmb.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ShipViaCmb.BackColor = System.Drawing.SystemColors.Window
Me.ShipViaCmb.BackgroundImage = CType(resources.GetObject("ShipViaCmb.BackgroundImage"), System.Drawing.Image)
Me.ShipViaCmb.Cursor = System.Windows.Forms.Cursors.Default
Me.ShipViaCmb.Dock = CType(resources.GetObject("ShipViaCmb.Dock"), System.Windows.Forms.DockStyle)
Me.ShipViaCmb.Enabled = CType(resources.GetObject("ShipViaCmb.Enabled"), Boolean)
Me.ShipViaCmb.Font = CType(resources.GetObject("ShipViaCmb.Font"), System.Drawing.Font)
Me.ShipViaCmb.ForeColor = System.Drawing.SystemColors.WindowText
Me.ShipViaCmb.ImeMode = CType(resources.GetObject("ShipViaCmb.ImeMode"), System.Windows.Forms.ImeMode)
Me.ShipViaCmb.IntegralHeight = CType(resources.GetObject("ShipViaCmb.IntegralHeight"), Boolean)
Me.ShipViaCmb.ItemHeight = CType(resources.GetObject("ShipViaCmb.ItemHeight"), Integer)
Me.ShipViaCmb.Location = CType(resources.GetObject("ShipViaCmb.Location"), System.Drawing.Point)
Me.ShipViaCmb.MaxDropDownItems = CType(resources.GetObject("ShipViaCmb.MaxDropDownItems"), Integer)
Me.ShipViaCmb.MaxLength = CType(resources.GetObject("ShipViaCmb.MaxLength"), Integer)
Me.ShipViaCmb.Name = "ShipViaCmb"
Me.ShipViaCmb.RightToLeft = CType(resources.GetObject("ShipViaCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShipViaCmb.Size = CType(resources.GetObject("ShipViaCmb.Size"), System.Drawing.Size)
Me.ShipViaCmb.TabIndex = CType(resources.GetObject("ShipViaCmb.TabIndex"), Integer)
Me.ShipViaCmb.Text = resources.GetString("ShipViaCmb.Text")
Me.ToolTip1.SetToolTip(Me.ShipViaCmb, resources.GetString("ShipViaCmb.ToolTip"))
Me.ShipViaCmb.Visible = CType(resources.GetObject("ShipViaCmb.Visible"), Boolean)
'
'WePayShippingChk
'
Me.WePayShippingChk.AccessibleDescription = resources.GetString("WePayShippingChk.AccessibleDescription")
Me.WePayShippingChk.AccessibleName = resources.GetString("WePayShippingChk.AccessibleName")
Me.WePayShippingChk.Anchor = CType(resources.GetObject("WePayShippingChk.Anchor"), System.Windows.Forms.AnchorStyles)
Me.WePayShippingChk.Appearance = CType(resources.GetObject("WePayShippingChk.Appearance"), System.Windows.Forms.Appearance)
Me.WePayShippingChk.BackColor = System.Drawing.SystemColors.Control
Me.WePayShippingChk.BackgroundImage = CType(resources.GetObject("WePayShippingChk.BackgroundImage"), System.Drawing.Image)
Me.WePayShippingChk.CheckAlign = CType(resources.GetObject("WePayShippingChk.CheckAlign"), System.Drawing.ContentAlignment)
Me.WePayShippingChk.Cursor = System.Windows.Forms.Cursors.Default
Me.WePayShippingChk.Dock = CType(resources.GetObject("WePayShippingChk.Dock"), System.Windows.Forms.DockStyle)
Me.WePayShippingChk.Enabled = CType(resources.GetObject("WePayShippingChk.Enabled"), Boolean)
Me.WePayShippingChk.FlatStyle = CType(resources.GetObject("WePayShippingChk.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.WePayShippingChk.Font = CType(resources.GetObject("WePayShippingChk.Font"), System.Drawing.Font)
Me.WePayShippingChk.ForeColor = System.Drawing.SystemColors.ControlText
Me.WePayShippingChk.Image = CType(resources.GetObject("WePayShippingChk.Image"), System.Drawing.Image)
Me.WePayShippingChk.ImageAlign = CType(resources.GetObject("WePayShippingChk.ImageAlign"), System.Drawing.ContentAlignment)
Me.WePayShippingChk.ImageIndex = CType(resources.GetObject("WePayShippingChk.ImageIndex"), Integer)
Me.WePayShippingChk.ImeMode = CType(resources.GetObject("WePayShippingChk.ImeMode"), System.Windows.Forms.ImeMode)
Me.WePayShippingChk.Location = CType(resources.GetObject("WePayShippingChk.Location"), System.Drawing.Point)
Me.WePayShippingChk.Name = "WePayShippingChk"
Me.WePayShippingChk.RightToLeft = CType(resources.GetObject("WePayShippingChk.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.WePayShippingChk.Size = CType(resources.GetObject("WePayShippingChk.Size"), System.Drawing.Size)
Me.WePayShippingChk.TabIndex = CType(resources.GetObject("WePayShippingChk.TabIndex"), Integer)
Me.WePayShippingChk.Text = resources.GetString("WePayShippingChk.Text")
Me.WePayShippingChk.TextAlign = CType(resources.GetObject("WePayShippingChk.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.WePayShippingChk, resources.GetString("WePayShippingChk.ToolTip"))
Me.WePayShippingChk.Visible = CType(resources.GetObject("WePayShippingChk.Visible"), Boolean)
'
'ShippingCostTxt
'
Me.ShippingCostTxt.AcceptsReturn = True
Me.ShippingCostTxt.AccessibleDescription = resources.GetString("ShippingCostTxt.AccessibleDescription")
Me.ShippingCostTxt.AccessibleName = resources.GetString("ShippingCostTxt.AccessibleName")
Me.ShippingCostTxt.Anchor = CType(resources.GetObject("ShippingCostTxt.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ShippingCostTxt.AutoSize = CType(resources.GetObject("ShippingCostTxt.AutoSize"), Boolean)
Me.ShippingCostTxt.BackColor = System.Drawing.SystemColors.Window
Me.ShippingCostTxt.BackgroundImage = CType(resources.GetObject("ShippingCostTxt.BackgroundImage"), System.Drawing.Image)
Me.ShippingCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
Me.ShippingCostTxt.Dock = CType(resources.GetObject("ShippingCostTxt.Dock"), System.Windows.Forms.DockStyle)
Me.ShippingCostTxt.Enabled = CType(resources.GetObject("ShippingCostTxt.Enabled"), Boolean)
Me.ShippingCostTxt.Font = CType(resources.GetObject("ShippingCostTxt.Font"), System.Drawing.Font)
Me.ShippingCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
Me.ShippingCostTxt.ImeMode = CType(resources.GetObject("ShippingCostTxt.ImeMode"), System.Windows.Forms.ImeMode)
Me.ShippingCostTxt.Location = CType(resources.GetObject("ShippingCostTxt.Location"), System.Drawing.Point)
Me.ShippingCostTxt.MaxLength = CType(resources.GetObject("ShippingCostTxt.MaxLength"), Integer)
Me.ShippingCostTxt.Multiline = CType(resources.GetObject("ShippingCostTxt.Multiline"), Boolean)
Me.ShippingCostTxt.Name = "ShippingCostTxt"
Me.ShippingCostTxt.PasswordChar = CType(resources.GetObject("ShippingCostTxt.PasswordChar"), Char)
Me.ShippingCostTxt.RightToLeft = CType(resources.GetObject("ShippingCostTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShippingCostTxt.ScrollBars = CType(resources.GetObject("ShippingCostTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
Me.ShippingCostTxt.Size = CType(resources.GetObject("ShippingCostTxt.Size"), System.Drawing.Size)
Me.ShippingCostTxt.TabIndex = CType(resources.GetObject("ShippingCostTxt.TabIndex"), Integer)
Me.ShippingCostTxt.Text = resources.GetString("ShippingCostTxt.Text")
Me.ShippingCostTxt.TextAlign = CType(resources.GetObject("ShippingCostTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
Me.ToolTip1.SetToolTip(Me.ShippingCostTxt, resources.GetString("ShippingCostTxt.ToolTip"))
Me.ShippingCostTxt.Visible = CType(resources.GetObject("ShippingCostTxt.Visible"), Boolean)
Me.ShippingCostTxt.WordWrap = CType(resources.GetObject("ShippingCostTxt.WordWrap"), Boolean)
'
'CheckNumTxt
'
Me.CheckNumTxt.AcceptsReturn = True
Me.CheckNumTxt.AccessibleDescription = resources.GetString("CheckNumTxt.AccessibleDescription")
Me.CheckNumTxt.AccessibleName = resources.GetString("CheckNumTxt.AccessibleName")
Me.CheckNumTxt.Anchor = CType(resources.GetObject("CheckNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
Me.CheckNumTxt.AutoSize = CType(resources.GetObject("CheckNumTxt.AutoSize"), Boolean)
Me.CheckNumTxt.BackColor = System.Drawing.SystemColors.Window
Me.CheckNumTxt.BackgroundImage = CType(resources.GetObject("CheckNumTxt.BackgroundImage"), System.Drawing.Image)
Me.CheckNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
Me.CheckNumTxt.Dock = CType(resources.GetObject("CheckNumTxt.Dock"), System.Windows.Forms.DockStyle)
Me.CheckNumTxt.Enabled = CType(resources.GetObject("CheckNumTxt.Enabled"), Boolean)
Me.CheckNumTxt.Font = CType(resources.GetObject("CheckNumTxt.Font"), System.Drawing.Font)
Me.CheckNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
Me.CheckNumTxt.ImeMode = CType(resources.GetObject("CheckNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
Me.CheckNumTxt.Location = CType(resources.GetObject("CheckNumTxt.Location"), System.Drawing.Point)
Me.CheckNumTxt.MaxLength = CType(resources.GetObject("CheckNumTxt.MaxLength"), Integer)
Me.CheckNumTxt.Multiline = CType(resources.GetObject("CheckNumTxt.Multiline"), Boolean)
Me.CheckNumTxt.Name = "CheckNumTxt"
Me.CheckNumTxt.PasswordChar = CType(resources.GetObject("CheckNumTxt.PasswordChar"), Char)
Me.CheckNumTxt.ReadOnly = True
Me.CheckNumTxt.RightToLeft = CType(resources.GetObject("CheckNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.CheckNumTxt.ScrollBars = CType(resources.GetObject("CheckNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
Me.CheckNumTxt.Size = CType(resources.GetObject("CheckNumTxt.Size"), System.Drawing.Size)
Me.CheckNumTxt.TabIndex = CType(resources.GetObject("CheckNumTxt.TabIndex"), Integer)
Me.CheckNumTxt.Text = resources.GetString("CheckNumTxt.Text")
Me.CheckNumTxt.TextAlign = CType(resources.GetObject("CheckNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
Me.ToolTip1.SetToolTip(Me.CheckNumTxt, resources.GetString("CheckNumTxt.ToolTip"))
Me.CheckNumTxt.Visible = CType(resources.GetObject("CheckNumTxt.Visible"), Boolean)
Me.CheckNumTxt.WordWrap = CType(resources.GetObject("CheckNumTxt.WordWrap"), Boolean)
'
'TermsCmb
'
Me.TermsCmb.AccessibleDescription = resources.GetString("TermsCmb.AccessibleDescription")
Me.TermsCmb.AccessibleName = resources.GetString("TermsCmb.AccessibleName")
Me.TermsCmb.Anchor = CType(resources.GetObject("TermsCmb.Anchor"), System.Windows.Forms.AnchorStyles)
Me.TermsCmb.BackColor = System.Drawing.SystemColors.Window
Me.TermsCmb.BackgroundImage = CType(resources.GetObject("TermsCmb.BackgroundImage"), System.Drawing.Image)
Me.TermsCmb.Cursor = System.Windows.Forms.Cursors.Default
Me.TermsCmb.Dock = CType(resources.GetObject("TermsCmb.Dock"), System.Windows.Forms.DockStyle)
Me.TermsCmb.Enabled = CType(resources.GetObject("TermsCmb.Enabled"), Boolean)
Me.TermsCmb.Font = CType(resources.GetObject("TermsCmb.Font"), System.Drawing.Font)
Me.TermsCmb.ForeColor = System.Drawing.SystemColors.WindowText
Me.TermsCmb.ImeMode = CType(resources.GetObject("TermsCmb.ImeMode"), System.Windows.Forms.ImeMode)
Me.TermsCmb.IntegralHeight = CType(resources.GetObject("TermsCmb.IntegralHeight"), Boolean)
Me.TermsCmb.ItemHeight = CType(resources.GetObject("TermsCmb.ItemHeight"), Integer)
Me.TermsCmb.Location = CType(resources.GetObject("TermsCmb.Location"), System.Drawing.Point)
Me.TermsCmb.MaxDropDownItems = CType(resources.GetObject("TermsCmb.MaxDropDownItems"), Integer)
Me.TermsCmb.MaxLength = CType(resources.GetObject("TermsCmb.MaxLength"), Integer)
Me.TermsCmb.Name = "TermsCmb"
Me.TermsCmb.RightToLeft = CType(resources.GetObject("TermsCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.TermsCmb.Size = CType(resources.GetObject("TermsCmb.Size"), System.Drawing.Size)
Me.TermsCmb.TabIndex = CType(resources.GetObject("TermsCmb.TabIndex"), Integer)
Me.TermsCmb.Text = resources.GetString("TermsCmb.Text")
Me.ToolTip1.SetToolTip(Me.TermsCmb, resources.GetString("TermsCmb.ToolTip"))
Me.TermsCmb.Visible = CType(resources.GetObject("TermsCmb.Visible"), Boolean)
'
'ShippingAccountNumTxt
'
Me.ShippingAccountNumTxt.AcceptsReturn = True
Me.ShippingAccountNumTxt.AccessibleDescription = resources.GetString("ShippingAccountNumTxt.AccessibleDescription")
Me.ShippingAccountNumTxt.AccessibleName = resources.GetString("ShippingAccountNumTxt.AccessibleName")
Me.ShippingAccountNumTxt.Anchor = CType(resources.GetObject("ShippingAccountNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ShippingAccountNumTxt.AutoSize = CType(resources.GetObject("ShippingAccountNumTxt.AutoSize"), Boolean)
Me.ShippingAccountNumTxt.BackColor = System.Drawing.SystemColors.Window
Me.ShippingAccountNumTxt.BackgroundImage = CType(resources.GetObject("ShippingAccountNumTxt.BackgroundImage"), System.Drawing.Image)
Me.ShippingAccountNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
Me.ShippingAccountNumTxt.Dock = CType(resources.GetObject("ShippingAccountNumTxt.Dock"), System.Windows.Forms.DockStyle)
Me.ShippingAccountNumTxt.Enabled = CType(resources.GetObject("ShippingAccountNumTxt.Enabled"), Boolean)
Me.ShippingAccountNumTxt.Font = CType(resources.GetObject("ShippingAccountNumTxt.Font"), System.Drawing.Font)
Me.ShippingAccountNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
Me.ShippingAccountNumTxt.ImeMode = CType(resources.GetObject("ShippingAccountNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
Me.ShippingAccountNumTxt.Location = CType(resources.GetObject("ShippingAccountNumTxt.Location"), System.Drawing.Point)
Me.ShippingAccountNumTxt.MaxLength = CType(resources.GetObject("ShippingAccountNumTxt.MaxLength"), Integer)
Me.ShippingAccountNumTxt.Multiline = CType(resources.GetObject("ShippingAccountNumTxt.Multiline"), Boolean)
Me.ShippingAccountNumTxt.Name = "ShippingAccountNumTxt"
Me.ShippingAccountNumTxt.PasswordChar = CType(resources.GetObject("ShippingAccountNumTxt.PasswordChar"), Char)
Me.ShippingAccountNumTxt.RightToLeft = CType(resources.GetObject("ShippingAccountNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShippingAccountNumTxt.ScrollBars = CType(resources.GetObject("ShippingAccountNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
Me.ShippingAccountNumTxt.Size = CType(resources.GetObject("ShippingAccountNumTxt.Size"), System.Drawing.Size)
Me.ShippingAccountNumTxt.TabIndex = CType(resources.GetObject("ShippingAccountNumTxt.TabIndex"), Integer)
Me.ShippingAccountNumTxt.Text = resources.GetString("ShippingAccountNumTxt.Text")
Me.ShippingAccountNumTxt.TextAlign = CType(resources.GetObject("ShippingAccountNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
Me.ToolTip1.SetToolTip(Me.ShippingAccountNumTxt, resources.GetString("ShippingAccountNumTxt.ToolTip"))
Me.ShippingAccountNumTxt.Visible = CType(resources.GetObject("ShippingAccountNumTxt.Visible"), Boolean)
Me.ShippingAccountNumTxt.WordWrap = CType(resources.GetObject("ShippingAccountNumTxt.WordWrap"), Boolean)
'
'BilltoDifferentAccountChk
'
Me.BilltoDifferentAccountChk.AccessibleDescription = resources.GetString("BilltoDifferentAccountChk.AccessibleDescription")
Me.BilltoDifferentAccountChk.AccessibleName = resources.GetString("BilltoDifferentAccountChk.AccessibleName")
Me.BilltoDifferentAccountChk.Anchor = CType(resources.GetObject("BilltoDifferentAccountChk.Anchor"), System.Windows.Forms.AnchorStyles)
Me.BilltoDifferentAccountChk.Appearance = CType(resources.GetObject("BilltoDifferentAccountChk.Appearance"), System.Windows.Forms.Appearance)
Me.BilltoDifferentAccountChk.BackColor = System.Drawing.SystemColors.Control
Me.BilltoDifferentAccountChk.BackgroundImage = CType(resources.GetObject("BilltoDifferentAccountChk.BackgroundImage"), System.Drawing.Image)
Me.BilltoDifferentAccountChk.CheckAlign = CType(resources.GetObject("BilltoDifferentAccountChk.CheckAlign"), System.Drawing.ContentAlignment)
Me.BilltoDifferentAccountChk.Cursor = System.Windows.Forms.Cursors.Default
Me.BilltoDifferentAccountChk.Dock = CType(resources.GetObject("BilltoDifferentAccountChk.Dock"), System.Windows.Forms.DockStyle)
Me.BilltoDifferentAccountChk.Enabled = CType(resources.GetObject("BilltoDifferentAccountChk.Enabled"), Boolean)
Me.BilltoDifferentAccountChk.FlatStyle = CType(resources.GetObject("BilltoDifferentAccountChk.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.BilltoDifferentAccountChk.Font = CType(resources.GetObject("BilltoDifferentAccountChk.Font"), System.Drawing.Font)
Me.BilltoDifferentAccountChk.ForeColor = System.Drawing.SystemColors.ControlText
Me.BilltoDifferentAccountChk.Image = CType(resources.GetObject("BilltoDifferentAccountChk.Image"), System.Drawing.Image)
Me.BilltoDifferentAccountChk.ImageAlign = CType(resources.GetObject("BilltoDifferentAccountChk.ImageAlign"), System.Drawing.ContentAlignment)
Me.BilltoDifferentAccountChk.ImageIndex = CType(resources.GetObject("BilltoDifferentAccountChk.ImageIndex"), Integer)
Me.BilltoDifferentAccountChk.ImeMode = CType(resources.GetObject("BilltoDifferentAccountChk.ImeMode"), System.Windows.Forms.ImeMode)
Me.BilltoDifferentAccountChk.Location = CType(resources.GetObject("BilltoDifferentAccountChk.Location"), System.Drawing.Point)
Me.BilltoDifferentAccountChk.Name = "BilltoDifferentAccountChk"
Me.BilltoDifferentAccountChk.RightToLeft = CType(resources.GetObject("BilltoDifferentAccountChk.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.BilltoDifferentAccountChk.Size = CType(resources.GetObject("BilltoDifferentAccountChk.Size"), System.Drawing.Size)
Me.BilltoDifferentAccountChk.TabIndex = CType(resources.GetObject("BilltoDifferentAccountChk.TabIndex"), Integer)
Me.BilltoDifferentAccountChk.Text = resources.GetString("BilltoDifferentAccountChk.Text")
Me.BilltoDifferentAccountChk.TextAlign = CType(resources.GetObject("BilltoDifferentAccountChk.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.BilltoDifferentAccountChk, resources.GetString("BilltoDifferentAccountChk.ToolTip"))
Me.BilltoDifferentAccountChk.Visible = CType(resources.GetObject("BilltoDifferentAccountChk.Visible"), Boolean)
'
'Label7
'
Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
Me.Label7.BackColor = System.Drawing.SystemColors.Control
Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
Me.Label7.Name = "Label7"
Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
Me.Label7.Text = resources.GetString("Label7.Text")
Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
'
'Label14
'
Me.Label14.AccessibleDescription = resources.GetString("Label14.AccessibleDescription")
Me.Label14.AccessibleName = resources.GetString("Label14.AccessibleName")
Me.Label14.Anchor = CType(resources.GetObject("Label14.Anchor"), System.Windows.Forms.AnchorStyles)
Me.Label14.AutoSize = CType(resources.GetObject("Label14.AutoSize"), Boolean)
Me.Label14.BackColor = System.Drawing.SystemColors.Control
Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
Me.Label14.Dock = CType(resources.GetObject("Label14.Dock"), System.Windows.Forms.DockStyle)
Me.Label14.Enabled = CType(resources.GetObject("Label14.Enabled"), Boolean)
Me.Label14.Font = CType(resources.GetObject("Label14.Font"), System.Drawing.Font)
Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
Me.Label14.ImageAlign = CType(resources.GetObject("Label14.ImageAlign"), System.Drawing.ContentAlignment)
Me.Label14.ImageIndex = CType(resources.GetObject("Label14.ImageIndex"), Integer)
Me.Label14.ImeMode = CType(resources.GetObject("Label14.ImeMode"), System.Windows.Forms.ImeMode)
Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.Point)
Me.Label14.Name = "Label14"
Me.Label14.RightToLeft = CType(resources.GetObject("Label14.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.Label14.Size = CType(resources.GetObject("Label14.Size"), System.Drawing.Size)
Me.Label14.TabIndex = CType(resources.GetObject("Label14.TabIndex"), Integer)
Me.Label14.Text = resources.GetString("Label14.Text")
Me.Label14.TextAlign = CType(resources.GetObject("Label14.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
Me.Label14.Visible = CType(resources.GetObject("Label14.Visible"), Boolean)
'
'ShipToLbl
'
Me.ShipToLbl.AccessibleDescription = resources.GetString("ShipToLbl.AccessibleDescription")
Me.ShipToLbl.AccessibleName = resources.GetString("ShipToLbl.AccessibleName")
Me.ShipToLbl.Anchor = CType(resources.GetObject("ShipToLbl.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ShipToLbl.AutoSize = CType(resources.GetObject("ShipToLbl.AutoSize"), Boolean)
Me.ShipToLbl.BackColor = System.Drawing.SystemColors.Control
Me.ShipToLbl.Cursor = System.Windows.Forms.Cursors.Default
Me.ShipToLbl.Dock = CType(resources.GetObject("ShipToLbl.Dock"), System.Windows.Forms.DockStyle)
Me.ShipToLbl.Enabled = CType(resources.GetObject("ShipToLbl.Enabled"), Boolean)
Me.ShipToLbl.Font = CType(resources.GetObject("ShipToLbl.Font"), System.Drawing.Font)
Me.ShipToLbl.ForeColor = System.Drawing.SystemColors.ControlText
Me.ShipToLbl.Image = CType(resources.GetObject("ShipToLbl.Image"), System.Drawing.Image)
Me.ShipToLbl.ImageAlign = CType(resources.GetObject("ShipToLbl.ImageAlign"), System.Drawing.ContentAlignment)
Me.ShipToLbl.ImageIndex = CType(resources.GetObject("ShipToLbl.ImageIndex"), Integer)
Me.ShipToLbl.ImeMode = CType(resources.GetObject("ShipToLbl.ImeMode"), System.Windows.Forms.ImeMode)
Me.ShipToLbl.Location = CType(resources.GetObject("ShipToLbl.Location"), System.Drawing.Point)
Me.ShipToLbl.Name = "ShipToLbl"
Me.ShipToLbl.RightToLeft = CType(resources.GetObject("ShipToLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShipToLbl.Size = CType(resources.GetObject("ShipToLbl.Size"), System.Drawing.Size)
Me.ShipToLbl.TabIndex = CType(resources.GetObject("ShipToLbl.TabIndex"), Integer)
Me.ShipToLbl.Text = resources.GetString("ShipToLbl.Text")
Me.ShipToLbl.TextAlign = CType(resources.GetObject("ShipToLbl.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.ShipToLbl, resources.GetString("ShipToLbl.ToolTip"))
Me.ShipToLbl.Visible = CType(resources.GetObject("ShipToLbl.Visible"), Boolean)
'
'ShippingCompanyLbl
'
Me.ShippingCompanyLbl.AccessibleDescription = resources.GetString("ShippingCompanyLbl.AccessibleDescription")
Me.ShippingCompanyLbl.AccessibleName = resources.GetString("ShippingCompanyLbl.AccessibleName")
Me.ShippingCompanyLbl.Anchor = CType(resources.GetObject("ShippingCompanyLbl.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ShippingCompanyLbl.AutoSize = CType(resources.GetObject("ShippingCompanyLbl.AutoSize"), Boolean)
Me.ShippingCompanyLbl.BackColor = System.Drawing.SystemColors.Control
Me.ShippingCompanyLbl.Cursor = System.Windows.Forms.Cursors.Default
Me.ShippingCompanyLbl.Dock = CType(resources.GetObject("ShippingCompanyLbl.Dock"), System.Windows.Forms.DockStyle)
Me.ShippingCompanyLbl.Enabled = CType(resources.GetObject("ShippingCompanyLbl.Enabled"), Boolean)
Me.ShippingCompanyLbl.Font = CType(resources.GetObject("ShippingCompanyLbl.Font"), System.Drawing.Font)
Me.ShippingCompanyLbl.ForeColor = System.Drawing.SystemColors.ControlText
Me.ShippingCompanyLbl.Image = CType(resources.GetObject("ShippingCompanyLbl.Image"), System.Drawing.Image)
Me.ShippingCompanyLbl.ImageAlign = CType(resources.GetObject("ShippingCompanyLbl.ImageAlign"), System.Drawing.ContentAlignment)
Me.ShippingCompanyLbl.ImageIndex = CType(resources.GetObject("ShippingCompanyLbl.ImageIndex"), Integer)
Me.ShippingCompanyLbl.ImeMode = CType(resources.GetObject("ShippingCompanyLbl.ImeMode"), System.Windows.Forms.ImeMode)
Me.ShippingCompanyLbl.Location = CType(resources.GetObject("ShippingCompanyLbl.Location"), System.Drawing.Point)
Me.ShippingCompanyLbl.Name = "ShippingCompanyLbl"
Me.ShippingCompanyLbl.RightToLeft = CType(resources.GetObject("ShippingCompanyLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShippingCompanyLbl.Size = CType(resources.GetObject("ShippingCompanyLbl.Size"), System.Drawing.Size)
Me.ShippingCompanyLbl.TabIndex = CType(resources.GetObject("ShippingCompanyLbl.TabIndex"), Integer)
Me.ShippingCompanyLbl.Text = resources.GetString("ShippingCompanyLbl.Text")
Me.ShippingCompanyLbl.TextAlign = CType(resources.GetObject("ShippingCompanyLbl.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.ShippingCompanyLbl, resources.GetString("ShippingCompanyLbl.ToolTip"))
Me.ShippingCompanyLbl.Visible = CType(resources.GetObject("ShippingCompanyLbl.Visible"), Boolean)
'
'Label9
'
Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
Me.Label9.BackColor = System.Drawing.SystemColors.Control
Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
Me.Label9.Name = "Label9"
Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
Me.Label9.Text = resources.GetString("Label9.Text")
Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
'
'Label15
'
Me.Label15.AccessibleDescription = resources.GetString("Label15.AccessibleDescription")
Me.Label15.AccessibleName = resources.GetString("Label15.AccessibleName")
Me.Label15.Anchor = CType(resources.GetObject("Label15.Anchor"), System.Windows.Forms.AnchorStyles)
Me.Label15.AutoSize = CType(resources.GetObject("Label15.AutoSize"), Boolean)
Me.Label15.BackColor = System.Drawing.SystemColors.Control
Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
Me.Label15.Dock = CType(resources.GetObject("Label15.Dock"), System.Windows.Forms.DockStyle)
Me.Label15.Enabled = CType(resources.GetObject("Label15.Enabled"), Boolean)
Me.Label15.Font = CType(resources.GetObject("Label15.Font"), System.Drawing.Font)
Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
Me.Label15.ImageAlign = CType(resources.GetObject("Label15.ImageAlign"), System.Drawing.ContentAlignment)
Me.Label15.ImageIndex = CType(resources.GetObject("Label15.ImageIndex"), Integer)
Me.Label15.ImeMode = CType(resources.GetObject("Label15.ImeMode"), System.Windows.Forms.ImeMode)
Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.Point)
Me.Label15.Name = "Label15"
Me.Label15.RightToLeft = CType(resources.GetObject("Label15.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.Label15.Size = CType(resources.GetObject("Label15.Size"), System.Drawing.Size)
Me.Label15.TabIndex = CType(resources.GetObject("Label15.TabIndex"), Integer)
Me.Label15.Text = resources.GetString("Label15.Text")
Me.Label15.TextAlign = CType(resources.GetObject("Label15.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
Me.Label15.Visible = CType(resources.GetObject("Label15.Visible"), Boolean)
'
'TextLbl1
'
Me.TextLbl1.AccessibleDescription = resources.GetString("TextLbl1.AccessibleDescription")
Me.TextLbl1.AccessibleName = resources.GetString("TextLbl1.AccessibleName")
Me.TextLbl1.Anchor = CType(resources.GetObject("TextLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
Me.TextLbl1.AutoSize = CType(resources.GetObject("TextLbl1.AutoSize"), Boolean)
Me.TextLbl1.BackColor = System.Drawing.SystemColors.Control
Me.TextLbl1.Cursor = System.Windows.Forms.Cursors.Default
Me.TextLbl1.Dock = CType(resources.GetObject("TextLbl1.Dock"), System.Windows.Forms.DockStyle)
Me.TextLbl1.Enabled = CType(resources.GetObject("TextLbl1.Enabled"), Boolean)
Me.TextLbl1.Font = CType(resources.GetObject("TextLbl1.Font"), System.Drawing.Font)
Me.TextLbl1.ForeColor = System.Drawing.SystemColors.ControlText
Me.TextLbl1.Image = CType(resources.GetObject("TextLbl1.Image"), System.Drawing.Image)
Me.TextLbl1.ImageAlign = CType(resources.GetObject("TextLbl1.ImageAlign"), System.Drawing.ContentAlignment)
Me.TextLbl1.ImageIndex = CType(resources.GetObject("TextLbl1.ImageIndex"), Integer)
Me.TextLbl1.ImeMode = CType(resources.GetObject("TextLbl1.ImeMode"), System.Windows.Forms.ImeMode)
Me.TextLbl1.Location = CType(resources.GetObject("TextLbl1.Location"), System.Drawing.Point)
Me.TextLbl1.Name = "TextLbl1"
Me.TextLbl1.RightToLeft = CType(resources.GetObject("TextLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.TextLbl1.Size = CType(resources.GetObject("TextLbl1.Size"), System.Drawing.Size)
Me.TextLbl1.TabIndex = CType(resources.GetObject("TextLbl1.TabIndex"), Integer)
Me.TextLbl1.Text = resources.GetString("TextLbl1.Text")
Me.TextLbl1.TextAlign = CType(resources.GetObject("TextLbl1.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.TextLbl1, resources.GetString("TextLbl1.ToolTip"))
Me.TextLbl1.Visible = CType(resources.GetObject("TextLbl1.Visible"), Boolean)
'
'Label8
'
Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
Me.Label8.BackColor = System.Drawing.SystemColors.Control
Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
Me.Label8.Name = "Label8"
Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
Me.Label8.Text = resources.GetString("Label8.Text")
Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
'
'ShipToRTxt
'
Me.ShipToRTxt.AccessibleDescription = resources.GetString("ShipToRTxt.AccessibleDescription")
Me.ShipToRTxt.AccessibleName = resources.GetString("ShipToRTxt.AccessibleName")
Me.ShipToRTxt.Anchor = CType(resources.GetObject("ShipToRTxt.Anchor"), System.Windows.Forms.AnchorStyles)
Me.ShipToRTxt.AutoSize = CType(resources.GetObject("ShipToRTxt.AutoSize"), Boolean)
Me.ShipToRTxt.BackgroundImage = CType(resources.GetObject("ShipToRTxt.BackgroundImage"), System.Drawing.Image)
Me.ShipToRTxt.BulletIndent = CType(resources.GetObject("ShipToRTxt.BulletIndent"), Integer)
Me.ShipToRTxt.Dock = CType(resources.GetObject("ShipToRTxt.Dock"), System.Windows.Forms.DockStyle)
Me.ShipToRTxt.Enabled = CType(resources.GetObject("ShipToRTxt.Enabled"), Boolean)
Me.ShipToRTxt.Font = CType(resources.GetObject("ShipToRTxt.Font"), System.Drawing.Font)
Me.ShipToRTxt.ImeMode = CType(resources.GetObject("ShipToRTxt.ImeMode"), System.Windows.Forms.ImeMode)
Me.ShipToRTxt.Location = CType(resources.GetObject("ShipToRTxt.Location"), System.Drawing.Point)
Me.ShipToRTxt.MaxLength = CType(resources.GetObject("ShipToRTxt.MaxLength"), Integer)
Me.ShipToRTxt.Multiline = CType(resources.GetObject("ShipToRTxt.Multiline"), Boolean)
Me.ShipToRTxt.Name = "ShipToRTxt"
Me.ShipToRTxt.RightMargin = CType(resources.GetObject("ShipToRTxt.RightMargin"), Integer)
Me.ShipToRTxt.RightToLeft = CType(resources.GetObject("ShipToRTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShipToRTxt.ScrollBars = CType(resources.GetObject("ShipToRTxt.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
Me.ShipToRTxt.Size = CType(resources.GetObject("ShipToRTxt.Size"), System.Drawing.Size)
Me.ShipToRTxt.TabIndex = CType(resources.GetObject("ShipToRTxt.TabIndex"), Integer)
Me.ShipToRTxt.Text = resources.GetString("ShipToRTxt.Text")
Me.ToolTip1.SetToolTip(Me.ShipToRTxt, resources.GetString("ShipToRTxt.ToolTip"))
Me.ShipToRTxt.Visible = CType(resources.GetObject("ShipToRTxt.Visible"), Boolean)
Me.ShipToRTxt.WordWrap = CType(resources.GetObject("ShipToRTxt.WordWrap"), Boolean)
Me.ShipToRTxt.ZoomFactor = CType(resources.GetObject("ShipToRTxt.ZoomFactor"), Single)
'
'Label6
'
Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
Me.Label6.BackColor = System.Drawing.SystemColors.Control
Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
Me.Label6.Name = "Label6"
Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
Me.Label6.Text = resources.GetString("Label6.Text")
Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
'
'DefaultShippingInfoFrm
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
Me.Controls.Add(Me.ShipToRTxt)
Me.Controls.Add(Me.FobPointCmb)
Me.Controls.Add(Me.TrackingNumTxt)
Me.Controls.Add(Me.DropShipChk)
Me.Controls.Add(Me.ShippingCompanyTxt)
Me.Controls.Add(Me.ServiceCmb)
Me.Controls.Add(Me.ShipViaCmb)
Me.Controls.Add(Me.WePayShippingChk)
Me.Controls.Add(Me.ShippingCostTxt)
Me.Controls.Add(Me.CheckNumTxt)
Me.Controls.Add(Me.TermsCmb)
Me.Controls.Add(Me.ShippingAccountNumTxt)
Me.Controls.Add(Me.BilltoDifferentAccountChk)
Me.Controls.Add(Me.Label7)
Me.Controls.Add(Me.Label14)
Me.Controls.Add(Me.ShipToLbl)
Me.Controls.Add(Me.ShippingCompanyLbl)
Me.Controls.Add(Me.Label9)
Me.Controls.Add(Me.Label6)
Me.Controls.Add(Me.Label15)
Me.Controls.Add(Me.TextLbl1)
Me.Controls.Add(Me.Label8)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
Me.Name = "DefaultShippingInfoFrm"
Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
Me.Text = resources.GetString("$this.Text")
Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
Me.ResumeLayout(False)

End Sub
#End Region 
End Class
