Option Strict Off
Option Explicit On
Partial Class ChangeInventoryInformation
    Inherits System.Windows.Forms.Form
	
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents RefineCmd As System.Windows.Forms.Button

    Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents BinLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents SubCategoryLbl As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents ExtenedDescriptiontTxt As System.Windows.Forms.TextBox
    Public WithEvents ProductRootIdLbl As System.Windows.Forms.Label
    Public WithEvents SizeLbl As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents ColorLbl As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents StyleLbl As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents SellPriceLbl As System.Windows.Forms.Label
    Public WithEvents SubCategoryCmb As System.Windows.Forms.ComboBox
    Public WithEvents ItemToChangeFrame As System.Windows.Forms.GroupBox
    Public WithEvents CngSubCategorgOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngProductRootIdOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngSellPriceOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngStyleOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngColorOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngSizeOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngExtDescriptionOpt As System.Windows.Forms.RadioButton
    Public WithEvents CycleCountCodeOpt As System.Windows.Forms.RadioButton
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents CycleCountCodeLbl As System.Windows.Forms.Label
End Class
