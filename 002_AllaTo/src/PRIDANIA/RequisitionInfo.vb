' Reads and writes requisition and non-requisition records through OLE DB data adapters, and
' renders a set of barcode images with a company table for reporting. Each database method builds
' its own connection from a module-level connection string and fills a local DataSet. For writes
' it then attaches an OleDbCommandBuilder so that Update can generate the INSERT, UPDATE or DELETE
' from the SELECT. Most logging methods first fill with a dash-only StockNum pattern to get the
' table's columns, add new rows, and then call Update once. Query methods turn display labels into
' column names and filters. A MostUsed mode totals quantities per inventory stock number in
' memory, and date ranges go through one helper that binds both bounds as typed dates.
Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports system.io

Namespace PRIDANIA
''' <summary>
''' Declares no fields, so calls share no state beyond the module-level connection strings, flags
''' and formats they read, and each call works on its own adapter and DataSet.
''' </summary>
Public Class RequisitionInfo
    ''' <summary>
    ''' Criteria picks the WHERE clause and Num supplies its pattern. SortByStr picks the ORDER BY
    ''' column, and Date1 and date2 bound DateReq. The result always holds one table named
    ''' "RequisitionInfo", either filled straight from the query or built from per-stock totals in
    ''' the MostUsed case.
    ''' </summary>
    Public Function GetInfo(ByVal Criteria As String, ByVal Num As String, ByVal SortByStr As String, ByVal Date1 As String, ByVal date2 As String) As DataSet

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim ds2 As New DataSet
        Dim InventoryDs As DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim II As New InventoryInfo
        Dim TheNum As String
        Dim FilterStr As String
        Dim TotalQty As Integer
        Dim SortBy As String
        Dim QtyRowsTable As DataTable
        Dim ReqResultsRows As DataRowCollection
        Dim newrow As DataRow
        Dim NewRows() As DataRow
        Dim x As Integer
        Dim y As Integer

        ' The connection is never opened here because Fill opens a closed connection itself and
        ' closes it again afterwards.
        cn = New OleDb.OleDbConnection(ConnectionString2)
        ' The text given to the constructor is only a placeholder, because every branch that
        ' queries assigns CommandText before the fill.
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn

        ' Maps the label shown to the user onto a column name, which is concatenated into the
        ' ORDER BY text. Only these fixed names reach the SQL that way. "Qty Req" sorts descending
        ' so the largest quantities come first.
        Select Case SortByStr
            Case "Stock #"
                SortBy = "StockNum"
            Case "Manf Part #"
                SortBy = "ManfPartNum"
            Case "Account #"
                SortBy = "AccountNumber"
            Case "Person Req"
                SortBy = "UserName"
            Case "Date Req"
                SortBy = "DateReq"
            Case "Qty Req"
                SortBy = "QtyReq DESC"
            Case "Warehouse #"
                SortBy = "WarehouseNum"
            Case "Serial #"
                SortBy = "SerialNumber"
        End Select

        ' OLE DB binds ? placeholders by position, not by name, so the @ names are only labels.
        ' Parameters must be added in the same order as their ? marks appear in the text.
        Select Case Criteria
            Case "Stock #"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                 " WHERE StockNum LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                ' Num is bound as a LIKE pattern, so any wildcard characters the caller puts in it
                ' take effect. Without wildcards the match is exact.
                cmd.Parameters.AddWithValue("@StockNum", Num)

            ' Here Date1 carries the serial-number pattern rather than a date, and it is added
            ' second because its ? follows the stock-number ?.
            Case "Stock_Serial#"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                 " WHERE StockNum LIKE ?" & _
                 " AND SerialNumber LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@StockNum", Num)
                cmd.Parameters.AddWithValue("@SerialNumber", Date1)

            Case "Manf Part #"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                 " WHERE ManfPartNum LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@ManfPartNum", Num)
            Case "Account Number"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                 " WHERE AccountNumber LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@AccountNumber", Num)

            ' The account parameter has to be added before the two dates, since its ? comes before
            ' the BETWEEN bounds in the text.
            Case "Account Number/Dates"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                   " WHERE AccountNumber LIKE ?" & _
                   " AND " & " DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@AccountNumber", Num)
                AddDateRangeParameters(cmd, Date1, date2)

            ' BETWEEN includes both bounds, so requests on the From and the To value are both
            ' returned.
            Case "From / To Date"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                   " WHERE DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                AddDateRangeParameters(cmd, Date1, date2)
            Case "Person Req"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                 " WHERE UserName LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@UserName", Num)
            ' MostUsed builds its result in memory and returns from inside this case, so the
            ' shared fill after the Select Case is not reached for it.
            Case "MostUsed"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                " ORDER BY " & SortBy & ";"
                ' ds2 receives every requisition row. It is the only source of the quantities
                ' totalled below.
                da.SelectCommand = cmd
                ds2.Clear()
                da.Fill(ds2, "RequisitionInfo")

                ' This second query fills ds with the rows whose StockNum matches a run of dashes.
                ' That gives ds the table's columns, so NewRow below has the right shape. Any rows
                ' it does match stay in the returned table ahead of the totals.
                cmd.CommandText = "SELECT * FROM RequisitionInfo" & _
                " WHERE StockNum LIKE '--------------' ORDER BY " & SortBy & ";"

                da.SelectCommand = cmd
                ds.Clear()
                da.Fill(ds, "RequisitionInfo")

                ' Inventory stock numbers drive the loop. A total row is produced only for a stock
                ' number that is in inventory and has at least one requisition, so requisitions
                ' under stock numbers missing from inventory are not counted.
                InventoryDs = II.GetAllInventoryStockNumInfoOnly
                QtyRowsTable = ds2.Tables("RequisitionInfo")
                ' Despite its name, FilterStr is passed as the sort argument of Select. Matching
                ' rows come back in ascending DateReq order, so index 0 is the earliest request
                ' and the upper bound the latest.
                FilterStr = "DateReq"
                ReqResultsRows = ds.Tables("RequisitionInfo").Rows
                For x = 1 To InventoryDs.Tables("Inventory").Rows.Count
                    newrow = ds.Tables("RequisitionInfo").NewRow
                    ' Doubling apostrophes keeps the filter expression valid for stock numbers
                    ' that contain one. For example, O'Ring becomes the literal 'O''Ring'.
                    TheNum = "StockNum LIKE '" & Replace(InventoryDs.Tables("Inventory").Rows(x - 1).Item("StockNum").ToString(), "'", "''") & "'"
                    NewRows = QtyRowsTable.Select(TheNum, FilterStr)
                    TotalQty = 0

                    ' GetUpperBound(0) is -1 for an empty array, which skips stock numbers that
                    ' were never requested.
                    If NewRows.GetUpperBound(0) > -1 Then
                        For y = 0 To NewRows.GetUpperBound(0)
                            ' Quantities are summed across all requests for the stock number,
                            ' converted implicitly under Option Strict Off. For example, three
                            ' rows with QtyReq 2, 5 and 1 give TotalQty 8.
                            TotalQty += NewRows(y).Item("QtyReq")
                        Next
                        ' The identifying columns come from the first matching row, and a null
                        ' value leaves the column unset rather than copying DBNull explicitly.
                        If CheckNull(NewRows(0).Item("StockNum")) = False Then
                            newrow.Item("StockNum") = NewRows(0).Item("StockNum")
                        End If
                        If CheckNull(NewRows(0).Item("ManfPartNum")) = False Then
                            newrow.Item("ManfPartNum") = NewRows(0).Item("ManfPartNum")
                        End If
                        ' Per-request columns such as account, user, warehouse and serial have no
                        ' single value for a total, so they are filled with "NA", and the prices
                        ' with zero.
                        newrow.Item("AccountNumber") = "NA"
                        newrow.Item("UserName") = "NA"
                        newrow.Item("AccountName") = "NA"
                        newrow.Item("WarehouseNum") = "NA"
                        newrow.Item("SerialNumber") = "NA"
                        newrow.Item("UnitCost") = 0
                        newrow.Item("SellPrice") = 0
                        newrow.Item("QtyReq") = TotalQty
                        ' The date and time shown for a total come from the last row in DateReq
                        ' order, which is the most recent request date. Among requests on that
                        ' same date, which one is last is not fixed by the sort.
                        If CheckNull(NewRows(NewRows.GetUpperBound(0)).Item("DateReq")) = False Then
                            newrow.Item("DateReq") = NewRows(NewRows.GetUpperBound(0)).Item("DateReq")
                        End If
                        If CheckNull(NewRows(NewRows.GetUpperBound(0)).Item("TimeReq")) = False Then
                            newrow.Item("TimeReq") = NewRows(NewRows.GetUpperBound(0)).Item("TimeReq")
                        End If
                        ' The added rows have RowState Added, and nothing here calls Update, so
                        ' the totals exist only in the returned DataSet.
                        ReqResultsRows.Add(newrow)
                    End If
                Next
                Return ds

            Case "Warehouse #"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
               " WHERE WarehouseNum LIKE ?" & _
               " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@WarehouseNum", Num)
            Case "Warehouse #/Dates"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                   " WHERE WarehouseNum LIKE ?" & _
                   " AND " & " DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@WarehouseNum", Num)
                AddDateRangeParameters(cmd, Date1, date2)
            Case "StockNum Number/Dates"
                cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                " WHERE StockNum LIKE ?" & _
                " AND " & " DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@StockNum", Num)
                AddDateRangeParameters(cmd, Date1, date2)
            Case Else
        End Select
        ' Every criterion except MostUsed ends in this single fill with the command text and
        ' parameters built above.
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")
        Return ds
    End Function
    ''' <summary>
    ''' Writes four barcode JPEG files into SystemImageDir. It returns the CompanyInfo table widened
    ''' with BarcodeName and BarcodePath columns, plus one added row per barcode holding its name
    ''' and file path.
    ''' </summary>
    Public Function FunctionBarcodes() As DataSet

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim newrow As DataRow
        Dim ArrayRowsCollection As DataRowCollection


        ' Reads from ConnectionString1, while every other method in the class uses
        ' ConnectionString2.
        cn = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("ListOfParts", cn)
        cmd.Connection = cn

        cmd.CommandText = "SELECT * FROM CompanyInfo" & " ORDER BY CompanyName ;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "CompanyInfo")

        ' The two columns exist only in the in-memory table, and every company row loaded by Fill
        ' carries DBNull in them.
        ds.Tables("CompanyInfo").Columns.Add("BarcodeName", Type.GetType("System.String"))
        ds.Tables("CompanyInfo").Columns.Add("BarcodePath", Type.GetType("System.String"))

        ' A single barcode object is reused for all four images. Each DataToEncode assignment must
        ' come before its SaveImageAs, because the save renders whatever value is current.
        Dim MyLinear0 As New IDAutomation.LinearServerControl.LinearBarcode
        MyLinear0.ShowText = False
        MyLinear0.BarHeightCM = (2)
        ' Human-readable text under the bars is turned off, bar height is set in centimetres, and
        ' the symbology is selected by the enum's value 2.
        MyLinear0.SymbologyID = CType(2, IDAutomation.LinearServerControl.LinearBarcode.Symbologies)

        ' Each file is named after the text it encodes, and the rows added below build their paths
        ' from the same names, so both must change together.
        MyLinear0.DataToEncode = "REQSTK"
        MyLinear0.SaveImageAs(SystemImageDir & "REQSTK.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

        MyLinear0.DataToEncode = "UPDATEINV"
        MyLinear0.SaveImageAs(SystemImageDir & "UPDATEINV.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

        MyLinear0.DataToEncode = "CHKONORDER"
        MyLinear0.SaveImageAs(SystemImageDir & "CHKONORDER.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

        MyLinear0.DataToEncode = "PLACEODR"
        MyLinear0.SaveImageAs(SystemImageDir & "PLACEODR.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

        '------------------------------------------------------------------------------------------

        ds.Tables("CompanyInfo").Rows(0).Delete()

        ' The first company row has just been marked deleted. Because it was loaded by Fill, it
        ' stays in Rows with RowState Deleted instead of being removed, and nothing writes that
        ' change back. The barcode rows added here set only the two barcode columns, leaving every
        ' company column DBNull.
        ArrayRowsCollection = ds.Tables("CompanyInfo").Rows
        newrow = ds.Tables("CompanyInfo").NewRow
        newrow.Item("BarcodeName") = "REQSTK"
        newrow.Item("BarcodePath") = SystemImageDir & "REQSTK.jpg"
        ArrayRowsCollection.Add(newrow)

        ArrayRowsCollection = ds.Tables("CompanyInfo").Rows
        newrow = ds.Tables("CompanyInfo").NewRow
        newrow.Item("BarcodeName") = "UPDATEINV"
        newrow.Item("BarcodePath") = SystemImageDir & "UPDATEINV.jpg"
        ArrayRowsCollection.Add(newrow)

        ArrayRowsCollection = ds.Tables("CompanyInfo").Rows
        newrow = ds.Tables("CompanyInfo").NewRow
        newrow.Item("BarcodeName") = "CHKONORDER"
        newrow.Item("BarcodePath") = SystemImageDir & "CHKONORDER.jpg"
        ArrayRowsCollection.Add(newrow)

        ArrayRowsCollection = ds.Tables("CompanyInfo").Rows
        newrow = ds.Tables("CompanyInfo").NewRow
        newrow.Item("BarcodeName") = "PLACEODR"
        newrow.Item("BarcodePath") = SystemImageDir & "PLACEODR.jpg"
        ArrayRowsCollection.Add(newrow)

        '----------------------------------------------------------------------------------------------

        Return ds
    End Function

    ''' <summary>
    ''' Replaces OldNum with NewNum in every requisition row whose StockNum or ManfPartNum matches,
    ''' depending on WhatNum, which is compared against "StockNum" and "ManfPartNum".
    ''' </summary>
    Public Sub ChangeRequisitionStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder
        Dim x As Integer

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn
        ' AutoNumber is selected alongside the two number columns so the command builder has a key
        ' column for the WHERE clause of the UPDATE it generates. Without a key in the SELECT it
        ' cannot build that command.
        If WhatNum = "StockNum" Then
            cmd.CommandText = "SELECT   StockNum , ManfPartNum , AutoNumber   FROM RequisitionInfo " & _
             "WHERE StockNum  LIKE ?"
            cmd.Parameters.AddWithValue("@StockNum", OldNum)
        End If
        If WhatNum = "ManfPartNum" Then
            cmd.CommandText = "SELECT   StockNum , ManfPartNum  , AutoNumber FROM RequisitionInfo " & _
             "WHERE ManfPartNum  LIKE ?"
            cmd.Parameters.AddWithValue("@ManfPartNum", OldNum)
        End If
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")
        ' With no matching rows the method returns before any builder or Update, so nothing is
        ' written.
        If ds.Tables("RequisitionInfo").Rows.Count = 0 Then Exit Sub

        ' OldNum is matched with LIKE, so a wildcard pattern renames every row it matches, not
        ' just one exact value.
        For x = 1 To ds.Tables("RequisitionInfo").Rows.Count
            ds.Tables("RequisitionInfo").Rows(x - 1).BeginEdit()
            If WhatNum = "StockNum" Then
                ds.Tables("RequisitionInfo").Rows(x - 1).Item("StockNum") = NewNum
            End If
            If WhatNum = "ManfPartNum" Then
                ds.Tables("RequisitionInfo").Rows(x - 1).Item("ManfPartNum") = NewNum
            End If
            ds.Tables("RequisitionInfo").Rows(x - 1).EndEdit()
        Next
        ' The builder must exist before Update so it can supply the UPDATE command from the
        ' SELECT. Only rows marked Modified by the edits above are sent.
        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "RequisitionInfo")

    End Sub
    ''' <summary>
    ''' Returns a new, empty typed InventoryDataTable from ReportDataset, with its defined columns
    ''' and no rows.
    ''' </summary>
    Public Function CreateBlankREQDT() As DataTable
        Dim do1 As New ReportDataset.InventoryDataTable
        Return do1
    End Function

    ''' <summary>
    ''' Sums QtyReq for one stock number over a DateReq range, and also limits the sum to one
    ''' warehouse when MultiWarehouseFlag is 1.
    ''' </summary>
    Public Function GetRequisitionQty(ByVal StockNum As String, ByVal Date1 As String, ByVal date2 As String, ByVal WarehouseNum As String) As Integer

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim x As Integer
        Dim TotalQty As Integer
        Dim II As New InventoryInfo

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn

        ' When the flag is 1, the warehouse parameter is added second, after the stock number and
        ' before the dates, to match the ? order. Any other flag value ignores WarehouseNum
        ' entirely.
        If MultiWarehouseFlag = 1 Then
            cmd.CommandText = "SELECT StockNum , QtyReq , DateReq, WarehouseNum " & _
                 " FROM RequisitionInfo " & _
                 " WHERE StockNum LIKE ?" & _
                 " AND WarehouseNum LIKE ?" & _
                 " AND DateReq BETWEEN ? AND ? ORDER BY StockNum;"
            cmd.Parameters.AddWithValue("@StockNum", StockNum)
            cmd.Parameters.AddWithValue("@WarehouseNum", WarehouseNum)
            AddDateRangeParameters(cmd, Date1, date2)
        Else
            cmd.CommandText = "SELECT StockNum , QtyReq , DateReq, WarehouseNum " & _
                " FROM RequisitionInfo " & _
                " WHERE StockNum LIKE ?" & _
                " AND DateReq BETWEEN ? AND ? ORDER BY StockNum;"
            cmd.Parameters.AddWithValue("@StockNum", StockNum)
            AddDateRangeParameters(cmd, Date1, date2)
        End If
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")
        ' An empty result returns 0, so callers get a zero total for stock that was never
        ' requested in the range.
        If ds.Tables("RequisitionInfo").Rows.Count = 0 Then
            Return 0
        End If
        TotalQty = 0
        ' Each QtyReq is converted implicitly under Option Strict Off. For example, rows with 4
        ' and 6 return 10.
        For x = 1 To ds.Tables("RequisitionInfo").Rows.Count
            TotalQty += ds.Tables("RequisitionInfo").Rows(x - 1).Item("QtyReq")
        Next

        Return TotalQty
    End Function

    ''' <summary>
    ''' Sums QtyReq for a stock-number pattern over every date and warehouse, returning 0 when
    ''' nothing matches.
    ''' </summary>
    Public Function GetTotalRequisitionQty(ByVal StockNum As String) As Integer

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim x As Integer
        Dim TotalQty As Integer
        Dim II As New InventoryInfo

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn

        cmd.CommandText = "SELECT StockNum , QtyReq  " & " FROM RequisitionInfo " & _
                 " WHERE StockNum LIKE ?" & _
                 " ORDER BY StockNum ;"
        cmd.Parameters.AddWithValue("@StockNum", StockNum)

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")
        If ds.Tables("RequisitionInfo").Rows.Count = 0 Then
            Return 0
        End If
        TotalQty = 0
        For x = 1 To ds.Tables("RequisitionInfo").Rows.Count
            TotalQty += ds.Tables("RequisitionInfo").Rows(x - 1).Item("QtyReq")
        Next

        Return TotalQty
    End Function

    ''' <summary>
    ''' Inserts one requisition row built from the arguments and stamped with the current local date
    ''' and time.
    ''' </summary>
    Public Sub LogTransaction(ByVal StockNum As String, _
                               ByVal AccountNum As String, _
                               ByVal AccountName As String, _
                               ByVal ManfPartNum As String, _
                               ByVal UserName As String, _
                               ByVal Qty As Integer, _
                               ByVal Warehousenum As String, _
                               ByVal SerialNumber As String, _
                               ByVal UnitCost As Single, _
                               ByVal SellPrice As Single)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder
        Dim TheNum As String
        Dim ReqResultsRows As DataRowCollection
        Dim newrow As DataRow

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        ' This quoted dash literal is spliced into the SQL. As in the MostUsed case, the fill
        ' serves to give the table its columns so NewRow can build a complete row.
        TheNum = "'------------------'"
        cmd.Connection = cn

        cmd.CommandText = "SELECT * FROM RequisitionInfo" & _
                " WHERE StockNum LIKE " & TheNum & _
                "  ORDER BY StockNum ;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")

        ReqResultsRows = ds.Tables("RequisitionInfo").Rows
        newrow = ds.Tables("RequisitionInfo").NewRow

        ' Blank or whitespace-only strings leave the column unset, so the row carries DBNull there
        ' rather than empty text. The same rule applies to each optional text field below.
        If Len(Trim(StockNum)) > 0 Then
            newrow.Item("StockNum") = StockNum
        End If
        If Len(Trim(ManfPartNum)) > 0 Then
            newrow.Item("ManfPartNum") = ManfPartNum
        End If

        If Len(Trim(AccountNum)) > 0 Then
            newrow.Item("AccountNumber") = AccountNum
        End If
        If Len(Trim(UserName)) > 0 Then
            newrow.Item("UserName") = UserName
        End If
        ' Quantity and both prices are always written, including zero values.
        newrow.Item("QtyReq") = Qty
        If Len(Trim(Warehousenum)) > 0 Then
            newrow.Item("WarehouseNum") = Warehousenum
        End If
        If Len(Trim(SerialNumber)) > 0 Then
            newrow.Item("SerialNumber") = SerialNumber
        End If
        newrow.Item("UnitCost") = UnitCost
        newrow.Item("SellPrice") = SellPrice

        ' DateReq is stored as text in ComputerDateFormat. TimeReq uses a 12-hour clock with an
        ' AM/PM marker, such as 02:05:09 PM.
        newrow.Item("DateReq") = Format(Now, ComputerDateFormat)
        newrow.Item("TimeReq") = Format(Now, "hh:mm:ss tt")
        If Len(Trim(AccountName)) > 0 Then
            newrow.Item("AccountName") = AccountName
        End If
        ReqResultsRows.Add(newrow)
        ' DoEvents lets the form process pending messages around the blocking Update, so the
        ' window can repaint and other UI events can run at these points.
        Application.DoEvents()
        ' The builder generates the INSERT for the single Added row. Rows loaded by the schema
        ' fill are Unchanged, so they are not sent.
        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "RequisitionInfo")
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Inserts one requisition row per checked item in LstBox. Each row takes its serial number
    ''' from the item's text and shares every other field, including Qty, and PB shows progress.
    ''' </summary>
    Public Sub LogSerialNumberTransaction(ByVal StockNum As String, _
                             ByVal AccountNum As String, _
                             ByVal AccountName As String, _
                             ByVal ManfPartNum As String, _
                             ByVal UserName As String, _
                             ByVal Qty As Integer, _
                             ByVal Warehousenum As String, _
                             ByVal UnitCost As Single, _
                             ByVal SellPrice As Single, _
                              ByRef LstBox As CheckedListBox, _
                              ByRef PB As ProgressBar)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder
        Dim TheNum As String
        Dim ReqResultsRows As DataRowCollection
        Dim newrow As DataRow
        Dim x As Integer

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        TheNum = "'------------------'"
        cmd.Connection = cn

        cmd.CommandText = "SELECT * FROM RequisitionInfo" & _
                " WHERE StockNum LIKE " & TheNum & _
                "  ORDER BY StockNum ;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")

        ReqResultsRows = ds.Tables("RequisitionInfo").Rows
        ' An empty list returns before the progress bar is touched and before any write.
        If LstBox.Items.Count = 0 Then Exit Sub
        PB.Maximum = LstBox.Items.Count
        PB.Visible = True
        ' PB.Value follows every item, checked or not, so the bar reaches Maximum on the last
        ' item. For example, five items with the second and fourth checked give two rows, each
        ' with QtyReq set to Qty.
        For x = 1 To LstBox.Items.Count
            PB.Value = x
            If LstBox.GetItemChecked(x - 1) = True Then
                newrow = ds.Tables("RequisitionInfo").NewRow

                If Len(Trim(StockNum)) > 0 Then
                    newrow.Item("StockNum") = StockNum
                End If
                If Len(Trim(ManfPartNum)) > 0 Then
                    newrow.Item("ManfPartNum") = ManfPartNum
                End If

                If Len(Trim(AccountNum)) > 0 Then
                    newrow.Item("AccountNumber") = AccountNum
                End If
                If Len(Trim(UserName)) > 0 Then
                    newrow.Item("UserName") = UserName
                End If
                newrow.Item("QtyReq") = Qty
                If Len(Trim(Warehousenum)) > 0 Then
                    newrow.Item("WarehouseNum") = Warehousenum
                End If
                ' The list item is converted to a string implicitly under Option Strict Off. A
                ' blank item leaves SerialNumber DBNull on that row.
                If Len(Trim(LstBox.Items.Item(x - 1))) > 0 Then
                    newrow.Item("SerialNumber") = LstBox.Items.Item(x - 1)
                End If
                newrow.Item("UnitCost") = UnitCost
                newrow.Item("SellPrice") = SellPrice

                ' Each row reads Now as it is built, so rows created across a second boundary can
                ' differ in TimeReq.
                newrow.Item("DateReq") = Format(Now, ComputerDateFormat)
                newrow.Item("TimeReq") = Format(Now, "hh:mm:ss tt")
                If Len(Trim(AccountName)) > 0 Then
                    newrow.Item("AccountName") = AccountName
                End If
                ReqResultsRows.Add(newrow)
            End If
        Next
        ' All checked items are written by this one Update after the loop. If none was checked,
        ' there are no Added rows and nothing is sent.
        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "RequisitionInfo")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Inserts one requisition row like LogTransaction, but stores the date and time supplied by
    ''' the caller instead of the current ones.
    ''' </summary>
    Public Sub LogTransactionFromScanner(ByVal StockNum As String, _
                              ByVal AccountNum As String, _
                              ByVal AccountName As String, _
                              ByVal ManfPartNum As String, _
                              ByVal UserName As String, _
                              ByVal Qty As Integer, _
                              ByVal Warehousenum As String, _
                              ByVal SerialNumber As String, _
                              ByVal UnitCost As Single, _
                              ByVal SellPrice As Single, _
                                 ByVal DateReq As String, _
                                 ByVal TimeReq As String)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder
        Dim ReqResultsRows As DataRowCollection
        Dim newrow As DataRow

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn

        ' With no WHERE clause the whole table is filled, only to get its columns and row
        ' collection. Those loaded rows stay Unchanged, so Update inserts just the new row.
        cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                " ORDER BY StockNum ;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")

        ReqResultsRows = ds.Tables("RequisitionInfo").Rows
        newrow = ds.Tables("RequisitionInfo").NewRow

        If Len(Trim(StockNum)) > 0 Then
            newrow.Item("StockNum") = StockNum
        End If
        If Len(Trim(ManfPartNum)) > 0 Then
            newrow.Item("ManfPartNum") = ManfPartNum
        End If

        If Len(Trim(AccountNum)) > 0 Then
            newrow.Item("AccountNumber") = AccountNum
        End If
        If Len(Trim(UserName)) > 0 Then
            newrow.Item("UserName") = UserName
        End If
        newrow.Item("QtyReq") = Qty
        If Len(Trim(Warehousenum)) > 0 Then
            newrow.Item("WarehouseNum") = Warehousenum
        End If
        If Len(Trim(SerialNumber)) > 0 Then
            newrow.Item("SerialNumber") = SerialNumber
        End If
        newrow.Item("UnitCost") = UnitCost
        newrow.Item("SellPrice") = SellPrice

        ' DateReq goes through Format with ComputerDateFormat, while TimeReq is stored exactly as
        ' passed in.
        newrow.Item("DateReq") = Format(DateReq, ComputerDateFormat)
        newrow.Item("TimeReq") = TimeReq

        If Len(Trim(AccountName)) > 0 Then
            newrow.Item("AccountName") = AccountName
        End If

        ReqResultsRows.Add(newrow)

        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "RequisitionInfo")

    End Sub

    ''' <summary>
    ''' Deletes every requisition row whose StockNum matches the pattern. With no matches it returns
    ''' without writing.
    ''' </summary>
    Public Sub DeleteRequisitionInfo(ByVal StockNum As String)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder
        Dim x As Integer

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn
        cmd.CommandText = "SELECT  *  FROM RequisitionInfo " & _
         "WHERE StockNum  LIKE ?"
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")

        If ds.Tables("RequisitionInfo").Rows.Count = 0 Then Exit Sub

        ' A forward loop by index works here because Delete on a row loaded by Fill only marks it
        ' Deleted and leaves it in the collection, so later indices do not shift. Update then
        ' issues the builder's DELETE for each marked row.
        For x = 1 To ds.Tables("RequisitionInfo").Rows.Count
            ds.Tables("RequisitionInfo").Rows(x - 1).Delete()
        Next

        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "RequisitionInfo")

    End Sub
    '------------------------------------------------------------------------------------------------------------
    Public Sub LogNonRequisitionTransaction(ByVal StockNum As String, _
                                ByVal AccountNum As String, _
                                ByVal AccountName As String, _
                                ByVal ManfPartNum As String, _
                                ByVal UserName As String, _
                                ByVal Qty As Integer, _
                                ByVal Warehousenum As String, _
                                ByVal SerialNumber As String, _
                                ByVal UnitCost As Single, _
                                ByVal SellPrice As Single, _
                                ByVal Reason As String, _
                                ByVal PartDescription As String)

        ' Works like LogTransaction but inserts into NonRequisitionInfo, and also stores Reason
        ' and PartDescription when they are not blank.
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder
        Dim TheNum As String
        Dim ReqResultsRows As DataRowCollection
        Dim newrow As DataRow

        cn = New OleDb.OleDbConnection(ConnectionString2)
        ' The table name given to the command is replaced by the CommandText assignment below.
        cmd = New OleDb.OleDbCommand("NonRequisitionInfo", cn)
        TheNum = "'------------------'"
        cmd.Connection = cn

        ' The dash literal fill supplies the NonRequisitionInfo columns, which include Reason and
        ' PartDescription, so NewRow can hold them.
        cmd.CommandText = "SELECT * FROM NonRequisitionInfo" & _
                " WHERE StockNum LIKE " & TheNum & _
                "  ORDER BY StockNum ;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "NonRequisitionInfo")

        ReqResultsRows = ds.Tables("NonRequisitionInfo").Rows
        newrow = ds.Tables("NonRequisitionInfo").NewRow

        If Len(Trim(StockNum)) > 0 Then
            newrow.Item("StockNum") = StockNum
        End If
        If Len(Trim(ManfPartNum)) > 0 Then
            newrow.Item("ManfPartNum") = ManfPartNum
        End If

        If Len(Trim(AccountNum)) > 0 Then
            newrow.Item("AccountNumber") = AccountNum
        End If
        If Len(Trim(UserName)) > 0 Then
            newrow.Item("UserName") = UserName
        End If
        newrow.Item("QtyReq") = Qty
        If Len(Trim(Warehousenum)) > 0 Then
            newrow.Item("WarehouseNum") = Warehousenum
        End If
        If Len(Trim(SerialNumber)) > 0 Then
            newrow.Item("SerialNumber") = SerialNumber
        End If
        newrow.Item("UnitCost") = UnitCost
        newrow.Item("SellPrice") = SellPrice

        newrow.Item("DateReq") = Format(Now, ComputerDateFormat)
        newrow.Item("TimeReq") = Format(Now, "hh:mm:ss tt")
        If Len(Trim(AccountName)) > 0 Then
            newrow.Item("AccountName") = AccountName
        End If

        ' Reason and PartDescription follow the same blank-means-unset rule as the other text
        ' fields.
        If Len(Trim(Reason)) > 0 Then
            newrow.Item("Reason") = Reason
        End If
        If Len(Trim(PartDescription)) > 0 Then
            newrow.Item("PartDescription") = PartDescription
        End If

        ReqResultsRows.Add(newrow)

        cb = New OleDbCommandBuilder(da)
        ' The builder-generated INSERT sends only the one Added row, and DoEvents then lets the
        ' form catch up on pending messages.
        da.Update(ds, "NonRequisitionInfo")
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Inserts one NonRequisitionInfo row per checked list item, with the item's text as the serial
    ''' number. Every row shares the same quantity, prices, reason and description.
    ''' </summary>
    Public Sub LogSerialNumberNonRequisitionTransaction(ByVal StockNum As String, _
                             ByVal AccountNum As String, _
                             ByVal AccountName As String, _
                             ByVal ManfPartNum As String, _
                             ByVal UserName As String, _
                             ByVal Qty As Integer, _
                             ByVal Warehousenum As String, _
                             ByVal UnitCost As Single, _
                             ByVal SellPrice As Single, _
                                            ByVal Reason As String, _
                                ByVal PartDescription As String, _
                              ByRef LstBox As CheckedListBox, _
                              ByRef PB As ProgressBar)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder
        Dim TheNum As String
        Dim ReqResultsRows As DataRowCollection
        Dim newrow As DataRow
        Dim x As Integer

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("NonRequisitionInfo", cn)
        TheNum = "'------------------'"
        cmd.Connection = cn

        cmd.CommandText = "SELECT * FROM NonRequisitionInfo" & _
                " WHERE StockNum LIKE " & TheNum & _
                "  ORDER BY StockNum ;"

        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "NonRequisitionInfo")

        ReqResultsRows = ds.Tables("NonRequisitionInfo").Rows
        ' With an empty list the method returns before showing the progress bar or writing
        ' anything.
        If LstBox.Items.Count = 0 Then Exit Sub
        PB.Maximum = LstBox.Items.Count
        PB.Visible = True
        ' Progress advances for every item, but rows are created only for checked ones.
        For x = 1 To LstBox.Items.Count
            PB.Value = x
            If LstBox.GetItemChecked(x - 1) = True Then
                newrow = ds.Tables("NonRequisitionInfo").NewRow

                If Len(Trim(StockNum)) > 0 Then
                    newrow.Item("StockNum") = StockNum
                End If
                If Len(Trim(ManfPartNum)) > 0 Then
                    newrow.Item("ManfPartNum") = ManfPartNum
                End If

                If Len(Trim(AccountNum)) > 0 Then
                    newrow.Item("AccountNumber") = AccountNum
                End If
                If Len(Trim(UserName)) > 0 Then
                    newrow.Item("UserName") = UserName
                End If
                newrow.Item("QtyReq") = Qty
                If Len(Trim(Warehousenum)) > 0 Then
                    newrow.Item("WarehouseNum") = Warehousenum
                End If
                ' The serial comes from the item at the same zero-based index that GetItemChecked
                ' tested, so checks and text stay paired.
                If Len(Trim(LstBox.Items.Item(x - 1))) > 0 Then
                    newrow.Item("SerialNumber") = LstBox.Items.Item(x - 1)
                End If
                newrow.Item("UnitCost") = UnitCost
                newrow.Item("SellPrice") = SellPrice

                newrow.Item("DateReq") = Format(Now, ComputerDateFormat)
                newrow.Item("TimeReq") = Format(Now, "hh:mm:ss tt")
                If Len(Trim(AccountName)) > 0 Then
                    newrow.Item("AccountName") = AccountName
                End If

                If Len(Trim(Reason)) > 0 Then
                    newrow.Item("Reason") = Reason
                End If
                If Len(Trim(PartDescription)) > 0 Then
                    newrow.Item("PartDescription") = PartDescription
                End If
                ReqResultsRows.Add(newrow)
            End If
        Next
        cb = New OleDbCommandBuilder(da)
        ' One Update after the loop writes all the rows that were added. When nothing was checked,
        ' nothing is sent.
        da.Update(ds, "NonRequisitionInfo")
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Mirrors GetInfo against NonRequisitionInfo, including the in-memory MostUsed totals. There
    ''' is no "Serial #" sort label and no "Stock_Serial#" criterion.
    ''' </summary>
    Public Function GetNonReqInfo(ByVal Criteria As String, ByVal Num As String, ByVal SortByStr As String, ByVal Date1 As String, ByVal date2 As String) As DataSet

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim ds2 As New DataSet
        Dim InventoryDs As DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim II As New InventoryInfo
        Dim TheNum As String
        Dim FilterStr As String
        Dim TotalQty As Integer
        Dim SortBy As String
        Dim QtyRowsTable As DataTable
        Dim ReqResultsRows As DataRowCollection
        Dim newrow As DataRow
        Dim NewRows() As DataRow
        Dim x As Integer
        Dim y As Integer

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("NonRequisitionInfo", cn)
        cmd.Connection = cn

        ' These labels match GetInfo's except that "Serial #" is absent.
        Select Case SortByStr
            Case "Stock #"
                SortBy = "StockNum"
            Case "Manf Part #"
                SortBy = "ManfPartNum"
            Case "Account #"
                SortBy = "AccountNumber"
            Case "Person Req"
                SortBy = "UserName"
            Case "Date Req"
                SortBy = "DateReq"
            Case "Qty Req"
                SortBy = "QtyReq DESC"
            Case "Warehouse #"
                SortBy = "WarehouseNum"
        End Select

        Select Case Criteria
            Case "Stock #"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                 " WHERE StockNum LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@StockNum", Num)

            Case "Manf Part #"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                 " WHERE ManfPartNum LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@ManfPartNum", Num)
            Case "Account Number"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                 " WHERE AccountNumber LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@AccountNumber", Num)

            Case "Account Number/Dates"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                   " WHERE AccountNumber LIKE ?" & _
                   " AND " & " DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@AccountNumber", Num)
                AddDateRangeParameters(cmd, Date1, date2)

            Case "From / To Date"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                   " WHERE DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                AddDateRangeParameters(cmd, Date1, date2)
            Case "Person Req"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                 " WHERE UserName LIKE ?" & _
                 " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@UserName", Num)
            ' Builds the same per-stock totals as GetInfo's MostUsed case: all rows go into ds2,
            ' and a dash-pattern fill gives ds its columns.
            Case "MostUsed"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                " ORDER BY " & SortBy & ";"
                da.SelectCommand = cmd
                ds2.Clear()
                da.Fill(ds2, "NonRequisitionInfo")

                cmd.CommandText = "SELECT * FROM NonRequisitionInfo" & _
                " WHERE StockNum LIKE '--------------' ORDER BY " & SortBy & ";"

                da.SelectCommand = cmd
                ds.Clear()
                da.Fill(ds, "NonRequisitionInfo")

                InventoryDs = II.GetAllInventoryStockNumInfoOnly
                QtyRowsTable = ds2.Tables("NonRequisitionInfo")
                ' Used as the sort argument of Select, so each stock number's rows come back
                ' oldest DateReq first.
                FilterStr = "DateReq"
                ReqResultsRows = ds.Tables("NonRequisitionInfo").Rows
                For x = 1 To InventoryDs.Tables("Inventory").Rows.Count
                    newrow = ds.Tables("NonRequisitionInfo").NewRow
                    ' Doubled apostrophes keep the DataTable filter literal valid for stock
                    ' numbers that contain a quote.
                    TheNum = "StockNum LIKE '" & Replace(InventoryDs.Tables("Inventory").Rows(x - 1).Item("StockNum").ToString(), "'", "''") & "'"
                    NewRows = QtyRowsTable.Select(TheNum, FilterStr)
                    TotalQty = 0

                    If NewRows.GetUpperBound(0) > -1 Then
                        For y = 0 To NewRows.GetUpperBound(0)
                            TotalQty += NewRows(y).Item("QtyReq")
                        Next
                        If CheckNull(NewRows(0).Item("StockNum")) = False Then
                            newrow.Item("StockNum") = NewRows(0).Item("StockNum")
                        End If
                        If CheckNull(NewRows(0).Item("ManfPartNum")) = False Then
                            newrow.Item("ManfPartNum") = NewRows(0).Item("ManfPartNum")
                        End If
                        newrow.Item("AccountNumber") = "NA"
                        newrow.Item("UserName") = "NA"
                        newrow.Item("AccountName") = "NA"
                        newrow.Item("WarehouseNum") = "NA"
                        newrow.Item("SerialNumber") = "NA"
                        newrow.Item("UnitCost") = 0
                        newrow.Item("SellPrice") = 0
                        ' The total is the sum of QtyReq over every non-requisition entry for this
                        ' stock number.
                        newrow.Item("QtyReq") = TotalQty
                        If CheckNull(NewRows(NewRows.GetUpperBound(0)).Item("DateReq")) = False Then
                            newrow.Item("DateReq") = NewRows(NewRows.GetUpperBound(0)).Item("DateReq")
                        End If
                        If CheckNull(NewRows(NewRows.GetUpperBound(0)).Item("TimeReq")) = False Then
                            newrow.Item("TimeReq") = NewRows(NewRows.GetUpperBound(0)).Item("TimeReq")
                        End If
                        ' The rows are added only in memory and are never written back, because
                        ' this method has no Update.
                        ReqResultsRows.Add(newrow)
                    End If
                Next
                Return ds

            Case "Warehouse #"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
               " WHERE WarehouseNum LIKE ?" & _
               " ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@WarehouseNum", Num)
            Case "Warehouse #/Dates"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                   " WHERE WarehouseNum LIKE ?" & _
                   " AND " & " DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@WarehouseNum", Num)
                AddDateRangeParameters(cmd, Date1, date2)
            Case "StockNum Number/Dates"
                cmd.CommandText = "SELECT * FROM NonRequisitionInfo " & _
                " WHERE StockNum LIKE ?" & _
                " AND " & " DateReq BETWEEN ? AND ? ORDER BY " & SortBy & ";"
                cmd.Parameters.AddWithValue("@StockNum", Num)
                AddDateRangeParameters(cmd, Date1, date2)
            Case Else
        End Select
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "NonRequisitionInfo")
        Return ds
    End Function

    ''' <summary>
    ''' Deletes only the first row, in StockNum order, that matches both the stock and account
    ''' patterns. When several rows match, each call removes one.
    ''' </summary>
    Public Sub RemoveRequisitionPartInfo(ByVal StockNum As String, ByVal AccountNumber As String)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn
        cmd.CommandText = "SELECT  *  FROM RequisitionInfo " & _
         "WHERE StockNum  LIKE ?" & _
         " AND AccountNumber LIKE ?" & " ORDER BY StockNum "
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        cmd.Parameters.AddWithValue("@AccountNumber", AccountNumber)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")

        If ds.Tables("RequisitionInfo").Rows.Count = 0 Then Exit Sub

        ' Only row 0 is marked deleted, so the builder issues exactly one DELETE.
        ds.Tables("RequisitionInfo").Rows(0).Delete()

        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "RequisitionInfo")

    End Sub
    ''' <summary>
    ''' Same single-row removal as RemoveRequisitionPartInfo, applied to NonRequisitionInfo.
    ''' </summary>
    Public Sub RemoveNonRequisitionPartInfo(ByVal StockNum As String, ByVal AccountNumber As String)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("NonRequisitionInfo", cn)
        cmd.Connection = cn
        cmd.CommandText = "SELECT  *  FROM NonRequisitionInfo " & _
         "WHERE StockNum  LIKE ?" & _
         " AND AccountNumber LIKE ?" & " ORDER BY StockNum "
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        cmd.Parameters.AddWithValue("@AccountNumber", AccountNumber)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "NonRequisitionInfo")

        If ds.Tables("NonRequisitionInfo").Rows.Count = 0 Then Exit Sub

        ds.Tables("NonRequisitionInfo").Rows(0).Delete()

        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "NonRequisitionInfo")
    End Sub
    ''' <summary>
    ''' Overwrites QtyReq on the first row, in StockNum order, that matches both patterns. Other
    ''' matching rows keep their quantity.
    ''' </summary>
    Public Sub EditRequisitionPartQty(ByVal StockNum As String, ByVal AccountNumber As String, ByVal NewQty As Integer)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn
        cmd.CommandText = "SELECT  *  FROM RequisitionInfo " & _
         "WHERE StockNum  LIKE ?" & _
         " AND AccountNumber LIKE ?" & " ORDER BY StockNum "
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        cmd.Parameters.AddWithValue("@AccountNumber", AccountNumber)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")

        If ds.Tables("RequisitionInfo").Rows.Count = 0 Then Exit Sub

        ' Editing marks the row Modified, which is what makes Update send the builder's UPDATE for
        ' it.
        ds.Tables("RequisitionInfo").Rows(0).BeginEdit()
        ds.Tables("RequisitionInfo").Rows(0).Item("QtyReq") = NewQty
        ds.Tables("RequisitionInfo").Rows(0).EndEdit()

        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "RequisitionInfo")

    End Sub

    ''' <summary>
    ''' Same first-match quantity overwrite as EditRequisitionPartQty, applied to
    ''' NonRequisitionInfo.
    ''' </summary>
    Public Sub EditNonRequisitionPartQty(ByVal StockNum As String, ByVal AccountNumber As String, ByVal NewQty As Integer)

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cb As OleDbCommandBuilder

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("NonRequisitionInfo", cn)
        cmd.Connection = cn
        cmd.CommandText = "SELECT  *  FROM NonRequisitionInfo " & _
         "WHERE StockNum  LIKE ?" & _
         " AND AccountNumber LIKE ?" & " ORDER BY StockNum "
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        cmd.Parameters.AddWithValue("@AccountNumber", AccountNumber)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "NonRequisitionInfo")

        If ds.Tables("NonRequisitionInfo").Rows.Count = 0 Then Exit Sub

        ds.Tables("NonRequisitionInfo").Rows(0).BeginEdit()
        ds.Tables("NonRequisitionInfo").Rows(0).Item("QtyReq") = NewQty
        ds.Tables("NonRequisitionInfo").Rows(0).EndEdit()

        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "NonRequisitionInfo")
    End Sub

    ''' <summary>
    ''' Returns the total QtyReq for rows matching both the stock and account patterns. The serial
    ''' numbers of those rows are written into SerialNumbers, joined by colons.
    ''' </summary>
    Public Function GetReq_CustomerOrderNum_StockNum(ByVal StockNum As String, ByVal AccountNum As String, ByRef SerialNumbers As String) As Integer

        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim x As Integer
        Dim TotalQty As Integer
        Dim II As New InventoryInfo

        cn = New OleDb.OleDbConnection(ConnectionString2)
        cmd = New OleDb.OleDbCommand("RequisitionInfo", cn)
        cmd.Connection = cn

        cmd.CommandText = "SELECT * FROM RequisitionInfo " & _
                " WHERE StockNum LIKE ?" & _
                " AND AccountNumber LIKE ?" & _
                " ORDER BY StockNum ;"
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        cmd.Parameters.AddWithValue("@AccountNumber", AccountNum)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "RequisitionInfo")
        If ds.Tables("RequisitionInfo").Rows.Count = 0 Then
            Return 0
        End If
        ' SerialNumbers is ByRef and is assigned only when a row has a serial, so with no serials
        ' at all the caller's value is left as it was.
        TotalQty = 0
        For x = 1 To ds.Tables("RequisitionInfo").Rows.Count
            ' The first row replaces SerialNumbers and later rows append with a colon. For
            ' example, serials S1, null and S3 give "S1:S3". If the first serial is null, later
            ' ones are appended to whatever value the caller passed in.
            If x = 1 Then
                If CheckNull(ds.Tables("RequisitionInfo").Rows(x - 1).Item("SerialNumber")) = False Then
                    SerialNumbers = ds.Tables("RequisitionInfo").Rows(x - 1).Item("SerialNumber")
                End If
            Else
                If CheckNull(ds.Tables("RequisitionInfo").Rows(x - 1).Item("SerialNumber")) = False Then
                    SerialNumbers = SerialNumbers + ":" + ds.Tables("RequisitionInfo").Rows(x - 1).Item("SerialNumber")
                End If
            End If
            ' Quantity is counted for every matching row, whether or not it has a serial number.
            TotalQty += ds.Tables("RequisitionInfo").Rows(x - 1).Item("QtyReq")
        Next

        Return TotalQty
    End Function

    ''' <summary>
    ''' Appends the two DateReq bounds as typed Date parameters, so callers must invoke it after
    ''' adding any parameter whose ? precedes BETWEEN. The '#' delimiters are stripped so that both
    ''' #-wrapped and plain strings reach CDate. CDate parses with the current culture and throws
    ''' InvalidCastException on text it cannot read.
    ''' </summary>
    Private Shared Sub AddDateRangeParameters(ByVal cmd As OleDbCommand, ByVal Date1 As String, ByVal date2 As String)
        cmd.Parameters.Add("@Date1", OleDbType.Date).Value = CDate(Replace(Date1, "#", ""))
        cmd.Parameters.Add("@Date2", OleDbType.Date).Value = CDate(Replace(date2, "#", ""))
    End Sub

End Class
End Namespace
