' Lets a user view and change the last shopping cart order number. On load, the current number is
' read through VIC.LastNumInfo, shown in the text box and kept as the value to restore. Saving is
' enabled for the SP password or when the first Passwords row grants UtilityChangeLastSoNum.
' Saving checks the entry, asks VIC.ShoppingCartInfo whether an order with the next number already
' exists, asks for confirmation if one does, and then writes the entered number.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class ChangeLstCartOrderFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Text shown when the form loaded; it is put back when the user declines the duplicate prompt.
    ''' </summary>
    Private OldLastOrderNum As String

    Public Sub New()
        MyBase.New()
        ' An instance becomes the default instance only while default initialization is running or
        ' when this form is the entry point's declaring type; errors from that check are ignored.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'The start-up form's first instance is its default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Private Sub ChangeLstCartOrderFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim LastOrderNum As Integer
        Dim LastNum As New VIC.LastNumInfo
        LastOrderNum = LastNum.GetLastCartOrderNum
        ' Shows the number without digit grouping, so 1234 appears as "1234" and 0 as "0".
        CartOrderNumTxt.Text = VB6.Format(LastOrderNum, "##########0")
        If UCase(GlobalPassword) = SP Then
            SaveCmd.Enabled = True
        Else
            SaveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("UtilityChangeLastSoNum")
        End If
        OldLastOrderNum = CartOrderNumTxt.Text
    End Sub

    Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
        Dim ScartDs As DataSet
        Dim LastNum As New VIC.LastNumInfo
        Dim cartinfo As New VIC.ShoppingCartInfo
        Dim Response As MsgBoxResult
        ' Because the upper test uses >=, 2147483647 is rejected and the largest accepted value is
        ' 2147483646, so adding 1 below stays in Integer range.
        If IsNumeric(CartOrderNumTxt.Text) = False OrElse Math.Round(CDbl(CartOrderNumTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(CartOrderNumTxt.Text)) < Integer.MinValue Then
            ' A message is shown only for LanguageFlag 0 or 1; for any other value the method
            ' exits without a message.
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "NO Change Made")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Sin cambios guardados")
            End If
            Exit Sub
        End If
        ScartDs = cartinfo.GetInfo(CartOrderNumTxt.Text)

        Dim Tmp_CartOrderNum As Integer
        ' Checks the number the next order would receive; entering 500 looks for an existing order
        ' 501.
        Tmp_CartOrderNum = CInt(CartOrderNumTxt.Text) + 1

        ScartDs = cartinfo.GetInfo(CStr(Tmp_CartOrderNum))
        If ScartDs.Tables("ShoppingCartOrders").Rows.Count > 0 Then
            If LanguageFlag = 0 Then
                Response = MsgBox("A Shopping Cart Order Exists with Number " & Tmp_CartOrderNum _
                    & Chr(13) & "Are you SURE You want to set " & CartOrderNumTxt.Text & " as Last Shopping Cart Order Number ", _
                     MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicate Order # Found")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Existe una orden con este número" & Tmp_CartOrderNum _
                    & Chr(13) & "¿Estás SEGURO Usted Quiere Guardar este número" & CartOrderNumTxt.Text & " Como la Última Cesta Order Number ", _
                     MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicar Número Encontrados")
            End If
            ' With a LanguageFlag other than 0 or 1, no prompt is shown and Response is not No, so
            ' the update goes ahead.
            If Response = MsgBoxResult.No Then
                CartOrderNumTxt.Text = OldLastOrderNum
                Exit Sub
            End If
        End If
        ' Stores the entered text as typed.
        LastNum.UpdateLastShoppingCartOrderNum(CartOrderNumTxt.Text)
    End Sub

    Private Sub ChangeLstCartOrderFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub


    Private Sub ChangeLstCartOrderFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://help.example/HtmlHelpFiles/Change-Inventory-ShoppingCart-LastOrderNum.htm")
    End Sub
End Class
