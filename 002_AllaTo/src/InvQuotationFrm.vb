' Declares part of a Windows Forms form class, with its controls, a VB6-style shared default
' instance and many module-level scratch fields. The constructor decides whether this instance
' becomes the shared default before InitializeComponent builds the controls. Dispose releases the
' designer's component container and then defers to the base form. The Tmp-prefixed fields, flags,
' datasets and arrays start at their type defaults.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports QBFC6Lib
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System

Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private Shared m_vb6FormDefInstance As InvQuotationFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public Sub New()
        MyBase.New()
        ' Only the first constructed instance can become the default; once the shared field is
        ' set, later instances leave it untouched.
        If m_vb6FormDefInstance Is Nothing Then
            ' When the shared initializing flag is True, this instance is taken as the default
            ' with no check of the entry point.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Assembly.EntryPoint is Nothing when the assembly has no entry point, so reading
                ' DeclaringType throws; the empty Catch swallows this and leaves no default
                ' instance.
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
        ' released only then.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the flag is, so the form's own resources are always
        ' released.
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents TaxableChk As System.Windows.Forms.CheckBox
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents CartFrame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents CartFrame As System.Windows.Forms.GroupBox
    Public WithEvents LeadTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents WeightTxt As System.Windows.Forms.TextBox
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
#End Region

    Private ManfPartNumAsciiCheck As String
    Private OkToEnterNewItemFlag As Boolean
    ''' <summary>
    ''' Single holds about seven significant digits, so a cost such as 0.1 is stored inexactly and
    ''' sums can drift by fractions of a cent.
    ''' </summary>
    Dim TmpLineItemTotalCost As Single
    Dim TmpShippingCost As Single
    Dim TmpPONum As String
    Dim TmpPartDescription As String
    Dim TmpManfName As String
    Dim TmpManfPartNum As String
    Dim TmpPartDateCode As String
    Dim TmpStockNum As String
    Dim TmpSerialized As Short
    Dim TmpQuotefooter As String
    Dim ManfNameAsciiCheck As String
    Dim TmpPONumTxt As String
    Dim TmpSupplierNameCmb As String
    Dim TmpPoDateTxt As String
    Dim TmpBuyerCmb As String
    Dim TmpShippingCostTxt As String
    Dim TmpDateShipTxt As String
    Dim TmpTermsCmb As String
    Dim TmpFobPointCmb As String
    Dim TmpTrackingNumTxt As String
    Dim TmpShipViaCmb As String
    Dim TmpShippingCompanyTxt As String
    Dim TmpServiceCmb As String
    Dim TmpShipToAddress As String
    Dim TmpCreditCardNumTxt As String
    Dim TmpCreditCardExpTxt As String
    Dim TmpQtyTxt As String
    Dim TmpRevNum As String
    Dim TmpLeadTime As String
    Dim TmpBuyForWhich As String
    Dim TmpBuyForWho As String
    Dim TmpCheckNumTxt As String
    Dim TmpShippingAccountNumCmb As String
    Dim TmpCostCodeCmb As String
    Dim TmpShipOnAccountChk As String
    Dim TmpDropShipChk As String
    Dim TmpWeight As String
    Dim OldManfPartNum As String
    Dim OkToCloseScreenFlag As Boolean
    Dim ItemHasColorFlag As Boolean
    Dim ItemHasSizeFlag As Boolean
    Dim ItemHasStyleFlag As Boolean
    Dim TmpItemColor As String
    Dim TmpItemSize As String
    Dim TmpItemStyle As String
    Dim TmpProductRootNum As String
    Dim TmpExtDescription As String
    Dim CalcTotalCost As String
    Dim TmpTaxable As Short
    Dim NewPulledStockNumber As String
    ''' <summary>
    ''' VB array bounds are upper bounds, so this holds 71 strings, indices 0 through 70.
    ''' </summary>
    Private InfoAry(70) As String
    Private PoDDS As System.Data.DataSet
    ''' <summary>
    ''' Starts True for every new instance.
    ''' </summary>
    Private m_IsInitializing As Boolean = True

    Private Image As New AllaTo.PRIDANIA.ViewImage

    Dim SearchDs As System.Data.DataSet
    Dim PrintPoDt As DataTable
    ''' <summary>
    ''' Declared without bounds, so these arrays are Nothing until ReDim gives them a size.
    ''' </summary>
    Dim PoNumAry() As Integer
    Dim StockNumAry() As Integer

End Class
