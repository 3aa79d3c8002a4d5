Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WorkOrderTravelerItemsRowDeletedEvent) Is Nothing) Then
                RaiseEvent WorkOrderTravelerItemsRowDeleted(Me, New WorkOrderTravelerItemsRowChangeEvent(CType(e.Row,WorkOrderTravelerItemsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WorkOrderTravelerItemsRowDeletingEvent) Is Nothing) Then
                RaiseEvent WorkOrderTravelerItemsRowDeleting(Me, New WorkOrderTravelerItemsRowChangeEvent(CType(e.Row,WorkOrderTravelerItemsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWorkOrderTravelerItemsRow(ByVal row As WorkOrderTravelerItemsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ReportDataset = New ReportDataset()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "WorkOrderTravelerItemsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class WorkOrderTravelerItems1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnWorkOrderTravelerNum As Global.System.Data.DataColumn
        
        Private columnWorkOrderTravelerName As Global.System.Data.DataColumn
        
        Private columnWOTotalHours As Global.System.Data.DataColumn
        
        Private columnWOTotalCost As Global.System.Data.DataColumn
        
        Private columnWOClosedTxt As Global.System.Data.DataColumn
        
        Private columnWOComment As Global.System.Data.DataColumn
        
        Private columnWODateCreated As Global.System.Data.DataColumn
        
        Private columnWODateClosed As Global.System.Data.DataColumn
        
        Private columnCustomerName As Global.System.Data.DataColumn
        
        Private columnDueDate As Global.System.Data.DataColumn
        
        Private columnUserDef1 As Global.System.Data.DataColumn
        
        Private columnUserDef2 As Global.System.Data.DataColumn
        
        Private columnUserDef3 As Global.System.Data.DataColumn
        
        Private columnUserDef4 As Global.System.Data.DataColumn
        
        Private columnAssemblyNum As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnItemQty As Global.System.Data.DataColumn
        
        Private columnItemComment As Global.System.Data.DataColumn
        
        Private columnOperationName As Global.System.Data.DataColumn
        
        Private columnProcessSignoffName As Global.System.Data.DataColumn
        
        Private columnOperationEmployeeMemo As Global.System.Data.DataColumn
        
        Private columnProcessSignoffEmployeeMemo As Global.System.Data.DataColumn
        
        Private columnItemInfoBoxTxt1 As Global.System.Data.DataColumn
        
        Private columnCustomerMemo As Global.System.Data.DataColumn
        
        Private columnSerialNum As Global.System.Data.DataColumn
        
        Private columnLogoImage As Global.System.Data.DataColumn
        
        Private columnNextService As Global.System.Data.DataColumn
        
        Private columnCustomerOrderNum As Global.System.Data.DataColumn
        
        Private columnWorkStatus As Global.System.Data.DataColumn
        
        Private columnOperationComment As Global.System.Data.DataColumn
        
        Private columnOperationItemNum As Global.System.Data.DataColumn
        
        Private columnSignOffItemNum As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnCompanyStreet As Global.System.Data.DataColumn
        
        Private columnCompanyCity As Global.System.Data.DataColumn
        
        Private columnCompanyState As Global.System.Data.DataColumn
        
        Private columnCompanyZip As Global.System.Data.DataColumn
        
        Private columnCompanyPhone As Global.System.Data.DataColumn
        
        Private columnCompanyFax As Global.System.Data.DataColumn
        
        Private columnItemInfoBoxTxt2 As Global.System.Data.DataColumn
        
        Private columnTechName As Global.System.Data.DataColumn
        
        Private columnStartStop As Global.System.Data.DataColumn
        
        Private columnTime_Date As Global.System.Data.DataColumn
        
        Private columnFooter As Global.System.Data.DataColumn
        
        Private columnCompletionSignOff As Global.System.Data.DataColumn
        
        Private columnTechnicianSignOff As Global.System.Data.DataColumn
        
        Private columnInspectionSignOff As Global.System.Data.DataColumn
        
        Private columnCompletionSignOffSig As Global.System.Data.DataColumn
        
        Private columnTechnicianSignOffSig As Global.System.Data.DataColumn
        
        Private columnInspectionSignOffSig As Global.System.Data.DataColumn
        
        Private columnReturnToService As Global.System.Data.DataColumn
        
        Private columnStampImage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WorkOrderTravelerItems1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderTravelerNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderTravelerNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderTravelerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderTravelerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOTotalHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOTotalHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOClosedTxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOClosedTxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WODateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWODateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WODateClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWODateClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcessSignoffNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcessSignoffName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperationEmployeeMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationEmployeeMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcessSignoffEmployeeMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcessSignoffEmployeeMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemInfoBoxTxt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInfoBoxTxt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogoImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NextServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNextService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperationCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperationItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SignOffItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignOffItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyStreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyZip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemInfoBoxTxt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInfoBoxTxt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TechNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTechName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartStopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartStop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Time_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FooterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFooter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompletionSignOffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompletionSignOff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TechnicianSignOffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTechnicianSignOff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InspectionSignOffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInspectionSignOff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompletionSignOffSigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompletionSignOffSig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TechnicianSignOffSigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTechnicianSignOffSig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InspectionSignOffSigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInspectionSignOffSig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReturnToServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnToService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StampImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStampImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkOrderTravelerItems1Row
            Get
                Return CType(Me.Rows(index),WorkOrderTravelerItems1Row)
            End Get
        End Property
        
        Public Event WorkOrderTravelerItems1RowChanging As WorkOrderTravelerItems1RowChangeEventHandler
        
        Public Event WorkOrderTravelerItems1RowChanged As WorkOrderTravelerItems1RowChangeEventHandler
        
        Public Event WorkOrderTravelerItems1RowDeleting As WorkOrderTravelerItems1RowChangeEventHandler
        
        Public Event WorkOrderTravelerItems1RowDeleted As WorkOrderTravelerItems1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkOrderTravelerItems1Row(ByVal row As WorkOrderTravelerItems1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkOrderTravelerItems1Row( _
                    ByVal WorkOrderTravelerNum As String,  _
                    ByVal WorkOrderTravelerName As String,  _
                    ByVal WOTotalHours As Double,  _
                    ByVal WOTotalCost As Double,  _
                    ByVal WOClosedTxt As String,  _
                    ByVal WOComment As String,  _
                    ByVal WODateCreated As Date,  _
                    ByVal WODateClosed As Date,  _
                    ByVal CustomerName As String,  _
                    ByVal DueDate As Date,  _
                    ByVal UserDef1 As String,  _
                    ByVal UserDef2 As String,  _
                    ByVal UserDef3 As String,  _
                    ByVal UserDef4 As String,  _
                    ByVal AssemblyNum As String,  _
                    ByVal AssemblyName As String,  _
                    ByVal RevNum As String,  _
                    ByVal ItemQty As Long,  _
                    ByVal ItemComment As String,  _
                    ByVal OperationName As String,  _
                    ByVal ProcessSignoffName As String,  _
                    ByVal OperationEmployeeMemo As String,  _
                    ByVal ProcessSignoffEmployeeMemo As String,  _
                    ByVal ItemInfoBoxTxt1 As String,  _
                    ByVal CustomerMemo As String,  _
                    ByVal SerialNum As String,  _
                    ByVal LogoImage() As Byte,  _
                    ByVal NextService As String,  _
                    ByVal CustomerOrderNum As String,  _
                    ByVal WorkStatus As String,  _
                    ByVal OperationComment As String,  _
                    ByVal OperationItemNum As Long,  _
                    ByVal SignOffItemNum As Long,  _
                    ByVal CompanyName As String,  _
                    ByVal CompanyStreet As String,  _
                    ByVal CompanyCity As String,  _
                    ByVal CompanyState As String,  _
                    ByVal CompanyZip As String,  _
                    ByVal CompanyPhone As String,  _
                    ByVal CompanyFax As String,  _
                    ByVal ItemInfoBoxTxt2 As String,  _
                    ByVal TechName As String,  _
                    ByVal StartStop As String,  _
                    ByVal Time_Date As String,  _
                    ByVal Footer As String,  _
                    ByVal CompletionSignOff As String,  _
                    ByVal TechnicianSignOff As String,  _
                    ByVal InspectionSignOff As String,  _
                    ByVal CompletionSignOffSig() As Byte,  _
                    ByVal TechnicianSignOffSig() As Byte,  _
                    ByVal InspectionSignOffSig() As Byte,  _
                    ByVal ReturnToService As String,  _
                    ByVal StampImage() As Byte) As WorkOrderTravelerItems1Row
            Dim rowWorkOrderTravelerItems1Row As WorkOrderTravelerItems1Row = CType(Me.NewRow,WorkOrderTravelerItems1Row)
            Dim columnValuesArray() As Object = New Object() {WorkOrderTravelerNum, WorkOrderTravelerName, WOTotalHours, WOTotalCost, WOClosedTxt, WOComment, WODateCreated, WODateClosed, CustomerName, DueDate, UserDef1, UserDef2, UserDef3, UserDef4, AssemblyNum, AssemblyName, RevNum, ItemQty, ItemComment, OperationName, ProcessSignoffName, OperationEmployeeMemo, ProcessSignoffEmployeeMemo, ItemInfoBoxTxt1, CustomerMemo, SerialNum, LogoImage, NextService, CustomerOrderNum, WorkStatus, OperationComment, OperationItemNum, SignOffItemNum, CompanyName, CompanyStreet, CompanyCity, CompanyState, CompanyZip, CompanyPhone, CompanyFax, ItemInfoBoxTxt2, TechName, StartStop, Time_Date, Footer, CompletionSignOff, TechnicianSignOff, InspectionSignOff, CompletionSignOffSig, TechnicianSignOffSig, InspectionSignOffSig, ReturnToService, StampImage}
            rowWorkOrderTravelerItems1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkOrderTravelerItems1Row)
            Return rowWorkOrderTravelerItems1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkOrderTravelerItems1DataTable = CType(MyBase.Clone,WorkOrderTravelerItems1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkOrderTravelerItems1DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWorkOrderTravelerNum = MyBase.Columns("WorkOrderTravelerNum")
            Me.columnWorkOrderTravelerName = MyBase.Columns("WorkOrderTravelerName")
            Me.columnWOTotalHours = MyBase.Columns("WOTotalHours")
            Me.columnWOTotalCost = MyBase.Columns("WOTotalCost")
            Me.columnWOClosedTxt = MyBase.Columns("WOClosedTxt")
            Me.columnWOComment = MyBase.Columns("WOComment")
            Me.columnWODateCreated = MyBase.Columns("WODateCreated")
            Me.columnWODateClosed = MyBase.Columns("WODateClosed")
            Me.columnCustomerName = MyBase.Columns("CustomerName")
            Me.columnDueDate = MyBase.Columns("DueDate")
            Me.columnUserDef1 = MyBase.Columns("UserDef1")
            Me.columnUserDef2 = MyBase.Columns("UserDef2")
            Me.columnUserDef3 = MyBase.Columns("UserDef3")
            Me.columnUserDef4 = MyBase.Columns("UserDef4")
            Me.columnAssemblyNum = MyBase.Columns("AssemblyNum")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnRevNum = MyBase.Columns("RevNum")
            Me.columnItemQty = MyBase.Columns("ItemQty")
            Me.columnItemComment = MyBase.Columns("ItemComment")
            Me.columnOperationName = MyBase.Columns("OperationName")
            Me.columnProcessSignoffName = MyBase.Columns("ProcessSignoffName")
            Me.columnOperationEmployeeMemo = MyBase.Columns("OperationEmployeeMemo")
            Me.columnProcessSignoffEmployeeMemo = MyBase.Columns("ProcessSignoffEmployeeMemo")
            Me.columnItemInfoBoxTxt1 = MyBase.Columns("ItemInfoBoxTxt1")
            Me.columnCustomerMemo = MyBase.Columns("CustomerMemo")
            Me.columnSerialNum = MyBase.Columns("SerialNum")
            Me.columnLogoImage = MyBase.Columns("LogoImage")
            Me.columnNextService = MyBase.Columns("NextService")
            Me.columnCustomerOrderNum = MyBase.Columns("CustomerOrderNum")
            Me.columnWorkStatus = MyBase.Columns("WorkStatus")
            Me.columnOperationComment = MyBase.Columns("OperationComment")
            Me.columnOperationItemNum = MyBase.Columns("OperationItemNum")
            Me.columnSignOffItemNum = MyBase.Columns("SignOffItemNum")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnCompanyStreet = MyBase.Columns("CompanyStreet")
            Me.columnCompanyCity = MyBase.Columns("CompanyCity")
            Me.columnCompanyState = MyBase.Columns("CompanyState")
            Me.columnCompanyZip = MyBase.Columns("CompanyZip")
            Me.columnCompanyPhone = MyBase.Columns("CompanyPhone")
            Me.columnCompanyFax = MyBase.Columns("CompanyFax")
            Me.columnItemInfoBoxTxt2 = MyBase.Columns("ItemInfoBoxTxt2")
            Me.columnTechName = MyBase.Columns("TechName")
            Me.columnStartStop = MyBase.Columns("StartStop")
            Me.columnTime_Date = MyBase.Columns("Time_Date")
            Me.columnFooter = MyBase.Columns("Footer")
            Me.columnCompletionSignOff = MyBase.Columns("CompletionSignOff")
            Me.columnTechnicianSignOff = MyBase.Columns("TechnicianSignOff")
            Me.columnInspectionSignOff = MyBase.Columns("InspectionSignOff")
            Me.columnCompletionSignOffSig = MyBase.Columns("CompletionSignOffSig")
            Me.columnTechnicianSignOffSig = MyBase.Columns("TechnicianSignOffSig")
            Me.columnInspectionSignOffSig = MyBase.Columns("InspectionSignOffSig")
            Me.columnReturnToService = MyBase.Columns("ReturnToService")
            Me.columnStampImage = MyBase.Columns("StampImage")
        End Sub
        
    End Class
    
End Class
