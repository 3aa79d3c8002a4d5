' Holds event handlers for the configuration form: some actions are gated behind a system password
' prompt, the authentication options show or hide their credential fields, a help dialog describes
' the selected bill-of-materials import format, custom price and text fields can be edited and
' saved, and one sales-order option clears another. Password-gated handlers show SystemPasswordFrm
' modally and then read the shared SystemPasswordEntered value, so the prompt must close before
' that value is tested. The checkbox handlers return early while DefInstance.IsInitializing or
' DoNotExecFlag is set, so code that sets controls in bulk can do so without these reactions.
' Messages and button captions come in English or Spanish depending on LanguageFlag being 0 or 1.
Option Strict Off
Option Explicit On
Partial Friend Class ConfigFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared form instance. The checkbox handlers read IsInitializing through it rather than
    ''' through Me, so it must be set whenever those handlers can fire, or the first line of each
    ''' handler throws.
    ''' </summary>
    Public Shared Property DefInstance As ConfigFrm
    ''' <summary>
    ''' While True, the CheckedChanged and CheckStateChanged handlers exit at once, so loading saved
    ''' settings into the controls does not trigger their visibility and cross-control changes.
    ''' </summary>
    Public Property IsInitializing As Boolean
    ''' <summary>
    ''' Double-clicking the group box asks for a system password and treats the entered text as a
    ''' command: "IMPORT" opens the import form and "SQL" opens the SQL import form, matched
    ''' case-insensitively through UCase, so "sql" also works.
    ''' </summary>
    Private Sub GroupBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox2.DoubleClick

        ' Both target forms are created up front even though at most one of them is shown.
        Dim W As New ImportFrm
        Dim MsgBoxResult As MsgBoxResult
        Dim SQLW As New SQLImportFrm
        Dim PasswordForm As New SystemPasswordFrm
        Cursor = Cursors.WaitCursor

        ' If ShowDialog throws, a fresh instance is built and shown once more; an exception from
        ' that second attempt is not caught here.
        Try
            PasswordForm.ShowDialog()
        Catch excep As Exception
            PasswordForm = New SystemPasswordFrm
            PasswordForm.ShowDialog()
        End Try

        Try
            ' Disposal errors are swallowed so the command check below still runs.
            PasswordForm.Dispose()
            PasswordForm = Nothing
        Catch excep As Exception

        End Try

        Cursor = Cursors.Default

        ' Relies on SystemPasswordEntered holding the text from the prompt just closed; it is read
        ' only after the modal dialog returns.
        Select Case UCase(SystemPasswordEntered)
            Case "IMPORT"
                Try
                    W.ShowDialog()
                Catch excep As Exception
                    W = New ImportFrm
                    W.ShowDialog()
                End Try

                Try
                    W = Nothing
                Catch excep As Exception

                End Try
            Case "SQL"
                Try
                    SQLW.ShowDialog()
                Catch excep As Exception
                    SQLW = New SQLImportFrm
                    SQLW.ShowDialog()
                End Try

                Try
                    SQLW = Nothing
                Catch excep As Exception

                End Try
            Case Else
                ' Unlike the UCase match above, "Cancel" is compared case-sensitively: "Cancel"
                ' exits silently, while "cancel" becomes "CANCEL", matches neither command and
                ' shows the incorrect-password message.
                If SystemPasswordEntered = "Cancel" Then Exit Sub
                ' LanguageFlag 0 gives the English message and 1 the Spanish one; any other value
                ' shows nothing and the handler just exits.
                If LanguageFlag = 0 Then MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                If LanguageFlag = 1 Then MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Turning authentication on reveals both mode options and the name/password fields and
    ''' defaults to system mode; turning it off hides them all but leaves their Enabled and Checked
    ''' states as they were.
    ''' </summary>
    Private Sub UseAuthentication_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseAuthentication.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        ' Second suppression guard, shared with the other checkbox handlers, for changes made
        ' while the global flag is set.
        If DoNotExecFlag Then Exit Sub
        If UseAuthentication.Checked = True Then
            UserAuthentication.Visible = True
            SystemAuthentication.Visible = True
            ' Setting SystemAuthentication.Checked here raises its CheckedChanged handler when the
            ' value actually changes, which also makes the credential boxes editable and coloured;
            ' if it was already checked, that handler does not run from this line.
            SystemAuthentication.Checked = True
            UserAuthentication.Checked = False
            AuthenticationNameLbl.Visible = True
            AuthenticationNameTxt.Visible = True
            AuthenticationPasswordLbl.Visible = True
            AuthenticationPasswordTxt.Visible = True
            UserAuthentication.Enabled = True
            SystemAuthentication.Enabled = True
        Else
            UserAuthentication.Visible = False
            SystemAuthentication.Visible = False
            AuthenticationNameLbl.Visible = False
            AuthenticationNameTxt.Visible = False
            AuthenticationPasswordLbl.Visible = False
            AuthenticationPasswordTxt.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Checking user mode only hides the credential fields; unchecking it does nothing here, and
    ''' the fields are shown again only when system mode is checked.
    ''' </summary>
    Private Sub UserAuthentication_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserAuthentication.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag Then Exit Sub
        If UserAuthentication.Checked = True Then
            AuthenticationNameLbl.Visible = False
            AuthenticationNameTxt.Visible = False
            AuthenticationPasswordLbl.Visible = False
            AuthenticationPasswordTxt.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' System mode needs a name and password, so the fields are shown, unlocked and coloured pale
    ''' goldenrod, the colour used elsewhere in this form for editable inputs.
    ''' </summary>
    Private Sub SystemAuthentication_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SystemAuthentication.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag Then Exit Sub
        If SystemAuthentication.Checked = True Then
            AuthenticationNameLbl.Visible = True
            AuthenticationNameTxt.Visible = True
            AuthenticationPasswordLbl.Visible = True
            AuthenticationPasswordTxt.Visible = True
            AuthenticationPasswordTxt.BackColor = Color.PaleGoldenrod
            AuthenticationNameTxt.BackColor = Color.PaleGoldenrod
            AuthenticationNameTxt.ReadOnly = False
            AuthenticationPasswordTxt.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Builds help text for the chosen bill-of-materials import format into the shared
    ''' SampleFrameDisplayInfo, shows it in a modal SampleFrame, then clears it. The options are
    ''' tested in order, so if more than one were checked the last one tested, format 4, wins.
    ''' </summary>
    Private Sub BomImportFrame_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BomImportFrame.DoubleClick
        Dim Z As New SampleFrame

        ' vbCr separates the lines of the help text; the doubled quotes put literal quote marks
        ' around each column title.
        If BomFormat1Opt.Checked = True Then SampleFrameDisplayInfo = "B.O.M Import Format #1" & vbCr & vbCr & "A file named BomImport.CSV" & vbCr & "Must be located in c:\" & vbCr & "It must be In the format of" & vbCr & """Part Type"",""Designator"",""Stock #""" & vbCr & "The First Row Must be the Field Titles"
        If BomFormat2Opt.Checked = True Then SampleFrameDisplayInfo = "B.O.M Import Format #2" & vbCr & vbCr & "A file named BomImport.CSV" & vbCr & "Must be located in c:\" & vbCr & "It must be In the format of" & vbCr & "Stock # ,Designator" & vbCr & vbCr & "The First Row Must be the Field Titles"
        If BomFormat3Opt.Checked = True Then SampleFrameDisplayInfo = "B.O.M Import Format #3" & vbCr & vbCr & "A file named BomImport.CSV" & vbCr & "Must be located in c:\" & vbCr & "It must be In the format of" & vbCr & "Stock #,Designator ; Designator ; (etc.),Qty" & vbCr & "The First Row Must be the Field Titles" & vbCr & "NOTE: the Semmicolons will be replaced with commas During Import"
        If BomFormat4Opt.Checked = True Then SampleFrameDisplayInfo = "B.O.M Import Format #4" & vbCr & vbCr & "A file named BomImport.XLS" & vbCr & "Must be located in c:\" & vbCr & "It must be In the format of" & vbCr & "Item #,Quantity,Stock #" & vbCr & "All Columns Greater than {C} will be Ingnored" & vbCr & "The First Row Must be the Field Titles"

        ' The wait cursor stays in place while the help dialog is open and is reset only after it
        ' closes.
        Cursor = Cursors.WaitCursor

        Try
            Z.ShowDialog()
        Catch excep As Exception
            Z = New SampleFrame
            Z.ShowDialog()
        End Try

        Try
            Z = Nothing
        Catch excep As Exception

        End Try

        Cursor = Cursors.Default
        ' Cleared so the next display of SampleFrame does not show stale format text.
        SampleFrameDisplayInfo = ""
    End Sub
    ''' <summary>
    ''' Two-state button whose caption holds the state. In view state it asks for the system
    ''' password and unlocks the custom price, percentage and text fields. In edit state it checks
    ''' the inputs, copies them into the globals, saves them and checks newly searchable fields.
    ''' </summary>
    Private Sub EditCustomFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditCustomFields.Click
        Dim C As New VIC.ConnectionStrings

        Dim MsgBoxResult As MsgBoxResult
        Dim PasswordForm As New SystemPasswordFrm

        ' Either language's caption counts as the view state, so switching language between clicks
        ' does not lose track of the mode.
        If EditCustomFields.Text = "Edit" Or EditCustomFields.Text = "Editar" Then
            Cursor = Cursors.WaitCursor

            Try
                PasswordForm.ShowDialog()
            Catch excep As Exception
                PasswordForm = New SystemPasswordFrm
                PasswordForm.ShowDialog()
            End Try

            Try
                PasswordForm.Dispose()
                PasswordForm = Nothing
            Catch excep As Exception

            End Try

            Cursor = Cursors.Default

            ' The entered password is compared with SP case-insensitively; on any mismatch nothing
            ' is unlocked.
            If UCase(SystemPasswordEntered) <> UCase(SP) Then
                If SystemPasswordEntered = "Cancel" Then Exit Sub
                If LanguageFlag = 0 Then MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                If LanguageFlag = 1 Then MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                Exit Sub
            Else
                ' The caption only changes for LanguageFlag 0 or 1; with another value the fields
                ' unlock but the caption stays "Edit", so the next click asks for the password
                ' again instead of saving.
                If LanguageFlag = 0 Then EditCustomFields.Text = "Update and Save"
                If LanguageFlag = 1 Then EditCustomFields.Text = "Actualizar Y Salvar"
                PriceField1Txt.ReadOnly = False
                PriceField2Txt.ReadOnly = False
                PriceField3Txt.ReadOnly = False
                PriceField4Txt.ReadOnly = False
                PriceField5Txt.ReadOnly = False
                PriceField6Txt.ReadOnly = False
                PriceField1Txt.BackColor = Color.PaleGoldenrod
                PriceField2Txt.BackColor = Color.PaleGoldenrod
                PriceField3Txt.BackColor = Color.PaleGoldenrod
                PriceField4Txt.BackColor = Color.PaleGoldenrod
                PriceField5Txt.BackColor = Color.PaleGoldenrod
                PriceField6Txt.BackColor = Color.PaleGoldenrod


                TxtField1LabelTxt.ReadOnly = False
                TxtField2LabelTxt.ReadOnly = False
                TxtField3LabelTxt.ReadOnly = False
                TxtField4LabelTxt.ReadOnly = False
                TxtField5LabelTxt.ReadOnly = False
                TxtField1UseChk.Enabled = True
                TxtField2UseChk.Enabled = True
                TxtField3UseChk.Enabled = True
                TxtField4UseChk.Enabled = True
                TxtField5UseChk.Enabled = True
                TxtField1LabelTxt.BackColor = Color.LightYellow
                TxtField2LabelTxt.BackColor = Color.LightYellow
                TxtField3LabelTxt.BackColor = Color.LightYellow
                TxtField4LabelTxt.BackColor = Color.LightYellow
                TxtField5LabelTxt.BackColor = Color.LightYellow


                SearchableTextField1Chk.Enabled = True
                SearchableTextField2Chk.Enabled = True
                SearchableTextField3Chk.Enabled = True
                SearchableTextField4Chk.Enabled = True
                SearchableTextField5Chk.Enabled = True
                ' Snapshot of the searchable flags before editing; at save time these tell which
                ' fields were switched from unchecked to checked in this session.
                OldGlobalSearchableTextField1 = SearchableTextField1Chk.CheckState
                OldGlobalSearchableTextField2 = SearchableTextField2Chk.CheckState
                OldGlobalSearchableTextField3 = SearchableTextField3Chk.CheckState
                OldGlobalSearchableTextField4 = SearchableTextField4Chk.CheckState
                OldGlobalSearchableTextField5 = SearchableTextField5Chk.CheckState


                UsePercentagePrice1Chk.Enabled = True
                UsePercentagePrice2Chk.Enabled = True
                UsePercentagePrice3Chk.Enabled = True
                UsePercentagePrice4Chk.Enabled = True
                UsePercentagePrice5Chk.Enabled = True
                UsePercentagePrice6Chk.Enabled = True
                PrecentagePrice1Txt.ReadOnly = False
                PrecentagePrice2Txt.ReadOnly = False
                PrecentagePrice3Txt.ReadOnly = False
                PrecentagePrice4Txt.ReadOnly = False
                PrecentagePrice5Txt.ReadOnly = False
                PrecentagePrice6Txt.ReadOnly = False
                PrecentagePrice1Txt.BackColor = Color.PaleGoldenrod
                PrecentagePrice2Txt.BackColor = Color.PaleGoldenrod
                PrecentagePrice3Txt.BackColor = Color.PaleGoldenrod
                PrecentagePrice4Txt.BackColor = Color.PaleGoldenrod
                PrecentagePrice5Txt.BackColor = Color.PaleGoldenrod
                PrecentagePrice6Txt.BackColor = Color.PaleGoldenrod
                ' Needed because the caption was just set to the save caption; without this exit
                ' the save block below would match at once and lock the fields again in the same
                ' click.
                Exit Sub
            End If
        End If

        ' Save state: locks every editable control again, fills in defaults, then writes all
        ' values into the shared globals.
        If EditCustomFields.Text = "Update and Save" Or EditCustomFields.Text = "Actualizar Y Salvar" Then
            If LanguageFlag = 0 Then EditCustomFields.Text = "Edit"
            If LanguageFlag = 1 Then EditCustomFields.Text = "Editar"
            PriceField1Txt.ReadOnly = True
            PriceField2Txt.ReadOnly = True
            PriceField3Txt.ReadOnly = True
            PriceField4Txt.ReadOnly = True
            PriceField5Txt.ReadOnly = True
            PriceField6Txt.ReadOnly = True
            PriceField1Txt.BackColor = Color.White
            PriceField2Txt.BackColor = Color.White
            PriceField3Txt.BackColor = Color.White
            PriceField4Txt.BackColor = Color.White
            PriceField5Txt.BackColor = Color.White
            PriceField6Txt.BackColor = Color.White

            ' Blank or space-only titles fall back to a numbered default, for example "   " trims
            ' to length 0 and becomes "Price #1".
            If Len(Trim(PriceField1Txt.Text)) = 0 Then PriceField1Txt.Text = "Price #1"
            If Len(Trim(PriceField2Txt.Text)) = 0 Then PriceField2Txt.Text = "Price #2"
            If Len(Trim(PriceField3Txt.Text)) = 0 Then PriceField3Txt.Text = "Price #3"
            If Len(Trim(PriceField4Txt.Text)) = 0 Then PriceField4Txt.Text = "Price #4"
            If Len(Trim(PriceField5Txt.Text)) = 0 Then PriceField5Txt.Text = "Price #5"
            If Len(Trim(PriceField6Txt.Text)) = 0 Then PriceField6Txt.Text = "Price #6"

            GlobalPriceField1Title = PriceField1Txt.Text
            GlobalPriceField2Title = PriceField2Txt.Text
            GlobalPriceField3Title = PriceField3Txt.Text
            GlobalPriceField4Title = PriceField4Txt.Text
            GlobalPriceField5Title = PriceField5Txt.Text
            GlobalPriceField6Title = PriceField6Txt.Text

            UsePercentagePrice1Chk.Enabled = False
            UsePercentagePrice2Chk.Enabled = False
            UsePercentagePrice3Chk.Enabled = False
            UsePercentagePrice4Chk.Enabled = False
            UsePercentagePrice5Chk.Enabled = False
            UsePercentagePrice6Chk.Enabled = False
            PrecentagePrice1Txt.ReadOnly = True
            PrecentagePrice2Txt.ReadOnly = True
            PrecentagePrice3Txt.ReadOnly = True
            PrecentagePrice4Txt.ReadOnly = True
            PrecentagePrice5Txt.ReadOnly = True
            PrecentagePrice6Txt.ReadOnly = True
            PrecentagePrice1Txt.BackColor = Color.White
            PrecentagePrice2Txt.BackColor = Color.White
            PrecentagePrice3Txt.BackColor = Color.White
            PrecentagePrice4Txt.BackColor = Color.White
            PrecentagePrice5Txt.BackColor = Color.White
            PrecentagePrice6Txt.BackColor = Color.White


            ' Non-numeric percentages are reset to "0.00" before the CSng conversions below, so
            ' those conversions get numeric text.
            If Not IsNumeric(PrecentagePrice1Txt.Text) Then PrecentagePrice1Txt.Text = "0.00"
            If Not IsNumeric(PrecentagePrice2Txt.Text) Then PrecentagePrice2Txt.Text = "0.00"
            If Not IsNumeric(PrecentagePrice3Txt.Text) Then PrecentagePrice3Txt.Text = "0.00"
            If Not IsNumeric(PrecentagePrice4Txt.Text) Then PrecentagePrice4Txt.Text = "0.00"
            If Not IsNumeric(PrecentagePrice5Txt.Text) Then PrecentagePrice5Txt.Text = "0.00"
            If Not IsNumeric(PrecentagePrice6Txt.Text) Then PrecentagePrice6Txt.Text = "0.00"

            ' CheckState values are assigned directly; Option Strict Off allows the implicit
            ' conversion to whatever types these globals use.
            GlobalS.UsePercentagePrice1 = UsePercentagePrice1Chk.CheckState
            GlobalS.UsePercentagePrice2 = UsePercentagePrice2Chk.CheckState
            GlobalS.UsePercentagePrice3 = UsePercentagePrice3Chk.CheckState
            GlobalS.UsePercentagePrice4 = UsePercentagePrice4Chk.CheckState
            GlobalS.UsePercentagePrice5 = UsePercentagePrice5Chk.CheckState
            GlobalS.UsePercentagePrice6 = UsePercentagePrice6Chk.CheckState

            ' The entered percentage is stored as a fraction: "15" becomes 15 × 0.01 = 0.15, and a
            ' reset "0.00" becomes 0.
            GlobalS.PrecentagePrice1 = (CSng(PrecentagePrice1Txt.Text)) * 0.01
            GlobalS.PrecentagePrice2 = (CSng(PrecentagePrice2Txt.Text)) * 0.01
            GlobalS.PrecentagePrice3 = (CSng(PrecentagePrice3Txt.Text)) * 0.01
            GlobalS.PrecentagePrice4 = (CSng(PrecentagePrice4Txt.Text)) * 0.01
            GlobalS.PrecentagePrice5 = (CSng(PrecentagePrice5Txt.Text)) * 0.01
            GlobalS.PrecentagePrice6 = (CSng(PrecentagePrice6Txt.Text)) * 0.01

            ' A default label is supplied only for fields marked for use; an unused field may keep
            ' an empty label.
            If TxtField1UseChk.Checked = True And Len(Trim(TxtField1LabelTxt.Text)) = 0 Then TxtField1LabelTxt.Text = "Custom Text Field #1"
            If TxtField2UseChk.Checked = True And Len(Trim(TxtField2LabelTxt.Text)) = 0 Then TxtField2LabelTxt.Text = "Custom Text Field #2"
            If TxtField3UseChk.Checked = True And Len(Trim(TxtField3LabelTxt.Text)) = 0 Then TxtField3LabelTxt.Text = "Custom Text Field #3"
            If TxtField4UseChk.Checked = True And Len(Trim(TxtField4LabelTxt.Text)) = 0 Then TxtField4LabelTxt.Text = "Custom Text Field #4"
            If TxtField5UseChk.Checked = True And Len(Trim(TxtField5LabelTxt.Text)) = 0 Then TxtField5LabelTxt.Text = "Custom Text Field #5"

            TxtField1LabelTxt.ReadOnly = True
            TxtField2LabelTxt.ReadOnly = True
            TxtField3LabelTxt.ReadOnly = True
            TxtField4LabelTxt.ReadOnly = True
            TxtField5LabelTxt.ReadOnly = True
            TxtField1UseChk.Enabled = False
            TxtField2UseChk.Enabled = False
            TxtField3UseChk.Enabled = False
            TxtField4UseChk.Enabled = False
            TxtField5UseChk.Enabled = False
            TxtField1LabelTxt.BackColor = Color.White
            TxtField2LabelTxt.BackColor = Color.White
            TxtField3LabelTxt.BackColor = Color.White
            TxtField4LabelTxt.BackColor = Color.White
            TxtField5LabelTxt.BackColor = Color.White

            ' Titles, use flags and searchable flags are copied from the controls after the
            ' defaults above have been applied, so the globals receive the defaulted text.
            GlobalS.GlobalTextField1Title = TxtField1LabelTxt.Text
            GlobalS.GlobalTextField2Title = TxtField2LabelTxt.Text
            GlobalS.GlobalTextField3Title = TxtField3LabelTxt.Text
            GlobalS.GlobalTextField4Title = TxtField4LabelTxt.Text
            GlobalS.GlobalTextField5Title = TxtField5LabelTxt.Text
            GlobalS.GlobalUseTextField1 = TxtField1UseChk.CheckState
            GlobalS.GlobalUseTextField2 = TxtField2UseChk.CheckState
            GlobalS.GlobalUseTextField3 = TxtField3UseChk.CheckState
            GlobalS.GlobalUseTextField4 = TxtField4UseChk.CheckState
            GlobalS.GlobalUseTextField5 = TxtField5UseChk.CheckState
            GlobalS.GlobalSearchableTextField1 = SearchableTextField1Chk.CheckState
            GlobalS.GlobalSearchableTextField2 = SearchableTextField2Chk.CheckState
            GlobalS.GlobalSearchableTextField3 = SearchableTextField3Chk.CheckState
            GlobalS.GlobalSearchableTextField4 = SearchableTextField4Chk.CheckState
            GlobalS.GlobalSearchableTextField5 = SearchableTextField5Chk.CheckState
            SearchableTextField1Chk.Enabled = False
            SearchableTextField2Chk.Enabled = False
            SearchableTextField3Chk.Enabled = False
            SearchableTextField4Chk.Enabled = False
            SearchableTextField5Chk.Enabled = False

            ' Called only after all titles, flags and percentages have been copied into the
            ' globals above.
            C.SaveCustomFieldTitlesConfig()

            ' Runs the check for a field only when it went from unchecked (snapshot 0) to checked:
            ' snapshot 0 and now Checked calls it for "CustomTxt1" with ProgressBar3, while a
            ' field that was already checked is skipped.
            If SearchableTextField1Chk.CheckState = CheckState.Checked And OldGlobalSearchableTextField1 = 0 Then C.CheckForValidSQLInCustomFields("CustomTxt1", ProgressBar3)
            If SearchableTextField2Chk.CheckState = CheckState.Checked And OldGlobalSearchableTextField2 = 0 Then C.CheckForValidSQLInCustomFields("CustomTxt2", ProgressBar3)
            If SearchableTextField3Chk.CheckState = CheckState.Checked And OldGlobalSearchableTextField3 = 0 Then C.CheckForValidSQLInCustomFields("CustomTxt3", ProgressBar3)
            If SearchableTextField4Chk.CheckState = CheckState.Checked And OldGlobalSearchableTextField4 = 0 Then C.CheckForValidSQLInCustomFields("CustomTxt4", ProgressBar3)
            If SearchableTextField5Chk.CheckState = CheckState.Checked And OldGlobalSearchableTextField5 = 0 Then C.CheckForValidSQLInCustomFields("CustomTxt5", ProgressBar3)

        End If
    End Sub

    ''' <summary>
    ''' Checking the option to decrease inventory on sales orders forces EnableCartChk off;
    ''' unchecking it does not turn the cart option back on.
    ''' </summary>
    Private Sub SalesOrderDecreaseInvQtyChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalesOrderDecreaseInvQtyChk.CheckStateChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag Then Exit Sub
        If SalesOrderDecreaseInvQtyChk.CheckState = CheckState.Checked Then EnableCartChk.Checked = False
    End Sub

End Class
