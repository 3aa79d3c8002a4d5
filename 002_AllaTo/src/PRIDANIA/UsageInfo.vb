' Reads work order data for part usage reports. Two date-range queries return closed or still-open
' work orders from the WorkOrder table, and another returns the items of work orders matching a
' number. One method reads a saved data set back from XML, and one gives an empty typed usage
' table. Each query builds its own OLE DB connection from ConnectionString3 and lets Fill open and
' close it, returning a new DataSet with one named table.
Imports System.Data.OleDb
Namespace PRIDANIA
Public Class UsageInfo
  
    Function CreateBlankDT() As DataTable
        Dim MyTable As DataTable
        ' Returns an empty instance of the typed PartUsageInfo table from ReportDataset.
        MyTable = New ReportDataset.PartUsageInfoDataTable
        Return MyTable

    End Function

    Function CheckClosedWorkOrderInfo(ByVal StartDateSearch As Date, ByVal EndDateSearch As Date) As DataSet
        Dim TempDataAdapter As OleDbDataAdapter
        Dim TempDataSet As DataSet
        Dim TempCommand1 As OleDbCommand
        Dim TempConnection As OleDbConnection

        TempDataAdapter = New OleDbDataAdapter
        TempDataSet = New DataSet
        TempConnection = New OleDbConnection(ConnectionString3)
        TempCommand1 = New OleDbCommand("WorkOrder", TempConnection)
        TempCommand1.Connection = TempConnection

        ' OLE DB binds the ? markers by position, so the start date must be added before the end
        ' date. BETWEEN includes both ends, and rows with no closing date never match.
        TempCommand1.CommandText = "SELECT * FROM WorkOrder" & " WHERE WODateClosed  Between ? And  ? Order By WorkOrderNum "
        TempCommand1.Parameters.Add("StartDateSearch", OleDbType.Date).Value = StartDateSearch
        TempCommand1.Parameters.Add("EndDateSearch", OleDbType.Date).Value = EndDateSearch
        TempDataAdapter.SelectCommand = TempCommand1
        TempDataSet.Clear()
        TempDataAdapter.Fill(TempDataSet, "WorkOrder")

        Return TempDataSet

    End Function

    Function CheckOpenWorkOrderInfo(ByVal StartDateSearch As Date, ByVal EndDateSearch As Date) As DataSet
        Dim TempDataAdapter As OleDbDataAdapter
        Dim TempDataSet As DataSet
        Dim TempCommand1 As OleDbCommand
        Dim TempConnection As OleDbConnection

        TempDataAdapter = New OleDbDataAdapter
        TempDataSet = New DataSet
        TempConnection = New OleDbConnection(ConnectionString3)
        TempCommand1 = New OleDbCommand("WorkOrder", TempConnection)
        TempCommand1.Connection = TempConnection

        ' Open means created within the inclusive range with WODateClosed still null.
        TempCommand1.CommandText = "SELECT * FROM WorkOrder" & " WHERE WODateCreated  Between ? And  ? AND WODateClosed IS NULL Order By WorkOrderNum "
        TempCommand1.Parameters.Add("StartDateSearch", OleDbType.Date).Value = StartDateSearch
        TempCommand1.Parameters.Add("EndDateSearch", OleDbType.Date).Value = EndDateSearch
        TempDataAdapter.SelectCommand = TempCommand1
        TempDataSet.Clear()
        TempDataAdapter.Fill(TempDataSet, "WorkOrder")

        Return TempDataSet

    End Function

    Function GetClosedWorkOrder(ByVal Path) As DataSet
        Dim MyDataSet As DataSet
        MyDataSet = New DataSet
        Dim Settings As New System.Xml.XmlReaderSettings
        ' DTDs are refused and no external resource is resolved, so a file containing a DOCTYPE
        ' makes the read throw.
        Settings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
        Settings.XmlResolver = Nothing
        Using Reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(Path, Settings)
            ' The tables and rows come from the file itself, so their names depend on what was
            ' written there.
            MyDataSet.ReadXml(Reader)
        End Using
        Return MyDataSet
    End Function

    Function GetWorkOrderItemsInfo(ByVal WorkOrderNum As String) As DataSet
        Dim TempDataAdapter As OleDbDataAdapter
        Dim TempDataSet As DataSet
        Dim TempCommand1 As OleDbCommand
        Dim TempConnection As OleDbConnection

        TempDataAdapter = New OleDbDataAdapter
        TempDataSet = New DataSet
        TempConnection = New OleDbConnection(ConnectionString3)
        TempCommand1 = New OleDbCommand("WorkOrderItems", TempConnection)
        TempCommand1.Connection = TempConnection
        TempCommand1.CommandText = "SELECT * FROM WorkOrderItems WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNum ;"
        ' A Nothing number becomes an empty string, which LIKE matches only against empty values;
        ' any % or _ in the value acts as a wildcard.
        TempCommand1.Parameters.Add("WorkOrderNum", OleDbType.VarWChar).Value = If(WorkOrderNum, "")
        TempDataAdapter.SelectCommand = TempCommand1
        TempDataSet.Clear()
        TempDataAdapter.Fill(TempDataSet, "WorkOrderItems")
        Return TempDataSet

    End Function

End Class
End Namespace
