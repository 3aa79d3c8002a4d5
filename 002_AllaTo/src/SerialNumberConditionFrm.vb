' A Windows Forms screen for listing, adding, renaming and deleting serial number conditions. Rows
' come from PRIDANIA.SerialNumberConditionInfo and are shown in DBGrid1. Add and Edit each work in
' two clicks: the first hides the grid and shows ConditionTxt, and the second checks the text,
' writes it and reloads the grid. While one of them is in progress, the other buttons are
' disabled. Afterwards they are re-enabled from the rights held in RightsDs. Option Strict Off
' lets the Object values read from RightsDs and from the grid be assigned to Boolean and String
' without casts.
Option Strict Off
Option Explicit On

Public Class SerialNumberConditionFrm
    ''' <summary>
    ''' Holds the condition as it was when Edit mode began. The second Edit click compares against
    ''' it to tell a rename from an unchanged value, and passes it as the key of the row to update.
    ''' </summary>
    Public CurrentSerialNumberCondition As String
    ''' <summary>
    ''' Holds the table "SerialNumberCondition" and is replaced after every change. Edit and Delete
    ''' check its row count before they read the grid's current row.
    ''' </summary>
    Public SerialNumberConditionDs As DataSet
    Private Sub SerialNumberConditionFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub SerialNumberConditionFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim SerialNumberConditionInfo As New PRIDANIA.SerialNumberConditionInfo

        'Fill rights
        If UCase(GlobalPassword) <> SP Then
            AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeAdd")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeEdit")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeDelete")
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If
        ' The dataset must be loaded before SetupGrid runs, because SetupGrid binds the grid to
        ' it.
        SerialNumberConditionDs = SerialNumberConditionInfo.GetAllInfo
        SetupGrid()
    End Sub
    Private Sub SetupGrid()
        Dim ts As New DataGridTableStyle
        Dim AutoNum1TextColumn As DataGridTextBoxColumn
        Dim ConditionTextColumn As DataGridTextBoxColumn

        ' The style takes effect only while MappingName matches the bound table's name.
        ' DisplayGrid rebinds to a table of that same name, so the style carries over.
        ts.MappingName = "SerialNumberCondition"
        ts.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)
        ConditionTextColumn = New DataGridTextBoxColumn
        AutoNum1TextColumn = New DataGridTextBoxColumn
        With ConditionTextColumn
            .MappingName = "Condition"
            .HeaderText = "Condition"
            .Width = 340
            .Alignment = HorizontalAlignment.Left
            ' Grid cells are read-only, so all changes go through ConditionTxt and the buttons.
            .TextBox.Enabled = False
        End With
        With AutoNum1TextColumn
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
            ' A width of 0 hides AutoNumber. Condition is added first, which makes it column 0,
            ' the column that Edit and Delete read with Item(row, 0).
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With ts.GridColumnStyles
            .Add(ConditionTextColumn)
            .Add(AutoNum1TextColumn)
        End With
        DBGrid1.TableStyles.Add(ts)
        ' The grid is bound even to an empty list, as DisplayGrid binds it (under Mono an unbound
        ' grid throws when the focus leaves it).
        DBGrid1.DataSource = SerialNumberConditionDs.Tables("SerialNumberCondition")
        ' NavigateTo is skipped for an empty table, where there is no row 0 to move to.
        If SerialNumberConditionDs.Tables("SerialNumberCondition").Rows.Count > 0 Then
            With DBGrid1
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "SerialNumberCondition")
            End With
        End If
    End Sub
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim Msg As MsgBoxResult
        Dim AddInfo As New PRIDANIA.SerialNumberConditionInfo
        Dim ConditionDs As DataSet
        ' The button caption serves as the mode flag, and both languages' captions are accepted.
        ' While adding, Edit and Delete are disabled and the grid is swapped for the text box.
        If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then
            If LanguageFlag = 0 Then AddCmd.Text = "Done"
            If LanguageFlag = 1 Then AddCmd.Text = "Completo"
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            DBGrid1.Visible = False
            ConditionTxt.Visible = True
            ConditionTxt.Text = ""
            ConditionTxt.Focus()
        ElseIf AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            ' Blank or whitespace-only text is refused. The button stays on "Done", so the user
            ' can correct the text and click again.
            If Len(Trim(ConditionTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then Msg = MsgBox("Condition Cannot Be NULL", MsgBoxStyle.Critical, "Information Required")
                If LanguageFlag = 1 Then Msg = MsgBox("Condition No se puede Be Vaciar", MsgBoxStyle.Critical, "Información requirió")
                ConditionTxt.Focus()
                Exit Sub
            End If
            Dim TmpS As String = ""
            ' The trimmed text is rebuilt one character at a time through CheckAndFixSQLChar4. For
            ' "  ab " the loop runs for i = 1 to 2 over "ab". The result is written back to the
            ' text box, so the duplicate check and the save both use the converted text.
            For i As Integer = 1 To Len(Trim(ConditionTxt.Text))
                TmpS = TmpS & CheckAndFixSQLChar4(Mid(Trim(ConditionTxt.Text), i, 1))
            Next
            ConditionTxt.Text = TmpS
            ConditionDs = AddInfo.GetSingleInfo(ConditionTxt.Text)
            If ConditionDs.Tables("SerialNumberCondition").Rows.Count > 0 Then
                If LanguageFlag = 0 Then Msg = MsgBox("Duplicate Condition please Change", MsgBoxStyle.Critical, ConditionTxt.Text)
                If LanguageFlag = 1 Then Msg = MsgBox("Duplicar Condition Por favor Cambio", MsgBoxStyle.Critical, ConditionTxt.Text)
                ConditionTxt.Focus()
                Exit Sub
            End If
            ' The caption and rights are restored only once both checks have passed.
            If LanguageFlag = 0 Then AddCmd.Text = "Add"
            If LanguageFlag = 1 Then AddCmd.Text = "Añadir"

            'Fill rights
            If UCase(GlobalPassword) <> SP Then
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeAdd")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeEdit")
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If
            ConditionTxt.Visible = False
            DBGrid1.Visible = True

            ' ConditionTxt is hidden by now but still holds the converted text.
            AddInfo.AddCondition(ConditionTxt.Text)
            SerialNumberConditionDs = AddInfo.GetAllInfo

            DisplayGrid()
        End If
    End Sub
    ''' <summary>
    ''' Fetches a fresh dataset and rebinds the grid to it. When rows exist, it expands them and
    ''' selects the first row, matching the initial view from SetupGrid.
    ''' </summary>
    Private Sub DisplayGrid()
        Dim AllCondition As New PRIDANIA.SerialNumberConditionInfo

        SerialNumberConditionDs = AllCondition.GetAllInfo

        With DBGrid1
            .DataSource = SerialNumberConditionDs.Tables("SerialNumberCondition")
            If SerialNumberConditionDs.Tables("SerialNumberCondition").Rows.Count > 0 Then
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "SerialNumberCondition")
            End If
        End With
    End Sub
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim Msg As MsgBoxResult
        Dim EditInfo As New PRIDANIA.SerialNumberConditionInfo
        Dim Tmp1 As DataSet

        'See if data is loaded
        If SerialNumberConditionDs.Tables("SerialNumberCondition").Rows.Count = 0 Then Exit Sub
        If EditCmd.Text = "Edit" Or EditCmd.Text = "Editar" Then
            If LanguageFlag = 0 Then EditCmd.Text = "Done"
            If LanguageFlag = 1 Then EditCmd.Text = "Completo"
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            DBGrid1.Visible = False
            ConditionTxt.Visible = True
            ' Column 0 is the Condition column, because of the order in which SetupGrid added the
            ' column styles.
            ConditionTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            CurrentSerialNumberCondition = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            ConditionTxt.Focus()
        ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            If Len(Trim(ConditionTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then Msg = MsgBox("Condition Cannot Be NULL", MsgBoxStyle.Critical, "Information Required")
                If LanguageFlag = 1 Then Msg = MsgBox("Condition No se puede Be Vaciar", MsgBoxStyle.Critical, "Información requirió")
                ConditionTxt.Focus()
                Exit Sub
            End If
            Dim TmpS As String = ""
            For i As Integer = 1 To Len(Trim(ConditionTxt.Text))
                TmpS = TmpS & CheckAndFixSQLChar4(Mid(Trim(ConditionTxt.Text), i, 1))
            Next
            ConditionTxt.Text = TmpS
            Tmp1 = EditInfo.GetSingleInfo(ConditionTxt.Text)
            If Tmp1.Tables("SerialNumberCondition").Rows.Count > 0 And UCase(CurrentSerialNumberCondition) <> UCase(ConditionTxt.Text) Then
                If LanguageFlag = 0 Then Msg = MsgBox("Duplicate Condition please Change", MsgBoxStyle.Critical, ConditionTxt.Text)
                If LanguageFlag = 1 Then Msg = MsgBox("Duplicar Condition Por favor Cambio", MsgBoxStyle.Critical, ConditionTxt.Text)
                ConditionTxt.Focus()
                Exit Sub
            End If
            If LanguageFlag = 0 Then EditCmd.Text = "Edit"
            If LanguageFlag = 1 Then EditCmd.Text = "Editar"

            'Fill rights
            If UCase(GlobalPassword) <> SP Then
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeAdd")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeEdit")
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If
            ConditionTxt.Visible = False
            If UCase(CurrentSerialNumberCondition) <> UCase(ConditionTxt.Text) Then
                EditInfo.EditCondition(CurrentSerialNumberCondition, ConditionTxt.Text)
            End If
            DBGrid1.Visible = True

            SerialNumberConditionDs = EditInfo.GetAllInfo

            DisplayGrid()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected condition after an OK/Cancel confirmation. If LanguageFlag is neither 0
    ''' nor 1, no box is shown. Msg then keeps its default value, which is not Ok, so nothing is
    ''' deleted.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim Msg As MsgBoxResult
        Dim DeleteInfo As New PRIDANIA.SerialNumberConditionInfo
        Dim ConditionSelected As String

        'See if data is loaded
        If SerialNumberConditionDs.Tables("SerialNumberCondition").Rows.Count = 0 Then Exit Sub
        'mark for delete
        ConditionSelected = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)

        If LanguageFlag = 0 Then Msg = MsgBox("OK To Delete this Condition", MsgBoxStyle.OkCancel, ConditionSelected)
        If LanguageFlag = 1 Then Msg = MsgBox("Confirmar supresión de este Condition", MsgBoxStyle.OkCancel, ConditionSelected)
        If Msg = MsgBoxResult.Ok Then
            DeleteInfo.DeleteCondition(ConditionSelected)
            SerialNumberConditionDs = DeleteInfo.GetAllInfo
            DisplayGrid()
        End If
        ' The grid is set visible whether the delete went ahead or was cancelled.
        DBGrid1.Visible = True
    End Sub
End Class
