Option Strict Off
Option Explicit On
''' <summary>
''' Account labels for the LabelRIGHT program (standard printer) or the Zebra label printer on the
''' serial port, as EmployeeBarcode does for names; the barcode is "AC" and the account number, the
''' code BarcoderFrm takes as an account scan. AccountBarcodeCrystalFrm prints the same labels
''' through the report.
''' </summary>
Friend Class AccountBarcode
    Inherits System.Windows.Forms.Form

    Dim ReqAccountDS As DataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub AccountBarcode_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim myAccountInfo As New VIC.AccountInfo
        Dim Msg As MsgBoxResult
        Dim I As Integer

        ' List index I - 1 is the row index PrintItCmd_Click reads back, so the list is not sorted.
        ReqAccountDS = myAccountInfo.GetInfo("AccountName")
        List1.Items.Clear()
        For I = 1 To ReqAccountDS.Tables("ReqAccount").Rows.Count
            List1.Items.Add(ReqAccountDS.Tables("ReqAccount").Rows(I - 1).Item("AccountName"))
        Next I

        If GlobalS.LabelPrinterType = "Zebra Barcode" Then
            On Error GoTo UhOh
            AxMSComm1.CommPort = Val(ZebraCommPort)
            AxMSComm1.Settings = "9600,N,8,1"
            AxMSComm1.InputLen = 0
            AxMSComm1.RTSEnable = True
            AxMSComm1.RThreshold = 1
            AxMSComm1.Handshaking = MSCommLib.HandshakeConstants.comXOnXoff
            AxMSComm1.PortOpen = True
            On Error GoTo 0
        End If
        Exit Sub
