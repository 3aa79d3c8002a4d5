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
End Class
