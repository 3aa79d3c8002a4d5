Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic.Compatibility.VB6
Namespace PRIDANIA
#Region " Company Information "
    ''' <summary>
    ''' Holds the single CompanyInfo profile row. Every method loads the whole table and works on
    ''' row 0, except where a method reloads the rows in a different order.
    ''' </summary>
    Public Class CompanyInformation
        '========================================================================================================
        '-Gets the company information record
        Public Function GetInfo() As DataSet
            ' Shared variables with the local privates names Cmd and 
            ' DatasetInfo are defined
            Dim Cmd As OleDbCommand
            ' The connection is never opened here; Fill and Update open a closed connection and
            ' close it again themselves.
            Dim Daptr1 As New OleDbDataAdapter
            Dim DatasetInfo As New DataSet
            ' outer wit will hold all the information to be returned
            Dim C8 As DataSet
            ' Connect to SQL data sets
            Dim oCn As New OleDbConnection(ConnectionString1)
            Cmd = New OleDbCommand("CompanyInfo", oCn)
            ' Specify Connection Information
            Cmd.Connection = oCn
            ' Specify which fields need to be brought from SQL Server
            Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY CompanyName ;"
            ' Tell dataset which Command will return information
            Daptr1.SelectCommand = Cmd

            ' then import data to the dataset
            DatasetInfo.Clear()
            Dim VyPair As Integer
            Try
                Daptr1.Fill(DatasetInfo, "CompanyInfo")
            Catch ey As Exception
            End Try
            ' first check to see if there is an auto number
            Try
                ' If the fill failed, the table does not exist and this line throws. The catch
                ' then returns the empty data set. A null or missing AutoNumber also ends here,
                ' and the rows are returned in company name order.
                If DatasetInfo.Tables("CompanyInfo").Rows.Count > 0 Then
                    VyPair = DatasetInfo.Tables("CompanyInfo").Rows(0).Item("AutoNumber")
                End If
            Catch Except As Exception
                C8 = DatasetInfo
                Return C8
            End Try
            ' Specify Connection Information
            Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY AutoNumber ;"

            ' Tell dataset which Command will return information
            Daptr1.SelectCommand = Cmd
            ' then import data to the dataset
            DatasetInfo.Clear()
            ' Clear keeps the table and its columns, so this fill replaces only the rows. If this
            ' fill fails, an empty table with the same columns is returned.
            Try
                Daptr1.Fill(DatasetInfo, "CompanyInfo")
            Catch Ey As Exception
            End Try
            Return DatasetInfo
        End Function
        ''' <summary>
        ''' Edits the first row by company name, or adds a row when the table is empty.
        ''' </summary>
        Sub UpdateInfo(ByVal Name As String, ByVal Address As String, ByVal city As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Fax As String, ByVal Logo As String, ByVal Poftr As String, ByVal Emailserver As String, ByVal EmailSubject As String, ByVal EmailBody As String, ByVal UseAuthentication As Boolean, ByVal UserAuthentication As Boolean, ByVal SystemAuthentication As Boolean, ByVal AuthenticationName As String, ByVal AuthenticationPassword As String, ByVal Salesftr As String)
            ' use this one when there is only one record 
            Dim Cmd As OleDbCommand
            Dim Daptr1 As New OleDbDataAdapter
            Dim DatasetInfo As New DataSet
            ' Connect to SQL data sets
            Dim oCn As New OleDbConnection(ConnectionString1)
            Cmd = New OleDbCommand("CompanyInfo", oCn)
            ' Specify Connection Information
            Cmd.Connection = oCn
            ' Specify which fields need to be brought from SQL Server
            Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY CompanyName ;"
            ' Tell dataset which Command will return information
            Daptr1.SelectCommand = Cmd

            ' then import data to the dataset
            DatasetInfo.Clear()
            ' A failed fill here is not caught and reaches the caller.
            Daptr1.Fill(DatasetInfo, "CompanyInfo")
            ' Only the row at position 1 is deleted on each call. With three or more rows, the
            ' extra rows stay until later saves.
            If DatasetInfo.Tables("CompanyInfo").Rows.Count > 1 Then
                ' remove the extra record
                DatasetInfo.Tables("CompanyInfo").Rows(1).Delete()
                ' The command builder must exist before Update so the adapter can build the
                ' delete, update and insert commands from the select.
                Dim YN As New OleDbCommandBuilder(Daptr1)
                Daptr1.Update(DatasetInfo, "CompanyInfo")
                ' set loader again
                Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY CompanyName ;"
                ' Tell dataset which Command will return information
                Daptr1.SelectCommand = Cmd
                ' Reload so that row 0 is the first remaining row by company name and no deleted
                ' row is edited.
                DatasetInfo.Clear()
                Daptr1.Fill(DatasetInfo, "CompanyInfo")

            End If
            If DatasetInfo.Tables("CompanyInfo").Rows.Count > 0 Then
                ' edit
                DatasetInfo.Tables("CompanyInfo").Rows(0).BeginEdit()
                ' A blank name, address, city, state or zip keeps the stored value, while the
                ' other text fields below are cleared when blank. Trim and Len treat Nothing as
                ' blank.
                If Len(Trim(Name)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("CompanyName") = Name
                If Len(Trim(Address)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("StreetAddress") = Address
                If Len(Trim(city)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("City") = city
                If Len(Trim(state)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("State") = state
                If Len(Trim(zip)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("Zip") = zip
                If Len(Trim(Phone)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("Phone") = Phone
                If Not Len(Trim(Phone)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("Phone") = vbNullString
                If Len(Trim(Fax)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("Fax") = Fax
                If Not Len(Trim(Fax)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("Fax") = vbNullString
                If Len(Trim(Logo)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("Logo") = Logo
                If Not Len(Trim(Logo)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("Logo") = vbNullString
                If Len(Trim(Poftr)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("POFooterMemo") = Poftr
                If Not Len(Trim(Poftr)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("POFooterMemo") = vbNullString
                If Len(Trim(Emailserver)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("EmailServer") = Emailserver
                If Not Len(Trim(Emailserver)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("EmailServer") = vbNullString
                If Len(Trim(EmailSubject)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("EmailSubject") = EmailSubject
                If Not Len(Trim(EmailSubject)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("EmailSubject") = vbNullString
                If Len(Trim(EmailBody)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("EmailBody") = EmailBody
                If Not Len(Trim(EmailBody)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("EmailBody") = vbNullString
                If Len(Trim(Salesftr)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("SalesFooterMemo") = Salesftr
                If Not Len(Trim(Salesftr)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("SalesFooterMemo") = vbNullString

                ' Any failure here skips the remaining authentication fields without an error.
                ' Values already set stay on the row and are still saved.
                Try
                    DatasetInfo.Tables("CompanyInfo").Rows(0).Item("UseAuthentication") = UseAuthentication
                    DatasetInfo.Tables("CompanyInfo").Rows(0).Item("UserAuthentication") = UserAuthentication
                    DatasetInfo.Tables("CompanyInfo").Rows(0).Item("SystemAuthentication") = SystemAuthentication
                    If Len(Trim(AuthenticationName)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("AuthenticationName") = AuthenticationName
                    If Not Len(Trim(AuthenticationName)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("AuthenticationName") = vbNullString

                    ' The password is written based on the name, not on its own value. When a name
                    ' is given, the password is stored even if it is blank. When no name is given,
                    ' the password is cleared.
                    If Len(Trim(AuthenticationName)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("AuthenticationPassword") = AuthenticationPassword
                    If Not Len(Trim(AuthenticationName)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("AuthenticationPassword") = vbNullString
                Catch txg As Exception
                End Try


                DatasetInfo.Tables("CompanyInfo").Rows(0).EndEdit()
                ' As with the delete above, the builder is created before Update so the edited row
                ' can be written.
                Dim YN As New OleDbCommandBuilder(Daptr1)


                Daptr1.Update(DatasetInfo, "CompanyInfo")
            Else
                ' add
                ' A new row object
                Dim drow As DataRow
                ' Next line identifies the row!
                Dim drows As DataRowCollection
                drows = DatasetInfo.Tables("CompanyInfo").Rows
                ' This 'gets' a new row using your table name.
                drow = DatasetInfo.Tables("CompanyInfo").NewRow()
                ' set fields
                If Len(Trim(Name)) > 0 Then drow("CompanyName") = Name
                If Len(Trim(Address)) > 0 Then drow("StreetAddress") = Address
                If Len(Trim(city)) > 0 Then drow("City") = city
                If Len(Trim(state)) > 0 Then drow("State") = state
                If Len(Trim(zip)) > 0 Then drow("Zip") = zip
                If Len(Trim(Phone)) > 0 Then drow("Phone") = Phone
                If Len(Trim(Fax)) > 0 Then drow("Fax") = Fax
                If Len(Trim(Logo)) > 0 Then drow("Logo") = Logo
                If Len(Trim(Poftr)) > 0 Then drow("POFooterMemo") = Poftr
                If Len(Trim(Emailserver)) > 0 Then drow("EmailServer") = Emailserver
                If Len(Trim(EmailSubject)) > 0 Then drow("EmailSubject") = EmailSubject
                If Len(Trim(EmailBody)) > 0 Then drow("EmailBody") = EmailBody
                If Len(Trim(Salesftr)) > 0 Then drow("SalesFooterMemo") = Salesftr
                drow("UseAuthentication") = UseAuthentication
                drow("UserAuthentication") = UserAuthentication
                drow("SystemAuthentication") = SystemAuthentication
                If Len(Trim(AuthenticationName)) > 0 Then drow("AuthenticationName") = AuthenticationName
                If Len(Trim(AuthenticationPassword)) > 0 Then drow("AuthenticationPassword") = AuthenticationPassword

                ' Update inserts only rows that belong to the table, so the row must be added
                ' before the call.
                drows.Add(drow)
                Dim YN As New OleDbCommandBuilder(Daptr1)
                'update database

                Daptr1.Update(DatasetInfo, "CompanyInfo")
            End If
        End Sub
        ''' <summary>
        ''' Returns the quote footer of the first row by company name, or an empty string.
        ''' </summary>
        Function GetQuoteFooter() As String
            ' Shared variables with the local privates names Cmd and 
            ' DatasetInfo are defined
            Dim Cmd As OleDbCommand
            Dim Daptr1 As New OleDbDataAdapter
            Dim DatasetInfo As New DataSet
            ' Connect to SQL data sets
            Dim oCn As New OleDbConnection(ConnectionString1)
            Cmd = New OleDbCommand("CompanyInfo", oCn)
            ' Specify Connection Information
            Cmd.Connection = oCn
            ' Specify which fields need to be brought from SQL Server
            Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY CompanyName ;"

            ' Tell dataset which Command will return information
            Daptr1.SelectCommand = Cmd

            'Command returns information and is Loaded into dataset
            DatasetInfo.Clear()
            Try
                Daptr1.Fill(DatasetInfo, "CompanyInfo")
            Catch Ex As Exception
                Throw
            End Try

            ' A failed fill is passed on to the caller above, so the table is present here.
            If DatasetInfo.Tables("CompanyInfo").Rows.Count > 0 Then
                ' A value that CheckNull reports as null gives an empty footer, the same as an
                ' empty table.
                If CheckNull(DatasetInfo.Tables("CompanyInfo").Rows(0).Item("QuoteFooterMemo")) = False Then
                    GetQuoteFooter = DatasetInfo.Tables("CompanyInfo").Rows(0).Item("QuoteFooterMemo")
                Else
                    GetQuoteFooter = ""
                End If
            Else
                GetQuoteFooter = ""
            End If

        End Function

        ''' <summary>
        ''' Writes the quote footer into the first row by company name.
        ''' </summary>
        Sub SaveQuoteFooter(ByVal Footer As String)
            Dim Cmd As OleDbCommand
            Dim Daptr1 As New OleDbDataAdapter
            Dim DatasetInfo As New DataSet
            ' Connect to SQL data sets
            Dim oCn As New OleDbConnection(ConnectionString1)
            ' The text given here is replaced by CommandText below before the command is used.
            Cmd = New OleDbCommand("ListOfParts", oCn)
            ' Specify Connection Information
            Cmd.Connection = oCn
            ' Specify which fields need to be brought from SQL Server
            Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY CompanyName ;"
            ' Tell dataset which Command will return information
            Daptr1.SelectCommand = Cmd


            ' then import data to the dataset
            DatasetInfo.Clear()
            Try
                Daptr1.Fill(DatasetInfo, "CompanyInfo")
            Catch ex As Exception
                Throw
            End Try
            ' With no row present, nothing is saved and no error is raised.
            If DatasetInfo.Tables("CompanyInfo").Rows.Count > 0 Then

                DatasetInfo.Tables("CompanyInfo").Rows(0).BeginEdit()
                ' A blank or Nothing footer clears the stored memo.
                If Len(Trim(Footer)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("QuoteFooterMemo") = Footer
                If Not Len(Trim(Footer)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("QuoteFooterMemo") = vbNullString
                DatasetInfo.Tables("CompanyInfo").Rows(0).EndEdit()
                Dim YN As New OleDbCommandBuilder(Daptr1)
                Daptr1.Update(DatasetInfo, "CompanyInfo")
            End If
        End Sub
        ''' <summary>
        ''' Returns the work order traveler footer of the first row by company name, or an empty
        ''' string.
        ''' </summary>
        Function GetWorkOrderTravelerFooter() As String
            ' Shared variables with the local privates names Cmd and 
            ' DatasetInfo are defined
            Dim Cmd As OleDbCommand
            Dim Daptr1 As New OleDbDataAdapter
            Dim DatasetInfo As New DataSet
            ' Connect to SQL data sets
            Dim oCn As New OleDbConnection(ConnectionString1)
            Cmd = New OleDbCommand("CompanyInfo", oCn)
            ' Specify Connection Information
            Cmd.Connection = oCn
            ' Specify which fields need to be brought from SQL Server
            Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY CompanyName ;"

            ' Tell dataset which Command will return information
            Daptr1.SelectCommand = Cmd

            'Command returns information and is Loaded into dataset
            DatasetInfo.Clear()
            Try
                Daptr1.Fill(DatasetInfo, "CompanyInfo")
            Catch Ex As Exception
                Throw
            End Try

            ' A failed fill is passed on to the caller above, so the table is present here.
            If DatasetInfo.Tables("CompanyInfo").Rows.Count > 0 Then
                If CheckNull(DatasetInfo.Tables("CompanyInfo").Rows(0).Item("WorkOrderFooterMemo")) = False Then
                    GetWorkOrderTravelerFooter = DatasetInfo.Tables("CompanyInfo").Rows(0).Item("WorkOrderFooterMemo")
                Else
                    GetWorkOrderTravelerFooter = ""
                End If
            Else
                GetWorkOrderTravelerFooter = ""
            End If

        End Function

        ''' <summary>
        ''' Writes the work order traveler footer into the first row by company name.
        ''' </summary>
        Sub SaveWorkOrderTravelerFooter(ByVal Footer As String)
            Dim Cmd As OleDbCommand
            Dim Daptr1 As New OleDbDataAdapter
            Dim DatasetInfo As New DataSet
            ' Connect to SQL data sets
            Dim oCn As New OleDbConnection(ConnectionString1)
            ' The text given here is replaced by CommandText below before the command is used.
            Cmd = New OleDbCommand("ListOfParts", oCn)
            ' Specify Connection Information
            Cmd.Connection = oCn
            ' Specify which fields need to be brought from SQL Server
            Cmd.CommandText = "SELECT * FROM CompanyInfo ORDER BY CompanyName ;"
            ' Tell dataset which Command will return information
            Daptr1.SelectCommand = Cmd


            ' then import data to the dataset
            DatasetInfo.Clear()
            Try
                Daptr1.Fill(DatasetInfo, "CompanyInfo")
            Catch ex As Exception
                Throw
            End Try
            ' With no row present, nothing is saved and no error is raised.
            If DatasetInfo.Tables("CompanyInfo").Rows.Count > 0 Then

                DatasetInfo.Tables("CompanyInfo").Rows(0).BeginEdit()
                ' A blank or Nothing footer clears the stored memo.
                If Len(Trim(Footer)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("WorkOrderFooterMemo") = Footer
                If Not Len(Trim(Footer)) > 0 Then DatasetInfo.Tables("CompanyInfo").Rows(0).Item("WorkOrderFooterMemo") = vbNullString
                DatasetInfo.Tables("CompanyInfo").Rows(0).EndEdit()
                Dim YN As New OleDbCommandBuilder(Daptr1)
                Daptr1.Update(DatasetInfo, "CompanyInfo")
            End If
        End Sub
    End Class
#End Region
End Namespace
