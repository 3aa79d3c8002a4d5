<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PrintBarcodeSerialNumbersFrm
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

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PrintBarcodeSerialNumbersFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Avery5160Opt = New System.Windows.Forms.RadioButton
		Me.DymoOpt2 = New System.Windows.Forms.RadioButton
		Me.Avery8167Opt = New System.Windows.Forms.RadioButton
		Me.PrintCmd = New System.Windows.Forms.Button
		Me.SerialNumberLst = New System.Windows.Forms.ListBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.StockNumOpt = New System.Windows.Forms.RadioButton
		Me.ManfPartNumOpt = New System.Windows.Forms.RadioButton
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.NameLbl = New System.Windows.Forms.Label
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.SearchLst = New System.Windows.Forms.ListBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.AxMSComm1 = New AxMSCommLib.AxMSComm
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Avery5160Opt)
		Me.Frame2.Controls.Add(Me.DymoOpt2)
		Me.Frame2.Controls.Add(Me.Avery8167Opt)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(325, 190)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(180, 140)
		Me.Frame2.TabIndex = 8
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Label Size"
		Me.Avery5160Opt.BackColor = System.Drawing.SystemColors.Control
		Me.Avery5160Opt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Avery5160Opt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Avery5160Opt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Avery5160Opt.Location = New System.Drawing.Point(15, 55)
		Me.Avery5160Opt.Name = "Avery5160Opt"
		Me.Avery5160Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Avery5160Opt.Size = New System.Drawing.Size(130, 30)
		Me.Avery5160Opt.TabIndex = 21
		Me.Avery5160Opt.TabStop = True
		Me.Avery5160Opt.Text = "Avery 5160 (1 x 2 5/8)  30 per Page"
		Me.DymoOpt2.BackColor = System.Drawing.SystemColors.Control
		Me.DymoOpt2.Cursor = System.Windows.Forms.Cursors.Default
		Me.DymoOpt2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DymoOpt2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DymoOpt2.Location = New System.Drawing.Point(15, 105)
		Me.DymoOpt2.Name = "DymoOpt2"
		Me.DymoOpt2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DymoOpt2.Size = New System.Drawing.Size(129, 25)
		Me.DymoOpt2.TabIndex = 10
		Me.DymoOpt2.Text = "Dymo 30256  (2 x 4)  1 per Page"
		Me.Avery8167Opt.BackColor = System.Drawing.SystemColors.Control
		Me.Avery8167Opt.Checked = True
		Me.Avery8167Opt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Avery8167Opt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Avery8167Opt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Avery8167Opt.Location = New System.Drawing.Point(15, 20)
		Me.Avery8167Opt.Name = "Avery8167Opt"
		Me.Avery8167Opt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Avery8167Opt.Size = New System.Drawing.Size(129, 25)
		Me.Avery8167Opt.TabIndex = 9
		Me.Avery8167Opt.TabStop = True
		Me.Avery8167Opt.Text = "Avery 8167 (.5x1 3/4)  80 per Page"
		Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintCmd.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintCmd.Location = New System.Drawing.Point(388, 504)
		Me.PrintCmd.Name = "PrintCmd"
		Me.PrintCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintCmd.Size = New System.Drawing.Size(113, 37)
		Me.PrintCmd.TabIndex = 7
		Me.PrintCmd.Text = "Print Labels"
		Me.SerialNumberLst.BackColor = System.Drawing.SystemColors.Window
		Me.SerialNumberLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SerialNumberLst.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SerialNumberLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SerialNumberLst.ItemHeight = 14
		Me.SerialNumberLst.Location = New System.Drawing.Point(145, 30)
		Me.SerialNumberLst.Name = "SerialNumberLst"
		Me.SerialNumberLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SerialNumberLst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.SerialNumberLst.Size = New System.Drawing.Size(173, 298)
		Me.SerialNumberLst.TabIndex = 5
		Me.SerialNumberLst.Visible = False
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.StockNumOpt)
		Me.Frame1.Controls.Add(Me.ManfPartNumOpt)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(380, 404)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(117, 57)
		Me.Frame1.TabIndex = 2
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Search By"
		Me.StockNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.StockNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.StockNumOpt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StockNumOpt.Location = New System.Drawing.Point(20, 16)
		Me.StockNumOpt.Name = "StockNumOpt"
		Me.StockNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StockNumOpt.Size = New System.Drawing.Size(77, 13)
		Me.StockNumOpt.TabIndex = 4
		Me.StockNumOpt.TabStop = True
		Me.StockNumOpt.Text = "Stock #"
		Me.ManfPartNumOpt.BackColor = System.Drawing.SystemColors.Control
		Me.ManfPartNumOpt.Checked = True
		Me.ManfPartNumOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManfPartNumOpt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ManfPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManfPartNumOpt.Location = New System.Drawing.Point(20, 32)
		Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
		Me.ManfPartNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ManfPartNumOpt.Size = New System.Drawing.Size(89, 17)
		Me.ManfPartNumOpt.TabIndex = 3
		Me.ManfPartNumOpt.TabStop = True
		Me.ManfPartNumOpt.Text = "Manf Part #"
		Me.EnterTxt.AcceptsReturn = True
		Me.EnterTxt.AutoSize = False
		Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
		Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnterTxt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnterTxt.Location = New System.Drawing.Point(100, 512)
		Me.EnterTxt.MaxLength = 0
		Me.EnterTxt.Name = "EnterTxt"
		Me.EnterTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnterTxt.Size = New System.Drawing.Size(265, 23)
		Me.EnterTxt.TabIndex = 1
		Me.EnterTxt.Text = ""
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Location = New System.Drawing.Point(360, 48)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(121, 101)
		Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Picture1.TabIndex = 9
		Me.Picture1.TabStop = False
		Me.Picture1.Visible = False
		Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.NameLbl.Font = New System.Drawing.Font("Arial", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NameLbl.Location = New System.Drawing.Point(32, 8)
		Me.NameLbl.Name = "NameLbl"
		Me.NameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NameLbl.Size = New System.Drawing.Size(453, 17)
		Me.NameLbl.TabIndex = 6
		Me.NameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
		Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SearchLst.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SearchLst.ItemHeight = 14
		Me.SearchLst.Location = New System.Drawing.Point(100, 360)
		Me.SearchLst.Name = "SearchLst"
		Me.SearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SearchLst.Size = New System.Drawing.Size(265, 130)
		Me.SearchLst.TabIndex = 64
		Me.SearchLst.Visible = False
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(115, 335)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(241, 17)
		Me.Label1.TabIndex = 65
		Me.Label1.Text = "Hold Down Ctrl Key to Select More than One"
		Me.AxMSComm1.Enabled = True
		Me.AxMSComm1.Location = New System.Drawing.Point(450, 345)
		Me.AxMSComm1.Name = "AxMSComm1"
		Me.AxMSComm1.OcxState = CType(resources.GetObject("AxMSComm1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.AxMSComm1.Size = New System.Drawing.Size(38, 38)
		Me.AxMSComm1.TabIndex = 66
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(513, 552)
		Me.Controls.Add(Me.AxMSComm1)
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
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "PrintBarcodeSerialNumbersFrm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Print BarcodeSerial Numbers"
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Avery8167Opt As System.Windows.Forms.RadioButton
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
	Public WithEvents DymoOpt2 As System.Windows.Forms.RadioButton
	Friend WithEvents AxMSComm1 As AxMSCommLib.AxMSComm
	Public WithEvents Avery5160Opt As System.Windows.Forms.RadioButton
#End Region 
End Class
