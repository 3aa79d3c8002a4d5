' KEEPS THE FORM'S SHARED IMG FIELD AND CHECKS RANGES IN THE SERIAL NUMBER LIST. GETIMAGEFROMFILE
' LOADS IMG AND IMGFORMAT FROM DISK. REDUCEIMAGE REPLACES IMG WITH A SMALLER COPY, AND
' WRITEIMAGETOBYTEARY ENCODES IMG IN THE FORMAT NAMED BY PICTURETYPE, SO IMG MUST BE SET BEFORE
' EITHER RUNS. THE BUTTONS CHECK EVERY ITEM BETWEEN TWO TYPED SERIAL NUMBERS, OR UNCHECK THE WHOLE
' LIST.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO

Partial Friend Class BarcoderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' THE COPY IS ALWAYS 320 BY 240 PIXELS, WHATEVER THE SHAPE OF THE OLD IMAGE, WHICH IS DISPOSED
    ''' ONLY AFTER THE COPY IS DRAWN FROM IT.
    ''' </summary>
    Private Sub ReduceImage(ByVal factor As Single)
        Dim oldImg As Image = img
        img = New Bitmap(oldImg, New Size(320, 240))
        oldImg.Dispose()
    End Sub


    Private Function GetImageFromFile(ByVal filename As String) As Boolean
        ' A MISSING OR LOCKED FILE THROWS HERE, OUTSIDE THE TRY, SO THE CALLER GETS THE EXCEPTION
        ' RATHER THAN FALSE.
        Dim fs As New IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)
        Dim imgbytes As Byte()
        ReDim imgbytes(fs.Length - 1)
        fs.Read(imgbytes, 0, fs.Length)
        fs.Close()
        Try
            ' DECODING FROM A COPY IN MEMORY LEAVES THE FILE CLOSED WHILE THE IMAGE IS IN USE. IF
            ' DECODING FAILS, IMG AND IMGFORMAT KEEP THEIR EARLIER VALUES AND FALSE COMES BACK.
            img = Image.FromStream(New IO.MemoryStream(imgbytes))
            imgFormat = img.RawFormat
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Function WriteImageToByteAry() As Byte()
        Dim ms As New IO.MemoryStream
        ' ONLY .BMP, .GIF, .JPG AND .WMF IN UPPER CASE PICK AN ENCODER; ANY OTHER PICTURETYPE
        ' LEAVES THE STREAM EMPTY AND A ZERO-LENGTH ARRAY COMES BACK.
        Select Case PictureType
            Case ".BMP"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
            Case ".GIF"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Gif)
            Case ".JPG"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            Case ".WMF"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Wmf)
        End Select

        Dim imgdata(ms.Length - 1) As Byte
        ' SAVE LEAVES THE POSITION AT THE END, WHERE READ WOULD FIND NO BYTES.
        ms.Position = 0
        ms.Read(imgdata, 0, ms.Length)
        ms.Close()
        Return imgdata
    End Function

    Private Sub BarcoderFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        GlobalS.gotoweb("http://www.help.example/HtmlHelpFiles/Wireless-Barcode-Scanner.htm")
    End Sub

    Private Sub SelectCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SelectCmd.Click
        Dim ActionVar As MsgBoxResult
        Dim StartLineNum, EndLineNum As Integer
        Dim Counter As Integer
        ' IF ONE IS MT DO NIT
        If (Len(Trim(StartSerialNumberCmb.Text)) = 0) Or (Len(Trim(EndSerialNumberCmb.Text)) = 0) Then
            Exit Sub
        End If
        ' FIND THE LINE NUMBER OF THE START NAME
        StartLineNum = SerialNumberLst.FindString(Me.StartSerialNumberCmb.Text)
        ' FIND THE LINE NUMBER OF THE END NAME
        EndLineNum = SerialNumberLst.FindString(Me.EndSerialNumberCmb.Text)
        ' FINDSTRING GIVES -1 WHEN NO ITEM BEGINS WITH THE TYPED TEXT, IGNORING CASE, SO A PARTIAL
        ' SERIAL NUMBER PICKS THE FIRST ITEM IT BEGINS.
        If StartLineNum < 0 Or EndLineNum < 0 Then
            Exit Sub
        End If
        ' IF THE START > End THEN ERROR
        If StartLineNum > EndLineNum Then
            ' ERROR
            If LanguageFlag = 0 Then
                ActionVar = MsgBox("The Starting Serial # is Greater than the Ending Serial #", vbCritical, "Cannot Multi Select")
            End If
            If LanguageFlag = 1 Then
                ActionVar = MsgBox("El número de serie que comienza es mayor que el número de serie del Extremo", vbCritical, "No puede utilizar multi selecto")
                Exit Sub
            End If
        Else
            ' BOTH ENDS COUNT: INDEX 2 TO INDEX 5 CHECKS FOUR ITEMS, AND ITEMS CHECKED EARLIER
            ' OUTSIDE THE RANGE STAY CHECKED.
            For Counter = StartLineNum To EndLineNum
                SerialNumberLst.SetItemChecked(Counter, True)
            Next Counter
        End If
    End Sub
    Private Sub ClearSelectCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearSelectCmd.Click
        Dim Counter As Integer
        For Counter = 0 To SerialNumberLst.Items.Count - 1
            SerialNumberLst.SetItemChecked(Counter, False)
        Next Counter
    End Sub

End Class
