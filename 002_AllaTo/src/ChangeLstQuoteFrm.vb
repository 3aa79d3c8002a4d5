' Shows the stored last quotation number, lets a user with the right permission change it, and
' saves the new value. On load, the number is read through LastNumInfo and formatted into the text
' box. Save is then enabled by password or by the rights table, and the loaded text is remembered.
' On save, the entry is validated and the code checks whether a quotation already uses the next
' number. If one does, the user must confirm before the number is updated, and declining restores
' the remembered text.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class ChangeLstQuoteFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Text shown at load, put back into the box when the user declines to save over an existing
    ''' next number.
    ''' </summary>
    Dim OldLastPoNum As String

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As ChangeLstQuoteFrm
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Builds a new form whenever none exists or the last one was disposed, so callers share one
    ''' live instance.
    ''' </summary>
    Public Shared Property DefInstance() As ChangeLstQuoteFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ChangeLstQuoteFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ChangeLstQuoteFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub ChangeLstQuoteFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim BaseNumInfo As New VIC.LastNumInfo
        Dim LastQuoteNUmber As Integer

        ' Donation mode changes only the caption, while the same number is read and saved.
        If GlobalS.DonationModeFlag = 1 Then
            Me.Text = "Change Last D.O. Number Menu"

        End If

        LastQuoteNUmber = BaseNumInfo.GetLastQuoteNum()
        ' The format prints plain digits without separators, and 0 for zero.
        QuoteNumTxt.Text = VB6.Format(LastQuoteNUmber, "##########0")

        ' A password equal to GlobalS.SP after upper-casing always enables Save; otherwise the
        ' first Passwords row decides.
        If UCase(GlobalS.GlobalPassword) = GlobalS.SP Then
            SaveCmd.Enabled = True
        Else
            SaveCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastPoNum")

        End If
        OldLastPoNum = QuoteNumTxt.Text

    End Sub

    Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
        Dim QuoteInfo As New VIC.QuotationInfo
        Dim PoInfo As New VIC.PurchaseInfo
        Dim BaseNumInfo As New VIC.LastNumInfo
        Dim ds As DataSet
        Dim HoldNextOrderNumber As Integer
        Dim Result As MsgBoxResult
        ' Because of the >= test, 2147483647 itself is rejected, so the later CInt plus one can
        ' reach at most 2147483647 without overflowing.
        If IsNumeric(QuoteNumTxt.Text) = False OrElse Math.Round(CDbl(QuoteNumTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(QuoteNumTxt.Text)) < Integer.MinValue Then

            If GlobalS.LanguageFlag = 0 Then
                Result = MsgBox("Please Enter Numeric", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Information Needed")

            End If
            If GlobalS.LanguageFlag = 1 Then
                Result = MsgBox("Debe ser un valor numérico", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Sin cambios guardados")

            End If
            Exit Sub
        End If

        'Check other befor saving
        HoldNextOrderNumber = CInt(QuoteNumTxt.Text) + 1
        ' The number the next quote would receive is looked up; for example, entering 500 checks
        ' for quotation 501.
        ds = QuoteInfo.GetQuotationInfo(HoldNextOrderNumber, "QuoteNum", "")

        If ds.Tables("Quotation").Rows.Count > 0 Then

            If GlobalS.LanguageFlag = 0 Then
                Result = MsgBox("A Quotation Order Exists with Number " & HoldNextOrderNumber & _
                "" & Chr(13) & "Are you SURE You want to set " & QuoteNumTxt.Text & " as Last Quote Number ", _
                MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Next Incremented P.O. # Found")

            End If
            If GlobalS.LanguageFlag = 1 Then
                Result = MsgBox("A Cotización Orden Existe Con Número " & HoldNextOrderNumber & _
                "" & Chr(13) & "¿Estás SEGURO Usted Quiere Guardar este número  " & QuoteNumTxt.Text & " Como la Última Cotización Número ", _
                MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicar Número Encontrados")

            End If
            ' Declining restores the loaded number and leaves storage unchanged.
            If Result = MsgBoxResult.No Then
                QuoteNumTxt.Text = OldLastPoNum
                Exit Sub
            End If
        End If

        BaseNumInfo.UpdateLastQuoteNum(QuoteNumTxt.Text)


    End Sub
    Private Sub ChangeLstQuoteFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Disposing here makes DefInstance build a fresh form on the next use.
        Me.Dispose()
    End Sub
    Private Sub ChangeLstQuoteFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://www.helpdocs.example/HtmlHelpFiles/Change-Last-Quote-Number.htm")
    End Sub
End Class
