' Declares a Windows Forms window that holds combo boxes, text boxes, buttons, a set of radio
' buttons inside a group box, list boxes and labels, along with data sets and working values kept
' between events. The constructor records a shared default instance of the form before it builds
' the controls. Dispose releases the designer's component container and then lets the base form
' clean up. Option Strict Off permits late binding and implicit narrowing conversions anywhere in
' the class.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Reflection.Assembly
Imports AllaTo.PRIDANIA

Partial Friend Class RequisitionFrm
	Inherits System.Windows.Forms.Form

	'=========================================================================================
	' $TabTitle = "Requisition Form"
	'=========================================================================================
	' $Description = " General mechanism to requisition parts from stock."
	'=========================================================================================

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents AccountNameDropDn As System.Windows.Forms.ComboBox
	Public WithEvents EnterTxt As System.Windows.Forms.TextBox
	Public WithEvents RefineCmd As System.Windows.Forms.Button
	Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
	Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
	Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents BinLocationOpt As System.Windows.Forms.RadioButton
	Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
	''' <summary>
	''' A checked list lets the user tick several entries at once, unlike the plain list boxes
	''' below.
	''' </summary>
	Public WithEvents SerialNumberLst As System.Windows.Forms.CheckedListBox
	Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
	Public WithEvents AccountNumCmb As System.Windows.Forms.ComboBox
	Public WithEvents NameCombo As System.Windows.Forms.ComboBox
	Public WithEvents RemoveCmd As System.Windows.Forms.Button
	Public WithEvents QtyTxt As System.Windows.Forms.TextBox
	Public WithEvents SearchLst As System.Windows.Forms.ListBox
	Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
	Public WithEvents NameLbl As System.Windows.Forms.Label
	Public WithEvents ReOrderQtyLbl As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents QtyInStockLbl As System.Windows.Forms.Label
	Public WithEvents StockNumLbl As System.Windows.Forms.Label
	Public WithEvents SerialNumberInfoLbl As System.Windows.Forms.Label
	Public WithEvents SerialNumberLbl As System.Windows.Forms.Label
	Public WithEvents WarehouseLbl As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents PoNumLst As System.Windows.Forms.ListBox
	Public WithEvents CustomerOrderNumLbl As System.Windows.Forms.Label

#Region "Upgrade Support "
    ''' <summary>
    ''' Holds one instance shared by the whole class. The constructor fills it only while it is
    ''' still Nothing, so the first qualifying instance stays the default.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As RequisitionFrm
    ''' <summary>
    ''' While this is True, the next constructed instance becomes the default instance
    ''' unconditionally.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
#End Region

    Dim SerialNumberCmbDS As DataSet
    Dim SupplierNameDS As DataSet
    Dim TmpUnitCost As Single

    Dim OldCategoryName As String
    Private TmpSerialized As Short
    Private SearchDs As DataSet
    Private SearchDs_4 As DataSet

    ''' <summary>
    ''' Each instance of the form creates its own ViewImage object when its fields are initialised,
    ''' before the constructor body runs.
    ''' </summary>
    Dim Image As AllaTo.PRIDANIA.ViewImage = New AllaTo.PRIDANIA.ViewImage

    ''' <summary>
    ''' Starts True for every new instance.
    ''' </summary>
    Private m_IsInitializing As Boolean = True

	Public Sub New()
		MyBase.New()
		' Later instances leave an existing default instance untouched.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing when the running assembly has no entry method, as a
				' library does. Reading DeclaringType then throws, and the empty Catch swallows
				' it, so construction still goes on.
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

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose, not when the call comes
		' from finalisation.
		If Disposing Then
			' The container may never have been created, so it is checked for Nothing before use.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed in every case so its own window resources are freed.
		MyBase.Dispose(Disposing)
	End Sub

End Class
