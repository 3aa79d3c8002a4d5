' Imports country rows from a fixed-width CountryCodes.txt in SystemLabelDir into the CountryCodes
' table. Two variants share the same logic: one uses OleDb and the other uses SqlClient. Each
' fills the existing table so the DataTable has its schema and returns early if the file is
' absent. It then adds one row per line and finally lets a command builder INSERT the added rows.
' Existing rows are never compared, so running it twice appends every line again.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Namespace PRIDANIA
Public Class CountryCodesInfo

    Public Sub LoadCountryCodesFromTextFile(ByVal ConStr As String)

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim DC As OleDbCommand
        Dim ConS As OleDbConnection
        Dim CountryName As String, Code1 As String, Code2 As String, ProdBbyS As String
        Dim DB As OleDbCommandBuilder
        Dim DR As DataRow
        Dim DRC As DataRowCollection
        Dim Field As String
        Dim TxtData As Boolean

        ConS = New OleDbConnection(ConStr)
        DC = New OleDbCommand("Category", ConS)
        DC.Connection = ConS
        DC.CommandText = "SELECT * FROM CountryCodes "
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "CountryCodes")
        ' The table is filled before the file check, so the database is read even when there is
        ' nothing to import.
        TxtData = System.IO.File.Exists(SystemLabelDir & "CountryCodes.txt")
        If Not TxtData Then Exit Sub
        FileOpen(1, SystemLabelDir & "CountryCodes.txt", OpenMode.Input)
        Try
        DRC = DS.Tables("CountryCodes").Rows
        Do Until EOF(1)
            ' LineInput reads the whole line, so a comma inside a column stays in its field.
            Field = LineInput(1)
            'pull from file countryname,country1,country2,ProbBuy
            CountryName = Trim(Left(Field, 48))
            ' Columns are read by position: name 1–48, code1 49–50, code2 57–59, number 65–67. A
            ' line shorter than 49 characters gives "" here, so those columns stay DBNull.
            Code1 = Mid(Field, 49, 2)
            Code2 = Mid(Field, 57, 3)
            ProdBbyS = Mid(Field, 65, 3)

            DR = DS.Tables("CountryCodes").NewRow
            ' Defaults to 0 so a blank number field still stores a value.
            DR("CountryCodeNum") = 0
            If Len(Trim(CountryName)) > 0 Then DR("CountryName") = CountryName
            If Len(Trim(Code1)) > 0 Then DR("CountryCode1") = Code1
            If Len(Trim(Code2)) > 0 Then DR("CountryCode2") = Code2
            ' CInt throws on non-numeric text such as "ab"; Finally closes the file, and because
            ' Update comes later, no rows from that run are saved.
            If Len(Trim(ProdBbyS)) > 0 Then DR("CountryCodeNum") = CInt(ProdBbyS)
            DRC.Add(DR)

        Loop
        Finally
        ' File number 1 is fixed, so closing it here, even on error, frees it for the other
        ' variant or a later call.
        FileClose(1)
        End Try
        ' Creating the builder before Update lets the adapter generate the INSERT for each new
        ' row.
        DB = New OleDbCommandBuilder(DA)
        DA.Update(DS, "CountryCodes")

    End Sub

    Public Sub LoadSQLCountryCodesFromTextFile(ByVal ConStr As String)

        Dim DA As New SqlClient.SqlDataAdapter
        Dim DS As New DataSet
        Dim DC As SqlClient.SqlCommand
        Dim ConS As SqlClient.SqlConnection
        Dim CountryName As String, Code1 As String, Code2 As String, ProdBbyS As String
        Dim DB As Object
        Dim DR As DataRow
        Dim DRC As DataRowCollection
        Dim Field As String
        Dim TxtData As Boolean

        ConS = New SqlClient.SqlConnection(ConStr)
        DC = New SqlClient.SqlCommand("Category", ConS)
        DC.Connection = ConS
        DC.CommandText = "SELECT * FROM CountryCodes "
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "CountryCodes")
        TxtData = System.IO.File.Exists(SystemLabelDir & "CountryCodes.txt")
        If Not TxtData Then Exit Sub
        FileOpen(1, SystemLabelDir & "CountryCodes.txt", OpenMode.Input)
        Try
        DRC = DS.Tables("CountryCodes").Rows
        Do Until EOF(1)
            Field = LineInput(1)
            'pull from file countryname,country1,country2,ProbBuy
            CountryName = Trim(Left(Field, 48))
            Code1 = Mid(Field, 49, 2)
            Code2 = Mid(Field, 57, 3)
            ProdBbyS = Mid(Field, 65, 3)

            DR = DS.Tables("CountryCodes").NewRow
            DR("CountryCodeNum") = 0
            If Len(Trim(CountryName)) > 0 Then DR("CountryName") = CountryName
            If Len(Trim(Code1)) > 0 Then DR("CountryCode1") = Code1
            If Len(Trim(Code2)) > 0 Then DR("CountryCode2") = Code2
            If Len(Trim(ProdBbyS)) > 0 Then DR("CountryCodeNum") = CInt(ProdBbyS)
            DRC.Add(DR)

        Loop
        Finally
        FileClose(1)
        End Try
        ' The builder is held in an Object variable; only its creation matters, because it
        ' attaches itself to DA.
        DB = New SqlClient.SqlCommandBuilder(DA)
        DA.Update(DS, "CountryCodes")

    End Sub

End Class
End Namespace
