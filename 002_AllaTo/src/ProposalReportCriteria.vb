' Lets the user pick one filter and an optional date condition for a proposal report, then saves
' the choice in shared global variables and closes. On load, the buyer and customer pickers are
' filled from employee and customer data, and a previous buyer or customer choice is read back
' from the same globals. Each option's CheckedChanged handler shows only the input that option
' needs: the number box, the buyer list or the customer list. Each date option's handler shows the
' start date, the end date and the "thru" label as that option needs. The Select button checks the
' active input, builds an English or Spanish summary string from LanguageFlag, and stores the
' option codes and raw inputs. While the stock-number option is on, each key typed in the number
' box also looks up a picture for the text as it will read.
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Windows.Forms
Imports AllaTo.PRIDANIA
Imports AllaTo.BrinoLinConRep

Public Class ProposalReportCriteria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used only by the number box's key handler to find and show a picture in Picture1 for the
    ''' stock number as it is typed.
    ''' </summary>
    Dim Image As New ViewImage
    Dim SearchDs As DataSet
    Dim SearchDs_4 As DataSet

    ''' <summary>
    ''' Fills both pickers, then restores an earlier choice from the globals. A customer name is
    ''' restored only when the last report used option 2, and a buyer only when it used option 10.
    ''' For example, if the last run was option 10 with buyer "Smith", BuyerCmb starts with "Smith"
    ''' and CustomerNameCmb starts empty.
    ''' </summary>
    Private Sub ProposalReportCriteria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WareHouse As New WareHouseInfo
        Dim Employee As New EmployeeInfo
        Dim Customer As New CustomerInfo
        Dim CostCodes As New CostCodesInfo
        Dim EmployeeDs As DataSet
        EmployeeDs = Employee.GetInfo


        BuyerCmb.Items.Clear()


        ' The loop runs from 1 to the row count and reads row i - 1, so the zero-based rows are
        ' added in table order; an empty table adds nothing.
        Dim i As Integer
        Dim nt As Integer
        nt = EmployeeDs.Tables("Employee").Rows.Count
        For i = 1 To nt
            BuyerCmb.Items.Add(EmployeeDs.Tables("Employee").Rows(i - 1).Item("Name"))
        Next i

        ' The EmployeeDs variable is reused here to hold the customer data set, which is read from
        ' its "Customer" table.
        EmployeeDs = Customer.GetAllCustomerInfo
        CustomerNameCmb.Items.Clear()
        Dim j As Integer
        Dim CustomerNameCount As Integer
        CustomerNameCount = EmployeeDs.Tables("Customer").Rows.Count

        For j = 1 To CustomerNameCount
            CustomerNameCmb.Items.Add(EmployeeDs.Tables("Customer").Rows(j - 1).Item("CustomerName"))
        Next j

        ' Len(Trim(...)) > 0 skips a saved name that is empty or only spaces, so the combo is not
        ' given blank text.
        If GlobalPurchaseReportOpt = 2 And Len(Trim(GlobalPurchaseReportSupplier)) > 0 Then
            CustomerNameCmb.Text = GlobalPurchaseReportSupplier
        End If

        If GlobalPurchaseReportOpt = 10 And Len(Trim(GlobalPurchaseReportBuyer)) > 0 Then
            BuyerCmb.Text = GlobalPurchaseReportBuyer
        End If

        ' When no date filter is selected, both pickers are reset to today, so dates hidden from
        ' view still hold defined values when Select saves them.
        If NoDateRangeOpt.Checked = True Then
            StartDateTxt.Value = Today
            EndDateTxt.Value = Today
        End If

    End Sub

    ''' <summary>
    ''' Turns the checked option into a numeric code in GlobalPurchaseReportOpt and a readable
    ''' summary in GlobalPurchaseReportOptStr. It then appends the date condition, saves every raw
    ''' input and closes. Any validation failure exits before the closing block, so the dates, texts
    ''' and date code in the globals keep their earlier values. The option blocks are checked one
    ''' after another, so if more than one were checked, the last one checked here would set the
    ''' final code and summary.
    ''' </summary>
    Private Sub SelectCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCmd.Click
        Dim Inventory As New InventoryInfo
        Dim Answer As MsgBoxResult
        ' This local SearchDs hides the form field of the same name; the field is left untouched.
        Dim SearchDs As DataSet

        ' Stock-number search. A stock number missing from inventory is only a warning: OK goes on
        ' with the report, and Cancel puts focus back in the box and stops.
        If Opt1.Checked = True Then
            SearchDs = Inventory.GetInfo(NumTxt.Text)
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then
                If LanguageFlag = 0 Then
                    Answer = MsgBox("Stock # Not Found in Inventory" + Chr(13) + "Press OK to Continue Sales Search", MsgBoxStyle.OkCancel, "Stock # " + NumTxt.Text + " Not Found")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Número del Inventario No se encuentra en el inventario" + Chr(13) + "Pulse Aceptar para continuar las ventas de búsqueda", MsgBoxStyle.OkCancel, "Número del Inventario " + NumTxt.Text + " No se ha encontrado")
                End If
                If Answer = MsgBoxResult.Cancel Then
                    NumTxt.Focus()
                    Exit Sub
                End If
            End If
            GlobalPurchaseReportOpt = 1
            If LanguageFlag = 0 Then
                GlobalPurchaseReportOptStr = "All Proposal(s)" + " With Stock # { " + NumTxt.Text + " }"
            End If
            If LanguageFlag = 1 Then
                GlobalPurchaseReportOptStr = "Todos Propuesta (s)" + " Con Número del Inventario { " + NumTxt.Text + " }"
            End If
        End If

        ' The code 2 is stored before the name check. If no customer is chosen,
        ' GlobalPurchaseReportOpt stays at 2 while the other globals keep their old values.
        If Opt2.Checked = True Then
            GlobalPurchaseReportOpt = 2
            If Len(Trim(CustomerNameCmb.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    Answer = MsgBox("Please Select Customer Name", MsgBoxStyle.Critical, "Information Required")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Por favor, seleccione el nombre del cliente", MsgBoxStyle.Critical, "Información requirió")
                End If
                CustomerNameCmb.Focus()
                Exit Sub
            End If
            If LanguageFlag = 0 Then
                GlobalPurchaseReportOptStr = "All Proposal(s)" + " With Customer { " + CustomerNameCmb.Text + " }"
            End If
            If LanguageFlag = 1 Then
                GlobalPurchaseReportOptStr = "Todos Propuesta (s)" + " Con el Cliente { " + CustomerNameCmb.Text + " }"
            End If
        End If

        If Opt3.Checked = True Then
            GlobalPurchaseReportOpt = 3
            If LanguageFlag = 0 Then
                GlobalPurchaseReportOptStr = "All Proposal(s)"
            End If
            If LanguageFlag = 1 Then
                GlobalPurchaseReportOptStr = "Todos Propuesta (s)"
            End If
        End If

        ' Option 4 uses the number box as the start of a proposal number. The text is stored as
        ' typed, with no check.
        If Opt4.Checked = True Then
            GlobalPurchaseReportOpt = 4
            If LanguageFlag = 0 Then
                GlobalPurchaseReportOptStr = "All Proposal(s)" + " With Proposal # Starting With { " + NumTxt.Text + " }"
            End If
            If LanguageFlag = 1 Then
                GlobalPurchaseReportOptStr = "Todos Propuesta (s)" + " Con Propuesta # A partir Withl Propuesta (s { " + NumTxt.Text + " }"
            End If
        End If

        ' The code 10 is stored before the sales-person check, as with option 2. This option's
        ' summary is always in English, whatever LanguageFlag is.
        If Opt10.Checked = True Then
            GlobalPurchaseReportOpt = 10
            If Len(Trim(BuyerCmb.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    Answer = MsgBox("Please Select Sales Person", MsgBoxStyle.Critical, "Information Required")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Por favor, elija persona de ventas", MsgBoxStyle.Critical, "Información requirió")
                End If
                BuyerCmb.Focus()
                Exit Sub
            End If
            GlobalPurchaseReportOptStr = "All " + " Proposal(s)" + " From Sales Person { " + BuyerCmb.Text + " }"
        End If


        ' Option 11 uses the number box as the start of a customer order number. No numeric check
        ' is done.
        If Opt11.Checked = True Then
            GlobalPurchaseReportOpt = 11
            If LanguageFlag = 0 Then
                GlobalPurchaseReportOptStr = "All " + " Proposal(s)" + " With " + "Customer Order # Starting With { " + NumTxt.Text + " }"
            End If
            If LanguageFlag = 1 Then
                GlobalPurchaseReportOptStr = "Todos" + " Propuesta (s)" + " Con cliente Orden partir Con # { " + NumTxt.Text + " }"
            End If
        End If

        ' Price options 12 and 13 need IsNumeric to accept the text before their code is stored,
        ' so input such as "abc" leaves every global unchanged. Option 12's summary is always
        ' English.
        If Opt12.Checked = True Then
            If Not IsNumeric(NumTxt.Text) Then
                If LanguageFlag = 0 Then
                    Answer = MsgBox("Please Enter a numeric Value", MsgBoxStyle.Critical, "Information Required")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información requirió")
                End If
                NumTxt.Focus()
                Exit Sub
            End If
            GlobalPurchaseReportOpt = 12
            GlobalPurchaseReportOptStr = "All " + " Proposal(s)" + " With " + " Unit Price > { " + NumTxt.Text + " }"
        End If
        If Opt13.Checked = True Then
            If Not IsNumeric(NumTxt.Text) Then
                If LanguageFlag = 0 Then
                    Answer = MsgBox("Please Enter a numeric Value", MsgBoxStyle.Critical, "Information Required")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información requirió")
                End If
                NumTxt.Focus()
                Exit Sub
            End If
            GlobalPurchaseReportOpt = 13
            If LanguageFlag = 0 Then
                GlobalPurchaseReportOptStr = "All " + " Proposal(s)" + " With " + "Total Price > { " + NumTxt.Text + " }"
            End If
            If LanguageFlag = 1 Then
                GlobalPurchaseReportOptStr = "Todos" + " Propuesta (s)" + " Con " + "Total Precio > { " + NumTxt.Text + " }"
            End If
        End If


        ' The date condition is added to the option summary, using ComputerDateFormat for the
        ' dates. For example, option 3 with "within range" gives "All Proposal(s) And Proposal
        ' Date Between <start> - <end>". The "no date" option adds nothing, and a LanguageFlag
        ' other than 0 or 1 adds no date text.
        If LanguageFlag = 0 Then
            If LessThanOrEqualToOpt.Checked = True Then
                GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " And Proposal Date <= " + Format(StartDateTxt.Value, ComputerDateFormat)
            End If
            If GreaterThanOrEqualToOpt.Checked = True Then
                GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " And Proposal Date >= " + Format(StartDateTxt.Value, ComputerDateFormat)
            End If
            If WithInDateRange.Checked = True Then
                GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " And Proposal Date Between " + Format(StartDateTxt.Value, ComputerDateFormat) + " - " + Format(EndDateTxt.Value, ComputerDateFormat)
            End If
        End If
        If LanguageFlag = 1 Then
            If LessThanOrEqualToOpt.Checked = True Then
                GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " Y la propuesta de fecha <= " + Format(StartDateTxt.Value, ComputerDateFormat)
            End If
            If GreaterThanOrEqualToOpt.Checked = True Then
                GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " Y la propuesta de fecha >= " + Format(StartDateTxt.Value, ComputerDateFormat)
            End If
            If WithInDateRange.Checked = True Then
                GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " Y la propuesta de fecha Entre " + Format(StartDateTxt.Value, ComputerDateFormat) + " - " + Format(EndDateTxt.Value, ComputerDateFormat)
            End If
        End If

        ' The date option becomes a code: 0 for none, 1 for on or before the start date, 2 for on
        ' or after it, and 3 for between start and end. Only the start date is used by codes 1 and
        ' 2.
        If NoDateRangeOpt.Checked = True Then GlobalPurchaseReportDateRangeOpt = 0
        If LessThanOrEqualToOpt.Checked = True Then GlobalPurchaseReportDateRangeOpt = 1
        If GreaterThanOrEqualToOpt.Checked = True Then GlobalPurchaseReportDateRangeOpt = 2
        If WithInDateRange.Checked = True Then GlobalPurchaseReportDateRangeOpt = 3

        ' All raw inputs are saved, including ones hidden for the chosen option. The Load handler
        ' depends on the buyer and customer values here to restore the pickers next time.
        GlobalPurchaseReportBuyer = BuyerCmb.Text
        GlobalPurchaseReportSupplier = CustomerNameCmb.Text
        GlobalPurchaseReportNum = NumTxt.Text
        GlobalPurchaseReportStartDate = StartDateTxt.Value
        GlobalPurchaseReportEndDate = EndDateTxt.Value
        Me.Close()
    End Sub

    ''' <summary>
    ''' The stock-number option shows the number box and hides both combos and the picture. The key
    ''' handler shows the picture again only while this option is checked.
    ''' </summary>
    Private Sub Opt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt1.CheckedChanged
        If Opt1.Checked = True Then
            BuyerCmb.Visible = False
            CustomerNameCmb.Visible = False
            If LanguageFlag = 0 Then
                NumLbl.Text = "Stock #"
                InfoLbl2.Text = "Enter Stock #"
            End If
            If LanguageFlag = 1 Then
                NumLbl.Text = "Número del Inventario"
                InfoLbl2.Text = "Ingresar Número del Inventario"
            End If
            NumTxt.Visible = True
            Picture1.Visible = False
            NumTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The customer option shows only the customer list and clears the number label, so SelectCmd
    ''' reads CustomerNameCmb for this choice.
    ''' </summary>
    Private Sub Opt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt2.CheckedChanged
        If Opt2.Checked = True Then
            BuyerCmb.Visible = False
            CustomerNameCmb.Visible = True
            NumLbl.Text = ""
            NumTxt.Visible = False
            Picture1.Visible = False
            If LanguageFlag = 0 Then
                InfoLbl2.Text = "Select Supplier Name"
            End If
            If LanguageFlag = 1 Then
                InfoLbl2.Text = "Seleccione el nombre de Proveedores"
            End If
            CustomerNameCmb.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' "All proposals" needs no input, so every input control and the hint are hidden or cleared.
    ''' </summary>
    Private Sub Opt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt3.CheckedChanged
        If Opt3.Checked = True Then
            BuyerCmb.Visible = False
            CustomerNameCmb.Visible = False
            NumLbl.Text = ""
            NumTxt.Visible = False
            Picture1.Visible = False
            InfoLbl2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The proposal-number prefix option shows the number box with prefix labels and focuses it.
    ''' </summary>
    Private Sub Opt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt4.CheckedChanged
        If Opt4.Checked = True Then
            BuyerCmb.Visible = False
            CustomerNameCmb.Visible = False
            If LanguageFlag = 0 Then
                NumLbl.Text = "P.O. # Prefix"
                InfoLbl2.Text = "Enter Beginning of P.O. #"
            End If
            If LanguageFlag = 1 Then
                NumLbl.Text = "P.O. # Prefijo"
                InfoLbl2.Text = "Introduzca de Inicio P.O. #"
            End If
            NumTxt.Visible = True
            Picture1.Visible = False
            NumTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The sales-person option shows only the buyer list, which the Select check for option 10
    ''' reads.
    ''' </summary>
    Private Sub Opt10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt10.CheckedChanged
        If Opt10.Checked = True Then
            BuyerCmb.Visible = True
            CustomerNameCmb.Visible = False
            NumLbl.Text = ""
            NumTxt.Visible = False
            Picture1.Visible = False

            If LanguageFlag = 0 Then
                InfoLbl2.Text = "Select Sales Person"
            End If
            If LanguageFlag = 1 Then
                InfoLbl2.Text = "Seleccione vendedor"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The customer-order option shows the number box and focuses it; its text becomes the prefix
    ''' in the option 11 summary.
    ''' </summary>
    Private Sub Opt11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt11.CheckedChanged
        If Opt11.Checked = True Then
            BuyerCmb.Visible = False
            CustomerNameCmb.Visible = False
            If LanguageFlag = 0 Then
                NumLbl.Text = "Invoice #"
                InfoLbl2.Text = "Enter Customer Order #"
            End If
            If LanguageFlag = 1 Then
                NumLbl.Text = "Factura #"
                InfoLbl2.Text = "Introduzca cliente Orden #"
            End If
            NumTxt.Visible = True
            Picture1.Visible = False
            NumTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The unit-price option shows the number box. Select later requires its text to be numeric.
    ''' </summary>
    Private Sub Opt12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt12.CheckedChanged
        If Opt12.Checked = True Then
            BuyerCmb.Visible = False
            CustomerNameCmb.Visible = False
            If LanguageFlag = 0 Then
                NumLbl.Text = "Unit Cost"
                InfoLbl2.Text = "Enter Unit Price"
            End If
            If LanguageFlag = 1 Then
                NumLbl.Text = "Unidad Costo"
                InfoLbl2.Text = "Introduzca el precio por unidad"
            End If
            NumTxt.Visible = True
            Picture1.Visible = False
            NumTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The total-price option shows the number box. Select later requires its text to be numeric.
    ''' </summary>
    Private Sub Opt13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt13.CheckedChanged
        If Opt13.Checked = True Then
            BuyerCmb.Visible = False
            CustomerNameCmb.Visible = False
            If LanguageFlag = 0 Then
                NumLbl.Text = "Total Cost"
                InfoLbl2.Text = "Enter Total Price"
            End If
            If LanguageFlag = 1 Then
                NumLbl.Text = "Costo Total"
                InfoLbl2.Text = "Introduzca precio total"
            End If
            NumTxt.Visible = True
            Picture1.Visible = False
            NumTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when filtering by stock number. KeyPress fires before the text box takes the key,
    ''' so the lookup below is built from the current text with the typed character at the caret.
    ''' </summary>
    Private Sub NumTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumTxt.KeyPress
        ' KeyAscii is a copy used only for the lookup. e.KeyChar is never changed, so a key that
        ' is not swallowed below reaches the box exactly as typed.
        Dim KeyAscii As Short
        If Opt1.Checked = True Then
            KeyAscii = Asc(e.KeyChar)
            Select Case KeyAscii
                ' Lower-case letters become upper case for the lookup by subtracting 32; for
                ' example, "b" (98) becomes "B" (66). The box still shows "b".
                Case 97 To 122
                    KeyAscii = KeyAscii - 32
                ' Apostrophe, pipe and square brackets are swallowed and never reach the box or the
                ' lookup.
                Case 39, 124, 91, 93
                    KeyAscii = 32
                    e.Handled = True
                    Exit Sub
            End Select

            ' Escape (27) resets the cursor and is swallowed, so the box never receives it and no
            ' lookup runs.
            If KeyAscii = 27 Then
                Me.Cursor = Cursors.Default
                e.Handled = True
                Exit Sub
            End If
            ' Other control keys below 25, except Enter (13), end the handler before any lookup
            ' but are not swallowed. For example, Backspace (8) still edits the box, but the
            ' picture is not refreshed for it.
            If KeyAscii <> 13 And KeyAscii < 25 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim Ch As String
            ' Builds the text the box will hold once this key lands, then looks up the picture for
            ' that text in Picture1.
            Ch = GlobalS.TextWithKey(NumTxt, Chr(KeyAscii))

            Image.FindImage(Picture1, Ch)

        End If
    End Sub

    ''' <summary>
    ''' With no date condition, both date pickers and the "thru" label are hidden. Their values are
    ''' still saved by Select.
    ''' </summary>
    Private Sub NoDateRangeOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoDateRangeOpt.CheckedChanged
        If NoDateRangeOpt.Checked = True Then
            StartDateTxt.Visible = False
            EndDateTxt.Visible = False
            ThruLbl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' "On or before" uses only the start date, so the end date and the "thru" label are hidden.
    ''' </summary>
    Private Sub LessThanOrEqualToOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LessThanOrEqualToOpt.CheckedChanged
        If LessThanOrEqualToOpt.Checked = True Then
            StartDateTxt.Visible = True
            EndDateTxt.Visible = False
            ThruLbl.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' "On or after" also uses only the start date, so it hides the same controls as "on or
    ''' before".
    ''' </summary>
    Private Sub GreaterThanOrEqualToOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreaterThanOrEqualToOpt.CheckedChanged
        If GreaterThanOrEqualToOpt.Checked = True Then
            StartDateTxt.Visible = True
            EndDateTxt.Visible = False
            ThruLbl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only the range option shows the end date and the "thru" label, since code 3 is the only one
    ''' that uses both dates.
    ''' </summary>
    Private Sub WithInDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WithInDateRange.CheckedChanged
        If WithInDateRange.Checked = True Then
            StartDateTxt.Visible = True
            EndDateTxt.Visible = True
            ThruLbl.Visible = True
        End If
    End Sub

    Private Sub ProposalReportCriteria_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed


    End Sub

    ''' <summary>
    ''' Opens this form's help page through gotoweb whenever help is requested, for example with F1.
    ''' </summary>
    Private Sub ProposalReportCriteria_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.helpdesk.example/HtmlHelpFiles/ProposalOrder-Select-Criteria.htm")
    End Sub

End Class
