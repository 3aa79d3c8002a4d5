''' <summary>
''' A dialog form that tells the user the executable was not found in the default installation
''' folder and lets them browse for it. A path chosen in the file dialog is stored in the shared
''' SystemFilePath. The form then closes whether or not a file was picked.
''' </summary>
Public Class BrowseForApplication

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub BrowseForApplication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InfoRText.Text = "The Application AllaTo.exe was NOT found in the Default Installation Folder"
        InfoRText.Text = InfoRText.Text & Chr(13) & "Please Browse to the Folder where the Application is Installed"
        InfoRText.Text = InfoRText.Text & Chr(13) & "Example:"
        InfoRText.Text = InfoRText.Text & Chr(13) & Chr(13) & "C:\Program Files\Example Vendor\Visual Inventory Control\Bin\AllaTo.exe"
        ' The filter shows only files named AllaTo.exe, so a chosen path contains the name that
        ' ReadSetup searches for.
        OpenFileDialog1.Filter = "AllaTo.exe|AllaTo.exe"
        OpenFileDialog1.FilterIndex = 7
        OpenFileDialog1.RestoreDirectory = False
        OpenFileDialog1.Multiselect = False
    End Sub

    Private Sub FindFileCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindFileCmd.Click
        ' On Cancel, SystemFilePath keeps whatever value it had before.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            SystemFilePath = OpenFileDialog1.FileName
        End If
        Me.Close()
    End Sub

    Private Sub BrowseForApplication_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

End Class
