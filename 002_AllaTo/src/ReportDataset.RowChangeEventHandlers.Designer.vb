Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet

    Partial Public Class DrawingRowChangeEvent
        Inherits Global.System.EventArgs

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub New(ByVal row As DrawingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Row() As DrawingRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub AssemblyBurdenRowChangeEventHandler(ByVal sender As Object, ByVal e As AssemblyBurdenRowChangeEvent)

    Public Delegate Sub AssemblyMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As AssemblyMasterRowChangeEvent)

    Public Delegate Sub BuildOrderPrintRowChangeEventHandler(ByVal sender As Object, ByVal e As BuildOrderPrintRowChangeEvent)

    Public Delegate Sub CombineLstRowChangeEventHandler(ByVal sender As Object, ByVal e As CombineLstRowChangeEvent)

    Public Delegate Sub CompanyInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As CompanyInfoRowChangeEvent)

    Public Delegate Sub CustomerRowChangeEventHandler(ByVal sender As Object, ByVal e As CustomerRowChangeEvent)

    Public Delegate Sub DrawingRowChangeEventHandler(ByVal sender As Object, ByVal e As DrawingRowChangeEvent)

    Public Delegate Sub DymoLabelPrintRowChangeEventHandler(ByVal sender As Object, ByVal e As DymoLabelPrintRowChangeEvent)

    Public Delegate Sub ECOInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As ECOInfoRowChangeEvent)

    Public Delegate Sub EmployeeRowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeeRowChangeEvent)

    Public Delegate Sub FAA8130RowChangeEventHandler(ByVal sender As Object, ByVal e As FAA8130RowChangeEvent)

    Public Delegate Sub FunctionLabelPrintRowChangeEventHandler(ByVal sender As Object, ByVal e As FunctionLabelPrintRowChangeEvent)

    Public Delegate Sub GrossProfitRowChangeEventHandler(ByVal sender As Object, ByVal e As GrossProfitRowChangeEvent)

    Public Delegate Sub InvUpdateRowChangeEventHandler(ByVal sender As Object, ByVal e As InvUpdateRowChangeEvent)

    Public Delegate Sub InventoryRowChangeEventHandler(ByVal sender As Object, ByVal e As InventoryRowChangeEvent)

    Public Delegate Sub KitListRowChangeEventHandler(ByVal sender As Object, ByVal e As KitListRowChangeEvent)

    Public Delegate Sub LabelPrintRowChangeEventHandler(ByVal sender As Object, ByVal e As LabelPrintRowChangeEvent)

    Public Delegate Sub ListOfPartsRowChangeEventHandler(ByVal sender As Object, ByVal e As ListOfPartsRowChangeEvent)

    Public Delegate Sub MinMaxRowChangeEventHandler(ByVal sender As Object, ByVal e As MinMaxRowChangeEvent)

    Public Delegate Sub MultiReceiveRowChangeEventHandler(ByVal sender As Object, ByVal e As MultiReceiveRowChangeEvent)

    Public Delegate Sub OperationTemplateRowChangeEventHandler(ByVal sender As Object, ByVal e As OperationTemplateRowChangeEvent)

    Public Delegate Sub PackingListRowChangeEventHandler(ByVal sender As Object, ByVal e As PackingListRowChangeEvent)

    Public Delegate Sub PartListRowChangeEventHandler(ByVal sender As Object, ByVal e As PartListRowChangeEvent)

    Public Delegate Sub PartUsageInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As PartUsageInfoRowChangeEvent)

    Public Delegate Sub PlanShortageRowChangeEventHandler(ByVal sender As Object, ByVal e As PlanShortageRowChangeEvent)

    Public Delegate Sub PrintLabelsRowChangeEventHandler(ByVal sender As Object, ByVal e As PrintLabelsRowChangeEvent)

    Public Delegate Sub ProcessSignoffTemplateRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessSignoffTemplateRowChangeEvent)

    Public Delegate Sub PurchaseRowChangeEventHandler(ByVal sender As Object, ByVal e As PurchaseRowChangeEvent)

    Public Delegate Sub QBPurchaseReceiveDateFindRowChangeEventHandler(ByVal sender As Object, ByVal e As QBPurchaseReceiveDateFindRowChangeEvent)

    Public Delegate Sub RMARowChangeEventHandler(ByVal sender As Object, ByVal e As RMARowChangeEvent)

    Public Delegate Sub ReceivingAndInspectionRowChangeEventHandler(ByVal sender As Object, ByVal e As ReceivingAndInspectionRowChangeEvent)

    Public Delegate Sub ReqAccountRowChangeEventHandler(ByVal sender As Object, ByVal e As ReqAccountRowChangeEvent)

    Public Delegate Sub RequisitionInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As RequisitionInfoRowChangeEvent)

    Public Delegate Sub SalesRowChangeEventHandler(ByVal sender As Object, ByVal e As SalesRowChangeEvent)

    Public Delegate Sub SerialNumberPrintRowChangeEventHandler(ByVal sender As Object, ByVal e As SerialNumberPrintRowChangeEvent)

    Public Delegate Sub SerialNumberTableRowChangeEventHandler(ByVal sender As Object, ByVal e As SerialNumberTableRowChangeEvent)

    Public Delegate Sub SerialNumbersRowChangeEventHandler(ByVal sender As Object, ByVal e As SerialNumbersRowChangeEvent)

    Public Delegate Sub ShortListRowChangeEventHandler(ByVal sender As Object, ByVal e As ShortListRowChangeEvent)

    Public Delegate Sub SupplierRowChangeEventHandler(ByVal sender As Object, ByVal e As SupplierRowChangeEvent)

    Public Delegate Sub TravelerStartStopRowChangeEventHandler(ByVal sender As Object, ByVal e As TravelerStartStopRowChangeEvent)

    Public Delegate Sub WorkOrderPartsRowChangeEventHandler(ByVal sender As Object, ByVal e As WorkOrderPartsRowChangeEvent)

    Public Delegate Sub WorkOrderRptRowChangeEventHandler(ByVal sender As Object, ByVal e As WorkOrderRptRowChangeEvent)

    Public Delegate Sub WorkOrderShortPartsRowChangeEventHandler(ByVal sender As Object, ByVal e As WorkOrderShortPartsRowChangeEvent)

    Public Delegate Sub WorkOrderTemplateRowChangeEventHandler(ByVal sender As Object, ByVal e As WorkOrderTemplateRowChangeEvent)

    Public Delegate Sub WorkOrderTravelerItems1RowChangeEventHandler(ByVal sender As Object, ByVal e As WorkOrderTravelerItems1RowChangeEvent)

    Public Delegate Sub WorkOrderTravelerItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As WorkOrderTravelerItemsRowChangeEvent)

    Public Delegate Sub WorkOrderTravelerReqInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As WorkOrderTravelerReqInfoRowChangeEvent)

End Class
