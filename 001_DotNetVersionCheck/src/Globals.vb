''' <summary>
''' Shared launcher state: directory paths read from a config file that sits beside the executable,
''' registry helpers for the install path, and an XML-backed record of the last executable file
''' date. SystemFilePath must be set before ReadSetup runs, because ReadSetup derives the config
''' location from it. ReadSetup in turn fills SystemBaseDir, which both date routines use to find
''' their XML file. LastExecFileDate is the value that ReadLastExeFileDate loads and
''' WriteCurrentExeFileDate saves back.
''' </summary>
Module Globals
    Public SystemImageDir As String
    ''' <summary>The picture extension that ViewImage looks for: the launcher's logo is a .jpg.</summary>
    Public PictureType As String = ".jpg"
    Public SystemLabelDir As String
    Public SystemBaseDir As String
    Public SystemReportDir As String
    Public ClientLabelImportDir As String
    Public SystemBarcodeImageDir As String
    Public SystemClosedWOPath As String
    Public BrowseForApplicationForm As BrowseForApplication
    Public SystemFilePath As String
    Public LastExecFileDate As String
    ''' <summary>
    ''' Returns InstallPath from HKLM\Software\AllaTo, or an empty string if that value is
    ''' absent. Any exception while opening, reading or closing gives "Not Found" instead, including
    ''' a missing key, where OpenSubKey returns Nothing and GetValue then throws.
    ''' </summary>
    Public Function GetRegKey() As String
        Dim RegistryKeyCurrentUser As Microsoft.Win32.RegistryKey
        Dim RegistryKeyString As String

        Try
            RegistryKeyCurrentUser = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\AllaTo", False)
        Catch ex As Exception
            GetRegKey = "Not Found"
            Exit Function
        End Try

        Try
            RegistryKeyString = CStr(RegistryKeyCurrentUser.GetValue("InstallPath", ""))
        Catch ex As Exception
            GetRegKey = "Not Found"
            Exit Function
        End Try

        Try
            RegistryKeyCurrentUser.Close()
        Catch ex As Exception
            GetRegKey = "Not Found"
            Exit Function
        End Try

        Return RegistryKeyString
    End Function
    Public Sub SetRegKey(ByVal Path As String)
        Dim key As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens the key when it already exists, so calling SetRegKey again only
        ' overwrites InstallPath.
        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        key.CreateSubKey("AllaTo").Close()
        key.Close()
        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\AllaTo", True)
        key.SetValue("InstallPath", Path)
        key.Close()
    End Sub
    Public Sub ReadSetup()
        Dim Config As New AMS.Profile.Config
        Dim CurrentFile As String
        Dim pos As Integer

        ' SystemFilePath must contain "AllaTo.exe", in any letter case. The config sits
        ' beside the executable, so "C:\App\Bin\AllaTo.exe" gives
        ' "C:\App\Bin\Client_AllaTo.config".
        pos = InStr(1, SystemFilePath, "AllaTo.exe", CompareMethod.Text)
        ' pos - 1 keeps everything before the file name, including its trailing backslash, so the
        ' config name can be appended directly.
        CurrentFile = Mid(SystemFilePath, 1, pos - 1)
        CurrentFile = CurrentFile & "Client_" & "AllaTo" & ".config"

        Config.Name = CurrentFile
        Config.GroupName = Nothing

        ' The paths are concatenated without a separator elsewhere (for example, SystemBaseDir &
        ' "Update\..."), so DATABASEDIR is expected to end with a backslash.
        SystemBaseDir = CStr(Config.GetValue("appSettings", "DATABASEDIR"))
        SystemImageDir = CStr(Config.GetValue("appSettings", "BITMAPDIR"))
        SystemLabelDir = CStr(Config.GetValue("appSettings", "LABELDIR"))
        SystemBarcodeImageDir = CStr(Config.GetValue("appSettings", "BARCODEDIR"))
        SystemClosedWOPath = CStr(Config.GetValue("appSettings", "CLOSEDWORKORDERS"))
        SystemReportDir = CStr(Config.GetValue("appSettings", "ReportDir"))
    End Sub
    Public Sub ReadLastExeFileDate()
        Dim UpdateDataSet As New DataSet
        Try
            UpdateDataSet.ReadXml(SystemBaseDir & "Update\LastUpdateFileDate.xml")
            ' Takes EXEFILEDATE from the first row of the first table. A missing file, table, row
            ' or column falls back to 01/01/2000.
            LastExecFileDate = CStr(UpdateDataSet.Tables(0).Rows(0).Item("EXEFILEDATE"))
        Catch ex As Exception
            LastExecFileDate = "01/01/2000"
        End Try
    End Sub
    Public Sub WriteCurrentExeFileDate()
        Dim UpdateDataSet As New DataSet
        Try
            UpdateDataSet.ReadXml(SystemBaseDir & "Update\LastUpdateFileDate.xml")
            ' Only the existing first row is changed, so the XML file must already exist with that
            ' row. Any failure is swallowed, and in that case nothing is written.
            UpdateDataSet.Tables(0).Rows(0).BeginEdit()
            UpdateDataSet.Tables(0).Rows(0).Item("EXEFILEDATE") = LastExecFileDate
            UpdateDataSet.Tables(0).Rows(0).EndEdit()
            UpdateDataSet.Tables(0).AcceptChanges()
            ' The whole DataSet is rewritten to the same path it was read from, replacing the
            ' earlier file.
            UpdateDataSet.WriteXml(SystemBaseDir & "Update\LastUpdateFileDate.xml")
        Catch ex As Exception
        End Try
    End Sub
End Module
