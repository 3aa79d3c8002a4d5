Option Strict Off
Option Explicit On
''' <summary>
''' Prints stock # labels for the inventory items selected: to a standard printer through the
''' LabelRIGHT program (a data file in ClientLabelImportDir and an InvLabel1 label in SystemLabelDir,
''' as the function and serial number labels do), or to the Zebra printer on ZebraCommPort.
''' </summary>
Public Class PrintLabels1Frm

    Dim SearchDs As DataSet

    ''' <summary>
    ''' Enter searches the stock # or manf part # column for entries starting with the text typed.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim Inventory As New VIC.InventoryInfo
        Dim Field As String = "StockNum"
        If Asc(e.KeyChar) <> 13 Then Exit Sub
        e.Handled = True
        If ManfPartNumOpt.Checked Then Field = "ManfPartNum"
        Me.Cursor = Cursors.WaitCursor
        SearchDs = Inventory.SearchInventory("'" & EnterTxt.Text.Replace("'", "''") & "%' ORDER BY " & Field & ";", Field, "")
        SearchLst.DataSource = Nothing
        SearchLst.Items.Clear()
        SearchLst.DisplayMember = Field
        SearchLst.DataSource = SearchDs.Tables("Inventory")
        SearchLst.ClearSelected()
        NameLbl.Text = ""
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SearchOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockNumOpt.CheckedChanged, ManfPartNumOpt.CheckedChanged
        SearchLst.DataSource = Nothing
        SearchLst.Items.Clear()
        EnterTxt.Text = ""
        NameLbl.Text = ""
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If SearchLst.SelectedIndex = -1 Or SearchDs Is Nothing Then Exit Sub
        NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription") & ""
    End Sub

    Private Function NumberOfLabels() As String
        Dim NumberToPrint As String = "1"
        If AskForNumberOfLabelsFlag = 1 Then
            NumberToPrint = InputBox("Enter Number of Labels", "Information Required", 1)
            If Len(Trim(NumberToPrint)) = 0 Then NumberToPrint = "1"
            If Not IsNumeric(NumberToPrint) Then NumberToPrint = "1"
            If Val(NumberToPrint) = 0 Then NumberToPrint = "1"
        End If
        Return NumberToPrint
    End Function

    ''' <summary>Text for a comma separated label field: commas and double quotes become spaces.</summary>
    Private Function LabelField(ByVal Value As Object) As String
        Return Replace(Replace(Value & "", ",", " "), Chr(34), " ")
    End Function

    Private Sub PrintLabels1Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UCase(GlobalPassword) <> SP Then
            PrintCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("InvPrintLabels"))
        Else
            PrintCmd.Enabled = True
        End If
        If LabelPrinterType = "Zebra Barcode" Then
            On Error GoTo ERROR_HANDLER
            AxMSComm1.CommPort = Val(ZebraCommPort)
            AxMSComm1.Settings = "9600,N,8,1"
            AxMSComm1.InputLen = 0
            AxMSComm1.RTSEnable = True
            AxMSComm1.RThreshold = 1
            AxMSComm1.Handshaking = MSCommLib.HandshakeConstants.comRTS
            AxMSComm1.PortOpen = True
            On Error GoTo 0
        End If
        Exit Sub
