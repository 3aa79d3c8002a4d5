' Provides a form for viewing and changing the last sales-order number kept by LastNumInfo. On
' load the form shows the stored number, remembers it, and enables saving only for the SP password
' or when the user's Passwords rights row allows it. On save it validates the text and checks
' whether an order with the next number already exists, asking for confirmation in that case. A
' shared default instance lets callers reuse one form until it is disposed on close.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports AllaTo.PRIDANIA
Friend Class ChangeLstSOFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Text shown at load; restored into the box when the user declines the duplicate-number
    ''' confirmation. It is not refreshed after a save.
    ''' </summary>
    Dim OldLastSoNum As String
    Private Shared m_vb6FormDefInstance As ChangeLstSOFrm
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' Only the first instance becomes the default, either when DefInstance is building it or
        ' when this form is the program's start-up type.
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

    Public Shared Property DefInstance() As ChangeLstSOFrm
        Get
            ' Closing disposes the form, so the next access builds a fresh instance instead of
            ' returning the disposed one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ChangeLstSOFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ChangeLstSOFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub ChangeLstSOFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim LastSoNumInfo As New LastNumInfo
        If DonationModeFlag = 1 Then
            Me.Text = "Change last S.O. Number Menu"
        End If
        Dim ls As Integer = LastSoNumInfo.GetLastSONum
        ' The format has no grouping and at least one digit, so 0 shows as "0" and 12345 as
        ' "12345".
        SoNumTxt.Text = VB6.Format(ls, "##########0")
        If UCase(GlobalPassword) = SP Then
            SaveCmd.Enabled = True
        Else
            ' Rights come from the first row of the Passwords table.
            SaveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastSONum")
        End If
        OldLastSoNum = SoNumTxt.Text
    End Sub


    Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
        Dim LastSoNumInfo As New LastNumInfo
        Dim valmsg As MsgBoxResult
        Dim SalesInfoDs As DataSet
        Dim SalesInfo As New SalesInfo
        ' A non-numeric entry only shows a message; the save sits in the final Else branch, so
        ' nothing is stored.
        If IsNumeric(SoNumTxt.Text) = False Then
            If LanguageFlag = 0 Then valmsg = MsgBox("Please Enter Numeric", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            If LanguageFlag = 1 Then
                valmsg = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sin cambios guardados")
                Exit Sub
            End If
        ElseIf Math.Round(CDbl(SoNumTxt.Text)) < Integer.MinValue OrElse Math.Round(CDbl(SoNumTxt.Text)) >= Integer.MaxValue Then
            If LanguageFlag = 1 Then
                valmsg = MsgBox("Número fuera de rango", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Sin cambios guardados")
            Else
                valmsg = MsgBox("Number is out of range", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            End If
        Else
            SalesInfoDs = SalesInfo.GetSalesInfo(SoNumTxt.Text, "SoNum", "")
            ' CInt rounds halves to even, so "12.5" becomes 12 and TestNum 13.
            Dim TestNum As Integer = CInt(SoNumTxt.Text) + 1
            SalesInfoDs = SalesInfo.GetSalesInfo(TestNum, "SoNum", "")
            ' check if the next number already exists
            If SalesInfoDs.Tables("Sales").Rows.Count > 0 Then
                If LanguageFlag = 0 Then
                    ' DefaultButton2 makes No the default, so pressing Enter cancels.
                    valmsg = MsgBox("A Sales Order Exists with Number " & TestNum & Chr(13) & "Are you SURE You want to set " & SoNumTxt.Text & " as Last S.O. Number ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Next Incremented S.O. # Found")
                End If
                If LanguageFlag = 1 Then
                    valmsg = MsgBox("A venta Orden Existe Con Número " & TestNum & Chr(13) & "¿Estás SEGURO Usted Quiere Guardar este número  " & SoNumTxt.Text & " Como la Última Orden de venta Número ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicar Número Encontrados")
                End If
                If valmsg = MsgBoxResult.No Then
                    SoNumTxt.Text = OldLastSoNum
                    Exit Sub
                End If
            End If

            ' Reached after passing validation, directly when no order holds the next number, or
            ' after the user confirms.
            LastSoNumInfo.UpdateLastSONum(CInt(SoNumTxt.Text))
        End If
    End Sub

    Private Sub ChangeLstSOFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposing here is what makes DefInstance create a new form on the next use.
        Me.Dispose()
    End Sub

    Private Sub ChangeLstSOFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' F1 on the form opens this help page through gotoweb.
        gotoweb("http://www.helpsite.example/HtmlHelpFiles/Change-Last-SalesOrder-Number.htm")
    End Sub
End Class
