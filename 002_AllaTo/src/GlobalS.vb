' Holds the program's shared state as public module fields: configuration flags, folder paths,
' connection strings, company and e-mail settings, shipping defaults, values passed between
' screens, and single form instances that any code can read or replace. Alongside them sit helpers
' that map one character code, or a one-character string, to a space or underscore so it cannot
' disturb SQL text or file names. Other helpers deduplicate a DataTable, style and expand
' DataGrids, find windows, wait, format memo lines, append inventory movements to the
' InventoryTracking table, and mail a report exported as PDF. Several helpers read fields here
' (SystemBaseDir, SystemReportDir, ConnectionString5, EmailServer, PrintReportName,
' CurrentAlternatingBackColor), so those fields must be set before the helpers are called.
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.OleDb
Imports AMS.Profile

''' <summary>
''' Every member of a module is shared, so each field below has exactly one copy for the whole
''' process, and the initializers, including the New form instances, run once before the module's
''' members are first used.
''' </summary>
Module GlobalS
    Public ComputerDateFormat As String
    Public SerialNumberConditionFlag As Byte
    Public GlobalStartDate As DateTime
    Public ForceRevChangeFlag As Byte
    Public SeperateTravelerFlag As Byte
    Public SalesShipToOtherLineItemFlag As Byte
    Public GlobalPurchaseTextField1Title, GlobalPurchaseTextField2Title, GlobalPurchaseTextField3Title, GlobalPurchaseTextField4Title As String
    Public GlobalPurchaseLineItemTextField1Title, GlobalPurchaseLineItemTextField2Title, GlobalPurchaseLineItemTextField3Title, GlobalPurchaseLineItemTextField4Title As String
    Public UsePurchaseTextField1, UsePurchaseTextField2, UsePurchaseTextField3, UsePurchaseTextField4 As Byte
    Public UsePurchaseLineItemTextField1, UsePurchaseLineItemTextField2, UsePurchaseLineItemTextField3, UsePurchaseLineItemTextField4 As Byte
    ''' <summary>
    ''' A VB array bound is the highest index, so this array holds five strings, indices 0 to 4;
    ''' GlobalCustomTxt(5) below holds six.
    ''' </summary>
    Public GlobalCustomPurchaseTxt(4) As String
    Public GlobalCustomPurchaseLineTxt(4) As String
    Public GlobalCustomTxt(5) As String
    Public EmployeeDetailsFlag As Byte
    Public WorkOrderDate_DueDateFlag As Byte
    Public POCostCd_CustomerOrderNumFlag As Byte
    Public SalesReportsCreatePurchaseFlag As Byte
    Public UsePercentagePrice1, UsePercentagePrice2, UsePercentagePrice3, UsePercentagePrice4 As Byte
    Public UsePercentagePrice5, UsePercentagePrice6 As Byte
    Public PrecentagePrice1, PrecentagePrice2, PrecentagePrice3, PrecentagePrice4 As Single
    Public PrecentagePrice5, PrecentagePrice6 As Single
    Public AidMatrixFlag As Byte
    Public LanguageFlag As Byte
    Public ItemMasterEditFlag As Byte
    Public ReceivingAndInspectionLogFlag As Byte
    Public AutoRMAFlag As Byte
    Public RMAScreenFlag As Byte
    Public PromptforRMAPrefixFlag As Byte
    Public PromptReturnToServiceFlag As Byte
    Public QuickBooksFlag As Byte
    Public AutoProposalFlag As Byte
    Public ProposalScreenFlag As Byte
    Public TravelerCreateSalesOrderFlag As Byte
    Public TravelerLeadDaysFlag As Byte
    ''' <summary>
    ''' Each New form here is one shared instance that every caller reuses. A form shown with Show
    ''' and then closed is disposed, so code that shows one of these again after a close needs to
    ''' assign a fresh instance first.
    ''' </summary>
    Public InvSalesOrderForm As New InvSalesOrderFrm
    Public InvProposalOrderForm As New InvProposalOrderFrm
    Public PrintDs As Data.DataSet
    Public FAA8130FormFlag As Byte
    Public OperationStartStopEnable As Byte
    Public TrackAllInventoryQtyMovementFlag As Byte
    Public AutoWorkOrdertravelerNumFlag As Byte
    Public PromptforTravelerPrefixFlag As Byte
    Public PromptforSalesPrefixFlag As Byte
    Public PromptForPOPrefixFlag As Byte
    Public PromptforProposalPrefixFlag As Byte
    Public PrintLabelPriceFlag As Byte
    Public LabelPrice As Byte
    Public SalesOrderDecreaseInvQty As Byte
    Public GlobalSalesOrderReportPackingListitemsOnly As Boolean
    Public SalesOrderAutoItemNum As Byte
    Public PoPrefixFilterBlankSpaces As Byte
    Public PromptForTransferAllFlag As Byte
    Public UnitCostDecimalPlaces As Byte
    Public GlobalPriceField1Title, GlobalPriceField2Title, GlobalPriceField3Title, GlobalPriceField4Title As String
    Public GlobalPriceField5Title, GlobalPriceField6Title, GlobalTextField1Title, GlobalTextField2Title As String
    Public GlobalTextField3Title, GlobalTextField4Title, GlobalTextField5Title As String
    Public GlobalUseTextField1, GlobalUseTextField2, GlobalUseTextField3 As Byte
    Public GlobalUseTextField4, GlobalUseTextField5 As Byte
    Public GlobalSearchableTextField1, GlobalSearchableTextField2, GlobalSearchableTextField3 As Byte
    Public GlobalSearchableTextField4, GlobalSearchableTextField5 As Byte
    Public WorkOrderPromptForCostCodeFlag, WorkOrderPromptforAccountNumberFlag As Byte
    Public AssyTemplatePromptForCostCodeFlag, AssyTemplatePromptforAccountNumberFlag As Byte
    Public SalesOrderCheckInventoryFlag, AddSublevelOffsetdaysFlag, IncludeNonInventoryInBuildOrderFlag As Byte
    Public WorkOrderTravelerFlag As Byte
    Public PrintPoCommentsFlag As Byte
    Public UseAuthenticationBol As Boolean
    Public UserAuthenticationBol As Boolean
    Public SystemAuthenticationBol As Boolean
    Public AuthenticationName As String
    Public AuthenticationPassword As String
    Public CloseWorkorderWithoutTransferFlag As Byte
    Public ItemMasterFlag As Byte

  
    Public DefaultShippingCost As String
    Public DefaulfShipOnDifferentAccount As String
    Public DefaultWePayShipping As String
    Public DefaultTrackingNum As String
    Public DefaultCheckNum As String
    Public DefaultShippingAccountNum As String
    Public DefaultDropShipItem As String
    Public DefaultDropShipAddress As String
    Public DefaultService As String
    Public DefaultShippingCompany As String
    Public DefaultShipVia As String
    Public DefaultFobPoint As String
    Public DefaultTerms As String
    Public GlobalAutoNum As Integer
    Public GlobalBuildOrderNum, GlobalBOName, GlobalBOComment As String
    Public GlobalBOUseOffsetDays, GlobalBOUseLeadTime As Boolean
    Public GlobalBOStartDate As String
    Public GlobalBOSubtractQtyInStock, GlobalBOIncludeSubAssemblies As Boolean
    Public GlobalBOWarehouseNum As String
    Public GlobalDropShipAddress As String
    Public BuildOrderCreateMethod As Byte
    Public CartBarcodeReqMode As Byte
    Public GlobalPurchaseReportOpt As Byte
    Public GlobalPurchaseReportOptStr As String
    Public GlobalPurchaseReportDateRangeOpt As Byte
    Public GlobalPurchaseReportStartDate As DateTime
    Public GlobalPurchaseReportEndDate As DateTime
    Public GlobalPurchaseReportBuyer As String
    Public GlobalPurchaseReportSupplier As String
    Public GlobalPurchaseReportCostCode As String
    Public GlobalPurchaseReportNum As String
    Public GlobalPurchaseReportPaidOpt As Byte
    Public GlobalPurchaseReportWarehouseNum As String
    Public SampleFrameDisplayInfo As String
    Public GetDatabaseSchema As Boolean
    ''' <summary>
    ''' ResetPassword writes a new value only to the configuration file and leaves this field as it
    ''' was, so code reading SP sees the old value until it is loaded again.
    ''' </summary>
    Public SP As String
    Public MinMaxHasBeenSetFlag As Boolean
    Public SystemPasswordEntered As String
    Public GlobalMessage As String
    Public TcpipPortNum As Integer

