Partial Class NewAssemblyFrm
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

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewAssemblyFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NonInventoryOpt = New System.Windows.Forms.RadioButton
        Me.SerializedChk = New System.Windows.Forms.CheckBox
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DisassembleOpt = New System.Windows.Forms.RadioButton
        Me.OutSourcedOpt = New System.Windows.Forms.RadioButton
        Me.InHouseOpt = New System.Windows.Forms.RadioButton
        Me.LaborHrsTxt = New System.Windows.Forms.TextBox
        Me.CreateCmd = New System.Windows.Forms.Button
        Me.RevLevelTxt = New System.Windows.Forms.TextBox
        Me.AssemblyNameTxt = New System.Windows.Forms.TextBox
        Me.AssemblyNumTxt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DropShipChk = New System.Windows.Forms.CheckBox
        Me.OffsetDaysTxt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.OffsetDaysLbl = New System.Windows.Forms.RichTextBox
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NonInventoryOpt
        '
        Me.NonInventoryOpt.AccessibleDescription = resources.GetString("NonInventoryOpt.AccessibleDescription")
        Me.NonInventoryOpt.AccessibleName = resources.GetString("NonInventoryOpt.AccessibleName")
        Me.NonInventoryOpt.Anchor = CType(resources.GetObject("NonInventoryOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NonInventoryOpt.Appearance = CType(resources.GetObject("NonInventoryOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.NonInventoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.NonInventoryOpt.BackgroundImage = CType(resources.GetObject("NonInventoryOpt.BackgroundImage"), System.Drawing.Image)
        Me.NonInventoryOpt.CheckAlign = CType(resources.GetObject("NonInventoryOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.NonInventoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.NonInventoryOpt.Dock = CType(resources.GetObject("NonInventoryOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.NonInventoryOpt.Enabled = CType(resources.GetObject("NonInventoryOpt.Enabled"), Boolean)
        Me.NonInventoryOpt.FlatStyle = CType(resources.GetObject("NonInventoryOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.NonInventoryOpt.Font = CType(resources.GetObject("NonInventoryOpt.Font"), System.Drawing.Font)
        Me.NonInventoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NonInventoryOpt.Image = CType(resources.GetObject("NonInventoryOpt.Image"), System.Drawing.Image)
        Me.NonInventoryOpt.ImageAlign = CType(resources.GetObject("NonInventoryOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.NonInventoryOpt.ImageIndex = CType(resources.GetObject("NonInventoryOpt.ImageIndex"), Integer)
        Me.NonInventoryOpt.ImeMode = CType(resources.GetObject("NonInventoryOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NonInventoryOpt.Location = CType(resources.GetObject("NonInventoryOpt.Location"), System.Drawing.Point)
        Me.NonInventoryOpt.Name = "NonInventoryOpt"
        Me.NonInventoryOpt.RightToLeft = CType(resources.GetObject("NonInventoryOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NonInventoryOpt.Size = CType(resources.GetObject("NonInventoryOpt.Size"), System.Drawing.Size)
        Me.NonInventoryOpt.TabIndex = CType(resources.GetObject("NonInventoryOpt.TabIndex"), Integer)
        Me.NonInventoryOpt.TabStop = True
        Me.NonInventoryOpt.Text = resources.GetString("NonInventoryOpt.Text")
        Me.NonInventoryOpt.TextAlign = CType(resources.GetObject("NonInventoryOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.NonInventoryOpt, resources.GetString("NonInventoryOpt.ToolTip"))
        Me.NonInventoryOpt.Visible = CType(resources.GetObject("NonInventoryOpt.Visible"), Boolean)
        '
        'SerializedChk
        '
        Me.SerializedChk.AccessibleDescription = resources.GetString("SerializedChk.AccessibleDescription")
        Me.SerializedChk.AccessibleName = resources.GetString("SerializedChk.AccessibleName")
        Me.SerializedChk.Anchor = CType(resources.GetObject("SerializedChk.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SerializedChk.Appearance = CType(resources.GetObject("SerializedChk.Appearance"), System.Windows.Forms.Appearance)
        Me.SerializedChk.BackColor = System.Drawing.SystemColors.Control
        Me.SerializedChk.BackgroundImage = CType(resources.GetObject("SerializedChk.BackgroundImage"), System.Drawing.Image)
        Me.SerializedChk.CheckAlign = CType(resources.GetObject("SerializedChk.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SerializedChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerializedChk.Dock = CType(resources.GetObject("SerializedChk.Dock"), System.Windows.Forms.DockStyle)
        Me.SerializedChk.Enabled = CType(resources.GetObject("SerializedChk.Enabled"), Boolean)
        Me.SerializedChk.FlatStyle = CType(resources.GetObject("SerializedChk.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SerializedChk.Font = CType(resources.GetObject("SerializedChk.Font"), System.Drawing.Font)
        Me.SerializedChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SerializedChk.Image = CType(resources.GetObject("SerializedChk.Image"), System.Drawing.Image)
        Me.SerializedChk.ImageAlign = CType(resources.GetObject("SerializedChk.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SerializedChk.ImageIndex = CType(resources.GetObject("SerializedChk.ImageIndex"), Integer)
        Me.SerializedChk.ImeMode = CType(resources.GetObject("SerializedChk.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SerializedChk.Location = CType(resources.GetObject("SerializedChk.Location"), System.Drawing.Point)
        Me.SerializedChk.Name = "SerializedChk"
        Me.SerializedChk.RightToLeft = CType(resources.GetObject("SerializedChk.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SerializedChk.Size = CType(resources.GetObject("SerializedChk.Size"), System.Drawing.Size)
        Me.SerializedChk.TabIndex = CType(resources.GetObject("SerializedChk.TabIndex"), Integer)
        Me.SerializedChk.Text = resources.GetString("SerializedChk.Text")
        Me.SerializedChk.TextAlign = CType(resources.GetObject("SerializedChk.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SerializedChk, resources.GetString("SerializedChk.ToolTip"))
        Me.SerializedChk.Visible = CType(resources.GetObject("SerializedChk.Visible"), Boolean)
        '
        'CancelCmd
        '
        Me.CancelCmd.AccessibleDescription = resources.GetString("CancelCmd.AccessibleDescription")
        Me.CancelCmd.AccessibleName = resources.GetString("CancelCmd.AccessibleName")
        Me.CancelCmd.Anchor = CType(resources.GetObject("CancelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CancelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCmd.BackgroundImage = CType(resources.GetObject("CancelCmd.BackgroundImage"), System.Drawing.Image)
        Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCmd.Dock = CType(resources.GetObject("CancelCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.CancelCmd.Enabled = CType(resources.GetObject("CancelCmd.Enabled"), Boolean)
        Me.CancelCmd.FlatStyle = CType(resources.GetObject("CancelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CancelCmd.Font = CType(resources.GetObject("CancelCmd.Font"), System.Drawing.Font)
        Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCmd.Image = CType(resources.GetObject("CancelCmd.Image"), System.Drawing.Image)
        Me.CancelCmd.ImageAlign = CType(resources.GetObject("CancelCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CancelCmd.ImageIndex = CType(resources.GetObject("CancelCmd.ImageIndex"), Integer)
        Me.CancelCmd.ImeMode = CType(resources.GetObject("CancelCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CancelCmd.Location = CType(resources.GetObject("CancelCmd.Location"), System.Drawing.Point)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.RightToLeft = CType(resources.GetObject("CancelCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CancelCmd.Size = CType(resources.GetObject("CancelCmd.Size"), System.Drawing.Size)
        Me.CancelCmd.TabIndex = CType(resources.GetObject("CancelCmd.TabIndex"), Integer)
        Me.CancelCmd.Text = resources.GetString("CancelCmd.Text")
        Me.CancelCmd.TextAlign = CType(resources.GetObject("CancelCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CancelCmd, resources.GetString("CancelCmd.ToolTip"))
        Me.CancelCmd.Visible = CType(resources.GetObject("CancelCmd.Visible"), Boolean)
        '
        'Frame1
        '
        Me.Frame1.AccessibleDescription = resources.GetString("Frame1.AccessibleDescription")
        Me.Frame1.AccessibleName = resources.GetString("Frame1.AccessibleName")
        Me.Frame1.Anchor = CType(resources.GetObject("Frame1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
        Me.Frame1.Controls.Add(Me.NonInventoryOpt)
        Me.Frame1.Controls.Add(Me.DisassembleOpt)
        Me.Frame1.Controls.Add(Me.OutSourcedOpt)
        Me.Frame1.Controls.Add(Me.InHouseOpt)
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
        'DisassembleOpt
        '
        Me.DisassembleOpt.AccessibleDescription = resources.GetString("DisassembleOpt.AccessibleDescription")
        Me.DisassembleOpt.AccessibleName = resources.GetString("DisassembleOpt.AccessibleName")
        Me.DisassembleOpt.Anchor = CType(resources.GetObject("DisassembleOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DisassembleOpt.Appearance = CType(resources.GetObject("DisassembleOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.DisassembleOpt.BackColor = System.Drawing.SystemColors.Control
        Me.DisassembleOpt.BackgroundImage = CType(resources.GetObject("DisassembleOpt.BackgroundImage"), System.Drawing.Image)
        Me.DisassembleOpt.CheckAlign = CType(resources.GetObject("DisassembleOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.DisassembleOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisassembleOpt.Dock = CType(resources.GetObject("DisassembleOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.DisassembleOpt.Enabled = CType(resources.GetObject("DisassembleOpt.Enabled"), Boolean)
        Me.DisassembleOpt.FlatStyle = CType(resources.GetObject("DisassembleOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.DisassembleOpt.Font = CType(resources.GetObject("DisassembleOpt.Font"), System.Drawing.Font)
        Me.DisassembleOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisassembleOpt.Image = CType(resources.GetObject("DisassembleOpt.Image"), System.Drawing.Image)
        Me.DisassembleOpt.ImageAlign = CType(resources.GetObject("DisassembleOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DisassembleOpt.ImageIndex = CType(resources.GetObject("DisassembleOpt.ImageIndex"), Integer)
        Me.DisassembleOpt.ImeMode = CType(resources.GetObject("DisassembleOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DisassembleOpt.Location = CType(resources.GetObject("DisassembleOpt.Location"), System.Drawing.Point)
        Me.DisassembleOpt.Name = "DisassembleOpt"
        Me.DisassembleOpt.RightToLeft = CType(resources.GetObject("DisassembleOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DisassembleOpt.Size = CType(resources.GetObject("DisassembleOpt.Size"), System.Drawing.Size)
        Me.DisassembleOpt.TabIndex = CType(resources.GetObject("DisassembleOpt.TabIndex"), Integer)
        Me.DisassembleOpt.TabStop = True
        Me.DisassembleOpt.Text = resources.GetString("DisassembleOpt.Text")
        Me.DisassembleOpt.TextAlign = CType(resources.GetObject("DisassembleOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DisassembleOpt, resources.GetString("DisassembleOpt.ToolTip"))
        Me.DisassembleOpt.Visible = CType(resources.GetObject("DisassembleOpt.Visible"), Boolean)
        '
        'OutSourcedOpt
        '
        Me.OutSourcedOpt.AccessibleDescription = resources.GetString("OutSourcedOpt.AccessibleDescription")
        Me.OutSourcedOpt.AccessibleName = resources.GetString("OutSourcedOpt.AccessibleName")
        Me.OutSourcedOpt.Anchor = CType(resources.GetObject("OutSourcedOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OutSourcedOpt.Appearance = CType(resources.GetObject("OutSourcedOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.OutSourcedOpt.BackColor = System.Drawing.SystemColors.Control
        Me.OutSourcedOpt.BackgroundImage = CType(resources.GetObject("OutSourcedOpt.BackgroundImage"), System.Drawing.Image)
        Me.OutSourcedOpt.CheckAlign = CType(resources.GetObject("OutSourcedOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.OutSourcedOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutSourcedOpt.Dock = CType(resources.GetObject("OutSourcedOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.OutSourcedOpt.Enabled = CType(resources.GetObject("OutSourcedOpt.Enabled"), Boolean)
        Me.OutSourcedOpt.FlatStyle = CType(resources.GetObject("OutSourcedOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.OutSourcedOpt.Font = CType(resources.GetObject("OutSourcedOpt.Font"), System.Drawing.Font)
        Me.OutSourcedOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OutSourcedOpt.Image = CType(resources.GetObject("OutSourcedOpt.Image"), System.Drawing.Image)
        Me.OutSourcedOpt.ImageAlign = CType(resources.GetObject("OutSourcedOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.OutSourcedOpt.ImageIndex = CType(resources.GetObject("OutSourcedOpt.ImageIndex"), Integer)
        Me.OutSourcedOpt.ImeMode = CType(resources.GetObject("OutSourcedOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OutSourcedOpt.Location = CType(resources.GetObject("OutSourcedOpt.Location"), System.Drawing.Point)
        Me.OutSourcedOpt.Name = "OutSourcedOpt"
        Me.OutSourcedOpt.RightToLeft = CType(resources.GetObject("OutSourcedOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OutSourcedOpt.Size = CType(resources.GetObject("OutSourcedOpt.Size"), System.Drawing.Size)
        Me.OutSourcedOpt.TabIndex = CType(resources.GetObject("OutSourcedOpt.TabIndex"), Integer)
        Me.OutSourcedOpt.TabStop = True
        Me.OutSourcedOpt.Text = resources.GetString("OutSourcedOpt.Text")
        Me.OutSourcedOpt.TextAlign = CType(resources.GetObject("OutSourcedOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.OutSourcedOpt, resources.GetString("OutSourcedOpt.ToolTip"))
        Me.OutSourcedOpt.Visible = CType(resources.GetObject("OutSourcedOpt.Visible"), Boolean)
        '
        'InHouseOpt
        '
        Me.InHouseOpt.AccessibleDescription = resources.GetString("InHouseOpt.AccessibleDescription")
        Me.InHouseOpt.AccessibleName = resources.GetString("InHouseOpt.AccessibleName")
        Me.InHouseOpt.Anchor = CType(resources.GetObject("InHouseOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.InHouseOpt.Appearance = CType(resources.GetObject("InHouseOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.InHouseOpt.BackColor = System.Drawing.SystemColors.Control
        Me.InHouseOpt.BackgroundImage = CType(resources.GetObject("InHouseOpt.BackgroundImage"), System.Drawing.Image)
        Me.InHouseOpt.CheckAlign = CType(resources.GetObject("InHouseOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.InHouseOpt.Checked = True
        Me.InHouseOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.InHouseOpt.Dock = CType(resources.GetObject("InHouseOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.InHouseOpt.Enabled = CType(resources.GetObject("InHouseOpt.Enabled"), Boolean)
        Me.InHouseOpt.FlatStyle = CType(resources.GetObject("InHouseOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.InHouseOpt.Font = CType(resources.GetObject("InHouseOpt.Font"), System.Drawing.Font)
        Me.InHouseOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InHouseOpt.Image = CType(resources.GetObject("InHouseOpt.Image"), System.Drawing.Image)
        Me.InHouseOpt.ImageAlign = CType(resources.GetObject("InHouseOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.InHouseOpt.ImageIndex = CType(resources.GetObject("InHouseOpt.ImageIndex"), Integer)
        Me.InHouseOpt.ImeMode = CType(resources.GetObject("InHouseOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.InHouseOpt.Location = CType(resources.GetObject("InHouseOpt.Location"), System.Drawing.Point)
        Me.InHouseOpt.Name = "InHouseOpt"
        Me.InHouseOpt.RightToLeft = CType(resources.GetObject("InHouseOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.InHouseOpt.Size = CType(resources.GetObject("InHouseOpt.Size"), System.Drawing.Size)
        Me.InHouseOpt.TabIndex = CType(resources.GetObject("InHouseOpt.TabIndex"), Integer)
        Me.InHouseOpt.TabStop = True
        Me.InHouseOpt.Text = resources.GetString("InHouseOpt.Text")
        Me.InHouseOpt.TextAlign = CType(resources.GetObject("InHouseOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.InHouseOpt, resources.GetString("InHouseOpt.ToolTip"))
        Me.InHouseOpt.Visible = CType(resources.GetObject("InHouseOpt.Visible"), Boolean)
        '
        'LaborHrsTxt
        '
        Me.LaborHrsTxt.AcceptsReturn = True
        Me.LaborHrsTxt.AccessibleDescription = resources.GetString("LaborHrsTxt.AccessibleDescription")
        Me.LaborHrsTxt.AccessibleName = resources.GetString("LaborHrsTxt.AccessibleName")
        Me.LaborHrsTxt.Anchor = CType(resources.GetObject("LaborHrsTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LaborHrsTxt.AutoSize = CType(resources.GetObject("LaborHrsTxt.AutoSize"), Boolean)
        Me.LaborHrsTxt.BackColor = System.Drawing.Color.PaleGoldenrod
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
        'CreateCmd
        '
        Me.CreateCmd.AccessibleDescription = resources.GetString("CreateCmd.AccessibleDescription")
        Me.CreateCmd.AccessibleName = resources.GetString("CreateCmd.AccessibleName")
        Me.CreateCmd.Anchor = CType(resources.GetObject("CreateCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CreateCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CreateCmd.BackgroundImage = CType(resources.GetObject("CreateCmd.BackgroundImage"), System.Drawing.Image)
        Me.CreateCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CreateCmd.Dock = CType(resources.GetObject("CreateCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.CreateCmd.Enabled = CType(resources.GetObject("CreateCmd.Enabled"), Boolean)
        Me.CreateCmd.FlatStyle = CType(resources.GetObject("CreateCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CreateCmd.Font = CType(resources.GetObject("CreateCmd.Font"), System.Drawing.Font)
        Me.CreateCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreateCmd.Image = CType(resources.GetObject("CreateCmd.Image"), System.Drawing.Image)
        Me.CreateCmd.ImageAlign = CType(resources.GetObject("CreateCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CreateCmd.ImageIndex = CType(resources.GetObject("CreateCmd.ImageIndex"), Integer)
        Me.CreateCmd.ImeMode = CType(resources.GetObject("CreateCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CreateCmd.Location = CType(resources.GetObject("CreateCmd.Location"), System.Drawing.Point)
        Me.CreateCmd.Name = "CreateCmd"
        Me.CreateCmd.RightToLeft = CType(resources.GetObject("CreateCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CreateCmd.Size = CType(resources.GetObject("CreateCmd.Size"), System.Drawing.Size)
        Me.CreateCmd.TabIndex = CType(resources.GetObject("CreateCmd.TabIndex"), Integer)
        Me.CreateCmd.Text = resources.GetString("CreateCmd.Text")
        Me.CreateCmd.TextAlign = CType(resources.GetObject("CreateCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CreateCmd, resources.GetString("CreateCmd.ToolTip"))
        Me.CreateCmd.Visible = CType(resources.GetObject("CreateCmd.Visible"), Boolean)
        '
        'RevLevelTxt
        '
        Me.RevLevelTxt.AcceptsReturn = True
        Me.RevLevelTxt.AccessibleDescription = resources.GetString("RevLevelTxt.AccessibleDescription")
        Me.RevLevelTxt.AccessibleName = resources.GetString("RevLevelTxt.AccessibleName")
        Me.RevLevelTxt.Anchor = CType(resources.GetObject("RevLevelTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RevLevelTxt.AutoSize = CType(resources.GetObject("RevLevelTxt.AutoSize"), Boolean)
        Me.RevLevelTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.RevLevelTxt.BackgroundImage = CType(resources.GetObject("RevLevelTxt.BackgroundImage"), System.Drawing.Image)
        Me.RevLevelTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RevLevelTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RevLevelTxt.Dock = CType(resources.GetObject("RevLevelTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.RevLevelTxt.Enabled = CType(resources.GetObject("RevLevelTxt.Enabled"), Boolean)
        Me.RevLevelTxt.Font = CType(resources.GetObject("RevLevelTxt.Font"), System.Drawing.Font)
        Me.RevLevelTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RevLevelTxt.ImeMode = CType(resources.GetObject("RevLevelTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RevLevelTxt.Location = CType(resources.GetObject("RevLevelTxt.Location"), System.Drawing.Point)
        Me.RevLevelTxt.MaxLength = CType(resources.GetObject("RevLevelTxt.MaxLength"), Integer)
        Me.RevLevelTxt.Multiline = CType(resources.GetObject("RevLevelTxt.Multiline"), Boolean)
        Me.RevLevelTxt.Name = "RevLevelTxt"
        Me.RevLevelTxt.PasswordChar = CType(resources.GetObject("RevLevelTxt.PasswordChar"), Char)
        Me.RevLevelTxt.RightToLeft = CType(resources.GetObject("RevLevelTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RevLevelTxt.ScrollBars = CType(resources.GetObject("RevLevelTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.RevLevelTxt.Size = CType(resources.GetObject("RevLevelTxt.Size"), System.Drawing.Size)
        Me.RevLevelTxt.TabIndex = CType(resources.GetObject("RevLevelTxt.TabIndex"), Integer)
        Me.RevLevelTxt.Text = resources.GetString("RevLevelTxt.Text")
        Me.RevLevelTxt.TextAlign = CType(resources.GetObject("RevLevelTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.RevLevelTxt, resources.GetString("RevLevelTxt.ToolTip"))
        Me.RevLevelTxt.Visible = CType(resources.GetObject("RevLevelTxt.Visible"), Boolean)
        Me.RevLevelTxt.WordWrap = CType(resources.GetObject("RevLevelTxt.WordWrap"), Boolean)
        '
        'AssemblyNameTxt
        '
        Me.AssemblyNameTxt.AcceptsReturn = True
        Me.AssemblyNameTxt.AccessibleDescription = resources.GetString("AssemblyNameTxt.AccessibleDescription")
        Me.AssemblyNameTxt.AccessibleName = resources.GetString("AssemblyNameTxt.AccessibleName")
        Me.AssemblyNameTxt.Anchor = CType(resources.GetObject("AssemblyNameTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AssemblyNameTxt.AutoSize = CType(resources.GetObject("AssemblyNameTxt.AutoSize"), Boolean)
        Me.AssemblyNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.AssemblyNameTxt.BackgroundImage = CType(resources.GetObject("AssemblyNameTxt.BackgroundImage"), System.Drawing.Image)
        Me.AssemblyNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AssemblyNameTxt.Dock = CType(resources.GetObject("AssemblyNameTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.AssemblyNameTxt.Enabled = CType(resources.GetObject("AssemblyNameTxt.Enabled"), Boolean)
        Me.AssemblyNameTxt.Font = CType(resources.GetObject("AssemblyNameTxt.Font"), System.Drawing.Font)
        Me.AssemblyNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AssemblyNameTxt.ImeMode = CType(resources.GetObject("AssemblyNameTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AssemblyNameTxt.Location = CType(resources.GetObject("AssemblyNameTxt.Location"), System.Drawing.Point)
        Me.AssemblyNameTxt.MaxLength = CType(resources.GetObject("AssemblyNameTxt.MaxLength"), Integer)
        Me.AssemblyNameTxt.Multiline = CType(resources.GetObject("AssemblyNameTxt.Multiline"), Boolean)
        Me.AssemblyNameTxt.Name = "AssemblyNameTxt"
        Me.AssemblyNameTxt.PasswordChar = CType(resources.GetObject("AssemblyNameTxt.PasswordChar"), Char)
        Me.AssemblyNameTxt.RightToLeft = CType(resources.GetObject("AssemblyNameTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AssemblyNameTxt.ScrollBars = CType(resources.GetObject("AssemblyNameTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.AssemblyNameTxt.Size = CType(resources.GetObject("AssemblyNameTxt.Size"), System.Drawing.Size)
        Me.AssemblyNameTxt.TabIndex = CType(resources.GetObject("AssemblyNameTxt.TabIndex"), Integer)
        Me.AssemblyNameTxt.Text = resources.GetString("AssemblyNameTxt.Text")
        Me.AssemblyNameTxt.TextAlign = CType(resources.GetObject("AssemblyNameTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.AssemblyNameTxt, resources.GetString("AssemblyNameTxt.ToolTip"))
        Me.AssemblyNameTxt.Visible = CType(resources.GetObject("AssemblyNameTxt.Visible"), Boolean)
        Me.AssemblyNameTxt.WordWrap = CType(resources.GetObject("AssemblyNameTxt.WordWrap"), Boolean)
        '
        'AssemblyNumTxt
        '
        Me.AssemblyNumTxt.AcceptsReturn = True
        Me.AssemblyNumTxt.AccessibleDescription = resources.GetString("AssemblyNumTxt.AccessibleDescription")
        Me.AssemblyNumTxt.AccessibleName = resources.GetString("AssemblyNumTxt.AccessibleName")
        Me.AssemblyNumTxt.Anchor = CType(resources.GetObject("AssemblyNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AssemblyNumTxt.AutoSize = CType(resources.GetObject("AssemblyNumTxt.AutoSize"), Boolean)
        Me.AssemblyNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.AssemblyNumTxt.BackgroundImage = CType(resources.GetObject("AssemblyNumTxt.BackgroundImage"), System.Drawing.Image)
        Me.AssemblyNumTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AssemblyNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AssemblyNumTxt.Dock = CType(resources.GetObject("AssemblyNumTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.AssemblyNumTxt.Enabled = CType(resources.GetObject("AssemblyNumTxt.Enabled"), Boolean)
        Me.AssemblyNumTxt.Font = CType(resources.GetObject("AssemblyNumTxt.Font"), System.Drawing.Font)
        Me.AssemblyNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AssemblyNumTxt.ImeMode = CType(resources.GetObject("AssemblyNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AssemblyNumTxt.Location = CType(resources.GetObject("AssemblyNumTxt.Location"), System.Drawing.Point)
        Me.AssemblyNumTxt.MaxLength = CType(resources.GetObject("AssemblyNumTxt.MaxLength"), Integer)
        Me.AssemblyNumTxt.Multiline = CType(resources.GetObject("AssemblyNumTxt.Multiline"), Boolean)
        Me.AssemblyNumTxt.Name = "AssemblyNumTxt"
        Me.AssemblyNumTxt.PasswordChar = CType(resources.GetObject("AssemblyNumTxt.PasswordChar"), Char)
        Me.AssemblyNumTxt.RightToLeft = CType(resources.GetObject("AssemblyNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AssemblyNumTxt.ScrollBars = CType(resources.GetObject("AssemblyNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.AssemblyNumTxt.Size = CType(resources.GetObject("AssemblyNumTxt.Size"), System.Drawing.Size)
        Me.AssemblyNumTxt.TabIndex = CType(resources.GetObject("AssemblyNumTxt.TabIndex"), Integer)
        Me.AssemblyNumTxt.Text = resources.GetString("AssemblyNumTxt.Text")
        Me.AssemblyNumTxt.TextAlign = CType(resources.GetObject("AssemblyNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.AssemblyNumTxt, resources.GetString("AssemblyNumTxt.ToolTip"))
        Me.AssemblyNumTxt.Visible = CType(resources.GetObject("AssemblyNumTxt.Visible"), Boolean)
        Me.AssemblyNumTxt.WordWrap = CType(resources.GetObject("AssemblyNumTxt.WordWrap"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.DropShipChk)
        Me.GroupBox1.Controls.Add(Me.OffsetDaysTxt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.OffsetDaysLbl)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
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
        Me.DropShipChk.Dock = CType(resources.GetObject("DropShipChk.Dock"), System.Windows.Forms.DockStyle)
        Me.DropShipChk.Enabled = CType(resources.GetObject("DropShipChk.Enabled"), Boolean)
        Me.DropShipChk.FlatStyle = CType(resources.GetObject("DropShipChk.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.DropShipChk.Font = CType(resources.GetObject("DropShipChk.Font"), System.Drawing.Font)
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
        'OffsetDaysTxt
        '
        Me.OffsetDaysTxt.AccessibleDescription = resources.GetString("OffsetDaysTxt.AccessibleDescription")
        Me.OffsetDaysTxt.AccessibleName = resources.GetString("OffsetDaysTxt.AccessibleName")
        Me.OffsetDaysTxt.Anchor = CType(resources.GetObject("OffsetDaysTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OffsetDaysTxt.AutoSize = CType(resources.GetObject("OffsetDaysTxt.AutoSize"), Boolean)
        Me.OffsetDaysTxt.BackColor = System.Drawing.Color.LightYellow
        Me.OffsetDaysTxt.BackgroundImage = CType(resources.GetObject("OffsetDaysTxt.BackgroundImage"), System.Drawing.Image)
        Me.OffsetDaysTxt.Dock = CType(resources.GetObject("OffsetDaysTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.OffsetDaysTxt.Enabled = CType(resources.GetObject("OffsetDaysTxt.Enabled"), Boolean)
        Me.OffsetDaysTxt.Font = CType(resources.GetObject("OffsetDaysTxt.Font"), System.Drawing.Font)
        Me.OffsetDaysTxt.ImeMode = CType(resources.GetObject("OffsetDaysTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OffsetDaysTxt.Location = CType(resources.GetObject("OffsetDaysTxt.Location"), System.Drawing.Point)
        Me.OffsetDaysTxt.MaxLength = CType(resources.GetObject("OffsetDaysTxt.MaxLength"), Integer)
        Me.OffsetDaysTxt.Multiline = CType(resources.GetObject("OffsetDaysTxt.Multiline"), Boolean)
        Me.OffsetDaysTxt.Name = "OffsetDaysTxt"
        Me.OffsetDaysTxt.PasswordChar = CType(resources.GetObject("OffsetDaysTxt.PasswordChar"), Char)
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
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'OffsetDaysLbl
        '
        Me.OffsetDaysLbl.AccessibleDescription = resources.GetString("OffsetDaysLbl.AccessibleDescription")
        Me.OffsetDaysLbl.AccessibleName = resources.GetString("OffsetDaysLbl.AccessibleName")
        Me.OffsetDaysLbl.Anchor = CType(resources.GetObject("OffsetDaysLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OffsetDaysLbl.AutoSize = CType(resources.GetObject("OffsetDaysLbl.AutoSize"), Boolean)
        Me.OffsetDaysLbl.BackgroundImage = CType(resources.GetObject("OffsetDaysLbl.BackgroundImage"), System.Drawing.Image)
        Me.OffsetDaysLbl.BulletIndent = CType(resources.GetObject("OffsetDaysLbl.BulletIndent"), Integer)
        Me.OffsetDaysLbl.Dock = CType(resources.GetObject("OffsetDaysLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.OffsetDaysLbl.Enabled = CType(resources.GetObject("OffsetDaysLbl.Enabled"), Boolean)
        Me.OffsetDaysLbl.Font = CType(resources.GetObject("OffsetDaysLbl.Font"), System.Drawing.Font)
        Me.OffsetDaysLbl.ImeMode = CType(resources.GetObject("OffsetDaysLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OffsetDaysLbl.Location = CType(resources.GetObject("OffsetDaysLbl.Location"), System.Drawing.Point)
        Me.OffsetDaysLbl.MaxLength = CType(resources.GetObject("OffsetDaysLbl.MaxLength"), Integer)
        Me.OffsetDaysLbl.Multiline = CType(resources.GetObject("OffsetDaysLbl.Multiline"), Boolean)
        Me.OffsetDaysLbl.Name = "OffsetDaysLbl"
        Me.OffsetDaysLbl.ReadOnly = True
        Me.OffsetDaysLbl.RightMargin = CType(resources.GetObject("OffsetDaysLbl.RightMargin"), Integer)
        Me.OffsetDaysLbl.RightToLeft = CType(resources.GetObject("OffsetDaysLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OffsetDaysLbl.ScrollBars = CType(resources.GetObject("OffsetDaysLbl.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
        Me.OffsetDaysLbl.Size = CType(resources.GetObject("OffsetDaysLbl.Size"), System.Drawing.Size)
        Me.OffsetDaysLbl.TabIndex = CType(resources.GetObject("OffsetDaysLbl.TabIndex"), Integer)
        Me.OffsetDaysLbl.Text = resources.GetString("OffsetDaysLbl.Text")
        Me.ToolTip1.SetToolTip(Me.OffsetDaysLbl, resources.GetString("OffsetDaysLbl.ToolTip"))
        Me.OffsetDaysLbl.Visible = CType(resources.GetObject("OffsetDaysLbl.Visible"), Boolean)
        Me.OffsetDaysLbl.WordWrap = CType(resources.GetObject("OffsetDaysLbl.WordWrap"), Boolean)
        Me.OffsetDaysLbl.ZoomFactor = CType(resources.GetObject("OffsetDaysLbl.ZoomFactor"), Single)
        '
        'NewAssemblyFrm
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
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SerializedChk)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.LaborHrsTxt)
        Me.Controls.Add(Me.RevLevelTxt)
        Me.Controls.Add(Me.AssemblyNameTxt)
        Me.Controls.Add(Me.AssemblyNumTxt)
        Me.Controls.Add(Me.CreateCmd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "NewAssemblyFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip

    Public WithEvents SerializedChk As System.Windows.Forms.CheckBox
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents OutSourcedOpt As System.Windows.Forms.RadioButton
    Public WithEvents InHouseOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents LaborHrsTxt As System.Windows.Forms.TextBox
    Public WithEvents CreateCmd As System.Windows.Forms.Button
    Public WithEvents RevLevelTxt As System.Windows.Forms.TextBox
    Public WithEvents AssemblyNameTxt As System.Windows.Forms.TextBox
    Public WithEvents AssemblyNumTxt As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OffsetDaysLbl As System.Windows.Forms.RichTextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OffsetDaysTxt As System.Windows.Forms.TextBox
    Friend WithEvents DropShipChk As System.Windows.Forms.CheckBox
    Public WithEvents DisassembleOpt As System.Windows.Forms.RadioButton
    Public WithEvents NonInventoryOpt As System.Windows.Forms.RadioButton
#End Region 
End Class
