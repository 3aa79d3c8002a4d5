Imports System.IO
Imports System.Drawing.Image
Imports System.Drawing.Imaging

Namespace PRIDANIA

Public Class ViewImage
    Sub New()

    End Sub
    ''' <summary>
    ''' Hides Pic when SystemImageDir &amp; Number &amp; PictureType does not exist.
    ''' </summary>
    Public Sub FindImage(ByRef Pic As PictureBox, ByVal Number As String)
        Dim FileLocation As String
        Dim ImageFile As FileStream
        Dim ImageByteArray() As Byte

        FileLocation = SystemImageDir & Number & PictureType
        If System.IO.File.Exists(SystemImageDir & Number & PictureType) = True Then
            ImageFile = New FileStream(FileLocation, FileMode.Open, _
            FileAccess.Read)
            ReDim ImageByteArray(CType(ImageFile.Length, Integer))
            ImageFile.Read(ImageByteArray, 0, CInt(ImageFile.Length))
            ImageFile.Close()


            Try
                ' The file is already closed before decoding, so it is not held open while shown.
                ' If decoding fails, Pic keeps its previous image but is still shown.
                Pic.Image = Bitmap.FromStream(New MemoryStream(ImageByteArray))


            Catch
            End Try
            Pic.Visible = True
        Else
            Pic.Visible = False
        End If
    End Sub
End Class
End Namespace
