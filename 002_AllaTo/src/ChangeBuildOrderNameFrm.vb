' A dialog for editing a build order's number, name and comment through shared global variables.
' Load copies the globals into the text boxes. Create checks that the name is not blank, then
' writes the values back and closes. Cancel only sets CancelFlag. Closing disposes the form, so
' DefInstance builds a fresh one next time.
Option Strict Off
Option Explicit On
Friend Class ChangeBuildOrderNameFrm
	Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ChangeBuildOrderNameFrm
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared instance, creating a new form when there is none or the last one was
	''' disposed.
	''' </summary>
	Public Shared Property DefInstance() As ChangeBuildOrderNameFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ChangeBuildOrderNameFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ChangeBuildOrderNameFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

    Private Sub WorkOrderNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles WorkOrderNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Spaces skip the helper check; any other key is suppressed when CheckAndFixSQLChar
        ' returns 32.
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then eventArgs.Handled = True
        End If
        ' This check runs after the helper call, so a key code of zero is always blocked.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub WorkOrderNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles WorkOrderNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            ' Same filtering as the name box, but through CheckAndFixSQLChar2.
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then eventArgs.Handled = True
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        ' The globals are left unchanged, so they keep their previous values.
        CancelFlag = True
        Close()
    End Sub

    Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
        ' Trim makes a name of only spaces count as empty. A LanguageFlag other than 0 or 1 shows
        ' no message but still blocks saving.
        If Len(Trim(WorkOrderNameTxt.Text)) < 1 Then
            If LanguageFlag = 0 Then
                MsgBox("Please Give Work Order a Name", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                MsgBox("Sírvase proporcionar una orden de trabajo nombre", MsgBoxStyle.Critical, "Información requirió")
            End If
            WorkOrderNameTxt.Focus()
            Exit Sub
        End If

        ' Only the number is stored in upper case, for example "bo12" becomes "BO12"; the name and
        ' comment are kept as typed.
        GlobalBuildOrderNum = UCase(WorkOrderNumTxt.Text)
        GlobalBOName = WorkOrderNameTxt.Text
        GlobalBOComment = WOComment.Text
        Close()
    End Sub

    Private Sub ChangeBuildOrderNameFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Resetting here means only the Cancel button leaves CancelFlag True after the dialog
        ' closes.
        CancelFlag = False

        WorkOrderNumTxt.Text = GlobalBuildOrderNum
        WorkOrderNameTxt.Text = GlobalBOName
        WOComment.Text = GlobalBOComment
    End Sub

    Private Sub ChangeBuildOrderNameFrm_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Disposing here makes IsDisposed true, so the next DefInstance call creates a new form
        ' that reloads the globals.
        Me.Dispose()
    End Sub

    Private Sub ChangeBuildOrderNameFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' F1 help passes a fixed help-page address to gotoweb.
        gotoweb("http://www.ralbedex.example/HtmlHelpFiles/Change-Inventory-BuildOrder-Name.htm")
    End Sub

End Class
