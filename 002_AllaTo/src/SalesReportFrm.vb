' A Windows form that declares its controls (two data grids, criteria and print buttons, total
' labels, option check boxes, a warehouse combo box, an invoice panel and a progress bar) along
' with private datasets, grid styles and a string buffer. It also keeps one shared default
' instance of itself. Construction first decides whether the new object becomes that default and
' then builds the controls. Dispose releases the designer's component container before the base
' form. Option Strict Off permits late binding and implicit narrowing conversions elsewhere in
' this class.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Partial Friend Class SalesReportFrm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Sets the shared default instance before InitializeComponent, so a form registered here is
	''' stored even if building its controls later throws.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		' Only the first qualifying instance is stored. Once the shared field is set, later
		' instances skip this block and leave it unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			' While the shared flag is True, this instance becomes the default with no further
			' check.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing for an assembly with no entry point, so the type check
				' would throw. The empty Catch swallows that, and construction continues with no
				' default set.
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
	Overloads Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call, not finalization, and only then are
		' the managed components released.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths so the form's own resources are always released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets handlers with Handles clauses bind to these controls whenever the field is
	''' assigned.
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
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents QtyOrderedLbl As System.Windows.Forms.Label
    Friend WithEvents UnitCostLbl As System.Windows.Forms.Label
    Friend WithEvents TotalCostLbl As System.Windows.Forms.Label
    Friend WithEvents TaxabelChk As System.Windows.Forms.CheckBox
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ShipDateTxt As System.Windows.Forms.Label
    Friend WithEvents TotalGrossProfitTxt As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AllItemsIssuedLbl As System.Windows.Forms.Label
    Friend WithEvents AllItemsIssuedLbl1 As System.Windows.Forms.Label
    Friend WithEvents LineItemIssuedLbl As System.Windows.Forms.Label
    Friend WithEvents LineItemIssuedLbl1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SimpleOpt As System.Windows.Forms.RadioButton
    Friend WithEvents DetailedOpt As System.Windows.Forms.RadioButton
    Friend WithEvents IncludeCurrentStockQtyChk As System.Windows.Forms.CheckBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Friend WithEvents PrintSalesOrderCmd As System.Windows.Forms.Button
    Friend WithEvents InvoicePanel As System.Windows.Forms.Panel
    Public WithEvents PaidInfullLbl As System.Windows.Forms.Label
    Public WithEvents PaidInFullChk As System.Windows.Forms.CheckBox
    Public WithEvents InvoiceNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents InvoiceNumLbl As System.Windows.Forms.Label
    Public WithEvents AddEditInvoiceNumCmd As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents OnePerPageOpt As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeBarcodePicturesChk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeGrossProfitChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AutoCreatePoFrame As System.Windows.Forms.GroupBox
    Friend WithEvents CheckInventoryChk As System.Windows.Forms.CheckBox
#End Region
	''' <summary>
	''' Shared by every instance of the form; it holds whichever instance the constructor registered
	''' first.
	''' </summary>
	Private Shared m_vb6FormDefInstance As SalesReportFrm
	''' <summary>
	''' Shared flag read by the constructor; nothing in this class sets it.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Private SalesDs As System.Data.DataSet
	Private SalesDetailDs As System.Data.DataSet
	''' <summary>
	''' These styles are created by field initializers, which run after MyBase.New and before the
	''' rest of the constructor body.
	''' </summary>
	Private GridTableStyle1 As New System.Windows.Forms.DataGridTableStyle
	Private GridTableStyle2 As New System.Windows.Forms.DataGridTableStyle
	Private GridTableStyle3 As New System.Windows.Forms.DataGridTableStyle
	Private GridTableStyle4 As New System.Windows.Forms.DataGridTableStyle
	Private GridTableStyle10 As New System.Windows.Forms.DataGridTableStyle
	''' <summary>
	''' Single precision gives about seven significant digits, so large cost totals can round.
	''' </summary>
	Private TotalWarehouseCost As Single
	Private SalesReportCriteriaForm As SalesReportCriteria
	Private WarehouseDs As System.Data.DataSet
	Private WorkOrderTemplateDT As System.Data.DataTable
	''' <summary>
	''' VB array bounds are inclusive, so this holds 71 strings, indices 0 through 70.
	''' </summary>
	Private InfoAry(70) As String
End Class
