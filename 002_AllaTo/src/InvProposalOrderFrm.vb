' Declares the controls and per-instance working state of a Windows Forms order and proposal form,
' and handles its construction and disposal. The constructor may record a shared default instance.
' That happens when a shared flag is set, or when this form's type declares the assembly's entry
' point. It then builds the controls through InitializeComponent. Dispose releases the designer
' component container before handing off to the base form.
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TaxableChk As System.Windows.Forms.CheckBox
    Public WithEvents SerialNumberLst As System.Windows.Forms.ListBox
    Public WithEvents WePayShippingChk As System.Windows.Forms.CheckBox
    Public WithEvents CheckNumTxt As System.Windows.Forms.TextBox
    Public WithEvents ShippingAccountNumTxt As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents QtyInStkLbl As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents BilltoDifferentAccountChk As System.Windows.Forms.CheckBox
    Public WithEvents CustomerInternalStockNumTxt As System.Windows.Forms.TextBox
    Public WithEvents CreditCardNumTxt As System.Windows.Forms.TextBox
    Public WithEvents CreditCardExpTxt As System.Windows.Forms.TextBox
    Public WithEvents DropShipChk As System.Windows.Forms.CheckBox
    Public WithEvents ManfPartNumTxt As System.Windows.Forms.TextBox
    Public WithEvents AddNewCustomerCmd As System.Windows.Forms.Button
    Public WithEvents ShippingCompanyTxt As System.Windows.Forms.TextBox
    Public WithEvents ShipViaCmb As System.Windows.Forms.ComboBox
    Public WithEvents UnitCostLbl As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents ProfitFrame As System.Windows.Forms.GroupBox
    Public WithEvents SalesPersonCmb As System.Windows.Forms.ComboBox
    Public WithEvents NewCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents ButtonFrame As System.Windows.Forms.GroupBox
    Public WithEvents TrackingNumTxt As System.Windows.Forms.TextBox
    Public WithEvents TermsCmb As System.Windows.Forms.ComboBox
    Public WithEvents FobPointCmb As System.Windows.Forms.ComboBox

#Region "Declares"
    ''' <summary>
    ''' Shared across all instances of the form, and assigned only while it is still Nothing, so
    ''' once set it keeps pointing at that first qualifying instance.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As InvProposalOrderFrm
    ''' <summary>
    ''' When this is True at construction time, the new instance becomes the default instance
    ''' without the entry-point check.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Private TmpManfPartNum As String
    Private TmpStockNum As String
    Private TmpLineItemTotalCost As String
    Private TmpShippingCost As String
    Private TmpSalesOrderNum As String
    Private TmpCustomerNameCmb As String
    Private TmpBatchCode As String
    Private TmpSalesOrderTxt As String
    Private TmpCustomerOrderTxt As String
    Private TmpDateTxt As String
    Private TmpSalesPersonCmb As String
    Private TmpTermsCmb As String
    Private TmpShipViaCmb As String
    Private TmpServiceCmb As String
    Private TmpShippingCompanyTxt As String
    Private TmpFobPointCmb As String
    Private TmpShippingCostTxt As String
    Private TmpDateDueTxt As String
    Private TmpTrackingNumTxt As String
    Private TmpPurchaseDateShip As String
    ''' <summary>
    ''' Unlike most of the neighbouring Tmp fields, this one is a Single, so it holds a number
    ''' rather than text.
    ''' </summary>
    Private TmpPurchaseShippingCost As Single
    Private TmpQtyTxt As String
    Private MemManfPartNum As String
    Private MemStockNum As String
    Private TmpCreditCardNumTxt As String
    Private TmpCreditCardExpTxt As String
    Private TmpWePayShippingChk As Boolean
    Private TmpCustomerInternalStockNumTxt As String
    Private TmpCheckNumTxt As String
    Private TmpShippingAccountNumTxt As String
    Private TmpBilltoDifferentAccountChk As Boolean
    Private TmpDropShipChk As Boolean
    Private OldSalesQty As String
    Private TMPSerialDS As DataSet
    Private TemplateItemsDS As DataSet
    Private TmpTaxable As Boolean
    Private UseCartSalesTax As Boolean

    Private WarehouseDs As DataSet
    Private SearchDs As DataSet
    Private SODs As DataSet

    Private Image As New VIC.ViewImage
#End Region

    ''' <summary>
    ''' Every new instance starts with this flag True, and nothing in the constructor or Dispose
    ''' clears it.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    ''' <summary>
    ''' VB array bounds give the upper index, so this holds 51 strings, indexes 0 through 50.
    ''' </summary>
    Private DataInfoAry(50) As String

    Dim PartSearchDs As DataSet
    Dim ComboSearchString As String

    Public Sub New()
        MyBase.New()
        ' Later instances skip this block entirely once a default exists, leaving the first one in
        ' place.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint can be Nothing when there is no entry method, and reading
                ' DeclaringType would then throw; the empty Catch swallows that, so construction
                ' continues without recording a default.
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

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call (Disposing True), not
        ' on the finalizer path.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form's cleanup runs on both paths, after the component container has been
        ' handled.
        MyBase.Dispose(Disposing)
    End Sub

End Class
