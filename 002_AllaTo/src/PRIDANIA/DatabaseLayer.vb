' Data access helpers for burden cost, assembly purchase rows, categories and subcategories, plus
' a character filter for text bound for SQL. Each method builds its own OleDb adapter on one of
' the shared connection strings, fills a named DataSet table, edits rows in memory and writes them
' back through an OleDbCommandBuilder, so no state is kept between calls. Burden cost is written
' onto Purchase rows whose PONum is 'Assembly' by UpdateAssyPOBurden, read back by
' GetAssyBurdenCost, and reset to UnitCost by SetAllBurdenCost. Category renames and deletes reach
' SubCategory rows by matching category name, so the old name must be used for that lookup.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.oledb
Imports System.net
Imports System.Web


Namespace PRIDANIA

''' <summary>
''' Groups burden cost reads and writes on two tables: a BurdenCost table used as one stored number,
''' and the Purchase rows whose PONum is 'Assembly'. The methods share no fields.
''' </summary>
Public Class BurdenCostInfo

    ''' <summary>
    ''' Reads the first BurdenCost row whose value is not the dash placeholder. Return Nothing in a
    ''' Single function yields 0, so a missing row and a stored zero look the same to the caller.
    ''' </summary>
    Public Function GetBurdenCostNumber() As Single
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString3)
        cmd = New OleDbCommand( _
            "BurdenCost" _
            , conn)
        ' The same placeholder filter is used in UpdateBurdenCostNumber, so the read and the
        ' update address the same first row; the trailing semicolon ends the statement.
        Dim reserve As String = "'" & "---------------" & "';"
        cmd.Connection = conn
        cmd.CommandText = "SELECT * FROM BurdenCost WHERE BurdenCost NOT LIKE " & reserve
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "BurdenCost")
        If ds.Tables("BurdenCost").Rows.Count > 0 Then

            ' CType to Single throws if the column holds DBNull or text that is not numeric.
            Return CType(ds.Tables("BurdenCost").Rows(0)("BurdenCost"), Single)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns TotalCost from the first Assembly purchase row for the stock number, or 0 when none
    ''' exists. TotalCost here is the value UpdateAssyPOBurden wrote, or UnitCost after
    ''' SetAllBurdenCost.
    ''' </summary>
    Public Function GetAssyBurdenCost(ByVal StockNum As String) As Single
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim StkN As String
        Dim PoNum As String
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "Purchase" _
            , conn)

        cmd.Connection = conn
        StkN = If(StockNum, "")
        PoNum = "'" & "Assembly" & "'"
        ' OleDb binds ? placeholders by position, so the "@StockNum" name is not used for
        ' matching; wildcards in the stock number passed in would match several stock numbers.
        cmd.CommandText = "SELECT * FROM Purchase WHERE StockNum LIKE ? AND PONum LIKE " & PoNum & " ORDER BY POnum DESC;"
        cmd.Parameters.AddWithValue("@StockNum", StkN)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Purchase")

        If ds.Tables("Purchase").Rows.Count > 0 Then
            Return CType(ds.Tables("Purchase").Rows(0)("TotalCost"), Single)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Updates the stored burden number in place, or inserts it. Example: with no non-placeholder
    ''' row, a new row holding Number is added; with a row holding 5 and Number 7, that row becomes
    ''' 7.
    ''' </summary>
    Public Sub UpdateBurdenCostNumber(ByVal Number As Single)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand( _
           "BurdenCost" _
           , conn)
        Dim reserve As String = "'" & "---------------" & "';"
        cmd.Connection = conn

        cmd.CommandText = "SELECT * FROM BurdenCost WHERE BurdenCost NOT LIKE " & reserve
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "BurdenCost")

        If ds.Tables("BurdenCost").Rows.Count > 0 Then
            ds.Tables("BurdenCost").Rows(0).BeginEdit()
            ds.Tables("BurdenCost").Rows(0)("BurdenCost") = Number
            ds.Tables("BurdenCost").Rows(0).EndEdit()

        Else ' creates a new record.
            Dim NewRow As DataRow
            NewRow = ds.Tables("BurdenCost").NewRow()
            NewRow("BurdenCost") = Number
            ds.Tables("BurdenCost").Rows.Add(NewRow)
        End If
        ' The builder must be created on the adapter before Update; it derives the INSERT and
        ' UPDATE statements from the SELECT above.
        Dim cb As New OleDbCommandBuilder(da)

        da.Update(ds, "BurdenCost")

    End Sub

    ''' <summary>
    ''' Writes the same TotalCost and UnitCost onto every Assembly purchase row for the stock
    ''' number, then, if any UsePercentagePrice flag is 1, derives up to six prices from UnitCost
    ''' and passes them to InventoryInfo.UpdateInventoryCustomPrices.
    ''' </summary>
    Public Sub UpdateAssyPOBurden(ByVal StkNum As String, ByVal TotalCost As Single, ByVal UnitCost As Single)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        Dim INV As New InventoryInfo
        cmd = New OleDbCommand( _
            "Purchase" _
            , conn)

        cmd.Connection = conn
        Dim StkN As String = If(StkNum, "")
        Dim PoNum As String = "'" & "Assembly" & "'"

        cmd.CommandText = "SELECT * FROM Purchase WHERE StockNum LIKE ? AND PONum LIKE " & PoNum & " ORDER BY POnum DESC;"
        cmd.Parameters.AddWithValue("@StockNum", StkN)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Purchase")

        If ds.Tables("Purchase").Rows.Count > 0 Then
            Dim i As Integer

            ' Every matching row gets the same two values; with no match nothing is edited and
            ' Update sends nothing.
            For i = 0 To ds.Tables("Purchase").Rows.Count - 1
                ds.Tables("Purchase").Rows(i).BeginEdit()
                ds.Tables("Purchase").Rows(i)("TotalCost") = TotalCost
                ds.Tables("Purchase").Rows(i)("UnitCost") = UnitCost
                ds.Tables("Purchase").Rows(i).EndEdit()
            Next i

        End If
        Dim cb As New OleDbCommandBuilder(da)

        da.Update(ds, "Purchase")
        Dim Price1 As Single
        Dim Price2 As Single
        Dim Price3 As Single
        Dim Price4 As Single
        Dim Price5 As Single
        Dim Price6 As Single

        ' The pricing block depends only on the flags, not on whether any Purchase row matched
        ' above.
        If UsePercentagePrice1 = 1 Or UsePercentagePrice2 = 1 Or UsePercentagePrice3 = 1 Or UsePercentagePrice4 = 1 Or UsePercentagePrice5 = 1 Or UsePercentagePrice6 = 1 Then
            Try
                If UsePercentagePrice1 = 1 Then
                    ' The product is turned into a string and converted back to Single on
                    ' assignment; if anything throws, the empty Catch leaves that price at 0.
                    Price1 = CType((UnitCost * PrecentagePrice1), String)
                End If
            Catch ex As Exception
            End Try
            Try
                If UsePercentagePrice2 = 1 Then
                    Price2 = CType((UnitCost * PrecentagePrice2), String)
                End If
            Catch ex As Exception
            End Try
            Try
                If UsePercentagePrice3 = 1 Then
                    Price3 = CType((UnitCost * PrecentagePrice3), String)
                End If
            Catch ex As Exception
            End Try
            Try
                If UsePercentagePrice4 = 1 Then
                    Price4 = CType((UnitCost * PrecentagePrice4), String)
                End If
            Catch ex As Exception
            End Try
            Try
                If UsePercentagePrice5 = 1 Then
                    Price5 = CType((UnitCost * PrecentagePrice5), String)
                End If
            Catch ex As Exception
            End Try
            Try
                If UsePercentagePrice6 = 1 Then
                    Price6 = CType((UnitCost * PrecentagePrice6), String)
                End If
            Catch ex As Exception
            End Try

            ' For one particular CompanyPhone value the first-pass prices are recomputed as a
            ' chain. Example: UnitCost 100 with percentages 0.1, 0.2, 0.5 and 0.1 gives Price1 10,
            ' Price2 (100+10)*0.2 = 22, Price3 22*0.5 = 11, Price4 (100+10+22+11)*0.1 = 14.3.
            If CompanyPhone = "(555) 555-0142" Then

                Try
                    If UsePercentagePrice1 = 1 Then
                        Price1 = CType((UnitCost * PrecentagePrice1), String)

                    End If
                Catch ex As Exception
                End Try
                Try
                    If UsePercentagePrice2 = 1 Then
                        ' A string multiplied by a Single is converted back to a number by VB, so
                        ' this follows the same arithmetic as the other lines.
                        Price2 = CType((UnitCost + Price1), String) * PrecentagePrice2
                    End If
                Catch ex As Exception
                End Try
                Try
                    If UsePercentagePrice3 = 1 Then
                        Price3 = CType((Price2 * PrecentagePrice3), String)
                    End If
                Catch ex As Exception
                End Try
                Try
                    If UsePercentagePrice4 = 1 Then
                        Price4 = CType(((UnitCost + Price1 + Price2 + Price3) * PrecentagePrice4), String)
                    End If
                Catch ex As Exception

                End Try
                Try

                    ' Price5 is the running sum here whatever UsePercentagePrice5 holds; in the
                    ' example above it is 100+10+22+11+14.3 = 157.3. Price6 keeps its first-pass
                    ' value.
                    Price5 = CType(UnitCost + Price1 + Price2 + Price3 + Price4, String)

                Catch ex As Exception

                End Try
            End If
            ' All six prices are passed even when their flag is off; those stay 0 unless set
            ' above.
            INV.UpdateInventoryCustomPrices(StkNum, Price1, Price2, Price3, Price4, Price5, Price6)
        End If
    End Sub

    ''' <summary>
    ''' Copies UnitCost into TotalCost on every Assembly purchase row for all stock numbers, undoing
    ''' any burden written by UpdateAssyPOBurden.
    ''' </summary>
    Public Sub SetAllBurdenCost()
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        Dim PoNum As String
        cmd = New OleDbCommand( _
            "Purchase" _
            , conn)

        cmd.Connection = conn
        PoNum = "'" & "Assembly" & "'"
        ' A LIKE pattern with no wildcard matches only the literal value, so just rows whose PoNum
        ' is Assembly are loaded.
        cmd.CommandText = "SELECT PoNum, PoDate , StockNum , UnitCost , TotalCost , AutoNumber FROM Purchase WHERE PoNum  LIKE " & PoNum
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Purchase")

        If ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer
        ' The loop counts from 1 and indexes with i - 1, covering rows 0 to Count - 1.
        For i = 1 To ds.Tables("Purchase").Rows.Count
            ds.Tables("Purchase").Rows(i - 1).BeginEdit()
            ds.Tables("Purchase").Rows(i - 1)("TotalCost") = ds.Tables("Purchase").Rows(i - 1)("UnitCost")

            ds.Tables("Purchase").Rows(i - 1).EndEdit()

        Next i


        Dim cb As New OleDbCommandBuilder(da)

        da.Update(ds, "Purchase")
    End Sub

    ''' <summary>
    ''' Overwrites PoDate and DateShip on every Assembly purchase row for the stock number with one
    ''' fixed value.
    ''' </summary>
    Public Sub ResetAssyPODate(ByVal StkNum As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "Purchase" _
            , conn)

        cmd.Connection = conn
        Dim StkN As String = If(StkNum, "")
        Dim PoNum As String = "'" & "Assembly" & "'"

        cmd.CommandText = "SELECT * FROM Purchase WHERE StockNum LIKE ? AND PONum LIKE " & PoNum & " ORDER BY POnum DESC;"
        cmd.Parameters.AddWithValue("@StockNum", StkN)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Purchase")

        If ds.Tables("Purchase").Rows.Count > 0 Then
            Dim i As Integer

            For i = 0 To ds.Tables("Purchase").Rows.Count - 1
                ds.Tables("Purchase").Rows(i).BeginEdit()
                ' The string is converted to the column's type when assigned to the DataRow, and
                ' throws if it cannot be.
                ds.Tables("Purchase").Rows(i)("PoDate") = "01/01/1900"
                ds.Tables("Purchase").Rows(i)("DateShip") = "01/01/1900"
                ds.Tables("Purchase").Rows(i).EndEdit()
            Next i

        End If

        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "Purchase")
    End Sub


End Class

''' <summary>
''' Reads and maintains the Category and SubCategory tables; subcategories are linked to their
''' category by the CategoryName text, not by a key.
''' </summary>
Public Class CategoryInfo

#Region " Category and SubCategoryinfo"
    ''' <summary>
    ''' The returned DataSet holds one table named "Category"; callers must use that name to read
    ''' it.
    ''' </summary>
    Public Function GetAllInfo() As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)

        cmd = New OleDbCommand( _
            "Category" _
            , conn)
        cmd.Connection = conn
        cmd.CommandText = "SELECT * FROM Category ORDER BY CategoryName ;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Category")
        Return ds
    End Function

    Public Function GetSubCategoryInfo(ByVal CategoryName As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        Dim catName As String = If(CategoryName, "")

        cmd = New OleDbCommand( _
            "SubCategory" _
            , conn)
        cmd.Connection = conn
        ' The name is bound as a LIKE pattern, so wildcards in it return subcategories of several
        ' categories.
        cmd.CommandText = "SELECT * FROM SubCategory Where CategoryName LIKE ? ORDER BY SubCategoryName ;"
        cmd.Parameters.AddWithValue("@CategoryName", catName)

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SubCategory")
        Return ds
    End Function

    Public Function GetSingleCategoryInfo(ByVal CategoryName As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)

        cmd = New OleDbCommand( _
           "Category" _
           , conn)
        cmd.Connection = conn
        Dim CN As String = If(CategoryName, "")
        cmd.CommandText = "SELECT * FROM Category WHERE CategoryName LIKE ? ORDER BY CategoryName ;"
        cmd.Parameters.AddWithValue("@CategoryName", CN)

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Category")
        Return ds
    End Function

    Public Function GetSingleSubCategoryInfo(ByVal CategoryName As String, ByVal SubCategoryName As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "SubCategory" _
            , conn)
        cmd.Connection = conn
        Dim CN As String = If(CategoryName, "")
        Dim SCN As String = If(SubCategoryName, "")
        ' Parameters are bound by position, so the two AddWithValue calls must stay in the same
        ' order as the ? marks.
        cmd.CommandText = "SELECT * FROM SubCategory Where CategoryName LIKE ? AND SubCategoryName LIKE ? ORDER BY SubCategoryName ;"
        cmd.Parameters.AddWithValue("@CategoryName", CN)
        cmd.Parameters.AddWithValue("@SubCategoryName", SCN)

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SubCategory")
        Return ds
    End Function

    ''' <summary>
    ''' Renames a category, then renames every subcategory that carried the old name. A blank new
    ''' name changes nothing in either table.
    ''' </summary>
    Public Sub EditCategory(ByVal AutoNum As Integer, ByVal CategoryName As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "Category" _
            , conn)
        Dim da1 As New OleDbDataAdapter
        Dim ds1 As New DataSet
        Dim cmd1 As OleDbCommand
        Dim conn1 As New OleDbConnection(ConnectionString1)
        cmd1 = New OleDbCommand( _
            "SubCategory" _
            , conn1)

        ' AutoNum is an Integer, so only digits reach the concatenated statement.
        cmd.CommandText = "SELECT * FROM Category WHERE AutoNumber = " & AutoNum & " ORDER BY CategoryName;"
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Category")

        If ds.Tables("Category").Rows.Count = 0 Then
            Exit Sub
        End If
        ' Captured before the edit because the subcategory lookup below must find rows by the name
        ' they still hold.
        Dim oldValue As String = ds.Tables("Category").Rows(0)("CategoryName")

        ds.Tables("Category").Rows(0).BeginEdit()
        If Len(Trim(CategoryName)) > 0 Then ds.Tables("Category").Rows(0)("CategoryName") = CategoryName
        ds.Tables("Category").Rows(0).EndEdit()

        Dim cb As New OleDbCommandBuilder(da)

        ' The category is saved before its subcategories; if the second update fails, the category
        ' keeps its new name while its subcategories keep the old one.
        da.Update(ds, "Category")

        Dim CN As String = If(oldValue, "")
        cmd1.CommandText = "SELECT * FROM SubCategory WHERE CategoryName LIKE ? ORDER BY SubCategoryName;"
        cmd1.Parameters.AddWithValue("@CategoryName", CN)
        da1.SelectCommand = cmd1
        ds1.Clear()
        da1.Fill(ds1, "SubCategory")
        If ds1.Tables("SubCategory").Rows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer
        For i = 1 To ds1.Tables("SubCategory").Rows.Count
            ds1.Tables("SubCategory").Rows(i - 1).BeginEdit()
            ' Same blank check as the category edit, so with a blank name the rows are touched but
            ' left unchanged.
            If Len(Trim(CategoryName)) > 0 Then ds1.Tables("SubCategory").Rows(i - 1)("CategoryName") = CategoryName

            ds1.Tables("SubCategory").Rows(i - 1).EndEdit()
        Next i
        Dim cb1 As New OleDbCommandBuilder(da1)

        da1.Update(ds1, "SubCategory")
    End Sub

    ''' <summary>
    ''' Loads the whole Category table only so NewRow gets its schema, then inserts one row.
    ''' </summary>
    Public Sub AddNewCategory(ByVal CategoryName As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "Category" _
            , conn)
        cmd.Connection = conn
        cmd.CommandText = "SELECT * FROM Category ORDER BY CategoryName ;"


        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Category")

        Dim NewRow As DataRow
        NewRow = ds.Tables("Category").NewRow()
        ' A blank or whitespace name leaves CategoryName unassigned, so the inserted row holds the
        ' column's default.
        If Len(Trim(CategoryName)) > 0 Then NewRow("CategoryName") = CategoryName
        ds.Tables("Category").Rows.Add(NewRow)

        Dim cb As New OleDbCommandBuilder(da)

        da.Update(ds, "Category")

    End Sub

    ''' <summary>
    ''' Inserts one SubCategory row under the given category, with the same blank check as
    ''' AddNewCategory for each name.
    ''' </summary>
    Public Sub AddNewSubCategory(ByVal CategoryName As String, ByVal SubCategoryName As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "SubCategory" _
            , conn)
        Dim CN As String = If(CategoryName, "")
        cmd.Connection = conn
        cmd.CommandText = "SELECT * FROM SubCategory Where CategoryName LIKE ? ORDER BY SubCategoryName ;"
        cmd.Parameters.AddWithValue("@CategoryName", CN)

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SubCategory")

        Dim NewRow As DataRow
        NewRow = ds.Tables("SubCategory").NewRow()
        If Len(Trim(SubCategoryName)) > 0 Then NewRow("SubCategoryName") = SubCategoryName
        If Len(Trim(CategoryName)) > 0 Then NewRow("CategoryName") = CategoryName
        ds.Tables("SubCategory").Rows.Add(NewRow)
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SubCategory")
    End Sub

    ''' <summary>
    ''' Deletes a category by AutoNumber, first removing every subcategory with exactly that name;
    ''' with no matching row nothing happens.
    ''' </summary>
    Public Sub DeleteCategory(ByVal AutoNum As Integer)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "Category" _
            , conn)

        cmd.CommandText = "SELECT * FROM Category WHERE AutoNumber = " & AutoNum & " ORDER BY CategoryName;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Category")

        If ds.Tables("Category").Rows.Count > 0 Then
            ' Subcategories are removed before the category row, and each step saves on its own.
            DeleteCompleteSubCategory(ds.Tables("Category").Rows(0)("CategoryName"))

            ds.Tables("Category").Rows(0).Delete()
            Dim cb As New OleDbCommandBuilder(da)
            da.Update(ds, "Category")
        End If
    End Sub

    Public Sub DeleteSubCategory(ByVal AutoNum As Integer)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "SubCategory" _
            , conn)

        cmd.CommandText = "SELECT * FROM SubCategory WHERE AutoNumber = " & AutoNum & " ORDER BY SubCategoryName;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SubCategory")

        If ds.Tables("SubCategory").Rows.Count > 0 Then

            ds.Tables("SubCategory").Rows(0).Delete()
            Dim cb As New OleDbCommandBuilder(da)
            da.Update(ds, "SubCategory")
        End If
    End Sub

    ''' <summary>
    ''' Deletes every subcategory of one category. It uses = rather than LIKE, so only exact names
    ''' match and wildcards in the name are not expanded.
    ''' </summary>
    Public Sub DeleteCompleteSubCategory(ByVal CategoryName As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "SubCategory" _
            , conn)

        Dim CN As String = If(CategoryName, "")
        cmd.CommandText = "SELECT * FROM SubCategory WHERE CategoryName = ? ORDER BY SubCategoryName;"
        cmd.Parameters.AddWithValue("@CategoryName", CN)

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SubCategory")

        If ds.Tables("SubCategory").Rows.Count > 0 Then
            Dim i As Integer
            For i = 1 To ds.Tables("SubCategory").Rows.Count
                ' Delete marks a row as Deleted without removing it from the collection, so
                ' indices stay valid through the loop and Update issues one DELETE per row.
                ds.Tables("SubCategory").Rows(i - 1).Delete()
            Next i
            Dim cb As New OleDbCommandBuilder(da)
            da.Update(ds, "SubCategory")
        End If
    End Sub


    ''' <summary>
    ''' Renames one subcategory by AutoNumber; its CategoryName link is left as it was, and a blank
    ''' name changes nothing.
    ''' </summary>
    Public Sub EditSubCategory(ByVal AutoNum As Integer, ByVal SubCategoryName As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Dim conn As New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand( _
            "SubCategory" _
            , conn)
        cmd.CommandText = "SELECT * FROM SubCategory WHERE AutoNumber = " & AutoNum & " ORDER BY SubCategoryName;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SubCategory")

        If ds.Tables("SubCategory").Rows.Count = 0 Then
            Exit Sub
        End If


        ds.Tables("SubCategory").Rows(0).BeginEdit()
        If Len(Trim(SubCategoryName)) > 0 Then ds.Tables("SubCategory").Rows(0)("SubCategoryName") = SubCategoryName

        ds.Tables("SubCategory").Rows(0).EndEdit()

        Dim cb As New OleDbCommandBuilder(da)

        da.Update(ds, "SubCategory")
    End Sub
