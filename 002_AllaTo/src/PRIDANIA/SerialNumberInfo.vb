Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports IDAutomation.LinearServerControl
Namespace PRIDANIA
Public Class SerialNumberInfo
    Public Function GetSerialNumbers(ByVal StockNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        ' Each single quote is doubled so the value stays inside the SQL string literal, e.g. AB'1
        ' becomes 'AB''1'. The match uses LIKE, so wildcard characters in the value act as
        ' patterns, and without them the match is exact.
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        ' Fill opens the connection when it is closed and closes it again afterwards, so the
        ' connection is never opened explicitly here.
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function

    Public Function GetStockNumbers(ByVal SerialNumber As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim SerialNumber1 As String
        SerialNumber1 = "'" & Replace(SerialNumber, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE SerialNumber LIKE " & SerialNumber1 & " ORDER BY StockNum ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function
    Public Function GetIssuedSerialNumbers(ByVal StockNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim Issued As Boolean
        Issued = True
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"

        myCommand.Connection = oleDbConnection1
        ' Joining the Boolean to the string turns it into the text True or False, so the query
        ' relies on the database accepting those words as literals.
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND Issued = " & Issued & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function
    Public Function GetALLIssuedSerialNumbers() As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim Issued As Boolean
        Issued = True
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE Issued = " & Issued & " ORDER BY StockNum,SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function
    Public Sub MarkAsIssued(ByVal StockNum As String, ByVal SerialNum As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber1 As String
        Dim Issued As Boolean
        Issued = False
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        SerialNumber1 = "'" & Replace(SerialNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND SerialNumber LIKE " & SerialNumber1 & " AND Issued = " & Issued & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' When the serial is missing or already issued, nothing changes. Only the first match is
        ' marked issued.
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Exit Sub
        End If
        ds.Tables("SerialNumbers").Rows(0).BeginEdit()
        ds.Tables("SerialNumbers").Rows(0)("Issued") = True
        ds.Tables("SerialNumbers").Rows(0).EndEdit()
        ' The command builder generates the UPDATE from the select command. It has to exist before
        ' Update, or the edited row cannot be saved.
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Returns True only when the serial exists for this stock number and is not yet issued.
    ''' </summary>
    Public Function CheckForValidSerialNumber(ByVal StockNum As String, ByVal SerialNum As String) As Boolean
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber1 As String
        Dim Issued As Boolean
        Issued = False
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        SerialNumber1 = "'" & Replace(SerialNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND SerialNumber LIKE " & SerialNumber1 & " AND Issued = " & Issued & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Sub MarkAsNOTIssued(ByVal StockNum As String, ByVal SerialNum As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber1 As String
        Dim Issued As Boolean
        Issued = True
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        SerialNumber1 = "'" & Replace(SerialNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND SerialNumber LIKE " & SerialNumber1 & " AND Issued = " & Issued & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' Only the first issued match is set back to not issued. With no issued match, nothing
        ' changes.
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Exit Sub
        End If
        ds.Tables("SerialNumbers").Rows(0).BeginEdit()
        ds.Tables("SerialNumbers").Rows(0)("Issued") = False
        ds.Tables("SerialNumbers").Rows(0).EndEdit()
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
        Application.DoEvents()
    End Sub


    Public Sub MarkIssued_NOTIssued(ByVal StockNum As String, ByRef Lst As CheckedListBox, ByRef PB As ProgressBar)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Exit Sub
        Else
            If Lst.Items.Count > 0 Then
                PB.Visible = True
                PB.Maximum = Lst.Items.Count
            End If
            ' Rows are matched to list items by position. The list must have been filled from this
            ' same query in the same SerialNumber order, and it must not hold more items than
            ' there are rows. A checked item marks the row not issued, and an unchecked one marks
            ' it issued.
            For X As Integer = 1 To Lst.Items.Count
                PB.Value = X
                ds.Tables("SerialNumbers").Rows(X - 1).BeginEdit()

                If Lst.GetItemChecked(X - 1) Then
                    ds.Tables("SerialNumbers").Rows(X - 1)("Issued") = False
                Else
                    ds.Tables("SerialNumbers").Rows(X - 1)("Issued") = True
                End If
                ds.Tables("SerialNumbers").Rows(X - 1).EndEdit()
            Next
            Dim cb As New OleDbCommandBuilder(da)
            da.Update(ds, "SerialNumbers")
            Application.DoEvents()

        End If
    End Sub
    Public Function GetActiveSerialNumbers(ByVal StockNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim Issued As Boolean = False
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        ' Unissued rows are sorted by lot first, then by serial.
        myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND Issued = " & Issued & " ORDER BY LotNumber , SerialNumber"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function
    Public Function GetSerialNumbersPoNum(ByVal StockNum As String, ByVal PoNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim PoNum1 As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        PoNum1 = "'" & Replace(PoNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        ' Flag 1 includes rows whose serial is still null, and flag 0 leaves them out. No other
        ' value sets a query.
        If SerialNumberEditFlag = 1 Then
            myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND PONum LIKE " & PoNum1 & " ORDER BY LotNumber , SerialNumber"
        End If
        If SerialNumberEditFlag = 0 Then
            myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND PONum LIKE " & PoNum1 & " AND SerialNumber IS NOT NULL ORDER BY LotNumber , SerialNumber"
        End If
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function
    Public Function GetSerialNumbersPoNumNotNull(ByVal StockNum As String, ByVal PoNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim PoNum1 As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        PoNum1 = "'" & Replace(PoNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND PONum LIKE " & PoNum1 & " AND SerialNumber IS NOT NULL ORDER BY LotNumber , SerialNumber"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function

    Public Function GetSerialNumbersPoNumNull(ByVal StockNum As String, ByVal PoNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim PoNum1 As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        PoNum1 = "'" & Replace(PoNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND PONum LIKE " & PoNum1 & " AND SerialNumber IS NULL ORDER BY LotNumber , SerialNumber"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function
    Public Function AddAutoSerialNumbers_Overwrite(ByVal StockNum As String, ByVal CntrStart As Integer, ByVal SerialNumPrefix As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber As String
        Dim Issued As Boolean = False
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND Issued = " & Issued & " " & " ORDER BY LotNumber , SerialNumber"

        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Return ds
        End If
        ' Every unissued row is renumbered, including rows that already hold a serial, in
        ' LotNumber then SerialNumber order. The counter is zero-padded to five digits. With
        ' prefix "SN", 7 gives "SN00007", 123 gives "SN00123", and 123456 is used as is, giving
        ' "SN123456". The result is cut to 30 characters.
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            ds.Tables("SerialNumbers").Rows(X - 1).BeginEdit()
            If CntrStart < 10 Then SerialNumber = SerialNumPrefix & "0000" & CntrStart
            If CntrStart > 9 And CntrStart < 100 Then SerialNumber = SerialNumPrefix & "000" & CntrStart
            If CntrStart > 99 And CntrStart < 1000 Then SerialNumber = SerialNumPrefix & "00" & CntrStart
            If CntrStart > 999 And CntrStart < 10000 Then SerialNumber = SerialNumPrefix & "0" & CntrStart
            If CntrStart > 9999 Then SerialNumber = SerialNumPrefix & "" & CntrStart
            ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") = Left(SerialNumber, 30)
            ds.Tables("SerialNumbers").Rows(X - 1).EndEdit()
            CntrStart = CntrStart + 1
        Next
        Dim cb As New OleDbCommandBuilder(da)
        ' Changes are saved first and then accepted, so the returned DataSet shows the new serials
        ' as unchanged rows.
        da.Update(ds, "SerialNumbers")
        ds.AcceptChanges()
        Return ds
    End Function


    Public Function AddAutoSerialNumbers(ByVal StockNum As String, ByVal CntrStart As Integer, ByVal SerialNumPrefix As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber As String
        Dim Issued As Boolean = False
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND Issued = " & Issued & " AND SerialNumber IS NULL ORDER BY LotNumber , SerialNumber"

        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Return ds
        End If
        ' Only unissued rows with no serial are numbered, in the same padded form as the overwrite
        ' version. For example, prefix "A" and start 42 give "A00042", then "A00043".
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            ds.Tables("SerialNumbers").Rows(X - 1).BeginEdit()
            If CntrStart < 10 Then SerialNumber = SerialNumPrefix & "0000" & CntrStart
            If CntrStart > 9 And CntrStart < 100 Then SerialNumber = SerialNumPrefix & "000" & CntrStart
            If CntrStart > 99 And CntrStart < 1000 Then SerialNumber = SerialNumPrefix & "00" & CntrStart
            If CntrStart > 999 And CntrStart < 10000 Then SerialNumber = SerialNumPrefix & "0" & CntrStart
            If CntrStart > 9999 Then SerialNumber = SerialNumPrefix & "" & CntrStart
            ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") = Left(SerialNumber, 30)
            ds.Tables("SerialNumbers").Rows(X - 1).EndEdit()
            CntrStart = CntrStart + 1
        Next
        ds.AcceptChanges()
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
        Return ds
    End Function
    Public Sub AddSerialNumbers(ByVal StockNum As String, ByVal SNdataset As DataSet)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim Issued As Boolean = False
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND Issued = " & Issued & " ORDER BY LotNumber , SerialNumber"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' Rows here and in SNdataset are paired by position, so both must list the same rows in
        ' the same LotNumber, SerialNumber order. A row with no serial is always filled from
        ' SNdataset. A row that already has a serial is rewritten only when its serial differs.
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            If IsDBNull(ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber")) Then
                ds.Tables("SerialNumbers").Rows(X - 1).BeginEdit()
                ' This branch reads SNdataset row X - 1 without checking its row count, so
                ' SNdataset must reach at least that row.
                ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("SerialNumber")
                ds.Tables("SerialNumbers").Rows(X - 1)("LotNumber") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("LotNumber")
                If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("Comment")) Then ds.Tables("SerialNumbers").Rows(X - 1)("Comment") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("Comment") Else ds.Tables("SerialNumbers").Rows(X - 1)("Comment") = Nothing
                ' Drawing path and drawing number are cut to 255 characters before they are
                ' stored.
                If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingPath")) Then ds.Tables("SerialNumbers").Rows(X - 1)("DrawingPath") = Left(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingPath"), 255) Else ds.Tables("SerialNumbers").Rows(X - 1)("DrawingPath") = Nothing
                If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber")) Then ds.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber") = Left(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber"), 255) Else ds.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber") = Nothing
                If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("FileType")) Then ds.Tables("SerialNumbers").Rows(X - 1)("FileType") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("FileType") Else ds.Tables("SerialNumbers").Rows(X - 1)("FileType") = Nothing

                If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("Condition")) Then ds.Tables("SerialNumbers").Rows(X - 1)("Condition") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("Condition") Else ds.Tables("SerialNumbers").Rows(X - 1)("Condition") = Nothing
                ds.Tables("SerialNumbers").Rows(X - 1).EndEdit()
            ElseIf X <= SNdataset.Tables("SerialNumbers").Rows.Count Then
                If SNdataset.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") <> ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") Then
                    ds.Tables("SerialNumbers").Rows(X - 1).BeginEdit()
                    ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("SerialNumber")
                    ds.Tables("SerialNumbers").Rows(X - 1)("LotNumber") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("LotNumber")
                    If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("Comment")) Then ds.Tables("SerialNumbers").Rows(X - 1)("Comment") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("Comment") Else ds.Tables("SerialNumbers").Rows(X - 1)("Comment") = Nothing
                    If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingPath")) Then ds.Tables("SerialNumbers").Rows(X - 1)("DrawingPath") = Left(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingPath"), 255) Else ds.Tables("SerialNumbers").Rows(X - 1)("DrawingPath") = Nothing
                    If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber")) Then ds.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber") = Left(SNdataset.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber"), 255) Else ds.Tables("SerialNumbers").Rows(X - 1)("DrawingNumber") = Nothing
                    If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("FileType")) Then ds.Tables("SerialNumbers").Rows(X - 1)("FileType") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("FileType") Else ds.Tables("SerialNumbers").Rows(X - 1)("FileType") = Nothing
                    If Not CheckNull(SNdataset.Tables("SerialNumbers").Rows(X - 1)("Condition")) Then ds.Tables("SerialNumbers").Rows(X - 1)("Condition") = SNdataset.Tables("SerialNumbers").Rows(X - 1)("Condition") Else ds.Tables("SerialNumbers").Rows(X - 1)("Condition") = Nothing


                    ds.Tables("SerialNumbers").Rows(X - 1).EndEdit()
                End If
            End If
        Next
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
    End Sub
    Public Sub LoadSerialNumberTable(ByVal StockNum As String, ByVal ManfPartNum As String, ByVal PONum As String, ByVal NumberOfSerialNumbers As Integer, Optional ByVal LotNumber As String = "", Optional ByVal SerialNum As String = "")
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        myCommand.Connection = oleDbConnection1
        ' The whole table is loaded only to give the adapter the columns and commands for the new
        ' rows. None of the rows read here are changed.
        myCommand.CommandText = "SELECT * FROM SerialNumbers  ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Dim rowColl As DataRowCollection = ds.Tables("SerialNumbers").Rows
        Dim row As DataRow
        ' All new rows get the same values, including SerialNum when it is given, so asking for
        ' several rows with a serial creates that many copies of it. A count of zero or less adds
        ' no rows, and a blank or whitespace-only value leaves its column unset.
        For X As Integer = 1 To NumberOfSerialNumbers
            row = ds.Tables("SerialNumbers").NewRow
            If Len(Trim(StockNum)) > 0 Then row.Item("StockNum") = StockNum
            If Len(Trim(ManfPartNum)) > 0 Then row.Item("ManfPartNum") = ManfPartNum
            If Len(Trim(PONum)) > 0 Then row.Item("PONum") = PONum
            If Len(Trim(LotNumber)) > 0 Then row.Item("LotNumber") = LotNumber
            If Len(Trim(SerialNum)) > 0 Then row.Item("SerialNumber") = SerialNum
            rowColl.Add(row)
        Next
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
    End Sub
    Public Sub EditSerialNumberComment_Drawing(ByVal StockNum As String, ByVal SerialNum As String, ByVal Comment As String, ByVal DrawingPath As String, ByVal FileType As String, ByVal DrawingNumber As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber1 As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        SerialNumber1 = "'" & Replace(SerialNum, "'", "''") & "'"

        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND SerialNumber LIKE " & SerialNumber1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' Only the first matching row is edited. A blank or whitespace-only value is stored as
        ' Nothing instead of an empty string, which replaces what was there.
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Exit Sub
        End If
        ds.Tables("SerialNumbers").Rows(0).BeginEdit()
        If Len(Trim(Comment)) > 0 Then ds.Tables("SerialNumbers").Rows(0)("Comment") = Comment Else ds.Tables("SerialNumbers").Rows(0)("Comment") = Nothing
        If Len(Trim(DrawingPath)) > 0 Then ds.Tables("SerialNumbers").Rows(0)("DrawingPath") = Left(DrawingPath, 255) Else ds.Tables("SerialNumbers").Rows(0)("DrawingPath") = Nothing
        If Len(Trim(FileType)) > 0 Then ds.Tables("SerialNumbers").Rows(0)("FileType") = FileType Else ds.Tables("SerialNumbers").Rows(0)("FileType") = Nothing
        If Len(Trim(DrawingNumber)) > 0 Then ds.Tables("SerialNumbers").Rows(0)("DrawingNumber") = Left(DrawingNumber, 255) Else ds.Tables("SerialNumbers").Rows(0)("DrawingNumber") = Nothing
        ds.Tables("SerialNumbers").Rows(0).EndEdit()
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
    End Sub
    Public Sub UnloadSerialNumberTable(ByVal StockNum As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim strStockNum As String
        strStockNum = "'" & Replace(StockNum, "'", "''") & "'"

        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & strStockNum & " ORDER BY SerialNumber ;"

        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' Deleting a freshly filled row only marks it, so the index stays valid. Every row whose
        ' StockNum matches the pattern is removed on Update.
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            ds.Tables("SerialNumbers").Rows(X - 1).Delete()
        Next
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
    End Sub
    Public Function DeleteSerialNumbers(ByVal StockNum As String, ByVal PoNum As String) As Integer
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim PoNum1 As String
        Dim StockNum1 As String
        Dim TotRows As Integer
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        PoNum1 = "'" & Replace(PoNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND PONum LIKE " & PoNum1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' The count is taken before deleting, so the caller learns how many rows were removed.
        TotRows = ds.Tables("SerialNumbers").Rows.Count
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            ds.Tables("SerialNumbers").Rows(X - 1).Delete()
        Next
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
        Return TotRows
    End Function
    Public Function DeleteNullSerialNumbers(ByVal StockNum As String, ByVal PoNum As String) As Integer
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim PoNum1 As String
        Dim StockNum1 As String
        Dim TotRows As Integer
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        PoNum1 = "'" & Replace(PoNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND PONum LIKE " & PoNum1 & " AND SerialNumber IS NULL ORDER BY LotNumber , SerialNumber"

        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' Only rows of this stock and purchase order that still have no serial are removed.
        TotRows = ds.Tables("SerialNumbers").Rows.Count
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            ds.Tables("SerialNumbers").Rows(X - 1).Delete()
        Next
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
        Return TotRows
    End Function


    Public Function ClearSerialNumbers(ByVal StockNum As String, ByVal PoNum As String) As Integer
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim PoNum1 As String
        Dim StockNum1 As String
        Dim TotRows As Integer
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        PoNum1 = "'" & Replace(PoNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND PONum LIKE " & PoNum1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' Rows are kept and only their serials are cleared. The returned count covers every
        ' matching row, whether or not it held a serial.
        TotRows = ds.Tables("SerialNumbers").Rows.Count
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            ds.Tables("SerialNumbers").Rows(X - 1).BeginEdit()
            ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") = Nothing
            ds.Tables("SerialNumbers").Rows(X - 1).EndEdit()
        Next
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
        Return TotRows
    End Function
    Public Sub ChangeSerialNumberStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim OldNum1 As String
        OldNum1 = "'" & Replace(OldNum, "'", "''") & "'"

        myCommand.Connection = oleDbConnection1
        ' Only the exact values "StockNum" and "ManfPartNum" set a query. Any other WhatNum leaves
        ' the command text as the table name given to the constructor.
        If WhatNum = "StockNum" Then
            ' The command builder can build the UPDATE only if a key or unique column is among the
            ' selected columns, and here only these three are selected.
            myCommand.CommandText = "SELECT  StockNum , ManfPartNum , AutoNumber  FROM SerialNumbers WHERE StockNum  LIKE " & OldNum1
        End If
        If WhatNum = "ManfPartNum" Then
            myCommand.CommandText = "SELECT  StockNum , ManfPartNum , AutoNumber  FROM SerialNumbers WHERE ManfPartNum  LIKE " & OldNum1
        End If
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        If ds.Tables("SerialNumbers").Rows.Count = 0 Then
            Exit Sub
        Else
            For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
                ds.Tables("SerialNumbers").Rows(X - 1).BeginEdit()
                If WhatNum = "StockNum" Then
                    ds.Tables("SerialNumbers").Rows(X - 1)("StockNum") = NewNum
                End If
                If WhatNum = "ManfPartNum" Then
                    ds.Tables("SerialNumbers").Rows(X - 1)("ManfPartNum") = NewNum
                End If
                ds.Tables("SerialNumbers").Rows(X - 1).EndEdit()
            Next
            Dim cb As New OleDbCommandBuilder(da)
            da.Update(ds, "SerialNumbers")
        End If


    End Sub
    ''' <summary>
    ''' Each call returns a new, empty typed table, and nothing is filled into it.
    ''' </summary>
    Public Function CreateBlankLabelDT() As DataTable
        Dim ds As DataTable = New ReportDataset.SerialNumberPrintDataTable
        Return ds
    End Function
    Public Function CreateBlankDT() As DataTable
        Dim ds As DataTable = New ReportDataset.SerialNumberTableDataTable
        Return ds
    End Function
    Public Function CreateBlankSerialDT() As DataTable
        Dim ds As DataTable = New ReportDataset.SerialNumbersDataTable
        Return ds
    End Function


    Public Sub GenerateBarcode(ByVal SerialNumber As String)
        Dim bExists As Boolean
        Dim fnum As Integer
        Dim serialBarcode As New LinearBarcode
        Dim SeialBarCode As String
        SeialBarCode = SerialNumber
        fnum = FreeFile()
        ' When a file with this name and PictureType already exists, no image is made. The path is
        ' joined without a separator, so SystemImageDir must end with one.
        bExists = System.IO.File.Exists(SystemImageDir & "SerialNumBarcode" & SeialBarCode & PictureType)
        If bExists = False Then
            serialBarcode.ShowText = False
            ' Bars are 1 cm high, and no human-readable text is printed under them.
            serialBarcode.BarHeightCM = 1
            serialBarcode.SymbologyID = CType(2, LinearBarcode.Symbologies)
            serialBarcode.DataToEncode = SeialBarCode
            serialBarcode.SaveImageAs(SystemImageDir & "SerialNumBarcode" & SeialBarCode & PictureType, ImageFormat.Jpeg)
        End If
    End Sub
    Public Sub UpdateSerialNumbers(ByVal StockNum As String, ByVal OldDs As DataSet, ByVal newDs As DataSet, ByRef PB As ProgressBar)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumbers As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"

        ' With no old rows, the method leaves before touching the progress bar. Otherwise the bar
        ' is hidden again at the end.
        If OldDs.Tables("SerialNumbers").Rows.Count = 0 Then
            Exit Sub
        Else
            PB.Maximum = OldDs.Tables("SerialNumbers").Rows.Count
            PB.Visible = True

            For X As Integer = 1 To OldDs.Tables("SerialNumbers").Rows.Count
                PB.Value = X
                ' Appending an empty string turns a null serial into "", so a null old serial
                ' looks for an empty-string serial rather than a null one. This query uses =
                ' instead of LIKE, so the serial must match exactly.
                SerialNumbers = "'" & Replace(OldDs.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") & "", "'", "''") & "'"
                myCommand.Connection = oleDbConnection1

                myCommand.CommandText = "SELECT * FROM  SerialNumbers Where StockNum LIKE " & StockNum1 & " AND SerialNumber = " & SerialNumbers & " ORDER BY LotNumber , SerialNumber"


                da.SelectCommand = myCommand
                ds.Clear()
                da.Fill(ds, "SerialNumbers")
                If ds.Tables("SerialNumbers").Rows.Count <> 0 Then
                    ' Both sides are upper-cased before comparing, so a change that only alters
                    ' letter case is not written. Old and new rows are paired by position, so
                    ' newDs must have at least as many rows as OldDs.
                    If UCase(OldDs.Tables("SerialNumbers").Rows(X - 1)("SerialNumber")) <> UCase(newDs.Tables("SerialNumbers").Rows(X - 1)("SerialNumber")) Or UCase(OldDs.Tables("SerialNumbers").Rows(X - 1)("LotNumber")) <> UCase(newDs.Tables("SerialNumbers").Rows(X - 1)("LotNumber")) Then
                        ds.Tables("SerialNumbers").Rows(0).BeginEdit()
                        ds.Tables("SerialNumbers").Rows(0)("SerialNumber") = newDs.Tables("SerialNumbers").Rows(X - 1)("SerialNumber")
                        ds.Tables("SerialNumbers").Rows(0)("LotNumber") = newDs.Tables("SerialNumbers").Rows(X - 1)("LotNumber")
                        ds.Tables("SerialNumbers").Rows(0).EndEdit()
                        Dim cb As New OleDbCommandBuilder(da)
                        da.Update(ds, "SerialNumbers")
                    End If
                    If SerialNumberConditionFlag Then
                        ds.Tables("SerialNumbers").Rows(0).BeginEdit()
                        If Not CheckNull(newDs.Tables("SerialNumbers").Rows(X - 1)("Condition")) Then ds.Tables("SerialNumbers").Rows(0)("Condition") = newDs.Tables("SerialNumbers").Rows(X - 1)("Condition") Else ds.Tables("SerialNumbers").Rows(0)("Condition") = Nothing
                        ds.Tables("SerialNumbers").Rows(0).EndEdit()
                        ' Update accepts the row's changes when it succeeds, so if the serial was
                        ' saved just above, this second Update sends only the Condition edit.
                        ' Condition is written whenever the flag is set, even when serial and lot
                        ' did not change.
                        Dim cb As New OleDbCommandBuilder(da)
                        da.Update(ds, "SerialNumbers")
                    End If
                End If
            Next
        End If
        PB.Visible = False
    End Sub

    Public Sub DeleteDupSerialNumbers(ByVal StockNum As String, ByRef PB As ProgressBar)

        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNum As String
        Dim TotRows As Integer
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        TotRows = ds.Tables("SerialNumbers").Rows.Count
        ' With no rows, the progress bar is left as it was.
        If TotRows = 0 Then Exit Sub
        PB.Maximum = TotRows
        PB.Visible = True
        ' The query sorts by SerialNumber, so equal serials sit next to each other and only the
        ' first of each run is kept. Delete on a freshly filled row only marks it, so the row
        ' stays in the collection until Update and the indexes do not shift during the loop.
        For X As Integer = 1 To ds.Tables("SerialNumbers").Rows.Count
            PB.Value = X
            If SerialNum = ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber") Then
                ds.Tables("SerialNumbers").Rows(X - 1).Delete()
            Else
                SerialNum = ds.Tables("SerialNumbers").Rows(X - 1)("SerialNumber")
            End If
        Next
        Dim cb As New OleDbCommandBuilder(da)
        da.Update(ds, "SerialNumbers")
        PB.Visible = False
    End Sub
    Public Function GetDistinctSerialStockNumbers() As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT *  FROM SerialNumbers  ORDER BY StockNum ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        ' Every row is read, sorted by StockNum, before being passed on.
        Return SelectDistinct(ds.Tables("SerialNumbers"), "SerialNumbers", "StockNum")
    End Function
    ''' <summary>
    ''' Stock number, serial and purchase order must all match, each by LIKE.
    ''' </summary>
    Public Function GetSingleSerialNumberInfo(ByVal StockNum As String, ByVal SerialNum As String, ByVal PoNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber1 As String
        Dim PoNum1 As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        SerialNumber1 = "'" & Replace(SerialNum, "'", "''") & "'"
        PoNum1 = "'" & Replace(PoNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND SerialNumber LIKE " & SerialNumber1 & " AND PoNum LIKE " & PoNum1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds
    End Function
    Public Function GetSingleSerialNumberInfo1(ByVal StockNum As String, ByVal SerialNum As String) As DataSet
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim oleDbConnection1 As New OleDbConnection(ConnectionString1)
        Dim myCommand As New OleDbCommand("SerialNumbers", oleDbConnection1)
        Dim StockNum1 As String
        Dim SerialNumber1 As String
        StockNum1 = "'" & Replace(StockNum, "'", "''") & "'"
        SerialNumber1 = "'" & Replace(SerialNum, "'", "''") & "'"
        myCommand.Connection = oleDbConnection1
        myCommand.CommandText = "SELECT * FROM SerialNumbers WHERE StockNum LIKE " & StockNum1 & " AND SerialNumber LIKE " & SerialNumber1 & " ORDER BY SerialNumber ;"
        da.SelectCommand = myCommand
        ds.Clear()
        da.Fill(ds, "SerialNumbers")
        Return ds

    End Function
End Class
End Namespace
