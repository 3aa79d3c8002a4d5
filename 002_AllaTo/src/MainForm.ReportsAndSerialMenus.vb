' Menu click handlers on the main form that each open one report, export, configuration, RMA,
' serial-number or work-order window as a modal dialog. Every handler except the proposal one
' builds a fresh form instance on each click, shows it with ShowDialog, and on an exception builds
' a second instance and shows that once more. The main form's cursor is switched to the wait
' cursor before the dialog and back to the default after it closes, because ShowDialog blocks
' until the user dismisses the window. The proposal handler instead reuses the class-level
' InvProposalOrderForm field, replacing it only when it is disposed or when showing it throws, so
' that window object survives between clicks.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Net.Mail
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Opens the work order report window; the steps in this handler are the template the other
    ''' handlers here repeat with only the form type changed.
    ''' </summary>
    Private Sub WorkOrderReportMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WorkOrderReportMnu.Click
        ' The form is constructed before the wait cursor is set, so any work done in its
        ' constructor runs under the normal cursor.
        Dim thisWorkOrderReportFrm As New WorkOrderReportFrm
        ' Sets the cursor of this main form, not of the dialog, and it stays in effect for as long
        ' as the modal window is open.
        Cursor = Cursors.WaitCursor

        Try
            ' Blocks here until the report window is closed; the dialog result is discarded, so
            ' how the user closes the window makes no difference to this handler.
            thisWorkOrderReportFrm.ShowDialog()
        Catch myException As Exception
            ' An exception from ShowDialog can arise from the form's own load or event code,
            ' leaving the first instance in an unknown state, so a new instance is built rather
            ' than showing the old one again. An exception from this second attempt is not caught
            ' here and leaves the handler.
            thisWorkOrderReportFrm = New WorkOrderReportFrm
            thisWorkOrderReportFrm.ShowDialog()
        End Try


        Try
            ' Only drops the local reference; nothing here calls Dispose, and a window shown with
            ' ShowDialog is hidden rather than disposed when it closes.
            thisWorkOrderReportFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        ' Reached only after the dialog, or its single retry, has returned without an exception.
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the QuickBooks purchase export window with the same create, show, retry-once sequence
    ''' as the work order report handler.
    ''' </summary>
    Private Sub QuickBooksExportPurchaseMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QuickBooksExportPurchaseMnu.Click
        Dim thisQuickBooksPurchaseExportFrm As New QuickBooksPurchaseExportFrm
        Cursor = Cursors.WaitCursor

        Try
            thisQuickBooksPurchaseExportFrm.ShowDialog()
        Catch myException As Exception
            thisQuickBooksPurchaseExportFrm = New QuickBooksPurchaseExportFrm
            thisQuickBooksPurchaseExportFrm.ShowDialog()
        End Try


        Try
            thisQuickBooksPurchaseExportFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the QuickBooks configuration window; because a new instance is created per click, no
    ''' field values from an earlier opening carry over in the form object itself.
    ''' </summary>
    Private Sub ConFigQuickBooksMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConFigQuickBooksMnu.Click
        Dim thisQuickBooksConfigFrm As New QuickBooksConfigFrm
        Cursor = Cursors.WaitCursor

        Try
            thisQuickBooksConfigFrm.ShowDialog()
        Catch myException As Exception
            thisQuickBooksConfigFrm = New QuickBooksConfigFrm
            thisQuickBooksConfigFrm.ShowDialog()
        End Try


        Try
            thisQuickBooksConfigFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the work order traveler list window with the create, show, retry-once sequence.
    ''' </summary>
    Private Sub TravelerListViewMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TravelerListViewMnu.Click
        Dim thisWorkOrderTravelerListViewFrm As New WorkOrderTravelerListViewFrm
        Cursor = Cursors.WaitCursor

        Try
            thisWorkOrderTravelerListViewFrm.ShowDialog()
        Catch myException As Exception
            thisWorkOrderTravelerListViewFrm = New WorkOrderTravelerListViewFrm
            thisWorkOrderTravelerListViewFrm.ShowDialog()
        End Try


        Try
            thisWorkOrderTravelerListViewFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the QuickBooks sales export window; the blank line before End Sub is the only
    ''' difference from the template.
    ''' </summary>
    Private Sub QuickBooksExportSalesMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QuickBooksExportSalesMnu.Click
        Dim thisQuickBooksSalesExportFrm As New QuickBooksSalesExportFrm
        Cursor = Cursors.WaitCursor

        Try
            thisQuickBooksSalesExportFrm.ShowDialog()
        Catch myException As Exception
            thisQuickBooksSalesExportFrm = New QuickBooksSalesExportFrm
            thisQuickBooksSalesExportFrm.ShowDialog()
        End Try


        Try
            thisQuickBooksSalesExportFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Opens the window that synchronizes purchase orders with QuickBooks, following the same
    ''' sequence.
    ''' </summary>
    Private Sub SynchronizeVicPOMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SynchronizeVicPOMnu.Click
        Dim thisQuickBooksSynchronizeVICPOFrm As New QuickBooksSynchronizeVICPOFrm
        Cursor = Cursors.WaitCursor

        Try
            thisQuickBooksSynchronizeVICPOFrm.ShowDialog()
        Catch myException As Exception
            thisQuickBooksSynchronizeVICPOFrm = New QuickBooksSynchronizeVICPOFrm
            thisQuickBooksSynchronizeVICPOFrm.ShowDialog()
        End Try


        Try
            thisQuickBooksSynchronizeVICPOFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the purchase report window; the handler name carries a numeric suffix but the body
    ''' matches the template.
    ''' </summary>
    Private Sub PurchaseReportMnu1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PurchaseReportMnu1.Click
        Dim thisPurchaseReportFrm As New PurchaseReportFrm
        Cursor = Cursors.WaitCursor

        Try
            thisPurchaseReportFrm.ShowDialog()
        Catch myException As Exception
            thisPurchaseReportFrm = New PurchaseReportFrm
            thisPurchaseReportFrm.ShowDialog()
        End Try


        Try
            thisPurchaseReportFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the receiving report window with the create, show, retry-once sequence.
    ''' </summary>
    Private Sub ReceivingReportMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReceivingReportMnu.Click
        Dim thisReceivingReportFrm As New ReceivingReportFrm
        Cursor = Cursors.WaitCursor

        Try
            thisReceivingReportFrm.ShowDialog()
        Catch myException As Exception
            thisReceivingReportFrm = New ReceivingReportFrm
            thisReceivingReportFrm.ShowDialog()
        End Try


        Try
            thisReceivingReportFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the window for changing the last proposal number, using a fresh instance per click.
    ''' </summary>
    Private Sub ChangeLstProposalMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeLstProposalMnu.Click
        Dim thisChangeLstProposalFrm As New ChangeLstProposalFrm
        Cursor = Cursors.WaitCursor

        Try
            thisChangeLstProposalFrm.ShowDialog()
        Catch myException As Exception
            thisChangeLstProposalFrm = New ChangeLstProposalFrm
            thisChangeLstProposalFrm.ShowDialog()
        End Try


        Try
            thisChangeLstProposalFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Unlike its neighbours, this handler shows the form held in the class-level
    ''' InvProposalOrderForm field instead of a local, so the same window object is shown again on
    ''' later clicks.
    ''' </summary>
    Private Sub ProposalMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProposalMnu.Click


        Cursor = Cursors.WaitCursor
        ' Mono's ShowDialog on a disposed form hangs where .NET throws.
        If InvProposalOrderForm.IsDisposed Then InvProposalOrderForm = New InvProposalOrderFrm

        Try
            ' The cursor was set before the disposed check, so constructing a replacement form
            ' here happens under the wait cursor, the reverse of the other handlers.
            InvProposalOrderForm.ShowDialog()
        Catch myException As Exception
            ' The replacement is stored back into the shared field, so later clicks reuse this new
            ' instance rather than the one that failed; a second exception is not caught and
            ' leaves the handler.
            InvProposalOrderForm = New InvProposalOrderFrm
            InvProposalOrderForm.ShowDialog()
        End Try

        ' There is no reference clearing after the dialog, because the field must keep its
        ' instance for the next click.
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the proposal report window as a new local instance, separate from the shared proposal
    ''' order form above.
    ''' </summary>
    Private Sub ProposalReportsMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProposalReportsMnu.Click
        Dim thisProposalReportFrm As New ProposalReportFrm
        Cursor = Cursors.WaitCursor

        Try
            thisProposalReportFrm.ShowDialog()
        Catch myException As Exception
            thisProposalReportFrm = New ProposalReportFrm
            thisProposalReportFrm.ShowDialog()
        End Try


        Try
            thisProposalReportFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the window for changing the last RMA number with the create, show, retry-once
    ''' sequence.
    ''' </summary>
    Private Sub ChangeLastRMANumMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeLastRMANumMnu.Click
        Dim thisChangeLstRMAFrm As New ChangeLstRMAFrm
        Cursor = Cursors.WaitCursor

        Try
            thisChangeLstRMAFrm.ShowDialog()
        Catch myException As Exception
            thisChangeLstRMAFrm = New ChangeLstRMAFrm
            thisChangeLstRMAFrm.ShowDialog()
        End Try


        Try
            thisChangeLstRMAFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the RMA list window, where RMAs are viewed and entered, following the same sequence.
    ''' </summary>
    Private Sub RMAViewEnterMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RMAViewEnterMnu.Click
        Dim thisRMAListViewFrm As New RMAListViewFrm
        Cursor = Cursors.WaitCursor

        Try
            thisRMAListViewFrm.ShowDialog()
        Catch myException As Exception
            thisRMAListViewFrm = New RMAListViewFrm
            thisRMAListViewFrm.ShowDialog()
        End Try


        Try
            thisRMAListViewFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the window that synchronizes sales orders with QuickBooks, the sales counterpart of
    ''' the purchase order synchronize handler.
    ''' </summary>
    Private Sub SynchronizeVicSOMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SynchronizeVicSOMnu.Click
        Dim thisQuickBooksSynchronizeVICSOFrm As New QuickBooksSynchronizeVICSOFrm
        Cursor = Cursors.WaitCursor

        Try
            thisQuickBooksSynchronizeVICSOFrm.ShowDialog()
        Catch myException As Exception
            thisQuickBooksSynchronizeVICSOFrm = New QuickBooksSynchronizeVICSOFrm
            thisQuickBooksSynchronizeVICSOFrm.ShowDialog()
        End Try


        Try
            thisQuickBooksSynchronizeVICSOFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the single or multiple inventory transfer window with the create, show, retry-once
    ''' sequence.
    ''' </summary>
    Private Sub TransferSingle_MultiInventoryMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TransferSingle_MultiInventoryMnu.Click
        Dim thisTransferSingleMultiFrm As New TransferSingleMultiFrm
        Cursor = Cursors.WaitCursor

        Try
            thisTransferSingleMultiFrm.ShowDialog()
        Catch myException As Exception
            thisTransferSingleMultiFrm = New TransferSingleMultiFrm
            thisTransferSingleMultiFrm.ShowDialog()
        End Try


        Try
            thisTransferSingleMultiFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the second configuration window; it has its own form type, so it does not share an
    ''' instance with any other configuration window opened here.
    ''' </summary>
    Private Sub Configure_2Mnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Configure_2Mnu.Click
        Dim thisConfigFrm_2 As New ConfigFrm_2
        Cursor = Cursors.WaitCursor

        Try
            thisConfigFrm_2.ShowDialog()
        Catch myException As Exception
            thisConfigFrm_2 = New ConfigFrm_2
            thisConfigFrm_2.ShowDialog()
        End Try


        Try
            thisConfigFrm_2 = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the window listing all serial numbers, creating a new instance on each click.
    ''' </summary>
    Private Sub ViewAllSerialNumbersMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewAllSerialNumbersMnu.Click
        Dim thisSerialNumbersViewAllFrm As New SerialNumbersViewAllFrm
        Cursor = Cursors.WaitCursor

        Try
            thisSerialNumbersViewAllFrm.ShowDialog()
        Catch myException As Exception
            thisSerialNumbersViewAllFrm = New SerialNumbersViewAllFrm
            thisSerialNumbersViewAllFrm.ShowDialog()
        End Try


        Try
            thisSerialNumbersViewAllFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the window for finding where a serial number has been used, following the same
    ''' sequence.
    ''' </summary>
    Private Sub FindSerialNumberUsageMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FindSerialNumberUsageMnu.Click
        Dim thisSerialNumbersFindUsedFrm As New SerialNumbersFindUsedFrm
        Cursor = Cursors.WaitCursor

        Try
            thisSerialNumbersFindUsedFrm.ShowDialog()
        Catch myException As Exception
            thisSerialNumbersFindUsedFrm = New SerialNumbersFindUsedFrm
            thisSerialNumbersFindUsedFrm.ShowDialog()
        End Try


        Try
            thisSerialNumbersFindUsedFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the ECO report window with the create, show, retry-once sequence.
    ''' </summary>
    Private Sub EcoReportMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EcoReportMnu.Click
        Dim thisEcoReportFrm As New EcoReportFrm
        Cursor = Cursors.WaitCursor

        Try
            thisEcoReportFrm.ShowDialog()
        Catch myException As Exception
            thisEcoReportFrm = New EcoReportFrm
            thisEcoReportFrm.ShowDialog()
        End Try


        Try
            thisEcoReportFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the barcode serial number printing window attached to the Zebra label menu item.
    ''' </summary>
    Private Sub PrintSerialNumbersLabelRight_Zebra_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintSerialNumbersLabelRight_Zebra.Click
        Dim thisPrintBarcodeSerialNumbersFrm As New PrintBarcodeSerialNumbersFrm
        Cursor = Cursors.WaitCursor

        Try
            thisPrintBarcodeSerialNumbersFrm.ShowDialog()
        Catch myException As Exception
            thisPrintBarcodeSerialNumbersFrm = New PrintBarcodeSerialNumbersFrm
            thisPrintBarcodeSerialNumbersFrm.ShowDialog()
        End Try


        Try
            thisPrintBarcodeSerialNumbersFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the Crystal variant of the barcode serial number printing window; it is a separate
    ''' form type from the Zebra one, so the two keep no shared state here.
    ''' </summary>
    Private Sub PrintSerialNumbers_Crystal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintSerialNumbers_Crystal.Click
        Dim thisPrintBarcodeSerialNumbersCrystalFrm As New PrintBarcodeSerialNumbersCrystalFrm
        Cursor = Cursors.WaitCursor

        Try
            thisPrintBarcodeSerialNumbersCrystalFrm.ShowDialog()
        Catch myException As Exception
            thisPrintBarcodeSerialNumbersCrystalFrm = New PrintBarcodeSerialNumbersCrystalFrm
            thisPrintBarcodeSerialNumbersCrystalFrm.ShowDialog()
        End Try


        Try
            thisPrintBarcodeSerialNumbersCrystalFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Handles a click on the traveler information control and opens the work order traveler item
    ''' information window as a modal dialog.
    ''' </summary>
    Private Sub TravelerInformationBox_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TravelerInformationBox.Click
        Dim thisWorkOrderTravelerItemInfoFrm As New WorkOrderTravelerItemInfoFrm
        Cursor = Cursors.WaitCursor

        Try
            thisWorkOrderTravelerItemInfoFrm.ShowDialog()
        Catch myException As Exception
            thisWorkOrderTravelerItemInfoFrm = New WorkOrderTravelerItemInfoFrm
            thisWorkOrderTravelerItemInfoFrm.ShowDialog()
        End Try


        Try
            thisWorkOrderTravelerItemInfoFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the serial number conditions window; as with every handler but the proposal one, the
    ''' cursor is reset only if the show, or its retry, completes without an exception.
    ''' </summary>
    Private Sub SerialNumberConditionsMnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SerialNumberConditionsMnu.Click
        Dim thisSerialNumberConditionFrm As New SerialNumberConditionFrm
        Cursor = Cursors.WaitCursor

        Try
            thisSerialNumberConditionFrm.ShowDialog()
        Catch myException As Exception
            thisSerialNumberConditionFrm = New SerialNumberConditionFrm
            thisSerialNumberConditionFrm.ShowDialog()
        End Try


        Try
            thisSerialNumberConditionFrm = Nothing
        Catch myException As Exception
            'Do nothing- fixes error "object not set to instance of object"
        End Try

        Cursor = Cursors.Default
    End Sub
End Class
