<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperationTemplateFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents NewCmd As System.Windows.Forms.Button
    Public WithEvents OperationEditFrame As System.Windows.Forms.GroupBox
    Public WithEvents AddOperationCmd As System.Windows.Forms.Button
    Public WithEvents EditOperationCmd As System.Windows.Forms.Button
    Public WithEvents RemoveOperationCmd As System.Windows.Forms.Button
    Friend WithEvents CurrentTemplateDataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents OperationTemplateLbl As System.Windows.Forms.Label
    Friend WithEvents ItemNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents ItemNumLbl As System.Windows.Forms.Label
    Friend WithEvents InfoTxt As System.Windows.Forms.Label
    Friend WithEvents SubmitAndCloseCmd As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OperationTemplateFrm))
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.CurrentTemplateDataGrid = New System.Windows.Forms.DataGrid
        Me.OperationTemplateLbl = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DelCmd = New System.Windows.Forms.Button
        Me.NewCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.InfoTxt = New System.Windows.Forms.Label
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.OperationEditFrame = New System.Windows.Forms.GroupBox
        Me.EditOperationCmd = New System.Windows.Forms.Button
        Me.RemoveOperationCmd = New System.Windows.Forms.Button
        Me.AddOperationCmd = New System.Windows.Forms.Button
        Me.ItemNumTxt = New System.Windows.Forms.TextBox
        Me.ItemNumLbl = New System.Windows.Forms.Label
        Me.SubmitAndCloseCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentTemplateDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.OperationEditFrame.SuspendLayout()
        Me.SuspendLayout()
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
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.RightToLeft = CType(resources.GetObject("DBGrid1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DBGrid1.Size = CType(resources.GetObject("DBGrid1.Size"), System.Drawing.Size)
        Me.DBGrid1.TabIndex = CType(resources.GetObject("DBGrid1.TabIndex"), Integer)
        Me.DBGrid1.Visible = CType(resources.GetObject("DBGrid1.Visible"), Boolean)
        '
        'CurrentTemplateDataGrid
        '
        Me.CurrentTemplateDataGrid.AccessibleDescription = resources.GetString("CurrentTemplateDataGrid.AccessibleDescription")
        Me.CurrentTemplateDataGrid.AccessibleName = resources.GetString("CurrentTemplateDataGrid.AccessibleName")
        Me.CurrentTemplateDataGrid.AllowSorting = False
        Me.CurrentTemplateDataGrid.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.CurrentTemplateDataGrid.Anchor = CType(resources.GetObject("CurrentTemplateDataGrid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CurrentTemplateDataGrid.BackgroundImage = CType(resources.GetObject("CurrentTemplateDataGrid.BackgroundImage"), System.Drawing.Image)
        Me.CurrentTemplateDataGrid.CaptionFont = CType(resources.GetObject("CurrentTemplateDataGrid.CaptionFont"), System.Drawing.Font)
        Me.CurrentTemplateDataGrid.CaptionText = resources.GetString("CurrentTemplateDataGrid.CaptionText")
        Me.CurrentTemplateDataGrid.CaptionVisible = False
        Me.CurrentTemplateDataGrid.DataMember = ""
        Me.CurrentTemplateDataGrid.Dock = CType(resources.GetObject("CurrentTemplateDataGrid.Dock"), System.Windows.Forms.DockStyle)
        Me.CurrentTemplateDataGrid.Enabled = CType(resources.GetObject("CurrentTemplateDataGrid.Enabled"), Boolean)
        Me.CurrentTemplateDataGrid.Font = CType(resources.GetObject("CurrentTemplateDataGrid.Font"), System.Drawing.Font)
        Me.CurrentTemplateDataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.CurrentTemplateDataGrid.ImeMode = CType(resources.GetObject("CurrentTemplateDataGrid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CurrentTemplateDataGrid.Location = CType(resources.GetObject("CurrentTemplateDataGrid.Location"), System.Drawing.Point)
        Me.CurrentTemplateDataGrid.Name = "CurrentTemplateDataGrid"
        Me.CurrentTemplateDataGrid.AllowNavigation = False
        Me.CurrentTemplateDataGrid.RightToLeft = CType(resources.GetObject("CurrentTemplateDataGrid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CurrentTemplateDataGrid.Size = CType(resources.GetObject("CurrentTemplateDataGrid.Size"), System.Drawing.Size)
        Me.CurrentTemplateDataGrid.TabIndex = CType(resources.GetObject("CurrentTemplateDataGrid.TabIndex"), Integer)
        Me.CurrentTemplateDataGrid.Visible = CType(resources.GetObject("CurrentTemplateDataGrid.Visible"), Boolean)
        '
        'OperationTemplateLbl
        '
        Me.OperationTemplateLbl.AccessibleDescription = resources.GetString("OperationTemplateLbl.AccessibleDescription")
        Me.OperationTemplateLbl.AccessibleName = resources.GetString("OperationTemplateLbl.AccessibleName")
        Me.OperationTemplateLbl.Anchor = CType(resources.GetObject("OperationTemplateLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OperationTemplateLbl.AutoSize = CType(resources.GetObject("OperationTemplateLbl.AutoSize"), Boolean)
        Me.OperationTemplateLbl.Dock = CType(resources.GetObject("OperationTemplateLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.OperationTemplateLbl.Enabled = CType(resources.GetObject("OperationTemplateLbl.Enabled"), Boolean)
        Me.OperationTemplateLbl.Font = CType(resources.GetObject("OperationTemplateLbl.Font"), System.Drawing.Font)
        Me.OperationTemplateLbl.ForeColor = System.Drawing.Color.DarkViolet
        Me.OperationTemplateLbl.Image = CType(resources.GetObject("OperationTemplateLbl.Image"), System.Drawing.Image)
        Me.OperationTemplateLbl.ImageAlign = CType(resources.GetObject("OperationTemplateLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.OperationTemplateLbl.ImageIndex = CType(resources.GetObject("OperationTemplateLbl.ImageIndex"), Integer)
        Me.OperationTemplateLbl.ImeMode = CType(resources.GetObject("OperationTemplateLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OperationTemplateLbl.Location = CType(resources.GetObject("OperationTemplateLbl.Location"), System.Drawing.Point)
        Me.OperationTemplateLbl.Name = "OperationTemplateLbl"
        Me.OperationTemplateLbl.RightToLeft = CType(resources.GetObject("OperationTemplateLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OperationTemplateLbl.Size = CType(resources.GetObject("OperationTemplateLbl.Size"), System.Drawing.Size)
        Me.OperationTemplateLbl.TabIndex = CType(resources.GetObject("OperationTemplateLbl.TabIndex"), Integer)
        Me.OperationTemplateLbl.Text = resources.GetString("OperationTemplateLbl.Text")
        Me.OperationTemplateLbl.TextAlign = CType(resources.GetObject("OperationTemplateLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.OperationTemplateLbl.Visible = CType(resources.GetObject("OperationTemplateLbl.Visible"), Boolean)
        '
        'Frame1
        '
        Me.Frame1.AccessibleDescription = resources.GetString("Frame1.AccessibleDescription")
        Me.Frame1.AccessibleName = resources.GetString("Frame1.AccessibleName")
        Me.Frame1.Anchor = CType(resources.GetObject("Frame1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
        Me.Frame1.Controls.Add(Me.DelCmd)
        Me.Frame1.Controls.Add(Me.NewCmd)
        Me.Frame1.Controls.Add(Me.EditCmd)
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
        Me.Frame1.Visible = CType(resources.GetObject("Frame1.Visible"), Boolean)
        '
        'DelCmd
        '
        Me.DelCmd.AccessibleDescription = resources.GetString("DelCmd.AccessibleDescription")
        Me.DelCmd.AccessibleName = resources.GetString("DelCmd.AccessibleName")
        Me.DelCmd.Anchor = CType(resources.GetObject("DelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DelCmd.BackgroundImage = CType(resources.GetObject("DelCmd.BackgroundImage"), System.Drawing.Image)
        Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DelCmd.Dock = CType(resources.GetObject("DelCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.DelCmd.Enabled = CType(resources.GetObject("DelCmd.Enabled"), Boolean)
        Me.DelCmd.FlatStyle = CType(resources.GetObject("DelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.DelCmd.Font = CType(resources.GetObject("DelCmd.Font"), System.Drawing.Font)
        Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DelCmd.Image = CType(resources.GetObject("DelCmd.Image"), System.Drawing.Image)
        Me.DelCmd.ImageAlign = CType(resources.GetObject("DelCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DelCmd.ImageIndex = CType(resources.GetObject("DelCmd.ImageIndex"), Integer)
        Me.DelCmd.ImeMode = CType(resources.GetObject("DelCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DelCmd.Location = CType(resources.GetObject("DelCmd.Location"), System.Drawing.Point)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.RightToLeft = CType(resources.GetObject("DelCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DelCmd.Size = CType(resources.GetObject("DelCmd.Size"), System.Drawing.Size)
        Me.DelCmd.TabIndex = CType(resources.GetObject("DelCmd.TabIndex"), Integer)
        Me.DelCmd.Text = resources.GetString("DelCmd.Text")
        Me.DelCmd.TextAlign = CType(resources.GetObject("DelCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.DelCmd.Visible = CType(resources.GetObject("DelCmd.Visible"), Boolean)
        '
        'NewCmd
        '
        Me.NewCmd.AccessibleDescription = resources.GetString("NewCmd.AccessibleDescription")
        Me.NewCmd.AccessibleName = resources.GetString("NewCmd.AccessibleName")
        Me.NewCmd.Anchor = CType(resources.GetObject("NewCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NewCmd.BackColor = System.Drawing.SystemColors.Control
        Me.NewCmd.BackgroundImage = CType(resources.GetObject("NewCmd.BackgroundImage"), System.Drawing.Image)
        Me.NewCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.NewCmd.Dock = CType(resources.GetObject("NewCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.NewCmd.Enabled = CType(resources.GetObject("NewCmd.Enabled"), Boolean)
        Me.NewCmd.FlatStyle = CType(resources.GetObject("NewCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.NewCmd.Font = CType(resources.GetObject("NewCmd.Font"), System.Drawing.Font)
        Me.NewCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NewCmd.Image = CType(resources.GetObject("NewCmd.Image"), System.Drawing.Image)
        Me.NewCmd.ImageAlign = CType(resources.GetObject("NewCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.NewCmd.ImageIndex = CType(resources.GetObject("NewCmd.ImageIndex"), Integer)
        Me.NewCmd.ImeMode = CType(resources.GetObject("NewCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NewCmd.Location = CType(resources.GetObject("NewCmd.Location"), System.Drawing.Point)
        Me.NewCmd.Name = "NewCmd"
        Me.NewCmd.RightToLeft = CType(resources.GetObject("NewCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NewCmd.Size = CType(resources.GetObject("NewCmd.Size"), System.Drawing.Size)
        Me.NewCmd.TabIndex = CType(resources.GetObject("NewCmd.TabIndex"), Integer)
        Me.NewCmd.Text = resources.GetString("NewCmd.Text")
        Me.NewCmd.TextAlign = CType(resources.GetObject("NewCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.NewCmd.Visible = CType(resources.GetObject("NewCmd.Visible"), Boolean)
        '
        'EditCmd
        '
        Me.EditCmd.AccessibleDescription = resources.GetString("EditCmd.AccessibleDescription")
        Me.EditCmd.AccessibleName = resources.GetString("EditCmd.AccessibleName")
        Me.EditCmd.Anchor = CType(resources.GetObject("EditCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditCmd.BackgroundImage = CType(resources.GetObject("EditCmd.BackgroundImage"), System.Drawing.Image)
        Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditCmd.Dock = CType(resources.GetObject("EditCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.EditCmd.Enabled = CType(resources.GetObject("EditCmd.Enabled"), Boolean)
        Me.EditCmd.FlatStyle = CType(resources.GetObject("EditCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.EditCmd.Font = CType(resources.GetObject("EditCmd.Font"), System.Drawing.Font)
        Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditCmd.Image = CType(resources.GetObject("EditCmd.Image"), System.Drawing.Image)
        Me.EditCmd.ImageAlign = CType(resources.GetObject("EditCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.EditCmd.ImageIndex = CType(resources.GetObject("EditCmd.ImageIndex"), Integer)
        Me.EditCmd.ImeMode = CType(resources.GetObject("EditCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EditCmd.Location = CType(resources.GetObject("EditCmd.Location"), System.Drawing.Point)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.RightToLeft = CType(resources.GetObject("EditCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EditCmd.Size = CType(resources.GetObject("EditCmd.Size"), System.Drawing.Size)
        Me.EditCmd.TabIndex = CType(resources.GetObject("EditCmd.TabIndex"), Integer)
        Me.EditCmd.Text = resources.GetString("EditCmd.Text")
        Me.EditCmd.TextAlign = CType(resources.GetObject("EditCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.EditCmd.Visible = CType(resources.GetObject("EditCmd.Visible"), Boolean)
        '
        'InfoTxt
        '
        Me.InfoTxt.AccessibleDescription = resources.GetString("InfoTxt.AccessibleDescription")
        Me.InfoTxt.AccessibleName = resources.GetString("InfoTxt.AccessibleName")
        Me.InfoTxt.Anchor = CType(resources.GetObject("InfoTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.InfoTxt.AutoSize = CType(resources.GetObject("InfoTxt.AutoSize"), Boolean)
        Me.InfoTxt.Dock = CType(resources.GetObject("InfoTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.InfoTxt.Enabled = CType(resources.GetObject("InfoTxt.Enabled"), Boolean)
        Me.InfoTxt.Font = CType(resources.GetObject("InfoTxt.Font"), System.Drawing.Font)
        Me.InfoTxt.Image = CType(resources.GetObject("InfoTxt.Image"), System.Drawing.Image)
        Me.InfoTxt.ImageAlign = CType(resources.GetObject("InfoTxt.ImageAlign"), System.Drawing.ContentAlignment)
        Me.InfoTxt.ImageIndex = CType(resources.GetObject("InfoTxt.ImageIndex"), Integer)
        Me.InfoTxt.ImeMode = CType(resources.GetObject("InfoTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.InfoTxt.Location = CType(resources.GetObject("InfoTxt.Location"), System.Drawing.Point)
        Me.InfoTxt.Name = "InfoTxt"
        Me.InfoTxt.RightToLeft = CType(resources.GetObject("InfoTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.InfoTxt.Size = CType(resources.GetObject("InfoTxt.Size"), System.Drawing.Size)
        Me.InfoTxt.TabIndex = CType(resources.GetObject("InfoTxt.TabIndex"), Integer)
        Me.InfoTxt.Text = resources.GetString("InfoTxt.Text")
        Me.InfoTxt.TextAlign = CType(resources.GetObject("InfoTxt.TextAlign"), System.Drawing.ContentAlignment)
        Me.InfoTxt.Visible = CType(resources.GetObject("InfoTxt.Visible"), Boolean)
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
        Me.SearchLst.Visible = CType(resources.GetObject("SearchLst.Visible"), Boolean)
        '
        'OperationEditFrame
        '
        Me.OperationEditFrame.AccessibleDescription = resources.GetString("OperationEditFrame.AccessibleDescription")
        Me.OperationEditFrame.AccessibleName = resources.GetString("OperationEditFrame.AccessibleName")
        Me.OperationEditFrame.Anchor = CType(resources.GetObject("OperationEditFrame.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OperationEditFrame.BackColor = System.Drawing.SystemColors.Control
        Me.OperationEditFrame.BackgroundImage = CType(resources.GetObject("OperationEditFrame.BackgroundImage"), System.Drawing.Image)
        Me.OperationEditFrame.Controls.Add(Me.EditOperationCmd)
        Me.OperationEditFrame.Controls.Add(Me.RemoveOperationCmd)
        Me.OperationEditFrame.Controls.Add(Me.AddOperationCmd)
        Me.OperationEditFrame.Dock = CType(resources.GetObject("OperationEditFrame.Dock"), System.Windows.Forms.DockStyle)
        Me.OperationEditFrame.Enabled = CType(resources.GetObject("OperationEditFrame.Enabled"), Boolean)
        Me.OperationEditFrame.Font = CType(resources.GetObject("OperationEditFrame.Font"), System.Drawing.Font)
        Me.OperationEditFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OperationEditFrame.ImeMode = CType(resources.GetObject("OperationEditFrame.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OperationEditFrame.Location = CType(resources.GetObject("OperationEditFrame.Location"), System.Drawing.Point)
        Me.OperationEditFrame.Name = "OperationEditFrame"
        Me.OperationEditFrame.RightToLeft = CType(resources.GetObject("OperationEditFrame.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OperationEditFrame.Size = CType(resources.GetObject("OperationEditFrame.Size"), System.Drawing.Size)
        Me.OperationEditFrame.TabIndex = CType(resources.GetObject("OperationEditFrame.TabIndex"), Integer)
        Me.OperationEditFrame.TabStop = False
        Me.OperationEditFrame.Text = resources.GetString("OperationEditFrame.Text")
        Me.OperationEditFrame.Visible = CType(resources.GetObject("OperationEditFrame.Visible"), Boolean)
        '
        'EditOperationCmd
        '
        Me.EditOperationCmd.AccessibleDescription = resources.GetString("EditOperationCmd.AccessibleDescription")
        Me.EditOperationCmd.AccessibleName = resources.GetString("EditOperationCmd.AccessibleName")
        Me.EditOperationCmd.Anchor = CType(resources.GetObject("EditOperationCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EditOperationCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditOperationCmd.BackgroundImage = CType(resources.GetObject("EditOperationCmd.BackgroundImage"), System.Drawing.Image)
        Me.EditOperationCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditOperationCmd.Dock = CType(resources.GetObject("EditOperationCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.EditOperationCmd.Enabled = CType(resources.GetObject("EditOperationCmd.Enabled"), Boolean)
        Me.EditOperationCmd.FlatStyle = CType(resources.GetObject("EditOperationCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.EditOperationCmd.Font = CType(resources.GetObject("EditOperationCmd.Font"), System.Drawing.Font)
        Me.EditOperationCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditOperationCmd.Image = CType(resources.GetObject("EditOperationCmd.Image"), System.Drawing.Image)
        Me.EditOperationCmd.ImageAlign = CType(resources.GetObject("EditOperationCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.EditOperationCmd.ImageIndex = CType(resources.GetObject("EditOperationCmd.ImageIndex"), Integer)
        Me.EditOperationCmd.ImeMode = CType(resources.GetObject("EditOperationCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EditOperationCmd.Location = CType(resources.GetObject("EditOperationCmd.Location"), System.Drawing.Point)
        Me.EditOperationCmd.Name = "EditOperationCmd"
        Me.EditOperationCmd.RightToLeft = CType(resources.GetObject("EditOperationCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EditOperationCmd.Size = CType(resources.GetObject("EditOperationCmd.Size"), System.Drawing.Size)
        Me.EditOperationCmd.TabIndex = CType(resources.GetObject("EditOperationCmd.TabIndex"), Integer)
        Me.EditOperationCmd.Text = resources.GetString("EditOperationCmd.Text")
        Me.EditOperationCmd.TextAlign = CType(resources.GetObject("EditOperationCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.EditOperationCmd.Visible = CType(resources.GetObject("EditOperationCmd.Visible"), Boolean)
        '
        'RemoveOperationCmd
        '
        Me.RemoveOperationCmd.AccessibleDescription = resources.GetString("RemoveOperationCmd.AccessibleDescription")
        Me.RemoveOperationCmd.AccessibleName = resources.GetString("RemoveOperationCmd.AccessibleName")
        Me.RemoveOperationCmd.Anchor = CType(resources.GetObject("RemoveOperationCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RemoveOperationCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveOperationCmd.BackgroundImage = CType(resources.GetObject("RemoveOperationCmd.BackgroundImage"), System.Drawing.Image)
        Me.RemoveOperationCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemoveOperationCmd.Dock = CType(resources.GetObject("RemoveOperationCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.RemoveOperationCmd.Enabled = CType(resources.GetObject("RemoveOperationCmd.Enabled"), Boolean)
        Me.RemoveOperationCmd.FlatStyle = CType(resources.GetObject("RemoveOperationCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RemoveOperationCmd.Font = CType(resources.GetObject("RemoveOperationCmd.Font"), System.Drawing.Font)
        Me.RemoveOperationCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveOperationCmd.Image = CType(resources.GetObject("RemoveOperationCmd.Image"), System.Drawing.Image)
        Me.RemoveOperationCmd.ImageAlign = CType(resources.GetObject("RemoveOperationCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RemoveOperationCmd.ImageIndex = CType(resources.GetObject("RemoveOperationCmd.ImageIndex"), Integer)
        Me.RemoveOperationCmd.ImeMode = CType(resources.GetObject("RemoveOperationCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RemoveOperationCmd.Location = CType(resources.GetObject("RemoveOperationCmd.Location"), System.Drawing.Point)
        Me.RemoveOperationCmd.Name = "RemoveOperationCmd"
        Me.RemoveOperationCmd.RightToLeft = CType(resources.GetObject("RemoveOperationCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RemoveOperationCmd.Size = CType(resources.GetObject("RemoveOperationCmd.Size"), System.Drawing.Size)
        Me.RemoveOperationCmd.TabIndex = CType(resources.GetObject("RemoveOperationCmd.TabIndex"), Integer)
        Me.RemoveOperationCmd.Text = resources.GetString("RemoveOperationCmd.Text")
        Me.RemoveOperationCmd.TextAlign = CType(resources.GetObject("RemoveOperationCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.RemoveOperationCmd.Visible = CType(resources.GetObject("RemoveOperationCmd.Visible"), Boolean)
        '
        'AddOperationCmd
        '
        Me.AddOperationCmd.AccessibleDescription = resources.GetString("AddOperationCmd.AccessibleDescription")
        Me.AddOperationCmd.AccessibleName = resources.GetString("AddOperationCmd.AccessibleName")
        Me.AddOperationCmd.Anchor = CType(resources.GetObject("AddOperationCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AddOperationCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddOperationCmd.BackgroundImage = CType(resources.GetObject("AddOperationCmd.BackgroundImage"), System.Drawing.Image)
        Me.AddOperationCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddOperationCmd.Dock = CType(resources.GetObject("AddOperationCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.AddOperationCmd.Enabled = CType(resources.GetObject("AddOperationCmd.Enabled"), Boolean)
        Me.AddOperationCmd.FlatStyle = CType(resources.GetObject("AddOperationCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.AddOperationCmd.Font = CType(resources.GetObject("AddOperationCmd.Font"), System.Drawing.Font)
        Me.AddOperationCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddOperationCmd.Image = CType(resources.GetObject("AddOperationCmd.Image"), System.Drawing.Image)
        Me.AddOperationCmd.ImageAlign = CType(resources.GetObject("AddOperationCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.AddOperationCmd.ImageIndex = CType(resources.GetObject("AddOperationCmd.ImageIndex"), Integer)
        Me.AddOperationCmd.ImeMode = CType(resources.GetObject("AddOperationCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AddOperationCmd.Location = CType(resources.GetObject("AddOperationCmd.Location"), System.Drawing.Point)
        Me.AddOperationCmd.Name = "AddOperationCmd"
        Me.AddOperationCmd.RightToLeft = CType(resources.GetObject("AddOperationCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.AddOperationCmd.Size = CType(resources.GetObject("AddOperationCmd.Size"), System.Drawing.Size)
        Me.AddOperationCmd.TabIndex = CType(resources.GetObject("AddOperationCmd.TabIndex"), Integer)
        Me.AddOperationCmd.Text = resources.GetString("AddOperationCmd.Text")
        Me.AddOperationCmd.TextAlign = CType(resources.GetObject("AddOperationCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.AddOperationCmd.Visible = CType(resources.GetObject("AddOperationCmd.Visible"), Boolean)
        '
        'ItemNumTxt
        '
        Me.ItemNumTxt.AccessibleDescription = resources.GetString("ItemNumTxt.AccessibleDescription")
        Me.ItemNumTxt.AccessibleName = resources.GetString("ItemNumTxt.AccessibleName")
        Me.ItemNumTxt.Anchor = CType(resources.GetObject("ItemNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ItemNumTxt.AutoSize = CType(resources.GetObject("ItemNumTxt.AutoSize"), Boolean)
        Me.ItemNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ItemNumTxt.BackgroundImage = CType(resources.GetObject("ItemNumTxt.BackgroundImage"), System.Drawing.Image)
        Me.ItemNumTxt.Dock = CType(resources.GetObject("ItemNumTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.ItemNumTxt.Enabled = CType(resources.GetObject("ItemNumTxt.Enabled"), Boolean)
        Me.ItemNumTxt.Font = CType(resources.GetObject("ItemNumTxt.Font"), System.Drawing.Font)
        Me.ItemNumTxt.ImeMode = CType(resources.GetObject("ItemNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ItemNumTxt.Location = CType(resources.GetObject("ItemNumTxt.Location"), System.Drawing.Point)
        Me.ItemNumTxt.MaxLength = CType(resources.GetObject("ItemNumTxt.MaxLength"), Integer)
        Me.ItemNumTxt.Multiline = CType(resources.GetObject("ItemNumTxt.Multiline"), Boolean)
        Me.ItemNumTxt.Name = "ItemNumTxt"
        Me.ItemNumTxt.PasswordChar = CType(resources.GetObject("ItemNumTxt.PasswordChar"), Char)
        Me.ItemNumTxt.RightToLeft = CType(resources.GetObject("ItemNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ItemNumTxt.ScrollBars = CType(resources.GetObject("ItemNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ItemNumTxt.Size = CType(resources.GetObject("ItemNumTxt.Size"), System.Drawing.Size)
        Me.ItemNumTxt.TabIndex = CType(resources.GetObject("ItemNumTxt.TabIndex"), Integer)
        Me.ItemNumTxt.Text = resources.GetString("ItemNumTxt.Text")
        Me.ItemNumTxt.TextAlign = CType(resources.GetObject("ItemNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ItemNumTxt.Visible = CType(resources.GetObject("ItemNumTxt.Visible"), Boolean)
        Me.ItemNumTxt.WordWrap = CType(resources.GetObject("ItemNumTxt.WordWrap"), Boolean)
        '
        'ItemNumLbl
        '
        Me.ItemNumLbl.AccessibleDescription = resources.GetString("ItemNumLbl.AccessibleDescription")
        Me.ItemNumLbl.AccessibleName = resources.GetString("ItemNumLbl.AccessibleName")
        Me.ItemNumLbl.Anchor = CType(resources.GetObject("ItemNumLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ItemNumLbl.AutoSize = CType(resources.GetObject("ItemNumLbl.AutoSize"), Boolean)
        Me.ItemNumLbl.Dock = CType(resources.GetObject("ItemNumLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.ItemNumLbl.Enabled = CType(resources.GetObject("ItemNumLbl.Enabled"), Boolean)
        Me.ItemNumLbl.Font = CType(resources.GetObject("ItemNumLbl.Font"), System.Drawing.Font)
        Me.ItemNumLbl.Image = CType(resources.GetObject("ItemNumLbl.Image"), System.Drawing.Image)
        Me.ItemNumLbl.ImageAlign = CType(resources.GetObject("ItemNumLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ItemNumLbl.ImageIndex = CType(resources.GetObject("ItemNumLbl.ImageIndex"), Integer)
        Me.ItemNumLbl.ImeMode = CType(resources.GetObject("ItemNumLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ItemNumLbl.Location = CType(resources.GetObject("ItemNumLbl.Location"), System.Drawing.Point)
        Me.ItemNumLbl.Name = "ItemNumLbl"
        Me.ItemNumLbl.RightToLeft = CType(resources.GetObject("ItemNumLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ItemNumLbl.Size = CType(resources.GetObject("ItemNumLbl.Size"), System.Drawing.Size)
        Me.ItemNumLbl.TabIndex = CType(resources.GetObject("ItemNumLbl.TabIndex"), Integer)
        Me.ItemNumLbl.Text = resources.GetString("ItemNumLbl.Text")
        Me.ItemNumLbl.TextAlign = CType(resources.GetObject("ItemNumLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ItemNumLbl.Visible = CType(resources.GetObject("ItemNumLbl.Visible"), Boolean)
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
        'OperationTemplateFrm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SubmitAndCloseCmd)
        Me.Controls.Add(Me.ItemNumLbl)
        Me.Controls.Add(Me.ItemNumTxt)
        Me.Controls.Add(Me.OperationEditFrame)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.InfoTxt)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.OperationTemplateLbl)
        Me.Controls.Add(Me.CurrentTemplateDataGrid)
        Me.Controls.Add(Me.DBGrid1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "OperationTemplateFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentTemplateDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.OperationEditFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
