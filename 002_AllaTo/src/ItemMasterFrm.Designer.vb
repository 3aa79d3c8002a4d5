Partial Class ItemMasterFrm
    Inherits System.Windows.Forms.Form

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents ManfPartNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SearckByFrame As System.Windows.Forms.GroupBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents DeleteCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CommentsRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents SubCategoryCmb As System.Windows.Forms.ComboBox
    Public WithEvents ManfNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents Price1Txt As System.Windows.Forms.TextBox
    Public WithEvents Price1Lbl As System.Windows.Forms.Label
    Public WithEvents Price2Txt As System.Windows.Forms.TextBox
    Public WithEvents Price2Lbl As System.Windows.Forms.Label
    Public WithEvents Price3Txt As System.Windows.Forms.TextBox
    Public WithEvents Price3Lbl As System.Windows.Forms.Label
    Public WithEvents Price6Txt As System.Windows.Forms.TextBox
    Public WithEvents Price6Lbl As System.Windows.Forms.Label
    Public WithEvents Price5Txt As System.Windows.Forms.TextBox
    Public WithEvents Price5Lbl As System.Windows.Forms.Label
    Public WithEvents Price4Txt As System.Windows.Forms.TextBox
    Public WithEvents Price4Lbl As System.Windows.Forms.Label
    Public WithEvents NonInvItemChk As System.Windows.Forms.CheckBox
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents InventoryUnitsLbl As System.Windows.Forms.Label
    Friend WithEvents SetUnitsCmd As System.Windows.Forms.Button
    Public WithEvents CustomTxt1 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl1 As System.Windows.Forms.Label
    Public WithEvents CustomTxt2 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl2 As System.Windows.Forms.Label
    Public WithEvents CustomTxt3 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl3 As System.Windows.Forms.Label
    Public WithEvents CustomTxt4 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl4 As System.Windows.Forms.Label
    Public WithEvents SortByCategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents CycleCountCodeTxt As System.Windows.Forms.TextBox
End Class
