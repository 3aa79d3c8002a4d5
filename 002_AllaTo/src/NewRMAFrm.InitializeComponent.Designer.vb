<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewRMAFrm
    Inherits System.Windows.Forms.Form
    'Plain layout: RMA information, items (search, selected part, item list) and serial numbers on three tabs.

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents CustomerNameCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.CreateCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.RMANumTxt = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.RMANameTxt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.DateCreatedPick = New System.Windows.Forms.DateTimePicker
        Me.DateLbl = New System.Windows.Forms.Label
        Me.StartDateTxt = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.CustomerOrderNumTxt = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.WorkStatusTxt = New System.Windows.Forms.TextBox
        Me.UserDefField1Lbl = New System.Windows.Forms.Label
        Me.UserDefField1Txt = New System.Windows.Forms.TextBox
        Me.UserDefField2Lbl = New System.Windows.Forms.Label
        Me.UserDefField2Txt = New System.Windows.Forms.TextBox
        Me.UserDefField3Lbl = New System.Windows.Forms.Label
        Me.UserDefField3Txt = New System.Windows.Forms.TextBox
        Me.UserDefField4Lbl = New System.Windows.Forms.Label
        Me.UserDefField4Txt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.WOComment = New System.Windows.Forms.RichTextBox
        Me.SearchFrame = New System.Windows.Forms.GroupBox
        Me.SelectedFrame = New System.Windows.Forms.GroupBox
        Me.AddItemCmd = New System.Windows.Forms.Button
        Me.EditItemCmd = New System.Windows.Forms.Button
        Me.RemoveItemCmd = New System.Windows.Forms.Button
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfNumOpt = New System.Windows.Forms.RadioButton
        Me.PartNameOpt = New System.Windows.Forms.RadioButton
        Me.ManfNameOpt = New System.Windows.Forms.RadioButton
        Me.CategoryOpt = New System.Windows.Forms.RadioButton
        Me.UsageLocationOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNameOpt = New System.Windows.Forms.RadioButton
        Me.SupplierNumOpt = New System.Windows.Forms.RadioButton
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.SearchLst1 = New System.Windows.Forms.ListBox
        Me.PoNumLst = New System.Windows.Forms.ListBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.StockNumlbl = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PartDescriptionLbl = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.PartRevCmb = New System.Windows.Forms.ComboBox
        Me.RevNumTxt = New System.Windows.Forms.TextBox
        Me.ItemQtyLbl = New System.Windows.Forms.Label
        Me.ItemQtyTxt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ItemCommentRTxt = New System.Windows.Forms.RichTextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SerialNumLbl = New System.Windows.Forms.Label
        Me.SerialNumRTxt = New System.Windows.Forms.RichTextBox
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Label1.Text = "RMA #"
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.RMANumTxt.Location = New System.Drawing.Point(134, 8)
        Me.RMANumTxt.Size = New System.Drawing.Size(220, 20)
        Me.RMANumTxt.Name = "RMANumTxt"
        Me.TabPage1.Controls.Add(Me.RMANumTxt)
        Me.Label7.Location = New System.Drawing.Point(8, 34)
        Me.Label7.Size = New System.Drawing.Size(120, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "RMA Name"
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.RMANameTxt.Location = New System.Drawing.Point(134, 34)
        Me.RMANameTxt.Size = New System.Drawing.Size(220, 20)
        Me.RMANameTxt.Name = "RMANameTxt"
        Me.TabPage1.Controls.Add(Me.RMANameTxt)
        Me.Label2.Location = New System.Drawing.Point(8, 60)
        Me.Label2.Size = New System.Drawing.Size(120, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Customer"
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.CustomerNameCmb.Location = New System.Drawing.Point(134, 60)
        Me.CustomerNameCmb.Size = New System.Drawing.Size(220, 21)
        Me.CustomerNameCmb.Name = "CustomerNameCmb"
        Me.TabPage1.Controls.Add(Me.CustomerNameCmb)
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Size = New System.Drawing.Size(120, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Date Created"
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.DateCreatedPick.Location = New System.Drawing.Point(134, 88)
        Me.DateCreatedPick.Size = New System.Drawing.Size(220, 20)
        Me.DateCreatedPick.Name = "DateCreatedPick"
        Me.TabPage1.Controls.Add(Me.DateCreatedPick)
        Me.DateLbl.Location = New System.Drawing.Point(8, 114)
        Me.DateLbl.Size = New System.Drawing.Size(120, 18)
        Me.DateLbl.Name = "DateLbl"
        Me.DateLbl.Text = "Due Date"
        Me.TabPage1.Controls.Add(Me.DateLbl)
        Me.StartDateTxt.Location = New System.Drawing.Point(134, 114)
        Me.StartDateTxt.Size = New System.Drawing.Size(220, 20)
        Me.StartDateTxt.Name = "StartDateTxt"
        Me.TabPage1.Controls.Add(Me.StartDateTxt)
        Me.Label8.Location = New System.Drawing.Point(8, 140)
        Me.Label8.Size = New System.Drawing.Size(120, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Customer Order #"
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.CustomerOrderNumTxt.Location = New System.Drawing.Point(134, 140)
        Me.CustomerOrderNumTxt.Size = New System.Drawing.Size(220, 20)
        Me.CustomerOrderNumTxt.Name = "CustomerOrderNumTxt"
        Me.TabPage1.Controls.Add(Me.CustomerOrderNumTxt)
        Me.Label11.Location = New System.Drawing.Point(8, 166)
        Me.Label11.Size = New System.Drawing.Size(120, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Work Status"
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.WorkStatusTxt.Location = New System.Drawing.Point(134, 166)
        Me.WorkStatusTxt.Size = New System.Drawing.Size(220, 20)
        Me.WorkStatusTxt.Name = "WorkStatusTxt"
        Me.TabPage1.Controls.Add(Me.WorkStatusTxt)
        Me.UserDefField1Lbl.Location = New System.Drawing.Point(8, 192)
        Me.UserDefField1Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField1Lbl.Name = "UserDefField1Lbl"
        Me.UserDefField1Lbl.Text = "User Field 1"
        Me.TabPage1.Controls.Add(Me.UserDefField1Lbl)
        Me.UserDefField1Txt.Location = New System.Drawing.Point(134, 192)
        Me.UserDefField1Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField1Txt.Name = "UserDefField1Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField1Txt)
        Me.UserDefField2Lbl.Location = New System.Drawing.Point(8, 218)
        Me.UserDefField2Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField2Lbl.Name = "UserDefField2Lbl"
        Me.UserDefField2Lbl.Text = "User Field 2"
        Me.TabPage1.Controls.Add(Me.UserDefField2Lbl)
        Me.UserDefField2Txt.Location = New System.Drawing.Point(134, 218)
        Me.UserDefField2Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField2Txt.Name = "UserDefField2Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField2Txt)
        Me.UserDefField3Lbl.Location = New System.Drawing.Point(8, 244)
        Me.UserDefField3Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField3Lbl.Name = "UserDefField3Lbl"
        Me.UserDefField3Lbl.Text = "User Field 3"
        Me.TabPage1.Controls.Add(Me.UserDefField3Lbl)
        Me.UserDefField3Txt.Location = New System.Drawing.Point(134, 244)
        Me.UserDefField3Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField3Txt.Name = "UserDefField3Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField3Txt)
        Me.UserDefField4Lbl.Location = New System.Drawing.Point(8, 270)
        Me.UserDefField4Lbl.Size = New System.Drawing.Size(120, 18)
        Me.UserDefField4Lbl.Name = "UserDefField4Lbl"
        Me.UserDefField4Lbl.Text = "User Field 4"
        Me.TabPage1.Controls.Add(Me.UserDefField4Lbl)
        Me.UserDefField4Txt.Location = New System.Drawing.Point(134, 270)
        Me.UserDefField4Txt.Size = New System.Drawing.Size(220, 20)
        Me.UserDefField4Txt.Name = "UserDefField4Txt"
        Me.TabPage1.Controls.Add(Me.UserDefField4Txt)
        Me.Label3.Location = New System.Drawing.Point(8, 296)
        Me.Label3.Size = New System.Drawing.Size(120, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Comment"
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.WOComment.Location = New System.Drawing.Point(134, 296)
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
        Me.SelectedFrame.Visible = False
        Me.TabPage2.Controls.Add(Me.SelectedFrame)
        Me.AddItemCmd.Location = New System.Drawing.Point(8, 314)
        Me.AddItemCmd.Size = New System.Drawing.Size(100, 24)
        Me.AddItemCmd.Name = "AddItemCmd"
        Me.AddItemCmd.Text = "Add"
        Me.TabPage2.Controls.Add(Me.AddItemCmd)
        Me.EditItemCmd.Location = New System.Drawing.Point(8, 344)
        Me.EditItemCmd.Size = New System.Drawing.Size(100, 24)
        Me.EditItemCmd.Name = "EditItemCmd"
        Me.EditItemCmd.Text = "Edit"
        Me.TabPage2.Controls.Add(Me.EditItemCmd)
        Me.RemoveItemCmd.Location = New System.Drawing.Point(8, 374)
        Me.RemoveItemCmd.Size = New System.Drawing.Size(100, 24)
        Me.RemoveItemCmd.Name = "RemoveItemCmd"
        Me.RemoveItemCmd.Text = "Remove"
        Me.TabPage2.Controls.Add(Me.RemoveItemCmd)
        Me.DBGrid1.Location = New System.Drawing.Point(114, 314)
        Me.DBGrid1.Size = New System.Drawing.Size(630, 170)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False ' Mono: NavigateTo on a missing relation otherwise leaves the grid without a current row
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage2.Controls.Add(Me.DBGrid1)
        Me.EnterTxt.Location = New System.Drawing.Point(8, 20)
        Me.EnterTxt.Size = New System.Drawing.Size(200, 20)
        Me.EnterTxt.Name = "EnterTxt"
        Me.SearchFrame.Controls.Add(Me.EnterTxt)
        Me.StockNumOpt.Location = New System.Drawing.Point(8, 46)
        Me.StockNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Text = "Stock #"
        Me.SearchFrame.Controls.Add(Me.StockNumOpt)
        Me.ManfNumOpt.Location = New System.Drawing.Point(164, 46)
        Me.ManfNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.ManfNumOpt.Name = "ManfNumOpt"
        Me.ManfNumOpt.Text = "Manf Part #"
        Me.SearchFrame.Controls.Add(Me.ManfNumOpt)
        Me.PartNameOpt.Location = New System.Drawing.Point(8, 68)
        Me.PartNameOpt.Size = New System.Drawing.Size(150, 20)
        Me.PartNameOpt.Name = "PartNameOpt"
        Me.PartNameOpt.Text = "Part Description"
        Me.SearchFrame.Controls.Add(Me.PartNameOpt)
        Me.ManfNameOpt.Location = New System.Drawing.Point(164, 68)
        Me.ManfNameOpt.Size = New System.Drawing.Size(150, 20)
        Me.ManfNameOpt.Name = "ManfNameOpt"
        Me.ManfNameOpt.Text = "Manf Name"
        Me.SearchFrame.Controls.Add(Me.ManfNameOpt)
        Me.CategoryOpt.Location = New System.Drawing.Point(8, 90)
        Me.CategoryOpt.Size = New System.Drawing.Size(150, 20)
        Me.CategoryOpt.Name = "CategoryOpt"
        Me.CategoryOpt.Text = "Category"
        Me.SearchFrame.Controls.Add(Me.CategoryOpt)
        Me.UsageLocationOpt.Location = New System.Drawing.Point(164, 90)
        Me.UsageLocationOpt.Size = New System.Drawing.Size(150, 20)
        Me.UsageLocationOpt.Name = "UsageLocationOpt"
        Me.UsageLocationOpt.Text = "Usage Location"
        Me.SearchFrame.Controls.Add(Me.UsageLocationOpt)
        Me.SupplierNameOpt.Location = New System.Drawing.Point(8, 112)
        Me.SupplierNameOpt.Size = New System.Drawing.Size(150, 20)
        Me.SupplierNameOpt.Name = "SupplierNameOpt"
        Me.SupplierNameOpt.Text = "Supplier Name"
        Me.SearchFrame.Controls.Add(Me.SupplierNameOpt)
        Me.SupplierNumOpt.Location = New System.Drawing.Point(164, 112)
        Me.SupplierNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.SupplierNumOpt.Name = "SupplierNumOpt"
        Me.SupplierNumOpt.Text = "Supplier Part #"
        Me.SearchFrame.Controls.Add(Me.SupplierNumOpt)
        Me.SearchLst.Location = New System.Drawing.Point(8, 140)
        Me.SearchLst.Size = New System.Drawing.Size(150, 110)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchFrame.Controls.Add(Me.SearchLst)
        Me.SearchLst1.Location = New System.Drawing.Point(164, 140)
        Me.SearchLst1.Size = New System.Drawing.Size(110, 110)
        Me.SearchLst1.Name = "SearchLst1"
        Me.SearchLst1.Visible = False
        Me.SearchFrame.Controls.Add(Me.SearchLst1)
        Me.PoNumLst.Location = New System.Drawing.Point(280, 140)
        Me.PoNumLst.Size = New System.Drawing.Size(70, 110)
        Me.PoNumLst.Name = "PoNumLst"
        Me.SearchFrame.Controls.Add(Me.PoNumLst)
        Me.NameLbl.Location = New System.Drawing.Point(8, 254)
        Me.NameLbl.Size = New System.Drawing.Size(250, 18)
        Me.NameLbl.Name = "NameLbl"
        Me.SearchFrame.Controls.Add(Me.NameLbl)
        Me.Picture1.Location = New System.Drawing.Point(264, 254)
        Me.Picture1.Size = New System.Drawing.Size(86, 40)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SearchFrame.Controls.Add(Me.Picture1)
        Me.Label9.Location = New System.Drawing.Point(8, 20)
        Me.Label9.Size = New System.Drawing.Size(120, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Stock #"
        Me.SelectedFrame.Controls.Add(Me.Label9)
        Me.StockNumlbl.Location = New System.Drawing.Point(134, 20)
        Me.StockNumlbl.Size = New System.Drawing.Size(220, 18)
        Me.StockNumlbl.Name = "StockNumlbl"
        Me.SelectedFrame.Controls.Add(Me.StockNumlbl)
        Me.Label10.Location = New System.Drawing.Point(8, 44)
        Me.Label10.Size = New System.Drawing.Size(120, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Manf Part #"
        Me.SelectedFrame.Controls.Add(Me.Label10)
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(134, 44)
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(220, 18)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.SelectedFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.Label4.Location = New System.Drawing.Point(8, 68)
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Description"
        Me.SelectedFrame.Controls.Add(Me.Label4)
        Me.PartDescriptionLbl.Location = New System.Drawing.Point(134, 68)
        Me.PartDescriptionLbl.Size = New System.Drawing.Size(220, 18)
        Me.PartDescriptionLbl.Name = "PartDescriptionLbl"
        Me.SelectedFrame.Controls.Add(Me.PartDescriptionLbl)
        Me.Label24.Location = New System.Drawing.Point(8, 92)
        Me.Label24.Size = New System.Drawing.Size(120, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Rev #"
        Me.SelectedFrame.Controls.Add(Me.Label24)
        Me.PartRevCmb.Location = New System.Drawing.Point(134, 92)
        Me.PartRevCmb.Size = New System.Drawing.Size(150, 21)
        Me.PartRevCmb.Name = "PartRevCmb"
        Me.SelectedFrame.Controls.Add(Me.PartRevCmb)
        Me.RevNumTxt.Location = New System.Drawing.Point(134, 92)
        Me.RevNumTxt.Size = New System.Drawing.Size(150, 20)
        Me.RevNumTxt.Name = "RevNumTxt"
        Me.RevNumTxt.Visible = False
        Me.SelectedFrame.Controls.Add(Me.RevNumTxt)
        Me.ItemQtyLbl.Location = New System.Drawing.Point(8, 119)
        Me.ItemQtyLbl.Size = New System.Drawing.Size(120, 18)
        Me.ItemQtyLbl.Name = "ItemQtyLbl"
        Me.ItemQtyLbl.Text = "Qty"
        Me.ItemQtyLbl.Visible = False
        Me.SelectedFrame.Controls.Add(Me.ItemQtyLbl)
        Me.ItemQtyTxt.Location = New System.Drawing.Point(134, 119)
        Me.ItemQtyTxt.Size = New System.Drawing.Size(100, 20)
        Me.ItemQtyTxt.Name = "ItemQtyTxt"
        Me.ItemQtyTxt.Visible = False
        Me.SelectedFrame.Controls.Add(Me.ItemQtyTxt)
        Me.Label5.Location = New System.Drawing.Point(8, 145)
        Me.Label5.Size = New System.Drawing.Size(120, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Item Comment"
        Me.SelectedFrame.Controls.Add(Me.Label5)
        Me.ItemCommentRTxt.Location = New System.Drawing.Point(134, 145)
        Me.ItemCommentRTxt.Size = New System.Drawing.Size(220, 60)
        Me.ItemCommentRTxt.Name = "ItemCommentRTxt"
        Me.ItemCommentRTxt.ReadOnly = True
        Me.ItemCommentRTxt.BackColor = System.Drawing.Color.White
        Me.SelectedFrame.Controls.Add(Me.ItemCommentRTxt)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 211)
        Me.PictureBox1.Size = New System.Drawing.Size(120, 80)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SelectedFrame.Controls.Add(Me.PictureBox1)
        Me.SerialNumLbl.Location = New System.Drawing.Point(8, 8)
        Me.SerialNumLbl.Size = New System.Drawing.Size(120, 18)
        Me.SerialNumLbl.Name = "SerialNumLbl"
        Me.SerialNumLbl.Text = "Serial #'s"
        Me.TabPage3.Controls.Add(Me.SerialNumLbl)
        Me.SerialNumRTxt.Location = New System.Drawing.Point(8, 32)
        Me.SerialNumRTxt.Size = New System.Drawing.Size(600, 300)
        Me.SerialNumRTxt.Name = "SerialNumRTxt"
        Me.TabPage3.Controls.Add(Me.SerialNumRTxt)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "RMA"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Items"
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Serial Numbers"
        Me.TabControl1.Controls.Add(Me.TabPage3)
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CancelButton = Me.CancelCmd
        Me.ClientSize = New System.Drawing.Size(780, 570)
        Me.Name = "NewRMAFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New RMA"
        Me.ResumeLayout(False)
    End Sub
End Class
