' Handlers for the purchase order form's cancel label, ship date entry, line item deletion and
' drop ship checkbox. The ship date can come from a picker or from typed text, and each path
' writes the lead time in weeks from the PO date. Deletion finds the PO number and stock number
' from whichever list or text box is showing, then uses the VIC classes to remove the line. It may
' also remove the inventory item, serial numbers and stock quantity before redisplaying or
' clearing the form. English or Spanish text is chosen by GlobalS.LanguageFlag throughout.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    Private Sub CancelLbl_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelLbl.DoubleClick
        ' The label is only hidden while the edit button shows its finishing caption in either
        ' language; in any other state the double click does nothing.
        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            CancelLbl.Visible = False
        Else
            Exit Sub
        End If
    End Sub

    Private Sub DateShipPick_CloseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipPick.CloseUp
        On Error Resume Next
        ' A read-only ship date means the record is not being edited, so the picker must not
        ' overwrite it.
        If DateShipTxt.ReadOnly = True Then Exit Sub
        DateShipTxt.Text = Format(DateShipPick.Value, GlobalS.ComputerDateFormat)
        ' DateDiff with Weekday gives weeks, not days: a PO date and ship date 10 days apart give
        ' 1, and 15 days apart give 2.
        LeadTimeTxt.Text = CStr(DateDiff(VB.DateInterval.Weekday, CDate(PoDateTxt.Value), CDate(DateShipPick.Value)))
        DateShipPick.Visible = False
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Repeats the close-up work so that tabbing or clicking away from the picker also commits the
    ''' date, recalculates the lead time and hides the picker.
    ''' </summary>
    Private Sub DateShipPick_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipPick.Leave

        If DateShipTxt.ReadOnly = True Then Exit Sub
        DateShipTxt.Text = Format(DateShipPick.Value, GlobalS.ComputerDateFormat)
        LeadTimeTxt.Text = CStr(DateDiff(VB.DateInterval.Weekday, CDate(PoDateTxt.Value), CDate(DateShipPick.Value)))
        DateShipPick.Visible = False
    End Sub
    Private Sub DateShipTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipTxt.Leave
        On Error Resume Next
        If DateShipTxt.ReadOnly = True Then Exit Sub
        ' The lead time is only taken from typed text while the picker is hidden, so it does not
        ' compete with the picker handlers.
        If Not DateShipPick.Visible Then
            ' Blank text leaves the existing lead time unchanged.
            If Len(Trim$(DateShipTxt.Text)) > 0 Then
                ' Weekday counts whole weeks, the same as for a picked date. An unparsable date
                ' makes CDate fail, and Resume Next then leaves the old lead time in place.
                LeadTimeTxt.Text = CStr(DateDiff(VB.DateInterval.Weekday, CDate(PoDateTxt.Value), CDate(DateShipTxt.Text)))
            End If
        End If
        On Error GoTo 0
    End Sub

    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim AutoNum As Integer
        Dim Msg As MsgBoxResult
        Dim SureMsg As MsgBoxResult
        Dim AssemblyInfoObj As New VIC.AssemblyInfo
        Dim VicPurchaseInfoObj As New VIC.PurchaseInfo
        Dim VicInventoryInfoObj As New VIC.InventoryInfo
        Dim VicSerialNumObj As New VIC.SerialNumberInfo
        Dim TmpBool As Boolean
        Dim TmpString As String
        Dim DDS As DataSet
        Dim DDS2 As DataSet
        Dim NumRecs As Integer
        Dim TmpSng As Single
        TmpString = ""
        '  Added this If Then Else for Vic Stock 2.0.. it inherited a long standing 'bug' in vic stock 1.65, it deleted the first record in a tree if there was 1 PO for 2 parts and the
        'user wanted to delete part 2, then part 2. it deleted part 1 of po 1...
        If PoNumLst.Visible = True Then
            ' The PO number and stock number are read from whichever control is visible, because
            ' search results show one of them as a list and the other as a text box.
            TmpPONum = CStr(PoNumLst.SelectedItem)
        Else
            TmpPONum = PoNumTxt.Text
        End If
        If StockNumLst.Visible = True Then 'check if stocknumlst was used
            TmpStockNum = CStr(StockNumLst.SelectedItem)
        Else
            TmpStockNum = StockNumTxt.Text
        End If
        ' Assembly rows on the BOM category belong to the assembly screen, so they are refused
        ' here whichever PO control is showing.
        If CategoryCmb.Text = "AssemblyBOM" Then
            If PoNumLst.Visible = True And UCase(PoNumLst.Text) = "ASSEMBLY" Then
                If GlobalS.LanguageFlag = 0 Then
                    Msg = VB.MsgBox("Please Use the Assembly Screen to Delete an Assembly", MsgBoxStyle.Information, "Cannot Delete")
                ElseIf GlobalS.LanguageFlag = 1 Then
                    Msg = VB.MsgBox("Utilice, por favor a la Asamblea de pantalla Eliminar una Asamblea", MsgBoxStyle.Information, "No se puede Eliminar")
                End If
                Exit Sub
            End If
            If PoNumTxt.Visible = True And UCase(PoNumTxt.Text) = "ASSEMBLY" Then
                If GlobalS.LanguageFlag = 0 Then
                    Msg = VB.MsgBox("Please Use the Assembly Screen to Delete an Assembly", MsgBoxStyle.Information, "Cannot Delete")
                ElseIf GlobalS.LanguageFlag = 1 Then
                    Msg = VB.MsgBox("Utilice, por favor a la Asamblea de pantalla Eliminar una Asamblea", MsgBoxStyle.Information, "No se puede Eliminar")
                End If
                Exit Sub
            End If
        End If


        ' A paid line is never deleted: both language branches exit before any data changes.
        If PaidInFullChk.Checked Then
            If GlobalS.LanguageFlag = 0 Then '0 = English  1= Spanish/spain
                Msg = VB.MsgBox("This Purchase Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Delete Line Items")
            End If
            If GlobalS.LanguageFlag = 1 Then
                Msg = VB.MsgBox("Esta orden de compra ha sido pagada en Full Con Factura #" & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "No se puede eliminar partidas")
                Exit Sub
            End If
            Exit Sub
        End If
        ' Nothing is selected or entered yet, so there is no line item to delete.
        If (StockNumOpt.Checked Or BuyerOpt.Checked Or ManfNumOpt.Checked Or BuyerOpt.Checked Or AllOpenPOOpt.Checked) And Len(Trim(PoNumLst.Text)) = 0 Then Exit Sub
        If (PoNumOpt.Checked Or PartNameOpt.Checked) And Len(Trim(PoNumTxt.Text)) = 0 Then Exit Sub

        If PoNumOpt.Checked Or SupplierPartNumOpt.Checked Or StockNumOpt.Checked Or ManfNumOpt.Checked Or ManfNameOpt.Checked Or PartNameOpt.Checked Or AllOpenPOOpt.Checked Then
            If FindIfWindowOpen("Check Stock Menu") Or FindIfWindowOpen("Búsqueda en inventario menú") Then
                Try
                    ' The stock check window is closed so it does not keep showing the line being
                    ' deleted; any error while closing is ignored.
                    CheckStockFrm.DefInstance.Close()

                Catch ex As Exception

                End Try
            End If

            If PoNumOpt.Checked Or ManfNameOpt.Checked Or AllOpenPOOpt.Checked Or SupplierPartNumOpt.Checked Then
                ' AutoNumber is read from the PoDDS Purchase row at the selected index of the list
                ' that holds the line items. For PO-style searches that is StockNumLst, and for
                ' stock-style searches it is PoNumLst, so the list order must match the row order
                ' in PoDDS.
                AutoNum = PoDDS.Tables("Purchase").Rows.Item(StockNumLst.SelectedIndex).Item("AutoNumber")
            End If
            If StockNumOpt.Checked Or ManfNumOpt.Checked Or PartNameOpt.Checked Then
                AutoNum = PoDDS.Tables("Purchase").Rows.Item(PoNumLst.SelectedIndex).Item("AutoNumber")
            End If
            If BuyerOpt.Checked Then
                AutoNum = StockNumAry(StockNumLst.SelectedIndex)
            End If
            If GlobalS.ProgramType = "Inventory/Sales/MRP" Then
                ' On the MRP program type a part that appears in a BOM can lose a purchase line,
                ' but not its last one: the delete is refused only when it is used in an assembly
                ' and exactly one purchase row exists for it.
                TmpBool = AssemblyInfoObj.CheckIfUsedInAnyAssembly(TmpStockNum, TmpString)
                DDS = VicPurchaseInfoObj.GetPurchaseInfo(TmpStockNum, "Stock #", "")
                If TmpBool = True And DDS.Tables("Purchase").Rows.Count = 1 Then
                    If GlobalS.LanguageFlag = 0 Then
                        Msg = VB.MsgBox("Part is Listed in a B.O.M. {Cannot Delete}", MsgBoxStyle.Critical, "Found In Assembly #(s) " & TmpString)
                    ElseIf GlobalS.LanguageFlag = 1 Then
                        Msg = VB.MsgBox("Es parte de una lista de la Dirección de Gestión No se puede Eliminar", MsgBoxStyle.Critical, "En la Asamblea Found # (s)" & TmpString)
                    End If
                    Exit Sub
                End If

            End If

            If GlobalS.LanguageFlag = 0 Then
                ' DefaultButton2 makes No the default, so pressing Enter cancels.
                SureMsg = VB.MsgBox("Are You Sure", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "OK TO DELETE " & TmpStockNum)
            End If
            If GlobalS.LanguageFlag = 1 Then
                SureMsg = VB.MsgBox("¿Estás seguro", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Confirmar Eliminar" & TmpStockNum)
            End If

            If SureMsg = MsgBoxResult.Yes Then
                ' A filled receive date means stock has already arrived, so a second Yes is
                ' required.
                If Len(Trim(DateRecv1Lbl.Text)) > 0 Then
                    If GlobalS.LanguageFlag = 0 Then
                        Msg = VB.MsgBox("This Line Item Has a Receive Date", MsgBoxStyle.YesNo, "Are you Really Sure you Want to Delete It ?")
                    ElseIf GlobalS.LanguageFlag = 1 Then
                        Msg = VB.MsgBox("Esta partida tiene una fecha de recibir", MsgBoxStyle.YesNo, "¿Está usted seguro Really Want a Borrar?")
                    End If

                    If Msg = MsgBoxResult.No Then Exit Sub

                End If

                ' The stock check form's search is cleared so it does not list results for the
                ' deleted line.
                If FindIfWindowOpen("Check Stock Menu") Or FindIfWindowOpen("Búsqueda en inventario menú") Then
                    CheckStockFrm.DefInstance.ClearForm()
                    CheckStockFrm.DefInstance.SearchLst.Items.Clear()
                    CheckStockFrm.DefInstance.SearchLst1.Items.Clear()
                    CheckStockFrm.DefInstance.EnterTxt.Text = ""
                End If
                DDS = VicPurchaseInfoObj.GetPurchaseInfo(TmpStockNum, "Stock #", "")
                DDS2 = VicPurchaseInfoObj.GetPurchaseInfo(TmpPONum, "PONum", "")
                ' When this is the only purchase row for the stock number, the whole inventory
                ' item goes with it. If it is also the only row on the PO, the PO's item numbering
                ' record is removed as well.
                If DDS.Tables("Purchase").Rows.Count = 1 Then
                    If DDS2.Tables("Purchase").Rows.Count = 1 Then
                        VicPurchaseInfoObj.DeleteLastPoItemNumInfo(TmpPONum)
                    End If
                    VicInventoryInfoObj.DeleteInventoryItem(TmpStockNum)
                    If GlobalS.SerializedInvFlag = 1 Then
                        If SerializedChk.CheckState = CheckState.Checked Then
                            ' For a serialized item that is being removed entirely, its serial
                            ' number table is unloaded without asking.
                            VicSerialNumObj.UnloadSerialNumberTable(TmpStockNum)
                        End If
                    End If
                    VicPurchaseInfoObj.DeletePoLineItem(AutoNum)
                Else
                    ' Another purchase row still uses this stock number, so the item stays. Only
                    ' the serial numbers received on this PO can be removed, with the stock
                    ' quantity lowered by the count actually deleted. For example, 3 serial
                    ' records deleted lower stock by 3.
                    If GlobalS.SerializedInvFlag = 1 Then
                        If SerializedChk.CheckState = CheckState.Checked Then
                            If GlobalS.LanguageFlag = 0 Then
                                Msg = VB.MsgBox("This Item is serialized" & Chr(13) & "Do You want to remove the Serial Numbers Associated with this P.O." & Chr(13) & "AND Adjust Quantity in stock ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Serialized Part Found")
                            End If
                            If GlobalS.LanguageFlag = 1 Then
                                Msg = VB.MsgBox("Este elemento está Serializada" & Chr(13) & "¿Usted desea eliminar los números de serie Asociado con esta Orden de Compra" & Chr(13) & "Y ajustar la cantidad de inventario", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Serializada pieza que")
                            End If
                            If Msg = MsgBoxResult.Yes Then
                                NumRecs = VicSerialNumObj.DeleteSerialNumbers(TmpStockNum, TmpPONum)
                                VicInventoryInfoObj.PurchaseRemoveStockQty(TmpStockNum, NumRecs, "")
                            End If
                        End If
                    End If
                    VicPurchaseInfoObj.DeletePoLineItem(AutoNum)
                    ' After the line is removed, the PO total is recalculated and the PO's import
                    ' status is set to 5.
                    TmpSng = VicPurchaseInfoObj.ReCaculatePOTotalCost(TmpPONum)
                    VicPurchaseInfoObj.SetPoQbImportStatus(PoNumTxt.Text, 5)
                End If
                ' A fresh query decides what to show: remaining rows for the stock number
                ' redisplay the PO, otherwise the form and search list are emptied.
                DDS = VicPurchaseInfoObj.GetPurchaseInfo(TmpStockNum, "Stock #", "")
                If DDS.Tables("Purchase").Rows.Count > 0 Then
                    GetAndDispPONumScreen((TmpPONum))
                Else
                    Me.ClearForm()
                    Me.SearchLst.DataSource = Nothing
                    Me.SearchLst.Items.Clear()
                End If
            End If
        End If
    End Sub
    Private Sub DropShipChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DropShipChk.CheckStateChanged
        ' Checkbox changes made while the form is being built are ignored.
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.LanguageFlag = 0 Then
            ' The ship-to box is shown and made editable only when drop ship is checked and either
            ' the New or Edit button shows something other than its idle caption, meaning a new or
            ' edited line is in progress. Otherwise it is hidden.
            If DropShipChk.CheckState = CheckState.Checked And ((NewCmd.Text <> "New") Or (EditCmd.Text <> "Edit Line Item")) Then
                ShipToRTxt.Visible = True
                ShipToLbl.Visible = True
                ShipToRTxt.ReadOnly = False
            Else
                ShipToRTxt.Visible = False
                ShipToLbl.Visible = False
            End If
        End If
        If GlobalS.LanguageFlag = 1 Then
            If DropShipChk.CheckState = CheckState.Checked And ((NewCmd.Text <> "Nuevo") Or (EditCmd.Text <> "Editar Linea")) Then
                ShipToRTxt.Visible = True
                ShipToLbl.Visible = True
                ShipToRTxt.ReadOnly = False
            Else
                ShipToRTxt.Visible = False
                ShipToLbl.Visible = False
            End If
        End If
    End Sub

End Class
