' Turns a stored proposal into a sales order, keeps two report options consistent, and edits the
' proposal comments in a popup. The conversion handler loads the proposal rows and checks every
' stock number against inventory. When the decrease flag is set, it also checks each row against
' the selected warehouse's stock. It then gets a sales order number and a customer order number,
' hands the rows to CreateSalesOrder1 and links the proposal to the new order. For serialized
' items it runs a serial selection dialog per row, exchanging data with it through GlobalS fields
' and SerialNumberLst, and the comment popup likewise passes text in and out through GlobalS
' fields.
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All inventory and stock checks run before a sales order number is requested, so a missing
    ''' item or short stock stops the conversion before GetAndIncrementLastLastSONum is called and
    ''' before any serial is marked issued.
    ''' </summary>
    Private Sub CreateSalesOrderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateSalesOrderCmd.Click
        Dim ConnectionStrings As New PRIDANIA.ConnectionStrings
        Dim SerFrm As New SerialNumberSalesFrm
        Dim Response As MsgBoxResult
        Dim SONum, SelSONum As String
        Dim SalesOrderDefaultPrefix As String
        Dim LastNum As Integer
        Dim rs As DataSet
        Dim ProposalRS As DataSet
        Dim NewSalesOrderNum As String
        Dim TempSONum As String
        Dim z As Integer
        Dim CustomerOrderNum As String
        Dim SalesInfoClass As New PRIDANIA.SalesInfo
        Dim InventoryClassInfo As New PRIDANIA.InventoryInfo
        Dim ProposalInfoClass As New PRIDANIA.ProposalInfo
        Dim LastNumClass As New PRIDANIA.LastNumInfo
        Dim GetSerial As Integer
        Dim q As Integer
        Dim AvailableInStock As Integer
        Dim SON As String
        Dim TSONum As String
        Dim Serial As Integer
        Dim SerialNumInfo As New PRIDANIA.SerialNumberInfo
        Dim dx, dy, w, h As Integer
        Dim SNumber, n As Object
        ' Stock # and serial of each serial marked issued below, released again if no order is made.
        Dim IssuedSerials As New List(Of String())

        SelSONum = ""
        If SalesOrderLst.Visible = False And SalesOrderTxt.Visible = False Then Exit Sub

        If SalesOrderLst.Visible = True Then
            SelSONum = SalesOrderLst.Text
        End If

        ' When both controls are visible the text box is read last, so its value wins over the
        ' list selection.
        If SalesOrderTxt.Visible = True Then
            SelSONum = SalesOrderTxt.Text
        End If

        ProposalRS = ProposalInfoClass.GetProposalInfo(SelSONum, "SoNum1", "")

        If ProposalRS.Tables("Proposal").Rows.Count = 0 Then Exit Sub

        ' The bar counts proposal rows; it is reused by the stock check loop and then passed to
        ' CreateSalesOrder1.
        ProgressBar1.Maximum = ProposalRS.Tables("Proposal").Rows.Count
        ProgressBar1.Visible = True

        Me.Cursor = Cursors.WaitCursor
        ' The loop counts from 1 while DataTable rows start at 0, hence every row index is z - 1.
        ' The first stock number not found in inventory ends the whole conversion with nothing
        ' written.
        For z = 1 To ProposalRS.Tables("Proposal").Rows.Count
            ProgressBar1.Value = z
            rs = InventoryClassInfo.GetInventoryStockNumInfo((ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum")))
            If rs.Tables("Inventory").Rows.Count = 0 Then
                'added multilanguage support
                If GlobalS.LanguageFlag = 0 Then
                    Response = MsgBox("Stock # " & ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum") & " Not Found in Inventory" & vbCr & "Please Add Item to the Inventory System with either" & vbCr & "The Purchase Screen OR the Item Master Screen", MsgBoxStyle.Critical, "Please Add then Come Back to this Screen")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Response = MsgBox("Número del Inventario " & ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum") & " No se encuentra en el inventario" & vbCr & "Por favor, añada al Tema Inventario Sistema Con " & vbCr & "La compra pantalla o la pantalla Master tema", MsgBoxStyle.Critical, "Por favor, añada este tema y, a continuación, volver a esta pantalla")
                End If

                ProgressBar1.Visible = False

                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next z

        ' Each row is compared alone with the quantity in the warehouse chosen in WarehouseCmb,
        ' e.g. Qty 5 against 3 in stock stops the conversion, while 3 against 3 passes.
        If GlobalS.SalesOrderDecreaseInvQty = 1 Then
            For z = 1 To ProposalRS.Tables("Proposal").Rows.Count
                ProgressBar1.Value = z
                AvailableInStock = InventoryClassInfo.GetQtyInStock(ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum"), WarehouseCmb.Text)
                If ProposalRS.Tables("Proposal").Rows(z - 1).Item("Qty") > AvailableInStock Then
                    'added multilanguage support
                    If GlobalS.LanguageFlag = 0 Then
                        Response = MsgBox("The Sales Order Decrease InvQty Flag is Set " & vbCr & "and there are not enough of Stock # " & ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum") & " In Inventory" & vbCr & vbCr & "Proposal Qty = " & ProposalRS.Tables("Proposal").Rows(z - 1).Item("Qty") & vbCr & "Inventory Qty = " & AvailableInStock, MsgBoxStyle.Critical, "Please Adjust Inventory OR Proposal Qty")
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Response = MsgBox("La venta Orden disminución InvQty bandera está activa " & vbCr & "no hay suficientes de Número del Inventario" & ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum") & " En Inventario" & vbCr & vbCr & "Proposal  Cantidad = " & ProposalRS.Tables("Proposal").Rows(z - 1).Item("Qty") & vbCr & "Inventario Cantidad = " & AvailableInStock, MsgBoxStyle.Critical, "Por favor, ajusta el inventario o en la cantidad propuesta")
                    End If

                    ProgressBar1.Visible = False

                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Next
        End If

        If GlobalS.AutoSoNum = 1 Then

            TSONum = ""
            ' The prefix is cut to 14 characters, each character is passed through
            ' CheckAndFixSQLChar1 and the result is upper-cased. A cancelled InputBox returns an
            ' empty string, so no prefix is used.
            If GlobalS.PromptforSalesPrefixFlag = 1 Then
                SalesOrderDefaultPrefix = ConnectionStrings.ReadSalesOrderPrefix
                SON = InputBox("Enter S.O. Prefix if Desired", "S.O. Prefix 14 Chars Max", SalesOrderDefaultPrefix)
                If Len(Trim(SON)) > 14 Then SON = VB.Left(SON, 14)
                For z = 1 To Len(Trim(SON))
                    TSONum = TSONum & GlobalS.CheckAndFixSQLChar1(Mid(Trim(SON), z, 1))
                Next z
                TSONum = UCase(TSONum)
            End If

            LastNum = LastNumClass.GetAndIncrementLastLastSONum()
            ' The format adds no padding, so prefix "ab" with LastNum 1052 gives "AB1052", and
            ' with no prefix the order number is just "1052".
            SONum = TSONum & VB6.Format((LastNum), "##########0")
        Else
            ' Repeats until the cleaned entry matches no existing sales order; a duplicate shows a
            ' message and prompts again, and an empty entry cancels the whole conversion.
            Do While 1 = 1
                SONum = InputBox("Please Enter a Sales Order #")
                If Len(Trim(SONum)) = 0 Then
                    'added multilanguage support
                    If GlobalS.LanguageFlag = 0 Then
                        Response = MsgBox("No Sales Order # Entered", MsgBoxStyle.Exclamation, "No Action Taken")
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Response = MsgBox("No Ventas Número entrado", MsgBoxStyle.Exclamation, "NO Llevar a cabo ninguna acción")
                    End If

                    ProgressBar1.Visible = False

                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Cleaning runs before the duplicate lookup, so the lookup and the order that is
                ' created use the same string.
                If Len(Trim(SONum)) > 0 Then
                    TempSONum = ""
                    For z = 1 To Len(SONum)
                        TempSONum = TempSONum & GlobalS.CheckAndFixSQLChar1(Mid(SONum, z, 1))
                    Next z
                    SONum = TempSONum
                End If

                rs = SalesInfoClass.GetSalesInfo(SONum, "SoNum", "")
                If rs.Tables("Sales").Rows.Count > 0 Then
                    If GlobalS.LanguageFlag = 0 Then
                        Response = MsgBox("Sales Order already Exists", MsgBoxStyle.Critical, "Duplicate Sales Order #")
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Response = MsgBox("Orden de venta ya existe", MsgBoxStyle.Critical, "Duplicado número de orden de venta")
                    End If
                Else
                    Exit Do
                End If
            Loop
        End If

        ' A customer order number is required. A typed value is cleaned per character and written
        ' back to CustomerOrderTxt, because CreateSalesOrder1 receives the text box value, not
        ' this variable.
        If Len(Trim(CustomerOrderTxt.Text)) = 0 Then
            CustomerOrderNum = InputBox("Please Enter a Customer Order #")
            If Len(Trim(CustomerOrderNum)) = 0 Then
                'added multilanguage support
                If GlobalS.LanguageFlag = 0 Then
                    Response = MsgBox("Customer Order # is Zero Chars", MsgBoxStyle.Critical, "Purchase Order Creation Cancled")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Response = MsgBox("El número de orden de cliente Es Zero Largo", MsgBoxStyle.Critical, "Orden de Compra creación Cancled")
                End If

                ProgressBar1.Visible = False

                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If Len(Trim(CustomerOrderNum)) > 0 Then
                TempSONum = ""
                For z = 1 To Len(CustomerOrderNum)
                    TempSONum = TempSONum & GlobalS.CheckAndFixSQLChar1(Mid(CustomerOrderNum, z, 1))
                Next z
                CustomerOrderNum = TempSONum
            End If
            CustomerOrderTxt.Text = CustomerOrderNum
        End If

        ' Serial selection runs only when both flags are 1; otherwise the order is created
        ' directly at the end of the method.
        If GlobalS.SerializedInvFlag = 1 And GlobalS.SalesOrderDecreaseInvQty = 1 Then
            For z = 1 To ProposalRS.Tables("Proposal").Rows.Count
                If InventoryClassInfo.GetSerializedStatus(ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum")) = True Then

                    ' The dialog receives its item through these GlobalS fields. The list is
                    ' cleared first, so only serials present after this row's dialog are read
                    ' back.
                    SerialNumberLst.Items.Clear()
                    GlobalS.GlobalStockNum = ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum")
                    GlobalS.GlobalTotalQtyToRecieve = ProposalRS.Tables("Proposal").Rows(z - 1).Item("Qty")
                    GlobalS.GlobalManfPartNum = ProposalRS.Tables("Proposal").Rows(z - 1).Item("ManfPartNum")

                    ' Serialized rows are checked against warehouse stock again here. On a
                    ' shortage, serials already marked for earlier rows are released before the
                    ' exit.
                    AvailableInStock = InventoryClassInfo.GetQtyInStock(ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum"), WarehouseCmb.Text)
                    If GlobalTotalQtyToRecieve > AvailableInStock Then
                        'added multilanguage support
                        If GlobalS.LanguageFlag = 0 Then
                            Response = MsgBox("This Item is serialized and you cannot sell more than what is in Inventory" & vbCr & "Stock # " & ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum"), MsgBoxStyle.Critical, "Inventory Qty = " & Format((AvailableInStock), "##########0"))
                        End If
                        If GlobalS.LanguageFlag = 1 Then
                            Response = MsgBox("Este Tema es Serializada Y Usted no puede vender más de lo que es en el Inventario" & vbCr & "Número del Inventario " & ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum"), MsgBoxStyle.Critical, "Inventario Cantidad = " & Format((AvailableInStock), "##########0"))
                        End If
                        For Each SNumber In IssuedSerials
                            SerialNumInfo.MarkAsNOTIssued(SNumber(0), SNumber(1))
                        Next
                        ProgressBar1.Visible = False
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    Else
                        ' DoneFlag is reset before each dialog, so a True left from an earlier row
                        ' cannot count as completion for this one.
                        GlobalS.DoneFlag = False
                        Me.Cursor = Cursors.WaitCursor
                        Try
                            ' After the first serialized row SerFrm has been set to Nothing, so
                            ' for later rows this call raises an exception and the Catch supplies
                            ' a fresh form.
                            SerFrm.ShowDialog(Me)
                        Catch ex2 As Exception
                            SerFrm = New SerialNumberSalesFrm
                            SerFrm.ShowDialog(Me)
                        End Try

                        Try
                            SerFrm = Nothing
                        Catch ex As Exception
                        End Try
                        Me.Cursor = Cursors.Default

                        ' False means the dialog did not report completion. The whole conversion
                        ' stops, and serials already marked for earlier items are released.
                        If GlobalS.DoneFlag = False Then
                            'added multilanguage support
                            If GlobalS.LanguageFlag = 0 Then
                                Response = MsgBox("This Item is serialized and you Cancelled the selection" & vbCr & "Please Select a Different Item", MsgBoxStyle.Critical, "Cannot Process this Item")
                            End If
                            If GlobalS.LanguageFlag = 1 Then
                                Response = MsgBox("Este Tema es Serializada Y Usted Cancelada la selección" & vbCr & "Por favor, selecciona un tema diferente", MsgBoxStyle.Critical, "Este proceso no puede Tema")
                            End If
                            For Each SNumber In IssuedSerials
                                SerialNumInfo.MarkAsNOTIssued(SNumber(0), SNumber(1))
                            Next
                            ProgressBar1.Visible = False
                            Exit Sub
                        Else
                            ProposalRS.Tables("Proposal").Rows(z - 1).BeginEdit()

                            ' Only runs when the list holds serials after the dialog; with an
                            ' empty list the row keeps its SerialNumber value and nothing is
                            ' marked.
                            If SerialNumberLst.Items.Count > 0 Then
                                For Serial = 1 To SerialNumberLst.Items.Count
                                    ' Serials are joined with ":" onto any existing value, e.g. an
                                    ' empty field and picks "A1" then "B2" give "A1:B2".
                                    If Not GlobalS.CheckNull(ProposalRS.Tables("Proposal").Rows(z - 1).Item("SerialNumber")) Then
                                        ProposalRS.Tables("Proposal").Rows(z - 1).Item("SerialNumber") = ProposalRS.Tables("Proposal").Rows(z - 1).Item("SerialNumber") + ":" + Trim(SerialNumberLst.Items(Serial - 1))
                                    Else
                                        ProposalRS.Tables("Proposal").Rows(z - 1).Item("SerialNumber") = Trim(SerialNumberLst.Items(Serial - 1))
                                    End If
                                    ' Each serial is marked issued here, before the order exists,
                                    ' so a later item's dialog no longer offers it. If a later item
                                    ' fails, the method releases these marks before it exits.
                                    SerialNumInfo.MarkAsIssued(ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum"), SerialNumberLst.Items(Serial - 1))
                                    IssuedSerials.Add(New String() {ProposalRS.Tables("Proposal").Rows(z - 1).Item("StockNum"), SerialNumberLst.Items(Serial - 1)})
                                Next

                            End If

                            ProposalRS.Tables("Proposal").Rows(z - 1).EndEdit()

                            ' AcceptChanges commits the edits in the in-memory DataSet and leaves
                            ' every row marked Unchanged before the set is passed to
                            ' CreateSalesOrder1.
                            ProposalRS.Tables("Proposal").AcceptChanges()

                        End If

                    End If
                End If
            Next z

            ' The serial path ends with the same creation steps as the end of the method, but uses
            ' rows that now carry serial numbers.
            ProposalInfoClass.CreateSalesOrder1(ProposalRS, SONum, ProgressBar1, WarehouseCmb.Text, CustomerOrderTxt.Text)

            ' Links the source proposal SelSONum to the new order number SONum after the order has
            ' been created.
            ProposalInfoClass.MarkSalesOrderCreated(SelSONum, SONum)
            SalesOrderFrame.Visible = True
            SalesOrderNumberLbl.Text = SONum
            ProgressBar1.Visible = False
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The path taken when no serial selection is needed, either because serialized inventory
        ' is off or because sales orders do not reduce stock.
        ProposalInfoClass.CreateSalesOrder1(ProposalRS, SONum, ProgressBar1, WarehouseCmb.Text, CustomerOrderTxt.Text)

        ProposalInfoClass.MarkSalesOrderCreated(SelSONum, SONum)
        SalesOrderFrame.Visible = True
        SalesOrderNumberLbl.Text = SONum
        ProgressBar1.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Checking one per page forces barcode pictures on, and the handler below turns one per page
    ''' off when pictures are cleared, so one per page is never left on without pictures.
    ''' </summary>
    Private Sub OnePerPageOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OnePerPageOpt.CheckedChanged
        If OnePerPageOpt.Checked = True Then
            IncludeBarcodePicturesChk.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The two handlers do not loop: each change one makes raises the other in a state where that
    ''' handler does nothing.
    ''' </summary>
    Private Sub IncludeBarcodePicturesChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IncludeBarcodePicturesChk.CheckedChanged
        If IncludeBarcodePicturesChk.Checked = False Then
            OnePerPageOpt.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Exchanges data with CommentPopupFrm only through GlobalS fields, which are set before the
    ''' dialog opens and read after it closes.
    ''' </summary>
    Private Sub CommentPopupCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommentPopupCmd.Click
        Dim Frm As CommentPopupFrm

        ' The popup gets 1 when the comments are editable and 2 when they are read-only.
        If CommentsRTxt.ReadOnly = False Then
            GlobalS.GlobalPurchaseReportDateRangeOpt = 1
        End If
        If CommentsRTxt.ReadOnly = True Then
            GlobalS.GlobalPurchaseReportDateRangeOpt = 2
        End If
        ' The current text goes out in SampleFrameDisplayInfo and comes back through the same
        ' field, unless the popup sets CancelFlag. GlobalBuildOrderNum tells the popup the text
        ' belongs to a proposal.
        GlobalS.SampleFrameDisplayInfo = CommentsRTxt.Text
        GlobalS.GlobalBuildOrderNum = "Proposal"
        GlobalS.CancelFlag = False

        Frm = New CommentPopupFrm

        Me.Cursor = Cursors.WaitCursor
        Try
            Frm.ShowDialog()
        Catch ex2 As Exception
            ' On any exception from the first ShowDialog, a new form is built and shown once more.
            Frm = New CommentPopupFrm
            Frm.ShowDialog()
        End Try

        Try
            Frm = Nothing
        Catch ex As Exception
        End Try

        Me.Cursor = Cursors.Default
        ' CancelFlag is cleared again, so the next caller starts from False, and the text box
        ' keeps its old text.
        If GlobalS.CancelFlag = True Then
            GlobalS.CancelFlag = False
            Exit Sub
        Else
            CommentsRTxt.Text = GlobalS.SampleFrameDisplayInfo
        End If

    End Sub
End Class
