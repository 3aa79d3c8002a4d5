Partial Friend Class PlanningFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.SubtractQtyOnOrderChk = New System.Windows.Forms.CheckBox
        Me.IncludePlanAllocationChk = New System.Windows.Forms.CheckBox
        Me.AddQtyShortOpt = New System.Windows.Forms.RadioButton
        Me.SubtractQtyIssuedOpt = New System.Windows.Forms.RadioButton
        Me.WipChk = New System.Windows.Forms.CheckBox
        Me.DisplayShortageCmd = New System.Windows.Forms.Button
        Me.ShortagePrintFrame = New System.Windows.Forms.GroupBox
        Me.IncludePOChk = New System.Windows.Forms.CheckBox
        Me.LeadTimeTxt = New System.Windows.Forms.TextBox
        Me.QtyInStockZero = New System.Windows.Forms.RadioButton
        Me.OpenPoOpt = New System.Windows.Forms.RadioButton
        Me.LeadTimeOpt = New System.Windows.Forms.RadioButton
        Me.AllShortagesOpt = New System.Windows.Forms.RadioButton
        Me.PrintShortageCmd = New System.Windows.Forms.Button
        Me.ShortageGenFrame = New System.Windows.Forms.GroupBox
        Me.PriorPlanDate = New System.Windows.Forms.DateTimePicker
        Me.WipFrame = New System.Windows.Forms.GroupBox
        Me.CaculateShortageCmd = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ItemModifyFrame = New System.Windows.Forms.GroupBox
        Me.RemoveItemCmd = New System.Windows.Forms.Button
        Me.EditItemCmd = New System.Windows.Forms.Button
        Me.AddItemCmd = New System.Windows.Forms.Button
        Me.EnterAsyTxt = New System.Windows.Forms.TextBox
        Me.RefineAsyCmd = New System.Windows.Forms.Button
        Me.AssySearchByFrame = New System.Windows.Forms.GroupBox
        Me.AssyNumOpt = New System.Windows.Forms.RadioButton
        Me.AssyNameOpt = New System.Windows.Forms.RadioButton
        Me.SearchAsyLst = New System.Windows.Forms.ListBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.CreateNewCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.DeleteCmd = New System.Windows.Forms.Button
        Me.PlanFrame = New System.Windows.Forms.GroupBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PlanCommentTxt = New System.Windows.Forms.RichTextBox
        Me.IncludeLevelsChk = New System.Windows.Forms.CheckBox
        Me.PlanItemRevTxt = New System.Windows.Forms.TextBox
        Me.PlanItemQtyTxt = New System.Windows.Forms.TextBox
        Me.PartShortFrame = New System.Windows.Forms.GroupBox
        Me.PartShortageLst = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.QtyRequiredLbl = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.QtyOnOrderLbl = New System.Windows.Forms.Label
        Me.ShipDateLbl = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.QtyShortLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PoNumLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.QtyInStockLbl = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.PlanItemList = New System.Windows.Forms.ListBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Picture3 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.DoWhatLbl = New System.Windows.Forms.Label
        Me.LvlList = New Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray(Me.components)
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.SubLevelQtyLst = New System.Windows.Forms.ListBox
        Me.SubLevelLst = New System.Windows.Forms.ListBox
        Me.ShortagePrintFrame.SuspendLayout()
        Me.ShortageGenFrame.SuspendLayout()
        Me.WipFrame.SuspendLayout()
        Me.ItemModifyFrame.SuspendLayout()
        Me.AssySearchByFrame.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.PlanFrame.SuspendLayout()
        Me.PartShortFrame.SuspendLayout()
        CType(Me.LvlList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SubtractQtyOnOrderChk
        '
        Me.SubtractQtyOnOrderChk.BackColor = System.Drawing.SystemColors.Control
        Me.SubtractQtyOnOrderChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubtractQtyOnOrderChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtractQtyOnOrderChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SubtractQtyOnOrderChk.Location = New System.Drawing.Point(96, 16)
        Me.SubtractQtyOnOrderChk.Name = "SubtractQtyOnOrderChk"
        Me.SubtractQtyOnOrderChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SubtractQtyOnOrderChk.Size = New System.Drawing.Size(85, 37)
        Me.SubtractQtyOnOrderChk.TabIndex = 67
        Me.SubtractQtyOnOrderChk.Text = "Subtract Qty     On Order"
        Me.ToolTip1.SetToolTip(Me.SubtractQtyOnOrderChk, "When Enabled, The System will Scan Purchases and Remove Qty on Order from Plan Re" & _
                "quirement")
        '
        'IncludePlanAllocationChk
        '
        Me.IncludePlanAllocationChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludePlanAllocationChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludePlanAllocationChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludePlanAllocationChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludePlanAllocationChk.Location = New System.Drawing.Point(12, 16)
        Me.IncludePlanAllocationChk.Name = "IncludePlanAllocationChk"
        Me.IncludePlanAllocationChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IncludePlanAllocationChk.Size = New System.Drawing.Size(97, 37)
        Me.IncludePlanAllocationChk.TabIndex = 42
        Me.IncludePlanAllocationChk.Text = "    Include              Prior Plan           Allocation"
        Me.ToolTip1.SetToolTip(Me.IncludePlanAllocationChk, "When Enabled, The System will Scan all Previous Plans Prior to Date and Add Match" & _
                "ing Part Qty to Plan Requirement")
        '
        'AddQtyShortOpt
        '
        Me.AddQtyShortOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AddQtyShortOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddQtyShortOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddQtyShortOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddQtyShortOpt.Location = New System.Drawing.Point(12, 48)
        Me.AddQtyShortOpt.Name = "AddQtyShortOpt"
        Me.AddQtyShortOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddQtyShortOpt.Size = New System.Drawing.Size(93, 17)
        Me.AddQtyShortOpt.TabIndex = 73
        Me.AddQtyShortOpt.TabStop = True
        Me.AddQtyShortOpt.Text = "Add Qty Short"
        Me.ToolTip1.SetToolTip(Me.AddQtyShortOpt, "When Enabled, The System will Scan W.I.P. and ADD Matching Part Shortage Qty to P" & _
                "lan Requirement")
        '
        'SubtractQtyIssuedOpt
        '
        Me.SubtractQtyIssuedOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SubtractQtyIssuedOpt.Checked = True
        Me.SubtractQtyIssuedOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubtractQtyIssuedOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtractQtyIssuedOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SubtractQtyIssuedOpt.Location = New System.Drawing.Point(12, 16)
        Me.SubtractQtyIssuedOpt.Name = "SubtractQtyIssuedOpt"
        Me.SubtractQtyIssuedOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SubtractQtyIssuedOpt.Size = New System.Drawing.Size(89, 25)
        Me.SubtractQtyIssuedOpt.TabIndex = 71
        Me.SubtractQtyIssuedOpt.TabStop = True
        Me.SubtractQtyIssuedOpt.Text = " Subtract       Qty Issued"
        Me.ToolTip1.SetToolTip(Me.SubtractQtyIssuedOpt, "When Enabled, The System will Scan W.I.P. and Remove Matching Part Qty Issued fro" & _
                "m Plan Requirement")
        '
        'WipChk
        '
        Me.WipChk.BackColor = System.Drawing.SystemColors.Control
        Me.WipChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.WipChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WipChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WipChk.Location = New System.Drawing.Point(180, 12)
        Me.WipChk.Name = "WipChk"
        Me.WipChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WipChk.Size = New System.Drawing.Size(93, 45)
        Me.WipChk.TabIndex = 44
        Me.WipChk.Text = "Scan W.I.P."
        Me.ToolTip1.SetToolTip(Me.WipChk, "When Enabled, The System will Scan W.I.P. for Matching  Parts")
        '
        'DisplayShortageCmd
        '
        Me.DisplayShortageCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DisplayShortageCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisplayShortageCmd.Enabled = False
        Me.DisplayShortageCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisplayShortageCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisplayShortageCmd.Location = New System.Drawing.Point(788, 336)
        Me.DisplayShortageCmd.Name = "DisplayShortageCmd"
        Me.DisplayShortageCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisplayShortageCmd.Size = New System.Drawing.Size(101, 41)
        Me.DisplayShortageCmd.TabIndex = 68
        Me.DisplayShortageCmd.Text = "Display Current Shortage"
        '
        'ShortagePrintFrame
        '
        Me.ShortagePrintFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ShortagePrintFrame.Controls.Add(Me.IncludePOChk)
        Me.ShortagePrintFrame.Controls.Add(Me.LeadTimeTxt)
        Me.ShortagePrintFrame.Controls.Add(Me.QtyInStockZero)
        Me.ShortagePrintFrame.Controls.Add(Me.OpenPoOpt)
        Me.ShortagePrintFrame.Controls.Add(Me.LeadTimeOpt)
        Me.ShortagePrintFrame.Controls.Add(Me.AllShortagesOpt)
        Me.ShortagePrintFrame.Controls.Add(Me.PrintShortageCmd)
        Me.ShortagePrintFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShortagePrintFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShortagePrintFrame.Location = New System.Drawing.Point(8, 516)
        Me.ShortagePrintFrame.Name = "ShortagePrintFrame"
        Me.ShortagePrintFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShortagePrintFrame.Size = New System.Drawing.Size(249, 133)
        Me.ShortagePrintFrame.TabIndex = 45
        Me.ShortagePrintFrame.TabStop = False
        Me.ShortagePrintFrame.Text = "Shortage Print Options"
        Me.ShortagePrintFrame.Visible = False
        '
        'IncludePOChk
        '
        Me.IncludePOChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludePOChk.Checked = True
        Me.IncludePOChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncludePOChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludePOChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludePOChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludePOChk.Location = New System.Drawing.Point(10, 104)
        Me.IncludePOChk.Name = "IncludePOChk"
        Me.IncludePOChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IncludePOChk.Size = New System.Drawing.Size(135, 17)
        Me.IncludePOChk.TabIndex = 82
        Me.IncludePOChk.Text = "Include Purchase Info"
        '
        'LeadTimeTxt
        '
        Me.LeadTimeTxt.AcceptsReturn = True
        Me.LeadTimeTxt.AutoSize = False
        Me.LeadTimeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.LeadTimeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LeadTimeTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeadTimeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LeadTimeTxt.Location = New System.Drawing.Point(172, 80)
        Me.LeadTimeTxt.MaxLength = 0
        Me.LeadTimeTxt.Name = "LeadTimeTxt"
        Me.LeadTimeTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LeadTimeTxt.Size = New System.Drawing.Size(61, 19)
        Me.LeadTimeTxt.TabIndex = 81
        Me.LeadTimeTxt.Text = ""
        Me.LeadTimeTxt.Visible = False
        '
        'QtyInStockZero
        '
        Me.QtyInStockZero.BackColor = System.Drawing.SystemColors.Control
        Me.QtyInStockZero.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyInStockZero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyInStockZero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QtyInStockZero.Location = New System.Drawing.Point(10, 60)
        Me.QtyInStockZero.Name = "QtyInStockZero"
        Me.QtyInStockZero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyInStockZero.Size = New System.Drawing.Size(129, 17)
        Me.QtyInStockZero.TabIndex = 80
        Me.QtyInStockZero.TabStop = True
        Me.QtyInStockZero.Text = "Only Stock = 0  Items"
        '
        'OpenPoOpt
        '
        Me.OpenPoOpt.BackColor = System.Drawing.SystemColors.Control
        Me.OpenPoOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpenPoOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenPoOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpenPoOpt.Location = New System.Drawing.Point(10, 40)
        Me.OpenPoOpt.Name = "OpenPoOpt"
        Me.OpenPoOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpenPoOpt.Size = New System.Drawing.Size(125, 17)
        Me.OpenPoOpt.TabIndex = 79
        Me.OpenPoOpt.TabStop = True
        Me.OpenPoOpt.Text = "Only Open P.O. Items"
        '
        'LeadTimeOpt
        '
        Me.LeadTimeOpt.BackColor = System.Drawing.SystemColors.Control
        Me.LeadTimeOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LeadTimeOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeadTimeOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LeadTimeOpt.Location = New System.Drawing.Point(10, 80)
        Me.LeadTimeOpt.Name = "LeadTimeOpt"
        Me.LeadTimeOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LeadTimeOpt.Size = New System.Drawing.Size(155, 17)
        Me.LeadTimeOpt.TabIndex = 78
        Me.LeadTimeOpt.TabStop = True
        Me.LeadTimeOpt.Text = "Only Lead Time >= xx Wks"
        '
        'AllShortagesOpt
        '
        Me.AllShortagesOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AllShortagesOpt.Checked = True
        Me.AllShortagesOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllShortagesOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllShortagesOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllShortagesOpt.Location = New System.Drawing.Point(10, 20)
        Me.AllShortagesOpt.Name = "AllShortagesOpt"
        Me.AllShortagesOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AllShortagesOpt.Size = New System.Drawing.Size(137, 13)
        Me.AllShortagesOpt.TabIndex = 77
        Me.AllShortagesOpt.TabStop = True
        Me.AllShortagesOpt.Text = "All Shortages"
        '
        'PrintShortageCmd
        '
        Me.PrintShortageCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintShortageCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintShortageCmd.Enabled = False
        Me.PrintShortageCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintShortageCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintShortageCmd.Location = New System.Drawing.Point(168, 104)
        Me.PrintShortageCmd.Name = "PrintShortageCmd"
        Me.PrintShortageCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintShortageCmd.Size = New System.Drawing.Size(73, 21)
        Me.PrintShortageCmd.TabIndex = 76
        Me.PrintShortageCmd.Text = "Print"
        '
        'ShortageGenFrame
        '
        Me.ShortageGenFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ShortageGenFrame.Controls.Add(Me.PriorPlanDate)
        Me.ShortageGenFrame.Controls.Add(Me.WipFrame)
        Me.ShortageGenFrame.Controls.Add(Me.SubtractQtyOnOrderChk)
        Me.ShortageGenFrame.Controls.Add(Me.WipChk)
        Me.ShortageGenFrame.Controls.Add(Me.IncludePlanAllocationChk)
        Me.ShortageGenFrame.Controls.Add(Me.CaculateShortageCmd)
        Me.ShortageGenFrame.Controls.Add(Me.Label3)
        Me.ShortageGenFrame.Controls.Add(Me.Label2)
        Me.ShortageGenFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShortageGenFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShortageGenFrame.Location = New System.Drawing.Point(620, 412)
        Me.ShortageGenFrame.Name = "ShortageGenFrame"
        Me.ShortageGenFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShortageGenFrame.Size = New System.Drawing.Size(285, 217)
        Me.ShortageGenFrame.TabIndex = 40
        Me.ShortageGenFrame.TabStop = False
        Me.ShortageGenFrame.Text = "Shortage Computation Criteria"
        Me.ShortageGenFrame.Visible = False
        '
        'PriorPlanDate
        '
        Me.PriorPlanDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PriorPlanDate.Location = New System.Drawing.Point(30, 65)
        Me.PriorPlanDate.Name = "PriorPlanDate"
        Me.PriorPlanDate.Size = New System.Drawing.Size(90, 20)
        Me.PriorPlanDate.TabIndex = 85
        Me.PriorPlanDate.Visible = False
        '
        'WipFrame
        '
        Me.WipFrame.BackColor = System.Drawing.SystemColors.Control
        Me.WipFrame.Controls.Add(Me.AddQtyShortOpt)
        Me.WipFrame.Controls.Add(Me.SubtractQtyIssuedOpt)
        Me.WipFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WipFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WipFrame.Location = New System.Drawing.Point(152, 52)
        Me.WipFrame.Name = "WipFrame"
        Me.WipFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WipFrame.Size = New System.Drawing.Size(121, 78)
        Me.WipFrame.TabIndex = 70
        Me.WipFrame.TabStop = False
        Me.WipFrame.Text = "W.I.P.  "
        Me.WipFrame.Visible = False
        '
        'CaculateShortageCmd
        '
        Me.CaculateShortageCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CaculateShortageCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaculateShortageCmd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaculateShortageCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CaculateShortageCmd.Location = New System.Drawing.Point(12, 156)
        Me.CaculateShortageCmd.Name = "CaculateShortageCmd"
        Me.CaculateShortageCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaculateShortageCmd.Size = New System.Drawing.Size(125, 41)
        Me.CaculateShortageCmd.TabIndex = 41
        Me.CaculateShortageCmd.Text = "Calculate Shortage"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(28, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "Prior to this Date"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Plans with a  Due Date"
        '
        'ItemModifyFrame
        '
        Me.ItemModifyFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ItemModifyFrame.Controls.Add(Me.RemoveItemCmd)
        Me.ItemModifyFrame.Controls.Add(Me.EditItemCmd)
        Me.ItemModifyFrame.Controls.Add(Me.AddItemCmd)
        Me.ItemModifyFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemModifyFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ItemModifyFrame.Location = New System.Drawing.Point(768, 316)
        Me.ItemModifyFrame.Name = "ItemModifyFrame"
        Me.ItemModifyFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ItemModifyFrame.Size = New System.Drawing.Size(141, 89)
        Me.ItemModifyFrame.TabIndex = 30
        Me.ItemModifyFrame.TabStop = False
        Me.ItemModifyFrame.Visible = False
        '
        'RemoveItemCmd
        '
        Me.RemoveItemCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveItemCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemoveItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveItemCmd.Location = New System.Drawing.Point(8, 48)
        Me.RemoveItemCmd.Name = "RemoveItemCmd"
        Me.RemoveItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RemoveItemCmd.Size = New System.Drawing.Size(125, 21)
        Me.RemoveItemCmd.TabIndex = 33
        Me.RemoveItemCmd.Text = "Remove Item"
        '
        'EditItemCmd
        '
        Me.EditItemCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditItemCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditItemCmd.Location = New System.Drawing.Point(76, 16)
        Me.EditItemCmd.Name = "EditItemCmd"
        Me.EditItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditItemCmd.Size = New System.Drawing.Size(57, 21)
        Me.EditItemCmd.TabIndex = 32
        Me.EditItemCmd.Text = "Edit Item"
        '
        'AddItemCmd
        '
        Me.AddItemCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddItemCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddItemCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddItemCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddItemCmd.Location = New System.Drawing.Point(8, 16)
        Me.AddItemCmd.Name = "AddItemCmd"
        Me.AddItemCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddItemCmd.Size = New System.Drawing.Size(57, 21)
        Me.AddItemCmd.TabIndex = 31
        Me.AddItemCmd.Text = "Add Item"
        '
        'EnterAsyTxt
        '
        Me.EnterAsyTxt.AcceptsReturn = True
        Me.EnterAsyTxt.AutoSize = False
        Me.EnterAsyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterAsyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnterAsyTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterAsyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterAsyTxt.Location = New System.Drawing.Point(264, 580)
        Me.EnterAsyTxt.MaxLength = 0
        Me.EnterAsyTxt.Name = "EnterAsyTxt"
        Me.EnterAsyTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnterAsyTxt.Size = New System.Drawing.Size(349, 23)
        Me.EnterAsyTxt.TabIndex = 11
        Me.EnterAsyTxt.Text = ""
        Me.EnterAsyTxt.Visible = False
        '
        'RefineAsyCmd
        '
        Me.RefineAsyCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RefineAsyCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.RefineAsyCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefineAsyCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefineAsyCmd.Location = New System.Drawing.Point(696, 592)
        Me.RefineAsyCmd.Name = "RefineAsyCmd"
        Me.RefineAsyCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RefineAsyCmd.Size = New System.Drawing.Size(77, 29)
        Me.RefineAsyCmd.TabIndex = 10
        Me.RefineAsyCmd.Text = "Refine"
        Me.RefineAsyCmd.Visible = False
        '
        'AssySearchByFrame
        '
        Me.AssySearchByFrame.BackColor = System.Drawing.SystemColors.Control
        Me.AssySearchByFrame.Controls.Add(Me.AssyNumOpt)
        Me.AssySearchByFrame.Controls.Add(Me.AssyNameOpt)
        Me.AssySearchByFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssySearchByFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssySearchByFrame.Location = New System.Drawing.Point(784, 576)
        Me.AssySearchByFrame.Name = "AssySearchByFrame"
        Me.AssySearchByFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssySearchByFrame.Size = New System.Drawing.Size(117, 53)
        Me.AssySearchByFrame.TabIndex = 7
        Me.AssySearchByFrame.TabStop = False
        Me.AssySearchByFrame.Text = "Search By"
        Me.AssySearchByFrame.Visible = False
        '
        'AssyNumOpt
        '
        Me.AssyNumOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AssyNumOpt.Checked = True
        Me.AssyNumOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssyNumOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssyNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssyNumOpt.Location = New System.Drawing.Point(16, 16)
        Me.AssyNumOpt.Name = "AssyNumOpt"
        Me.AssyNumOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssyNumOpt.Size = New System.Drawing.Size(89, 13)
        Me.AssyNumOpt.TabIndex = 9
        Me.AssyNumOpt.TabStop = True
        Me.AssyNumOpt.Text = "Stock #"
        '
        'AssyNameOpt
        '
        Me.AssyNameOpt.BackColor = System.Drawing.SystemColors.Control
        Me.AssyNameOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssyNameOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssyNameOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssyNameOpt.Location = New System.Drawing.Point(16, 28)
        Me.AssyNameOpt.Name = "AssyNameOpt"
        Me.AssyNameOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssyNameOpt.Size = New System.Drawing.Size(97, 21)
        Me.AssyNameOpt.TabIndex = 8
        Me.AssyNameOpt.TabStop = True
        Me.AssyNameOpt.Text = "Description"
        '
        'SearchAsyLst
        '
        Me.SearchAsyLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchAsyLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchAsyLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchAsyLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchAsyLst.ItemHeight = 14
        Me.SearchAsyLst.Location = New System.Drawing.Point(265, 425)
        Me.SearchAsyLst.Name = "SearchAsyLst"
        Me.SearchAsyLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchAsyLst.Size = New System.Drawing.Size(349, 144)
        Me.SearchAsyLst.TabIndex = 6
        Me.SearchAsyLst.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.PrintCmd)
        Me.Frame1.Controls.Add(Me.CreateNewCmd)
        Me.Frame1.Controls.Add(Me.EditCmd)
        Me.Frame1.Controls.Add(Me.DeleteCmd)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 416)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(249, 97)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        '
        'PrintCmd
        '
        Me.PrintCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintCmd.Location = New System.Drawing.Point(132, 52)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintCmd.Size = New System.Drawing.Size(101, 29)
        Me.PrintCmd.TabIndex = 29
        Me.PrintCmd.Text = "Print Plan  Info"
        Me.PrintCmd.Visible = False
        '
        'CreateNewCmd
        '
        Me.CreateNewCmd.BackColor = System.Drawing.SystemColors.Control
        Me.CreateNewCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CreateNewCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreateNewCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreateNewCmd.Location = New System.Drawing.Point(8, 16)
        Me.CreateNewCmd.Name = "CreateNewCmd"
        Me.CreateNewCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CreateNewCmd.Size = New System.Drawing.Size(113, 29)
        Me.CreateNewCmd.TabIndex = 5
        Me.CreateNewCmd.Text = "Create New  Plan"
        '
        'EditCmd
        '
        Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditCmd.Location = New System.Drawing.Point(132, 16)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditCmd.Size = New System.Drawing.Size(101, 29)
        Me.EditCmd.TabIndex = 4
        Me.EditCmd.Text = "Edit Plan"
        '
        'DeleteCmd
        '
        Me.DeleteCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteCmd.Location = New System.Drawing.Point(8, 52)
        Me.DeleteCmd.Name = "DeleteCmd"
        Me.DeleteCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteCmd.Size = New System.Drawing.Size(113, 29)
        Me.DeleteCmd.TabIndex = 3
        Me.DeleteCmd.Text = "Delete Plan"
        '
        'PlanFrame
        '
        Me.PlanFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PlanFrame.Controls.Add(Me.ProgressBar1)
        Me.PlanFrame.Controls.Add(Me.PlanCommentTxt)
        Me.PlanFrame.Controls.Add(Me.IncludeLevelsChk)
        Me.PlanFrame.Controls.Add(Me.PlanItemRevTxt)
        Me.PlanFrame.Controls.Add(Me.PlanItemQtyTxt)
        Me.PlanFrame.Controls.Add(Me.PartShortFrame)
        Me.PlanFrame.Controls.Add(Me.PlanItemList)
        Me.PlanFrame.Controls.Add(Me.Label14)
        Me.PlanFrame.Controls.Add(Me.Picture2)
        Me.PlanFrame.Controls.Add(Me.Picture3)
        Me.PlanFrame.Controls.Add(Me.Label11)
        Me.PlanFrame.Controls.Add(Me.Label1)
        Me.PlanFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlanFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PlanFrame.Location = New System.Drawing.Point(4, 0)
        Me.PlanFrame.Name = "PlanFrame"
        Me.PlanFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PlanFrame.Size = New System.Drawing.Size(905, 313)
        Me.PlanFrame.TabIndex = 14
        Me.PlanFrame.TabStop = False
        Me.PlanFrame.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 240)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(760, 15)
        Me.ProgressBar1.TabIndex = 47
        Me.ProgressBar1.Visible = False
        '
        'PlanCommentTxt
        '
        Me.PlanCommentTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PlanCommentTxt.Location = New System.Drawing.Point(605, 265)
        Me.PlanCommentTxt.Name = "PlanCommentTxt"
        Me.PlanCommentTxt.ReadOnly = True
        Me.PlanCommentTxt.Size = New System.Drawing.Size(230, 40)
        Me.PlanCommentTxt.TabIndex = 46
        Me.PlanCommentTxt.Text = ""
        '
        'IncludeLevelsChk
        '
        Me.IncludeLevelsChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludeLevelsChk.Checked = True
        Me.IncludeLevelsChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncludeLevelsChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludeLevelsChk.Enabled = False
        Me.IncludeLevelsChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeLevelsChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludeLevelsChk.Location = New System.Drawing.Point(384, 276)
        Me.IncludeLevelsChk.Name = "IncludeLevelsChk"
        Me.IncludeLevelsChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IncludeLevelsChk.Size = New System.Drawing.Size(101, 25)
        Me.IncludeLevelsChk.TabIndex = 43
        Me.IncludeLevelsChk.Text = "  Include ALL Sub- Level Parts"
        '
        'PlanItemRevTxt
        '
        Me.PlanItemRevTxt.AcceptsReturn = True
        Me.PlanItemRevTxt.AutoSize = False
        Me.PlanItemRevTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PlanItemRevTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PlanItemRevTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlanItemRevTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PlanItemRevTxt.Location = New System.Drawing.Point(248, 280)
        Me.PlanItemRevTxt.MaxLength = 0
        Me.PlanItemRevTxt.Name = "PlanItemRevTxt"
        Me.PlanItemRevTxt.ReadOnly = True
        Me.PlanItemRevTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PlanItemRevTxt.Size = New System.Drawing.Size(65, 21)
        Me.PlanItemRevTxt.TabIndex = 1
        Me.PlanItemRevTxt.Text = ""
        '
        'PlanItemQtyTxt
        '
        Me.PlanItemQtyTxt.AcceptsReturn = True
        Me.PlanItemQtyTxt.AutoSize = False
        Me.PlanItemQtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PlanItemQtyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PlanItemQtyTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlanItemQtyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PlanItemQtyTxt.Location = New System.Drawing.Point(120, 280)
        Me.PlanItemQtyTxt.MaxLength = 0
        Me.PlanItemQtyTxt.Name = "PlanItemQtyTxt"
        Me.PlanItemQtyTxt.ReadOnly = True
        Me.PlanItemQtyTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PlanItemQtyTxt.Size = New System.Drawing.Size(65, 21)
        Me.PlanItemQtyTxt.TabIndex = 0
        Me.PlanItemQtyTxt.Text = ""
        '
        'PartShortFrame
        '
        Me.PartShortFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PartShortFrame.Controls.Add(Me.PartShortageLst)
        Me.PartShortFrame.Controls.Add(Me.Label7)
        Me.PartShortFrame.Controls.Add(Me.QtyRequiredLbl)
        Me.PartShortFrame.Controls.Add(Me.Label20)
        Me.PartShortFrame.Controls.Add(Me.Label19)
        Me.PartShortFrame.Controls.Add(Me.QtyOnOrderLbl)
        Me.PartShortFrame.Controls.Add(Me.ShipDateLbl)
        Me.PartShortFrame.Controls.Add(Me.Label8)
        Me.PartShortFrame.Controls.Add(Me.QtyShortLbl)
        Me.PartShortFrame.Controls.Add(Me.Label6)
        Me.PartShortFrame.Controls.Add(Me.PoNumLbl)
        Me.PartShortFrame.Controls.Add(Me.Label5)
        Me.PartShortFrame.Controls.Add(Me.QtyInStockLbl)
        Me.PartShortFrame.Controls.Add(Me.Label4)
        Me.PartShortFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.PartShortFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartShortFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PartShortFrame.Location = New System.Drawing.Point(8, 12)
        Me.PartShortFrame.Name = "PartShortFrame"
        Me.PartShortFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartShortFrame.Size = New System.Drawing.Size(761, 169)
        Me.PartShortFrame.TabIndex = 16
        Me.PartShortFrame.TabStop = False
        Me.PartShortFrame.Text = "Part Shortage"
        Me.PartShortFrame.Visible = False
        '
        'PartShortageLst
        '
        Me.PartShortageLst.BackColor = System.Drawing.SystemColors.Window
        Me.PartShortageLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartShortageLst.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartShortageLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PartShortageLst.ItemHeight = 15
        Me.PartShortageLst.Location = New System.Drawing.Point(8, 16)
        Me.PartShortageLst.Name = "PartShortageLst"
        Me.PartShortageLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartShortageLst.Size = New System.Drawing.Size(745, 94)
        Me.PartShortageLst.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(20, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(70, 17)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "Qty Required"
        '
        'QtyRequiredLbl
        '
        Me.QtyRequiredLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyRequiredLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyRequiredLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyRequiredLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyRequiredLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyRequiredLbl.Location = New System.Drawing.Point(95, 115)
        Me.QtyRequiredLbl.Name = "QtyRequiredLbl"
        Me.QtyRequiredLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyRequiredLbl.Size = New System.Drawing.Size(65, 17)
        Me.QtyRequiredLbl.TabIndex = 74
        Me.QtyRequiredLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(608, 124)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Manf Part #"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(455, 125)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(76, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Qty On Order"
        '
        'QtyOnOrderLbl
        '
        Me.QtyOnOrderLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyOnOrderLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyOnOrderLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyOnOrderLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyOnOrderLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyOnOrderLbl.Location = New System.Drawing.Point(450, 145)
        Me.QtyOnOrderLbl.Name = "QtyOnOrderLbl"
        Me.QtyOnOrderLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyOnOrderLbl.Size = New System.Drawing.Size(73, 17)
        Me.QtyOnOrderLbl.TabIndex = 35
        Me.QtyOnOrderLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ShipDateLbl
        '
        Me.ShipDateLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ShipDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShipDateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShipDateLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShipDateLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipDateLbl.Location = New System.Drawing.Point(336, 144)
        Me.ShipDateLbl.Name = "ShipDateLbl"
        Me.ShipDateLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShipDateLbl.Size = New System.Drawing.Size(99, 17)
        Me.ShipDateLbl.TabIndex = 26
        Me.ShipDateLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(284, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(53, 17)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Ship Date"
        '
        'QtyShortLbl
        '
        Me.QtyShortLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyShortLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyShortLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyShortLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyShortLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyShortLbl.Location = New System.Drawing.Point(212, 140)
        Me.QtyShortLbl.Name = "QtyShortLbl"
        Me.QtyShortLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyShortLbl.Size = New System.Drawing.Size(65, 17)
        Me.QtyShortLbl.TabIndex = 24
        Me.QtyShortLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(160, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(56, 17)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Qty Short"
        '
        'PoNumLbl
        '
        Me.PoNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PoNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PoNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PoNumLbl.Location = New System.Drawing.Point(336, 124)
        Me.PoNumLbl.Name = "PoNumLbl"
        Me.PoNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PoNumLbl.Size = New System.Drawing.Size(99, 17)
        Me.PoNumLbl.TabIndex = 22
        Me.PoNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(296, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "P.O. #"
        '
        'QtyInStockLbl
        '
        Me.QtyInStockLbl.BackColor = System.Drawing.SystemColors.Window
        Me.QtyInStockLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyInStockLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.QtyInStockLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyInStockLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyInStockLbl.Location = New System.Drawing.Point(95, 140)
        Me.QtyInStockLbl.Name = "QtyInStockLbl"
        Me.QtyInStockLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QtyInStockLbl.Size = New System.Drawing.Size(65, 17)
        Me.QtyInStockLbl.TabIndex = 20
        Me.QtyInStockLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 17)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Qty In Stock"
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfPartNumLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(545, 145)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(209, 17)
        Me.ManfPartNumLbl.TabIndex = 18
        Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PlanItemList
        '
        Me.PlanItemList.BackColor = System.Drawing.SystemColors.Window
        Me.PlanItemList.Cursor = System.Windows.Forms.Cursors.Default
        Me.PlanItemList.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlanItemList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PlanItemList.ItemHeight = 15
        Me.PlanItemList.Location = New System.Drawing.Point(8, 192)
        Me.PlanItemList.Name = "PlanItemList"
        Me.PlanItemList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PlanItemList.Size = New System.Drawing.Size(761, 64)
        Me.PlanItemList.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(520, 280)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Comment"
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Location = New System.Drawing.Point(776, 16)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(121, 109)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 44
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        'Picture3
        '
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.Location = New System.Drawing.Point(776, 144)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.Size = New System.Drawing.Size(121, 109)
        Me.Picture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture3.TabIndex = 45
        Me.Picture3.TabStop = False
        Me.Picture3.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(264, 264)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(41, 17)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Rev #"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(144, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(29, 17)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Qty"
        '
        'Picture1
        '
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(620, 424)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(149, 121)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 70
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'NameLbl
        '
        Me.NameLbl.AutoSize = True
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Location = New System.Drawing.Point(392, 408)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NameLbl.Size = New System.Drawing.Size(0, 16)
        Me.NameLbl.TabIndex = 13
        Me.NameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DoWhatLbl
        '
        Me.DoWhatLbl.BackColor = System.Drawing.SystemColors.Control
        Me.DoWhatLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoWhatLbl.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoWhatLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DoWhatLbl.Location = New System.Drawing.Point(280, 616)
        Me.DoWhatLbl.Name = "DoWhatLbl"
        Me.DoWhatLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DoWhatLbl.Size = New System.Drawing.Size(325, 25)
        Me.DoWhatLbl.TabIndex = 12
        Me.DoWhatLbl.Text = "Select Assembly"
        Me.DoWhatLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DoWhatLbl.Visible = False
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(5, 320)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Size = New System.Drawing.Size(755, 89)
        Me.DBGrid1.TabIndex = 71
        Me.DBGrid1.Visible = False
        '
        'SubLevelQtyLst
        '
        Me.SubLevelQtyLst.BackColor = System.Drawing.SystemColors.Window
        Me.SubLevelQtyLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubLevelQtyLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubLevelQtyLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubLevelQtyLst.ItemHeight = 14
        Me.SubLevelQtyLst.Location = New System.Drawing.Point(690, 630)
        Me.SubLevelQtyLst.Name = "SubLevelQtyLst"
        Me.SubLevelQtyLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SubLevelQtyLst.Size = New System.Drawing.Size(41, 18)
        Me.SubLevelQtyLst.TabIndex = 87
        Me.SubLevelQtyLst.Visible = False
        '
        'SubLevelLst
        '
        Me.SubLevelLst.BackColor = System.Drawing.SystemColors.Window
        Me.SubLevelLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubLevelLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubLevelLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubLevelLst.ItemHeight = 14
        Me.SubLevelLst.Location = New System.Drawing.Point(635, 630)
        Me.SubLevelLst.Name = "SubLevelLst"
        Me.SubLevelLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SubLevelLst.Size = New System.Drawing.Size(45, 18)
        Me.SubLevelLst.TabIndex = 86
        Me.SubLevelLst.Visible = False
        '
        'PlanningFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(913, 653)
        Me.Controls.Add(Me.SubLevelQtyLst)
        Me.Controls.Add(Me.SubLevelLst)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.DisplayShortageCmd)
        Me.Controls.Add(Me.ShortagePrintFrame)
        Me.Controls.Add(Me.ShortageGenFrame)
        Me.Controls.Add(Me.ItemModifyFrame)
        Me.Controls.Add(Me.EnterAsyTxt)
        Me.Controls.Add(Me.RefineAsyCmd)
        Me.Controls.Add(Me.AssySearchByFrame)
        Me.Controls.Add(Me.SearchAsyLst)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PlanFrame)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.DoWhatLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "PlanningFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planning Menu"
        Me.ShortagePrintFrame.ResumeLayout(False)
        Me.ShortageGenFrame.ResumeLayout(False)
        Me.WipFrame.ResumeLayout(False)
        Me.ItemModifyFrame.ResumeLayout(False)
        Me.AssySearchByFrame.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.PlanFrame.ResumeLayout(False)
        Me.PartShortFrame.ResumeLayout(False)
        CType(Me.LvlList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
