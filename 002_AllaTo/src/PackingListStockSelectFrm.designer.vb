<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PackingListStockSelectFrm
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents SalesOrderItemNumLbl As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents BatchCodeLbl As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents SubmitAndCloseCmd As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents ItemInfoFrame As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SearchList As System.Windows.Forms.ListBox
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents SalesOrderNumLbl As System.Windows.Forms.Label
    Public WithEvents SalesOrderQtyLbl As System.Windows.Forms.Label
    Public WithEvents AutoNumLbl As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PackingListStockSelectFrm))
        Me.SearchList = New System.Windows.Forms.ListBox
        Me.ItemInfoFrame = New System.Windows.Forms.GroupBox
        Me.AutoNumLbl = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.BatchCodeLbl = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.SalesOrderQtyLbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SalesOrderItemNumLbl = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.SubmitAndCloseCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.SalesOrderNumLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ItemInfoFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'SearchList
        '
        Me.SearchList.AccessibleDescription = resources.GetString("SearchList.AccessibleDescription")
        Me.SearchList.AccessibleName = resources.GetString("SearchList.AccessibleName")
        Me.SearchList.Anchor = CType(resources.GetObject("SearchList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SearchList.BackgroundImage = CType(resources.GetObject("SearchList.BackgroundImage"), System.Drawing.Image)
        Me.SearchList.ColumnWidth = CType(resources.GetObject("SearchList.ColumnWidth"), Integer)
        Me.SearchList.Dock = CType(resources.GetObject("SearchList.Dock"), System.Windows.Forms.DockStyle)
        Me.SearchList.Enabled = CType(resources.GetObject("SearchList.Enabled"), Boolean)
        Me.SearchList.Font = CType(resources.GetObject("SearchList.Font"), System.Drawing.Font)
        Me.SearchList.HorizontalExtent = CType(resources.GetObject("SearchList.HorizontalExtent"), Integer)
        Me.SearchList.HorizontalScrollbar = CType(resources.GetObject("SearchList.HorizontalScrollbar"), Boolean)
        Me.SearchList.ImeMode = CType(resources.GetObject("SearchList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SearchList.IntegralHeight = CType(resources.GetObject("SearchList.IntegralHeight"), Boolean)
        Me.SearchList.ItemHeight = CType(resources.GetObject("SearchList.ItemHeight"), Integer)
        Me.SearchList.Location = CType(resources.GetObject("SearchList.Location"), System.Drawing.Point)
        Me.SearchList.Name = "SearchList"
        Me.SearchList.RightToLeft = CType(resources.GetObject("SearchList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SearchList.ScrollAlwaysVisible = CType(resources.GetObject("SearchList.ScrollAlwaysVisible"), Boolean)
        Me.SearchList.Size = CType(resources.GetObject("SearchList.Size"), System.Drawing.Size)
        Me.SearchList.TabIndex = CType(resources.GetObject("SearchList.TabIndex"), Integer)
        Me.SearchList.Visible = CType(resources.GetObject("SearchList.Visible"), Boolean)
        '
        'ItemInfoFrame
        '
        Me.ItemInfoFrame.AccessibleDescription = resources.GetString("ItemInfoFrame.AccessibleDescription")
        Me.ItemInfoFrame.AccessibleName = resources.GetString("ItemInfoFrame.AccessibleName")
        Me.ItemInfoFrame.Anchor = CType(resources.GetObject("ItemInfoFrame.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ItemInfoFrame.BackgroundImage = CType(resources.GetObject("ItemInfoFrame.BackgroundImage"), System.Drawing.Image)
        Me.ItemInfoFrame.Controls.Add(Me.AutoNumLbl)
        Me.ItemInfoFrame.Controls.Add(Me.Picture1)
        Me.ItemInfoFrame.Controls.Add(Me.BatchCodeLbl)
        Me.ItemInfoFrame.Controls.Add(Me.Label19)
        Me.ItemInfoFrame.Controls.Add(Me.SalesOrderQtyLbl)
        Me.ItemInfoFrame.Controls.Add(Me.Label7)
        Me.ItemInfoFrame.Controls.Add(Me.SalesOrderItemNumLbl)
        Me.ItemInfoFrame.Controls.Add(Me.Label22)
        Me.ItemInfoFrame.Controls.Add(Me.Label4)
        Me.ItemInfoFrame.Controls.Add(Me.PartDescriptionLbl)
        Me.ItemInfoFrame.Controls.Add(Me.Label2)
        Me.ItemInfoFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.ItemInfoFrame.Controls.Add(Me.Label1)
        Me.ItemInfoFrame.Controls.Add(Me.StockNumLbl)
        Me.ItemInfoFrame.Dock = CType(resources.GetObject("ItemInfoFrame.Dock"), System.Windows.Forms.DockStyle)
        Me.ItemInfoFrame.Enabled = CType(resources.GetObject("ItemInfoFrame.Enabled"), Boolean)
        Me.ItemInfoFrame.Font = CType(resources.GetObject("ItemInfoFrame.Font"), System.Drawing.Font)
        Me.ItemInfoFrame.ImeMode = CType(resources.GetObject("ItemInfoFrame.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ItemInfoFrame.Location = CType(resources.GetObject("ItemInfoFrame.Location"), System.Drawing.Point)
        Me.ItemInfoFrame.Name = "ItemInfoFrame"
        Me.ItemInfoFrame.RightToLeft = CType(resources.GetObject("ItemInfoFrame.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ItemInfoFrame.Size = CType(resources.GetObject("ItemInfoFrame.Size"), System.Drawing.Size)
        Me.ItemInfoFrame.TabIndex = CType(resources.GetObject("ItemInfoFrame.TabIndex"), Integer)
        Me.ItemInfoFrame.TabStop = False
        Me.ItemInfoFrame.Text = resources.GetString("ItemInfoFrame.Text")
        Me.ItemInfoFrame.Visible = CType(resources.GetObject("ItemInfoFrame.Visible"), Boolean)
        '
        'AutoNumLbl
        '
        Me.AutoNumLbl.AccessibleDescription = resources.GetString("AutoNumLbl.AccessibleDescription")
        Me.AutoNumLbl.AccessibleName = resources.GetString("AutoNumLbl.AccessibleName")
        Me.AutoNumLbl.Anchor = CType(resources.GetObject("AutoNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoNumLbl.AutoSize = CType(resources.GetObject("AutoNumLbl.AutoSize"), Boolean)
        Me.AutoNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AutoNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AutoNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AutoNumLbl.Dock = CType(resources.GetObject("AutoNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.AutoNumLbl.Enabled = CType(resources.GetObject("AutoNumLbl.Enabled"), Boolean)
        Me.AutoNumLbl.Font = CType(resources.GetObject("AutoNumLbl.Font"), System.Drawing.Font)
        Me.AutoNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AutoNumLbl.Image = CType(resources.GetObject("AutoNumLbl.Image"), System.Drawing.Image)
        Me.AutoNumLbl.ImageAlign = CType(resources.GetObject("AutoNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.AutoNumLbl.ImageIndex = CType(resources.GetObject("AutoNumLbl.ImageIndex"), Integer)
        Me.AutoNumLbl.ImeMode = CType(resources.GetObject("AutoNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AutoNumLbl.Location = CType(resources.GetObject("AutoNumLbl.Location"), System.Drawing.Point)
        Me.AutoNumLbl.Name = "AutoNumLbl"
        Me.AutoNumLbl.RightToLeft = CType(resources.GetObject("AutoNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AutoNumLbl.Size = CType(resources.GetObject("AutoNumLbl.Size"), System.Drawing.Size)
        Me.AutoNumLbl.TabIndex = CType(resources.GetObject("AutoNumLbl.TabIndex"), Integer)
        Me.AutoNumLbl.Text = resources.GetString("AutoNumLbl.Text")
        Me.AutoNumLbl.TextAlign = CType(resources.GetObject("AutoNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.AutoNumLbl.Visible = CType(resources.GetObject("AutoNumLbl.Visible"), Boolean)
        '
        'Picture1
        '
        Me.Picture1.AccessibleDescription = resources.GetString("Picture1.AccessibleDescription")
        Me.Picture1.AccessibleName = resources.GetString("Picture1.AccessibleName")
        Me.Picture1.Anchor = CType(resources.GetObject("Picture1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Picture1.BackgroundImage = CType(resources.GetObject("Picture1.BackgroundImage"), System.Drawing.Image)
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.Picture1.Visible = CType(resources.GetObject("Picture1.Visible"), Boolean)
        '
        'BatchCodeLbl
        '
        Me.BatchCodeLbl.AccessibleDescription = resources.GetString("BatchCodeLbl.AccessibleDescription")
        Me.BatchCodeLbl.AccessibleName = resources.GetString("BatchCodeLbl.AccessibleName")
        Me.BatchCodeLbl.Anchor = CType(resources.GetObject("BatchCodeLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BatchCodeLbl.AutoSize = CType(resources.GetObject("BatchCodeLbl.AutoSize"), Boolean)
        Me.BatchCodeLbl.BackColor = System.Drawing.SystemColors.Window
        Me.BatchCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BatchCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.BatchCodeLbl.Dock = CType(resources.GetObject("BatchCodeLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.BatchCodeLbl.Enabled = CType(resources.GetObject("BatchCodeLbl.Enabled"), Boolean)
        Me.BatchCodeLbl.Font = CType(resources.GetObject("BatchCodeLbl.Font"), System.Drawing.Font)
        Me.BatchCodeLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BatchCodeLbl.Image = CType(resources.GetObject("BatchCodeLbl.Image"), System.Drawing.Image)
        Me.BatchCodeLbl.ImageAlign = CType(resources.GetObject("BatchCodeLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BatchCodeLbl.ImageIndex = CType(resources.GetObject("BatchCodeLbl.ImageIndex"), Integer)
        Me.BatchCodeLbl.ImeMode = CType(resources.GetObject("BatchCodeLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BatchCodeLbl.Location = CType(resources.GetObject("BatchCodeLbl.Location"), System.Drawing.Point)
        Me.BatchCodeLbl.Name = "BatchCodeLbl"
        Me.BatchCodeLbl.RightToLeft = CType(resources.GetObject("BatchCodeLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BatchCodeLbl.Size = CType(resources.GetObject("BatchCodeLbl.Size"), System.Drawing.Size)
        Me.BatchCodeLbl.TabIndex = CType(resources.GetObject("BatchCodeLbl.TabIndex"), Integer)
        Me.BatchCodeLbl.Text = resources.GetString("BatchCodeLbl.Text")
        Me.BatchCodeLbl.TextAlign = CType(resources.GetObject("BatchCodeLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.BatchCodeLbl.Visible = CType(resources.GetObject("BatchCodeLbl.Visible"), Boolean)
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
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.Label19.Visible = CType(resources.GetObject("Label19.Visible"), Boolean)
        '
        'SalesOrderQtyLbl
        '
        Me.SalesOrderQtyLbl.AccessibleDescription = resources.GetString("SalesOrderQtyLbl.AccessibleDescription")
        Me.SalesOrderQtyLbl.AccessibleName = resources.GetString("SalesOrderQtyLbl.AccessibleName")
        Me.SalesOrderQtyLbl.Anchor = CType(resources.GetObject("SalesOrderQtyLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SalesOrderQtyLbl.AutoSize = CType(resources.GetObject("SalesOrderQtyLbl.AutoSize"), Boolean)
        Me.SalesOrderQtyLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SalesOrderQtyLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SalesOrderQtyLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesOrderQtyLbl.Dock = CType(resources.GetObject("SalesOrderQtyLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SalesOrderQtyLbl.Enabled = CType(resources.GetObject("SalesOrderQtyLbl.Enabled"), Boolean)
        Me.SalesOrderQtyLbl.Font = CType(resources.GetObject("SalesOrderQtyLbl.Font"), System.Drawing.Font)
        Me.SalesOrderQtyLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SalesOrderQtyLbl.Image = CType(resources.GetObject("SalesOrderQtyLbl.Image"), System.Drawing.Image)
        Me.SalesOrderQtyLbl.ImageAlign = CType(resources.GetObject("SalesOrderQtyLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SalesOrderQtyLbl.ImageIndex = CType(resources.GetObject("SalesOrderQtyLbl.ImageIndex"), Integer)
        Me.SalesOrderQtyLbl.ImeMode = CType(resources.GetObject("SalesOrderQtyLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SalesOrderQtyLbl.Location = CType(resources.GetObject("SalesOrderQtyLbl.Location"), System.Drawing.Point)
        Me.SalesOrderQtyLbl.Name = "SalesOrderQtyLbl"
        Me.SalesOrderQtyLbl.RightToLeft = CType(resources.GetObject("SalesOrderQtyLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SalesOrderQtyLbl.Size = CType(resources.GetObject("SalesOrderQtyLbl.Size"), System.Drawing.Size)
        Me.SalesOrderQtyLbl.TabIndex = CType(resources.GetObject("SalesOrderQtyLbl.TabIndex"), Integer)
        Me.SalesOrderQtyLbl.Text = resources.GetString("SalesOrderQtyLbl.Text")
        Me.SalesOrderQtyLbl.TextAlign = CType(resources.GetObject("SalesOrderQtyLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.SalesOrderQtyLbl.Visible = CType(resources.GetObject("SalesOrderQtyLbl.Visible"), Boolean)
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
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'SalesOrderItemNumLbl
        '
        Me.SalesOrderItemNumLbl.AccessibleDescription = resources.GetString("SalesOrderItemNumLbl.AccessibleDescription")
        Me.SalesOrderItemNumLbl.AccessibleName = resources.GetString("SalesOrderItemNumLbl.AccessibleName")
        Me.SalesOrderItemNumLbl.Anchor = CType(resources.GetObject("SalesOrderItemNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SalesOrderItemNumLbl.AutoSize = CType(resources.GetObject("SalesOrderItemNumLbl.AutoSize"), Boolean)
        Me.SalesOrderItemNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SalesOrderItemNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SalesOrderItemNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesOrderItemNumLbl.Dock = CType(resources.GetObject("SalesOrderItemNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SalesOrderItemNumLbl.Enabled = CType(resources.GetObject("SalesOrderItemNumLbl.Enabled"), Boolean)
        Me.SalesOrderItemNumLbl.Font = CType(resources.GetObject("SalesOrderItemNumLbl.Font"), System.Drawing.Font)
        Me.SalesOrderItemNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SalesOrderItemNumLbl.Image = CType(resources.GetObject("SalesOrderItemNumLbl.Image"), System.Drawing.Image)
        Me.SalesOrderItemNumLbl.ImageAlign = CType(resources.GetObject("SalesOrderItemNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SalesOrderItemNumLbl.ImageIndex = CType(resources.GetObject("SalesOrderItemNumLbl.ImageIndex"), Integer)
        Me.SalesOrderItemNumLbl.ImeMode = CType(resources.GetObject("SalesOrderItemNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SalesOrderItemNumLbl.Location = CType(resources.GetObject("SalesOrderItemNumLbl.Location"), System.Drawing.Point)
        Me.SalesOrderItemNumLbl.Name = "SalesOrderItemNumLbl"
        Me.SalesOrderItemNumLbl.RightToLeft = CType(resources.GetObject("SalesOrderItemNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SalesOrderItemNumLbl.Size = CType(resources.GetObject("SalesOrderItemNumLbl.Size"), System.Drawing.Size)
        Me.SalesOrderItemNumLbl.TabIndex = CType(resources.GetObject("SalesOrderItemNumLbl.TabIndex"), Integer)
        Me.SalesOrderItemNumLbl.Text = resources.GetString("SalesOrderItemNumLbl.Text")
        Me.SalesOrderItemNumLbl.TextAlign = CType(resources.GetObject("SalesOrderItemNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.SalesOrderItemNumLbl.Visible = CType(resources.GetObject("SalesOrderItemNumLbl.Visible"), Boolean)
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
        Me.Label22.Visible = CType(resources.GetObject("Label22.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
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
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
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
        Me.PartDescriptionLbl.Visible = CType(resources.GetObject("PartDescriptionLbl.Visible"), Boolean)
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
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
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
        Me.ManfPartNumLbl.Visible = CType(resources.GetObject("ManfPartNumLbl.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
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
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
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
        Me.StockNumLbl.Visible = CType(resources.GetObject("StockNumLbl.Visible"), Boolean)
        '
        'SubmitAndCloseCmd
        '
        Me.SubmitAndCloseCmd.AccessibleDescription = resources.GetString("SubmitAndCloseCmd.AccessibleDescription")
        Me.SubmitAndCloseCmd.AccessibleName = resources.GetString("SubmitAndCloseCmd.AccessibleName")
        Me.SubmitAndCloseCmd.Anchor = CType(resources.GetObject("SubmitAndCloseCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SubmitAndCloseCmd.BackColor = System.Drawing.Color.LimeGreen
        Me.SubmitAndCloseCmd.BackgroundImage = CType(resources.GetObject("SubmitAndCloseCmd.BackgroundImage"), System.Drawing.Image)
        Me.SubmitAndCloseCmd.Dock = CType(resources.GetObject("SubmitAndCloseCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.SubmitAndCloseCmd.Enabled = CType(resources.GetObject("SubmitAndCloseCmd.Enabled"), Boolean)
        Me.SubmitAndCloseCmd.FlatStyle = CType(resources.GetObject("SubmitAndCloseCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SubmitAndCloseCmd.Font = CType(resources.GetObject("SubmitAndCloseCmd.Font"), System.Drawing.Font)
        Me.SubmitAndCloseCmd.Image = CType(resources.GetObject("SubmitAndCloseCmd.Image"), System.Drawing.Image)
        Me.SubmitAndCloseCmd.ImageAlign = CType(resources.GetObject("SubmitAndCloseCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SubmitAndCloseCmd.ImageIndex = CType(resources.GetObject("SubmitAndCloseCmd.ImageIndex"), Integer)
        Me.SubmitAndCloseCmd.ImeMode = CType(resources.GetObject("SubmitAndCloseCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SubmitAndCloseCmd.Location = CType(resources.GetObject("SubmitAndCloseCmd.Location"), System.Drawing.Point)
        Me.SubmitAndCloseCmd.Name = "SubmitAndCloseCmd"
        Me.SubmitAndCloseCmd.RightToLeft = CType(resources.GetObject("SubmitAndCloseCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SubmitAndCloseCmd.Size = CType(resources.GetObject("SubmitAndCloseCmd.Size"), System.Drawing.Size)
        Me.SubmitAndCloseCmd.TabIndex = CType(resources.GetObject("SubmitAndCloseCmd.TabIndex"), Integer)
        Me.SubmitAndCloseCmd.Text = resources.GetString("SubmitAndCloseCmd.Text")
        Me.SubmitAndCloseCmd.TextAlign = CType(resources.GetObject("SubmitAndCloseCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.SubmitAndCloseCmd.Visible = CType(resources.GetObject("SubmitAndCloseCmd.Visible"), Boolean)
        '
        'CancelCmd
        '
        Me.CancelCmd.AccessibleDescription = resources.GetString("CancelCmd.AccessibleDescription")
        Me.CancelCmd.AccessibleName = resources.GetString("CancelCmd.AccessibleName")
        Me.CancelCmd.Anchor = CType(resources.GetObject("CancelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CancelCmd.BackColor = System.Drawing.Color.LightCoral
        Me.CancelCmd.BackgroundImage = CType(resources.GetObject("CancelCmd.BackgroundImage"), System.Drawing.Image)
        Me.CancelCmd.Dock = CType(resources.GetObject("CancelCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.CancelCmd.Enabled = CType(resources.GetObject("CancelCmd.Enabled"), Boolean)
        Me.CancelCmd.FlatStyle = CType(resources.GetObject("CancelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CancelCmd.Font = CType(resources.GetObject("CancelCmd.Font"), System.Drawing.Font)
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
        Me.CancelCmd.Visible = CType(resources.GetObject("CancelCmd.Visible"), Boolean)
        '
        'SalesOrderNumLbl
        '
        Me.SalesOrderNumLbl.AccessibleDescription = resources.GetString("SalesOrderNumLbl.AccessibleDescription")
        Me.SalesOrderNumLbl.AccessibleName = resources.GetString("SalesOrderNumLbl.AccessibleName")
        Me.SalesOrderNumLbl.Anchor = CType(resources.GetObject("SalesOrderNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SalesOrderNumLbl.AutoSize = CType(resources.GetObject("SalesOrderNumLbl.AutoSize"), Boolean)
        Me.SalesOrderNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.SalesOrderNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SalesOrderNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesOrderNumLbl.Dock = CType(resources.GetObject("SalesOrderNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.SalesOrderNumLbl.Enabled = CType(resources.GetObject("SalesOrderNumLbl.Enabled"), Boolean)
        Me.SalesOrderNumLbl.Font = CType(resources.GetObject("SalesOrderNumLbl.Font"), System.Drawing.Font)
        Me.SalesOrderNumLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SalesOrderNumLbl.Image = CType(resources.GetObject("SalesOrderNumLbl.Image"), System.Drawing.Image)
        Me.SalesOrderNumLbl.ImageAlign = CType(resources.GetObject("SalesOrderNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SalesOrderNumLbl.ImageIndex = CType(resources.GetObject("SalesOrderNumLbl.ImageIndex"), Integer)
        Me.SalesOrderNumLbl.ImeMode = CType(resources.GetObject("SalesOrderNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SalesOrderNumLbl.Location = CType(resources.GetObject("SalesOrderNumLbl.Location"), System.Drawing.Point)
        Me.SalesOrderNumLbl.Name = "SalesOrderNumLbl"
        Me.SalesOrderNumLbl.RightToLeft = CType(resources.GetObject("SalesOrderNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SalesOrderNumLbl.Size = CType(resources.GetObject("SalesOrderNumLbl.Size"), System.Drawing.Size)
        Me.SalesOrderNumLbl.TabIndex = CType(resources.GetObject("SalesOrderNumLbl.TabIndex"), Integer)
        Me.SalesOrderNumLbl.Text = resources.GetString("SalesOrderNumLbl.Text")
        Me.SalesOrderNumLbl.TextAlign = CType(resources.GetObject("SalesOrderNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.SalesOrderNumLbl.Visible = CType(resources.GetObject("SalesOrderNumLbl.Visible"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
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
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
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
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'PackingListStockSelectFrm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.SalesOrderNumLbl)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SubmitAndCloseCmd)
        Me.Controls.Add(Me.ItemInfoFrame)
        Me.Controls.Add(Me.SearchList)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "PackingListStockSelectFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ItemInfoFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
