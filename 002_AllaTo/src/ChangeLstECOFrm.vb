' Shows the last ECO number from VIC.LastNumInfo, lets a permitted user edit it and saves it back.
' Load fills the text box and keeps the shown value in OldLastEcoNum. Save checks the entry, looks
' up the ECO one above it, and if that ECO exists asks for confirmation, putting the old value
' back on No.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class ChangeLstECOFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Value shown at load, so a declined save can restore the text box.
    ''' </summary>
    Dim OldLastEcoNum As String
    Private Sub ChangeLstECOFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ECO As New VIC.LastNumInfo
        Dim A As Integer

        A = ECO.GetLastECONum

        EcoNumTxt.Text = VB6.Format(A, "##########0")
        ' A password matching SP always enables saving; otherwise the UtilityChangeLastSONum right
        ' in the first Passwords row decides.
        If UCase(GlobalPassword) = SP Then
            SaveCmd.Enabled = True
        Else
            SaveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("UtilityChangeLastSONum")
        End If
        OldLastEcoNum = EcoNumTxt.Text
    End Sub

    Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
        Dim UpdateLastNum As New VIC.LastNumInfo
        Dim NewEcoMasterDs As DataSet
        Dim ECords As New VIC.ECOInfo
        Dim A As Integer
        Dim Answer As MsgBoxResult

        If Len(Trim(EcoNumTxt.Text)) < 1 Then
            Exit Sub
        End If

        ' Integer.MaxValue itself is rejected, so adding one below cannot overflow; for example
        ' 2147483647 fails here.
        If Not IsNumeric(EcoNumTxt.Text) OrElse Math.Round(CDbl(EcoNumTxt.Text)) >= Integer.MaxValue OrElse Math.Round(CDbl(EcoNumTxt.Text)) < Integer.MinValue Then
            ' With a LanguageFlag other than 0 or 1, no message appears, but focus still returns
            ' and nothing is saved.
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Enter Numeric", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Sin cambios guardados")
            End If

            EcoNumTxt.Focus()
            Exit Sub
        End If

        NewEcoMasterDs = ECords.GetInfo(EcoNumTxt.Text)
        ' Entering 500 checks whether ECO 501 already exists.
        A = CInt(EcoNumTxt.Text) + 1
        NewEcoMasterDs = ECords.GetInfo(A)

        If NewEcoMasterDs.Tables("ECOControl").Rows.Count > 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("An E.C.O. Exists with Number " & A & Chr(13) & "Are you SURE You want to set " & EcoNumTxt.Text & " as Last E.C.O. Number ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicate E.C.O. # Found")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Un Ingeniería Cambio Orden Existe con el Número " & A & Chr(13) & "¿Estás SEGURO Usted Quiere Guardar este número " & EcoNumTxt.Text & " Como la Última Ingeniería Cambio Orden Número ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Duplicar Número Encontrados")
            End If


            ' DefaultButton2 makes No the default, so pressing Enter keeps the old number.
            If Answer = MsgBoxResult.No Then
                EcoNumTxt.Text = OldLastEcoNum
                Exit Sub
            End If
        End If

        ' Reached when no ECO has the next number or the user chose Yes.
        UpdateLastNum.UpdateLastECONum(EcoNumTxt.Text)

    End Sub
    Private Sub ChangeLstECOFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Sub ChangeLstECOFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.helpsite.example/HtmlHelpFiles/Change-Last-ECO-Number.htm")
    End Sub

End Class
