' Lets the user view and change the stored last proposal number. On load, the form reads the
' current number from VIC.LastNumInfo, shows it, and enables Save only for the SP password or when
' the first Passwords row grants UtilityChangeLastSONum. Save checks that the entry is numeric and
' within range. If a proposal already exists at the entry plus one, it asks for confirmation
' before writing the number through UpdateLastProposalNum.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class ChangeLstProposalFrm
	Inherits System.Windows.Forms.Form

    Private OldLastSoNum As String

	Public Sub New()
		MyBase.New()
		' The instance registers itself as the default while the DefInstance getter is building
		' it, or when this form is the program's entry type.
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
		InitializeComponent()
	End Sub

	#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ChangeLstProposalFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As ChangeLstProposalFrm
		Get
			' A disposed default instance is replaced, so reopening after Closed gets a fresh
			' form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ChangeLstProposalFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
	#End Region
	
	Private Sub ChangeLstProposalFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        Dim LastNumInfoI As New VIC.LastNumInfo
        
        If DonationModeFlag = 1 Then
            Text = "Change last Proposal Number Menu"
        End If
        
		SoNumTxt.Text = VB6.Format(LastNumInfoI.GetLastProposalNum, "##########0")
		
        If UCase(GlobalPassword) = SP Then
            SaveCmd.Enabled = True
        Else
            SaveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastSONum")
        End If
		
        ' Keeps the loaded text so that declining the confirmation restores it.
        OldLastSoNum = SoNumTxt.Text
		
	End Sub
	
	Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
		
        Dim ProposalInfoI As New VIC.ProposalInfo , Ds As DataSet, LastNumInfoI As New VIC.LastNumInfo, Response As MsgBoxResult
		
		' Rounded values at or above Integer.MaxValue are rejected, so the largest accepted entry
		' is 2147483646, and the later +1 gives 2147483647 without overflow.
		If Not IsNumeric(SoNumTxt.Text) OrElse Math.Round(CDbl(SoNumTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(SoNumTxt.Text)) < Integer.MinValue Then
			' Only LanguageFlag 0 or 1 shows a message, but the exit happens for any value.
			If LanguageFlag = 0 Then Response = MsgBox("Please Enter Numeric", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then Response = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Sin cambios guardados")
			
            Exit Sub
		End If
		
		Ds = ProposalInfoI.GetProposalInfo(SoNumTxt.Text, "SoNum", "")
		Dim NewSoNum As Integer
		NewSoNum = CInt(SoNumTxt.Text) + 1
		
		' Looks up the number the next proposal would receive, e.g. entering 500 checks whether
		' proposal 501 exists.
		Ds = ProposalInfoI.GetProposalInfo(NewSoNum, "SoNum", "")
		
		If Ds.Tables("Proposal").Rows.Count > 0 Then
			
            ' DefaultButton2 makes No the default answer, which reverts the text and saves
            ' nothing.
            If LanguageFlag = 0 Then Response = MsgBox("A Proposal Order Exists with Number " & NewSoNum & Chr(13) & "Are you SURE You want to set " & SoNumTxt.Text & " as Last Proposal Number ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Next Incremented Proposal # Found")
            If LanguageFlag = 1 Then Response = MsgBox("Una propuesta Orden Existe con el Número " & NewSoNum & Chr(13) & "¿Estás SEGURO Usted Quiere Guardar este número  " & SoNumTxt.Text & " Como La Última Propuesta Número ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicar Número Encontrados")
			
            If Response = MsgBoxResult.No Then
                SoNumTxt.Text = OldLastSoNum
                
                Exit Sub
			End If
			
		End If
		
		LastNumInfoI.UpdateLastProposalNum(SoNumTxt.Text)
		
	End Sub
	
    Private Sub ChangeLstProposalFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposing on close lets DefInstance detect IsDisposed and create a new form next time.
        Me.Dispose()

    End Sub

    Private Sub ChangeLstProposalFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        GlobalS.gotoweb("http://www.helpsite.example/HtmlHelpFiles/Change-Last-ProposalOrder-Number.htm")
    End Sub
End Class
