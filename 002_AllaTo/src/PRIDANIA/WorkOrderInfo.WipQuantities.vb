Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.Win32

Namespace PRIDANIA
Partial Public Class WorkOrderInfo

    ''' <summary>
    ''' Returns one row per distinct ChildPartNum, with QtyInWIP summed across all work orders, plus
    ''' stock, description, cost and work station columns. IncludeZeroWip also takes rows whose
    ''' QtyInWIP is not above zero. The progress bar advances per part, and CancelFlag is checked
    ''' before each part.
    ''' </summary>
    Public Function GetAllQtyInWip(ByVal IncludeUnitCost As Boolean, ByVal IncludeZeroWip As Boolean, ByVal WarehouseNum As String, ByRef PB As System.Windows.Forms.ProgressBar) As DataSet

        Dim MySqlCmd As OleDbCommand
        Dim MyDistinctDataSet As DataSet
        Dim MyRows() As DataRow
        Dim MyrowsU() As DataRow
        Dim MyInventoryInfo As New InventoryInfo
        Dim NewDataSet2 As DataSet
        Dim MyWorkOrderConnect As OleDbConnection
        Dim MyPurchaseInfo As New PurchaseInfo
        Dim I As Integer
        Dim j As Integer
        ' These loads are paired with the Clear calls on the cancel and normal exits, and
        ' GetLastItemCost1 is only called between them.
        MyPurchaseInfo.GetAllInventoryNumIssuedInfo()
        MyPurchaseInfo.GetALLPurchaseCostInfo()

        Dim MyPartDescription As String = ""
        Dim MyManfPartNum As String
        Dim MyWipQty As Integer
        Dim MyInventoryQty As Integer
        Dim MyUnitCost As Single
        Dim MyTotalCost As Single
        Dim MyItemWorkStation As String
        Dim MyDateItemIssuedToWIP As String

        Dim MyKeyFields As String
        Dim MyStrSearch As String
        Dim MyserialNumbers As String
        ' the DataAdapter object acts as a bridge between the Parts Tables
        ' in Access and the DataSet object
        Dim MyDataAdapter As New OleDbDataAdapter
        ' the DataSet object stores the table rows that we've requested
        ' so that the program can work with them. It is also the object
        ' that we will update.
        Dim NewDataSet As New DataSet

        ' create connection to the work order database
        MyWorkOrderConnect = New OleDbConnection(ConnectionString2)
        ' tell the data adapter where to find its commands
        ' requests data from WorkOrderParts table in Access
        MySqlCmd = New OleDbCommand("WorkOrderParts", MyWorkOrderConnect)

        MyManfPartNum = ""

        MySqlCmd.Connection = MyWorkOrderConnect
        If IncludeZeroWip = True Then
            MySqlCmd.CommandText = "SELECT *  " & _
                                   "FROM WorkOrderParts  " & _
                                   "ORDER BY WorkOrderNum , AssemblyNumber ;"
        Else
            MySqlCmd.CommandText = "SELECT *  " & _
                                   "FROM WorkOrderParts " & _
                                   "WHERE QtyInWIP  > 0  " & _
                                   "ORDER BY WorkOrderNum , AssemblyNumber  ;"
        End If

        MyDataAdapter.SelectCommand = MySqlCmd

        ' clear all rows from table for a fresh start
        NewDataSet.Clear()
        ' go after rows and put in DataSet table called WorkOrderParts
        MyDataAdapter.Fill(NewDataSet, "WorkOrderParts")

        ' With no rows the set is returned before the extra columns are added, so callers get only
        ' the stored WorkOrderParts columns.
        If NewDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then
            Return NewDataSet
        End If

        ' STEP 3: Add any columns to this table that you are going to fill with other information
        '         from other commands.
        NewDataSet2 = MyInventoryInfo.GetALLStockNum_ManfPartNum_PartDescriptionInfo()

        NewDataSet.Tables("WorkOrderParts").Columns.Add("CurrentQtyInInv", System.Type.GetType("System.Int32"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", System.Type.GetType("System.String"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("ManfPartNum", System.Type.GetType("System.String"))

        NewDataSet.Tables("WorkOrderParts").Columns.Add("TotalCost", System.Type.GetType("System.Double"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", System.Type.GetType("System.DateTime"))

        ' Get one row per distinct part number, then process each part
        MyDistinctDataSet = SelectDistinct(NewDataSet.Tables("WorkOrderParts"), "WorkOrderParts", New String() {"ChildPartNum"})

        PB.Maximum = MyDistinctDataSet.Tables("WorkOrderParts").Rows.Count
        PB.Visible = True
        For I = 1 To MyDistinctDataSet.Tables("WorkOrderParts").Rows.Count
            ' On cancel the distinct set is returned as it stands. Parts already processed carry
            ' totals and later rows are untouched. AcceptChanges is not called, so edited rows
            ' remain Modified.
            If CancelFlag = True Then
                ' Clean up then exit.
                MyPurchaseInfo.ClearAllInventoryNumIssuedInfo()
                MyPurchaseInfo.ClearALLPurchaseCostInfo()
                Return MyDistinctDataSet
            End If
            MyKeyFields = "ChildPartNum"
            ' Pop the progressbar
            PB.Value = I
            ' Search row using KeyFields
            MyStrSearch = "ChildPartNum = '" & Replace(Convert.ToString(MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ChildPartNum")), "'", "''") & "'"
            ' The = comparison here matches the part exactly.
            MyRows = NewDataSet.Tables("WorkOrderParts").Select(MyStrSearch, MyKeyFields)
            MyWipQty = 0
            MyserialNumbers = ""
            MyItemWorkStation = ""
            MyDateItemIssuedToWIP = ""

            ' QtyInWIP from every row of this part is summed across work orders and assemblies;
            ' rows with 3 and 4 give 7. Work stations from those rows are joined with no
            ' separator.
            For J = 0 To MyRows.GetUpperBound(0)
                If Not CheckNull(MyRows(J).Item("QtyInWIP")) Then
                    MyWipQty = MyWipQty + MyRows(J).Item("QtyInWIP")
                End If
                ' Add work station
                MyItemWorkStation = MyItemWorkStation & GetWorkOrderItemWorkStation(MyRows(J).Item("WorkOrderNum"), MyRows(J).Item("AssemblyNumber"), MyDateItemIssuedToWIP)
                ' Add serial numbers
                If Not CheckNull(MyRows(J).Item("SerialNumber")) Then
                    ' Each non-null serial number is followed by a colon, so serials S1 and S2
                    ' give "S1:S2:". The field is an empty string when there are none.
                    MyserialNumbers = MyserialNumbers + MyRows(J).Item("SerialNumber") + ":"
                End If
            Next J

            ' we'll do a find to return a collection of rows that match
            MyKeyFields = "StockNum"
            ' Search row using KeyFields
            MyStrSearch = "StockNum = '" & Replace(Convert.ToString(MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ChildPartNum")), "'", "''") & "'"
            ' Only the first inventory row found is used.
            MyrowsU = NewDataSet2.Tables("Inventory").Select(MyStrSearch, MyKeyFields)
            MyPartDescription = ""
            MyManfPartNum = ""
            MyInventoryQty = 0

            If MyrowsU.GetUpperBound(0) > -1 Then
                If Not CheckNull(MyrowsU(0).Item("PartDescription")) Then
                    MyPartDescription = MyrowsU(0).Item("PartDescription")
                Else
                    MyPartDescription = ""
                End If
                If Not CheckNull(MyrowsU(0).Item("ManfPartNum")) Then
                    MyManfPartNum = MyrowsU(0).Item("ManfPartNum")
                Else
                    MyManfPartNum = ""
                End If
                MyInventoryQty = MyrowsU(0).Item("QtyInStock")
            End If

            If IncludeUnitCost = True Then
                MyUnitCost = MyPurchaseInfo.GetLastItemCost1(MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ChildPartNum"))
                ' Cost uses the summed WIP quantity: a unit cost of 2.50 with 7 in WIP gives
                ' 17.50. With IncludeUnitCost off, both values are stored as 0.
                MyTotalCost = MyUnitCost * MyWipQty
            Else
                MyUnitCost = 0
                MyTotalCost = 0
            End If

            ' If UseMultiWarehouses is set then get total QtyInStock from QtyByWarehouse table
            If MultiWarehouseFlag = 1 Then
                ' This replaces the QtyInStock read from the inventory set with the quantity for
                ' WarehouseNum. It runs whether or not an inventory row matched.
                MyInventoryQty = MyInventoryInfo.GetQtyInStock(MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ChildPartNum"), WarehouseNum)
            End If

            ' Edit the part row to update quantities, costs, descriptions and DateItemIssuedToWIP:
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).BeginEdit()

            ' The date column stays DBNull unless some date text was gathered. A non-blank string
            ' is converted to DateTime when stored in the column.
            If Len(Trim(MyDateItemIssuedToWIP)) > 0 Then
                MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("DateItemIssuedToWIP") = MyDateItemIssuedToWIP
            End If
            ' Add in Item work Station if possible
            If Len(Trim(MyItemWorkStation)) > 0 Then
                MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ItemWorkStation") = MyItemWorkStation
            End If
            ' Update serial numbers
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("SerialNumber") = MyserialNumbers
            ' Update unit costs
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("PartUnitCost") = MyUnitCost
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("TotalCost") = MyTotalCost
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("QtyInWIP") = MyWipQty
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("CurrentQtyInInv") = MyInventoryQty
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("PartDescription") = MyPartDescription
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ManfPartNum") = MyManfPartNum
            MyDistinctDataSet.Tables("WorkOrderParts").Rows(I - 1).EndEdit()
            ' Lets the form repaint the bar and handle input between parts. CancelFlag is checked
            ' at the start of the next pass.
            Application.DoEvents()
        Next I

        ' Marks every edited row Unchanged, so the returned set holds no pending changes for a
        ' data adapter.
        MyDistinctDataSet.AcceptChanges()
        ' Cleanup
        MyPurchaseInfo.ClearAllInventoryNumIssuedInfo()
        MyPurchaseInfo.ClearALLPurchaseCostInfo()

        Return MyDistinctDataSet

    End Function

    ''' <summary>
    ''' Unlike GetAllQtyInWip, this keeps one row per work order part row, with no grouping by part.
    ''' SearchWhat picks the column StockNum is matched against, and "ALL" ignores StockNum.
    ''' </summary>
    Public Function GetSingleStockNumQtyInWip(ByVal StockNum As String, ByVal IncludeUnitCost As Boolean, ByVal IncludeZeroWip As Boolean, ByVal WarehouseNum As String, ByRef PB As System.Windows.Forms.ProgressBar, ByVal SearchWhat As String) As DataSet

        Dim MySqlCmd As OleDbCommand
        Dim MyrowsU() As DataRow
        Dim MyInventoryInfo As New InventoryInfo
        Dim NewDataSet2 As DataSet
        Dim MyWorkOrderConnect As OleDbConnection
        Dim MyPurchaseInfo As New PurchaseInfo
        Dim I As Integer
        MyPurchaseInfo.GetAllInventoryNumIssuedInfo()
        MyPurchaseInfo.GetALLPurchaseCostInfo()

        Dim MyPartDescription As String = ""
        Dim MyManfPartNum As String
        Dim MyWipQty As Integer
        Dim MyInventoryQty As Integer
        Dim MyUnitCost As Single
        Dim MyTotalCost As Single
        Dim MyItemWorkStation As String
        Dim MyDateItemIssuedToWIP As String

        Dim MyKeyFields As String
        Dim MyStrSearch As String

        ' the DataAdapter object acts as a bridge between the Parts Tables
        ' in Access and the DataSet object
        Dim MyDataAdapter As New OleDbDataAdapter
        ' the DataSet object stores the table rows that we've requested
        ' so that the program can work with them. It is also the object
        ' that we will update.
        Dim NewDataSet As New DataSet

        ' create connection to the work order database
        MyWorkOrderConnect = New OleDbConnection(ConnectionString2)
        ' tell the data adapter where to find its commands
        ' requests data from WorkOrderParts table in Access
        MySqlCmd = New OleDbCommand("WorkOrderParts", MyWorkOrderConnect)

        MyManfPartNum = ""
        MyDateItemIssuedToWIP = ""
        ' Appending "" turns a Nothing argument into an empty string before it is bound.
        Dim MyStockNumSearch As String = StockNum & ""

        MySqlCmd.Connection = MyWorkOrderConnect
        ' Any SearchWhat other than "StockNum", "WorkOrderNum" or "ALL" leaves the command text
        ' set by the constructor.
        If SearchWhat = "StockNum" Then
            If IncludeZeroWip = True Then
                MySqlCmd.CommandText = "SELECT *  " & _
                                           "FROM WorkOrderParts " & _
                                           "WHERE ChildPartNum LIKE ? " & _
                                           "ORDER BY WorkOrderNum , AssemblyNumber  "
            Else
                MySqlCmd.CommandText = "SELECT *  " & _
                                       "FROM WorkOrderParts " & _
                                       "WHERE ChildPartNum LIKE ? " & _
                                       "AND QtyInWIP  > 0  " & _
                                       "ORDER BY WorkOrderNum , AssemblyNumber  "
            End If
            ' OleDb ignores the parameter name and binds by position to the single ? marker. The
            ' value is used as a LIKE pattern, so it matches exactly unless it contains wildcards.
            MySqlCmd.Parameters.AddWithValue("@StockNum", MyStockNumSearch)
        End If
        If SearchWhat = "WorkOrderNum" Then
            If IncludeZeroWip = True Then
                MySqlCmd.CommandText = "SELECT *  " & _
                                            "FROM WorkOrderParts " & _
                                            "WHERE WorkOrderNum LIKE ? " & _
                                            "ORDER BY WorkOrderNum , AssemblyNumber "
            Else
                MySqlCmd.CommandText = "SELECT *  " & _
                                       "FROM WorkOrderParts " & _
                                       "WHERE WorkOrderNum LIKE ? " & _
                                       "AND QtyInWIP  > 0  " & _
                                       "ORDER BY WorkOrderNum , AssemblyNumber "
            End If
            MySqlCmd.Parameters.AddWithValue("@WorkOrderNum", MyStockNumSearch)
        End If
        If SearchWhat = "ALL" Then
            If IncludeZeroWip = True Then
                MySqlCmd.CommandText = "SELECT *  " & _
                                            "FROM WorkOrderParts " & _
                                            "ORDER BY WorkOrderNum , AssemblyNumber "
            Else
                MySqlCmd.CommandText = "SELECT *  " & _
                                       "FROM WorkOrderParts " & _
                                       "WHERE  QtyInWIP  > 0  " & _
                                       "ORDER BY WorkOrderNum , AssemblyNumber "
            End If
        End If

        MyDataAdapter.SelectCommand = MySqlCmd

        ' clear all rows from table for a fresh start
        NewDataSet.Clear()
        ' go after rows and put in DataSet table called WorkOrderParts
        MyDataAdapter.Fill(NewDataSet, "WorkOrderParts")

        If NewDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then
            Return NewDataSet
        End If

        ' STEP 3: Add any columns to this table that you are going to fill with other information
        '         from other commands.
        NewDataSet2 = MyInventoryInfo.GetALLStockNum_ManfPartNum_PartDescriptionInfo()


        NewDataSet.Tables("WorkOrderParts").Columns.Add("CurrentQtyInInv", System.Type.GetType("System.Int32"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", System.Type.GetType("System.String"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("ManfPartNum", System.Type.GetType("System.String"))

        NewDataSet.Tables("WorkOrderParts").Columns.Add("TotalCost", System.Type.GetType("System.Double"))
        NewDataSet.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", System.Type.GetType("System.DateTime"))

        PB.Maximum = NewDataSet.Tables("WorkOrderParts").Rows.Count
        PB.Visible = True

        For I = 1 To NewDataSet.Tables("WorkOrderParts").Rows.Count
            If CancelFlag = True Then
                ' Clean up then exit.
                MyPurchaseInfo.ClearAllInventoryNumIssuedInfo()
                MyPurchaseInfo.ClearALLPurchaseCostInfo()
                ' Returns the rows processed so far. Later rows lack the added values, and
                ' AcceptChanges is not called.
                Return NewDataSet
            End If

            ' Pop the progressbar
            PB.Value = I
            ' we'll do a find to return a collection of rows that match
            MyKeyFields = "StockNum"
            ' Search row using KeyFields
            MyStrSearch = "StockNum = '" & Replace(Convert.ToString(NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ChildPartNum")), "'", "''") & "'"
            MyrowsU = NewDataSet2.Tables("Inventory").Select(MyStrSearch, MyKeyFields)
            MyPartDescription = ""
            MyManfPartNum = ""
            MyInventoryQty = 0

            If MyrowsU.GetUpperBound(0) > -1 Then
                If Not CheckNull(MyrowsU(0).Item("PartDescription")) Then
                    MyPartDescription = MyrowsU(0).Item("PartDescription")
                Else
                    MyPartDescription = ""
                End If
                If Not CheckNull(MyrowsU(0).Item("ManfPartNum")) Then
                    MyManfPartNum = MyrowsU(0).Item("ManfPartNum")
                Else
                    MyManfPartNum = ""
                End If
                MyInventoryQty = MyrowsU(0).Item("QtyInStock")
            End If

            ' Quantity of this part row that is in WIP
            If Not CheckNull(NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("QtyInWIP")) Then
                ' Each row reports its own WIP quantity. A null is treated as 0, so that row's
                ' total cost comes out 0.
                MyWipQty = NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("QtyInWIP")
            Else
                MyWipQty = 0
            End If

            If IncludeUnitCost = True Then
                MyUnitCost = MyPurchaseInfo.GetLastItemCost1(NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ChildPartNum"))
                MyTotalCost = MyUnitCost * MyWipQty
            Else
                MyUnitCost = 0
                MyTotalCost = 0
            End If
            ' If UseMultiWarehouses is set then get total QtyInStock from QtyByWarehouse table
            If MultiWarehouseFlag = 1 Then
                MyInventoryQty = MyInventoryInfo.GetQtyInStock(NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ChildPartNum"), WarehouseNum)
            End If
            ' The work station comes from this row's work order and assembly, and is stored even
            ' when blank.
            MyItemWorkStation = GetWorkOrderItemWorkStation(NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("WorkOrderNum"), NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("AssemblyNumber"), MyDateItemIssuedToWIP)
            ' Edit the part row to update work station, costs, descriptions and DateItemIssuedToWIP:
            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).BeginEdit()
            If Len(Trim(MyDateItemIssuedToWIP)) > 0 Then
                NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("DateItemIssuedToWIP") = MyDateItemIssuedToWIP
            End If
            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ItemWorkStation") = MyItemWorkStation
            ' Update unit costs
            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("PartUnitCost") = MyUnitCost
            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("TotalCost") = MyTotalCost

            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("PartDescription") = MyPartDescription
            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("ManfPartNum") = MyManfPartNum
            ' Update Current QtyInInv
            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("CurrentQtyInInv") = MyInventoryQty
            NewDataSet.Tables("WorkOrderParts").Rows(I - 1).EndEdit()
            Application.DoEvents()
        Next I

        ' Marks the edited rows Unchanged before the set is returned.
        NewDataSet.AcceptChanges()
        ' Cleanup
        MyPurchaseInfo.ClearAllInventoryNumIssuedInfo()
        MyPurchaseInfo.ClearALLPurchaseCostInfo()

        Return NewDataSet

    End Function

    ''' <summary>
    ''' Builds one row per work order part that is in WIP on a work order item whose
    ''' DateItemIssuedToWIP falls between Date1 and Date2. Rows are added in item order, and each
    ''' part receives its item's issue date.
    ''' </summary>
    Public Function GetQtyInWipDateRange(ByVal Date1 As String, ByVal Date2 As String, ByVal IncludeUnitCost As Boolean, ByVal IncludeZeroWip As Boolean, ByVal WarehouseNum As String, ByRef PB As System.Windows.Forms.ProgressBar) As DataSet

        ' Search WorkOrderItems table for workorders with start dates issued to wip between Date1 and Date2

        Dim MySqlCmd As OleDbCommand
        Dim MySqlCmd2 As OleDbCommand
        Dim MySqlCmd3 As OleDbCommand
        Dim str1 As String
        Dim MyrowsU() As DataRow
        Dim str2 As String
        Dim MyInventoryInfo As New InventoryInfo
        Dim NewDataSetInventory As DataSet
        Dim MyWorkOrderItemsConnect As OleDbConnection
        Dim MyWorkOrderConnect As OleDbConnection
        Dim MyWorkOrderConnect2 As OleDbConnection
        Dim MyDataRow As DataRow
        Dim MyPurchaseInfo As New PurchaseInfo
        Dim I As Integer
        Dim j As Integer
        MyPurchaseInfo.GetAllInventoryNumIssuedInfo()
        MyPurchaseInfo.GetALLPurchaseCostInfo()

        Dim MyPartDescription As String = ""
        Dim MyManfPartNum As String = ""
        Dim MyInventoryQty As Integer
        Dim MyUnitCost As Single
        Dim MyTotalCost As Single
        Dim MyItemWorkStation As String
        Dim MyDateItemIssuedToWIP As String
        Dim MyrowsWorkOrderParts As DataRowCollection
        Dim MyKeyFields1 As String
        Dim MyStrSearch1 As String

        ' the DataAdapter object acts as a bridge between the Parts Tables
        ' in Access and the DataSet object
        Dim MyDataAdapter As New OleDbDataAdapter

        ' the DataSet object stores the table rows that we've requested
        ' so that the program can work with them. It is also the object
        ' that we will update.
        Dim NewDataSet As New DataSet

        ' create connection to the work order items database
        MyWorkOrderItemsConnect = New OleDbConnection(ConnectionString3)

        ' tell the data adapter where to find its commands
        ' requests data from WorkOrderItems table in Access
        MySqlCmd = New OleDbCommand("WorkOrderItems", MyWorkOrderItemsConnect)

        Dim MyDataAdapter2 As New OleDbDataAdapter
        Dim NewDataSet2 As New DataSet
        MyWorkOrderConnect = New OleDbConnection(ConnectionString2)
        MySqlCmd2 = New OleDbCommand("WorkOrderParts", MyWorkOrderConnect)

        Dim MyDataAdapter3 As New OleDbDataAdapter
        Dim NewDataSet3 As New DataSet
        MyWorkOrderConnect2 = New OleDbConnection(ConnectionString2)
        MySqlCmd3 = New OleDbCommand("WorkOrderParts", MyWorkOrderConnect2)

        MySqlCmd2.Connection = MyWorkOrderConnect
        str1 = "'------------------'"
        ' NewDataSet2 becomes this method's result table. This fill gives it the WorkOrderParts
        ' columns. Any stored row whose ChildPartNum matches the literal in str1 is loaded too and
        ' stays in the result.
        MySqlCmd2.CommandText = "SELECT *  " & _
                               "FROM WorkOrderParts " & _
                               "WHERE ChildPartNum LIKE " & str1
        MyDataAdapter2.SelectCommand = MySqlCmd2
        NewDataSet2.Clear()
        MyDataAdapter2.Fill(NewDataSet2, "WorkOrderParts")


        NewDataSet2.Tables("WorkOrderParts").Columns.Add("CurrentQtyInInv", System.Type.GetType("System.Int32"))
        NewDataSet2.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", System.Type.GetType("System.String"))
        NewDataSet2.Tables("WorkOrderParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        NewDataSet2.Tables("WorkOrderParts").Columns.Add("ManfPartNum", System.Type.GetType("System.String"))

        NewDataSet2.Tables("WorkOrderParts").Columns.Add("TotalCost", System.Type.GetType("System.Double"))
        NewDataSet2.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", System.Type.GetType("System.DateTime"))

        MySqlCmd.Connection = MyWorkOrderItemsConnect
        ' BETWEEN includes both ends. Date1 and Date2 are bound as strings, so how they are read
        ' as dates is left to the provider.
        MySqlCmd.CommandText = "SELECT * FROM WorkOrderItems " & _
                            " WHERE DateItemIssuedToWIP IS NOT NULL AND " & _
                            " DateItemIssuedToWIP BETWEEN ? AND ? " & _
                            "ORDER BY  WorkOrderNum ;"
        MySqlCmd.Parameters.Clear()
        MySqlCmd.Parameters.AddWithValue("@Date1", Date1)
        MySqlCmd.Parameters.AddWithValue("@Date2", Date2)
        MyDataAdapter.SelectCommand = MySqlCmd
        ' clear all rows from table for a fresh start
        NewDataSet.Clear()
        ' go after rows and put in DataSet table called WorkOrderItems
        MyDataAdapter.Fill(NewDataSet, "WorkOrderItems")

        ' Unlike the other two reports, this empty result already has the added columns, because
        ' NewDataSet2 was extended before the date query ran.
        If NewDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            Return NewDataSet2
        End If

        NewDataSetInventory = MyInventoryInfo.GetALLStockNum_ManfPartNum_PartDescriptionInfo()
        MyrowsWorkOrderParts = NewDataSet2.Tables("WorkOrderParts").Rows

        ' The bar counts work order items, not part rows, since one item can add several parts.
        PB.Maximum = NewDataSet.Tables("WorkOrderItems").Rows.Count
        PB.Visible = True

        For I = 1 To NewDataSet.Tables("WorkOrderItems").Rows.Count
            If CancelFlag = True Then
                ' Clean up then exit.
                MyPurchaseInfo.ClearAllInventoryNumIssuedInfo()
                MyPurchaseInfo.ClearALLPurchaseCostInfo()
                ' On cancel the rows added so far are returned, still in the Added state.
                Return NewDataSet2
            End If

            ' Pop the progressbar
            PB.Value = I

            str1 = "" & NewDataSet.Tables("WorkOrderItems").Rows(I - 1).Item("WorkOrderNum")
            str2 = "" & NewDataSet.Tables("WorkOrderItems").Rows(I - 1).Item("AssemblyNum")

            If Not CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(I - 1).Item("ItemWorkStation")) Then
                MyItemWorkStation = NewDataSet.Tables("WorkOrderItems").Rows(I - 1).Item("ItemWorkStation")
            Else
                MyItemWorkStation = ""
            End If

            If Not CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(I - 1).Item("DateItemIssuedToWIP")) Then
                MyDateItemIssuedToWIP = NewDataSet.Tables("WorkOrderItems").Rows(I - 1).Item("DateItemIssuedToWIP")
            Else
                MyDateItemIssuedToWIP = ""
            End If
            MySqlCmd3.Connection = MyWorkOrderConnect2
            ' Only parts with QtyInWIP above zero are taken for each item. The two ? markers bind
            ' in the order the parameters are added below.
            MySqlCmd3.CommandText = "SELECT *  " & _
                                  "FROM WorkOrderParts " & _
                                  "WHERE WorkOrderNum LIKE ? " & _
                                  "AND AssemblyNumber LIKE ? " & _
                                  "AND QtyInWIP  > 0  " & _
                                  "ORDER BY ChildPartNum , AssemblyNumber "
            ' OleDb binds ? markers by position, not by name. The old pair is removed so the list
            ' holds exactly the two values for the two markers, instead of growing by two each
            ' pass.
            MySqlCmd3.Parameters.Clear()
            MySqlCmd3.Parameters.AddWithValue("@WorkOrderNum", str1)
            MySqlCmd3.Parameters.AddWithValue("@AssemblyNumber", str2)
            MyDataAdapter3.SelectCommand = MySqlCmd3
            ' Fill appends to an existing table, so the previous item's parts are cleared first.
            ' Without this they would be copied again for every later item.
            NewDataSet3.Clear()
            MyDataAdapter3.Fill(NewDataSet3, "WorkOrderParts")
            For j = 1 To NewDataSet3.Tables("WorkOrderParts").Rows.Count
                MyDataRow = NewDataSet2.Tables("WorkOrderParts").NewRow
                MyDataRow.Item("WorkOrderNum") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("WorkOrderNum")
                MyDataRow.Item("AssemblyNumber") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("AssemblyNumber")
                MyDataRow.Item("ChildPartNum") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("ChildPartNum")
                MyDataRow.Item("QtyRequired") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("QtyRequired")
                MyDataRow.Item("AssyQty") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("AssyQty")
                MyDataRow.Item("QtyInWIP") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("QtyInWIP")
                If Not CheckNull(NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("RevNum")) Then
                    MyDataRow.Item("RevNum") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("RevNum")
                End If
                MyDataRow.Item("ItemNumber") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("ItemNumber")
                If Not CheckNull(NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("RefDes")) Then
                    MyDataRow.Item("RefDes") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("RefDes")
                End If
                If Not CheckNull(NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("Units")) Then
                    MyDataRow.Item("Units") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("Units")
                End If
                ' This value is replaced by the last item cost set further down.
                MyDataRow.Item("PartUnitCost") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("PartUnitCost")
                MyDataRow.Item("AutoNumber") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("AutoNumber")
                If Not CheckNull(NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("SerialNumber")) Then
                    MyDataRow.Item("SerialNumber") = NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("SerialNumber")
                End If
                ' we'll do a find to return a collection of rows that match
                MyKeyFields1 = "StockNum"
                ' Search row using KeyFields
                MyStrSearch1 = "StockNum = '" & Replace(Convert.ToString(NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("ChildPartNum")), "'", "''") & "'"
                MyrowsU = NewDataSetInventory.Tables("Inventory").Select(MyStrSearch1, MyKeyFields1)
                MyPartDescription = ""
                MyManfPartNum = ""
                MyInventoryQty = 0

                If MyrowsU.GetUpperBound(0) > -1 Then
                    If Not CheckNull(MyrowsU(0).Item("PartDescription")) Then
                        MyPartDescription = MyrowsU(0).Item("PartDescription")
                    Else
                        MyPartDescription = ""
                    End If
                    If Not CheckNull(MyrowsU(0).Item("ManfPartNum")) Then
                        MyManfPartNum = MyrowsU(0).Item("ManfPartNum")
                    Else
                        MyManfPartNum = ""
                    End If
                    MyInventoryQty = MyrowsU(0).Item("QtyInStock")
                End If
                ' If UseMultiWarehouses is set then get total QtyInStock from QtyByWarehouse table
                If MultiWarehouseFlag = 1 Then
                    MyInventoryQty = MyInventoryInfo.GetQtyInStock(NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("ChildPartNum"), WarehouseNum)
                End If
                MyDataRow.Item("CurrentQtyInInv") = MyInventoryQty

                MyUnitCost = MyPurchaseInfo.GetLastItemCost1(NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("ChildPartNum"))
                ' Total cost is that unit cost times this row's QtyInWIP; 1.20 with 5 in WIP gives
                ' 6.00.
                MyTotalCost = MyUnitCost * NewDataSet3.Tables("WorkOrderParts").Rows(j - 1).Item("QtyInWIP")
                MyDataRow.Item("PartUnitCost") = MyUnitCost
                MyDataRow.Item("TotalCost") = MyTotalCost
                MyDataRow.Item("PartDescription") = MyPartDescription
                MyDataRow.Item("ManfPartNum") = MyManfPartNum

                If Len(Trim(MyDateItemIssuedToWIP)) > 0 Then
                    MyDataRow.Item("DateItemIssuedToWIP") = MyDateItemIssuedToWIP
                End If
                ' The new row joins NewDataSet2 in the Added state until AcceptChanges below.
                MyrowsWorkOrderParts.Add(MyDataRow)
            Next j
        Next I

        ' Leaves every added row Unchanged in the returned set.
        NewDataSet2.AcceptChanges()
        ' Cleanup
        MyPurchaseInfo.ClearAllInventoryNumIssuedInfo()
        MyPurchaseInfo.ClearALLPurchaseCostInfo()

        Return NewDataSet2
    End Function

    ''' <summary>
    ''' Returns the total QtyInWIP of one part across all work order rows that have stock in WIP.
    ''' Rows with 2 and 5 give 7, and no match gives 0. StockNum is a LIKE pattern, so wildcards
    ''' widen the match.
    ''' </summary>
    Public Function GetInventoryQtyInWip(ByVal StockNum As String) As Integer

        Dim MySqlCmd As OleDbCommand
        Dim MyStockNumSearch As String
        Dim MyWorkOrderConnect As OleDbConnection
        Dim MyQtyInWip As Integer
        Dim I As Integer
        ' the DataAdapter object acts as a bridge between the Parts Tables
        ' in Access and the DataSet object
        Dim MyDataAdapter As New OleDbDataAdapter
        ' the DataSet object stores the table rows that we've requested
        ' so that the program can work with them. It is also the object
        ' that we will update.
        Dim NewDataSet As New DataSet

        ' create connection to the work order database
        MyWorkOrderConnect = New OleDbConnection(ConnectionString2)
        ' tell the data adapter where to find its commands
        ' requests data from WorkOrderParts table in Access
        MySqlCmd = New OleDbCommand("WorkOrderParts", MyWorkOrderConnect)

        ' A Nothing argument becomes an empty string here.
        MyStockNumSearch = StockNum & ""
        MySqlCmd.Connection = MyWorkOrderConnect
        MySqlCmd.CommandText = "SELECT *  " & _
                               "FROM WorkOrderParts " & _
                               "WHERE ChildPartNum LIKE ? " & _
                               "AND QtyInWIP  > 0  " & _
                               "ORDER BY WorkOrderNum , AssemblyNumber  "
        MySqlCmd.Parameters.AddWithValue("@StockNum", MyStockNumSearch)
        MyDataAdapter.SelectCommand = MySqlCmd
        ' clear all rows from table for a fresh start
        NewDataSet.Clear()
        ' go after rows and put in DataSet table called WorkOrderParts
        MyDataAdapter.Fill(NewDataSet, "WorkOrderParts")

        If NewDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then
            Return 0
        End If
        MyQtyInWip = 0
        For I = 1 To NewDataSet.Tables("WorkOrderParts").Rows.Count
            MyQtyInWip = MyQtyInWip + NewDataSet.Tables("WorkOrderParts").Rows(I - 1).Item("QtyInWIP")
            ' Lets the form handle pending events while the rows are summed.
            Application.DoEvents()
        Next I

        Return MyQtyInWip

    End Function

End Class
End Namespace
