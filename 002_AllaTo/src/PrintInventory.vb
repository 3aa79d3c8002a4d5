' Partial Windows Forms form that gathers choices for an inventory print: category, subcategory
' and search lists, a warehouse picker, report-type and output radio buttons, a date picker and
' four progress bars. This part holds the constructor, disposal, the control fields and the
' form-level data fields. The constructor may register the first instance as the shared default
' instance before the designer builds the controls.
Imports System.Data.SqlClient

Partial Friend Class PrintInventory
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Flag raised before InitializeComponent runs, so it is already set while the designer
		' creates the controls.
		m_IsInitializing = True
		' A default instance is chosen at most once, since it is assigned only while the shared
		' field is still Nothing.
		If m_vb6FormDefInstance Is Nothing Then
			' When the shared initializing flag is set, whichever instance is under construction
			' becomes the default without the entry-point check.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing for an assembly with no entry point, so reading
				' DeclaringType would throw; the empty Catch leaves the default instance unset
				' instead.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						' Only registered when this form's type declares the program's entry
						' point, meaning it is the start-up form.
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
		' Managed components are released only on an explicit Dispose call, not from the finalizer
		' path.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form's cleanup runs whether or not Disposing is true.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handler methods elsewhere in the class attach to these controls with Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents TotalAllWarehousesChk As System.Windows.Forms.CheckBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents ToFileOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents ExcludeZeroChk As System.Windows.Forms.CheckBox
    Public WithEvents DateCodeOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocBelowOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocOpt As System.Windows.Forms.RadioButton
    Public WithEvents CompleteOpt As System.Windows.Forms.RadioButton
    Public WithEvents TotalOpt As System.Windows.Forms.RadioButton
    Public WithEvents UnitCostOpt As System.Windows.Forms.RadioButton
    Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents SingleManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents CategoryLst As System.Windows.Forms.ListBox
    Public WithEvents PrintItCmd As System.Windows.Forms.Button
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents ToDisplayOpt As System.Windows.Forms.RadioButton
    Public WithEvents SubCategoryLst As System.Windows.Forms.ListBox
    Public WithEvents ListContainsLbl As System.Windows.Forms.Label
    Public WithEvents IncludePicturesChk As System.Windows.Forms.CheckBox
    Public WithEvents ExcludePriceChk As System.Windows.Forms.CheckBox
    Public WithEvents SubCategoryLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents SubCategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents Picture3 As System.Windows.Forms.PictureBox
    Public WithEvents Picture4 As System.Windows.Forms.PictureBox
    Public WithEvents SingleStockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents BinLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents Picture5 As System.Windows.Forms.PictureBox
    Public WithEvents SearchLbl As System.Windows.Forms.Label
    Public WithEvents SingleManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents HoldCntrolKeyLbl1 As System.Windows.Forms.Label
    Public WithEvents HoldCntrolKeyLbl2 As System.Windows.Forms.Label
    Public WithEvents HoldCntrolKeyLbl3 As System.Windows.Forms.Label
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Public WithEvents DateCodeLbl As System.Windows.Forms.Label
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Public WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Public WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Public WithEvents Sort_RePrint As System.Windows.Forms.Button
#End Region 

#Region "Upgrade Support "
	''' <summary>
	''' Shared field, so one default instance serves the whole process rather than each form object.
	''' </summary>
	Private Shared m_vb6FormDefInstance As PrintInventory
	Private Shared m_InitializingDefInstance As Boolean
	Private m_IsInitializing As Boolean
#End Region

    ''' <summary>
    ''' Declared at form level, so these objects keep their contents between method calls on the
    ''' same form.
    ''' </summary>
    Dim SearchDs As DataSet
    Dim DT As DataTable

    ''' <summary>
    ''' A separate DataSet from SearchDs, so filling one leaves the other's tables untouched.
    ''' </summary>
    Dim WarehouseNumDS As DataSet

End Class
