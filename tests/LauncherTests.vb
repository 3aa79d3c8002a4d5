Imports DotNetVersionCheck

''' <summary>The launcher's jobs, each through MainFrm as the program runs it.</summary>
<Collection("ui")>
Public Class LauncherTests
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "launcher" & Guid.NewGuid().ToString("N"))
    Private ReadOnly appExe As String
    Private ReadOnly dbDir As String

    Public Sub New()
        appExe = Path.Combine(root, "app", "AllaTo.exe")
        dbDir = Path.Combine(root, "db") & "/"
        Directory.CreateDirectory(Path.Combine(root, "app"))
        Directory.CreateDirectory(dbDir & "Update")
        Directory.CreateDirectory(dbDir & "OldProgram")
        ' A stand-in for AllaTo.exe: a script that leaves a mark when it is started.
        File.WriteAllText(appExe, "#!/bin/sh" & vbLf & "echo $0 > " & root & "/started.txt" & vbLf)
        Process.Start("chmod", "+x " & appExe).WaitForExit()
        File.WriteAllText(Path.Combine(root, "app", "Client_AllaTo.config"),
            "<?xml version=""1.0"" encoding=""utf-8""?><configuration><appSettings><add key=""DATABASEDIR"" value=""" & dbDir & """ /></appSettings></configuration>")
        ClearRegistry()
        ' Each test is a fresh start of the launcher.
        BrowseForApplicationForm = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ClearRegistry()
        Directory.Delete(root, True)
    End Sub

    Private Shared Sub ClearRegistry()
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("Software\AllaTo", False)
    End Sub

    Private Function WaitForStart() As Boolean
        For i = 1 To 50
            If File.Exists(Path.Combine(root, "started.txt")) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub SameDateStartsTheProgramAndCloses()
        SetRegKey(appExe)
        File.Copy(appExe, dbDir & "Update/AllaTo.exe")
        File.SetLastWriteTime(dbDir & "Update/AllaTo.exe", File.GetLastWriteTime(appExe))
        Dim ui As New UiDriver
        ui.Run(New MainFrm, Nothing)
        Assert.True(WaitForStart())
        Assert.Empty(ui.Messages)
    End Sub

    <Fact>
    Public Sub RegistryPathInOtherLetterCaseReadsTheSetupBesideIt()
        SetRegKey(Path.Combine(root, "app", "allato.exe"))
        SystemBaseDir = Nothing
        Dim ui As New UiDriver
        ui.Run(New MainFrm, Function(f)
                                If TypeOf f IsNot MainFrm Then Return False
                                f.Close()
                                Return True
                            End Function)
        Assert.Equal(dbDir, SystemBaseDir)
    End Sub

    <Fact>
    Public Sub NewerCopyIsBackedUpOnceAndCopiedOver()
        SetRegKey(appExe)
        File.WriteAllText(dbDir & "Update/AllaTo.exe", "new version")
        File.SetLastWriteTime(dbDir & "Update/AllaTo.exe", New Date(2030, 5, 6, 7, 8, 0))
        File.WriteAllText(dbDir & "Update/LastUpdateFileDate.xml", "<NewDataSet><Table><EXEFILEDATE>01/01/2000</EXEFILEDATE></Table></NewDataSet>")
        Dim oldDate = Format(File.GetLastWriteTime(appExe), "MM/dd/yyyy hh:mm tt")
        Dim shown As String = Nothing
        Dim ui As New UiDriver
        ui.Run(New MainFrm, Function(f)
                                Dim m = TryCast(f, MainFrm)
                                If m Is Nothing Then Return False
                                shown = m.OldVersionDateLbl.Text & "|" & m.NewVersionDateLbl.Text
                                m.Close()
                                Return True
                            End Function)
        Assert.Equal(oldDate & "|05/06/2030 07:08 AM", shown)
        Assert.Equal("new version", File.ReadAllText(appExe))
        Assert.Single(Directory.GetFiles(dbDir & "OldProgram"))
        Assert.Contains("05/06/2030 07:08 AM", File.ReadAllText(dbDir & "Update/LastUpdateFileDate.xml"))

        ' The same update date again: no second backup.
        File.WriteAllText(appExe, "old again")
        ui = New UiDriver
        ui.Run(New MainFrm, Function(f)
                                If TypeOf f IsNot MainFrm Then Return False
                                f.Close()
                                Return True
                            End Function)
        Assert.Equal("new version", File.ReadAllText(appExe))
        Assert.Single(Directory.GetFiles(dbDir & "OldProgram"))
    End Sub

    <Fact>
    Public Sub BrowsedPathIsKeptInTheRegistry()
        File.Copy(appExe, dbDir & "Update/AllaTo.exe")
        File.SetLastWriteTime(dbDir & "Update/AllaTo.exe", File.GetLastWriteTime(appExe))
        Dim ui As New UiDriver
        ui.Run(New MainFrm, AddressOf New FileChooser(appExe).Step)
        Assert.Equal(appExe, GetRegKey())
        Assert.True(WaitForStart())
    End Sub

    <Fact>
    Public Sub EmptyChoiceEndsWithPathNotFound()
        Dim ui As New UiDriver
        ui.Run(New MainFrm, Function(f)
                                If TypeOf f IsNot BrowseForApplication Then Return False
                                f.Close()
                                Return True
                            End Function)
        Assert.Equal({"Path Not Found"}, ui.Messages)
        Assert.Equal("Not Found", GetRegKey())
    End Sub

    ''' <summary>Clicks the browse button, types the path into the open file dialog and accepts it.</summary>
    Private Class FileChooser
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public Function [Step](ByVal f As Form) As Boolean
            Dim browse = TryCast(f, BrowseForApplication)
            If browse Is Nothing Then Return False
            Dim dialog As FileDialog = browse.OpenFileDialog1
            Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            ' The file dialog's own window is not among Application.OpenForms, so a timer of its own answers it,
            ' again on each tick until the dialog has taken the answer.
            Dim answer As New Timer With {.Interval = 300}
            AddHandler answer.Tick,
                Sub()
                    Dim form = CType(GetType(FileDialog).GetField("form", flags).GetValue(dialog), Form)
                    If browse.IsDisposed Then answer.Stop()
                    If form Is Nothing OrElse Not form.Visible Then Return
                    CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), Control).Text = path
                    CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                End Sub
            answer.Start()
            ' Clicked after this tick returns, so the timers keep running while the file dialog is open.
            browse.BeginInvoke(New MethodInvoker(AddressOf browse.FindFileCmd.PerformClick))
            Return True
        End Function
    End Class
End Class
