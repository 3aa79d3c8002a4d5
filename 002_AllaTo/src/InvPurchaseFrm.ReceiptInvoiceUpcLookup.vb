' Handles purchase-order form actions for viewing receipt details, editing an invoice number with
' a paid-in-full flag, and filling a part description from a web UPC lookup. Button captions
' double as mode state. The invoice button's text switches between an edit caption and
' "Done"/"Completo", and the lookup handlers act only while the New, Add or Edit button shows
' "Done" or "Completo". A Ctrl+click on a field label passes that field's code to GetWebUpcCode,
' which downloads the page and slices out the description. CheckWebUpcDescription then cleans that
' text before it goes into the description box. GetWebUpcCode keeps LastUPC and LastUPCDescription
' across calls to detect a repeated answer.
Imports AllaTo.GlobalS
Imports System.Net
Imports System.Text
Imports System.IO

Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the purchase order's AutoNumber according to the active search option, fetches its
    ''' receiving details into GlobalMessage and opens the message dialog only when that text is not
    ''' blank. If no listed option is checked, PoNum stays 0 and is still passed on.
    ''' </summary>
    Private Sub RecvDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecvDetails.Click
        Dim Inputs209 As New PRIDANIA.PurchaseInfo, MessageFORM As New MessageFrm, PoNum As Integer

        ' For these options the PO list is StockNumLst, whose selected index lines up with the
        ' rows of the "Purchase" table.
        If PoNumOpt.Checked = True Or ManfNameOpt.Checked = True Or AllOpenPOOpt.Checked = True Or SupplierNameOpenPoOpt.Checked = True Then
            PoNum = PoDDS.Tables("Purchase").Rows(StockNumLst.SelectedIndex)("AutoNumber")
        End If

        ' For part-based searches the POs appear in PoNumLst instead, so its index selects the
        ' Purchase row.
        If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Or PartNameOpt.Checked = True Then
            PoNum = PoDDS.Tables("Purchase").Rows(PoNumLst.SelectedIndex)("AutoNumber")
        End If

        ' Buyer searches keep PO numbers in StockNumAry, indexed in step with StockNumLst rather
        ' than read from the table.
        If BuyerOpt.Checked = True Then
            PoNum = StockNumAry(StockNumLst.SelectedIndex)
        End If

        GlobalMessage = Inputs209.GetPurchaseReceiveDetails(PoNum)

        If Len(Trim(GlobalMessage)) > 0 Then
            Me.Cursor = Cursors.WaitCursor
            ' If showing the dialog throws, a fresh MessageFrm instance is created and shown once
            ' more.
            Try
                MessageFORM.ShowDialog()
            Catch ex As Exception
                MessageFORM = New MessageFrm
                MessageFORM.ShowDialog()
            End Try
            Try
                MessageFORM = Nothing
            Catch ex As Exception

            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Two-step toggle keyed on the button caption. The first click asks for the system password
    ''' and unlocks the invoice field. The second click ("Done"/"Completo") restores the other
    ''' commands and saves the invoice number and paid flag.
    ''' </summary>
    Private Sub AddEditInvoiceNumCmd_Click(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles AddEditInvoiceNumCmd.Click
        Dim Inputs181 As New PRIDANIA.PurchaseInfo, Inputs182 As New SystemPasswordFrm, MsgBoxResults As MsgBoxResult
        Dim Ponum As String

        ' The PO number comes from whichever of the list or the text box is visible.
        If PoNumLst.Visible = True Then
            Ponum = PoNumLst.Text
        Else
            Ponum = PoNumTxt.Text
        End If

        ' Both language captions are checked so the mode test works whichever language is active.
        ' LanguageFlag 0 selects English text and 1 selects Spanish.
        If AddEditInvoiceNumCmd.Text = "Add / Edit Invoice #" Or AddEditInvoiceNumCmd.Text = "Editar Factura #" Then
            Me.Cursor = Cursors.WaitCursor
            Try
                Inputs182.ShowDialog()
            Catch ex As Exception
                Inputs182 = New SystemPasswordFrm
                Inputs182.ShowDialog()
            End Try
            Try
                Inputs182 = Nothing
            Catch ex As Exception

            End Try
            Me.Cursor = Cursors.Default
            ' The comparison ignores case. On a match, every other editing and search control is
            ' disabled so the PO cannot change while its invoice is edited.
            If UCase(SystemPasswordEntered) = UCase(SP) Then
                If LanguageFlag = 0 Then AddEditInvoiceNumCmd.Text = "Done"
                If LanguageFlag = 1 Then AddEditInvoiceNumCmd.Text = "Completo"
                NewCmd.Enabled = False
                Add2ndSourceCmd.Enabled = False
                EditCmd.Enabled = False
                DelCmd.Enabled = False
                AddCmd.Enabled = False
                ReceiveCmd.Enabled = False
                ReturnToVendorCmd.Enabled = False
                CancelCurrentCmd.Enabled = False
                SearchLst.Enabled = False
                EnterTxt.Enabled = False
                SearchByFrame.Enabled = False
                InvoiceNumTxt.ReadOnly = False
                DeletePurchaseOrderCmd.Enabled = False
                InvoiceNumTxt.BackColor = Color.LightYellow
                PaidInFullChk.Enabled = True
            Else
                ' A "Cancel" result leaves silently, and any other wrong entry shows a message;
                ' both leave the button in edit mode.
                If SystemPasswordEntered = "Cancel" Then Exit Sub
                If LanguageFlag = 0 Then MsgBoxResults = MsgBox("Incorrect System Password", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "No Action Taken")
                If LanguageFlag = 1 Then MsgBoxResults = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Información Incorrecta")
                Exit Sub
            End If
        Else
            ' The paid-in-full flag is refused while any line item is still open, and the form
            ' then stays in edit mode. The message tells the user that receiving a quantity of 0
            ' closes a line.
            If AddEditInvoiceNumCmd.Text = "Done" Or AddEditInvoiceNumCmd.Text = "Completo" Then
                If PaidInFullChk.Checked = True Then
                    If Inputs181.CheckForAllLineItemsClosed(Ponum) = False Then
                        If LanguageFlag = 0 Then MsgBoxResults = MsgBox("All Line Items Are NOT Closed" & vbCr & "You may Receive 0 (zero) Quantity to Close the Line Item", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cannot Mark Paid in full")
                        If LanguageFlag = 1 Then MsgBoxResults = MsgBox("Todas las partidas no están cerrados" & vbCr & "Usted Puede Recibe en 0 (cero) Cantidad a cerca de la Línea Tema", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "No se puede marcar esta pagada en su totalidad")
                        Exit Sub
                    End If
                End If

                If LanguageFlag = 0 Then AddEditInvoiceNumCmd.Text = "Add / Edit Invoice #"
                If LanguageFlag = 1 Then AddEditInvoiceNumCmd.Text = "Editar Factura #"
                ' Users without the system password get each button's Enabled state from their
                ' rights row (row 0 of "Passwords"); otherwise every command is re-enabled.
                If UCase(GlobalPassword) <> SP Then
                    NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew")
                    Add2ndSourceCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew")
                    AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseAddLineItem")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseEditLineItem")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                    ReceiveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem")
                    ReturnToVendorCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem")
                    AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseCancelPo")
                    DeletePurchaseOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                    EmailPoCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("BOEmailPurchase")
                Else
                    NewCmd.Enabled = True
                    EditCmd.Enabled = True
                    AddCmd.Enabled = True
                    DelCmd.Enabled = True
                    ReceiveCmd.Enabled = True
                    ReturnToVendorCmd.Enabled = True
                    Add2ndSourceCmd.Enabled = True
                    AddEditInvoiceNumCmd.Enabled = True
                    DeletePurchaseOrderCmd.Enabled = True
                    EmailPoCmd.Enabled = True
                End If
                SearchLst.Enabled = True
                EnterTxt.Enabled = True
                SearchByFrame.Enabled = True
                InvoiceNumTxt.ReadOnly = True
                InvoiceNumTxt.BackColor = SystemColors.Window
                PaidInFullChk.Enabled = False
                ' Saves only after the controls are restored. The panel colour then shows paid
                ' (green) or unpaid (gray).
                Inputs181.AddEditInvoiceNum(Ponum, InvoiceNumTxt.Text, PaidInFullChk)
                If PaidInFullChk.Checked = True Then
                    InvoiceNumLbl.BackColor = Color.MediumSeaGreen
                    InvoicePanel.BackColor = Color.MediumSeaGreen
                    PaidInfullLbl.BackColor = Color.MediumSeaGreen
                    PaidInFullChk.BackColor = Color.MediumSeaGreen
                Else
                    InvoiceNumLbl.BackColor = Color.DarkGray
                    InvoicePanel.BackColor = Color.DarkGray
                    PaidInfullLbl.BackColor = Color.DarkGray
                    PaidInFullChk.BackColor = Color.DarkGray
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the text one character at a time through CheckAndFixSQLChar. It then drops the
    ''' first "( )" and trims, so "Cola ( ) Can" becomes "Cola  Can". On Error Resume Next makes any
    ''' failing step skip silently instead of raising.
    ''' </summary>
    Public Function CheckWebUpcDescription(ByVal Description As String) As String
        On Error Resume Next
        Dim I As Integer, Pos As Integer

        CheckWebUpcDescription = ""
        ' The loop bound comes from the trimmed length but reads the untrimmed string from
        ' position 1.
        For I = 1 To Len(Trim(Description))
            CheckWebUpcDescription = CheckWebUpcDescription & Chr(CheckAndFixSQLChar(Asc(Mid(Description, I, 1))))
        Next I

        CheckWebUpcDescription = Trim(CheckWebUpcDescription)
        Pos = InStr(CheckWebUpcDescription, "( )")
        If Pos > 0 Then
            CheckWebUpcDescription = Strings.Left(CheckWebUpcDescription, Pos - 1) & Mid(CheckWebUpcDescription, Pos + 3, Len(CheckWebUpcDescription))
        End If
        ' Only the first "&amp;" is turned back into "&", e.g. "A &amp; B" becomes "A & B".
        Pos = InStr(CheckWebUpcDescription, "&amp;")
        If Pos > 0 Then
            CheckWebUpcDescription = Strings.Left(CheckWebUpcDescription, Pos - 1) & "&" & Mid(CheckWebUpcDescription, Pos + 5, Len(CheckWebUpcDescription))
        End If
        CheckWebUpcDescription = Trim(CheckWebUpcDescription)
        On Error GoTo 0
    End Function

    ''' <summary>
    ''' Fetches the lookup page for the given code and returns the text between a fixed offset after
    ''' the first "Description" and the next "&lt;/td&gt;". A failed download or a missing
    ''' "&lt;/td&gt;" yields "(UNKNOWN)".
    ''' </summary>
    Public Function GetWebUpcCode(ByVal UpcCode As String) As String
        Dim Client As New WebClient, Delimited As String, Buffer As Stream, CheckCount As Integer
        Dim ClientReader As StreamReader, WebPageString As String, WebPageStringBuilder As StringBuilder
        Dim UPCTempDescription As String, Dex As Integer, EndDex As Integer, CheckUPCTempDescription As String

Start:
        Client.Headers.Add("user-agent", "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR 1.0.3705;)")
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Any network or read error goes straight to the catch, which disposes the client,
            ' resets the cursor and returns "(UNKNOWN)"; Finally still closes the stream and
            ' reader.
            Buffer = Client.OpenRead("http://www.upcdatabase.com/item.pl?upc=" & UpcCode & "")
            ClientReader = New StreamReader(Buffer)
            WebPageString = ClientReader.ReadToEnd()
        Catch ex As Exception
            Client.Dispose()
            Me.Cursor = Cursors.Default
            Return "(UNKNOWN)"
        Finally
            If Buffer IsNot Nothing Then Buffer.Close()
            If ClientReader IsNot Nothing Then ClientReader.Close()
        End Try
        Console.WriteLine(WebPageString)
        WebPageStringBuilder = New StringBuilder(WebPageString)

        UPCTempDescription = WebPageStringBuilder.ToString
        ' The slice starts 29 characters after the match and spans at most 500 characters. If
        ' "Description" is absent, InStr gives 0 and the slice starts at character 29.
        Dex = InStr(UPCTempDescription, "Description")
        Dex = Dex + 29
        CheckUPCTempDescription = Mid(UPCTempDescription, Dex, 500)
        EndDex = InStr(CheckUPCTempDescription, "</td>", CompareMethod.Binary)

        ' If "</td>" is not found, EndDex is 0 and Left receives -1. That throws, and the catch
        ' turns it into "(UNKNOWN)".
        Try
            Delimited = Strings.Left(CheckUPCTempDescription, EndDex - 1)
        Catch
            Delimited = "(UNKNOWN)"
        End Try

        ' A description identical to the previous one, returned for a different code, is treated
        ' as stale and the page is fetched again. On the tenth repeat the method gives up with
        ' "(UNKNOWN)".
        If Delimited = LastUPCDescription And LastUPC <> UpcCode Then
            CheckCount += 1
            If CheckCount = 10 Then
                Client.Dispose()
                Me.Cursor = Cursors.Default
                Return "(UNKNOWN)"
            End If
            GoTo Start
        End If
        ' Records this code and description so the next call can detect a repeat.
        GetWebUpcCode = Delimited
        LastUPCDescription = Delimited
        LastUPC = UpcCode
        Client.Dispose()
        Me.Cursor = Cursors.Default
        Return (Delimited)

    End Function

    ''' <summary>
    ''' Ctrl+click on the label looks up the supplier's internal part number while a New, Add or
    ''' Edit is in progress. Only a non-blank, non-"(UNKNOWN)" result replaces the part description.
    ''' </summary>
    Private Sub SupplierInternalPartNumberLbl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SupplierInternalPartNumberLbl.MouseDown
        Dim Description As String, WebCodeScanned As String
        If Control.ModifierKeys = Keys.Control Then
            If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Or _
            EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
                WebCodeScanned = GetWebUpcCode(VendorInternalPartNumTxt.Text)
                If UCase(WebCodeScanned) <> "(UNKNOWN)" And Len(Trim(WebCodeScanned)) > 0 Then
                    Description = CheckWebUpcDescription(WebCodeScanned)
                    PartDescriptionTxt.Text = Description
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the supplier label, but keyed on the manufacturer part number combo text.
    ''' </summary>
    Private Sub ManfPartNumLbl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ManfPartNumLbl.MouseDown
        Dim Description As String, WebCodeScanned As String
        If Control.ModifierKeys = Keys.Control Then
            If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Or _
                EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
                WebCodeScanned = GetWebUpcCode(ManfPartNumCmb.Text)
                If UCase(WebCodeScanned) <> "(UNKNOWN)" And Len(Trim(WebCodeScanned)) > 0 Then
                    Description = CheckWebUpcDescription(WebCodeScanned)
                    PartDescriptionTxt.Text = Description
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup, keyed on the stock number text.
    ''' </summary>
    Private Sub StockNumLbl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StockNumLbl.MouseDown
        Dim Description As String, WebCodeScanned As String
        If Control.ModifierKeys = Keys.Control Then
            If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Or _
            EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
                WebCodeScanned = GetWebUpcCode(StockNumTxt.Text)
                If UCase(WebCodeScanned) <> "(UNKNOWN)" And Len(Trim(WebCodeScanned)) > 0 Then
                    Description = CheckWebUpcDescription(WebCodeScanned)
                    PartDescriptionTxt.Text = Description
                End If
            End If
        End If
    End Sub

End Class
