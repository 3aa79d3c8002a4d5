' Lets a user view and change the stored last RMA number. On load, the current value comes from
' LastNumInfo and is shown in the text box. The loaded text is also kept, and the save button is
' enabled by the global password or a rights flag. Saving validates the text, then checks whether
' an RMA already uses the next number. If one does, the user must confirm before the typed value
' is written back through LastNumInfo.
Imports AllaTo.PRIDANIA

Friend Class ChangeLstRMAFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Text as shown at load time; it is restored when the user declines to save over an existing
	''' next number.
	''' </summary>
	Private OldLastRMANum As String

	Public Sub New()
		MyBase.New()
		' Makes this instance the shared default form when DefInstance is building it, or when
		' this form is the entry point's declaring type; any failure of that reflection check is
		' ignored.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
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
    Private Shared m_vb6FormDefInstance As ChangeLstRMAFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As ChangeLstRMAFrm
        Get
            ' A disposed form is replaced, so once the Closed handler has disposed it, the next
            ' access builds a fresh instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ChangeLstRMAFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As ChangeLstRMAFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
	
	Private Sub ChangeLstRMAFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim LastNum As LastNumInfo
        
		Dim iLastNum As Integer
        LastNum = New LastNumInfo
		iLastNum = LastNum.GetLastRMANum
        ' The format prints the integer with no grouping and at least one digit, so 0 shows as
        ' "0".
        RMANumTxt.Text = CStr(Microsoft.VisualBasic.Compatibility.VB6.Format(iLastNum, "##########0"))
		
		If UCase(GlobalPassword) = SP Then
			SaveCmd.Enabled = True
		Else
            ' Otherwise the first row of the Passwords table in RightsDs decides whether saving is
            ' allowed.
            SaveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastSONum")
		End If
        OldLastRMANum = RMANumTxt.Text
	End Sub
	
	Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
		Dim DupDs As DataSet
        Dim LastNum As LastNumInfo
		Dim msg As MsgBoxResult
		Dim DupCstSNum As RMAInfo
        Dim iNewRMANum As Integer
        
        LastNum = New LastNumInfo
		DupCstSNum = New RMAInfo
        ' Rejects empty or non-numeric text and values outside Integer range after rounding;
        ' because Integer.MaxValue itself is refused, the highest accepted entry, 2147483646,
        ' gives a next number of 2147483647 without overflow.
        If IsNumeric(RMANumTxt.Text) = False OrElse Math.Round(CDbl(RMANumTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(RMANumTxt.Text)) < Integer.MinValue Then
            If LanguageFlag = 0 Then
                msg = MsgBox("Please Enter Numeric", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                msg = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Sin cambios guardados")
            End If
            Exit Sub
        End If
        iNewRMANum = CInt(RMANumTxt.Text) + 1
        DupDs = DupCstSNum.GetRMAInfo(CStr(iNewRMANum), "RMANum")
		
		' A match means the number that would be issued next already exists; No is the default
		' button, and answering No restores the loaded value without saving.
		If DupDs.Tables("RMA").Rows.Count > 0 Then
			If LanguageFlag = 0 Then
                msg = MsgBox("An RMA Order Exists with Number " & CStr(iNewRMANum) & Chr(13) & "Are you SURE You want to set " & RMANumTxt.Text & " as Last RMA Number ", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Next Incremented RMA # Found")
			End If
			If LanguageFlag = 1 Then
                msg = MsgBox("Un V.M.A. Orden Existe Con Número  " & CStr(iNewRMANum) & Chr(13) & "¿Estás SEGURO Usted Quiere Guardar este número  " & RMANumTxt.Text & " Como la Última V.M.A Número ", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Duplicar Número Encontrados")
			End If
			If msg = MsgBoxResult.No Then
                RMANumTxt.Text = OldLastRMANum
				Exit Sub
			End If
		End If
        ' The typed value is stored, not the incremented one that was checked above.
        LastNum.UpdateLastRMANum(CInt(RMANumTxt.Text))
    End Sub

    Private Sub ChangeLstRMAFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub
    Private Sub ChangeLstRMAFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        Call gotoweb("http://www.help-site.example/HtmlHelpFiles/Change-Last-RMA-Order-Number.htm")

    End Sub
End Class
