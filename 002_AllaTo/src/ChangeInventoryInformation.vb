' Declares the controls and the shared default-instance fields of the ChangeInventoryInformation
' Windows form, and builds it through InitializeComponent in the constructor. Before that call,
' the constructor may record the new object as the class's shared default instance. This happens
' only when no default exists yet, and either m_InitializingDefInstance is set or the form's type
' is the one that declares the assembly's entry point. Dispose releases the designer component
' container before handing off to the base form.
Option Strict Off
Option Explicit On

Imports AllaTo.PRIDANIA

Partial Friend Class ChangeInventoryInformation
    Inherits System.Windows.Forms.Form

    Private Image1 As New ViewImage
    Private SearchDs As System.Data.DataSet
    Dim SearchDs_4 As System.Data.DataSet
    ''' <summary>
    ''' Starts True when each form object is created.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance becomes the default; later instances leave the shared
        ' field untouched.
        If m_vb6FormDefInstance Is Nothing Then
            ' When this flag is set, the instance under construction is taken as the default
            ' without checking the entry point.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when the running assembly has no entry point, so reading
                ' DeclaringType throws; the empty Catch swallows that and leaves the default
                ' instance unset.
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
        ' Disposing is True for an explicit Dispose call, so managed components are released only
        ' then, while MyBase.Dispose always runs.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents CategoryCmb As System.Windows.Forms.ComboBox
    Public WithEvents CngMaxQtyOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngUsageLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngPartDateCodeOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngReOrderPointOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngCategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngBinLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngPartDescriptionOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngManfPartNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents CngStockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents MakeChangeCmd As System.Windows.Forms.Button
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
    Public WithEvents ChangeTxt As System.Windows.Forms.TextBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents MaxQtyLbl As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents UsageLocationLbl As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents DateCodeLbl As System.Windows.Forms.Label
    Public WithEvents ReOrderPointLbl As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents ManfNameLbl As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents BinLocationLbl As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents CategoryLbl As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents PartInfoFrame As System.Windows.Forms.GroupBox
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents NewNumLbl As System.Windows.Forms.Label
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents ShoppingCartFrame As System.Windows.Forms.GroupBox
    Public WithEvents ChangingWhereLbl As System.Windows.Forms.Label
    ''' <summary>
    ''' Shared fields, so one default instance and one initializing flag serve every
    ''' ChangeInventoryInformation object in the process.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ChangeInventoryInformation
    Private Shared m_InitializingDefInstance As Boolean
#End Region
End Class
