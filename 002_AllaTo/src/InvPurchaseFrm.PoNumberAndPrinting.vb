' Handles the purchase-order screen's PO number field and list, printing and the quantity and
' product-root inputs. Picking a PO in the list loads its lines and picture. Leaving the PO number
' field cleans its characters and checks for duplicates. Both print buttons collect data with
' LoadPrintPo and then pass it to a PrintPortrait form through the shared PrintDt and
' PrintReportName. A "Done" or "Completo" caption on NewCmd, AddCmd or EditCmd marks the form as
' being in that entry mode.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form
    ' NEW DEFINES FOR VIC

    Private Sub PONumLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PoNumLst.SelectedIndexChanged

        ' DoNotExecFlag lets other code fill or select in the list without this handler reloading
        ' the PO.
        If DoNotExecFlag = True Then

            Exit Sub

        End If

        Dim LclPoInfoDs As DataSet

        Dim LclPoInfoInst As New VIC.PurchaseInfo
        If DefInstance.IsInitializing = True Then Exit Sub
        Dim AryRowCnt As Integer, PoRowCnt As Integer
        Dim objPicBoxForm As PictureBox
        ' In the stock, manufacturer and part-name search modes, each list entry matches the PoDDS
        ' "Purchase" row at the same index. That row gives the picture's stock number, and the
        ' index goes straight to DisplayPo.
        If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Or PartNameOpt.Checked = True Then
            PictureFilename = Trim(CStr(PoDDS.Tables("Purchase").Rows(PoNumLst.SelectedIndex).Item("StockNum")))

            ' The picture box goes through a local variable and is assigned back, so whatever
            ' FindImage leaves in that variable becomes Picture1.
            objPicBoxForm = Picture1
            Image.FindImage(objPicBoxForm, PictureFilename)
            Picture1 = objPicBoxForm

            Call DisplayPo(PoNumLst.SelectedIndex)

        End If


        ' In the buyer and supplier modes the list holds PO numbers, so every line of the chosen
        ' PO is fetched by its "PONum".
        If BuyerOpt.Checked = True Or SupplierNameOpt.Checked = True Or SupplierNameOpenPoOpt.Checked = True Then

            StockNumLst.Items.Clear()

            LclPoInfoDs = LclPoInfoInst.GetPurchaseInfo(PoNumLst.SelectedItem, "PONum", "")

            PoRowCnt = LclPoInfoDs.Tables("Purchase").Rows.Count
            ' ReDim sizes the array to PoRowCnt + 1 slots. Only indexes 0 to PoRowCnt - 1 are
            ' filled, in the same order as StockNumLst, so a list index maps to that line's
            ' AutoNumber key.
            ReDim StockNumAry(PoRowCnt)

            For AryRowCnt = 1 To PoRowCnt
                StockNumAry(AryRowCnt - 1) = LclPoInfoDs.Tables("Purchase").Rows(AryRowCnt - 1).Item("AutoNumber")
                StockNumLst.Items.Add(LclPoInfoDs.Tables("Purchase").Rows(AryRowCnt - 1).Item("StockNum"))
            Next

            ' The first line of the PO is selected. Its picture and details are shown below.
            StockNumLst.SelectedIndex = 0

            ' DoNotExecFlag is cleared only after the stock list has been refilled and selected.
            DoNotExecFlag = False

            PictureFilename = Trim(CStr(LclPoInfoDs.Tables("Purchase").Rows(0).Item("StockNum")))

            objPicBoxForm = Picture1
            Image.FindImage(objPicBoxForm, PictureFilename)
            Picture1 = objPicBoxForm


            ' The first line is displayed by its AutoNumber key, not by list position.
            Call DisplayPo_AutoNumber(StockNumAry(0))

        End If

    End Sub

    Private Sub PONumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PoNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' A space is always allowed. Any other key for which CheckAndFixSQLChar returns 32 is
        ' swallowed, so the character never reaches the text box.
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub PONumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PoNumTxt.Leave
        Dim Results As Microsoft.VisualBasic.MsgBoxResult

        'Validation of Item Number - To Detect Duplicates
        Dim LclCheckDupPOInfoInst As New VIC.PurchaseInfo
        ' This Code Fixes Replacement of
        ' All Illegal Characters with Spaces for Access Text in SQL
        Dim tempstring As String
        Dim StringIndexNdx As Integer
        tempstring = ""
        ' Each character is replaced by CheckAndFixSQLChar1's result. This also catches text that
        ' was pasted in and never passed through the KeyPress filter.
        For StringIndexNdx = 1 To Len(PoNumTxt.Text)
            tempstring = tempstring & CheckAndFixSQLChar1(Mid(PoNumTxt.Text, StringIndexNdx, 1))
        Next StringIndexNdx
        PoNumTxt.Text = tempstring
        ' The duplicate check for a new PO runs only while New is in progress and PO numbers are
        ' typed by hand (AutoPoNum = 0).
        If AutoPoNum = 0 And (NewCmd.Text = "Done" Or NewCmd.Text = "Completo") Then

            If LclCheckDupPOInfoInst.CheckForDupPONum(PoNumTxt.Text) = True Then
                ' LanguageFlag 0 shows English text and 1 shows Spanish.
                If LanguageFlag = 0 Then
                    Results = MsgBox("Duplicate Purchase Order Number", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Please Change")
                End If

                If LanguageFlag = 1 Then
                    Results = MsgBox("Duplicar el número de orden de compra", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Por favor, Cambio")
                End If


                ' Focus goes back to the field so the user can change the number, but the text is
                ' left as it is.
                PoNumTxt.Focus()

            End If

        End If

        ' When editing, the check runs only if the number differs from TmpPONumTxt, ignoring case.
        ' Changing "po100" to "PO100" is therefore not treated as a duplicate of itself.
        If (EditCmd.Text = "Done" Or EditCmd.Text = "Completo") And (UCase(PoNumTxt.Text) <> UCase(TmpPONumTxt)) Then
            If LclCheckDupPOInfoInst.CheckForDupPONum(PoNumTxt.Text) = True Then

                If LanguageFlag = 0 Then
                    Results = MsgBox("Duplicate Purchase Order Number", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Please Change")
                End If

                If LanguageFlag = 1 Then
                    Results = MsgBox("Duplicar el número de orden de compra", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Por favor, Cambio")
                End If

                PoNumTxt.Focus()

            End If
        End If
    End Sub


    Private Sub PrintPOCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintPOCmd.Click

        ' A cancelled PO is blocked. With either language setting the handler exits before
        ' anything is printed.
        If CancelLbl.Visible = True Then 'Don't Show Cancelled PO

            Dim Results As MsgBoxResult
            If LanguageFlag = 0 Then

                Results = MsgBox("This Purchase Order is CANCELLED", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Cannot Print This Purchase Order")
            End If

            If LanguageFlag = 1 Then

                Results = MsgBox("Esta orden de compra se cancela", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "No se puede imprimir esta orden de compra")

                Exit Sub
            End If

            Exit Sub

        End If

        ' Nothing is printed unless the PO number box or the PO list is showing.
        If PoNumTxt.Visible = False And PoNumLst.Visible = False Then
            Exit Sub
        End If
        ' The buttons stay disabled while LoadPrintPo builds PrintPoDt, so a second click cannot
        ' start another print.
        PrintPOCmd.Enabled = False
        EmailPoCmd.Enabled = False
        PrintPoRecvCmd.Enabled = False
        ButtonFrame.Enabled = False


        LoadPrintPo()

        Dim PrintPoForm As New PrintPortrait
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        PrintPOCmd.Enabled = False
        PrintPoRecvCmd.Enabled = False
        ButtonFrame.Enabled = False
        EmailPoCmd.Enabled = False


        ' DonationModeFlag 1 selects the donation layout; any other value uses the sales-tax
        ' layout.
        If DonationModeFlag = 1 Then
            PrintReportName = "purchrptdonation.rpt"

        Else
            PrintReportName = "purchrptsalestax.rpt"

        End If
        ' PrintDt and PrintReportName must be set before Show, because PrintPortrait is given no
        ' other input.
        PrintDt = PrintPoDt
        PrintPoForm.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        PrintPOCmd.Enabled = True
        PrintPoRecvCmd.Enabled = True
        ButtonFrame.Enabled = True
        EmailPoCmd.Enabled = True


    End Sub

    ''' <summary>
    ''' This follows the same steps as PrintPOCmd_Click but picks the receiving report layouts.
    ''' </summary>
    Private Sub PrintPoRecvCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintPoRecvCmd.Click
        If CancelLbl.Visible = True Then 'Don't Show Cancelled PO

            Dim Results As MsgBoxResult
            If LanguageFlag = 0 Then

                Results = MsgBox("This Purchase Order is CANCELLED", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Cannot Email This Purchase Order")
            End If

            If LanguageFlag = 1 Then

                Results = MsgBox("Esta orden de compra se cancela", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "No se puede Email esta orden de compra")

                Exit Sub
            End If

            Exit Sub

        End If
        If PoNumTxt.Visible = False And PoNumLst.Visible = False Then
            Exit Sub
        End If
        PrintPOCmd.Enabled = False
        EmailPoCmd.Enabled = False
        PrintPoRecvCmd.Enabled = False
        ButtonFrame.Enabled = False


        LoadPrintPo()
        Dim PrintPoForm As New PrintPortrait
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        PrintPOCmd.Enabled = False
        PrintPoRecvCmd.Enabled = False
        ButtonFrame.Enabled = False
        EmailPoCmd.Enabled = False

        If DonationModeFlag = 1 Then
            PrintReportName = "purchrptdonation1.rpt"

        Else
            PrintReportName = "purchrpt1SalesTax.rpt"

        End If
        PrintDt = PrintPoDt
        PrintPoForm.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        PrintPOCmd.Enabled = True
        PrintPoRecvCmd.Enabled = True
        ButtonFrame.Enabled = True
        EmailPoCmd.Enabled = True
    End Sub

    Private Sub ProductRootNum_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProductRootNum.Leave
        Dim InvInfoDs As DataSet
        Dim InvInfoInst As New VIC.InventoryInfo
        ' The extended description is filled only in New, Add or Edit mode and only when
        ' WebShoppingCartFlag is 1.
        If ((NewCmd.Text = "Done" Or NewCmd.Text = "Completo") Or (AddCmd.Text = "Done" Or AddCmd.Text = "Completo") Or (EditCmd.Text = "Done" Or EditCmd.Text = "Completo")) AndAlso WebShoppingCartFlag = 1 Then
            InvInfoDs = InvInfoInst.GetInventoryRootNumInfo(Trim(ProductRootNum.Text))
            ' Only the first matching inventory row is used. If no row matches, the current text
            ' is kept, and a null description clears the field.
            If InvInfoDs.Tables("Inventory").Rows.Count > 0 Then

                If CheckNull(InvInfoDs.Tables("Inventory").Rows(0).Item("ExtenedDescription")) = False Then
                    ExtenedDescriptiontTxt.Text = InvInfoDs.Tables("Inventory").Rows(0).Item("ExtenedDescription")
                Else
                    ExtenedDescriptiontTxt.Text = ""
                End If

            End If
        End If


    End Sub

    Private Sub QtyTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Enter
        ' SelectionStart is left unchanged, so this selects the trimmed text only when the caret
        ' is at the start.
        QtyTxt.SelectionLength = Len(Trim(QtyTxt.Text))
    End Sub

    Private Sub QtyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles QtyTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Pressing Enter moves on to the unit cost field.
        If KeyAscii = 13 Then 'The Return or Enter Key
            UnitCostTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub QtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Leave
        Dim UnitCost As Single
        Dim TotalCost As Single
        ' Text that is not numeric or is blank becomes "0", so CInt below cannot fail.
        If IsNumeric(QtyTxt.Text) = False Then
            QtyTxt.Text = "0"
        End If
        If Len(Trim(QtyTxt.Text)) = 0 Then
            QtyTxt.Text = "0"
        End If

        ' CInt rounds to the nearest whole number, with halves going to the even number: "2.5"
        ' becomes 2 and "3.5" becomes 4.
        QtyTxt.Text = CInt(QtyTxt.Text)
        ' A non-numeric unit cost is reset to zero, with the number of decimals set by
        ' UnitCostDecimalPlaces (2, 3 or 4). Any other setting leaves the text unchanged.
        If IsNumeric(UnitCostTxt.Text) = False Then
            If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
            If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
            If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"

        End If
        ' The total is recalculated only for a positive unit cost. For example, 3 × 1.25 shows
        ' "3.75". At zero, the previous total stays in TotalCostTxt.
        If Val(UnitCostTxt.Text) > 0.0 Then
            UnitCost = CSng(UnitCostTxt.Text)
            TotalCost = UnitCost * CInt(QtyTxt.Text)
            TotalCostTxt.Text = VB6.Format(TotalCost, "###########0.00")
        End If
    End Sub

End Class
