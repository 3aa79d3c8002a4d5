' Collects a number and a name for a new sales order template and returns them to the caller
' through shared GlobalS fields. The Create button checks that both boxes are filled. It then
' looks up the number with VIC.SalesInfo and refuses a number that already has a row. Cancel sets
' GlobalS.CancelFlag instead. In both cases the form closes itself. The caller should read those
' fields only after the form has closed.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Friend Class NewSalesOrderTemplateFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shared default instance. The constructor registers itself here only while DefInstance is
	''' building it, or when this form type declares the program's entry point.
	''' </summary>
	Private Shared m_vb6FormDefInstance As NewSalesOrderTemplateFrm
	Private Shared m_InitializingDefInstance As Boolean
	Private m_IsInitializing As Boolean
	
	Public Sub New()
		MyBase.New()
		m_IsInitializing = True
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
		InitializeComponent()
	End Sub
	
	Public Shared Property DefInstance() As NewSalesOrderTemplateFrm
		Get
			' The Closed handler disposes the form, so a DefInstance access after a close builds a
			' new, empty form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New NewSalesOrderTemplateFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As NewSalesOrderTemplateFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set(ByVal Value As Boolean)
			m_IsInitializing = Value
		End Set
	End Property
	
	Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
		
		GlobalS.CancelFlag = True
		Me.Close()
		
	End Sub
	
	
	''' <summary>
	''' Checks run in a fixed order: number, then name, then duplicate. Each failure shows a message
	''' in the language chosen by LanguageFlag, focuses the offending box and leaves the form open.
	''' </summary>
	Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
		
		Dim MyReturn As MsgBoxResult
		Dim MyDataSet As DataSet
		Dim MySale As New VIC.SalesInfo
		
		If Len(Trim(TemplateNumTxt.Text)) < 1 Then
			If GlobalS.LanguageFlag = 0 Then
				MyReturn = MsgBox("Please Enter Template #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If GlobalS.LanguageFlag = 1 Then
				MyReturn = MsgBox("Por favor, escriba Template Número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			TemplateNumTxt.Focus()
			Exit Sub
		End If
		
		If Len(Trim(TemplateNameTxt.Text)) < 1 Then
			If GlobalS.LanguageFlag = 0 Then
				MyReturn = MsgBox("Please Enter Template Name", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			End If
			If GlobalS.LanguageFlag = 1 Then
				MyReturn = MsgBox("Por favor, escriba Template Nombre", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			End If
			TemplateNameTxt.Focus()
			Exit Sub
		End If
		
		'check to see if the selected Sales Order Template already exists
		MyDataSet = MySale.GetSalesOrderTemplate(TemplateNumTxt.Text)
		' Any row in the "SalesOrderTemplate" table means the number is already taken.
		If MyDataSet.Tables("SalesOrderTemplate").Rows.Count > 0 Then
			If GlobalS.LanguageFlag = 0 Then
				MyReturn = MsgBox("Please Change Template #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicate Number Found")
			End If
			If GlobalS.LanguageFlag = 1 Then
				MyReturn = MsgBox("Por favor, escriba Template Nombre", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicado número encontrados")
			End If
			
			TemplateNumTxt.Focus()
			Exit Sub
		End If
		
		' These values are set only after every check passes, so the caller never sees a rejected
		' number.
		GlobalS.GlobalAssemblyStockNum = TemplateNumTxt.Text
		GlobalS.GlobalAssemblyName = TemplateNameTxt.Text
		Me.Close()
		
	End Sub
	
	Private Sub TemplateNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TemplateNumTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' A space (code 32) is always accepted. Any other key is dropped when CheckAndFixSQLChar2
		' returns 32 for it.
		If KeyAscii <> 32 Then
			If GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then eventArgs.Handled = True
		End If
		' A key whose code is 0 is also dropped.
		If KeyAscii = 0 Then eventArgs.Handled = True
		
	End Sub
	Private Sub NewSalesOrderTemplateFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' This sets the flag on DefInstance, not on Me. On a separately constructed form, a
		' different instance is cleared.
		DefInstance.IsInitializing = False

	End Sub
	Private Sub NewSalesOrderTemplateFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		Me.Dispose()
	End Sub
	Private Sub NewSalesOrderTemplateFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		GlobalS.gotoweb("http://www.help-vendor.example/HtmlHelpFiles/Create-New-Sales-Order-Template.htm")
	End Sub

End Class
