' Backs up and restores every user table of five SQL Server databases, reached through
' ConnectionString1 to ConnectionString5, as one XML file per table in the Import folder under
' SystemBaseDir. Each button handler lists each database's user tables in name order and walks
' them with ProgressBar1. It passes every name, with its connection string, to WriteXML for
' export, to EmptySQLtable and then LoadSQLFromXML for import, or to EmptySQLtable alone for
' wiping. The import and wipe buttons stay hidden until ImportDataCmd is confirmed, and each of
' those runs asks again with No as the default button. Errors caught inside the per-table methods
' are reported in a message box and the loop moves on, while a failure to list a database's tables
' ends the run.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.IO

Public Class SQLImportFrm

    ''' <summary>
    ''' Acts as the gate for the two destructive buttons: a Yes shows them, and nothing in this form
    ''' hides them again, so they stay available until the form closes. A No leaves the form
    ''' unchanged.
    ''' </summary>
    Private Sub ImportDataCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDataCmd.Click
        Dim AnswerWholesale As MsgBoxResult

        AnswerWholesale = MsgBox("Are you Sure you want to Enable Import Functions", MsgBoxStyle.YesNo, "Caution this will OVERWRITE ALL DATA?")

        If AnswerWholesale = MsgBoxResult.Yes Then
            ImportWholesaleXMLCmd.Visible = True
            EmptySQLSata.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Runs the same list-then-export block once per connection string, from 1 to 5. If listing the
    ''' tables fails for a later database, the run stops, but the files already written for earlier
    ''' databases stay on disk. Errors on single tables are handled inside WriteXML and do not stop
    ''' the loop.
    ''' </summary>
    Private Sub ExportWholesaleXMlCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportWholesaleXMlCmd.Click
        Dim Conn As SqlConnection
        Dim DB1READONLYConn As SqlConnection
        Dim DB2READONLYConn As SqlConnection
        Dim DB3READONLYConn As SqlConnection
        Dim DB4READONLYConn As SqlConnection
        Dim DB5READONLYConn As SqlConnection
        Dim SqlCmd As SqlCommand
        Dim SqlCmd5 As SqlCommand
        Dim SqlCmd2 As SqlCommand
        Dim SqlCmd3 As SqlCommand
        Dim SqlCmd4 As SqlCommand
        Dim SqlCmd6 As SqlCommand
        Dim SqlDap As New SqlDataAdapter
        Dim Ds As New DataSet
        Dim Answer As MsgBoxResult
        Dim ExportStr As String = ""
        Dim TotalCount As Integer

        ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection for
        ' the query and closes it again afterwards.
        Conn = New SqlConnection(ConnectionString1)
        SqlCmd = New SqlCommand("sysobjects", Conn)
        SqlCmd.Connection = Conn
        ' In sysobjects, xtype 'U' picks user tables only, leaving out system tables and views.
        ' The ordering makes tables run in alphabetical order, so the progress bar and the files
        ' advance in name order.
        SqlCmd.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
        SqlDap.SelectCommand = SqlCmd
        ' The same DataSet is reused for all five databases. Clear drops the previous rows so that
        ' the "sysobjects" table then holds only the current database's names.
        Ds.Clear()
        Try
            SqlDap.Fill(Ds, "sysobjects")
        Catch Ex As Exception
            Answer = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
            Exit Sub
        End Try
        ' The row count sets both the loop bound and the progress bar maximum. For example, 3
        ' tables give bar values 1, 2 and 3 out of 3, so the bar is full on the last table.
        TotalCount = Ds.Tables("sysobjects").Rows.Count
        ' A database with no user tables is skipped here, and the later databases are still
        ' exported.
        If TotalCount > 0 Then

            ProgressBar1.Visible = True
            ProgressBar1.Maximum = TotalCount
            For i = 1 To TotalCount
                ProgressBar1.Value = i
                ' The loop counter runs from 1, but DataTable rows are indexed from 0, so row i -
                ' 1 is read. The "name" column value is converted to String on assignment.
                ExportStr = Ds.Tables("sysobjects").Rows(i - 1)("name")

                ' The connection string is passed along so that WriteXML reads from this database
                ' and prefixes the file name with its database name.
                WriteXML(ExportStr, ConnectionString1)
            Next
        End If

        'DB2s
        DB2READONLYConn = New SqlConnection(ConnectionString2)
        SqlCmd2 = New SqlCommand("sysobjects", DB2READONLYConn)
        SqlCmd2.Connection = DB2READONLYConn
        SqlCmd2.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
        ' Only SelectCommand is swapped, so the shared adapter now queries the second database
        ' into the same DataSet.
        SqlDap.SelectCommand = SqlCmd2
        Ds.Clear()
        Try
            SqlDap.Fill(Ds, "sysobjects")
        Catch Ex As Exception
            Answer = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
            Exit Sub
        End Try
        TotalCount = Ds.Tables("sysobjects").Rows.Count
        If TotalCount > 0 Then

            ProgressBar1.Visible = True
            ProgressBar1.Maximum = TotalCount
            For i = 1 To TotalCount
                ProgressBar1.Value = i
                ExportStr = Ds.Tables("sysobjects").Rows(i - 1)("name")

                WriteXML(ExportStr, ConnectionString2)
            Next
        End If
        ' Hides the bar between databases. The next block shows it again if that database has any
        ' tables.
        ProgressBar1.Visible = False

        'DB3s
        DB3READONLYConn = New SqlConnection(ConnectionString3)
        SqlCmd3 = New SqlCommand("sysobjects", DB3READONLYConn)
        SqlCmd3.Connection = DB3READONLYConn
        SqlCmd3.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
        ' The same pattern for the third database: swap the command, clear, refill, export.
        SqlDap.SelectCommand = SqlCmd3
        Ds.Clear()
        Try
            SqlDap.Fill(Ds, "sysobjects")
        Catch Ex As Exception
            Answer = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
            Exit Sub
        End Try
        TotalCount = Ds.Tables("sysobjects").Rows.Count
        If TotalCount > 0 Then

            ProgressBar1.Visible = True
            ProgressBar1.Maximum = TotalCount
            For i = 1 To TotalCount
                ProgressBar1.Value = i
                ExportStr = Ds.Tables("sysobjects").Rows(i - 1)("name")

                WriteXML(ExportStr, ConnectionString3)
            Next
        End If
        ProgressBar1.Visible = False

        'DB4s
        DB4READONLYConn = New SqlConnection(ConnectionString4)
        SqlCmd4 = New SqlCommand("sysobjects", DB4READONLYConn)
        SqlCmd4.Connection = DB4READONLYConn
        SqlCmd4.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
        ' The same pattern for the fourth database.
        SqlDap.SelectCommand = SqlCmd4
        Ds.Clear()
        Try
            SqlDap.Fill(Ds, "sysobjects")
        Catch Ex As Exception
            Answer = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
            Exit Sub
        End Try
        TotalCount = Ds.Tables("sysobjects").Rows.Count
        If TotalCount > 0 Then

            ProgressBar1.Visible = True
            ProgressBar1.Maximum = TotalCount
            For i = 1 To TotalCount
                ProgressBar1.Value = i
                ExportStr = Ds.Tables("sysobjects").Rows(i - 1)("name")

                WriteXML(ExportStr, ConnectionString4)
            Next
        End If
        ProgressBar1.Visible = False

        'DB5s
        DB5READONLYConn = New SqlConnection(ConnectionString5)
        SqlCmd6 = New SqlCommand("sysobjects", DB5READONLYConn)
        SqlCmd6.Connection = DB5READONLYConn
        SqlCmd6.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
        ' The same pattern for the fifth and last database.
        SqlDap.SelectCommand = SqlCmd6
        Ds.Clear()
        Try
            SqlDap.Fill(Ds, "sysobjects")
        Catch Ex As Exception
            Answer = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
            Exit Sub
        End Try
        TotalCount = Ds.Tables("sysobjects").Rows.Count
        If TotalCount > 0 Then

            ProgressBar1.Visible = True
            ProgressBar1.Maximum = TotalCount
            For i = 1 To TotalCount
                ProgressBar1.Value = i
                ExportStr = Ds.Tables("sysobjects").Rows(i - 1)("name")

                WriteXML(ExportStr, ConnectionString5)
            Next
        End If
        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Outside the SQL Server version the form closes itself as soon as it loads, after telling
    ''' the user it is only for that version.
    ''' </summary>
    Private Sub SQLImportFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Answer As MsgBoxResult

        If SystemDatabaseType = "SQL" Then Exit Sub
        Answer = MsgBox("This is only Available for the SQL Server Version", MsgBoxStyle.Critical, "Wrong Program Type")

        ' MsgBox blocks until it is dismissed, so the form closes only after the user has seen the
        ' message.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies one whole table into a DataSet and saves it as XML. Errors show the table name as the
    ''' text and the exception message as the caption, and are not rethrown, so the calling loop
    ''' goes on with the next table. WriteXml with only a path writes data without a schema, so on
    ''' import the column types come from the live table, not from the file.
    ''' </summary>
    Public Sub WriteXML(ByVal TableName As String, ByVal ConnectionStr As String)
        Dim Conn As SqlConnection
        Dim SqlCmd As SqlCommand
        Dim SqlDap As New SqlDataAdapter
        Dim Ds As New DataSet
        Dim Answer As MsgBoxResult
        Dim ExportStr As String = ""


        Conn = New SqlConnection(ConnectionStr)
        SqlCmd = New SqlCommand("BackOrder", Conn)

        ' Windows paths accept both separators, so this folder matches the "Import/" used on the
        ' import side.
        ExportStr = SystemBaseDir & "Import\"
        SqlCmd.Connection = Conn
        ' The table name is wrapped in brackets with any "]" doubled, so a name such as a]b
        ' becomes [a]]b] and still reads as one identifier.
        SqlCmd.CommandText = "SELECT * FROM [" & Replace(TableName, "]", "]]") & "] ;"
        SqlDap.SelectCommand = SqlCmd
        Ds.Clear()
        Try
            ' The DataTable gets the table's own name, so each row is written as an element with
            ' that name. On import, ReadXml matches those elements to the cloned table of the same
            ' name.
            SqlDap.Fill(Ds, TableName)
            ' The file is named after the database and the table, "Wholesale_Sql.Customer.xml",
            ' because two databases hold tables of the same name (Customer, ShoppingCartOrders).
            Ds.WriteXml(ExportStr & Conn.Database & "." & TableName & ".xml")
        Catch Ex As Exception
            Answer = MsgBox("Error Found In " & TableName, MsgBoxStyle.Exclamation, Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For every user table of each database in turn, empties the table and then reloads it from
    ''' XML, one table at a time in name order. If listing a database's tables fails, the run stops,
    ''' and the earlier databases stay reloaded. A table whose XML file is not found stays empty.
    ''' </summary>
    Private Sub ImportWholesaleXMLCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportWholesaleXMLCmd.Click
        Dim ImportStr As String = ""
        Dim sFiles As String = ""
        Dim SqlDap As New SqlDataAdapter
        Dim Ds As New DataSet
        Dim aryFiles As String()
        Dim strFile As String
        Dim ReInit As String = ""

        ImportStr = SystemBaseDir & "Import/"

        Dim AnswerWholesale As MsgBoxResult
        Dim TotalCount As Integer

        ' DefaultButton2 makes No the default, so pressing Enter does not start the overwrite.
        AnswerWholesale = MsgBox("Caution This will OVERWRITE All Data", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Are you Sure")

        If AnswerWholesale = MsgBoxResult.Yes Then
            ' The Import folder must exist: GetFiles throws when it does not, and nothing has been
            ' deleted yet at that point.
            aryFiles = System.IO.Directory.GetFiles(ImportStr, "*.xml")
            Dim Conn As SqlConnection
            Dim DB2READONLYConn As SqlConnection
            Dim DB3READONLYConn As SqlConnection
            Dim DB4READONLYConn As SqlConnection
            Dim DB5READONLYConn As SqlConnection
            Dim SqlCmd As SqlCommand
            Dim SqlCmd5 As SqlCommand
            Dim SqlCmd2 As SqlCommand
            Dim SqlCmd3 As SqlCommand
            Dim SqlCmd4 As SqlCommand
            Dim SqlCmd6 As SqlCommand

            Conn = New SqlConnection(ConnectionString1)
            SqlCmd = New SqlCommand("sysobjects", Conn)
            SqlCmd.Connection = Conn
            SqlCmd.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            SqlDap.SelectCommand = SqlCmd
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    ' Emptying has to come first. The bulk copy only appends, and with
                    ' KeepIdentity it reinserts the stored key values, so rows left in the table
                    ' would sit beside the reloaded ones.
                    EmptySQLtable(ReInit, ConnectionString1)
                    LoadSQLFromXML(ReInit, ConnectionString1)
                Next
            End If

            'DB2s
            DB2READONLYConn = New SqlConnection(ConnectionString2)
            SqlCmd2 = New SqlCommand("sysobjects", DB2READONLYConn)
            SqlCmd2.Connection = DB2READONLYConn
            SqlCmd2.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' The shared adapter is pointed at the second database. The same empty-then-load pair
            ' follows for each of its tables.
            SqlDap.SelectCommand = SqlCmd2
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString2)
                    LoadSQLFromXML(ReInit, ConnectionString2)
                Next
            End If

            'DB3s
            DB3READONLYConn = New SqlConnection(ConnectionString3)
            SqlCmd3 = New SqlCommand("sysobjects", DB3READONLYConn)
            SqlCmd3.Connection = DB3READONLYConn
            SqlCmd3.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' Third database: the same list, empty and reload.
            SqlDap.SelectCommand = SqlCmd3
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString3)
                    LoadSQLFromXML(ReInit, ConnectionString3)
                Next
            End If

            'DB4s
            DB4READONLYConn = New SqlConnection(ConnectionString4)
            SqlCmd4 = New SqlCommand("sysobjects", DB4READONLYConn)
            SqlCmd4.Connection = DB4READONLYConn
            SqlCmd4.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' Fourth database: the same list, empty and reload.
            SqlDap.SelectCommand = SqlCmd4
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString4)
                    LoadSQLFromXML(ReInit, ConnectionString4)
                Next
            End If

            'DB5s
            DB5READONLYConn = New SqlConnection(ConnectionString5)
            SqlCmd6 = New SqlCommand("sysobjects", DB5READONLYConn)
            SqlCmd6.Connection = DB5READONLYConn
            SqlCmd6.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' Fifth database: the same list, empty and reload.
            SqlDap.SelectCommand = SqlCmd6
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString5)
                    LoadSQLFromXML(ReInit, ConnectionString5)
                Next
            End If
        End If

        ProgressBar1.Visible = False
        ProgressBar2.Visible = False
        ' The label was set to each table name during the load, and this replaces the last one
        ' once all five databases are done.
        TableNamelbl.Text = "ALL DONE"

    End Sub


    ''' <summary>
    ''' Deletes every row of one table. The DELETE is run through the adapter's Fill, which opens
    ''' the connection, executes the command and closes it; since a DELETE returns no result set, Ds
    ''' stays empty. If the delete fails, the message box appears and the table keeps its rows. The
    ''' import caller still goes on to load it.
    ''' </summary>
    Public Sub EmptySQLtable(ByVal TableName As String, ByVal ConnectionStr As String)
        Dim Conn As New SqlConnection(ConnectionStr)
        Dim SqlCmd As SqlCommand
        Dim SqlDap As New SqlDataAdapter
        Dim Ds As New DataSet
        Dim Answer As MsgBoxResult

        SqlCmd = New SqlCommand("BackOrder", Conn)

        SqlCmd.Connection = Conn
        ' Uses the same bracket quoting as the export, so names containing "]" are handled the
        ' same way on both sides.
        SqlCmd.CommandText = "DELETE FROM [" & Replace(TableName, "]", "]]") & "] ;"
        SqlDap.SelectCommand = SqlCmd
        Ds.Clear()
        Try
            SqlDap.Fill(Ds, TableName)
        Catch Ex As Exception
            Answer = MsgBox("Delete Error Found In " & TableName, MsgBoxStyle.Exclamation, Ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads one table from its XML file. It takes the table's structure from a SELECT on the live
    ''' table, clones that structure into a new DataSet, and reads the file into the clone so values
    ''' are parsed into the database's column types. Customer rows may then be adjusted, and the
    ''' rows are bulk-copied in with their identity values kept. It expects the caller to have
    ''' emptied the table already.
    ''' </summary>
    Public Sub LoadSQLFromXML(ByVal TableName As String, ByVal ConnectionStr As String)
        Dim ImportStr As String = ""
        Dim Ds2 As New DataSet
        Dim DbDAp As New SqlDataAdapter
        Dim Conn As New SqlConnection(ConnectionStr)
        Dim SqlCmd As SqlCommand
        Dim TableNameGet As String = ""
        Dim SqlCmd2 As SqlCommand
        Dim Ds3 As New DataSet
        Dim DbDAp2 As New SqlDataAdapter
        Dim SqlImportCon As New SqlConnection(ConnectionStr)
        Dim Answer As MsgBoxResult
        Dim MaxCount As Integer
        Dim IWholecount As Integer


        ImportStr = ""
        TableNameGet = ""
        ImportStr = SystemBaseDir & "Import/"
        ' The export's file for this database's table; without one, a file named after the table
        ' alone (as saved from Access) is read.
        Dim XmlFile As String = ImportStr & Conn.Database & "." & TableName & ".xml"
        ' For example, for table Customer on a database named X, it first tries X.Customer.xml,
        ' and only if that file is absent does it try Customer.xml.
        If Not File.Exists(XmlFile) Then XmlFile = ImportStr & TableName & ".xml"

        SqlCmd = New SqlCommand("BackOrder", Conn)

        'Get the Table Column list
        SqlCmd.Connection = Conn
        ' The table name is passed as a parameter rather than joined into the text, so no quoting
        ' is needed here. Any failure in this lookup is swallowed.
        SqlCmd.CommandText = "select COLUMN_NAME from INFORMATION_SCHEMA.COLUMNS where TABLE_NAME = @TableName"
        SqlCmd.Parameters.AddWithValue("@TableName", TableName)
        DbDAp.SelectCommand = SqlCmd
        Ds2.Clear()
        Try
            DbDAp.Fill(Ds2, TableName)
        Catch Ex As Exception

        End Try

        ' With no file under either name, the method returns without a message, and the table
        ' stays as the caller left it.
        If File.Exists(XmlFile) Then
            SqlCmd2 = New SqlCommand("BackOrder", SqlImportCon)

            'Get the Empty Table
            SqlCmd2.Connection = SqlImportCon
            ' Right after the caller's DELETE this normally returns no rows, and Fill still
            ' creates the columns with their database types.
            SqlCmd2.CommandText = "select * From [" & Replace(TableName, "]", "]]") & "]"
            DbDAp2.SelectCommand = SqlCmd2
            Ds3.Clear()
            ' A failure here, or a malformed file in ReadXml below, is reported and skips only
            ' this table, which stays emptied, and the run goes on with the next table.
            Try
                DbDAp2.Fill(Ds3, TableName)
            Catch Ex As Exception
                Answer = MsgBox("Error found in table " & TableName, MsgBoxStyle.Critical, Ex.Message)
                Exit Sub
            End Try

            'Make it ready to accept ALL the data
            Dim Readin As New DataSet
            Dim SqlBulkCpy As SqlBulkCopy
            Dim TotalCount As Integer

            ' Clone copies the tables and columns but not the rows, so Readin starts empty with
            ' the live table's structure.
            Readin = Ds3.Clone
            Try
                Readin.ReadXml(XmlFile)
            Catch Ex As Exception
                Answer = MsgBox("Error found in table " & TableName, MsgBoxStyle.Critical, Ex.Message)
                Exit Sub
            End Try

            ' This is true only for the Customer table when the connection string's last 25
            ' characters, in any case, are not PENDINGORDERSDOWNLOAD_SQL, for example when it ends
            ' with ...Catalog=Other_SQL.
            If TableName = "Customer" And UCase(Microsoft.VisualBasic.Right(ConnectionStr, 25)) <> "PENDINGORDERSDOWNLOAD_SQL" Then
                For iWhole = 1 To Readin.Tables("Customer").Rows.Count

                    'If the SalesTaxPercent is blank we have to write a zero in its place.
                    If CheckNull(Readin.Tables("Customer").Rows(iWhole - 1).Item("SalesTaxPercent")) Then
                        Readin.Tables("Customer").Rows(iWhole - 1).BeginEdit()
                        Readin.Tables("Customer").Rows(iWhole - 1).Item("SalesTaxPercent") = 0
                        Readin.Tables("Customer").Rows(iWhole - 1).EndEdit()
                    End If

                Next

                ' AcceptChanges commits the edits made in the loop, leaving every row in the
                ' Unchanged state before the copy.
                Readin.AcceptChanges()
            End If

            Try
                ' Any exception while counting rows skips the table silently, with no message.
                TotalCount = Readin.Tables(TableName).Rows.Count
            Catch Ex As Exception
                Exit Sub
            End Try


            TableNamelbl.Text = TableName
            ' The loops run on the UI thread, so without Refresh the new name would not be painted
            ' until the whole run ends.
            TableNamelbl.Refresh()
            'Insert New Data
            Try
                ' The bulk copy is given this connection object rather than a connection string,
                ' so it must be opened here. A failure to open is not reported at this point.
                SqlImportCon.Open()
            Catch Ex As Exception

            End Try


            ' With no column mappings, SqlBulkCopy pairs columns by position. This lines up
            ' because Readin was cloned from SELECT * on the same table. With the KeepIdentity
            ' option, identity values in the file are kept rather than assigned anew by the server.
            SqlBulkCpy = New SqlBulkCopy(SqlImportCon, SqlBulkCopyOptions.KeepIdentity, Nothing)
            SqlBulkCpy.DestinationTableName = "[" & Replace(TableName, "]", "]]") & "]"
            SqlBulkCpy.NotifyAfter = 100000

            Try
                ' A failure is reported with the table name and connection string, and the method
                ' still goes on to close the connection.
                SqlBulkCpy.WriteToServer(Readin.Tables(TableName))
            Catch Ex As Exception
                Answer = MsgBox("Error found in table " & TableName & Chr(13) & "ConnStr " & ConnectionStr, MsgBoxStyle.Critical, Ex.Message)
            End Try

            Try
                ' Closing is wrapped so that an error here cannot break the caller's loop.
                SqlImportCon.Close()
            Catch Ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Uses the same per-database enumeration as the import but only deletes, so every user table
    ''' in all five databases is left empty with nothing reloaded. Its confirmation also defaults to
    ''' No.
    ''' </summary>
    Private Sub EmptySQLSata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmptySQLSata.Click
        Dim ImportStr As String = ""
        Dim sFiles As String = ""
        Dim SqlDap As New SqlDataAdapter
        Dim Ds As New DataSet
        Dim aryFiles As String()
        Dim strFile As String
        Dim ReInit As String = ""

        ImportStr = SystemBaseDir & "Import/"

        Dim AnswerWholesale As MsgBoxResult
        Dim TotalCount As Integer

        AnswerWholesale = MsgBox("Caution This will DELETE All Data", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Are you Sure")

        If AnswerWholesale = MsgBoxResult.Yes Then
            ' As in the import, GetFiles throws if the Import folder is missing, which stops the
            ' wipe before any table is emptied.
            aryFiles = System.IO.Directory.GetFiles(ImportStr, "*.xml")
            Dim Conn As SqlConnection
            Dim DB2READONLYConn As SqlConnection
            Dim DB3READONLYConn As SqlConnection
            Dim DB4READONLYConn As SqlConnection
            Dim DB5READONLYConn As SqlConnection
            Dim SqlCmd As SqlCommand
            Dim SqlCmd5 As SqlCommand
            Dim SqlCmd2 As SqlCommand
            Dim SqlCmd3 As SqlCommand
            Dim SqlCmd4 As SqlCommand
            Dim SqlCmd6 As SqlCommand

            Conn = New SqlConnection(ConnectionString1)
            SqlCmd = New SqlCommand("sysobjects", Conn)
            SqlCmd.Connection = Conn
            SqlCmd.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            SqlDap.SelectCommand = SqlCmd
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    ' Each table is emptied in name order, and a delete error stops neither this
                    ' loop nor the later databases.
                    EmptySQLtable(ReInit, ConnectionString1)

                Next
            End If

            'DB2s
            DB2READONLYConn = New SqlConnection(ConnectionString2)
            SqlCmd2 = New SqlCommand("sysobjects", DB2READONLYConn)
            SqlCmd2.Connection = DB2READONLYConn
            SqlCmd2.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' The second database's tables are emptied the same way.
            SqlDap.SelectCommand = SqlCmd2
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString2)

                Next
            End If

            'DB3s
            DB3READONLYConn = New SqlConnection(ConnectionString3)
            SqlCmd3 = New SqlCommand("sysobjects", DB3READONLYConn)
            SqlCmd3.Connection = DB3READONLYConn
            SqlCmd3.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' The third database's tables are emptied the same way.
            SqlDap.SelectCommand = SqlCmd3
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString3)

                Next
            End If

            'DB4s
            DB4READONLYConn = New SqlConnection(ConnectionString4)
            SqlCmd4 = New SqlCommand("sysobjects", DB4READONLYConn)
            SqlCmd4.Connection = DB4READONLYConn
            SqlCmd4.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' The fourth database's tables are emptied the same way.
            SqlDap.SelectCommand = SqlCmd4
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString4)

                Next
            End If

            'DB5s
            DB5READONLYConn = New SqlConnection(ConnectionString5)
            SqlCmd6 = New SqlCommand("sysobjects", DB5READONLYConn)
            SqlCmd6.Connection = DB5READONLYConn
            SqlCmd6.CommandText = "select * from sysobjects where xtype = 'U' ORDER BY Name"
            ' The fifth database's tables are emptied the same way.
            SqlDap.SelectCommand = SqlCmd6
            Ds.Clear()
            Try
                SqlDap.Fill(Ds, "sysobjects")
            Catch Ex As Exception
                AnswerWholesale = MsgBox("Error found in Get Table names", MsgBoxStyle.Critical, "Cannot Export")
                Exit Sub
            End Try
            TotalCount = Ds.Tables("sysobjects").Rows.Count
            If TotalCount > 0 Then

                ProgressBar1.Visible = True
                ProgressBar1.Maximum = TotalCount
                For i = 1 To TotalCount
                    ProgressBar1.Value = i
                    ReInit = Ds.Tables("sysobjects").Rows(i - 1)("name")

                    EmptySQLtable(ReInit, ConnectionString5)

                Next
            End If

        End If

        ProgressBar1.Visible = False
        ProgressBar2.Visible = False
        ' Reached whether or not the user confirmed the wipe.
        TableNamelbl.Text = "ALL DONE"

    End Sub
End Class
