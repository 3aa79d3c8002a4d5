' Handles three buttons of the purchase form: returning received stock to the vendor, and opening
' the custom-field and drawing dialogs. The return handler reads the chosen PO and stock number
' from whichever controls are visible. It checks the entered quantity against what was received,
' lets the units of a serialized item be picked in a modal dialog, then books the return on the
' purchase and adjusts inventory. Each dialog handler passes its context through a shared global
' that is set before the modal form opens and, for custom fields, cleared after it closes.
Option Strict Off
Option Explicit On
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in this order: required selections, PO and stock number, unit multiplier, purchase
    ''' row, received total, quantity prompt and checks, serial selection, then the two updates and
    ''' a screen refresh. Any failed check exits before anything is written.
    ''' </summary>
    Private Sub ReturnToVendorCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnToVendorCmd.Click
        Dim PurchaseID As Integer
        Dim SerralSaleFrm As New SerialNumberSalesFrm
        Dim ReturnQty As String = ""
        Dim UnitMulti As Long
        Dim StockNum As String
        Dim Msg As MsgBoxResult
        Dim PurchaseOrder As New PRIDANIA.PurchaseInfo
        Dim ReceivedQty1, ReceivedQty2, ReceivedQty3, TotalQty As Integer
        Dim QtyReceived As String
        Dim PoNum As String
        Dim InvDDS As DataSet
        Dim InvItem As New PRIDANIA.InventoryInfo
        Dim SerialNumberItem As New PRIDANIA.SerialNumberInfo

        '5/31/05

        'Are all the required fields filled in before processing a Credit
        '9/14/05
        If (StockNumOpt.Checked Or BuyerOpt.Checked Or ManfNumOpt.Checked Or BuyerOpt.Checked) And Len(Trim(PoNumLst.Text)) = 0 Then Exit Sub
        ' Each search option fills a different control, so which field must be filled depends on
        ' the option that is on. An empty field just ends the click, with no message.
        If (PoNumOpt.Checked Or AllOpenPOOpt.Checked) And Len(Trim(StockNumLst.Text)) = 0 Then Exit Sub
        If PartNameOpt.Checked And Len(Trim(StockNumTxt.Text)) = 0 Then Exit Sub


        'END 9/14/05



        If PoNumTxt.Visible = True Then
            ' Depending on the search mode, either the text box or the list is showing, and the
            ' visible one holds the current value.
            PoNum = PoNumTxt.Text
        Else
            PoNum = PoNumLst.Text
        End If

        If StockNumTxt.Visible = True Then
            StockNum = StockNumTxt.Text
        Else
            StockNum = StockNumLst.Text
        End If
        'END 5/31/05

        Try
            ' The label holds how many inventory units make one purchase unit. Text that won't
            ' convert counts as 1, so a return of 5 then adjusts 5 units.
            UnitMulti = CInt(PurchaseUnit_InventoryUnitLbl.Text)
        Catch ex As Exception
            UnitMulti = 1
        End Try

        ' The row is looked up by list position, so the list items must be in the same order as
        ' the rows of the "Purchase" table, and an item must be selected.
        If PoNumOpt.Checked Or ManfNameOpt.Checked Or AllOpenPOOpt.Checked Then
            PurchaseID = PoDDS.Tables("Purchase").Rows(StockNumLst.SelectedIndex).Item("AutoNumber")
        End If

        If StockNumOpt.Checked Or ManfNumOpt.Checked Or PartNameOpt.Checked Then
            PurchaseID = PoDDS.Tables("Purchase").Rows(PoNumLst.SelectedIndex).Item("AutoNumber")
        End If

        If BuyerOpt.Checked Then
            ' In buyer mode the id comes from the StockNumAry array, matched to the list position
            ' the same way.
            PurchaseID = StockNumAry(StockNumLst.SelectedIndex)
        End If
        Try
            ' Each of the three receipt labels adds to the total, and blank or non-numeric text
            ' counts as 0; for example "4", "" and "x" give a total of 4.
            If Len(Trim(QtyRecv1Lbl.Text)) > 0 Then
                ReceivedQty1 = CInt(Trim(QtyRecv1Lbl.Text))
            Else : ReceivedQty1 = 0
            End If
        Catch ex As Exception
            ReceivedQty1 = 0
        End Try
        Try
            If Len(Trim(QtyRecv2Lbl.Text)) > 0 Then
                ReceivedQty2 = CInt(Trim(QtyRecv2Lbl.Text))
            Else : ReceivedQty2 = 0
            End If
        Catch ex As Exception
            ReceivedQty2 = 0
        End Try
        Try
            If Len(Trim(QtyRecv3Lbl.Text)) > 0 Then
                ReceivedQty3 = CInt(Trim(QtyRecv3Lbl.Text))
            Else : ReceivedQty3 = 0
            End If
        Catch ex As Exception
            ReceivedQty3 = 0
        End Try
        TotalQty = ReceivedQty1 + ReceivedQty2 + ReceivedQty3
        If TotalQty = 0 Then
            If LanguageFlag = 0 Then Msg = MsgBox("There were Zero Quantity Received", MsgBoxStyle.Critical, "Cannot Process this Command")
            If LanguageFlag = 1 Then Msg = MsgBox("Había recibido la cantidad de cero", MsgBoxStyle.Critical, "Este proceso no puede Comando")
            Exit Sub
        End If

        ' The box opens with 0 filled in. Cancel returns an empty string, which the check below
        ' catches.
        If LanguageFlag = 0 Then ReturnQty = InputBox("Enter Quantity", "Quantity To Return (Purchase Units)", 0)
        If LanguageFlag = 1 Then ReturnQty = InputBox("Digite la cantidad", "Cantidad a regresar (compra de unidades)", 0)
        If Len(Trim(ReturnQty)) = 0 Then
            If LanguageFlag = 0 Then Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")
            If LanguageFlag = 1 Then Msg = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información Incorrecta")
            Exit Sub
        End If


        If Not IsNumeric(ReturnQty) Then
            If LanguageFlag = 0 Then Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")
            If LanguageFlag = 1 Then Msg = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información Incorrecta")
            Exit Sub
        End If

        ' QtyReceived stays a string. With Option Strict Off the comparisons below convert it to a
        ' number, so "2.5" against a total of 4 passes the first check.
        QtyReceived = ReturnQty

        'If trying to credit more than was received then show error msg
        If QtyReceived > TotalQty Then
            If LanguageFlag = 0 Then Msg = MsgBox("Insufficient Quantity Received", MsgBoxStyle.Critical, "Cannot Return More than were Received")
            If LanguageFlag = 1 Then Msg = MsgBox("La insuficiencia de la cantidad recibida", MsgBoxStyle.Critical, "No se puede Volver Más que fueron Recibida")
            Exit Sub
        End If

        ' A zero or negative entry is rejected only after the over-receipt check has passed.
        If QtyReceived <= 0 Then
            If LanguageFlag = 0 Then Msg = MsgBox("Zero Quantity Entered", MsgBoxStyle.Critical, "Cannot Process this Command")
            If LanguageFlag = 1 Then Msg = MsgBox("Zero cantidad entrado", MsgBoxStyle.Critical, "Este proceso no puede Comando")
            Exit Sub
        End If
        'end 3/17/05

        '4/22/05
        If SerializedInvFlag = 1 Then
            ' This branch runs only when serial tracking is on and this stock number is
            ' serialized. Otherwise the return goes straight to the updates below.
            SerialNumberLst.Items.Clear()
            If InvItem.GetSerializedStatus(StockNum) = True Then
                GlobalStockNum = StockNum
                GlobalTotalQtyToRecieve = QtyReceived
                GlobalManfPartNum = ManfPartNumCmb.Text
                InvDDS = SerialNumberItem.GetActiveSerialNumbers(GlobalStockNum)
                ' A request above the count of active serial numbers stops here; for example,
                ' returning 3 units when only 2 are active redraws the PO screen and exits.
                If GlobalTotalQtyToRecieve > InvDDS.Tables("SerialNumbers").Rows.Count Then
                    If LanguageFlag = 0 Then Msg = MsgBox("This Item is serialized and you cannot Return more than what is in Inventory", MsgBoxStyle.Critical, "Return Item to Stock First")
                    If LanguageFlag = 1 Then Msg = MsgBox("Este elemento está Serializada , No se puede volver más de lo que es en el Inventario", MsgBoxStyle.Critical, "Volver al tema primer inventario")
                    GetAndDispPONumScreen(PoNum)
                    Exit Sub
                End If

                ' DoneFlag is reset before the dialog, so the check after it passes only if the
                ' flag becomes True while the dialog is open.
                DoneFlag = False 'set true in formevent  customerlist.formactivated event
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                Try
                    ' If showing the dialog throws, one fresh instance is shown in its place.
                    SerralSaleFrm.ShowDialog()
                Catch ex As Exception
                    SerralSaleFrm = New SerialNumberSalesFrm
                    SerralSaleFrm.ShowDialog()
                End Try
                Try : SerralSaleFrm = Nothing : Catch ex As Exception : End Try
                Me.Cursor = System.Windows.Forms.Cursors.Default
                If DoneFlag = False Then  'Customerlist.formactivated
                    If LanguageFlag = 0 Then Msg = MsgBox("This Item is serialized and you Cancelled the selection" & Chr(13) & "Please Select a Different Item", MsgBoxStyle.Critical, "Cannot Process this Item")
                    If LanguageFlag = 1 Then Msg = MsgBox("Este elemento está Serializada ,Canceladas usted la selección" & Chr(13) & "Por favor, selecciona un tema diferente", MsgBoxStyle.Critical, "Este proceso no puede Tema")
                    GetAndDispPONumScreen(PoNum)
                    Exit Sub
                End If
            End If
        End If

        ' The purchase is given the quantity in purchase units, while inventory is given it times
        ' the multiplier; for example, 3 returned at 12 per unit adjusts 36 in the chosen
        ' warehouse.
        PurchaseOrder.ReturnToVendor(PurchaseID, QtyReceived)
        InvItem.AdjustInventoryQty(StockNum, QtyReceived * UnitMulti, WarehouseCmb.Text)
        '3/22/08 prior to processing another credit need to refresh this line
        GetAndDispPONumScreen(PoNum)
    End Sub

    Private Sub ViewCustomFieldsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewCustomFieldsCmd.Click
        ' The global is 2 only while the dialog is open and is set back to 0 once it closes.
        GlobalPurchaseReportOpt = 2
        Dim GetCustomFieldsForm As New GetCustomTxtFieldsFrm
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            GetCustomFieldsForm.ShowDialog()
        Catch ex As Exception
            GetCustomFieldsForm = New GetCustomTxtFieldsFrm
            GetCustomFieldsForm.ShowDialog()
        End Try
        Try : GetCustomFieldsForm = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
        GlobalPurchaseReportOpt = 0
    End Sub

    Private Sub DrawingsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawingsCmd.Click
        ' A PO control must be showing, because the drawing key below is built from the PO number.
        If Not PoNumTxt.Visible And Not PoNumLst.Visible Then Exit Sub
        Dim AddDrawingForm As New AddDrawingFrm
        Dim PoNum As String

        If PoNumLst.Visible Then PoNum = PoNumLst.SelectedItem Else PoNum = PoNumTxt.Text
        ' Drawings for a PO are filed under "PONum" plus the number, so PO 1045 becomes
        ' "PONum1045". The key travels in the same global that is used for stock numbers.
        GlobalStockNumber = "PONum" & PoNum
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            AddDrawingForm.ShowDialog()
        Catch ex As Exception
            AddDrawingForm = New AddDrawingFrm
            AddDrawingForm.ShowDialog()
        End Try
        Try : AddDrawingForm = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


End Class
