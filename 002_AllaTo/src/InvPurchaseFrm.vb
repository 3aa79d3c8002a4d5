' Declares the state of a Windows Forms purchase form: the designer's component container and
' tooltip, a shared default-instance slot with its initializing flag, and form-level fields that
' keep text, flags, costs, datasets and integer arrays between calls into the form.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Web.HttpUtility
Imports RTBExShared
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports VB = Microsoft.VisualBasic
Partial Friend Class InvPurchaseFrm
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' Designer-owned container for components that need disposing along with the form.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region

	''' <summary>
	''' Shared, so one slot serves the whole application rather than each form object.
	''' </summary>
	Private Shared m_vb6FormDefInstance As InvPurchaseFrm
	Private Shared m_InitializingDefInstance As Boolean

	''' <summary>
	''' Dim at class level makes each of these fields Private to the form.
	''' </summary>
	Dim ManfPartNumAsciiCheck As String
	Dim OkToEnterNewItemFlag As Boolean
	''' <summary>
	''' Single keeps about seven significant digits, so cost totals can drift slightly from exact
	''' decimal amounts.
	''' </summary>
	Dim TmpLineItemTotalCost As Single
	Dim TmpShippingCost As Single
	Dim TmpPONum As String
	Dim TmpManfPartNum As String
	Dim TmpStockNum As String
	''' <summary>
	''' Short is 16-bit, limited to -32768 through 32767.
	''' </summary>
	Dim TmpSerialized As Short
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
	Dim TmpVendorInternalPartNum As String
	Dim TmpBuyForWhich As String
	Dim TmpBuyForWho As String
	Dim TmpCheckNumTxt As String
	Dim TmpPartDescription As String
	Dim TmpPartDateCode As String
	Dim TmpCycleCountCode As String
	Dim TmpCategory As String
	Dim TmpSubCategory As String
	Dim TmpUsageLocation As String
	Dim TmpManfName As String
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
	''' <summary>
	''' Typed as String, so any total placed here is held as text, not as a number.
	''' </summary>
	Dim CalcTotalCost As String
	Dim TmpTaxable As Short
	Dim NewPulledStockNumber As String
	Dim PoDDS As DataSet

	Dim SearchDs As DataSet
	Dim PrintPoDt As DataTable
	Dim LastUPCDescription As String
	Dim LastUPC As String
	Dim UrlTimedOut As Boolean
	''' <summary>
	''' Declared without bounds, so these arrays are Nothing until assigned or ReDim'd, and indexing
	''' them before that throws.
	''' </summary>
	Dim PoNumAry() As Integer
	Dim StockNumAry() As Integer
	Dim ComboSearchString As String
	Dim StockNumSearchString As String
End Class