#End Region    ' Categoryinfo
End Class

''' <summary>
''' Holds a character filter for text that will be placed in SQL.
''' </summary>
Public Class CheckValidEntry
    ''' <summary>
    ''' Replaces each character listed below with a space and copies all others. Example: "a=b'c"
    ''' becomes "a b c".
    ''' </summary>
    Function ValidSQL(ByVal Str As String) As String
        Dim A As String
        Dim I As Integer
        Dim B As String

        ' The length comes from RTrim, so trailing spaces are dropped; for empty or all-space
        ' input the loop never runs and B is returned as Nothing.
        For I = 1 To Len(RTrim(Str))
            A = Mid(Str, I, 1)
            Select Case Asc(A)
                Case 91 ' [ insert blank
                    A = " "
                Case 61 ' = insert blank
                    A = " "
                Case 124 ' | insert blank
                    A = " "
                Case 39 ' '
                    A = " "
                Case 35 ' #
                    A = " "
                Case 42 ' *
                    A = " "
                Case 63 ' ?
                    A = " "
                Case 34 ' "
                    A = " "
                Case 60 ' <
                    A = " "
                Case 62 ' >
                    A = " "
            End Select
            ' Concatenating with B while it is still Nothing treats it as an empty string, so the
            ' first character starts the result.
            B = B & A

        Next I

        Return B
    End Function

End Class
End Namespace
