Option Strict Off
Option Explicit On
''' <summary>
''' Maintains each user's access rights: a user name picked from the employee list, a login
''' password, an optional ECO sign-off password, and a grid of permission check boxes grouped in
''' frames. Picking a name fetches that user's row through GetRights1 and copies its columns into
''' the boxes. Add and Edit switch the form into entry mode, and the mode is carried only by the
''' button's caption. A second click on the same button, showing "Done" or "Completo", validates the
''' entries, locks the form, packs the boxes into PasswordBoolAry and saves them through SetRights.
''' Delete removes the rights and reloads the user list. The assembly, plan, work-order, build-order
''' and ECO groups take part only when GlobalS.ProgramType is "Inventory/Sales/MRP".
''' </summary>
Friend Class ChangePasswordFrm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Holds the most recent GetRights1 result. UserNameCmb_SelectedIndexChanged reads only row 0
	''' of its "Passwords" table.
	''' </summary>
	Dim PasswordDs As DataSet
    ''' <summary>
    ''' Declared with an upper bound of 65, so it has 66 slots (0 to 65). LoadPasswordAry writes
    ''' slots 1 to 60, and the whole array is passed to SetRights. The slot numbers are the contract
    ''' with SetRights, so renumbering any of them changes which right is saved where.
    ''' </summary>
    Dim PasswordBoolAry(65) As Boolean

	''' <summary>
	''' Resets every permission box and also blanks the login password. As a result, the Clear All
	''' button also empties the password, and Done then asks for it again. The MRP-only boxes and
	''' the sign-off password are touched only in MRP mode, because their frames are shown only
	''' then.
	''' </summary>
	Public Sub ClearAllCheck()
		SalesNewChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		SalesAddLineItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		SalesEditLineItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		SalesDeleteLineItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		SalesCancelSalesOrderChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		SalesReportGrossProfitChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		PurchaseNewChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		PurchaseAddLineItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		PurchaseEditLineItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		PurchaseDeleteLineItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		PurchaseReceiveLineItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ViewCreditCardChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		PurchaseCancelPoChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		PurchaseReportChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		InvAddChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		InvEditChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		InvDeleteChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		InvCalcValueChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		InvReportChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		InvTakePictureChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		InvPrintLabelsChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		EmployeeAddChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		EmployeeEditChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		EmployeeDeleteChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		VendorAddChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		VendorEditChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		VendorDeleteChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		UtilityConfigChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		UtilityChangeLastPoNumChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		UtilityChangeLastSONumChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		UtilityChangeLastInvChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		UtilityChangeLastWONumChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		CustomerAddChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ' This is the only place in ClearAllCheck that touches a text box outside the MRP block.
        ' Callers that only want the boxes cleared still lose the typed password.
        UserPasswordTxt.Text = ""
		CustomerEditChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		CustomerDeleteChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        BarcodeRequisitionChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ManualRequisitionChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        UploadRemoteDataChk.CheckState = System.Windows.Forms.CheckState.Unchecked

		' Unchecking ECOProcessChk below also raises ECOProcessChk_CheckedChanged, which hides the
		' sign-off box. The explicit Visible = False repeats that and covers the case where the
		' box was already unchecked.
		If GlobalS.ProgramType = "Inventory/Sales/MRP" Then
			AssemblyNew.CheckState = System.Windows.Forms.CheckState.Unchecked
			AssemblyEdit.CheckState = System.Windows.Forms.CheckState.Unchecked
			AssemblyDelete.CheckState = System.Windows.Forms.CheckState.Unchecked
			WorkOrderNew.CheckState = System.Windows.Forms.CheckState.Unchecked
			WorkOrderEdit.CheckState = System.Windows.Forms.CheckState.Unchecked
			WorkOrderDelete.CheckState = System.Windows.Forms.CheckState.Unchecked
			WorkOrderTransfer.CheckState = System.Windows.Forms.CheckState.Unchecked
			WorkOrderPrintLabels.CheckState = System.Windows.Forms.CheckState.Unchecked
			WorkOrderPrintShort.CheckState = System.Windows.Forms.CheckState.Unchecked
			PlanNew.CheckState = System.Windows.Forms.CheckState.Unchecked
			PlanDelete.CheckState = System.Windows.Forms.CheckState.Unchecked
			PlanShort.CheckState = System.Windows.Forms.CheckState.Unchecked
			BuildOrderNew.CheckState = System.Windows.Forms.CheckState.Unchecked
			BuildOrderEdit.CheckState = System.Windows.Forms.CheckState.Unchecked
			BuildOrderDelete.CheckState = System.Windows.Forms.CheckState.Unchecked
			BuildOrderCreatePurchase.CheckState = System.Windows.Forms.CheckState.Unchecked
			BuildOrderDeletePurchase.CheckState = System.Windows.Forms.CheckState.Unchecked
			BuildOrderEmailPurchase.CheckState = System.Windows.Forms.CheckState.Unchecked

			ECONewChk.Checked = False
			ECOEditChk.Checked = False
			ECODelChk.Checked = False
			ECOProcessChk.Checked = False

            ECOSignOffPasswordTxt.Text = ""
            ECOSignOffPasswordTxt.Visible = False
		End If
	End Sub
	''' <summary>
	''' Turns off every permission frame so the check boxes inside cannot be changed. It is used
	''' when leaving entry mode and after a delete.
	''' </summary>
	Public Sub DisableFrames()
		SalesFrame.Enabled = False
		PurchaseFrame.Enabled = False
		InventoryFrame.Enabled = False
		EmployeeFrame.Enabled = False
		VendorFrame.Enabled = False
		UtilityFrame.Enabled = False
		CustomerFrame.Enabled = False
		AssemblyFrame.Enabled = False
		PlanFrame.Enabled = False
		WorkOrderFrame.Enabled = False
		BuildOrderFrame.Enabled = False
		ECOFrame.Enabled = False
        RequisitionFrame.Enabled = False

	End Sub
	''' <summary>
	''' Leaves add or edit mode: the password boxes read-only and white again, the check boxes' buttons
	''' and frames disabled.
	''' </summary>
	Private Sub LockEntry()
		UserPasswordTxt.ReadOnly = True
		ECOSignOffPasswordTxt.ReadOnly = True
		UserPasswordTxt.BackColor = System.Drawing.Color.White
		UserNameCmb.BackColor = System.Drawing.Color.White
		ECOSignOffPasswordTxt.BackColor = System.Drawing.Color.White
		ClearAllCmd.Enabled = False
		SelectAllCmd.Enabled = False
		DisableFrames()
	End Sub
	''' <summary>
	''' Opposite of DisableFrames. It is called when Add or Edit enters entry mode, so the boxes
	''' become editable. Frames that are hidden outside MRP mode are enabled too, but they stay
	''' invisible.
	''' </summary>
	Public Sub EnableFrames()
		SalesFrame.Enabled = True
		PurchaseFrame.Enabled = True
		InventoryFrame.Enabled = True
		EmployeeFrame.Enabled = True
		VendorFrame.Enabled = True
		UtilityFrame.Enabled = True
		CustomerFrame.Enabled = True
		AssemblyFrame.Enabled = True
		PlanFrame.Enabled = True
		WorkOrderFrame.Enabled = True
		BuildOrderFrame.Enabled = True
		ECOFrame.Enabled = True
        RequisitionFrame.Enabled = True
	End Sub
	''' <summary>
	''' Ticks every permission box. In MRP mode it also shows the sign-off password box, because
	''' ECOProcessChk becomes checked and Done will then require a sign-off password.
	''' </summary>
	Public Sub SelectAllCheck()
		SalesNewChk.CheckState = System.Windows.Forms.CheckState.Checked
		SalesAddLineItemChk.CheckState = System.Windows.Forms.CheckState.Checked
		SalesEditLineItemChk.CheckState = System.Windows.Forms.CheckState.Checked
		SalesDeleteLineItemChk.CheckState = System.Windows.Forms.CheckState.Checked
		SalesCancelSalesOrderChk.CheckState = System.Windows.Forms.CheckState.Checked
		SalesReportGrossProfitChk.CheckState = System.Windows.Forms.CheckState.Checked
		PurchaseNewChk.CheckState = System.Windows.Forms.CheckState.Checked
		PurchaseAddLineItemChk.CheckState = System.Windows.Forms.CheckState.Checked
		PurchaseEditLineItemChk.CheckState = System.Windows.Forms.CheckState.Checked
		PurchaseDeleteLineItemChk.CheckState = System.Windows.Forms.CheckState.Checked
		PurchaseReceiveLineItemChk.CheckState = System.Windows.Forms.CheckState.Checked
        ViewCreditCardChk.CheckState = System.Windows.Forms.CheckState.Checked
		PurchaseCancelPoChk.CheckState = System.Windows.Forms.CheckState.Checked
		PurchaseReportChk.CheckState = System.Windows.Forms.CheckState.Checked
		InvAddChk.CheckState = System.Windows.Forms.CheckState.Checked
		InvEditChk.CheckState = System.Windows.Forms.CheckState.Checked
		InvDeleteChk.CheckState = System.Windows.Forms.CheckState.Checked
		InvCalcValueChk.CheckState = System.Windows.Forms.CheckState.Checked
		InvReportChk.CheckState = System.Windows.Forms.CheckState.Checked
		InvTakePictureChk.CheckState = System.Windows.Forms.CheckState.Checked
		InvPrintLabelsChk.CheckState = System.Windows.Forms.CheckState.Checked
		EmployeeAddChk.CheckState = System.Windows.Forms.CheckState.Checked
		EmployeeEditChk.CheckState = System.Windows.Forms.CheckState.Checked
		EmployeeDeleteChk.CheckState = System.Windows.Forms.CheckState.Checked
		VendorAddChk.CheckState = System.Windows.Forms.CheckState.Checked
		VendorEditChk.CheckState = System.Windows.Forms.CheckState.Checked
		VendorDeleteChk.CheckState = System.Windows.Forms.CheckState.Checked
		UtilityConfigChk.CheckState = System.Windows.Forms.CheckState.Checked
		UtilityChangeLastPoNumChk.CheckState = System.Windows.Forms.CheckState.Checked
		UtilityChangeLastSONumChk.CheckState = System.Windows.Forms.CheckState.Checked
		UtilityChangeLastInvChk.CheckState = System.Windows.Forms.CheckState.Checked
		UtilityChangeLastWONumChk.CheckState = System.Windows.Forms.CheckState.Checked
		CustomerAddChk.CheckState = System.Windows.Forms.CheckState.Checked
		CustomerEditChk.CheckState = System.Windows.Forms.CheckState.Checked
		CustomerDeleteChk.CheckState = System.Windows.Forms.CheckState.Checked
        BarcodeRequisitionChk.CheckState = System.Windows.Forms.CheckState.Checked
        ManualRequisitionChk.CheckState = System.Windows.Forms.CheckState.Checked
        UploadRemoteDataChk.CheckState = System.Windows.Forms.CheckState.Checked

		If GlobalS.ProgramType = "Inventory/Sales/MRP" Then
			AssemblyNew.CheckState = System.Windows.Forms.CheckState.Checked
			AssemblyEdit.CheckState = System.Windows.Forms.CheckState.Checked
			AssemblyDelete.CheckState = System.Windows.Forms.CheckState.Checked
			WorkOrderNew.CheckState = System.Windows.Forms.CheckState.Checked
			WorkOrderEdit.CheckState = System.Windows.Forms.CheckState.Checked
			WorkOrderDelete.CheckState = System.Windows.Forms.CheckState.Checked
			WorkOrderTransfer.CheckState = System.Windows.Forms.CheckState.Checked
			WorkOrderPrintLabels.CheckState = System.Windows.Forms.CheckState.Checked
			WorkOrderPrintShort.CheckState = System.Windows.Forms.CheckState.Checked
			PlanNew.CheckState = System.Windows.Forms.CheckState.Checked
			PlanDelete.CheckState = System.Windows.Forms.CheckState.Checked
			PlanShort.CheckState = System.Windows.Forms.CheckState.Checked
			BuildOrderNew.CheckState = System.Windows.Forms.CheckState.Checked
			BuildOrderEdit.CheckState = System.Windows.Forms.CheckState.Checked
			BuildOrderDelete.CheckState = System.Windows.Forms.CheckState.Checked
			BuildOrderCreatePurchase.CheckState = System.Windows.Forms.CheckState.Checked
			BuildOrderDeletePurchase.CheckState = System.Windows.Forms.CheckState.Checked
			BuildOrderEmailPurchase.CheckState = System.Windows.Forms.CheckState.Checked

			ECONewChk.Checked = True
			ECOEditChk.Checked = True
			ECODelChk.Checked = True
			ECOProcessChk.Checked = True

            ' Setting ECOProcessChk.Checked already raises CheckedChanged, which shows this box.
            ' The explicit line keeps it visible even if the box was already checked, in which
            ' case no change event fires.
            ECOSignOffPasswordTxt.Visible = True

		End If
	End Sub
	''' <summary>
	''' Two-phase handler. The caption decides the phase: "Add"/"Añadir" enters entry mode, and
	''' "Done"/"Completo" validates and saves. A LanguageFlag of 0 selects the English captions and
	''' 1 the Spanish ones.
	''' </summary>
	Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
		Dim VIC As New VIC.EmployeeInfo

		If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then
			' The fetched rights are stored in PasswordDs but are not read in this branch. The
			' boxes are cleared further down instead.
			PasswordDs = VIC.GetRights1(UserNameCmb.Text)

			If LanguageFlag = 0 Then
				AddCmd.Text = "Done"
			End If
			If LanguageFlag = 1 Then
				AddCmd.Text = "Completo"
			End If
			' Edit and Delete are disabled while adding, so the caption-driven modes of AddCmd and
			' EditCmd cannot be active at the same time.
			EditCmd.Enabled = False
			DelCmd.Enabled = False
			UserPasswordTxt.ReadOnly = False
			ECOSignOffPasswordTxt.ReadOnly = False

			UserPasswordTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			UserNameCmb.BackColor = System.Drawing.Color.PaleGoldenrod
			ECOSignOffPasswordTxt.BackColor = System.Drawing.Color.PaleGoldenrod

			' A new entry starts with a blank password. ClearAllCheck below blanks it as well, and
			' the Done branch rejects an empty password.
			UserPasswordTxt.Text = ""
			ClearAllCmd.Enabled = True
			SelectAllCmd.Enabled = True
			ClearAllCheck()
			EnableFrames()
		ElseIf AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then 

			' The checks run before the caption is restored. When one fails, the form stays in
			' entry mode with the focus on the missing field, and the user can correct it and
			' press Done again.
			If Len(UserNameCmb.Text) = 0 Then
				Dim Msg As MsgBoxResult
				If LanguageFlag = 0 Then
					Msg = MsgBox("Please Select User Name", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If LanguageFlag = 1 Then
					Msg = MsgBox("Por favor, seleccione Nombre de Usuario", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				UserNameCmb.Focus()
				Exit Sub
			End If

			If Len(UserPasswordTxt.Text) = 0 Then
				Dim Msg As MsgBoxResult
				If LanguageFlag = 0 Then
					Msg = MsgBox("Please Enter User Password", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If LanguageFlag = 1 Then
					Msg = MsgBox("Por favor, introduzca la contraseña de usuario", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				UserPasswordTxt.Focus()
				Exit Sub
			End If

            ' A sign-off password is required only when the ECO sign-off right is granted. Trim
            ' makes a password made only of spaces count as empty, although the untrimmed text is
            ' what gets saved.
            If ECOProcessChk.Checked AndAlso Len(Trim(ECOSignOffPasswordTxt.Text)) = 0 Then
				Dim Msg As MsgBoxResult
				If LanguageFlag = 0 Then
                    Msg = MsgBox("Please Enter Sign-Off Password", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If LanguageFlag = 1 Then
                    Msg = MsgBox("Por favor, introduzca la Sign-Off contraseña", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
                ECOSignOffPasswordTxt.Focus()
				Exit Sub
			End If

			' Restores the Add caption so that the next click starts a new entry instead of saving
			' again.
			If LanguageFlag = 0 Then
				AddCmd.Text = "Add"
			End If
			If LanguageFlag = 1 Then
				AddCmd.Text = "Añadir"
			End If
			EditCmd.Enabled = True
			DelCmd.Enabled = True

			LockEntry()

			' Must run before SetRights. PasswordBoolAry is form-level state and otherwise still
			' holds the values packed by the previous save.
			LoadPasswordAry()

            ' Saves the user's password, the packed rights array and the sign-off password under
            ' the selected user name. The sign-off text is sent even when the sign-off right is
            ' unchecked.
            VIC.SetRights(UserNameCmb.Text, UserPasswordTxt.Text, PasswordBoolAry, ECOSignOffPasswordTxt.Text)

		End If
	End Sub
	''' <summary>
	''' Clears the boxes and also the password text, because ClearAllCheck blanks UserPasswordTxt.
	''' </summary>
	Private Sub ClearAllCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearAllCmd.Click
		ClearAllCheck()

	End Sub
	''' <summary>
	''' Deletes the selected user's rights after a Yes/No prompt. No is the default button.
	''' </summary>
	Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
		Dim Msg As MsgBoxResult
        Dim InfoDs As DataSet
		Dim VIC As New VIC.EmployeeInfo
		' The password box is filled only when rights were loaded for the user. A user without a
		' rights row, or one whose password was cleared, therefore exits here without any message.
		If Len(UserNameCmb.Text) < 1 Or Len(UserPasswordTxt.Text) < 1 Then
			Exit Sub
		End If
		If LanguageFlag = 0 Then
			' If LanguageFlag is neither 0 nor 1, Msg keeps its default value, which does not
			' equal Yes, so nothing is deleted.
			Msg = MsgBox("Are You Sure", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "OK TO DELETE " & UserNameCmb.Text)
		End If
		If LanguageFlag = 1 Then
			Msg = MsgBox("¿Estás seguro", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar Eliminar " & UserNameCmb.Text)
		End If
		If Msg = MsgBoxResult.Yes Then
			' After the delete, the boxes are cleared and locked, and the name list is rebuilt
			' from the "Name" column of the "Employee" table, the same way the form load does it.
			VIC.DeleteRights((UserNameCmb.Text))
			ClearAllCheck()
			DisableFrames()

            InfoDs = VIC.GetInfo
            UserNameCmb.Items.Clear()
            For r As Integer = 1 To InfoDs.Tables("Employee").Rows.Count
                UserNameCmb.Items.Add(InfoDs.Tables("Employee").Rows(r - 1).Item("Name"))
            Next r
			UserPasswordTxt.Text = ""
		End If
	End Sub
	''' <summary>
	''' Two-phase handler like AddCmd_Click. The first click unlocks the loaded rights for change,
	''' and the second click ("Done"/"Completo") validates them and saves them.
	''' </summary>
	Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
		Dim VIC As New VIC.EmployeeInfo
		' Same guard as Delete. Editing needs a user whose rights row has been loaded, which is
		' what fills the password box.
		If Len(UserNameCmb.Text) < 1 Or Len(UserPasswordTxt.Text) < 1 Then
			Exit Sub
		End If
		If EditCmd.Text = "Edit" Or EditCmd.Text = "Editar" Then 
			If LanguageFlag = 0 Then
				EditCmd.Text = "Done"
			End If
			If LanguageFlag = 1 Then
				EditCmd.Text = "Completo"
			End If
			AddCmd.Enabled = False
			DelCmd.Enabled = False
			' The name list is locked during an edit so that the save in the Done branch goes to
			' the same user whose rights were loaded.
			UserNameCmb.Enabled = False
			UserPasswordTxt.ReadOnly = False
			ECOSignOffPasswordTxt.ReadOnly = False


			UserPasswordTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			UserNameCmb.BackColor = System.Drawing.Color.PaleGoldenrod
            ECOSignOffPasswordTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			ClearAllCmd.Enabled = True
			SelectAllCmd.Enabled = True

			' Unlike Add, Edit does not call ClearAllCheck, so the loaded rights stay ticked and
			' can be changed.
			EnableFrames()
		ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then 

			If Len(UserNameCmb.Text) = 0 Then
				Dim Msg As MsgBoxResult
				If LanguageFlag = 0 Then
					Msg = MsgBox("Please Select User Name", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If LanguageFlag = 1 Then
					Msg = MsgBox("Por favor, seleccione Nombre de Usuario", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				UserNameCmb.Focus()
				Exit Sub
			End If

			If Len(UserPasswordTxt.Text) = 0 Then
				Dim Msg As MsgBoxResult
				If LanguageFlag = 0 Then
					Msg = MsgBox("Please Enter User Password", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If LanguageFlag = 1 Then
					Msg = MsgBox("Por favor, introduzca la contraseña de usuario", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				UserPasswordTxt.Focus()
				Exit Sub
			End If

            ' Same sign-off rule as in Add: a granted ECO sign-off right needs a sign-off password
            ' that is not blank after trimming.
            If ECOProcessChk.Checked AndAlso Len(Trim(ECOSignOffPasswordTxt.Text)) = 0 Then
				Dim Msg As MsgBoxResult
				If LanguageFlag = 0 Then
                    Msg = MsgBox("Please Enter Sign-Off Password", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If LanguageFlag = 1 Then
                    Msg = MsgBox("Por favor, introduzca la Sign-Off contraseña", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
                ECOSignOffPasswordTxt.Focus()
				Exit Sub
			End If

			' The Edit caption is restored and the other buttons and the name list are re-enabled
			' only after every check has passed.
			If LanguageFlag = 0 Then
				EditCmd.Text = "Edit"
			End If
			If LanguageFlag = 1 Then
				EditCmd.Text = "Editar"
			End If
			AddCmd.Enabled = True
			DelCmd.Enabled = True
			UserNameCmb.Enabled = True
			LockEntry()

            LoadPasswordAry()

            ' Overwrites the user's stored rights with the current boxes. The save reads the same
            ' values that LoadPasswordAry just packed.
            VIC.SetRights(UserNameCmb.Text, UserPasswordTxt.Text, PasswordBoolAry, ECOSignOffPasswordTxt.Text)

        End If
    End Sub

    ''' <summary>
    ''' Prepares the form. In donation mode it relabels frames and boxes, then fills the user list
    ''' from the employee data, then shows the MRP-only frames when the program type calls for them.
    ''' </summary>
    Private Sub ChangePasswordFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim VIC As New VIC.EmployeeInfo
        Dim InfoDs As DataSet

        ' Only the labels change here. The same boxes still feed the same PasswordBoolAry slots,
        ' so the saved rights mean the same in either mode.
        If DonationModeFlag = 1 Then
            SalesFrame.Text = "Agency Offer Screen"
            PurchaseFrame.Text = "Donation Offer Screen"
            PurchaseCancelPoChk.Text = "Add D.O."
            EmployeeFrame.Text = " Employee/Volunteer Screen"
            VendorFrame.Text = "Donor Screen"
            CustomerFrame.Text = "Agency Screen"
            UtilityChangeLastPoNumChk.Text = "Change Last D.O. Num"
            UtilityChangeLastSONumChk.Text = "Change Last A.O. Num"
        End If

        ' Each row of the "Employee" table adds its "Name" value. The loop runs from 1 to Count
        ' and reads index r - 1, so an empty table adds nothing.
        InfoDs = VIC.GetInfo
        UserNameCmb.Items.Clear()
        For r As Integer = 1 To InfoDs.Tables("Employee").Rows.Count
            UserNameCmb.Items.Add(InfoDs.Tables("Employee").Rows(r - 1).Item("Name"))
        Next r
        ' The MRP frames are only made visible here and never hidden. ClearAllCheck,
        ' SelectAllCheck, LoadPasswordAry and the loader all test the same condition before
        ' touching their boxes.
        If GlobalS.ProgramType = "Inventory/Sales/MRP" Then
            AssemblyFrame.Visible = True
            PlanFrame.Visible = True
            WorkOrderFrame.Visible = True
            BuildOrderFrame.Visible = True
            ECOFrame.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Ticks every box. The password text is left unchanged.
    ''' </summary>
    Private Sub SelectAllCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SelectAllCmd.Click
        SelectAllCheck()
    End Sub

    ''' <summary>
    ''' Loads the chosen user's rights into the form. It also cancels an Add for a user who already
    ''' has rights, and cancels an Edit for a user who has none.
    ''' </summary>
    Private Sub UserNameCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UserNameCmb.SelectedIndexChanged
        Dim VIC As New VIC.EmployeeInfo
        ' Clearing first means that a user without a rights row ends with every box empty and a
        ' blank password.
        ClearAllCheck()

        PasswordDs = VIC.GetRights1(UserNameCmb.Text)

        Dim msg As MsgBoxResult
        ' During an Add, picking a user who already has a row turns the Add back into a locked
        ' view of that row. Execution then falls through and displays the row's rights below.
        If AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            If PasswordDs.Tables("Passwords").Rows.Count = 0 Then 
                Exit Sub 
            End If
            ' The caption is set to English first and replaced when LanguageFlag is 1. This
            ' restores the Add phase so that the next click starts a new entry.
            AddCmd.Text = "Add"
            If LanguageFlag = 1 Then
                AddCmd.Text = "Añadir"
            End If
            If LanguageFlag = 0 Then
                msg = MsgBox("This User Already Has Rights", MsgBoxStyle.Information, UserNameCmb.Text)
            End If
            If LanguageFlag = 1 Then
                msg = MsgBox("Este usuario ya tiene derechos", MsgBoxStyle.Information, UserNameCmb.Text)
            End If
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            LockEntry()
        End If
        ' An Edit cannot continue for a user with no rights row. The Edit caption and the buttons
        ' are restored, but the form is not locked here.
        If PasswordDs.Tables("Passwords").Rows.Count = 0 And (EditCmd.Text = "Done" Or EditCmd.Text = "Completo") Then 
            If LanguageFlag = 0 Then
                msg = MsgBox("Please Add This User", MsgBoxStyle.Information, UserNameCmb.Text)
            End If
            If LanguageFlag = 1 Then
                msg = MsgBox("Please Add This User", MsgBoxStyle.Information, UserNameCmb.Text)
            End If
            If LanguageFlag = 0 Then
                EditCmd.Text = "Edit"
            End If
            If LanguageFlag = 1 Then
                EditCmd.Text = "Editar"
            End If
            AddCmd.Enabled = True
            DelCmd.Enabled = True
            Exit Sub
        ElseIf PasswordDs.Tables("Passwords").Rows.Count = 0 Then 
            Exit Sub
        End If

        ' Only row 0 is read. Each column is assigned straight to Checked, so under Option Strict
        ' Off the stored values are converted to Boolean at run time.
        UserPasswordTxt.Text = PasswordDs.Tables("Passwords").Rows(0).Item("PasswordW")
        SalesNewChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("SalesNew")
        SalesAddLineItemChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
        SalesEditLineItemChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
        SalesDeleteLineItemChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
        SalesCancelSalesOrderChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
        SalesReportGrossProfitChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("SalesReportGrossProfit")
        PurchaseNewChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
        PurchaseAddLineItemChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseAddLineItem")
        PurchaseEditLineItemChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem")
        PurchaseDeleteLineItemChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
        PurchaseReceiveLineItemChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem")
        ' ViewCreditCardChk is filled from the "PurchaseAddOldPo" column, and LoadPasswordAry
        ' saves it in slot 12.
        ViewCreditCardChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseAddOldPo")
        PurchaseCancelPoChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseCancelPo")
        PurchaseReportChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PurchaseReport")
        InvAddChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("InvAdd")
        InvEditChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("InvEdit")
        InvDeleteChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("InvDelete")
        InvCalcValueChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("InvCalcValue")
        InvReportChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("InvReport")
        InvTakePictureChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("InvTakePicture")
        InvPrintLabelsChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("InvPrintLabels")
        EmployeeAddChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
        EmployeeEditChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
        EmployeeDeleteChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
        VendorAddChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("VendorAdd")
        VendorEditChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("VendorEdit")
        VendorDeleteChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("VendorDelete")
        UtilityConfigChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("UtilityConfig")
        UtilityChangeLastPoNumChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastPoNum")
        UtilityChangeLastSONumChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastSoNum")
        UtilityChangeLastInvChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastInv")
        UtilityChangeLastWONumChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastWO")
        CustomerAddChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("CustomerAdd")
        CustomerEditChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("CustomerEdit")
        CustomerDeleteChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("CustomerDelete")
        ' The MRP columns are read only in MRP mode. Otherwise their boxes keep the cleared state
        ' set by ClearAllCheck.
        If GlobalS.ProgramType = "Inventory/Sales/MRP" Then
            AssemblyNew.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("AssyNew")
            AssemblyEdit.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("AssyEdit")
            AssemblyDelete.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("AssyDelete")

            WorkOrderNew.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("WONew")
            WorkOrderEdit.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("WOEdit")
            WorkOrderDelete.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("WODelete")
            WorkOrderTransfer.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("WOTransfer")
            WorkOrderPrintLabels.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("WOPrintLabels")
            WorkOrderPrintShort.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("WOPrintShort")

            PlanNew.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PlanNew")
            PlanDelete.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PlanDelete")
            PlanShort.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("PlanShort")

            BuildOrderNew.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("BONew")
            BuildOrderEdit.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("BOEdit")
            BuildOrderDelete.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("BODelete")
            BuildOrderCreatePurchase.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("BOCreatePurchase")
            BuildOrderDeletePurchase.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("BODeletePurchase")
            BuildOrderEmailPurchase.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("BOEmailPurchase")
            ECONewChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("ECOCreateNew")
            ECOEditChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("ECOEdit")
            ECODelChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("ECODelete")
            ECOProcessChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("ECOSignOff")
            ' The sign-off box is shown, with its text trimmed, only when CheckNull reports a
            ' value. When it is hidden, the text is also blanked so that a later save sends an
            ' empty sign-off password.
            If Not CheckNull(PasswordDs.Tables("Passwords").Rows(0).Item("ECOSignOffPasswordW")) Then
                ECOSignOffPasswordTxt.Text = Trim(PasswordDs.Tables("Passwords").Rows(0).Item("ECOSignOffPasswordW"))
                ECOSignOffPasswordTxt.Visible = True
            Else
                ECOSignOffPasswordTxt.Text = ""
                ECOSignOffPasswordTxt.Visible = False
            End If
        End If

        ' The three assignments run in order. If one column is missing, that column and any after
        ' it are skipped and keep the unchecked state set by ClearAllCheck.
        Try
            BarcodeRequisitionChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("BarcodeRequisition")
            ManualRequisitionChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("ManualRequisition")
            UploadRemoteDataChk.Checked = PasswordDs.Tables("Passwords").Rows(0).Item("UploadRemoteData")
        Catch ex As Exception
            'means we have old password file that did not have these fields
        End Try


	End Sub
	''' <summary>
	''' Packs the check boxes into PasswordBoolAry using fixed slot numbers. Slots 1–34 hold the
	''' sales, purchase, inventory, employee, vendor, utility and customer rights, slots 35–57 hold
	''' the MRP rights, and slots 58–60 hold the requisition and upload rights.
	''' </summary>
	Private Sub LoadPasswordAry()

		PasswordBoolAry(1) = SalesNewChk.Checked
		PasswordBoolAry(2) = SalesAddLineItemChk.Checked
		PasswordBoolAry(3) = SalesEditLineItemChk.Checked
		PasswordBoolAry(4) = SalesDeleteLineItemChk.Checked
		PasswordBoolAry(5) = SalesCancelSalesOrderChk.Checked
		PasswordBoolAry(6) = SalesReportGrossProfitChk.Checked
		PasswordBoolAry(7) = PurchaseNewChk.Checked
		PasswordBoolAry(8) = PurchaseAddLineItemChk.Checked
		PasswordBoolAry(9) = PurchaseEditLineItemChk.Checked
		PasswordBoolAry(10) = PurchaseDeleteLineItemChk.Checked
		PasswordBoolAry(11) = PurchaseReceiveLineItemChk.Checked
        PasswordBoolAry(12) = ViewCreditCardChk.Checked
		PasswordBoolAry(13) = PurchaseCancelPoChk.Checked
		PasswordBoolAry(14) = PurchaseReportChk.Checked
		PasswordBoolAry(15) = InvAddChk.Checked
		PasswordBoolAry(16) = InvEditChk.Checked
		PasswordBoolAry(17) = InvDeleteChk.Checked
		PasswordBoolAry(18) = InvCalcValueChk.Checked
		PasswordBoolAry(19) = InvReportChk.Checked
		PasswordBoolAry(20) = InvTakePictureChk.Checked
		PasswordBoolAry(21) = InvPrintLabelsChk.Checked
		PasswordBoolAry(22) = EmployeeAddChk.Checked
		PasswordBoolAry(23) = EmployeeEditChk.Checked
		PasswordBoolAry(24) = EmployeeDeleteChk.Checked
		PasswordBoolAry(25) = VendorAddChk.Checked
		PasswordBoolAry(26) = VendorEditChk.Checked
		PasswordBoolAry(27) = VendorDeleteChk.Checked
		PasswordBoolAry(28) = UtilityConfigChk.Checked
		PasswordBoolAry(29) = UtilityChangeLastPoNumChk.Checked
		PasswordBoolAry(30) = UtilityChangeLastSONumChk.Checked
		PasswordBoolAry(31) = UtilityChangeLastInvChk.Checked
		PasswordBoolAry(32) = CustomerAddChk.Checked
		PasswordBoolAry(33) = CustomerEditChk.Checked
		PasswordBoolAry(34) = CustomerDeleteChk.Checked

		' Slots 35 to 57 are written only in MRP mode. Otherwise they keep whatever this array
		' already held.
		If GlobalS.ProgramType = "Inventory/Sales/MRP" Then

			PasswordBoolAry(35) = AssemblyNew.Checked
			PasswordBoolAry(36) = AssemblyEdit.Checked
			PasswordBoolAry(37) = AssemblyDelete.Checked

			PasswordBoolAry(38) = WorkOrderNew.Checked
			PasswordBoolAry(39) = WorkOrderEdit.Checked
			PasswordBoolAry(40) = WorkOrderDelete.Checked
			PasswordBoolAry(41) = WorkOrderTransfer.Checked
			PasswordBoolAry(42) = WorkOrderPrintLabels.Checked
			PasswordBoolAry(43) = WorkOrderPrintShort.Checked

			PasswordBoolAry(44) = PlanNew.Checked
			PasswordBoolAry(45) = PlanDelete.Checked
			PasswordBoolAry(46) = PlanShort.Checked
			' The Utility box for the last WO number is stored in slot 47, inside the MRP block.
			' Outside MRP mode its state is not packed.
			PasswordBoolAry(47) = UtilityChangeLastWONumChk.Checked

			PasswordBoolAry(48) = BuildOrderNew.Checked
			PasswordBoolAry(49) = BuildOrderEdit.Checked
			PasswordBoolAry(50) = BuildOrderDelete.Checked
			PasswordBoolAry(51) = BuildOrderCreatePurchase.Checked
			PasswordBoolAry(52) = BuildOrderDeletePurchase.Checked
			PasswordBoolAry(53) = BuildOrderEmailPurchase.Checked
			PasswordBoolAry(54) = ECONewChk.Checked
			PasswordBoolAry(55) = ECOEditChk.Checked
			PasswordBoolAry(56) = ECODelChk.Checked
			PasswordBoolAry(57) = ECOProcessChk.Checked

		End If
		' The requisition and upload rights are packed in every program type, matching the
		' unconditional reads in the loader.
		PasswordBoolAry(58) = BarcodeRequisitionChk.Checked
        PasswordBoolAry(59) = ManualRequisitionChk.Checked
        PasswordBoolAry(60) = UploadRemoteDataChk.Checked
	End Sub
	''' <summary>
	''' Filters keystrokes in the password box through GlobalS.CheckAndFixSQLChar.
	''' </summary>
	Private Sub UserPasswordTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UserPasswordTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        ' A space always passes. Any other key is suppressed when CheckAndFixSQLChar returns 32
        ' for it.
        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
                e.Handled = True
                Exit Sub
            End If
        End If

        ' A character code of 0 is also suppressed.
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The form disposes of itself once closed, so each use needs a new instance.
    ''' </summary>
    Private Sub ChangePasswordFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' F1 opens the password and authorization help page through gotoweb.
    ''' </summary>
    Private Sub ChangePasswordFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.help-site.example/HtmlHelpFiles/Changing-Software-Passwords-and-Authorizations.htm")
    End Sub

    ''' <summary>
    ''' Keeps the sign-off password box visible exactly when the ECO sign-off right is ticked. This
    ''' matches the Done checks, which require that password only in that case.
    ''' </summary>
    Private Sub ECOProcessChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ECOProcessChk.CheckedChanged
        If ECOProcessChk.Checked Then
            ECOSignOffPasswordTxt.Visible = True
        Else
            ECOSignOffPasswordTxt.Visible = False
        End If
    End Sub

    Private Sub UtilityFrame_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilityFrame.Enter

    End Sub
End Class
