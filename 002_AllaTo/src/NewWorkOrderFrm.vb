' Drives a dialog for entering a new work order. Load shows the warehouse, cost code and account
' pickers according to global flags, fills them, and may pre-assign an automatic number. Create
' checks the fields in a fixed order, then copies the accepted values into shared globals and
' closes. Cancel, or a missing warehouse, sets CancelFlag instead. A closed form disposes itself,
' and the lazily built DefInstance then builds a fresh form on its next access.
Imports RTBExVB
Imports AllaTo.PRIDANIA
Friend Class NewWorkOrderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared default instance. It is set by the constructor or by DefInstance, and replaced once
    ''' it has been disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As NewWorkOrderFrm
    ''' <summary>
    ''' True only while DefInstance's getter runs the constructor, so that the new form registers
    ''' itself as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' Only the first form created can become the default. Later constructions leave an
        ' existing default alone.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Reflection over the entry point can throw, for example when there is no entry
                ' point. The empty Catch then leaves the default unset rather than failing
                ' construction.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As NewWorkOrderFrm
        Get
            ' A disposed default counts as missing. Since the Closed handler disposes the form,
            ' every close makes the next access build a new instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New NewWorkOrderFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As NewWorkOrderFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub WorkOrderNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles WorkOrderNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' The space key skips the check so spaces can always be typed. Any other key whose checker
        ' result equals Keys.Space (32) is swallowed, e.g. a key returning 32 never reaches the
        ' box.
        If KeyAscii <> System.Windows.Forms.Keys.Space Then
            If CheckAndFixSQLChar(KeyAscii) = System.Windows.Forms.Keys.Space Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        ' A key with code 0 is also suppressed before it reaches the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub WorkOrderNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles WorkOrderNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Same filtering as the name box, but the number box is checked with CheckAndFixSQLChar2.
        If KeyAscii <> System.Windows.Forms.Keys.Space Then
            If CheckAndFixSQLChar2(KeyAscii) = System.Windows.Forms.Keys.Space Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        ' Closing this way skips every global assignment, so CancelFlag is what marks the entry as
        ' abandoned.
        CancelFlag = True
        Me.Close()
    End Sub

    Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
        Dim Msg As MsgBoxResult
        Dim WorkOrderData As New WorkOrderInfo

        ' Checks run in this order: number, name, cost code, account, duplicate number. The first
        ' failure shows a message, focuses the offending control and exits. Whitespace-only text
        ' counts as empty. LanguageFlag 0 shows English and 1 Spanish; any other value shows
        ' nothing but still focuses and exits.
        If Len(Trim(WorkOrderNumTxt.Text)) < 1 Then
            If LanguageFlag = 0 Then
                Msg = MsgBox("Please Enter a Work Order #", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Msg = MsgBox("Por favor, escriba Un Trabajo Orden Número", MsgBoxStyle.Critical, "Información requirió")
            End If
            WorkOrderNumTxt.Focus()
            Exit Sub
        End If

        If Len(Trim(WorkOrderNameTxt.Text)) < 1 Then
            If LanguageFlag = 0 Then
                Msg = MsgBox("Please Enter a Work Order Name", MsgBoxStyle.Critical, "Information Needed")
            End If

            If LanguageFlag = 1 Then
                Msg = MsgBox("Por favor, escriba Un Trabajo Orden Nombre", MsgBoxStyle.Critical, "Información requirió")
            End If
            WorkOrderNameTxt.Focus()
            Exit Sub
        End If

        ' The cost code is required only when its picker was shown in Load. The blank first entry
        ' from FillCostCodeCmb trims to length 0 and fails here.
        If WorkOrderPromptForCostCodeFlag = 1 Then
            If Len(Trim(CostCodeCmb.Text)) < 1 Then

                If LanguageFlag = 0 Then
                    Msg = MsgBox("Please Select a Cost Code", MsgBoxStyle.Critical, "Information Needed")
                End If

                If LanguageFlag = 1 Then
                    Msg = MsgBox("Por favor, escriba Un a Costo Código", MsgBoxStyle.Critical, "Información requirió")
                End If
                CostCodeCmb.Focus()
                Exit Sub
            End If
        End If

        If WorkOrderPromptforAccountNumberFlag = 1 Then
            If Len(Trim(AccountNumCmb.Text)) < 1 Then

                If LanguageFlag = 0 Then
                    Msg = MsgBox("Please Select an Account #", MsgBoxStyle.Critical, "Information Needed")
                End If

                If LanguageFlag = 1 Then
                    Msg = MsgBox("Por favor, escriba Un Cuenta Número", MsgBoxStyle.Critical, "Información requirió")
                End If
                AccountNumCmb.Focus()
                Exit Sub
            End If
        End If

        Dim rc As Boolean
        ' The duplicate check uses the number text as typed, while the stored global below is
        ' upper-cased.
        rc = WorkOrderData.CheckForDupWorkOrder(WorkOrderNumTxt.Text)
        If rc = True Then
            If LanguageFlag = 0 Then
                Msg = MsgBox("Please Change Work Order #", MsgBoxStyle.Critical, "Duplicate Number Found")
            End If
            If LanguageFlag = 1 Then
                Msg = MsgBox("Por favor, Cambio Trabajo Orden Número", MsgBoxStyle.Critical, "Duplicado número encontrados")
            End If
            WorkOrderNumTxt.Focus()
            Exit Sub
        End If

        ' Reaching here means every check passed. CancelFlag keeps the False set in Load, so the
        ' values below count as a confirmed entry.
        GlobalWorkOrderNum = UCase(WorkOrderNumTxt.Text)
        GlobalWorkOrderName = WorkOrderNameTxt.Text
        GlobalWorkOrderComments = WOComment.Text
        GlobalWorkOrderCostCode = CostCodeCmb.Text
        GlobalBOStartDate = CStr(WorkOrderDatePick.Value)
        MMAAccountNum = AccountNumCmb.Text

        ' With a single warehouse the warehouse global is blanked, so no value from an earlier
        ' entry survives.
        If MultiWarehouseFlag = 1 Then
            GlobalWorkOrderWarehouse = WarehouseCmb.Text
        Else
            GlobalWorkOrderWarehouse = ""
        End If

        Me.Close()
    End Sub

    Private Sub NewWorkOrderFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim WarehouseData As DataSet
        Dim HoldWarehouseInfo As New WareHouseInfo
        Dim HoldLastNumInfo As New LastNumInfo
        Dim Msg As MsgBoxResult
        Dim NewWorkOrderNum As Integer


        ' In multi-warehouse mode, an empty WarehouseNames table cancels the form before anything
        ' else loads.
        If MultiWarehouseFlag = 1 Then
            WarehouseData = HoldWarehouseInfo.LoadWarehouseDataset
            If WarehouseData.Tables("WarehouseNames").Rows.Count = 0 Then 'no warehouse in database
                If LanguageFlag = 0 Then
                    Msg = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                End If
                If LanguageFlag = 1 Then
                    Msg = MsgBox("Debes agregar un Almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                End If
                CancelFlag = True
                DefInstance.Close()
                Exit Sub
            End If
            ' DoNotExecFlag is raised while the combo is bound and its selection set, then lowered
            ' once the setup is done.
            DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseData.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            Dim I As Integer
            ' Rows are walked by 1-based counter with I - 1 as the index. Each row equal to
            ' CurrentUserWarehouse sets the selection, so if several match, the last one wins. If
            ' none match, the binding's default selection stays.
            For I = 1 To WarehouseData.Tables("WarehouseNames").Rows.Count
                If WarehouseData.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = CurrentUserWarehouse Then WarehouseCmb.SelectedIndex = I - 1
            Next I
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            Label5.Visible = True
            Label4.Visible = True
            DoNotExecFlag = False
        End If

        CancelFlag = False

        ' Automatic numbering takes and increments the stored last number on every load. The
        ' "##########0" format prints a plain integer with at least one digit, e.g. 0 gives "0"
        ' and 1234 gives "1234". The box is then locked against edits.
        If AutoWorkOrderNum = 1 Then
            NewWorkOrderNum = HoldLastNumInfo.GetAndIncrementLastWorkOrderNum
            WorkOrderNumTxt.Text = Format(NewWorkOrderNum, "##########0")
            WorkOrderNumTxt.ReadOnly = True
        Else
            WorkOrderNumTxt.ReadOnly = False
        End If

        ' Each optional picker is shown and filled only under its flag. CreateCmd_Click checks the
        ' same flags before requiring a selection.
        If WorkOrderPromptForCostCodeFlag = 1 Then
            CostCodeLbl.Visible = True
            CostCodeCmb.Visible = True
            AddNewCostCodeCmd.Visible = True
            FillCostCodeCmb()
        End If

        If WorkOrderPromptforAccountNumberFlag = 1 Then
            AccountNumlBL.Visible = True
            AccountNumCmb.Visible = True
            AddNewAccountNumCmd.Visible = True
            FillAccountCmb()
        End If

        ' When CompanyPhone matches this exact value, Label6 reads "Due Date" instead of its
        ' designer text.
        If CompanyPhone = "(555) 010-0199" Then
            Label6.Text = "Due Date"
        End If
        WorkOrderDatePick.Value = Today
    End Sub
    Private Sub NewWorkOrderFrm_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        ' Disposing here is what makes DefInstance treat the form as gone.
        Me.Dispose()
    End Sub

    Private Sub NewWorkOrderFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.helpdesk.example/HtmlHelpFiles/Create-New-WorkOrder.htm")
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch so it can be called again after cost codes are added. Index 0
    ''' is an empty entry, followed by each CostCode in table order, so with 3 rows the combo holds
    ''' 4 items.
    ''' </summary>
    Public Sub FillCostCodeCmb()
        Dim CostCodeData As DataSet
        Dim HoldCostCodeInfo As New CostCodesInfo
        Dim I As Integer

        CostCodeCmb.Items.Clear()

        CostCodeData = HoldCostCodeInfo.GetAllInfo

        CostCodeCmb.Items.Add("")
        For I = 1 To CostCodeData.Tables("CostCodes").Rows.Count
            CostCodeCmb.Items.Add(CostCodeData.Tables("CostCodes").Rows(I - 1).Item("CostCode"))
        Next I

    End Sub

    ''' <summary>
    ''' Rebuilt the same way as the cost code list: a blank entry first, then each AccountNum from
    ''' the ReqAccount table.
    ''' </summary>
    Public Sub FillAccountCmb()
        Dim AccountData As DataSet
        Dim HoldAccountInfo As New AccountInfo
        Dim I As Integer

        AccountNumCmb.Items.Clear()

        AccountData = HoldAccountInfo.GetInfo("AccountNum")
        AccountNumCmb.Items.Add("")
        For I = 1 To AccountData.Tables("ReqAccount").Rows.Count
            AccountNumCmb.Items.Add(AccountData.Tables("ReqAccount").Rows(I - 1).Item("AccountNum"))
        Next I


    End Sub

    Private Sub AddNewCostCodeCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewCostCodeCmd.Click
        Dim CostCodesForm As CostCodesFrm
        ' If a window with this title is already open, nothing is opened and the list is not
        ' refreshed.
        If FindIfWindowOpen("Cost Code Menu") = True Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        Try
            CostCodesForm.ShowDialog()
        Catch MyError As Exception
            ' The Catch branch creates a new cost code dialog and shows it modally. Execution
            ' resumes here only after that dialog closes.
            CostCodesForm = New CostCodesFrm
            CostCodesForm.ShowDialog()
        End Try

        Try
            CostCodesForm = Nothing
        Catch MyError As Exception

        End Try
        Me.Cursor = Cursors.Default

        ' Refilling after the modal dialog returns makes codes added there selectable, but the
        ' current selection is reset by the clear.
        FillCostCodeCmb()

    End Sub

    Private Sub AddNewAccountNumCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewAccountNumCmd.Click
        Dim CostCodesForm As CostCodesFrm
        Dim ReqAccountForm As ReqAccountFrm

        ' Guarded by the requisition account window title, which differs from the cost code guard
        ' above.
        If FindIfWindowOpen("Requisition Account Name") = True Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            CostCodesForm.ShowDialog()
        Catch MyError As Exception
            ReqAccountForm = New ReqAccountFrm
            ' The Catch branch opens the account dialog modally. The list below is refilled once
            ' it closes.
            ReqAccountForm.ShowDialog()
        End Try

        Try
            CostCodesForm = Nothing
        Catch MyError As Exception

        End Try
        Try
            ReqAccountForm = Nothing
        Catch MyError As Exception

        End Try
        Me.Cursor = Cursors.Default

        ' The refill clears the combo, so any previous account selection is lost.
        FillAccountCmb()

    End Sub
End Class
