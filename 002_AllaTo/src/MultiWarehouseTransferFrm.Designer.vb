Partial Class MultiWarehouseTransferFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MultiWarehouseTransferFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.DestinationQtyInStockLbl = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.DestinationBinLocationLbl = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.DestinationMinQty = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.DestinationMaxQty = New System.Windows.Forms.Label
        Me.SelectedPartFrame = New System.Windows.Forms.GroupBox
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.QtyToTransferTxt = New System.Windows.Forms.TextBox
        Me.TransferCmd = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.SourceMaxLbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SourceMinQtyLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SourceBinLocationLbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SourceQtyInStockLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DestinationWarehouseCmb = New System.Windows.Forms.ComboBox
        Me.SourceWarehouseCmb = New System.Windows.Forms.ComboBox
        Me.DestinationWarehouseNameLbl = New System.Windows.Forms.Label
        Me.SourceWarehouseNameLbl = New System.Windows.Forms.Label
        Me.QtyToTransferLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.NameLbl = New System.Windows.Forms.Label
        Me.DoubleClickLbl = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.RefineCmd = New System.Windows.Forms.Button
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.SearchLst1 = New System.Windows.Forms.ListBox
        Me.Frame3.SuspendLayout()
        Me.SelectedPartFrame.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SearchByFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.AccessibleDescription = resources.GetString("EnterTxt.AccessibleDescription")
        Me.EnterTxt.AccessibleName = resources.GetString("EnterTxt.AccessibleName")
        Me.EnterTxt.Anchor = CType(resources.GetObject("EnterTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EnterTxt.AutoSize = CType(resources.GetObject("EnterTxt.AutoSize"), Boolean)
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.BackgroundImage = CType(resources.GetObject("EnterTxt.BackgroundImage"), System.Drawing.Image)
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterTxt.Dock = CType(resources.GetObject("EnterTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.EnterTxt.Enabled = CType(resources.GetObject("EnterTxt.Enabled"), Boolean)
        Me.EnterTxt.Font = CType(resources.GetObject("EnterTxt.Font"), System.Drawing.Font)
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.ImeMode = CType(resources.GetObject("EnterTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EnterTxt.Location = CType(resources.GetObject("EnterTxt.Location"), System.Drawing.Point)
        Me.EnterTxt.MaxLength = CType(resources.GetObject("EnterTxt.MaxLength"), Integer)
        Me.EnterTxt.Multiline = CType(resources.GetObject("EnterTxt.Multiline"), Boolean)
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.PasswordChar = CType(resources.GetObject("EnterTxt.PasswordChar"), Char)
        Me.EnterTxt.RightToLeft = CType(resources.GetObject("EnterTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EnterTxt.ScrollBars = CType(resources.GetObject("EnterTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.EnterTxt.Size = CType(resources.GetObject("EnterTxt.Size"), System.Drawing.Size)
        Me.EnterTxt.TabIndex = CType(resources.GetObject("EnterTxt.TabIndex"), Integer)
        Me.EnterTxt.Text = resources.GetString("EnterTxt.Text")
        Me.EnterTxt.TextAlign = CType(resources.GetObject("EnterTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.EnterTxt, resources.GetString("EnterTxt.ToolTip"))
        Me.EnterTxt.Visible = CType(resources.GetObject("EnterTxt.Visible"), Boolean)
        Me.EnterTxt.WordWrap = CType(resources.GetObject("EnterTxt.WordWrap"), Boolean)
        '
        'Frame3
        '
        Me.Frame3.AccessibleDescription = resources.GetString("Frame3.AccessibleDescription")
        Me.Frame3.AccessibleName = resources.GetString("Frame3.AccessibleName")
        Me.Frame3.Anchor = CType(resources.GetObject("Frame3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.BackgroundImage = CType(resources.GetObject("Frame3.BackgroundImage"), System.Drawing.Image)
        Me.Frame3.Controls.Add(Me.Label24)
        Me.Frame3.Controls.Add(Me.DestinationQtyInStockLbl)
        Me.Frame3.Controls.Add(Me.Label22)
        Me.Frame3.Controls.Add(Me.DestinationBinLocationLbl)
        Me.Frame3.Controls.Add(Me.Label20)
        Me.Frame3.Controls.Add(Me.DestinationMinQty)
        Me.Frame3.Controls.Add(Me.Label18)
        Me.Frame3.Controls.Add(Me.DestinationMaxQty)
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
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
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
        'DestinationQtyInStockLbl
        '
        Me.DestinationQtyInStockLbl.AccessibleDescription = resources.GetString("DestinationQtyInStockLbl.AccessibleDescription")
        Me.DestinationQtyInStockLbl.AccessibleName = resources.GetString("DestinationQtyInStockLbl.AccessibleName")
        Me.DestinationQtyInStockLbl.Anchor = CType(resources.GetObject("DestinationQtyInStockLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DestinationQtyInStockLbl.AutoSize = CType(resources.GetObject("DestinationQtyInStockLbl.AutoSize"), Boolean)
        Me.DestinationQtyInStockLbl.BackColor = System.Drawing.SystemColors.Window
        Me.DestinationQtyInStockLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DestinationQtyInStockLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DestinationQtyInStockLbl.Dock = CType(resources.GetObject("DestinationQtyInStockLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.DestinationQtyInStockLbl.Enabled = CType(resources.GetObject("DestinationQtyInStockLbl.Enabled"), Boolean)
        Me.DestinationQtyInStockLbl.Font = CType(resources.GetObject("DestinationQtyInStockLbl.Font"), System.Drawing.Font)
        Me.DestinationQtyInStockLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DestinationQtyInStockLbl.Image = CType(resources.GetObject("DestinationQtyInStockLbl.Image"), System.Drawing.Image)
        Me.DestinationQtyInStockLbl.ImageAlign = CType(resources.GetObject("DestinationQtyInStockLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DestinationQtyInStockLbl.ImageIndex = CType(resources.GetObject("DestinationQtyInStockLbl.ImageIndex"), Integer)
        Me.DestinationQtyInStockLbl.ImeMode = CType(resources.GetObject("DestinationQtyInStockLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DestinationQtyInStockLbl.Location = CType(resources.GetObject("DestinationQtyInStockLbl.Location"), System.Drawing.Point)
        Me.DestinationQtyInStockLbl.Name = "DestinationQtyInStockLbl"
        Me.DestinationQtyInStockLbl.RightToLeft = CType(resources.GetObject("DestinationQtyInStockLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DestinationQtyInStockLbl.Size = CType(resources.GetObject("DestinationQtyInStockLbl.Size"), System.Drawing.Size)
        Me.DestinationQtyInStockLbl.TabIndex = CType(resources.GetObject("DestinationQtyInStockLbl.TabIndex"), Integer)
        Me.DestinationQtyInStockLbl.Text = resources.GetString("DestinationQtyInStockLbl.Text")
        Me.DestinationQtyInStockLbl.TextAlign = CType(resources.GetObject("DestinationQtyInStockLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DestinationQtyInStockLbl, resources.GetString("DestinationQtyInStockLbl.ToolTip"))
        Me.DestinationQtyInStockLbl.Visible = CType(resources.GetObject("DestinationQtyInStockLbl.Visible"), Boolean)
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
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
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
        'DestinationBinLocationLbl
        '
        Me.DestinationBinLocationLbl.AccessibleDescription = resources.GetString("DestinationBinLocationLbl.AccessibleDescription")
        Me.DestinationBinLocationLbl.AccessibleName = resources.GetString("DestinationBinLocationLbl.AccessibleName")
        Me.DestinationBinLocationLbl.Anchor = CType(resources.GetObject("DestinationBinLocationLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DestinationBinLocationLbl.AutoSize = CType(resources.GetObject("DestinationBinLocationLbl.AutoSize"), Boolean)
        Me.DestinationBinLocationLbl.BackColor = System.Drawing.SystemColors.Window
        Me.DestinationBinLocationLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DestinationBinLocationLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DestinationBinLocationLbl.Dock = CType(resources.GetObject("DestinationBinLocationLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.DestinationBinLocationLbl.Enabled = CType(resources.GetObject("DestinationBinLocationLbl.Enabled"), Boolean)
        Me.DestinationBinLocationLbl.Font = CType(resources.GetObject("DestinationBinLocationLbl.Font"), System.Drawing.Font)
        Me.DestinationBinLocationLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DestinationBinLocationLbl.Image = CType(resources.GetObject("DestinationBinLocationLbl.Image"), System.Drawing.Image)
        Me.DestinationBinLocationLbl.ImageAlign = CType(resources.GetObject("DestinationBinLocationLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DestinationBinLocationLbl.ImageIndex = CType(resources.GetObject("DestinationBinLocationLbl.ImageIndex"), Integer)
        Me.DestinationBinLocationLbl.ImeMode = CType(resources.GetObject("DestinationBinLocationLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DestinationBinLocationLbl.Location = CType(resources.GetObject("DestinationBinLocationLbl.Location"), System.Drawing.Point)
        Me.DestinationBinLocationLbl.Name = "DestinationBinLocationLbl"
        Me.DestinationBinLocationLbl.RightToLeft = CType(resources.GetObject("DestinationBinLocationLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DestinationBinLocationLbl.Size = CType(resources.GetObject("DestinationBinLocationLbl.Size"), System.Drawing.Size)
        Me.DestinationBinLocationLbl.TabIndex = CType(resources.GetObject("DestinationBinLocationLbl.TabIndex"), Integer)
        Me.DestinationBinLocationLbl.Text = resources.GetString("DestinationBinLocationLbl.Text")
        Me.DestinationBinLocationLbl.TextAlign = CType(resources.GetObject("DestinationBinLocationLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DestinationBinLocationLbl, resources.GetString("DestinationBinLocationLbl.ToolTip"))
        Me.DestinationBinLocationLbl.Visible = CType(resources.GetObject("DestinationBinLocationLbl.Visible"), Boolean)
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = resources.GetString("Label20.AccessibleDescription")
        Me.Label20.AccessibleName = resources.GetString("Label20.AccessibleName")
        Me.Label20.Anchor = CType(resources.GetObject("Label20.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = CType(resources.GetObject("Label20.AutoSize"), Boolean)
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Dock = CType(resources.GetObject("Label20.Dock"), System.Windows.Forms.DockStyle)
        Me.Label20.Enabled = CType(resources.GetObject("Label20.Enabled"), Boolean)
        Me.Label20.Font = CType(resources.GetObject("Label20.Font"), System.Drawing.Font)
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Image = CType(resources.GetObject("Label20.Image"), System.Drawing.Image)
        Me.Label20.ImageAlign = CType(resources.GetObject("Label20.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label20.ImageIndex = CType(resources.GetObject("Label20.ImageIndex"), Integer)
        Me.Label20.ImeMode = CType(resources.GetObject("Label20.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.Point)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = CType(resources.GetObject("Label20.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label20.Size = CType(resources.GetObject("Label20.Size"), System.Drawing.Size)
        Me.Label20.TabIndex = CType(resources.GetObject("Label20.TabIndex"), Integer)
        Me.Label20.Text = resources.GetString("Label20.Text")
        Me.Label20.TextAlign = CType(resources.GetObject("Label20.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        Me.Label20.Visible = CType(resources.GetObject("Label20.Visible"), Boolean)
        '
        'DestinationMinQty
        '
        Me.DestinationMinQty.AccessibleDescription = resources.GetString("DestinationMinQty.AccessibleDescription")
        Me.DestinationMinQty.AccessibleName = resources.GetString("DestinationMinQty.AccessibleName")
        Me.DestinationMinQty.Anchor = CType(resources.GetObject("DestinationMinQty.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DestinationMinQty.AutoSize = CType(resources.GetObject("DestinationMinQty.AutoSize"), Boolean)
        Me.DestinationMinQty.BackColor = System.Drawing.SystemColors.Window
        Me.DestinationMinQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DestinationMinQty.Cursor = System.Windows.Forms.Cursors.Default
        Me.DestinationMinQty.Dock = CType(resources.GetObject("DestinationMinQty.Dock"), System.Windows.Forms.DockStyle)
        Me.DestinationMinQty.Enabled = CType(resources.GetObject("DestinationMinQty.Enabled"), Boolean)
        Me.DestinationMinQty.Font = CType(resources.GetObject("DestinationMinQty.Font"), System.Drawing.Font)
        Me.DestinationMinQty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DestinationMinQty.Image = CType(resources.GetObject("DestinationMinQty.Image"), System.Drawing.Image)
        Me.DestinationMinQty.ImageAlign = CType(resources.GetObject("DestinationMinQty.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DestinationMinQty.ImageIndex = CType(resources.GetObject("DestinationMinQty.ImageIndex"), Integer)
        Me.DestinationMinQty.ImeMode = CType(resources.GetObject("DestinationMinQty.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DestinationMinQty.Location = CType(resources.GetObject("DestinationMinQty.Location"), System.Drawing.Point)
        Me.DestinationMinQty.Name = "DestinationMinQty"
        Me.DestinationMinQty.RightToLeft = CType(resources.GetObject("DestinationMinQty.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DestinationMinQty.Size = CType(resources.GetObject("DestinationMinQty.Size"), System.Drawing.Size)
        Me.DestinationMinQty.TabIndex = CType(resources.GetObject("DestinationMinQty.TabIndex"), Integer)
        Me.DestinationMinQty.Text = resources.GetString("DestinationMinQty.Text")
        Me.DestinationMinQty.TextAlign = CType(resources.GetObject("DestinationMinQty.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DestinationMinQty, resources.GetString("DestinationMinQty.ToolTip"))
        Me.DestinationMinQty.Visible = CType(resources.GetObject("DestinationMinQty.Visible"), Boolean)
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = resources.GetString("Label18.AccessibleDescription")
        Me.Label18.AccessibleName = resources.GetString("Label18.AccessibleName")
        Me.Label18.Anchor = CType(resources.GetObject("Label18.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = CType(resources.GetObject("Label18.AutoSize"), Boolean)
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Dock = CType(resources.GetObject("Label18.Dock"), System.Windows.Forms.DockStyle)
        Me.Label18.Enabled = CType(resources.GetObject("Label18.Enabled"), Boolean)
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.ImageAlign = CType(resources.GetObject("Label18.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label18.ImageIndex = CType(resources.GetObject("Label18.ImageIndex"), Integer)
        Me.Label18.ImeMode = CType(resources.GetObject("Label18.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.Point)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = CType(resources.GetObject("Label18.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label18.Size = CType(resources.GetObject("Label18.Size"), System.Drawing.Size)
        Me.Label18.TabIndex = CType(resources.GetObject("Label18.TabIndex"), Integer)
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = CType(resources.GetObject("Label18.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        Me.Label18.Visible = CType(resources.GetObject("Label18.Visible"), Boolean)
        '
        'DestinationMaxQty
        '
        Me.DestinationMaxQty.AccessibleDescription = resources.GetString("DestinationMaxQty.AccessibleDescription")
        Me.DestinationMaxQty.AccessibleName = resources.GetString("DestinationMaxQty.AccessibleName")
        Me.DestinationMaxQty.Anchor = CType(resources.GetObject("DestinationMaxQty.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DestinationMaxQty.AutoSize = CType(resources.GetObject("DestinationMaxQty.AutoSize"), Boolean)
        Me.DestinationMaxQty.BackColor = System.Drawing.SystemColors.Window
        Me.DestinationMaxQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DestinationMaxQty.Cursor = System.Windows.Forms.Cursors.Default
        Me.DestinationMaxQty.Dock = CType(resources.GetObject("DestinationMaxQty.Dock"), System.Windows.Forms.DockStyle)
        Me.DestinationMaxQty.Enabled = CType(resources.GetObject("DestinationMaxQty.Enabled"), Boolean)
        Me.DestinationMaxQty.Font = CType(resources.GetObject("DestinationMaxQty.Font"), System.Drawing.Font)
        Me.DestinationMaxQty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DestinationMaxQty.Image = CType(resources.GetObject("DestinationMaxQty.Image"), System.Drawing.Image)
        Me.DestinationMaxQty.ImageAlign = CType(resources.GetObject("DestinationMaxQty.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DestinationMaxQty.ImageIndex = CType(resources.GetObject("DestinationMaxQty.ImageIndex"), Integer)
        Me.DestinationMaxQty.ImeMode = CType(resources.GetObject("DestinationMaxQty.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DestinationMaxQty.Location = CType(resources.GetObject("DestinationMaxQty.Location"), System.Drawing.Point)
        Me.DestinationMaxQty.Name = "DestinationMaxQty"
        Me.DestinationMaxQty.RightToLeft = CType(resources.GetObject("DestinationMaxQty.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DestinationMaxQty.Size = CType(resources.GetObject("DestinationMaxQty.Size"), System.Drawing.Size)
        Me.DestinationMaxQty.TabIndex = CType(resources.GetObject("DestinationMaxQty.TabIndex"), Integer)
        Me.DestinationMaxQty.Text = resources.GetString("DestinationMaxQty.Text")
        Me.DestinationMaxQty.TextAlign = CType(resources.GetObject("DestinationMaxQty.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DestinationMaxQty, resources.GetString("DestinationMaxQty.ToolTip"))
        Me.DestinationMaxQty.Visible = CType(resources.GetObject("DestinationMaxQty.Visible"), Boolean)
        '
        'SelectedPartFrame
        '
        Me.SelectedPartFrame.AccessibleDescription = resources.GetString("SelectedPartFrame.AccessibleDescription")
        Me.SelectedPartFrame.AccessibleName = resources.GetString("SelectedPartFrame.AccessibleName")
        Me.SelectedPartFrame.Anchor = CType(resources.GetObject("SelectedPartFrame.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SelectedPartFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SelectedPartFrame.BackgroundImage = CType(resources.GetObject("SelectedPartFrame.BackgroundImage"), System.Drawing.Image)
        Me.SelectedPartFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.SelectedPartFrame.Controls.Add(Me.Label16)
        Me.SelectedPartFrame.Controls.Add(Me.PartDescriptionLbl)
        Me.SelectedPartFrame.Controls.Add(Me.Label13)
        Me.SelectedPartFrame.Controls.Add(Me.StockNumLbl)
        Me.SelectedPartFrame.Controls.Add(Me.Label11)
        Me.SelectedPartFrame.Dock = CType(resources.GetObject("SelectedPartFrame.Dock"), System.Windows.Forms.DockStyle)
        Me.SelectedPartFrame.Enabled = CType(resources.GetObject("SelectedPartFrame.Enabled"), Boolean)
        Me.SelectedPartFrame.Font = CType(resources.GetObject("SelectedPartFrame.Font"), System.Drawing.Font)
        Me.SelectedPartFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectedPartFrame.ImeMode = CType(resources.GetObject("SelectedPartFrame.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SelectedPartFrame.Location = CType(resources.GetObject("SelectedPartFrame.Location"), System.Drawing.Point)
        Me.SelectedPartFrame.Name = "SelectedPartFrame"
        Me.SelectedPartFrame.RightToLeft = CType(resources.GetObject("SelectedPartFrame.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SelectedPartFrame.Size = CType(resources.GetObject("SelectedPartFrame.Size"), System.Drawing.Size)
        Me.SelectedPartFrame.TabIndex = CType(resources.GetObject("SelectedPartFrame.TabIndex"), Integer)
        Me.SelectedPartFrame.TabStop = False
        Me.SelectedPartFrame.Text = resources.GetString("SelectedPartFrame.Text")
        Me.ToolTip1.SetToolTip(Me.SelectedPartFrame, resources.GetString("SelectedPartFrame.ToolTip"))
        Me.SelectedPartFrame.Visible = CType(resources.GetObject("SelectedPartFrame.Visible"), Boolean)
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.AccessibleDescription = resources.GetString("ManfPartNumLbl.AccessibleDescription")
        Me.ManfPartNumLbl.AccessibleName = resources.GetString("ManfPartNumLbl.AccessibleName")
        Me.ManfPartNumLbl.Anchor = CType(resources.GetObject("ManfPartNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ManfPartNumLbl.AutoSize = CType(resources.GetObject("ManfPartNumLbl.AutoSize"), Boolean)
        Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumLbl.Dock = CType(resources.GetObject("ManfPartNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.ManfPartNumLbl.Enabled = CType(resources.GetObject("ManfPartNumLbl.Enabled"), Boolean)
        Me.ManfPartNumLbl.Font = CType(resources.GetObject("ManfPartNumLbl.Font"), System.Drawing.Font)
        Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.ManfPartNumLbl.Image = CType(resources.GetObject("ManfPartNumLbl.Image"), System.Drawing.Image)
        Me.ManfPartNumLbl.ImageAlign = CType(resources.GetObject("ManfPartNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ManfPartNumLbl.ImageIndex = CType(resources.GetObject("ManfPartNumLbl.ImageIndex"), Integer)
        Me.ManfPartNumLbl.ImeMode = CType(resources.GetObject("ManfPartNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ManfPartNumLbl.Location = CType(resources.GetObject("ManfPartNumLbl.Location"), System.Drawing.Point)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.RightToLeft = CType(resources.GetObject("ManfPartNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ManfPartNumLbl.Size = CType(resources.GetObject("ManfPartNumLbl.Size"), System.Drawing.Size)
        Me.ManfPartNumLbl.TabIndex = CType(resources.GetObject("ManfPartNumLbl.TabIndex"), Integer)
        Me.ManfPartNumLbl.Text = resources.GetString("ManfPartNumLbl.Text")
        Me.ManfPartNumLbl.TextAlign = CType(resources.GetObject("ManfPartNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ManfPartNumLbl, resources.GetString("ManfPartNumLbl.ToolTip"))
        Me.ManfPartNumLbl.Visible = CType(resources.GetObject("ManfPartNumLbl.Visible"), Boolean)
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = resources.GetString("Label16.AccessibleDescription")
        Me.Label16.AccessibleName = resources.GetString("Label16.AccessibleName")
        Me.Label16.Anchor = CType(resources.GetObject("Label16.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = CType(resources.GetObject("Label16.AutoSize"), Boolean)
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Dock = CType(resources.GetObject("Label16.Dock"), System.Windows.Forms.DockStyle)
        Me.Label16.Enabled = CType(resources.GetObject("Label16.Enabled"), Boolean)
        Me.Label16.Font = CType(resources.GetObject("Label16.Font"), System.Drawing.Font)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = CType(resources.GetObject("Label16.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label16.ImageIndex = CType(resources.GetObject("Label16.ImageIndex"), Integer)
        Me.Label16.ImeMode = CType(resources.GetObject("Label16.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.Point)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = CType(resources.GetObject("Label16.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label16.Size = CType(resources.GetObject("Label16.Size"), System.Drawing.Size)
        Me.Label16.TabIndex = CType(resources.GetObject("Label16.TabIndex"), Integer)
        Me.Label16.Text = resources.GetString("Label16.Text")
        Me.Label16.TextAlign = CType(resources.GetObject("Label16.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        Me.Label16.Visible = CType(resources.GetObject("Label16.Visible"), Boolean)
        '
        'PartDescriptionLbl
        '
        Me.PartDescriptionLbl.AccessibleDescription = resources.GetString("PartDescriptionLbl.AccessibleDescription")
        Me.PartDescriptionLbl.AccessibleName = resources.GetString("PartDescriptionLbl.AccessibleName")
        Me.PartDescriptionLbl.Anchor = CType(resources.GetObject("PartDescriptionLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PartDescriptionLbl.AutoSize = CType(resources.GetObject("PartDescriptionLbl.AutoSize"), Boolean)
        Me.PartDescriptionLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PartDescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartDescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartDescriptionLbl.Dock = CType(resources.GetObject("PartDescriptionLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.PartDescriptionLbl.Enabled = CType(resources.GetObject("PartDescriptionLbl.Enabled"), Boolean)
        Me.PartDescriptionLbl.Font = CType(resources.GetObject("PartDescriptionLbl.Font"), System.Drawing.Font)
        Me.PartDescriptionLbl.ForeColor = System.Drawing.Color.Blue
        Me.PartDescriptionLbl.Image = CType(resources.GetObject("PartDescriptionLbl.Image"), System.Drawing.Image)
        Me.PartDescriptionLbl.ImageAlign = CType(resources.GetObject("PartDescriptionLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.PartDescriptionLbl.ImageIndex = CType(resources.GetObject("PartDescriptionLbl.ImageIndex"), Integer)
        Me.PartDescriptionLbl.ImeMode = CType(resources.GetObject("PartDescriptionLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PartDescriptionLbl.Location = CType(resources.GetObject("PartDescriptionLbl.Location"), System.Drawing.Point)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.PartDescriptionLbl.RightToLeft = CType(resources.GetObject("PartDescriptionLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PartDescriptionLbl.Size = CType(resources.GetObject("PartDescriptionLbl.Size"), System.Drawing.Size)
        Me.PartDescriptionLbl.TabIndex = CType(resources.GetObject("PartDescriptionLbl.TabIndex"), Integer)
        Me.PartDescriptionLbl.Text = resources.GetString("PartDescriptionLbl.Text")
        Me.PartDescriptionLbl.TextAlign = CType(resources.GetObject("PartDescriptionLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.PartDescriptionLbl, resources.GetString("PartDescriptionLbl.ToolTip"))
        Me.PartDescriptionLbl.Visible = CType(resources.GetObject("PartDescriptionLbl.Visible"), Boolean)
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
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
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
        'StockNumLbl
        '
        Me.StockNumLbl.AccessibleDescription = resources.GetString("StockNumLbl.AccessibleDescription")
        Me.StockNumLbl.AccessibleName = resources.GetString("StockNumLbl.AccessibleName")
        Me.StockNumLbl.Anchor = CType(resources.GetObject("StockNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StockNumLbl.AutoSize = CType(resources.GetObject("StockNumLbl.AutoSize"), Boolean)
        Me.StockNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StockNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumLbl.Dock = CType(resources.GetObject("StockNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.StockNumLbl.Enabled = CType(resources.GetObject("StockNumLbl.Enabled"), Boolean)
        Me.StockNumLbl.Font = CType(resources.GetObject("StockNumLbl.Font"), System.Drawing.Font)
        Me.StockNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.StockNumLbl.Image = CType(resources.GetObject("StockNumLbl.Image"), System.Drawing.Image)
        Me.StockNumLbl.ImageAlign = CType(resources.GetObject("StockNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.StockNumLbl.ImageIndex = CType(resources.GetObject("StockNumLbl.ImageIndex"), Integer)
        Me.StockNumLbl.ImeMode = CType(resources.GetObject("StockNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StockNumLbl.Location = CType(resources.GetObject("StockNumLbl.Location"), System.Drawing.Point)
        Me.StockNumLbl.Name = "StockNumLbl"
        Me.StockNumLbl.RightToLeft = CType(resources.GetObject("StockNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StockNumLbl.Size = CType(resources.GetObject("StockNumLbl.Size"), System.Drawing.Size)
        Me.StockNumLbl.TabIndex = CType(resources.GetObject("StockNumLbl.TabIndex"), Integer)
        Me.StockNumLbl.Text = resources.GetString("StockNumLbl.Text")
        Me.StockNumLbl.TextAlign = CType(resources.GetObject("StockNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.StockNumLbl, resources.GetString("StockNumLbl.ToolTip"))
        Me.StockNumLbl.Visible = CType(resources.GetObject("StockNumLbl.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = CType(resources.GetObject("Label11.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label11.ImageIndex = CType(resources.GetObject("Label11.ImageIndex"), Integer)
        Me.Label11.ImeMode = CType(resources.GetObject("Label11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.Point)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = CType(resources.GetObject("Label11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label11.Size = CType(resources.GetObject("Label11.Size"), System.Drawing.Size)
        Me.Label11.TabIndex = CType(resources.GetObject("Label11.TabIndex"), Integer)
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = CType(resources.GetObject("Label11.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'QtyToTransferTxt
        '
        Me.QtyToTransferTxt.AcceptsReturn = True
        Me.QtyToTransferTxt.AccessibleDescription = resources.GetString("QtyToTransferTxt.AccessibleDescription")
        Me.QtyToTransferTxt.AccessibleName = resources.GetString("QtyToTransferTxt.AccessibleName")
        Me.QtyToTransferTxt.Anchor = CType(resources.GetObject("QtyToTransferTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.QtyToTransferTxt.AutoSize = CType(resources.GetObject("QtyToTransferTxt.AutoSize"), Boolean)
        Me.QtyToTransferTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.QtyToTransferTxt.BackgroundImage = CType(resources.GetObject("QtyToTransferTxt.BackgroundImage"), System.Drawing.Image)
        Me.QtyToTransferTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QtyToTransferTxt.Dock = CType(resources.GetObject("QtyToTransferTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.QtyToTransferTxt.Enabled = CType(resources.GetObject("QtyToTransferTxt.Enabled"), Boolean)
        Me.QtyToTransferTxt.Font = CType(resources.GetObject("QtyToTransferTxt.Font"), System.Drawing.Font)
        Me.QtyToTransferTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyToTransferTxt.ImeMode = CType(resources.GetObject("QtyToTransferTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.QtyToTransferTxt.Location = CType(resources.GetObject("QtyToTransferTxt.Location"), System.Drawing.Point)
        Me.QtyToTransferTxt.MaxLength = CType(resources.GetObject("QtyToTransferTxt.MaxLength"), Integer)
        Me.QtyToTransferTxt.Multiline = CType(resources.GetObject("QtyToTransferTxt.Multiline"), Boolean)
        Me.QtyToTransferTxt.Name = "QtyToTransferTxt"
        Me.QtyToTransferTxt.PasswordChar = CType(resources.GetObject("QtyToTransferTxt.PasswordChar"), Char)
        Me.QtyToTransferTxt.RightToLeft = CType(resources.GetObject("QtyToTransferTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.QtyToTransferTxt.ScrollBars = CType(resources.GetObject("QtyToTransferTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.QtyToTransferTxt.Size = CType(resources.GetObject("QtyToTransferTxt.Size"), System.Drawing.Size)
        Me.QtyToTransferTxt.TabIndex = CType(resources.GetObject("QtyToTransferTxt.TabIndex"), Integer)
        Me.QtyToTransferTxt.Text = resources.GetString("QtyToTransferTxt.Text")
        Me.QtyToTransferTxt.TextAlign = CType(resources.GetObject("QtyToTransferTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.QtyToTransferTxt, resources.GetString("QtyToTransferTxt.ToolTip"))
        Me.QtyToTransferTxt.Visible = CType(resources.GetObject("QtyToTransferTxt.Visible"), Boolean)
        Me.QtyToTransferTxt.WordWrap = CType(resources.GetObject("QtyToTransferTxt.WordWrap"), Boolean)
        '
        'TransferCmd
        '
        Me.TransferCmd.AccessibleDescription = resources.GetString("TransferCmd.AccessibleDescription")
        Me.TransferCmd.AccessibleName = resources.GetString("TransferCmd.AccessibleName")
        Me.TransferCmd.Anchor = CType(resources.GetObject("TransferCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TransferCmd.BackColor = System.Drawing.SystemColors.Control
        Me.TransferCmd.BackgroundImage = CType(resources.GetObject("TransferCmd.BackgroundImage"), System.Drawing.Image)
        Me.TransferCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.TransferCmd.Dock = CType(resources.GetObject("TransferCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.TransferCmd.Enabled = CType(resources.GetObject("TransferCmd.Enabled"), Boolean)
        Me.TransferCmd.FlatStyle = CType(resources.GetObject("TransferCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.TransferCmd.Font = CType(resources.GetObject("TransferCmd.Font"), System.Drawing.Font)
        Me.TransferCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TransferCmd.Image = CType(resources.GetObject("TransferCmd.Image"), System.Drawing.Image)
        Me.TransferCmd.ImageAlign = CType(resources.GetObject("TransferCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.TransferCmd.ImageIndex = CType(resources.GetObject("TransferCmd.ImageIndex"), Integer)
        Me.TransferCmd.ImeMode = CType(resources.GetObject("TransferCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TransferCmd.Location = CType(resources.GetObject("TransferCmd.Location"), System.Drawing.Point)
        Me.TransferCmd.Name = "TransferCmd"
        Me.TransferCmd.RightToLeft = CType(resources.GetObject("TransferCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TransferCmd.Size = CType(resources.GetObject("TransferCmd.Size"), System.Drawing.Size)
        Me.TransferCmd.TabIndex = CType(resources.GetObject("TransferCmd.TabIndex"), Integer)
        Me.TransferCmd.Text = resources.GetString("TransferCmd.Text")
        Me.TransferCmd.TextAlign = CType(resources.GetObject("TransferCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.TransferCmd, resources.GetString("TransferCmd.ToolTip"))
        Me.TransferCmd.Visible = CType(resources.GetObject("TransferCmd.Visible"), Boolean)
        '
        'Frame1
        '
        Me.Frame1.AccessibleDescription = resources.GetString("Frame1.AccessibleDescription")
        Me.Frame1.AccessibleName = resources.GetString("Frame1.AccessibleName")
        Me.Frame1.Anchor = CType(resources.GetObject("Frame1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
        Me.Frame1.Controls.Add(Me.SourceMaxLbl)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.SourceMinQtyLbl)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.SourceBinLocationLbl)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.SourceQtyInStockLbl)
        Me.Frame1.Controls.Add(Me.Label2)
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
        'SourceMaxLbl
        '
        Me.SourceMaxLbl.AccessibleDescription = resources.GetString("SourceMaxLbl.AccessibleDescription")
        Me.SourceMaxLbl.AccessibleName = resources.GetString("SourceMaxLbl.AccessibleName")
        Me.SourceMaxLbl.Anchor = CType(resources.GetObject("SourceMaxLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SourceMaxLbl.AutoSize = CType(resources.GetObject("SourceMaxLbl.AutoSize"), Boolean)
        Me.SourceMaxLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SourceMaxLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SourceMaxLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SourceMaxLbl.Dock = CType(resources.GetObject("SourceMaxLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SourceMaxLbl.Enabled = CType(resources.GetObject("SourceMaxLbl.Enabled"), Boolean)
        Me.SourceMaxLbl.Font = CType(resources.GetObject("SourceMaxLbl.Font"), System.Drawing.Font)
        Me.SourceMaxLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SourceMaxLbl.Image = CType(resources.GetObject("SourceMaxLbl.Image"), System.Drawing.Image)
        Me.SourceMaxLbl.ImageAlign = CType(resources.GetObject("SourceMaxLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SourceMaxLbl.ImageIndex = CType(resources.GetObject("SourceMaxLbl.ImageIndex"), Integer)
        Me.SourceMaxLbl.ImeMode = CType(resources.GetObject("SourceMaxLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SourceMaxLbl.Location = CType(resources.GetObject("SourceMaxLbl.Location"), System.Drawing.Point)
        Me.SourceMaxLbl.Name = "SourceMaxLbl"
        Me.SourceMaxLbl.RightToLeft = CType(resources.GetObject("SourceMaxLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SourceMaxLbl.Size = CType(resources.GetObject("SourceMaxLbl.Size"), System.Drawing.Size)
        Me.SourceMaxLbl.TabIndex = CType(resources.GetObject("SourceMaxLbl.TabIndex"), Integer)
        Me.SourceMaxLbl.Text = resources.GetString("SourceMaxLbl.Text")
        Me.SourceMaxLbl.TextAlign = CType(resources.GetObject("SourceMaxLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SourceMaxLbl, resources.GetString("SourceMaxLbl.ToolTip"))
        Me.SourceMaxLbl.Visible = CType(resources.GetObject("SourceMaxLbl.Visible"), Boolean)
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
        'SourceMinQtyLbl
        '
        Me.SourceMinQtyLbl.AccessibleDescription = resources.GetString("SourceMinQtyLbl.AccessibleDescription")
        Me.SourceMinQtyLbl.AccessibleName = resources.GetString("SourceMinQtyLbl.AccessibleName")
        Me.SourceMinQtyLbl.Anchor = CType(resources.GetObject("SourceMinQtyLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SourceMinQtyLbl.AutoSize = CType(resources.GetObject("SourceMinQtyLbl.AutoSize"), Boolean)
        Me.SourceMinQtyLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SourceMinQtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SourceMinQtyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SourceMinQtyLbl.Dock = CType(resources.GetObject("SourceMinQtyLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SourceMinQtyLbl.Enabled = CType(resources.GetObject("SourceMinQtyLbl.Enabled"), Boolean)
        Me.SourceMinQtyLbl.Font = CType(resources.GetObject("SourceMinQtyLbl.Font"), System.Drawing.Font)
        Me.SourceMinQtyLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SourceMinQtyLbl.Image = CType(resources.GetObject("SourceMinQtyLbl.Image"), System.Drawing.Image)
        Me.SourceMinQtyLbl.ImageAlign = CType(resources.GetObject("SourceMinQtyLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SourceMinQtyLbl.ImageIndex = CType(resources.GetObject("SourceMinQtyLbl.ImageIndex"), Integer)
        Me.SourceMinQtyLbl.ImeMode = CType(resources.GetObject("SourceMinQtyLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SourceMinQtyLbl.Location = CType(resources.GetObject("SourceMinQtyLbl.Location"), System.Drawing.Point)
        Me.SourceMinQtyLbl.Name = "SourceMinQtyLbl"
        Me.SourceMinQtyLbl.RightToLeft = CType(resources.GetObject("SourceMinQtyLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SourceMinQtyLbl.Size = CType(resources.GetObject("SourceMinQtyLbl.Size"), System.Drawing.Size)
        Me.SourceMinQtyLbl.TabIndex = CType(resources.GetObject("SourceMinQtyLbl.TabIndex"), Integer)
        Me.SourceMinQtyLbl.Text = resources.GetString("SourceMinQtyLbl.Text")
        Me.SourceMinQtyLbl.TextAlign = CType(resources.GetObject("SourceMinQtyLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SourceMinQtyLbl, resources.GetString("SourceMinQtyLbl.ToolTip"))
        Me.SourceMinQtyLbl.Visible = CType(resources.GetObject("SourceMinQtyLbl.Visible"), Boolean)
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
        'SourceBinLocationLbl
        '
        Me.SourceBinLocationLbl.AccessibleDescription = resources.GetString("SourceBinLocationLbl.AccessibleDescription")
        Me.SourceBinLocationLbl.AccessibleName = resources.GetString("SourceBinLocationLbl.AccessibleName")
        Me.SourceBinLocationLbl.Anchor = CType(resources.GetObject("SourceBinLocationLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SourceBinLocationLbl.AutoSize = CType(resources.GetObject("SourceBinLocationLbl.AutoSize"), Boolean)
        Me.SourceBinLocationLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SourceBinLocationLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SourceBinLocationLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SourceBinLocationLbl.Dock = CType(resources.GetObject("SourceBinLocationLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SourceBinLocationLbl.Enabled = CType(resources.GetObject("SourceBinLocationLbl.Enabled"), Boolean)
        Me.SourceBinLocationLbl.Font = CType(resources.GetObject("SourceBinLocationLbl.Font"), System.Drawing.Font)
        Me.SourceBinLocationLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SourceBinLocationLbl.Image = CType(resources.GetObject("SourceBinLocationLbl.Image"), System.Drawing.Image)
        Me.SourceBinLocationLbl.ImageAlign = CType(resources.GetObject("SourceBinLocationLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SourceBinLocationLbl.ImageIndex = CType(resources.GetObject("SourceBinLocationLbl.ImageIndex"), Integer)
        Me.SourceBinLocationLbl.ImeMode = CType(resources.GetObject("SourceBinLocationLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SourceBinLocationLbl.Location = CType(resources.GetObject("SourceBinLocationLbl.Location"), System.Drawing.Point)
        Me.SourceBinLocationLbl.Name = "SourceBinLocationLbl"
        Me.SourceBinLocationLbl.RightToLeft = CType(resources.GetObject("SourceBinLocationLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SourceBinLocationLbl.Size = CType(resources.GetObject("SourceBinLocationLbl.Size"), System.Drawing.Size)
        Me.SourceBinLocationLbl.TabIndex = CType(resources.GetObject("SourceBinLocationLbl.TabIndex"), Integer)
        Me.SourceBinLocationLbl.Text = resources.GetString("SourceBinLocationLbl.Text")
        Me.SourceBinLocationLbl.TextAlign = CType(resources.GetObject("SourceBinLocationLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SourceBinLocationLbl, resources.GetString("SourceBinLocationLbl.ToolTip"))
        Me.SourceBinLocationLbl.Visible = CType(resources.GetObject("SourceBinLocationLbl.Visible"), Boolean)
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
        'SourceQtyInStockLbl
        '
        Me.SourceQtyInStockLbl.AccessibleDescription = resources.GetString("SourceQtyInStockLbl.AccessibleDescription")
        Me.SourceQtyInStockLbl.AccessibleName = resources.GetString("SourceQtyInStockLbl.AccessibleName")
        Me.SourceQtyInStockLbl.Anchor = CType(resources.GetObject("SourceQtyInStockLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SourceQtyInStockLbl.AutoSize = CType(resources.GetObject("SourceQtyInStockLbl.AutoSize"), Boolean)
        Me.SourceQtyInStockLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SourceQtyInStockLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SourceQtyInStockLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SourceQtyInStockLbl.Dock = CType(resources.GetObject("SourceQtyInStockLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SourceQtyInStockLbl.Enabled = CType(resources.GetObject("SourceQtyInStockLbl.Enabled"), Boolean)
        Me.SourceQtyInStockLbl.Font = CType(resources.GetObject("SourceQtyInStockLbl.Font"), System.Drawing.Font)
        Me.SourceQtyInStockLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SourceQtyInStockLbl.Image = CType(resources.GetObject("SourceQtyInStockLbl.Image"), System.Drawing.Image)
        Me.SourceQtyInStockLbl.ImageAlign = CType(resources.GetObject("SourceQtyInStockLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SourceQtyInStockLbl.ImageIndex = CType(resources.GetObject("SourceQtyInStockLbl.ImageIndex"), Integer)
        Me.SourceQtyInStockLbl.ImeMode = CType(resources.GetObject("SourceQtyInStockLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SourceQtyInStockLbl.Location = CType(resources.GetObject("SourceQtyInStockLbl.Location"), System.Drawing.Point)
        Me.SourceQtyInStockLbl.Name = "SourceQtyInStockLbl"
        Me.SourceQtyInStockLbl.RightToLeft = CType(resources.GetObject("SourceQtyInStockLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SourceQtyInStockLbl.Size = CType(resources.GetObject("SourceQtyInStockLbl.Size"), System.Drawing.Size)
        Me.SourceQtyInStockLbl.TabIndex = CType(resources.GetObject("SourceQtyInStockLbl.TabIndex"), Integer)
        Me.SourceQtyInStockLbl.Text = resources.GetString("SourceQtyInStockLbl.Text")
        Me.SourceQtyInStockLbl.TextAlign = CType(resources.GetObject("SourceQtyInStockLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SourceQtyInStockLbl, resources.GetString("SourceQtyInStockLbl.ToolTip"))
        Me.SourceQtyInStockLbl.Visible = CType(resources.GetObject("SourceQtyInStockLbl.Visible"), Boolean)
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
        'DestinationWarehouseCmb
        '
        Me.DestinationWarehouseCmb.AccessibleDescription = resources.GetString("DestinationWarehouseCmb.AccessibleDescription")
        Me.DestinationWarehouseCmb.AccessibleName = resources.GetString("DestinationWarehouseCmb.AccessibleName")
        Me.DestinationWarehouseCmb.Anchor = CType(resources.GetObject("DestinationWarehouseCmb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DestinationWarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DestinationWarehouseCmb.BackgroundImage = CType(resources.GetObject("DestinationWarehouseCmb.BackgroundImage"), System.Drawing.Image)
        Me.DestinationWarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.DestinationWarehouseCmb.Dock = CType(resources.GetObject("DestinationWarehouseCmb.Dock"), System.Windows.Forms.DockStyle)
        Me.DestinationWarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DestinationWarehouseCmb.Enabled = CType(resources.GetObject("DestinationWarehouseCmb.Enabled"), Boolean)
        Me.DestinationWarehouseCmb.Font = CType(resources.GetObject("DestinationWarehouseCmb.Font"), System.Drawing.Font)
        Me.DestinationWarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DestinationWarehouseCmb.ImeMode = CType(resources.GetObject("DestinationWarehouseCmb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DestinationWarehouseCmb.IntegralHeight = CType(resources.GetObject("DestinationWarehouseCmb.IntegralHeight"), Boolean)
        Me.DestinationWarehouseCmb.ItemHeight = CType(resources.GetObject("DestinationWarehouseCmb.ItemHeight"), Integer)
        Me.DestinationWarehouseCmb.Location = CType(resources.GetObject("DestinationWarehouseCmb.Location"), System.Drawing.Point)
        Me.DestinationWarehouseCmb.MaxDropDownItems = CType(resources.GetObject("DestinationWarehouseCmb.MaxDropDownItems"), Integer)
        Me.DestinationWarehouseCmb.MaxLength = CType(resources.GetObject("DestinationWarehouseCmb.MaxLength"), Integer)
        Me.DestinationWarehouseCmb.Name = "DestinationWarehouseCmb"
        Me.DestinationWarehouseCmb.RightToLeft = CType(resources.GetObject("DestinationWarehouseCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DestinationWarehouseCmb.Size = CType(resources.GetObject("DestinationWarehouseCmb.Size"), System.Drawing.Size)
        Me.DestinationWarehouseCmb.TabIndex = CType(resources.GetObject("DestinationWarehouseCmb.TabIndex"), Integer)
        Me.DestinationWarehouseCmb.Text = resources.GetString("DestinationWarehouseCmb.Text")
        Me.ToolTip1.SetToolTip(Me.DestinationWarehouseCmb, resources.GetString("DestinationWarehouseCmb.ToolTip"))
        Me.DestinationWarehouseCmb.Visible = CType(resources.GetObject("DestinationWarehouseCmb.Visible"), Boolean)
        '
        'SourceWarehouseCmb
        '
        Me.SourceWarehouseCmb.AccessibleDescription = resources.GetString("SourceWarehouseCmb.AccessibleDescription")
        Me.SourceWarehouseCmb.AccessibleName = resources.GetString("SourceWarehouseCmb.AccessibleName")
        Me.SourceWarehouseCmb.Anchor = CType(resources.GetObject("SourceWarehouseCmb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SourceWarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SourceWarehouseCmb.BackgroundImage = CType(resources.GetObject("SourceWarehouseCmb.BackgroundImage"), System.Drawing.Image)
        Me.SourceWarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.SourceWarehouseCmb.Dock = CType(resources.GetObject("SourceWarehouseCmb.Dock"), System.Windows.Forms.DockStyle)
        Me.SourceWarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SourceWarehouseCmb.Enabled = CType(resources.GetObject("SourceWarehouseCmb.Enabled"), Boolean)
        Me.SourceWarehouseCmb.Font = CType(resources.GetObject("SourceWarehouseCmb.Font"), System.Drawing.Font)
        Me.SourceWarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SourceWarehouseCmb.ImeMode = CType(resources.GetObject("SourceWarehouseCmb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SourceWarehouseCmb.IntegralHeight = CType(resources.GetObject("SourceWarehouseCmb.IntegralHeight"), Boolean)
        Me.SourceWarehouseCmb.ItemHeight = CType(resources.GetObject("SourceWarehouseCmb.ItemHeight"), Integer)
        Me.SourceWarehouseCmb.Location = CType(resources.GetObject("SourceWarehouseCmb.Location"), System.Drawing.Point)
        Me.SourceWarehouseCmb.MaxDropDownItems = CType(resources.GetObject("SourceWarehouseCmb.MaxDropDownItems"), Integer)
        Me.SourceWarehouseCmb.MaxLength = CType(resources.GetObject("SourceWarehouseCmb.MaxLength"), Integer)
        Me.SourceWarehouseCmb.Name = "SourceWarehouseCmb"
        Me.SourceWarehouseCmb.RightToLeft = CType(resources.GetObject("SourceWarehouseCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SourceWarehouseCmb.Size = CType(resources.GetObject("SourceWarehouseCmb.Size"), System.Drawing.Size)
        Me.SourceWarehouseCmb.TabIndex = CType(resources.GetObject("SourceWarehouseCmb.TabIndex"), Integer)
        Me.SourceWarehouseCmb.Text = resources.GetString("SourceWarehouseCmb.Text")
        Me.ToolTip1.SetToolTip(Me.SourceWarehouseCmb, resources.GetString("SourceWarehouseCmb.ToolTip"))
        Me.SourceWarehouseCmb.Visible = CType(resources.GetObject("SourceWarehouseCmb.Visible"), Boolean)
        '
        'DestinationWarehouseNameLbl
        '
        Me.DestinationWarehouseNameLbl.AccessibleDescription = resources.GetString("DestinationWarehouseNameLbl.AccessibleDescription")
        Me.DestinationWarehouseNameLbl.AccessibleName = resources.GetString("DestinationWarehouseNameLbl.AccessibleName")
        Me.DestinationWarehouseNameLbl.Anchor = CType(resources.GetObject("DestinationWarehouseNameLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DestinationWarehouseNameLbl.AutoSize = CType(resources.GetObject("DestinationWarehouseNameLbl.AutoSize"), Boolean)
        Me.DestinationWarehouseNameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.DestinationWarehouseNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DestinationWarehouseNameLbl.Dock = CType(resources.GetObject("DestinationWarehouseNameLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.DestinationWarehouseNameLbl.Enabled = CType(resources.GetObject("DestinationWarehouseNameLbl.Enabled"), Boolean)
        Me.DestinationWarehouseNameLbl.Font = CType(resources.GetObject("DestinationWarehouseNameLbl.Font"), System.Drawing.Font)
        Me.DestinationWarehouseNameLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DestinationWarehouseNameLbl.Image = CType(resources.GetObject("DestinationWarehouseNameLbl.Image"), System.Drawing.Image)
        Me.DestinationWarehouseNameLbl.ImageAlign = CType(resources.GetObject("DestinationWarehouseNameLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DestinationWarehouseNameLbl.ImageIndex = CType(resources.GetObject("DestinationWarehouseNameLbl.ImageIndex"), Integer)
        Me.DestinationWarehouseNameLbl.ImeMode = CType(resources.GetObject("DestinationWarehouseNameLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DestinationWarehouseNameLbl.Location = CType(resources.GetObject("DestinationWarehouseNameLbl.Location"), System.Drawing.Point)
        Me.DestinationWarehouseNameLbl.Name = "DestinationWarehouseNameLbl"
        Me.DestinationWarehouseNameLbl.RightToLeft = CType(resources.GetObject("DestinationWarehouseNameLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DestinationWarehouseNameLbl.Size = CType(resources.GetObject("DestinationWarehouseNameLbl.Size"), System.Drawing.Size)
        Me.DestinationWarehouseNameLbl.TabIndex = CType(resources.GetObject("DestinationWarehouseNameLbl.TabIndex"), Integer)
        Me.DestinationWarehouseNameLbl.Text = resources.GetString("DestinationWarehouseNameLbl.Text")
        Me.DestinationWarehouseNameLbl.TextAlign = CType(resources.GetObject("DestinationWarehouseNameLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DestinationWarehouseNameLbl, resources.GetString("DestinationWarehouseNameLbl.ToolTip"))
        Me.DestinationWarehouseNameLbl.Visible = CType(resources.GetObject("DestinationWarehouseNameLbl.Visible"), Boolean)
        '
        'SourceWarehouseNameLbl
        '
        Me.SourceWarehouseNameLbl.AccessibleDescription = resources.GetString("SourceWarehouseNameLbl.AccessibleDescription")
        Me.SourceWarehouseNameLbl.AccessibleName = resources.GetString("SourceWarehouseNameLbl.AccessibleName")
        Me.SourceWarehouseNameLbl.Anchor = CType(resources.GetObject("SourceWarehouseNameLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SourceWarehouseNameLbl.AutoSize = CType(resources.GetObject("SourceWarehouseNameLbl.AutoSize"), Boolean)
        Me.SourceWarehouseNameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SourceWarehouseNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SourceWarehouseNameLbl.Dock = CType(resources.GetObject("SourceWarehouseNameLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SourceWarehouseNameLbl.Enabled = CType(resources.GetObject("SourceWarehouseNameLbl.Enabled"), Boolean)
        Me.SourceWarehouseNameLbl.Font = CType(resources.GetObject("SourceWarehouseNameLbl.Font"), System.Drawing.Font)
        Me.SourceWarehouseNameLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SourceWarehouseNameLbl.Image = CType(resources.GetObject("SourceWarehouseNameLbl.Image"), System.Drawing.Image)
        Me.SourceWarehouseNameLbl.ImageAlign = CType(resources.GetObject("SourceWarehouseNameLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SourceWarehouseNameLbl.ImageIndex = CType(resources.GetObject("SourceWarehouseNameLbl.ImageIndex"), Integer)
        Me.SourceWarehouseNameLbl.ImeMode = CType(resources.GetObject("SourceWarehouseNameLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SourceWarehouseNameLbl.Location = CType(resources.GetObject("SourceWarehouseNameLbl.Location"), System.Drawing.Point)
        Me.SourceWarehouseNameLbl.Name = "SourceWarehouseNameLbl"
        Me.SourceWarehouseNameLbl.RightToLeft = CType(resources.GetObject("SourceWarehouseNameLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SourceWarehouseNameLbl.Size = CType(resources.GetObject("SourceWarehouseNameLbl.Size"), System.Drawing.Size)
        Me.SourceWarehouseNameLbl.TabIndex = CType(resources.GetObject("SourceWarehouseNameLbl.TabIndex"), Integer)
        Me.SourceWarehouseNameLbl.Text = resources.GetString("SourceWarehouseNameLbl.Text")
        Me.SourceWarehouseNameLbl.TextAlign = CType(resources.GetObject("SourceWarehouseNameLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SourceWarehouseNameLbl, resources.GetString("SourceWarehouseNameLbl.ToolTip"))
        Me.SourceWarehouseNameLbl.Visible = CType(resources.GetObject("SourceWarehouseNameLbl.Visible"), Boolean)
        '
        'QtyToTransferLbl
        '
        Me.QtyToTransferLbl.AccessibleDescription = resources.GetString("QtyToTransferLbl.AccessibleDescription")
        Me.QtyToTransferLbl.AccessibleName = resources.GetString("QtyToTransferLbl.AccessibleName")
        Me.QtyToTransferLbl.Anchor = CType(resources.GetObject("QtyToTransferLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.QtyToTransferLbl.AutoSize = CType(resources.GetObject("QtyToTransferLbl.AutoSize"), Boolean)
        Me.QtyToTransferLbl.BackColor = System.Drawing.SystemColors.Control
        Me.QtyToTransferLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyToTransferLbl.Dock = CType(resources.GetObject("QtyToTransferLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.QtyToTransferLbl.Enabled = CType(resources.GetObject("QtyToTransferLbl.Enabled"), Boolean)
        Me.QtyToTransferLbl.Font = CType(resources.GetObject("QtyToTransferLbl.Font"), System.Drawing.Font)
        Me.QtyToTransferLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QtyToTransferLbl.Image = CType(resources.GetObject("QtyToTransferLbl.Image"), System.Drawing.Image)
        Me.QtyToTransferLbl.ImageAlign = CType(resources.GetObject("QtyToTransferLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.QtyToTransferLbl.ImageIndex = CType(resources.GetObject("QtyToTransferLbl.ImageIndex"), Integer)
        Me.QtyToTransferLbl.ImeMode = CType(resources.GetObject("QtyToTransferLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.QtyToTransferLbl.Location = CType(resources.GetObject("QtyToTransferLbl.Location"), System.Drawing.Point)
        Me.QtyToTransferLbl.Name = "QtyToTransferLbl"
        Me.QtyToTransferLbl.RightToLeft = CType(resources.GetObject("QtyToTransferLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.QtyToTransferLbl.Size = CType(resources.GetObject("QtyToTransferLbl.Size"), System.Drawing.Size)
        Me.QtyToTransferLbl.TabIndex = CType(resources.GetObject("QtyToTransferLbl.TabIndex"), Integer)
        Me.QtyToTransferLbl.Text = resources.GetString("QtyToTransferLbl.Text")
        Me.QtyToTransferLbl.TextAlign = CType(resources.GetObject("QtyToTransferLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.QtyToTransferLbl, resources.GetString("QtyToTransferLbl.ToolTip"))
        Me.QtyToTransferLbl.Visible = CType(resources.GetObject("QtyToTransferLbl.Visible"), Boolean)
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
        'WarehouseLbl
        '
        Me.WarehouseLbl.AccessibleDescription = resources.GetString("WarehouseLbl.AccessibleDescription")
        Me.WarehouseLbl.AccessibleName = resources.GetString("WarehouseLbl.AccessibleName")
        Me.WarehouseLbl.Anchor = CType(resources.GetObject("WarehouseLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.WarehouseLbl.AutoSize = CType(resources.GetObject("WarehouseLbl.AutoSize"), Boolean)
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.Dock = CType(resources.GetObject("WarehouseLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.WarehouseLbl.Enabled = CType(resources.GetObject("WarehouseLbl.Enabled"), Boolean)
        Me.WarehouseLbl.Font = CType(resources.GetObject("WarehouseLbl.Font"), System.Drawing.Font)
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Image = CType(resources.GetObject("WarehouseLbl.Image"), System.Drawing.Image)
        Me.WarehouseLbl.ImageAlign = CType(resources.GetObject("WarehouseLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.WarehouseLbl.ImageIndex = CType(resources.GetObject("WarehouseLbl.ImageIndex"), Integer)
        Me.WarehouseLbl.ImeMode = CType(resources.GetObject("WarehouseLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.WarehouseLbl.Location = CType(resources.GetObject("WarehouseLbl.Location"), System.Drawing.Point)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.RightToLeft = CType(resources.GetObject("WarehouseLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.WarehouseLbl.Size = CType(resources.GetObject("WarehouseLbl.Size"), System.Drawing.Size)
        Me.WarehouseLbl.TabIndex = CType(resources.GetObject("WarehouseLbl.TabIndex"), Integer)
        Me.WarehouseLbl.Text = resources.GetString("WarehouseLbl.Text")
        Me.WarehouseLbl.TextAlign = CType(resources.GetObject("WarehouseLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.WarehouseLbl, resources.GetString("WarehouseLbl.ToolTip"))
        Me.WarehouseLbl.Visible = CType(resources.GetObject("WarehouseLbl.Visible"), Boolean)
        '
        'NameLbl
        '
        Me.NameLbl.AccessibleDescription = resources.GetString("NameLbl.AccessibleDescription")
        Me.NameLbl.AccessibleName = resources.GetString("NameLbl.AccessibleName")
        Me.NameLbl.Anchor = CType(resources.GetObject("NameLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NameLbl.AutoSize = CType(resources.GetObject("NameLbl.AutoSize"), Boolean)
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.Dock = CType(resources.GetObject("NameLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.NameLbl.Enabled = CType(resources.GetObject("NameLbl.Enabled"), Boolean)
        Me.NameLbl.Font = CType(resources.GetObject("NameLbl.Font"), System.Drawing.Font)
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Image = CType(resources.GetObject("NameLbl.Image"), System.Drawing.Image)
        Me.NameLbl.ImageAlign = CType(resources.GetObject("NameLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.NameLbl.ImageIndex = CType(resources.GetObject("NameLbl.ImageIndex"), Integer)
        Me.NameLbl.ImeMode = CType(resources.GetObject("NameLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NameLbl.Location = CType(resources.GetObject("NameLbl.Location"), System.Drawing.Point)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.RightToLeft = CType(resources.GetObject("NameLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NameLbl.Size = CType(resources.GetObject("NameLbl.Size"), System.Drawing.Size)
        Me.NameLbl.TabIndex = CType(resources.GetObject("NameLbl.TabIndex"), Integer)
        Me.NameLbl.Text = resources.GetString("NameLbl.Text")
        Me.NameLbl.TextAlign = CType(resources.GetObject("NameLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.NameLbl, resources.GetString("NameLbl.ToolTip"))
        Me.NameLbl.Visible = CType(resources.GetObject("NameLbl.Visible"), Boolean)
        '
        'DoubleClickLbl
        '
        Me.DoubleClickLbl.AccessibleDescription = resources.GetString("DoubleClickLbl.AccessibleDescription")
        Me.DoubleClickLbl.AccessibleName = resources.GetString("DoubleClickLbl.AccessibleName")
        Me.DoubleClickLbl.Anchor = CType(resources.GetObject("DoubleClickLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DoubleClickLbl.AutoSize = CType(resources.GetObject("DoubleClickLbl.AutoSize"), Boolean)
        Me.DoubleClickLbl.BackColor = System.Drawing.Color.White
        Me.DoubleClickLbl.Dock = CType(resources.GetObject("DoubleClickLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.DoubleClickLbl.Enabled = CType(resources.GetObject("DoubleClickLbl.Enabled"), Boolean)
        Me.DoubleClickLbl.Font = CType(resources.GetObject("DoubleClickLbl.Font"), System.Drawing.Font)
        Me.DoubleClickLbl.ForeColor = System.Drawing.Color.Red
        Me.DoubleClickLbl.Image = CType(resources.GetObject("DoubleClickLbl.Image"), System.Drawing.Image)
        Me.DoubleClickLbl.ImageAlign = CType(resources.GetObject("DoubleClickLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DoubleClickLbl.ImageIndex = CType(resources.GetObject("DoubleClickLbl.ImageIndex"), Integer)
        Me.DoubleClickLbl.ImeMode = CType(resources.GetObject("DoubleClickLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DoubleClickLbl.Location = CType(resources.GetObject("DoubleClickLbl.Location"), System.Drawing.Point)
        Me.DoubleClickLbl.Name = "DoubleClickLbl"
        Me.DoubleClickLbl.RightToLeft = CType(resources.GetObject("DoubleClickLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DoubleClickLbl.Size = CType(resources.GetObject("DoubleClickLbl.Size"), System.Drawing.Size)
        Me.DoubleClickLbl.TabIndex = CType(resources.GetObject("DoubleClickLbl.TabIndex"), Integer)
        Me.DoubleClickLbl.Text = resources.GetString("DoubleClickLbl.Text")
        Me.DoubleClickLbl.TextAlign = CType(resources.GetObject("DoubleClickLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.DoubleClickLbl, resources.GetString("DoubleClickLbl.ToolTip"))
        Me.DoubleClickLbl.Visible = CType(resources.GetObject("DoubleClickLbl.Visible"), Boolean)
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = resources.GetString("Label36.AccessibleDescription")
        Me.Label36.AccessibleName = resources.GetString("Label36.AccessibleName")
        Me.Label36.Anchor = CType(resources.GetObject("Label36.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = CType(resources.GetObject("Label36.AutoSize"), Boolean)
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Dock = CType(resources.GetObject("Label36.Dock"), System.Windows.Forms.DockStyle)
        Me.Label36.Enabled = CType(resources.GetObject("Label36.Enabled"), Boolean)
        Me.Label36.Font = CType(resources.GetObject("Label36.Font"), System.Drawing.Font)
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Image = CType(resources.GetObject("Label36.Image"), System.Drawing.Image)
        Me.Label36.ImageAlign = CType(resources.GetObject("Label36.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label36.ImageIndex = CType(resources.GetObject("Label36.ImageIndex"), Integer)
        Me.Label36.ImeMode = CType(resources.GetObject("Label36.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label36.Location = CType(resources.GetObject("Label36.Location"), System.Drawing.Point)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = CType(resources.GetObject("Label36.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label36.Size = CType(resources.GetObject("Label36.Size"), System.Drawing.Size)
        Me.Label36.TabIndex = CType(resources.GetObject("Label36.TabIndex"), Integer)
        Me.Label36.Text = resources.GetString("Label36.Text")
        Me.Label36.TextAlign = CType(resources.GetObject("Label36.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        Me.Label36.Visible = CType(resources.GetObject("Label36.Visible"), Boolean)
        '
        'PoNumLst
        '
        Me.PoNumLst.AccessibleDescription = resources.GetString("PoNumLst.AccessibleDescription")
        Me.PoNumLst.AccessibleName = resources.GetString("PoNumLst.AccessibleName")
        Me.PoNumLst.Anchor = CType(resources.GetObject("PoNumLst.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PoNumLst.BackColor = System.Drawing.SystemColors.Window
        Me.PoNumLst.BackgroundImage = CType(resources.GetObject("PoNumLst.BackgroundImage"), System.Drawing.Image)
        Me.PoNumLst.ColumnWidth = CType(resources.GetObject("PoNumLst.ColumnWidth"), Integer)
        Me.PoNumLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoNumLst.Dock = CType(resources.GetObject("PoNumLst.Dock"), System.Windows.Forms.DockStyle)
        Me.PoNumLst.Enabled = CType(resources.GetObject("PoNumLst.Enabled"), Boolean)
        Me.PoNumLst.Font = CType(resources.GetObject("PoNumLst.Font"), System.Drawing.Font)
        Me.PoNumLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoNumLst.HorizontalExtent = CType(resources.GetObject("PoNumLst.HorizontalExtent"), Integer)
        Me.PoNumLst.HorizontalScrollbar = CType(resources.GetObject("PoNumLst.HorizontalScrollbar"), Boolean)
        Me.PoNumLst.ImeMode = CType(resources.GetObject("PoNumLst.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PoNumLst.IntegralHeight = CType(resources.GetObject("PoNumLst.IntegralHeight"), Boolean)
        Me.PoNumLst.ItemHeight = CType(resources.GetObject("PoNumLst.ItemHeight"), Integer)
        Me.PoNumLst.Location = CType(resources.GetObject("PoNumLst.Location"), System.Drawing.Point)
        Me.PoNumLst.Name = "PoNumLst"
        Me.PoNumLst.RightToLeft = CType(resources.GetObject("PoNumLst.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PoNumLst.ScrollAlwaysVisible = CType(resources.GetObject("PoNumLst.ScrollAlwaysVisible"), Boolean)
        Me.PoNumLst.Size = CType(resources.GetObject("PoNumLst.Size"), System.Drawing.Size)
        Me.PoNumLst.TabIndex = CType(resources.GetObject("PoNumLst.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.PoNumLst, resources.GetString("PoNumLst.ToolTip"))
        Me.PoNumLst.Visible = CType(resources.GetObject("PoNumLst.Visible"), Boolean)
        '
        'RefineCmd
        '
        Me.RefineCmd.AccessibleDescription = resources.GetString("RefineCmd.AccessibleDescription")
        Me.RefineCmd.AccessibleName = resources.GetString("RefineCmd.AccessibleName")
        Me.RefineCmd.Anchor = CType(resources.GetObject("RefineCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RefineCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RefineCmd.BackgroundImage = CType(resources.GetObject("RefineCmd.BackgroundImage"), System.Drawing.Image)
        Me.RefineCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RefineCmd.Dock = CType(resources.GetObject("RefineCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.RefineCmd.Enabled = CType(resources.GetObject("RefineCmd.Enabled"), Boolean)
        Me.RefineCmd.FlatStyle = CType(resources.GetObject("RefineCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RefineCmd.Font = CType(resources.GetObject("RefineCmd.Font"), System.Drawing.Font)
        Me.RefineCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefineCmd.Image = CType(resources.GetObject("RefineCmd.Image"), System.Drawing.Image)
        Me.RefineCmd.ImageAlign = CType(resources.GetObject("RefineCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RefineCmd.ImageIndex = CType(resources.GetObject("RefineCmd.ImageIndex"), Integer)
        Me.RefineCmd.ImeMode = CType(resources.GetObject("RefineCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RefineCmd.Location = CType(resources.GetObject("RefineCmd.Location"), System.Drawing.Point)
        Me.RefineCmd.Name = "RefineCmd"
        Me.RefineCmd.RightToLeft = CType(resources.GetObject("RefineCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RefineCmd.Size = CType(resources.GetObject("RefineCmd.Size"), System.Drawing.Size)
        Me.RefineCmd.TabIndex = CType(resources.GetObject("RefineCmd.TabIndex"), Integer)
        Me.RefineCmd.Text = resources.GetString("RefineCmd.Text")
        Me.RefineCmd.TextAlign = CType(resources.GetObject("RefineCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.RefineCmd, resources.GetString("RefineCmd.ToolTip"))
        Me.RefineCmd.Visible = CType(resources.GetObject("RefineCmd.Visible"), Boolean)
        '
        'SearchByFrame
        '
        Me.SearchByFrame.AccessibleDescription = resources.GetString("SearchByFrame.AccessibleDescription")
        Me.SearchByFrame.AccessibleName = resources.GetString("SearchByFrame.AccessibleName")
        Me.SearchByFrame.Anchor = CType(resources.GetObject("SearchByFrame.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SearchByFrame.BackgroundImage = CType(resources.GetObject("SearchByFrame.BackgroundImage"), System.Drawing.Image)
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.SearchByFrame.Controls.Add(Me.CategoryOpt)
        Me.SearchByFrame.Controls.Add(Me.UsageLocationOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNumOpt)
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SearchByFrame.Dock = CType(resources.GetObject("SearchByFrame.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchByFrame.Enabled = CType(resources.GetObject("SearchByFrame.Enabled"), Boolean)
        Me.SearchByFrame.Font = CType(resources.GetObject("SearchByFrame.Font"), System.Drawing.Font)
        Me.SearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchByFrame.ImeMode = CType(resources.GetObject("SearchByFrame.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchByFrame.Location = CType(resources.GetObject("SearchByFrame.Location"), System.Drawing.Point)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.RightToLeft = CType(resources.GetObject("SearchByFrame.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchByFrame.Size = CType(resources.GetObject("SearchByFrame.Size"), System.Drawing.Size)
        Me.SearchByFrame.TabIndex = CType(resources.GetObject("SearchByFrame.TabIndex"), Integer)
        Me.SearchByFrame.TabStop = False
        Me.SearchByFrame.Text = resources.GetString("SearchByFrame.Text")
        Me.ToolTip1.SetToolTip(Me.SearchByFrame, resources.GetString("SearchByFrame.ToolTip"))
        Me.SearchByFrame.Visible = CType(resources.GetObject("SearchByFrame.Visible"), Boolean)
        '
        'PartNameOpt
        '
        Me.PartNameOpt.AccessibleDescription = resources.GetString("PartNameOpt.AccessibleDescription")
        Me.PartNameOpt.AccessibleName = resources.GetString("PartNameOpt.AccessibleName")
        Me.PartNameOpt.Anchor = CType(resources.GetObject("PartNameOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PartNameOpt.Appearance = CType(resources.GetObject("PartNameOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.PartNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PartNameOpt.BackgroundImage = CType(resources.GetObject("PartNameOpt.BackgroundImage"), System.Drawing.Image)
        Me.PartNameOpt.CheckAlign = CType(resources.GetObject("PartNameOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.PartNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartNameOpt.Dock = CType(resources.GetObject("PartNameOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.PartNameOpt.Enabled = CType(resources.GetObject("PartNameOpt.Enabled"), Boolean)
        Me.PartNameOpt.FlatStyle = CType(resources.GetObject("PartNameOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.PartNameOpt.Font = CType(resources.GetObject("PartNameOpt.Font"), System.Drawing.Font)
        Me.PartNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartNameOpt.Image = CType(resources.GetObject("PartNameOpt.Image"), System.Drawing.Image)
        Me.PartNameOpt.ImageAlign = CType(resources.GetObject("PartNameOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.PartNameOpt.ImageIndex = CType(resources.GetObject("PartNameOpt.ImageIndex"), Integer)
        Me.PartNameOpt.ImeMode = CType(resources.GetObject("PartNameOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PartNameOpt.Location = CType(resources.GetObject("PartNameOpt.Location"), System.Drawing.Point)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.RightToLeft = CType(resources.GetObject("PartNameOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PartNameOpt.Size = CType(resources.GetObject("PartNameOpt.Size"), System.Drawing.Size)
        Me.PartNameOpt.TabIndex = CType(resources.GetObject("PartNameOpt.TabIndex"), Integer)
        Me.PartNameOpt.TabStop = True
        Me.PartNameOpt.Text = resources.GetString("PartNameOpt.Text")
        Me.PartNameOpt.TextAlign = CType(resources.GetObject("PartNameOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.PartNameOpt, resources.GetString("PartNameOpt.ToolTip"))
        Me.PartNameOpt.Visible = CType(resources.GetObject("PartNameOpt.Visible"), Boolean)
        '
        'ManfNameOpt
        '
        Me.ManfNameOpt.AccessibleDescription = resources.GetString("ManfNameOpt.AccessibleDescription")
        Me.ManfNameOpt.AccessibleName = resources.GetString("ManfNameOpt.AccessibleName")
        Me.ManfNameOpt.Anchor = CType(resources.GetObject("ManfNameOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ManfNameOpt.Appearance = CType(resources.GetObject("ManfNameOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.ManfNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNameOpt.BackgroundImage = CType(resources.GetObject("ManfNameOpt.BackgroundImage"), System.Drawing.Image)
        Me.ManfNameOpt.CheckAlign = CType(resources.GetObject("ManfNameOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ManfNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameOpt.Dock = CType(resources.GetObject("ManfNameOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.ManfNameOpt.Enabled = CType(resources.GetObject("ManfNameOpt.Enabled"), Boolean)
        Me.ManfNameOpt.FlatStyle = CType(resources.GetObject("ManfNameOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ManfNameOpt.Font = CType(resources.GetObject("ManfNameOpt.Font"), System.Drawing.Font)
        Me.ManfNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNameOpt.Image = CType(resources.GetObject("ManfNameOpt.Image"), System.Drawing.Image)
        Me.ManfNameOpt.ImageAlign = CType(resources.GetObject("ManfNameOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ManfNameOpt.ImageIndex = CType(resources.GetObject("ManfNameOpt.ImageIndex"), Integer)
        Me.ManfNameOpt.ImeMode = CType(resources.GetObject("ManfNameOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ManfNameOpt.Location = CType(resources.GetObject("ManfNameOpt.Location"), System.Drawing.Point)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.RightToLeft = CType(resources.GetObject("ManfNameOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ManfNameOpt.Size = CType(resources.GetObject("ManfNameOpt.Size"), System.Drawing.Size)
        Me.ManfNameOpt.TabIndex = CType(resources.GetObject("ManfNameOpt.TabIndex"), Integer)
        Me.ManfNameOpt.TabStop = True
        Me.ManfNameOpt.Text = resources.GetString("ManfNameOpt.Text")
        Me.ManfNameOpt.TextAlign = CType(resources.GetObject("ManfNameOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ManfNameOpt, resources.GetString("ManfNameOpt.ToolTip"))
        Me.ManfNameOpt.Visible = CType(resources.GetObject("ManfNameOpt.Visible"), Boolean)
        '
        'ManfNumOpt
        '
        Me.ManfNumOpt.AccessibleDescription = resources.GetString("ManfNumOpt.AccessibleDescription")
        Me.ManfNumOpt.AccessibleName = resources.GetString("ManfNumOpt.AccessibleName")
        Me.ManfNumOpt.Anchor = CType(resources.GetObject("ManfNumOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ManfNumOpt.Appearance = CType(resources.GetObject("ManfNumOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.ManfNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfNumOpt.BackgroundImage = CType(resources.GetObject("ManfNumOpt.BackgroundImage"), System.Drawing.Image)
        Me.ManfNumOpt.CheckAlign = CType(resources.GetObject("ManfNumOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ManfNumOpt.Checked = True
        Me.ManfNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNumOpt.Dock = CType(resources.GetObject("ManfNumOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.ManfNumOpt.Enabled = CType(resources.GetObject("ManfNumOpt.Enabled"), Boolean)
        Me.ManfNumOpt.FlatStyle = CType(resources.GetObject("ManfNumOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ManfNumOpt.Font = CType(resources.GetObject("ManfNumOpt.Font"), System.Drawing.Font)
        Me.ManfNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfNumOpt.Image = CType(resources.GetObject("ManfNumOpt.Image"), System.Drawing.Image)
        Me.ManfNumOpt.ImageAlign = CType(resources.GetObject("ManfNumOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ManfNumOpt.ImageIndex = CType(resources.GetObject("ManfNumOpt.ImageIndex"), Integer)
        Me.ManfNumOpt.ImeMode = CType(resources.GetObject("ManfNumOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ManfNumOpt.Location = CType(resources.GetObject("ManfNumOpt.Location"), System.Drawing.Point)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.RightToLeft = CType(resources.GetObject("ManfNumOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ManfNumOpt.Size = CType(resources.GetObject("ManfNumOpt.Size"), System.Drawing.Size)
        Me.ManfNumOpt.TabIndex = CType(resources.GetObject("ManfNumOpt.TabIndex"), Integer)
        Me.ManfNumOpt.TabStop = True
        Me.ManfNumOpt.Text = resources.GetString("ManfNumOpt.Text")
        Me.ManfNumOpt.TextAlign = CType(resources.GetObject("ManfNumOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ManfNumOpt, resources.GetString("ManfNumOpt.ToolTip"))
        Me.ManfNumOpt.Visible = CType(resources.GetObject("ManfNumOpt.Visible"), Boolean)
        '
        'StockNumOpt
        '
        Me.StockNumOpt.AccessibleDescription = resources.GetString("StockNumOpt.AccessibleDescription")
        Me.StockNumOpt.AccessibleName = resources.GetString("StockNumOpt.AccessibleName")
        Me.StockNumOpt.Anchor = CType(resources.GetObject("StockNumOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StockNumOpt.Appearance = CType(resources.GetObject("StockNumOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumOpt.BackgroundImage = CType(resources.GetObject("StockNumOpt.BackgroundImage"), System.Drawing.Image)
        Me.StockNumOpt.CheckAlign = CType(resources.GetObject("StockNumOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.Dock = CType(resources.GetObject("StockNumOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.StockNumOpt.Enabled = CType(resources.GetObject("StockNumOpt.Enabled"), Boolean)
        Me.StockNumOpt.FlatStyle = CType(resources.GetObject("StockNumOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.StockNumOpt.Font = CType(resources.GetObject("StockNumOpt.Font"), System.Drawing.Font)
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Image = CType(resources.GetObject("StockNumOpt.Image"), System.Drawing.Image)
        Me.StockNumOpt.ImageAlign = CType(resources.GetObject("StockNumOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.StockNumOpt.ImageIndex = CType(resources.GetObject("StockNumOpt.ImageIndex"), Integer)
        Me.StockNumOpt.ImeMode = CType(resources.GetObject("StockNumOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StockNumOpt.Location = CType(resources.GetObject("StockNumOpt.Location"), System.Drawing.Point)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.RightToLeft = CType(resources.GetObject("StockNumOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StockNumOpt.Size = CType(resources.GetObject("StockNumOpt.Size"), System.Drawing.Size)
        Me.StockNumOpt.TabIndex = CType(resources.GetObject("StockNumOpt.TabIndex"), Integer)
        Me.StockNumOpt.TabStop = True
        Me.StockNumOpt.Text = resources.GetString("StockNumOpt.Text")
        Me.StockNumOpt.TextAlign = CType(resources.GetObject("StockNumOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.StockNumOpt, resources.GetString("StockNumOpt.ToolTip"))
        Me.StockNumOpt.Visible = CType(resources.GetObject("StockNumOpt.Visible"), Boolean)
        '
        'CategoryOpt
        '
        Me.CategoryOpt.AccessibleDescription = resources.GetString("CategoryOpt.AccessibleDescription")
        Me.CategoryOpt.AccessibleName = resources.GetString("CategoryOpt.AccessibleName")
        Me.CategoryOpt.Anchor = CType(resources.GetObject("CategoryOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CategoryOpt.Appearance = CType(resources.GetObject("CategoryOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.CategoryOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CategoryOpt.BackgroundImage = CType(resources.GetObject("CategoryOpt.BackgroundImage"), System.Drawing.Image)
        Me.CategoryOpt.CheckAlign = CType(resources.GetObject("CategoryOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CategoryOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryOpt.Dock = CType(resources.GetObject("CategoryOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.CategoryOpt.Enabled = CType(resources.GetObject("CategoryOpt.Enabled"), Boolean)
        Me.CategoryOpt.FlatStyle = CType(resources.GetObject("CategoryOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CategoryOpt.Font = CType(resources.GetObject("CategoryOpt.Font"), System.Drawing.Font)
        Me.CategoryOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoryOpt.Image = CType(resources.GetObject("CategoryOpt.Image"), System.Drawing.Image)
        Me.CategoryOpt.ImageAlign = CType(resources.GetObject("CategoryOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CategoryOpt.ImageIndex = CType(resources.GetObject("CategoryOpt.ImageIndex"), Integer)
        Me.CategoryOpt.ImeMode = CType(resources.GetObject("CategoryOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CategoryOpt.Location = CType(resources.GetObject("CategoryOpt.Location"), System.Drawing.Point)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.RightToLeft = CType(resources.GetObject("CategoryOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CategoryOpt.Size = CType(resources.GetObject("CategoryOpt.Size"), System.Drawing.Size)
        Me.CategoryOpt.TabIndex = CType(resources.GetObject("CategoryOpt.TabIndex"), Integer)
        Me.CategoryOpt.TabStop = True
        Me.CategoryOpt.Text = resources.GetString("CategoryOpt.Text")
        Me.CategoryOpt.TextAlign = CType(resources.GetObject("CategoryOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CategoryOpt, resources.GetString("CategoryOpt.ToolTip"))
        Me.CategoryOpt.Visible = CType(resources.GetObject("CategoryOpt.Visible"), Boolean)
        '
        'UsageLocationOpt
        '
        Me.UsageLocationOpt.AccessibleDescription = resources.GetString("UsageLocationOpt.AccessibleDescription")
        Me.UsageLocationOpt.AccessibleName = resources.GetString("UsageLocationOpt.AccessibleName")
        Me.UsageLocationOpt.Anchor = CType(resources.GetObject("UsageLocationOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.UsageLocationOpt.Appearance = CType(resources.GetObject("UsageLocationOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.UsageLocationOpt.BackColor = System.Drawing.SystemColors.Control
        Me.UsageLocationOpt.BackgroundImage = CType(resources.GetObject("UsageLocationOpt.BackgroundImage"), System.Drawing.Image)
        Me.UsageLocationOpt.CheckAlign = CType(resources.GetObject("UsageLocationOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.UsageLocationOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageLocationOpt.Dock = CType(resources.GetObject("UsageLocationOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.UsageLocationOpt.Enabled = CType(resources.GetObject("UsageLocationOpt.Enabled"), Boolean)
        Me.UsageLocationOpt.FlatStyle = CType(resources.GetObject("UsageLocationOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.UsageLocationOpt.Font = CType(resources.GetObject("UsageLocationOpt.Font"), System.Drawing.Font)
        Me.UsageLocationOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageLocationOpt.Image = CType(resources.GetObject("UsageLocationOpt.Image"), System.Drawing.Image)
        Me.UsageLocationOpt.ImageAlign = CType(resources.GetObject("UsageLocationOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.UsageLocationOpt.ImageIndex = CType(resources.GetObject("UsageLocationOpt.ImageIndex"), Integer)
        Me.UsageLocationOpt.ImeMode = CType(resources.GetObject("UsageLocationOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.UsageLocationOpt.Location = CType(resources.GetObject("UsageLocationOpt.Location"), System.Drawing.Point)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.RightToLeft = CType(resources.GetObject("UsageLocationOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.UsageLocationOpt.Size = CType(resources.GetObject("UsageLocationOpt.Size"), System.Drawing.Size)
        Me.UsageLocationOpt.TabIndex = CType(resources.GetObject("UsageLocationOpt.TabIndex"), Integer)
        Me.UsageLocationOpt.TabStop = True
        Me.UsageLocationOpt.Text = resources.GetString("UsageLocationOpt.Text")
        Me.UsageLocationOpt.TextAlign = CType(resources.GetObject("UsageLocationOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.UsageLocationOpt, resources.GetString("UsageLocationOpt.ToolTip"))
        Me.UsageLocationOpt.Visible = CType(resources.GetObject("UsageLocationOpt.Visible"), Boolean)
        '
        'SupplierNumOpt
        '
        Me.SupplierNumOpt.AccessibleDescription = resources.GetString("SupplierNumOpt.AccessibleDescription")
        Me.SupplierNumOpt.AccessibleName = resources.GetString("SupplierNumOpt.AccessibleName")
        Me.SupplierNumOpt.Anchor = CType(resources.GetObject("SupplierNumOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SupplierNumOpt.Appearance = CType(resources.GetObject("SupplierNumOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.SupplierNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNumOpt.BackgroundImage = CType(resources.GetObject("SupplierNumOpt.BackgroundImage"), System.Drawing.Image)
        Me.SupplierNumOpt.CheckAlign = CType(resources.GetObject("SupplierNumOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNumOpt.Dock = CType(resources.GetObject("SupplierNumOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.SupplierNumOpt.Enabled = CType(resources.GetObject("SupplierNumOpt.Enabled"), Boolean)
        Me.SupplierNumOpt.FlatStyle = CType(resources.GetObject("SupplierNumOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SupplierNumOpt.Font = CType(resources.GetObject("SupplierNumOpt.Font"), System.Drawing.Font)
        Me.SupplierNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNumOpt.Image = CType(resources.GetObject("SupplierNumOpt.Image"), System.Drawing.Image)
        Me.SupplierNumOpt.ImageAlign = CType(resources.GetObject("SupplierNumOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNumOpt.ImageIndex = CType(resources.GetObject("SupplierNumOpt.ImageIndex"), Integer)
        Me.SupplierNumOpt.ImeMode = CType(resources.GetObject("SupplierNumOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SupplierNumOpt.Location = CType(resources.GetObject("SupplierNumOpt.Location"), System.Drawing.Point)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.RightToLeft = CType(resources.GetObject("SupplierNumOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SupplierNumOpt.Size = CType(resources.GetObject("SupplierNumOpt.Size"), System.Drawing.Size)
        Me.SupplierNumOpt.TabIndex = CType(resources.GetObject("SupplierNumOpt.TabIndex"), Integer)
        Me.SupplierNumOpt.TabStop = True
        Me.SupplierNumOpt.Text = resources.GetString("SupplierNumOpt.Text")
        Me.SupplierNumOpt.TextAlign = CType(resources.GetObject("SupplierNumOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SupplierNumOpt, resources.GetString("SupplierNumOpt.ToolTip"))
        Me.SupplierNumOpt.Visible = CType(resources.GetObject("SupplierNumOpt.Visible"), Boolean)
        '
        'SupplierNameOpt
        '
        Me.SupplierNameOpt.AccessibleDescription = resources.GetString("SupplierNameOpt.AccessibleDescription")
        Me.SupplierNameOpt.AccessibleName = resources.GetString("SupplierNameOpt.AccessibleName")
        Me.SupplierNameOpt.Anchor = CType(resources.GetObject("SupplierNameOpt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SupplierNameOpt.Appearance = CType(resources.GetObject("SupplierNameOpt.Appearance"), System.Windows.Forms.Appearance)
        Me.SupplierNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SupplierNameOpt.BackgroundImage = CType(resources.GetObject("SupplierNameOpt.BackgroundImage"), System.Drawing.Image)
        Me.SupplierNameOpt.CheckAlign = CType(resources.GetObject("SupplierNameOpt.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SupplierNameOpt.Dock = CType(resources.GetObject("SupplierNameOpt.Dock"), System.Windows.Forms.DockStyle)
        Me.SupplierNameOpt.Enabled = CType(resources.GetObject("SupplierNameOpt.Enabled"), Boolean)
        Me.SupplierNameOpt.FlatStyle = CType(resources.GetObject("SupplierNameOpt.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SupplierNameOpt.Font = CType(resources.GetObject("SupplierNameOpt.Font"), System.Drawing.Font)
        Me.SupplierNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SupplierNameOpt.Image = CType(resources.GetObject("SupplierNameOpt.Image"), System.Drawing.Image)
        Me.SupplierNameOpt.ImageAlign = CType(resources.GetObject("SupplierNameOpt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SupplierNameOpt.ImageIndex = CType(resources.GetObject("SupplierNameOpt.ImageIndex"), Integer)
        Me.SupplierNameOpt.ImeMode = CType(resources.GetObject("SupplierNameOpt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SupplierNameOpt.Location = CType(resources.GetObject("SupplierNameOpt.Location"), System.Drawing.Point)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.RightToLeft = CType(resources.GetObject("SupplierNameOpt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SupplierNameOpt.Size = CType(resources.GetObject("SupplierNameOpt.Size"), System.Drawing.Size)
        Me.SupplierNameOpt.TabIndex = CType(resources.GetObject("SupplierNameOpt.TabIndex"), Integer)
        Me.SupplierNameOpt.TabStop = True
        Me.SupplierNameOpt.Text = resources.GetString("SupplierNameOpt.Text")
        Me.SupplierNameOpt.TextAlign = CType(resources.GetObject("SupplierNameOpt.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SupplierNameOpt, resources.GetString("SupplierNameOpt.ToolTip"))
        Me.SupplierNameOpt.Visible = CType(resources.GetObject("SupplierNameOpt.Visible"), Boolean)
        '
        'SearchLst
        '
        Me.SearchLst.AccessibleDescription = resources.GetString("SearchLst.AccessibleDescription")
        Me.SearchLst.AccessibleName = resources.GetString("SearchLst.AccessibleName")
        Me.SearchLst.Anchor = CType(resources.GetObject("SearchLst.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst.BackgroundImage = CType(resources.GetObject("SearchLst.BackgroundImage"), System.Drawing.Image)
        Me.SearchLst.ColumnWidth = CType(resources.GetObject("SearchLst.ColumnWidth"), Integer)
        Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst.Dock = CType(resources.GetObject("SearchLst.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchLst.Enabled = CType(resources.GetObject("SearchLst.Enabled"), Boolean)
        Me.SearchLst.Font = CType(resources.GetObject("SearchLst.Font"), System.Drawing.Font)
        Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst.HorizontalExtent = CType(resources.GetObject("SearchLst.HorizontalExtent"), Integer)
        Me.SearchLst.HorizontalScrollbar = CType(resources.GetObject("SearchLst.HorizontalScrollbar"), Boolean)
        Me.SearchLst.ImeMode = CType(resources.GetObject("SearchLst.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchLst.IntegralHeight = CType(resources.GetObject("SearchLst.IntegralHeight"), Boolean)
        Me.SearchLst.ItemHeight = CType(resources.GetObject("SearchLst.ItemHeight"), Integer)
        Me.SearchLst.Location = CType(resources.GetObject("SearchLst.Location"), System.Drawing.Point)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.RightToLeft = CType(resources.GetObject("SearchLst.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchLst.ScrollAlwaysVisible = CType(resources.GetObject("SearchLst.ScrollAlwaysVisible"), Boolean)
        Me.SearchLst.Size = CType(resources.GetObject("SearchLst.Size"), System.Drawing.Size)
        Me.SearchLst.TabIndex = CType(resources.GetObject("SearchLst.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.SearchLst, resources.GetString("SearchLst.ToolTip"))
        Me.SearchLst.Visible = CType(resources.GetObject("SearchLst.Visible"), Boolean)
        '
        'SearchLst1
        '
        Me.SearchLst1.AccessibleDescription = resources.GetString("SearchLst1.AccessibleDescription")
        Me.SearchLst1.AccessibleName = resources.GetString("SearchLst1.AccessibleName")
        Me.SearchLst1.Anchor = CType(resources.GetObject("SearchLst1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchLst1.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst1.BackgroundImage = CType(resources.GetObject("SearchLst1.BackgroundImage"), System.Drawing.Image)
        Me.SearchLst1.ColumnWidth = CType(resources.GetObject("SearchLst1.ColumnWidth"), Integer)
        Me.SearchLst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst1.Dock = CType(resources.GetObject("SearchLst1.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchLst1.Enabled = CType(resources.GetObject("SearchLst1.Enabled"), Boolean)
        Me.SearchLst1.Font = CType(resources.GetObject("SearchLst1.Font"), System.Drawing.Font)
        Me.SearchLst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst1.HorizontalExtent = CType(resources.GetObject("SearchLst1.HorizontalExtent"), Integer)
        Me.SearchLst1.HorizontalScrollbar = CType(resources.GetObject("SearchLst1.HorizontalScrollbar"), Boolean)
        Me.SearchLst1.ImeMode = CType(resources.GetObject("SearchLst1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchLst1.IntegralHeight = CType(resources.GetObject("SearchLst1.IntegralHeight"), Boolean)
        Me.SearchLst1.ItemHeight = CType(resources.GetObject("SearchLst1.ItemHeight"), Integer)
        Me.SearchLst1.Location = CType(resources.GetObject("SearchLst1.Location"), System.Drawing.Point)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchLst1.RightToLeft = CType(resources.GetObject("SearchLst1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchLst1.ScrollAlwaysVisible = CType(resources.GetObject("SearchLst1.ScrollAlwaysVisible"), Boolean)
        Me.SearchLst1.Size = CType(resources.GetObject("SearchLst1.Size"), System.Drawing.Size)
        Me.SearchLst1.TabIndex = CType(resources.GetObject("SearchLst1.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.SearchLst1, resources.GetString("SearchLst1.ToolTip"))
        Me.SearchLst1.Visible = CType(resources.GetObject("SearchLst1.Visible"), Boolean)
        '
        'MultiWarehouseTransferFrm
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
        Me.Controls.Add(Me.DoubleClickLbl)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PoNumLst)
        Me.Controls.Add(Me.RefineCmd)
        Me.Controls.Add(Me.SearchByFrame)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.SearchLst1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.SelectedPartFrame)
        Me.Controls.Add(Me.QtyToTransferTxt)
        Me.Controls.Add(Me.TransferCmd)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.DestinationWarehouseCmb)
        Me.Controls.Add(Me.SourceWarehouseCmb)
        Me.Controls.Add(Me.DestinationWarehouseNameLbl)
        Me.Controls.Add(Me.SourceWarehouseNameLbl)
        Me.Controls.Add(Me.QtyToTransferLbl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.NameLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MultiWarehouseTransferFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame3.ResumeLayout(False)
        Me.SelectedPartFrame.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.SearchByFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
