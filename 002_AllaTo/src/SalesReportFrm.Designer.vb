Partial Class SalesReportFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CreatePurchaseOrdersCmd As System.Windows.Forms.Button
    Public WithEvents SubLevelOffsetDaysLst As System.Windows.Forms.ListBox
    Public WithEvents SubLevelQtyLst As System.Windows.Forms.ListBox
    Public WithEvents SubLevelLst As System.Windows.Forms.ListBox
    Friend WithEvents CreateWorkOrdersCmd As System.Windows.Forms.Button
    Friend WithEvents PrintHardwareReleaseFormCmd As System.Windows.Forms.Button
    Friend WithEvents DueDateTxt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CustomSalesRptOpt As System.Windows.Forms.RadioButton
End Class
