' Menu handlers on the main window, each opening one screen. Most build a fresh dialog for every
' click, show it modally under a wait cursor, retry once with a new instance if showing throws,
' and then dispose it. Some screens are kept in shared form variables, such as InvQuotationForm or
' WorkOrderForm, and reused across clicks. A few of those shared screens are shown modelessly and
' guarded by FindIfWindowOpen on their window title, so a second copy is not opened. When a shared
' instance has been closed or cleared, the exception from Show or ShowDialog is what leads to
' building a replacement. Only the remote upload entry checks user rights before opening anything.
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Win32
Imports System.Drawing.Printing


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private Sub UploadRemoteDataMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadRemoteDataMnu.Click

        ' When the upper-cased GlobalPassword equals sp, the rights lookup below is skipped and
        ' the screen opens without it.
        If UCase(GlobalPassword) <> sp Then
            Dim hasUploadRights As Boolean = False
            Try
                ' Rights come from the first row of the Passwords table in RightsDs. A missing
                ' table, an empty table with no row 0, or a DBNull value that CBool cannot convert
                ' all throw. The catch turns each of these into no rights, so the message is shown
                ' and the handler returns before any screen opens.
                hasUploadRights = CBool(RightsDs.Tables("Passwords").Rows(0).Item("UploadRemoteData"))
            Catch ex As Exception
                hasUploadRights = False
            End Try
            If hasUploadRights = False Then
                Dim myPasswordResult As MsgBoxResult = MsgBox("You do NOT have Rights to Access this Screen", MsgBoxStyle.Critical, "Password does NOT Provide Rights")
                Exit Sub
            End If
        End If

        Dim myForm As New DownLoadBarcoderP360Frm
        ' The upload screen is only shown when BarcoderType is exactly "Symbol P360"; for any
        ' other setting the click ends with no screen opened.
        If BarcoderType = "Symbol P360" Then
            Me.Cursor = Cursors.WaitCursor
            ' If ShowDialog throws, one new instance is tried; an exception from that second
            ' attempt is not caught and leaves the handler.
            Try
                myForm.ShowDialog()
            Catch ex As Exception
                myForm = New DownLoadBarcoderP360Frm
                myForm.ShowDialog()
            End Try
            Try
                myForm.Dispose()
                myForm = Nothing
            Catch ex As Exception
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' A new CostCodesFrm is built on each click, so nothing entered on the screen lives on in this
    ''' form between openings.
    ''' </summary>
    Private Sub CostCodesMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostCodesMnu.Click
        Dim myForm As New CostCodesFrm
        Me.Cursor = Cursors.WaitCursor
        ' ShowDialog blocks until the dialog closes, so the wait cursor set above stays on the
        ' main window for as long as the dialog is open. It is only reset at the end. If the first
        ' ShowDialog throws, the catch builds a second instance and tries once more; a failure of
        ' that retry is not caught here.
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New CostCodesFrm
            myForm.ShowDialog()
        End Try
        ' ShowDialog does not dispose the form when it closes, so it is disposed here before the
        ' local reference is cleared.
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SpeedPurchaseMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedPurchaseMnu.Click
        Dim myForm As New SpeedPurchaseFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New SpeedPurchaseFrm
            myForm.ShowDialog()
        End Try
        ' The bare Catch swallows any error from Dispose, just as Catch ex As Exception does in
        ' the other handlers.
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The quotation screen is a shared, modeless instance held in InvQuotationForm. When
    ''' FindIfWindowOpen reports a window with this title (double space included, as passed) already
    ''' open, the click does nothing.
    ''' </summary>
    Private Sub QuotationMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuotationMnu.Click
        If FindIfWindowOpen("Quotation  Menu") = True Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Show returns at once, so the cursor is reset straight away rather than when the
        ' quotation screen closes. If InvQuotationForm was never created, Show throws a
        ' NullReferenceException; if it was closed, and so disposed, Show throws an
        ' ObjectDisposedException. Either way the catch replaces it with a new instance. It is not
        ' disposed here because it stays open after the handler returns.
        Try
            InvQuotationForm.Show()
        Catch ex As Exception
            InvQuotationForm = New InvQuotationFrm
            InvQuotationForm.Show()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeLastQuoteNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeLastQuoteNumMnu.Click
        Dim myForm As New ChangeLstQuoteFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New ChangeLstQuoteFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AssyVewMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssyVewMnu.Click
        Dim myForm As New PartsListFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New PartsListFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BuildOrdersMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildOrdersMnu.Click
        Dim myForm As New BuildOrderFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New BuildOrderFrm
            myForm.ShowDialog()

        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub FindWhereUsedMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindWhereUsedMnu.Click
        Dim myForm As New WhereUsedFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New WhereUsedFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The burden cost window is shown modelessly and stays open after the handler returns.
    ''' WinForms disposes a modeless form itself when the user closes it, so setting myForm to
    ''' Nothing only drops this local reference. Nothing checks for a copy already open, so each
    ''' click opens another independent window.
    ''' </summary>
    Private Sub DisplayBurdenCostMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayBurdenCostMnu.Click
        Dim myForm As New AssemblyBurdenFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.Show()
        Catch ex As Exception
            myForm = New AssemblyBurdenFrm
            myForm.Show()
        End Try
        Try
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PlanMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlanMnu.Click
        Dim myForm As New PlanningFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New PlanningFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closing the main window goes through the normal Close path, so its FormClosing and
    ''' FormClosed events are raised.
    ''' </summary>
    Private Sub ExitMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMnu.Click
        Me.Close()
    End Sub

    Private Sub VersionMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionMnu.Click
        Dim myForm As New VersionFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New VersionFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The title checked depends on DonationModeFlag. With 1 it looks for "Agency Order Scan Menu";
    ''' with any other value, for example 0, it looks for "Sales Order Scan Menu". Both branches
    ''' then open the same InvSalesOrderForm, so the guard follows the flag's value at the moment of
    ''' the click.
    ''' </summary>
    Private Sub ScanSalesMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanSalesMnu.Click
        If DonationModeFlag = 1 Then
            If FindIfWindowOpen("Agency Order Scan Menu") = True Then
                Exit Sub
            End If
        Else
            If FindIfWindowOpen("Sales Order Scan Menu") = True Then
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            ' This is a shared modeless instance. If it has been closed and disposed, Show throws
            ' and a new InvSalesOrderFrm takes its place.
            InvSalesOrderForm.Show()
        Catch ex As Exception
            InvSalesOrderForm = New InvSalesOrderFrm
            InvSalesOrderForm.Show()
        End Try

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub ChangeBurdenCostMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeBurdenCostMnu.Click
        Dim myForm As New BurdenCostFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New BurdenCostFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SalesOrderTemplateMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesOrderTemplateMnu.Click
        Dim myForm As New SalesOrderTemplateFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New SalesOrderTemplateFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PendingOrdersMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PendingOrdersMnu.Click
        Dim myForm As New PendingOrdersFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New PendingOrdersFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ViewEnterUnitsMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewEnterUnitsMnu.Click
        Dim myForm As New UnitFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New UnitFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SalesReportsMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReportsMnu.Click
        Dim myForm As New SalesReportFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            ' ShowDialog written without parentheses makes the same call as ShowDialog().
            myForm.ShowDialog
        Catch ex As Exception
            myForm = New SalesReportFrm
            myForm.ShowDialog
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GrossProfitMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrossProfitMnu.Click
        Dim myForm As New GrossProfitFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog
        Catch ex As Exception
            myForm = New GrossProfitFrm
            myForm.ShowDialog
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Unlike the handlers that use a local variable, this dialog lives in the shared
    ''' PackingListForm, which is disposed and set to Nothing after every use. On the next click,
    ''' PackingListForm.ShowDialog() throws a NullReferenceException, and the catch builds and shows
    ''' a new PackingListFrm. So after the first use, every opening goes through the catch path.
    ''' </summary>
    Private Sub PackingListMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PackingListMnu.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            PackingListForm.ShowDialog()
        Catch ex As Exception
            PackingListForm = New PackingListFrm
            PackingListForm.ShowDialog()
        End Try
        Try
            ' Disposing and clearing the shared field here means no packing-list form instance is
            ' carried from one opening to the next.
            PackingListForm.Dispose()
            PackingListForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeAlternatingBackColorMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeAlternatingBackColorMnu.Click
        Dim myForm As New AlternatingBackColorFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New AlternatingBackColorFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' ItemMasterEditFlag is set to 1 on every click, before the dialog is shown. The shared
    ''' ItemMasterForm is not disposed after ShowDialog returns, so the same instance is reused on
    ''' the next click. Only once it has been disposed does the IsDisposed check below swap in a new
    ''' one before ShowDialog is tried.
    ''' </summary>
    Private Sub ItemMasterMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemMasterMnu.Click
        Me.Cursor = Cursors.WaitCursor
        ItemMasterEditFlag = 1
        ' Mono's ShowDialog on a disposed form disables every open form before it fails.
        If ItemMasterForm.IsDisposed Then ItemMasterForm = New ItemMasterFrm
        Try
            ItemMasterForm.ShowDialog()
        Catch ex As Exception
            ItemMasterForm = New ItemMasterFrm
            ItemMasterForm.ShowDialog()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AddEditOperationsMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEditOperationsMnu.Click
        Dim myForm As New OperationsFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New OperationsFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ViewEnterOperationsTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewEnterOperationsTemplate.Click
        Dim myForm As New OperationTemplateFrm
        ' GlobalPurchaseReportDateRangeOpt is reset to 0 every time this dialog is opened, before
        ' it is shown; it is not restored afterwards.
        GlobalPurchaseReportDateRangeOpt = 0
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New OperationTemplateFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub AddEditProcessSignoffMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEditProcessSignoffMnu.Click
        Dim myForm As New ProcessSignoffFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New ProcessSignoffFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ViewEnterProcessSignoffTemplateMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewEnterProcessSignoffTemplateMnu.Click
        Dim myForm As New ProcessSignoffTemplateFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New ProcessSignoffTemplateFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub WorkOrderFooterMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkOrderFooterMnu.Click
        Dim myForm As New WorkOrderTravelerFooterFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New WorkOrderTravelerFooterFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The traveler screen only opens when no window titled "Work Order Traveler Menu" is open.
    ''' </summary>
    Private Sub ViewEnterWorkOrderTravelerMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewEnterWorkOrderTravelerMnu.Click
        If FindIfWindowOpen("Work Order Traveler Menu") = True Then
            Exit Sub
        End If
        ' MinMaxHasBeenSetFlag and GlobalBuildOrderNum are cleared first. Each opening therefore
        ' starts with the flag False and an empty build order number, not values left over from an
        ' earlier use.
        MinMaxHasBeenSetFlag = False
        GlobalBuildOrderNum = ""
        Me.Cursor = Cursors.WaitCursor
        Try
            WorkOrderTravelerForm.Show()
        Catch ex As Exception
            WorkOrderTravelerForm = New WorkOrderTravelerFrm
            WorkOrderTravelerForm.Show()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' There is no open-window check here. If WorkOrderForm is still open, Show leaves that window
    ''' open and no second copy is created. If it has been closed and disposed, Show throws and the
    ''' catch builds a new WorkOrderFrm.
    ''' </summary>
    Private Sub ViewEnterWorkOrderMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewEnterWorkOrderMnu.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            WorkOrderForm.Show()
        Catch ex As Exception
            WorkOrderForm = New WorkOrderFrm
            WorkOrderForm.Show()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CreateEditAyyemblyTemplateMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateEditAyyemblyTemplateMnu.Click
        Dim myForm As New WorkOrderTemplateFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New WorkOrderTemplateFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AssemblyReleaseMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssemblyReleaseMnu.Click
        Dim myForm As New AssemblyReleaseFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New AssemblyReleaseFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This uses the same reuse scheme as the item master screen. EcoForm survives between clicks
    ''' until it has been disposed, and only then is it replaced.
    ''' </summary>
    Private Sub EcoViewEnterMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EcoViewEnterMnu.Click
        Me.Cursor = Cursors.WaitCursor
        ' Mono's ShowDialog on a disposed form disables every open form before it fails.
        If EcoForm.IsDisposed Then EcoForm = New EcoFrm
        Try
            EcoForm.ShowDialog()
        Catch ex As Exception
            EcoForm = New EcoFrm
            EcoForm.ShowDialog()
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The quantity-in-WIP window is modeless, like the burden cost window. Each click opens a new,
    ''' independent window that disposes itself when closed, so the handler only drops its local
    ''' reference.
    ''' </summary>
    Private Sub ViewQtyInWipMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewQtyInWipMnu.Click
        Dim myForm As New ViewQtyInWipFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.Show()
        Catch ex As Exception
            myForm = New ViewQtyInWipFrm
            myForm.Show()
        End Try
        Try
            myForm = Nothing
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ViewWipShortageMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewWipShortageMnu.Click
        Dim myForm As New ViewWipShortageFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New ViewWipShortageFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The report dialog is built on each click with the usual open, retry once and dispose
    ''' sequence. It does not touch the shared PackingListForm used by the packing list entry.
    ''' </summary>
    Private Sub SalesWithPackingListMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesWithPackingListMnu.Click

        Dim myForm As New PackingListReportFrm
        Me.Cursor = Cursors.WaitCursor
        Try
            myForm.ShowDialog()
        Catch ex As Exception
            myForm = New PackingListReportFrm
            myForm.ShowDialog()
        End Try
        Try
            myForm.Dispose()
            myForm = Nothing
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default

    End Sub

#End Region


End Class
