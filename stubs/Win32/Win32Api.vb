' Stand-in for the Windows API functions that GlobalS declared from user32, kernel32 and winspool.drv
' (FindWindowA, GetTickCount, GetShortPathNameA, GetDefaultPrinterA, SetDefaultPrinterA): none of these
' libraries exists under Mono. Written from their callers; each does the same work on the program's own
' windows and the framework's printer settings.
Imports System.Drawing.Printing

Module Win32Api

    ''' <summary>Handle of a visible window of this program whose title is lpWindowName, else 0.</summary>
    Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
        For Each OpenForm As Form In Application.OpenForms
            If OpenForm.Visible AndAlso OpenForm.Text = lpWindowName Then Return OpenForm.Handle.ToInt32()
        Next
        Return 0
    End Function

    Function GetTickCount() As Integer
        Return Environment.TickCount
    End Function

    ''' <summary>There are no short names here: the short path is the long path itself.</summary>
    Function GetShortPathName(ByVal lpszLongPath As String, ByRef lpszShortPath As String, ByVal cchBuffer As Integer) As Integer
        If lpszLongPath.Length >= cchBuffer Then Return lpszLongPath.Length + 1
        lpszShortPath = lpszLongPath & Mid(lpszShortPath, lpszLongPath.Length + 1)
        Return lpszLongPath.Length
    End Function

    Function GetDefaultPrinter(ByVal pszBuffer As System.Text.StringBuilder, ByRef size As Integer) As Boolean
        Dim Name As String = New PrinterSettings().PrinterName
        If Name Is Nothing OrElse size <= Name.Length Then
            size = If(Name Is Nothing, 0, Name.Length + 1)
            Return False
        End If
        pszBuffer.Length = 0
        pszBuffer.Append(Name)
        Return True
    End Function

    ''' <summary>Only an installed printer can be the default, and the framework has no setting to change: it answers whether the printer exists.</summary>
    Function SetDefaultPrinter(ByVal pszPrinter As String) As Boolean
        For Each Installed As String In PrinterSettings.InstalledPrinters
            If Installed = pszPrinter Then Return True
        Next
        Return False
    End Function
End Module
