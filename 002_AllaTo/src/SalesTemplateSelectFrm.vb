' Lists sales order template numbers from VIC.SalesInfo in a combo and shows the picked template's
' TemplateName in a label. Select copies the combo text into InvSalesOrderForm.TemplateNum and
' sets OEMRemoveFlag True, while cancel sets OEMRemoveFlag False. The shared DefInstance holds one
' live form and makes a new one after the old one is disposed. IsInitializing starts True and
' stays True until the load handler has filled the list, so the change handler ignores index
' changes made while loading.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class SalesTemplateSelectFrm
    Inherits System.Windows.Forms.Form
	Dim SalesOrderTemplateDS As DataSet 'this will be the dataset
	Dim SalesOrderTemplateListDs As DataSet
	Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
		OEMRemoveFlag = False
		Me.Close() 'this closes the form
	End Sub

	Private Sub SalesTemplateSelectFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim SalesInfoObj As New VIC.SalesInfo
		SalesOrderTemplateListDs = SalesInfoObj.GetSalesOrderTemplateList() 'this will get the list of templates that we have to match with the template numbers
		'right here we are inserting the template numbers the user sees first into the combobox
		Dim CustomerIndex As Integer
		TemplateNumberCmb.Items.Clear()
		' The loop is 1-based and subtracts 1, and rows go in table order, so combo position N
		' matches row N.
		For CustomerIndex = 1 To SalesOrderTemplateListDs.Tables("SalesOrderTemplate").Rows.Count
			TemplateNumberCmb.Items.Add(SalesOrderTemplateListDs.Tables("SalesOrderTemplate").Rows(CustomerIndex - 1)("TemplateNum"))
		Next CustomerIndex
		' The change handler reads this same DefInstance flag, so label updates begin only after
		' this line.
		DefInstance.IsInitializing = False
	End Sub

	Private Sub SelectCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SelectCmd.Click
		' Text that is only spaces trims to length 0, so nothing happens and the form stays open.
		' Typed text that is not in the list is still accepted.
		If Len(Trim(TemplateNumberCmb.Text)) > 0 Then
			'we have something in the combobox and it will bring it down
			InvSalesOrderForm.TemplateNum.Text = TemplateNumberCmb.Text
			OEMRemoveFlag = True
			Me.Close()
		End If

	End Sub

	Private Sub TemplateNumberCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TemplateNumberCmb.SelectedIndexChanged
		If DefInstance.IsInitializing Then Exit Sub
		If TemplateNumberCmb.SelectedIndex = -1 Then Exit Sub
		' Because items were added in row order, selecting the third item (index 2) reads Rows(2).
		TemplateDescriptionLbl.Text = Me.SalesOrderTemplateListDs.Tables("SalesOrderTemplate").Rows(TemplateNumberCmb.SelectedIndex)("TemplateName")
	End Sub

	Private Sub SalesTemplateSelectFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		Me.Dispose()
	End Sub
	Private Sub SalesTemplateSelectFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		gotoweb("http://www.help-site.example/HtmlHelpFiles/Select-SalesOrder-Template.htm")
	End Sub
#Region "Upgraded Support "
	Private Shared m_vb6FormDefInstance As SalesTemplateSelectFrm
	Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As SalesTemplateSelectFrm
        Get
            ' The Closed handler disposes the form, so the first access after a close builds a
            ' fresh instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SalesTemplateSelectFrm()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name inside Get sets the value the getter returns.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As SalesTemplateSelectFrm)
            m_vb6FormDefInstance = value
        End Set

    End Property
#End Region

    ''' <summary>
    ''' Each new instance starts with this flag True, which is why the load handler must clear it.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal value As Boolean)
            m_IsInitializing = value
        End Set
    End Property

End Class
