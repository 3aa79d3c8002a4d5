' Lets a user view and replace the stored last purchase order number, titled as a D.O. number when
' DonationModeFlag is 1. Load reads the number through LastNumInfo, shows it, enables Save
' according to the user's rights, and keeps the shown text in OldLastPoNum. Save checks that the
' entry is numeric and within Integer range, asks for confirmation when a purchase with the next
' number already exists, and then writes the number back through LastNumInfo. Closing disposes the
' form, so DefInstance builds a fresh one on its next use.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA
Friend Class ChangeLstPOFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the text shown at load; Save puts it back into the box when the user declines the
    ''' overwrite warning.
    ''' </summary>
    Dim OldLastPoNum As String
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ChangeLstPOFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As ChangeLstPOFrm
		Get
			' A new instance is created when none exists or the previous one was disposed on
			' close; the flag is true only while its constructor runs.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ChangeLstPOFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ChangeLstPOFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	Private Sub ChangeLstPOFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		
		Dim LastNumInfoObject As New LastNumInfo
		Dim LastPoNum As Integer
		
		If (DonationModeFlag = 1) Then Me.Text = "Change Last D.O. Number Menu"
		LastPoNum = LastNumInfoObject.GetLastPONum()
		
		' The trailing 0 in the format makes a stored 0 display as "0" rather than as an empty
		' box.
		PoNumTxt.Text = VB6.Format(LastPoNum, "##########0")
		
		'Check to see if the rights in the Database exist and then load these rights
		If UCase(GlobalPassword) = SP Then
			SaveCmd.Enabled = True
		Else
			SaveCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastPoNum"))
		End If
		OldLastPoNum = PoNumTxt.Text
	End Sub
	
	Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
		
		
		Dim LastNumInfoObject As New LastNumInfo
		Dim NextPoResponse As MsgBoxResult
		Dim BonusStamp As DataSet
		Dim UpdateResult As Integer
		Dim PurchaseInfoObject As New PurchaseInfo
		Dim NewLastPONumber As Integer
		
		' Refusing rounded values at or above Integer.MaxValue keeps the +1 below from
		' overflowing: 2147483646 passes and gives 2147483647, while 2147483647 is refused.
		If IsNumeric(PoNumTxt.Text) = False OrElse Math.Round(CDbl(PoNumTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(PoNumTxt.Text)) < Integer.MinValue Then
			If LanguageFlag = 0 Then NextPoResponse = MsgBox("Please Enter Numeric", MsgBoxStyle.Critical, "Information Needed")
			If LanguageFlag = 1 Then NextPoResponse = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Sin cambios guardados")
			Exit Sub
		End If
		'Check to see if next PO Number Exists
		
		
		BonusStamp = PurchaseInfoObject.GetPurchaseInfo(PoNumTxt.Text,  "PONum", "")
		' This is the next number that would be issued, so entering 120 checks for an existing
		' purchase 121.
		NewLastPONumber = CInt(PoNumTxt.Text) + 1
		BonusStamp = PurchaseInfoObject.GetPurchaseInfo(CStr(NewLastPONumber),  "PONum", "")
		If BonusStamp.Tables("Purchase").Rows.Count > 0 Then
			If LanguageFlag = 0 Then NextPoResponse = MsgBox("A Purchase Order Exists with Number " & CStr(NewLastPONumber) & vbCr & "Are you SURE You want to set " & PoNumTxt.Text & " as Last P.O. Number ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Next Incremented P.O. # Found")
			If LanguageFlag = 1 Then NextPoResponse = MsgBox("Un Compra Orden Existe con el Número " & CStr(NewLastPONumber) & vbCr & "¿Estás SEGURO Usted Quiere Guardar este número  " & PoNumTxt.Text & " Como El Última Número de orden de compra ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicar Número Encontrados")
			' Only an explicit No cancels, and No is the default button, so pressing Enter keeps
			' the old number.
			If NextPoResponse = MsgBoxResult.No Then
				PoNumTxt.Text = OldLastPoNum
				Exit Sub
			End If
		End If
		
		' Reached when no purchase with the next number exists, or after the user answers Yes.
		LastNumInfoObject.UpdateLastPONum(CInt(PoNumTxt.Text))
		
	End Sub
	Private Sub ChangeLstPOFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		Me.Dispose()
	End Sub

	Private Sub ChangeLstPOFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		gotoweb("http://www.helpdesk-site.example/HtmlHelpFiles/Change-Last-Purchase-Order-Number.htm")
	End Sub

End Class
