' Designer half of a Windows Forms purchase report form: it declares the form's controls, builds
' them through InitializeComponent, and releases them on disposal. The constructor also keeps one
' shared default instance of the form. A new instance becomes the default only when none is stored
' yet, either because the shared initializing flag is set or because this form's type declares the
' assembly's entry point. Base construction and the default-instance check both run before
' InitializeComponent, so the controls exist only after they finish. The class also holds the
' form's two datasets, its grid table styles and a running warehouse cost.
#Region "Imports"
Imports System
Imports System.Windows.Forms
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows
Imports CrystalDecisions.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports System.Object
#End Region

Partial Friend Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first qualifying instance is stored; any later instance leaves the existing
		' default untouched.
		If m_vb6FormDefInstance Is Nothing Then
			' While the shared flag is set, the instance under construction is taken as the
			' default without any further check.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Assembly.EntryPoint is Nothing for an assembly without an entry point, so
				' reading DeclaringType would throw; the empty Catch swallows that, and the form
				' simply isn't registered.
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
		' Disposing is True only for an explicit Dispose call, so the component container is
		' released there and skipped on the finalizer path.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths so the form's own window and child controls are still
		' released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets handler methods bind to these controls through Handles clauses.
	''' </summary>
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Friend WithEvents SelectCriteria As System.Windows.Forms.Button
	Friend WithEvents CriteriaLbl As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents DBGrid2 As System.Windows.Forms.DataGrid
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Friend WithEvents TotalShippingCostLbl As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents ToTalSalesTaxLbl As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents TotalPOCost As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents TotalLineItemsCostTxt As System.Windows.Forms.Label
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents QtyRecv1Lbl As System.Windows.Forms.Label
	Friend WithEvents DateRecv1lbl As System.Windows.Forms.Label
	Friend WithEvents DateRecv2Lbl As System.Windows.Forms.Label
	Friend WithEvents QtyRecv2Lbl As System.Windows.Forms.Label
	Friend WithEvents QtyRecv3Lbl As System.Windows.Forms.Label
	Friend WithEvents DetailsCmd As System.Windows.Forms.Button
	Friend WithEvents TotalRecvLbl As System.Windows.Forms.Label
	Friend WithEvents LineItemClosedLbl As System.Windows.Forms.Label
	Friend WithEvents QtyOrderedLbl As System.Windows.Forms.Label
	Friend WithEvents UnitCostLbl As System.Windows.Forms.Label
	Friend WithEvents TotalCostLbl As System.Windows.Forms.Label
	Friend WithEvents CostCodeLbl As System.Windows.Forms.Label
	Friend WithEvents TaxabelChk As System.Windows.Forms.CheckBox
	Friend WithEvents DateRecv3Lbl As System.Windows.Forms.Label
	Public WithEvents PrintCmd As System.Windows.Forms.Button
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents ShipDateTxt As System.Windows.Forms.Label
	Friend WithEvents ReportTypeStandard As System.Windows.Forms.RadioButton
	Friend WithEvents ReportTypeSimple As System.Windows.Forms.RadioButton
	Friend WithEvents InvoicePanel As System.Windows.Forms.Panel
	Public WithEvents PaidInfullLbl As System.Windows.Forms.Label
#End Region

	''' <summary>
	''' Shared by every instance of the form; it stays Nothing until the constructor's rules pick an
	''' instance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As PurchaseReportFrm
	''' <summary>
	''' Read by the constructor; while it is False, a new instance becomes the default only through
	''' the entry-point check.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean

	''' <summary>
	''' Both datasets start as Nothing, so they must be assigned before anything reads their tables.
	''' </summary>
	Dim PurchaseDs As DataSet
	Dim PurchaseDetailDs As DataSet
	''' <summary>
	''' Each variable declared As New gets its own DataGridTableStyle, so five separate styles are
	''' created with the form.
	''' </summary>
	Dim GridTableStyle1, GridTableStyle2, GridTableStyle3, GridTableStyle4, GridTableStyle10 As New DataGridTableStyle
	''' <summary>
	''' A Single field defaults to 0 on each new form instance.
	''' </summary>
	Private TotalWarehouseCost As Single

End Class
