Partial Class NewWorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ItemCommentRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents SearchFrame As System.Windows.Forms.GroupBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PartRevCmb As System.Windows.Forms.ComboBox
    Public WithEvents RevNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents WorkOrderTravelerNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents TravelerDateCreatedLbl As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents DateLbl As System.Windows.Forms.Label
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents WOComment As System.Windows.Forms.RichTextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UserDefField1Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField1Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField2Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField3Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField3Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField4Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField4Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField2Txt As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SerialNumRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents SerialNumLbl As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents CustomerOrderNumTxt As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents WorkStatusTxt As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.CreateCmd = New System.Windows.Forms.Button
        Me.GetNewNumCmd = New System.Windows.Forms.Button
        Me.AddNewCustomerCmd = New System.Windows.Forms.Button
        Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.WorkOrderTravelerNumTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.RefineCmd = New System.Windows.Forms.Button
        Me.SearchByFrame = New System.Windows.Forms.GroupBox
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.SearchLst1 = New System.Windows.Forms.ListBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ItemQtyLbl = New System.Windows.Forms.Label
        Me.ItemQtyTxt = New System.Windows.Forms.TextBox
        Me.OperationEditFrame = New System.Windows.Forms.GroupBox
        Me.EditItemCmd = New System.Windows.Forms.Button
        Me.RemoveItemCmd = New System.Windows.Forms.Button
        Me.AddItemCmd = New System.Windows.Forms.Button
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SelectedFrame = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.StockNumlbl = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.ItemCommentRTxt = New System.Windows.Forms.RichTextBox
        Me.SearchFrame = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.PartRevCmb = New System.Windows.Forms.ComboBox
        Me.RevNumTxt = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.WorkOrderTravelerNameTxt = New System.Windows.Forms.TextBox
        Me.TravelerDateCreatedLbl = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DateLbl = New System.Windows.Forms.Label
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.WOComment = New System.Windows.Forms.RichTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.UserDefField1Lbl = New System.Windows.Forms.Label
        Me.UserDefField1Txt = New System.Windows.Forms.TextBox
        Me.UserDefField2Lbl = New System.Windows.Forms.Label
        Me.UserDefField3Lbl = New System.Windows.Forms.Label
        Me.UserDefField3Txt = New System.Windows.Forms.TextBox
        Me.UserDefField4Lbl = New System.Windows.Forms.Label
        Me.UserDefField4Txt = New System.Windows.Forms.TextBox
        Me.UserDefField2Txt = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.SerialNumRTxt = New System.Windows.Forms.RichTextBox
        Me.SerialNumLbl = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CustomerOrderNumTxt = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.WorkStatusTxt = New System.Windows.Forms.TextBox
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Size = New System.Drawing.Size(760, 520)
        Me.TabControl1.Name = "TabControl1"
        Me.Controls.Add(Me.TabControl1)
        Me.CreateCmd.Location = New System.Drawing.Point(8, 534)
        Me.CreateCmd.Size = New System.Drawing.Size(110, 24)
        Me.CreateCmd.Name = "CreateCmd"
        Me.CreateCmd.Text = "Create"
        Me.Controls.Add(Me.CreateCmd)
        Me.CancelCmd.Location = New System.Drawing.Point(124, 534)
        Me.CancelCmd.Size = New System.Drawing.Size(110, 24)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Text = "Cancel"
        Me.Controls.Add(Me.CancelCmd)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Size = New System.Drawing.Size(120, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Traveler #"
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.WorkOrderTravelerNumTxt.Location = New System.Drawing.Point(134, 8)
        Me.WorkOrderTravelerNumTxt.Size = New System.Drawing.Size(220, 20)
        Me.WorkOrderTravelerNumTxt.Name = "WorkOrderTravelerNumTxt"
        Me.TabPage1.Controls.Add(Me.WorkOrderTravelerNumTxt)
        Me.GetNewNumCmd.Location = New System.Drawing.Point(360, 8)
        Me.GetNewNumCmd.Size = New System.Drawing.Size(110, 24)
        Me.GetNewNumCmd.Name = "GetNewNumCmd"
        Me.GetNewNumCmd.Text = "Get New #"
        Me.TabPage1.Controls.Add(Me.GetNewNumCmd)
        Me.Label7.Location = New System.Drawing.Point(8, 38)
        Me.Label7.Size = New System.Drawing.Size(120, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Traveler Name"
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.WorkOrderTravelerNameTxt.Location = New System.Drawing.Point(134, 38)
        Me.WorkOrderTravelerNameTxt.Size = New System.Drawing.Size(220, 20)
        Me.WorkOrderTravelerNameTxt.Name = "WorkOrderTravelerNameTxt"
        Me.TabPage1.Controls.Add(Me.WorkOrderTravelerNameTxt)
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Size = New System.Drawing.Size(120, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Customer"
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.CustomerNameCmb.Location = New System.Drawing.Point(134, 64)
        Me.CustomerNameCmb.Size = New System.Drawing.Size(220, 21)
        Me.CustomerNameCmb.Name = "CustomerNameCmb"
        Me.TabPage1.Controls.Add(Me.CustomerNameCmb)
        Me.AddNewCustomerCmd.Location = New System.Drawing.Point(360, 64)
        Me.AddNewCustomerCmd.Size = New System.Drawing.Size(110, 24)
        Me.AddNewCustomerCmd.Name = "AddNewCustomerCmd"
        Me.AddNewCustomerCmd.Text = "Add New Customer"
        Me.TabPage1.Controls.Add(Me.AddNewCustomerCmd)
        Me.Label6.Location = New System.Drawing.Point(8, 94)
        Me.Label6.Size = New System.Drawing.Size(120, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Date Created"
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TravelerDateCreatedLbl.Location = New System.Drawing.Point(134, 94)
        Me.TravelerDateCreatedLbl.Size = New System.Drawing.Size(120, 18)
        Me.TravelerDateCreatedLbl.Name = "TravelerDateCreatedLbl"
        Me.TabPage1.Controls.Add(Me.TravelerDateCreatedLbl)
        Me.DateLbl.Location = New System.Drawing.Point(8, 118)
        Me.DateLbl.Size = New System.Drawing.Size(120, 18)
        Me.DateLbl.Name = "DateLbl"
        Me.DateLbl.Text = "Due Date"
        Me.TabPage1.Controls.Add(Me.DateLbl)
        Me.StartDateTxt.Location = New System.Drawing.Point(134, 118)
        Me.StartDateTxt.Size = New System.Drawing.Size(220, 20)
        Me.StartDateTxt.Name = "StartDateTxt"
        Me.TabPage1.Controls.Add(Me.StartDateTxt)
        Me.Label8.Location = New System.Drawing.Point(8, 144)
        Me.Label8.Size = New System.Drawing.Size(120, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Customer Order #"
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.CustomerOrderNumTxt.Location = New System.Drawing.Point(134, 144)
        Me.CustomerOrderNumTxt.Size = New System.Drawing.Size(220, 20)
        Me.CustomerOrderNumTxt.Name = "CustomerOrderNumTxt"
        Me.TabPage1.Controls.Add(Me.CustomerOrderNumTxt)
        Me.Label11.Location = New System.Drawing.Point(8, 170)
        Me.Label11.Size = New System.Drawing.Size(120, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Work Status"
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.WorkStatusTxt.Location = New System.Drawing.Point(134, 170)
        Me.WorkStatusTxt.Size = New System.Drawing.Size(220, 20)
        Me.WorkStatusTxt.Name = "WorkStatusTxt"
        Me.TabPage1.Controls.Add(Me.WorkStatusTxt)
        Me.UserDefField1Lbl.Location = New System.Drawing.Point(8, 196)
        Me.UserDefField1Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField1Lbl.Name = "UserDefField1Lbl"
        Me.UserDefField1Lbl.Text = "User Field 1"
        Me.TabPage1.Controls.Add(Me.UserDefField1Lbl)
        Me.UserDefField1Txt.Location = New System.Drawing.Point(134, 196)
        Me.UserDefField1Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField1Txt.Name = "UserDefField1Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField1Txt)
        Me.UserDefField2Lbl.Location = New System.Drawing.Point(8, 222)
        Me.UserDefField2Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField2Lbl.Name = "UserDefField2Lbl"
        Me.UserDefField2Lbl.Text = "User Field 2"
        Me.TabPage1.Controls.Add(Me.UserDefField2Lbl)
        Me.UserDefField2Txt.Location = New System.Drawing.Point(134, 222)
        Me.UserDefField2Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField2Txt.Name = "UserDefField2Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField2Txt)
        Me.UserDefField3Lbl.Location = New System.Drawing.Point(8, 248)
        Me.UserDefField3Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField3Lbl.Name = "UserDefField3Lbl"
        Me.UserDefField3Lbl.Text = "User Field 3"
        Me.TabPage1.Controls.Add(Me.UserDefField3Lbl)
        Me.UserDefField3Txt.Location = New System.Drawing.Point(134, 248)
        Me.UserDefField3Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField3Txt.Name = "UserDefField3Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField3Txt)
        Me.UserDefField4Lbl.Location = New System.Drawing.Point(8, 274)
        Me.UserDefField4Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField4Lbl.Name = "UserDefField4Lbl"
        Me.UserDefField4Lbl.Text = "User Field 4"
        Me.TabPage1.Controls.Add(Me.UserDefField4Lbl)
        Me.UserDefField4Txt.Location = New System.Drawing.Point(134, 274)
        Me.UserDefField4Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField4Txt.Name = "UserDefField4Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField4Txt)
        Me.Label3.Location = New System.Drawing.Point(8, 300)
        Me.Label3.Size = New System.Drawing.Size(120, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Comment"
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.WOComment.Location = New System.Drawing.Point(134, 300)
        Me.WOComment.Size = New System.Drawing.Size(420, 80)
        Me.WOComment.Name = "WOComment"
        Me.TabPage1.Controls.Add(Me.WOComment)
        Me.SearchFrame.Location = New System.Drawing.Point(8, 8)
        Me.SearchFrame.Size = New System.Drawing.Size(360, 300)
        Me.SearchFrame.Name = "SearchFrame"
        Me.SearchFrame.Text = "Search"
        Me.TabPage2.Controls.Add(Me.SearchFrame)
        Me.SelectedFrame.Location = New System.Drawing.Point(374, 8)
        Me.SelectedFrame.Size = New System.Drawing.Size(370, 300)
        Me.SelectedFrame.Name = "SelectedFrame"
        Me.SelectedFrame.Text = "Selected Item"
        Me.TabPage2.Controls.Add(Me.SelectedFrame)
        Me.OperationEditFrame.Location = New System.Drawing.Point(8, 314)
        Me.OperationEditFrame.Size = New System.Drawing.Size(100, 130)
        Me.OperationEditFrame.Name = "OperationEditFrame"
        Me.OperationEditFrame.Text = "Items"
        Me.TabPage2.Controls.Add(Me.OperationEditFrame)
        Me.GroupBox1.Location = New System.Drawing.Point(114, 314)
        Me.GroupBox1.Size = New System.Drawing.Size(630, 170)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "Traveler Items"
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.SerialNumLbl.Location = New System.Drawing.Point(8, 8)
        Me.SerialNumLbl.Size = New System.Drawing.Size(120, 18)
        Me.SerialNumLbl.Name = "SerialNumLbl"
        Me.SerialNumLbl.Text = "Serial #'s"
        Me.TabPage3.Controls.Add(Me.SerialNumLbl)
        Me.SerialNumRTxt.Location = New System.Drawing.Point(8, 32)
        Me.SerialNumRTxt.Size = New System.Drawing.Size(600, 300)
        Me.SerialNumRTxt.Name = "SerialNumRTxt"
        Me.TabPage3.Controls.Add(Me.SerialNumRTxt)
        Me.EnterTxt.Location = New System.Drawing.Point(8, 20)
        Me.EnterTxt.Size = New System.Drawing.Size(200, 20)
        Me.EnterTxt.Name = "EnterTxt"
        Me.SearchFrame.Controls.Add(Me.EnterTxt)
        Me.RefineCmd.Location = New System.Drawing.Point(214, 20)
        Me.RefineCmd.Size = New System.Drawing.Size(110, 24)
        Me.RefineCmd.Name = "RefineCmd"
        Me.RefineCmd.Text = "Refine"
        Me.SearchFrame.Controls.Add(Me.RefineCmd)
        Me.SearchByFrame.Location = New System.Drawing.Point(8, 50)
        Me.SearchByFrame.Size = New System.Drawing.Size(330, 110)
        Me.SearchByFrame.Name = "SearchByFrame"
        Me.SearchByFrame.Text = "Search By"
        Me.SearchFrame.Controls.Add(Me.SearchByFrame)
        Me.SearchLst.Location = New System.Drawing.Point(8, 166)
        Me.SearchLst.Size = New System.Drawing.Size(150, 110)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchFrame.Controls.Add(Me.SearchLst)
        Me.SearchLst1.Location = New System.Drawing.Point(164, 166)
        Me.SearchLst1.Size = New System.Drawing.Size(90, 110)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchFrame.Controls.Add(Me.SearchLst1)
        Me.PoNumLst.Location = New System.Drawing.Point(260, 166)
        Me.PoNumLst.Size = New System.Drawing.Size(70, 110)
        Me.PoNumLst.Name = "PoNumLst"
        Me.SearchFrame.Controls.Add(Me.PoNumLst)
        Me.NameLbl.Location = New System.Drawing.Point(8, 282)
        Me.NameLbl.Size = New System.Drawing.Size(330, 18)
        Me.NameLbl.Name = "NameLbl"
        Me.SearchFrame.Controls.Add(Me.NameLbl)
        Me.Picture1.Location = New System.Drawing.Point(8, 306)
        Me.Picture1.Size = New System.Drawing.Size(60, 40)
        Me.Picture1.Name = "Picture1"
        Me.SearchFrame.Controls.Add(Me.Picture1)
        Me.StockNumOpt.Location = New System.Drawing.Point(8, 20)
        Me.StockNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Text = "Stock #"
        Me.StockNumOpt.Checked = True
        Me.SearchByFrame.Controls.Add(Me.StockNumOpt)
        Me.ManfNumOpt.Location = New System.Drawing.Point(164, 20)
        Me.ManfNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.Text = "Manf Part #"
        Me.SearchByFrame.Controls.Add(Me.ManfNumOpt)
        Me.PartNameOpt.Location = New System.Drawing.Point(8, 46)
        Me.PartNameOpt.Size = New System.Drawing.Size(150, 20)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.Text = "Part Description"
        Me.SearchByFrame.Controls.Add(Me.PartNameOpt)
        Me.ManfNameOpt.Location = New System.Drawing.Point(164, 46)
        Me.ManfNameOpt.Size = New System.Drawing.Size(150, 20)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.Text = "Manf Name"
        Me.SearchByFrame.Controls.Add(Me.ManfNameOpt)
        Me.CategoryOpt.Location = New System.Drawing.Point(8, 72)
        Me.CategoryOpt.Size = New System.Drawing.Size(150, 20)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.Text = "Category"
        Me.SearchByFrame.Controls.Add(Me.CategoryOpt)
        Me.UsageLocationOpt.Location = New System.Drawing.Point(164, 72)
        Me.UsageLocationOpt.Size = New System.Drawing.Size(150, 20)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.Text = "Usage Location"
        Me.SearchByFrame.Controls.Add(Me.UsageLocationOpt)
        Me.SupplierNameOpt.Location = New System.Drawing.Point(8, 98)
        Me.SupplierNameOpt.Size = New System.Drawing.Size(150, 20)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.Text = "Supplier Name"
        Me.SearchByFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SupplierNumOpt.Location = New System.Drawing.Point(164, 98)
        Me.SupplierNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.Text = "Supplier Part #"
        Me.SearchByFrame.Controls.Add(Me.SupplierNumOpt)
        Me.Label9.Location = New System.Drawing.Point(8, 20)
        Me.Label9.Size = New System.Drawing.Size(120, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Stock #"
        Me.SelectedFrame.Controls.Add(Me.Label9)
        Me.StockNumlbl.Location = New System.Drawing.Point(134, 20)
        Me.StockNumlbl.Size = New System.Drawing.Size(120, 18)
        Me.StockNumlbl.Name = "StockNumlbl"
        Me.SelectedFrame.Controls.Add(Me.StockNumlbl)
        Me.Label10.Location = New System.Drawing.Point(8, 44)
        Me.Label10.Size = New System.Drawing.Size(120, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Manf Part #"
        Me.SelectedFrame.Controls.Add(Me.Label10)
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(134, 44)
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(120, 18)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.SelectedFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.Label4.Location = New System.Drawing.Point(8, 68)
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Description"
        Me.SelectedFrame.Controls.Add(Me.Label4)
        Me.PartDescriptionLbl.Location = New System.Drawing.Point(134, 68)
        Me.PartDescriptionLbl.Size = New System.Drawing.Size(120, 18)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.SelectedFrame.Controls.Add(Me.PartDescriptionLbl)
        Me.Label24.Location = New System.Drawing.Point(8, 92)
        Me.Label24.Size = New System.Drawing.Size(120, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Rev #"
        Me.SelectedFrame.Controls.Add(Me.Label24)
        Me.PartRevCmb.Location = New System.Drawing.Point(134, 92)
        Me.PartRevCmb.Size = New System.Drawing.Size(220, 21)
        Me.PartRevCmb.Name = "PartRevCmb"
        Me.SelectedFrame.Controls.Add(Me.PartRevCmb)
        Me.RevNumTxt.Location = New System.Drawing.Point(360, 92)
        Me.RevNumTxt.Size = New System.Drawing.Size(220, 20)
        Me.RevNumTxt.Name = "RevNumTxt"
        Me.SelectedFrame.Controls.Add(Me.RevNumTxt)
        Me.ItemQtyLbl.Location = New System.Drawing.Point(8, 119)
        Me.ItemQtyLbl.Size = New System.Drawing.Size(120, 18)
        Me.ItemQtyLbl.Name = "ItemQtyLbl"
        Me.ItemQtyLbl.Text = "Qty"
        Me.SelectedFrame.Controls.Add(Me.ItemQtyLbl)
        Me.ItemQtyTxt.Location = New System.Drawing.Point(134, 119)
        Me.ItemQtyTxt.Size = New System.Drawing.Size(220, 20)
        Me.ItemQtyTxt.Name = "ItemQtyTxt"
        Me.SelectedFrame.Controls.Add(Me.ItemQtyTxt)
        Me.Label5.Location = New System.Drawing.Point(8, 145)
        Me.Label5.Size = New System.Drawing.Size(120, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Item Comment"
        Me.SelectedFrame.Controls.Add(Me.Label5)
        Me.ItemCommentRTxt.Location = New System.Drawing.Point(134, 145)
        Me.ItemCommentRTxt.Size = New System.Drawing.Size(220, 50)
        Me.ItemCommentRTxt.Name = "ItemCommentRTxt"
        Me.SelectedFrame.Controls.Add(Me.ItemCommentRTxt)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 201)
        Me.PictureBox1.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.SelectedFrame.Controls.Add(Me.PictureBox1)
        Me.AddItemCmd.Location = New System.Drawing.Point(8, 20)
        Me.AddItemCmd.Size = New System.Drawing.Size(110, 24)
        Me.AddItemCmd.Name = "AddItemCmd"
        Me.AddItemCmd.Text = "Add"
        Me.OperationEditFrame.Controls.Add(Me.AddItemCmd)
        Me.EditItemCmd.Location = New System.Drawing.Point(8, 50)
        Me.EditItemCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditItemCmd.Name = "EditItemCmd"
        Me.EditItemCmd.Text = "Edit"
        Me.OperationEditFrame.Controls.Add(Me.EditItemCmd)
        Me.RemoveItemCmd.Location = New System.Drawing.Point(8, 80)
        Me.RemoveItemCmd.Size = New System.Drawing.Size(110, 24)
        Me.RemoveItemCmd.Name = "RemoveItemCmd"
        Me.RemoveItemCmd.Text = "Remove"
        Me.OperationEditFrame.Controls.Add(Me.RemoveItemCmd)
        Me.DBGrid1.Location = New System.Drawing.Point(8, 20)
        Me.DBGrid1.Size = New System.Drawing.Size(610, 140)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.GroupBox1.Controls.Add(Me.DBGrid1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Traveler"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Items"
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Serial Numbers"
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.ClientSize = New System.Drawing.Size(780, 570)
        Me.Name = "NewWorkOrderTravelerFrm"
        Me.Text = "New Work Order Traveler"
    End Sub
End Class