''' <summary>
''' PurchaseForm and PurchaseF (below) are two separate InvPurchaseFrm instances; anything set on
''' one is not seen on the other.
''' </summary>
Public PurchaseForm As New InvPurchaseFrm
Public CheckStockForm As New CheckStockFrm
Public InvQuotationForm As New InvQuotationFrm

Public SystemDatabaseType As String
Public PurchaseF As New InvPurchaseFrm
Public WorkOrderTravelerForm As New WorkOrderTravelerFrm()
Public CreatePurchaseReorderPurchaseOrderDT As DataTable
Public ItemMasterForm As New ItemMasterFrm
Public EcoForm As New EcoFrm
Public PackingListForm As New PackingListFrm
Public WorkOrderForm As New WorkOrderFrm
Public PurchaseCostDs As New Data.DataSet
Public InventoryNumIssuedDs As New Data.DataSet
Public SalesMarkUpPercent As Single 'gets updated in sales order
Public RequisitionSellPriceLogging As Byte 'used in check Stock,  updated is setting menu, saved in config
Public IncludeRetailSellPrice As Byte 'in purchase barcoder screen
Public RightsDs As Data.DataSet
Public PrintDt As New Data.DataTable
Public PrintReportName As String
''' <summary>
''' These constants are plain sequential indices from 0 to 5, not the bit values of FileAttribute,
''' so they cannot be combined with Or to describe several attributes at once.
''' </summary>
Public Const attrReadOnly = 0 ' Define an integer value for each attribute.
Public Const attrArchive = 1
Public Const attrCompressed = 2
Public Const attrHidden = 3
Public Const attrSystem = 4
Public Const attrTemporary = 5
Public Fifo_Lifo_AvgModeOkFlag As Boolean
Public m_UserFile As String 'local copy
Public QuotationScreenFlag, AutoQuoteFlag As Byte
Public CurrentAlternatingBackColor As String
Public DisplayGridFlag As Boolean
Public NeedToCheckForFields As Boolean

Public InsufficientStockQtyFlag As Byte
Public CheckStockSearchIndex As Byte
Public CostCaculationMode As Byte 'fifo=1,lifo=2...
Public RequisitionCostMethod As Byte 'fifo=1,lifo=2...
Public CurrentUser As String
Public GlobalPassword As String
Public UsePrinterDialog As Byte

Public BomImportFormat As Byte
Public DonationModeFlag As Byte
Public SerializedAssemblyFlag As Byte
Public UseSalesTaxFlag As Byte
Public WebShoppingCartFlag As Byte
Public UseDefaultShippingInfo As Byte

Public RFQFlag As Byte

Public TrackSupplierFlag As Byte
Public EnableTravelerPasswordsFlag As Byte
Public LabelPrinterIndex As Byte
Public SerializedInvFlag As Byte
Public SerialNumberEditFlag As Byte
Public WorkorderIncludeSubLevels As Byte
Public LabelRIGHTBarcodeRes As String
Public ScanWebForUpcCodeFlag As Byte

Public SpeedPurchaseComport As String
Public SpeedPurchaseFlag As Byte
Public GlobalSupplierNum As String
Public CameFromWhatForm As String
Public GlobalEcoNumber As String
Public GlobalOriginator As String
Public AutoEcoNum As Byte
Public PackingListCountryCodesFlag As Byte
Public GlobalStockNum, GlobalManfPartNum, GlobalPurchaseOrderNum As String
Public GlobalPurchaseUnitCost, GlobalSellPrice As Single
Public GlobalPurchaseOrderQty As Integer
Public GlobalPartDescription, GlobalPurchaseComments As String
Public GlobalTotalQtyNeedToReceive, GlobalTotalQtyToRecieve As Integer
Public CurrentUserWarehouse As String
Public NegativeInvFlag As Byte
Public EcoControlFlag As Byte
Public EcoControlRevType As Byte
Public EcoControlRevUpperLevelsFlag As Byte
Public BackOrderFlag As Byte
Public MultiWarehouseFlag As Byte
Public SupressBarcodePromptsFlag As Byte
Public WirlessBarcoderFlag As Byte
Public BarcodeLabelSize As String
Public MMAAccountName As String
Public MMAAccountNum As String
Public MMAName As String
Public MMADepartmentName As String
Public MMAExplination As String
Public MMADoneFlag As Boolean
Public AssemblyBurdenCost As Single
Public GlobalWorkOrderNum As String
Public GlobalWorkOrderName As String
Public GlobalWorkOrderComments As String
Public GlobalWorkOrderCostCode As String
Public GlobalAssemblyStockNum As String
Public GlobalAssemblyName As String
Public GlobalWorkOrderWarehouse As String
Public OEMRemoveFlag As Boolean

