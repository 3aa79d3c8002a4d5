' Reads and rewrites rows of the Inventory table over OleDb, and for some lookups also reads the
' Purchase table. Every method builds its own connection from ConnectionString1, one command and
' one adapter, and fills a DataSet table named Inventory. It then returns the DataSet or one field
' of its first row, or edits the rows and writes them back through an adapter Update driven by an
' OleDbCommandBuilder. Unit and category renames edit every matching row, while the per-item unit
' change edits one row and then passes the new ratio to PurchaseInfo. GetSingleInfo adds purchase
' history as a second table and binds it to a list box.
#Region "Imports"

Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports System
Imports System.Security.Cryptography
Imports System.Console
Imports System.Web.Mail
Imports Microsoft.VisualBasic.Compatibility.VB6

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Imports System.DateTime

Imports AMS.Profile

#End Region

Namespace PRIDANIA

Partial Public Class InventoryInfo

    ''' <summary>
    ''' Returns every Inventory row whose NonInventory column equals the flag, ordered by StockNum,
    ''' in a table named Inventory. The Boolean is concatenated into the SQL text, so True yields
    ''' the clause NonInventory = True and False yields NonInventory = False.
    ''' </summary>
    Public Function GetAllNonInventoryInfo(ByVal NonInventory As Boolean) As DataSet
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE NonInventory = " & NonInventory & "  ORDER BY StockNum ;"
        ' The command text given to the constructor is replaced by the SELECT above before use.
        ' Fill opens the connection when it is closed and closes it again when done, which is why
        ' the method never calls Open.
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        ' The returned DataSet is disconnected, so callers can read and edit it without the
        ' connection staying open.
        Return InventorySet
    End Function

    ''' <summary>
    ''' Same full-table read as the other list queries, ordered by ManfPartNum so rows with the same
    ''' manufacturer part number sit together.
    ''' </summary>
    Public Function GetAllInventoryInfo_SortByManfPartNum() As DataSet
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT * FROM Inventory  ORDER BY ManfPartNum ;"
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        Return InventorySet
    End Function

    ''' <summary>
    ''' Full-table read ordered by Category; apart from the sort it is the same as
    ''' GetAllInventoryInfo_SortByManfPartNum.
    ''' </summary>
    Public Function GetAllInventoryInfo_SortByCategory() As DataSet
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT * FROM Inventory  ORDER BY Category ;"
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        Return InventorySet
    End Function

    ''' <summary>
    ''' Renames a category on every Inventory row whose Category matches OldCategoryName, in one
    ''' batch: fill, edit in memory, then one adapter Update. If CheckNull(NewCategoryName) is not
    ''' False, the loop sets no value and the rows stay as filled.
    ''' </summary>
    Public Sub UpdateInventoryCategoryInfo(ByVal OldCategoryName As String, ByVal NewCategoryName As String)
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = OldCategoryName
        InventoryCmd.Connection = OleDbConnection
        ' OleDb binds ? placeholders by position, not by the name given to AddWithValue. Because
        ' the test is LIKE, wildcard characters in OldCategoryName widen the match; without them
        ' only equal text matches.
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE Category LIKE ? ORDER BY StockNum ;"
        ' A Nothing argument is sent as an empty string rather than as Nothing.
        InventoryCmd.Parameters.AddWithValue("Category", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        ' The loop runs from 1 to Count and reads Rows(X - 1), so it touches indexes 0 through
        ' Count - 1; with zero rows the body never runs and Update has nothing to send.
        For X As Integer = 1 To InventorySet.Tables("Inventory").Rows.Count
            With InventorySet.Tables("Inventory").Rows(X - 1)
                .BeginEdit()
                If CheckNull(NewCategoryName) = False Then
                    .Item("Category") = NewCategoryName
                End If
                .EndEdit()
            End With
        Next X
        ' Constructing the builder attaches it to InventoryAdp, which lets Update generate the
        ' UPDATE statement from the SELECT * query. The variable is never read, but without this
        ' line Update has no command for modified rows. The builder needs the selected columns to
        ' include a primary key or unique column to build its WHERE clause.
        Dim cmdBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(InventoryAdp)
        InventoryAdp.Update(InventorySet, "Inventory")
        ' Lets the window process pending messages before the method returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Replaces OldUnit with NewUnit in two passes over the same table: first in PurchaseUnits,
    ''' then in InventoryUnits, each with its own fill and Update. Take an item with PurchaseUnits
    ''' Box and InventoryUnits Box, and NewUnit Case. The first pass changes its PurchaseUnits to
    ''' Case, and the second pass finds it again by InventoryUnits, so it ends as Case and Case.
    ''' </summary>
    Public Sub UpdateAllInventoryUnitInfo(ByVal OldUnit As String, ByVal NewUnit As String)
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = OldUnit
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE PurchaseUnits LIKE ? ORDER BY StockNum ;"
        ' This single parameter stays in the collection and is reused by the second query below,
        ' which is why that query adds none.
        InventoryCmd.Parameters.AddWithValue("Units", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        Dim X As Integer
        ' X is declared outside the loop because both passes reuse it as the counter.
        For X = 1 To InventorySet.Tables("Inventory").Rows.Count
            With InventorySet.Tables("Inventory").Rows(X - 1)
                .BeginEdit()
                If CheckNull(NewUnit) = False Then
                    .Item("PurchaseUnits") = NewUnit
                End If
                .EndEdit()
            End With
        Next X
        ' The first pass is written to the database here, before the SELECT is switched to
        ' InventoryUnits.
        Dim cmdBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(InventoryAdp)
        InventoryAdp.Update(InventorySet, "Inventory")
        Application.DoEvents()
        ' Only the text changes; the OldUnit parameter added above still binds to the ? here.
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE InventoryUnits LIKE ? ORDER BY StockNum ;"
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        ' InventorySet.Clear removed the first pass's rows but kept the Inventory table and its
        ' columns, so this loop sees only rows matched by InventoryUnits.
        For X = 1 To InventorySet.Tables("Inventory").Rows.Count
            With InventorySet.Tables("Inventory").Rows(X - 1)
                .BeginEdit()
                If CheckNull(NewUnit) = False Then
                    .Item("InventoryUnits") = NewUnit
                End If
                .EndEdit()
            End With
        Next X
        ' A second builder is attached after the SELECT changed, and the second Update writes the
        ' InventoryUnits edits.
        Dim cmdBuilder2 As OleDbCommandBuilder = New OleDbCommandBuilder(InventoryAdp)
        InventoryAdp.Update(InventorySet, "Inventory")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sets the unit names and ratio of the item whose StockNum equals the argument, then forwards
    ''' the ratio to PurchaseInfo. Unit names are written only when CheckNull returns False for
    ''' them. Purchase_InventoryUnits is written in every case, so passing 0 stores 0.
    ''' </summary>
    Public Sub UpdateInventoryUnitInfo(ByVal StockNum As String, ByVal PurchaseUnits As String, ByVal InventoryUnits As String, ByVal Purchase_InventoryUnits As Integer)
        Dim Purchase As New PurchaseInfo
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = StockNum
        InventoryCmd.Connection = OleDbConnection
        ' Uses = rather than LIKE, so wildcard characters in StockNum are compared as plain text.
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        InventoryCmd.Parameters.AddWithValue("StockNum", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        ' With no matching item the method returns before the PurchaseInfo call, so the Purchase
        ' table is left unchanged too.
        If InventorySet.Tables("Inventory").Rows.Count = 0 Then
            Exit Sub
        End If
        ' Only the first match in StockNum order is edited.
        With InventorySet.Tables("Inventory").Rows(0)
            .BeginEdit()
            If CheckNull(PurchaseUnits) = False Then
                .Item("PurchaseUnits") = PurchaseUnits
            End If
            If CheckNull(InventoryUnits) = False Then
                .Item("InventoryUnits") = InventoryUnits
            End If
            ' Written outside any CheckNull test, so it overwrites the stored ratio on every call
            ' that finds the row.
            .Item("Purchase_InventoryUnits") = Purchase_InventoryUnits
            .EndEdit()
        End With
        Dim cmdBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(InventoryAdp)
        InventoryAdp.Update(InventorySet, "Inventory")
        Application.DoEvents()
        ' I need to update both Purchase and Inventory tables to reflect the new Ratio value.....because PollUnit(PurchaseUnits) will stay the same, but ratio IS RELATED TO Units.
        ' Purchase Are related but the units won't change, the ratio WILL!!
        Purchase.UpdatePurchaseUnitInfo(StockNum, Purchase_InventoryUnits)
    End Sub

    ''' <summary>
    ''' Renames every item of CategoryName whose SubCategory matches OldSubCategoryName, all in one
    ''' adapter Update. Items of other categories keep their subcategory of the same name.
    ''' </summary>
    Public Sub UpdateInventorySubCategoryInfo(ByVal CategoryName As String, ByVal OldSubCategoryName As String, ByVal NewSubCategoryName As String)
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = OldSubCategoryName
        InventoryCmd.Connection = OleDbConnection
        ' The two ? placeholders bind in the order the parameters are added: Category first, then
        ' SubCategory. Swapping the two AddWithValue lines would search each name in the other
        ' column.
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE Category LIKE ? AND SubCategory LIKE ? ORDER BY StockNum ;"
        InventoryCmd.Parameters.AddWithValue("Category", If(CategoryName, ""))
        InventoryCmd.Parameters.AddWithValue("SubCategory", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        For X As Integer = 1 To InventorySet.Tables("Inventory").Rows.Count
            With InventorySet.Tables("Inventory").Rows(X - 1)
                .BeginEdit()
                ' When CheckNull(NewSubCategoryName) is not False, the row is left as filled.
                If CheckNull(NewSubCategoryName) = False Then
                    .Item("SubCategory") = NewSubCategoryName
                End If
                .EndEdit()
            End With
        Next X
        Dim cmdBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(InventoryAdp)
        InventoryAdp.Update(InventorySet, "Inventory")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns all items whose ProductRootNum matches the argument with LIKE, ordered by StockNum;
    ''' a pattern with wildcards returns every item it matches.
    ''' </summary>
    Public Function GetInventoryRootNumInfo(ByVal ProductRootNum As String) As DataSet
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = ProductRootNum
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE ProductRootNum LIKE ? ORDER BY StockNum ;"
        InventoryCmd.Parameters.AddWithValue("ProductRootNum", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        Return InventorySet
    End Function

    ''' <summary>
    ''' Returns PurchaseUnits of the first match in StockNum order. It returns an empty string when
    ''' nothing matches or when CheckNull returns True for the stored value. The Object from the row
    ''' is converted to String on return.
    ''' </summary>
    Public Function GetPurchaseUnits(ByVal StockNum As String) As String
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = StockNum
        InventoryCmd.Connection = OleDbConnection
        ' Only the two needed columns are fetched; StockNum is selected as well as being the sort
        ' key.
        InventoryCmd.CommandText = "SELECT PurchaseUnits , StockNum FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        InventoryCmd.Parameters.AddWithValue("StockNum", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        If InventorySet.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(InventorySet.Tables("Inventory").Rows(0).Item("PurchaseUnits")) = False Then
                Return InventorySet.Tables("Inventory").Rows(0).Item("PurchaseUnits")
            End If
        Else
            Return ""
        End If
        ' Reached when a row exists but its PurchaseUnits failed the CheckNull test.
        Return ""
    End Function

    ''' <summary>
    ''' Same lookup as GetPurchaseUnits but returns InventoryUnits; the extra PurchaseUnits column
    ''' is fetched but not read here.
    ''' </summary>
    Public Function GetInventoryUnits(ByVal StockNum As String) As String
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = StockNum
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT InventoryUnits, PurchaseUnits , StockNum FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        InventoryCmd.Parameters.AddWithValue("StockNum", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        If InventorySet.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(InventorySet.Tables("Inventory").Rows(0).Item("InventoryUnits")) = False Then
                Return InventorySet.Tables("Inventory").Rows(0).Item("InventoryUnits")
            End If
        Else
            Return ""
        End If
        ' Reached when the first row's InventoryUnits failed the CheckNull test.
        Return ""
    End Function

    ''' <summary>
    ''' Returns every item whose ManfPartNum matches with LIKE, sorted by ManfPartNum rather than
    ''' StockNum.
    ''' </summary>
    Public Function GetInventoryManfPartNumInfo(ByVal ManfPartNum As String) As DataSet
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = ManfPartNum
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
        InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        Return InventorySet
    End Function

    ''' <summary>
    ''' Returns ManfPartNum of the first item matching StockNum, or an empty string when none
    ''' matches or CheckNull returns True for the value. Unlike the two unit getters, both empty
    ''' cases are explicit branches.
    ''' </summary>
    Public Function GetInventoryManfPartNum(ByVal StockNum As String) As String
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        '/ Create the DataAdapter and add the associated commands.
        SearchString = StockNum
        InventoryCmd.Connection = OleDbConnection
        InventoryCmd.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        InventoryCmd.Parameters.AddWithValue("StockNum", If(SearchString, ""))
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        If InventorySet.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(InventorySet.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
                Return InventorySet.Tables("Inventory").Rows(0).Item("ManfPartNum")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Filters the items shown in MainLst to those whose PartDescription contains RefineNum, and
    ''' rebinds MainLst to the result. The list's current items are copied into a local table and
    ''' filtered with DataTable.Select. The matches are then copied to a new table used as the
    ''' DataSource.
    ''' </summary>
    Public Sub RefineInfoListBox(ByVal RefineNum As String, ByRef MainLst As ListBox, ByRef Polst As ListBox)
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim InventoryClass As New InventoryInfo
        Dim SearchCommand As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        Dim RowInfo As DataRow
        Dim PurchaseInfo As New PurchaseInfo
        '/ Create the DataAdapter and add the associated commands
        Dim MapKey As String = "PartDescription"
        InventoryCmd.Connection = OleDbConnection
        SearchCommand = "'-----------------------'"
        ' This query gives the Inventory table the database's columns, so NewRow below produces
        ' rows with PartDescription and StockNum. Only rows whose StockNum matches the fixed
        ' literal are loaded, and any such rows stay in the table and take part in the filter.
        InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE StockNum LIKE " & SearchCommand & ";"
        InventoryAdp.SelectCommand = InventoryCmd
        InventorySet.Clear()
        InventoryAdp.Fill(InventorySet, "Inventory")
        Dim rows As DataRowCollection = InventorySet.Tables("Inventory").Rows
        ' Each item is read by moving SelectedIndex to it, so the list's selection changes on
        ' every pass and ends on the last item. SelectedItem is indexed by column name, so the
        ' list must already be bound to rows that have PartDescription and StockNum.
        For x As Integer = 0 To MainLst.Items.Count - 1
            'A DataSet is capable of containing one or more DataTable objects; 
            ' so create a new DataTable.
            RowInfo = InventorySet.Tables("Inventory").NewRow
            MainLst.SelectedIndex = x

            ' Items with a blank description still add a row, but with both fields unset. Such
            ' rows have a null PartDescription and do not match the LIKE filter below.
            If Len(Trim(MainLst.SelectedItem("PartDescription"))) > 0 Then

                RowInfo("PartDescription") = Trim(MainLst.SelectedItem("PartDescription"))
                RowInfo("StockNum") = Trim(MainLst.SelectedItem("StockNum"))
            End If

            rows.Add(RowInfo)
        Next x
        Dim MainTable As DataTable = InventorySet.Tables("Inventory")

        ' Builds a DataTable filter expression, not SQL. RefineNum goes between % wildcards, so
        ' refining with bolt keeps descriptions that contain bolt anywhere.
        SearchCommand = "PartDescription" & " LIKE '%" & RefineNum & "%'"
        Dim SearchRows As DataRow()
        ' The second argument sorts the matches by PartDescription.
        SearchRows = MainTable.Select(SearchCommand, MapKey)

        ' Clone copies the columns and constraints without rows; ImportRow then copies each match
        ' with its values.
        Dim DestinationTable As DataTable = MainTable.Clone
        For i As Integer = 0 To SearchRows.GetUpperBound(0)
            DestinationTable.ImportRow(SearchRows(i))
        Next
        ' Setting DataSource replaces the list's contents with the filtered rows. A later call
        ' filters what is now shown, so repeated refinements narrow the list step by step.
        MainLst.DataSource = DestinationTable
    End Sub

    ''' <summary>
    ''' Looks up inventory items by the search field named in Item, then loads the matching purchase
    ''' history into a second table, Purchase, in the same DataSet and binds that table to Polst.
    ''' Num is the search value. For Supplier Part # it is first turned into a manufacturer part
    ''' number, and that value is used in both halves.
    ''' </summary>
    Public Function GetSingleInfo(ByVal Num As String, ByVal Item As String, ByRef Polst As ListBox) As DataSet
        Dim InventoryAdp As New OleDb.OleDbDataAdapter
        Dim InventorySet As New DataSet
        Dim SearchString As String
        '/ Open connection.
        Dim OleDbConnection As New OleDb.OleDbConnection(ConnectionString1)
        '/ Create the command for the DataAdapter.
        Dim InventoryCmd As OleDbCommand = New OleDbCommand("Inventory", OleDbConnection)
        Dim PurchaseAdp As New OleDb.OleDbDataAdapter
        Dim PurchaseSet As New DataSet
        Dim AutoNum As Integer
        '/ Create the DataAdapter and add the associated commands.
        InventoryCmd.Connection = OleDbConnection
        ' Item must match one of these captions. The combined captions, such as Category &
        ' ManfPartNum, all search by ManfPartNum alone.
        Select Case Item
            Case "Manf Part #"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Stock #"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
                InventoryCmd.Parameters.AddWithValue("StockNum", If(SearchString, ""))
            Case "Part Description"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE PartDescription LIKE ? ORDER BY PartDescription ;"
                InventoryCmd.Parameters.AddWithValue("PartDescription", If(SearchString, ""))
            Case "ManfName & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Category & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Usage Location & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Supplier Part #"
                ' I need to lookup the VendorInternalPartNum to get it's ManfPartNum.
                SearchString = Num
                ' This query reads the Purchase table through the same command, into PurchaseSet,
                ' only to translate the supplier part number.
                InventoryCmd.CommandText = "SELECT ManfPartNum , VendorInternalPartNum   FROM Purchase WHERE VendorInternalPartNum LIKE ? ORDER BY VendorInternalPartNum ;"
                InventoryCmd.Parameters.AddWithValue("VendorInternalPartNum", If(SearchString, ""))
                PurchaseAdp.SelectCommand = InventoryCmd
                '/ Clear the dataset.
                PurchaseSet.Clear()
                '/ Populate the dataset.
                PurchaseAdp.Fill(PurchaseSet, "Purchase")
                If PurchaseSet.Tables("Purchase").Rows.Count > 0 Then
                    ' Num takes the ManfPartNum of the first match in VendorInternalPartNum order.
                    ' When nothing matches, Num keeps the supplier number and is then searched as
                    ' a ManfPartNum.
                    Num = PurchaseSet.Tables("Purchase").Rows(0).Item("ManfPartNum")
                End If

                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
                ' The earlier VendorInternalPartNum parameter must be removed; otherwise it would
                ' still be first in the collection and bind to this ? by position.
                InventoryCmd.Parameters.Clear()
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Supplier Name & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            ' A Num that CInt cannot convert becomes 0, and the number goes straight into the SQL
            ' text as an integer, so no parameter is used here.
            Case "AutoNumber"
                Try
                    AutoNum = CInt(Num)
                Catch ex As Exception
                    AutoNum = 0
                End Try
                InventoryCmd.CommandText = "SELECT  * FROM Inventory WHERE AutoNumber = " & AutoNum & " ORDER BY AutoNumber ;"
        End Select
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Clear the dataset.
        InventorySet.Clear()
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Inventory")
        Application.DoEvents()
        ' ######################################################################################################
        ' This second part is to fill the prices and so forth
        ' selected from the purchases table (the history part). IT HAS NOTHING TO DO WITH THE INVENTORY TABLE.
        ' ######################################################################################################
        InventoryCmd.Parameters.Clear()
        ' Reads purchase history for the same search, ordered by PoDate descending, so row 0 is
        ' the purchase with the latest PoDate.
        Select Case Item
            Case "Stock #"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE StockNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("StockNum", If(SearchString, ""))
            Case "Manf Part #"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE ManfPartNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Part Description"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE PartDescription LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("PartDescription", If(SearchString, ""))
            Case "ManfName & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE ManfPartNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))

            Case "Category & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE ManfPartNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Usage Location & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE ManfPartNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "Supplier Name & ManfPartNum"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE ManfPartNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            ' When the lookup in the first half succeeded, Num already holds the ManfPartNum it
            ' found, so this searches by ManfPartNum and not by the supplier number.
            Case "Supplier Part #"
                SearchString = Num
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE ManfPartNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("ManfPartNum", If(SearchString, ""))
            Case "AutoNumber"
                ' Uses the StockNum of the first inventory row found above; concatenating with ""
                ' turns the field into a String.
                SearchString = "" & InventorySet.Tables("Inventory").Rows(0).Item("StockNum")
                InventoryCmd.CommandText = "SELECT * FROM Purchase WHERE StockNum LIKE ? ORDER BY PoDate DESC;"
                InventoryCmd.Parameters.AddWithValue("StockNum", If(SearchString, ""))
        End Select
        ' Filling the same InventorySet under the name Purchase adds a second table, so the
        ' returned DataSet holds both Inventory and Purchase.
        InventoryAdp.SelectCommand = InventoryCmd
        '/ Populate the dataset.
        InventoryAdp.Fill(InventorySet, "Purchase")
        Application.DoEvents()
        ' ######################################################################################################
        ' This is the check for the ComboBox, the above is for the datagrid only, the first occurance is real number of rows.
        ' ######################################################################################################
        If InventorySet.Tables("Purchase").Rows.Count > 0 Then
            ' DoNotExecFlag is raised while Polst is rebound and its selection set to the first,
            ' newest row, and lowered afterwards. Code that checks the flag therefore sees it set
            ' during these selection changes.
            DoNotExecFlag = True
            Polst.DataSource = InventorySet.Tables("Purchase")
            Polst.SelectedIndex = 0
            DoNotExecFlag = False
        End If
        ' Returned whether or not Polst was rebound; with no purchase rows, Polst keeps its
        ' previous contents.
        Return InventorySet
    End Function

End Class

End Namespace
