' Reads and writes rows of the Supplier table through OLE DB, using GlobalS.ConnectionString1.
' Each database method builds its own connection, command and adapter, so no state is shared
' between calls. Lookups return a DataSet whose table is named "Supplier". Writes first fill that
' table with a SELECT, change rows in memory, then let an OleDbCommandBuilder derive the INSERT,
' UPDATE or DELETE for DataAdapter.Update. Fill and Update open and close the connection
' themselves, which is why no Open call appears. A rename in EditVendor passes the old and new
' names to PurchaseInfo so purchase rows follow the supplier.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic


Namespace PRIDANIA

Public Class VendorInfo
    Sub New()

    End Sub


    ''' <summary>
    ''' Prefix search: "Ac" becomes "Ac%", so "Acme" and "Acorn" both match. An empty or Nothing
    ''' Name becomes "%", which returns every supplier whose name is not null. Results are sorted by
    ''' name.
    ''' </summary>
    Public Function GetSearchInfo(ByVal Name As String) As DataSet
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        SqlString = Name & "%"
        Command.Connection = Connection
        Command.CommandText = "SELECT * FROM Supplier WHERE SupplierName LIKE ? ORDER BY SupplierName ;"
        ' OLE DB binds each ? by position, so "@SupplierName" is only a label and the order of
        ' Parameters.Add calls must follow the order of the placeholders.
        Command.Parameters.AddWithValue("@SupplierName", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")

        Return ds

    End Function
    ''' <summary>
    ''' Exact-name lookup. Name &amp; "" turns Nothing into "", so a null parameter is never bound.
    ''' The returned table may be empty, so callers must check Rows.Count before reading Rows(0).
    ''' </summary>
    Public Function GetSingleInfo(ByVal Name As String) As DataSet
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        SqlString = Name & ""
        Command.Connection = Connection
        Command.CommandText = "SELECT * FROM Supplier WHERE SupplierName = ? ORDER BY SupplierName ;"
        Command.Parameters.AddWithValue("@SupplierName", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")

        Return ds
    End Function
    ''' <summary>
    ''' Returns True when at least one supplier matches. A supplier matches only when its name
    ''' equals Name exactly.
    ''' </summary>
    Public Function CheckForDupSupplierName(ByVal Name As String) As Boolean
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        SqlString = Name & ""
        Command.Connection = Connection
        Command.CommandText = "SELECT * FROM Supplier WHERE SupplierName = ? ORDER BY SupplierName ;"
        Command.Parameters.AddWithValue("@SupplierName", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        If ds.Tables("Supplier").Rows.Count > 0 Then
            Return True
        End If
        Return False


    End Function


    ''' <summary>
    ''' Returns only the SupplierName column, sorted by name, for filling name lists.
    ''' </summary>
    Public Function GetAllVendorNames() As DataSet
        Dim Command As OleDbCommand
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        Command.Connection = Connection
        Command.CommandText = "SELECT SupplierName FROM Supplier ORDER BY SupplierName ;"
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        Return ds
    End Function
    ''' <summary>
    ''' Returns every column of every supplier, sorted by name.
    ''' </summary>
    Public Function GetAllVendorInfo() As DataSet
        Dim Command As OleDbCommand
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        Command.Connection = Connection
        Command.CommandText = "SELECT * FROM Supplier ORDER BY SupplierName ;"
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        Return ds
    End Function
    ''' <summary>
    ''' Inserts one supplier from InfoAry, reading indexes 1 through 14 only. Index 0 is never read,
    ''' and an array whose upper bound is below 14 throws IndexOutOfRangeException. Index 1 is the
    ''' name. Indexes 2 to 7 are AddressMemo, Phone, Fax, ContactName, EmailAddress and Comment.
    ''' Index 8 is Grade and 9 is SalesTaxPercent. Indexes 10 to 14 are Terms, FobPoint, ShipVia,
    ''' Service and ShippingCompany.
    ''' </summary>
    Public Sub AddVendor(ByVal InfoAry() As String)
        ' AddVendor(Name, Memo, Phone, Fax, Contact, EmailAddress, Comment, Grade)
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim newRow As DataRow
        Dim Rows As DataRowCollection

        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        Command.Connection = Connection
        SqlString = InfoAry(1) & ""
        Command.CommandText = "SELECT * FROM Supplier WHERE SupplierName = ? ORDER BY SupplierName ;"
        Command.Parameters.AddWithValue("@SupplierName", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        ' If a supplier with this exact name already exists, the method returns without inserting
        ' and without telling the caller.
        If ds.Tables("Supplier").Rows.Count > 0 Then Exit Sub

        ' The empty result table supplies the Supplier column layout, so NewRow creates a row with
        ' exactly those columns.
        Rows = ds.Tables("Supplier").Rows
        newRow = ds.Tables("Supplier").NewRow

        ' Values that are empty or only spaces leave the column unset. Other values are stored
        ' untrimmed, so " Acme " keeps its spaces.
        If Len(Trim(InfoAry(1))) > 0 Then
            newRow("SupplierName") = InfoAry(1)
        End If

        If Len(Trim(InfoAry(2))) > 0 Then
            newRow("AddressMemo") = InfoAry(2)
        End If
        If Len(Trim(InfoAry(3))) > 0 Then
            newRow("Phone") = InfoAry(3)
        End If
        If Len(Trim(InfoAry(4))) > 0 Then
            newRow("Fax") = InfoAry(4)
        End If

        If Len(Trim(InfoAry(5))) > 0 Then
            newRow("ContactName") = InfoAry(5)
        End If
        If Len(Trim(InfoAry(6))) > 0 Then
            newRow("EmailAddress") = InfoAry(6)
        End If
        If Len(Trim(InfoAry(7))) > 0 Then
            newRow("Comment") = InfoAry(7)
        End If
        ' Grade and SalesTaxPercent are never left unset, because blank becomes 0. CInt rounds, so
        ' "3.6" stores 4 and "2.5" stores 2. Text that is not a number throws InvalidCastException
        ' before anything is written.
        If Len(Trim(InfoAry(8))) > 0 Then
            newRow("Grade") = CInt(InfoAry(8))
        Else
            newRow("Grade") = 0
        End If
        ' CSng keeps fractions, so "7.25" stores 7.25. Parsing follows the current culture's
        ' decimal separator.
        If Len(Trim(InfoAry(9))) > 0 Then
            newRow("SalesTaxPercent") = CSng(InfoAry(9))
        Else
            newRow("SalesTaxPercent") = 0
        End If
        If Len(Trim(InfoAry(10))) > 0 Then
            newRow("Terms") = InfoAry(10)
        End If
        If Len(Trim(InfoAry(11))) > 0 Then
            newRow("FobPoint") = InfoAry(11)
        End If
        If Len(Trim(InfoAry(12))) > 0 Then
            newRow("ShipVia") = InfoAry(12)
        End If
        If Len(Trim(InfoAry(13))) > 0 Then
            newRow("Service") = InfoAry(13)
        End If
        If Len(Trim(InfoAry(14))) > 0 Then
            newRow("ShippingCompany") = InfoAry(14)
        End If


        Rows.Add(newRow)
        ' The builder must exist before Update, because it supplies the INSERT derived from the
        ' SELECT * command. Update then sends only the one added row.
        Dim cb As New OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(ds, "Supplier")

    End Sub
    ''' <summary>
    ''' Makes sure a supplier named Unknown exists, so repeated calls add it at most once. With no
    ''' wildcard, the LIKE matches only the literal name. Only the name is set, with Grade 0 and
    ''' SalesTaxPercent 0.
    ''' </summary>
    Public Sub AddUnknownVendor()
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim newRow As DataRow
        Dim Rows As DataRowCollection

        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        Command.Connection = Connection
        SqlString = "'Unknown'"
        Command.CommandText = "SELECT * FROM Supplier WHERE SupplierName LIKE " + SqlString + " ORDER BY SupplierName ;"
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        If ds.Tables("Supplier").Rows.Count > 0 Then Exit Sub

        Rows = ds.Tables("Supplier").Rows
        newRow = ds.Tables("Supplier").NewRow
        newRow("SupplierName") = "Unknown"
        newRow("Grade") = 0
        newRow("SalesTaxPercent") = 0

        Rows.Add(newRow)
        Dim cb As New OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(ds, "Supplier")

    End Sub



    ''' <summary>
    ''' Updates the supplier currently named PrevName from InfoAry, using the same index layout as
    ''' AddVendor. If no row has that name, nothing is written and no error is raised, and only the
    ''' first matching row is changed. The new name is not compared with other suppliers here;
    ''' CheckForDupSupplierName is the separate test for that.
    ''' </summary>
    Public Sub EditVendor(ByVal InfoAry() As String, ByVal PrevName As String)
        ' AddVendor(Name, Memo, Phone, Fax, Contact, EmailAddress, Comment, Grade)
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet


        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        Command.Connection = Connection

        SqlString = PrevName & ""
        Command.CommandText = "SELECT * FROM Supplier WHERE SupplierName = ? ORDER BY SupplierName ;"
        Command.Parameters.AddWithValue("@SupplierName", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        If ds.Tables("Supplier").Rows.Count > 0 Then
            ds.Tables("Supplier").Rows(0).BeginEdit()

            ' For text columns, blank input clears a stored value, and a column that is already
            ' null is left as it is. For example, an empty Fax entry removes the old fax number.
            If Len(Trim(InfoAry(1))) > 0 Then
                ds.Tables("Supplier").Rows(0)("SupplierName") = InfoAry(1)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("SupplierName")) Then
                    ds.Tables("Supplier").Rows(0)("SupplierName") = Nothing
                End If
            End If

            If Len(Trim(InfoAry(2))) > 0 Then
                ds.Tables("Supplier").Rows(0)("AddressMemo") = InfoAry(2)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("AddressMemo")) Then
                    ds.Tables("Supplier").Rows(0)("AddressMemo") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(3))) > 0 Then
                ds.Tables("Supplier").Rows(0)("Phone") = InfoAry(3)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("Phone")) Then
                    ds.Tables("Supplier").Rows(0)("Phone") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(3))) > 0 Then
                ds.Tables("Supplier").Rows(0)("Phone") = InfoAry(3)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("Phone")) Then
                    ds.Tables("Supplier").Rows(0)("Phone") = Nothing
                End If
            End If

            If Len(Trim(InfoAry(4))) > 0 Then
                ds.Tables("Supplier").Rows(0)("Fax") = InfoAry(4)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("Fax")) Then
                    ds.Tables("Supplier").Rows(0)("Fax") = Nothing
                End If
            End If

            If Len(Trim(InfoAry(5))) > 0 Then
                ds.Tables("Supplier").Rows(0)("ContactName") = InfoAry(5)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("ContactName")) Then
                    ds.Tables("Supplier").Rows(0)("ContactName") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(6))) > 0 Then
                ds.Tables("Supplier").Rows(0)("EmailAddress") = InfoAry(6)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("EmailAddress")) Then
                    ds.Tables("Supplier").Rows(0)("EmailAddress") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(7))) > 0 Then
                ds.Tables("Supplier").Rows(0)("Comment") = InfoAry(7)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("Comment")) Then
                    ds.Tables("Supplier").Rows(0)("Comment") = Nothing
                End If
            End If
            ' Unlike the text columns, a blank Grade or SalesTaxPercent keeps the stored number.
            ' Also unlike AddVendor, no 0 is written.
            If Len(Trim(InfoAry(8))) > 0 Then
                ds.Tables("Supplier").Rows(0)("Grade") = CInt(InfoAry(8))
            End If
            If Len(Trim(InfoAry(9))) > 0 Then
                ds.Tables("Supplier").Rows(0)("SalesTaxPercent") = CSng(InfoAry(9))
            End If
            If Len(Trim(InfoAry(10))) > 0 Then
                ds.Tables("Supplier").Rows(0)("Terms") = InfoAry(10)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("Terms")) Then
                    ds.Tables("Supplier").Rows(0)("Terms") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(11))) > 0 Then
                ds.Tables("Supplier").Rows(0)("FobPoint") = InfoAry(11)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("FobPoint")) Then
                    ds.Tables("Supplier").Rows(0)("FobPoint") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(12))) > 0 Then
                ds.Tables("Supplier").Rows(0)("ShipVia") = InfoAry(12)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("ShipVia")) Then
                    ds.Tables("Supplier").Rows(0)("ShipVia") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(13))) > 0 Then
                ds.Tables("Supplier").Rows(0)("Service") = InfoAry(13)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("Service")) Then
                    ds.Tables("Supplier").Rows(0)("Service") = Nothing
                End If
            End If
            If Len(Trim(InfoAry(14))) > 0 Then
                ds.Tables("Supplier").Rows(0)("ShippingCompany") = InfoAry(14)
            Else
                If Not IsDBNull(ds.Tables("Supplier").Rows(0)("ShippingCompany")) Then
                    ds.Tables("Supplier").Rows(0)("ShippingCompany") = Nothing
                End If
            End If
            ' EndEdit commits the changes to the row before Update. Update then sends one UPDATE
            ' built by the command builder, which needs the table's key to locate the row.
            ds.Tables("Supplier").Rows(0).EndEdit()
            Dim cb As New OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(ds, "Supplier")
            ' Purchases are renamed only after the supplier row is saved, and only when the name
            ' differs from PrevName. An unchanged name makes no call to PurchaseInfo.
            If InfoAry(1) <> PrevName Then
                Dim pi As New PurchaseInfo()
                pi.ChangePurchaseSupplierName(PrevName, InfoAry(1))
            End If
        End If

    End Sub
    ''' <summary>
    ''' Deletes the first supplier whose name equals Name, and an unknown name does nothing.
    ''' Purchase rows that still carry the name are not touched here.
    ''' </summary>
    Public Sub DeleteVendor(ByVal Name As String)
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet


        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        Command.Connection = Connection

        SqlString = Name & ""
        Command.CommandText = "SELECT * FROM Supplier WHERE SupplierName = ? ORDER BY SupplierName ;"
        Command.Parameters.AddWithValue("@SupplierName", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        If ds.Tables("Supplier").Rows.Count > 0 Then
            ds.Tables("Supplier").Rows(0).Delete()
            Dim cb As New OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(ds, "Supplier")
        End If

    End Sub


    ''' <summary>
    ''' Returns a new, empty typed Supplier table from ReportDataset, with columns but no rows, for
    ''' callers to fill.
    ''' </summary>
    Public Function CreateBlankSupplierDT() As DataTable

        Dim dt As New ReportDataset.SupplierDataTable

        Return dt

    End Function

    ''' <summary>
    ''' Rewrites every supplier's AddressMemo so each line break becomes CR LF: every LF is dropped
    ''' and every CR becomes CR LF. Traced: "A"+CR+"B" becomes "A"+CR+LF+"B", and "A"+CR+LF+"B"
    ''' stays the same. A lone LF is removed rather than converted, so "A"+LF+"B" becomes "AB".
    ''' Memos for which GlobalS.CheckNull returns True are skipped.
    ''' </summary>
    Public Sub FixAllVendorCR(ByRef PB As ProgressBar)
        Dim x As Integer
        Dim y As Integer
        Dim Command As OleDbCommand
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cb As OleDbCommandBuilder
        Dim temp As String
        Dim temp2 As String


        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("Supplier", Connection)
        Command.Connection = Connection

        Command.CommandText = "SELECT * FROM Supplier ORDER BY SupplierName ;"
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "Supplier")
        ' An empty table returns before the bar is touched, so PB stays as the caller left it.
        If ds.Tables("Supplier").Rows.Count = 0 Then Return

        PB.Maximum = ds.Tables("Supplier").Rows.Count
        PB.Visible = True

        ' x runs from 1 to the row count while Rows is indexed from 0, hence x - 1. The bar
        ' reaches Maximum on the last row.
        For x = 1 To ds.Tables("Supplier").Rows.Count
            PB.Value = x
            ds.Tables("Supplier").Rows(x - 1).BeginEdit()

            If Not GlobalS.CheckNull(ds.Tables("Supplier").Rows(x - 1).Item("AddressMemo")) Then
                temp = CType(ds.Tables("Supplier").Rows(x - 1).Item("AddressMemo"), String)
                temp2 = ""
                For y = 1 To Len(temp)
                    If Mid(temp, y, 1) = vbLf Then
                        ' leave out
                    ElseIf Mid(temp, y, 1) = vbCr Then
                        '  add \r\n
                        temp2 = temp2 & vbCr & vbLf
                    Else
                        temp2 = temp2 & Mid(temp, y, 1)


                    End If
                Next
                ds.Tables("Supplier").Rows(x - 1)("AddressMemo") = temp2


            End If
            ds.Tables("Supplier").Rows(x - 1).EndEdit()
        Next

        ' All edited rows go back in one Update call after the loop, so nothing is saved until
        ' every memo has been rewritten.
        cb = New OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(ds, "Supplier")

    End Sub
End Class

End Namespace
