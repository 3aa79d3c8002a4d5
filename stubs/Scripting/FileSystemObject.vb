' Stand-in for the Windows Scripting runtime's FileSystemObject (COM class
' "Scripting.FileSystemObject"), which GlobalS creates late-bound with CreateObject. Holds the one
' member it calls, FolderExists, answered from the file system.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        Public Function FolderExists(ByVal FolderSpec As String) As Boolean
            Return Directory.Exists(FolderSpec)
        End Function

    End Class

End Namespace
