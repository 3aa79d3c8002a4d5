' Handles the assembly-level edits on the ECO form (labor hours, revision, offset days and drop
' ship), along with the form's load, activate, close and key filtering. Each edit button is a
' two-state toggle keyed on its own caption. The first click unlocks one input and disables the
' other edit buttons. The second click validates the input and scans ECOChangeItemsDS for an
' existing change of the same kind. If there is none, it records a change row through VIC.ECOInfo
' and calls DisplayGrid. Load must run first, because it creates the empty ECOChangeItemsDS that
' every duplicate scan reads, and it sets button rights.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class EcoFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
#Region "ECO Changes Form Variable Declarations"
    ' that are entered one at a time and are only committed
    ' to the Assembly Master and other tables when the ECO
    ' is signed off as Approved or Disapproved in the ECO's form
    ' for the ECO number being changed
    'the user.  Any parts added to the BOM will not be added to the Assembly Master but kept as
    ' changes for the ECO to be signed off as Approved or Disapproved at a later time.
#End Region
    ''' <summary>
    ''' The caption text itself is the state: "Edit Labor Hrs" in either language means idle, and
    ''' "Done"/"Completo" means editing. Entering edit mode disables the other assembly edit buttons
    ''' so only one such edit is open at a time.
    ''' </summary>
    Private Sub EditLaborCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditLaborCmd.Click
        Dim EcoInfoObj As New VIC.ECOInfo
        Dim ItemAlreadyListed As Boolean
        If EditLaborCmd.Text = "Edit Labor Hrs" Or _
           EditLaborCmd.Text = "Editar Laboral Hrs" Then
            If GlobalS.LanguageFlag = 0 Then EditLaborCmd.Text = "Done"
            If GlobalS.LanguageFlag = 1 Then EditLaborCmd.Text = "Completo"
            AddBomItemCmd.Enabled = False
            EditBomItemCmd.Enabled = False
            DeleteBomItemCmd.Enabled = False
            EditAssyTypeCmd.Enabled = False
            EditRevNum.Enabled = False
            EditOffsetDaysCmd.Enabled = False
            EditDropShipCmd.Enabled = False
            LaborHrsTxt.ReadOnly = False
            LaborHrsTxt.BackColor = System.Drawing.Color.PaleGoldenrod
            LaborHrsTxt.Focus()
        ElseIf EditLaborCmd.Text = "Done" Or _
                EditLaborCmd.Text = "Completo" Then
            ' The blank check runs before IsNumeric so the user gets a "required" message rather
            ' than a "numeric" one. A blank or non-numeric entry exits while still in edit mode,
            ' so the user can retry without clicking the caption again.
            If VB.Len(Trim(LaborHrsTxt.Text)) = 0 Then
                If GlobalS.LanguageFlag = 0 Then MsgBox("Please Enter Labor Hours", MsgBoxStyle.Critical, "Information Required")
                If GlobalS.LanguageFlag = 1 Then MsgBox("Por favor, Ingrese Laboral Horas", MsgBoxStyle.Critical, "Información requirió")
                LaborHrsTxt.Focus()
                Exit Sub
            End If
            ' IsNumeric accepts decimals such as "2.5", which CSng later converts to 2.5 for the
            ' change row.
            If IsNumeric(LaborHrsTxt.Text) = False Then
                If GlobalS.LanguageFlag = 0 Then MsgBox("Please Enter Numeric Labor Hours", MsgBoxStyle.Critical, "Information Required")
                If GlobalS.LanguageFlag = 1 Then MsgBox("Por favor, Ingrese numérico Laboral Horas", MsgBoxStyle.Critical, "Información requirió")
                LaborHrsTxt.Focus()
                Exit Sub
            End If
            ' Rows are walked with a 1-based counter and read at Counter - 1. Only one "Chng Labor
            ' Hrs" row is allowed per assembly stock number. A match jumps to Zzz, which skips
            ' recording but still leaves edit mode.
            For Counter As Integer = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
                If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = GlobalS.GlobalAssemblyStockNum And _
                   ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") = "Chng Labor Hrs" Then
                    If GlobalS.LanguageFlag = 0 Then MsgBox("This is already Listed in the E.C.O. to Change Labor Hrs", MsgBoxStyle.Critical, "Use Delete Change to Remove the Change")
                    If GlobalS.LanguageFlag = 1 Then MsgBox("Esta parte ya está en la lista I.C.O. A Cambio Laboral Horas", MsgBoxStyle.Critical, "Utilice suprimir cambio para eliminar el cambio")
                    GoTo Zzz
                End If
            Next Counter
            ItemReasonRTxt.Text = ""
            ' The description shows old and new values. For example, GlobalLaborHrs 3 with "4.5"
            ' entered gives " Change From 3 To 4.5".
            BomChangeRefDesRtxt.Text = " Change From " & GlobalS.GlobalLaborHrs & " To " & LaborHrsTxt.Text
            ' The assembly stock number is passed both as the item and as the parent. The new
            ' hours go in as the tenth argument, while the offset-days slot (twelfth) is 0 and the
            ' drop-ship slot (thirteenth) is False.
            EcoInfoObj.AddECOChangeItems(GlobalS.GlobalEcoNumber, 0, GlobalS.GlobalAssemblyStockNum, "Chng Labor Hrs", BomChangeRefDesRtxt.Text, _
                                         0, "Each", GlobalS.GlobalAssemblyName, GlobalS.GlobalAssemblyStockNum, CSng(LaborHrsTxt.Text), "", _
                                         0, False, ItemReasonRTxt.Text, "")
            DisplayGrid()
' Both the success path and the duplicate path land here. The textbox is reset to
' GlobalS.GlobalLaborHrs, so it shows the current value again and the proposed value lives only in
' the change row.
Zzz:
            If GlobalS.LanguageFlag = 0 Then EditLaborCmd.Text = "Edit Labor Hrs"
            If GlobalS.LanguageFlag = 1 Then EditLaborCmd.Text = "Editar Laboral Hrs"
            AddBomItemCmd.Enabled = True
            EditBomItemCmd.Enabled = True
            DeleteBomItemCmd.Enabled = True
            EditAssyTypeCmd.Enabled = True
            EditRevNum.Enabled = True
            EditOffsetDaysCmd.Enabled = True
            EditDropShipCmd.Enabled = True
            LaborHrsTxt.ReadOnly = True
            LaborHrsTxt.BackColor = System.Drawing.Color.White
            LaborHrsTxt.Text = GlobalS.GlobalLaborHrs
        End If
    End Sub
    ''' <summary>
    ''' Works on the row of CurrentPLDS "AssemblyMaster" at the same index as the PartListLst
    ''' selection, so list order must match row order. It does nothing when no part is selected.
    ''' </summary>
    Private Sub EditRevNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditRevNum.Click
        Dim Msg As MsgBoxResult
        Dim ItemAlreadyListed As Boolean
        Dim PurchaseInfoObj As New VIC.PurchaseInfo
        Dim AssyInfoObj As New VIC.AssemblyInfo
        Dim DS As DataSet
        Dim RevNum As String
        Dim AssyStkNum As String
        Dim EcoInfoObj As New VIC.ECOInfo
        Dim Found As Boolean
        If PartListLst.SelectedIndex = -1 Then Exit Sub
        AssyStkNum = CStr(CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ChildPartNum"))
        If EditRevNum.Text = "Edit Revision" Or _
           EditRevNum.Text = "Editar Revisión" Then
            PartRevCmb.Items.Clear()
            ' If the part has no assembly revision, the combo is filled with every non-null
            ' BuyForWhich value from its purchases, and the first one is preselected. Otherwise
            ' the existing assembly revision is the only entry.
            RevNum = AssyInfoObj.GetAssemblyRevision(AssyStkNum)
            If VB.Len(Trim(RevNum)) = 0 Then
                DS = PurchaseInfoObj.GetALLPurchaseRevNum(AssyStkNum)
                PartRevCmb.Items.Clear()
                Found = False
                For Counter As Integer = 1 To DS.Tables("Purchase").Rows.Count
                    If GlobalS.CheckNull(DS.Tables("Purchase").Rows(Counter - 1).Item("BuyForWhich")) = False Then
                        PartRevCmb.Items.Add(DS.Tables("Purchase").Rows(Counter - 1).Item("BuyForWhich"))
                        If Found = False Then
                            PartRevCmb.Text = DS.Tables("Purchase").Rows(Counter - 1).Item("BuyForWhich")
                            Found = True
                        End If
                    End If
                Next Counter
                PartRevCmb.Visible = True
                PartRevCmb.BackColor = Color.LightYellow
            Else
                PartRevCmb.Items.Clear()
                PartRevCmb.Items.Add(RevNum)
                PartRevCmb.Visible = True
                PartRevCmb.BackColor = Color.LightYellow
            End If

            ' Edit-mode setup happens after the combo is filled, so PartRevCmb already holds its
            ' candidates when it takes focus.
            If GlobalS.LanguageFlag = 0 Then EditRevNum.Text = "Done"
            If GlobalS.LanguageFlag = 1 Then EditRevNum.Text = "Completo"
            EditAssyTypeCmd.Enabled = False
            EditLaborCmd.Enabled = False
            AddBomItemCmd.Enabled = False
            EditBomItemCmd.Enabled = False
            DeleteBomItemCmd.Enabled = False
            EditOffsetDaysCmd.Enabled = False
            EditDropShipCmd.Enabled = False
            PartRevCmb.Focus()
        ElseIf EditRevNum.Text = "Done" Or _
                EditRevNum.Text = "Completo" Then
            ' Picking the revision already shown in RevNumLbl records nothing and goes straight to
            ' the reset at Zzz.
            If PartRevCmb.Text = RevNumLbl.Text Then
                If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("This is the Same Revision as the existing one", MsgBoxStyle.Information, "No Change Made")
                If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Esta es la misma revisión Como la actual", MsgBoxStyle.Information, "Sin cambios")
                ''''''''''You can only have one change to the revision number - To change a revision number, delete the existing change
                GoTo Zzz
            End If

            ' Three cases block a revision change, and the first matching row wins. They are an
            ' existing "Rev Change" or "Add" for the same child part number, or a "Delete" for the
            ' same item number. Deletes are matched on ItemNum rather than StockNum.
            For Counter As Integer = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
                If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = _
                  CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ChildPartNum") And _
                   ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") = "Rev Change" Then
                    If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("This Part is already Listed in the E.C.O. to Rev Change", MsgBoxStyle.Critical, "Delete the change and add a new change")
                    If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Esta parte ya está en la lista I.C.O. A Rev Change", MsgBoxStyle.Critical, "Suprimir el cambio y agregar un nuevo cambio")
                    GoTo Zzz
                ElseIf ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = _
                   CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ChildPartNum") And _
                   ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") = "Add" Then
                    If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("This Part is already Listed in the E.C.O. to Add", MsgBoxStyle.Critical, "Delete the change to and add a new change")
                    If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Esta parte ya está en la lista I.C.O. A Añadir", MsgBoxStyle.Critical, "Suprimir el cambio y agregar un nuevo cambio")
                    GoTo Zzz
                ElseIf ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("ItemNum") = _
                       CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ItemNumber") And _
                       ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") = "Delete" Then
                    If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("This Part is Listed in the E.C.O. to Delete", MsgBoxStyle.Critical, "Use Delete Change to Remove the Deleted Item First")
                    If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Esta parte ya está en la lista I.C.O. A Eliminar", MsgBoxStyle.Critical, "Utilice Eliminar Cambio A Quitar El Suprimido Tema Primera")
                    GoTo Zzz
                End If
            Next Counter
            ' Mid keeps at most the first 15 characters of the chosen revision, so a 20-character
            ' entry is stored as its first 15. The row records the child part, its description,
            ' the parent assembly and the BOM item number.
            EcoInfoObj.AddECOChangeItemRev(GlobalS.GlobalEcoNumber, CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ChildPartNum"), _
            "Rev Change", Mid(PartRevCmb.Text, 1, 15), CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("PartDescription"), _
            GlobalS.GlobalAssemblyStockNum, CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ItemNumber"))
            ' DoNotExecFlag is cleared only on the recording path, just before the grid refresh.
            ' Paths that jump to Zzz leave it as it was.
            GlobalS.DoNotExecFlag = False
            DisplayGrid()
' The reset hides PartRevCmb and re-enables the other edit buttons. RevNumLbl is not touched, so
' it keeps showing the existing revision.
Zzz:
            If GlobalS.LanguageFlag = 0 Then EditRevNum.Text = "Edit Revision"
            If GlobalS.LanguageFlag = 1 Then EditRevNum.Text = "Editar Revisión"
            EditAssyTypeCmd.Enabled = True
            EditLaborCmd.Enabled = True
            AddBomItemCmd.Enabled = True
            EditBomItemCmd.Enabled = True
            DeleteBomItemCmd.Enabled = True
            EditOffsetDaysCmd.Enabled = True
            EditDropShipCmd.Enabled = True
            PartRevCmb.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same toggle pattern as the labor edit, applied to OffsetDaysTxt with the "Chng Offset Day"
    ''' change kind.
    ''' </summary>
    Private Sub EditOffsetDaysCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditOffsetDaysCmd.Click
        Dim Msg As MsgBoxResult
        Dim ItemAlreadyListed As Boolean
        Dim EcoInfoObj As New VIC.ECOInfo
        If EditOffsetDaysCmd.Text = "Edit Offset Days" Or _
           EditOffsetDaysCmd.Text = "Editar Offset días" Then
            If GlobalS.LanguageFlag = 0 Then EditOffsetDaysCmd.Text = "Done"
            If GlobalS.LanguageFlag = 1 Then EditOffsetDaysCmd.Text = "Completo"
            AddBomItemCmd.Enabled = False
            EditBomItemCmd.Enabled = False
            DeleteBomItemCmd.Enabled = False
            EditAssyTypeCmd.Enabled = False
            EditRevNum.Enabled = False
            EditLaborCmd.Enabled = False
            EditDropShipCmd.Enabled = False
            OffsetDaysTxt.ReadOnly = False
            OffsetDaysTxt.BackColor = System.Drawing.Color.PaleGoldenrod
            OffsetDaysTxt.Focus()
        ElseIf EditOffsetDaysCmd.Text = "Done" Or _
            EditOffsetDaysCmd.Text = "Completo" Then
            If VB.Len(Trim(OffsetDaysTxt.Text)) = 0 Then
                If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("Please Enter Offset Days", MsgBoxStyle.Critical, "Information Required")
                If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Por favor, Ingrese Offset Días", MsgBoxStyle.Critical, "Información requirió")
                OffsetDaysTxt.Focus()
                Exit Sub
            End If
            ' OrElse stops at the first failure, so CDbl never runs on non-numeric text. The range
            ' test keeps the later CInt from overflowing: "3000000000" is rejected. Fractions pass
            ' and are rounded by CInt with banker's rounding, so "2.5" is stored as 2 and "3.5" as
            ' 4.
            If IsNumeric(OffsetDaysTxt.Text) = False OrElse CDbl(OffsetDaysTxt.Text) > Integer.MaxValue OrElse CDbl(OffsetDaysTxt.Text) < Integer.MinValue Then
                If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("Please Enter Numeric Offset Days", MsgBoxStyle.Critical, "Information Required")
                If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Por favor, Ingrese numérico Offset Días", MsgBoxStyle.Critical, "Información requirió")
                OffsetDaysTxt.Focus()
                Exit Sub
            End If
            ' At most one offset-day change is allowed per assembly stock number. A duplicate
            ' skips recording and resets the form.
            For Counter As Integer = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
                If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = GlobalS.GlobalAssemblyStockNum And _
                   ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") = "Chng Offset Day" Then
                    If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("This is already Listed in the E.C.O. to Change Offset Days", MsgBoxStyle.Critical, "Use Delete Change to Remove the Change")
                    If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Esta parte ya está en la lista I.C.O. A  Cambio Offset Días", MsgBoxStyle.Critical, "Use suprimir cambio para eliminar el cambio")
                    GoTo Zzz
                End If
            Next Counter
            ItemReasonRTxt.Text = ""
            ' The format prints a whole number with at least one digit. GlobalOffsetDays 5 with
            ' "7" entered gives " Change From 5 To 7". The new value is shown as typed.
            BomChangeRefDesRtxt.Text = " Change From " & VB.Format(GlobalS.GlobalOffsetDays, "###########0") & " To " & OffsetDaysTxt.Text
            ' The offset days go in as the twelfth argument, with labor hours 0 and drop ship
            ' False.
            EcoInfoObj.AddECOChangeItems(GlobalS.GlobalEcoNumber, 0, GlobalS.GlobalAssemblyStockNum, "Chng Offset Day", BomChangeRefDesRtxt.Text, _
                                         0, "Each", GlobalS.GlobalAssemblyName, GlobalS.GlobalAssemblyStockNum, 0, "", _
                                         CInt(OffsetDaysTxt.Text), False, ItemReasonRTxt.Text, "")
            DisplayGrid()
Zzz:
            If GlobalS.LanguageFlag = 0 Then EditOffsetDaysCmd.Text = "Edit Offset Days"
            If GlobalS.LanguageFlag = 1 Then EditOffsetDaysCmd.Text = "Editar Offset días"
            AddBomItemCmd.Enabled = True
            EditBomItemCmd.Enabled = True
            DeleteBomItemCmd.Enabled = True
            EditAssyTypeCmd.Enabled = True
            EditRevNum.Enabled = True
            EditLaborCmd.Enabled = True
            EditDropShipCmd.Enabled = True
            OffsetDaysTxt.ReadOnly = True
            OffsetDaysTxt.BackColor = System.Drawing.Color.White
            ' Puts back the current offset days, so the proposed value appears only in the
            ' recorded change.
            OffsetDaysTxt.Text = GlobalS.GlobalOffsetDays
        End If
    End Sub
    ''' <summary>
    ''' Edit mode only enables DropShipChk. A checkbox always holds a valid value, so Done skips
    ''' input checks and goes straight to the duplicate scan.
    ''' </summary>
    Private Sub EditDropShipCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditDropShipCmd.Click
        Dim Msg As MsgBoxResult
        Dim ItemAlreadyListed As Boolean
        Dim EcoInfoObj As New VIC.ECOInfo
        Dim Previous, NewValue As String
        If EditDropShipCmd.Text = "Edit Drop Ship" Or _
           EditDropShipCmd.Text = "Editar Gota Nave" Then
            If GlobalS.LanguageFlag = 0 Then EditDropShipCmd.Text = "Done"
            If GlobalS.LanguageFlag = 1 Then EditDropShipCmd.Text = "Completo"
            AddBomItemCmd.Enabled = False
            EditBomItemCmd.Enabled = False
            DeleteBomItemCmd.Enabled = False
            EditAssyTypeCmd.Enabled = False
            EditRevNum.Enabled = False
            EditLaborCmd.Enabled = False
            EditOffsetDaysCmd.Enabled = False
            DropShipChk.Enabled = True
            DropShipChk.BackColor = System.Drawing.Color.PaleGoldenrod
            DropShipChk.Focus()
        ElseIf EditDropShipCmd.Text = "Done" Or _
            EditDropShipCmd.Text = "Completo" Then
            For Counter As Integer = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
                If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = GlobalS.GlobalAssemblyStockNum And _
                   ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") = "Chng Drop Ship" Then
                    If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("This is already Listed in the E.C.O. to Change Drop Ship", MsgBoxStyle.Critical, "Use Delete Change to Remove the Change")
                    If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Esta parte ya está en la lista I.C.O. A Cambio Gota Nave", MsgBoxStyle.Critical, "Use suprimir cambio para eliminar el cambio")
                    GoTo Zzz
                End If
            Next Counter
            ' Both booleans are turned into text only for the change description, for example "
            ' Change From False To True". The actual new state is passed separately as Checked.
            If GlobalS.GlobalDropShip = True Then
                Previous = "True"
            Else
                Previous = "False"
            End If
            If DropShipChk.Checked = True Then
                NewValue = "True"
            Else
                NewValue = "False"
            End If
            ItemReasonRTxt.Text = ""
            BomChangeRefDesRtxt.Text = " Change From " & Previous & " To " & NewValue
            ' The checkbox state is the thirteenth argument. Labor hours and offset days are
            ' passed as 0.
            EcoInfoObj.AddECOChangeItems(GlobalS.GlobalEcoNumber, 0, GlobalS.GlobalAssemblyStockNum, "Chng Drop Ship", BomChangeRefDesRtxt.Text, _
                                         0, "Each", GlobalS.GlobalAssemblyName, GlobalS.GlobalAssemblyStockNum, 0, "", _
                                         0, DropShipChk.Checked, ItemReasonRTxt.Text, "")
            DisplayGrid()
Zzz:
            If GlobalS.LanguageFlag = 0 Then EditDropShipCmd.Text = "Edit Drop Ship"
            If GlobalS.LanguageFlag = 1 Then EditDropShipCmd.Text = "Editar Gota Nave"
            AddBomItemCmd.Enabled = True
            EditBomItemCmd.Enabled = True
            DeleteBomItemCmd.Enabled = True
            EditAssyTypeCmd.Enabled = True
            EditRevNum.Enabled = True
            EditLaborCmd.Enabled = True
            EditOffsetDaysCmd.Enabled = True
            OffsetDaysTxt.ReadOnly = True
            DropShipChk.Enabled = False
            DropShipChk.BackColor = System.Drawing.Color.White
            ' The checkbox is locked again and reset to GlobalS.GlobalDropShip, so a recorded
            ' change does not alter what the form shows as current.
            DropShipChk.Checked = GlobalS.GlobalDropShip
        End If
    End Sub
    ''' <summary>
    ''' Each time the form is activated, focus returns to the search box, but only while that box is
    ''' enabled.
    ''' </summary>
    Private Sub EcoFrm_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If SearchTxtBox.Enabled = True Then SearchTxtBox.Focus()
    End Sub
    ''' <summary>
    ''' If the uppercased password differs from GlobalS.SP, the four ECO command buttons take their
    ''' enabled state from the first row of the "Passwords" rights table. Otherwise all four are
    ''' enabled.
    ''' </summary>
    Private Sub EcoFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
            CreateNewEcoCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECOCreateNew"))
            EditEcoCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECOEdit"))
            DeleteEcoCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECODelete"))
            SignOffCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECOSignOff"))
        Else
            CreateNewEcoCmd.Enabled = True
            EditEcoCmd.Enabled = True
            DeleteEcoCmd.Enabled = True
            SignOffCmd.Enabled = True
        End If
        ' The list is cleared before the four assembly types are added, so a repeated load does
        ' not duplicate the entries.
        AssyType.Items.Clear()
        AssyType.Items.Add("In House")
        AssyType.Items.Add("Out Sourced")
        AssyType.Items.Add("Disassemble")
        AssyType.Items.Add("Non Inventory")
        Dim EcoInfoObj As New VIC.ECOInfo
        ' The duplicate scans in the edit handlers index Tables("ECOChangeItems") on this dataset,
        ' so it must be created here before any edit button is used.
        ECOChangeItemsDS = EcoInfoObj.GetEmptyDataset()
        SetupGrid()
        ReleaseDatePicker.Value = Today
        ' IsInitializing is cleared only after the lists, grid and date picker are set up.
        DefInstance.IsInitializing = False
    End Sub
    ''' <summary>
    ''' Closing is refused while any of the four ECO commands shows the caption "Done", which keeps
    ''' an open create or edit from being abandoned. Assigning 1 to the Boolean makes Cancel True.
    ''' </summary>
    Private Sub EcoFrm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Boolean = eventArgs.Cancel
        If CreateNewEcoCmd.Text = "Done" Or _
           EditEcoCmd.Text = "Done" Or _
           AddEcoChangeCmd.Text = "Done" Or _
           EditEcoChangeCmd.Text = "Done" Then
            Cancel = 1
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Disposes the form once it has closed, releasing its controls.
    ''' </summary>
    Private Sub EcoFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' A space is always accepted. Every other key goes to GlobalS.CheckAndFixSQLChar2, and the
    ''' keystroke is swallowed when that call returns 32. A key code of 0 is also swallowed.
    ''' </summary>
    Private Sub NewRevTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles NewRevTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then eventArgs.Handled = True
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
