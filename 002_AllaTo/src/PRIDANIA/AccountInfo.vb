' Reads, adds, edits and deletes rows of the ReqAccount table through OLE DB and keeps a JPEG
' barcode image for each account in SystemBarcodeImageDir. Each method builds its own connection
' from ConnectionString1 and its own adapter, and lets Fill and Update open and close that
' connection. The lookups return data sets, and the list and report versions add a BarcodeFileName
' column that points at each account's image. Add and edit draw the image themselves, while
' GenerateBarcodes draws any that are missing. All of them name an image file as "Account" plus
' the number plus ".jpg".
#Region "Imports"
Imports System.io
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports system.Text
Imports System.Text.RegularExpressions
Imports IDAutomation.LinearServerControl
Imports System.Data.OleDb
#End Region

Namespace PRIDANIA
    Public Class AccountInfo
#Region "Get and Show Data Data"

        Public Function GetInfo(ByVal SortBy As String) As DataSet
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New DataSet
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            ' Null becomes an empty string here and fails the pattern. Any value with characters
            ' other than word characters, spaces, commas, square brackets or dots is replaced by
            ' AccountNum before it is concatenated into ORDER BY.
            If Not Regex.IsMatch(SortBy & "", "^[\w\s,\[\]\.]+$") Then SortBy = "AccountNum"
            With SQLCommand
                .Connection = Connection
                .CommandText = "SELECT * FROM ReqAccount ORDER BY " & SortBy & ";"
            End With
            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            ' The extra column exists only in the returned data set and holds only a path. No
            ' image is checked for or drawn here.
            DS.Tables("ReqAccount").Columns.Add("BarcodeFileName", Type.GetType("System.String"))
            Dim i As Object
            For i = 0 To DS.Tables("ReqAccount").Rows.Count - 1
                ' For example, account 1042 gets SystemBarcodeImageDir followed by
                ' "Account1042.jpg", the same name that BarcodeImagePath and GenerateBarcodes
                ' produce.
                DS.Tables("ReqAccount").Rows(CInt(i))("BarcodeFileName") = SystemBarcodeImageDir & "Account" & DS.Tables("ReqAccount").Rows(CInt(i))("AccountNum") + ".jpg"
            Next i
            Return DS
        End Function

        Public Function GetSingleAccountInfo(ByVal SAccountNum As String) As DataSet
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New DataSet
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            ' OLE DB binds ? markers by position, so the parameter name does not matter. The value
            ' is used as a LIKE pattern exactly as passed, so a caller may include wildcards.
            SQLCommand.CommandText = "SELECT * FROM ReqAccount WHERE AccountNum LIKE ?" & " ORDER BY AccountNum " & ";"
            SQLCommand.Parameters.AddWithValue("AccountNum", If(SAccountNum, ""))

            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            Return DS
        End Function

        Public Function GetSingleAccountNameInfo(ByVal SAccountName As String) As DataSet
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New DataSet
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            ' With no wildcards added here, a plain name matches only that exact name, while a
            ' value such as "Smi%" returns every name starting with Smi.
            SQLCommand.CommandText = "SELECT * FROM ReqAccount WHERE AccountName LIKE ?" & " ORDER BY AccountNum " & ";"
            SQLCommand.Parameters.AddWithValue("AccountName", If(SAccountName, ""))

            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            Return DS
        End Function

        ''' <summary>
        ''' Does the same as GetInfo with a fixed AccountNum order, but fills the typed
        ''' ReportDataset that report code expects.
        ''' </summary>
        Public Function GetReportInfo() As ReportDataset
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New ReportDataset
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            With SQLCommand
                .Connection = Connection
                .CommandText = "SELECT * FROM ReqAccount" & " ORDER BY AccountNum " & ";"

            End With
            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            DS.Tables("ReqAccount").Columns.Add("BarcodeFileName", Type.GetType("System.String"))
            Dim i As Object
            For i = 0 To DS.Tables("ReqAccount").Rows.Count - 1
                DS.Tables("ReqAccount").Rows(CInt(i))("BarcodeFileName") = SystemBarcodeImageDir & "Account" & DS.Tables("ReqAccount").Rows(CInt(i))("AccountNum") + ".jpg"
            Next i
            Return DS
        End Function

        ''' <summary>
        ''' Returns False without any change when a row already matches. Otherwise it draws the
        ''' barcode image, inserts the row and returns True.
        ''' </summary>
        Public Function AddAccount(ByVal AccountNum As String, ByVal AccountName As String) As Boolean
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New DataSet
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            With SQLCommand
                .Connection = Connection
                .CommandText = "SELECT * FROM ReqAccount WHERE AccountNum LIKE ?" & " ORDER BY AccountNum " & ";"
                .Parameters.AddWithValue("AccountNum", If(AccountNum, ""))
            End With
            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            With DS
                ' Any row matched by the LIKE pattern counts as an existing account.
                If .Tables("ReqAccount").Rows.Count > 0 Then
                    'A record with this number already exists, don't add a new one
                    Return False
                Else
                    ' Called before anything is written, so a number holding characters that are
                    ' illegal in file names throws ArgumentException and leaves both the disk and
                    ' the table unchanged.
                    Dim ImagePath As String = BarcodeImagePath(AccountNum)
                    Dim LB As LinearBarcode = New LinearBarcode
                    LB.ShowText = False
                    LB.BarHeightCM = 1
                    LB.SymbologyID = 2
                    ' The "AC" prefix marks the scanned value as an account, so account 1042
                    ' encodes "AC1042".
                    LB.DataToEncode = "AC" & AccountNum
                    ' The image is saved before the insert. If Update later fails, the file stays
                    ' on disk.
                    LB.SaveImageAs(ImagePath, Imaging.ImageFormat.Jpeg)
                End If
                Dim DR As DataRow
                Dim DRC As DataRowCollection = DS.Tables("ReqAccount").Rows
                DR = DS.Tables("ReqAccount").NewRow
                ' A blank or whitespace-only value leaves the column as DBNull instead of storing
                ' spaces.
                If Len(Trim(AccountNum)) > 0 Then DR("AccountNum") = AccountNum
                If Len(Trim(AccountName)) > 0 Then DR("AccountName") = AccountName

                DRC.Add(DR)
            End With
            ''Build the Insert Command Automatically and execute it
            Dim cb As New OleDbCommandBuilder(SQLDataAdapter)
            'Execute Add
            SQLDataAdapter.Update(DS, "ReqAccount")
            ' The command builder must exist before Update so the adapter can derive the INSERT
            ' from the SELECT. Only the one new row is pending, so only it is written.
            Return True
        End Function

        ''' <summary>
        ''' OldNum locates the row by exact match, and both columns are then overwritten. If no row
        ''' matches, nothing is changed and no image is drawn.
        ''' </summary>
        Public Sub EditAccount(ByVal OldNum As String, ByVal AccountNum As String, ByVal AccountName As String)
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New DataSet
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            With SQLCommand
                .Connection = Connection
                .CommandText = "SELECT * FROM ReqAccount WHERE AccountNum = ?" & " ORDER BY AccountNum " & ";"
                .Parameters.AddWithValue("AccountNum", If(OldNum, ""))

            End With
            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            With DS
                If .Tables("ReqAccount").Rows.Count > 0 Then
                    ' The path is checked before the row is edited, so an unusable new number
                    ' throws before the database changes.
                    Dim ImagePath As String = BarcodeImagePath(AccountNum)
                    'Edit the selected row
                    .Tables("ReqAccount").Rows(0).BeginEdit()
                    .Tables("ReqAccount").Rows(0).Item("AccountNum") = AccountNum
                    .Tables("ReqAccount").Rows(0).Item("AccountName") = AccountName
                    .Tables("ReqAccount").Rows(0).EndEdit()
                    ''Build the Edit Command Automatically and execute it
                    Dim cb As New OleDbCommandBuilder(SQLDataAdapter)
                    ' Only the first matching row is edited, and Update sends the UPDATE that the
                    ' builder derives for it.
                    SQLDataAdapter.Update(DS, "ReqAccount")
                    Dim LB As LinearBarcode = New LinearBarcode
                    LB.ShowText = False
                    LB.BarHeightCM = 1
                    LB.SymbologyID = 2
                    LB.DataToEncode = "AC" & AccountNum
                    ' The image is drawn under the new number after the database update succeeds.
                    ' The file for OldNum is not touched.
                    LB.SaveImageAs(ImagePath, Imaging.ImageFormat.Jpeg)
                End If
            End With
        End Sub

        ''' <summary>
        ''' Deletes only the first row whose number equals AccountNum exactly. A missing number is a
        ''' silent no-op, and the barcode image file is left on disk.
        ''' </summary>
        Public Sub DeleteAccount(ByVal AccountNum As String)
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New DataSet
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            With SQLCommand
                .Connection = Connection
                .CommandText = "SELECT * FROM ReqAccount WHERE AccountNum = ?" & " ORDER BY AccountNum " & ";"
                .Parameters.AddWithValue("AccountNum", If(AccountNum, ""))
            End With
            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            With DS
                If .Tables("ReqAccount").Rows.Count > 0 Then
                    'Delete the selected row
                    .Tables("ReqAccount").Rows(0).Delete()
                    ''Build the Delete Command Automatically and execute it
                    Dim cb As New OleDbCommandBuilder(SQLDataAdapter)
                    SQLDataAdapter.Update(DS, "ReqAccount")
                End If
            End With
        End Sub

        ''' <summary>
        ''' Draws images only for accounts that have no file yet, so it can be rerun safely after
        ''' bulk imports without redrawing existing images.
        ''' </summary>
        Public Sub GenerateBarcodes()
            Dim BC As IDAutomation.LinearServerControl.LinearBarcode = New IDAutomation.LinearServerControl.LinearBarcode
            Dim SQLDataAdapter As New OleDbDataAdapter
            Dim DS As New DataSet
            Dim Connection As New OleDbConnection(ConnectionString1)
            Dim SQLCommand As New OleDbCommand("ReqAccount", Connection)
            With SQLCommand
                .Connection = Connection
                .CommandText = "SELECT * FROM ReqAccount" & "  " & ";"
            End With
            SQLDataAdapter.SelectCommand = SQLCommand
            DS.Clear()
            SQLDataAdapter.Fill(DS, "ReqAccount")
            DS.Tables("ReqAccount").Columns.Add("BarcodeFileName", Type.GetType("System.String"))
            Dim i As Object

            Dim sAccountNum As String
            Dim FreeNum As Object
            Dim IfExists As Boolean

            For i = 0 To DS.Tables("ReqAccount").Rows.Count - 1
                ' CStr throws on a DBNull AccountNum, which stops the loop at that row.
                sAccountNum = CStr(DS.Tables("ReqAccount").Rows(CInt(i))("AccountNum"))
                FreeNum = FreeFile()
                IfExists = File.Exists(SystemBarcodeImageDir & "Account" & sAccountNum & PictureType)
                ' Unlike BarcodeImagePath, an unusable number is skipped silently here, so one bad
                ' row does not stop the rest from being generated.
                If Not IfExists AndAlso ("Account" & sAccountNum & ".jpg").IndexOfAny(Path.GetInvalidFileNameChars()) < 0 Then
                    ' The single control is reused for every row, so every property is set again
                    ' before each save.
                    BC.ShowText = False
                    BC.BarHeightCM = 1
                    BC.SymbologyID = 2
                    BC.DataToEncode = "AC" & sAccountNum
                    BC.SaveImageAs(SystemBarcodeImageDir & "Account" & sAccountNum & ".jpg", Imaging.ImageFormat.Jpeg)
                End If
            Next i
        End Sub

        ''' <summary>
        ''' Builds the path used by add and edit, and throws ArgumentException when the number would
        ''' make an invalid file name, for example one containing a slash.
        ''' </summary>
        Private Function BarcodeImagePath(ByVal AccountNum As String) As String
            Dim FileName As String = "Account" & AccountNum & ".jpg"
            If FileName.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
                Throw New ArgumentException("The account number cannot be used in a file name.", "AccountNum")
            End If
            Return SystemBarcodeImageDir & FileName
        End Function

        ''' <summary>
        ''' Returns a new, empty typed ReqAccount table that has the report schema but no rows, for
        ''' callers that fill labels themselves.
        ''' </summary>
        Public Function CreateBlankLabelDT() As DataTable
            Dim DT As DataTable
            DT = New ReportDataset.ReqAccountDataTable
            Return DT
        End Function

#End Region
    End Class

End Namespace