UhOh:
        If Err.Number = 8005 Then
            If LanguageFlag = 0 Then Msg = MsgBox("Please Change Printer Serial Port", MsgBoxStyle.Critical, "Serial Port Already Open")
            If LanguageFlag = 1 Then Msg = MsgBox("Por favor, cambie la impresora de puerto serie", MsgBoxStyle.Critical, "Puerto serie ya abierto")
            Me.Close()
        End If
    End Sub

    Private Sub AccountBarcode_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If AxMSComm1.PortOpen = True Then
            AxMSComm1.PortOpen = False
        End If
        Me.Dispose()
    End Sub

    Private Sub PrintItCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintItCmd.Click
        Dim DataStr As String
        Dim File1 As String
        Dim LabelRIGHTExe As String
        Dim NumLabels As String
        Dim Msg As MsgBoxResult
        Dim RetVal As Integer
        Dim AccountNum As String
        Dim AccountName As String
        Dim i As Integer

        If List1.SelectedItems.Count = 0 Then Exit Sub

        If GlobalS.LabelPrinterType = "Standard Printer" Then
            NumLabels = "1"
            If GlobalS.AskForNumberOfLabelsFlag = 1 Then
                NumLabels = InputBox("Enter Number of Labels", "Information Required", 1)
                If Len(Trim(NumLabels)) = 0 Then NumLabels = "1"
                If IsNumeric(NumLabels) = False Then NumLabels = "1"
                If Val(NumLabels) = 0 Then NumLabels = "1"
            End If
            ' The account label has the name label's fields (company, barcode, name, picture), so
            ' it is printed with the name label templates.
            File1 = "Account.Dat"
            FileOpen(1, GlobalS.ClientLabelImportDir & File1, OpenMode.Output)
            For i = 1 To List1.Items.Count
                If List1.GetSelected(i - 1) Then
                    GetAccount(i - 1, AccountNum, AccountName)
                    DataStr = GlobalS.CompanyName1 & ",AC" & AccountNum & "," & AccountName & "," & GlobalS.SystemImageDir & "SCRATCH1.jpg"
                    PrintLine(1, DataStr)
                End If
            Next i
            FileClose(1)

            LabelRIGHTExe = "C:\Program Files\LabelRIGHT 3\Lrw3_32.exe"
            If UCase(Dir(LabelRIGHTExe, FileAttribute.Normal)) <> "LRW3_32.EXE" Then
                LabelRIGHTExe = "C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe"
            End If
            If UCase(Dir(LabelRIGHTExe, FileAttribute.Normal)) <> "LRW3_32.EXE" Then
                If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("To Print to a standard Printer requires a" & Chr(13) & "3rd Party Barcode Program Named LabelRIGHT 3" & Chr(13) & "This is Included When you Purchase the Complete Package", MsgBoxStyle.Critical, "Barcode Program Not Found")
                If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Imprimir a una impresora estándar requiere a" & Chr(13) & "Tercer Partido Barcode programa LabelRIGHT nombrado  3" & Chr(13) & "Esto es incluido cuando tú compras el paquete completo", MsgBoxStyle.Critical, "No puede encontrar El Barcode programa que imprime")
                Exit Sub
            End If
            File1 = GlobalS.SystemLabelDir
            If GlobalS.LabelRIGHTBarcodeRes = "High" Then File1 = File1 & "NameLbl1High.LBZ"
            If GlobalS.LabelRIGHTBarcodeRes = "Medium" Then File1 = File1 & "NameLbl1.LBZ"
            If GlobalS.LabelRIGHTBarcodeRes = "Low" Then File1 = File1 & "NameLbl1Low.LBZ"
            If GlobalS.UsePrinterDialog = 1 Then
                PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
                If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            End If
            RetVal = Shell(StripNull(GetShortFileName(LabelRIGHTExe)) & " " & StripNull(GetShortFileName(File1)) & "/" & StripNull(GetShortFileName(GlobalS.ClientLabelImportDir & "Account.Dat")) & " ##" & NumLabels & "##", 1)
            Exit Sub
        End If

        If GlobalS.LabelPrinterType = "Zebra Barcode" Then
            Me.Cursor = Cursors.WaitCursor
            For i = 1 To List1.Items.Count
                If List1.GetSelected(i - 1) Then
                    GetAccount(i - 1, AccountNum, AccountName)
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^PR3" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    If GlobalS.BarcodeLabelSize = "Size2" Then
                        AxMSComm1.Output = "^LL101" & Chr(13)
                        AxMSComm1.Output = "^MD0" & Chr(13)
                        AxMSComm1.Output = "^MNY" & Chr(13)
                        AxMSComm1.Output = "^FO24,7^A0N,21,33^CI13^FR^FD" & GlobalS.CompanyName1 & "^FS" & Chr(13)
                        AxMSComm1.Output = "^BY2,3.0^FO36,28^BCN,41,N,Y,N^FR^FD>:AC" & AccountNum & "^FS" & Chr(13)
                        AxMSComm1.Output = "^FO56,77^A0N,27,33^CI13^FR^FD" & AccountName & "^FS" & Chr(13)
                    Else
                        AxMSComm1.Output = "^LL508" & Chr(13)
                        AxMSComm1.Output = "^MD0" & Chr(13)
                        AxMSComm1.Output = "^MNY" & Chr(13)
                        AxMSComm1.Output = "^FO122,30^A0N,37,33^CI13^FR^FD" & GlobalS.CompanyName1 & "^FS" & Chr(13)
                        AxMSComm1.Output = "^BY2,3.0^FO147,80^BCN,80,N,Y,N^FR^FD>:AC" & AccountNum & "^FS" & Chr(13)
                        AxMSComm1.Output = "^FO164,178 ^A0N,48,33^CI13^FR^FD" & AccountName & "^FS" & Chr(13)
                    End If
                    AxMSComm1.Output = "^PQ1,0,0,N" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                End If
            Next i
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' The account number and name of a row; commas and double quotes in the name become spaces,
    ''' as in AccountBarcodeCrystalFrm, so they cannot split a data file line.
    ''' </summary>
    Private Sub GetAccount(ByVal Row As Integer, ByRef AccountNum As String, ByRef AccountName As String)
        AccountNum = " "
        AccountName = " "
        If Not GlobalS.CheckNull(ReqAccountDS.Tables("ReqAccount").Rows(Row).Item("AccountNum")) Then
            AccountNum = Trim(ReqAccountDS.Tables("ReqAccount").Rows(Row).Item("AccountNum"))
        End If
        If Not GlobalS.CheckNull(ReqAccountDS.Tables("ReqAccount").Rows(Row).Item("AccountName")) Then
            AccountName = Replace(Replace(ReqAccountDS.Tables("ReqAccount").Rows(Row).Item("AccountName"), ",", " "), Chr(34), " ")
        End If
    End Sub
End Class
