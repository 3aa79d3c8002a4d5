Partial Class UsageReportFrm
    Inherits System.Windows.Forms.Form

    Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents BinLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents RefineCmd As System.Windows.Forms.Button
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Friend WithEvents DoubleClickLbl As System.Windows.Forms.Label
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents AllTransactionsALLOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
End Class
