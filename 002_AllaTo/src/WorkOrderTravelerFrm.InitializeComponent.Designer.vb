Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Diagnostics
Partial Class WorkOrderTravelerFrm
	Inherits System.Windows.Forms.Form

	<DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TravelerItemsFrame = New System.Windows.Forms.GroupBox
		Me.ManfPartNumLbl = New System.Windows.Forms.Label
		Me.ItemCommentRTxt = New System.Windows.Forms.RichTextBox
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.DBGrid1 = New System.Windows.Forms.DataGrid
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.CreateEdit8130Cmd = New System.Windows.Forms.Button
		Me.CloseTravelerCmd = New System.Windows.Forms.Button
		Me.EditTravelerCmd = New System.Windows.Forms.Button
		Me.DeleteTravelerCmd = New System.Windows.Forms.Button
		Me.AddSignOffTemplateCmd = New System.Windows.Forms.Button
		Me.AddOperationTemplateCmd = New System.Windows.Forms.Button
		Me.CreateNewCmd = New System.Windows.Forms.Button
		Me.SearchLst = New System.Windows.Forms.ListBox
		Me.EnterTxt = New System.Windows.Forms.TextBox
		Me.TravelerInfoFrame = New System.Windows.Forms.GroupBox
		Me.TotalLaborCostTxt = New System.Windows.Forms.TextBox
		Me.TotalLaborHrsTxt = New System.Windows.Forms.TextBox
		Me.CustomerOrderNumTxt = New System.Windows.Forms.TextBox
		Me.CustomerOrderNumLbl = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.WorkStatusTxt = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.WorkStatusLbl = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.SerialNumRTxt = New System.Windows.Forms.RichTextBox
		Me.SerialNumLbl = New System.Windows.Forms.Label
		Me.UserDefField4Txt = New System.Windows.Forms.TextBox
		Me.UserDefField3Txt = New System.Windows.Forms.TextBox
		Me.UserDefField2Txt = New System.Windows.Forms.TextBox
		Me.UserDefField1Txt = New System.Windows.Forms.TextBox
		Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
		Me.WorkOrderTravelerNameTxt = New System.Windows.Forms.TextBox
		Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
		Me.UserDefField4Lbl_Info = New System.Windows.Forms.Label
		Me.UserDefField4Lbl = New System.Windows.Forms.Label
		Me.UserDefField3Lbl_Info = New System.Windows.Forms.Label
		Me.UserDefField3Lbl = New System.Windows.Forms.Label
		Me.UserDefField2Lbl_Info = New System.Windows.Forms.Label
		Me.UserDefField2Lbl = New System.Windows.Forms.Label
		Me.UserDefField1Lbl_Info = New System.Windows.Forms.Label
		Me.UserDefField1Lbl = New System.Windows.Forms.Label
		Me.WOTotalHours = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.WOTotalCostLbl = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.WODateClosedLbl = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.WOClosedlbl = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.WOComment = New System.Windows.Forms.RichTextBox
		Me.DueDateLbl = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.TravelerDateCreatedLbl = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.CustomerNameLbl = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.TravelerNameLbl = New System.Windows.Forms.Label
		Me.TravelerNumLbl = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.TravelerOperationsFrame = New System.Windows.Forms.GroupBox
		Me.LeadDaysTxt = New System.Windows.Forms.TextBox
		Me.EditLeadDaysCmd = New System.Windows.Forms.Button
		Me.LeadDaysLbl = New System.Windows.Forms.Label
		Me.LeadDaysLbl1 = New System.Windows.Forms.Label
		Me.EditOperationCommentCmd = New System.Windows.Forms.Button
		Me.OperationCommentRTxt = New System.Windows.Forms.RichTextBox
		Me.DBGrid3 = New System.Windows.Forms.DataGrid
		Me.LoginFrame = New System.Windows.Forms.GroupBox
		Me.StopOperationCmd = New System.Windows.Forms.Button
		Me.StartOperationCmd = New System.Windows.Forms.Button
		Me.LoginUserNameDrop = New System.Windows.Forms.ComboBox
		Me.DBGrid2 = New System.Windows.Forms.DataGrid
		Me.ProcessSignOffFrame = New System.Windows.Forms.GroupBox
		Me.DBGrid5 = New System.Windows.Forms.DataGrid
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.StopSignOffCmd = New System.Windows.Forms.Button
		Me.StartSignOffCmd = New System.Windows.Forms.Button
		Me.LoginUserNameDrop1 = New System.Windows.Forms.ComboBox
		Me.DBGrid4 = New System.Windows.Forms.DataGrid
		Me.ReqFrame = New System.Windows.Forms.GroupBox
		Me.ViewEditReqPartsCmd = New System.Windows.Forms.Button
		Me.PrintFrame = New System.Windows.Forms.GroupBox
		Me.ChangeShippingCmd = New System.Windows.Forms.Button
		Me.CreateSalesOrderCmd = New System.Windows.Forms.Button
		Me.Print8130Cmd = New System.Windows.Forms.Button
		Me.Label14 = New System.Windows.Forms.Label
		Me.PrintImagesChk = New System.Windows.Forms.CheckBox
		Me.PrintRequisitionInfoCmd = New System.Windows.Forms.Button
		Me.PrintTravelerCmd = New System.Windows.Forms.Button
		Me.PleaseWaitLbl = New System.Windows.Forms.Label
		Me.SqlCustomerNameLbl = New System.Windows.Forms.Label
		Me.SoNumLbl = New System.Windows.Forms.Label
		Me.SalesOrderNumLbl = New System.Windows.Forms.Label
		Me.TravelerItemsFrame.SuspendLayout()
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox2.SuspendLayout()
		Me.TravelerInfoFrame.SuspendLayout()
		Me.TravelerOperationsFrame.SuspendLayout()
		CType(Me.DBGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.LoginFrame.SuspendLayout()
		CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ProcessSignOffFrame.SuspendLayout()
		CType(Me.DBGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox3.SuspendLayout()
		CType(Me.DBGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ReqFrame.SuspendLayout()
		Me.PrintFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'TravelerItemsFrame
		'
		Me.TravelerItemsFrame.Controls.Add(Me.ManfPartNumLbl)
		Me.TravelerItemsFrame.Controls.Add(Me.ItemCommentRTxt)
		Me.TravelerItemsFrame.Controls.Add(Me.PictureBox1)
		Me.TravelerItemsFrame.Controls.Add(Me.DBGrid1)
		Me.TravelerItemsFrame.Location = New System.Drawing.Point(5, 130)
		Me.TravelerItemsFrame.Name = "TravelerItemsFrame"
		Me.TravelerItemsFrame.Size = New System.Drawing.Size(990, 85)
		Me.TravelerItemsFrame.TabIndex = 0
		Me.TravelerItemsFrame.TabStop = False
		Me.TravelerItemsFrame.Text = "Traveler Items"
		Me.TravelerItemsFrame.Visible = False
		'
		'ManfPartNumLbl
		'
		Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ManfPartNumLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.Blue
		Me.ManfPartNumLbl.Location = New System.Drawing.Point(660, 60)
		Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
		Me.ManfPartNumLbl.Size = New System.Drawing.Size(240, 20)
		Me.ManfPartNumLbl.TabIndex = 114
		Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ItemCommentRTxt
		'
		Me.ItemCommentRTxt.BackColor = System.Drawing.SystemColors.Menu
		Me.ItemCommentRTxt.ForeColor = System.Drawing.Color.Blue
		Me.ItemCommentRTxt.Location = New System.Drawing.Point(660, 15)
		Me.ItemCommentRTxt.Name = "ItemCommentRTxt"
		Me.ItemCommentRTxt.ReadOnly = True
		Me.ItemCommentRTxt.Size = New System.Drawing.Size(240, 40)
		Me.ItemCommentRTxt.TabIndex = 105
		Me.ItemCommentRTxt.Text = ""
		'
		'PictureBox1
		'
		Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictureBox1.Location = New System.Drawing.Point(910, 15)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(75, 65)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox1.TabIndex = 92
		Me.PictureBox1.TabStop = False
		Me.PictureBox1.Visible = False
		'
		'DBGrid1
		'
		Me.DBGrid1.AllowSorting = False
		Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid1.CaptionVisible = False
		Me.DBGrid1.DataMember = ""
		Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid1.Location = New System.Drawing.Point(5, 15)
		Me.DBGrid1.Name = "DBGrid1"
		Me.DBGrid1.AllowNavigation = False
		Me.DBGrid1.ReadOnly = True
		Me.DBGrid1.Size = New System.Drawing.Size(650, 65)
		Me.DBGrid1.TabIndex = 86
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.CreateEdit8130Cmd)
		Me.GroupBox2.Controls.Add(Me.CloseTravelerCmd)
		Me.GroupBox2.Controls.Add(Me.EditTravelerCmd)
		Me.GroupBox2.Controls.Add(Me.DeleteTravelerCmd)
		Me.GroupBox2.Controls.Add(Me.AddSignOffTemplateCmd)
		Me.GroupBox2.Controls.Add(Me.AddOperationTemplateCmd)
		Me.GroupBox2.Controls.Add(Me.CreateNewCmd)
		Me.GroupBox2.Location = New System.Drawing.Point(5, 515)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(210, 175)
		Me.GroupBox2.TabIndex = 1
		Me.GroupBox2.TabStop = False
		'
		'CreateEdit8130Cmd
		'
		Me.CreateEdit8130Cmd.Location = New System.Drawing.Point(110, 50)
		Me.CreateEdit8130Cmd.Name = "CreateEdit8130Cmd"
		Me.CreateEdit8130Cmd.Size = New System.Drawing.Size(90, 55)
		Me.CreateEdit8130Cmd.TabIndex = 6
		Me.CreateEdit8130Cmd.Text = "Create / Edit 8130 Form"
		Me.CreateEdit8130Cmd.Visible = False
		'
		'CloseTravelerCmd
		'
		Me.CloseTravelerCmd.Location = New System.Drawing.Point(110, 20)
		Me.CloseTravelerCmd.Name = "CloseTravelerCmd"
		Me.CloseTravelerCmd.Size = New System.Drawing.Size(90, 25)
		Me.CloseTravelerCmd.TabIndex = 5
		Me.CloseTravelerCmd.Text = "Close Traveler"
		'
		'EditTravelerCmd
		'
		Me.EditTravelerCmd.Location = New System.Drawing.Point(10, 50)
		Me.EditTravelerCmd.Name = "EditTravelerCmd"
		Me.EditTravelerCmd.Size = New System.Drawing.Size(90, 25)
		Me.EditTravelerCmd.TabIndex = 4
		Me.EditTravelerCmd.Text = "Edit Traveler"
		'
		'DeleteTravelerCmd
		'
		Me.DeleteTravelerCmd.Location = New System.Drawing.Point(10, 80)
		Me.DeleteTravelerCmd.Name = "DeleteTravelerCmd"
		Me.DeleteTravelerCmd.Size = New System.Drawing.Size(90, 25)
		Me.DeleteTravelerCmd.TabIndex = 3
		Me.DeleteTravelerCmd.Text = "Delete Traveler"
		'
		'AddSignOffTemplateCmd
		'
		Me.AddSignOffTemplateCmd.Location = New System.Drawing.Point(110, 140)
		Me.AddSignOffTemplateCmd.Name = "AddSignOffTemplateCmd"
		Me.AddSignOffTemplateCmd.Size = New System.Drawing.Size(90, 30)
		Me.AddSignOffTemplateCmd.TabIndex = 2
		Me.AddSignOffTemplateCmd.Text = "Add Sign Off Template"
		'
		'AddOperationTemplateCmd
		'
		Me.AddOperationTemplateCmd.Location = New System.Drawing.Point(10, 140)
		Me.AddOperationTemplateCmd.Name = "AddOperationTemplateCmd"
		Me.AddOperationTemplateCmd.Size = New System.Drawing.Size(90, 30)
		Me.AddOperationTemplateCmd.TabIndex = 1
		Me.AddOperationTemplateCmd.Text = "Add Operation Template"
		'
		'CreateNewCmd
		'
		Me.CreateNewCmd.Location = New System.Drawing.Point(10, 20)
		Me.CreateNewCmd.Name = "CreateNewCmd"
		Me.CreateNewCmd.Size = New System.Drawing.Size(90, 25)
		Me.CreateNewCmd.TabIndex = 0
		Me.CreateNewCmd.Text = "Create New"
		'
		'SearchLst
		'
		Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
		Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
		Me.SearchLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SearchLst.ItemHeight = 14
		Me.SearchLst.Location = New System.Drawing.Point(375, 530)
		Me.SearchLst.Name = "SearchLst"
		Me.SearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SearchLst.Size = New System.Drawing.Size(190, 130)
		Me.SearchLst.TabIndex = 8
		'
		'EnterTxt
		'
		Me.EnterTxt.AcceptsReturn = True
		Me.EnterTxt.AutoSize = False
		Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
		Me.EnterTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnterTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnterTxt.Location = New System.Drawing.Point(375, 670)
		Me.EnterTxt.MaxLength = 0
		Me.EnterTxt.Name = "EnterTxt"
		Me.EnterTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnterTxt.Size = New System.Drawing.Size(190, 23)
		Me.EnterTxt.TabIndex = 0
		Me.EnterTxt.Text = ""
		'
		'TravelerInfoFrame
		'
		Me.TravelerInfoFrame.Controls.Add(Me.TotalLaborCostTxt)
		Me.TravelerInfoFrame.Controls.Add(Me.TotalLaborHrsTxt)
		Me.TravelerInfoFrame.Controls.Add(Me.CustomerOrderNumTxt)
		Me.TravelerInfoFrame.Controls.Add(Me.CustomerOrderNumLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label12)
		Me.TravelerInfoFrame.Controls.Add(Me.WorkStatusTxt)
		Me.TravelerInfoFrame.Controls.Add(Me.Label13)
		Me.TravelerInfoFrame.Controls.Add(Me.WorkStatusLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label7)
		Me.TravelerInfoFrame.Controls.Add(Me.SerialNumRTxt)
		Me.TravelerInfoFrame.Controls.Add(Me.SerialNumLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField4Txt)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField3Txt)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField2Txt)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField1Txt)
		Me.TravelerInfoFrame.Controls.Add(Me.StartDateTxt)
		Me.TravelerInfoFrame.Controls.Add(Me.WorkOrderTravelerNameTxt)
		Me.TravelerInfoFrame.Controls.Add(Me.CustomerNameCmb)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField4Lbl_Info)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField4Lbl)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField3Lbl_Info)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField3Lbl)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField2Lbl_Info)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField2Lbl)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField1Lbl_Info)
		Me.TravelerInfoFrame.Controls.Add(Me.UserDefField1Lbl)
		Me.TravelerInfoFrame.Controls.Add(Me.WOTotalHours)
		Me.TravelerInfoFrame.Controls.Add(Me.Label11)
		Me.TravelerInfoFrame.Controls.Add(Me.WOTotalCostLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label10)
		Me.TravelerInfoFrame.Controls.Add(Me.WODateClosedLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label9)
		Me.TravelerInfoFrame.Controls.Add(Me.WOClosedlbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label8)
		Me.TravelerInfoFrame.Controls.Add(Me.WOComment)
		Me.TravelerInfoFrame.Controls.Add(Me.DueDateLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label5)
		Me.TravelerInfoFrame.Controls.Add(Me.TravelerDateCreatedLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label6)
		Me.TravelerInfoFrame.Controls.Add(Me.Label3)
		Me.TravelerInfoFrame.Controls.Add(Me.CustomerNameLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label2)
		Me.TravelerInfoFrame.Controls.Add(Me.TravelerNameLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.TravelerNumLbl)
		Me.TravelerInfoFrame.Controls.Add(Me.Label1)
		Me.TravelerInfoFrame.Location = New System.Drawing.Point(5, -5)
		Me.TravelerInfoFrame.Name = "TravelerInfoFrame"
		Me.TravelerInfoFrame.Size = New System.Drawing.Size(990, 135)
		Me.TravelerInfoFrame.TabIndex = 106
		Me.TravelerInfoFrame.TabStop = False
		Me.TravelerInfoFrame.Visible = False
		'
		'TotalLaborCostTxt
		'
		Me.TotalLaborCostTxt.BackColor = System.Drawing.Color.LightYellow
		Me.TotalLaborCostTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TotalLaborCostTxt.Location = New System.Drawing.Point(355, 70)
		Me.TotalLaborCostTxt.MaxLength = 0
		Me.TotalLaborCostTxt.Name = "TotalLaborCostTxt"
		Me.TotalLaborCostTxt.Size = New System.Drawing.Size(67, 20)
		Me.TotalLaborCostTxt.TabIndex = 152
		Me.TotalLaborCostTxt.Text = ""
		Me.TotalLaborCostTxt.Visible = False
		'
		'TotalLaborHrsTxt
		'
		Me.TotalLaborHrsTxt.BackColor = System.Drawing.Color.LightYellow
		Me.TotalLaborHrsTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TotalLaborHrsTxt.Location = New System.Drawing.Point(285, 70)
		Me.TotalLaborHrsTxt.MaxLength = 0
		Me.TotalLaborHrsTxt.Name = "TotalLaborHrsTxt"
		Me.TotalLaborHrsTxt.Size = New System.Drawing.Size(67, 20)
		Me.TotalLaborHrsTxt.TabIndex = 151
		Me.TotalLaborHrsTxt.Text = ""
		Me.TotalLaborHrsTxt.Visible = False
		'
		'CustomerOrderNumTxt
		'
		Me.CustomerOrderNumTxt.BackColor = System.Drawing.Color.LightYellow
		Me.CustomerOrderNumTxt.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
		Me.CustomerOrderNumTxt.Location = New System.Drawing.Point(800, 25)
		Me.CustomerOrderNumTxt.MaxLength = 20
		Me.CustomerOrderNumTxt.Name = "CustomerOrderNumTxt"
		Me.CustomerOrderNumTxt.Size = New System.Drawing.Size(135, 20)
		Me.CustomerOrderNumTxt.TabIndex = 150
		Me.CustomerOrderNumTxt.Text = ""
		Me.CustomerOrderNumTxt.Visible = False
		'
		'CustomerOrderNumLbl
		'
		Me.CustomerOrderNumLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.CustomerOrderNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.CustomerOrderNumLbl.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CustomerOrderNumLbl.ForeColor = System.Drawing.Color.Blue
		Me.CustomerOrderNumLbl.Location = New System.Drawing.Point(800, 25)
		Me.CustomerOrderNumLbl.Name = "CustomerOrderNumLbl"
		Me.CustomerOrderNumLbl.Size = New System.Drawing.Size(130, 20)
		Me.CustomerOrderNumLbl.TabIndex = 149
		Me.CustomerOrderNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(815, 10)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(95, 15)
		Me.Label12.TabIndex = 148
		Me.Label12.Text = "Customer Order #"
		'
		'WorkStatusTxt
		'
		Me.WorkStatusTxt.BackColor = System.Drawing.Color.LightYellow
		Me.WorkStatusTxt.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
		Me.WorkStatusTxt.Location = New System.Drawing.Point(425, 70)
		Me.WorkStatusTxt.MaxLength = 20
		Me.WorkStatusTxt.Name = "WorkStatusTxt"
		Me.WorkStatusTxt.Size = New System.Drawing.Size(135, 20)
		Me.WorkStatusTxt.TabIndex = 147
		Me.WorkStatusTxt.Text = ""
		Me.WorkStatusTxt.Visible = False
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(455, 55)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(70, 15)
		Me.Label13.TabIndex = 146
		Me.Label13.Text = "Work Status"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'WorkStatusLbl
		'
		Me.WorkStatusLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.WorkStatusLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.WorkStatusLbl.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WorkStatusLbl.ForeColor = System.Drawing.Color.Blue
		Me.WorkStatusLbl.Location = New System.Drawing.Point(425, 70)
		Me.WorkStatusLbl.Name = "WorkStatusLbl"
		Me.WorkStatusLbl.Size = New System.Drawing.Size(135, 20)
		Me.WorkStatusLbl.TabIndex = 145
		Me.WorkStatusLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(820, 45)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(60, 15)
		Me.Label7.TabIndex = 144
		Me.Label7.Text = "Comment"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'SerialNumRTxt
		'
		Me.SerialNumRTxt.BackColor = System.Drawing.SystemColors.Menu
		Me.SerialNumRTxt.ForeColor = System.Drawing.Color.Blue
		Me.SerialNumRTxt.Location = New System.Drawing.Point(575, 60)
		Me.SerialNumRTxt.Name = "SerialNumRTxt"
		Me.SerialNumRTxt.ReadOnly = True
		Me.SerialNumRTxt.Size = New System.Drawing.Size(140, 30)
		Me.SerialNumRTxt.TabIndex = 142
		Me.SerialNumRTxt.Text = ""
		'
		'SerialNumLbl
		'
		Me.SerialNumLbl.BackColor = System.Drawing.SystemColors.Control
		Me.SerialNumLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SerialNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SerialNumLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SerialNumLbl.Location = New System.Drawing.Point(630, 45)
		Me.SerialNumLbl.Name = "SerialNumLbl"
		Me.SerialNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SerialNumLbl.Size = New System.Drawing.Size(50, 15)
		Me.SerialNumLbl.TabIndex = 143
		Me.SerialNumLbl.Text = "Serial #"
		Me.SerialNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'UserDefField4Txt
		'
		Me.UserDefField4Txt.BackColor = System.Drawing.Color.LightYellow
		Me.UserDefField4Txt.Font = New System.Drawing.Font("Arial Narrow", 7.25!)
		Me.UserDefField4Txt.Location = New System.Drawing.Point(740, 110)
		Me.UserDefField4Txt.MaxLength = 40
		Me.UserDefField4Txt.Name = "UserDefField4Txt"
		Me.UserDefField4Txt.Size = New System.Drawing.Size(235, 19)
		Me.UserDefField4Txt.TabIndex = 141
		Me.UserDefField4Txt.Text = ""
		Me.UserDefField4Txt.Visible = False
		'
		'UserDefField3Txt
		'
		Me.UserDefField3Txt.BackColor = System.Drawing.Color.LightYellow
		Me.UserDefField3Txt.Font = New System.Drawing.Font("Arial Narrow", 7.25!)
		Me.UserDefField3Txt.Location = New System.Drawing.Point(495, 110)
		Me.UserDefField3Txt.MaxLength = 40
		Me.UserDefField3Txt.Name = "UserDefField3Txt"
		Me.UserDefField3Txt.Size = New System.Drawing.Size(235, 19)
		Me.UserDefField3Txt.TabIndex = 140
		Me.UserDefField3Txt.Text = ""
		Me.UserDefField3Txt.Visible = False
		'
		'UserDefField2Txt
		'
		Me.UserDefField2Txt.BackColor = System.Drawing.Color.LightYellow
		Me.UserDefField2Txt.Font = New System.Drawing.Font("Arial Narrow", 7.25!)
		Me.UserDefField2Txt.Location = New System.Drawing.Point(250, 110)
		Me.UserDefField2Txt.MaxLength = 40
		Me.UserDefField2Txt.Name = "UserDefField2Txt"
		Me.UserDefField2Txt.Size = New System.Drawing.Size(235, 19)
		Me.UserDefField2Txt.TabIndex = 139
		Me.UserDefField2Txt.Text = ""
		Me.UserDefField2Txt.Visible = False
		'
		'UserDefField1Txt
		'
		Me.UserDefField1Txt.BackColor = System.Drawing.Color.LightYellow
		Me.UserDefField1Txt.Font = New System.Drawing.Font("Arial Narrow", 7.25!)
		Me.UserDefField1Txt.Location = New System.Drawing.Point(5, 110)
		Me.UserDefField1Txt.MaxLength = 40
		Me.UserDefField1Txt.Name = "UserDefField1Txt"
		Me.UserDefField1Txt.Size = New System.Drawing.Size(235, 19)
		Me.UserDefField1Txt.TabIndex = 138
		Me.UserDefField1Txt.Text = ""
		Me.UserDefField1Txt.Visible = False
		'
		'StartDateTxt
		'
		Me.StartDateTxt.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StartDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.StartDateTxt.Location = New System.Drawing.Point(75, 70)
		Me.StartDateTxt.Name = "StartDateTxt"
		Me.StartDateTxt.Size = New System.Drawing.Size(70, 20)
		Me.StartDateTxt.TabIndex = 137
		Me.StartDateTxt.Visible = False
		'
		'WorkOrderTravelerNameTxt
		'
		Me.WorkOrderTravelerNameTxt.AcceptsReturn = True
		Me.WorkOrderTravelerNameTxt.AutoSize = False
		Me.WorkOrderTravelerNameTxt.BackColor = System.Drawing.Color.LightYellow
		Me.WorkOrderTravelerNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.WorkOrderTravelerNameTxt.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WorkOrderTravelerNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.WorkOrderTravelerNameTxt.Location = New System.Drawing.Point(215, 25)
		Me.WorkOrderTravelerNameTxt.MaxLength = 100
		Me.WorkOrderTravelerNameTxt.Name = "WorkOrderTravelerNameTxt"
		Me.WorkOrderTravelerNameTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WorkOrderTravelerNameTxt.Size = New System.Drawing.Size(230, 21)
		Me.WorkOrderTravelerNameTxt.TabIndex = 136
		Me.WorkOrderTravelerNameTxt.Text = ""
		Me.WorkOrderTravelerNameTxt.Visible = False
		'
		'CustomerNameCmb
		'
		Me.CustomerNameCmb.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.CustomerNameCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CustomerNameCmb.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.CustomerNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CustomerNameCmb.Location = New System.Drawing.Point(450, 25)
		Me.CustomerNameCmb.Name = "CustomerNameCmb"
		Me.CustomerNameCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CustomerNameCmb.Size = New System.Drawing.Size(345, 20)
		Me.CustomerNameCmb.Sorted = True
		Me.CustomerNameCmb.TabIndex = 135
		Me.CustomerNameCmb.Visible = False
		'
		'UserDefField4Lbl_Info
		'
		Me.UserDefField4Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
		Me.UserDefField4Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.UserDefField4Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UserDefField4Lbl_Info.ForeColor = System.Drawing.Color.Blue
		Me.UserDefField4Lbl_Info.Location = New System.Drawing.Point(740, 110)
		Me.UserDefField4Lbl_Info.Name = "UserDefField4Lbl_Info"
		Me.UserDefField4Lbl_Info.Size = New System.Drawing.Size(235, 20)
		Me.UserDefField4Lbl_Info.TabIndex = 134
		Me.UserDefField4Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'UserDefField4Lbl
		'
		Me.UserDefField4Lbl.Location = New System.Drawing.Point(740, 95)
		Me.UserDefField4Lbl.Name = "UserDefField4Lbl"
		Me.UserDefField4Lbl.Size = New System.Drawing.Size(235, 15)
		Me.UserDefField4Lbl.TabIndex = 133
		Me.UserDefField4Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.UserDefField4Lbl.Visible = False
		'
		'UserDefField3Lbl_Info
		'
		Me.UserDefField3Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
		Me.UserDefField3Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.UserDefField3Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UserDefField3Lbl_Info.ForeColor = System.Drawing.Color.Blue
		Me.UserDefField3Lbl_Info.Location = New System.Drawing.Point(495, 110)
		Me.UserDefField3Lbl_Info.Name = "UserDefField3Lbl_Info"
		Me.UserDefField3Lbl_Info.Size = New System.Drawing.Size(235, 20)
		Me.UserDefField3Lbl_Info.TabIndex = 132
		Me.UserDefField3Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'UserDefField3Lbl
		'
		Me.UserDefField3Lbl.Location = New System.Drawing.Point(495, 95)
		Me.UserDefField3Lbl.Name = "UserDefField3Lbl"
		Me.UserDefField3Lbl.Size = New System.Drawing.Size(235, 15)
		Me.UserDefField3Lbl.TabIndex = 131
		Me.UserDefField3Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.UserDefField3Lbl.Visible = False
		'
		'UserDefField2Lbl_Info
		'
		Me.UserDefField2Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
		Me.UserDefField2Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.UserDefField2Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UserDefField2Lbl_Info.ForeColor = System.Drawing.Color.Blue
		Me.UserDefField2Lbl_Info.Location = New System.Drawing.Point(250, 110)
		Me.UserDefField2Lbl_Info.Name = "UserDefField2Lbl_Info"
		Me.UserDefField2Lbl_Info.Size = New System.Drawing.Size(235, 20)
		Me.UserDefField2Lbl_Info.TabIndex = 130
		Me.UserDefField2Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'UserDefField2Lbl
		'
		Me.UserDefField2Lbl.Location = New System.Drawing.Point(250, 95)
		Me.UserDefField2Lbl.Name = "UserDefField2Lbl"
		Me.UserDefField2Lbl.Size = New System.Drawing.Size(235, 15)
		Me.UserDefField2Lbl.TabIndex = 129
		Me.UserDefField2Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.UserDefField2Lbl.Visible = False
		'
		'UserDefField1Lbl_Info
		'
		Me.UserDefField1Lbl_Info.BackColor = System.Drawing.SystemColors.Menu
		Me.UserDefField1Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.UserDefField1Lbl_Info.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UserDefField1Lbl_Info.ForeColor = System.Drawing.Color.Blue
		Me.UserDefField1Lbl_Info.Location = New System.Drawing.Point(5, 110)
		Me.UserDefField1Lbl_Info.Name = "UserDefField1Lbl_Info"
		Me.UserDefField1Lbl_Info.Size = New System.Drawing.Size(235, 20)
		Me.UserDefField1Lbl_Info.TabIndex = 128
		Me.UserDefField1Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'UserDefField1Lbl
		'
		Me.UserDefField1Lbl.Location = New System.Drawing.Point(5, 95)
		Me.UserDefField1Lbl.Name = "UserDefField1Lbl"
		Me.UserDefField1Lbl.Size = New System.Drawing.Size(235, 15)
		Me.UserDefField1Lbl.TabIndex = 127
		Me.UserDefField1Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.UserDefField1Lbl.Visible = False
		'
		'WOTotalHours
		'
		Me.WOTotalHours.BackColor = System.Drawing.SystemColors.Menu
		Me.WOTotalHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.WOTotalHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOTotalHours.ForeColor = System.Drawing.Color.Blue
		Me.WOTotalHours.Location = New System.Drawing.Point(285, 70)
		Me.WOTotalHours.Name = "WOTotalHours"
		Me.WOTotalHours.Size = New System.Drawing.Size(65, 20)
		Me.WOTotalHours.TabIndex = 125
		Me.WOTotalHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(290, 55)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(55, 15)
		Me.Label11.TabIndex = 124
		Me.Label11.Text = "Total Hrs"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'WOTotalCostLbl
		'
		Me.WOTotalCostLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.WOTotalCostLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.WOTotalCostLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOTotalCostLbl.ForeColor = System.Drawing.Color.Blue
		Me.WOTotalCostLbl.Location = New System.Drawing.Point(355, 70)
		Me.WOTotalCostLbl.Name = "WOTotalCostLbl"
		Me.WOTotalCostLbl.Size = New System.Drawing.Size(65, 20)
		Me.WOTotalCostLbl.TabIndex = 123
		Me.WOTotalCostLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(345, 55)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(85, 15)
		Me.Label10.TabIndex = 122
		Me.Label10.Text = "Total Labor Cost"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'WODateClosedLbl
		'
		Me.WODateClosedLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.WODateClosedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.WODateClosedLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WODateClosedLbl.ForeColor = System.Drawing.Color.Blue
		Me.WODateClosedLbl.Location = New System.Drawing.Point(215, 70)
		Me.WODateClosedLbl.Name = "WODateClosedLbl"
		Me.WODateClosedLbl.Size = New System.Drawing.Size(65, 20)
		Me.WODateClosedLbl.TabIndex = 121
		Me.WODateClosedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(215, 55)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(65, 15)
		Me.Label9.TabIndex = 120
		Me.Label9.Text = "Date Closed"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'WOClosedlbl
		'
		Me.WOClosedlbl.BackColor = System.Drawing.SystemColors.Menu
		Me.WOClosedlbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.WOClosedlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WOClosedlbl.ForeColor = System.Drawing.Color.Blue
		Me.WOClosedlbl.Location = New System.Drawing.Point(145, 70)
		Me.WOClosedlbl.Name = "WOClosedlbl"
		Me.WOClosedlbl.Size = New System.Drawing.Size(65, 20)
		Me.WOClosedlbl.TabIndex = 119
		Me.WOClosedlbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(155, 55)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(50, 15)
		Me.Label8.TabIndex = 118
		Me.Label8.Text = "Closed"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'WOComment
		'
		Me.WOComment.BackColor = System.Drawing.SystemColors.Menu
		Me.WOComment.ForeColor = System.Drawing.Color.Blue
		Me.WOComment.Location = New System.Drawing.Point(720, 60)
		Me.WOComment.Name = "WOComment"
		Me.WOComment.ReadOnly = True
		Me.WOComment.Size = New System.Drawing.Size(260, 30)
		Me.WOComment.TabIndex = 116
		Me.WOComment.Text = ""
		'
		'DueDateLbl
		'
		Me.DueDateLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.DueDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.DueDateLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DueDateLbl.ForeColor = System.Drawing.Color.Blue
		Me.DueDateLbl.Location = New System.Drawing.Point(75, 70)
		Me.DueDateLbl.Name = "DueDateLbl"
		Me.DueDateLbl.Size = New System.Drawing.Size(65, 20)
		Me.DueDateLbl.TabIndex = 115
		Me.DueDateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(80, 55)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(55, 15)
		Me.Label5.TabIndex = 114
		Me.Label5.Text = "Due Date"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TravelerDateCreatedLbl
		'
		Me.TravelerDateCreatedLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.TravelerDateCreatedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TravelerDateCreatedLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TravelerDateCreatedLbl.ForeColor = System.Drawing.Color.Blue
		Me.TravelerDateCreatedLbl.Location = New System.Drawing.Point(5, 70)
		Me.TravelerDateCreatedLbl.Name = "TravelerDateCreatedLbl"
		Me.TravelerDateCreatedLbl.Size = New System.Drawing.Size(65, 20)
		Me.TravelerDateCreatedLbl.TabIndex = 113
		Me.TravelerDateCreatedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(5, 55)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(70, 15)
		Me.Label6.TabIndex = 112
		Me.Label6.Text = "Date Created"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(570, 10)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(90, 15)
		Me.Label3.TabIndex = 111
		Me.Label3.Text = "Customer Name"
		'
		'CustomerNameLbl
		'
		Me.CustomerNameLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.CustomerNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.CustomerNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CustomerNameLbl.ForeColor = System.Drawing.Color.Blue
		Me.CustomerNameLbl.Location = New System.Drawing.Point(450, 25)
		Me.CustomerNameLbl.Name = "CustomerNameLbl"
		Me.CustomerNameLbl.Size = New System.Drawing.Size(345, 20)
		Me.CustomerNameLbl.TabIndex = 110
		Me.CustomerNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(305, 10)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(95, 15)
		Me.Label2.TabIndex = 109
		Me.Label2.Text = "Traveler Name"
		'
		'TravelerNameLbl
		'
		Me.TravelerNameLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.TravelerNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TravelerNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TravelerNameLbl.ForeColor = System.Drawing.Color.Blue
		Me.TravelerNameLbl.Location = New System.Drawing.Point(215, 25)
		Me.TravelerNameLbl.Name = "TravelerNameLbl"
		Me.TravelerNameLbl.Size = New System.Drawing.Size(225, 20)
		Me.TravelerNameLbl.TabIndex = 108
		Me.TravelerNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TravelerNumLbl
		'
		Me.TravelerNumLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.TravelerNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TravelerNumLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TravelerNumLbl.ForeColor = System.Drawing.Color.Blue
		Me.TravelerNumLbl.Location = New System.Drawing.Point(5, 25)
		Me.TravelerNumLbl.Name = "TravelerNumLbl"
		Me.TravelerNumLbl.Size = New System.Drawing.Size(200, 20)
		Me.TravelerNumLbl.TabIndex = 106
		Me.TravelerNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(70, 10)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(70, 15)
		Me.Label1.TabIndex = 107
		Me.Label1.Text = "Traveler #"
		'
		'TravelerOperationsFrame
		'
		Me.TravelerOperationsFrame.Controls.Add(Me.LeadDaysTxt)
		Me.TravelerOperationsFrame.Controls.Add(Me.EditLeadDaysCmd)
		Me.TravelerOperationsFrame.Controls.Add(Me.LeadDaysLbl)
		Me.TravelerOperationsFrame.Controls.Add(Me.LeadDaysLbl1)
		Me.TravelerOperationsFrame.Controls.Add(Me.EditOperationCommentCmd)
		Me.TravelerOperationsFrame.Controls.Add(Me.OperationCommentRTxt)
		Me.TravelerOperationsFrame.Controls.Add(Me.DBGrid3)
		Me.TravelerOperationsFrame.Controls.Add(Me.LoginFrame)
		Me.TravelerOperationsFrame.Controls.Add(Me.DBGrid2)
		Me.TravelerOperationsFrame.Location = New System.Drawing.Point(5, 220)
		Me.TravelerOperationsFrame.Name = "TravelerOperationsFrame"
		Me.TravelerOperationsFrame.Size = New System.Drawing.Size(990, 145)
		Me.TravelerOperationsFrame.TabIndex = 107
		Me.TravelerOperationsFrame.TabStop = False
		Me.TravelerOperationsFrame.Text = "Operations"
		Me.TravelerOperationsFrame.Visible = False
		'
		'LeadDaysTxt
		'
		Me.LeadDaysTxt.BackColor = System.Drawing.Color.LightYellow
		Me.LeadDaysTxt.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
		Me.LeadDaysTxt.Location = New System.Drawing.Point(305, 30)
		Me.LeadDaysTxt.MaxLength = 20
		Me.LeadDaysTxt.Name = "LeadDaysTxt"
		Me.LeadDaysTxt.Size = New System.Drawing.Size(65, 20)
		Me.LeadDaysTxt.TabIndex = 148
		Me.LeadDaysTxt.Text = ""
		Me.LeadDaysTxt.Visible = False
		'
		'EditLeadDaysCmd
		'
		Me.EditLeadDaysCmd.Location = New System.Drawing.Point(305, 55)
		Me.EditLeadDaysCmd.Name = "EditLeadDaysCmd"
		Me.EditLeadDaysCmd.Size = New System.Drawing.Size(65, 20)
		Me.EditLeadDaysCmd.TabIndex = 122
		Me.EditLeadDaysCmd.Text = "Edit Days"
		Me.EditLeadDaysCmd.Visible = False
		'
		'LeadDaysLbl
		'
		Me.LeadDaysLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.LeadDaysLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LeadDaysLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LeadDaysLbl.ForeColor = System.Drawing.Color.Blue
		Me.LeadDaysLbl.Location = New System.Drawing.Point(305, 30)
		Me.LeadDaysLbl.Name = "LeadDaysLbl"
		Me.LeadDaysLbl.Size = New System.Drawing.Size(65, 20)
		Me.LeadDaysLbl.TabIndex = 121
		Me.LeadDaysLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.LeadDaysLbl.Visible = False
		'
		'LeadDaysLbl1
		'
		Me.LeadDaysLbl1.BackColor = System.Drawing.SystemColors.Control
		Me.LeadDaysLbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LeadDaysLbl1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LeadDaysLbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LeadDaysLbl1.Location = New System.Drawing.Point(310, 15)
		Me.LeadDaysLbl1.Name = "LeadDaysLbl1"
		Me.LeadDaysLbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LeadDaysLbl1.Size = New System.Drawing.Size(60, 15)
		Me.LeadDaysLbl1.TabIndex = 120
		Me.LeadDaysLbl1.Text = "Lead Days"
		Me.LeadDaysLbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.LeadDaysLbl1.Visible = False
		'
		'EditOperationCommentCmd
		'
		Me.EditOperationCommentCmd.Location = New System.Drawing.Point(305, 110)
		Me.EditOperationCommentCmd.Name = "EditOperationCommentCmd"
		Me.EditOperationCommentCmd.Size = New System.Drawing.Size(65, 30)
		Me.EditOperationCommentCmd.TabIndex = 118
		Me.EditOperationCommentCmd.Text = "Edit Comment"
		'
		'OperationCommentRTxt
		'
		Me.OperationCommentRTxt.BackColor = System.Drawing.SystemColors.Menu
		Me.OperationCommentRTxt.ForeColor = System.Drawing.Color.Blue
		Me.OperationCommentRTxt.Location = New System.Drawing.Point(10, 105)
		Me.OperationCommentRTxt.Name = "OperationCommentRTxt"
		Me.OperationCommentRTxt.ReadOnly = True
		Me.OperationCommentRTxt.Size = New System.Drawing.Size(290, 35)
		Me.OperationCommentRTxt.TabIndex = 117
		Me.OperationCommentRTxt.Text = ""
		'
		'DBGrid3
		'
		Me.DBGrid3.AllowSorting = False
		Me.DBGrid3.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid3.CaptionVisible = False
		Me.DBGrid3.DataMember = ""
		Me.DBGrid3.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid3.Location = New System.Drawing.Point(375, 20)
		Me.DBGrid3.Name = "DBGrid3"
		Me.DBGrid3.AllowNavigation = False
		Me.DBGrid3.ReadOnly = True
		Me.DBGrid3.Size = New System.Drawing.Size(420, 115)
		Me.DBGrid3.TabIndex = 114
		'
		'LoginFrame
		'
		Me.LoginFrame.Controls.Add(Me.StopOperationCmd)
		Me.LoginFrame.Controls.Add(Me.StartOperationCmd)
		Me.LoginFrame.Controls.Add(Me.LoginUserNameDrop)
		Me.LoginFrame.Location = New System.Drawing.Point(800, 15)
		Me.LoginFrame.Name = "LoginFrame"
		Me.LoginFrame.Size = New System.Drawing.Size(175, 120)
		Me.LoginFrame.TabIndex = 113
		Me.LoginFrame.TabStop = False
		Me.LoginFrame.Text = "Login"
		'
		'StopOperationCmd
		'
		Me.StopOperationCmd.BackColor = System.Drawing.Color.Firebrick
		Me.StopOperationCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StopOperationCmd.Location = New System.Drawing.Point(40, 85)
		Me.StopOperationCmd.Name = "StopOperationCmd"
		Me.StopOperationCmd.Size = New System.Drawing.Size(90, 25)
		Me.StopOperationCmd.TabIndex = 112
		Me.StopOperationCmd.Text = "Stop"
		'
		'StartOperationCmd
		'
		Me.StartOperationCmd.BackColor = System.Drawing.Color.Green
		Me.StartOperationCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StartOperationCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StartOperationCmd.Location = New System.Drawing.Point(40, 50)
		Me.StartOperationCmd.Name = "StartOperationCmd"
		Me.StartOperationCmd.Size = New System.Drawing.Size(90, 25)
		Me.StartOperationCmd.TabIndex = 111
		Me.StartOperationCmd.Text = "Start"
		'
		'LoginUserNameDrop
		'
		Me.LoginUserNameDrop.BackColor = System.Drawing.SystemColors.Window
		Me.LoginUserNameDrop.Cursor = System.Windows.Forms.Cursors.Default
		Me.LoginUserNameDrop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.LoginUserNameDrop.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoginUserNameDrop.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LoginUserNameDrop.Location = New System.Drawing.Point(9, 20)
		Me.LoginUserNameDrop.Name = "LoginUserNameDrop"
		Me.LoginUserNameDrop.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LoginUserNameDrop.Size = New System.Drawing.Size(157, 22)
		Me.LoginUserNameDrop.TabIndex = 110
		'
		'DBGrid2
		'
		Me.DBGrid2.AllowSorting = False
		Me.DBGrid2.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid2.CaptionVisible = False
		Me.DBGrid2.DataMember = ""
		Me.DBGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid2.Location = New System.Drawing.Point(10, 20)
		Me.DBGrid2.Name = "DBGrid2"
		Me.DBGrid2.AllowNavigation = False
		Me.DBGrid2.ReadOnly = True
		Me.DBGrid2.Size = New System.Drawing.Size(290, 85)
		Me.DBGrid2.TabIndex = 87
		'
		'ProcessSignOffFrame
		'
		Me.ProcessSignOffFrame.Controls.Add(Me.DBGrid5)
		Me.ProcessSignOffFrame.Controls.Add(Me.GroupBox3)
		Me.ProcessSignOffFrame.Controls.Add(Me.DBGrid4)
		Me.ProcessSignOffFrame.Location = New System.Drawing.Point(5, 365)
		Me.ProcessSignOffFrame.Name = "ProcessSignOffFrame"
		Me.ProcessSignOffFrame.Size = New System.Drawing.Size(990, 145)
		Me.ProcessSignOffFrame.TabIndex = 108
		Me.ProcessSignOffFrame.TabStop = False
		Me.ProcessSignOffFrame.Text = "Process Sign Off"
		Me.ProcessSignOffFrame.Visible = False
		'
		'DBGrid5
		'
		Me.DBGrid5.AllowSorting = False
		Me.DBGrid5.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid5.CaptionVisible = False
		Me.DBGrid5.DataMember = ""
		Me.DBGrid5.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid5.Location = New System.Drawing.Point(375, 20)
		Me.DBGrid5.Name = "DBGrid5"
		Me.DBGrid5.AllowNavigation = False
		Me.DBGrid5.ReadOnly = True
		Me.DBGrid5.Size = New System.Drawing.Size(420, 115)
		Me.DBGrid5.TabIndex = 114
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.StopSignOffCmd)
		Me.GroupBox3.Controls.Add(Me.StartSignOffCmd)
		Me.GroupBox3.Controls.Add(Me.LoginUserNameDrop1)
		Me.GroupBox3.Location = New System.Drawing.Point(800, 15)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(175, 120)
		Me.GroupBox3.TabIndex = 113
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "Login"
		'
		'StopSignOffCmd
		'
		Me.StopSignOffCmd.BackColor = System.Drawing.Color.Firebrick
		Me.StopSignOffCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StopSignOffCmd.Location = New System.Drawing.Point(40, 85)
		Me.StopSignOffCmd.Name = "StopSignOffCmd"
		Me.StopSignOffCmd.Size = New System.Drawing.Size(90, 25)
		Me.StopSignOffCmd.TabIndex = 112
		Me.StopSignOffCmd.Text = "Stop"
		Me.StopSignOffCmd.Visible = False
		'
		'StartSignOffCmd
		'
		Me.StartSignOffCmd.BackColor = System.Drawing.Color.Green
		Me.StartSignOffCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StartSignOffCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StartSignOffCmd.Location = New System.Drawing.Point(40, 50)
		Me.StartSignOffCmd.Name = "StartSignOffCmd"
		Me.StartSignOffCmd.Size = New System.Drawing.Size(90, 25)
		Me.StartSignOffCmd.TabIndex = 111
		Me.StartSignOffCmd.Text = "Sign Off"
		'
		'LoginUserNameDrop1
		'
		Me.LoginUserNameDrop1.BackColor = System.Drawing.SystemColors.Window
		Me.LoginUserNameDrop1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LoginUserNameDrop1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.LoginUserNameDrop1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoginUserNameDrop1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LoginUserNameDrop1.Location = New System.Drawing.Point(9, 20)
		Me.LoginUserNameDrop1.Name = "LoginUserNameDrop1"
		Me.LoginUserNameDrop1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LoginUserNameDrop1.Size = New System.Drawing.Size(157, 22)
		Me.LoginUserNameDrop1.TabIndex = 110
		'
		'DBGrid4
		'
		Me.DBGrid4.AllowSorting = False
		Me.DBGrid4.AlternatingBackColor = System.Drawing.Color.PowderBlue
		Me.DBGrid4.CaptionVisible = False
		Me.DBGrid4.DataMember = ""
		Me.DBGrid4.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid4.Location = New System.Drawing.Point(10, 20)
		Me.DBGrid4.Name = "DBGrid4"
		Me.DBGrid4.AllowNavigation = False
		Me.DBGrid4.ReadOnly = True
		Me.DBGrid4.Size = New System.Drawing.Size(290, 115)
		Me.DBGrid4.TabIndex = 87
		'
		'ReqFrame
		'
		Me.ReqFrame.Controls.Add(Me.ViewEditReqPartsCmd)
		Me.ReqFrame.Location = New System.Drawing.Point(805, 515)
		Me.ReqFrame.Name = "ReqFrame"
		Me.ReqFrame.Size = New System.Drawing.Size(175, 150)
		Me.ReqFrame.TabIndex = 114
		Me.ReqFrame.TabStop = False
		Me.ReqFrame.Text = "Requisition Parts"
		Me.ReqFrame.Visible = False
		'
		'ViewEditReqPartsCmd
		'
		Me.ViewEditReqPartsCmd.BackColor = System.Drawing.Color.LightSteelBlue
		Me.ViewEditReqPartsCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ViewEditReqPartsCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ViewEditReqPartsCmd.Location = New System.Drawing.Point(20, 55)
		Me.ViewEditReqPartsCmd.Name = "ViewEditReqPartsCmd"
		Me.ViewEditReqPartsCmd.Size = New System.Drawing.Size(135, 25)
		Me.ViewEditReqPartsCmd.TabIndex = 113
		Me.ViewEditReqPartsCmd.Text = "View Edit "
		'
		'PrintFrame
		'
		Me.PrintFrame.Controls.Add(Me.SalesOrderNumLbl)
		Me.PrintFrame.Controls.Add(Me.SoNumLbl)
		Me.PrintFrame.Controls.Add(Me.ChangeShippingCmd)
		Me.PrintFrame.Controls.Add(Me.CreateSalesOrderCmd)
		Me.PrintFrame.Controls.Add(Me.Print8130Cmd)
		Me.PrintFrame.Controls.Add(Me.Label14)
		Me.PrintFrame.Controls.Add(Me.PrintImagesChk)
		Me.PrintFrame.Controls.Add(Me.PrintRequisitionInfoCmd)
		Me.PrintFrame.Controls.Add(Me.PrintTravelerCmd)
		Me.PrintFrame.Location = New System.Drawing.Point(585, 515)
		Me.PrintFrame.Name = "PrintFrame"
		Me.PrintFrame.Size = New System.Drawing.Size(215, 150)
		Me.PrintFrame.TabIndex = 115
		Me.PrintFrame.TabStop = False
		'
		'ChangeShippingCmd
		'
		Me.ChangeShippingCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ChangeShippingCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChangeShippingCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChangeShippingCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChangeShippingCmd.Location = New System.Drawing.Point(145, 95)
		Me.ChangeShippingCmd.Name = "ChangeShippingCmd"
		Me.ChangeShippingCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChangeShippingCmd.Size = New System.Drawing.Size(61, 21)
		Me.ChangeShippingCmd.TabIndex = 30
		Me.ChangeShippingCmd.Text = "Shipping"
		Me.ChangeShippingCmd.Visible = False
		'
		'CreateSalesOrderCmd
		'
		Me.CreateSalesOrderCmd.Location = New System.Drawing.Point(10, 95)
		Me.CreateSalesOrderCmd.Name = "CreateSalesOrderCmd"
		Me.CreateSalesOrderCmd.Size = New System.Drawing.Size(125, 24)
		Me.CreateSalesOrderCmd.TabIndex = 10
		Me.CreateSalesOrderCmd.Text = "Create Sales Order"
		Me.CreateSalesOrderCmd.Visible = False
		'
		'Print8130Cmd
		'
		Me.Print8130Cmd.Location = New System.Drawing.Point(10, 70)
		Me.Print8130Cmd.Name = "Print8130Cmd"
		Me.Print8130Cmd.Size = New System.Drawing.Size(125, 24)
		Me.Print8130Cmd.TabIndex = 9
		Me.Print8130Cmd.Text = "Print FAA Form 8130"
		Me.Print8130Cmd.Visible = False
		'
		'Label14
		'
		Me.Label14.Location = New System.Drawing.Point(155, 35)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(45, 15)
		Me.Label14.TabIndex = 8
		Me.Label14.Text = "Images"
		'
		'PrintImagesChk
		'
		Me.PrintImagesChk.Location = New System.Drawing.Point(165, 55)
		Me.PrintImagesChk.Name = "PrintImagesChk"
		Me.PrintImagesChk.Size = New System.Drawing.Size(15, 10)
		Me.PrintImagesChk.TabIndex = 7
		Me.PrintImagesChk.Text = "CheckBox1"
		'
		'PrintRequisitionInfoCmd
		'
		Me.PrintRequisitionInfoCmd.Location = New System.Drawing.Point(10, 45)
		Me.PrintRequisitionInfoCmd.Name = "PrintRequisitionInfoCmd"
		Me.PrintRequisitionInfoCmd.Size = New System.Drawing.Size(125, 24)
		Me.PrintRequisitionInfoCmd.TabIndex = 5
		Me.PrintRequisitionInfoCmd.Text = "Print Requisition Info"
		'
		'PrintTravelerCmd
		'
		Me.PrintTravelerCmd.Location = New System.Drawing.Point(10, 20)
		Me.PrintTravelerCmd.Name = "PrintTravelerCmd"
		Me.PrintTravelerCmd.Size = New System.Drawing.Size(125, 24)
		Me.PrintTravelerCmd.TabIndex = 4
		Me.PrintTravelerCmd.Text = "Print Traveler"
		'
		'PleaseWaitLbl
		'
		Me.PleaseWaitLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PleaseWaitLbl.ForeColor = System.Drawing.Color.Red
		Me.PleaseWaitLbl.Location = New System.Drawing.Point(225, 580)
		Me.PleaseWaitLbl.Name = "PleaseWaitLbl"
		Me.PleaseWaitLbl.Size = New System.Drawing.Size(125, 25)
		Me.PleaseWaitLbl.TabIndex = 116
		Me.PleaseWaitLbl.Text = "Please Wait"
		Me.PleaseWaitLbl.Visible = False
		'
		'SqlCustomerNameLbl
		'
		Me.SqlCustomerNameLbl.Location = New System.Drawing.Point(225, 615)
		Me.SqlCustomerNameLbl.Name = "SqlCustomerNameLbl"
		Me.SqlCustomerNameLbl.Size = New System.Drawing.Size(130, 15)
		Me.SqlCustomerNameLbl.TabIndex = 117
		Me.SqlCustomerNameLbl.Visible = False
		'
		'SoNumLbl
		'
		Me.SoNumLbl.Location = New System.Drawing.Point(10, 130)
		Me.SoNumLbl.Name = "SoNumLbl"
		Me.SoNumLbl.Size = New System.Drawing.Size(65, 15)
		Me.SoNumLbl.TabIndex = 31
		Me.SoNumLbl.Text = "S.O. #"
		Me.SoNumLbl.Visible = False
		'
		'SalesOrderNumLbl
		'
		Me.SalesOrderNumLbl.BackColor = System.Drawing.SystemColors.Menu
		Me.SalesOrderNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SalesOrderNumLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SalesOrderNumLbl.ForeColor = System.Drawing.Color.Blue
		Me.SalesOrderNumLbl.Location = New System.Drawing.Point(80, 125)
		Me.SalesOrderNumLbl.Name = "SalesOrderNumLbl"
		Me.SalesOrderNumLbl.Size = New System.Drawing.Size(125, 20)
		Me.SalesOrderNumLbl.TabIndex = 122
		Me.SalesOrderNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SalesOrderNumLbl.Visible = False
		'
		'WorkOrderTravelerFrm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(997, 700)
		Me.Controls.Add(Me.SqlCustomerNameLbl)
		Me.Controls.Add(Me.PleaseWaitLbl)
		Me.Controls.Add(Me.PrintFrame)
		Me.Controls.Add(Me.ReqFrame)
		Me.Controls.Add(Me.ProcessSignOffFrame)
		Me.Controls.Add(Me.TravelerOperationsFrame)
		Me.Controls.Add(Me.TravelerInfoFrame)
		Me.Controls.Add(Me.EnterTxt)
		Me.Controls.Add(Me.SearchLst)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.TravelerItemsFrame)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "WorkOrderTravelerFrm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Work Order Traveler Menu"
		Me.TravelerItemsFrame.ResumeLayout(False)
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox2.ResumeLayout(False)
		Me.TravelerInfoFrame.ResumeLayout(False)
		Me.TravelerOperationsFrame.ResumeLayout(False)
		CType(Me.DBGrid3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.LoginFrame.ResumeLayout(False)
		CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ProcessSignOffFrame.ResumeLayout(False)
		CType(Me.DBGrid5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox3.ResumeLayout(False)
		CType(Me.DBGrid4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ReqFrame.ResumeLayout(False)
		Me.PrintFrame.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
