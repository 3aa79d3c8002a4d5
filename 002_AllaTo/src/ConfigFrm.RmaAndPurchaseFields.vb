' Handles part of the configuration form: settings for the RMA prefix, back orders, percentage
' prices and purchase custom text fields, plus buttons that open two settings dialogs. Each
' editing action first shows a modal password dialog, then compares the shared
' SystemPasswordEntered value, ignoring case, with SP before going on. The edit buttons work as
' two-state toggles driven by their caption text, which is matched in English or Spanish and set
' according to LanguageFlag (0 English, 1 Spanish). The first click unlocks fields and the second
' locks them again and saves through VIC.ConnectionStrings. The checkbox handlers only show, hide
' or clear dependent controls.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Friend Class ConfigFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the defaults dialog only after the password check passes. The caption is tested but
    ''' never changed here, so every click that matches the caption repeats the whole
    ''' password-then-dialog sequence.
    ''' </summary>
    Private Sub EditFAA8130DefaultsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditFAA8130DefaultsCmd.Click
        Dim FAA8130DefaultsForm As New FAA8130DefaultsFrm

        Dim ConnectionT1 As New VIC.ConnectionStrings

        Dim MsgCmd As MsgBoxResult

        Dim SystemPasswordForm As New SystemPasswordFrm

        ' Either language's caption is accepted, so the button works whatever LanguageFlag was
        ' when the caption was last set.
        If EditFAA8130DefaultsCmd.Text = "Edit Defaults" Or EditFAA8130DefaultsCmd.Text = "Editar Defaults" Then

            Me.Cursor = Cursors.WaitCursor

            ' If showing the password dialog throws, a fresh instance is created and shown once
            ' more; a second failure is not caught and leaves this handler.
            Try
                SystemPasswordForm.ShowDialog()
            Catch ex As Exception
                SystemPasswordForm = New SystemPasswordFrm
                SystemPasswordForm.ShowDialog()
            End Try

            ' Any error while disposing is swallowed so that the cursor reset and password check
            ' below still run.
            Try
                SystemPasswordForm.Dispose()
                SystemPasswordForm = Nothing
            Catch ex As Exception

            End Try

            Me.Cursor = Cursors.Default

            ' SystemPasswordEntered is read only after the modal dialog has closed, and both sides
            ' are upper-cased, so "abc" and "ABC" count as the same password.
            If UCase$(SystemPasswordEntered) <> UCase$(SP) Then
                ' "Cancel" marks a cancelled prompt, so no warning is shown, but the handler still
                ' exits without doing anything.
                If SystemPasswordEntered <> "Cancel" Then
                    If LanguageFlag = 0 Then MsgCmd = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                    If LanguageFlag = 1 Then MsgCmd = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                End If
                Exit Sub
            Else


                Me.Cursor = Cursors.WaitCursor

                ' Uses the same one-retry pattern as the password dialog: a failed ShowDialog is
                ' retried once on a new instance.
                Try
                    FAA8130DefaultsForm.ShowDialog()
                Catch ex As Exception
                    FAA8130DefaultsForm = New FAA8130DefaultsFrm
                    FAA8130DefaultsForm.ShowDialog()
                End Try

                Try
                    FAA8130DefaultsForm = Nothing
                Catch ex As Exception

                End Try

                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other buttons, this one has no caption check, so every click goes straight to the
    ''' password prompt and then to the prompts dialog.
    ''' </summary>
    Private Sub EditReturnToServicePromptsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditReturnToServicePromptsCmd.Click
        Dim ReturnToServicePromptsForm As New ReturnToServicePromptsFrm

        Dim ConnectionT1 As New VIC.ConnectionStrings

        Dim MsgCmd As MsgBoxResult

        Dim SystemPasswordForm As New SystemPasswordFrm

        Me.Cursor = Cursors.WaitCursor

        Try
            SystemPasswordForm.ShowDialog()
        Catch ex As Exception
            SystemPasswordForm = New SystemPasswordFrm
            SystemPasswordForm.ShowDialog()
        End Try

        Try
            SystemPasswordForm.Dispose()
            SystemPasswordForm = Nothing
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default

        ' Applies the same password gate as the other handlers: a wrong entry shows a message in
        ' the current language, and a cancelled prompt exits silently.
        If UCase$(SystemPasswordEntered) <> UCase$(SP) Then
            If SystemPasswordEntered <> "Cancel" Then
                If LanguageFlag = 0 Then MsgCmd = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                If LanguageFlag = 1 Then MsgCmd = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
            End If
            Exit Sub
        Else


            Me.Cursor = Cursors.WaitCursor

            Try
                ReturnToServicePromptsForm.ShowDialog()
            Catch ex As Exception
                ReturnToServicePromptsForm = New ReturnToServicePromptsFrm
                ReturnToServicePromptsForm.ShowDialog()
            End Try

            Try
                ReturnToServicePromptsForm = Nothing
            Catch ex As Exception

            End Try

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Toggles between an edit state and a save state. The password is asked for only when entering
    ''' edit mode; clicking "Done"/"Completo" saves without asking again.
    ''' </summary>
    Private Sub RMAPrefixEditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RMAPrefixEditCmd.Click

        Dim ConnectionT1 As New VIC.ConnectionStrings

        Dim MsgCmd As MsgBoxResult

        Dim SystemPasswordForm As New SystemPasswordFrm


        Dim SafeText As String

        Dim Counter As Integer

        '*******************************************************************************************
        '
        '   RMA PREFIX EDIT
        '
        '*******************************************************************************************
        If RMAPrefixEditCmd.Text = "Edit" Or RMAPrefixEditCmd.Text = "Editar" Then

            '*******************************************************************************************
            '
            '       PASSWORD REQUIRED TO EDIT FIELD
            '
            '*******************************************************************************************
            Me.Cursor = Cursors.WaitCursor

            Try
                SystemPasswordForm.ShowDialog()
            Catch ex As Exception
                SystemPasswordForm = New SystemPasswordFrm
                SystemPasswordForm.ShowDialog()
            End Try

            Try
                SystemPasswordForm.Dispose()
                SystemPasswordForm = Nothing
            Catch ex As Exception

            End Try

            Me.Cursor = Cursors.Default

            If UCase$(SystemPasswordEntered) <> UCase$(SP) Then
                If SystemPasswordEntered <> "Cancel" Then
                    If LanguageFlag = 0 Then MsgCmd = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                    If LanguageFlag = 1 Then MsgCmd = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                End If
                Exit Sub
            Else

                ' The custom-fields button stays disabled while the prefix is being edited and is
                ' re-enabled only in the save branch, so the two edits cannot overlap.
                EditCustomFields.Enabled = False

                If LanguageFlag = 0 Then RMAPrefixEditCmd.Text = "Done"
                If LanguageFlag = 1 Then RMAPrefixEditCmd.Text = "Completo"

                ' Light yellow marks a field as editable and white marks it as locked; the same
                ' convention is used for the purchase fields below.
                RMAPrefixTxt.BackColor = System.Drawing.Color.LightYellow
                RMAPrefixTxt.ReadOnly = False
                RMAPrefixTxt.Focus()

            End If
        ElseIf RMAPrefixEditCmd.Text = "Done" Or RMAPrefixEditCmd.Text = "Completo" Then

            ' An empty prefix skips cleaning, but it is still passed to SaveRMAPrefix, so clearing
            ' the box saves an empty prefix.
            If Len(RMAPrefixTxt.Text) > 0 Then

                SafeText = ""

                ' Mid is 1-based, so for "AB" the loop runs with Counter 1 and 2, passes "A" and
                ' then "B" through CheckAndFixSQLChar1 and joins the returned pieces in order.
                For Counter = 1 To Len(RMAPrefixTxt.Text)
                    SafeText = SafeText & CheckAndFixSQLChar1(Mid(RMAPrefixTxt.Text, Counter, 1))
                Next Counter

                ' The cleaned text is written back to the box before saving, so the screen shows
                ' exactly what is sent to SaveRMAPrefix.
                RMAPrefixTxt.Text = SafeText


            End If

            ' Saving happens before the controls are relocked, and the value passed is the box
            ' text as it stands after cleaning.
            ConnectionT1.SaveRMAPrefix(RMAPrefixTxt.Text)

            EditCustomFields.Enabled = True

            If LanguageFlag = 0 Then RMAPrefixEditCmd.Text = "Edit"
            If LanguageFlag = 1 Then RMAPrefixEditCmd.Text = "Editar"

            RMAPrefixTxt.BackColor = System.Drawing.Color.White
            RMAPrefixTxt.ReadOnly = True


        End If

    End Sub

    ''' <summary>
    ''' The prefix settings are visible only while the RMA screen option is checked; hiding them
    ''' does not change the stored prefix text.
    ''' </summary>
    Private Sub RMAScreenChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RMAScreenChk.CheckedChanged

        If RMAScreenChk.Checked = True Then
            RMAPrefixFrame.Visible = True
        Else
            RMAPrefixFrame.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The quantity-check option depends on back orders being enabled.
    ''' </summary>
    Private Sub BackOrderChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackOrderChk.CheckStateChanged

        If BackOrderChk.Checked = True Then
            CheckBackOrderQtyChk.Visible = True
        Else
            CheckBackOrderQtyChk.Visible = False
            ' Unchecking the parent also clears the dependent option, so a hidden quantity check
            ' can never stay on.
            CheckBackOrderQtyChk.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Shows the percentage entry and its label only while this price level uses a percentage.
    ''' Levels 2 to 6 below follow the same pattern, and hiding the controls leaves the entered text
    ''' unchanged.
    ''' </summary>
    Private Sub UsePercentagePrice1Chk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsePercentagePrice1Chk.CheckedChanged


        If UsePercentagePrice1Chk.Checked = True Then
            PrecentagePrice1Txt.Visible = True
            PercentageLbl1.Visible = True
        Else
            PrecentagePrice1Txt.Visible = False
            PercentageLbl1.Visible = False
        End If
    End Sub

    Private Sub UsePercentagePrice2Chk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsePercentagePrice2Chk.CheckedChanged

        If UsePercentagePrice2Chk.Checked = True Then
            PrecentagePrice2Txt.Visible = True
            PercentageLbl2.Visible = True
        Else
            PrecentagePrice2Txt.Visible = False
            PercentageLbl2.Visible = False
        End If
    End Sub

    Private Sub UsePercentagePrice3Chk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsePercentagePrice3Chk.CheckedChanged

        If UsePercentagePrice3Chk.Checked = True Then
            PrecentagePrice3Txt.Visible = True
            PercentageLbl3.Visible = True
        Else
            PrecentagePrice3Txt.Visible = False
            PercentageLbl3.Visible = False
        End If

    End Sub

    Private Sub UsePercentagePrice4Chk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsePercentagePrice4Chk.CheckedChanged

        If UsePercentagePrice4Chk.Checked = True Then
            PrecentagePrice4Txt.Visible = True
            PercentageLbl4.Visible = True
        Else
            PrecentagePrice4Txt.Visible = False
            PercentageLbl4.Visible = False
        End If

    End Sub

    Private Sub UsePercentagePrice5Chk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsePercentagePrice5Chk.CheckedChanged

        If UsePercentagePrice5Chk.Checked = True Then
            PrecentagePrice5Txt.Visible = True
            PercentageLbl5.Visible = True
        Else
            PrecentagePrice5Txt.Visible = False
            PercentageLbl5.Visible = False
        End If

    End Sub

    Private Sub UsePercentagePrice6Chk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsePercentagePrice6Chk.CheckedChanged

        If UsePercentagePrice6Chk.Checked = True Then
            PrecentagePrice6Txt.Visible = True
            PercentageLbl6.Visible = True
        Else
            PrecentagePrice6Txt.Visible = False
            PercentageLbl6.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Toggles the eight purchase title fields and their eight use checkboxes between a locked
    ''' state and an editable state. The password is asked for only on the way into edit mode.
    ''' </summary>
    Private Sub EditPurchaseTxtFields_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditPurchaseTxtFields.Click

        Dim ConnectionT1 As New VIC.ConnectionStrings

        Dim MsgCmd As MsgBoxResult

        Dim SystemPasswordForm As New SystemPasswordFrm

        If EditPurchaseTxtFields.Text = "Edit" Or EditPurchaseTxtFields.Text = "Editar" Then

            Me.Cursor = Cursors.WaitCursor

            Try
                SystemPasswordForm.ShowDialog()
            Catch ex As Exception
                SystemPasswordForm = New SystemPasswordFrm
                SystemPasswordForm.ShowDialog()
            End Try

            Try
                SystemPasswordForm.Dispose()
                SystemPasswordForm = Nothing
            Catch ex As Exception

            End Try

            Me.Cursor = Cursors.Default

            If UCase$(SystemPasswordEntered) <> UCase$(SP) Then
                If SystemPasswordEntered <> "Cancel" Then
                    If LanguageFlag = 0 Then MsgCmd = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                    If LanguageFlag = 1 Then MsgCmd = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                End If
                Exit Sub
            Else

                ' The caption change is what sends the next click into the save branch, so it must
                ' match one of the strings tested there.
                If LanguageFlag = 0 Then EditPurchaseTxtFields.Text = "Update and Save"
                If LanguageFlag = 1 Then EditPurchaseTxtFields.Text = "Actualizar Y Salvar"

                ' Unlocks four header title boxes and four line-item title boxes, together with
                ' their use checkboxes, so titles and on/off flags are edited together.
                PurchaseTxtField1Txt.ReadOnly = False
                PurchaseTxtField2Txt.ReadOnly = False
                PurchaseTxtField3Txt.ReadOnly = False
                PurchaseTxtField4Txt.ReadOnly = False

                PurchaseLineItemTxtField1Txt.ReadOnly = False
                PurchaseLineItemTxtField2Txt.ReadOnly = False
                PurchaseLineItemTxtField3Txt.ReadOnly = False
                PurchaseLineItemTxtField4Txt.ReadOnly = False

                PurchaseTxtField1UseChk.Enabled = True
                PurchaseTxtField2UseChk.Enabled = True
                PurchaseTxtField3UseChk.Enabled = True
                PurchaseTxtField4UseChk.Enabled = True

                PurchaseLineItemTxtField1UseChk.Enabled = True
                PurchaseLineItemTxtField2UseChk.Enabled = True
                PurchaseLineItemTxtField3UseChk.Enabled = True
                PurchaseLineItemTxtField4UseChk.Enabled = True


                PurchaseTxtField1Txt.BackColor = System.Drawing.Color.LightYellow
                PurchaseTxtField2Txt.BackColor = System.Drawing.Color.LightYellow
                PurchaseTxtField3Txt.BackColor = System.Drawing.Color.LightYellow
                PurchaseTxtField4Txt.BackColor = System.Drawing.Color.LightYellow

                PurchaseLineItemTxtField1Txt.BackColor = System.Drawing.Color.LightYellow
                PurchaseLineItemTxtField2Txt.BackColor = System.Drawing.Color.LightYellow
                PurchaseLineItemTxtField3Txt.BackColor = System.Drawing.Color.LightYellow
                PurchaseLineItemTxtField4Txt.BackColor = System.Drawing.Color.LightYellow

            End If
        ElseIf EditPurchaseTxtFields.Text = "Update and Save" Or EditPurchaseTxtFields.Text = "Actualizar Y Salvar" Then

            ' The caption is set back first; the next click then starts a fresh password-gated
            ' edit.
            If LanguageFlag = 0 Then EditPurchaseTxtFields.Text = "Edit"
            If LanguageFlag = 1 Then EditPurchaseTxtFields.Text = "Editar"

            'Trap For No Title
            If PurchaseTxtField1UseChk.Checked = True And Len(Trim(PurchaseTxtField1Txt.Text)) = 0 Then PurchaseTxtField1Txt.Text = "Purchase Text Field #1"
            ' A field that is turned on but has a blank or whitespace-only title gets a numbered
            ' default. For example, field 2 checked with "  " becomes "Purchase Text Field #2",
            ' while an unchecked blank field stays blank.
            If PurchaseTxtField2UseChk.Checked = True And Len(Trim(PurchaseTxtField2Txt.Text)) = 0 Then PurchaseTxtField2Txt.Text = "Purchase Text Field #2"
            If PurchaseTxtField3UseChk.Checked = True And Len(Trim(PurchaseTxtField3Txt.Text)) = 0 Then PurchaseTxtField3Txt.Text = "Purchase Text Field #3"
            If PurchaseTxtField4UseChk.Checked = True And Len(Trim(PurchaseTxtField4Txt.Text)) = 0 Then PurchaseTxtField4Txt.Text = "Purchase Text Field #4"

            If PurchaseLineItemTxtField1UseChk.Checked = True And Len(Trim(PurchaseLineItemTxtField1Txt.Text)) = 0 Then PurchaseLineItemTxtField1Txt.Text = "Purchase Item Text Field #1"
            If PurchaseLineItemTxtField2UseChk.Checked = True And Len(Trim(PurchaseLineItemTxtField2Txt.Text)) = 0 Then PurchaseLineItemTxtField2Txt.Text = "Purchase Item Text Field #2"
            If PurchaseLineItemTxtField3UseChk.Checked = True And Len(Trim(PurchaseLineItemTxtField3Txt.Text)) = 0 Then PurchaseLineItemTxtField3Txt.Text = "Purchase Item Text Field #3"
            If PurchaseLineItemTxtField4UseChk.Checked = True And Len(Trim(PurchaseLineItemTxtField4Txt.Text)) = 0 Then PurchaseLineItemTxtField4Txt.Text = "Purchase Item Text Field #4"

            ' Relocking comes after the defaults are applied, so the displayed titles already
            ' include any filled-in defaults.
            PurchaseTxtField1Txt.ReadOnly = True
            PurchaseTxtField2Txt.ReadOnly = True
            PurchaseTxtField3Txt.ReadOnly = True
            PurchaseTxtField4Txt.ReadOnly = True

            PurchaseLineItemTxtField1Txt.ReadOnly = True
            PurchaseLineItemTxtField2Txt.ReadOnly = True
            PurchaseLineItemTxtField3Txt.ReadOnly = True
            PurchaseLineItemTxtField4Txt.ReadOnly = True

            PurchaseTxtField1UseChk.Enabled = False
            PurchaseTxtField2UseChk.Enabled = False
            PurchaseTxtField3UseChk.Enabled = False
            PurchaseTxtField4UseChk.Enabled = False

            PurchaseLineItemTxtField1UseChk.Enabled = False
            PurchaseLineItemTxtField2UseChk.Enabled = False
            PurchaseLineItemTxtField3UseChk.Enabled = False
            PurchaseLineItemTxtField4UseChk.Enabled = False

            PurchaseTxtField1Txt.BackColor = System.Drawing.Color.White
            PurchaseTxtField2Txt.BackColor = System.Drawing.Color.White
            PurchaseTxtField3Txt.BackColor = System.Drawing.Color.White
            PurchaseTxtField4Txt.BackColor = System.Drawing.Color.White

            PurchaseLineItemTxtField1Txt.BackColor = System.Drawing.Color.White
            PurchaseLineItemTxtField2Txt.BackColor = System.Drawing.Color.White
            PurchaseLineItemTxtField3Txt.BackColor = System.Drawing.Color.White
            PurchaseLineItemTxtField4Txt.BackColor = System.Drawing.Color.White


            ' The shared title globals are copied from the text boxes after defaulting, so other
            ' screens see a usable title for every enabled field.
            GlobalPurchaseTextField1Title = PurchaseTxtField1Txt.Text
            GlobalPurchaseTextField2Title = PurchaseTxtField2Txt.Text
            GlobalPurchaseTextField3Title = PurchaseTxtField3Txt.Text
            GlobalPurchaseTextField4Title = PurchaseTxtField4Txt.Text

            GlobalPurchaseLineItemTextField1Title = PurchaseLineItemTxtField1Txt.Text
            GlobalPurchaseLineItemTextField2Title = PurchaseLineItemTxtField2Txt.Text
            GlobalPurchaseLineItemTextField3Title = PurchaseLineItemTxtField3Txt.Text
            GlobalPurchaseLineItemTextField4Title = PurchaseLineItemTxtField4Txt.Text

            ' CheckState is converted to a byte, so Unchecked gives 0, Checked gives 1 and
            ' Indeterminate would give 2.
            UsePurchaseTextField1 = CByte(PurchaseTxtField1UseChk.CheckState)
            UsePurchaseTextField2 = CByte(PurchaseTxtField2UseChk.CheckState)
            UsePurchaseTextField3 = CByte(PurchaseTxtField3UseChk.CheckState)
            UsePurchaseTextField4 = CByte(PurchaseTxtField4UseChk.CheckState)

            UsePurchaseLineItemTextField1 = CByte(PurchaseLineItemTxtField1UseChk.CheckState)
            UsePurchaseLineItemTextField2 = CByte(PurchaseLineItemTxtField2UseChk.CheckState)
            UsePurchaseLineItemTextField3 = CByte(PurchaseLineItemTxtField3UseChk.CheckState)
            UsePurchaseLineItemTextField4 = CByte(PurchaseLineItemTxtField4UseChk.CheckState)

            ' Takes no arguments and runs only after every title and use flag has been copied into
            ' the shared globals. Any shared values it reads therefore already hold the edited
            ' settings.
            ConnectionT1.SaveCustomPurchaseFieldTitlesConfig()

        End If

    End Sub

End Class
