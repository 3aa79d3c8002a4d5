Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields
	

	''' <summary>
	''' In schema mode this returns the expected columns. After creating a missing table it returns
	''' "SerialNumbers Table = Created". Otherwise it returns the added fields, one per line, or "=
	''' NO Changes". A failure to open the database or create the table returns the exception
	''' message instead.
	''' </summary>
	Function CheckSerialNumbersTable() As String
		'Reads SerialNumbers Table and Adds Fields if not found
		'Return the existing Table schema if the Property GetDatabaseSchema Is true
		'
		Dim cs As New ConnectionStrings
		Dim DBPath(10) As String
		DBPath = cs.ReadAccessDBOwnerConnectionStrings
		Dim myTableName As String = "SerialNumbers"
		Dim DataA As New OleDbDataAdapter		'Create a DataAdapter
		Dim DataB As New DataSet             'Create a New DataSet
		' The connection uses element 1 of the owner connection strings.
		Dim Conn As New OleDbConnection(DBPath(1))    'Create Connection to database
		Dim Cmd As New OleDbCommand(myTableName, Conn)		'Create an SQL Command
		Dim Cmd2 As New OleDbCommand(myTableName, Conn)		'Create a 2nd SQL Command

		Cmd.Connection = Conn
		Cmd2.Connection = Conn
		Cmd.CommandText = "SELECT * FROM " & myTableName
		DataA.SelectCommand() = Cmd
		DataB.Clear()      'Clear the dataset and load the database information
		Dim errorcode As Long = 0        'Set Error Code to Zero
		Dim AlterFailed As Boolean
		Dim myCommand As String
		'NOTE:  Table names are Case Sensitive  ( Shipping Account is Not the same as ShippingAccount)
		myCommand = "CREATE TABLE SerialNumbers (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
		 " , StockNum TEXT(25) , ManfPartNum TEXT(40) , SerialNumber TEXT(30) , LotNumber TEXT(25) , PoNum TEXT(20) , Issued LOGICAL NOT NULL" & _
		 " , Comment LONGTEXT , DrawingPath TEXT(255) , DrawingNumber TEXT(255) , FileType TEXT(3) , Condition TEXT(30) ) "
		' The same text is both the CREATE statement and the source of the expected column list,
		' so the two cannot drift apart.
		Cmd2.CommandText = myCommand

		' The CREATE text is split on commas. Element 0 holds the table header together with the
		' AutoNumber key, and each later element holds one column definition. A column type that
		' contains a comma would be split into two entries.
		Dim TableSchema() As String = Cmd2.CommandText.Split(","c)
		'Strip ") " off the last field for schema compare
		Dim Lastelemant As Integer = TableSchema.GetUpperBound(0)
		' This cut relies on the last entry having exactly one leading space and ending in ") ".
		' For " Condition TEXT(30) ) " the trimmed length is 20, so the first 19 characters are
		' kept, giving " Condition TEXT(30)".
		TableSchema(Lastelemant) = Mid(TableSchema(Lastelemant), 1, Len(Trim(TableSchema(Lastelemant))) - 1)

		Dim i As Integer
		' No other way to check for missing table and the creating it and do everything else Like check the Columns 
		If GlobalS.GetDatabaseSchema Then
			Dim myV1 As String = myTableName
			For i = 1 To TableSchema.GetUpperBound(0)
				myV1 = myV1 & Chr(13) & TableSchema(i)
			Next
			Return myV1
		End If
		Try
			' Fill opens and closes the connection itself, so Conn is closed again before the
			' explicit Open below.
			DataA.Fill(DataB, myTableName)
		Catch ex As Exception
			If TypeOf ex Is System.Data.OleDb.OleDbException Then errorcode = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
			If errorcode <> -2147217865 Then Return ex.Message
		End Try
		' Only this error code is taken to mean the table is missing. Any other fill error has
		' returned its message; a successful fill goes on to the column checks.
		If (errorcode = -2147217865) Then
			Try
				Conn.Open()
			Catch ex As Exception
				' If the open fails, the exception text is returned in place of a summary and no
				' table is created.
				Return ex.Message
			End Try
			Try
				Cmd2.ExecuteNonQuery()
			Catch ex As Exception
				' The connection is closed before the error text is returned in place of a
				' summary.
				Conn.Close()
				Return ex.Message()
			End Try
			Try
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			Return myTableName & " Table = Created"
		Else
			' If the open fails here, no key or column change is tried.
			Try	'NOTE:  On Failure Skip to Cath
				Conn.Open()
			Catch ex As Exception
				Return ex.Message
			End Try

			Dim myTableAdded As String = myTableName & " Table"
			' If adding the column fails, only the primary key constraint is tried next, on an
			' existing AutoNumber column.
			Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try
				Cmd.ExecuteNonQuery()
				AlterFailed = False
			Catch ex As Exception
				AlterFailed = True
			End Try
			If Not AlterFailed Then
				myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field  Added "
			End If
			If AlterFailed Then
				' If this also fails, for example because the key is already there, nothing is
				' added to the summary.
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
				End If

			End If

			' The loop starts at 1 because element 0 is the header with the AutoNumber key, which
			' is handled above.
			For i = 1 To TableSchema.GetUpperBound(0)
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD " & TableSchema(i)
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & TableSchema(i) & " Field  Added "
				End If
				' When a column cannot be added, it is altered to the listed type and size
				' instead, except for LONGTEXT columns. These alter results never appear in the
				' summary, so a size change alone still reports NO Changes.
				If InStr(TableSchema(i), "LONGTEXT") = 0 Then
					If AlterFailed Then
						Cmd.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & TableSchema(i)
						Try
							Cmd.ExecuteNonQuery()
							AlterFailed = False
						Catch ex As Exception
							AlterFailed = True
						End Try
					End If
				End If
			Next
			Try
				' A failure to close is ignored, and the summary is still returned.
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			' Nothing was appended, so no column or key was added.
			If myTableAdded = myTableName & " Table" Then
				myTableAdded = myTableName & " Table = NO Changes"
			End If
			Return myTableAdded
		End If
	End Function

	''' <summary>
	''' Same steps as CheckSerialNumbersTable, for the single Condition column.
	''' </summary>
	Function CheckSerialNumberConditionTable() As String
		'Reads SerialNumberCondition Table and Adds Fields if not found
		'Return the existing Table schema if the Property GetDatabaseSchema Is true
		'
		Dim cs As New ConnectionStrings
		Dim DBPath(10) As String
		DBPath = cs.ReadAccessDBOwnerConnectionStrings
		Dim myTableName As String = "SerialNumberCondition"
		Dim DataA As New OleDbDataAdapter		'Create a DataAdapter
		Dim DataB As New DataSet             'Create a New DataSet
		Dim Conn As New OleDbConnection(DBPath(1))    'Create Connection to database
		Dim Cmd As New OleDbCommand(myTableName, Conn)		'Create an SQL Command
		Dim Cmd2 As New OleDbCommand(myTableName, Conn)		'Create a 2nd SQL Command

		Cmd.Connection = Conn
		Cmd2.Connection = Conn
		Cmd.CommandText = "SELECT * FROM " & myTableName
		DataA.SelectCommand() = Cmd
		DataB.Clear()      'Clear the dataset and load the database information
		Dim errorcode As Long = 0        'Set Error Code to Zero
		Dim AlterFailed As Boolean
		Dim myCommand As String
		'NOTE:  Table names are Case Sensitive  ( Shipping Account is Not the same as ShippingAccount)
		myCommand = "CREATE TABLE SerialNumberCondition (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
		 " , Condition TEXT(30)  ) "
		Cmd2.CommandText = myCommand

		Dim TableSchema() As String = Cmd2.CommandText.Split(","c)
		'Strip ") " off the last field for schema compare
		Dim Lastelemant As Integer = TableSchema.GetUpperBound(0)
		' The CREATE text has two spaces before the closing bracket. The trimmed length is 21 and
		' 20 characters are kept, so the entry is " Condition TEXT(30) " with one trailing space.
		TableSchema(Lastelemant) = Mid(TableSchema(Lastelemant), 1, Len(Trim(TableSchema(Lastelemant))) - 1)

		Dim i As Integer
		' No other way to check for missing table and the creating it and do everything else Like check the Columns 
		If GlobalS.GetDatabaseSchema Then
			Dim myV1 As String = myTableName
			For i = 1 To TableSchema.GetUpperBound(0)
				myV1 = myV1 & Chr(13) & TableSchema(i)
			Next
			Return myV1
		End If
		Try
			DataA.Fill(DataB, myTableName)
		Catch ex As Exception
			If TypeOf ex Is System.Data.OleDb.OleDbException Then errorcode = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
			If errorcode <> -2147217865 Then Return ex.Message
		End Try
		If (errorcode = -2147217865) Then
			Try
				Conn.Open()
			Catch ex As Exception
				Return ex.Message
			End Try
			Try
				Cmd2.ExecuteNonQuery()
			Catch ex As Exception
				Conn.Close()
				Return ex.Message()
			End Try
			Try
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			Return myTableName & " Table = Created"
		Else
			Try	'NOTE:  On Failure Skip to Cath
				Conn.Open()
			Catch ex As Exception
				Return ex.Message
			End Try

			Dim myTableAdded As String = myTableName & " Table"
			Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try
				Cmd.ExecuteNonQuery()
				AlterFailed = False
			Catch ex As Exception
				AlterFailed = True
			End Try
			If Not AlterFailed Then
				myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field  Added "
			End If
			If AlterFailed Then
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
				End If

			End If

			For i = 1 To TableSchema.GetUpperBound(0)
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD " & TableSchema(i)
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & TableSchema(i) & " Field  Added "
				End If
				If InStr(TableSchema(i), "LONGTEXT") = 0 Then
					If AlterFailed Then
						Cmd.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & TableSchema(i)
						Try
							Cmd.ExecuteNonQuery()
							AlterFailed = False
						Catch ex As Exception
							AlterFailed = True
						End Try
					End If
				End If
			Next
			Try
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			If myTableAdded = myTableName & " Table" Then
				myTableAdded = myTableName & " Table = NO Changes"
			End If
			Return myTableAdded
		End If
	End Function

	''' <summary>
	''' Same steps as CheckSerialNumbersTable, for the ShippingAccountNum column.
	''' </summary>
	Function CheckShippingAccountTable() As String
		'Reads ShippingAccount Table and Adds Fields if not found
		'Return the existing Table schema if the Property GetDatabaseSchema Is true
		'
		Dim cs As New ConnectionStrings
		Dim DBPath(10) As String
		DBPath = cs.ReadAccessDBOwnerConnectionStrings
		Dim myTableName As String = "ShippingAccount"
		Dim DataA As New OleDbDataAdapter		'Create a DataAdapter
		Dim DataB As New DataSet             'Create a New DataSet
		Dim Conn As New OleDbConnection(DBPath(1))    'Create Connection to database
		Dim Cmd As New OleDbCommand(myTableName, Conn)		'Create an SQL Command
		Dim Cmd2 As New OleDbCommand(myTableName, Conn)		'Create a 2nd SQL Command

		Cmd.Connection = Conn
		Cmd2.Connection = Conn
		Cmd.CommandText = "SELECT * FROM " & myTableName
		DataA.SelectCommand() = Cmd
		DataB.Clear()      'Clear the dataset and load the database information
		Dim errorcode As Long = 0        'Set Error Code to Zero
		Dim AlterFailed As Boolean
		Dim myCommand As String
		'NOTE:  Table names are Case Sensitive  ( Shipping Account is Not the same as ShippingAccount)
		myCommand = "CREATE TABLE ShippingAccount (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
		 " , ShippingAccountNum TEXT(20) ) "
		Cmd2.CommandText = myCommand

		Dim TableSchema() As String = Cmd2.CommandText.Split(","c)
		'Strip ") " off the last field for schema compare
		Dim Lastelemant As Integer = TableSchema.GetUpperBound(0)
		TableSchema(Lastelemant) = Mid(TableSchema(Lastelemant), 1, Len(Trim(TableSchema(Lastelemant))) - 1)

		Dim i As Integer
		' No other way to check for missing table and the creating it and do everything else Like check the Columns 
		If GlobalS.GetDatabaseSchema Then
			Dim myV1 As String = myTableName
			For i = 1 To TableSchema.GetUpperBound(0)
				myV1 = myV1 & Chr(13) & TableSchema(i)
			Next
			Return myV1
		End If
		Try
			DataA.Fill(DataB, myTableName)
		Catch ex As Exception
			If TypeOf ex Is System.Data.OleDb.OleDbException Then errorcode = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
			If errorcode <> -2147217865 Then Return ex.Message
		End Try
		If (errorcode = -2147217865) Then
			Try
				Conn.Open()
			Catch ex As Exception
				Return ex.Message
			End Try
			Try
				Cmd2.ExecuteNonQuery()
			Catch ex As Exception
				Conn.Close()
				Return ex.Message()
			End Try
			Try
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			Return myTableName & " Table = Created"
		Else
			Try	'NOTE:  On Failure Skip to Cath
				Conn.Open()
			Catch ex As Exception
				Return ex.Message
			End Try

			Dim myTableAdded As String = myTableName & " Table"
			Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try
				Cmd.ExecuteNonQuery()
				AlterFailed = False
			Catch ex As Exception
				AlterFailed = True
			End Try
			If Not AlterFailed Then
				myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field  Added "
			End If
			If AlterFailed Then
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
				End If

			End If

			For i = 1 To TableSchema.GetUpperBound(0)
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD " & TableSchema(i)
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & TableSchema(i) & " Field  Added "
				End If
				If InStr(TableSchema(i), "LONGTEXT") = 0 Then
					If AlterFailed Then
						Cmd.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & TableSchema(i)
						Try
							Cmd.ExecuteNonQuery()
							AlterFailed = False
						Catch ex As Exception
							AlterFailed = True
						End Try
					End If
				End If
			Next
			Try
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			If myTableAdded = myTableName & " Table" Then
				myTableAdded = myTableName & " Table = NO Changes"
			End If
			Return myTableAdded
		End If
	End Function

	''' <summary>
	''' Same steps as CheckSerialNumbersTable, for the CategoryName and SubCategoryName columns.
	''' </summary>
	Function CheckSubCategoryTable() As String
		'Reads SubCategory Table and Adds Fields if not found
		'Return the existing Table schema if the Property GetDatabaseSchema Is true
		'
		Dim cs As New ConnectionStrings
		Dim DBPath(10) As String
		DBPath = cs.ReadAccessDBOwnerConnectionStrings
		Dim myTableName As String = "SubCategory"
		Dim DataA As New OleDbDataAdapter		'Create a DataAdapter
		Dim DataB As New DataSet             'Create a New DataSet
		Dim Conn As New OleDbConnection(DBPath(1))    'Create Connection to database
		Dim Cmd As New OleDbCommand(myTableName, Conn)		'Create an SQL Command
		Dim Cmd2 As New OleDbCommand(myTableName, Conn)		'Create a 2nd SQL Command

		Cmd.Connection = Conn
		Cmd2.Connection = Conn
		Cmd.CommandText = "SELECT * FROM " & myTableName
		DataA.SelectCommand() = Cmd
		DataB.Clear()      'Clear the dataset and load the database information
		Dim errorcode As Long = 0        'Set Error Code to Zero
		Dim AlterFailed As Boolean
		Dim myCommand As String
		'NOTE:  Table names are Case Sensitive  ( Shipping Account is Not the same as ShippingAccount)
		myCommand = "CREATE TABLE SubCategory (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
		 " , CategoryName TEXT(30) , SubCategoryName TEXT(30) ) "
		Cmd2.CommandText = myCommand

		Dim TableSchema() As String = Cmd2.CommandText.Split(","c)
		'Strip ") " off the last field for schema compare
		Dim Lastelemant As Integer = TableSchema.GetUpperBound(0)
		' For " SubCategoryName TEXT(30) ) " the trimmed length is 26 and 25 characters are kept,
		' giving " SubCategoryName TEXT(30)".
		TableSchema(Lastelemant) = Mid(TableSchema(Lastelemant), 1, Len(Trim(TableSchema(Lastelemant))) - 1)

		Dim i As Integer
		' No other way to check for missing table and the creating it and do everything else Like check the Columns 
		If GlobalS.GetDatabaseSchema Then
			Dim myV1 As String = myTableName
			For i = 1 To TableSchema.GetUpperBound(0)
				myV1 = myV1 & Chr(13) & TableSchema(i)
			Next
			Return myV1
		End If
		Try
			DataA.Fill(DataB, myTableName)
		Catch ex As Exception
			If TypeOf ex Is System.Data.OleDb.OleDbException Then errorcode = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
			If errorcode <> -2147217865 Then Return ex.Message
		End Try
		If (errorcode = -2147217865) Then
			Try
				Conn.Open()
			Catch ex As Exception
				Return ex.Message
			End Try
			Try
				Cmd2.ExecuteNonQuery()
			Catch ex As Exception
				Conn.Close()
				Return ex.Message()
			End Try
			Try
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			Return myTableName & " Table = Created"
		Else
			Try	'NOTE:  On Failure Skip to Cath
				Conn.Open()
			Catch ex As Exception
				Return ex.Message
			End Try

			Dim myTableAdded As String = myTableName & " Table"
			Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try
				Cmd.ExecuteNonQuery()
				AlterFailed = False
			Catch ex As Exception
				AlterFailed = True
			End Try
			If Not AlterFailed Then
				myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field  Added "
			End If
			If AlterFailed Then
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
				End If

			End If

			For i = 1 To TableSchema.GetUpperBound(0)
				Cmd.CommandText = "ALTER TABLE " & myTableName & " ADD " & TableSchema(i)
				Try
					Cmd.ExecuteNonQuery()
					AlterFailed = False
				Catch ex As Exception
					AlterFailed = True
				End Try
				If Not AlterFailed Then
					myTableAdded = myTableAdded & Chr(13) & TableSchema(i) & " Field  Added "
				End If
				If InStr(TableSchema(i), "LONGTEXT") = 0 Then
					If AlterFailed Then
						Cmd.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & TableSchema(i)
						Try
							Cmd.ExecuteNonQuery()
							AlterFailed = False
						Catch ex As Exception
							AlterFailed = True
						End Try
					End If
				End If
			Next
			Try
				Conn.Close()
			Catch ex As Exception
				'Handle Error
			End Try
			If myTableAdded = myTableName & " Table" Then
				myTableAdded = myTableName & " Table = NO Changes"
			End If
			Return myTableAdded
		End If
	End Function

End Class
End Namespace
