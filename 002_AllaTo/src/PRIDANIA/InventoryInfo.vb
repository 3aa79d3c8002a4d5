' Reads and updates rows of the Inventory table through OLE DB, filling a fresh DataSet with a
' table named "Inventory" on each call. Each method builds its own connection from
' ConnectionString1, plus its own command and adapter. Values are bound to positional ?
' placeholders, and Fill opens and closes the connection by itself. When MultiWarehouseFlag is 1,
' per-warehouse columns are addressed by putting the warehouse number in front of the column name.
' EditInventoryItem is the only writer, and the search methods share LikePatternFromLiteral to
' turn quoted search text into a plain parameter value.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic


Namespace PRIDANIA
Partial Public Class InventoryInfo


    ''' <summary>
    ''' Updates one Inventory row chosen by exact StockNum. It loads the row into a DataSet, changes
    ''' only the fields whose inputs are filled in or whose feature flag is 1, recomputes the
    ''' reorder flag, and writes the row back through an OleDbCommandBuilder. String quantities go
    ''' through CInt, so non-numeric text throws, and "2.5" becomes 2 by banker's rounding.
    ''' </summary>
    Public Sub EditInventoryItem(ByVal StockNum As String, ByVal MaxQty As String, _
        ByVal ReorderQty As String, ByVal WareHouseNum As String, _
        ByVal BinLocation As String, ByVal Category As String, _
        ByVal SerialChk As CheckBox, ByVal SubCategory As String, ByVal SellPrice As Single, _
        ByVal Price1 As Single, ByVal Price2 As Single, ByVal Price3 As Single, _
        ByVal Price4 As Single, ByVal Price5 As Single, ByVal Price6 As Single, _
        ByVal CustomTxt1 As String, _
        ByVal CustomTxt2 As String, ByVal CustomTxt3 As String, ByVal CustomTxt4 As String, _
        ByVal CustomTxt5 As String, ByVal CycleCountCode As String)

        ' ** edit existing Item **

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand
        ' The connection is never opened here; Fill and Update open and close it themselves when
        ' it is closed.
        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        ' The constructor's "Inventory" text is replaced by the SELECT below; only the connection
        ' it binds matters.
        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
        ' OLE DB ignores parameter names and binds by position, so this single value feeds the
        ' single ? in the query.
        MyCommand.Connection = MyConnection

        ' When nothing matches, the sub returns and nothing is written.
        MyCommand.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        ' The command builder created further down derives its UPDATE statement from this
        ' SelectCommand, so the query must keep returning the table's key columns.
        MyDataAdapter.SelectCommand = MyCommand

        ' '** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")

        ' With no match the sub returns before BeginEdit, so the database is left untouched.
        If MyDataSet.Tables("Inventory").Rows.Count = 0 Then Exit Sub

        ' ' ** edit update dataset using editfunction returning data from form **
        With MyDataSet.Tables("Inventory").Rows(0)

            ' BeginEdit/EndEdit group every assignment below into one pending change, so the row
            ' reaches Update in the Modified state.
            .BeginEdit()

            ' In multi-warehouse mode the quantity, bin and reorder columns are per warehouse,
            ' named by prefix. For example, with WareHouseNum "W1", MaxQty lands in column
            ' "W1MaxQty".
            If MultiWarehouseFlag = 1 Then

                ' A blank MaxQty leaves the stored maximum as it was rather than clearing it.
                If Not CheckNull(MaxQty) Then
                    .Item(WareHouseNum + "MaxQty") = CInt(MaxQty)
                End If

                If Not CheckNull(ReorderQty) Then
                    .Item(WareHouseNum + "ReOrderQty") = CInt(ReorderQty)
                End If

                ' A filled BinLocation overwrites the stored one. A blank one replaces an existing
                ' value with a single space and leaves a DBNull as it is.
                If Not CheckNull(BinLocation) Then
                    .Item(WareHouseNum + "BinLocation") = BinLocation
                Else
                    If Not (IsDBNull(MyDataSet.Tables("Inventory").Rows(0).Item(WareHouseNum + "BinLocation"))) Then
                        .Item(WareHouseNum + "BinLocation") = " "
                    End If
                End If

                ' '*** Set the Need to Reorder Flag ***
                ' '*** test condition again ***

                If MyDataSet.Tables("Inventory").Rows(0).Item(WareHouseNum + "QtyInStock") < _
                 MyDataSet.Tables("Inventory").Rows(0).Item(WareHouseNum + "ReOrderQty") Then
                    .Item(WareHouseNum + "NeedToReorder") = True
                Else
                    .Item(WareHouseNum + "NeedToReorder") = False
                End If

            Else
                ' ' *** Not MultiWarehouse ***
                If Not CheckNull(ReorderQty) Then
                    ' Outside multi-warehouse mode only ReOrderQty is written; the MaxQty argument
                    ' is not used in this branch.
                    .Item("ReOrderQty") = CInt(ReorderQty)
                End If

                If Not CheckNull(BinLocation) Then
                    .Item("BinLocation") = BinLocation
                Else
                    ' A blank BinLocation clears a stored value with Nothing here, whereas the
                    ' multi-warehouse branch writes a space.
                    If Not (IsDBNull(MyDataSet.Tables("Inventory").Rows(0).Item("BinLocation"))) Then
                        .Item("BinLocation") = Nothing
                    End If
                End If

                ' '*** Set the Need to Reorder Flag ***
                ' '*** test condition again ***

                If MyDataSet.Tables("Inventory").Rows(0).Item("QtyInStock") < _
                   MyDataSet.Tables("Inventory").Rows(0).Item("ReOrderQty") Then
                    .Item("NeedToReorder") = True
                Else
                    .Item("NeedToReorder") = False
                End If

            End If

            ' Blank Category or SubCategory keeps the stored value; neither can be cleared through
            ' this method.
            If Not CheckNull(Category) Then
                .Item("Category") = Category
            End If

            If Not CheckNull(SubCategory) Then
                .Item("SubCategory") = SubCategory
            End If
            ' Serialized is written only when SerializedInvFlag is 1, taking its value from the
            ' checkbox state. An Indeterminate state counts as not checked.
            If SerializedInvFlag = 1 Then
                If SerialChk.CheckState = CheckState.Checked Then
                    .Item("Serialized") = True
                Else
                    .Item("Serialized") = False
                End If
            End If

            ' OemSellingPrice is overwritten whenever IncludeRetailSellPrice is 1, even with a
            ' zero price.
            If IncludeRetailSellPrice = 1 Then
                .Item("OemSellingPrice") = SellPrice
            End If

            ' The six price columns are assigned in order inside one Try. If one assignment
            ' throws, the later prices keep their old values and the edit carries on to the custom
            ' fields.
            Try
                .Item("Price1") = Price1
                .Item("Price2") = Price2
                .Item("Price3") = Price3
                .Item("Price4") = Price4
                .Item("Price5") = Price5
                .Item("Price6") = Price6
            Catch ex As Exception

            End Try

            ' Each custom text column is handled only when its GlobalUseTextFieldN flag is 1. Text
            ' that is blank after trimming, or Nothing (VB Trim turns it into ""), clears the
            ' column with Nothing; otherwise the untrimmed text is stored.
            If GlobalUseTextField1 = 1 Then
                If Len(VB.Trim(CustomTxt1)) > 0 Then
                    .Item("CustomTxt1") = CustomTxt1
                Else
                    .Item("CustomTxt1") = Nothing
                End If
            End If

            If GlobalUseTextField2 = 1 Then
                If Len(VB.Trim(CustomTxt2)) > 0 Then
                    .Item("CustomTxt2") = CustomTxt2
                Else
                    .Item("CustomTxt2") = Nothing
                End If
            End If

            If GlobalUseTextField3 = 1 Then
                If Len(VB.Trim(CustomTxt3)) > 0 Then
                    .Item("CustomTxt3") = CustomTxt3
                Else
                    .Item("CustomTxt3") = Nothing
                End If
            End If

            If GlobalUseTextField4 = 1 Then
                If Len(VB.Trim(CustomTxt4)) > 0 Then
                    .Item("CustomTxt4") = CustomTxt4
                Else
                    .Item("CustomTxt4") = Nothing
                End If
            End If

            If GlobalUseTextField5 = 1 Then
                If Len(VB.Trim(CustomTxt5)) > 0 Then
                    .Item("CustomTxt5") = CustomTxt5
                Else
                    .Item("CustomTxt5") = Nothing
                End If
            End If

            ' CycleCountCode follows the bin rule: a filled value overwrites, and a blank one
            ' clears a stored value with Nothing.
            If Not CheckNull(CycleCountCode) Then
                .Item("CycleCountCode") = CycleCountCode
            Else
                If Not (IsDBNull(MyDataSet.Tables("Inventory").Rows(0).Item("CycleCountCode"))) Then
                    .Item("CycleCountCode") = Nothing
                End If
            End If

            ' EndEdit commits the proposed values into the row, so Update sees the row as
            ' Modified.
            .EndEdit()

        End With

        '   ' **** Update the database to add the info we obtained ****
        Dim MyCommandBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
        ' Creating the builder before this call is what supplies the adapter's UPDATE command.
        ' Only rows changed since Fill, here the one edited row, are sent.
        MyDataAdapter.Update(MyDataSet, "Inventory")


        ' Lets the form process pending window messages after the database round trip.
        System.Windows.Forms.Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Turns search text into the value bound to a LIKE parameter. It trims the text, cuts off any
    ''' " ORDER BY" tail, and, if the rest is wrapped in matching single or double quotes, strips
    ''' them and collapses doubled quotes. For example, "'AB''C%' ORDER BY StockNum;" becomes
    ''' "'AB''C%'" and then AB'C%.
    ''' </summary>
    Private Shared Function LikePatternFromLiteral(ByVal KeySearch As String) As String
        ' Nothing becomes "", so the parameter always has a string value.
        If KeySearch Is Nothing Then Return ""
        Dim Value As String = KeySearch.Trim()
        ' Callers written for SQL text pass a trailing " ORDER BY ...;"; the LIKE value is what precedes it.
        If Value.ToUpper().Contains(" ORDER BY") Then Value = Value.Substring(0, Value.ToUpper().IndexOf(" ORDER BY")).Trim()
        ' At least two characters are needed for an opening and a closing quote; a lone quote
        ' character is not treated as wrapped.
        If Value.Length >= 2 Then
            Dim Q As Char = Value(0)
            If (Q = "'"c OrElse Q = """"c) AndAlso Value(Value.Length - 1) = Q Then
                ' New String(Q, 2) is the doubled quote (for example '') and is reduced to one,
                ' undoing SQL-style escaping inside the literal.
                Return Value.Substring(1, Value.Length - 2).Replace(New String(Q, 2), CStr(Q))
            End If
        End If
        ' Unquoted input comes back as the original argument, untrimmed and with any ORDER BY tail
        ' still attached.
        Return KeySearch
    End Function

    ''' <summary>
    ''' Runs a LIKE search on the column named by SearchWhat and returns every matching row with all
    ''' columns. The value is taken as a pattern, so the caller supplies any wildcards.
    ''' </summary>
    Public Function SearchInventoryNoDistinct(ByVal KeySearch As String, ByVal SearchWhat As String, ByVal WarehouseNum As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyDataSet1 As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)
        MyCommand = New OleDbCommand("Inventory", MyConnection)

        ' The single ? in each query below is filled from this value, whichever column is chosen.
        MyCommand.Parameters.AddWithValue("@KeySearch", LikePatternFromLiteral(KeySearch))
        MyCommand.Connection = MyConnection

        ' A SearchWhat value not listed here leaves the command text as the table name given to
        ' the constructor.
        Select Case SearchWhat
            Case "ManfPartNum"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ?"
            Case "StockNum"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE StockNum LIKE ?"
            Case "PartDescription"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE PartDescription LIKE ?"
            Case "ManfName"
                MyCommand.CommandText = "SELECT *  FROM Inventory WHERE ManfName LIKE ?"
            Case "Category"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE Category LIKE ?"
            Case "UsageLocation"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE UsageLocation LIKE ?"
            Case "BinLocation"
                If MultiWarehouseFlag = 1 Then
                    ' In multi-warehouse mode the bin column is picked by prefix: WarehouseNum
                    ' "W1" searches "W1BinLocation". The prefix is pasted into the SQL text, not
                    ' bound as a parameter.
                    MyCommand.CommandText = "SELECT  * FROM Inventory WHERE " + WarehouseNum + "BinLocation Like ?"
                Else
                    MyCommand.CommandText = "SELECT  * FROM Inventory WHERE BinLocation Like ?"
                End If
        End Select

        ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        ' None of these queries has ORDER BY, so rows come back in whatever order the provider
        ' returns them.
        MyDataAdapter.Fill(MyDataSet, "Inventory")

        Return MyDataSet

    End Function

    ''' <summary>
    ''' Performs the same LIKE search as SearchInventoryNoDistinct, adding the custom text and cycle
    ''' count columns. For columns used as lists of values (ManfName, Category, UsageLocation,
    ''' BinLocation, CycleCountCode) it returns what SelectDistinct produces from that column
    ''' instead of the raw rows.
    ''' </summary>
    Public Function SearchInventory(ByVal KeySearch As String, ByVal SearchWhat As String, ByVal WarehouseNum As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyDataSet1 As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)
        MyCommand = New OleDbCommand("Inventory", MyConnection)

        ' The ? below is bound to the unquoted pattern from LikePatternFromLiteral.
        MyCommand.Parameters.AddWithValue("@KeySearch", LikePatternFromLiteral(KeySearch))
        MyCommand.Connection = MyConnection

        Select Case SearchWhat
            Case "ManfPartNum"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ?"
            Case "StockNum"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE StockNum LIKE ?"
            Case "PartDescription"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE PartDescription LIKE ?"
            Case "ManfName"
                MyCommand.CommandText = "SELECT *  FROM Inventory WHERE ManfName LIKE ?"
            Case "Category"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE Category LIKE ?"
            Case "UsageLocation"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE UsageLocation LIKE ?"
            Case "BinLocation"
                If MultiWarehouseFlag = 1 Then
                    MyCommand.CommandText = "SELECT  * FROM Inventory WHERE " + WarehouseNum + "BinLocation Like ?"
                Else
                    MyCommand.CommandText = "SELECT  * FROM Inventory WHERE BinLocation Like ?"
                End If
            Case "CustomTxt1"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE CustomTxt1 LIKE ?"
            Case "CustomTxt2"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE CustomTxt2 LIKE ?"
            Case "CustomTxt3"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE CustomTxt3 LIKE ?"
            Case "CustomTxt4"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE CustomTxt4 LIKE ?"
            Case "CustomTxt5"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE CustomTxt5 LIKE ?"
            Case "CycleCountCode"
                MyCommand.CommandText = "SELECT  * FROM Inventory WHERE CycleCountCode LIKE ?"
        End Select

        ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")

        ' The second Select mirrors the first. The rows are always fetched first, and this step
        ' only chooses which DataSet goes back to the caller.
        Select Case SearchWhat
            Case "ManfName"
                MyDataSet1 = SelectDistinct(MyDataSet.Tables("Inventory"), "Inventory", "ManfName")
                Return MyDataSet1
            Case "Category"
                MyDataSet1 = SelectDistinct(MyDataSet.Tables("Inventory"), "Inventory", "Category")
                Return MyDataSet1
            Case "UsageLocation"
                MyDataSet1 = SelectDistinct(MyDataSet.Tables("Inventory"), "Inventory", "UsageLocation")
                Return MyDataSet1
            Case "BinLocation"
                If MultiWarehouseFlag = 1 Then
                    ' In multi-warehouse mode the distinct column is the prefixed one, such as
                    ' "W1BinLocation", matching the column that was searched.
                    MyDataSet1 = SelectDistinct(MyDataSet.Tables("Inventory"), "Inventory", WarehouseNum + "BinLocation")
                    Return MyDataSet1
                Else
                    MyDataSet1 = SelectDistinct(MyDataSet.Tables("Inventory"), "Inventory", "BinLocation")
                    Return MyDataSet1
                End If
            Case "CycleCountCode"
                MyDataSet1 = SelectDistinct(MyDataSet.Tables("Inventory"), "Inventory", "CycleCountCode")
                Return MyDataSet1
            ' Part numbers, stock numbers, descriptions and custom text return the full matching
            ' rows unchanged.
            Case Else
                Return MyDataSet
        End Select
    End Function



    ''' <summary>
    ''' Returns the rows whose StockNum matches the given LIKE pattern, sorted by StockNum. An exact
    ''' stock number with no wildcard returns only that item.
    ''' </summary>
    Public Function GetInventoryStockNumInfo(ByVal StockNum As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)

        MyCommand.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
        MyCommand.Connection = MyConnection

        ' The parameter is bound as given, with no quote stripping, unlike the search methods.
        MyCommand.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")

        Return MyDataSet

    End Function

    ''' <summary>
    ''' Returns the rows whose CycleCountCode matches the LIKE pattern, sorted by StockNum.
    ''' </summary>
    Public Function GetInventoryCycleCountCodeInfo(ByVal CycleCountCode As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)

        MyCommand.Parameters.AddWithValue("@CycleCountCode", If(CycleCountCode, ""))
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM Inventory WHERE CycleCountCode LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")

        Return MyDataSet

    End Function

    ''' <summary>
    ''' Reports the Serialized column of the first row whose StockNum matches the LIKE pattern. With
    ''' a wildcard pattern, the lowest matching stock number decides the result.
    ''' </summary>
    Public Function GetSerializedStatus(ByVal StockNum As String) As Boolean

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")

        ' An unknown stock number gives False, the same result as an item that is not serialized.
        If MyDataSet.Tables("Inventory").Rows.Count = 0 Then Return False
        ' The Object value is converted implicitly to Boolean on return.
        Return MyDataSet.Tables("Inventory").Rows(0).Item("Serialized")

    End Function


    ''' <summary>
    ''' Returns the rows whose Category matches the LIKE pattern, sorted by StockNum.
    ''' </summary>
    Public Function GetInventoryCategoryInfo(ByVal Category As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@Category", If(Category, ""))
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM Inventory WHERE Category LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet

    End Function

    ''' <summary>
    ''' Returns the rows whose ManfName matches the LIKE pattern, sorted by StockNum.
    ''' </summary>
    Public Function GetInventoryManfNameInfo(ByVal ManfName As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@ManfName", If(ManfName, ""))
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM Inventory WHERE ManfName LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Returns the rows whose UsageLocation matches the LIKE pattern, sorted by StockNum.
    ''' </summary>
    Public Function GetInventoryUsageLocationInfo(ByVal UsageLocation As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@UsageLocation", If(UsageLocation, ""))
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM Inventory WHERE UsageLocation LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Returns the items at a matching usage location whose reorder flag is set, using the
    ''' warehouse-prefixed flag column when MultiWarehouseFlag is 1.
    ''' </summary>
    Public Function GetInventoryUsageLocationBelowReOrderInfo(ByVal UsageLocation As String, _
    ByVal WarehouseNum As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        ' Fixed at True below; it exists only to be written into the SQL text.
        Dim NeedToReorder As Boolean
        Dim MyCommand As OleDbCommand


        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        NeedToReorder = True
        MyCommand.Parameters.AddWithValue("@UsageLocation", If(UsageLocation, ""))
        MyCommand.Connection = MyConnection

        If MultiWarehouseFlag = 1 Then
            ' CStr(True) yields "True", so with WarehouseNum "W1" the filter reads: UsageLocation
            ' LIKE ? AND W1NeedToReorder = True. Only UsageLocation goes through the parameter.
            MyCommand.CommandText = "SELECT * FROM Inventory WHERE UsageLocation LIKE ? AND " + _
                                    WarehouseNum + "NeedToReorder = " + CStr(NeedToReorder) + " ORDER BY StockNum ;"
        Else
            ' Without multi-warehouse mode the text reads: UsageLocation LIKE ? AND NeedToReorder
            ' = True.
            MyCommand.CommandText = "SELECT * FROM Inventory WHERE UsageLocation LIKE ? AND NeedToReorder = " _
                                     + CStr(NeedToReorder) + " ORDER BY StockNum ;"
        End If

        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Returns the items whose bin matches the LIKE pattern, searching the warehouse-prefixed bin
    ''' column when MultiWarehouseFlag is 1.
    ''' </summary>
    Public Function GetInventoryBinLocation(ByVal BinLocation As String, ByVal WarehouseNum As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@BinLocation", If(BinLocation, ""))
        MyCommand.Connection = MyConnection

        If MultiWarehouseFlag = 1 Then
            ' WarehouseNum is pasted into the column name, so "W1" searches W1BinLocation; the bin
            ' pattern itself is bound through ?.
            MyCommand.CommandText = "SELECT * FROM Inventory WHERE " + WarehouseNum + "BinLocation LIKE ? ORDER BY StockNum ;"
        Else
            MyCommand.CommandText = "SELECT * FROM Inventory WHERE  BinLocation LIKE ? ORDER BY StockNum ;"
        End If

        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Returns the items whose PartDateCode is earlier than the given date. Every row is loaded and
    ''' the dates are compared in code while the progress bar shows the count of rows scanned.
    ''' </summary>
    Public Function GetInventoryDateCodeLessThanDate(ByVal PartDateCode As String, ByRef PB As ProgressBar) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyDataSet2 As DataSet
        Dim MyCommand As OleDbCommand
        Dim tempDate As Date
        Dim DoomsDay As Date

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        DoomsDay = CDate(PartDateCode)
        MyCommand.Connection = MyConnection

        ' No filter is applied in SQL, because the stored date codes are converted and compared
        ' row by row below.
        MyCommand.CommandText = "SELECT * FROM Inventory Order By StockNum"

        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        ' Clone copies the schema only, giving an empty Inventory table with the same columns to
        ' collect matches into.
        MyDataSet2 = MyDataSet.Clone()

        ' On an empty table the unfiltered, and therefore empty, DataSet is returned and the
        ' progress bar is left alone.
        If MyDataSet.Tables("Inventory").Rows.Count = 0 Then Return MyDataSet

        Dim X As Integer

        ' Maximum equals the row count, and the loop counts X from 1, so the last row fills the
        ' bar.
        PB.Maximum = (MyDataSet.Tables("Inventory").Rows.Count)
        PB.Visible = True

        ' X is one-based for the progress bar, so each row access uses X - 1.
        For X = 1 To MyDataSet.Tables("Inventory").Rows.Count
            PB.Value = X
            Try
                ' Rows whose date code CheckNull reports as empty are skipped, not imported.
                If Not CheckNull(MyDataSet.Tables("Inventory").Rows(X - 1).Item("PartDateCode")) Then
                    ' A date code CDate cannot read throws, and the empty Catch below moves on, so
                    ' such rows are left out.
                    tempDate = CDate(MyDataSet.Tables("Inventory").Rows(X - 1).Item("PartDateCode"))
                Else
                    Continue For
                End If

                If tempDate < DoomsDay Then
                    ' ImportRow copies the row's values and state into the clone's table; the
                    ' source table is left as it is.
                    MyDataSet2.Tables("Inventory").ImportRow(MyDataSet.Tables("Inventory").Rows(X - 1))
                End If

            Catch ex As Exception

            End Try
        Next
        ' The bar is hidden again only when the loop finishes normally.
        PB.Visible = False

        Return MyDataSet2

    End Function


    ''' <summary>
    ''' Returns the rows whose SubCategory matches the LIKE pattern, sorted by StockNum.
    ''' </summary>
    Public Function GetInventorySubCategoryInfo(ByVal SubCategory As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@SubCategory", If(SubCategory, ""))
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM Inventory WHERE SubCategory LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Returns the rows matching both a Category pattern and a SubCategory pattern, sorted by
    ''' StockNum.
    ''' </summary>
    Public Function GetInventoryCategory_SubCategoryInfo(ByVal Category As String, ByVal SubCategory As String) As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)
        ' ' ** build query string to check for existing record **
        MyCommand.Parameters.AddWithValue("@Category", If(Category, ""))
        ' Parameters bind by position, so Category must be added before SubCategory to match the
        ' order of the two ? marks.
        MyCommand.Parameters.AddWithValue("@SubCategory", If(SubCategory, ""))
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM Inventory WHERE Category LIKE ? AND SubCategory LIKE ? ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Loads every item with only the eight columns the report uses, sorted by StockNum. Other
    ''' columns are absent from the result.
    ''' </summary>
    Public Function GetReqReportInventoryStockNumInfo() As DataSet

        '** Used by ReqReport

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)

        MyCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT StockNum , PartDescription , ManfName , PartDateCode , Category , SubCategory , UsageLocation  , ManfPartNum FROM Inventory  ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")

        Return MyDataSet

    End Function

    ''' <summary>
    ''' Loads only the StockNum column for every item, sorted, for lists of stock numbers.
    ''' </summary>
    Public Function GetAllInventoryStockNumInfoOnly() As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)

        MyCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT StockNum FROM Inventory  ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet

    End Function

    ''' <summary>
    ''' Loads every column of every item, sorted by StockNum, with no filter.
    ''' </summary>
    Public Function GetAllInventoryInfo() As DataSet

        Dim MyDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyCommand As OleDbCommand

        Dim MyConnection As OleDbConnection = New OleDbConnection(ConnectionString1)

        MyCommand = New OleDbCommand("Inventory", MyConnection)

        MyCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM Inventory  ORDER BY StockNum ;"
        MyDataAdapter.SelectCommand = MyCommand

        ' ' ** load up a dataset with any parts that can fit the chosen criteria **
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "Inventory")
        Return MyDataSet

    End Function

End Class
End Namespace
