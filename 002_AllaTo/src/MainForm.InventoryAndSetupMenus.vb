' Menu handlers on the main form that open the inventory, purchasing, supplier and customer,
' employee, label-printing, numbering, setup and reporting windows. Each handler sets a wait
' cursor and shows its window. If that call throws, it builds one fresh instance and shows it
' again before restoring the default cursor. Windows opened with ShowDialog block until they close
' and are then disposed by the handler, while windows opened with Show stay open after the handler
' returns. Several handlers first ask FindIfWindowOpen about an English or Spanish window title
' and stop if it reports true; which title they check depends on the shared flags
' DonationModeFlag, ProgramType and LanguageFlag.
#Region "Imports"
Imports System.Media.SoundPlayer
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.IO.Ports
Imports System.Data.OleDb
Imports Microsoft.Win32         'Registry Access
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports Microsoft
Imports System.Threading.Thread
Imports System.Drawing.Printing
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the stock lookup window without blocking, through the CheckStockForm field. The field
    ''' outlives this handler, so later clicks reuse the same instance while it is still usable.
    ''' </summary>
    Private Sub ScanInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanInventory.Click
        ' Or does not short-circuit, so both the English and the Spanish title are checked on
        ' every click before the handler decides whether to stop.
        If FindIfWindowOpen("Check Stock Menu") Or FindIfWindowOpen("Búsqueda en inventario menú") Then Exit Sub  'if window is open, then it will be inform in the subroutine
        Me.Cursor = Cursors.WaitCursor
        Try
            ' WinForms disposes a modeless form when it is closed, so showing it again after an
            ' earlier close throws. The catch then replaces the field with a new instance, which
            ' later clicks reuse.
            CheckStockForm.Show()
        Catch ex As Exception
            CheckStockForm = New CheckStockFrm()
            CheckStockForm.Show()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the purchase window without blocking, through the PurchaseForm field. It reuses the
    ''' field across clicks and rebuilds it when Show throws, like the stock lookup handler above.
    ''' </summary>
    Private Sub ScanPurchaseMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanPurchaseMnu.Click
        ' In donation mode (flag value 1) only the donation title is guarded. Any other flag value
        ' checks the English and Spanish purchase-order titles instead, so the same form class
        ' serves both modes.
        If DonationModeFlag = 1 Then
            If FindIfWindowOpen("Donation Offer Menu") Then Exit Sub
        Else
            If FindIfWindowOpen("Purchase Order Menu") Or FindIfWindowOpen("Menú De la Orden De Compra") Then Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            PurchaseForm.Show()
        Catch ex As Exception
            ' The new instance goes into the field rather than a local, so the next click reuses
            ' it instead of failing again.
            PurchaseForm = New InvPurchaseFrm()
            PurchaseForm.Show()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Most handlers below follow this modal pattern: a local instance is shown with ShowDialog,
    ''' and the handler waits here until the user closes it.
    ''' </summary>
    Private Sub CategoryMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryMnu.Click
        If FindIfWindowOpen("Category Scan Form") Then Exit Sub
        Dim TempForm As New CategoryFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' If the first ShowDialog throws, one retry is made with a new instance. An exception
            ' from the retry is not caught here and leaves the handler.
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New CategoryFrm()
            TempForm.ShowDialog()
        End Try
        ' WinForms hides a form closed from ShowDialog rather than disposing it, so Dispose here
        ' releases it. Any error from disposal is swallowed, so the cursor reset below still runs.
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the supplier or donor window without blocking, from a local variable. The form is
    ''' constructed before the guards, so its constructor runs even when the handler exits early.
    ''' </summary>
    Private Sub ScanSupplierMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanSupplierMnu.Click
        Dim TempForm As New SupplierFrm()

        ' The supplier-title guard applies only to these three program types; for any other
        ' ProgramType value this title is not checked.
        If ProgramType = "Inventory" Or ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP" Then
            If FindIfWindowOpen("Supplier Scan Screen") Then Exit Sub
        End If

        ' This check is independent of the one above, so donation mode combined with one of those
        ' program types tests both titles.
        If DonationModeFlag = 1 Then
            If FindIfWindowOpen("Donor Scan Screen") Then Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.Show()
        Catch ex As Exception
            TempForm = New SupplierFrm()
            TempForm.Show()
        End Try
        ' Only the local reference is cleared. The form is not disposed here because it is still
        ' open after Show returns, and WinForms disposes it when the user closes it.
        Try
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Follows the same approach as the supplier handler, for the customer window or, in donation
    ''' mode, the agency window.
    ''' </summary>
    Private Sub ScanCustomerMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCustomerMnu.Click
        Dim TempForm As New CustomerFrm()
        'if window is open, then it will be inform in the subroutine
        If ProgramType = "Inventory" Or ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP" Then
            If FindIfWindowOpen("Customer Scan Screen") Or FindIfWindowOpen("cliente información Pantalla") Then Exit Sub
        End If

        If DonationModeFlag = 1 Then
            ' LanguageFlag 0 selects the English agency title and 1 the Spanish one, matching the
            ' message texts in PasswordMnu_Click. Any other value skips the agency check entirely.
            If LanguageFlag = 0 Then
                If FindIfWindowOpen("Agency Scan Screen") Then Exit Sub
            End If
            If LanguageFlag = 1 Then
                If FindIfWindowOpen("Agencia Menú") Then Exit Sub
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.Show()
        Catch ex As Exception
            TempForm = New CustomerFrm()
            TempForm.Show()
        End Try
        Try
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the employee maintenance window with the modal pattern and no duplicate-window guard.
    ''' ShowDialog blocks the main form, so this menu cannot be clicked again until the dialog
    ''' closes.
    ''' </summary>
    Private Sub EmployeeViewEditMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeViewEditMnu.Click
        Dim TempForm As New EmployeeFrm()

        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New EmployeeFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the employee barcode window for the label-printer entry. The handler below opens a
    ''' separate form for the Crystal Reports entry, so the menu item, not a setting, picks the
    ''' print path.
    ''' </summary>
    Private Sub EmployeeBarcode_Labelright_ZebraMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeBarcode_Labelright_ZebraMnu.Click
        Dim TempForm As New EmployeeBarcode()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New EmployeeBarcode()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub EmployeeBarcodeCrystalReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeBarcodeCrystalReports.Click
        Dim TempForm As New EmployeeBarcodeCrystal()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New EmployeeBarcodeCrystal()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Inventory labels use the same split: this entry opens PrintLabels1Frm and the next one opens
    ''' PrintLabelsCrystalFrm, each with its own form class.
    ''' </summary>
    Private Sub PrintInvLabels1Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintInvLabels1Mnu.Click
        Dim TempForm As New PrintLabels1Frm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New PrintLabels1Frm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PrintInvLabelsCrystal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintInvLabelsCrystal.Click
        Dim TempForm As New PrintLabelsCrystalFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New PrintLabelsCrystalFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the image resize and upload window modally. Nothing is read back from the dialog after
    ''' it closes; the handler only disposes it.
    ''' </summary>
    Private Sub ResizeAndUploadImageMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeAndUploadImageMnu.Click
        Dim TempForm As New ResizeAndUploadPictureFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ResizeAndUploadPictureFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each click constructs a new inventory-information dialog and disposes it right after
    ''' closing, so every session starts from a newly built form.
    ''' </summary>
    Private Sub ChangeInventoryMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeInventoryMnu.Click
        Dim TempForm As New ChangeInventoryInformation()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeInventoryInformation()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This and the next five handlers open the dialogs for the last purchase order, sales order,
    ''' stock, work order, ECO and cart order numbers. Each builds a new instance per click, so the
    ''' form object carries nothing over between sessions.
    ''' </summary>
    Private Sub ChangeLastPoNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeLastPoNumMnu.Click
        Dim TempForm As New ChangeLstPOFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeLstPOFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeLastSoNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeLastSoNumMnu.Click
        Dim TempForm As New ChangeLstSOFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeLstSOFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangLastStockNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangLastStockNumMnu.Click
        Dim TempForm As New ChangeLstSNFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeLstSNFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeLastWOMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeLastWOMnu.Click
        Dim TempForm As New ChangeLstWOFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeLstWOFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeLastEcoNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeLastEcoNumMnu.Click
        Dim TempForm As New ChangeLstECOFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeLstECOFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeLastCartNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeLastCartNumMnu.Click
        Dim TempForm As New ChangeLstCartOrderFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeLstCartOrderFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the change-password dialog only after a system password prompt. SystemPasswordFrm
    ''' leaves its result in the shared SystemPasswordEntered, which is read only after the prompt
    ''' has been closed and disposed.
    ''' </summary>
    Private Sub PasswordMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordMnu.Click
        Dim TempForm As New ChangePasswordFrm()
        Dim Answer As MsgBoxResult
        Dim PasswordForm As New SystemPasswordFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            PasswordForm.ShowDialog()
        Catch ex As Exception
            PasswordForm = New SystemPasswordFrm()
            PasswordForm.ShowDialog()
        End Try
        Try
            PasswordForm.Dispose()
            PasswordForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
        ' The comparison is case-insensitive through UCase. For example, an entry of abc matches a
        ' stored SP of ABC and opens the change dialog.
        If UCase(SystemPasswordEntered) <> UCase(SP) Then
            ' An entry equal to Cancel skips the message, and the handler ends without opening
            ' anything. This comparison is case-sensitive, unlike the password comparison above.
            If SystemPasswordEntered <> "Cancel" Then
                If LanguageFlag = 0 Then
                    ' The message text follows LanguageFlag. With a value other than 0 or 1, no
                    ' message appears but the handler still exits.
                    Answer = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                End If
                Exit Sub
            End If
        Else
            ' Reached only on a match. TempForm was built at the start of the handler and is shown
            ' here, replaced only if ShowDialog throws.
            Me.Cursor = Cursors.WaitCursor
            Try
                TempForm.ShowDialog()
            Catch ex As Exception
                TempForm = New ChangePasswordFrm()
                TempForm.ShowDialog()
            End Try
            Try
                TempForm.Dispose()
                TempForm = Nothing
            Catch OtherEx As Exception
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens the barcode prompt configuration dialog with the modal show, retry and dispose
    ''' sequence.
    ''' </summary>
    Private Sub ChangeBarcodePromptMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeBarcodePromptMnu.Click
        Dim TempForm As New BarcoderConfigFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New BarcoderConfigFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeAssyNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeAssyNumMnu.Click
        Dim TempForm As New ChangeAssemblyNameFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeAssemblyNameFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the default warehouse dialog modally; nothing is read back from it after it closes.
    ''' </summary>
    Private Sub ChangeDefaultWarehouseMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDefaultWarehouseMnu.Click
        Dim TempForm As New ChangeDefaultWarehouse()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ChangeDefaultWarehouse()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Function barcodes also come in two variants, label printer here and Crystal Reports in the
    ''' next handler, each with its own form class.
    ''' </summary>
    Private Sub PrintFunctionBarcodes_LabelRight_Zebra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFunctionBarcodes_LabelRight_Zebra.Click
        Dim TempForm As New PrintFunctionBarcodes()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New PrintFunctionBarcodes()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PrintFunctionBarcodesCrystal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFunctionBarcodesCrystal.Click
        Dim TempForm As New PrintFunctionBarcodesCrystal()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New PrintFunctionBarcodesCrystal()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

#Region "Menu Functions"
    ''' <summary>
    ''' The handlers in this region open modal viewing and setup windows. Each follows the same
    ''' sequence: show, retry once on failure, then dispose.
    ''' </summary>
    Private Sub ShippingAccountNumMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShippingAccountNumMnu.Click
        Dim TempForm As New ShippingAccountFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ShippingAccountFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AddWarehouseMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWarehouseMnu.Click
        Dim TempForm As New MultiWarehouseFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New MultiWarehouseFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ViewOrdersMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewOrdersMnu.Click
        Dim TempForm As New StockroomOrdersFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New StockroomOrdersFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ViewRequisitionInfoMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewRequisitionInfoMnu.Click
        Dim TempForm As New ViewRequisitionsFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ViewRequisitionsFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Here the cursor is reset before disposal rather than after. Both steps run after the dialog
    ''' has closed, so the order only affects which cursor shows while Dispose runs.
    ''' </summary>
    Private Sub ViewPartsToReorderMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewPartsToReorderMnu.Click
        Dim TempForm As New PartsToReorderFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New PartsToReorderFrm()
            TempForm.ShowDialog()
        End Try
        Me.Cursor = Cursors.Default
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
    End Sub

    Private Sub ViewInvAdjustment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInvAdjustment.Click
        Dim TempForm As New ViewInventoryUpdateFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ViewInventoryUpdateFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Whatever the dialog computes is not read back here; the handler only waits for the dialog to
    ''' close and then disposes it.
    ''' </summary>
    Private Sub CacInventoryCostMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CacInventoryCostMnu.Click
        Dim TempForm As New CaculateInventoryFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New CaculateInventoryFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

#End Region
End Class
