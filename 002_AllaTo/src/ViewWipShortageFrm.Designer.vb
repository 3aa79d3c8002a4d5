<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewWipShortageFrm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.AllAssembliesOnlyOpt = New System.Windows.Forms.RadioButton
        Me.AllStockNumsOpt1 = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.SingleWorkOrderNumOpt = New System.Windows.Forms.RadioButton
        Me.AllStockNumsOpt = New System.Windows.Forms.RadioButton
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.ViewCmd = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.SearchTxt = New System.Windows.Forms.TextBox
        Me.InfoLbl = New System.Windows.Forms.Label
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.WarehouseWarningLbl = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DetailedOpt = New System.Windows.Forms.RadioButton
        Me.SimpleOpt = New System.Windows.Forms.RadioButton
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(5, 15)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Size = New System.Drawing.Size(890, 375)
        Me.DBGrid1.TabIndex = 43
        Me.DBGrid1.Visible = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.AllAssembliesOnlyOpt)
        Me.Frame2.Controls.Add(Me.AllStockNumsOpt1)
        Me.Frame2.Controls.Add(Me.StockNumOpt)
        Me.Frame2.Controls.Add(Me.SingleWorkOrderNumOpt)
        Me.Frame2.Controls.Add(Me.AllStockNumsOpt)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(640, 395)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(255, 115)
        Me.Frame2.TabIndex = 44
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Search Criteria"
        '
        'AllAssembliesOnlyOpt
        '
        Me.AllAssembliesOnlyOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AllAssembliesOnlyOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllAssembliesOnlyOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllAssembliesOnlyOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllAssembliesOnlyOpt.Location = New System.Drawing.Point(12, 75)
        Me.AllAssembliesOnlyOpt.Name = "AllAssembliesOnlyOpt"
        Me.AllAssembliesOnlyOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AllAssembliesOnlyOpt.Size = New System.Drawing.Size(218, 25)
        Me.AllAssembliesOnlyOpt.TabIndex = 39
        Me.AllAssembliesOnlyOpt.Text = "All Assemblies Only (Listed Separately)"
        '
        'AllStockNumsOpt1
        '
        Me.AllStockNumsOpt1.BackColor = System.Drawing.SystemColors.Control
        Me.AllStockNumsOpt1.Checked = True
        Me.AllStockNumsOpt1.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllStockNumsOpt1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllStockNumsOpt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllStockNumsOpt1.Location = New System.Drawing.Point(12, 45)
        Me.AllStockNumsOpt1.Name = "AllStockNumsOpt1"
        Me.AllStockNumsOpt1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AllStockNumsOpt1.Size = New System.Drawing.Size(193, 20)
        Me.AllStockNumsOpt1.TabIndex = 38
        Me.AllStockNumsOpt1.TabStop = True
        Me.AllStockNumsOpt1.Text = "All Stock # 's (Listed Separately)"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Location = New System.Drawing.Point(12, 15)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumOpt.Size = New System.Drawing.Size(98, 17)
        Me.StockNumOpt.TabIndex = 29
        Me.StockNumOpt.Text = "Single Stock #"
        '
        'SingleWorkOrderNumOpt
        '
        Me.SingleWorkOrderNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SingleWorkOrderNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SingleWorkOrderNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SingleWorkOrderNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SingleWorkOrderNumOpt.Location = New System.Drawing.Point(12, 60)
        Me.SingleWorkOrderNumOpt.Name = "SingleWorkOrderNumOpt"
        Me.SingleWorkOrderNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SingleWorkOrderNumOpt.Size = New System.Drawing.Size(123, 21)
        Me.SingleWorkOrderNumOpt.TabIndex = 28
        Me.SingleWorkOrderNumOpt.Text = "Single Work Order #"
        '
        'AllStockNumsOpt
        '
        Me.AllStockNumsOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AllStockNumsOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllStockNumsOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllStockNumsOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllStockNumsOpt.Location = New System.Drawing.Point(12, 30)
        Me.AllStockNumsOpt.Name = "AllStockNumsOpt"
        Me.AllStockNumsOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AllStockNumsOpt.Size = New System.Drawing.Size(198, 21)
        Me.AllStockNumsOpt.TabIndex = 25
        Me.AllStockNumsOpt.Text = "All Stock # 's (Qty Added together)"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 630)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(890, 10)
        Me.ProgressBar1.TabIndex = 72
        Me.ProgressBar1.Visible = False
        '
        'PrintCmd
        '
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCmd.Enabled = False
        Me.PrintCmd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Location = New System.Drawing.Point(495, 585)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintCmd.Size = New System.Drawing.Size(105, 37)
        Me.PrintCmd.TabIndex = 70
        Me.PrintCmd.Text = "Print Data"
        '
        'ViewCmd
        '
        Me.ViewCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ViewCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewCmd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewCmd.Location = New System.Drawing.Point(280, 585)
        Me.ViewCmd.Name = "ViewCmd"
        Me.ViewCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewCmd.Size = New System.Drawing.Size(105, 37)
        Me.ViewCmd.TabIndex = 69
        Me.ViewCmd.Text = "View Data"
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(25, 400)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(165, 145)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 71
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'SearchTxt
        '
        Me.SearchTxt.AcceptsReturn = True
        Me.SearchTxt.AutoSize = False
        Me.SearchTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SearchTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SearchTxt.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchTxt.Location = New System.Drawing.Point(260, 535)
        Me.SearchTxt.MaxLength = 0
        Me.SearchTxt.Name = "SearchTxt"
        Me.SearchTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchTxt.Size = New System.Drawing.Size(365, 30)
        Me.SearchTxt.TabIndex = 73
        Me.SearchTxt.Text = ""
        '
        'InfoLbl
        '
        Me.InfoLbl.BackColor = System.Drawing.SystemColors.Control
        Me.InfoLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoLbl.Location = New System.Drawing.Point(360, 490)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoLbl.Size = New System.Drawing.Size(177, 17)
        Me.InfoLbl.TabIndex = 76
        Me.InfoLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.Location = New System.Drawing.Point(5, 600)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseCmb.Size = New System.Drawing.Size(225, 22)
        Me.WarehouseCmb.TabIndex = 80
        Me.WarehouseCmb.Visible = False
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Location = New System.Drawing.Point(90, 580)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarehouseLbl.Size = New System.Drawing.Size(65, 13)
        Me.WarehouseLbl.TabIndex = 81
        Me.WarehouseLbl.Text = "Warehouse"
        Me.WarehouseLbl.Visible = False
        '
        'WarehouseWarningLbl
        '
        Me.WarehouseWarningLbl.ForeColor = System.Drawing.Color.Firebrick
        Me.WarehouseWarningLbl.Location = New System.Drawing.Point(75, 0)
        Me.WarehouseWarningLbl.Name = "WarehouseWarningLbl"
        Me.WarehouseWarningLbl.Size = New System.Drawing.Size(760, 15)
        Me.WarehouseWarningLbl.TabIndex = 82
        Me.WarehouseWarningLbl.Text = "The Quantity in Stock ONLY reflects the Selected Warehouse It Does NOT Necessaril" & _
        "y Reflect Which Warehouse the Work Order was Issued From"
        Me.WarehouseWarningLbl.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DetailedOpt)
        Me.GroupBox1.Controls.Add(Me.SimpleOpt)
        Me.GroupBox1.Location = New System.Drawing.Point(695, 545)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(165, 70)
        Me.GroupBox1.TabIndex = 83
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Report Type"
        '
        'DetailedOpt
        '
        Me.DetailedOpt.Location = New System.Drawing.Point(20, 40)
        Me.DetailedOpt.Name = "DetailedOpt"
        Me.DetailedOpt.Size = New System.Drawing.Size(105, 15)
        Me.DetailedOpt.TabIndex = 1
        Me.DetailedOpt.Text = "Detailed"
        '
        'SimpleOpt
        '
        Me.SimpleOpt.Checked = True
        Me.SimpleOpt.Location = New System.Drawing.Point(20, 20)
        Me.SimpleOpt.Name = "SimpleOpt"
        Me.SimpleOpt.Size = New System.Drawing.Size(105, 15)
        Me.SimpleOpt.TabIndex = 0
        Me.SimpleOpt.TabStop = True
        Me.SimpleOpt.Text = "Simple"
        '
        'ViewWipShortageFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(899, 645)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.WarehouseWarningLbl)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.SearchTxt)
        Me.Controls.Add(Me.InfoLbl)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.PrintCmd)
        Me.Controls.Add(Me.ViewCmd)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.DBGrid1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ViewWipShortageFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View W.I.P. Shortage        "
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents ViewCmd As System.Windows.Forms.Button
    Public WithEvents SearchTxt As System.Windows.Forms.TextBox
    Public WithEvents InfoLbl As System.Windows.Forms.Label
    Public WithEvents SingleWorkOrderNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents AllStockNumsOpt As System.Windows.Forms.RadioButton
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Friend WithEvents WarehouseWarningLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SimpleOpt As System.Windows.Forms.RadioButton
    Friend WithEvents DetailedOpt As System.Windows.Forms.RadioButton
    Public WithEvents AllStockNumsOpt1 As System.Windows.Forms.RadioButton
    Public WithEvents AllAssembliesOnlyOpt As System.Windows.Forms.RadioButton
End Class
