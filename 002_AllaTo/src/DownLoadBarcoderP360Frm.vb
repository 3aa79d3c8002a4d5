Option Strict Off
Option Explicit On
''' <summary>
''' Reads the scans stored in the Symbol P360 scanner from its serial port (SerialPortNum, 9600,N,8,1
''' as the scan screen uses it) and lists them, one scan a line, with the line end and a leading *
''' removed as the scan screen does; Apply Scans records them as the stockroom requisition screen
''' (BarcoderFrm) records scans as they come.
''' </summary>
Public Class DownLoadBarcoderP360Frm
    Dim Received As String = ""

    Private Sub DownloadCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadCmd.Click
        If AxMSComm1.PortOpen Then Exit Sub
        Try
            AxMSComm1.CommPort = Val(SerialPortNum)
            AxMSComm1.Settings = "9600,N,8,1"
            AxMSComm1.InputLen = 0
            AxMSComm1.RTSEnable = True
            AxMSComm1.RThreshold = 1
            AxMSComm1.Handshaking = MSCommLib.HandshakeConstants.comNone
            AxMSComm1.PortOpen = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Opening Comm Port")
            Exit Sub
        End Try
        ScanLst.Items.Clear()
        Received = ""
        InfoLbl.Text = "Waiting for Scanner Data"
    End Sub

    Private Sub AxMSComm1_OnComm(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxMSComm1.OnComm
        Dim Scan As String
        Dim EndPos As Integer
        Do While AxMSComm1.InBufferCount > 0
            Received = Received & AxMSComm1.Input
        Loop
        ' Each scan ends with a carriage return, a line feed or both.
        Do
            EndPos = Received.IndexOfAny(New Char() {Chr(13), Chr(10)})
            If EndPos = -1 Then Exit Do
            Scan = Received.Substring(0, EndPos)
            Received = Received.Substring(EndPos + 1)
            If Microsoft.VisualBasic.Left(Scan, 1) = "*" Then Scan = Mid(Scan, 2)
            If Len(Trim(Scan)) > 0 Then ScanLst.Items.Add(Scan)
        Loop
        InfoLbl.Text = ScanLst.Items.Count & " Scan(s) Received"
    End Sub

    ''' <summary>
    ''' Hands the listed scans to the requisition screen's own processing, shows the last item it
    ''' took, and clears the list so that no scan is applied twice; the scans it refused are then
    ''' listed with its prompt.
    ''' </summary>
    Private Sub ApplyCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyCmd.Click
        Dim Barcoder As BarcoderFrm
        Dim Refused As List(Of String)
        If ScanLst.Items.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Barcoder = New BarcoderFrm
        Refused = Barcoder.ProcessScans(ScanLst.Items)
        InfoLbl.Text = ScanLst.Items.Count - Refused.Count & " Scan(s) Applied, " & Refused.Count & " Refused, Last: " & Barcoder.UserNameLbl.Text & " | " & Barcoder.AccountNameLbl.Text & " | " & _
            Barcoder.StockNumLbl.Text & " Qty " & Barcoder.QtyEnteredLbl.Text & " | In Stock " & Barcoder.QtyInstkLbl.Text
        Barcoder.Dispose()
        ScanLst.Items.Clear()
        ScanLst.Items.AddRange(Refused.ToArray)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DownLoadBarcoderP360Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If AxMSComm1.PortOpen Then AxMSComm1.PortOpen = False
        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
