' Fills the proposal/order form's customer and shipping fields, and handles its due-date picker
' and ship-to picker. When a customer is chosen, that customer's record is read through
' CustomerInfo.GetSingleInfo, and its stored values are copied into the form's controls.
' ClearShippingTerms always runs before a fresh fill so that earlier values do not remain. In new
' mode the defaults are applied at once; in edit mode the user is asked first. The date handlers
' and the ship-to dialog write their results into text boxes only while those boxes are editable.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Private Sub CustomerNameCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerNameCmb.SelectedIndexChanged

        Dim CI As New VIC.CustomerInfo
        Dim rsTemp As DataSet

        ' With the web-cart flag set, the account number is copied even when the typed name
        ' matches no list item, because the SelectedIndex check comes later.
        If WebShoppingCartFlag = 1 Then
            rsTemp = CI.GetSingleInfo((CustomerNameCmb.Text))
            If rsTemp.Tables("Customer").Rows.Count > 0 Then
                If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("AccountNum")) Then
                    AccountNumCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("AccountNum")
                End If
            End If
        End If

        ' Shipping defaults are applied only when the name matches an item in the list; typed-only
        ' text stops here.
        If CustomerNameCmb.SelectedIndex = -1 Then Exit Sub

        Dim answer As MsgBoxResult

        ' The mode is detected from the button caption, in English or Spanish. A caption of Done
        ' or Completo means a new record is being entered.
        If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                Call ClearShippingTerms()
                rsTemp = CI.GetSingleInfo((CustomerNameCmb.Text))
                ' If no customer row is found, the sub exits after the clear, so the shipping
                ' fields stay blank.
                If rsTemp.Tables("Customer").Rows.Count = 0 Then rsTemp = Nothing : Exit Sub
                ' Each field has its own Try, so a missing column or a bad value skips only that
                ' field. The remaining fields are still filled.
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Terms")) Then TermsCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Terms")
                Catch ex As Exception
                End Try
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("FobPoint")) Then FobPointCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("FobPoint")
                Catch ex As Exception
                End Try
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShipVia")) Then ShipViaCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("ShipVia")
                Catch ex As Exception
                End Try
                ' ShipVia is set before LoadServiceCmb runs, and Service is set only after it.
                Call LoadServiceCmb()
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Service")) Then ServiceCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Service")
                Catch ex As Exception
                End Try
                ' The Service box is shown only if a non-blank value landed in it.
                If Len(Trim(ServiceCmb.Text)) > 0 Then ServiceCmb.Visible = True
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")) Then ShippingCompanyTxt.Text = rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")
                Catch ex As Exception
                End Try
                If Len(Trim(ShippingCompanyTxt.Text)) > 0 Then ShippingCompanyTxt.Visible = True : ShippingCompanyLbl.Visible = True
            End If
        End If

        ' Edit mode asks before any existing shipping terms are overwritten.
        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                ' If LanguageFlag is neither 0 nor 1, no prompt appears. The answer then keeps its
                ' default value, which is not Yes, so nothing is applied.
                If GlobalS.LanguageFlag = 0 Then
                    answer = MsgBox("Do you want to Apply the Shipping Terms for This Customer ?", MsgBoxStyle.YesNo, "Use " & CustomerNameCmb.Text & " Default Shipping Information")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    answer = MsgBox("¿Quieres Aplicar la Envios Condiciones para este cliente?", MsgBoxStyle.YesNo, "Use " & CustomerNameCmb.Text & " Defecto Envío Información")
                End If
                If answer = MsgBoxResult.Yes Then
                    Call ClearShippingTerms()
                    rsTemp = CI.GetSingleInfo((CustomerNameCmb.Text))
                    If rsTemp.Tables("Customer").Rows.Count = 0 Then rsTemp = Nothing : Exit Sub
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Terms")) Then TermsCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Terms")
                    Catch ex As Exception
                    End Try
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("FobPoint")) Then FobPointCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("FobPoint")
                    Catch ex As Exception
                    End Try
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShipVia")) Then ShipViaCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("ShipVia")
                    Catch ex As Exception
                    End Try
                    Call LoadServiceCmb()
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Service")) Then ServiceCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Service")
                    Catch ex As Exception
                    End Try
                    If Len(Trim(ServiceCmb.Text)) > 0 Then ServiceCmb.Visible = True
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")) Then ShippingCompanyTxt.Text = rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")
                    Catch ex As Exception
                    End Try
                    If Len(Trim(ShippingCompanyTxt.Text)) > 0 Then ShippingCompanyTxt.Visible = True : ShippingCompanyLbl.Visible = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the shipping combos and hides the conditional payment and shipping controls.
    ''' </summary>
    Private Sub ClearShippingTerms()

        TermsCmb.Text = ""
        ' If the text is still non-blank after being set to empty, an empty item is added and the
        ' text is set again, so the combo can show blank.
        If Len(Trim(TermsCmb.Text)) > 0 Then TermsCmb.Items.Add("") : TermsCmb.Text = ""
        FobPointCmb.Text = ""
        If Len(Trim(FobPointCmb.Text)) > 0 Then FobPointCmb.Items.Add("") : FobPointCmb.Text = ""
        ShipViaCmb.Text = ""
        If Len(Trim(ShipViaCmb.Text)) > 0 Then ShipViaCmb.Items.Add("") : ShipViaCmb.Text = ""
        ServiceCmb.Text = ""
        If Len(Trim(ServiceCmb.Text)) > 0 Then ServiceCmb.Items.Add("") : ServiceCmb.Text = ""
        ShippingCompanyTxt.Visible = False : ShippingCompanyLbl.Visible = False
        ' Tracking number, check number and card expiry controls are hidden here. Nothing in these
        ' handlers makes them visible again.
        TrackingNumTxt.Visible = False : CheckNumTxt.Visible = False
        TextLbl1.Text = "" : CreditCardExpTxt.Visible = False : ExpDateLbl.Visible = False

    End Sub

    Private Sub DateDuePick_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateDuePick.CloseUp
        On Error Resume Next
        ' The chosen date is formatted with ComputerDateFormat, and the picker is hidden only
        ' while the due date is editable. On Error Resume Next lets a formatting error pass
        ' silently.
        If DateDueTxt.ReadOnly = False Then DateDueTxt.Text = VB6.Format(DateDuePick.Value, ComputerDateFormat) : DateDuePick.Visible = False
        On Error GoTo 0
    End Sub

    Private Sub DateDuePick_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateDuePick.Leave
        ' This does the same as CloseUp when focus leaves the picker, but without error
        ' suppression.
        If DateDueTxt.ReadOnly = False Then DateDueTxt.Text = Format(DateDuePick.Value, ComputerDateFormat) : DateDuePick.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the ship-to selection dialog, but only when the ship-to box is editable.
    ''' </summary>
    Private Sub ShipToLbl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShipToLbl.DoubleClick
        Dim OFSF As New SalesSelectShipToOtherFrm

        If ShipToRTxt.ReadOnly = False Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' If ShowDialog throws, the dialog is disposed and one new instance is shown. A second
            ' failure is not caught.
            Try
                OFSF.ShowDialog()
            Catch ex As Exception
                OFSF.Dispose()
                OFSF = Nothing
                OFSF = New SalesSelectShipToOtherFrm
                OFSF.ShowDialog()
            End Try
            Try
                OFSF = Nothing
            Catch ex As Exception
            End Try
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' After the dialog closes, the shared DoneFlag and GlobalBOName are read. The ship-to
            ' text is replaced only when DoneFlag is True.
            If DoneFlag = True Then
                ShipToRTxt.Text = GlobalBOName
            End If
        End If
    End Sub

End Class
