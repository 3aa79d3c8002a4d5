Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields
	
	''' <summary>
	''' Checks the BackOrder table and returns a status text. In schema mode this is the field list.
	''' Otherwise it is "BackOrder Table = Created", or "BackOrder Table" followed by one vbCr line
	''' per added item, or "BackOrder Table = NO Changes". If reading, opening the connection or creating
	''' the table fails, it is that exception's message. A failed ALTER statement is never reported.
	''' </summary>
	Public Function CheckBackOrderTable() As String
		
		Dim cmd As OleDbCommand
		Dim cmd2 As OleDbCommand
		Dim ConStr(10) As String
		
		Dim cs As New ConnectionStrings
		ConStr = cs.ReadAccessDBOwnerConnectionStrings
		
		Dim TableName As String = "BackOrder"
		
		
		Dim TableFieldComandArray() As String
		
		Dim da As New OleDbDataAdapter
		Dim ds As New DataSet
		Dim UpperBound As Integer
		Dim P As Integer
		Dim ErrCheck As Boolean
		Dim ErrCode As Long
		Dim ReturnString As String
		
		' Only entry 1 of the connection string array is used, and every command below shares this
		' one connection.
		Dim TextDBConnection As New OleDbConnection(ConStr(1))
		
		cmd = New OleDbCommand(TableName, TextDBConnection)
		cmd2 = New OleDbCommand(TableName, TextDBConnection)
		
		
		cmd.Connection = TextDBConnection
		cmd2.Connection = TextDBConnection
		
		'This SQL command runs a query to check if the table exists...
		cmd.CommandText = "SELECT * FROM " & TableName
		
		
		'These commands will fill the data adapter and will recordThe err.number for the error if the value has not been set
		da.SelectCommand = cmd
		ds.Clear()
		
		'This resets the ErrCode to the initialized value of 0...
		ErrCode = 0
		
		'This command will fill or attempt to fill the DataAdapter.  If it doesn't work it will record an error code to the varible ErrCode
		
		cmd2.CommandText = "CREATE TABLE BackOrder (" & _
				"AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , " & _
				"StockNum TEXT(25) , " & _
				"ManfPartNum TEXT(40) , " & _
				"PartDescription TEXT(100) , " & _
				"UserName TEXT(25) , " & _
				"AccountNum TEXT(25) , " & _
				"QtyBackOrder LONG NOT NULL default 0   , " & _
				"DateBackOrder DATETIME , " & _
				"PONum TEXT(20) )"
		' The CREATE TABLE text is also the field list for the upgrade. Splitting on commas gives
		' one definition per element, so no definition may contain a comma, such as a type size
		' with two arguments.
		TableFieldComandArray = cmd2.CommandText.Split(","c)
		' Element 0 holds the CREATE TABLE head together with the AutoNumber key, which is handled
		' on its own below. That is why every loop starts at 1.
		UpperBound = TableFieldComandArray.GetUpperBound(0)
		' Cuts the closing bracket from the last definition. It counts the trimmed length less one
		' from the untrimmed start, which works only while the element has exactly one leading
		' space. For example, " PONum TEXT(20) )" is 17 characters and 16 trimmed, so the first 15
		' give " PONum TEXT(20) ".
		TableFieldComandArray(UpperBound) = Mid(TableFieldComandArray(UpperBound), 1, Len(Trim(TableFieldComandArray(UpperBound))) - 1)
		' Schema mode returns before any database access.
		If Globals.GetDatabaseSchema = True Then
			ReturnString = TableName
			
			For P = 1 To UpperBound
				ReturnString = ReturnString & vbCr & TableFieldComandArray(P)
				
			Next 
			Return ReturnString
		End If
		
		
		Try 
			' Fill opens and closes the connection itself, so the connection is still closed after
			' this call.
			da.Fill(ds, TableName)
		Catch ex As Exception
			If TypeOf ex Is OleDbException Then ErrCode = CType(ex, OleDbException).ErrorCode
			If ErrCode <> -2147217865 Then Return ex.Message
		End Try
		
		
		
		
		'The ErrCode will have been set if the table does not exist...we does this Err.code...if the value is not -2147217865 or 0 then someting is wrong..
		'so we have to check if it is, because the default value of Err.code  is 0  it only is changed when an error occurs...
		If ErrCode = -2147217865 Then
			
			
			' ExecuteNonQuery needs an open connection, which Fill did not leave behind.
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				
				Return ex.Message
			End Try
			
			
			
			Try 
				cmd2.ExecuteNonQuery()
			Catch ex As Exception
				' Closes before returning the message so a failed CREATE does not leave the
				' connection open.
				TextDBConnection.Close()
				Return ex.Message
			End Try
			
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			' A new table already has every field from the CREATE text, so no ALTER steps follow.
			Return TableName & " Table = Created"
		Else
			
			' This branch is reached only for ErrCode 0, when the table is found.
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				Return ex.Message
			End Try
			
			
			' This prefix is compared at the end to tell whether anything was added.
			ReturnString = TableName & " Table"
			'At this point we know that the table exist so we can start working on the fields....
			
			'Here we will try to add the AutoNumber field...if it is already there the command fails
			'and we carry on...
			cmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try 
				' A failure here is expected when the column already exists, and the error itself
				' is discarded.
				cmd.ExecuteNonQuery()
				ErrCheck = False
			Catch ex As Exception
				ErrCheck = True
			End Try
			If ErrCheck = False Then
				ReturnString = ReturnString & vbCr & "AutoNumber Field  Added "
			End If
			
			If ErrCheck = True Then
				'The AutoNumber column may still be there but as just a column rather than the auto number and primary kry
				'So we have to recreate the column as such...
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				
				Try 
					' Reached only after the ADD failed. If AutoNumber already is the primary key,
					' this fails as well and the table is left as it is without a report line.
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
				End If
			End If
			
			
			'This for loop goes through each command in the create table array and updates the table...
			For P = 1 To UpperBound
				
				' Each element keeps its leading space, giving for example "ALTER TABLE BackOrder
				' ADD  StockNum TEXT(25) ".
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD " & TableFieldComandArray(P)
				
				Try 
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & TableFieldComandArray(P) & " Field  Added "
				End If
				
				'Note:  To change the type of an existing field use the ALTER COLUMN command
				'LONGTEXT fields are skipped here
				If InStr(TableFieldComandArray(P), "LONGTEXT") = 0 Then
					' A failed ADD is taken to mean the column exists, so the same definition is
					' applied with ALTER COLUMN to bring its type and size in line. Success here
					' adds no line to the report, so type changes stay silent.
					If ErrCheck = True Then
						cmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & TableFieldComandArray(P)
						
						Try 
							cmd.ExecuteNonQuery()
							ErrCheck = False
						Catch ex As Exception
							ErrCheck = True
						End Try
						
					End If
				End If
				
			Next 
			
			
			' The connection is closed before FixNulls receives cmd, da and ds from this method.
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			
			'===================================================
			'All the code in this section is to set values for fields that are
			'added as numbers that CANNOT be null...this way we can set all
			'Null values to the default values....
			ReturnString = ReturnString & FixNulls(cmd, da, ds, TableName, "QtyBackOrder")
			'---------------------------------------------------
			
			If ReturnString = TableName & " Table" Then
				' Text appended by FixNulls also counts as a change, so any non-empty result from
				' it prevents "NO Changes".
				ReturnString = TableName & " Table = NO Changes"
			End If
			Return ReturnString
		End If
		
		
	End Function
	
	''' <summary>
	''' Follows the same steps as CheckBackOrderTable for the Category table, which has only
	''' AutoNumber and CategoryName and no null fixing step.
	''' </summary>
	Public Function CheckCategoryTable() As String
		
		Dim cmd As OleDbCommand
		Dim cmd2 As OleDbCommand
		Dim ConStr(10) As String
		
		Dim cs As New ConnectionStrings
		ConStr = cs.ReadAccessDBOwnerConnectionStrings
		
		Dim TableName As String = "Category"
		
		
		Dim TableFieldComandArray() As String
		
		Dim da As New OleDbDataAdapter
		Dim ds As New DataSet
		Dim UpperBound As Integer
		Dim P As Integer
		Dim ErrCheck As Boolean
		Dim ErrCode As Long
		Dim ReturnString As String
		
		Dim TextDBConnection As New OleDbConnection(ConStr(1))
		
		cmd = New OleDbCommand(TableName, TextDBConnection)
		cmd2 = New OleDbCommand(TableName, TextDBConnection)
		
		
		cmd.Connection = TextDBConnection
		cmd2.Connection = TextDBConnection
		
		'This SQL command runs a query to check if the table exists...
		cmd.CommandText = "SELECT * FROM " & TableName
		
		
		'These commands will fill the data adapter and will recordThe err.number for the error if the value has not been set
		da.SelectCommand = cmd
		ds.Clear()
		
		'This resets the ErrCode to the initialized value of 0...
		ErrCode = 0
		
		'This command will fill or attempt to fill the DataAdapter.  If it doesn't work it will record an error code to the varible ErrCode
		
		cmd2.CommandText = "CREATE TABLE Category (" & _
				"AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , " & _
				"CategoryName TEXT(30) ) "
		
		' The split gives two elements here, so UpperBound is 1 and the loops handle only
		' CategoryName.
		TableFieldComandArray = cmd2.CommandText.Split(","c)
		UpperBound = TableFieldComandArray.GetUpperBound(0)
		' " CategoryName TEXT(30) ) " is 25 characters and 23 trimmed, so the first 22 give "
		' CategoryName TEXT(30) ". The trailing space is excluded by the trimmed count.
		TableFieldComandArray(UpperBound) = Mid(TableFieldComandArray(UpperBound), 1, Len(Trim(TableFieldComandArray(UpperBound))) - 1)
		If Globals.GetDatabaseSchema = True Then
			ReturnString = TableName
			
			For P = 1 To UpperBound
				ReturnString = ReturnString & vbCr & TableFieldComandArray(P)
				
			Next 
			Return ReturnString
		End If
		
		
		Try 
			da.Fill(ds, TableName)
		Catch ex As Exception
			' A missing table leaves the code checked below, and success leaves ErrCode at 0.
			If TypeOf ex Is OleDbException Then ErrCode = CType(ex, OleDbException).ErrorCode
			If ErrCode <> -2147217865 Then Return ex.Message
		End Try
		
		
		
		'The ErrCode will have been set if the table does not exist...we does this Err.code...if the value is not -2147217865 or 0 then someting is wrong..
		'so we have to check if it is, because the default value of Err.code  is 0  it only is changed when an error occurs...
		If ErrCode = -2147217865 Then
			
			
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				
				Return ex.Message
			End Try
			
			
			
			Try 
				cmd2.ExecuteNonQuery()
			Catch ex As Exception
				TextDBConnection.Close()
				Return ex.Message
			End Try
			
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			Return TableName & " Table = Created"
		Else
			
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				Return ex.Message
			End Try
			
			
			ReturnString = TableName & " Table"
			'At this point we know that the table exist so we can start working on the fields....
			
			'Here we will try to add the AutoNumber field...if it is already there the command fails
			'and we carry on...
			cmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try 
				cmd.ExecuteNonQuery()
				ErrCheck = False
			Catch ex As Exception
				ErrCheck = True
			End Try
			If ErrCheck = False Then
				ReturnString = ReturnString & vbCr & "AutoNumber Field  Added "
			End If
			
			If ErrCheck = True Then
				'The AutoNumber column may still be there but as just a column rather than the auto number and primary kry
				'So we have to recreate the column as such...
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				Try 
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
				End If
			End If
			
			
			'This for loop goes through each command in the create table array and updates the table...
			For P = 1 To UpperBound
				
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD " & TableFieldComandArray(P)
				
				Try 
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & TableFieldComandArray(P) & " Field  Added "
				End If
				
				'Note:  To change the type of an existing field use the ALTER COLUMN command
				'LONGTEXT fields are skipped here
				If InStr(TableFieldComandArray(P), "LONGTEXT") = 0 Then
					If ErrCheck = True Then
						cmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & TableFieldComandArray(P)
						
						Try 
							' The ALTER COLUMN result is not added to ReturnString, so only an
							' added field changes the report.
							cmd.ExecuteNonQuery()
							ErrCheck = False
						Catch ex As Exception
							ErrCheck = True
						End Try
						
					End If
				End If
				
			Next 
			
			
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			
			If ReturnString = TableName & " Table" Then
				ReturnString = TableName & " Table = NO Changes"
			End If
			Return ReturnString
		End If
		
	End Function
	
	''' <summary>
	''' Follows the same steps as CheckBackOrderTable for PackingListPackagingType, which has
	''' AutoNumber and PackagingType.
	''' </summary>
	Public Function CheckPackagingTypeTable() As String
		
		Dim cmd As OleDbCommand
		Dim cmd2 As OleDbCommand
		Dim ConStr(10) As String
		
		Dim cs As New ConnectionStrings
		ConStr = cs.ReadAccessDBOwnerConnectionStrings
		
		Dim TableName As String = "PackingListPackagingType"
		
		
		Dim TableFieldComandArray() As String
		
		Dim da As New OleDbDataAdapter
		Dim ds As New DataSet
		Dim UpperBound As Integer
		Dim P As Integer
		Dim ErrCheck As Boolean
		Dim ErrCode As Long
		Dim ReturnString As String
		
		Dim TextDBConnection As New OleDbConnection(ConStr(1))
		
		cmd = New OleDbCommand(TableName, TextDBConnection)
		cmd2 = New OleDbCommand(TableName, TextDBConnection)
		
		
		cmd.Connection = TextDBConnection
		cmd2.Connection = TextDBConnection
		
		'This SQL command runs a query to check if the table exists...
		cmd.CommandText = "SELECT * FROM " & TableName
		
		
		'These commands will fill the data adapter and will recordThe err.number for the error if the value has not been set
		da.SelectCommand = cmd
		ds.Clear()
		
		'This resets the ErrCode to the initialized value of 0...
		ErrCode = 0
		
		'This command will fill or attempt to fill the DataAdapter.  If it doesn't work it will record an error code to the varible ErrCode
		
		cmd2.CommandText = "CREATE TABLE PackingListPackagingType (" & _
				"AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , " & _
				"PackagingType TEXT(30) ) "
		
		TableFieldComandArray = cmd2.CommandText.Split(","c)
		UpperBound = TableFieldComandArray.GetUpperBound(0)
		' " PackagingType TEXT(30) ) " is 26 characters and 24 trimmed, so the first 23 give "
		' PackagingType TEXT(30) ".
		TableFieldComandArray(UpperBound) = Mid(TableFieldComandArray(UpperBound), 1, Len(Trim(TableFieldComandArray(UpperBound))) - 1)
		If Globals.GetDatabaseSchema = True Then
			ReturnString = TableName
			
			For P = 1 To UpperBound
				ReturnString = ReturnString & vbCr & TableFieldComandArray(P)
				
			Next 
			Return ReturnString
		End If
		
		
		Try 
			da.Fill(ds, TableName)
		Catch ex As Exception
			If TypeOf ex Is OleDbException Then ErrCode = CType(ex, OleDbException).ErrorCode
			If ErrCode <> -2147217865 Then Return ex.Message
		End Try
		
		
		
		'The ErrCode will have been set if the table does not exist...we does this Err.code...if the value is not -2147217865 or 0 then someting is wrong..
		'so we have to check if it is, because the default value of Err.code  is 0  it only is changed when an error occurs...
		If ErrCode = -2147217865 Then
			
			
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				
				Return ex.Message
			End Try
			
			
			
			Try 
				cmd2.ExecuteNonQuery()
			Catch ex As Exception
				' Closes before returning the message so a failed CREATE does not leave the
				' connection open.
				TextDBConnection.Close()
				Return ex.Message
			End Try
			
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			Return TableName & " Table = Created"
		Else
			
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				Return ex.Message
			End Try
			
			
			ReturnString = TableName & " Table"
			'At this point we know that the table exist so we can start working on the fields....
			
			'Here we will try to add the AutoNumber field...if it is already there the command fails
			'and we carry on...
			cmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try 
				cmd.ExecuteNonQuery()
				ErrCheck = False
			Catch ex As Exception
				ErrCheck = True
			End Try
			If ErrCheck = False Then
				ReturnString = ReturnString & vbCr & "AutoNumber Field  Added "
			End If
			
			If ErrCheck = True Then
				'The AutoNumber column may still be there but as just a column rather than the auto number and primary kry
				'So we have to recreate the column as such...
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				Try 
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
				End If
			End If
			
			
			'This for loop goes through each command in the create table array and updates the table...
			For P = 1 To UpperBound
				
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD " & TableFieldComandArray(P)
				
				Try 
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & TableFieldComandArray(P) & " Field  Added "
				End If
				
				'Note:  To change the type of an existing field use the ALTER COLUMN command
				'LONGTEXT fields are skipped here
				If InStr(TableFieldComandArray(P), "LONGTEXT") = 0 Then
					If ErrCheck = True Then
						cmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & TableFieldComandArray(P)
						
						Try 
							cmd.ExecuteNonQuery()
							ErrCheck = False
						Catch ex As Exception
							ErrCheck = True
						End Try
						
					End If
				End If
				
			Next 
			
			
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			
			If ReturnString = TableName & " Table" Then
				ReturnString = TableName & " Table = NO Changes"
			End If
			Return ReturnString
		End If
		
	End Function
	
	''' <summary>
	''' Follows the same steps as CheckBackOrderTable for PackingListItemType, which has AutoNumber
	''' and ItemType.
	''' </summary>
	Public Function CheckItemTypeTable() As String
		
		Dim cmd As OleDbCommand
		Dim cmd2 As OleDbCommand
		Dim ConStr(10) As String
		
		Dim cs As New ConnectionStrings
		ConStr = cs.ReadAccessDBOwnerConnectionStrings
		
		Dim TableName As String = "PackingListItemType"
		
		
		Dim TableFieldComandArray() As String
		
		Dim da As New OleDbDataAdapter
		Dim ds As New DataSet
		Dim UpperBound As Integer
		Dim P As Integer
		Dim ErrCheck As Boolean
		Dim ErrCode As Long
		Dim ReturnString As String
		
		Dim TextDBConnection As New OleDbConnection(ConStr(1))
		
		cmd = New OleDbCommand(TableName, TextDBConnection)
		cmd2 = New OleDbCommand(TableName, TextDBConnection)
		
		
		cmd.Connection = TextDBConnection
		cmd2.Connection = TextDBConnection
		
		'This SQL command runs a query to check if the table exists...
		cmd.CommandText = "SELECT * FROM " & TableName
		
		
		'These commands will fill the data adapter and will recordThe err.number for the error if the value has not been set
		da.SelectCommand = cmd
		ds.Clear()
		
		'This resets the ErrCode to the initialized value of 0...
		ErrCode = 0
		
		'This command will fill or attempt to fill the DataAdapter.  If it doesn't work it will record an error code to the varible ErrCode
		
		cmd2.CommandText = "CREATE TABLE PackingListItemType (" & _
				"AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , " & _
				"ItemType TEXT(30) ) "
		
		TableFieldComandArray = cmd2.CommandText.Split(","c)
		UpperBound = TableFieldComandArray.GetUpperBound(0)
		' " ItemType TEXT(30) ) " is 21 characters and 19 trimmed, so the first 18 give " ItemType
		' TEXT(30) ".
		TableFieldComandArray(UpperBound) = Mid(TableFieldComandArray(UpperBound), 1, Len(Trim(TableFieldComandArray(UpperBound))) - 1)
		If Globals.GetDatabaseSchema = True Then
			ReturnString = TableName
			
			For P = 1 To UpperBound
				ReturnString = ReturnString & vbCr & TableFieldComandArray(P)
				
			Next 
			Return ReturnString
		End If
		
		
		Try 
			' Fill reads the whole table only to test that it exists, and the rows are not used
			' afterwards.
			da.Fill(ds, TableName)
		Catch ex As Exception
			If TypeOf ex Is OleDbException Then ErrCode = CType(ex, OleDbException).ErrorCode
			If ErrCode <> -2147217865 Then Return ex.Message
		End Try
		
		
		
		'The ErrCode will have been set if the table does not exist...we does this Err.code...if the value is not -2147217865 or 0 then someting is wrong..
		'so we have to check if it is, because the default value of Err.code  is 0  it only is changed when an error occurs...
		If ErrCode = -2147217865 Then
			
			
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				
				Return ex.Message
			End Try
			
			
			
			Try 
				cmd2.ExecuteNonQuery()
			Catch ex As Exception
				TextDBConnection.Close()
				Return ex.Message
			End Try
			
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			Return TableName & " Table = Created"
		Else
			
			Try 
				TextDBConnection.Open()
				
			Catch ex As Exception
				Return ex.Message
			End Try
			
			
			ReturnString = TableName & " Table"
			'At this point we know that the table exist so we can start working on the fields....
			
			'Here we will try to add the AutoNumber field...if it is already there the command fails
			'and we carry on...
			cmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
			Try 
				cmd.ExecuteNonQuery()
				ErrCheck = False
			Catch ex As Exception
				ErrCheck = True
			End Try
			If ErrCheck = False Then
				ReturnString = ReturnString & vbCr & "AutoNumber Field  Added "
			End If
			
			If ErrCheck = True Then
				'The AutoNumber column may still be there but as just a column rather than the auto number and primary kry
				'So we have to recreate the column as such...
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
				Try 
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
				End If
			End If
			
			
			'This for loop goes through each command in the create table array and updates the table...
			For P = 1 To UpperBound
				
				cmd.CommandText = "ALTER TABLE " & TableName & " ADD " & TableFieldComandArray(P)
				
				Try 
					cmd.ExecuteNonQuery()
					ErrCheck = False
				Catch ex As Exception
					ErrCheck = True
				End Try
				If ErrCheck = False Then
					ReturnString = ReturnString & vbCr & TableFieldComandArray(P) & " Field  Added "
				End If
				
				'Note:  To change the type of an existing field use the ALTER COLUMN command
				'LONGTEXT fields are skipped here
				If InStr(TableFieldComandArray(P), "LONGTEXT") = 0 Then
					If ErrCheck = True Then
						' The same text that failed as ADD is reused, so the column name and type
						' come from this one definition.
						cmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & TableFieldComandArray(P)
						
						Try 
							cmd.ExecuteNonQuery()
							ErrCheck = False
						Catch ex As Exception
							ErrCheck = True
						End Try
						
					End If
				End If
				
			Next 
			
			
			Try 
				TextDBConnection.Close()
			Catch ex As Exception
			End Try
			
			
			' Only the prefix set above is left when neither the key nor any field was added.
			If ReturnString = TableName & " Table" Then
				ReturnString = TableName & " Table = NO Changes"
			End If
			Return ReturnString
		End If
		
	End Function
	
End Class
End Namespace
