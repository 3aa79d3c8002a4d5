' Holds the control fields and per-instance working state of a Windows Forms sales-order screen,
' and the code that creates and disposes the form. Controls are declared WithEvents so that
' handler methods can attach to their events through Handles clauses. The constructor first
' decides whether this instance becomes the shared default instance, stored in a Shared field, and
' only then builds the controls with InitializeComponent. Dispose releases the components
' container and then defers to the base Form.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each control below is Public, so code outside the form can read or set it directly.
    ''' WithEvents rebinds any Handles-clause handlers whenever the field is assigned a new control.
    ''' </summary>
    Public WithEvents TaxableChk As System.Windows.Forms.CheckBox
    Public WithEvents SerialNumberLst As System.Windows.Forms.ListBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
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
    Public WithEvents TotalGrossProfitlbl As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents GrossItemProfitLbl As System.Windows.Forms.Label
    Public WithEvents UnitCostLbl As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents ProfitFrame As System.Windows.Forms.GroupBox
    Public WithEvents SalesPersonCmb As System.Windows.Forms.ComboBox
    Public WithEvents ApplyTemplateCmd As System.Windows.Forms.Button
    Public WithEvents NewCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents ButtonFrame As System.Windows.Forms.GroupBox
    Public WithEvents TrackingNumTxt As System.Windows.Forms.TextBox
    Public WithEvents TermsCmb As System.Windows.Forms.ComboBox
    Public WithEvents FobPointCmb As System.Windows.Forms.ComboBox
    Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents CustomerNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents SalesPersonOpt As System.Windows.Forms.RadioButton
    Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents CustomerNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SalesOrderOpt As System.Windows.Forms.RadioButton
    Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents SalesOrderLst As System.Windows.Forms.ListBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents ShippingCostTxt As System.Windows.Forms.TextBox
    Public WithEvents TotalPriceTxt As System.Windows.Forms.TextBox
    Public WithEvents UnitPriceTxt As System.Windows.Forms.TextBox
    Public WithEvents QtyTxt As System.Windows.Forms.TextBox
    Public WithEvents StockNumLst As System.Windows.Forms.ListBox
    Public WithEvents ServiceCmb As System.Windows.Forms.ComboBox
    Public WithEvents DateTxt As System.Windows.Forms.TextBox
    Public WithEvents CustomerOrderTxt As System.Windows.Forms.TextBox
    Public WithEvents SalesOrderTxt As System.Windows.Forms.TextBox
    Public WithEvents CustomerNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents DateShipTxt As System.Windows.Forms.TextBox
    Public WithEvents AccountNumLbl1 As System.Windows.Forms.Label
    Public WithEvents AccountNumLbl As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents TotalSalesTaxLbl As System.Windows.Forms.Label
    Public WithEvents SalesTaxLbl As System.Windows.Forms.Label
    Public WithEvents TaxableLbl As System.Windows.Forms.Label
    Public WithEvents TemplateNum As System.Windows.Forms.Label
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents TextLbl1 As System.Windows.Forms.Label
    Public WithEvents ShipToLbl As System.Windows.Forms.Label
    Public WithEvents ShippingCompanyLbl As System.Windows.Forms.Label
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents TotalSalesCostLbl As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents CommentsRTxt As System.Windows.Forms.RichTextBox
    Public WithEvents DateShipPick As System.Windows.Forms.DateTimePicker
    Public WithEvents ShipToRTxt As System.Windows.Forms.RichTextBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents IncludeGrossProfitChk As System.Windows.Forms.CheckBox
    Public WithEvents CartIssueStatusFrame As System.Windows.Forms.GroupBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents ItemIssuedLbl As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents AllItemsIssuedLbl As System.Windows.Forms.Label
    Public WithEvents PartRevCmb As System.Windows.Forms.ComboBox
    Public WithEvents IncludeBarcodePicturesChk As System.Windows.Forms.CheckBox
    Public WithEvents SearchAndSelectPartNumsCmd As System.Windows.Forms.Button
    Public WithEvents InvoicePanel As System.Windows.Forms.Panel
    Public WithEvents InvoiceNumLbl As System.Windows.Forms.Label
    Public WithEvents OnePerPageOpt As System.Windows.Forms.CheckBox
    Public WithEvents SalesFooterFrame As System.Windows.Forms.Panel
    Public WithEvents SalesFooterRTxt As System.Windows.Forms.RichTextBox
    Public WithEvents CommentPopupCmd As System.Windows.Forms.Button
    Public WithEvents DateDuePick As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Shared default instance of this form, shared by every instance in the process. Only the
    ''' constructor assigns it, and only while it is still Nothing, so the first qualifying instance
    ''' wins and later instances never replace it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As InvSalesOrderFrm
    ''' <summary>
    ''' When True at construction time, the constructor adopts the new object as the default
    ''' instance without checking the entry point. The constructor only reads this flag and never
    ''' resets it.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Each field from here to TmpCustomerInternalStockNumTxt and beyond is an instance field.
    ''' Strings start as Nothing, Booleans as False and the Single as 0 until assigned, so code
    ''' reading them before assignment must allow for those values.
    ''' </summary>
    Dim TmpManfPartNum As String
    Dim TmpStockNum As String
    Dim TmpLineItemTotalCost As String
    Dim TmpShippingCost As String
    Dim TmpSalesOrderNum As String
    Dim TmpCustomerNameCmb As String
    Dim TmpBatchCode As String
    Dim TmpSalesOrderTxt As String
    Dim TmpCustomerOrderTxt As String
    Dim TmpAmendmentTxt As String
    Dim TmpDateTxt As String
    Dim TmpSalesPersonCmb As String
    Dim TmpTermsCmb As String
    Dim TmpShipViaCmb As String
    Dim TmpServiceCmb As String
    Dim TmpShippingCompanyTxt As String
    Dim TmpFobPointCmb As String
    Dim TmpShippingCostTxt As String
    Dim TmpDateShipTxt As String
    Dim TmpDateDueTxt As String
    Dim TmpTrackingNumTxt As String
    Dim TmpPurchaseDateShip As String
    ''' <summary>
    ''' Single rather than String, so arithmetic on it avoids string conversion, unlike the
    ''' string-typed holders around it.
    ''' </summary>
    Dim TmpPurchaseShippingCost As Single
    Dim TmpQtyTxt As String
    Dim MemManfPartNum As String
    Dim MemStockNum As String
    Dim TmpCreditCardNumTxt As String
    Dim TmpCreditCardExpTxt As String
    Dim TmpWePayShippingChk As Boolean
    Dim TmpCustomerInternalStockNumTxt As String
    Dim TmpCheckNumTxt As String
    Dim TmpShippingAccountNumTxt As String
    Dim TmpBilltoDifferentAccountChk As Boolean
    Dim TmpDropShipChk As Boolean
    Dim OldSalesQty As String
    ''' <summary>
    ''' Every DataSet field starts as Nothing. Each must be filled before its Tables are read.
    ''' </summary>
    Dim TMPSerialDS As DataSet
    Dim TemplateItemsDS As DataSet
    Dim TmpTaxable As Boolean
    Dim UseCartSalesTax As Boolean
    Dim WarehouseDs As DataSet
    Dim SearchDs As DataSet
    Dim SODs As DataSet
    ''' <summary>
    ''' Created for every form instance during construction, after MyBase.New runs and before the
    ''' default-instance checks. It exists even if it is never used.
    ''' </summary>
    Dim Image As New VIC.ViewImage
    ''' <summary>
    ''' Starts True for every new instance, so code can tell that construction-time work is still
    ''' under way.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    ''' <summary>
    ''' VB array bounds are inclusive, so this gives 51 elements, indexes 0 through 50, each
    ''' starting as Nothing.
    ''' </summary>
    Dim DataInfoAry(50) As String
    Dim PartSearchDs As DataSet
    Dim ComboSearchString As String

    ''' <summary>
    ''' The order matters. The base Form is built first, then field initializers run, then the
    ''' default-instance decision, and controls are created last by InitializeComponent, so no
    ''' control exists yet during the default-instance checks.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Once a default instance exists, the whole block is skipped. For example, a second form
        ' created later leaves the stored instance unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            ' The explicit flag takes priority over the entry-point test below.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' GetExecutingAssembly.EntryPoint is Nothing when the assembly has no entry point,
                ' such as a class library, so reading DeclaringType would throw. The empty Catch
                ' swallows that error, and any other, so construction still reaches
                ' InitializeComponent and the instance simply does not become the default.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        ' Applies only when this form's type is the class that declares the
                        ' program's entry method, i.e. it is the start-up form. For example, if
                        ' Main is declared in InvSalesOrderFrm, the first InvSalesOrderFrm
                        ' constructed becomes the default.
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
        ' Disposing is True when called through Dispose() and False when called from the
        ' finalizer. Managed components are released only in the first case, because during
        ' finalization they may already have been collected.
        If Disposing Then
            ' components stays Nothing if InitializeComponent never created a container, so the
            ' check prevents a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Always runs, whatever Disposing is, so the base Form and its child controls release
        ' their own resources.
        MyBase.Dispose(Disposing)
    End Sub
End Class
