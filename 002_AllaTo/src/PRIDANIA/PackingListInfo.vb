' Reads and writes the packing-list rows of sales orders in an OLE DB database, plus a
' country-code lookup and a shipped-sales report built from a join of Sales and PackingList. Each
' method opens its own connection from ConnectionString1, loads a fresh DataSet through an
' OleDbDataAdapter, and then does one of three things: returns the rows, reduces them to a Boolean
' or string, or edits or deletes rows and writes them back through an OleDbCommandBuilder and
' Update. The class has no fields, so calls share only the database. Rows of one order carry the
' same TotalNumOfBoxes, and boxes are meant to be numbered from 1 to that total. For that reason,
' removing a box must be followed by shifting the higher box numbers down and lowering the total.
' RemoveBox does this in one call, while DeletePackingBox followed by ReCalPackingListBoxNumbers
' does it in two. A few methods fill ASP.NET controls passed ByRef instead of returning data.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Namespace PRIDANIA
''' <summary>
''' Because the class holds no state, a new instance (as created inside CheckForPackingList1 and
''' GetPackingListReportInfo) behaves exactly like any other, and methods can be called in any order
''' apart from the box and item renumbering sequences.
''' </summary>
Public Class PackingListInfo

    ''' <summary>
    ''' Returns every PackingList row of one sales order, sorted by order, box and item number. The
    ''' value is matched with LIKE, so plain text acts as an equality test, while text containing
    ''' wildcards can return rows of several orders.
    ''' </summary>
    Function GetSearchInfo(ByVal SalesOrderNum As String) As DataSet
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        ' The text given to the constructor is only a placeholder; CommandText is replaced below
        ' before the command ever runs.
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        ' OLE DB binds "?" placeholders by position, not by name, so the "@SalesOrderNum" label on
        ' the next line is descriptive only, and the order of AddWithValue calls must follow the
        ' order of the placeholders.
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum,BoxNum,ItemNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        ' Fill opens the closed connection and closes it again on its own. When no rows match, it
        ' still creates the named table empty, which is why callers can test Rows.Count without a
        ' null check.
        daNew.Fill(dsNew, "PackingList")

        GetSearchInfo = dsNew

    End Function
    ''' <summary>
    ''' Same as GetSearchInfo but narrowed to one stock number within the order, with both values
    ''' matched by LIKE.
    ''' </summary>
    Function GetPackingListSalesNum_StockNumInfo(ByVal SalesOrderNum As String, ByVal StockNum As String) As DataSet
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND StockNum LIKE ? ORDER BY SalesOrderNum,BoxNum,ItemNum ;"
        ' The order matters: the first "?" is SalesOrderNum and the second is StockNum, so
        ' swapping these two lines would bind each value to the wrong column.
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        cmdNew.Parameters.AddWithValue("@StockNum", StockNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")

        GetPackingListSalesNum_StockNumInfo = dsNew

    End Function
    ''' <summary>
    ''' Writes the same TotalNumOfBoxes into every packing-list row of the order so that all rows
    ''' agree on the box count. For example, an order with rows in boxes 1, 1 and 2 and a total of 2
    ''' gets three updated rows, each holding 2.
    ''' </summary>
    Sub SetTotalBoxes(ByVal SalesOrderNum As String, ByVal TotalNumOfBoxes As Integer)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum,BoxNum,ItemNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        ' The loop runs from 1 to Count and indexes with i - 1 because DataRowCollection is
        ' zero-based. With no rows the loop body never runs, and Update has nothing to send.
        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).BeginEdit()
            dsNew.Tables("PackingList").Rows(i - 1)("TotalNumOfBoxes") = TotalNumOfBoxes
            dsNew.Tables("PackingList").Rows(i - 1).EndEdit()
        Next
        ' The command builder derives the UPDATE, INSERT and DELETE statements from the SELECT
        ' above. It must exist before Update is called, and the selected columns need a primary
        ' key or unique column for it to build UPDATE and DELETE.
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")
    End Sub
    ''' <summary>
    ''' Returns the rows of one box of an order, sorted by ItemNum. The box number arrives as text
    ''' and is converted here.
    ''' </summary>
    Function GetBoxInfo(ByVal SalesOrderNum As String, ByVal BoxNum As String) As DataSet
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim BNum As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        ' CInt rounds numeric text, so "2.6" becomes 3. Non-numeric text such as "abc" throws, and
        ' the catch turns it into 0, so the query then looks for box 0.
        Try
            BNum = CInt(BoxNum)
        Catch ex As Exception
            BNum = 0
        End Try

        ' The box number goes into the SQL as an integer literal, while the order number stays a
        ' positional parameter.
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND BoxNum = " & BNum & "  ORDER BY ItemNum ASC ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")

        GetBoxInfo = dsNew

    End Function
    ''' <summary>
    ''' Returns all rows of the order sorted only by SalesOrderItemNum, so rows of different boxes
    ''' are interleaved by sales-order line.
    ''' </summary>
    Function GetALLBoxInfo(ByVal SalesOrderNum As String) As DataSet
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet


        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew

        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderItemNum "
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")

        GetALLBoxInfo = dsNew

    End Function
    ''' <summary>
    ''' Same rows as GetALLBoxInfo, but sorted first by StockNum and then by sales-order line, which
    ''' groups the rows of each stock number together.
    ''' </summary>
    Function GetALLBoxInfo1(ByVal SalesOrderNum As String) As DataSet
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet


        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew

        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY StockNum , SalesOrderItemNum  "
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")

        GetALLBoxInfo1 = dsNew

    End Function
    ''' <summary>
    ''' Returns True as soon as the order has at least one packing-list row, and False when the
    ''' filled table is empty.
    ''' </summary>
    Function CheckForPackingList(ByVal SalesOrderNum As String) As Boolean
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)
        cmdNew.Connection = cnNew


        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")

        If dsNew.Tables("PackingList").Rows.Count > 0 Then
            CheckForPackingList = True
            Exit Function
        End If
        CheckForPackingList = False
    End Function

    ''' <summary>
    ''' Returns True when the order has at least one packing-list row for the given sales-order line
    ''' number; the line number is concatenated into the SQL as an integer literal.
    ''' </summary>
    Function CheckForPackingListSalesOrderItemNum(ByVal SalesOrderNum As String, ByVal SalesOrderItemNum As Integer) As Boolean
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)
        cmdNew.Connection = cnNew


        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND SalesOrderItemNum = " & SalesOrderItemNum & " ORDER BY SalesOrderNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")

        If dsNew.Tables("PackingList").Rows.Count > 0 Then
            CheckForPackingListSalesOrderItemNum = True
            Exit Function
        End If
        CheckForPackingListSalesOrderItemNum = False
    End Function
    ''' <summary>
    ''' Returns a Boolean boxed in an Object: True when a row matches both the order and the line
    ''' number, and False otherwise. This is the same test as CheckForPackingListSalesOrderItemNum,
    ''' and no quantity is read from the row.
    ''' </summary>
    Function GetPackingListSalesOrderItemNumQty(ByVal SalesOrderNum As String, ByVal SalesOrderItemNum As Integer) As Object
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)
        cmdNew.Connection = cnNew


        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND SalesOrderItemNum = " & SalesOrderItemNum & " ORDER BY SalesOrderNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")

        If dsNew.Tables("PackingList").Rows.Count > 0 Then
            GetPackingListSalesOrderItemNumQty = True
            Exit Function
        End If
        GetPackingListSalesOrderItemNumQty = False
    End Function

    ''' <summary>
    ''' Reports through the given label instead of a return value. The label shows "No Packing List
    ''' Found" when the order has no rows and is set to an empty string when it has any.
    ''' </summary>
    Sub CheckForPackingList1(ByRef statusLbl As System.Web.UI.WebControls.Label, ByVal Num As String)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim cQuery As New PackingListInfo

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("Inventory", cnNew)
        cmdNew.Connection = cnNew

        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY StockNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", Num)
        daNew.SelectCommand = cmdNew
        ' The DataSet here is never cleared because it was just created; the result table holds
        ' only this query's rows.
        daNew.Fill(dsNew, "PackingList")

        If dsNew.Tables("PackingList").Rows.Count < 1 Then
            statusLbl.Text = "No Packing List Found"
        Else
            statusLbl.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Inserts one new packing-list row for an order and then stamps the current date into
    ''' DateShipped on every row of that order. String arguments that are empty or only spaces are
    ''' skipped, so those columns stay unassigned in the new row. Numeric arguments are always
    ''' written.
    ''' </summary>
    Sub AddPackingListItemInfo(ByVal SalesOrderNum As String, ByVal SalesOrderQty As Integer, ByVal TotalNumOfBoxes As Integer, ByVal BoxNum As Integer, ByVal StockNum As String, ByVal ItemNum As Integer, ByVal BoxWeight As Single, ByVal WeightUnits As String, ByVal PackagingType As String, ByVal QtyOfPkgs As Integer, ByVal QtyEachPkg As Integer, ByVal ItemType As String, ByVal TotalNumPiecesInBox As Integer, ByVal ManfPartNum As String, ByVal CustomerInternalPartNum As String, ByVal PartDateCode As String, ByVal CountryOfOriginCode As String, ByVal BatchCode As String, ByVal RevNum As String, ByVal SalesOrderItemNum As String, ByVal ShipToAddress As String)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim drvNew As DataRow
        Dim cbNew As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)
        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ?  ORDER BY StockNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        ' The order's existing rows are loaded first so that the table has the database schema for
        ' NewRow, and so that the command builder can derive the INSERT from the same SELECT.
        daNew.Fill(dsNew, "PackingList")
        Dim drcCollection As DataRowCollection = dsNew.Tables("PackingList").Rows

        drvNew = dsNew.Tables("PackingList").NewRow
        drvNew("SalesOrderNum") = SalesOrderNum
        drvNew("TotalNumOfBoxes") = TotalNumOfBoxes
        drvNew("BoxNum") = BoxNum
        drvNew("ItemNum") = ItemNum
        drvNew("BoxWeight") = BoxWeight
        If Len(Trim(WeightUnits)) > 0 Then
            drvNew("WeightUnits") = WeightUnits
        End If
        If Len(Trim(PackagingType)) > 0 Then
            drvNew("PackagingType") = PackagingType
        End If
        drvNew("QtyOfPkgs") = QtyOfPkgs
        drvNew("QtyEachPkg") = QtyEachPkg
        If Len(Trim(ItemType)) > 0 Then
            drvNew("ItemType") = ItemType
        End If
        If Len(Trim(StockNum)) > 0 Then
            drvNew("StockNum") = StockNum
        End If
        drvNew("TotalNumPiecesInBox") = TotalNumPiecesInBox
        If Len(Trim(ManfPartNum)) > 0 Then
            drvNew("ManfPartNum") = ManfPartNum
        End If
        If Len(Trim(CustomerInternalPartNum)) > 0 Then
            drvNew("CustomerInternalPartNum") = CustomerInternalPartNum
        End If
        If Len(Trim(PartDateCode)) > 0 Then
            drvNew("PartDateCode") = PartDateCode
        End If
        If Len(Trim(BatchCode)) > 0 Then
            ' BatchCode and RevNum are stored trimmed, while the other text fields are stored
            ' exactly as passed after the blank check.
            drvNew("BatchCode") = Trim(BatchCode)
        End If
        If Len(Trim(RevNum)) > 0 Then
            drvNew("RevNum") = Trim(RevNum)
        End If
        If Len(Trim(ShipToAddress)) > 0 Then
            drvNew("ShipToAddress") = ShipToAddress
        End If
        drvNew("TotalNumPiecesInBox") = TotalNumPiecesInBox
        ' DateShipped receives Now formatted as text with ComputerDateFormat, so the stored value
        ' depends on that format string.
        drvNew("DateShipped") = Format(Now, ComputerDateFormat)
        drvNew("SalesOrderQty") = SalesOrderQty
        ' A new row starts with QtyIssued at 0, so that LogQtyIssued and
        ' LogQtyIssued_SerialNumbers have a number to add to.
        drvNew("QtyIssued") = 0
        ' The sales-order line arrives as text. CInt turns "3" into 3, and anything non-numeric is
        ' stored as 0 instead of failing the insert.
        Try
            drvNew("SalesOrderItemNum") = CInt(SalesOrderItemNum)
        Catch ex As Exception
            drvNew("SalesOrderItemNum") = 0
        End Try

        If Len(Trim(CountryOfOriginCode)) > 0 Then
            drvNew("CountryOfOriginCode") = CountryOfOriginCode
        End If
        ' Adding the row to the table marks it Added, which makes Update send an INSERT for it and
        ' leaves the loaded existing rows untouched.
        drcCollection.Add(drvNew)

        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")

        ' The command still holds its one SalesOrderNum parameter from the first query, so the
        ' reload binds the same order without adding the parameter again.
        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ?  ORDER BY StockNum ;"
        daNew.SelectCommand = cmdNew

        ' Clearing before the second Fill makes the table hold only what is now in the database,
        ' including the row just inserted, rather than merging with the rows already in memory.
        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        ' Every row of the order, old and new, gets the same current DateShipped, so an order's
        ' ship date follows its most recently added item.
        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).BeginEdit()
            dsNew.Tables("PackingList").Rows(i - 1)("DateShipped") = Format(Now, ComputerDateFormat)
            dsNew.Tables("PackingList").Rows(i - 1).EndEdit()
        Next
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")

    End Sub
    ''' <summary>
    ''' Removes one box from an order and closes the gap it leaves. All rows of that box are
    ''' deleted, the remaining rows get TotalNumOfBoxes reduced by one, and boxes numbered above the
    ''' removed one move down by one. For example, removing box 2 of 4 changes the total to 3, box 3
    ''' to box 2 and box 4 to box 3, while box 1 stays as it is.
    ''' </summary>
    Sub RemoveBox(ByVal SONum As String, ByVal BoxNum As String)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim i, TotalNumOfBoxes As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        ' CInt is applied to the text box number without a Try, so non-numeric text raises an
        ' exception here before any row is touched.
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND BoxNum = " & CInt(BoxNum) & "  ORDER BY StockNum " & ";"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SONum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count > 0 Then
            ' The current total is read from the first row of the box, which relies on every row
            ' of the order carrying the same TotalNumOfBoxes as SetTotalBoxes and
            ' ReCalPackingListBoxNumbers keep it.
            TotalNumOfBoxes = CInt(dsNew.Tables("PackingList").Rows(0).Item("TotalNumOfBoxes"))
            For i = 0 To dsNew.Tables("PackingList").Rows.Count - 1
                ' Deleting by index inside the loop works because Delete on a row loaded from the
                ' database only marks it Deleted and leaves it in the collection, so indexes do
                ' not shift.
                dsNew.Tables("PackingList").Rows(i).Delete()
            Next i
        End If
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ?  ORDER BY StockNum " & ";"
        ' The command object is reused, so its parameters are cleared first to leave exactly one
        ' value bound to the single placeholder.
        cmdNew.Parameters.Clear()
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SONum)
        daNew.SelectCommand = cmdNew
        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count > 0 Then
            For i = 0 To dsNew.Tables("PackingList").Rows.Count - 1
                dsNew.Tables("PackingList").Rows(i).BeginEdit()
                ' The new total is written to every remaining row, whatever box it is in.
                dsNew.Tables("PackingList").Rows(i)("TotalNumOfBoxes") = TotalNumOfBoxes - 1
                ' Under Option Strict Off, the stored numeric BoxNum is compared with the text
                ' argument numerically through late binding, so "10" is greater than "9" here
                ' rather than sorting as text.
                If dsNew.Tables("PackingList").Rows(i)("BoxNum") > BoxNum Then
                    dsNew.Tables("PackingList").Rows(i)("BoxNum") = dsNew.Tables("PackingList").Rows(i)("BoxNum") - 1
                End If
                dsNew.Tables("PackingList").Rows(i).EndEdit()
            Next i
        End If
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")
    End Sub
    ''' <summary>
    ''' Returns the rows of one box sorted by ItemNum, with two added text columns, PartName and
    ''' PictureFileName, filled from an inventory lookup on each row's StockNum.
    ''' </summary>
    Function GetPackingListBoxItems(ByVal SalesOrderNum As String, ByVal BoxNum As Integer) As DataSet
        Dim cmdNew As OleDbCommand
        Dim ds1 As DataSet
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim cQuery As New InventoryInfo
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND BoxNum = " & BoxNum & " ORDER BY ItemNum ASC ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew
        daNew.Fill(dsNew, "PackingList")
        ' The extra columns exist only in the returned DataSet and are not in the PackingList
        ' table, so this result is for display and is never written back.
        dsNew.Tables("PackingList").Columns.Add("PartName", Type.GetType("System.String"))
        dsNew.Tables("PackingList").Columns.Add("PictureFileName", Type.GetType("System.String"))

        For i = 0 To dsNew.Tables("PackingList").Rows.Count - 1
            ' This runs one inventory query per packing-list row; the lookup result is expected to
            ' contain a table named "Inventory".
            ds1 = cQuery.GetInventoryStockNumInfo(dsNew.Tables("PackingList").Rows(i).Item("StockNum"))
            dsNew.Tables("PackingList").Rows(i).BeginEdit()
            If ds1.Tables("Inventory").Rows.Count > 0 Then
                ' A null PartDescription becomes a single space rather than DBNull, so bound
                ' controls always get a string.
                If Not IsDBNull(ds1.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                    dsNew.Tables("PackingList").Rows(i).Item("PartName") = ds1.Tables("Inventory").Rows(0).Item("PartDescription")
                Else
                    dsNew.Tables("PackingList").Rows(i).Item("PartName") = " "
                End If
                ' The picture path is built by joining SystemImageDir, the stock number and
                ' PictureType, and is set only when the stock number exists in inventory.
                dsNew.Tables("PackingList").Rows(i).Item("PictureFileName") = SystemImageDir + dsNew.Tables("PackingList").Rows(i).Item("StockNum") + PictureType
            Else
                ' When no inventory row matches, both added columns get a single space.
                dsNew.Tables("PackingList").Rows(i).Item("PartName") = " "
                dsNew.Tables("PackingList").Rows(i).Item("PictureFileName") = " "
            End If
            dsNew.Tables("PackingList").Rows(i).EndEdit()
            ' AcceptChanges clears the Modified state left by the edits, so the caller receives
            ' rows marked Unchanged.
            dsNew.AcceptChanges()
        Next i


        GetPackingListBoxItems = dsNew
    End Function
    ''' <summary>
    ''' Fills the ListBox with the box numbers "1" through TotalNumOfBoxes, read from the first row
    ''' of the order, and selects the first entry. For example, a total of 3 gives "1", "2" and "3"
    ''' with "1" selected. An order without rows leaves the list empty.
    ''' </summary>
    Sub GetPackingListNumberOfBoxs(ByVal SalesOrderNum As String, ByRef BoxList As System.Web.UI.WebControls.ListBox)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet

        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY StockNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew
        daNew.Fill(dsNew, "PackingList")
        BoxList.Items.Clear()
        If dsNew.Tables("PackingList").Rows.Count > 0 Then
            For i = 1 To dsNew.Tables("PackingList").Rows(0).Item("TotalNumOfBoxes")
                BoxList.Items.Add(CStr(i))
            Next i
            BoxList.SelectedIndex = 0
        End If

    End Sub


    ''' <summary>
    ''' Lists the stock numbers of a sales order that are not yet fully packed, along with how many
    ''' pieces of each remain. For every Sales row of the order, the TotalNumPiecesInBox of all
    ''' packing-list rows with the same StockNum are summed and compared with the ordered Qty. For
    ''' example, an ordered quantity of 10 with rows packing 4 and 3 leaves 7 packed, so the stock
    ''' number is listed with a remaining quantity of "3"; a line with 7 of 7 packed is left out.
    ''' </summary>
    Sub GetPackingSalesOrderAvailableItems(ByVal SalesOrderNum As String, ByRef Stocklst As System.Web.UI.WebControls.ListBox, ByRef RemainingQtyLst As System.Web.UI.WebControls.ListBox, ByRef AddCmd As System.Web.UI.WebControls.Button)
        Dim cmdNew As OleDbCommand
        Dim dsSales As DataSet
        Dim StockNum As String
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim TotQtyInBox As Integer
        Dim j, k As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        Dim cQuery As New SalesInfo
        ' The order's lines come from SalesInfo, and the result is expected to hold a table named
        ' "Sales" with StockNum and Qty columns.
        dsSales = cQuery.GetSalesInfo(SalesOrderNum, "SoNum", "")

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY StockNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew
        daNew.Fill(dsNew, "PackingList")

        Stocklst.Items.Clear()

        For j = 0 To dsSales.Tables("Sales").Rows.Count - 1
            TotQtyInBox = 0
            StockNum = dsSales.Tables("Sales").Rows(j).Item("StockNum")
            For k = 0 To dsNew.Tables("PackingList").Rows.Count - 1
                ' The total runs over every box of the order, so pieces of one stock number split
                ' across boxes are all counted.
                If dsNew.Tables("PackingList").Rows(k).Item("StockNum") = StockNum Then
                    TotQtyInBox = TotQtyInBox + dsNew.Tables("PackingList").Rows(k).Item("TotalNumPiecesInBox")
                End If
            Next k
            If TotQtyInBox < dsSales.Tables("Sales").Rows(j).Item("Qty") Then
                ' The two lists are filled in step, so an entry in Stocklst and the entry added to
                ' RemainingQtyLst at the same time belong together.
                Stocklst.Items.Add(dsSales.Tables("Sales").Rows(j).Item("StockNum"))
                RemainingQtyLst.Items.Add(CStr(dsSales.Tables("Sales").Rows(j).Item("Qty") - TotQtyInBox))
            End If
        Next j
        ' The add button is only ever made visible here and is never hidden by this method.
        If Stocklst.Items.Count > 0 Then
            AddCmd.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Replaces OldNum with NewNum in every PackingList row across all orders. WhatNum selects the
    ''' column and must be exactly "StockNum" or "ManfPartNum".
    ''' </summary>
    Sub ChangeStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        If WhatNum = "StockNum" Then
            cmdNew.CommandText = "SELECT * FROM PackingList WHERE StockNum LIKE ? ORDER BY StockNum ;"
        End If
        If WhatNum = "ManfPartNum" Then
            cmdNew.CommandText = "SELECT * FROM PackingList WHERE ManfPartNum LIKE ? ORDER BY StockNum ;"
        End If
        ' OldNum is matched with LIKE, so wildcards in it would rename every matching value to the
        ' same NewNum.
        cmdNew.Parameters.AddWithValue("@OldNum", OldNum)

        daNew.SelectCommand = cmdNew
        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        ' When nothing matches, the method returns before building a command builder or calling
        ' Update.
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If

        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).BeginEdit()
            If WhatNum = "StockNum" Then
                dsNew.Tables("PackingList").Rows(i - 1)("StockNum") = NewNum
            End If
            If WhatNum = "ManfPartNum" Then
                dsNew.Tables("PackingList").Rows(i - 1)("ManfPartNum") = NewNum
            End If
            dsNew.Tables("PackingList").Rows(i - 1).EndEdit()
        Next
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")
    End Sub
    ''' <summary>
    ''' Returns the whole CountryCodes table sorted by CountryName; this query takes no parameters.
    ''' </summary>
    Function GetAllCountryCodesInfo() As DataSet
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet


        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("CountryCodes", cnNew)
        cmdNew.Connection = cnNew

        cmdNew.CommandText = "SELECT * FROM CountryCodes ORDER BY CountryName ;"
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "CountryCodes")

        GetAllCountryCodesInfo = dsNew

    End Function
    ''' <summary>
    ''' Looks up a country name from its CountryCode1 value. It returns the name of the first row in
    ''' CountryName order, or an empty string when no row matches.
    ''' </summary>
    Function GetCountryCodes1Info(ByVal CountryCode1 As String) As String
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("CountryCodes", cnNew)
        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM CountryCodes WHERE CountryCode1 LIKE ?  ORDER BY CountryName ;"
        cmdNew.Parameters.AddWithValue("@CountryCode1", CountryCode1)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "CountryCodes")

        If dsNew.Tables("CountryCodes").Rows.Count > 0 Then
            GetCountryCodes1Info = dsNew.Tables("CountryCodes").Rows(0).Item("CountryName")
            Exit Function
        End If
        GetCountryCodes1Info = ""

    End Function
    ''' <summary>
    ''' The reverse of GetCountryCodes1Info: it returns the CountryCode1 of the first country whose
    ''' name matches, or an empty string when none does.
    ''' </summary>
    Function GetCountryCodesInfo(ByVal CountryName As String) As String
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("CountryCodes", cnNew)
        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM CountryCodes WHERE CountryName LIKE ?  ORDER BY CountryName ;"
        cmdNew.Parameters.AddWithValue("@CountryName", CountryName)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "CountryCodes")

        If dsNew.Tables("CountryCodes").Rows.Count > 0 Then
            GetCountryCodesInfo = dsNew.Tables("CountryCodes").Rows(0).Item("CountryCode1")
            Exit Function
        End If
        GetCountryCodesInfo = ""

    End Function
    ''' <summary>
    ''' Updates the single row whose AutoNumber is given and then copies ShipToAddress to every row
    ''' in the same order and box. With the default AutoNumber of 0, nothing changes unless a row
    ''' has that key. Blank text arguments keep the stored values, while every numeric argument
    ''' overwrites its column.
    ''' </summary>
    Sub EditPackingListItemInfo(ByVal SalesOrderNum As String, ByVal SalesOrderQty As Integer, ByVal TotalNumOfBoxes As Integer, ByVal BoxNum As Integer, ByVal StockNum As String, ByVal ItemNum As Integer, ByVal BoxWeight As Single, ByVal WeightUnits As String, ByVal PackagingType As String, ByVal QtyOfPkgs As Integer, ByVal QtyEachPkg As Integer, ByVal ItemType As String, ByVal TotalNumPiecesInBox As Integer, ByVal ManfPartNum As String, ByVal CustomerInternalPartNum As String, ByVal PartDateCode As String, ByVal CountryOfOriginCode As String, ByVal BatchCode As String, ByVal RevNum As String, ByVal SalesOrderItemNum As String, ByVal ShipToAddress As String, Optional ByVal AutoNumber As Integer = 0)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim cbNew1 As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)
        cmdNew.Connection = cnNew
        ' The row key is concatenated as an integer literal. The first query uses no parameters,
        ' which is why adding one further down leaves exactly one bound.
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE AutoNumber = " & AutoNumber & "  ORDER BY StockNum ;"
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        ' An unknown AutoNumber ends the call before the ShipToAddress step runs.
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        dsNew.Tables("PackingList").Rows(0).BeginEdit()
        If Len(Trim(SalesOrderNum)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("SalesOrderNum") = SalesOrderNum
        End If
        dsNew.Tables("PackingList").Rows(0)("TotalNumOfBoxes") = TotalNumOfBoxes
        dsNew.Tables("PackingList").Rows(0)("BoxNum") = BoxNum
        dsNew.Tables("PackingList").Rows(0)("ItemNum") = ItemNum
        dsNew.Tables("PackingList").Rows(0)("BoxWeight") = BoxWeight
        If Len(Trim(WeightUnits)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("WeightUnits") = WeightUnits
        End If
        If Len(Trim(PackagingType)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("PackagingType") = PackagingType
        End If
        dsNew.Tables("PackingList").Rows(0)("QtyOfPkgs") = QtyOfPkgs
        dsNew.Tables("PackingList").Rows(0)("QtyEachPkg") = QtyEachPkg
        If Len(Trim(ItemType)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("ItemType") = ItemType
        End If
        If Len(Trim(StockNum)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("StockNum") = StockNum
        End If
        dsNew.Tables("PackingList").Rows(0)("TotalNumPiecesInBox") = TotalNumPiecesInBox
        If Len(Trim(ManfPartNum)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("ManfPartNum") = ManfPartNum
        End If
        If Len(Trim(CustomerInternalPartNum)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("CustomerInternalPartNum") = CustomerInternalPartNum
        End If
        If Len(Trim(PartDateCode)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("PartDateCode") = PartDateCode
        End If
        dsNew.Tables("PackingList").Rows(0)("TotalNumPiecesInBox") = TotalNumPiecesInBox
        dsNew.Tables("PackingList").Rows(0)("SalesOrderQty") = SalesOrderQty
        If Len(Trim(CountryOfOriginCode)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("CountryOfOriginCode") = CountryOfOriginCode
        End If
        If Len(Trim(BatchCode)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("BatchCode") = BatchCode
        End If
        If Len(Trim(RevNum)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("RevNum") = RevNum
        End If
        ' A non-numeric or blank line number leaves the stored SalesOrderItemNum unchanged,
        ' whereas AddPackingListItemInfo stores 0 in that case.
        Try
            If Len(Trim(SalesOrderItemNum)) > 0 Then
                dsNew.Tables("PackingList").Rows(0)("SalesOrderItemNum") = CInt(SalesOrderItemNum)
            End If
        Catch ex As Exception

        End Try

        dsNew.Tables("PackingList").Rows(0).EndEdit()
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")


        ' The second step selects by the BoxNum just written, so if the item moved to another box,
        ' the address is copied to the rows of the new box.
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND BoxNum = " & BoxNum & " ORDER BY StockNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew
        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        ' When ShipToAddress is blank, the rows are loaded but left unchanged, so the following
        ' Update sends nothing.
        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).BeginEdit()
            If Len(Trim(ShipToAddress)) > 0 Then
                dsNew.Tables("PackingList").Rows(i - 1)("ShipToAddress") = ShipToAddress
            End If
            dsNew.Tables("PackingList").Rows(i - 1).EndEdit()
        Next
        ' A builder is created for the adapter again after the select was replaced, so the
        ' write-back follows the second query.
        cbNew1 = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")
    End Sub
    ''' <summary>
    ''' Deletes the one row with the given AutoNumber and does nothing when no such row exists. The
    ''' ItemNum values of the remaining rows in that box are not changed here;
    ''' ReCalPackingListItemNumbers closes such gaps.
    ''' </summary>
    Sub DeletePackingListItemInfo(ByVal AutoNumber As Integer)
        Dim cmdNew As OleDbCommand
        Dim cbNew As OleDbCommandBuilder
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE AutoNumber = " & AutoNumber & "  ORDER BY StockNum ;"
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        dsNew.Tables("PackingList").Rows(0).Delete()

        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")

    End Sub
    ''' <summary>
    ''' Deletes every row of one box of an order. Unlike RemoveBox, it leaves the other boxes'
    ''' numbers and TotalNumOfBoxes as they are; ReCalPackingListBoxNumbers does that second step.
    ''' </summary>
    Sub DeletePackingBox(ByVal SalesOrderNum As String, ByVal BoxNum As Integer)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND BoxNum = " & CInt(BoxNum) & "  ORDER BY StockNum " & ";"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        ' Deleting rows loaded from the database only marks them, so indexing through the loop
        ' stays valid until Update sends the DELETE statements.
        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).Delete()
        Next
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")


    End Sub
    ''' <summary>
    ''' Renumbers the items of one box as 1, 2, 3 and so on, in their current ItemNum order. For
    ''' example, items 1, 3 and 4 left after deleting item 2 become 1, 2 and 3.
    ''' </summary>
    Sub ReCalPackingListItemNumbers(ByVal SalesOrderNum As String, ByVal BoxNum As Integer)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)
        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? AND BoxNum = " & BoxNum & " ORDER BY ItemNum ASC;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).BeginEdit()
            ' The loop counter itself becomes the item number, which makes the numbering
            ' contiguous even when the stored values had gaps or duplicates.
            dsNew.Tables("PackingList").Rows(i - 1)("ItemNum") = i
            dsNew.Tables("PackingList").Rows(i - 1).EndEdit()
        Next
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")

    End Sub
    ''' <summary>
    ''' Shifts every box numbered above DeletedBoxNum down by one and writes the given
    ''' TotalNumOfBoxes to every row of the order. The caller supplies the new total; nothing is
    ''' derived here. For example, after deleting box 2 of 4, passing 3 turns box 3 into box 2 and
    ''' box 4 into box 3, with every row holding a total of 3.
    ''' </summary>
    Sub ReCalPackingListBoxNumbers(ByVal SalesOrderNum As String, ByVal TotalNumOfBoxes As Integer, ByVal DeletedBoxNum As Integer)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)
        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ? ORDER BY StockNum ;"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).BeginEdit()
            ' The stored BoxNum is compared with the integer through late binding, and only boxes
            ' above the deleted one move; lower boxes keep their numbers.
            If dsNew.Tables("PackingList").Rows(i - 1)("BoxNum") > DeletedBoxNum Then
                dsNew.Tables("PackingList").Rows(i - 1)("BoxNum") = dsNew.Tables("PackingList").Rows(i - 1)("BoxNum") - 1
            End If
            dsNew.Tables("PackingList").Rows(i - 1)("TotalNumOfBoxes") = TotalNumOfBoxes
            dsNew.Tables("PackingList").Rows(i - 1).EndEdit()

        Next
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")

    End Sub
    ''' <summary>
    ''' Returns a new, empty typed PackingList table from ReportDataset without touching the
    ''' database.
    ''' </summary>
    Function CreateBlankPackingList() As System.Data.DataTable
        Dim tblreport1 As New ReportDataset.PackingListDataTable

        CreateBlankPackingList = tblreport1
    End Function
    ''' <summary>
    ''' Builds a report of Sales rows joined to PackingList on SalesOrderNum, with each row carrying
    ''' the matching DateShipped and the rows sorted by that date. PurchaseReportOpt picks the
    ''' filter: 1 is the stock number in PurchaseReportNum, 2 is the customer name in
    ''' PurchaseReportSupplier, 3 is no filter, 4 is a sales-order-number prefix, 5 is ItemIssued =
    ''' False, 10 is the salesperson in PurchaseReportBuyer, and 11 is a customer-order-number
    ''' prefix. PurchaseReportDateRangeOpt adds 0 for no date limit, 1 for on or before the start
    ''' date, 2 for on or after it, and 3 for between the start and end dates.
    ''' </summary>
    Function GetPackingListReportInfo(ByVal PurchaseReportOpt As Integer, ByVal PurchaseReportDateRangeOpt As Integer, ByVal PurchaseReportStartDate As Date, ByVal PurchaseReportEndDate As Date, ByVal PurchaseReportBuyer As String, ByVal PurchaseReportSupplier As String, ByVal PurchaseReportCostCode As String, ByVal PurchaseReportNum As String, ByVal PurchaseReportPaidOpt As Integer, ByVal PurchaseReportWarehouseNum As String) As DataSet
        Dim cQuery As New PackingListInfo

        Dim cmdNew As OleDbCommand
        Dim sql As String
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter
        Dim dsNew As New DataSet
        Dim UseQty As Boolean

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("Sales", cnNew)

        UseQty = True
        cmdNew.Connection = cnNew
        ' Each filtering case adds its one parameter before choosing the SQL, and that parameter
        ' fills the single "?" in whichever of the four date variants is selected.
        Select Case PurchaseReportOpt
            Case 1
                sql = PurchaseReportNum
                cmdNew.Parameters.AddWithValue("@StockNum", sql)
                If PurchaseReportDateRangeOpt = 0 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                       " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum " & _
                       " WHERE Sales.StockNum LIKE ? ORDER BY PackingList.DateShipped ASC ;"

                End If
                If PurchaseReportDateRangeOpt = 1 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                       " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum " & _
                       " WHERE Sales.StockNum LIKE ? AND PackingList.DateShipped <= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                       " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum " & _
                       " WHERE Sales.StockNum LIKE ? AND PackingList.DateShipped >= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                       " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum " & _
                       " WHERE Sales.StockNum LIKE ? AND PackingList.DateShipped BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
            Case 2
                sql = PurchaseReportSupplier
                cmdNew.Parameters.AddWithValue("@CustomerName", sql)
                If PurchaseReportDateRangeOpt = 0 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                       " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                       " WHERE Sales.CustomerName LIKE ? ORDER BY PackingList.DateShipped ASC ;"

                End If
                If PurchaseReportDateRangeOpt = 1 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                       " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                       " WHERE Sales.CustomerName LIKE ? AND PackingList.DateShipped <= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.CustomerName LIKE ? AND PackingList.DateShipped >= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.CustomerName LIKE ? AND PackingList.DateShipped BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If

            ' Option 3 has no "?" in any variant, so no parameter is added; only the date range,
            ' if any, limits the rows.
            Case 3
                If PurchaseReportDateRangeOpt = 0 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 1 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                      " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                      " WHERE PackingList.DateShipped <= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                    " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                    " WHERE PackingList.DateShipped >= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                    " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                      " WHERE PackingList.DateShipped BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If

            Case 4
                ' The trailing % makes the value match as a prefix, so "SO12" matches both "SO12"
                ' and "SO123".
                sql = PurchaseReportNum & "%"
                cmdNew.Parameters.AddWithValue("@SalesOrderNum", sql)

                If PurchaseReportDateRangeOpt = 0 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.SalesOrderNum LIKE ? ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 1 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                         " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                         " WHERE Sales.SalesOrderNum LIKE ? AND PackingList.DateShipped <= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.SalesOrderNum LIKE ? AND PackingList.DateShipped >= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                       " WHERE Sales.SalesOrderNum LIKE ? AND PackingList.DateShipped BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If

            Case 5
                ' The Boolean is concatenated into the SQL as the word False, which the query
                ' compares against ItemIssued.
                Dim ItemIssued As Boolean = False
                If PurchaseReportDateRangeOpt = 0 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.ItemIssued = " & ItemIssued & " ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 1 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                         " WHERE Sales.ItemIssued = " & ItemIssued & " AND PackingList.DateShipped <= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.ItemIssued = " & ItemIssued & " AND PackingList.DateShipped >= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                        " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                      " WHERE Sales.ItemIssued = " & ItemIssued & " AND PackingList.DateShipped BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If

            Case 10
                sql = PurchaseReportBuyer
                cmdNew.Parameters.AddWithValue("@SalesPerson", sql)
                If PurchaseReportDateRangeOpt = 0 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                         " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                         " WHERE Sales.SalesPerson LIKE ? ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 1 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                         " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.SalesPerson LIKE ? AND PackingList.DateShipped <= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                         " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.SalesPerson LIKE ? AND PackingList.DateShipped >= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                    " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.SalesPerson LIKE ? AND PackingList.DateShipped BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If

            Case 11
                ' Like option 4, this matches customer order numbers that begin with the given
                ' text.
                sql = PurchaseReportNum & "%"
                cmdNew.Parameters.AddWithValue("@CustomerOrderNum", sql)
                If PurchaseReportDateRangeOpt = 0 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                         " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                         " WHERE Sales.CustomerOrderNum LIKE ? ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 1 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                         " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                      " WHERE Sales.CustomerOrderNum LIKE ? AND PackingList.DateShipped <= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                         " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                        " WHERE Sales.CustomerOrderNum LIKE ? AND PackingList.DateShipped >= #" & PurchaseReportStartDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then
                    cmdNew.CommandText = "SELECT Sales.* , PackingList.DateShipped FROM Sales " & _
                    " INNER JOIN PackingList ON PackingList.SalesOrderNum = Sales.SalesOrderNum" & _
                       " WHERE Sales.CustomerOrderNum LIKE ? AND PackingList.DateShipped BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PackingList.DateShipped ASC ;"
                End If

        End Select
        daNew.SelectCommand = cmdNew
        dsNew.Clear()
        ' The inner join yields one Sales row for each matching packing-list row, so an order
        ' packed in several rows appears several times before the step below.
        daNew.Fill(dsNew, "Sales")

        ' Options 1 to 5 and 9 to 11 pass the filled Sales table to SelectDistinct with the column
        ' list {SalesOrderNum}; options 12 and 13 return the raw join. Any other value leaves the
        ' return value as Nothing.
        Select Case PurchaseReportOpt
            Case 1
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 2
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 3
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 4
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 5
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 9
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 10
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 11
                GetPackingListReportInfo = SelectDistinct(dsNew.Tables("Sales"), "Sales", New String() {"SalesOrderNum"})
            Case 12
                GetPackingListReportInfo = dsNew
            Case 13
                GetPackingListReportInfo = dsNew
        End Select

    End Function
    ''' <summary>
    ''' Deletes every packing-list row of the order and returns early when there are none. The LIKE
    ''' match means wildcards in the argument would widen the delete to other orders.
    ''' </summary>
    Sub DeleteCompletePackingList(ByVal SalesOrderNum As String)
        Dim cmdNew As OleDbCommand
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet
        Dim cbNew As OleDbCommandBuilder
        Dim i As Integer

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE SalesOrderNum LIKE ?  ORDER BY StockNum " & ";"
        cmdNew.Parameters.AddWithValue("@SalesOrderNum", SalesOrderNum)
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        For i = 1 To dsNew.Tables("PackingList").Rows.Count
            dsNew.Tables("PackingList").Rows(i - 1).Delete()
        Next
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")


    End Sub
    ''' <summary>
    ''' Adds Qty to the row's QtyIssued and appends SerialNumbers to its SerialNumber text. For
    ''' example, a stored QtyIssued of 2 and a Qty of 3 give 5; a negative Qty lowers the total. No
    ''' separator is inserted between the stored and the new serial numbers, so any separator must
    ''' be part of SerialNumbers.
    ''' </summary>
    Sub LogQtyIssued_SerialNumbers(ByVal AutoNumber As Integer, ByVal Qty As Integer, ByVal SerialNumbers As String)
        Dim cmdNew As OleDbCommand
        Dim cbNew As OleDbCommandBuilder
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE AutoNumber = " & AutoNumber & " ORDER BY AutoNumber ;"
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        dsNew.Tables("PackingList").Rows(0).BeginEdit()
        ' The stored value and Qty are added through late binding, which depends on QtyIssued
        ' holding a number, as AddPackingListItemInfo sets it.
        dsNew.Tables("PackingList").Rows(0)("QtyIssued") = dsNew.Tables("PackingList").Rows(0)("QtyIssued") + Qty
        ' Blank serial text skips the append but still records the quantity.
        If Len(Trim(SerialNumbers)) > 0 Then
            dsNew.Tables("PackingList").Rows(0)("SerialNumber") = dsNew.Tables("PackingList").Rows(0)("SerialNumber") + SerialNumbers
        End If
        dsNew.Tables("PackingList").Rows(0).EndEdit()
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")
    End Sub
    ''' <summary>
    ''' Adds Qty to QtyIssued for the row with the given AutoNumber, the same as
    ''' LogQtyIssued_SerialNumbers without serial numbers. It does nothing when the key is not
    ''' found.
    ''' </summary>
    Sub LogQtyIssued(ByVal AutoNumber As Integer, ByVal Qty As Integer)
        Dim cmdNew As OleDbCommand
        Dim cbNew As OleDbCommandBuilder
        Dim cnNew As OleDbConnection
        Dim daNew As New OleDbDataAdapter

        Dim dsNew As New DataSet

        cnNew = New OleDbConnection(ConnectionString1)
        cmdNew = New OleDbCommand("PackingList", cnNew)

        cmdNew.Connection = cnNew
        cmdNew.CommandText = "SELECT * FROM PackingList WHERE AutoNumber = " & AutoNumber & " ORDER BY AutoNumber ;"
        daNew.SelectCommand = cmdNew

        dsNew.Clear()
        daNew.Fill(dsNew, "PackingList")
        If dsNew.Tables("PackingList").Rows.Count = 0 Then
            Exit Sub
        End If
        dsNew.Tables("PackingList").Rows(0).BeginEdit()
        dsNew.Tables("PackingList").Rows(0)("QtyIssued") = dsNew.Tables("PackingList").Rows(0)("QtyIssued") + Qty
        dsNew.Tables("PackingList").Rows(0).EndEdit()
        cbNew = New OleDbCommandBuilder(daNew)
        daNew.Update(dsNew, "PackingList")
    End Sub


End Class
End Namespace
