' Declares a Windows Forms parts-list form with its controls and per-instance state, plus a
' constructor that records a shared default instance the way VB6 forms had one. The constructor
' sets that default only if none exists yet: it takes the new form either when
' m_InitializingDefInstance is set or when this form's type declares the assembly's entry point.
' It then calls InitializeComponent to build the controls. Dispose releases the designer component
' container before the base form cleanup.
Option Strict Off
Option Explicit On

Partial Friend Class PartsListFrm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		' Only the first qualifying instance becomes the default; later instances leave
		' m_vb6FormDefInstance unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			' When this shared flag is set, the form being built becomes the default without any
			' entry-point check.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from the reflection lookup, such as EntryPoint being Nothing in an
				' assembly with no entry point, is swallowed and leaves no default instance.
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
		' Components are released only on an explicit dispose; when Disposing is False only the
		' base cleanup runs.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs in both cases so the form's own resources are released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls.
    ''' </summary>
    Public WithEvents CalcLevelLst As System.Windows.Forms.ListBox
    Public WithEvents ViewHistoryChk As System.Windows.Forms.CheckBox
    Public WithEvents AssyHrsTxt As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents DateInLbl As System.Windows.Forms.Label
    Public WithEvents DateOutLbl As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents HistoryFrame As System.Windows.Forms.GroupBox
    Public WithEvents ItemNumTxt As System.Windows.Forms.TextBox
    Public WithEvents RefineCmd As System.Windows.Forms.Button
    Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents PartsOptFrame As System.Windows.Forms.GroupBox
    Public WithEvents AssyRevLevelTxt As System.Windows.Forms.TextBox
    Public WithEvents RevNumTxt As System.Windows.Forms.TextBox
    Public WithEvents AssyNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents AssyNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents EnterAsyTxt As System.Windows.Forms.TextBox
    Public WithEvents QtyTxt As System.Windows.Forms.TextBox
    Public WithEvents EditPartCmd As System.Windows.Forms.Button
    Public WithEvents RemovePartCmd As System.Windows.Forms.Button
    Public WithEvents AddPartCmd As System.Windows.Forms.Button
    Public WithEvents PLEditFrame As System.Windows.Forms.GroupBox
    Public WithEvents ImportBomCmd As System.Windows.Forms.Button
    Public WithEvents PrintCostChk As System.Windows.Forms.CheckBox
    Public WithEvents ToFileOpt As System.Windows.Forms.RadioButton
	''' <summary>
	''' Shared across all instances, so one default instance serves the whole application.
	''' </summary>
	Private Shared m_vb6FormDefInstance As PartsListFrm
	Private Shared m_InitializingDefInstance As Boolean
#End Region
	''' <summary>
	''' These are instance fields, so each form keeps its own datasets and arrays; arrays declared
	''' without bounds stay Nothing until assigned.
	''' </summary>
	Dim AssyKeySearch As String
	Dim CurrentPLDS As DataSet
	Dim CurrentPLNumAry() As String
	Dim StockNumAry() As String
	Dim ManfNumAry() As String
    Dim RevNumAry() As String
    Dim NeedToClearPartFlag As Boolean
    Dim AssemblyMultiLevelDS As DataSet
    Dim TmpPartlistCheckDS As DataSet
    Dim LastAssemblyRev As String
    Dim LastAssemblyHrs As Single
    Dim LastOffsetDays As Integer
    Dim LastDropShip As Boolean
    Dim PartslistDS As DataSet
    Dim TmpInvDS As DataSet
    Dim TmpItemNumCntr As Integer
    Dim OldItemNum As String
    Dim OldNameLblCap As String
    Dim PrintMultiOrderNum As Integer
    Dim NeedToReCalcCostflag As Boolean
    Dim OldPartQty As Integer
    Dim OldPartRev As String

    Dim AssemblyMasterDS As DataSet
    Dim AssemblyNameDS As DataSet
    Dim AssemblyLevelMasterDS As DataSet
    Private m_IsInitializing As Boolean = True
	Dim SearchDs As DataSet
	Dim SearchDs_4 As DataSet
	Dim SearchAssyDS As DataSet
	''' <summary>
	''' The field initializer runs with every constructor call, right after MyBase.New and before
	''' InitializeComponent.
	''' </summary>
	Dim Image As New PRIDANIA.ViewImage
	''' <summary>
	''' VB bounds are upper bounds, so this array has 51 elements, indices 0 through 50.
	''' </summary>
	Dim Infoary(50) As String
    Dim LastAssyNumber As String
    
End Class
