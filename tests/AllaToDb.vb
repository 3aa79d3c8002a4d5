Imports AllaTo

''' <summary>
''' A fresh AllaTo database folder for one test class, started as a new user starts the program: Client_AllaTo.config
''' beside the program names the folder, MainForm's Load reads the setup and opens Configuration, whose "Check for
''' tables and fields" builds the tables (AllaToSqlDb: SQL Server chosen and saved first). Use it with
''' <Collection("ui")> and Implements IClassFixture(Of AllaToDb); GlobalS then holds the program's settings.
''' </summary>
Public Class AllaToDb
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "allato" & Guid.NewGuid().ToString("N"))
    Public ReadOnly DbDir As String = Root & "/db/"
    ' The program reads Client_AllaTo.config beside the program that runs it: here the test runner.
    Public ReadOnly ClientConfig As String = Path.Combine(Application.StartupPath, "Client_AllaTo.config")
    Public ReadOnly Ui As New UiDriver
    ''' <summary>The last table check's report, as Configuration shows it.</summary>
    Public Shared Report As String
    Private client As String

    Public Sub New()
        Me.New(False)
    End Sub

    Protected Sub New(ByVal sql As Boolean)
        Directory.CreateDirectory(DbDir)
        Environment.SetEnvironmentVariable("ALLATO_SQLDIR", Root & "/sql")
        File.WriteAllText(ClientConfig, "<?xml version=""1.0"" encoding=""utf-8""?><configuration><appSettings>" &
            "<add key=""DATABASEDIR"" value=""" & DbDir & """ /><add key=""BITMAPDIR"" value=""" & DbDir & "Images/"" />" &
            "<add key=""LABELDIR"" value=""" & DbDir & "Labels/"" /><add key=""ReportDir"" value=""" & DbDir & "Reports/"" />" &
            "</appSettings></configuration>")
        GlobalS.NeedToCheckForFields = False
        Ui.Run(New MainForm, Function(f) Answer(f, sql), 60)
        client = File.ReadAllText(ClientConfig)
    End Sub

    ''' <summary>Puts this folder's Client_AllaTo.config back and reads the setup again, as the next start does.</summary>
    Public Sub Use()
        File.WriteAllText(ClientConfig, client)
        Dim cs As New PRIDANIA.ConnectionStrings
        cs.ReadSetup()
        cs.ReadConfig()
    End Sub

    ''' <summary>Plays the new user: chooses the database in Configuration, checks tables and fields, closes.</summary>
    Public Shared Function Answer(ByVal f As Form, ByVal sql As Boolean) As Boolean
        Dim config = TryCast(f, ConfigFrm)
        If config IsNot Nothing Then
            Later(f, Sub()
                         If sql Then
                             config.SQLOpt.Checked = True
                             Dim names = {"Wholesale", "WholesaleRequisitions", "Assembly", "Drawings", "PendingOrdersDownload"}
                             Dim boxes = {config.ConnStr1, config.ConnStr2, config.ConnStr3, config.ConnStr4, config.ConnStr5}
                             For i = 0 To 4
                                 boxes(i).Text = "Provider=SQLOLEDB;Data Source=localhost;Integrated Security=SSPI;Initial Catalog=" & names(i) & "_Sql"
                             Next
                             Press(config.TestAndSaveCmd)
                         End If
                         Press(config.CheckForTablesAndFieldsCmd)
                         config.Close()
                     End Sub)
        ElseIf TypeOf f Is SampleFrame Then
            Report = CType(f, SampleFrame).DisplayRTxt.Text
            f.Close()
        ElseIf TypeOf f Is SystemPasswordFrm Then
            Later(f, Sub()
                         CType(f, SystemPasswordFrm).PasswordTxt.Text = GlobalS.SP
                         CType(f, SystemPasswordFrm).OKCmd.PerformClick()
                     End Sub)
        ElseIf TypeOf f Is MainForm AndAlso Application.OpenForms.Cast(Of Form).Count(Function(o) o.Visible) = 1 Then
            f.Close()
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>Runs a step after the current timer tick, so dialogs it opens are answered meanwhile.</summary>
    Public Shared Sub Later(ByVal f As Form, ByVal [step] As Action)
        f.BeginInvoke([step])
    End Sub

    ''' <summary>Clicks a button as the user does: its tab page brought to the front first.</summary>
    Public Shared Sub Press(ByVal b As Button)
        Dim c As Control = b
        While c.Parent IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        End While
        b.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(ClientConfig)
        Directory.Delete(Root, True)
    End Sub
End Class

''' <summary>The same, with SQL Server chosen in Configuration (its databases in Root/sql).</summary>
Public Class AllaToSqlDb
    Inherits AllaToDb

    Public Sub New()
        MyBase.New(True)
    End Sub
End Class

Public Module DatabaseFiles
    ''' <summary>002_AllaTo/Reports/ beside the tests folder.</summary>
    Public Function ReportDir(<Runtime.CompilerServices.CallerFilePath> Optional ByVal here As String = "") As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(here), "../002_AllaTo/Reports")) & "/"
    End Function

    ''' <summary>Asserts that the picture handed to a report is the file's (the screens' ReDim adds one zero byte).</summary>
    Public Sub AssertHandedFile(ByVal handed As Object, ByVal file As String)
        Dim want = IO.File.ReadAllBytes(file)
        Dim got = CType(handed, Byte())
        Assert.NotEmpty(want)
        Assert.Equal(want, got.Take(want.Length))
        Assert.InRange(got.Length, want.Length, want.Length + 1)
    End Sub

    ''' <summary>Runs SQL on one of the program's database files (Wholesale.mdb, Assembly.mdb ...).</summary>
    Public Sub Exec(ByVal file As String, ByVal ParamArray sql As String())
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & GlobalS.SystemBaseDir & file)
            c.Open()
            For Each s In sql
                Using cmd = c.CreateCommand()
                    cmd.CommandText = s
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>The rows of a query on one of the program's database files.</summary>
    Public Function Query(ByVal file As String, ByVal sql As String) As DataTable
        Dim t As New DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & GlobalS.SystemBaseDir & file)
            Call New Mono.Data.Sqlite.SqliteDataAdapter(sql, c).Fill(t)
        End Using
        Return t
    End Function

    ''' <summary>The first cell of a query on one of the program's database files.</summary>
    Public Function Scalar(ByVal file As String, ByVal sql As String) As Object
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & GlobalS.SystemBaseDir & file)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
