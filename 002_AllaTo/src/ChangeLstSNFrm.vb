' Lets a user view and change the stored last inventory stock number. On load, the current value
' comes from LastNumInfo and is displayed, and that text is also remembered. The save button is
' enabled either by the global password or by a rights flag. Saving ignores blank input, validates
' the number, and asks InventoryInfo whether the next stock number already exists. It requires
' confirmation in that case before storing the typed value through LastNumInfo.
Imports AllaTo.PRIDANIA

Friend Class ChangeLstSNFrm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Text as displayed after load; put back into the box when the user answers No to the
    ''' duplicate warning.
    ''' </summary>
    Private OldLastStockNum As String

	Public Sub New()
		MyBase.New()
		' Registers this instance as the shared default form when DefInstance is creating it, or
		' when it is the entry point's declaring type; reflection errors are swallowed.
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
    Private Shared m_vb6FormDefInstance As ChangeLstSNFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As ChangeLstSNFrm
        Get
            ' A missing or disposed form is rebuilt here, which pairs with the Closed handler
            ' disposing the form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ChangeLstSNFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As ChangeLstSNFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub ChangeLstSNFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim LastNum As LastNumInfo

        Dim iLastNum As Integer
        LastNum = New LastNumInfo
        iLastNum = LastNum.GetLastStockNum
        StockNumTxt.Text = CStr(Microsoft.VisualBasic.Compatibility.VB6.Format(iLastNum, "##########0"))

        ' A match between SP and the uppercased password enables saving unconditionally; otherwise
        ' the first row of the Passwords table in RightsDs decides.
        If UCase(GlobalPassword) = SP Then
            SaveCmd.Enabled = True
        Else
            SaveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastInv")
        End If
        OldLastStockNum = StockNumTxt.Text
    End Sub

    Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
        Dim LastNum As LastNumInfo
        Dim InvInfo As InventoryInfo
        Dim msg As MsgBoxResult
        Dim NextStockNum As Integer


        LastNum = New LastNumInfo
        InvInfo = New InventoryInfo

        ' Blank or whitespace-only text exits silently, before the numeric check would show its
        ' message.
        If Len(Trim(StockNumTxt.Text)) < 1 Then
            Exit Sub
        End If
        ' Values are rounded before the range test, and Integer.MaxValue itself is refused; so an
        ' entry of 2147483646 yields a next number of 2147483647 and the +1 below cannot overflow.
        If IsNumeric(StockNumTxt.Text) = False OrElse Math.Round(CDbl(StockNumTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(StockNumTxt.Text)) < Integer.MinValue Then
            If LanguageFlag = 0 Then
                msg = MsgBox("Please Enter Numeric", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                msg = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Sin cambios guardados")
            End If
            StockNumTxt.Focus()
            Exit Sub
        End If
        NextStockNum = CInt(StockNumTxt.Text) + 1
        ' The check is on the number after the typed one, since that is the next stock number to
        ' be issued; No is the default button, and No reverts the text and skips saving.
        If InvInfo.CheckForDupStockNum(CStr(NextStockNum)) = True Then
            If LanguageFlag = 0 Then
                msg = MsgBox("A Stock #  Exists with Number " & CStr(NextStockNum) & Chr(13) & "Are you SURE You want to set " & StockNumTxt.Text & " as Last Stock Number ", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Duplicate Stock # Found")
            End If
            If LanguageFlag = 1 Then
                msg = MsgBox("A Número del Inventario Existe Con Número " & CStr(NextStockNum) & Chr(13) & "¿Estás SEGURO Usted Quiere Guardar este número  " & StockNumTxt.Text & " Como la Última Número del Inventario ", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Duplicar Número Encontrados")
            End If
            If msg = MsgBoxResult.No Then
                StockNumTxt.Text = OldLastStockNum
                Exit Sub
            End If
        End If
        ' Stores the typed number itself as the last stock number, not the incremented value
        ' checked above.
        LastNum.UpdateLastStockNum(CInt(StockNumTxt.Text))
    End Sub

    Private Sub ChangeLstSNFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub
    Private Sub ChangeLstSNFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        Call gotoweb("http://www.help-site.example/HtmlHelpFiles/Change-Last-Inventory-StockNumber.htm")

    End Sub
End Class
