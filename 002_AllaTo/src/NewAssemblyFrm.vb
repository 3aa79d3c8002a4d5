' Collects the details of a new assembly in a dialog, validates them and hands them back through
' shared global variables instead of return values. Load resets CancelFlag and, when automatic
' numbering is on, takes the next stock number from the counter. Create checks each field in turn,
' stops at the first gap, and on success writes the Global values and closes; Cancel sets
' CancelFlag and closes. Key handlers filter characters as they are typed, and closing disposes
' the form, so the shared default instance is rebuilt on its next access.
Imports AllaTo.PRIDANIA

Friend Class NewAssemblyFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shared default instance handed out by DefInstance; the companion flag marks when DefInstance
	''' itself is constructing, so the constructor registers that object.
	''' </summary>
	Private Shared m_vb6FormDefInstance As NewAssemblyFrm
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		' Only the first instance can become the default. One built by DefInstance registers
		' itself; otherwise only a form whose type declares the entry point does. If EntryPoint is
		' Nothing, as in a library, reading DeclaringType throws and the empty Catch leaves the
		' default unset.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As NewAssemblyFrm
		Get
			' The Closed handler disposes the form, so this IsDisposed test makes the next access
			' build and return a fresh form whose Load runs again.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New NewAssemblyFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As NewAssemblyFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Command1_Click()
	End Sub
	
	Private Sub AssemblyNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles AssemblyNameTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' A key other than space is rejected when CheckAndFixSQLChar maps it to a space; a space
		' itself always passes this test. A zero character code is swallowed as well.
		If KeyAscii <> Keys.Space AndAlso CheckAndFixSQLChar(KeyAscii) = Keys.Space Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub AssemblyNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles AssemblyNumTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Same filtering as the name box, but through the ExcludeBackSlash variant, so this
		' field's accepted characters can differ from the name and revision fields.
		If KeyAscii <> Keys.Space AndAlso CheckAndFixSQLChar_ExcludeBackSlash(KeyAscii) = Keys.Space Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
		' CancelFlag tells the caller nothing was entered; a successful Create leaves it False, as
		' Load set it.
		CancelFlag = True
		Me.Close()
	End Sub
	
	Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
		Dim objInventoryInfo As New InventoryInfo
		Dim MsgBoxResult As MsgBoxResult
		Dim i As Integer
		
		
		' Checks run in field order and stop at the first failure. The message follows
		' LanguageFlag (0 English, 1 Spanish, any other value shows nothing), focus moves to that
		' field, and no global is changed.
		If Len(Trim(AssemblyNumTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then
				MsgBoxResult = MsgBox("Please Enter Assembly #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				MsgBoxResult = MsgBox("Por favor, introduzca la Asamblea número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			AssemblyNumTxt.Focus()
			Exit Sub
		End If
		
		If Len(Trim(AssemblyNameTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then
				MsgBoxResult = MsgBox("Please Enter Assembly Name", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				MsgBoxResult = MsgBox("Por favor, introduzca nombre de la Asamblea", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			AssemblyNameTxt.Focus()
			Exit Sub
		End If
		
		If Len(Trim(RevLevelTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then
				MsgBoxResult = MsgBox("Please Enter Assembly Rev Level", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				MsgBoxResult = MsgBox("Por favor, introduzca la Asamblea Rev nivel", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			RevLevelTxt.Focus()
			Exit Sub
		End If
		
		If Len(Trim(LaborHrsTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then
				MsgBoxResult = MsgBox("Please Enter Labor Hours", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				MsgBoxResult = MsgBox("Por favor, escriba Laboral Horas", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			LaborHrsTxt.Focus()
			Exit Sub
		End If
		
		' Reached only with non-blank text, so this rejects entries such as "abc" while "2.5"
		' passes.
		If Not (IsNumeric(LaborHrsTxt.Text)) Then
			If LanguageFlag = 0 Then
				MsgBoxResult = MsgBox("Please Enter Numeric Laboral Horas", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				MsgBoxResult = MsgBox("Por favor, introduzca numérico Laboral Horas", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			LaborHrsTxt.Focus()
			Exit Sub
		End If

        'check for sql injection
        If Len(Trim(AssemblyNumTxt.Text)) > 0 Then
            Dim strsqlcheck As String = ""
            ' Rebuilds the number one character at a time through CheckAndFixSQLChar5 and writes
            ' it back, so the duplicate checks and the stored global see the rewritten text.
            For i = 1 To Len(AssemblyNumTxt.Text)
                strsqlcheck = strsqlcheck & CheckAndFixSQLChar5(Mid(AssemblyNumTxt.Text, i, 1))
            Next
            AssemblyNumTxt.Text = strsqlcheck
        End If
		
		' A blank, non-numeric or out-of-range offset becomes "0", so the CInt below always gets
		' numeric text that fits an Integer.
		If Not (IsNumeric(OffsetDaysTxt.Text)) OrElse CDbl(OffsetDaysTxt.Text) > Integer.MaxValue OrElse CDbl(OffsetDaysTxt.Text) < Integer.MinValue Then
			OffsetDaysTxt.Text = "0"
		End If

        'If we are NOT auto incrementing
        'Then Check for Duplicate Stocknum
        'and Check for Duplicate Manfpartnum
        If AutoAssyNum = 0 Then
            If objInventoryInfo.CheckForDupStockNum((AssemblyNumTxt.Text)) = True Then
                If LanguageFlag = 0 Then
                    MsgBoxResult = MsgBox("Please Change Assembly #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicate Number Found")
                End If
                If LanguageFlag = 1 Then
                    MsgBoxResult = MsgBox("Por favor, la Asamblea Cambia número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicado número encontrados")
                End If
                AssemblyNumTxt.Focus()
                Exit Sub
            End If

            If objInventoryInfo.CheckForDupManfPartNum((AssemblyNumTxt.Text)) = True Then
                If LanguageFlag = 0 Then
                    MsgBoxResult = MsgBox("Please Change Assembly #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicate Number Found")
                End If
                If LanguageFlag = 1 Then
                    MsgBoxResult = MsgBox("Por favor, la Asamblea Cambia número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicado número encontrados")
                End If
                AssemblyNumTxt.Focus()
                Exit Sub
            End If
        End If
		
		' Stock number and revision are stored upper-cased and the name as typed. The offset text
		' is known here to be numeric and in Integer range, so CInt cannot fail.
		GlobalAssemblyStockNum = UCase(AssemblyNumTxt.Text)
		GlobalAssemblyName = AssemblyNameTxt.Text
		GlobalRevLevel = UCase(RevLevelTxt.Text)
		GlobalLaborHrs = LaborHrsTxt.Text
		GlobalOffsetDays = CInt(OffsetDaysTxt.Text)
		GlobalDropShip = DropShipChk.Checked
		
		
		' Copied only when Load made the serialized checkbox visible; otherwise
		' GlobalAssySerialized keeps its earlier value.
		If SerializedAssemblyFlag = 1 Then
			GlobalAssySerialized = SerializedChk.Checked
		End If
		
		' Options are tested in this order, so the last checked one wins; with none checked,
		' GlobalAssyType keeps whatever value it had.
		If InHouseOpt.Checked Then
			GlobalAssyType = "In House"
		End If
		If OutSourcedOpt.Checked Then
			GlobalAssyType = "Out Sourced"
		End If
		If DisassembleOpt.Checked Then
			GlobalAssyType = "Disassemble"
		End If
		If NonInventoryOpt.Checked Then
			GlobalAssyType = "Non Inventory"
		End If
		
		Me.Close()
	End Sub
	
	Private Sub NewAssemblyFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim objLastNumInfo As New LastNumInfo
        Dim intLastNum As Integer
		CancelFlag = False


        ' The counter is advanced as soon as the form loads, before Create or Cancel is chosen.
        ' The format adds no padding but forces at least one digit: 42 shows as "42" and 0 as "0".
        If AutoAssyNum = 1 Then
            intLastNum = objLastNumInfo.GetAndIncrementLastStockNum
            AssemblyNumTxt.ReadOnly = True
            AssemblyNumTxt.Text = Format(intLastNum, "##########0")
            AssemblyNumTxt.Focus()
        Else
            AssemblyNumTxt.ReadOnly = False
        End If

		
		If SerializedAssemblyFlag = 1 Then
			SerializedChk.Visible = True
		End If
		
		' Starts at 0, the value the help text below says to use when offsets are not wanted; each
		' Chr(13) starts a new line in the label.
		OffsetDaysTxt.Text = "0"
		If LanguageFlag = 0 Then
			OffsetDaysLbl.Text = "{Offset Days} Can be used by the system to auto generate Purchase Orders" & Chr(13) & "The system can use the Offset Days in Combination with a Start Date" & Chr(13) & "To Calculate the Ship Date of each line item of the purchase order" & Chr(13) & "Set to (0) if this method is not going to be used" & Chr(13) & Chr(13) & "{Drop Ship} Is used when auto creating purchase Orders" & Chr(13) & "If Drop Ship is checked {ON} , the purchase order will" & Chr(13) & "have a Ship To address that you supply when creating the Build Order"
		End If
		If LanguageFlag = 1 Then
			OffsetDaysLbl.Text = "{Offset Días} Puede ser utilizado por el sistema automático para generar Ordenes de Compra" & Chr(13) & "El sistema puede utilizar el Offset Días en combinación con una fecha de inicio" & Chr(13) & "Para Calcular la fechas de envío de cada partida de la orden de compra" & Chr(13) & "Set a (0), si este método no va a ser utilizada" & Chr(13) & Chr(13) & "{Gota Nave} Automáticamente cuando se utiliza la creación de órdenes de compra" & Chr(13) & "Si se comprueba Gota Nave) (ON, que la orden de compra" & Chr(13) & "Tener una Dirección de destino que usted proporciona al crear la Orden Build"
		End If
	End Sub
	
	Private Sub RevLevelTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles RevLevelTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> Keys.Space AndAlso CheckAndFixSQLChar(KeyAscii) = Keys.Space Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub NewAssemblyFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' Disposing here is what lets DefInstance detect a closed form and build a new one.
		Me.Dispose()
	End Sub
	
	Private Sub NewAssemblyFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		' Pressing F1 on the form opens the web help page for this dialog.
		gotoweb("http://www.vendor.example/HtmlHelpFiles/New-Assembly-Information.htm")
	End Sub
End Class
