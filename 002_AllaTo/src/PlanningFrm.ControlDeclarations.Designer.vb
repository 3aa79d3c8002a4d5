Partial Class PlanningFrm
    Inherits System.Windows.Forms.Form

    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents QtyShortLbl As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents PoNumLbl As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents QtyInStockLbl As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents PartShortFrame As System.Windows.Forms.GroupBox
    Public WithEvents PlanItemList As System.Windows.Forms.ListBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Public WithEvents Picture3 As System.Windows.Forms.PictureBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents PlanFrame As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Public WithEvents DoWhatLbl As System.Windows.Forms.Label
    Public WithEvents LvlList As Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray
    Public WithEvents SubLevelQtyLst As System.Windows.Forms.ListBox
    Public WithEvents SubLevelLst As System.Windows.Forms.ListBox
    Public WithEvents AddQtyShortOpt As System.Windows.Forms.RadioButton
    Public WithEvents SubtractQtyIssuedOpt As System.Windows.Forms.RadioButton
    Public WithEvents WipFrame As System.Windows.Forms.GroupBox
    Public WithEvents WipChk As System.Windows.Forms.CheckBox
End Class
