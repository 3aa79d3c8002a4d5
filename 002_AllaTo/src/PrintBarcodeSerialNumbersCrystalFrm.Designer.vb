Partial Class PrintBarcodeSerialNumbersCrystalFrm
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
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Size1Opt = New System.Windows.Forms.RadioButton
		Me.PrintCmd = New System.Windows.Forms.Button
		Me.SerialNumberLst = New System.Windows.Forms.ListBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.StockNumOpt = New System.Windows.Forms.RadioButton
		Me.ManfPartNumOpt = New System.Windows.Forms.RadioButton
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.NameLbl = New System.Windows.Forms.Label
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.SearchLst = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Size1Opt)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(345, 200)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(153, 117)
        Me.Frame2.TabIndex = 8
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Label Size"
        '
        'Size1Opt
        '
        Me.Size1Opt.BackColor = System.Drawing.SystemColors.Control
        Me.Size1Opt.Checked = True
        Me.Size1Opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Size1Opt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Size1Opt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Size1Opt.Location = New System.Drawing.Point(12, 20)
        Me.Size1Opt.Name = "Size1Opt"
        Me.Size1Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Size1Opt.Size = New System.Drawing.Size(129, 25)
        Me.Size1Opt.TabIndex = 9
        Me.Size1Opt.TabStop = True
        Me.Size1Opt.Text = "Size 1 - .5x1 3/4"
        '
        'PrintCmd
        '
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCmd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Location = New System.Drawing.Point(388, 504)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintCmd.Size = New System.Drawing.Size(113, 37)
        Me.PrintCmd.TabIndex = 7
        Me.PrintCmd.Text = "Print Labels"
        '
        'SerialNumberLst
        '
        Me.SerialNumberLst.BackColor = System.Drawing.SystemColors.Window
        Me.SerialNumberLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SerialNumberLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialNumberLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialNumberLst.ItemHeight = 14
        Me.SerialNumberLst.Location = New System.Drawing.Point(145, 30)
        Me.SerialNumberLst.Name = "SerialNumberLst"
        Me.SerialNumberLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialNumberLst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SerialNumberLst.Size = New System.Drawing.Size(173, 298)
        Me.SerialNumberLst.TabIndex = 5
        Me.SerialNumberLst.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.StockNumOpt)
        Me.Frame1.Controls.Add(Me.ManfPartNumOpt)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(380, 404)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(117, 57)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Search By"
        '
        'StockNumOpt
        '
        Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.StockNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StockNumOpt.Location = New System.Drawing.Point(20, 16)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNumOpt.Size = New System.Drawing.Size(77, 13)
        Me.StockNumOpt.TabIndex = 4
        Me.StockNumOpt.TabStop = True
        Me.StockNumOpt.Text = "Stock #"
        '
        'ManfPartNumOpt
        '
        Me.ManfPartNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ManfPartNumOpt.Checked = True
        Me.ManfPartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(20, 32)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(89, 17)
        Me.ManfPartNumOpt.TabIndex = 3
        Me.ManfPartNumOpt.TabStop = True
        Me.ManfPartNumOpt.Text = "Manf Part #"
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.AutoSize = False
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.Location = New System.Drawing.Point(100, 512)
        Me.EnterTxt.MaxLength = 0
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnterTxt.Size = New System.Drawing.Size(265, 23)
        Me.EnterTxt.TabIndex = 1
        Me.EnterTxt.Text = ""
        '
        'Picture1
        '
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(360, 48)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(121, 101)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 9
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'NameLbl
        '
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Location = New System.Drawing.Point(32, 8)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NameLbl.Size = New System.Drawing.Size(453, 17)
        Me.NameLbl.TabIndex = 6
        Me.NameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SearchLst
        '
        Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst.ItemHeight = 14
        Me.SearchLst.Location = New System.Drawing.Point(100, 360)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchLst.Size = New System.Drawing.Size(265, 130)
        Me.SearchLst.TabIndex = 64
        Me.SearchLst.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(115, 335)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(241, 17)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Hold Down Ctrl Key to Select More than One"
        '
        'PrintBarcodeSerialNumbersCrystalFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(513, 552)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.PrintCmd)
        Me.Controls.Add(Me.SerialNumberLst)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.NameLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "PrintBarcodeSerialNumbersCrystalFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print BarcodeSerial Numbers - Crystal Reports"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents SerialNumberLst As System.Windows.Forms.ListBox
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfPartNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Size1Opt As System.Windows.Forms.RadioButton
#End Region 
End Class
