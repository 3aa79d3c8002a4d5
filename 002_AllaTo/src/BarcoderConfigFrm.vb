' Manages named sets of barcode-reader voice prompts, where each set pairs eight prompt texts with
' eight numeric voice numbers, and lets the user list, view, add, edit, delete and activate sets
' through BarcoderVoice. The Add and Edit buttons each take two clicks, and the button caption
' ("Add"/"Done", "Edit"/"Done" or the Spanish equivalents) records which step the button is on.
' The first click unlocks the sixteen text boxes; the second checks the voice numbers, copies the
' boxes into InfoAry through LoadInfoAry and passes the array to BarcoderVoice. The list is
' rebuilt from GetInfo after an add or a delete, and picking an entry reloads the boxes from
' GetBarcoderNamePrompts. Set stores the chosen name in CurrentVoiceName and pushes that set into
' BarcoderPrompt through the shared SetBarcoderPrompts.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA

Friend Class BarcoderConfigFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Staging array for the add and edit calls, filled only by LoadInfoAry: slots 1–8 hold the
    ''' prompt texts and 9–16 the matching voice numbers in the same field order. Slot 0 and slots
    ''' 17–20 are never written here.
    ''' </summary>
    Dim InfoAry(20) As String
    ''' <summary>
    ''' Holds the name typed on the first Add click until the second click saves the set under it.
    ''' It is reset to an empty string on Load.
    ''' </summary>
    Dim NewBarcoderPromptSetName As String

#Region "Upgrade Support "
    ''' <summary>
    ''' Lazily created default form instance, shared by every caller of DefInstance.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As BarcoderConfigFrm
    ''' <summary>
    ''' True only while DefInstance is constructing a new form, so other code can tell that this
    ''' construction is under way.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns the shared form and builds a new one when none exists or the previous one was
    ''' disposed. Because the Closed handler disposes the form, the next access after a close gets a
    ''' fresh instance.
    ''' </summary>
    Public Shared Property DefInstance() As BarcoderConfigFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New BarcoderConfigFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As BarcoderConfigFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Blanks all sixteen prompt and voice-number boxes. Add calls it before unlocking a new set,
    ''' and Delete calls it after removing one, so the old values do not show as if they still
    ''' existed.
    ''' </summary>
    Sub ClearTxt()

        NamePromptTxt.Text = ""
        AccountNumPromptTxt.Text = ""
        StockNumPromptTxt.Text = ""
        QtyPromptTxt.Text = ""
        RequisitionPromptTxt.Text = ""
        CheckIfOnOrderPromptTxt.Text = ""
        PlaceOnOrderPromptTxt.Text = ""
        UpdateInventoryPromptTxt.Text = ""

        NamePromptVoiceNumTxt.Text = ""
        AccountNumPromptVoiceNumTxt.Text = ""
        StockNumPromptVoiceNumTxt.Text = ""
        QtyPromptVoiceNumTxt.Text = ""
        RequisitionPromptVoiceNumTxt.Text = ""
        CheckIfOnOrderPromptVoiceNumTxt.Text = ""
        PlaceOnOrderPromptVoiceNumTxt.Text = ""
        UpdateInventoryPromptVoiceNumTxt.Text = ""

    End Sub
    ''' <summary>
    ''' Puts all sixteen boxes into view-only mode with the normal window background. Load and the
    ''' end of Add and Edit call this, so values can only be typed while a Done click is pending.
    ''' </summary>
    Sub DisableTxt()

        NamePromptTxt.ReadOnly = True
        NamePromptTxt.BackColor = System.Drawing.SystemColors.Window
        AccountNumPromptTxt.ReadOnly = True
        AccountNumPromptTxt.BackColor = System.Drawing.SystemColors.Window
        StockNumPromptTxt.ReadOnly = True
        StockNumPromptTxt.BackColor = System.Drawing.SystemColors.Window
        QtyPromptTxt.ReadOnly = True
        QtyPromptTxt.BackColor = System.Drawing.SystemColors.Window
        RequisitionPromptTxt.ReadOnly = True
        RequisitionPromptTxt.BackColor = System.Drawing.SystemColors.Window
        CheckIfOnOrderPromptTxt.ReadOnly = True
        CheckIfOnOrderPromptTxt.BackColor = System.Drawing.SystemColors.Window
        PlaceOnOrderPromptTxt.ReadOnly = True
        PlaceOnOrderPromptTxt.BackColor = System.Drawing.SystemColors.Window
        UpdateInventoryPromptTxt.ReadOnly = True
        UpdateInventoryPromptTxt.BackColor = System.Drawing.SystemColors.Window

        NamePromptVoiceNumTxt.ReadOnly = True
        NamePromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        AccountNumPromptVoiceNumTxt.ReadOnly = True
        AccountNumPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        StockNumPromptVoiceNumTxt.ReadOnly = True
        StockNumPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        QtyPromptVoiceNumTxt.ReadOnly = True
        QtyPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        RequisitionPromptVoiceNumTxt.ReadOnly = True
        RequisitionPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        CheckIfOnOrderPromptVoiceNumTxt.ReadOnly = True
        CheckIfOnOrderPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        PlaceOnOrderPromptVoiceNumTxt.ReadOnly = True
        PlaceOnOrderPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        UpdateInventoryPromptVoiceNumTxt.ReadOnly = True
        UpdateInventoryPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window

    End Sub
    ''' <summary>
    ''' Unlocks all sixteen boxes for typing and tints them, light yellow for prompt texts and pale
    ''' goldenrod for voice numbers, so the edit state stands out from the read-only Window colour
    ''' set by DisableTxt.
    ''' </summary>
    Sub EnableTxt()

        NamePromptTxt.ReadOnly = False
        NamePromptTxt.BackColor = System.Drawing.Color.LightYellow
        AccountNumPromptTxt.ReadOnly = False
        AccountNumPromptTxt.BackColor = System.Drawing.Color.LightYellow
        StockNumPromptTxt.ReadOnly = False
        StockNumPromptTxt.BackColor = System.Drawing.Color.LightYellow
        QtyPromptTxt.ReadOnly = False
        QtyPromptTxt.BackColor = System.Drawing.Color.LightYellow
        RequisitionPromptTxt.ReadOnly = False
        RequisitionPromptTxt.BackColor = System.Drawing.Color.LightYellow
        CheckIfOnOrderPromptTxt.ReadOnly = False
        CheckIfOnOrderPromptTxt.BackColor = System.Drawing.Color.LightYellow
        PlaceOnOrderPromptTxt.ReadOnly = False
        PlaceOnOrderPromptTxt.BackColor = System.Drawing.Color.LightYellow
        UpdateInventoryPromptTxt.ReadOnly = False
        UpdateInventoryPromptTxt.BackColor = System.Drawing.Color.LightYellow

        NamePromptVoiceNumTxt.ReadOnly = False
        NamePromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        AccountNumPromptVoiceNumTxt.ReadOnly = False
        AccountNumPromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        StockNumPromptVoiceNumTxt.ReadOnly = False
        StockNumPromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        QtyPromptVoiceNumTxt.ReadOnly = False
        QtyPromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        RequisitionPromptVoiceNumTxt.ReadOnly = False
        RequisitionPromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        CheckIfOnOrderPromptVoiceNumTxt.ReadOnly = False
        CheckIfOnOrderPromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        PlaceOnOrderPromptVoiceNumTxt.ReadOnly = False
        PlaceOnOrderPromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        UpdateInventoryPromptVoiceNumTxt.ReadOnly = False
        UpdateInventoryPromptVoiceNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod

    End Sub


    ''' <summary>
    ''' Two-click handler for creating a new prompt set. The first click asks for a name and unlocks
    ''' empty boxes. The second click validates, saves under that name and refreshes the list.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim BarcoderVoice As New BarcoderVoice
        Dim MyDS As DataSet
        Dim response As MsgBoxResult

        ' The caption is matched in both languages, so the mode is detected whichever LanguageFlag
        ' set the caption.
        If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then
            NewBarcoderPromptSetName = InputBox("Enter Name For Prompt Set", "Information Needed")

            ' A cancelled InputBox returns an empty string, and a name of only spaces trims to
            ' empty, so both leave the form unchanged.
            If Len(Trim(NewBarcoderPromptSetName)) < 1 Then
                Exit Sub
            End If

            ' A returned row under this name means a set already exists with it.
            MyDS = BarcoderVoice.GetBarcoderNamePrompts(NewBarcoderPromptSetName)
            If MyDS.Tables("Voice").Rows.Count > 0 Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Please Enter a different Name For Prompt Set", 16, "Duplicate Name Found")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Please Enter a different Name For Prompt Set", 16, "Duplicate Name Found")
                    Exit Sub
                End If
            Else
                ' Switching the caption to Done puts the button into its second step. Edit and
                ' Delete are locked so that only one change is in progress at a time.
                If LanguageFlag = 0 Then
                    AddCmd.Text = "Done"
                End If
                If LanguageFlag = 1 Then
                    AddCmd.Text = "Completo"
                End If
                EditCmd.Enabled = False
                DelCmd.Enabled = False
                ' ClearTxt comes before EnableTxt so the new set starts from empty boxes, not from
                ' the values of whatever entry was selected.
                ClearTxt()
                EnableTxt()
                NamePromptTxt.Focus()
            End If
        ElseIf AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            ' The eight voice-number boxes are checked in field order, and the first non-numeric
            ' one gets a message and the focus, which ends the click. Example: an empty box fails
            ' IsNumeric, so the user must enter something like "3" before saving. The caption
            ' stays Done, so the next click tries again.
            If Not IsNumeric(NamePromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                NamePromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(AccountNumPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                AccountNumPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(StockNumPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                StockNumPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(QtyPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                QtyPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(RequisitionPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                RequisitionPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(CheckIfOnOrderPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                CheckIfOnOrderPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(PlaceOnOrderPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                PlaceOnOrderPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(UpdateInventoryPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                UpdateInventoryPromptVoiceNumTxt.Focus()
                Exit Sub
            End If


            ' InfoAry has to be refreshed from the boxes right before the call, because it is
            ' shared with Edit and may still hold an earlier set's values.
            LoadInfoAry()

            ' Saves the new set under the name captured on the first click, with the prompt texts
            ' and voice numbers laid out in InfoAry slots 1–16.
            BarcoderVoice.AddBarcoderNamePrompts(NewBarcoderPromptSetName, InfoAry)
            DisableTxt()

            If LanguageFlag = 0 Then
                AddCmd.Text = "Add"
            End If
            If LanguageFlag = 1 Then
                AddCmd.Text = "Añadir"
            End If
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            ' Rebuilds the list from GetInfo so the new set appears. The loop runs 1 to Count and
            ' reads row i - 1, so zero rows leave the list empty.
            VoiceLst.Items.Clear()
            MyDS = BarcoderVoice.GetInfo()
            For i As Integer = 1 To MyDS.Tables("Voice").Rows.Count
                VoiceLst.Items.Add(MyDS.Tables("Voice").Rows(i - 1)("VoiceName"))
            Next

        End If


    End Sub

    ''' <summary>
    ''' Deletes the selected set after confirmation. The current voice gets its own warning, and
    ''' answering Yes to it also sets CurrentVoiceName to "NONE", updates the title and calls
    ''' SaveSetup.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim BarcoderVoice As New BarcoderVoice
        Dim ConnectionStrings As New ConnectionStrings
        Dim response As MsgBoxResult = Nothing
        Dim response2 As MsgBoxResult
        Dim MyDS As DataSet

        response2 = Nothing

        ' The special prompt appears only when the selected entry is the set named by
        ' CurrentVoiceName.
        If VoiceLst.Text = CurrentVoiceName Then
            If LanguageFlag = 0 Then
                response = MsgBox("This Is The Current Voice Ok to Delete", MsgBoxStyle.YesNo, VoiceLst.Text)
            End If
            If LanguageFlag = 1 Then
                response = MsgBox("Ésta es la voz actual. Aceptable suprimir ?", MsgBoxStyle.YesNo, VoiceLst.Text)
            End If
            ' CurrentVoiceName is moved off the set before that set is deleted, and SaveSetup is
            ' called after the change.
            If response = MsgBoxResult.Yes Then
                CurrentVoiceName = "NONE"
                If LanguageFlag = 0 Then
                    Me.Text = "Current Voice Name = " & CurrentVoiceName
                End If
                If LanguageFlag = 1 Then
                    Me.Text = "Nombre actual de la voz = " & CurrentVoiceName
                End If
                ConnectionStrings.SaveSetup()
            End If
        End If

        ' The response variable starts as Nothing, which is 0 and matches no MsgBoxResult value.
        ' It is still Nothing only when the current-voice prompt was not shown. Example: the
        ' current voice answered with No leaves response as No, so no second prompt appears and
        ' nothing is deleted.
        If response = Nothing Then
            If LanguageFlag = 0 Then
                response2 = MsgBox("OK To Delete this Voice", MsgBoxStyle.YesNo, VoiceLst.Text)
            End If
            If LanguageFlag = 1 Then
                response2 = MsgBox("Aceptable suprimir esta voz", MsgBoxStyle.YesNo, VoiceLst.Text)
            End If
        End If
        ' The delete runs when either prompt was answered Yes, and only one of them can have been
        ' shown.
        If response2 = MsgBoxResult.Yes Or response = MsgBoxResult.Yes Then
            BarcoderVoice.DeleteBarcoderNamePrompt(VoiceLst.Text)
        End If

        ' The boxes are cleared and the list is reloaded even when the user declined, so the
        ' selection is dropped either way.
        ClearTxt()
        VoiceLst.Items.Clear()
        MyDS = BarcoderVoice.GetInfo()
        For i As Integer = 1 To MyDS.Tables("Voice").Rows.Count
            VoiceLst.Items.Add(MyDS.Tables("Voice").Rows(i - 1)("VoiceName"))
        Next


    End Sub

    ''' <summary>
    ''' Two-click handler for changing the selected set in place. The first click unlocks the boxes
    ''' and the second validates and saves them under the name selected in VoiceLst.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim BarcoderVoice As New BarcoderVoice
        Dim response As MsgBoxResult

        ' The caption in either language marks the first step, and Done/Completo marks the save
        ' step.
        If EditCmd.Text = "Edit" Or EditCmd.Text = "Editar" Then
            If LanguageFlag = 0 Then
                EditCmd.Text = "Done"
            End If
            If LanguageFlag = 1 Then
                EditCmd.Text = "Completo"
            End If
            ' Add and Delete stay locked until Done, so the list entry targeted by the save cannot
            ' be removed or replaced in the meantime.
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            EnableTxt()
            NamePromptTxt.Focus()
        ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            ' Same field-by-field numeric check as in Add. The first failing box gets the focus,
            ' and the click ends with the button still on Done.
            If Not IsNumeric(NamePromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                NamePromptVoiceNumTxt.Focus()
                Exit Sub
            End If

            If Not IsNumeric(AccountNumPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                AccountNumPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(StockNumPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                StockNumPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(QtyPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                QtyPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(RequisitionPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                RequisitionPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(CheckIfOnOrderPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                CheckIfOnOrderPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(PlaceOnOrderPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                PlaceOnOrderPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            If Not IsNumeric(UpdateInventoryPromptVoiceNumTxt.Text) Then
                If LanguageFlag = 0 Then
                    response = MsgBox("Must be a Numeric Value", 16, "Incorrect Information")
                End If
                If LanguageFlag = 1 Then
                    response = MsgBox("Debe ser un valor numérico", 16, "Información incorrecta")
                End If
                UpdateInventoryPromptVoiceNumTxt.Focus()
                Exit Sub
            End If
            ' Locking the boxes before LoadInfoAry does not affect what it reads, since only
            ' ReadOnly and colour change, not Text.
            DisableTxt()

            LoadInfoAry()

            ' The set to update is found by the list's current text, so the entry selected when
            ' Edit was first clicked must still be selected here.
            BarcoderVoice.EditBarcodePrompts(VoiceLst.Text, InfoAry)

            If LanguageFlag = 0 Then
                EditCmd.Text = "Edit"
            End If
            If LanguageFlag = 1 Then
                EditCmd.Text = "Editar"
            End If
            ' Re-enables the buttons locked on the first click, restoring the normal browse state.
            AddCmd.Enabled = True
            DelCmd.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Opens in view-only mode, fills the list with every set name, and shows the set named by
    ''' CurrentVoiceName in the boxes.
    ''' </summary>
    Private Sub BarcoderConfigFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim BarcoderVoice As New BarcoderVoice
        Dim MyDS As DataSet
        ' Boxes start locked, so typing is possible only after Add or Edit.
        DisableTxt()
        VoiceLst.Items.Clear()

        If LanguageFlag = 0 Then
            Me.Text = "Current Voice Name = " & CurrentVoiceName
        End If
        If LanguageFlag = 1 Then
            Me.Text = "Nombre actual de la voz = " & CurrentVoiceName
        End If


        ' Each row of the Voice table adds its VoiceName to the list, in the order GetInfo returns
        ' the rows.
        MyDS = BarcoderVoice.GetInfo()
        For i As Integer = 1 To MyDS.Tables("Voice").Rows.Count
            VoiceLst.Items.Add(MyDS.Tables("Voice").Rows(i - 1)("VoiceName"))
        Next

        ' If no set matches CurrentVoiceName (for example "NONE" after a delete), no row comes
        ' back and the boxes keep their designer defaults.
        MyDS = BarcoderVoice.GetBarcoderNamePrompts(CurrentVoiceName)
        If MyDS.Tables("Voice").Rows.Count > 0 Then

            ' Each prompt-text column that CheckNull flags is shown as an empty box rather than
            ' being assigned directly.
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("NamePrompt")) Then
                NamePromptTxt.Text = MyDS.Tables("Voice").Rows(0)("NamePrompt")
            Else
                NamePromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("AccountNumPrompt")) Then
                AccountNumPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("AccountNumPrompt")
            Else
                AccountNumPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("StockNumPrompt")) Then
                StockNumPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("StockNumPrompt")
            Else
                StockNumPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("QtyPrompt")) Then
                QtyPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("QtyPrompt")
            Else
                QtyPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("RequisitionPrompt")) Then
                RequisitionPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("RequisitionPrompt")
            Else
                RequisitionPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt")) Then
                CheckIfOnOrderPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt")
            Else
                CheckIfOnOrderPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPrompt")) Then
                PlaceOnOrderPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPrompt")
            Else
                PlaceOnOrderPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("UpdateInventoryPrompt")) Then
                UpdateInventoryPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("UpdateInventoryPrompt")
            Else
                UpdateInventoryPromptTxt.Text = ""
            End If

            ' The format "##0" shows a whole number with at least one digit. Example: 7 shows as
            ' "7", 0 as "0", and 12.6 rounds to "13". Values are then ready for the IsNumeric
            ' checks on save.
            NamePromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("NamePromptVoiceNum"), "##0")
            AccountNumPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("AccountNumPromptVoiceNum"), "##0")
            StockNumPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("StockNumPromptVoiceNum"), "##0")
            QtyPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("QtyPromptVoiceNum"), "##0")
            RequisitionPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("RequisitionPromptVoiceNum"), "##0")
            CheckIfOnOrderPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPromptVoiceNum"), "##0")
            PlaceOnOrderPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPromptVoiceNum"), "##0")
            UpdateInventoryPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("UpdateInventoryPromptVoiceNum"), "##0")
        End If

        ' Ensures the add name from a previous use of the form does not carry over.
        NewBarcoderPromptSetName = ""

    End Sub

    ''' <summary>
    ''' Makes the selected set the active one: stores its name, updates the title, calls SaveSetup
    ''' and copies its prompts into BarcoderPrompt.
    ''' </summary>
    Private Sub SetCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetCmd.Click
        Dim BarcoderVoice As New BarcoderVoice
        Dim ConnectionStrings As New ConnectionStrings
        Dim MyDS As DataSet
        ' With nothing selected, the list text trims to empty and the current voice is left
        ' unchanged.
        If Len(Trim(VoiceLst.Text)) < 1 Then
            Exit Sub
        End If
        CurrentVoiceName = VoiceLst.Text
        Me.Text = "Current Voice Name = " & CurrentVoiceName
        ' SaveSetup is called after CurrentVoiceName changes and before the prompts are copied.
        ConnectionStrings.SaveSetup()
        SetBarcoderPrompts(CurrentVoiceName)
    End Sub

    ''' <summary>
    ''' Copies a prompt set into the running prompts: on Set, and when BarcoderFrm opens (the set
    ''' saved as CurrentVoiceName).
    ''' </summary>
    Friend Shared Sub SetBarcoderPrompts(ByVal VoiceName As String)
        Dim BarcoderVoice As New BarcoderVoice
        Dim MyDS As DataSet
        ' The first row returned for the name supplies every value, and any further rows are
        ' ignored.
        MyDS = BarcoderVoice.GetBarcoderNamePrompts(VoiceName)
        If MyDS.Tables("Voice").Rows.Count > 0 Then
            ' A prompt-text column that CheckNull flags is skipped, so BarcoderPrompt keeps its
            ' earlier text for that prompt instead of being blanked. The form boxes, by contrast,
            ' are blanked.
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("NamePrompt")) Then
                BarcoderPrompt.NamePrompt = MyDS.Tables("Voice").Rows(0)("NamePrompt")
            End If
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("AccountNumPrompt")) Then
                BarcoderPrompt.AccountNumPrompt = MyDS.Tables("Voice").Rows(0)("AccountNumPrompt")
            End If
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("StockNumPrompt")) Then
                BarcoderPrompt.StockNumPrompt = MyDS.Tables("Voice").Rows(0)("StockNumPrompt")
            End If
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("QtyPrompt")) Then
                BarcoderPrompt.QtyPrompt = MyDS.Tables("Voice").Rows(0)("QtyPrompt")
            End If
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("RequisitionPrompt")) Then
                BarcoderPrompt.RequisitionPrompt = MyDS.Tables("Voice").Rows(0)("RequisitionPrompt")
            End If
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt")) Then
                BarcoderPrompt.CheckIfOnOrderPrompt = MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt")
            End If
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPrompt")) Then
                BarcoderPrompt.PlaceOnOrderPrompt = MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPrompt")
            End If
            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("UpdateInventoryPrompt")) Then
                BarcoderPrompt.UpdateInventoryPrompt = MyDS.Tables("Voice").Rows(0)("UpdateInventoryPrompt")
            End If
            ' Voice numbers are assigned with no null check. With Option Strict Off, each column
            ' value is converted implicitly to the target field's type.
            BarcoderPrompt.NamePromptVoiceNum = MyDS.Tables("Voice").Rows(0)("NamePromptVoiceNum")
            BarcoderPrompt.AccountNumPromptVoiceNum = MyDS.Tables("Voice").Rows(0)("AccountNumPromptVoiceNum")
            BarcoderPrompt.StockNumPromptVoiceNum = MyDS.Tables("Voice").Rows(0)("StockNumPromptVoiceNum")
            BarcoderPrompt.QtyPromptVoiceNum = MyDS.Tables("Voice").Rows(0)("QtyPromptVoiceNum")
            BarcoderPrompt.RequisitionPromptVoiceNum = MyDS.Tables("Voice").Rows(0)("RequisitionPromptVoiceNum")
            BarcoderPrompt.CheckIfOnOrderPromptVoiceNum = MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPromptVoiceNum")
            BarcoderPrompt.PlaceOnOrderPromptVoiceNum = MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPromptVoiceNum")
            BarcoderPrompt.UpdateInventoryPromptVoiceNum = MyDS.Tables("Voice").Rows(0)("UpdateInventoryPromptVoiceNum")
        End If

    End Sub

    ''' <summary>
    ''' Shows the chosen set's texts and voice numbers in the boxes, in the same column-to-box
    ''' mapping as Load.
    ''' </summary>
    Private Sub VoiceLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VoiceLst.SelectedIndexChanged

        ' Empty list text ends the handler with no lookup, for example while the list is being
        ' cleared and refilled.
        If Len(Trim(VoiceLst.Text)) = 0 Then
            Exit Sub
        End If

        Dim BarcoderVoice As New BarcoderVoice
        Dim MyDS As DataSet

        ' The lookup is by the displayed name, so duplicate names resolve to whichever row comes
        ' first.
        MyDS = BarcoderVoice.GetBarcoderNamePrompts(VoiceLst.Text)

        ' When no row matches, the boxes keep whatever they showed before.
        If MyDS.Tables("Voice").Rows.Count > 0 Then

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("NamePrompt")) Then
                NamePromptTxt.Text = MyDS.Tables("Voice").Rows(0)("NamePrompt")
            Else
                NamePromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("AccountNumPrompt")) Then
                AccountNumPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("AccountNumPrompt")
            Else
                AccountNumPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("StockNumPrompt")) Then
                StockNumPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("StockNumPrompt")
            Else
                StockNumPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("QtyPrompt")) Then
                QtyPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("QtyPrompt")
            Else
                QtyPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("RequisitionPrompt")) Then
                RequisitionPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("RequisitionPrompt")
            Else
                RequisitionPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt")) Then
                CheckIfOnOrderPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt")
            Else
                CheckIfOnOrderPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPrompt")) Then
                PlaceOnOrderPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPrompt")
            Else
                PlaceOnOrderPromptTxt.Text = ""
            End If

            If Not CheckNull(MyDS.Tables("Voice").Rows(0)("UpdateInventoryPrompt")) Then
                UpdateInventoryPromptTxt.Text = MyDS.Tables("Voice").Rows(0)("UpdateInventoryPrompt")
            Else
                UpdateInventoryPromptTxt.Text = ""
            End If

            ' Uses the same "##0" whole-number formatting as Load, so a stored 4 displays as "4".
            NamePromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("NamePromptVoiceNum"), "##0")
            AccountNumPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("AccountNumPromptVoiceNum"), "##0")
            StockNumPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("StockNumPromptVoiceNum"), "##0")
            QtyPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("QtyPromptVoiceNum"), "##0")
            RequisitionPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("RequisitionPromptVoiceNum"), "##0")
            CheckIfOnOrderPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("CheckIfOnOrderPromptVoiceNum"), "##0")
            PlaceOnOrderPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("PlaceOnOrderPromptVoiceNum"), "##0")
            UpdateInventoryPromptVoiceNumTxt.Text = VB6.Format(MyDS.Tables("Voice").Rows(0)("UpdateInventoryPromptVoiceNum"), "##0")

        End If


    End Sub

    ''' <summary>
    ''' Copies the sixteen boxes into InfoAry in a fixed slot order that Add and Edit both pass to
    ''' BarcoderVoice. Changing this order changes which stored column each value is passed in as.
    ''' </summary>
    Private Sub LoadInfoAry()

        ' Slots 1–8: prompt texts in the order name, account number, stock number, quantity,
        ' requisition, check-on-order, place-on-order, update-inventory.
        InfoAry(1) = NamePromptTxt.Text
        InfoAry(2) = AccountNumPromptTxt.Text
        InfoAry(3) = StockNumPromptTxt.Text
        InfoAry(4) = QtyPromptTxt.Text
        InfoAry(5) = RequisitionPromptTxt.Text
        InfoAry(6) = CheckIfOnOrderPromptTxt.Text
        InfoAry(7) = PlaceOnOrderPromptTxt.Text
        InfoAry(8) = UpdateInventoryPromptTxt.Text

        ' Slots 9–16: voice numbers in the same field order, so slot n + 8 pairs with slot n.
        ' Example: slot 9 is the name prompt's number.
        InfoAry(9) = NamePromptVoiceNumTxt.Text
        InfoAry(10) = AccountNumPromptVoiceNumTxt.Text
        InfoAry(11) = StockNumPromptVoiceNumTxt.Text
        InfoAry(12) = QtyPromptVoiceNumTxt.Text
        InfoAry(13) = RequisitionPromptVoiceNumTxt.Text
        InfoAry(14) = CheckIfOnOrderPromptVoiceNumTxt.Text
        InfoAry(15) = PlaceOnOrderPromptVoiceNumTxt.Text
        InfoAry(16) = UpdateInventoryPromptVoiceNumTxt.Text

    End Sub

    ''' <summary>
    ''' Disposing on close makes DefInstance build a new form, with freshly loaded data, the next
    ''' time it is used.
    ''' </summary>
    Private Sub BarcoderConfigFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Help requests (for example the F1 key) pass a fixed help page address to gotoweb.
    ''' </summary>
    Private Sub BarcoderConfigFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.helpdocs.example/HtmlHelpFiles/Wireless-Barcode-Reader.htm")
    End Sub
End Class
