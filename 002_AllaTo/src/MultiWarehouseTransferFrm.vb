' Declares a Windows Forms window and its designer-built controls: combo boxes, labels and group
' boxes for a source and destination warehouse and a selected part, a quantity box with a transfer
' button, and a search panel of options, an entry box and list boxes. The constructor first
' decides whether the new instance becomes the shared default instance, and then calls
' InitializeComponent. Dispose releases the component container before the base form is disposed.
' Only the shared default-instance field and its flag are common to all instances.
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Partial Friend Class MultiWarehouseTransferFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts as True for every new instance, because the initializer runs as the object is built.
    ''' </summary>
    Dim m_IsInitializing As Boolean = True
    Dim SearchDs, SearchDs_4 As DataSet
    ''' <summary>
    ''' A new viewer object is created for each form instance, before the body of the constructor
    ''' runs.
    ''' </summary>
    Dim Image As New VIC.ViewImage
    Dim TmpUnitCost As Object

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' The default instance is assigned at most once per process, because each branch below runs
    ''' only while the shared field is still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' When the shared flag is True, the instance being built is adopted without checking
            ' which type started the program.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Assembly.EntryPoint is Nothing when the assembly has no entry point, so reading
                ' DeclaringType can throw; the empty Catch treats that case as "not the start-up
                ' form" and leaves the field Nothing.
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

    ''' <summary>
    ''' The container is released only on an explicit Dispose (Disposing True), not from a
    ''' finalizer, while the base class is called in both cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' May be Nothing, which is why Dispose checks it before releasing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses on methods of this class attach to these controls' events.
    ''' </summary>
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents DestinationQtyInStockLbl As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents DestinationBinLocationLbl As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents DestinationMinQty As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents DestinationMaxQty As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents SelectedPartFrame As System.Windows.Forms.GroupBox
    Public WithEvents QtyToTransferTxt As System.Windows.Forms.TextBox
    Public WithEvents TransferCmd As System.Windows.Forms.Button
    Public WithEvents SourceMaxLbl As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents SourceMinQtyLbl As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents SourceBinLocationLbl As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents SourceQtyInStockLbl As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents DestinationWarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents SourceWarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents DestinationWarehouseNameLbl As System.Windows.Forms.Label
    Public WithEvents SourceWarehouseNameLbl As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Friend WithEvents DoubleClickLbl As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
    Public WithEvents RefineCmd As System.Windows.Forms.Button
    Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
    Public WithEvents QtyToTransferLbl As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' One field is shared by all instances, so the first qualifying form stays the default even
    ''' after more forms are created.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As MultiWarehouseTransferFrm
    ''' <summary>
    ''' Read only by the constructor, where it takes priority over the start-up type check.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
End Class
