' Runs the barcoder form's scanner sessions over four links: a serial port for "Serial" and
' "Symbol P360", a second serial port for "Wireless", a TCP server for "WIFI", and the EnterTxt
' box for "KBD Wedge". Load chooses the link from BarcoderType, opens it, and resets the
' requisition flags and labels. Closed shuts down the same link. TCP events arrive on the server
' thread, and NotifyCallback marshals them to ProcessSocketCommand, which resets the session on
' connect and passes received bytes to ProcessData. ProcessScans replays stored scans through that
' same connect, data and disconnect path, while Timer1 blinks the prompt and Timer2 sends a
' half-finished entry back to the name prompt.
Imports System.Threading
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient


Partial Friend Class BarcoderFrm
    Inherits System.Windows.Forms.Form

#Region " TcpIp Code"

    ''' <summary>
    ''' Runs on the UI thread. Each case only sets statusMsg, and the status bar is written after
    ''' the Select, so ReceivedData, which leaves statusMsg empty, clears the panel.
    ''' </summary>
    Private Sub ProcessSocketCommand(ByVal command As NotifyCommand, ByVal data As Object)

        ' Process the received data from the remote client

        Dim statusMsg As String = ""

        Select Case command
            Case NotifyCommand.Listen
                statusMsg = String.Format("Listening for client on {0} ...", CStr(data))

            Case NotifyCommand.Connected
                ' Remote client connected
                statusMsg = "Connected to client " & CStr(data)


                ' A new client starts on the requisition and name prompts; unused lines are sent
                ' as a single space rather than as empty fields.
                Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                Prompt2 = " "
                Prompt3 = GlobalS.BarcoderPrompt.NamePrompt
                Prompt4 = " "
                Prompt5 = " "
                Prompt6 = " "
                Prompt7 = " "
                Prompt8 = " "

                ' The screen prompt goes out before the voice number, so the client receives
                ' "Pmt~..." first and then "Voice~n".
                _server.SendData(BuildPrompt())

                ' Play Voice Prompt ----------------------------- 1
                _server.SendData("Voice~" & GlobalS.BarcoderPrompt.NamePromptVoiceNum)


                GlobalS.CommandGood = 1

                GlobalS.RequisitionFlag = True
                GlobalS.UpdateInvFlag = False
                GlobalS.PlaceOnOrderFlag = False
                GlobalS.CheckIfOrderedFlag = False
                SerialNumOKFlag = False


                If GlobalS.LanguageFlag = 0 Then
                    ActionLbl.Text = "Requisition Stock"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    ActionLbl.Text = "Requisición Inventario"
                End If
                QtyEnteredLbl.Text = ""
                ManfPartNumTxt.Text = ""
                StockNumLbl.Text = ""
                DescriptionLbl.Text = ""
                UserNameLbl.Text = ""
                AccountNameLbl.Text = ""
                QtyInstkLbl.Text = ""
                QtyEnteredLbl.Text = ""
                QtyOnOrderLbl1.Visible = False
                QtyOnOrderLbl2.Text = ""
                Image1.Visible = False
                Picture1.Visible = False
                ' When prompts are suppressed, NameOKFlag and AccountOKFlag keep the values Load
                ' set from the current user, so the session resumes at the stock number instead of
                ' the name.
                If GlobalS.SupressBarcodePromptsFlag = 0 Then
                    GlobalS.NameOKFlag = False
                    GlobalS.AccountOKFlag = False
                End If
                GlobalS.StockNumOKFlag = False
                GlobalS.QtyOKFlag = False

            Case NotifyCommand.Disconnected
                statusMsg = "Disconnected from client"

            Case NotifyCommand.ReceivedData
                ' ASCII decoding turns any byte above 127 into '?', so non-ASCII scan data reaches
                ' ProcessData as question marks.
                ProcessData(System.Text.Encoding.ASCII.GetChars(CType(data, Byte())))

        End Select

        ' Update status
        statusBar.Panels(0).Text = statusMsg
    End Sub

    ' Handles event data raised from Server thread !
    Private Sub NotifyCallback(ByVal command As NotifyCommand, ByVal data As Object) Handles _server.Notify

        ' It is not safe to directly access form components form a thread other than
        ' the form's MainThread. Therefore, remote calls to update form components
        ' from a different thread must be marshaled onto the form's main thread by 
        ' calling Invoke().

        Dim args() As Object = {command, data}
        ' Invoke is synchronous, so the server thread waits until ProcessSocketCommand finishes on
        ' the UI thread. _processCommand is assigned in Load before _server.Start, so it is set
        ' before any event can arrive.
        Me.Invoke(_processCommand, args)

    End Sub

    ''' <summary>
    ''' Applies the scans a batch scanner stored (the Symbol P360, through Upload Remote Data) as a
    ''' scanner session that connects, sends each scan in turn and leaves; prompts go nowhere, so
    ''' the scans refused are returned, each with the prompt the scanner would show (lines 2 to 4).
    ''' </summary>
    Friend Function ProcessScans(ByVal Scans As IEnumerable) As List(Of String)
        Dim Refused As New List(Of String)
        BarcoderConfigFrm.SetBarcoderPrompts(CurrentVoiceName)
        ' Passing BarcoderType as data puts it in the status text, for example "Connected to
        ' client Symbol P360", and runs the full connect reset before the first scan.
        ProcessSocketCommand(NotifyCommand.Connected, BarcoderType)
        For Each Scan As String In Scans
            ' ScanRefused is cleared before each scan and read right after ProcessData, so each
            ' entry reflects only that scan.
            ScanRefused = False
            ProcessData(Scan)
            ' Example: scan "X1" refused with Prompt2 "Bad Stock", Prompt3 " " and Prompt4 "Retry"
            ' gives "X1: Bad Stock | Retry"; the blank prompt is trimmed and dropped.
            If ScanRefused Then Refused.Add(Scan & ": " & String.Join(" | ", New String() {Prompt2, Prompt3, Prompt4}.Select(Function(p) Trim(p)).Where(Function(p) p <> "")))
        Next
        ProcessSocketCommand(NotifyCommand.Disconnected, Nothing)
        Return Refused
    End Function

    ''' <summary>
    ''' Builds the line the WIFI client reads: "Pmt~" and then all eight prompts, each followed by
    ''' "~". With Prompt1 "Req" and the rest " ", the result is "Pmt~Req~ ~ ~ ~ ~ ~ ~ ~". A "~"
    ''' inside a prompt would shift every later field.
    ''' </summary>
    Private Function BuildPrompt() As String

        BuildPrompt = "Pmt~" & Prompt1 & "~" & Prompt2 & "~" & Prompt3 & "~" & Prompt4 & "~" & Prompt5 & "~" & Prompt6 & "~" & Prompt7 & "~" & Prompt8 & "~"

    End Function
