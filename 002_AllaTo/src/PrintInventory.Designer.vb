Partial Class PrintInventory
    Inherits System.Windows.Forms.Form

    Public WithEvents ReportTypeComplete As System.Windows.Forms.RadioButton
    Public WithEvents ReportTypeSimpleOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortDateCodeOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortUsageLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortBinLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortCategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortManfPartNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents SortUnitCostAsc As System.Windows.Forms.RadioButton
    Public WithEvents SortUnitCostDesc As System.Windows.Forms.RadioButton
    Public WithEvents SortTotalCostASC As System.Windows.Forms.RadioButton
    Public WithEvents SortTotalCostDESC As System.Windows.Forms.RadioButton
    Public WithEvents SortStockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortNonInventoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents IncludePurchaseInfo As System.Windows.Forms.CheckBox
    Public WithEvents SimpleWithBarcodeOpt As System.Windows.Forms.RadioButton
    Public WithEvents AllNonInventoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents AllInventoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents ExcludeAssemblies As System.Windows.Forms.CheckBox
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents IncludeWIPChk As System.Windows.Forms.CheckBox
    Public WithEvents CycleCountCodeOpt As System.Windows.Forms.RadioButton
End Class
