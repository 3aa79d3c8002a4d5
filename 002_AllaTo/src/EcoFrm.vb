' Holds the field declarations, constructor and disposal logic for a Windows Forms form built on
' the VB6 upgrade pattern. The constructor may record the instance being built as a shared default
' instance, then calls InitializeComponent. Dispose releases the components container before
' handing off to the base form. The instance fields below hold data sets, string arrays and an
' image helper for the form's other code; each starts empty or at its default.
#Region "Imports statements"
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO.StringReader
Imports System.IO.StringWriter
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports CrystalDecisions.Shared
Imports RTBExVB
Imports AxMSCommLib
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Win32
Imports System.Configuration.ConfigurationSettings
Imports System.Net.Mail
#End Region 

Partial Friend Class EcoFrm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents IncludePicturesChk As System.Windows.Forms.CheckBox
    Public WithEvents UpperLevelLst As System.Windows.Forms.ListBox
    Public WithEvents WhatTypeOfLevelsLbl As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents CurrentUpperLevelRevLbl As System.Windows.Forms.Label
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents UpperLevelsFrame As System.Windows.Forms.GroupBox
    Public WithEvents _LevelList_0 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_1 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_2 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_3 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_4 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_5 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_6 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_7 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_8 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_9 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_10 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_11 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_12 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_13 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_14 As System.Windows.Forms.ListBox
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents AddBomItemCmd As System.Windows.Forms.Button
    Public WithEvents EditBomItemCmd As System.Windows.Forms.Button
    Public WithEvents DeleteBomItemCmd As System.Windows.Forms.Button
    Public WithEvents EditLaborCmd As System.Windows.Forms.Button
    Public WithEvents EditAssyTypeCmd As System.Windows.Forms.Button
    Public WithEvents BomEditControlsFrame As System.Windows.Forms.GroupBox
    Public WithEvents BomChangeQtyTxt As System.Windows.Forms.TextBox
    Public WithEvents BomChangeNameLbl As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label

	Public Sub New()
		MyBase.New()
		' The default instance is set at most once: after it is non-Nothing, later constructions
		' leave it alone.
		If m_vb6FormDefInstance Is Nothing Then
			' While this shared flag is True, whichever instance is being constructed becomes the
			' default, with no further checks.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Otherwise the instance becomes the default only when this form type declares the
				' program's entry point. Any exception, such as EntryPoint being Nothing in a
				' library host, is swallowed, and the default stays Nothing.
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

	''' <summary>
	''' The components container is disposed only on explicit disposal (Disposing True), not on the
	''' finalizer path. The base Dispose runs in both cases.
	''' </summary>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
#End Region 
#Region "Upgrade Support "
	''' <summary>
	''' This field is shared across all EcoFrm instances, so the first qualifying construction fixes
	''' it for the whole process.
	''' </summary>
	Private Shared m_vb6FormDefInstance As EcoFrm
	Private Shared m_InitializingDefInstance As Boolean
#End Region
    ''' <summary>
    ''' Starts True for each new instance; no code here sets it back to False.
    ''' </summary>
    Dim m_IsInitializing As Boolean = True
    Dim ECOChangeItemsDS As DataSet
    Dim ECOSearchDs As DataSet
    ''' <summary>
    ''' VB runs field initializers right after MyBase.New, so this object exists before the
    ''' default-instance logic and InitializeComponent run.
    ''' </summary>
    Dim Image As New VIC.ViewImage
    ''' <summary>
    ''' These arrays stay Nothing until assigned, so indexing them earlier would throw.
    ''' </summary>
    Dim WareUsedNameAry() As String
    Dim RevLevelAry() As String
    Dim CurrentPLNumAry() As String
    Dim StockNumAry() As String
    Dim ManfNumAry() As String
    Dim RevNumAry() As String
    Dim CurrentPLDS As DataSet
    ''' <summary>
    ''' Defaults to 0 until assigned.
    ''' </summary>
    Dim OldItemNum As Integer
End Class
