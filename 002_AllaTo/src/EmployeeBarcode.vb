' Lists employees from a data set, shows the barcode image of the selected one, and prints labels
' for every selected entry. Labels go one of two ways: through an external label program, fed by a
' comma-separated data file and a built command line, or as printer command strings written to a
' serial port. Load fills the list and opens that port when the serial label printer type is
' configured, and Closed closes it. List positions double as row indexes into the "Employee"
' table. The shared default instance's IsInitializing flag keeps the selection handler quiet until
' Load finishes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Friend Class EmployeeBarcode
	Inherits System.Windows.Forms.Form
    
	Dim Filename As String
	Dim FileNum As Integer
	Dim BitMapFileName As String
    ''' <summary>
    ''' Filled once in Load. The selection and print handlers index its "Employee" rows by list
    ''' position, so it must be loaded before either runs.
    ''' </summary>
    Dim EmployeeDS As DataSet
    ''' <summary>
    ''' Holds the last command line built by BuildDosPath and passed to Shell.
    ''' </summary>
    Dim DosPath As String

    ''' <summary>
    ''' Shared form reached through DefInstance. The constructor claims it only when DefInstance is
    ''' creating the form, or when this form's type declares the assembly entry point.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As EmployeeBarcode
    ''' <summary>
    ''' True only while the DefInstance getter constructs a form, so that the constructor registers
    ''' that form as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Set True in the constructor and cleared at the end of Load. SelectedIndexChanged reads it
    ''' through DefInstance.
    ''' </summary>
    Private m_IsInitializing As Boolean

    Public Sub New()
        MyBase.New()
        m_IsInitializing = True
        ' Only the first form claims the default slot. Any exception while reading the entry point
        ' is swallowed, and the form then stays unregistered.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As EmployeeBarcode
        Get
            ' Builds a fresh form when none exists or the last one was disposed (Closed disposes
            ' it), so callers always get a live form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New EmployeeBarcode()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As EmployeeBarcode)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property

	''' <summary>
	''' Loads employee rows into the list and shows the first row's barcode image. It then
	''' configures and opens the serial port when the serial label printer type is set.
	''' </summary>
	Private Sub EmployeeBarcode_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim EmployeeObj As VIC.EmployeeInfo
        EmployeeObj = New VIC.EmployeeInfo
        Dim ViewImageObj As VIC.ViewImage
        ViewImageObj = New VIC.ViewImage

        Dim Msg As MsgBoxResult

        Dim Bar$
        ' Donation mode 1 only changes the window title.
        If GlobalS.DonationModeFlag = 1 Then
            Me.Text = "Generate Employee/Volunteer Barcode Form"
        End If

        EmployeeDS = EmployeeObj.GetInfo()
        List1.Items.Clear()
        ' Rows with a null Name are listed as blank entries so list positions match row indexes.
        For i = 1 To EmployeeDS.Tables("Employee").Rows.Count
            If Not GlobalS.CheckNull(EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name")) Then
                List1.Items.Add((EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name")))
            Else
                List1.Items.Add("")
            End If
        Next i
        ' Selecting item 0 raises SelectedIndexChanged, but IsInitializing is still True, so that
        ' handler exits and the image for row 0 is loaded just below instead.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
        If EmployeeDS.Tables("Employee").Rows.Count > 0 Then
            ' With no rows, a single space is passed to FindImage as the barcode name.
            Bar$ = EmployeeDS.Tables("Employee").Rows(0).Item("BarcodeName")
        Else
            Bar$ = " "
        End If

        ViewImageObj.FindImage(Picture1, Bar$)
        If GlobalS.LabelPrinterType = "Zebra Barcode" Then
            ' Any error while configuring or opening the port jumps to UhOh, skipping the rest of
            ' the setup.
            On Error GoTo UhOh
            ' Port settings are 9600 baud, no parity, 8 data bits and 1 stop bit, with XON/XOFF
            ' flow control. InputLen 0 reads the whole buffer, and RThreshold 1 raises a receive
            ' event per character.
            AxMSComm1.CommPort = Val(ZebraCommPort)
            AxMSComm1.Settings = "9600,N,8,1"
            AxMSComm1.InputLen = 0
            AxMSComm1.RTSEnable = True
            AxMSComm1.RThreshold = 1
            AxMSComm1.Handshaking = MSCommLib.HandshakeConstants.comXOnXoff
            AxMSComm1.PortOpen = True
            On Error GoTo 0
        End If
        ' Cleared only after the list and image are ready, so later user selections refresh the
        ' image.
        DefInstance.IsInitializing = False
        Exit Sub
UhOh:
        ' Error 8005 is treated as the port being in use: a message in the configured language is
        ' shown and the form closes, leaving IsInitializing True. Any other error shows its
        ' description and clears the flag, so the form stays usable.
        If Err.Number = 8005 Then
            If LanguageFlag = 0 Then Msg = MsgBox("Please Change Printer Serial Port", MsgBoxStyle.Critical, "Serial Port Already Open")
            If LanguageFlag = 1 Then Msg = MsgBox("Por favor, cambie la impresora de puerto serie", MsgBoxStyle.Critical, "Puerto serie ya abierto")

            Me.Close()
        Else
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DefInstance.IsInitializing = False
        End If
    End Sub

    ''' <summary>
    ''' Releases the serial port if it is open, then disposes the form, so the next DefInstance
    ''' access creates a new one.
    ''' </summary>
    Private Sub EmployeeBarcode_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If GlobalS.LabelPrinterType = "Zebra Barcode" Then
            If AxMSComm1.PortOpen = True Then
                AxMSComm1.PortOpen = False
            End If
        End If
        Me.Dispose()
    End Sub

	''' <summary>
	''' Shows the barcode image of the newly selected employee. It exits during Load and when
	''' nothing is selected (index -1).
	''' </summary>
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
        If DefInstance.IsInitializing Then
            Exit Sub ' to avoid reentrance while loading
        End If

        If List1.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim Bar$
        Dim ViewImageObj As VIC.ViewImage
        ViewImageObj = New VIC.ViewImage

        If EmployeeDS.Tables("Employee").Rows.Count > 0 Then
            ' SelectedIndex is used directly as the row index, which relies on Load adding exactly
            ' one list item per row.
            Bar$ = EmployeeDS.Tables("Employee").Rows(List1.SelectedIndex).Item("BarcodeName")
        Else
            Bar$ = " "
        End If

        ViewImageObj.FindImage(Picture1, Bar$)

    End Sub

	''' <summary>
	''' Prints labels for every selected list entry. The standard-printer path writes a data file
	''' and launches the external label program. The serial path sends one command block per label
	''' through the open port.
	''' </summary>
	Private Sub PrintItCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintItCmd.Click
        Dim DataStr As String
        Dim BType As String
        Dim Temp As String
        Dim InStr As String
        Dim File1 As String
        Dim i As Integer
        Dim NumLabels As String
        Dim Msg As MsgBoxResult
        Dim RetVal As Integer
        Dim Str1 As String
        Dim settings As New PrinterSettings
        Dim RetData As String
        Dim Barcode1 As String

        Barcode1 = ""

        ' Nothing to print when the list is empty.
        If List1.Items.Count < 1 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        If GlobalS.LabelPrinterType = "Standard Printer" Then
            'Option 1 Use 3rd Party Softare Written by Worth Data
            ' also Known as American Barcode
            NumLabels = "1"
            ' Blank, non-numeric or zero answers all fall back to "1". For example, "abc" becomes
            ' "1", while "3" is kept.
            If GlobalS.AskForNumberOfLabelsFlag = 1 Then
                NumLabels = InputBox("Enter Number of Labels", "Information Required", 1)
                If Len(Trim(NumLabels)) = 0 Then NumLabels = "1"
                If IsNumeric(NumLabels) = False Then NumLabels = "1"
                If Val(NumLabels) = 0 Then NumLabels = "1"

            End If


            File1 = "Employee.Dat"
            Try
            ' File number 1 overwrites Employee.Dat in the import directory. Finally closes it
            ' even if writing a row throws.
            FileOpen(1, GlobalS.ClientLabelImportDir & File1, OpenMode.Output)
            For i = 1 To List1.Items.Count
                ' Each selected item writes one line, so a multiple selection produces one line
                ' per employee in list order.
                If List1.GetSelected(i - 1) Then
                    ' Dir returns the file name when the employee's image exists, compared
                    ' case-insensitively. Example: BarcodeName "123" and PictureType ".jpg" give
                    ' "CompanyName1,NA123,Name,<SystemImageDir>123.jpg"; without that image, the
                    ' last field points at SCRATCH1.jpg.
                    BType = Dir(GlobalS.SystemImageDir & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName") & GlobalS.PictureType))
                    If UCase(BType) = UCase(Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName") & GlobalS.PictureType)) Then
                        DataStr = GlobalS.CompanyName1 & ",NA" & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName")) & "," & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name") & "," & GlobalS.SystemImageDir & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName")) & GlobalS.PictureType)
                    Else
                        DataStr = GlobalS.CompanyName1 & ",NA" & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName")) & "," & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name")) & "," & GlobalS.SystemImageDir & "SCRATCH1.jpg"
                    End If
                    PrintLine(1, DataStr)

                End If
            Next i
            Finally
                FileClose(1)
            End Try
            Me.Cursor = Cursors.Default

            ' Both install locations are checked. If neither holds the executable, a message is
            ' shown and the click ends with the data file already written.
            If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", FileAttribute.Normal)) <> "LRW3_32.EXE" And UCase(Dir(("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe"), FileAttribute.Normal)) <> "LRW3_32.EXE" Then
                If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("To Print to a standard Printer requires a" & Chr(13) & "3rd Party Barcode Program Named LabelRIGHT 3" & Chr(13) & "This is Included When you Purchase the Complete Package", MsgBoxStyle.Critical, "Barcode Program Not Found")
                If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Imprimir a una impresora estándar requiere a" & Chr(13) & "Tercer Partido Barcode programa LabelRIGHT nombrado  3" & Chr(13) & "Esto es incluido cuando tú compras el paquete completo", MsgBoxStyle.Critical, "No puede encontrar El Barcode programa que imprime")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The label template is chosen by LabelRIGHTBarcodeRes (High, Medium or Low). Any
            ' other value leaves File1 as just the label directory.
            File1 = GlobalS.SystemLabelDir
            If GlobalS.LabelRIGHTBarcodeRes = "High" Then File1 = File1 & "NameLbl1High.LBZ"
            If GlobalS.LabelRIGHTBarcodeRes = "Medium" Then File1 = File1 & "NameLbl1.LBZ"
            If GlobalS.LabelRIGHTBarcodeRes = "Low" Then File1 = File1 & "NameLbl1Low.LBZ"

            Me.Cursor = Cursors.WaitCursor
            ' With the dialog enabled, the program is launched only on OK. Cancel falls through to
            ' the serial sections below, which do nothing for this printer type.
            If GlobalS.UsePrinterDialog = 1 Then
                PrintDialog1.PrinterSettings = settings
                PrintDialog1.AllowSomePages = True
                PrintDialog1.ShowHelp = True
                Dim result As DialogResult
                result = PrintDialog1.ShowDialog()
                If result = DialogResult.OK Then
                    If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", FileAttribute.Normal)) = "LRW3_32.EXE" Then
                        DosPath = BuildDosPath("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", File1, GlobalS.ClientLabelImportDir & "Employee.Dat", NumLabels)
                        ' Shell with style 1 starts the program in a normal focused window and
                        ' returns without waiting for it.
                        RetVal = Shell(DosPath, 1)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    ElseIf UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", FileAttribute.Normal)) = "LRW3_32.EXE" Then
                        DosPath = BuildDosPath("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", File1, GlobalS.ClientLabelImportDir & "Employee.Dat", NumLabels)
                        RetVal = Shell(DosPath, 1)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    Else
                        ' Reaches the empty UhOh label at the end of the method, so nothing is
                        ' launched.
                        GoTo UhOh
                    End If
                End If

            Else
                If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", FileAttribute.Normal)) = "LRW3_32.EXE" Then
                    DosPath = BuildDosPath("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", File1, GlobalS.ClientLabelImportDir & "Employee.Dat", NumLabels)
                    RetVal = Shell(DosPath, 1)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                ElseIf UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", FileAttribute.Normal)) = "LRW3_32.EXE" Then
                    DosPath = BuildDosPath("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", File1, GlobalS.ClientLabelImportDir & "Employee.Dat", NumLabels)
                    RetVal = Shell(DosPath, 1)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            End If
        End If
        Me.Cursor = Cursors.Default
        ' Serial path for Size1 labels: one command block per selected item. The barcode data is
        ' "NA" plus the trimmed BarcodeName, or empty when that column is null.
        If (GlobalS.LabelPrinterType = "Zebra Barcode" And GlobalS.BarcodeLabelSize = "Size1") Then
            For i = 1 To List1.Items.Count
                If List1.GetSelected(i - 1) Then
                    ' The list text is the employee Name, or "" for rows with a null Name, and it
                    ' is printed under the barcode.
                    InStr = List1.GetItemText(List1.Items(i - 1))
                    If GlobalS.CheckNull(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName")) = False Then
                        Barcode1 = "NA" & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName"))
                    Else
                        Barcode1 = ""
                    End If
                    ' Each Output write sends one line ending in a carriage return. The lines from
                    ' ^XA through ^XZ form one label, and a second short block follows it, so this
                    ' order must be kept.
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^PR3" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^LL508" & Chr(13)
                    AxMSComm1.Output = "^LL508" & Chr(13)
                    AxMSComm1.Output = "^MD0" & Chr(13)
                    AxMSComm1.Output = "^MNY" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^FO122,30^A0N,37,33^CI13^FR^FD" & GlobalS.CompanyName1 & "^FS" & Chr(13)
                    AxMSComm1.Output = "^BY2,3.0^FO147,80^BCN,80,N,Y,N^FR^FD>:" & Barcode1 & "^FS" & Chr(13)
                    AxMSComm1.Output = "^FO164,178 ^A0N,48,33^CI13^FR^FD" & InStr & "^FS" & Chr(13)
                    AxMSComm1.Output = "^PQ1,0,0,N" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                    AxMSComm1.Output = "^FX End of job" & Chr(13)
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^IDR:ID*.*" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                End If
            Next i
        End If

        ' Same flow for Size2, with its own label length and smaller coordinates. A
        ' BarcodeLabelSize other than Size1 or Size2 prints nothing on this path.
        If (GlobalS.LabelPrinterType = "Zebra Barcode" And GlobalS.BarcodeLabelSize = "Size2") Then
            For i = 1 To List1.Items.Count
                If List1.GetSelected(i - 1) Then
                    InStr = List1.GetItemText(List1.Items(i - 1))
                    If GlobalS.CheckNull(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName")) = False Then
                        Barcode1 = "NA" & Trim(EmployeeDS.Tables("Employee").Rows(i - 1).Item("BarcodeName"))
                    Else
                        Barcode1 = ""
                    End If
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^PRC" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^LL101" & Chr(13)
                    AxMSComm1.Output = "^MD0" & Chr(13)
                    AxMSComm1.Output = "^MNY" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^FO24,7^A0N,21,33^CI13^FR^FD" & GlobalS.CompanyName1 & "^FS" & Chr(13)
                    AxMSComm1.Output = "^BY2,3.0^FO36,28^BCN,41,N,Y,N^FR^FD>:" & Barcode1 & "^FS" & Chr(13)
                    AxMSComm1.Output = "^FO56,77^A0N,27,33^CI13^FR^FD" & InStr & "^FS" & Chr(13)
                    AxMSComm1.Output = "^PQ1,0,0,N" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                    AxMSComm1.Output = "^FX End of job" & Chr(13)
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^IDR:ID*.*" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                End If
            Next i
        End If
        Me.Cursor = Cursors.Default


        Exit Sub

UhOh:

    End Sub
    ''' <summary>
    ''' Builds the launch command from the program path, the template path, the data file path and
    ''' the label count. Each path goes through GetShortFileName and StripNull via the shared
    ''' txtDosPath. Example with count "3": "&lt;program&gt; &lt;template&gt;/&lt;datafile&gt;
    ''' ##3##".
    ''' </summary>
    Private Function BuildDosPath(ByVal Str1 As String, ByVal Str2 As String, ByVal str3 As String, ByVal NumberToPrint As String) As String
        Dim MyDosPath As String
        txtDosPath = (GetShortFileName(Str1))
        MyDosPath = StripNull(txtDosPath)
        MyDosPath = MyDosPath & " "
        txtDosPath = (GetShortFileName(Str2))
        MyDosPath = MyDosPath & StripNull(txtDosPath)
        MyDosPath = MyDosPath & "/"
        txtDosPath = (GetShortFileName(str3))
        MyDosPath = MyDosPath & StripNull(txtDosPath)
        MyDosPath = MyDosPath & " ##" & NumberToPrint & "##"
        BuildDosPath = MyDosPath
        Exit Function
    End Function

    ''' <summary>
    ''' Opens the help page for printing employee barcode labels when help is requested on the form.
    ''' </summary>
    Private Sub EmployeeBarcode_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.helpdesk.example/HtmlHelpFiles/Printing-Employee-Barcode-Labels.htm")
    End Sub

End Class
