' Lets a user view and change the last-used work order number. On load the form shows the current
' number from VIC.LastNumInfo and enables saving for the special global password or when the
' user's rights allow it. Saving checks that the text is an in-range integer, looks up the work
' order numbered one higher, and asks for confirmation if that order already exists. A shared
' default instance gives single-form access and is rebuilt after the form disposes itself on
' close.
Imports Microsoft.VisualBasic.Compatibility

Friend Class ChangeLstWOFrm
	Inherits System.Windows.Forms.Form
	Dim OldLastWoNum As String
	Public Sub New()
		MyBase.New()
		' The first instance registers itself as the default, either when DefInstance is building
		' it or when this form is the program's start-up class.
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
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ChangeLstWOFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As ChangeLstWOFrm
		Get
			' A disposed default cannot be shown again, so a fresh form replaces it; the flag
			' tells the constructor to register the new form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ChangeLstWOFrm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ChangeLstWOFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	Private Sub ChangeLstWOFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim MyLastNumInfo As New VIC.LastNumInfo
		Dim LastWoNum As Integer
		LastWoNum = MyLastNumInfo.GetLastWorkOrderNum()
		LastWONumberTxt.Text = VB6.Format(LastWoNum, "##########0")
		' The password match ignores case; otherwise the first row of the rights table decides.
		If UCase(GlobalPassword) = GlobalS.SP Then
			SaveCmd.Enabled = True
		Else
			SaveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastInv")
		End If
		' Kept so a declined save can put back the number shown at load.
		OldLastWoNum = LastWONumberTxt.Text
	End Sub
	Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
		Dim WorkOrderDs As DataSet
		Dim MsgBoxAns As MsgBoxResult
		Dim MyLastNumInfo As New VIC.LastNumInfo
		Dim MyWorkOrder As New VIC.WorkOrderInfo
		If Len(Trim(LastWONumberTxt.Text)) < 1 Then
			Exit Sub
		End If

		' Rounded values must lie from Integer.MinValue up to one below Integer.MaxValue, so the
		' later CInt and +1 cannot overflow.
		If Not IsNumeric(LastWONumberTxt.Text) OrElse Math.Round(CDbl(LastWONumberTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(LastWONumberTxt.Text)) < Integer.MinValue Then
			If LanguageFlag = 0 Then
				MsgBoxAns = MsgBox("Please Enter Numeric", MsgBoxStyle.Critical, "Information Needed")
			End If
			If LanguageFlag = 1 Then
				MsgBoxAns = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Sin cambios guardados")
			End If
			LastWONumberTxt.Focus()
			Exit Sub
		End If

		Dim TestLastWONum As Integer
		WorkOrderDs = MyWorkOrder.GetInfo(LastWONumberTxt.Text) 'checks if this one exists
		' For example, entering 500 looks up work order 501.
		TestLastWONum = CInt(LastWONumberTxt.Text) + 1
		WorkOrderDs = MyWorkOrder.GetInfo(CStr(TestLastWONum)) 'check the work orders after this one
		If WorkOrderDs.Tables("WorkOrder").Rows.Count > 0 Then 'one exists after this number so warn user
			If LanguageFlag = 0 Then
				MsgBoxAns = MsgBox("A Work Order Exists with Number " & TestLastWONum & vbCr & "Are you SURE You want to set " & LastWONumberTxt.Text & " as Last W.O. Number ", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Duplicate Work Order # Found")
			End If

			If LanguageFlag = 1 Then
				MsgBoxAns = MsgBox("Una Orden De Trabajo Existe Con Número " & TestLastWONum & vbCr & "¿Estás SEGURO Usted Quiere Guardar este número  " & LastWONumberTxt.Text & " Como la Última Trabajo Orden Número ", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Duplicar Número Encontrados")
			End If

			' Declining restores the loaded number and skips the update.
			If MsgBoxAns = MsgBoxResult.No Then
				LastWONumberTxt.Text = OldLastWoNum
				Exit Sub
			End If
		End If
		MyLastNumInfo.UpdateLastWONum(CInt(LastWONumberTxt.Text))

	End Sub
	Private Sub ChangeLstWOFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' Disposing on close makes the next DefInstance call create a new form.
		Me.Dispose()
	End Sub
	Private Sub ChangeLstWOFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		gotoweb("http://www.helpdesk-site.example/HtmlHelpFiles/Change-Last-WorkOrder-Number.htm")

	End Sub

End Class