ERROR_HANDLER:
        If Err.Number = 8005 Then
            MsgBox("Please Change Printer Serial Port", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Serial Port Already Open")
            Me.Close()
        End If
    End Sub

    Private Sub PrintLabels1Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LabelPrinterType = "Zebra Barcode" AndAlso AxMSComm1.PortOpen = True Then
            AxMSComm1.PortOpen = False
        End If
        Me.Dispose()
    End Sub

    Private Sub PrintCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCmd.Click
        Dim NumberToPrint As String
        Dim LabelFile As String
        Dim ExeFile As String = ""
        Dim Row As DataRow
        Dim BarcodeData As String
        Dim Index As Integer

        If SearchLst.SelectedIndices.Count < 1 Then Exit Sub
        NumberToPrint = NumberOfLabels()

        If LabelPrinterType = "Standard Printer" Then
            Me.Cursor = Cursors.WaitCursor
            FileOpen(1, ClientLabelImportDir & "InvLabel.dat", OpenMode.Output)
            For Each Index In SearchLst.SelectedIndices
                Row = SearchDs.Tables("Inventory").Rows(Index)
                PrintLine(1, LabelField(Row("StockNum")) & "," & LabelField(Row("ManfPartNum")) & "," & LabelField(Row("PartDescription")))
            Next
            FileClose(1)
            Me.Cursor = Cursors.Default

            If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then ExeFile = "C:\Program Files\LabelRIGHT 3\Lrw3_32.exe"
            If Len(ExeFile) = 0 And UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then ExeFile = "C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe"
            If Len(ExeFile) = 0 Then
                MsgBox("To Print to a standard Printer requires a" & Chr(13) & "3rd Party Barcode Program Named LabelRIGHT 3" & Chr(13) & "This is Included When you Purchase the Complete Package", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Barcode Program Not Found")
                Exit Sub
            End If
            LabelFile = SystemLabelDir
            If LabelRIGHTBarcodeRes = "High" Then LabelFile = LabelFile & "InvLabel1High.LBZ"
            If LabelRIGHTBarcodeRes = "Medium" Then LabelFile = LabelFile & "InvLabel1.LBZ"
            If LabelRIGHTBarcodeRes = "Low" Then LabelFile = LabelFile & "InvLabel1Low.LBZ"
            If UsePrinterDialog = 1 Then
                PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
                If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            End If
            Shell(BuildDosPath(ExeFile, LabelFile, ClientLabelImportDir & "InvLabel.dat", NumberToPrint), AppWinStyle.NormalFocus)
        End If

        ' Each item goes out as one format: the stock # and description as text and the stock # as
        ' the barcode, marked with a leading * for a serialized item as the scanner expects.
        If LabelPrinterType = "Zebra Barcode" Then
            Me.Cursor = Cursors.WaitCursor
            For Each Index In SearchLst.SelectedIndices
                Row = SearchDs.Tables("Inventory").Rows(Index)
                BarcodeData = Row("StockNum") & ""
                If Not CheckNull(Row("Serialized")) AndAlso Row("Serialized") = True Then BarcodeData = "*" & BarcodeData
                AxMSComm1.Output = "^XA" & Chr(13)
                AxMSComm1.Output = "^PRC" & Chr(13)
                AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                If BarcodeLabelSize = "Size2" Then
                    AxMSComm1.Output = "^LL101" & Chr(13)
                Else
                    AxMSComm1.Output = "^LL254" & Chr(13)
                End If
                AxMSComm1.Output = "^MD0" & Chr(13)
                AxMSComm1.Output = "^MNY" & Chr(13)
                AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                If BarcodeLabelSize = "Size2" Then
                    AxMSComm1.Output = "^FO120,9^A0N,21,33^CI13^FR^FD" & Row("StockNum") & "^FS" & Chr(13)
                    AxMSComm1.Output = "^BY2,3.0^FO38,28^B3N,N,41,N,Y^FR^FD" & BarcodeData & "^FS" & Chr(13)
                Else
                    AxMSComm1.Output = "^FO223,26^A0N,37,33^CI13^FR^FD" & Row("StockNum") & "^FS" & Chr(13)
                    AxMSComm1.Output = "^BY2,3.0^FO147,64^B3N,N,100,N,Y^FR^FD" & BarcodeData & "^FS" & Chr(13)
                    AxMSComm1.Output = "^FO147,200^A0N,28,25^CI13^FR^FD" & LabelField(Row("PartDescription")) & "^FS" & Chr(13)
                End If
                AxMSComm1.Output = "^PQ" & NumberToPrint & ",0,0,N" & Chr(13)
                AxMSComm1.Output = "^XZ" & Chr(13)
                AxMSComm1.Output = "^FX End of job" & Chr(13)
                AxMSComm1.Output = "^XA" & Chr(13)
                AxMSComm1.Output = "^IDR:ID*.*" & Chr(13)
                AxMSComm1.Output = "^XZ" & Chr(13)
            Next
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the label program command line as exe label/data ##count##, with short names.
    ''' </summary>
    Private Function BuildDosPath(ByVal Str1 As String, ByVal Str2 As String, ByVal str3 As String, ByVal NumberToPrint As String) As String
        Dim TempDosPath As String
        txtDosPath = GetShortFileName(Str1)
        TempDosPath = StripNull(txtDosPath) & " "
        txtDosPath = GetShortFileName(Str2)
        TempDosPath = TempDosPath & StripNull(txtDosPath) & "/"
        txtDosPath = GetShortFileName(str3)
        TempDosPath = TempDosPath & StripNull(txtDosPath) & " ##" & NumberToPrint & "##"
        Return TempDosPath
    End Function

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
