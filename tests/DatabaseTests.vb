Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>
''' The database stand-in as the program uses it. Tables come from the program's own "check for tables and
''' fields" (through the fixture), in Access mode and in SQL mode; the translation rules are seen through the data
''' classes whose SQL uses them.
''' </summary>
<Collection("ui")>
Public Class DatabaseTests

    ''' <summary>Runs every check of the mode's upgrade class, as Configuration's "Display Schema" does; returns the reports.</summary>
    Private Shared Function RunChecks(ByVal sql As Boolean) As List(Of String)
        Dim up As Object = If(sql, CObj(New UpgradeSQLTableFields), New UpgradeAccessTableFields)
        Dim reports As New List(Of String)
        For Each m In up.GetType().GetMethods().Where(Function(x) x.Name.StartsWith("Check") AndAlso x.GetParameters().Length = 0 AndAlso x.DeclaringType Is up.GetType())
            Dim r = CStr(m.Invoke(up, Nothing))
            If r <> "" Then reports.Add(r)
        Next
        Return reports
    End Function

    ''' <summary>Runs SQL on a stand-in file directly (to take a table or field away).</summary>
    Private Shared Sub Exec(ByVal file As String, ByVal sql As String)
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' After the program's check on empty folders, a second check finds every table and field there. A table or field
    ' taken away is found missing (the engines' missing-table error) and made again.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub TableCheckCreatesEveryTableAndFieldAndASecondRunChangesNothing(ByVal sql As Boolean)
        Using db As AllaToDb = If(sql, New AllaToSqlDb, New AllaToDb)
            db.Use()
            Dim reports = RunChecks(sql)
            Assert.True(reports.Count >= 75, reports.Count & " checks")
            Assert.All(reports, Sub(r) Assert.Matches("^(\S+ +Table = NO Changes\s*)+$", r))
            Dim file = If(sql, db.Root & "/sql/wholesale_sql.db", db.DbDir & "Wholesale.mdb")
            Exec(file, "DROP TABLE BackOrder")
            Exec(file, "ALTER TABLE Category DROP COLUMN CategoryName")
            reports = RunChecks(sql)
            Assert.Contains("BackOrder Table = Created", reports)
            Assert.Contains(reports, Function(r) r.StartsWith("Category Table") AndAlso r.Contains("Added"))
            Assert.Equal(2, reports.Where(Function(r) Not r.Contains("NO Changes")).Count())
        End Using
    End Sub

    ' A missing column that can't be added (here another user holds the file's write lock) is reported with the
    ' engine's reason, not as "NO Changes".
    <Fact>
    Public Sub TableCheckReportsAMissingColumnItCouldNotAdd()
        Using db As New AllaToDb
            db.Use()
            Dim file = db.DbDir & "Assembly.mdb"
            Exec(file, "ALTER TABLE BuildOrderItems DROP COLUMN RevNum")
            Using other As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
                other.Open()
                Using cmd = other.CreateCommand()
                    cmd.CommandText = "BEGIN IMMEDIATE"
                    cmd.ExecuteNonQuery()
                End Using
                Dim report = New UpgradeAccessTableFields().CheckBuildOrderItemsTable()
                Assert.StartsWith("BuildOrderItems Table" & vbCr & " RevNum TEXT(15)  Field NOT Added: ", report)
            End Using
        End Using
    End Sub

    ' Display Schema in SQL mode lists each key column as its CREATE writes it, IDENTITY(1,1), and OffsetDays as the int
    ' that AssemblyName's and ReleasedAssemblyName's CREATE make.
    <Fact>
    Public Sub SqlSchemaListsTheKeyAndOffsetDaysAsTheCreateMakesThem()
        Using db As New AllaToSqlDb
            db.Use()
            GlobalS.GetDatabaseSchema = True
            Try
                Dim reports = RunChecks(True)
                Assert.True(reports.Where(Function(r) r.Contains("IDENTITY(1,1)")).Count() >= 75)
                Assert.All(reports, Sub(r) Assert.DoesNotContain("IDENTITY(11)", r))
                For Each t In {"AssemblyName", "ReleasedAssemblyName"}
                    Assert.Contains(reports, Function(r) r.Contains(".dbo." & t & " (") AndAlso r.Contains(vbCr & " OffsetDays int NOT NULL"))
                Next
            Finally
                GlobalS.GetDatabaseSchema = False
            End Try
        End Using
    End Sub

    ' ECOInfo's searches write #date# literals and the word False/True for Yes/No; the closed ECO reads back typed.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub DateLiteralsAndYesNoColumnsWorkAndReadBackTyped(ByVal sql As Boolean)
        Using db As AllaToDb = If(sql, New AllaToSqlDb, New AllaToDb)
            db.Use()
            Dim eco As New ECOInfo
            eco.CreateNewECOControlItem("E1", "A1", "A", "B", "me", 0, 1, "In House", 0, False)
            eco.CreateNewECOControlItem("E2", "A1", "B", "C", "me", 0, 1, "In House", 0, False)
            Dim found = Function(what As String, d1 As String, d2 As String) eco.GetSearchInfo("", what, d1, d2, "EcoNum").Tables("ECOControl").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("EcoNum"))).ToArray()
            Assert.Equal({"E1", "E2"}, found("EcoDates", "01/01/2020", "12/31/2099"))
            Assert.Empty(found("EcoDates", "01/01/2000", "12/31/2001"))
            eco.CloseECO("E2", "03/04/2025", "me")
            Assert.Equal({"E1"}, found("OpenEco", "", ""))
            Dim closed = eco.GetInfo("E2").Tables(0).Rows(0)
            Assert.Equal(True, closed("EcoClosed"))
            Assert.Equal(#3/4/2025#, closed("DateClosed"))
        End Using
    End Sub

    ' The screens search with a quoted LIKE pattern ('S1%'); Jet and SQL Server compare text without case.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub LikeWildcardsMatchAsTheEnginesDo(ByVal sql As Boolean)
        Using db As AllaToDb = If(sql, New AllaToSqlDb, New AllaToDb)
            db.Use()
            Dim inv As New InventoryInfo
            For Each num In {"AB-1", "AB-2", "XAB-3"}
                inv.AddNewInventoryItemInfo(num, num, "", "Part " & num, "", "", "", 0, "", 0, 0.0, 0.0, "", "", "", "", "", 0,
                                            False, "0", 0, "", "", "Each", "Each", 1, "0", "0", "0", "0", "0", "0", "", "", "", "", "", "")
            Next
            Dim search = Function(key As String) inv.SearchInventory(key, "StockNum", "").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("StockNum"))).OrderBy(Function(x) x).ToArray()
            Assert.Equal({"AB-1", "AB-2"}, search("'ab%'"))
            Assert.Equal({"AB-1", "AB-2", "XAB-3"}, search("'%AB-_'"))
            Assert.Equal({"AB-2"}, search("'AB-2'"))
        End Using
    End Sub
End Class
