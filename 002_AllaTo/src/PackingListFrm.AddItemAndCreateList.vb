' Handles a packing-list form's two two-state buttons and its box list, branching on each button's
' current caption. Add Item and Done either open a blank item row or validate and save it. Create
' New and Done either build a fresh set of numbered boxes or check that every box holds items.
' Picking a box reloads its items. The handlers share the datasets SalesDs, PackingListDs and
' PackingListBoxDs, and they share DoNotExecFlag, which is raised while lists are filled or
' selected in code; LanguageFlag 0 picks English captions and 1 picks Spanish ones.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Partial Friend Class PackingListFrm
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' The caption decides the phase: "Add Item"/"Añadir Tema" prepares a new row, and
    ''' "Done"/"Completo" validates and stores it; each phase resets the caption for the other, so a
    ''' failed check leaves the form in the Done phase.
    ''' </summary>
    Private Sub AddItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddItemCmd.Click

        Dim PackingListInfo As VIC.PackingListInfo = New VIC.PackingListInfo
        Dim SalesInfo As VIC.SalesInfo = New VIC.SalesInfo
        Dim Qty As Integer
        Dim NewItem As String

        Dim RowCtr As Integer
        Dim Response As MsgBoxResult
        Dim SearchString As String
        Dim MySortOrder As String
        Dim RowArray() As System.Data.DataRow
        Dim MyCountryCode As String
        Dim SalesOrderItemNum As Integer
        Dim TotalPiecesPacked As Integer

        NewItem = ""
        MyCountryCode = ""
        ' Loads the order's sales lines for the quantity check in the Done phase, then locks every
        ' control that could change the box or order while an item is being entered.
        If AddItemCmd.Text = "Add Item" Or AddItemCmd.Text = "Añadir Tema" Then
            SalesDs = SalesInfo.GetSalesInfo(SalesOrderNumLbl.Text, "SoNum1", "")
            ' The flag is raised around the change so any handler that tests it skips its work.
            DoNotExecFlag = True
            DisplayAndSelectPartNumCmd.Visible = True
            DoNotExecFlag = False
            If LanguageFlag = 0 Then AddItemCmd.Text = "Done"
            If LanguageFlag = 1 Then AddItemCmd.Text = "Completo"
            EditItemCmd.Enabled = False
            RemoveItemCmd.Enabled = False
            BoxFrame.Enabled = False
            Frame1.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False
            PrintCmd.Enabled = False
            PrintBarcodeCmd.Enabled = False
            PrintInvoiceCmd.Enabled = False
            ClearItemFrame()
            ' Appends the next item number and selects it. For example, with the label at "3", Qty
            ' becomes 3, the label and the new list entry become "4", and SelectedIndex 3 is that
            ' entry in a zero-based list already holding three items.
            Qty = TotalNumOfItemsLbl.Text
            TotalNumOfItemsLbl.Text = CStr(Qty + 1)
            DoNotExecFlag = True
            ItemNumList.Items.Add(TotalNumOfItemsLbl.Text)
            ItemNumList.SelectedIndex = Qty
            DoNotExecFlag = False
            ItemNumList.Enabled = False
            EnableItemFrame()
            QtyOfPkgTxt.Text = "0"
            QtyEachPkgTxt.Text = "0"
            AddNewPackagingTypeCmd.Enabled = True
            AddNewItemTypeCmd.Enabled = True
            Exit Sub
        End If
        ' When CheckForAllGoodData returns False, the handler leaves with the item frame still
        ' open so the user can correct the data.
        If AddItemCmd.Text = "Done" Or AddItemCmd.Text = "Completo" Then
            If CheckForAllGoodData() = False Then Exit Sub
            ShipToRTxt.ReadOnly = True
            ShipToRTxt.BackColor = System.Drawing.SystemColors.Window
            ' A blank or non-numeric box weight reopens the box frame for entry and returns
            ' without saving anything, because the CSng call in the save below needs a number.
            If Len(Trim(BoxWeightTxt.Text)) < 1 Then
                If LanguageFlag = 0 Then Response = MsgBox("Please Enter a Weight for this Box", MsgBoxStyle.Critical, "Box # " & BoxNumLbl.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Por favor, escriba una Peso para este Box", MsgBoxStyle.Critical, "Box # " & BoxNumLbl.Text)
                BoxWeightTxt.ReadOnly = False
                BoxFrame.Enabled = True
                BoxWeightTxt.BackColor = System.Drawing.Color.PaleGoldenrod
                BoxWeightTxt.Focus()
                Exit Sub
            End If
            If IsNumeric(BoxWeightTxt.Text) = False Then
                If LanguageFlag = 0 Then Response = MsgBox("Please Enter a Numeric Weight for this Box", MsgBoxStyle.Critical, "Box # " & BoxNumLbl.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Por favor, Ingrese A numérico Peso para este Box", MsgBoxStyle.Critical, "Box # " & BoxNumLbl.Text)
                BoxWeightTxt.ReadOnly = False
                BoxFrame.Enabled = True
                BoxWeightTxt.BackColor = System.Drawing.Color.PaleGoldenrod
                BoxWeightTxt.Focus()
                Exit Sub
            End If
            ' Reloads the whole packing list for the order so the loop sums pieces already saved
            ' for this stock number and sales-order item across all boxes; the item being added is
            ' not saved yet, so it is not counted twice.
            PackingListDs = PackingListInfo.GetSearchInfo(SalesOrderNumLbl.Text)
            TotalPiecesPacked = 0
            ' An item-number label that cannot be parsed becomes -1, so the comparisons below run
            ' instead of throwing.
            Try : SalesOrderItemNum = CInt(SalesOrderItemNumLbl.Text) : Catch Ex As Exception : SalesOrderItemNum = -1 : End Try

            'lookup the total number of pieces of the current item
            If PackingListDs.Tables("PackingList").Rows.Count > 0 Then
                For RowCtr = 1 To PackingListDs.Tables("PackingList").Rows.Count
                    ' With Option Strict Off, the DataRow values are compared and added
                    ' late-bound, and a DBNull in these columns would raise an error.
                    If CStr(PackingListDs.Tables("PackingList").Rows(RowCtr - 1).Item("StockNum")) = InternalStockNumLbl.Text And PackingListDs.Tables("PackingList").Rows(RowCtr - 1).Item("SalesOrderItemNum") = SalesOrderItemNum Then
                        TotalPiecesPacked = TotalPiecesPacked + PackingListDs.Tables("PackingList").Rows(RowCtr - 1).Item("TotalNumPiecesInBox")
                    End If
                Next
            End If
            MySortOrder = "StockNum"
            ' Single quotes are doubled so a quote inside the stock number cannot end the filter
            ' literal. LIKE without wildcards matches the exact text, unless the text itself
            ' contains * or %.
            SearchString = "StockNum LIKE '" & Replace(InternalStockNumLbl.Text, "'", "''") & "'"
            RowArray = SalesDs.Tables("Sales").Select(SearchString, MySortOrder)
            If RowArray.GetUpperBound(0) > -1 Then
                For RowCtr = 0 To RowArray.GetUpperBound(0)
                    If RowArray(RowCtr).Item("ItemNum") = SalesOrderItemNum Then
                        ' Example: 40 pieces saved already plus 15 in this item is 55, above an
                        ' order quantity of 50, so the user is asked. No returns focus to the
                        ' package quantity and stays in the Done phase, while Yes lets the save go
                        ' ahead.
                        If TotalPiecesPacked + CInt(TotalPieceslbl.Text) > RowArray(RowCtr).Item("Qty") Then
                            If LanguageFlag = 0 Then Response = MsgBox("Total Number Of Pieces Exceed Qty In the Sales Order " & vbCrLf & "                           Is this Ok", MsgBoxStyle.YesNo, "Sales Qty = " & CStr(RowArray(RowCtr).Item("Qty")))
                            If LanguageFlag = 1 Then Response = MsgBox("El número total de piezas superior a la cantidad en la orden de venta" & vbCrLf & "                           ¿Es esta Ok", MsgBoxStyle.YesNo, "Cantidad de venta = " & CStr(RowArray(RowCtr).Item("Qty")))
                            If Response = MsgBoxResult.No Then
                                QtyOfPkgTxt.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                Next RowCtr
            End If
            ' The checks have passed, so the edit-mode locks are undone before saving.
            AddNewPackagingTypeCmd.Enabled = False
            AddNewItemTypeCmd.Enabled = False
            If LanguageFlag = 0 Then AddItemCmd.Text = "Add Item"
            If LanguageFlag = 1 Then AddItemCmd.Text = "Añadir Tema"
            EditItemCmd.Enabled = True
            RemoveItemCmd.Enabled = True
            BoxFrame.Enabled = True
            Frame1.Enabled = True
            ' The print buttons come back only when no new list is being created; otherwise
            ' CreateNewCmd's Done phase enables them later.
            If CreateNewCmd.Text = "Create New" Or CreateNewCmd.Text = "Crear nuevo" Then
                PrintCmd.Enabled = True
                PrintBarcodeCmd.Enabled = True
                PrintInvoiceCmd.Enabled = True
            End If
            ItemNumList.Enabled = True
            SearchLst.Enabled = True
            EnterTxt.Enabled = True
            DisableItemFrame()
            ' The weight unit is stored as text, and it is empty if neither option is checked.
            If LbsOpt.Checked = True Then NewItem = "Lbs"
            If KgOpt.Checked = True Then NewItem = "Kg"
            ' A country code is looked up only when the country feature flag is 1 and a real
            ' country is chosen; otherwise an empty code is saved.
            If PackingListCountryCodesFlag = 1 Then
                If Len(Trim(ContryOfOrignCmb.Text)) > 0 And ContryOfOrignCmb.Text <> "Select Country of Origin" Then
                    MyCountryCode = PackingListInfo.GetCountryCodesInfo(ContryOfOrignCmb.Text)
                End If
            End If
            ' Saves the item with its numeric fields converted from label and text values. Any
            ' non-numeric text among them throws here, after the controls have already been
            ' restored.
            PackingListInfo.AddPackingListItemInfo(SalesOrderNumLbl.Text, CInt(SalesQtyLbl.Text), CInt(TotalNumOfBoxesLbl.Text), CInt(BoxNumLbl.Text), InternalStockNumLbl.Text, CInt(ItemNumList.SelectedItem), CSng(BoxWeightTxt.Text), NewItem, PackagingTypeCmb.Text, CInt(QtyOfPkgTxt.Text), CInt(QtyEachPkgTxt.Text), ItemTypeCmb.Text, CInt(TotalPieceslbl.Text), ManfPartNumLbl.Text, CustomerStockNumLbl.Text, DateCodeTxt.Text, MyCountryCode, BatchCodeLbl.Text, RevNumLbl.Text, SalesOrderItemNumLbl.Text, ShipToRTxt.Text)
            ' An error while updating the box total is ignored, because the item row is already
            ' saved.
            Try : PackingListInfo.SetTotalBoxes(SalesOrderNumLbl.Text, CInt(TotalNumOfBoxesLbl.Text))
            Catch ex As Exception
            End Try
            ' Refreshes both datasets so later displays and prints see the new row. The
            ' created-date label shows the first box row's DateShipped only when it is not null.
            PackingListDs = PackingListInfo.GetSearchInfo(SalesOrderNumLbl.Text)
            PackingListBoxDs = PackingListInfo.GetPackingListBoxItems(SalesOrderNumLbl.Text, CInt(BoxNumLbl.Text))
            If PackingListBoxDs.Tables("PackingList").Rows.Count > 0 Then
                If CheckNull(PackingListBoxDs.Tables("PackingList").Rows(0).Item("DateShipped")) = False Then DateCreatedLbl.Text = Format(PackingListBoxDs.Tables("PackingList").Rows(0).Item("DateShipped"), ComputerDateFormat)
            End If
            DisplayAndSelectPartNumCmd.Visible = False
            ' Refreshes the issued quantity for this sales-order item, formatted as a whole
            ' number.
            QtyIssuedLbl.Text = Format(SalesInfo.GetQtyIssued(SalesOrderNumLbl.Text, SalesOrderItemNum), "##########0")

        End If
    End Sub
	
	''' <summary>
	''' Loads the items of the chosen box into ItemNumList and shows the first one. It does nothing
	''' during form initialization, with no selection, or while DoNotExecFlag is raised.
	''' </summary>
	Private Sub BoxNumberLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BoxNumberLst.SelectedIndexChanged
		Dim RowCtr As Integer
        Dim PackingListInfo As VIC.PackingListInfo = New VIC.PackingListInfo
        If DefInstance.IsInitializing Then Exit Sub
        If BoxNumberLst.SelectedIndex = -1 Then
            Exit Sub
        End If
        If DoNotExecFlag = True Then Exit Sub
        If BoxNumberLst.Items.Count > 0 Then
            ' The sales order is taken from SearchLst, so both boxes and items follow the order
            ' chosen there.
            BoxNumLbl.Text = BoxNumberLst.SelectedItem
            ItemNumList.Items.Clear()
            SalesOrderNumLbl.Text = SearchLst.Text
            PackingListBoxDs = PackingListInfo.GetBoxInfo(SearchLst.Text, CInt(BoxNumberLst.SelectedItem))
            ' Item numbers are listed in the order the rows are returned. The first is then
            ' selected with the flag raised, so ItemNumList's own handler is skipped and
            ' DisplayPackingListItem(0) shows it instead.
            For RowCtr = 1 To PackingListBoxDs.Tables("PackingList").Rows.Count
                ItemNumList.Items.Add(PackingListBoxDs.Tables("PackingList").Rows(RowCtr - 1).Item("ItemNum"))
            Next
            If PackingListBoxDs.Tables("PackingList").Rows.Count > 0 Then
                DoNotExecFlag = True
                ItemNumList.SelectedIndex = 0
                DoNotExecFlag = False
                DisplayPackingListItem(0)
                TotalNumOfItemsLbl.Text = Format(PackingListBoxDs.Tables("PackingList").Rows.Count, "###########0")
                ' The box weight is read from the first row only and shown with three decimals; a
                ' null weight leaves the previous text in place.
                If CheckNull(PackingListBoxDs.Tables("PackingList").Rows(0).Item("BoxWeight")) = False Then BoxWeightTxt.Text = Format(PackingListBoxDs.Tables("PackingList").Rows(0).Item("BoxWeight"), "#####.000")
            Else
                ' A box with no rows shows a blank weight, zero items and an empty item frame.
                BoxWeightTxt.Text = ""
                TotalNumOfItemsLbl.Text = "0"
                ClearItemFrame()
            End If
        Else
            BoxWeightTxt.Text = ""
            TotalNumOfItemsLbl.Text = "0"
        End If
    End Sub
	
    ''' <summary>
    ''' Uses the same caption-driven pattern: "Create New" sets up boxes for an order with no
    ''' packing list, and "Done" checks that no box is empty before returning the form to normal.
    ''' </summary>
    Private Sub CreateNewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateNewCmd.Click

        Dim NoPackingFlag As Boolean
        Dim PackingListInfo As VIC.PackingListInfo = New VIC.PackingListInfo
        Dim SalesInfo As VIC.SalesInfo = New VIC.SalesInfo
        Dim InventoryInfo As VIC.InventoryInfo = New VIC.InventoryInfo
        Dim InputAnswer As String = ""

        Dim StockInfo As DataSet
        Dim PartNum As String
        Dim TotalBoxes As Integer
        Dim MyResponse As MsgBoxResult
        Dim RowCtr As Integer
        If CreateNewCmd.Text = "Create New" Or CreateNewCmd.Text = "Crear nuevo" Then
            ' Runs only when the "no packing list found" label is showing and an order is selected
            ' in SearchLst.
            If NoPackingListFoundLbl.Visible = False Then Exit Sub
            If SearchLst.SelectedIndex = -1 Then Exit Sub
            SalesDs = SalesInfo.GetSalesInfo(SearchLst.Text, "SoNum1", "")
            ' Rows(0) is read without a count check, so the sales query must return at least one
            ' line. A canceled order shows a message and creates nothing.
            If SalesDs.Tables("Sales").Rows(0).Item("SalesOrderCanceled") = True Then
                If LanguageFlag = 0 Then MyResponse = MsgBox("This Sales Order is Canceled", MsgBoxStyle.Critical, "Cannot Create Packing List")
                If LanguageFlag = 1 Then
                    MyResponse = MsgBox("Esta orden de venta se cancela", MsgBoxStyle.Critical, "No se puede Crear una lista de embalaje")
                    Exit Sub
                End If
            Else
                ' Every sales line's stock number must have an inventory record, and the first one
                ' missing stops the creation.
                For RowCtr = 1 To SalesDs.Tables("Sales").Rows.Count
                    PartNum = SalesDs.Tables("Sales").Rows(RowCtr - 1).Item("StockNum")
                    StockInfo = InventoryInfo.GetInfo(PartNum)
                    If StockInfo.Tables("Inventory").Rows.Count = 0 Then
                        If LanguageFlag = 0 Then MyResponse = MsgBox("Inventory Information for this Part Not Found", MsgBoxStyle.Critical, "NO INVENTORY Found For Stock# " & PartNum)
                        If LanguageFlag = 1 Then
                            MyResponse = MsgBox("Inventario de Información para la presente parte se Not Encontrados", MsgBoxStyle.Critical, "NO inventario encontrados para esta parte" & PartNum)
                        End If
                        Exit Sub
                    End If
                Next
                ' The box count defaults to 1. A blank, non-numeric or below-1 answer cancels
                ' without a message, and CInt rounds: "2.5" becomes 2 boxes, while "0.4" becomes 0
                ' and cancels.
                If LanguageFlag = 0 Then InputAnswer = InputBox("Enter The Total # of Boxes in Shipment", "Number Of Boxes", 1)
                If LanguageFlag = 1 Then InputAnswer = InputBox("Introduzca el número total de casillas en el envío", "Number Of Boxes", 1)
                If Len(Trim(InputAnswer)) < 1 Then Exit Sub
				If IsNumeric(InputAnswer) = False Then Exit Sub 
                TotalBoxes = CInt(InputAnswer)
                If TotalBoxes < 1 Then Exit Sub
                If LanguageFlag = 0 Then CreateNewCmd.Text = "Done"
                If LanguageFlag = 1 Then CreateNewCmd.Text = "Completo"
                BoxFrame.Visible = True
                PrintCmd.Enabled = False
                PrintBarcodeCmd.Enabled = False
                PrintInvoiceCmd.Enabled = False
                Picture1.Visible = False
                TotalNumOfBoxesLbl.Text = CStr(TotalBoxes)
                SalesOrderNumLbl.Visible = True
                SalesOrderNumLbl.Text = SearchLst.Text
                DoNotExecFlag = True
                BoxNumberLst.Items.Clear()
                DoNotExecFlag = False
                SearchLst.Enabled = False
                EnterTxt.Enabled = False
                ' Boxes are numbered 1 to TotalBoxes as strings, with the flag raised around each
                ' add so the selection handler does not fire.
                For RowCtr = 1 To TotalBoxes
					DoNotExecFlag = True
					BoxNumberLst.Items.Add(CStr(RowCtr))
					DoNotExecFlag = False
				Next
				' The flag stays raised while box 1 is selected, so BoxNumberLst's handler does
				' not query items for a list that has none yet.
				DoNotExecFlag = True
				BoxNumberLst.SelectedIndex = 0
				BoxNumLbl.Visible = True
				BoxNumLbl.Text = BoxNumberLst.SelectedItem
				BoxWeightTxt.Text = ""
				BoxWeightTxt.ReadOnly = False
				BoxWeightTxt.BackColor = System.Drawing.Color.PaleGoldenrod
				ClearItemFrame()
				ItemNumList.Items.Clear()
				ItemFrame.Visible = True
				TotalNumOfItemsLbl.Text = "0"
				EditItemCmd.Enabled = False
				RemoveItemCmd.Enabled = False
				NoPackingListFoundLbl.Visible = False
				QtyOfPkgTxt.Text = "0"
				QtyEachPkgTxt.Text = "0"
				TotalPieceslbl.Text = "0"
				DoNotExecFlag = False
				BoxWeightTxt.Focus()
				IssueFrame.Visible = False
                RequisitionCmd.Visible = False
                Exit Sub
            End If
        ElseIf CreateNewCmd.Text = "Done" Or CreateNewCmd.Text = "Completo" Then 
            ' Every box from 1 to the total must hold at least one saved row. The first empty box
            ' is reported and the form stays in the Done phase.
            For RowCtr = 1 To CInt(TotalNumOfBoxesLbl.Text)
                NoPackingFlag = False
                StockInfo = PackingListInfo.GetPackingListBoxItems(SalesOrderNumLbl.Text, RowCtr)
                If StockInfo.Tables("PackingList").Rows.Count = 0 Then
                    If LanguageFlag = 0 Then MyResponse = MsgBox("This Box is Empty Please Fill or Remove", MsgBoxStyle.Critical, "Box # " & CStr(RowCtr))
                    If LanguageFlag = 1 Then MyResponse = MsgBox("Esta casilla está vacía, por favor, llene o quitar", MsgBoxStyle.Critical, "Box # " & CStr(RowCtr))
                    Exit Sub
                End If
            Next RowCtr
            ' With a total of zero the loop above does not run, and the form is cleared instead.
            If CInt(TotalNumOfBoxesLbl.Text) = 0 Then ClearForm()
            If LanguageFlag = 0 Then CreateNewCmd.Text = "Create New"
			If LanguageFlag = 1 Then CreateNewCmd.Text = "Crear nuevo"
			SearchLst.Enabled = True
			EnterTxt.Enabled = True
			PrintCmd.Enabled = True
			PrintBarcodeCmd.Enabled = True
			PrintInvoiceCmd.Enabled = True
            ' Reloads the order's packing list and the selected box, so printing works on saved
            ' data.
            If BoxNumberLst.SelectedIndex > -1 Then
                PackingListDs = PackingListInfo.GetSearchInfo(SalesOrderNumLbl.Text)
                PackingListBoxDs = PackingListInfo.GetBoxInfo(SalesOrderNumLbl.Text, CInt(BoxNumberLst.SelectedItem))
            End If
            BoxWeightTxt.ReadOnly = True
            BoxWeightTxt.BackColor = System.Drawing.Color.White
            DisplayAndSelectPartNumCmd.Visible = False
            IssueFrame.Visible = True
            QtyPackingListIssuedLbl.Text = "0"
            QtyIssuedLbl.Text = "0"
            ' Unless the upper-cased global password equals SP, the requisition button and the
            ' multi-warehouse controls follow the ManualRequisition right in the first Passwords
            ' row. If reading that right fails, the button keeps the hidden state set during
            ' creation.
            If UCase(GlobalPassword) <> SP Then
                Try : RequisitionCmd.Visible = CBool(RightsDs.Tables("Passwords").Rows(0).Item("ManualRequisition")) : Catch ex As Exception : End Try
                If MultiWarehouseFlag = 1 Then WarehouseLbl.Visible = CBool(RightsDs.Tables("Passwords").Rows(0).Item("ManualRequisition"))
                If MultiWarehouseFlag = 1 Then WarehouseCmb.Visible = CBool(RightsDs.Tables("Passwords").Rows(0).Item("ManualRequisition"))
            Else
                If MultiWarehouseFlag = 1 Then WarehouseLbl.Visible = True
                If MultiWarehouseFlag = 1 Then WarehouseCmb.Visible = True
                RequisitionCmd.Visible = True
            End If

        End If

    End Sub
End Class
