' Declares the controls of an item entry form: text boxes, supplier and category combo boxes,
' action buttons, two sort-order radio buttons in a group box, and numbered labels. The
' constructor may record the new form as a shared default instance before InitializeComponent
' builds the controls. Dispose releases the designer's component container. The per-instance
' fields at the end hold datasets, a fixed-size string array, an image viewer object and working
' values for unit and order-number handling.
Option Strict Off
Option Explicit On
Partial Friend Class ItemMasterFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' ToolTip1 is declared without WithEvents, so its events cannot be wired through Handles
    ''' clauses, unlike the controls below it.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents SortByStockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortByManfPartNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SortByFrame As System.Windows.Forms.GroupBox
    Public WithEvents MaxTxt As System.Windows.Forms.TextBox
    Public WithEvents UsageLocationTxt As System.Windows.Forms.TextBox
    Public WithEvents MarkedUpSellPriceTxt As System.Windows.Forms.TextBox
    Public WithEvents SellPriceTxt As System.Windows.Forms.TextBox
    Public WithEvents BinLocationTxt As System.Windows.Forms.TextBox
    Public WithEvents ManfPartNumTxt As System.Windows.Forms.TextBox
    Public WithEvents ReOrderQtyTxt As System.Windows.Forms.TextBox
    Public WithEvents UnitCostTxt As System.Windows.Forms.TextBox
    Public WithEvents QtyInStockTxt As System.Windows.Forms.TextBox
    Public WithEvents AddCategoryCmd As System.Windows.Forms.Button
    Public WithEvents CategoryCmb As System.Windows.Forms.ComboBox
    Public WithEvents RevNumTxt As System.Windows.Forms.TextBox
    Public WithEvents PartDateCodeTxt As System.Windows.Forms.TextBox
    Public WithEvents AddNewVendorCmd As System.Windows.Forms.Button
    Public WithEvents GetNewNumberCmd As System.Windows.Forms.Button
    Public WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Public WithEvents PartDescriptionTxt As System.Windows.Forms.TextBox
    Public WithEvents VendorInternalPartNumTxt As System.Windows.Forms.TextBox
    Public WithEvents SupplierNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents MaxQtyLbl As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        ' The shared default instance is assigned at most once, since later constructions find it
        ' already set and skip this block.
        If m_vb6FormDefInstance Is Nothing Then
            ' When the default-instance flag is raised, the form under construction is taken as
            ' the default without the entry-point check.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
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

    ''' <summary>
    ''' Disposing is True only on an explicit Dispose call, so the component container is released
    ''' only then, while the base cleanup always runs.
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
    ''' Shared by all instances of the form, so every caller sees the same default object once it is
    ''' set.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ItemMasterFrm
    Private Shared m_InitializingDefInstance As Boolean
#End Region

    Dim m_IsInitializing As Boolean = True
    Dim InventoryDs As DataSet
    Dim WarehouseDs As DataSet
    ''' <summary>
    ''' An upper bound of 75 gives 76 elements, indexes 0 through 75, each starting as Nothing.
    ''' </summary>
    Dim InfoAry(75) As String
    ''' <summary>
    ''' The initializer runs for each new form after MyBase.New and before the rest of the
    ''' constructor, so this object exists before InitializeComponent.
    ''' </summary>
    Dim Image As VIC.ViewImage = New AllaTo.PRIDANIA.ViewImage
    Dim TmpPoNum As String
    Dim PurchaseUnits As String
    Dim InventoryUnits As String
    Dim Purchase_InventoryUnits As Int32
    Dim ManfNameAsciiCheck As String
    Dim ItemMasterTmpPoNum As String
    Dim ItemMasterTmpPoAutoNum As Integer
End Class