#End Region

    Private Sub BarcoderFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim WareHouseInfo As New VIC.WareHouseInfo
        Dim WarehouseDataset As DataSet
        Dim EmployeeDataset As DataSet
        Dim Counter As Integer
        Dim Response As MsgBoxResult
        ' The prompt set chosen in BarcoderConfigFrm, saved as CurrentVoiceName.
        BarcoderConfigFrm.SetBarcoderPrompts(CurrentVoiceName)
        If GlobalS.MultiWarehouseFlag = 1 Then
            WarehouseDataset = WareHouseInfo.LoadWarehouseDataset

            ' With no warehouse, the form warns in the chosen language, closes, and skips all
            ' further setup.
            If WarehouseDataset.Tables("WarehouseNames").Rows.Count = 0 Then
                If GlobalS.LanguageFlag = 0 Then
                    Response = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Response = MsgBox("Debes agregar un Almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                End If
                DefInstance.Close()

                Exit Sub
            End If

            ' DoNotExecFlag stays True while the combo is bound and selected, since both steps
            ' raise its change events. It is cleared only once the selection is final.
            DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseDataset.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            ' Counter is 1-based and rows are 0-based. If several rows match CurrentUserWarehouse,
            ' the last one wins; if none match, the binding's default selection stays.
            For Counter = 1 To WarehouseDataset.Tables("WarehouseNames").Rows.Count
                If WarehouseDataset.Tables("WarehouseNames").Rows(Counter - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = Counter - 1
                End If
            Next Counter
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            DoNotExecFlag = False
        End If
        If BarcoderType = "Serial" Or BarcoderType = "Symbol P360" Then

            EnterTxt.Visible = False

            ' The port runs at 9600 baud with 8 data bits, no parity, 1 stop bit, RTS on and no
            ' handshake. ReceivedBytesThreshold 1 raises DataReceived on every byte, and the -1
            ' timeouts wait forever.
            SerialPort1.PortName = "COM" & GlobalS.SerialPortNum
            SerialPort1.BaudRate = 9600
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = 1
            SerialPort1.ReceivedBytesThreshold = 1
            SerialPort1.RtsEnable = True
            SerialPort1.Handshake = IO.Ports.Handshake.None
            SerialPort1.ReadTimeout = -1
            SerialPort1.WriteTimeout = -1

            Try
                'open comm port
                SerialPort1.Open()
            Catch exSys As Exception
                Response = MsgBox(exSys.Message, MsgBoxStyle.Critical, "Error Opening Comm Port")
                ' Returning here skips the rest of Load, so IsInitializing stays True and
                ' WareHouseNumber is not set.
                Exit Sub
            End Try

            EnterTxt.Visible = False

            RequisitionFlag = True
            UpdateInvFlag = False
            PlaceOnOrderFlag = False
            CheckIfOrderedFlag = False

            If LanguageFlag = 0 Then
                ActionLbl.Text = "Requisition Stock"
            End If
            If LanguageFlag = 1 Then
                ActionLbl.Text = "Requisición Inventario"
            End If
            QtyEnteredLbl.Text = ""
            ManfPartNumTxt.Text = ""
            StockNumLbl.Text = ""
            DescriptionLbl.Text = ""
            UserNameLbl.Text = ""
            AccountNameLbl.Text = ""
            QtyInstkLbl.Text = ""
            QtyEnteredLbl.Text = ""
            QtyOnOrderLbl1.Visible = False
            QtyOnOrderLbl2.Text = ""
            Image1.Visible = False
            Picture1.Visible = False
            NameOKFlag = False
            AccountOKFlag = False
            StockNumOKFlag = False
            QtyOKFlag = False
            EnterTxt.Visible = False
            Infotxt.ForeColor = Color.FromArgb(255, 0, 0)
            Infotxt.Visible = True
            ' These language texts are replaced at once by the configured NamePrompt below.
            If LanguageFlag = 0 Then
                Infotxt.Text = "Enter Name"
            End If
            If LanguageFlag = 1 Then
                Infotxt.Text = "Introduce Nombre"
            End If
            Infotxt.Text = GlobalS.BarcoderPrompt.NamePrompt

            ' Timer1 blinks Infotxt for this type.
            Timer1.Enabled = True

        End If

        ' Uses the same port settings as the serial branch, but on SerialPort2. The prompt stays
        ' hidden and Timer1 stays off, so nothing blinks.
        If BarcoderType = "Wireless" Then

            EnterTxt.Visible = False

            SerialPort2.PortName = "COM" & GlobalS.SerialPortNum
            SerialPort2.BaudRate = 9600
            SerialPort2.Parity = IO.Ports.Parity.None
            SerialPort2.DataBits = 8
            SerialPort2.StopBits = 1
            SerialPort2.ReceivedBytesThreshold = 1
            SerialPort2.RtsEnable = True
            SerialPort2.Handshake = IO.Ports.Handshake.None
            SerialPort2.ReadTimeout = -1
            SerialPort2.WriteTimeout = -1

            Try
                'open comm port
                SerialPort2.Open()
            Catch exSys As Exception
                Response = MsgBox(exSys.Message, MsgBoxStyle.Critical, "Error Opening Comm Port")
                Exit Sub
            End Try

            Infotxt.Visible = False
            EnterTxt.Visible = False

            NameOKFlag = False
            AccountOKFlag = False
            StockNumOKFlag = False
            QtyOKFlag = False

            Timer1.Enabled = False
        End If


        If BarcoderType = "WIFI" Then

            ' Save a reference to the "ProcessCommand" method to be used as the Invoke callback.
            _processCommand = AddressOf ProcessSocketCommand

            ' Starts listening on the configured TCP port; Listen and Connected arrive later
            ' through NotifyCallback.
            _server.Start(GlobalS.TcpipPortNum)

            EnterTxt.Visible = False
            Infotxt.Visible = False
            EnterTxt.Visible = False

            NameOKFlag = False
            AccountOKFlag = False
            StockNumOKFlag = False
            QtyOKFlag = False

            Timer1.Enabled = False
        End If

        ' Runs for every barcoder type, so each one starts in requisition mode.
        RequisitionFlag = True
        UpdateInvFlag = False
        CheckIfOrderedFlag = False
        PlaceOnOrderFlag = False

        ' Keyboard wedge input is typed into EnterTxt, so that box is shown and the name prompt
        ' blinks.
        If BarcoderType = "KBD Wedge" Then
            EnterTxt.Visible = True
            Infotxt.ForeColor = Color.FromArgb(255, 0, 0)
            Infotxt.Visible = True
            Infotxt.Text = GlobalS.BarcoderPrompt.NamePrompt
            If LanguageFlag = 0 Then
                ActionLbl.Text = "Requisition Stock"
            End If
            If LanguageFlag = 1 Then
                ActionLbl.Text = "Requisición Inventario"
            End If
            NameOKFlag = False
            AccountOKFlag = False
            StockNumOKFlag = False
            QtyOKFlag = False
            Timer1.Enabled = True
        End If

        ' With prompts suppressed, the current user replaces the scanned name and "No Account"
        ' replaces the account. Entry therefore starts at the stock number, shown in yellow.
        If GlobalS.SupressBarcodePromptsFlag = 1 Then
            ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
            EmployeeDataset = Employee.GetSingleFullNameInfo(CurrentUser)
            ' With no employee row, CommandGood is set to 0 and Load ends here, before
            ' IsInitializing is cleared.
            If EmployeeDataset.Tables("Employee").Rows.Count = 0 Then
                GlobalS.CommandGood = 0
                GlobalS.NameOKFlag = False
                Exit Sub
            End If
            ' BarcodeName is read only when Name is not null; otherwise both become a single
            ' space.
            If Not CheckNull(EmployeeDataset.Tables("Employee").Rows(0).Item("Name")) Then
                TmpFullName = EmployeeDataset.Tables("Employee").Rows(0).Item("Name")
                TmpBarName = EmployeeDataset.Tables("Employee").Rows(0).Item("BarcodeName")
            Else
                TmpFullName = " "
                TmpBarName = " "
            End If
            NameOKFlag = True
            VicImage.FindImage(Image1, TmpBarName)
            UserNameLbl.Text = TmpFullName
            TmpAccntName = "No Account"
            AccountNameLbl.Text = TmpAccntName
            AccountOKFlag = True
            Infotxt.Visible = True
            Infotxt.ForeColor = Color.FromArgb(255, 255, 0)
            Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
        End If

        ' Cleared last, once the controls and flags are set.
        DefInstance.IsInitializing = False

        ' Single-warehouse setups use an empty WareHouseNumber.
        If GlobalS.MultiWarehouseFlag = 1 Then
            WareHouseNumber = WarehouseCmb.Text
        Else
            WareHouseNumber = ""
        End If
    End Sub

    ''' <summary>
    ''' Both timers stop first so that no tick touches controls during teardown. Then only the link
    ''' Load opened for this BarcoderType is closed, and close errors are swallowed so Dispose still
    ''' runs.
    ''' </summary>
    Private Sub BarcoderFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

        Timer1.Enabled = False
        Timer2.Enabled = False

        If BarcoderType = "Serial" Or BarcoderType = "Symbol P360" Then
            Try
                If SerialPort1.IsOpen Then
                    SerialPort1.Close()
                End If
            Catch ex As Exception
            End Try
        End If


        If BarcoderType = "Wireless" Then
            Try
                If SerialPort2.IsOpen Then
                    SerialPort2.Close()
                End If
            Catch ex As Exception
            End Try
        End If

        If BarcoderType = "WIFI" Then


            _server.Close()

        End If

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Blinks the prompt for the types that enabled Timer1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If BarcoderType = "Serial" Or BarcoderType = "KBD Wedge" Or BarcoderType = "Symbol P360" Then
            If Infotxt.Visible Then
                SetInfotxtVisible(False)
                Infotxt.Refresh()
                ' Exit Sub is needed, because without it the second If would see the new state and
                ' toggle straight back. Refresh repaints at once instead of waiting for the
                ' message loop.
                Exit Sub
            End If
            If Not Infotxt.Visible Then
                SetInfotxtVisible(True)
                Infotxt.Refresh()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' On each tick while Infotxt shows the stock-number prompt, the entered name and account are
    ''' dropped and the form returns to requisition mode at the name prompt. With suppressed prompts
    ''' the tick does nothing, since the name comes from the current user.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If GlobalS.SupressBarcodePromptsFlag = 1 Then
            Exit Sub
        End If

        If Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt Then
            RequisitionFlag = True
            CheckIfOrderedFlag = False
            UpdateInvFlag = False
            PlaceOnOrderFlag = False

            ' This label is set only in English here, unlike Load, which picks the text by
            ' LanguageFlag.
            ActionLbl.Text = "Requisition Stock"

            QtyEnteredLbl.Text = ""
            ManfPartNumTxt.Text = ""
            StockNumLbl.Text = ""
            DescriptionLbl.Text = ""
            UserNameLbl.Text = ""
            AccountNameLbl.Text = ""
            QtyInstkLbl.Text = ""
            QtyEnteredLbl.Text = ""
            QtyOnOrderLbl1.Visible = False
            QtyOnOrderLbl2.Text = ""
            Image1.Visible = False
            Picture1.Visible = False
            NameOKFlag = False
            AccountOKFlag = False
            StockNumOKFlag = False
            QtyOKFlag = False

            Infotxt.ForeColor = Color.FromArgb(255, 0, 0)
            Infotxt.Visible = True
            ' Whatever text these branches set is overwritten by NamePrompt at the end.
            If LanguageFlag = 0 Then
                Infotxt.Text = "Enter Name"
            End If
            If LanguageFlag = 1 Then
                Infotxt.Text = "Introduce Nombre"
            End If

            If BarcoderType = "KBD Wedge" Then
                EnterTxt.Visible = True
                Infotxt.ForeColor = Color.FromArgb(255, 0, 0)
                Infotxt.Visible = True
                If LanguageFlag = 0 Then
                    Infotxt.Text = "Enter Name"
                End If
                If LanguageFlag = 1 Then
                    Infotxt.Text = "Introduce Nombre"
                End If
                ActionLbl.Text = "Requisition Stock"
            End If
            Infotxt.Text = GlobalS.BarcoderPrompt.NamePrompt
        End If
    End Sub
End Class
