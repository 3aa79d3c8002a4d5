' Holds an in-memory parts list for a report. Callers get an empty typed table from
' CreateBlankListofParts and pass that same table to AddPart, EditPartQty, DeletePart and
' CheckForItemInListOfParts. Those methods find rows by StockNum and change the table in place.
' Every change ends with AcceptChanges, so the table never carries pending row states and deleted
' rows leave it at once. Nothing here reads from or writes to a database.
Namespace PRIDANIA
Public Class ListOfParts

    ''' <summary>
    ''' Returns a new, empty typed table to be filled by AddPart, which writes its columns by name.
    ''' </summary>
    Public Function CreateBlankListofParts() As DataTable
        Dim MyTbl As New ReportDataset.ListOfPartsDataTable
        Return MyTbl
    End Function

    Public Sub DeletePart(ByVal StockNum As String, ByRef Dt As DataTable)
        ' Single quotes are doubled so a StockNum such as 12'A still forms a valid filter literal.
        ' Because the operator is LIKE, a * or % in StockNum acts as a wildcard and can match
        ' several rows.
        Dim MyFind As String = "StockNum LIKE '" & Replace(StockNum, "'", "''") & "'"
        Dim MyCol As String = "StockNum"
        Dim DtRows() As DataRow = Dt.Select(MyFind, MyCol)
        ' Select returns an empty array when nothing matches, and its upper bound is then -1. Only
        ' the last match in StockNum order is deleted, so with duplicates one call removes one
        ' row.
        If DtRows.GetUpperBound(0) > -1 Then
            DtRows(DtRows.GetUpperBound(0)).Delete()
            ' AcceptChanges turns the Deleted row state into an actual removal from Dt.
            Dt.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Returns True when at least one row matches the same LIKE filter that DeletePart and
    ''' EditPartQty use, so True here means those calls will find a row.
    ''' </summary>
    Public Function CheckForItemInListOfParts(ByVal ListOfPartsDT As DataTable, ByVal StockNum As String) As Boolean
        Dim MyCol As String = "StockNum"
        Dim MyFind As String = "StockNum LIKE '" & Replace(StockNum, "'", "''") & "'"
        Dim DtRows() As DataRow = ListOfPartsDT.Select(MyFind, MyCol)
        If DtRows.GetUpperBound(0) = -1 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Adds one row per call with no check for an existing StockNum; CheckForItemInListOfParts can
    ''' be called first when duplicates are unwanted.
    ''' </summary>
    Public Sub AddPart(ByRef ListOfPartsDT As DataTable, ByVal StockNum As String, ByVal ManfPartNum As String, ByVal PartDescription As String, ByVal Binlocation As String, ByVal Qty As Integer, ByVal UsageLocation As String, ByVal MyData() As Byte, ByVal Serialized As Boolean)
        Dim MyRows As DataRowCollection
        Dim MyRow As DataRow
        MyRows = ListOfPartsDT.Rows
        MyRow = ListOfPartsDT.NewRow
        MyRow("Serialized") = Serialized
        ' Blank, whitespace-only or Nothing text is stored as a single space rather than left
        ' empty, because Trim of Nothing gives "" and Len of that is 0. Only StockNum is stored
        ' trimmed; the other text fields keep their surrounding spaces.
        If Len(Trim(StockNum)) > 0 Then
            MyRow("StockNum") = Trim(StockNum)
        Else
            MyRow("StockNum") = " "
        End If

        If Len(Trim(ManfPartNum)) > 0 Then
            MyRow("ManfPartNum") = ManfPartNum
        Else
            MyRow("ManfPartNum") = " "
        End If

        If Len(Trim(PartDescription)) > 0 Then
            MyRow("PartDescription") = PartDescription
        Else
            MyRow("PartDescription") = " "
        End If

        If Len(Trim(Binlocation)) > 0 Then
            MyRow("BinLocation") = Binlocation
        Else
            MyRow("BinLocation") = " "
        End If

        MyRow("Quantity") = Qty

        If Len(Trim(UsageLocation)) > 0 Then
            MyRow("UsageLocation") = UsageLocation
        Else
            MyRow("UsageLocation") = " "
        End If

        ' The logo bytes are stored as passed. The company and MMA values below are not parameters
        ' but whatever those names hold at the moment of the call, so every row added repeats
        ' them.
        MyRow("CompanyLogo") = MyData


        If Len(Trim(CompanyName1)) > 0 Then
            MyRow("CompanyName") = CompanyName1
        Else
            MyRow("CompanyName") = " "
        End If

        If Len(Trim(CompanyStreet)) > 0 Then
            MyRow("CompanyStreet") = CompanyStreet
        Else
            MyRow("CompanyStreet") = " "
        End If

        If Len(Trim(CompanyCity)) > 0 Then
            MyRow("CompanyCity") = CompanyCity
        Else
            MyRow("CompanyCity") = " "
        End If

        If Len(Trim(CompanyState)) > 0 Then
            MyRow("CompanyState") = CompanyState
        Else
            MyRow("CompanyState") = " "
        End If

        If Len(Trim(CompanyZip)) > 0 Then
            MyRow("CompanyZip") = CompanyZip
        Else
            MyRow("CompanyZip") = " "
        End If

        If Len(Trim(CompanyPhone)) > 0 Then
            MyRow("CompanyPhone") = CompanyPhone
        Else
            MyRow("CompanyPhone") = " "
        End If

        If Len(Trim(CompanyFax)) > 0 Then
            MyRow("CompanyFax") = CompanyFax
        Else
            MyRow("CompanyFax") = " "
        End If

        If Len(Trim(MMAAccountName)) > 0 Then
            MyRow("MMAAccountName") = MMAAccountName
        Else
            MyRow("MMAAccountName") = " "
        End If

        If Len(Trim(MMAAccountNum)) > 0 Then
            MyRow("MMAAccountNum") = MMAAccountNum
        Else
            MyRow("MMAAccountNum") = " "
        End If

        If Len(Trim(MMAName)) > 0 Then
            MyRow("MMAName") = MMAName
        Else
            MyRow("MMAName") = " "
        End If

        If Len(Trim(MMADepartmentName)) > 0 Then
            MyRow("MMADepartmentName") = MMADepartmentName
        Else
            MyRow("MMADepartmentName") = " "
        End If

        If Len(Trim(MMAExplination)) > 0 Then
            MyRow("MMAExplination") = MMAExplination
        Else
            MyRow("MMAExplination") = " "
        End If

        MyRows.Add(MyRow)
        ' Commits the new row so it is Unchanged like the rest of the table.
        ListOfPartsDT.AcceptChanges()
    End Sub

    Public Sub EditPartQty(ByVal StockNum As String, ByRef Dt As DataTable, ByVal Qty As Integer)
        Dim MyFind As String = "StockNum LIKE '" & Replace(StockNum, "'", "''") & "'"
        Dim MyCol As String = "StockNum"
        Dim DtRows() As DataRow = Dt.Select(MyFind, MyCol)
        ' Only the last row matching the filter gets the new quantity; with no match the table is
        ' left untouched.
        If DtRows.GetUpperBound(0) > -1 Then
            DtRows(DtRows.GetUpperBound(0)).BeginEdit()
            DtRows(DtRows.GetUpperBound(0)).Item("Quantity") = Qty
            DtRows(DtRows.GetUpperBound(0)).EndEdit()
            Dt.AcceptChanges()
        End If

    End Sub


End Class
End Namespace
