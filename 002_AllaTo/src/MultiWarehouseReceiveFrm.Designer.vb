Partial Class MultiWarehouseReceiveFrm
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents PurchaseOrderQtyLbl As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents PurchaseOrderNumLbl As System.Windows.Forms.Label
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents ReceiveCmd As System.Windows.Forms.Button
    Public WithEvents QtyLeftToReceiveLbl As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WarehouseGrid As System.Windows.Forms.DataGrid
    Friend WithEvents PurchaseCommentsTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MultiWarehouseReceiveFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.PurchaseCommentsTxt = New System.Windows.Forms.RichTextBox
        Me.PurchaseOrderQtyLbl = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.PurchaseOrderNumLbl = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ReceiveCmd = New System.Windows.Forms.Button
        Me.QtyLeftToReceiveLbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.WarehouseGrid = New System.Windows.Forms.DataGrid
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Frame1.SuspendLayout()
        CType(Me.WarehouseGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.AccessibleDescription = resources.GetString("Frame1.AccessibleDescription")
        Me.Frame1.AccessibleName = resources.GetString("Frame1.AccessibleName")
        Me.Frame1.Anchor = CType(resources.GetObject("Frame1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
        Me.Frame1.Controls.Add(Me.PurchaseCommentsTxt)
        Me.Frame1.Controls.Add(Me.PurchaseOrderQtyLbl)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.ManfPartNumLbl)
        Me.Frame1.Controls.Add(Me.PurchaseOrderNumLbl)
        Me.Frame1.Controls.Add(Me.PartDescriptionLbl)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.StockNumLbl)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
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
        'PurchaseCommentsTxt
        '
        Me.PurchaseCommentsTxt.AccessibleDescription = resources.GetString("PurchaseCommentsTxt.AccessibleDescription")
        Me.PurchaseCommentsTxt.AccessibleName = resources.GetString("PurchaseCommentsTxt.AccessibleName")
        Me.PurchaseCommentsTxt.Anchor = CType(resources.GetObject("PurchaseCommentsTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PurchaseCommentsTxt.AutoSize = CType(resources.GetObject("PurchaseCommentsTxt.AutoSize"), Boolean)
        Me.PurchaseCommentsTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseCommentsTxt.BackgroundImage = CType(resources.GetObject("PurchaseCommentsTxt.BackgroundImage"), System.Drawing.Image)
        Me.PurchaseCommentsTxt.BulletIndent = CType(resources.GetObject("PurchaseCommentsTxt.BulletIndent"), Integer)
        Me.PurchaseCommentsTxt.Dock = CType(resources.GetObject("PurchaseCommentsTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.PurchaseCommentsTxt.Enabled = CType(resources.GetObject("PurchaseCommentsTxt.Enabled"), Boolean)
        Me.PurchaseCommentsTxt.Font = CType(resources.GetObject("PurchaseCommentsTxt.Font"), System.Drawing.Font)
        Me.PurchaseCommentsTxt.ImeMode = CType(resources.GetObject("PurchaseCommentsTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PurchaseCommentsTxt.Location = CType(resources.GetObject("PurchaseCommentsTxt.Location"), System.Drawing.Point)
        Me.PurchaseCommentsTxt.MaxLength = CType(resources.GetObject("PurchaseCommentsTxt.MaxLength"), Integer)
        Me.PurchaseCommentsTxt.Multiline = CType(resources.GetObject("PurchaseCommentsTxt.Multiline"), Boolean)
        Me.PurchaseCommentsTxt.Name = "PurchaseCommentsTxt"
        Me.PurchaseCommentsTxt.ReadOnly = True
        Me.PurchaseCommentsTxt.RightMargin = CType(resources.GetObject("PurchaseCommentsTxt.RightMargin"), Integer)
        Me.PurchaseCommentsTxt.RightToLeft = CType(resources.GetObject("PurchaseCommentsTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PurchaseCommentsTxt.ScrollBars = CType(resources.GetObject("PurchaseCommentsTxt.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
        Me.PurchaseCommentsTxt.Size = CType(resources.GetObject("PurchaseCommentsTxt.Size"), System.Drawing.Size)
        Me.PurchaseCommentsTxt.TabIndex = CType(resources.GetObject("PurchaseCommentsTxt.TabIndex"), Integer)
        Me.PurchaseCommentsTxt.Text = resources.GetString("PurchaseCommentsTxt.Text")
        Me.ToolTip1.SetToolTip(Me.PurchaseCommentsTxt, resources.GetString("PurchaseCommentsTxt.ToolTip"))
        Me.PurchaseCommentsTxt.Visible = CType(resources.GetObject("PurchaseCommentsTxt.Visible"), Boolean)
        Me.PurchaseCommentsTxt.WordWrap = CType(resources.GetObject("PurchaseCommentsTxt.WordWrap"), Boolean)
        Me.PurchaseCommentsTxt.ZoomFactor = CType(resources.GetObject("PurchaseCommentsTxt.ZoomFactor"), Single)
        '
        'PurchaseOrderQtyLbl
        '
        Me.PurchaseOrderQtyLbl.AccessibleDescription = resources.GetString("PurchaseOrderQtyLbl.AccessibleDescription")
        Me.PurchaseOrderQtyLbl.AccessibleName = resources.GetString("PurchaseOrderQtyLbl.AccessibleName")
        Me.PurchaseOrderQtyLbl.Anchor = CType(resources.GetObject("PurchaseOrderQtyLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PurchaseOrderQtyLbl.AutoSize = CType(resources.GetObject("PurchaseOrderQtyLbl.AutoSize"), Boolean)
        Me.PurchaseOrderQtyLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseOrderQtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseOrderQtyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseOrderQtyLbl.Dock = CType(resources.GetObject("PurchaseOrderQtyLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.PurchaseOrderQtyLbl.Enabled = CType(resources.GetObject("PurchaseOrderQtyLbl.Enabled"), Boolean)
        Me.PurchaseOrderQtyLbl.Font = CType(resources.GetObject("PurchaseOrderQtyLbl.Font"), System.Drawing.Font)
        Me.PurchaseOrderQtyLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PurchaseOrderQtyLbl.Image = CType(resources.GetObject("PurchaseOrderQtyLbl.Image"), System.Drawing.Image)
        Me.PurchaseOrderQtyLbl.ImageAlign = CType(resources.GetObject("PurchaseOrderQtyLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.PurchaseOrderQtyLbl.ImageIndex = CType(resources.GetObject("PurchaseOrderQtyLbl.ImageIndex"), Integer)
        Me.PurchaseOrderQtyLbl.ImeMode = CType(resources.GetObject("PurchaseOrderQtyLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PurchaseOrderQtyLbl.Location = CType(resources.GetObject("PurchaseOrderQtyLbl.Location"), System.Drawing.Point)
        Me.PurchaseOrderQtyLbl.Name = "PurchaseOrderQtyLbl"
        Me.PurchaseOrderQtyLbl.RightToLeft = CType(resources.GetObject("PurchaseOrderQtyLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PurchaseOrderQtyLbl.Size = CType(resources.GetObject("PurchaseOrderQtyLbl.Size"), System.Drawing.Size)
        Me.PurchaseOrderQtyLbl.TabIndex = CType(resources.GetObject("PurchaseOrderQtyLbl.TabIndex"), Integer)
        Me.PurchaseOrderQtyLbl.Text = resources.GetString("PurchaseOrderQtyLbl.Text")
        Me.PurchaseOrderQtyLbl.TextAlign = CType(resources.GetObject("PurchaseOrderQtyLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.PurchaseOrderQtyLbl, resources.GetString("PurchaseOrderQtyLbl.ToolTip"))
        Me.PurchaseOrderQtyLbl.Visible = CType(resources.GetObject("PurchaseOrderQtyLbl.Visible"), Boolean)
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = resources.GetString("Label12.AccessibleDescription")
        Me.Label12.AccessibleName = resources.GetString("Label12.AccessibleName")
        Me.Label12.Anchor = CType(resources.GetObject("Label12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = CType(resources.GetObject("Label12.AutoSize"), Boolean)
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Dock = CType(resources.GetObject("Label12.Dock"), System.Windows.Forms.DockStyle)
        Me.Label12.Enabled = CType(resources.GetObject("Label12.Enabled"), Boolean)
        Me.Label12.Font = CType(resources.GetObject("Label12.Font"), System.Drawing.Font)
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = CType(resources.GetObject("Label12.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label12.ImageIndex = CType(resources.GetObject("Label12.ImageIndex"), Integer)
        Me.Label12.ImeMode = CType(resources.GetObject("Label12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.Point)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = CType(resources.GetObject("Label12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label12.Size = CType(resources.GetObject("Label12.Size"), System.Drawing.Size)
        Me.Label12.TabIndex = CType(resources.GetObject("Label12.TabIndex"), Integer)
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = CType(resources.GetObject("Label12.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        Me.Label12.Visible = CType(resources.GetObject("Label12.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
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
        Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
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
        'PurchaseOrderNumLbl
        '
        Me.PurchaseOrderNumLbl.AccessibleDescription = resources.GetString("PurchaseOrderNumLbl.AccessibleDescription")
        Me.PurchaseOrderNumLbl.AccessibleName = resources.GetString("PurchaseOrderNumLbl.AccessibleName")
        Me.PurchaseOrderNumLbl.Anchor = CType(resources.GetObject("PurchaseOrderNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PurchaseOrderNumLbl.AutoSize = CType(resources.GetObject("PurchaseOrderNumLbl.AutoSize"), Boolean)
        Me.PurchaseOrderNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PurchaseOrderNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseOrderNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseOrderNumLbl.Dock = CType(resources.GetObject("PurchaseOrderNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.PurchaseOrderNumLbl.Enabled = CType(resources.GetObject("PurchaseOrderNumLbl.Enabled"), Boolean)
        Me.PurchaseOrderNumLbl.Font = CType(resources.GetObject("PurchaseOrderNumLbl.Font"), System.Drawing.Font)
        Me.PurchaseOrderNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PurchaseOrderNumLbl.Image = CType(resources.GetObject("PurchaseOrderNumLbl.Image"), System.Drawing.Image)
        Me.PurchaseOrderNumLbl.ImageAlign = CType(resources.GetObject("PurchaseOrderNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.PurchaseOrderNumLbl.ImageIndex = CType(resources.GetObject("PurchaseOrderNumLbl.ImageIndex"), Integer)
        Me.PurchaseOrderNumLbl.ImeMode = CType(resources.GetObject("PurchaseOrderNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PurchaseOrderNumLbl.Location = CType(resources.GetObject("PurchaseOrderNumLbl.Location"), System.Drawing.Point)
        Me.PurchaseOrderNumLbl.Name = "PurchaseOrderNumLbl"
        Me.PurchaseOrderNumLbl.RightToLeft = CType(resources.GetObject("PurchaseOrderNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PurchaseOrderNumLbl.Size = CType(resources.GetObject("PurchaseOrderNumLbl.Size"), System.Drawing.Size)
        Me.PurchaseOrderNumLbl.TabIndex = CType(resources.GetObject("PurchaseOrderNumLbl.TabIndex"), Integer)
        Me.PurchaseOrderNumLbl.Text = resources.GetString("PurchaseOrderNumLbl.Text")
        Me.PurchaseOrderNumLbl.TextAlign = CType(resources.GetObject("PurchaseOrderNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.PurchaseOrderNumLbl, resources.GetString("PurchaseOrderNumLbl.ToolTip"))
        Me.PurchaseOrderNumLbl.Visible = CType(resources.GetObject("PurchaseOrderNumLbl.Visible"), Boolean)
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
        Me.PartDescriptionLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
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
        Me.StockNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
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
        'ReceiveCmd
        '
        Me.ReceiveCmd.AccessibleDescription = resources.GetString("ReceiveCmd.AccessibleDescription")
        Me.ReceiveCmd.AccessibleName = resources.GetString("ReceiveCmd.AccessibleName")
        Me.ReceiveCmd.Anchor = CType(resources.GetObject("ReceiveCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ReceiveCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveCmd.BackgroundImage = CType(resources.GetObject("ReceiveCmd.BackgroundImage"), System.Drawing.Image)
        Me.ReceiveCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReceiveCmd.Dock = CType(resources.GetObject("ReceiveCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.ReceiveCmd.Enabled = CType(resources.GetObject("ReceiveCmd.Enabled"), Boolean)
        Me.ReceiveCmd.FlatStyle = CType(resources.GetObject("ReceiveCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ReceiveCmd.Font = CType(resources.GetObject("ReceiveCmd.Font"), System.Drawing.Font)
        Me.ReceiveCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReceiveCmd.Image = CType(resources.GetObject("ReceiveCmd.Image"), System.Drawing.Image)
        Me.ReceiveCmd.ImageAlign = CType(resources.GetObject("ReceiveCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ReceiveCmd.ImageIndex = CType(resources.GetObject("ReceiveCmd.ImageIndex"), Integer)
        Me.ReceiveCmd.ImeMode = CType(resources.GetObject("ReceiveCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ReceiveCmd.Location = CType(resources.GetObject("ReceiveCmd.Location"), System.Drawing.Point)
        Me.ReceiveCmd.Name = "ReceiveCmd"
        Me.ReceiveCmd.RightToLeft = CType(resources.GetObject("ReceiveCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ReceiveCmd.Size = CType(resources.GetObject("ReceiveCmd.Size"), System.Drawing.Size)
        Me.ReceiveCmd.TabIndex = CType(resources.GetObject("ReceiveCmd.TabIndex"), Integer)
        Me.ReceiveCmd.Text = resources.GetString("ReceiveCmd.Text")
        Me.ReceiveCmd.TextAlign = CType(resources.GetObject("ReceiveCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ReceiveCmd, resources.GetString("ReceiveCmd.ToolTip"))
        Me.ReceiveCmd.Visible = CType(resources.GetObject("ReceiveCmd.Visible"), Boolean)
        '
        'QtyLeftToReceiveLbl
        '
        Me.QtyLeftToReceiveLbl.AccessibleDescription = resources.GetString("QtyLeftToReceiveLbl.AccessibleDescription")
        Me.QtyLeftToReceiveLbl.AccessibleName = resources.GetString("QtyLeftToReceiveLbl.AccessibleName")
        Me.QtyLeftToReceiveLbl.Anchor = CType(resources.GetObject("QtyLeftToReceiveLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.QtyLeftToReceiveLbl.AutoSize = CType(resources.GetObject("QtyLeftToReceiveLbl.AutoSize"), Boolean)
        Me.QtyLeftToReceiveLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyLeftToReceiveLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyLeftToReceiveLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyLeftToReceiveLbl.Dock = CType(resources.GetObject("QtyLeftToReceiveLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.QtyLeftToReceiveLbl.Enabled = CType(resources.GetObject("QtyLeftToReceiveLbl.Enabled"), Boolean)
        Me.QtyLeftToReceiveLbl.Font = CType(resources.GetObject("QtyLeftToReceiveLbl.Font"), System.Drawing.Font)
        Me.QtyLeftToReceiveLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtyLeftToReceiveLbl.Image = CType(resources.GetObject("QtyLeftToReceiveLbl.Image"), System.Drawing.Image)
        Me.QtyLeftToReceiveLbl.ImageAlign = CType(resources.GetObject("QtyLeftToReceiveLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.QtyLeftToReceiveLbl.ImageIndex = CType(resources.GetObject("QtyLeftToReceiveLbl.ImageIndex"), Integer)
        Me.QtyLeftToReceiveLbl.ImeMode = CType(resources.GetObject("QtyLeftToReceiveLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.QtyLeftToReceiveLbl.Location = CType(resources.GetObject("QtyLeftToReceiveLbl.Location"), System.Drawing.Point)
        Me.QtyLeftToReceiveLbl.Name = "QtyLeftToReceiveLbl"
        Me.QtyLeftToReceiveLbl.RightToLeft = CType(resources.GetObject("QtyLeftToReceiveLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.QtyLeftToReceiveLbl.Size = CType(resources.GetObject("QtyLeftToReceiveLbl.Size"), System.Drawing.Size)
        Me.QtyLeftToReceiveLbl.TabIndex = CType(resources.GetObject("QtyLeftToReceiveLbl.TabIndex"), Integer)
        Me.QtyLeftToReceiveLbl.Text = resources.GetString("QtyLeftToReceiveLbl.Text")
        Me.QtyLeftToReceiveLbl.TextAlign = CType(resources.GetObject("QtyLeftToReceiveLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.QtyLeftToReceiveLbl, resources.GetString("QtyLeftToReceiveLbl.ToolTip"))
        Me.QtyLeftToReceiveLbl.Visible = CType(resources.GetObject("QtyLeftToReceiveLbl.Visible"), Boolean)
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
        'WarehouseGrid
        '
        Me.WarehouseGrid.AccessibleDescription = resources.GetString("WarehouseGrid.AccessibleDescription")
        Me.WarehouseGrid.AccessibleName = resources.GetString("WarehouseGrid.AccessibleName")
        Me.WarehouseGrid.AllowSorting = False
        Me.WarehouseGrid.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.WarehouseGrid.Anchor = CType(resources.GetObject("WarehouseGrid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.WarehouseGrid.BackgroundImage = CType(resources.GetObject("WarehouseGrid.BackgroundImage"), System.Drawing.Image)
        Me.WarehouseGrid.CaptionFont = CType(resources.GetObject("WarehouseGrid.CaptionFont"), System.Drawing.Font)
        Me.WarehouseGrid.CaptionText = resources.GetString("WarehouseGrid.CaptionText")
        Me.WarehouseGrid.DataMember = ""
        Me.WarehouseGrid.Dock = CType(resources.GetObject("WarehouseGrid.Dock"), System.Windows.Forms.DockStyle)
        Me.WarehouseGrid.Enabled = CType(resources.GetObject("WarehouseGrid.Enabled"), Boolean)
        Me.WarehouseGrid.Font = CType(resources.GetObject("WarehouseGrid.Font"), System.Drawing.Font)
        Me.WarehouseGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseGrid.ImeMode = CType(resources.GetObject("WarehouseGrid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.WarehouseGrid.Location = CType(resources.GetObject("WarehouseGrid.Location"), System.Drawing.Point)
        Me.WarehouseGrid.Name = "WarehouseGrid"
        Me.WarehouseGrid.AllowNavigation = False
        Me.WarehouseGrid.RightToLeft = CType(resources.GetObject("WarehouseGrid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.WarehouseGrid.Size = CType(resources.GetObject("WarehouseGrid.Size"), System.Drawing.Size)
        Me.WarehouseGrid.TabIndex = CType(resources.GetObject("WarehouseGrid.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.WarehouseGrid, resources.GetString("WarehouseGrid.ToolTip"))
        Me.WarehouseGrid.Visible = CType(resources.GetObject("WarehouseGrid.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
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
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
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
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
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
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.BackColor = System.Drawing.Color.Red
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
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
        'ProgressBar1
        '
        Me.ProgressBar1.AccessibleDescription = resources.GetString("ProgressBar1.AccessibleDescription")
        Me.ProgressBar1.AccessibleName = resources.GetString("ProgressBar1.AccessibleName")
        Me.ProgressBar1.Anchor = CType(resources.GetObject("ProgressBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.BackgroundImage = CType(resources.GetObject("ProgressBar1.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBar1.Dock = CType(resources.GetObject("ProgressBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBar1.Enabled = CType(resources.GetObject("ProgressBar1.Enabled"), Boolean)
        Me.ProgressBar1.Font = CType(resources.GetObject("ProgressBar1.Font"), System.Drawing.Font)
        Me.ProgressBar1.ImeMode = CType(resources.GetObject("ProgressBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBar1.Location = CType(resources.GetObject("ProgressBar1.Location"), System.Drawing.Point)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.RightToLeft = CType(resources.GetObject("ProgressBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBar1.Size = CType(resources.GetObject("ProgressBar1.Size"), System.Drawing.Size)
        Me.ProgressBar1.TabIndex = CType(resources.GetObject("ProgressBar1.TabIndex"), Integer)
        Me.ProgressBar1.Text = resources.GetString("ProgressBar1.Text")
        Me.ToolTip1.SetToolTip(Me.ProgressBar1, resources.GetString("ProgressBar1.ToolTip"))
        Me.ProgressBar1.Visible = CType(resources.GetObject("ProgressBar1.Visible"), Boolean)
        '
        'MultiWarehouseReceiveFrm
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
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WarehouseGrid)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ReceiveCmd)
        Me.Controls.Add(Me.QtyLeftToReceiveLbl)
        Me.Controls.Add(Me.Label7)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MultiWarehouseReceiveFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Frame1.ResumeLayout(False)
        CType(Me.WarehouseGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
