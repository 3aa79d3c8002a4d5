''' <summary>
''' Shows a dialog of optional custom text fields in three groups: five general fields, four
''' purchase fields and four purchase line-item fields. On load, shared global flags decide which
''' label and textbox pairs become visible and what their titles are, and the global arrays fill the
''' boxes at indices 1 to 5 or 1 to 4. Report and display modes can lock fields or the whole form.
''' Submit optionally rewrites searchable general fields, copies every box back into the same global
''' arrays and clears CancelFlag, while Cancel sets it. The caller reads CancelFlag and the arrays
''' after the form closes.
''' </summary>
Public Class GetCustomTxtFieldsFrm
    Private Sub GetCustomTxtFieldsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If GlobalUseTextField1 = 1 Then
            CustomLbl1.Visible = True
            CustomLbl1.Text = GlobalTextField1Title
            CustomTxt1.Visible = True
        End If
        If GlobalUseTextField2 = 1 Then
            CustomLbl2.Visible = True
            CustomLbl2.Text = GlobalTextField2Title
            CustomTxt2.Visible = True
        End If
        If GlobalUseTextField3 = 1 Then
            CustomLbl3.Visible = True
            CustomLbl3.Text = GlobalTextField3Title
            CustomTxt3.Visible = True
        End If
        If GlobalUseTextField4 = 1 Then
            CustomLbl4.Visible = True
            CustomLbl4.Text = GlobalTextField4Title
            CustomTxt4.Visible = True
        End If
        If GlobalUseTextField5 = 1 Then
            CustomLbl5.Visible = True
            CustomLbl5.Text = GlobalTextField5Title
            CustomTxt5.Visible = True
        End If
        ' Text is loaded into all five boxes even when a field is hidden. Submit writes every box
        ' back, so a hidden field's stored value passes through unchanged.
        CustomTxt1.Text = GlobalCustomTxt(1)
        CustomTxt2.Text = GlobalCustomTxt(2)
        CustomTxt3.Text = GlobalCustomTxt(3)
        CustomTxt4.Text = GlobalCustomTxt(4)
        CustomTxt5.Text = GlobalCustomTxt(5)
        ' Option 1 locks only the general fields. The purchase groups stay editable unless
        ' DisplayGridFlag is set. White is reapplied because a read-only TextBox otherwise turns
        ' grey, and the locked values should still look like normal text.
        If GlobalPurchaseReportOpt = 1 Then
            CustomTxt1.ReadOnly = True
            CustomTxt1.BackColor = Color.White
            CustomTxt2.ReadOnly = True
            CustomTxt2.BackColor = Color.White
            CustomTxt3.ReadOnly = True
            CustomTxt3.BackColor = Color.White
            CustomTxt4.ReadOnly = True
            CustomTxt4.BackColor = Color.White
            CustomTxt5.ReadOnly = True
            CustomTxt5.BackColor = Color.White
        End If
        ' Purchase header and line-item fields use flags without the Global prefix but follow the
        ' same rule: a field appears only when its flag equals 1.
        If UsePurchaseTextField1 = 1 Then
            CustomPurchaseLbl1.Visible = True
            CustomPurchaseLbl1.Text = GlobalPurchaseTextField1Title
            CustomPurchaseTxt1.Visible = True
        End If
        If UsePurchaseTextField2 = 1 Then
            CustomPurchaseLbl2.Visible = True
            CustomPurchaseLbl2.Text = GlobalPurchaseTextField2Title
            CustomPurchaseTxt2.Visible = True
        End If
        If UsePurchaseTextField3 = 1 Then
            CustomPurchaseLbl3.Visible = True
            CustomPurchaseLbl3.Text = GlobalPurchaseTextField3Title
            CustomPurchaseTxt3.Visible = True
        End If
        If UsePurchaseTextField4 = 1 Then
            CustomPurchaseLbl4.Visible = True
            CustomPurchaseLbl4.Text = GlobalPurchaseTextField4Title
            CustomPurchaseTxt4.Visible = True
        End If
        If UsePurchaseLineItemTextField1 = 1 Then
            CustomPurchaseLineLbl1.Visible = True
            CustomPurchaseLineLbl1.Text = GlobalPurchaseLineItemTextField1Title
            CustomPurchaseLineTxt1.Visible = True
        End If
        If UsePurchaseLineItemTextField2 = 1 Then
            CustomPurchaseLineLbl2.Visible = True
            CustomPurchaseLineLbl2.Text = GlobalPurchaseLineItemTextField2Title
            CustomPurchaseLineTxt2.Visible = True
        End If
        If UsePurchaseLineItemTextField3 = 1 Then
            CustomPurchaseLineLbl3.Visible = True
            CustomPurchaseLineLbl3.Text = GlobalPurchaseLineItemTextField3Title
            CustomPurchaseLineTxt3.Visible = True
        End If
        If UsePurchaseLineItemTextField4 = 1 Then
            CustomPurchaseLineLbl4.Visible = True
            CustomPurchaseLineLbl4.Text = GlobalPurchaseLineItemTextField4Title
            CustomPurchaseLineTxt4.Visible = True
        End If
        CustomPurchaseTxt1.Text = GlobalCustomPurchaseTxt(1)
        CustomPurchaseTxt2.Text = GlobalCustomPurchaseTxt(2)
        CustomPurchaseTxt3.Text = GlobalCustomPurchaseTxt(3)
        CustomPurchaseTxt4.Text = GlobalCustomPurchaseTxt(4)
        CustomPurchaseLineTxt1.Text = GlobalCustomPurchaseLineTxt(1)
        CustomPurchaseLineTxt2.Text = GlobalCustomPurchaseLineTxt(2)
        CustomPurchaseLineTxt3.Text = GlobalCustomPurchaseLineTxt(3)
        CustomPurchaseLineTxt4.Text = GlobalCustomPurchaseLineTxt(4)
        ' The grid display flag locks the four purchase header fields but not the line-item
        ' fields.
        If DisplayGridFlag = True Then
            CustomPurchaseTxt1.ReadOnly = True
            CustomPurchaseTxt1.BackColor = Color.White
            CustomPurchaseTxt2.ReadOnly = True
            CustomPurchaseTxt2.BackColor = Color.White
            CustomPurchaseTxt3.ReadOnly = True
            CustomPurchaseTxt3.BackColor = Color.White
            CustomPurchaseTxt4.ReadOnly = True
            CustomPurchaseTxt4.BackColor = Color.White
        End If
        ' Option 2 is a view-only mode. It locks all thirteen boxes and hides both buttons. The
        ' form can then only be closed from the window itself, and neither handler below runs, so
        ' CancelFlag keeps whatever value it had before.
        If GlobalPurchaseReportOpt = 2 Then
            CustomTxt1.ReadOnly = True
            CustomTxt1.BackColor = Color.White
            CustomTxt2.ReadOnly = True
            CustomTxt2.BackColor = Color.White
            CustomTxt3.ReadOnly = True
            CustomTxt3.BackColor = Color.White
            CustomTxt4.ReadOnly = True
            CustomTxt4.BackColor = Color.White
            CustomTxt5.ReadOnly = True
            CustomTxt5.BackColor = Color.White
            CustomPurchaseTxt1.ReadOnly = True
            CustomPurchaseTxt1.BackColor = Color.White
            CustomPurchaseTxt2.ReadOnly = True
            CustomPurchaseTxt2.BackColor = Color.White
            CustomPurchaseTxt3.ReadOnly = True
            CustomPurchaseTxt3.BackColor = Color.White
            CustomPurchaseTxt4.ReadOnly = True
            CustomPurchaseTxt4.BackColor = Color.White
            CustomPurchaseLineTxt1.ReadOnly = True
            CustomPurchaseLineTxt1.BackColor = Color.White
            CustomPurchaseLineTxt2.ReadOnly = True
            CustomPurchaseLineTxt2.BackColor = Color.White
            CustomPurchaseLineTxt3.ReadOnly = True
            CustomPurchaseLineTxt3.BackColor = Color.White
            CustomPurchaseLineTxt4.ReadOnly = True
            CustomPurchaseLineTxt4.BackColor = Color.White
            SubmitAndCloseCmd.Visible = False
            CancelCmd.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Disposing on close means each closed instance cannot be shown again. A new instance is
    ''' needed for each use.
    ''' </summary>
    Private Sub GetCustomTxtFieldsFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Rewrites the searchable general fields, then stores all thirteen boxes into the global
    ''' arrays. The rewrite runs before the copy, so the arrays receive the rewritten text. It also
    ''' runs on fields made read-only by option 1.
    ''' </summary>
    Private Sub SubmitAndCloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitAndCloseCmd.Click
        Dim SearchableTxt As String
        Dim CharCount2 As Integer


        ' The rewrite applies only when the field's searchable flag is 1 and its trimmed text is
        ' not empty. A box holding only spaces is left exactly as typed.
        If GlobalSearchableTextField1 = 1 Then
            If Len(Trim(CustomTxt1.Text)) > 0 Then
                SearchableTxt = ""
                ' The loop runs over the untrimmed length, so leading and trailing spaces are
                ' passed on as well. Mid is 1-based, so each character is sent alone to
                ' CheckAndFixSQLChar1 and the results are joined in order. For "ab" the result is
                ' CheckAndFixSQLChar1("a") & CheckAndFixSQLChar1("b").
                For CharCount2 = 1 To Len(CustomTxt1.Text)
                    SearchableTxt = SearchableTxt & CheckAndFixSQLChar1(Mid(CustomTxt1.Text, CharCount2, 1))
                Next
                ' The rewritten text goes back into the box itself, and the copy to
                ' GlobalCustomTxt below picks it up from there.
                CustomTxt1.Text = SearchableTxt
            End If
        End If
        ' Fields 2 to 5 repeat the same check and rewrite with their own searchable flags.
        If GlobalSearchableTextField2 = 1 Then
            If Len(Trim(CustomTxt2.Text)) > 0 Then
                SearchableTxt = ""
                For CharCount2 = 1 To Len(CustomTxt2.Text)
                    SearchableTxt = SearchableTxt & CheckAndFixSQLChar1(Mid(CustomTxt2.Text, CharCount2, 1))
                Next
                CustomTxt2.Text = SearchableTxt
            End If
        End If
        If GlobalSearchableTextField3 = 1 Then
            If Len(Trim(CustomTxt3.Text)) > 0 Then
                SearchableTxt = ""
                For CharCount2 = 1 To Len(CustomTxt3.Text)
                    SearchableTxt = SearchableTxt & CheckAndFixSQLChar1(Mid(CustomTxt3.Text, CharCount2, 1))
                Next
                CustomTxt3.Text = SearchableTxt
            End If
        End If
        If GlobalSearchableTextField4 = 1 Then
            If Len(Trim(CustomTxt4.Text)) > 0 Then
                SearchableTxt = ""
                For CharCount2 = 1 To Len(CustomTxt4.Text)
                    SearchableTxt = SearchableTxt & CheckAndFixSQLChar1(Mid(CustomTxt4.Text, CharCount2, 1))
                Next
                CustomTxt4.Text = SearchableTxt
            End If
        End If
        If GlobalSearchableTextField5 = 1 Then
            If Len(Trim(CustomTxt5.Text)) > 0 Then
                SearchableTxt = ""
                For CharCount2 = 1 To Len(CustomTxt5.Text)
                    SearchableTxt = SearchableTxt & CheckAndFixSQLChar1(Mid(CustomTxt5.Text, CharCount2, 1))
                Next
                CustomTxt5.Text = SearchableTxt
            End If
        End If

        GlobalCustomTxt(1) = CustomTxt1.Text
        GlobalCustomTxt(2) = CustomTxt2.Text
        GlobalCustomTxt(3) = CustomTxt3.Text
        GlobalCustomTxt(4) = CustomTxt4.Text
        GlobalCustomTxt(5) = CustomTxt5.Text

        ' Purchase and line-item fields are copied without any character rewrite, whatever the
        ' searchable flags say.
        GlobalCustomPurchaseTxt(1) = CustomPurchaseTxt1.Text
        GlobalCustomPurchaseTxt(2) = CustomPurchaseTxt2.Text
        GlobalCustomPurchaseTxt(3) = CustomPurchaseTxt3.Text
        GlobalCustomPurchaseTxt(4) = CustomPurchaseTxt4.Text

        GlobalCustomPurchaseLineTxt(1) = CustomPurchaseLineTxt1.Text
        GlobalCustomPurchaseLineTxt(2) = CustomPurchaseLineTxt2.Text
        GlobalCustomPurchaseLineTxt(3) = CustomPurchaseLineTxt3.Text
        GlobalCustomPurchaseLineTxt(4) = CustomPurchaseLineTxt4.Text

        ' Cleared only after every array slot is written, so the caller sees CancelFlag False only
        ' together with the updated values.
        CancelFlag = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Leaves all global arrays as they were loaded and signals the caller through CancelFlag
    ''' alone. Anything typed on the form is discarded when the Closed handler disposes it.
    ''' </summary>
    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        CancelFlag = True
        Me.Close()
    End Sub

End Class
