' Declares a Windows Forms dialog for a parts usage report and keeps one shared default instance
' of it. Its controls cover part details, a warehouse choice, work order and serial number lists,
' a date range, search-by and output options, and a data grid. The constructor picks the default
' instance before the designer setup runs. Field initializers for the data set holders, the image
' viewer and the two grid table styles run before that constructor body, so each form instance
' gets its own objects.
Partial Friend Class UsageReportFrm
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class attach through Handles clauses, and
    ''' those handlers follow the field whenever it is reassigned.
    ''' </summary>
    Public WithEvents SerialNumberList As System.Windows.Forms.ListBox
    Public WithEvents WorkOrderLst1 As System.Windows.Forms.ListBox
    Public WithEvents WorkOrderLst As System.Windows.Forms.ListBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents CategoryLbl As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents BinLocationLbl As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents ManfNameLbl As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents ReOrderPointLbl As System.Windows.Forms.Label
    Public WithEvents DateCodeLbl As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents UsageLocationLbl As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents QtyInStockLbl As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents PartInfoFrame As System.Windows.Forms.GroupBox
    Public WithEvents IncludeClosedWorkOrdersChk As System.Windows.Forms.CheckBox
    Public WithEvents AllTransactionsOpt As System.Windows.Forms.RadioButton
    Public WithEvents TotalUsageOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents IncludePicturesChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents ViewCmd As System.Windows.Forms.Button
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents SerialNumLbl As System.Windows.Forms.Label
    Public WithEvents WaitLbl As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents FromLbl As System.Windows.Forms.Label
    Public WithEvents ToLbl As System.Windows.Forms.Label
    Public WithEvents InfoLbl As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid, the date pickers and the layout objects below are Friend rather than Public, so
    ''' code outside this assembly cannot reach them.
    ''' </summary>
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Public WithEvents ToDisplayOpt As System.Windows.Forms.RadioButton
    Public WithEvents ToFileOpt As System.Windows.Forms.RadioButton
    Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
#End Region 

    ''' <summary>
    ''' This is shared across all instances and set only in the constructor while still Nothing, so
    ''' the first instance that qualifies stays the default.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As UsageReportFrm
    ''' <summary>
    ''' When this is True, the next instance constructed becomes the default without the entry-point
    ''' check.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Starts True for every new instance before the constructor body runs.
    ''' </summary>
    Private m_IsInitializing As Boolean = True

    Dim SearchDs As DataSet
    Dim SearchDs_4 As DataSet
    Private Image As New VIC.ViewImage
    Dim WarehouseNumDS As DataSet
    Dim UsageDT As DataTable
    ''' <summary>
    ''' Each form instance creates its own pair of table styles here, so styles are never shared
    ''' between two open report forms.
    ''' </summary>
    Dim aGridTableStyle As New DataGridTableStyle
    Dim bGridTableStyle As New DataGridTableStyle

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' When the executing assembly is a library, EntryPoint is Nothing and reading
                ' DeclaringType throws. The empty Catch swallows that, and the form is then simply
                ' not made the default.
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
        ' The component container is released only on an explicit Dispose, not during
        ' finalization, when its members may already have been collected.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's window handle and child controls are
        ' still released.
        MyBase.Dispose(Disposing)
    End Sub
End Class
