' Stand-in for the QuickBooks Foundation Classes 6 interop (Interop.QBFC6), the session manager
' through which the program talks to the QuickBooks accounting program, which can't be had here.
' Only the members AllaTo calls are written. Every request object is one generic QBNode: the
' fields the callers set (SetValue), list entries (Add) and appended lines (Append) become the
' elements of a qbXML request. DoRequests appends the request set as qbXML text to the file named
' by the environment variable ALLATO_QBLOG (default qb-requests.log in the temp folder) and
' answers as the host program would, with a qbXML response that the callers read through
' ToXMLString: every add and modify succeeds (statusCode 0) and returns its record (ListID or
' TxnID, EditSequence, the fields sent, TxnLineID for each line); a query answers with the records
' that match (statusCode 0), or with statusCode 1 when none does. An item receipt linked to a
' purchase order line adds its quantity to that line's ReceivedQuantity.
' The records are kept in the company file: the file named to BeginSession, else the one named by
' ALLATO_QBFILE (default qb-company.xml in the temp folder). It is read at BeginSession and written
' back at EndSession: an XML file whose root holds one ...Ret element per record, as a query
' answers them, so a chart of accounts is written by hand as AccountRet elements with a Name and
' an AccountType (see the README).
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Xml

Namespace Global.Interop.QBFC6

    Public Enum ENRqOnError
        roeStop = 0
        roeContinue = 1
        roeRollback = 2
    End Enum

    Public Enum ENOpenMode
        omSingleUser = 0
        omMultiUser = 1
        omDontCare = 2
    End Enum

    Public Enum ENActiveStatus
        asActiveOnly = 0
        asInactiveOnly = 1
        asAll = 2
    End Enum

    ''' <summary>One element of a request: a value, a group of fields, or a list.</summary>
    Public Class QBNode
        Friend Tag As String
        Friend Value As Object
        Friend HasValue As Boolean
        Friend ReadOnly Items As New List(Of QBNode)

        Protected Function Child(Of T As {QBNode, New})(ByVal tagName As String) As T
            For Each n As QBNode In Items
                If n.Tag = tagName Then Return DirectCast(n, T)
            Next
            Dim c As New T
            c.Tag = tagName
            Items.Add(c)
            Return c
        End Function

        Protected Function Child(ByVal tagName As String) As QBNode
            Return Child(Of QBNode)(tagName)
        End Function

        Public Sub SetValue(ByVal val As Object)
            Value = val
            HasValue = True
        End Sub

        ' OR... choices and ...List collections have no element of their own in qbXML.
        Private Function Transparent() As Boolean
            Return Tag.EndsWith("List") OrElse (Tag.StartsWith("OR") AndAlso Tag.Length > 2 AndAlso Char.IsUpper(Tag(2)))
        End Function

        Friend Sub WriteTo(ByVal parent As XmlElement)
            Dim target As XmlElement = parent
            If Not Transparent() Then
                target = parent.OwnerDocument.CreateElement(Tag)
                If HasValue Then target.InnerText = ValueText(Value)
            End If
            For Each n As QBNode In Items
                n.WriteTo(target)
            Next
            If target IsNot parent AndAlso (HasValue OrElse target.HasChildNodes) Then parent.AppendChild(target)
        End Sub

        Private Shared Function ValueText(ByVal v As Object) As String
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), "true", "false")
            If TypeOf v Is [Enum] Then Return v.ToString().TrimStart("abcdefghijklmnopqrstuvwxyz".ToCharArray())
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Public Function AccountListFilter() As QBNode
            Return Child("AccountListFilter")
        End Function
        Public Function ActiveStatus() As QBNode
            Return Child("ActiveStatus")
        End Function
        Public Function Addr1() As QBNode
            Return Child("Addr1")
        End Function
        Public Function Addr2() As QBNode
            Return Child("Addr2")
        End Function
        Public Function Addr3() As QBNode
            Return Child("Addr3")
        End Function
        Public Function Addr4() As QBNode
            Return Child("Addr4")
        End Function
        Public Function Addr5() As QBNode
            Return Child("Addr5")
        End Function
        Public Function Amount() As QBNode
            Return Child("Amount")
        End Function
        Public Function AssetAccountRef() As QBNode
            Return Child("AssetAccountRef")
        End Function
        Public Function BillAddress() As QBNode
            Return Child("BillAddress")
        End Function
        Public Function COGSAccountRef() As QBNode
            Return Child("COGSAccountRef")
        End Function
        Public Function CheckNumber() As QBNode
            Return Child("CheckNumber")
        End Function
        Public Function CompanyName() As QBNode
            Return Child("CompanyName")
        End Function
        Public Function Contact() As QBNode
            Return Child("Contact")
        End Function
        Public Function CustomerRef() As QBNode
            Return Child("CustomerRef")
        End Function
        Public Function DiscountPct() As QBNode
            Return Child("DiscountPct")
        End Function
        Public Function DueDate() As QBNode
            Return Child("DueDate")
        End Function
        Public Function EditSequence() As QBNode
            Return Child("EditSequence")
        End Function
        Public Function Email() As QBNode
            Return Child("Email")
        End Function
        Public Function ExpenseAccountRef() As QBNode
            Return Child("ExpenseAccountRef")
        End Function
        Public Function FOB() As QBNode
            Return Child("FOB")
        End Function
        Public Function Fax() As QBNode
            Return Child("Fax")
        End Function
        Public Function FirstName() As QBNode
            Return Child("FirstName")
        End Function
        Public Function FromName() As QBNode
            Return Child("FromName")
        End Function
        Public Function FullName() As QBNode
            Return Child("FullName")
        End Function
        Public Function FullNameList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("FullNameList")
        End Function
        Public Function IncludeLineItems() As QBNode
            Return Child("IncludeLineItems")
        End Function
        Public Function IncludeRetElementList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("IncludeRetElementList")
        End Function
        Public Function IncomeAccountRef() As QBNode
            Return Child("IncomeAccountRef")
        End Function
        Public Function Initial() As QBNode
            Return Child("Initial")
        End Function
        Public Function InventoryDate() As QBNode
            Return Child("InventoryDate")
        End Function
        Public Function InvoiceLineAdd() As QBNode
            Return Child("InvoiceLineAdd")
        End Function
        Public Function InvoiceLineMod() As IInvoiceLineMod
            Return Child(Of IInvoiceLineMod)("InvoiceLineMod")
        End Function
        Public Function IsActive() As QBNode
            Return Child("IsActive")
        End Function
        Public Function IsManuallyClosed() As QBNode
            Return Child("IsManuallyClosed")
        End Function
        Public Function IsToBePrinted() As QBNode
            Return Child("IsToBePrinted")
        End Function
        Public Function ItemDesc() As QBNode
            Return Child("ItemDesc")
        End Function
        Public Function ItemLineAdd() As QBNode
            Return Child("ItemLineAdd")
        End Function
        Public Function ItemRef() As QBNode
            Return Child("ItemRef")
        End Function
        Public Function ItemSalesTaxRef() As QBNode
            Return Child("ItemSalesTaxRef")
        End Function
        Public Function LastName() As QBNode
            Return Child("LastName")
        End Function
        Public Function LinkToTxn() As QBNode
            Return Child("LinkToTxn")
        End Function
        Public Function ListFilter() As QBNode
            Return Child("ListFilter")
        End Function
        Public Function Memo() As QBNode
            Return Child("Memo")
        End Function
        Public Function Name() As QBNode
            Return Child("Name")
        End Function
        Public Function NameOnCheck() As QBNode
            Return Child("NameOnCheck")
        End Function
        Public Function NameRangeFilter() As QBNode
            Return Child("NameRangeFilter")
        End Function
        Public Function ORAccountListQuery() As QBNode
            Return Child("ORAccountListQuery")
        End Function
        Public Function ORCustomerListQuery() As QBNode
            Return Child("ORCustomerListQuery")
        End Function
        Public Function ORInvoiceLineAddList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORInvoiceLineAddList")
        End Function
        Public Function ORInvoiceLineModList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORInvoiceLineModList")
        End Function
        Public Function ORItemLineAddList() As QBList(Of IORItemLineAdd)
            Return Child(Of QBList(Of IORItemLineAdd))("ORItemLineAddList")
        End Function
        Public Function ORListQuery() As QBNode
            Return Child("ORListQuery")
        End Function
        Public Function ORNameFilter() As QBNode
            Return Child("ORNameFilter")
        End Function
        Public Function ORPurchaseOrderLineAddList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORPurchaseOrderLineAddList")
        End Function
        Public Function ORPurchaseOrderLineModList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORPurchaseOrderLineModList")
        End Function
        Public Function ORSalesOrderLineAddList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORSalesOrderLineAddList")
        End Function
        Public Function ORSalesOrderLineModList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORSalesOrderLineModList")
        End Function
        Public Function ORSalesPurchase() As QBNode
            Return Child("ORSalesPurchase")
        End Function
        Public Function ORSalesReceiptLineAddList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORSalesReceiptLineAddList")
        End Function
        Public Function ORSalesReceiptLineModList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("ORSalesReceiptLineModList")
        End Function
        Public Function ORTxnQuery() As QBNode
            Return Child("ORTxnQuery")
        End Function
        Public Function ORVendorListQuery() As QBNode
            Return Child("ORVendorListQuery")
        End Function
        Public Function OpenBalance() As QBNode
            Return Child("OpenBalance")
        End Function
        Public Function OpenBalanceDate() As QBNode
            Return Child("OpenBalanceDate")
        End Function
        Public Function PONumber() As QBNode
            Return Child("PONumber")
        End Function
        Public Function PaymentMethodRef() As QBNode
            Return Child("PaymentMethodRef")
        End Function
        Public Function Phone() As QBNode
            Return Child("Phone")
        End Function
        Public Function PrefVendorRef() As QBNode
            Return Child("PrefVendorRef")
        End Function
        Public Function PurchaseCost() As QBNode
            Return Child("PurchaseCost")
        End Function
        Public Function PurchaseDesc() As QBNode
            Return Child("PurchaseDesc")
        End Function
        Public Function PurchaseOrderLineAdd() As QBNode
            Return Child("PurchaseOrderLineAdd")
        End Function
        Public Function PurchaseOrderLineMod() As IPurchaseOrderLineMod
            Return Child(Of IPurchaseOrderLineMod)("PurchaseOrderLineMod")
        End Function
        Public Function Quantity() As QBNode
            Return Child("Quantity")
        End Function
        Public Function QuantityOnHand() As QBNode
            Return Child("QuantityOnHand")
        End Function
        Public Function Rate() As QBNode
            Return Child("Rate")
        End Function
        Public Function RefNumber() As QBNode
            Return Child("RefNumber")
        End Function
        Public Function RefNumberList() As QBList(Of QBNode)
            Return Child(Of QBList(Of QBNode))("RefNumberList")
        End Function
        Public Function ReorderPoint() As QBNode
            Return Child("ReorderPoint")
        End Function
        Public Function SalesAndPurchase() As QBNode
            Return Child("SalesAndPurchase")
        End Function
        Public Function SalesDesc() As QBNode
            Return Child("SalesDesc")
        End Function
        Public Function SalesOrderLineAdd() As ISalesOrderLineAdd
            Return Child(Of ISalesOrderLineAdd)("SalesOrderLineAdd")
        End Function
        Public Function SalesOrderLineMod() As ISalesOrderLineMod
            Return Child(Of ISalesOrderLineMod)("SalesOrderLineMod")
        End Function
        Public Function SalesPrice() As QBNode
            Return Child("SalesPrice")
        End Function
        Public Function SalesReceiptLineAdd() As QBNode
            Return Child("SalesReceiptLineAdd")
        End Function
        Public Function SalesReceiptLineMod() As ISalesReceiptLineMod
            Return Child(Of ISalesReceiptLineMod)("SalesReceiptLineMod")
        End Function
        Public Function SalesRepEntityRef() As QBNode
            Return Child("SalesRepEntityRef")
        End Function
        Public Function SalesRepRef() As QBNode
            Return Child("SalesRepRef")
        End Function
        Public Function SalesTaxCodeRef() As QBNode
            Return Child("SalesTaxCodeRef")
        End Function
        Public Function ShipAddress() As QBNode
            Return Child("ShipAddress")
        End Function
        Public Function ShipDate() As QBNode
            Return Child("ShipDate")
        End Function
        Public Function ShipMethodRef() As QBNode
            Return Child("ShipMethodRef")
        End Function
        Public Function StdDiscountDays() As QBNode
            Return Child("StdDiscountDays")
        End Function
        Public Function StdDueDays() As QBNode
            Return Child("StdDueDays")
        End Function
        Public Function TaxRate() As QBNode
            Return Child("TaxRate")
        End Function
        Public Function TaxVendorRef() As QBNode
            Return Child("TaxVendorRef")
        End Function
        Public Function TermsRef() As QBNode
            Return Child("TermsRef")
        End Function
        Public Function TxnDate() As QBNode
            Return Child("TxnDate")
        End Function
        Public Function TxnID() As QBNode
            Return Child("TxnID")
        End Function
        Public Function TxnLineID() As QBNode
            Return Child("TxnLineID")
        End Function
        Public Function VendorAddress() As QBNode
            Return Child("VendorAddress")
        End Function
        Public Function VendorRef() As QBNode
            Return Child("VendorRef")
        End Function
    End Class

    ''' <summary>A list of values (Add) or of lines (Append, GetAt).</summary>
    Public Class QBList(Of T As {QBNode, New})
        Inherits QBNode

        Public Sub Add(ByVal val As Object)
            Dim n As New QBNode
            n.Tag = Tag.Substring(0, Tag.Length - 4)
            n.SetValue(val)
            Items.Add(n)
        End Sub

        Public Function Append() As T
            Dim n As New T
            n.Tag = Tag.Substring(0, Tag.Length - 4)
            Items.Add(n)
            Return n
        End Function

        Public Function GetAt(ByVal index As Integer) As T
            Return DirectCast(Items(index), T)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

    Public Class IAccountQuery : Inherits QBNode : End Class
    Public Class ICustomerAdd : Inherits QBNode : End Class
    Public Class ICustomerQuery : Inherits QBNode : End Class
    Public Class IEmployeeAdd : Inherits QBNode : End Class
    Public Class IEmployeeQuery : Inherits QBNode : End Class
    Public Class IInvoiceAdd : Inherits QBNode : End Class
    Public Class IInvoiceLineMod : Inherits QBNode : End Class
    Public Class IInvoiceMod : Inherits QBNode : End Class
    Public Class IInvoiceQuery : Inherits QBNode : End Class
    Public Class IItemInventoryAdd : Inherits QBNode : End Class
    Public Class IItemInventoryQuery : Inherits QBNode : End Class
    Public Class IItemNonInventoryAdd : Inherits QBNode : End Class
    Public Class IItemNonInventoryQuery : Inherits QBNode : End Class
    Public Class IItemQuery : Inherits QBNode : End Class
    Public Class IItemReceiptAdd : Inherits QBNode : End Class
    Public Class IItemSalesTaxAdd : Inherits QBNode : End Class
    Public Class IItemSalesTaxQuery : Inherits QBNode : End Class
    Public Class IORItemLineAdd : Inherits QBNode : End Class
    Public Class IPaymentMethodAdd : Inherits QBNode : End Class
    Public Class IPaymentMethodQuery : Inherits QBNode : End Class
    Public Class IPurchaseOrderAdd : Inherits QBNode : End Class
    Public Class IPurchaseOrderLineMod : Inherits QBNode : End Class
    Public Class IPurchaseOrderMod : Inherits QBNode : End Class
    Public Class IPurchaseOrderQuery : Inherits QBNode : End Class
    Public Class ISalesOrderAdd : Inherits QBNode : End Class
    Public Class ISalesOrderLineAdd : Inherits QBNode : End Class
    Public Class ISalesOrderLineMod : Inherits QBNode : End Class
    Public Class ISalesOrderMod : Inherits QBNode : End Class
    Public Class ISalesOrderQuery : Inherits QBNode : End Class
    Public Class ISalesOrderRet : Inherits QBNode : End Class
    Public Class ISalesReceiptAdd : Inherits QBNode : End Class
    Public Class ISalesReceiptLineMod : Inherits QBNode : End Class
    Public Class ISalesReceiptMod : Inherits QBNode : End Class
    Public Class ISalesReceiptQuery : Inherits QBNode : End Class
    Public Class ISalesRepAdd : Inherits QBNode : End Class
    Public Class ISalesRepQuery : Inherits QBNode : End Class
    Public Class ISalesTaxCodeQuery : Inherits QBNode : End Class
    Public Class IShipMethodAdd : Inherits QBNode : End Class
    Public Class IShipMethodQuery : Inherits QBNode : End Class
    Public Class IStandardTermsAdd : Inherits QBNode : End Class
    Public Class IStandardTermsQuery : Inherits QBNode : End Class
    Public Class IVendorAdd : Inherits QBNode : End Class
    Public Class IVendorQuery : Inherits QBNode : End Class

    Public Class IMsgSetRequestAttributes
        Public OnError As ENRqOnError = ENRqOnError.roeStop
    End Class

    ''' <summary>The set of requests sent together by one DoRequests.</summary>
    Public Class IMsgSetRequest
        Friend ReadOnly Requests As New List(Of QBNode)
        Friend QBXMLVersion As String = "2.0"
        Public ReadOnly Property Attributes As New IMsgSetRequestAttributes

        Public Sub ClearRequests()
            Requests.Clear()
        End Sub

        Private Function Append(Of T As {QBNode, New})(ByVal tagName As String) As T
            Dim n As New T
            n.Tag = tagName
            Requests.Add(n)
            Return n
        End Function

        Public Function AppendAccountQueryRq() As IAccountQuery
            Return Append(Of IAccountQuery)("AccountQuery")
        End Function
        Public Function AppendCustomerAddRq() As ICustomerAdd
            Return Append(Of ICustomerAdd)("CustomerAdd")
        End Function
        Public Function AppendCustomerQueryRq() As ICustomerQuery
            Return Append(Of ICustomerQuery)("CustomerQuery")
        End Function
        Public Function AppendEmployeeAddRq() As IEmployeeAdd
            Return Append(Of IEmployeeAdd)("EmployeeAdd")
        End Function
        Public Function AppendEmployeeQueryRq() As IEmployeeQuery
            Return Append(Of IEmployeeQuery)("EmployeeQuery")
        End Function
        Public Function AppendInvoiceAddRq() As IInvoiceAdd
            Return Append(Of IInvoiceAdd)("InvoiceAdd")
        End Function
        Public Function AppendInvoiceModRq() As IInvoiceMod
            Return Append(Of IInvoiceMod)("InvoiceMod")
        End Function
        Public Function AppendInvoiceQueryRq() As IInvoiceQuery
            Return Append(Of IInvoiceQuery)("InvoiceQuery")
        End Function
        Public Function AppendItemInventoryAddRq() As IItemInventoryAdd
            Return Append(Of IItemInventoryAdd)("ItemInventoryAdd")
        End Function
        Public Function AppendItemInventoryQueryRq() As IItemInventoryQuery
            Return Append(Of IItemInventoryQuery)("ItemInventoryQuery")
        End Function
        Public Function AppendItemNonInventoryAddRq() As IItemNonInventoryAdd
            Return Append(Of IItemNonInventoryAdd)("ItemNonInventoryAdd")
        End Function
        Public Function AppendItemNonInventoryQueryRq() As IItemNonInventoryQuery
            Return Append(Of IItemNonInventoryQuery)("ItemNonInventoryQuery")
        End Function
        Public Function AppendItemQueryRq() As IItemQuery
            Return Append(Of IItemQuery)("ItemQuery")
        End Function
        Public Function AppendItemReceiptAddRq() As IItemReceiptAdd
            Return Append(Of IItemReceiptAdd)("ItemReceiptAdd")
        End Function
        Public Function AppendItemSalesTaxAddRq() As IItemSalesTaxAdd
            Return Append(Of IItemSalesTaxAdd)("ItemSalesTaxAdd")
        End Function
        Public Function AppendItemSalesTaxQueryRq() As IItemSalesTaxQuery
            Return Append(Of IItemSalesTaxQuery)("ItemSalesTaxQuery")
        End Function
        Public Function AppendPaymentMethodAddRq() As IPaymentMethodAdd
            Return Append(Of IPaymentMethodAdd)("PaymentMethodAdd")
        End Function
        Public Function AppendPaymentMethodQueryRq() As IPaymentMethodQuery
            Return Append(Of IPaymentMethodQuery)("PaymentMethodQuery")
        End Function
        Public Function AppendPurchaseOrderAddRq() As IPurchaseOrderAdd
            Return Append(Of IPurchaseOrderAdd)("PurchaseOrderAdd")
        End Function
        Public Function AppendPurchaseOrderModRq() As IPurchaseOrderMod
            Return Append(Of IPurchaseOrderMod)("PurchaseOrderMod")
        End Function
        Public Function AppendPurchaseOrderQueryRq() As IPurchaseOrderQuery
            Return Append(Of IPurchaseOrderQuery)("PurchaseOrderQuery")
        End Function
        Public Function AppendSalesOrderAddRq() As ISalesOrderAdd
            Return Append(Of ISalesOrderAdd)("SalesOrderAdd")
        End Function
        Public Function AppendSalesOrderModRq() As ISalesOrderMod
            Return Append(Of ISalesOrderMod)("SalesOrderMod")
        End Function
        Public Function AppendSalesOrderQueryRq() As ISalesOrderQuery
            Return Append(Of ISalesOrderQuery)("SalesOrderQuery")
        End Function
        Public Function AppendSalesReceiptAddRq() As ISalesReceiptAdd
            Return Append(Of ISalesReceiptAdd)("SalesReceiptAdd")
        End Function
        Public Function AppendSalesReceiptModRq() As ISalesReceiptMod
            Return Append(Of ISalesReceiptMod)("SalesReceiptMod")
        End Function
        Public Function AppendSalesReceiptQueryRq() As ISalesReceiptQuery
            Return Append(Of ISalesReceiptQuery)("SalesReceiptQuery")
        End Function
        Public Function AppendSalesRepAddRq() As ISalesRepAdd
            Return Append(Of ISalesRepAdd)("SalesRepAdd")
        End Function
        Public Function AppendSalesRepQueryRq() As ISalesRepQuery
            Return Append(Of ISalesRepQuery)("SalesRepQuery")
        End Function
        Public Function AppendSalesTaxCodeQueryRq() As ISalesTaxCodeQuery
            Return Append(Of ISalesTaxCodeQuery)("SalesTaxCodeQuery")
        End Function
        Public Function AppendShipMethodAddRq() As IShipMethodAdd
            Return Append(Of IShipMethodAdd)("ShipMethodAdd")
        End Function
        Public Function AppendShipMethodQueryRq() As IShipMethodQuery
            Return Append(Of IShipMethodQuery)("ShipMethodQuery")
        End Function
        Public Function AppendStandardTermsAddRq() As IStandardTermsAdd
            Return Append(Of IStandardTermsAdd)("StandardTermsAdd")
        End Function
        Public Function AppendStandardTermsQueryRq() As IStandardTermsQuery
            Return Append(Of IStandardTermsQuery)("StandardTermsQuery")
        End Function
        Public Function AppendVendorAddRq() As IVendorAdd
            Return Append(Of IVendorAdd)("VendorAdd")
        End Function
        Public Function AppendVendorQueryRq() As IVendorQuery
            Return Append(Of IVendorQuery)("VendorQuery")
        End Function

        ''' <summary>The request set as qbXML text.</summary>
        Public Function ToXMLString() As String
            Dim doc As New XmlDocument
            doc.AppendChild(doc.CreateProcessingInstruction("qbxml", "version=""" & QBXMLVersion & """"))
            Dim msgs As XmlElement = doc.CreateElement("QBXMLMsgsRq")
            msgs.SetAttribute("onError", Attributes.OnError.ToString().Substring(3).ToLower() & "OnError")
            doc.AppendChild(doc.CreateElement("QBXML")).AppendChild(msgs)
            For i As Integer = 0 To Requests.Count - 1
                Dim rq As XmlElement = doc.CreateElement(Requests(i).Tag & "Rq")
                rq.SetAttribute("requestID", CStr(i))
                msgs.AppendChild(rq)
                ' An add or a modify wraps its fields in an element of its own name.
                If Requests(i).Tag.EndsWith("Query") Then
                    For Each n As QBNode In Requests(i).Items
                        n.WriteTo(rq)
                    Next
                Else
                    Requests(i).WriteTo(rq)
                End If
            Next
            Return Indented(doc)
        End Function

        Friend Shared Function Indented(ByVal doc As XmlDocument) As String
            Dim sw As New StringWriter
            Dim xs As New XmlWriterSettings With {.Indent = True, .OmitXmlDeclaration = True}
            Using w As XmlWriter = XmlWriter.Create(sw, xs)
                doc.Save(w)
            End Using
            Return "<?xml version=""1.0"" ?>" & Environment.NewLine & sw.ToString()
        End Function
    End Class

    Public Class IResponse
        Public ReadOnly Property StatusCode As Integer
        Public ReadOnly Property StatusSeverity As String
        Public ReadOnly Property StatusMessage As String

        Friend Sub New(ByVal code As Integer, ByVal severity As String, ByVal message As String)
            StatusCode = code
            StatusSeverity = severity
            StatusMessage = message
        End Sub
    End Class

    Public Class IResponseList
        Friend ReadOnly Items As New List(Of IResponse)

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function GetAt(ByVal index As Integer) As IResponse
            Return Items(index)
        End Function
    End Class

    Public Class IMsgSetResponse
        Friend Xml As String
        Public ReadOnly Property ResponseList As New IResponseList

        Public Function ToXMLString() As String
            Return Xml
        End Function
    End Class

    Public Class QBSessionManager
        ' The host program's records: the company file, for this session.
        Private ReadOnly Store As New XmlDocument
        Private Shared NextID As Integer = &H10000
        Private m_AppName As String = ""
        Private m_Connected As Boolean
        Private m_SessionBegun As Boolean
        Private m_File As String

        Private Shared ReadOnly TxnTypes() As String = {"PurchaseOrder", "SalesOrder", "SalesReceipt", "Invoice", "ItemReceipt"}

        Public ReadOnly Property QBXMLVersionsForSession As String()
            Get
                Return New String() {"1.0", "1.1", "2.0"}
            End Get
        End Property

        Public Sub OpenConnection(ByVal AppID As String, ByVal AppName As String)
            m_AppName = AppName
            m_Connected = True
            Log("OpenConnection " & AppName)
        End Sub

        Public Sub BeginSession(ByVal QBFile As String, ByVal OpenMode As ENOpenMode)
            If Not m_Connected Then Throw New InvalidOperationException("OpenConnection must be called before BeginSession.")
            m_File = QBFile
            If String.IsNullOrEmpty(m_File) Then m_File = Environment.GetEnvironmentVariable("ALLATO_QBFILE")
            If String.IsNullOrEmpty(m_File) Then m_File = Path.Combine(Path.GetTempPath(), "qb-company.xml")
            If File.Exists(m_File) Then
                Using r As XmlReader = XmlReader.Create(m_File, New XmlReaderSettings With {.IgnoreComments = True})
                    Store.Load(r)
                End Using
            Else
                Store.RemoveAll()
                Store.AppendChild(Store.CreateElement("QBCompany"))
            End If
            m_SessionBegun = True
            Log("BeginSession " & m_File & " " & OpenMode.ToString())
        End Sub

        Public Sub EndSession()
            If m_SessionBegun Then Store.Save(m_File)
            m_SessionBegun = False
            Log("EndSession")
        End Sub

        Public Sub CloseConnection()
            m_Connected = False
            Log("CloseConnection")
        End Sub

        Public Function CreateMsgSetRequest(ByVal Country As String, ByVal QBXMLMajorVersion As Short, ByVal QBXMLMinorVersion As Short) As IMsgSetRequest
            Return New IMsgSetRequest With {.QBXMLVersion = QBXMLMajorVersion & "." & QBXMLMinorVersion}
        End Function

        Private Shared Sub Log(ByVal text As String)
            Dim path As String = Environment.GetEnvironmentVariable("ALLATO_QBLOG")
            If String.IsNullOrEmpty(path) Then path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "qb-requests.log")
            File.AppendAllText(path, "---- " & Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text & Environment.NewLine)
        End Sub

        Private Shared Function NewID() As String
            NextID += 1
            Return Hex(NextID) & "-" & CLng((Date.UtcNow - New Date(1970, 1, 1)).TotalSeconds)
        End Function

        Public Function DoRequests(ByVal request As IMsgSetRequest) As IMsgSetResponse
            If Not m_SessionBegun Then Throw New InvalidOperationException("BeginSession must be called before DoRequests.")
            Dim rqText As String = request.ToXMLString()
            Log("DoRequests (" & m_AppName & ")" & Environment.NewLine & rqText)
            Dim rqDoc As New XmlDocument
            rqDoc.LoadXml(rqText)
            Dim doc As New XmlDocument
            Dim msgs As XmlElement = doc.CreateElement("QBXMLMsgsRs")
            doc.AppendChild(doc.CreateElement("QBXML")).AppendChild(msgs)
            Dim response As New IMsgSetResponse
            For Each rq As XmlElement In rqDoc.DocumentElement.FirstChild.ChildNodes
                Dim kind As String = rq.Name.Substring(0, rq.Name.Length - 2)
                Dim rs As XmlElement = doc.CreateElement(kind & "Rs")
                rs.SetAttribute("requestID", rq.GetAttribute("requestID"))
                Dim code As Integer = 0
                SyncLock Store
                    If kind.EndsWith("Query") Then
                        code = Query(kind.Substring(0, kind.Length - 5), rq, rs)
                    ElseIf kind.EndsWith("Add") Then
                        rs.AppendChild(doc.ImportNode(Add(kind.Substring(0, kind.Length - 3), If(CType(rq.FirstChild, XmlElement), rq)), True))
                    Else
                        rs.AppendChild(doc.ImportNode(Modify(kind.Substring(0, kind.Length - 3), If(CType(rq.FirstChild, XmlElement), rq)), True))
                    End If
                End SyncLock
                Dim message As String = If(code = 0, "Status OK", "A query request did not find a matching object in QuickBooks")
                rs.SetAttribute("statusCode", CStr(code))
                rs.SetAttribute("statusSeverity", "Info")
                rs.SetAttribute("statusMessage", message)
                msgs.AppendChild(rs)
                response.ResponseList.Items.Add(New IResponse(code, "Info", message))
            Next
            response.Xml = IMsgSetRequest.Indented(doc)
            Return response
        End Function

        Private Shared Sub SetField(ByVal parent As XmlElement, ByVal name As String, ByVal value As String)
            Dim e As XmlElement = CType(parent.Item(name), XmlElement)
            If e Is Nothing Then e = CType(parent.AppendChild(parent.OwnerDocument.CreateElement(name)), XmlElement)
            e.InnerText = value
        End Sub

        ' A new line record from the fields of a ...LineAdd or ...LineMod element.
        Private Function NewLine(ByVal fields As XmlElement) As XmlElement
            Dim baseName As String = fields.Name.Substring(0, fields.Name.Length - 3)
            Dim line As XmlElement = Store.CreateElement(baseName & "Ret")
            SetField(line, "TxnLineID", NewID())
            CopyFields(fields, line)
            If baseName = "PurchaseOrderLine" Then
                If line.Item("ReceivedQuantity") Is Nothing Then SetField(line, "ReceivedQuantity", "0")
                If line.Item("IsManuallyClosed") Is Nothing Then SetField(line, "IsManuallyClosed", "false")
            End If
            Return line
        End Function

        ' Each field replaces the one of the same name; a record keeps its own TxnLineID.
        Private Sub CopyFields(ByVal fromElement As XmlElement, ByVal toElement As XmlElement)
            For Each f As XmlElement In fromElement.ChildNodes
                CopyField(f, toElement)
            Next
        End Sub

        Private Sub CopyField(ByVal f As XmlElement, ByVal toElement As XmlElement)
            Dim old As XmlNode = toElement.Item(f.Name)
            If old Is Nothing Then
                toElement.AppendChild(Store.ImportNode(f, True))
            ElseIf f.Name <> "TxnLineID" Then
                toElement.ReplaceChild(Store.ImportNode(f, True), old)
            End If
        End Sub

        Private Function Add(ByVal baseName As String, ByVal fields As XmlElement) As XmlElement
            Dim ret As XmlElement = Store.CreateElement(baseName & "Ret")
            SetField(ret, If(Array.IndexOf(TxnTypes, baseName) >= 0, "TxnID", "ListID"), NewID())
            SetField(ret, "TimeCreated", Now.ToString("yyyy-MM-dd'T'HH:mm:ss"))
            SetField(ret, "EditSequence", CStr(NextID))
            For Each f As XmlElement In fields.ChildNodes
                If f.Name.EndsWith("LineAdd") Then
                    ret.AppendChild(NewLine(f))
                    If f.Name = "ItemLineAdd" Then Receive(f)
                Else
                    ret.AppendChild(Store.ImportNode(f, True))
                End If
            Next
            ' An employee is named by QuickBooks from its first and last name.
            If baseName = "Employee" AndAlso ret.Item("Name") Is Nothing Then SetField(ret, "Name", CStr(ret.CreateNavigator().Evaluate("normalize-space(concat(FirstName, ' ', LastName))")))
            If ret.Item("Name") IsNot Nothing AndAlso ret.Item("FullName") Is Nothing Then SetField(ret, "FullName", ret.Item("Name").InnerText)
            Store.DocumentElement.AppendChild(ret)
            Return ret
        End Function

        ' An item receipt line linked to a purchase order line counts as received on that line.
        Private Sub Receive(ByVal itemLine As XmlElement)
            Dim link As XmlElement = itemLine.Item("LinkToTxn")
            If link Is Nothing OrElse link.Item("TxnID") Is Nothing OrElse link.Item("TxnLineID") Is Nothing OrElse itemLine.Item("Quantity") Is Nothing Then Return
            For Each po As XmlElement In Store.DocumentElement.SelectNodes("PurchaseOrderRet[TxnID='" & link.Item("TxnID").InnerText.Replace("'", "") & "']")
                For Each line As XmlElement In po.SelectNodes("PurchaseOrderLineRet[TxnLineID='" & link.Item("TxnLineID").InnerText.Replace("'", "") & "']")
                    Dim qty As Double = Double.Parse(line.Item("ReceivedQuantity").InnerText, CultureInfo.InvariantCulture) + Double.Parse(itemLine.Item("Quantity").InnerText, CultureInfo.InvariantCulture)
                    SetField(line, "ReceivedQuantity", qty.ToString(CultureInfo.InvariantCulture))
                Next
            Next
        End Sub

        ' A modify replaces the fields it sends; when it sends lines, they become the record's lines
        ' (TxnLineID -1 adds a line, any other ID keeps and updates that line, lines not sent go).
        Private Function Modify(ByVal baseName As String, ByVal fields As XmlElement) As XmlElement
            Dim idName As String = If(fields.Item("TxnID") IsNot Nothing, "TxnID", "ListID")
            Dim ret As XmlElement = Nothing
            If fields.Item(idName) IsNot Nothing Then
                ret = CType(Store.DocumentElement.SelectSingleNode(baseName & "Ret[" & idName & "='" & fields.Item(idName).InnerText.Replace("'", "") & "']"), XmlElement)
            End If
            If ret Is Nothing Then
                ret = Store.CreateElement(baseName & "Ret")
                Store.DocumentElement.AppendChild(ret)
            End If
            Dim oldLines As New List(Of XmlElement)
            Dim newLines As New List(Of XmlElement)
            For Each e As XmlElement In ret.SelectNodes("*[substring(name(), string-length(name()) - 6) = 'LineRet']")
                oldLines.Add(e)
            Next
            For Each f As XmlElement In fields.ChildNodes
                If f.Name.EndsWith("LineMod") Then
                    Dim id As String = If(f.Item("TxnLineID") Is Nothing, "-1", f.Item("TxnLineID").InnerText)
                    Dim line As XmlElement = oldLines.Find(Function(l) l.Item("TxnLineID") IsNot Nothing AndAlso l.Item("TxnLineID").InnerText = id)
                    If line Is Nothing Then
                        newLines.Add(NewLine(f))
                    Else
                        CopyFields(f, line)
                        newLines.Add(line)
                    End If
                ElseIf f.Name <> "EditSequence" Then
                    CopyField(f, ret)
                End If
            Next
            If newLines.Count > 0 Then
                For Each l As XmlElement In oldLines
                    If l.ParentNode Is ret Then ret.RemoveChild(l)
                Next
                For Each l As XmlElement In newLines
                    ret.AppendChild(l)
                Next
            End If
            NextID += 1
            SetField(ret, "EditSequence", CStr(NextID))
            Return ret
        End Function

        ' Records of the queried kind (every Item... kind for an item query) that match the names,
        ' reference numbers or IDs the query lists; without such a filter, all of them.
        Private Function Query(ByVal baseName As String, ByVal rq As XmlElement, ByVal rs As XmlElement) As Integer
            Dim wanted As New Dictionary(Of String, List(Of String))
            For Each f As XmlElement In rq.ChildNodes
                If f.Name = "FullName" OrElse f.Name = "RefNumber" OrElse f.Name = "TxnID" OrElse f.Name = "ListID" Then
                    If Not wanted.ContainsKey(f.Name) Then wanted(f.Name) = New List(Of String)
                    wanted(f.Name).Add(f.InnerText)
                End If
            Next
            Dim found As Integer = 0
            For Each ret As XmlElement In Store.DocumentElement.ChildNodes
                If Not (ret.Name = baseName & "Ret" OrElse (baseName = "Item" AndAlso ret.Name.StartsWith("Item") AndAlso ret.Name <> "ItemReceiptRet")) Then Continue For
                Dim match As Boolean = True
                For Each kv As KeyValuePair(Of String, List(Of String)) In wanted
                    Dim field As XmlElement = ret.Item(kv.Key)
                    If field Is Nothing OrElse Not kv.Value.Contains(field.InnerText) Then match = False
                Next
                If match Then
                    rs.AppendChild(rs.OwnerDocument.ImportNode(ret, True))
                    found += 1
                End If
            Next
            Return If(found = 0, 1, 0)
        End Function
    End Class

End Namespace
