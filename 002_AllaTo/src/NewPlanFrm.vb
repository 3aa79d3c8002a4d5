' Collects the details for a new plan order and hands them back through shared globals rather than
' a return value. On load it optionally fills a warehouse list and presets the dates. Create
' validates the input in a fixed order, publishes the values and sets CancelFlag to False before
' closing. Any other way of closing leaves CancelFlag True. Closing disposes the form, so the next
' DefInstance access builds a fresh copy.
Option Strict Off
Option Explicit On
Friend Class NewPlanFrm
	Inherits System.Windows.Forms.Form
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As NewPlanFrm
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns one shared instance, creating a new one when none exists or the last one has been
	''' disposed. m_InitializingDefInstance is True only while that constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As NewPlanFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New NewPlanFrm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As NewPlanFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	Private PlanDs As DataSet
	
	''' <summary>
	''' Sets the flag again even though Load already set it, so a cancel always reports True to the
	''' caller.
	''' </summary>
	Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
		CancelFlag = True
		Me.Close()
	End Sub
	
	''' <summary>
	''' Checks run in a fixed order: order number, description, date, duplicate number, then date
	''' not before today. The first failure shows one message, focuses its field and exits without
	''' touching the globals. LanguageFlag 0 gives English and 1 gives Spanish, while any other
	''' value shows no message but still focuses the field and exits.
	''' </summary>
	Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
		
		Dim AnswerMsg As MsgBoxResult
		Dim TempClass As New VIC.PlanInfo
		
		'Ok to create Plan Order
		
		If Len(Trim(PlanOrderTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then
				AnswerMsg = MsgBox("Please Enter Plan Order #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				AnswerMsg = MsgBox("Por favor, escriba Plan Orden Número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			PlanOrderTxt.Focus()
			Exit Sub
		End If
		
		If Len(Trim(PlanDescriptionTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then
				AnswerMsg = MsgBox("Please Enter Plan Description", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				AnswerMsg = MsgBox("Por favor, escriba Plan Descripción", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			PlanDescriptionTxt.Focus()
			Exit Sub
		End If
		
		If Len(Trim(PlanDueDateTxt.Value)) < 1 Then
			If LanguageFlag = 0 Then
				AnswerMsg = MsgBox("Please Enter Due Date", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				AnswerMsg = MsgBox("Por favor, escriba Debido Fecha", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			PlanDueDateTxt.Focus()
			Exit Sub
		End If
		
		' The duplicate test runs only after the blank-field checks, so it never sees an empty
		' order number.
		If TempClass.CheckForDupPlan(PlanOrderTxt.Text) = True Then
			If LanguageFlag = 0 Then
				AnswerMsg = MsgBox("Please Change Plan Order #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicate Number Found")
			End If
			If LanguageFlag = 1 Then
				AnswerMsg = MsgBox("Por favor, Cambio Plan Orden Número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicado número encontrados")
			End If
			PlanOrderTxt.Focus()
			Exit Sub
		End If
		
		Dim PlanDueDate As Date
		
		' Reading the picker value into a Date happens inside Try, so a failed conversion becomes
		' a message instead of an unhandled error.
		Try 
			PlanDueDate = PlanDueDateTxt.Value
		Catch excep As Exception
			If LanguageFlag = 0 Then
				AnswerMsg = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "DATE TYPE ERROR")
			End If
			If LanguageFlag = 1 Then
				AnswerMsg = MsgBox("Por favor, escriba  Un Valid Fecha", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "FECHA tipo de error")
			End If
			PlanDueDateTxt.Focus()
			Exit Sub
		End Try 
		
		' A day count below zero means a past date. With a due date of yesterday the count is -1
		' and the date is rejected, while today gives 0 and is accepted.
		If DateDiff(DateInterval.Day, Today, PlanDueDateTxt.Value) < 0 Then
			If LanguageFlag = 0 Then
				AnswerMsg = MsgBox("Can NOT Set Plan Before Today", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Date Error")
			End If
			If LanguageFlag = 1 Then
				AnswerMsg = MsgBox("No se puede ajustar el Plan antes de hoy", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Fecha Error")
			End If
			PlanDueDateTxt.Focus()
			Exit Sub
		End If
		
		
		
		GlobalPlanOrderNum = PlanOrderTxt.Text
		GlobalPlanDescription = PlanDescriptionTxt.Text
		GlobalPlanDateCreated = Today
		GlobalPlanDueDate = PlanDueDate
		' In single-warehouse mode GlobalPlanWarehouseNum is left with whatever value it already
		' held.
		If MultiWarehouseFlag = 1 Then
			GlobalPlanWarehouseNum = WarehouseCmb.Text
		End If
		CancelFlag = False
		Me.Close()
		
	End Sub
	
	Private Sub NewPlanFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim WarehouseDs As DataSet
		Dim AnswerMsg As MsgBoxResult
		Dim TempClass As New VIC.WareHouseInfo
		
		
		If MultiWarehouseFlag = 1 Then
			WarehouseDs = TempClass.LoadWarehouseDataset
			If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
				If LanguageFlag = 0 Then
					AnswerMsg = MsgBox("Must Add a Warehouse First" & vbCr & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "No Warehouse Found")
				End If
				If LanguageFlag = 1 Then
					AnswerMsg = MsgBox("Debes agregar un Almacén primero" & vbCr & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Ningún almacén encontrado")
				End If
				' Closing here skips the rest of the setup below, so CancelFlag is set to True
				' first.
				CancelFlag = True
				Me.Close()
				Exit Sub
			End If
			' DoNotExecFlag stays True while the combo is bound and its selection is set, and is
			' cleared only after both are done.
			DoNotExecFlag = True
			WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
			WarehouseCmb.DisplayMember = "WareHouseNum"
			Dim Counter As Integer
			' Counter is 1-based, so each row is read at Counter - 1. When several rows match, the
			' last match stays selected. When none match, the selection is left as binding set it.
			For Counter = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count Step 1
				If WarehouseDs.Tables("WarehouseNames").Rows(Counter - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
					WarehouseCmb.SelectedIndex = Counter - 1
				End If
			Next Counter
			WarehouseLbl.Visible = True
			WarehouseCmb.Visible = True
			DoNotExecFlag = False
		End If
		
		CurrentDateLbl.Text = Format(Today, ComputerDateFormat)
		PlanDueDateTxt.Value = Today
		' Only Create sets this to False, so any other close leaves it True for the caller.
		CancelFlag = True
		
	End Sub
	
	Private Sub PlanDescriptionTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PlanDescriptionTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' A key other than space that CheckAndFixSQLChar maps to 32 is swallowed. Space itself
		' always passes this test.
		If KeyAscii <> 32 AndAlso CheckAndFixSQLChar(KeyAscii) = 32 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		' A key whose code is 0 is also swallowed.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	Private Sub PlanOrderTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PlanOrderTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Applies the same filtering as the description box.
		If KeyAscii <> 32 AndAlso CheckAndFixSQLChar(KeyAscii) = 32 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub NewPlanFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' Disposing here makes IsDisposed true, which lets DefInstance build a new form on its
		' next use.
		Me.Dispose()
	End Sub
	
	Private Sub NewPlanFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		' Opens the help page for this form when the user requests help.
		gotoweb("http://www.helpdocs.example/HtmlHelpFiles/New-Plan-Number.htm")
	End Sub
End Class
