' Stand-in for the linear barcode image component (IDAutomation.LinearServerControl.LinearBarcode),
' which no package registry serves. SaveImageAs draws DataToEncode as bars - each character's
' byte as eight modules, a dark bar for each 1 bit, between start and stop bars - BarHeightCM
' high at 96 dpi, with the text under the bars when ShowText is set, and saves the image in the
' format given. The symbology is kept but every symbology is drawn the same way.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Text

Namespace Global.IDAutomation.LinearServerControl

    Public Class LinearBarcode

        Public Enum Symbologies
            Code39 = 0
            _3OF9 = 0
        End Enum

        Public Property DataToEncode As String = ""
        Public Property ShowText As Boolean = True
        Public Property BarHeightCM As Single = 1
        Public Property SymbologyID As Symbologies

        Public Sub SaveImageAs(ByVal FileName As String, ByVal Format As ImageFormat)
            Const moduleWidth As Integer = 2
            Dim data() As Byte = Encoding.GetEncoding(28591).GetBytes(If(DataToEncode, ""))
            Dim barHeight As Integer = Math.Max(1, CInt(BarHeightCM * 96 / 2.54))
            Dim font As New Font(FontFamily.GenericMonospace, 10)
            Dim textHeight As Integer = If(ShowText, font.Height + 2, 0)
            ' 10 quiet modules, a start bar, 8 modules and a gap per byte, a stop bar, 10 quiet modules.
            Dim modules As Integer = 10 + 2 + data.Length * 9 + 2 + 10
            Using bmp As New Bitmap(modules * moduleWidth, barHeight + textHeight)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim x As Integer = 10
                    g.FillRectangle(Brushes.Black, x * moduleWidth, 0, moduleWidth, barHeight)
                    x += 2
                    For Each b As Byte In data
                        For bit As Integer = 7 To 0 Step -1
                            If (b >> bit And 1) = 1 Then g.FillRectangle(Brushes.Black, x * moduleWidth, 0, moduleWidth, barHeight)
                            x += 1
                        Next
                        x += 1
                    Next
                    g.FillRectangle(Brushes.Black, x * moduleWidth, 0, moduleWidth, barHeight)
                    If ShowText Then
                        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(DataToEncode, font, Brushes.Black, New RectangleF(0, barHeight + 1, bmp.Width, textHeight), sf)
                    End If
                End Using
                ' Through a file stream, so the path is read as the program's other file paths are (the
                ' folder, e.g. BarcodeImage, made when the installation lacks it).
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(FileName.Replace("\"c, "/"c)))
                Using file As New System.IO.FileStream(FileName, System.IO.FileMode.Create)
                    bmp.Save(file, Format)
                End Using
            End Using
            font.Dispose()
        End Sub

    End Class

End Namespace
