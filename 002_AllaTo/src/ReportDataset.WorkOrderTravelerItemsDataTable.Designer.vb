Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property CompletionSignOffStampImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompletionSignOffStampImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TechnicianSignOffStampImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTechnicianSignOffStampImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InspectionSignOffStampImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInspectionSignOffStampImage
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkOrderTravelerItemsRow
            Get
                Return CType(Me.Rows(index),WorkOrderTravelerItemsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkOrderTravelerItemsRow(ByVal row As WorkOrderTravelerItemsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkOrderTravelerItemsRow( _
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
                    ByVal CompletionSignOffStampImage() As Byte,  _
                    ByVal TechnicianSignOffStampImage() As Byte,  _
                    ByVal InspectionSignOffStampImage() As Byte) As WorkOrderTravelerItemsRow
            Dim rowWorkOrderTravelerItemsRow As WorkOrderTravelerItemsRow = CType(Me.NewRow,WorkOrderTravelerItemsRow)
            Dim columnValuesArray() As Object = New Object() {WorkOrderTravelerNum, WorkOrderTravelerName, WOTotalHours, WOTotalCost, WOClosedTxt, WOComment, WODateCreated, WODateClosed, CustomerName, DueDate, UserDef1, UserDef2, UserDef3, UserDef4, AssemblyNum, AssemblyName, RevNum, ItemQty, ItemComment, OperationName, ProcessSignoffName, OperationEmployeeMemo, ProcessSignoffEmployeeMemo, ItemInfoBoxTxt1, CustomerMemo, SerialNum, LogoImage, NextService, CustomerOrderNum, WorkStatus, OperationComment, OperationItemNum, SignOffItemNum, CompanyName, CompanyStreet, CompanyCity, CompanyState, CompanyZip, CompanyPhone, CompanyFax, ItemInfoBoxTxt2, TechName, StartStop, Time_Date, Footer, CompletionSignOff, TechnicianSignOff, InspectionSignOff, CompletionSignOffSig, TechnicianSignOffSig, InspectionSignOffSig, ReturnToService, CompletionSignOffStampImage, TechnicianSignOffStampImage, InspectionSignOffStampImage}
            rowWorkOrderTravelerItemsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkOrderTravelerItemsRow)
            Return rowWorkOrderTravelerItemsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkOrderTravelerItemsDataTable = CType(MyBase.Clone,WorkOrderTravelerItemsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkOrderTravelerItemsDataTable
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
            Me.columnCompletionSignOffStampImage = MyBase.Columns("CompletionSignOffStampImage")
            Me.columnTechnicianSignOffStampImage = MyBase.Columns("TechnicianSignOffStampImage")
            Me.columnInspectionSignOffStampImage = MyBase.Columns("InspectionSignOffStampImage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnWorkOrderTravelerNum = New Global.System.Data.DataColumn("WorkOrderTravelerNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkOrderTravelerNum)
            Me.columnWorkOrderTravelerName = New Global.System.Data.DataColumn("WorkOrderTravelerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkOrderTravelerName)
            Me.columnWOTotalHours = New Global.System.Data.DataColumn("WOTotalHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOTotalHours)
            Me.columnWOTotalCost = New Global.System.Data.DataColumn("WOTotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOTotalCost)
            Me.columnWOClosedTxt = New Global.System.Data.DataColumn("WOClosedTxt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOClosedTxt)
            Me.columnWOComment = New Global.System.Data.DataColumn("WOComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOComment)
            Me.columnWODateCreated = New Global.System.Data.DataColumn("WODateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWODateCreated)
            Me.columnWODateClosed = New Global.System.Data.DataColumn("WODateClosed", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWODateClosed)
            Me.columnCustomerName = New Global.System.Data.DataColumn("CustomerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerName)
            Me.columnDueDate = New Global.System.Data.DataColumn("DueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDueDate)
            Me.columnUserDef1 = New Global.System.Data.DataColumn("UserDef1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserDef1)
            Me.columnUserDef2 = New Global.System.Data.DataColumn("UserDef2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserDef2)
            Me.columnUserDef3 = New Global.System.Data.DataColumn("UserDef3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserDef3)
            Me.columnUserDef4 = New Global.System.Data.DataColumn("UserDef4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserDef4)
            Me.columnAssemblyNum = New Global.System.Data.DataColumn("AssemblyNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNum)
            Me.columnAssemblyName = New Global.System.Data.DataColumn("AssemblyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyName)
            Me.columnRevNum = New Global.System.Data.DataColumn("RevNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevNum)
            Me.columnItemQty = New Global.System.Data.DataColumn("ItemQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemQty)
            Me.columnItemComment = New Global.System.Data.DataColumn("ItemComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemComment)
            Me.columnOperationName = New Global.System.Data.DataColumn("OperationName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationName)
            Me.columnProcessSignoffName = New Global.System.Data.DataColumn("ProcessSignoffName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessSignoffName)
            Me.columnOperationEmployeeMemo = New Global.System.Data.DataColumn("OperationEmployeeMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationEmployeeMemo)
            Me.columnProcessSignoffEmployeeMemo = New Global.System.Data.DataColumn("ProcessSignoffEmployeeMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessSignoffEmployeeMemo)
            Me.columnItemInfoBoxTxt1 = New Global.System.Data.DataColumn("ItemInfoBoxTxt1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemInfoBoxTxt1)
            Me.columnCustomerMemo = New Global.System.Data.DataColumn("CustomerMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerMemo)
            Me.columnSerialNum = New Global.System.Data.DataColumn("SerialNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNum)
            Me.columnLogoImage = New Global.System.Data.DataColumn("LogoImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogoImage)
            Me.columnNextService = New Global.System.Data.DataColumn("NextService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNextService)
            Me.columnCustomerOrderNum = New Global.System.Data.DataColumn("CustomerOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerOrderNum)
            Me.columnWorkStatus = New Global.System.Data.DataColumn("WorkStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkStatus)
            Me.columnOperationComment = New Global.System.Data.DataColumn("OperationComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationComment)
            Me.columnOperationItemNum = New Global.System.Data.DataColumn("OperationItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationItemNum)
            Me.columnSignOffItemNum = New Global.System.Data.DataColumn("SignOffItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignOffItemNum)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnCompanyStreet = New Global.System.Data.DataColumn("CompanyStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyStreet)
            Me.columnCompanyCity = New Global.System.Data.DataColumn("CompanyCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyCity)
            Me.columnCompanyState = New Global.System.Data.DataColumn("CompanyState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyState)
            Me.columnCompanyZip = New Global.System.Data.DataColumn("CompanyZip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyZip)
            Me.columnCompanyPhone = New Global.System.Data.DataColumn("CompanyPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyPhone)
            Me.columnCompanyFax = New Global.System.Data.DataColumn("CompanyFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyFax)
            Me.columnItemInfoBoxTxt2 = New Global.System.Data.DataColumn("ItemInfoBoxTxt2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemInfoBoxTxt2)
            Me.columnTechName = New Global.System.Data.DataColumn("TechName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTechName)
            Me.columnStartStop = New Global.System.Data.DataColumn("StartStop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartStop)
            Me.columnTime_Date = New Global.System.Data.DataColumn("Time_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime_Date)
            Me.columnFooter = New Global.System.Data.DataColumn("Footer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFooter)
            Me.columnCompletionSignOff = New Global.System.Data.DataColumn("CompletionSignOff", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompletionSignOff)
            Me.columnTechnicianSignOff = New Global.System.Data.DataColumn("TechnicianSignOff", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTechnicianSignOff)
            Me.columnInspectionSignOff = New Global.System.Data.DataColumn("InspectionSignOff", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInspectionSignOff)
            Me.columnCompletionSignOffSig = New Global.System.Data.DataColumn("CompletionSignOffSig", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompletionSignOffSig)
            Me.columnTechnicianSignOffSig = New Global.System.Data.DataColumn("TechnicianSignOffSig", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTechnicianSignOffSig)
            Me.columnInspectionSignOffSig = New Global.System.Data.DataColumn("InspectionSignOffSig", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInspectionSignOffSig)
            Me.columnReturnToService = New Global.System.Data.DataColumn("ReturnToService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnToService)
            Me.columnCompletionSignOffStampImage = New Global.System.Data.DataColumn("CompletionSignOffStampImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompletionSignOffStampImage)
            Me.columnTechnicianSignOffStampImage = New Global.System.Data.DataColumn("TechnicianSignOffStampImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTechnicianSignOffStampImage)
            Me.columnInspectionSignOffStampImage = New Global.System.Data.DataColumn("InspectionSignOffStampImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInspectionSignOffStampImage)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWorkOrderTravelerItemsRow() As WorkOrderTravelerItemsRow
            Return CType(Me.NewRow,WorkOrderTravelerItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WorkOrderTravelerItemsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WorkOrderTravelerItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WorkOrderTravelerItemsRowChangedEvent) Is Nothing) Then
                RaiseEvent WorkOrderTravelerItemsRowChanged(Me, New WorkOrderTravelerItemsRowChangeEvent(CType(e.Row,WorkOrderTravelerItemsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WorkOrderTravelerItemsRowChangingEvent) Is Nothing) Then
                RaiseEvent WorkOrderTravelerItemsRowChanging(Me, New WorkOrderTravelerItemsRowChangeEvent(CType(e.Row,WorkOrderTravelerItemsRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
