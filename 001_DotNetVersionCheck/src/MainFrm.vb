' On load, the form finds the installed AllaTo.exe by trying a fixed path, then a registry value,
' then a browse dialog. It then compares that file's last-write time with the copy in the Update
' folder under SystemBaseDir. If the two differ, it shows both times, backs up the installed file
' once per update time, and replaces it with the update. If they match, it starts the program and
' closes. SystemFilePath, SystemBaseDir and LastExecFileDate are shared state, and ReadSetup must
' run before SystemBaseDir is used.
Option Strict Off
Option Explicit On
Imports System.IO
Imports AMS.Profile
Imports DotNetVersionCheck.PRIDANIA
Public Class MainFrm

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ImageData As New ViewImage
        Dim RetVal As MsgBoxResult
        ' Prefix for the backup file name: month, day, year, hour and minute joined by
        ' underscores.
        Dim BackUpDate As String = Format$(Now, "MM") & "_" & Format$(Now, "dd") & "_" & _
                    Format$(Now, "yyyy") & "_" & Format$(CDate(Now), "hh") & "_" & Format$(CDate(Now), "mm")
        SystemFilePath = "C:\Program Files\Bluepeak Data Systems\Visual Inventory Control\Bin\AllaTo.exe"
        'Check and See if the file exists
        If Not File.Exists(SystemFilePath) Then
            SystemFilePath = ""
            ' A result of "Not Found" or blank text means no usable path was stored, so the user
            ' is asked to browse.
            SystemFilePath = GetRegKey()
            If SystemFilePath = "Not Found" Or Len(Trim(SystemFilePath)) = 0 Then
                SystemFilePath = ""
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                Try
                    ' The dialog is expected to set SystemFilePath. Showing a form that was
                    ' already closed and disposed throws, so a new instance is created and shown
                    ' instead.
                    BrowseForApplicationForm.ShowDialog()
                Catch ex As Exception
                    'Error 
                    BrowseForApplicationForm = New BrowseForApplication
                    BrowseForApplicationForm.ShowDialog()
                End Try
                Me.Cursor = System.Windows.Forms.Cursors.Default
                ' The chosen path must be non-blank, must contain the program name and must exist.
                ' Any failure ends the check.
                If Len(Trim(SystemFilePath)) = 0 Then
                    RetVal = MsgBox("Path Not Found", MsgBoxStyle.Critical, "Update Check Aborted")
                    Me.Close()
                    Exit Sub
                End If
                If InStr(SystemFilePath, "AllaTo.exe") = 0 Then
                    RetVal = MsgBox("Path Not Found", MsgBoxStyle.Critical, "Update Check Aborted")
                    Me.Close()
                    Exit Sub
                End If
                'Check and See if the file exists
                If Not File.Exists(SystemFilePath) Then
                    RetVal = MsgBox("Path Not Found", MsgBoxStyle.Critical, "Update Check Aborted")
                    Me.Close()
                    Exit Sub
                End If
                ' The path is stored only after all three checks pass, so the next run finds it
                ' through GetRegKey.
                SetRegKey(SystemFilePath)
            End If
        End If

        ' ReadSetup fills the settings that SystemBaseDir depends on, so it must run before any
        ' Update or OldProgram path is built.
        ReadSetup()
        ImageData.FindImage(PictureBox1, "Dcslogo3")
        Dim CurrentFileDate As String
        Dim NewVersionFileDate As String
        Dim ExeFileDate As Date
        Try
            ' Times are kept as text to the minute, so the comparison below is on minute-level
            ' text.
            CurrentFileDate = Format$(File.GetLastWriteTime(SystemFilePath), "MM/dd/yyyy hh:mm tt")
        Catch ex1 As Exception
            CurrentFileDate = ""
        End Try
        Try
            NewVersionFileDate = Format$(File.GetLastWriteTime(SystemBaseDir & "Update\AllaTo.exe"), "MM/dd/yyyy hh:mm tt")
        Catch ex As Exception
            NewVersionFileDate = ""
        End Try
        Try
            ' These conversions only check that each text is a date. On failure a message is shown
            ' and processing goes on.
            ExeFileDate = CDate(CurrentFileDate)
        Catch ex As Exception
            RetVal = MsgBox(SystemFilePath & Chr(13) & "Path Not Found", MsgBoxStyle.Critical, "Update Check Aborted")
        End Try
        Try
            ExeFileDate = CDate(NewVersionFileDate)
        Catch ex As Exception
            RetVal = MsgBox(SystemBaseDir & "AllaTo.exe" & Chr(13) & "Path Not Found", MsgBoxStyle.Critical, "Update Check Aborted")
        End Try
        ' Any difference starts the replacement, whether the update copy is newer or older.
        If CurrentFileDate <> NewVersionFileDate Then
            OldVersionDateLbl.Text = CurrentFileDate
            NewVersionDateLbl.Text = NewVersionFileDate
            LoadingVersionLbl.Visible = True
            LoadingVersionLbl.Refresh()
            ' LastExecFileDate holds the update time that was last backed up, so a rerun for the
            ' same update skips a second backup.
            ReadLastExeFileDate()
            'Check and see if we already just loaded this Version
            If LastExecFileDate <> NewVersionFileDate Then
                'Take a back Up of the current Version
                ' it is already in the Updates Folder
                Try
                    File.Copy(SystemFilePath, SystemBaseDir & "OldProgram\" & BackUpDate + "AllaTo.exe")
                Catch ex As Exception
                    RetVal = MsgBox("Backup Copy File Error", MsgBoxStyle.Critical, "Please Check that the Application is Closed")
                End Try
                ' The time is recorded even when the backup copy failed.
                LastExecFileDate = NewVersionFileDate
                WriteCurrentExeFileDate()
            End If
            'Check and See if the file exists
            If Not File.Exists(SystemBaseDir & "Update\AllaTo.exe") Then
                ' End stops the whole application rather than just closing this form.
                RetVal = MsgBox("File AllaTo.exe  Not Found @ " & SystemBaseDir & "Update  Folder" & Chr(13) & "The Database Drive Mapping May be Incorrect", MsgBoxStyle.Critical, "Cannot Run at this Time")
                End
            End If
            ' The update is first copied beside the installed copy, so the installed copy is only
            ' deleted once the new file is in place; File.Move does not overwrite.
            Try
                ' The update is copied to AllaTo.exe.new next to the installed file. Overwrite is
                ' allowed, so a leftover file from an earlier run does not block the copy.
                File.Copy(SystemBaseDir & "Update\AllaTo.exe", SystemFilePath & ".new", True)
            Catch ex As Exception
                RetVal = MsgBox("Copy File Error", MsgBoxStyle.Critical, "Please Check that the Application is Closed")
                Me.Close()
                Exit Sub
            End Try
            Try
                ' If this fails, the .new file stays beside the untouched installed copy.
                File.Delete(SystemFilePath)
            Catch ex As Exception
                RetVal = MsgBox("Delete File Error", MsgBoxStyle.Critical, "Please Check that the Application is Closed")
                Me.Close()
                Exit Sub
            End Try
            Try
                ' On success the form stays open showing both times, and RunCmd starts the
                ' replaced program.
                File.Move(SystemFilePath & ".new", SystemFilePath)
            Catch ex As Exception
                RetVal = MsgBox("Copy File Error", MsgBoxStyle.Critical, "Please Check that the Application is Closed")
                Me.Close()
            End Try
        Else
            ' Matching times mean no update, so the installed program is started at once.
            Shell(SystemFilePath, AppWinStyle.NormalFocus)
            Me.Close()
        End If
    End Sub


    Private Sub MainFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The form's resources are released as soon as it closes.
        Me.Dispose()
    End Sub

    Private Sub RunCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunCmd.Click
        Shell(SystemFilePath, AppWinStyle.NormalFocus)
        Me.Close()
    End Sub
End Class
