<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CaculateInventoryFrm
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
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents DisplayCmd As System.Windows.Forms.Button
    Public WithEvents TypeOfCaculationLbl As System.Windows.Forms.Label
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents CostLbl As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CaculateInventoryFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.DisplayCmd = New System.Windows.Forms.Button
        Me.TypeOfCaculationLbl = New System.Windows.Forms.Label
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.CostLbl = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SortByStockNumOpt = New System.Windows.Forms.RadioButton
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.DecendingOpt = New System.Windows.Forms.RadioButton
        Me.AssendingOpt = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DateRangeOpt = New System.Windows.Forms.RadioButton
        Me.CurrentInventoryQtyOpt = New System.Windows.Forms.RadioButton
        Me.EndDateTxt = New System.Windows.Forms.DateTimePicker
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.ToLbl = New System.Windows.Forms.Label
        Me.FromLbl = New System.Windows.Forms.Label
        Me.StockNumLbl = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.WarehouseCmb, "WarehouseCmb")
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.Name = "WarehouseCmb"
        '
        'DisplayCmd
        '
        Me.DisplayCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DisplayCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.DisplayCmd, "DisplayCmd")
        Me.DisplayCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisplayCmd.Name = "DisplayCmd"
        Me.DisplayCmd.UseVisualStyleBackColor = False
        '
        'TypeOfCaculationLbl
        '
        Me.TypeOfCaculationLbl.BackColor = System.Drawing.SystemColors.Control
        Me.TypeOfCaculationLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TypeOfCaculationLbl, "TypeOfCaculationLbl")
        Me.TypeOfCaculationLbl.ForeColor = System.Drawing.Color.Red
        Me.TypeOfCaculationLbl.Name = "TypeOfCaculationLbl"
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.WarehouseLbl, "WarehouseLbl")
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Name = "WarehouseLbl"
        '
        'CostLbl
        '
        Me.CostLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CostLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.CostLbl, "CostLbl")
        Me.CostLbl.ForeColor = System.Drawing.Color.Red
        Me.CostLbl.Name = "CostLbl"
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SortByStockNumOpt)
        Me.GroupBox1.Controls.Add(Me.PrintCmd)
        Me.GroupBox1.Controls.Add(Me.DecendingOpt)
        Me.GroupBox1.Controls.Add(Me.AssendingOpt)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'SortByStockNumOpt
        '
        Me.SortByStockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SortByStockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.SortByStockNumOpt, "SortByStockNumOpt")
        Me.SortByStockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortByStockNumOpt.Name = "SortByStockNumOpt"
        Me.SortByStockNumOpt.UseVisualStyleBackColor = False
        '
        'PrintCmd
        '
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PrintCmd, "PrintCmd")
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.UseVisualStyleBackColor = False
        '
        'DecendingOpt
        '
        Me.DecendingOpt.BackColor = System.Drawing.SystemColors.Control
        Me.DecendingOpt.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.DecendingOpt, "DecendingOpt")
        Me.DecendingOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DecendingOpt.Name = "DecendingOpt"
        Me.DecendingOpt.UseVisualStyleBackColor = False
        '
        'AssendingOpt
        '
        Me.AssendingOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AssendingOpt.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.AssendingOpt, "AssendingOpt")
        Me.AssendingOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssendingOpt.Name = "AssendingOpt"
        Me.AssendingOpt.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DateRangeOpt)
        Me.GroupBox2.Controls.Add(Me.CurrentInventoryQtyOpt)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'DateRangeOpt
        '
        resources.ApplyResources(Me.DateRangeOpt, "DateRangeOpt")
        Me.DateRangeOpt.Name = "DateRangeOpt"
        '
        'CurrentInventoryQtyOpt
        '
        Me.CurrentInventoryQtyOpt.Checked = True
        resources.ApplyResources(Me.CurrentInventoryQtyOpt, "CurrentInventoryQtyOpt")
        Me.CurrentInventoryQtyOpt.Name = "CurrentInventoryQtyOpt"
        Me.CurrentInventoryQtyOpt.TabStop = True
        '
        'EndDateTxt
        '
        Me.EndDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.EndDateTxt, "EndDateTxt")
        Me.EndDateTxt.Name = "EndDateTxt"
        '
        'StartDateTxt
        '
        Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.StartDateTxt, "StartDateTxt")
        Me.StartDateTxt.Name = "StartDateTxt"
        '
        'ToLbl
        '
        Me.ToLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ToLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ToLbl, "ToLbl")
        Me.ToLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToLbl.Name = "ToLbl"
        '
        'FromLbl
        '
        Me.FromLbl.BackColor = System.Drawing.SystemColors.Control
        Me.FromLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FromLbl, "FromLbl")
        Me.FromLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FromLbl.Name = "FromLbl"
        '
        'StockNumLbl
        '
        Me.StockNumLbl.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.StockNumLbl, "StockNumLbl")
        Me.StockNumLbl.Name = "StockNumLbl"
        '
        'CaculateInventoryFrm
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.StockNumLbl)
        Me.Controls.Add(Me.EndDateTxt)
        Me.Controls.Add(Me.StartDateTxt)
        Me.Controls.Add(Me.ToLbl)
        Me.Controls.Add(Me.FromLbl)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.DisplayCmd)
        Me.Controls.Add(Me.TypeOfCaculationLbl)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.CostLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "CaculateInventoryFrm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents AssendingOpt As System.Windows.Forms.RadioButton
    Public WithEvents DecendingOpt As System.Windows.Forms.RadioButton
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CurrentInventoryQtyOpt As System.Windows.Forms.RadioButton
    Friend WithEvents DateRangeOpt As System.Windows.Forms.RadioButton
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Public WithEvents ToLbl As System.Windows.Forms.Label
    Public WithEvents FromLbl As System.Windows.Forms.Label
    Friend WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents SortByStockNumOpt As System.Windows.Forms.RadioButton
#End Region
End Class