Public GlobalAssySerialized As Boolean
Public GlobalRevLevel As String
Public GlobalLaborHrs As String
Public GlobalAssyType As String
Public GlobalCustomerName As String
Public GlobalSupplierName As String
Public GlobalOffsetDays As Integer
Public GlobalDropShip As Boolean
Public GlobalStockNumber As String

''' <summary>
''' Writes SP into Server_AllaTo.Config under section "Config". Only the file changes; the SP field
''' in this module is not updated.
''' </summary>
Public Sub ResetPassword(ByVal Str As String)
    Dim DefaultProfile As New AMS.Profile.Config()
    ' The file name is joined straight onto SystemBaseDir with no separator added, so
    ' SystemBaseDir must already end with a path separator and must be set before this runs.
    DefaultProfile.Name = SystemBaseDir & "Server_AllaTo.Config"
    DefaultProfile.GroupName = Nothing ' You must use nothing not String.Empty!
    ' The value is stored exactly as passed, under section "Config" and key "SP"; an empty Str is
    ' written as it is.
    DefaultProfile.SetValue("Config", "SP", Str)
End Sub


'*************************************************************
'functions for public functions
'*************************************************************

'The Windows API functions stand in stubs/Win32 (Win32Api).
    Public Const CB_ERR = -1
    ''' <summary>
    ''' Win32 combo box message numbers for SendMessage: CB_FINDSTRING searches the list for an item
    ''' that starts with given text, CB_SHOWDROPDOWN opens or closes the list, and CB_ERR is the
    ''' reply when nothing matches.
    ''' </summary>
    Public Const CB_FINDSTRING = &H14C
    Public Const CB_SHOWDROPDOWN = &H14F
    ''' <summary>
    ''' GW_CHILD and GW_HWNDNEXT are GetWindow commands for stepping to a window's first child and
    ''' then to each next sibling; WM_CLOSE is the message that asks a window to close.
    ''' </summary>
    Public Const GW_CHILD = 5
    Public Const GW_HWNDNEXT = 2
    Public Const WM_CLOSE = &H10


    ''' <summary>
    ''' True for DBNull and for any value whose text, once trimmed, is empty. Nothing also gives
    ''' True, because its text has length 0. Any other value gives False.
    ''' </summary>
    Function CheckNull(ByVal Item As Object) As Boolean
        ' Returns TRUE if the passed item is Null
        If IsDBNull(Item) Then
            Return True
        End If

        ' If we get here, the item is not Null
        ' If it is a string or value of 0, return True
        If Len(Trim(CStr(Item))) < 1 Then
            Return True
        End If

        ' If we get to here, we can return False
        ' (i.e. Item is not Null )
        Return False
    End Function
    Function GetSysDir() As String
        '----- Returns system directory of current user
        Dim str1 As String

        ' Environment.SystemDirectory is the Windows system folder of the machine, the same for
        ' every user.
        str1 = Environment.SystemDirectory

        Return str1
    End Function

    ''' <summary>
    ''' Maps one character code to 32 (space) when it is one of 91, 61, 124, 39, 35, 42, 63, 34, 60,
    ''' 62 or 94; any other code comes back unchanged. Although the parameter is ByRef, the caller's
    ''' variable is not altered. For example, 39 gives 32 and 65 gives 65.
    ''' </summary>
    Public Function CheckAndFixSQLChar(ByRef CharRead As Short) As Short
        ' Select Case runs only the first matching branch and never falls through, so each case
        ' simply sets the result.
        Select Case CharRead
            Case 91
                CheckAndFixSQLChar = 32
            Case 61 'equal
                CheckAndFixSQLChar = 32
            Case 124
                CheckAndFixSQLChar = 32
            Case 39
                CheckAndFixSQLChar = 32
            Case 35 'pounds or #
                CheckAndFixSQLChar = 32
            Case 42 'asterisk
                CheckAndFixSQLChar = 32
            Case 63 'question mark
                CheckAndFixSQLChar = 32
            Case 34 'double quotes
                CheckAndFixSQLChar = 32
            Case 60
                CheckAndFixSQLChar = 32
            Case 62
                CheckAndFixSQLChar = 32
            Case 94
                CheckAndFixSQLChar = 32
            Case Else
                CheckAndFixSQLChar = CharRead
        End Select
    End Function

    ''' <summary>
    ''' Replaces everything CheckAndFixSQLChar replaces, and also 47, 92 and 58 (slash, backslash
    ''' and colon), each with 32. Every other code is returned unchanged. The Exit Function lines
    ''' make no difference, because Select Case never falls through.
    ''' </summary>
    Public Function CheckAndFixSQLChar_ExcludeBackSlash(ByRef CharRead As Short) As Short
        Select Case CharRead
            Case 91
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 61 'equal
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 124
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 39
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 35 'pounds or #
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 47
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 92
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 58
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 42 'asterisk
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 63 'question mark
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 34 'double quotes
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function

            Case 60
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 62
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function
            Case 94
                CheckAndFixSQLChar_ExcludeBackSlash = 32
                Exit Function

            Case Else
                CheckAndFixSQLChar_ExcludeBackSlash = CharRead


        End Select
    End Function


    ''' <summary>
    ''' The text a search box will hold once the key being pressed lands: KeyPress runs before the
    ''' box takes the key, which goes in at the caret, in place of any selected text.
    ''' </summary>
    Public Function TextWithKey(ByVal Box As System.Windows.Forms.TextBox, ByVal Key As String) As String
        ' Worked example: Text "abcd" with SelectionStart 1 and SelectionLength 2 keeps "a",
        ' inserts Key "X", then appends the text from index 3, giving "aXd". With no selection,
        ' the key is simply inserted at the caret.
        Return Box.Text.Substring(0, Box.SelectionStart) & Key & Box.Text.Substring(Box.SelectionStart + Box.SelectionLength)
    End Function
    ''' <summary>
    ''' Shows a report in a viewer and closes the report that the viewer showed before, so that a
    ''' preview rebuilt after each margin change holds one report at a time.
    ''' </summary>
    Public Sub ReplaceReportSource(ByVal Viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer, ByVal NewDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' TryCast yields Nothing when ReportSource holds something other than a ReportDocument,
        ' such as a report path, and in that case nothing is closed.
        Dim OldDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(Viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' The viewer is pointed at the new report before the old one is closed, so it never holds
        ' a closed document.
        Viewer.ReportSource = NewDoc
        ' Without the identity check, passing the report already on show would close and dispose
        ' the very document just assigned.
        If OldDoc IsNot Nothing AndAlso OldDoc IsNot NewDoc Then
            OldDoc.Close()
            OldDoc.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' String form of the same filter: returns " " when the first character of CharRead is one of
    ''' CheckAndFixSQLChar's codes or 44 (comma), and otherwise returns CharRead unchanged. Because
    ''' the parameter is ByVal, the caller's string is left alone.
    ''' </summary>
    Public Function CheckAndFixSQLChar4(ByVal CharRead As String) As String

        ' Asc reads only the first character, so "=abc" comes back as a single " " and the rest is
        ' lost. Asc raises an error on an empty string, so CharRead must hold at least one
        ' character. Once a test replaces the value, each later test sees 32 and matches nothing
        ' further.
        If Asc(CharRead) = 91 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 61 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 124 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 39 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 35 Then   'pounds or #
            CharRead = " "
        End If
        If Asc(CharRead) = 42 Then   'asterisk
            CharRead = " "
        End If
        If Asc(CharRead) = 63 Then 'question mark
            CharRead = " "
        End If
        If Asc(CharRead) = 34 Then 'double quotes
            CharRead = " "
        End If
        If Asc(CharRead) = 60 Then 'less than
            CharRead = " "
        End If
        If Asc(CharRead) = 62 Then 'greater than
            CharRead = " "
        End If

        If Asc(CharRead) = 44 Then 'comma
            CharRead = " "
        End If

        If Asc(CharRead) = 94 Then 'caret
            CharRead = " "
        End If
        Return CharRead


    End Function


#Region "SelectDistinct"
    ''' <summary>
    ''' Returns a new DataSet holding a single table named TableName, with the same column names and
    ''' types as SourceTable. It holds one row for each distinct combination of the FieldNames
    ''' values, and each kept row is copied whole, with every column and not just the key fields. An
    ''' empty FieldNames array throws the same ArgumentNullException as Nothing does.
    ''' </summary>
    Public Function SelectDistinct(ByVal SourceTable As Data.DataTable, ByVal TableName As String, ByVal ParamArray FieldNames() As String) As Data.DataSet
        'SelectDistinct is a user-defined function that creates a new DataTable and copies
        'the rows that differ in the given fields into it.
        If FieldNames Is Nothing OrElse FieldNames.Length = 0 Then
            Throw New ArgumentNullException("FieldNames")
        End If
        ' Every slot starts as Nothing, and fieldValuesAreEqual treats Nothing as different, so
        ' the first sorted row is always kept.
        Dim lastValues(FieldNames.Length - 1) As Object
        Dim newTable As New DataSet
        ' Add Table by calling Add method.
        newTable.Tables.Add(TableName)

        ' Add columns by calling Add method.
        Dim i As Integer
        ' Only each column's name and data type are copied; keys, constraints, defaults and
        ' expressions of the source columns are not carried over.
        For i = 1 To SourceTable.Columns.Count
            newTable.Tables(TableName).Columns.Add(SourceTable.Columns(i - 1).ColumnName, SourceTable.Columns(i - 1).DataType)
        Next

        Dim row As DataRow
        ' Sorting by the key fields puts equal keys next to each other, which is what lets a
        ' comparison with only the last kept row find every duplicate.
        For Each row In SourceTable.Select("", String.Join(", ", FieldNames))
            ' Worked example with one field and sorted values "abc", "ABC", "abd": "abc" is kept
            ' and remembered as "ABC"; "ABC" matches that and is skipped; "abd" differs and is
            ' kept. The result has two rows.
            If Not fieldValuesAreEqual(lastValues, row, FieldNames) Then
                newTable.Tables(TableName).Rows.Add(createRowClone(row, newTable.Tables(TableName).NewRow(), FieldNames, SourceTable.Columns.Count))
                setLastValues(lastValues, row, FieldNames)
            End If
        Next

        Return newTable
    End Function

    ''' <summary>
    ''' Compares the current row's key values, after keyValue, with those of the last kept row,
    ''' field by field, and stops at the first difference. A DBNull in both equals itself, so rows
    ''' with null keys count as duplicates of one another.
    ''' </summary>
    Private Function fieldValuesAreEqual(ByVal lastValues() As Object, ByVal currentRow As DataRow, ByVal fieldNames() As String) As Boolean
        Dim areEqual As Boolean = True
        For i As Integer = 0 To fieldNames.Length - 1
            If lastValues(i) Is Nothing OrElse Not lastValues(i).Equals(keyValue(currentRow(fieldNames(i)))) Then
                areEqual = False
                Exit For
            End If
        Next
        Return areEqual
    End Function

    ''' <summary>
    ''' Copies values by column position, which relies on the new table's columns having been
    ''' created in the same order as the source's, as SelectDistinct does.
    ''' </summary>
    Private Function createRowClone(ByVal sourceRow As DataRow, ByVal newRow As DataRow, ByVal fieldNames() As String, ByVal CoulmnCnt As Integer) As DataRow
        Dim i As Integer
        For i = 1 To CoulmnCnt
            newRow(i - 1) = sourceRow(i - 1)
        Next i

        Return newRow
    End Function

    ''' <summary>
    ''' Remembers the kept row's key values for the next comparison. A failure while reading one
    ''' field is ignored and leaves that slot holding its previous value.
    ''' </summary>
    Private Sub setLastValues(ByVal lastValues() As Object, ByVal sourceRow As DataRow, ByVal fieldNames() As String)
        For i As Integer = 0 To fieldNames.Length - 1
            Try
                lastValues(i) = keyValue(sourceRow(fieldNames(i)))
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Non-null values go through UCase, which turns them into upper-case text, so keys are
    ''' compared case-insensitively and as strings. For example, the numbers 5 and 5.0 become "5"
    ''' and "5.0" and count as different. DBNull passes through untouched.
    ''' </summary>
    Private Function keyValue(ByVal value As Object) As Object
        If IsDBNull(value) Then
            Return value
        End If
        Return UCase(value)
    End Function
    ''' <summary>
    ''' Tests the same codes as CheckAndFixSQLChar, on the first character of a string. Because
    ''' CharRead is ByRef, a replaced character also overwrites the caller's variable with " ". The
    ''' same rules apply as for the ByVal string overload: the string must not be empty, and only
    ''' its first character is looked at.
    ''' </summary>
    Public Function CheckAndFixSQLChar1(ByRef CharRead As String) As String

        If Asc(CharRead) = 91 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 61 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 124 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 39 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 35 Then   'pounds or #
            CharRead = " "
        End If
        If Asc(CharRead) = 42 Then   'asterisk
            CharRead = " "
        End If
        If Asc(CharRead) = 63 Then 'question mark
            CharRead = " "
        End If
        If Asc(CharRead) = 34 Then 'double quotes
            CharRead = " "
        End If
        If Asc(CharRead) = 60 Then 'less than
            CharRead = " "
        End If
        If Asc(CharRead) = 62 Then 'greater than
            CharRead = " "
        End If

        If Asc(CharRead) = 94 Then 'caret
            CharRead = " "
        End If
        CheckAndFixSQLChar1 = CharRead
    End Function
#End Region

    ''' <summary>
    ''' Replaces the codes of CheckAndFixSQLChar plus 44 (comma) with 32, and returns every other
    ''' code unchanged.
    ''' </summary>
    Public Function CheckAndFixSQLChar2(ByRef CharRead As Short) As Short

        Select Case CharRead

            Case 91
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 61 'equal
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 124
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 39
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 35 'pounds or #
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 42 'asterisk
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 44 'comma, will throw off SQL 
                CheckAndFixSQLChar2 = 32
                Exit Function

            Case 63 'question mark
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 34 'double quotes
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 60
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 62
                CheckAndFixSQLChar2 = 32
                Exit Function
            Case 94
                CheckAndFixSQLChar2 = 32
                Exit Function

            Case Else
                CheckAndFixSQLChar2 = CharRead


        End Select
    End Function


    ''' <summary>
    ''' Stricter filter that yields 95 (underscore) in place of space, the punctuation listed below,
    ''' and control codes 0 to 31 other than 8 (backspace). Letters, digits, underscore, backspace
    ''' and codes above 126 pass through. For example, 45 gives 95, 9 gives 95, 8 gives 8 and 65
    ''' gives 65.
    ''' </summary>
    Function CheckAndFixSQLChar3(ByRef CharRead As Short) As Short

        ' The control-code step rewrites the ByRef argument itself, so the caller's variable
        ' becomes 95; the Case Else below then returns that 95.
        If CharRead <> 8 And (CharRead > -1 And CharRead < 32) Then
            CharRead = Asc("_")
        End If

        ' Some cases end with Exit Function and some do not, but the result is the same, because
        ' Select Case runs only one branch.
        Select Case CharRead

            Case 32 ' <space> 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 33 ' ! 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 34 ' " 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 35 ' # 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 36 ' $ 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 37 ' % 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 38 ' & 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 39 ' ' 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 40 ' ( 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 41 ' ) 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 42 ' * 
                CheckAndFixSQLChar3 = 95
                Exit Function
            Case 43 ' + 
                CheckAndFixSQLChar3 = 95
            Case 44 ' , 
                CheckAndFixSQLChar3 = 95
            Case 45 ' - 
                CheckAndFixSQLChar3 = 95
            Case 46 ' . 
                CheckAndFixSQLChar3 = 95

            Case 47 ' / 
                CheckAndFixSQLChar3 = 95
                Exit Function

            Case 58 ' : 
                CheckAndFixSQLChar3 = 95
            Case 59 ' ; 
                CheckAndFixSQLChar3 = 95
            Case 60 ' < 
                CheckAndFixSQLChar3 = 95
            Case 61 ' = 
                CheckAndFixSQLChar3 = 95
            Case 62 ' > 
                CheckAndFixSQLChar3 = 95
            Case 63 ' ? 
                CheckAndFixSQLChar3 = 95
            Case 64 ' @ 
                CheckAndFixSQLChar3 = 95

            Case 91 ' [ 
                CheckAndFixSQLChar3 = 95
            Case 92 ' \ 
                CheckAndFixSQLChar3 = 95
            Case 93 ' ] 
                CheckAndFixSQLChar3 = 95
            Case 94 ' ^ 
                CheckAndFixSQLChar3 = 95
            Case 96 ' ` 
                CheckAndFixSQLChar3 = 95

            Case 123 ' { 
                CheckAndFixSQLChar3 = 95
            Case 124 ' | 
                CheckAndFixSQLChar3 = 95
            Case 125 ' } 
                CheckAndFixSQLChar3 = 95
            Case 126 ' ~ 

                CheckAndFixSQLChar3 = 95

            Case Else
                CheckAndFixSQLChar3 = CharRead

        End Select


    End Function

    ''' <summary>
    ''' Short overload: replaces the codes of CheckAndFixSQLChar_ExcludeBackSlash plus 44 (comma)
    ''' with 32. For example, 44 gives 32 and 58 gives 32, while 65 is returned unchanged.
    ''' </summary>
    Public Function CheckAndFixSQLChar4(ByRef CharRead As Short) As Short
        Select Case CharRead
            Case 91
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 61 'equal
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 124
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 39
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 35 'pounds or #
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 47
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 92
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 58
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 42 'asterisk
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 44 'comma
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 63 'question mark
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 34 'double quotes
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 60
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 62
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case 94
                CheckAndFixSQLChar4 = 32
                Exit Function
            Case Else
                CheckAndFixSQLChar4 = CharRead
        End Select


    End Function

    ''' <summary>
    ''' Tests the codes of CheckAndFixSQLChar plus 47 and 92 (both slashes) against the first
    ''' character, without 58 or 44. CharRead is ByRef, so a replacement also reaches the caller,
    ''' and an empty string makes Asc raise an error.
    ''' </summary>
    Public Function CheckAndFixSQLChar5(ByRef CharRead As String) As String

        If Asc(CharRead) = 91 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 61 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 124 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 39 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 35 Then   'pounds or #
            CharRead = " "
        End If
        If Asc(CharRead) = 47 Then   'forward slash
            CharRead = " "
        End If
        If Asc(CharRead) = 92 Then   'back slash
            CharRead = " "
        End If
        If Asc(CharRead) = 42 Then   '*
            CharRead = " "
        End If
        If Asc(CharRead) = 63 Then 'question mark
            CharRead = " "
        End If
        If Asc(CharRead) = 34 Then 'double quotes
            CharRead = " "
        End If
        If Asc(CharRead) = 60 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 62 Then
            CharRead = " "
        End If

        If Asc(CharRead) = 94 Then
            CharRead = " "
        End If
        CheckAndFixSQLChar5 = CharRead

    End Function

    ''' <summary>
    ''' Turns the first character into " " when it is one of the nine characters Windows forbids in
    ''' file names: \ / : * ? " &lt; &gt; |. ByRef, so the caller's string is overwritten too, and
    ''' it must not be empty.
    ''' </summary>
    Public Function CheckAndFixSQLCharForFileNames(ByRef CharRead As String) As String

        If Asc(CharRead) = 92 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 47 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 58 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 42 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 63 Then 'question mark
            CharRead = " "
        End If
        If Asc(CharRead) = 34 Then 'double quotes
            CharRead = " "
        End If
        If Asc(CharRead) = 60 Then
            CharRead = " "
        End If
        If Asc(CharRead) = 62 Then
            CharRead = " "
        End If

        If Asc(CharRead) = 124 Then
            CharRead = " "
        End If
        Return CharRead
    End Function

    ''' <summary>
    ''' Returns the Windows short (8.3) form of an existing path. When Dir finds no match for
    ''' FullPath, the path is returned unchanged.
    ''' </summary>
    Public Function GetShortFileName(ByVal FullPath As String) As String
        ' With On Error Resume Next, any runtime error, including one inside the API call, skips
        ' to the next statement instead of reaching the caller.
        On Error Resume Next
        Dim lngLen As Integer
        Dim strShortPath As String
        ' Make sure the file exists.
        If Dir(FullPath, FileAttribute.Normal) = vbNullString Then

            GetShortFileName = FullPath
            Exit Function
        End If

        ' Get the short path.
        strShortPath = Space$(255)
        ' GetShortPathName writes into the 255-character buffer and returns the number of
        ' characters written. It returns the size it needs when the buffer is too small, and 0 on
        ' failure.
        lngLen = GetShortPathName(FullPath, strShortPath, 255)
        ' Only a length from 1 to 254 trims the buffer down to the characters actually written.
        If lngLen > 0 And lngLen < 255 Then
            strShortPath = Left(strShortPath, lngLen)
        End If
        GetShortFileName = strShortPath
    End Function

    ''' <summary>
    ''' Hands URL to the shell, which opens it with whatever program is registered for it, such as a
    ''' browser for an http link. Any failure, such as a malformed URL or no registered program, is
    ''' dropped silently.
    ''' </summary>
    Public Sub gotoweb(ByVal URL As String)
        Try
            System.Diagnostics.Process.Start(URL)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' FindWindow matches the exact title of a top-level window. The class name is passed as null,
    ''' so any window class matches.
    ''' </summary>
    ''' <summary>
    ''' Expands every row of Grid, as Grid.Expand(-1) does; Mono's DataGrid takes only a row index.
    ''' </summary>
    Sub ExpandAllRows(ByVal Grid As DataGrid)
        ' A grid with no data source has nothing to expand, and asking BindingContext for a
        ' Nothing source would fail.
        If Grid.DataSource Is Nothing Then Exit Sub
        ' The currency manager for the same DataSource and DataMember pair gives the number of
        ' rows the grid shows; each index from 0 to Count - 1 is expanded with its own call.
        For Row As Integer = 0 To Grid.BindingContext(Grid.DataSource, Grid.DataMember).Count - 1
            Grid.Expand(Row)
        Next
    End Sub

    ''' <summary>
    ''' Gives Grid a table style, as OperationTemplateFrm's grid has, for the table named TableName
    ''' (the style applies only to a table of that name): Columns holds the name, header text and
    ''' width of each column shown; the table's other columns are not shown.
    ''' </summary>
    Sub AddGridStyle(ByVal Grid As DataGrid, ByVal TableName As String, ByVal ParamArray Columns() As Object)
        ' Columns is read in triples of name, header text and width. Each column is shown
        ' read-only, because its edit box is disabled, and null values appear blank.
        Dim ts As New DataGridTableStyle
        ts.MappingName = TableName
        ts.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)
        ' Stepping by three up to Length - 3 drops a trailing partial group. For example, ("Num",
        ' "Number", 80, "Desc", "Description", 200, "X") makes two columns and ignores "X".
        For i As Integer = 0 To Columns.Length - 3 Step 3
            Dim ColumnStyle As New DataGridTextBoxColumn
            ColumnStyle.MappingName = Columns(i)
            ColumnStyle.HeaderText = Columns(i + 1)
            ' The Object elements are converted implicitly, so the third item of each triple must
            ' be a value that converts to an Integer.
            ColumnStyle.Width = Columns(i + 2)
            ColumnStyle.NullText = ""
            ColumnStyle.TextBox.Enabled = False
            ts.GridColumnStyles.Add(ColumnStyle)
        Next
        ' A grid's table style collection rejects a second style with the same MappingName, so
        ' this should run once per grid and table name.
        Grid.TableStyles.Add(ts)
    End Sub

    ''' <summary>
    ''' FindWindow returns 0 when no top-level window has exactly that title; any other handle means
    ''' one exists.
    ''' </summary>
    Function FindIfWindowOpen(ByVal Name As String) As Boolean
        Dim hwnd As Integer
        hwnd = FindWindow(vbNullString, Name)
        If hwnd = 0 Then
            FindIfWindowOpen = False
        Else
            FindIfWindowOpen = True
        End If
    End Function

    ''' <summary>
    ''' Blocks the calling thread for at least Scnd seconds, checking the tick count every 100 ms,
    ''' so a call on the UI thread freezes the window for that long.
    ''' </summary>
    Sub WaitTime(ByVal Scnd As Single)
        Dim T, D As Integer
        D = GetTickCount()
        T = GetTickCount()

        ' Worked example: Scnd 1.5 gives a target of 1500 ms, and the loop ends at the first check
        ' at or past 1500 ms. A value of 0 or less skips the loop altogether.
        Do While T - D < Int(Scnd * 1000)
            T = GetTickCount()
            System.Threading.Thread.Sleep(100)
        Loop
    End Sub
    Sub CalcGrossProfit(ByRef TmpFrm As Form, ByRef SalesOrderNum As Object, ByRef UpdateForm As Boolean, ByRef DiffNum As Single)
    End Sub
    'AddZero formats fraction
    Function AddZero(ByVal Num As Integer) As String
        Dim NumStr As String

        NumStr = CStr(Num)
        ' Pads a one-character number to two characters. For example, 5 gives "05" and 12 gives
        ' "12", while -5 is already two characters and stays "-5".
        If Len(Trim(NumStr)) < 2 Then
            AddZero = "0" & Trim(NumStr)
        Else
            AddZero = Trim(NumStr)
        End If
    End Function

    Function CheckFolderExists(ByVal sFolderName As Object) As Boolean
        Dim obj1 As Object
        ' Late-bound COM call; it needs the Scripting.FileSystemObject component to be registered
        ' on the machine, or CreateObject raises an error.
        obj1 = CreateObject("Scripting.FileSystemObject")
        If obj1.FolderExists(sFolderName) Then
            CheckFolderExists = True
        Else
            CheckFolderExists = False
        End If
    End Function
    ''' <summary>
    ''' Appends one line of the form "quantity @ unit cost" to CurrentMemo and returns the result,
    ''' where the unit cost is cost divided by InventoryUnitsNum.
    ''' </summary>
    Function FormatCostMemo(ByVal Qty As Integer, ByVal cost As Single, ByVal CurrentMemo As String, ByVal InventoryUnitsNum As Integer) As String
        Dim UnitCost As Single
        Try
            ' Zero units gives a unit cost of 0 instead of the Infinity that Single division by
            ' zero would produce.
            If InventoryUnitsNum = 0 Then
                UnitCost = 0
            Else
                UnitCost = cost / InventoryUnitsNum
            End If
        Catch MyException As Exception
            UnitCost = 0
        End Try


        ' The longest Integer, -2,147,483,648, formats to 14 characters, so 17 - QtyStrLen below
        ' never goes negative.
        Dim QtyStr As String = Format(Qty, "###,###,###,##0")
        Dim QtyStrLen As Integer
        QtyStrLen = Len(Trim(QtyStr))
        If Len(Trim(CurrentMemo)) > 0 Then
            CurrentMemo &= vbCr
        End If
        ' Worked example: Qty 1200, cost 30, units 12 gives a unit cost of 2.5, so the line is
        ' "1,200", then 12 spaces, then " @ 2.500". A memo that is not blank first gets a vbCr, so
        ' each entry starts on its own line.
        CurrentMemo = CurrentMemo & QtyStr & Space(17 - QtyStrLen) & " @ " & Format(UnitCost, "###,###,###,###,##0.000")
        Return CurrentMemo

    End Function

    ''' <summary>
    ''' Appends one row describing a stock quantity change to InventoryTracking through
    ''' ConnectionString5, which must be set first. The adapter opens and closes the connection
    ''' itself.
    ''' </summary>
    Public Sub LogInventoryMovement(ByVal StockNum As String, ByVal FunctionName As String, ByVal OldStockQty As Integer, ByVal FunctionQty As Integer, ByVal MathFunction As String, ByVal NewStockQty As Integer)

        Dim Adapter As New OleDbDataAdapter
        Dim InvDs As New DataSet
        Dim SqlStr5 As String
        Dim InvCB As System.Data.OleDb.OleDbCommandBuilder
        Dim InvCmd As System.Data.OleDb.OleDbCommand
        'Create a connection to the database.
        Dim Connection As New System.Data.OleDb.OleDbConnection(ConnectionString5)
        'Create the command object
        InvCmd = New System.Data.OleDb.OleDbCommand("InventoryTracking", Connection)
        InvCmd.Connection = Connection
        SqlStr5 = Chr(39) & "--------------" & Chr(39)

        ' The LIKE pattern holds no wildcard, so it matches only a StockNum equal to that dash
        ' string. The fill mainly brings the table's columns into InvDs so that a new row can be
        ' built, and the command builder can work from this SELECT.
        InvCmd.CommandText = "SELECT * FROM InventoryTracking" & " WHERE StockNum LIKE " & SqlStr5 & " ORDER BY StockNum ;"
        Adapter.SelectCommand = InvCmd

        InvDs.Clear()

        ' Fill creates the InventoryTracking table in InvDs with the database's column names and
        ' types, which the column assignments below rely on.
        Adapter.Fill(InvDs, "InventoryTracking")
        Dim DsCustomers As Data.DataRowCollection
        Dim DrCustomerRow As Data.DataRow

        'Set the DataRowCollection to the row collection from the dataserT.
        DsCustomers = InvDs.Tables("InventoryTracking").Rows
       
        'Add a new row to the table
        DrCustomerRow = InvDs.Tables("InventoryTracking").NewRow()
        ' An assignment that fails, such as one naming a missing column, is ignored, and the row
        ' is still added with the values set so far.
        Try
            DrCustomerRow("StockNum") = StockNum
            DrCustomerRow("FunctionName") = FunctionName
            DrCustomerRow("OldStockQty") = OldStockQty
            DrCustomerRow("FunctionQty") = FunctionQty
            DrCustomerRow("MathFunction") = MathFunction
            DrCustomerRow("NewStockQty") = NewStockQty
            DrCustomerRow("TransDate") = Now

        Catch MyException As Exception
        End Try
        'Add the row to the row collection from the dataSet.
        Try
            DsCustomers.Add(DrCustomerRow)

        Catch MyException As Exception
        End Try
        ' The command builder derives an INSERT from the SELECT above, and Update uses it only for
        ' the row just added; the rows that were loaded are unchanged and are not written back.
        InvCB = New System.Data.OleDb.OleDbCommandBuilder(Adapter)

        'Update the database from the dataSet.
        Try

            ' Failures to save are passed on to the caller, so an unrecorded movement is not
            ' silent.
            Adapter.Update(InvDs, "InventoryTracking")

        Catch MyException As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns InString cut at its first null character. For example, "C:\Temp" followed by a null
    ''' and "xyz" gives "C:\Temp". Text with no null comes back whole, and Nothing or "" gives "".
    ''' </summary>
    Function StripNull(ByVal InString As String) As String
        ' Strips any VB null ("/0") from a string
        Dim iPos As Integer
        Dim sTemp As String

        sTemp = ""
        If Len(InString) > 0 Then
            ' InStr is 1-based, so a null at position p leaves the first p - 1 characters, and a
            ' null at position 1 leaves none.
            iPos = InStr(InString, vbNullChar) ' Look for VB null
            Select Case iPos
                Case 0 ' not found
                    sTemp = InString
                Case 1
                    sTemp = ""
                Case Else ' found so strip
                    sTemp = Left(InString, iPos - 1)
            End Select
        End If
        Return sTemp
    End Function

   

    Public BMPFileViewer As String
    Public JPGFileViewer As String
    Public DocFileViewer As String
    Public XLSFileViewer As String
    Public DWGFileViewer As String
    Public DXFFileViewer As String
    Public DSNFileViewer As String
    Public MAXFileViewer As String
    Public PDFFileViewer As String
    Public EnableMMAFlag As Integer
    Public DataHasBeenRefined As Boolean
    Public CurrentStockNum As String
    Public SystemImageDir As String
    Public SystemLabelDir As String
    Public SystemBaseDir As String
    Public SystemReportDir As String
    Public ClientLabelImportDir As String
    Public SystemBarcodeImageDir As String
    Public SystemClosedWOPath As String
    ''' <summary>
    ''' ConnectionString5 is the connection LogInventoryMovement opens to write InventoryTracking
    ''' rows.
    ''' </summary>
    Public ConnectionString1 As String
    Public ConnectionString2 As String
    Public ConnectionString3 As String
    Public ConnectionString4 As String
    Public ConnectionString5 As String
    Public WindowsSystemDir As String
    Public PictureType As String
    Public CompanyName1 As String
    Public CompanyStreet As String
    Public CompanyCity As String
    Public CompanyState As String
    Public CompanyZip As String
    Public CompanyPhone As String
    Public CompanyFax As String
    Public CompanyLogo As String
    Public POFooterMemo As String

    Public SalesFooterMemo As String
    Public EmailServer As String
    Public EmailPurchaseSubject As String
    ''' <summary>
    ''' EmailReportPdf uses this text as the body of every report it mails, whatever the subject.
    ''' </summary>
    Public EmailPurchaseBody As String
    Public GlobalMsg1 As String
    Public GlobalMsg2 As String
    Public PictureFilename As String
    Public SmartCMBFlag As Boolean
    Public DoneFlag As Boolean
    Public ProgramType As String
    Public IncludePOShippingInfo As Byte
    Public AutoPoNum As Byte
    Public AutoSoNum As Byte
    Public AutoReceive As Byte
    Public AutoStockNum As Byte
    Public AutoAssyNum As Byte
    Public AutoWorkOrderNum As Byte
    Public OkToReceiveFlag As Boolean
    Public Level1Flag As Boolean
    Public Level2Flag As Boolean
    Public Level3Flag As Boolean
    Public AskForNumberOfLabelsFlag As Byte
    Public GlobalPlanWarehouseNum As String
    Public GlobalPlanOrderNum As String
    Public GlobalPlanDescription As String
    Public GlobalPlanDateCreated As String
    Public GlobalPlanDueDate As String
    Public GlobalGetOpenPoPoNumMemo As String
    Public GlobalGetOpenPoLeadTimeMemo As String
    Public GlobalGetOpenPoQtyOnOrderMemo As String
    Public GlobalGetOpenPoTotQty As String
    Public GlobalGetOpenPoShipDateMemo As String
    ''' <summary>
    ''' Pairs each barcoder prompt's text with a Byte number for the same prompt; the Prompt and
    ''' PromptVoiceNum fields with matching names belong together.
    ''' </summary>
    Public Structure BarcoderPmt
        Public NamePrompt As String
        Public AccountNumPrompt As String
        Public StockNumPrompt As String
        Public QtyPrompt As String
        Public RequisitionPrompt As String
        Public CheckIfOnOrderPrompt As String
        Public PlaceOnOrderPrompt As String
        Public UpdateInventoryPrompt As String
        Public NamePromptVoiceNum As Byte
        Public AccountNumPromptVoiceNum As Byte
        Public StockNumPromptVoiceNum As Byte
        Public QtyPromptVoiceNum As Byte
        Public RequisitionPromptVoiceNum As Byte
        Public CheckIfOnOrderPromptVoiceNum As Byte
        Public PlaceOnOrderPromptVoiceNum As Byte
        Public UpdateInventoryPromptVoiceNum As Byte
    End Structure
        
    ''' <summary>
    ''' BarcoderPmt is a structure, so copying BarcoderPrompt into another variable copies its
    ''' values, and changes to the copy do not reach this field.
    ''' </summary>
    Public BarcoderPrompt As BarcoderPmt

    Public CurrentVoiceName As String
    Public UsedLastStockNum As Boolean
    Public RequisitionFlag As Boolean
    Public UpdateInvFlag As Boolean
    Public CheckIfOrderedFlag As Boolean
    Public PlaceOnOrderFlag As Boolean
    Public NameOKFlag As Boolean
    Public AccountOKFlag As Boolean
    Public StockNumOKFlag As Boolean
    Public QtyOKFlag As Boolean
    ''' <summary>
    ''' Declared with no type, so it is an Object and can hold a value of any type.
    ''' </summary>
    Public CommandGood
    Public QtyToRecv As String


    Public TmpBinLocation As String
    Public BarcoderType As String
    Public SerialPortNum As String
    Public PrinterType As String
    Public NeedToClearFlag As Boolean
    Public DoNotExecFlag As Boolean
    Public PoLineItemCntr As Integer
    Public SalesOrderLineItemCntr As Integer
    Public CancelFlag As Boolean
    Public LabelPrinterType As String
    Public ZebraCommPort As String
    ''' <summary>
    ''' ShowWindow commands (SW_) and SetWindowPos flags: FLAGS is &amp;H2 Or &amp;H1 = 3, which
    ''' keeps a window's position and size, and HWND_TOPMOST places the window above all windows
    ''' that are not topmost.
    ''' </summary>
    Public Const SW_SHOW = 5
    Public Const SW_RESTORE = 9
    Public Const SW_SHOWNORMAL = 1
    Public Const SW_MINIMIZE = 6
    Public Const SW_MAXIMIZE = 3
    Public Const SWP_NOSIZE = &H1
    Public Const SWP_NOMOVE = &H2
    Public Const FLAGS = SWP_NOMOVE Or SWP_NOSIZE
    Public Const HWND_TOPMOST = -1
    Public GlobalStockSearchNum, GlobalManfPartSearchNum As String
    Public txtDosPath As String
    Public txtDosName As String
    Public txtDosPath1 As String
    Public txtDosPath2 As String
    ''' <summary>
    ''' Exports the report PrintReportName over Dt to the PDF file FileName and mails it, with the
    ''' e-mail body of the settings, through EmailServer and the authentication configured. What the
    ''' export or the mail server throws goes to the caller.
    ''' </summary>
    Public Sub EmailReportPdf(ByVal Dt As DataTable, ByVal FileName As String, ByVal FromAddress As String, ByVal ToAddress As String, ByVal Subject As String)
        Dim crReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim crDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
        ' PrintReportName is joined straight onto SystemReportDir, so that folder path must end
        ' with a separator and both fields must be set before the call.
        crReportDocument.Load(SystemReportDir & PrintReportName)
        crReportDocument.SetDataSource(Dt)
        crDiskFileDestinationOptions.DiskFileName = FileName
        With crReportDocument.ExportOptions
            .DestinationOptions = crDiskFileDestinationOptions
            .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
            .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
        End With
        ' Export writes the PDF to FileName before any mail is built, so the file exists even when
        ' sending fails afterwards.
        crReportDocument.Export()

        Dim Mail As New System.Net.Mail.MailMessage(FromAddress, ToAddress)
        Mail.Subject = Subject
        Mail.Body = EmailPurchaseBody
        ' The attachment opens FileName and holds it until Mail is disposed after Send.
        Mail.Attachments.Add(New System.Net.Mail.Attachment(FileName))
        Dim Smtp As New System.Net.Mail.SmtpClient(EmailServer)
        ' When authentication is off, no credentials are set. When it is on,
        ' SystemAuthenticationBol selects the logged-on Windows account, and otherwise
        ' AuthenticationName and AuthenticationPassword are sent.
        If UseAuthenticationBol Then
            If SystemAuthenticationBol Then
                Smtp.UseDefaultCredentials = True
            Else
                Smtp.Credentials = New System.Net.NetworkCredential(AuthenticationName, AuthenticationPassword)
            End If
        End If
        Smtp.Send(Mail)
        ' Disposing the message also disposes its attachment, which releases the PDF file so it
        ' can be moved or deleted.
        Mail.Dispose()
    End Sub
End Module
