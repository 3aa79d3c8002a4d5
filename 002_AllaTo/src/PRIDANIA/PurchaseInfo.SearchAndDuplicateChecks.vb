' Runs the Purchase-table lookups, duplicate checks and renames for purchase orders through OLE
' DB, using GlobalS.ConnectionString1 for every call. Each method builds its own connection,
' command and adapter and never opens the connection itself, because OleDbDataAdapter.Fill and
' Update open a closed connection and close it again. Search values go to positional "?"
' parameters except where a number or Boolean is concatenated into the SQL text. The two rename
' methods read matching rows into a DataSet, edit them in memory, and write them back with an
' OleDbCommandBuilder.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb


Namespace PRIDANIA
Partial Public Class PurchaseInfo

    ''' <summary>
    ''' Field picks both the column to filter and the sort order. Num goes to LIKE unchanged, so
    ''' callers add any wildcards themselves; without them the match is effectively exact. A Nothing
    ''' argument becomes "", which matches only empty values.
    ''' </summary>
    Public Function GetPurchaseInfo(ByVal Num As String, ByVal Field As String, ByVal Snum As String) As DataSet

        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet
        Dim SearchStr As String
        Dim LineItemClosed As Boolean

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        ' The "Purchase" text given here stays as the command text only when Field matches no Case
        ' below.
        myCommand = New OleDbCommand("Purchase", myOlecon)
        LineItemClosed = False
        myCommand.Connection = myOlecon
        Select Case Field
            Case "Stock #"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE StockNum LIKE ? ORDER BY POdate DESC ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))
            Case "Manf Part #"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE ManfPartNum LIKE ? ORDER BY POdate DESC ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))

            Case "Part Description"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE PartDescription LIKE ? ORDER BY POdate DESC   ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))

            Case "PONum"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE Ponum LIKE ? ORDER BY StockNum ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))


            Case "PONumAutoNum"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE Ponum LIKE ? ORDER BY AutoNumber ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))


            ' AutoNumber is numeric, so CInt(Num) is concatenated into the SQL rather than sent
            ' through LIKE. If Num cannot be converted, the Catch runs a Ponum query against a
            ' fixed literal instead.
            Case "AutoNumber"

                Try

                    myCommand.CommandText = "SELECT * FROM Purchase WHERE AutoNumber = " & CInt(Num) & " ORDER BY StockNum ;"
                Catch ex As Exception
                    SearchStr = "'--------------'"
                    myCommand.CommandText = "SELECT * FROM Purchase WHERE Ponum LIKE " & SearchStr & " ORDER BY StockNum ;"
                End Try

            Case "VendorInternalPartNum"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE VendorInternalPartNum LIKE ? ORDER BY StockNum ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))

            ' OLE DB binds "?" placeholders by position, not by name, so Num is added before Snum
            ' to line up with Ponum and then StockNum.
            Case "StockNumPO"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE Ponum LIKE ?" & _
                                         " AND StockNum LIKE ? ORDER BY POdate DESC , StockNum  ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))
                myCommand.Parameters.AddWithValue("?", If(Snum, ""))


            Case "ManfName"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE ManfName LIKE ? ORDER BY StockNum ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))


            Case "Buyer"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE Buyer LIKE ? ORDER BY PODate DESC , StockNum ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))

            Case "SupplierName"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE SupplierName LIKE ? ORDER BY PODate DESC , StockNum ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))
            ' LineItemClosed is always False here, so string concatenation produces
            ' "LineItemClosed = False" and only open line items are returned.
            Case "SupplierNameOpenPo"
                myCommand.CommandText = "SELECT  * FROM Purchase WHERE SupplierName LIKE ?" & _
                                         " AND  LineItemClosed = " & LineItemClosed & " ORDER BY PODate DESC , StockNum ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))
            Case "PONumShipDate"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE Ponum LIKE ? ORDER BY DateShip ASC ;"
                myCommand.Parameters.AddWithValue("?", If(Num, ""))


        End Select

        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")
        ' Lets the UI message loop run after a possibly slow fill, before the result goes back.
        Application.DoEvents()
        GetPurchaseInfo = myDataSet

    End Function

    ''' <summary>
    ''' Returns True when any row under PONum has a StockNum equal to Snum. The comparison ignores
    ''' case because both sides go through UCase; for example, "ab-1" matches a stored "AB-1".
    ''' </summary>
    Public Function CheckForDupStockNum(ByVal PONum As String, ByVal Snum As String) As Boolean

        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("Purchase", myOlecon)

        myCommand.Connection = myOlecon
        myCommand.CommandText = "SELECT PONum, StockNum FROM Purchase WHERE Ponum LIKE ? ORDER BY POnum DESC;"
        myCommand.Parameters.AddWithValue("?", If(PONum, ""))


        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")


        Dim i As Integer
        ' The loop runs from 1 to Count and reads Rows(i - 1), which covers zero-based rows 0 to
        ' Count-1. With no rows it returns False.
        For i = 1 To myDataSet.Tables("Purchase").Rows.Count
            If UCase(myDataSet.Tables("Purchase").Rows(i - 1).Item("StockNum")) = UCase(Snum) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' True as soon as at least one Purchase row matches PONum under LIKE, so a pattern containing
    ''' wildcards can report matches for other PO numbers.
    ''' </summary>
    Public Function CheckForDupPONum(ByVal PONum As String) As Boolean

        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("Purchase", myOlecon)

        myCommand.Connection = myOlecon
        myCommand.CommandText = "SELECT PONum FROM Purchase WHERE Ponum LIKE ? ORDER BY POnum DESC;"
        myCommand.Parameters.AddWithValue("?", If(PONum, ""))


        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")


        If myDataSet.Tables("Purchase").Rows.Count > 0 Then

            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Returns False at the first row of the PO whose LineItemClosed is False. A PO with no rows at
    ''' all returns True, because the loop never runs.
    ''' </summary>
    Public Function CheckForAllLineItemsClosed(ByVal PONum As String) As Boolean

        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("Purchase", myOlecon)

        myCommand.Connection = myOlecon
        myCommand.CommandText = "SELECT * FROM Purchase WHERE Ponum LIKE ? ORDER BY StockNum ;"
        myCommand.Parameters.AddWithValue("?", If(PONum, ""))


        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")

        Dim i As Integer
        For i = 1 To myDataSet.Tables("Purchase").Rows.Count
            ' With Option Strict Off, this comparison is late-bound against the field's boxed
            ' value.
            If myDataSet.Tables("Purchase").Rows(i - 1).Item("LineItemClosed") = False Then
                Return False
            End If
        Next
        Return True

    End Function


    ''' <summary>
    ''' Fetches the rows matching KeySearch, then reduces them with GlobalS.SelectDistinct over one
    ''' column chosen by SearchWhat. "SupplierNameND" filters on SupplierName but passes ManfPartNum
    ''' as the column. An unmatched SearchWhat returns the filled DataSet as it is.
    ''' </summary>
    Public Function SearchPurchaseInventory(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet

        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet
        Dim ds1 As New DataSet

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("Purchase", myOlecon)

        myCommand.Connection = myOlecon
        Select Case SearchWhat

            Case "VendorInternalPartNum"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE VendorInternalPartNum LIKE ?"
                ' KeySearch may arrive as SQL-style text, so LiteralValue unwraps it into a plain
                ' parameter value before binding.
                myCommand.Parameters.AddWithValue("?", LiteralValue(KeySearch))

            Case "SupplierName"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE SupplierName LIKE ?"
                myCommand.Parameters.AddWithValue("?", LiteralValue(KeySearch))

            Case "SupplierNameND"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE SupplierName LIKE ?"
                myCommand.Parameters.AddWithValue("?", LiteralValue(KeySearch))

        End Select

        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")

        Select Case SearchWhat
            Case "VendorInternalPartNum"
                ds1 = GlobalS.SelectDistinct(myDataSet.Tables("Purchase"), "Purchase", "VendorInternalPartNum")
                Return ds1
            Case "SupplierName"
                ds1 = GlobalS.SelectDistinct(myDataSet.Tables("Purchase"), "Purchase", "SupplierName")
                Return ds1
            Case "SupplierNameND"
                ds1 = GlobalS.SelectDistinct(myDataSet.Tables("Purchase"), "Purchase", "ManfPartNum")
                Return ds1
            Case Else
                Return myDataSet
        End Select

    End Function

    ''' <summary>
    ''' Uses the same filters as SearchPurchaseInventory but returns every matching row, without the
    ''' distinct step or the ND variant.
    ''' </summary>
    Public Function SearchPurchaseInventoryNoDistinct(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet

        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("Purchase", myOlecon)

        myCommand.Connection = myOlecon
        Select Case SearchWhat
            Case "VendorInternalPartNum"
                myCommand.CommandText = "SELECT * FROM Purchase WHERE VendorInternalPartNum LIKE ?"
                myCommand.Parameters.AddWithValue("?", LiteralValue(KeySearch))
            Case "SupplierName"
                myCommand.CommandText = "SELECT  * FROM Purchase WHERE SupplierName LIKE ?"
                myCommand.Parameters.AddWithValue("?", LiteralValue(KeySearch))

        End Select
        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")

        Return myDataSet


    End Function

    ''' <summary>
    ''' Turns SQL-literal text into a raw parameter value. For example, "'O''Brien%' ORDER BY
    ''' StockNum;" is trimmed to "'O''Brien%'" once the ORDER BY tail is cut, then unwrapped to
    ''' O'Brien% by dropping the outer quotes and halving the doubled quotes. Double-quoted text is
    ''' handled the same way. Nothing becomes "", and text not wrapped in matching quotes comes back
    ''' as the original argument.
    ''' </summary>
    Private Shared Function LiteralValue(ByVal text As String) As String
        If text Is Nothing Then Return ""
        Dim s As String = text.Trim()
        ' Callers written for SQL text pass a trailing " ORDER BY ...;"; the LIKE value is what precedes it.
        If s.ToUpper().Contains(" ORDER BY") Then s = s.Substring(0, s.ToUpper().IndexOf(" ORDER BY")).Trim()
        ' The length of at least 2 makes sure a lone quote character is not treated as both the
        ' opening and the closing quote.
        If s.Length >= 2 AndAlso s.StartsWith("'") AndAlso s.EndsWith("'") Then
            Return s.Substring(1, s.Length - 2).Replace("''", "'")
        End If
        If s.Length >= 2 AndAlso s.StartsWith("""") AndAlso s.EndsWith("""") Then
            Return s.Substring(1, s.Length - 2).Replace("""""", """")
        End If
        Return text
    End Function

    ''' <summary>
    ''' Counts the rows returned by SELECT DISTINCT. If any SupplierName is NULL, SQL's DISTINCT
    ''' counts all of them as one extra row.
    ''' </summary>
    Public Function GetNumOfDistinctPurchaseSuppliers() As Integer

        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("Purchase", myOlecon)

        myCommand.Connection = myOlecon

        myCommand.CommandText = "SELECT Distinct SupplierName  FROM Purchase "


        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")

        Return myDataSet.Tables("Purchase").Rows.Count

    End Function

    ''' <summary>
    ''' A blank or whitespace-only NewName exits before any query runs. Every row whose SupplierName
    ''' matches OldName under LIKE is renamed, so wildcards in OldName widen the set of rows
    ''' changed.
    ''' </summary>
    Public Sub ChangePurchaseSupplierName(ByVal OldName As String, ByVal NewName As String)
        If Len(Trim(NewName)) < 1 Then Exit Sub
        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet
        Dim i As Integer

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("Purchase", myOlecon)
        myCommand.Connection = myOlecon
        myCommand.CommandText = "SELECT * FROM Purchase WHERE SupplierName LIKE ? ORDER BY StockNum ;"
        myCommand.Parameters.AddWithValue("?", If(OldName, ""))


        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "Purchase")


        If myDataSet.Tables("Purchase").Rows.Count > 0 Then
            For i = 0 To myDataSet.Tables("Purchase").Rows.Count - 1
                myDataSet.Tables("Purchase").Rows(i).BeginEdit()
                myDataSet.Tables("Purchase").Rows(i).Item("SupplierName") = NewName
                myDataSet.Tables("Purchase").Rows(i).EndEdit()

            Next i

            ' The builder attaches itself to the adapter and generates the UPDATE command from the
            ' SELECT * command. Without it, Update would have no command for the modified rows;
            ' the generated UPDATE needs the table's key, which SELECT * brings back.
            Dim mycb As New OleDbCommandBuilder(myDataAdapter)

            myDataAdapter.Update(myDataSet, "Purchase")

        End If

    End Sub
    ''' <summary>
    ''' Renames the PoNum held in PoLastItemNum, with the same blank-input exit and LIKE matching as
    ''' the supplier rename above.
    ''' </summary>
    Public Sub ChangePoLastItemNum_PoNum(ByVal OldNumber As String, ByVal NewNumber As String)
        If Len(Trim(NewNumber)) < 1 Then Exit Sub
        Dim myOlecon As OleDbConnection
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim myDataSet As New DataSet
        Dim i As Integer

        myOlecon = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand = New OleDbCommand("PoLastItemNum", myOlecon)
        myCommand.Connection = myOlecon
        myCommand.CommandText = "SELECT * FROM PoLastItemNum WHERE PoNum LIKE ? ORDER BY AutoNumber ;"
        myCommand.Parameters.AddWithValue("?", If(OldNumber, ""))


        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        myDataAdapter.Fill(myDataSet, "PoLastItemNum")


        If myDataSet.Tables("PoLastItemNum").Rows.Count > 0 Then
            ' i is never assigned, so it stays 0, and only the first matched row in AutoNumber
            ' order is edited and saved.
            myDataSet.Tables("PoLastItemNum").Rows(i).BeginEdit()
            myDataSet.Tables("PoLastItemNum").Rows(i).Item("PoNum") = NewNumber
            myDataSet.Tables("PoLastItemNum").Rows(i).EndEdit()

            Dim mycb As New OleDbCommandBuilder(myDataAdapter)

            myDataAdapter.Update(myDataSet, "PoLastItemNum")

        End If

    End Sub


End Class
End Namespace
