Imports System.Data.OleDb   'Needed for New OleDbCommand ect
Imports VB = Microsoft.VisualBasic
Imports System.Math

Imports AllaTo.PRIDANIA

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    '***************************************************************************************************
    '* This Module contains Subs & Functions for creating and updating the OwnerDB.mdb More specifically
    '* to check the Schema of each table in various versions 
    '***************************************************************************************************
    Public Function CheckListOfPartsTable() As String
        ' ver 2.51 5/06
        ' ver 2.50 4/06
        ' ver 2.00 3/06
        ' ver 1.20 2/06
        ' ver 1.12 4/05
        ' ver 1.11 11/04

        '		New Version 11/04
        '		1.  Creates the Access DB table ListOfParts If it does not exist.
        '   2.  Adds the Company Info. (marked as Obsolete in 3/06)
        '   3.  Checks if all fields exist if not add them and or change them per this subroutine.

        'PURPOSE: to Check if OwnerDB.mdb  PartPartsTable  
        'RETURNS: Created - Access Tables have been created
        'RETURNS: Added Table Name - Access Tables have been Changed

        Dim strdbPathName(10) As String
        Dim Cnstr As New ConnectionStrings
        strdbPathName = Cnstr.ReadAccessDBOwnerConnectionStrings
        Dim BlnAlterTable As Boolean    'Needed by OleDbException 
        Dim LngErrNum As Long         'Needed by OleDbException 
        Dim ERMsg As String
        ' - Setup MS Access Dbs - 
        Dim MyCN As OleDbConnection   'Name MyCN - Connection
        Dim TheTable As String

        Dim strRtnMsg As String = ""
        Dim cmd As OleDbCommand      ' ( stRead = command.  dataset with sort )
        Dim cmdDBD As OleDbCommand      ' used only for create table strings.
        Dim DaParts As New OleDbDataAdapter
        Dim DsParts As New DataSet
        TheTable = "ListOfParts"
        ' Index 2 of the array returned by ReadAccessDBOwnerConnectionStrings is the connection
        ' used here. The 11-slot array declared above is replaced by the returned one.
        MyCN = New OleDbConnection(strdbPathName(2))		  'or DBOwner    
        cmd = New OleDbCommand(TheTable, MyCN)
        cmdDBD = New OleDbCommand(TheTable, MyCN)
        cmd.Connection = MyCN
        cmdDBD.Connection = MyCN
        cmd.CommandText = "SELECT * FROM " & TheTable
        ' cmd is also the adapter's SelectCommand, so any later change to cmd.CommandText also
        ' changes what the adapter runs. By the time FixNulls receives both, the text is the last
        ' ALTER statement, not the SELECT.
        DaParts.SelectCommand = cmd
        DsParts.Clear()
        LngErrNum = 0
        ' This one string defines the columns. It creates a missing table whole, and split on
        ' commas it supplies the ADD and ALTER COLUMN text for an existing table.
        cmdDBD.CommandText = "CREATE TABLE " & TheTable & _
        " (AutoNum COUNTER constraint AutoNum PRIMARY KEY  " & _
        ", StockNum TEXT(25) " & _
        ", ManfPartNum TEXT(40) " & _
        ", PartDescription TEXT(100) " & _
        ", BinLocation TEXT(20) " & _
        ", Quantity LONG NOT NULL default 0 " & _
        ", UsageLocation TEXT(30) " & _
        ", CompanyName  TEXT(50) " & _
        ", CompanyStreet TEXT(50) " & _
        ", CompanyCity TEXT(50) " & _
        ", CompanyState TEXT(50) " & _
        ", CompanyZip TEXT(50) " & _
        ", CompanyPhone TEXT(20) " & _
        ", CompanyFax TEXT(20) " & _
        ", CompanyLogo LONGBINARY " & _
        ", MMAAccountName TEXT(40) " & _
        ", MMAAccountNum TEXT(20) " & _
        ", MMAName TEXT(25) " & _
        ", MMADepartmentName TEXT(25) " & _
        ", MMAExplination TEXT(100) " & _
        ", CartId TEXT(25) " & _
        ") "
        Dim MyStr As String = cmdDBD.CommandText
        Dim MyChar() As Char = ","

        ' The split is on commas, so each column definition becomes one element. No definition may
        ' contain a comma of its own: a type such as DECIMAL(10,2) would be cut in two, and each
        ' half would be sent as a separate ALTER statement.
        Dim FieldsToAdd() As String = MyStr.Split(MyChar)   'MyStr is split at each MyChar
        Dim end_col As Integer  'end_col is assigned the upper bound of FeeldsToAdd array
        Dim Col As Integer
        ' Take the last element " CartId TEXT(25) ) ". Trimmed, it is 17 characters long, so Mid
        ' keeps the first 16 characters of the untrimmed text, which is " CartId TEXT(25)", and
        ' the closing bracket is dropped. This holds only while the last definition has at most
        ' one leading space and a space before the closing bracket; otherwise the cut reaches into
        ' the type.
        end_col = FieldsToAdd.GetUpperBound(0) 'Calculates the Upper boundry of FieldsToAdd
        'end_col = actual end -1 because the array starts at zero. FieldsToAdd_=(0)="CREATE......
        FieldsToAdd(end_col) = Mid(FieldsToAdd(end_col), 1, Len(Trim(FieldsToAdd(end_col))) - 1)
        'Last Field in array lops off the ) to make it compatable with the QBFC profiles
        If GlobalS.GetDatabaseSchema = True Then    'Make strRtnMsg a string of the schema of the table with paragraphs
            ' Schema mode never touches the database. The result is the table name followed by the
            ' definitions from element 1 on, each after a Chr(13) with no line feed, so the key
            ' column in element 0 is not listed.
            strRtnMsg = TheTable
            For Col = 1 To end_col
                strRtnMsg = strRtnMsg & Chr(13) & FieldsToAdd(Col)
                'Chr(13) is a return & adds all the fields to rtnMsg
            Next
            Return (strRtnMsg)            'Then returns rtnMsg
        Else

            Try
                ' Fill is used only to learn whether the table exists. It opens and closes the
                ' connection itself and reads every row, so its cost grows with the table.
                DaParts.Fill(DsParts, TheTable)     'TheTable Read with Select * From TheTable
            Catch ex As Exception	'Needed for when the tables have NOT been made yet.
                ' Only an OleDbException sets the code. Any other exception, or any other OLE DB
                ' error, returns its message, so only a successful Fill reaches the alter path.
                If TypeOf ex Is OleDbException Then
                    ' ErrorCode is a signed Integer HRESULT, which is why the value tested below
                    ' is negative.
                    LngErrNum = CType(ex, OleDbException).ErrorCode
                End If
                If LngErrNum <> -2147217865 Then Return ex.Message
            End Try
        End If

        '	not-any other type of error except do-not-exist has 2147217865

        If LngErrNum = -2147217865 Then
            Try	'	Try (Opn connect.)
                MyCN.Open()               'Does Not exist Open the db
            Catch ex As Exception
                ' An open failure returns the exception message alone, without the table-name
                ' prefix the other results carry.
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
            Try
                cmdDBD.ExecuteNonQuery()	'Create table
            Catch ex As Exception
                ' The connection is closed before returning, so a failed CREATE does not leave it
                ' open.
                MyCN.Close()
                ERMsg = ex.Message
                Return (ERMsg)	'send error to calling sub & end
            End Try
            Try
                MyCN.Close() 'close the connection
            Catch ex As Exception
                'NOTHING Closing error no need to catch
            End Try
            ' A table just created has no rows and already matches the definition, so the ALTER
            ' steps and the null repair are skipped.
            Return (TheTable & " Table = Created")
        Else 'DATABASE AND OR TABLE ALREADY EXISTS  Else begin
            Try
                ' The ALTER statements run through ExecuteNonQuery, which needs an open
                ' connection, unlike Fill.
                MyCN.Open()
            Catch ex As Exception
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
        End If

        ' This prefix is the baseline. The result becomes NO Changes only if it still equals this
        ' text at the end.
        strRtnMsg = TheTable & " Table"

        '##################################################################################################################################################################################################################

        '#####START Table updates ###################################################################
        'A new table is created by cmdDBD above, on an existing table
        'the Adds or ALTERS are done here.
        ' Access Data Type  	SQL Type 	Constraints SQL Character Counts
        'AutoNumber					COUNTER		value options PRIMARY KEY, default 0
        'TextBox						TEXT			yes
        'LONG TEXT					LONGTEXT	same as Memo
        'Yes/No							LOGICAL		SQL True/False = 1/0


        cmd.CommandText = "ALTER TABLE " & TheTable & _
        " ADD AutoNum COUNTER constraint AutoNum PRIMARY KEY  "
        ' Any failure of this ADD is taken to mean the AutoNum column is already present,
        ' whatever the actual cause.
        Try
            cmd.ExecuteNonQuery()
            BlnAlterTable = False
        Catch ex As Exception 'error means field exists & do not Need to be added
            BlnAlterTable = True
        End Try
        If BlnAlterTable = False Then
            strRtnMsg = strRtnMsg & Chr(13) & _
                   "AutoNumber Field  Added "
        End If
        'Set the field as PRIMARY KEY
        If BlnAlterTable = True Then
            ' With the column already present, only the primary key is tried. A failure here is
            ' read as the key already existing and is left out of the result.
            cmd.CommandText = "ALTER TABLE " & TheTable & _
            " ADD constraint AutoNum PRIMARY KEY (AutoNum) "
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        For Col = 1 To end_col
            ' Each definition is first tried as a new column. A failed ADD is read as the column
            ' already existing, and the ALTER COLUMN step follows.
            cmd.CommandText = "ALTER TABLE " & TheTable & _
          " ADD " & FieldsToAdd(Col)
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            ' Only added columns are reported. A successful ALTER COLUMN below changes the table
            ' without adding anything to the result.
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       FieldsToAdd(Col) & " Field  Added "
            End If
            'Take out all LongText field so they do not get the table changed
            'Needed if they are Declared as LongText or changed to such IN the ELSE section.
            'If not enough room on the 2' size in 255 char pages it wastes a page and has to read 3 pages.
            If InStr(FieldsToAdd(Col), "LONGTEXT") = 0 Then
                ' LONGTEXT definitions skip ALTER COLUMN. So an existing memo column is never
                ' rewritten, and a column changed to LONGTEXT in the definition is not converted
                ' on an existing table.
                If BlnAlterTable = True Then
                    ' Every other existing column has its definition applied again, which can
                    ' change its type or size. A failure here is ignored and not reported.
                    cmd.CommandText = "ALTER TABLE " & TheTable & _
                      " ALTER COLUMN " & FieldsToAdd(Col)
                    Try
                        cmd.ExecuteNonQuery()
                        BlnAlterTable = False
                    Catch ex As Exception 'error means field exists & do not Need to be added
                        BlnAlterTable = True
                    End Try
                End If
            End If
        Next
        '#########END Table updates #############################################
        Try	'	Try (Opn connect.)
            ' The connection is closed before the null repair, so FixNulls receives cmd on a
            ' closed connection.
            MyCN.Close()
        Catch ex As Exception
            'nothing
        End Try
        '		Incase nulls are used
        '06/5/08
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaParts, DsParts, TheTable, "Quantity")

        If strRtnMsg = TheTable & " Table" Then
            strRtnMsg = TheTable & " Table = NO Changes"
        End If
        Return (strRtnMsg)
    End Function
    Public Function CheckPlanPartsTable() As String
        ' ver 2.51 5/06
        ' ver 2.50 4/06
        ' ver 2.00 3/06
        ' ver 1.20 2/06
        ' ver 1.08 7/04
        'PURPOSE: to Check if OwnerDB.mdb PlanPartsTable
        'RETURNS: Created - Access Tables have been created
        'RETURNS: Added Table Name - Access Tables have been Changed

        Dim strdbPathName(10) As String
        Dim Cnstr As New ConnectionStrings
        strdbPathName = Cnstr.ReadAccessDBOwnerConnectionStrings
        Dim BlnAlterTable As Boolean    'Needed by OleDbException 
        Dim LngErrNum As Long         'Needed by OleDbException 
        Dim ERMsg As String
        ' - Setup MS Access Dbs - 
        Dim MyCN As OleDbConnection   'Name MyCN - Connection
        Dim TheTable As String

        Dim strRtnMsg As String = ""
        Dim cmd As OleDbCommand      ' ( stRead = command.  dataset with sort )
        Dim cmdDBD As OleDbCommand      ' used only for create table strings.
        Dim DAPlanParts As New OleDbDataAdapter
        Dim DsPlanParts As New DataSet
        TheTable = "PlanParts"
        MyCN = New OleDbConnection(strdbPathName(2))		  'or DBOwner    
        cmd = New OleDbCommand(TheTable, MyCN)
        cmdDBD = New OleDbCommand(TheTable, MyCN)
        cmd.Connection = MyCN
        cmdDBD.Connection = MyCN
        cmd.CommandText = "SELECT * FROM " & TheTable
        DAPlanParts.SelectCommand = cmd
        DsPlanParts.Clear()
        LngErrNum = 0
        ' RefDes is LONGTEXT, so on an existing table it is only ever added, never altered.
        cmdDBD.CommandText = "CREATE TABLE " & TheTable & _
        " (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", PlanOrderNum TEXT(25) " & _
        ", Plan_AssemblyNumber TEXT(50) " & _
        ", AssemblyNumber TEXT(25) " & _
        ", ChildPartNum TEXT(25) " & _
        ", QtyRequired LONG NOT NULL default 0 " & _
        ", AssyQty LONG NOT NULL default 0 " & _
        ", AssyQtyAfterWip LONG NOT NULL default 0 " & _
        ", QtyInWIP LONG NOT NULL default 0 " & _
        ", RevNum TEXT(15) " & _
        ", ItemNumber LONG NOT NULL default 0 " & _
        ", RefDes LONGTEXT " & _
        ", Units TEXT(10) " & _
        ", PartUnitCost DOUBLE NOT NULL default 0 " & _
        ", PartIsAssembly LOGICAL NOT NULL " & _
        ", IncludeSubLevel LOGICAL NOT NULL " & _
        ") "
        Dim MyStr As String = cmdDBD.CommandText
        Dim MyChar() As Char = ","

        ' As in CheckListOfPartsTable, each comma-separated definition becomes one element, so
        ' none may contain a comma.
        Dim FieldsToAdd() As String = MyStr.split(MyChar)   'MyStr is split at each MyChar
        Dim end_col As Integer  'end_col is assigned the upper bound of FeeldsToAdd array
        Dim Col As Integer
        ' The last element " IncludeSubLevel LOGICAL NOT NULL ) " trims to 34 characters. Keeping
        ' the first 33 characters of the untrimmed text gives " IncludeSubLevel LOGICAL NOT NULL".
        end_col = FieldsToAdd.GetUpperBound(0) 'Calculates the Upper boundry of FieldsToAdd
        'end_col = actual end -1 because the array starts at zero. FieldsToAdd_=(0)="CREATE......
        FieldsToAdd(end_col) = Mid(FieldsToAdd(end_col), 1, Len(Trim(FieldsToAdd(end_col))) - 1)
        'Last Field in array lops off the ) to make it compatable with the QBFC profiles
        If GlobalS.GetDatabaseSchema = True Then    'Make strRtnMsg a string of the schema of the table with paragraphs
            strRtnMsg = TheTable
            For Col = 1 To end_col
                strRtnMsg = strRtnMsg & Chr(13) & FieldsToAdd(Col)
            Next
            Return (strRtnMsg)            'Then returns rtnMsg
        Else

            Try
                ' This Fill only probes for the table and reads all its rows.
                DAPlanParts.Fill(DsPlanParts, TheTable)
            Catch ex As Exception	'Needed for when the tables have NOT been made yet.
                ' A non-OleDb exception, or a different OLE DB error, returns its message.
                If TypeOf ex Is OleDbException Then
                    LngErrNum = CType(ex, OleDbException).ErrorCode
                End If
                If LngErrNum <> -2147217865 Then Return ex.Message
            End Try
        End If

        '	not-any other type of error except do-not-exist has 2147217865

        If LngErrNum = -2147217865 Then
            Try	'	Try (Opn connect.)
                MyCN.Open()               'Does Not exist Open the db
            Catch ex As Exception
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
            Try
                cmdDBD.ExecuteNonQuery()	'Create table
            Catch ex As Exception
                MyCN.Close()
                ERMsg = ex.Message
                Return (ERMsg)	'send error to calling sub & end
            End Try
            Try
                MyCN.Close() 'close the connection
            Catch ex As Exception
                'NOTHING Closing error no need to catch
            End Try
            ' A new table skips the ALTER steps and the null repair.
            Return (TheTable & " Table = Created")
        Else 'DATABASE AND OR TABLE ALREADY EXISTS  Else begin
            Try
                MyCN.Open()
            Catch ex As Exception
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
        End If

        ' The result is NO Changes only if nothing is appended to this prefix.
        strRtnMsg = TheTable & " Table"

        '##################################################################################################################################################################################################################

        '#####START Table updates ###################################################################
        'A new table is created by cmdDBD above, on an existing table
        'the Adds or ALTERS are done here.
        ' Access Data Type  	SQL Type 	Constraints SQL Character Counts
        'AutoNumber					COUNTER		value options PRIMARY KEY, default 0
        'TextBox						TEXT			yes
        'LONG TEXT					LONGTEXT	same as Memo
        'Yes/No							LOGICAL		SQL True/False = 1/0


        cmd.CommandText = "ALTER TABLE " & TheTable & _
        " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            cmd.ExecuteNonQuery()
            BlnAlterTable = False
        Catch ex As Exception 'error means field exists & do not Need to be added
            BlnAlterTable = True
        End Try
        If BlnAlterTable = False Then
            strRtnMsg = strRtnMsg & Chr(13) & _
                   "AutoNumber Field  Added "
        End If
        'Set the field as PRIMARY KEY
        If BlnAlterTable = True Then
            cmd.CommandText = "ALTER TABLE " & TheTable & _
            " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        ' A failed ADD is read as an existing column, which then gets ALTER COLUMN unless it is
        ' LONGTEXT.
        For Col = 1 To end_col
            cmd.CommandText = "ALTER TABLE " & TheTable & _
          " ADD " & FieldsToAdd(Col)
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       FieldsToAdd(Col) & " Field  Added "
            End If
            'Take out all LongText field so they do not get the table changed
            'Needed if they are Declared as LongText or changed to such IN the ELSE section.
            'If not enough room on the 2' size in 255 char pages it wastes a page and has to read 3 pages.
            If InStr(FieldsToAdd(Col), "LONGTEXT") = 0 Then
                If BlnAlterTable = True Then
                    cmd.CommandText = "ALTER TABLE " & TheTable & _
                      " ALTER COLUMN " & FieldsToAdd(Col)
                    Try
                        cmd.ExecuteNonQuery()
                        BlnAlterTable = False
                    Catch ex As Exception 'error means field exists & do not Need to be added
                        BlnAlterTable = True
                    End Try
                End If
            End If
        Next
        '#########END Table updates #############################################
        Try	'	Try (Opn connect.)
            ' FixNulls runs after this close, with cmd still holding the last ALTER text.
            MyCN.Close()
        Catch ex As Exception
            'nothing
        End Try
        '		Incase nulls are used
        '06/5/08
        strRtnMsg = strRtnMsg & FixNulls(cmd, DAPlanParts, DsPlanParts, TheTable, "QtyRequired")
        ' These calls, with the one above, cover every LONG or DOUBLE NOT NULL default 0 column in
        ' the definition. A new numeric column needs its own call.
        strRtnMsg = strRtnMsg & FixNulls(cmd, DAPlanParts, DsPlanParts, TheTable, "AssyQty")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DAPlanParts, DsPlanParts, TheTable, "AssyQtyAfterWip")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DAPlanParts, DsPlanParts, TheTable, "QtyInWIP")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DAPlanParts, DsPlanParts, TheTable, "ItemNumber")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DAPlanParts, DsPlanParts, TheTable, "PartUnitCost")

        If strRtnMsg = TheTable & " Table" Then
            strRtnMsg = TheTable & " Table = NO Changes"
        End If

        Return (strRtnMsg)
    End Function
    Public Function CheckPlanShortageTable() As String
        ' ver 2.51 5/06
        ' ver 2.50 4/06
        ' ver 2.00 3/06
        ' ver 1.20 2/06
        ' ver 1.08 7/04
        'PURPOSE: to Check if  PlanShortageTable
        'RETURNS: Created - Access Tables have been created
        '         Table Name - Access Tables have been Changed

        Dim strdbPathName(10) As String
        Dim Cnstr As New ConnectionStrings
        strdbPathName = Cnstr.ReadAccessDBOwnerConnectionStrings
        Dim BlnAlterTable As Boolean    'Needed by OleDbException 
        Dim LngErrNum As Long         'Needed by OleDbException 
        Dim ERMsg As String
        ' - Setup MS Access Dbs - 
        Dim MyCN As OleDbConnection   'Name MyCN - Connection
        Dim TheTable As String

        Dim strRtnMsg As String = ""
        Dim cmd As OleDbCommand      ' ( stRead = command.  dataset with sort )
        Dim cmdDBD As OleDbCommand      ' used only for create table strings.
        Dim DaPlanShortage As New OleDbDataAdapter
        Dim DsPlanShortage As New DataSet
        TheTable = "PlanShortage"
        MyCN = New OleDbConnection(strdbPathName(2))		  'or DBOwner    
        cmd = New OleDbCommand(TheTable, MyCN)
        cmdDBD = New OleDbCommand(TheTable, MyCN)
        cmd.Connection = MyCN
        cmdDBD.Connection = MyCN
        cmd.CommandText = "SELECT * FROM " & TheTable
        DaPlanShortage.SelectCommand = cmd
        DsPlanShortage.Clear()
        LngErrNum = 0
        ' Most columns here are LONGTEXT, and those are only ever added to an existing table. A
        ' change to one of their definitions here does not reach an existing table.
        cmdDBD.CommandText = "CREATE TABLE " & TheTable & _
        " (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", PlanOrderNum TEXT(25) " & _
        ", PlanOrderNumMemo LONGTEXT " & _
        ", AssemblyNumberMemo LONGTEXT " & _
        ", ChildPartNum TEXT(25) " & _
        ", ChildPartName TEXT(100) " & _
        ", ManfPartNum TEXT(40) " & _
        ", QtyInStock  LONG NOT NULL default 0 " & _
        ", TotalQtyRequired LONG NOT NULL default 0 " & _
        ", QtyInWIP LONG NOT NULL default 0 " & _
        ", WorkOrderMemo LONGTEXT " & _
        ", WorkOrderQtyShortMemo LONGTEXT " & _
        ", QtyShort LONG NOT NULL default 0 " & _
        ", PriorPlanAllocation LONG NOT NULL default 0 " & _
        ", QtyOnOrder LONG NOT NULL default 0 " & _
        ", RevNumMemo LONGTEXT " & _
        ", ItemNumberMemo LONGTEXT " & _
        ", RefDes LONGTEXT " & _
        ", UnitsMemo LONGTEXT " & _
        ", PoNumMemo LONGTEXT " & _
        ", DateShipMemo LONGTEXT " & _
        ", PartIsAssembly LOGICAL NOT NULL " & _
        ", IncludeSubLevel LOGICAL NOT NULL " & _
        ", QtyOnOrderMemo LONGTEXT " & _
        ", PlanItemAssyNumMemo LONGTEXT " & _
        ", PlanItemAssyNameMemo LONGTEXT " & _
        ", PlanItemQtyMemo LONGTEXT " & _
        ", PlanItemIncludeSubLevels LONGTEXT " & _
        ", LeadTimeMemo LONGTEXT " & _
        ") "
        Dim MyStr As String = cmdDBD.CommandText
        Dim MyChar() As Char = ","

        ' Same comma rule as in CheckListOfPartsTable: no definition may contain a comma.
        Dim FieldsToAdd() As String = MyStr.split(MyChar)   'MyStr is split at each MyChar
        Dim end_col As Integer  'end_col is assigned the upper bound of FeeldsToAdd array
        Dim Col As Integer
        ' The last element " LeadTimeMemo LONGTEXT ) " trims to 23 characters. Keeping the first
        ' 22 characters of the untrimmed text gives " LeadTimeMemo LONGTEXT".
        end_col = FieldsToAdd.GetUpperBound(0) 'Calculates the Upper boundry of FieldsToAdd
        'end_col = actual end -1 because the array starts at zero. FieldsToAdd_=(0)="CREATE......
        FieldsToAdd(end_col) = Mid(FieldsToAdd(end_col), 1, Len(Trim(FieldsToAdd(end_col))) - 1)
        'Last Field in array lops off the ) to make it compatable with the QBFC profiles
        If GlobalS.GetDatabaseSchema = True Then    'Make strRtnMsg a string of the schema of the table with paragraphs
            strRtnMsg = TheTable
            For Col = 1 To end_col
                strRtnMsg = strRtnMsg & Chr(13) & FieldsToAdd(Col)
            Next
            Return (strRtnMsg)            'Then returns rtnMsg
        Else

            Try
                ' This Fill only probes for the table and reads all its rows.
                DaPlanShortage.Fill(DsPlanShortage, TheTable)
            Catch ex As Exception	'Needed for when the tables have NOT been made yet.
                ' Any error other than the OLE DB code tested below returns its message.
                If TypeOf ex Is OleDbException Then
                    LngErrNum = CType(ex, OleDbException).ErrorCode
                End If
                If LngErrNum <> -2147217865 Then Return ex.Message
            End Try
        End If

        '	not-any other type of error except do-not-exist has 2147217865

        If LngErrNum = -2147217865 Then
            Try	'	Try (Opn connect.)
                MyCN.Open()               'Does Not exist Open the db
            Catch ex As Exception
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
            Try
                cmdDBD.ExecuteNonQuery()	'Create table
            Catch ex As Exception
                MyCN.Close()
                ERMsg = ex.Message
                Return (ERMsg)	'send error to calling sub & end
            End Try
            Try
                MyCN.Close() 'close the connection
            Catch ex As Exception
                'NOTHING Closing error no need to catch
            End Try
            ' A new table skips the ALTER steps and the null repair.
            Return (TheTable & " Table = Created")
        Else 'DATABASE AND OR TABLE ALREADY EXISTS  Else begin
            Try
                MyCN.Open()
            Catch ex As Exception
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
        End If

        ' The result is NO Changes only if nothing is appended to this prefix.
        strRtnMsg = TheTable & " Table"

        '##################################################################################################################################################################################################################

        '#####START Table updates ###################################################################
        'A new table is created by cmdDBD above, on an existing table
        'the Adds or ALTERS are done here.
        ' Access Data Type  	SQL Type 	Constraints SQL Character Counts
        'AutoNumber					COUNTER		value options PRIMARY KEY, default 0
        'TextBox						TEXT			yes
        'LONG TEXT					LONGTEXT	same as Memo
        'Yes/No							LOGICAL		SQL True/False = 1/0


        cmd.CommandText = "ALTER TABLE " & TheTable & _
        " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            cmd.ExecuteNonQuery()
            BlnAlterTable = False
        Catch ex As Exception 'error means field exists & do not Need to be added
            BlnAlterTable = True
        End Try
        If BlnAlterTable = False Then
            strRtnMsg = strRtnMsg & Chr(13) & _
                   "AutoNumber Field  Added "
        End If
        'Set the field as PRIMARY KEY
        If BlnAlterTable = True Then
            cmd.CommandText = "ALTER TABLE " & TheTable & _
            " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        ' A failed ADD is read as an existing column.
        For Col = 1 To end_col
            cmd.CommandText = "ALTER TABLE " & TheTable & _
          " ADD " & FieldsToAdd(Col)
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       FieldsToAdd(Col) & " Field  Added "
            End If
            'Take out all LongText field so they do not get the table changed
            'Needed if they are Declared as LongText or changed to such IN the ELSE section.
            'If not enough room on the 2' size in 255 char pages it wastes a page and has to read 3 pages.
            If InStr(FieldsToAdd(Col), "LONGTEXT") = 0 Then
                ' Most columns of this table stop at the LONGTEXT test, so an existing column of
                ' theirs is left as it is.
                If BlnAlterTable = True Then
                    cmd.CommandText = "ALTER TABLE " & TheTable & _
                      " ALTER COLUMN " & FieldsToAdd(Col)
                    Try
                        cmd.ExecuteNonQuery()
                        BlnAlterTable = False
                    Catch ex As Exception 'error means field exists & do not Need to be added
                        BlnAlterTable = True
                    End Try
                End If
            End If
        Next
        '#########END Table updates #############################################
        Try	'	Try (Opn connect.)
            ' FixNulls runs after this close, with cmd still holding the last ALTER text.
            MyCN.Close()
        Catch ex As Exception
            'nothing
        End Try
        '		Incase nulls are used
        '06/5/08

        strRtnMsg = strRtnMsg & FixNulls(cmd, DaPlanShortage, DsPlanShortage, TheTable, "QtyInStock")
        ' These calls, with the one above, cover every LONG NOT NULL default 0 column in the
        ' definition. A new numeric column needs its own call.
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaPlanShortage, DsPlanShortage, TheTable, "TotalQtyRequired")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaPlanShortage, DsPlanShortage, TheTable, "QtyInWIP")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaPlanShortage, DsPlanShortage, TheTable, "QtyShort")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaPlanShortage, DsPlanShortage, TheTable, "PriorPlanAllocation")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaPlanShortage, DsPlanShortage, TheTable, "QtyOnOrder")
        If strRtnMsg = TheTable & " Table" Then
            strRtnMsg = TheTable & " Table = NO Changes"
        End If

        Return (strRtnMsg)
    End Function
    Public Function CheckRequisitionInfoTable() As String
        ' ver 2.51 5/06
        ' ver 2.50 4/06
        ' ver 2.00 3/06
        ' ver 1.20 2/06
        ' ver 1.15 11/04

        'PURPOSE: to Check the OwnerDB.mdb RequisitionInfo table
        'RETURNS: Created - Access Tables have been created
        'RETURNS: Added Table Name - Access Tables have been Changed

        Dim strdbPathName(10) As String
        Dim Cnstr As New ConnectionStrings
        strdbPathName = Cnstr.ReadAccessDBOwnerConnectionStrings

        Dim BlnAlterTable As Boolean    'Needed by OleDbException 
        Dim LngErrNum As Long         'Needed by OleDbException 
        Dim ERMsg As String
        ' - Setup MS Access Dbs - 
        Dim MyCN As OleDbConnection   'Name MyCN - Connection
        Dim TheTable As String

        Dim strRtnMsg As String = ""
        Dim cmd As OleDbCommand      ' ( stRead = command.  dataset with sort )
        Dim cmdDBD As OleDbCommand      ' used only for create table strings.
        Dim DaRequisitionInfo As New OleDbDataAdapter
        Dim DsRequisitionInfo As New DataSet
        TheTable = "RequisitionInfo"
        MyCN = New OleDbConnection(strdbPathName(2))		  'or DBOwner    
        cmd = New OleDbCommand(TheTable, MyCN)
        cmdDBD = New OleDbCommand(TheTable, MyCN)
        cmd.Connection = MyCN
        cmdDBD.Connection = MyCN
        cmd.CommandText = "SELECT * FROM " & TheTable
        DaRequisitionInfo.SelectCommand = cmd
        DsRequisitionInfo.Clear()
        LngErrNum = 0
        cmdDBD.CommandText = "CREATE TABLE " & TheTable & _
        " (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", StockNum TEXT(25) " & _
        ", ManfPartNum TEXT(40) " & _
        ", AccountNumber TEXT(20) " & _
        ", UserName TEXT(25) " & _
        ", QtyReq LONG NOT NULL default 0 " & _
        ", DateReq DATETIME " & _
        ", TimeReq  TEXT(20) " & _
        ", AccountName TEXT(40) " & _
        ", Reason LONGTEXT " & _
        ", WarehouseNum TEXT(25) " & _
        ", SerialNumber TEXT(30) " & _
        ", UnitCost DOUBLE NOT NULL default 0 " & _
        ", SellPrice DOUBLE NOT NULL default 0 " & _
        ") "
        Dim MyStr As String = cmdDBD.CommandText


        Dim MyChar() As Char = ","

        ' Same comma rule as in CheckListOfPartsTable: no definition may contain a comma.
        Dim FieldsToAdd() As String = MyStr.split(MyChar)   'MyStr is split at each MyChar
        Dim end_col As Integer  'end_col is assigned the upper bound of FeeldsToAdd array
        Dim Col As Integer
        ' The last element " SellPrice DOUBLE NOT NULL default 0 ) " trims to 37 characters.
        ' Keeping the first 36 characters of the untrimmed text gives " SellPrice DOUBLE NOT NULL
        ' default 0".
        end_col = FieldsToAdd.GetUpperBound(0) 'Calculates the Upper boundry of FieldsToAdd
        'end_col = actual end -1 because the array starts at zero. FieldsToAdd_=(0)="CREATE......
        FieldsToAdd(end_col) = Mid(FieldsToAdd(end_col), 1, Len(Trim(FieldsToAdd(end_col))) - 1)
        'Last Field in array lops off the ) to make it compatable with the QBFC profiles
        If GlobalS.GetDatabaseSchema = True Then    'Make strRtnMsg a string of the schema of the table with paragraphs
            strRtnMsg = TheTable
            For Col = 1 To end_col
                strRtnMsg = strRtnMsg & Chr(13) & FieldsToAdd(Col)
            Next
            Return (strRtnMsg)            'Then returns rtnMsg
        Else

            Try
                ' This Fill only probes for the table and reads all its rows.
                DaRequisitionInfo.Fill(DsRequisitionInfo, TheTable)
            Catch ex As Exception  'Needed for when the tables have NOT been made yet.
                ' Any error other than the OLE DB code tested below returns its message.
                If TypeOf ex Is OleDbException Then
                    LngErrNum = CType(ex, OleDbException).ErrorCode
                End If
                If LngErrNum <> -2147217865 Then Return ex.Message
            End Try
        End If

        '	not-any other type of error except do-not-exist has 2147217865

        If LngErrNum = -2147217865 Then
            Try	'	Try (Opn connect.)
                MyCN.Open()               'Does Not exist Open the db
            Catch ex As Exception
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
            Try
                cmdDBD.ExecuteNonQuery()	'Create table
            Catch ex As Exception
                MyCN.Close()
                ERMsg = ex.Message
                Return (ERMsg)	'send error to calling sub & end
            End Try
            Try
                MyCN.Close() 'close the connection
            Catch ex As Exception
                'NOTHING Closing error no need to catch
            End Try
            ' A new table skips the ALTER steps and the null repair.
            Return (TheTable & " Table = Created")
        Else 'DATABASE AND OR TABLE ALREADY EXISTS  Else begin
            Try
                MyCN.Open()
            Catch ex As Exception
                ERMsg = ex.Message
                Return (ERMsg)
            End Try
        End If

        ' The result is NO Changes only if nothing is appended to this prefix.
        strRtnMsg = TheTable & " Table"

        '##################################################################################################################################################################################################################

        '#####START Table updates ###################################################################
        'A new table is created by cmdDBD above, on an existing table
        'the Adds or ALTERS are done here.
        ' Access Data Type  	SQL Type 	Constraints SQL Character Counts
        'AutoNumber					COUNTER		value options PRIMARY KEY, default 0
        'TextBox						TEXT			yes
        'LONG TEXT					LONGTEXT	same as Memo
        'Yes/No							LOGICAL		SQL True/False = 1/0


        cmd.CommandText = "ALTER TABLE " & TheTable & _
        " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            cmd.ExecuteNonQuery()
            BlnAlterTable = False
        Catch ex As Exception 'error means field exists & do not Need to be added
            BlnAlterTable = True
        End Try
        If BlnAlterTable = False Then
            strRtnMsg = strRtnMsg & Chr(13) & _
                   "AutoNumber Field  Added "
        End If
        'Set the field as PRIMARY KEY
        If BlnAlterTable = True Then
            cmd.CommandText = "ALTER TABLE " & TheTable & _
            " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        ' A failed ADD is read as an existing column, which then gets ALTER COLUMN unless it is
        ' LONGTEXT, as Reason is.
        For Col = 1 To end_col
            cmd.CommandText = "ALTER TABLE " & TheTable & _
          " ADD " & FieldsToAdd(Col)
            Try
                cmd.ExecuteNonQuery()
                BlnAlterTable = False
            Catch ex As Exception 'error means field exists & do not Need to be added
                BlnAlterTable = True
            End Try
            If BlnAlterTable = False Then
                strRtnMsg = strRtnMsg & Chr(13) & _
                       FieldsToAdd(Col) & " Field  Added "
            End If
            'Take out all LongText field so they do not get the table changed
            'Needed if they are Declared as LongText or changed to such IN the ELSE section.
            'If not enough room on the 2' size in 255 char pages it wastes a page and has to read 3 pages.
            If InStr(FieldsToAdd(Col), "LONGTEXT") = 0 Then
                If BlnAlterTable = True Then
                    cmd.CommandText = "ALTER TABLE " & TheTable & _
                      " ALTER COLUMN " & FieldsToAdd(Col)
                    Try
                        cmd.ExecuteNonQuery()
                        BlnAlterTable = False
                    Catch ex As Exception 'error means field exists & do not Need to be added
                        BlnAlterTable = True
                    End Try
                End If
            End If
        Next
        '#########END Table updates #############################################

        Try	'	Try (Opn connect.)
            ' FixNulls runs after this close, with cmd still holding the last ALTER text.
            MyCN.Close()
        Catch ex As Exception
            'nothing
        End Try
        '		Incase nulls are used
        '06/5/08
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaRequisitionInfo, DsRequisitionInfo, TheTable, "QtyReq")

        ' These calls, with the one above, cover every LONG or DOUBLE NOT NULL default 0 column in
        ' the definition. A new numeric column needs its own call.
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaRequisitionInfo, DsRequisitionInfo, TheTable, "UnitCost")
        strRtnMsg = strRtnMsg & FixNulls(cmd, DaRequisitionInfo, DsRequisitionInfo, TheTable, "SellPrice")

        If strRtnMsg = TheTable & " Table" Then
            strRtnMsg = TheTable & " Table = NO Changes"
        End If
        Return (strRtnMsg)
    End Function
End Class
End Namespace
