''' <summary>
''' Dialog that loads the current work order number, name and comments from shared globals into
''' editable boxes and writes the edits back only when Create is clicked with a non-blank name.
''' Cancel instead raises the cancel flag, so the caller can tell that nothing was saved. Keystrokes
''' in the name and number boxes are filtered through two GlobalS character checks. A shared default
''' instance is rebuilt on demand, because closing the form always disposes it.
''' </summary>
Friend Class ChangeWorkOrderNameFrm
    Inherits System.Windows.Forms.Form
    '---------------------------------------------------------
    '   Display comments for the current work order
    '   Allow changing the work order name
    '---------------------------------------------------------
    Private Shared m_vb6FormDefInstance As ChangeWorkOrderNameFrm
    ''' <summary>
    ''' True only while DefInstance is constructing a form, so that the constructor adopts that new
    ''' form as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any failure in the entry point lookup is ignored, which leaves the default
                ' instance unset.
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

    Public Shared Property DefInstance() As ChangeWorkOrderNameFrm
        Get
            ' Because Closing disposes the form, each reopen after a close builds a fresh instance
            ' here.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ChangeWorkOrderNameFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ChangeWorkOrderNameFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub WorkOrderNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles WorkOrderNameTxt.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' A space is always let through; any other key that the check maps to 32 is rejected and
        ' swallowed.
        If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
            eventArgs.Handled = True
            Exit Sub
        End If
        ' Keys whose code is zero are also discarded.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If


    End Sub

    Private Sub WorkOrderNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles WorkOrderNumTxt.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The number box uses the second check, so its allowed characters can differ from the name
        ' box.
        If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
            eventArgs.Handled = True
            Exit Sub
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If


    End Sub

    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click

        ' The caller reads this flag after the close to know that the globals were left unchanged.
        GlobalS.CancelFlag = True
        Me.Close()

    End Sub

    Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click

        ' A name made only of whitespace counts as empty and keeps the form open.
        If Len(Trim(WorkOrderNameTxt.Text)) < 1 Then
            ' Only language flags 0 and 1 show a message; for any other value the box is just
            ' refocused.
            If LanguageFlag = 0 Then
                MsgBox("Please Enter a Work Order Name", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                MsgBox("Por favor, Seleccione Una orden de trabajo nombre", MsgBoxStyle.Critical, "Información requirió")
            End If

            WorkOrderNameTxt.Focus()
            Exit Sub
        End If

        ' The number is stored upper-cased, e.g. "wo12a" becomes "WO12A"; the name and comments
        ' are stored as typed.
        GlobalWorkOrderNum = UCase(WorkOrderNumTxt.Text)
        GlobalWorkOrderName = WorkOrderNameTxt.Text
        GlobalWorkOrderComments = WOComment.Text
        Me.Close()
    End Sub

    Private Sub ChangeWorkOrderNameFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Cleared on each load so that an earlier cancel cannot carry over into this session.
        CancelFlag = False
        WorkOrderNumTxt.Text = GlobalWorkOrderNum
        WorkOrderNameTxt.Text = GlobalWorkOrderName
        WOComment.Text = GlobalWorkOrderComments

    End Sub

    Private Sub ChangeWorkOrderNameFrm_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Me.Dispose()
    End Sub

    Private Sub ChangeWorkOrderNameFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        GotoWeb("http://www.helpdesk-docs.example/HtmlHelpFiles/Change-WorkOrder-Name.htm")
    End Sub
End Class
