' Checks whether a named employee or sales rep already exists in QuickBooks, and adds one when
' asked, using the caller's open QBFC6 session manager and its shared message set request. Every
' method clears that request, sets it to continue on error, appends one query or add request,
' sends it with DoRequests and returns a Boolean. Any exception is caught and turned into False.
' Queries load the response XML into a DataSet to read the status code, while adds read StatusCode
' from the first response directly.
Imports System.IO
Imports Interop
Imports AllaTo.General

Namespace PRIDANIA
Partial Public Class QuickBooksInfo
    Public Function CheckForEmployeeName(ByVal qbSessionManager As QBFC6.QBSessionManager, ByVal msgSetRequest As QBFC6.IMsgSetRequest, ByVal EmployeeName As String) As Boolean
        Dim oQBQueryResponseSet As QBFC6.IMsgSetResponse
        Dim oQBDataSet As New DataSet

        Try

            ' Clearing first drops requests left on the shared msgSetRequest by an earlier call,
            ' so only this query is sent.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = QBFC6.ENRqOnError.roeContinue

            Dim inventoryQueryRq As QBFC6.IEmployeeQuery
            inventoryQueryRq = msgSetRequest.AppendEmployeeQueryRq

            inventoryQueryRq.ORListQuery.FullNameList.Add(EmployeeName)

            oQBQueryResponseSet = qbSessionManager.DoRequests(msgSetRequest)

            ' VB's Or evaluates both sides, so a Nothing response set still touches ResponseList
            ' and ends in the Catch instead; the result is False either way.
            If oQBQueryResponseSet Is Nothing Or oQBQueryResponseSet.ResponseList Is Nothing Or oQBQueryResponseSet.ResponseList.Count <= 0 Then
                Return False
            End If

            Dim reader As New StringReader(oQBQueryResponseSet.ToXMLString)
            ' Auto mode infers tables from the XML, giving an EmployeeQueryRs table whose
            ' statusCode attribute becomes a column.
            oQBDataSet.ReadXml(reader, XmlReadMode.Auto)

            ' Only the first row is checked, and any nonzero code gives False, so True means
            ' QuickBooks reported success for this name.
            If oQBDataSet.Tables("EmployeeQueryRs").Rows(0)("statusCode") <> 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function
    Public Function AddEmployee(ByVal qbSessionManager As QBFC6.QBSessionManager, ByVal msgSetRequest As QBFC6.IMsgSetRequest, ByVal EmployeeName As String) As Boolean

        'insert them into the quickbooks system so they can be sales reps and vendors
        'grab the employee information from the system so we can fill out the employee record as much as possible
        Dim DB As New EmployeeInfo
        Dim Email As String = DB.GetEmailAddress(EmployeeName)

        ' Splits at the first space: "Ann Lee Smith" gives Pos 4, first name "Ann" and last name
        ' "Lee Smith". With no space, Pos is 0, the first name is empty and the last name is the
        ' whole name.
        Dim Pos As Integer = InStr(EmployeeName, " ")
        Dim FirstName As String = Left(EmployeeName, Math.Max(Pos - 1, 0))
        Dim LastName As String = Mid(EmployeeName, Pos + 1, Len(EmployeeName))

        Dim oQBResponseSet As QBFC6.IMsgSetResponse

        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = QBFC6.ENRqOnError.roeContinue
            Dim oEmployeeAdd As QBFC6.IEmployeeAdd

            'add the new Employee to quickbooks
            oEmployeeAdd = msgSetRequest.AppendEmployeeAddRq()
            ' Blank name parts and email are left unset rather than sent as empty values.
            If Len(Trim(FirstName)) > 0 Then oEmployeeAdd.FirstName.SetValue(FirstName)
            If Len(Trim(LastName)) > 0 Then oEmployeeAdd.LastName.SetValue(LastName)
            If Len(Trim(Email)) > 0 Then oEmployeeAdd.Email.SetValue(Email)
            oQBResponseSet = qbSessionManager.DoRequests(msgSetRequest)

            Dim oBToResponse As QBFC6.IResponse

            ' Only one request was appended, so the first response carries its status.
            oBToResponse = oQBResponseSet.ResponseList.GetAt(0)

            'check response status
            If oBToResponse.StatusCode <> 0 Then
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function
    Public Function CheckForSalesRep(ByVal qbSessionManager As QBFC6.QBSessionManager, ByVal msgSetRequest As QBFC6.IMsgSetRequest, ByVal EmployeeName As String) As Boolean
        Dim oQBQueryResponseSet As QBFC6.IMsgSetResponse
        Dim oQBDataSet As New DataSet

        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = QBFC6.ENRqOnError.roeContinue

            Dim inventoryQueryRq As QBFC6.ISalesRepQuery
            inventoryQueryRq = msgSetRequest.AppendSalesRepQueryRq

            inventoryQueryRq.ORListQuery.FullNameList.Add(EmployeeName)

            oQBQueryResponseSet = qbSessionManager.DoRequests(msgSetRequest)

            If oQBQueryResponseSet Is Nothing Or oQBQueryResponseSet.ResponseList Is Nothing Or oQBQueryResponseSet.ResponseList.Count <= 0 Then
                Return False
            End If

            Dim reader As New StringReader(oQBQueryResponseSet.ToXMLString)
            oQBDataSet.ReadXml(reader, XmlReadMode.Auto)

            ' As with employees, a nonzero status in the first SalesRepQueryRs row means the
            ' lookup did not succeed.
            If oQBDataSet.Tables("SalesRepQueryRs").Rows(0)("statusCode") <> 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function
    Public Function AddSalesRep(ByVal qbSessionManager As QBFC6.QBSessionManager, ByVal msgSetRequest As QBFC6.IMsgSetRequest, ByVal EmployeeName As String) As Boolean

        'insert them into the quickbooks system so they can be sales reps and vendors
        Dim Space As Integer = InStr(EmployeeName, " ")
        Dim MiddleInitial As String
        ' With no space, MiddleInitial stays Nothing, which the concatenation below treats as
        ' empty.
        Try
            'if there is a space, get the letter after the space
            If Space > 0 Then MiddleInitial = Mid(EmployeeName, Space + 1, 1)
        Catch ex As Exception

        End Try
        ' For "Ann Lee", FirstInitial is "A" and MiddleInitial is "L", so the initials become
        ' "AL". A single name such as "Ann" gives "A".
        Dim FirstInitial As String = Mid(EmployeeName, 1, 1)

        Dim oQBResponseSet As QBFC6.IMsgSetResponse

        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = QBFC6.ENRqOnError.roeContinue
            Dim oSalesRepAdd As QBFC6.ISalesRepAdd
            oSalesRepAdd = msgSetRequest.AppendSalesRepAddRq()
            ' The rep is linked to an entity by its full name, so the add succeeds only when
            ' QuickBooks already holds an entity with that name.
            oSalesRepAdd.SalesRepEntityRef.FullName.SetValue(EmployeeName)
            oSalesRepAdd.Initial.SetValue(FirstInitial & MiddleInitial)
            oQBResponseSet = qbSessionManager.DoRequests(msgSetRequest)

            Dim oBToResponse As QBFC6.IResponse
            ' Only one add request was appended, so the first response holds the result.
            oBToResponse = oQBResponseSet.ResponseList.GetAt(0)

            'check response status
            If oBToResponse.StatusCode <> 0 Then
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function
End Class
End Namespace
