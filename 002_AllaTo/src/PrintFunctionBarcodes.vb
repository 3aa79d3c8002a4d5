' Prints function barcodes for the entries picked in List1; each label pairs an action caption,
' such as "Requisition Stock", with a short code, such as REQSTK. Load fills the list, with
' wording that depends on DonationModeFlag, and opens AxMSComm1 for the serial label printer type;
' Closed later shuts that port. PrintItCmd_Click then takes one of two routes. It either writes
' the picks to a comma-separated data file and launches an external label program with a command
' line from BuildDosPath, or it sends one command block per pick straight to the open port.
' DefInstance keeps one shared form instance and recreates it after disposal.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports MSCommLib
Friend Class PrintFunctionBarcodes
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shared instance handed out by DefInstance. m_InitializingDefInstance is True only while
	''' DefInstance runs the constructor, so the new form registers itself as that instance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As PrintFunctionBarcodes
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Last command line built by BuildDosPath and passed to Shell.
	''' </summary>
	Private DosPath As String

	Public Sub New()
		MyBase.New()
		' A form becomes the shared instance only if none exists yet and either DefInstance is
		' creating it or its type is the entry point's declaring type; otherwise it stays a
		' standalone form.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from reading the entry point, such as when none is available, is
				' ignored and leaves the form unregistered.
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

	Public Shared Property DefInstance() As PrintFunctionBarcodes
		Get
			' A disposed instance, for example one that Closed has already disposed, is replaced
			' by a fresh one, so callers always get a usable form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New PrintFunctionBarcodes()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As PrintFunctionBarcodes)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub PrintFunctionBarcodes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		List1.Items.Clear()
		' These captions are matched literally by the Select Case blocks in PrintItCmd_Click, so
		' any change to these strings must be made there too.
		If DonationModeFlag = 1 Then
			List1.Items.Add("Requisition Stock")
			List1.Items.Add("Update Inventory")
			List1.Items.Add("Check if Donation Offer/ On order")
			List1.Items.Add("Place on Donation Offer/On order")
		Else
			List1.Items.Add("Requisition Stock")
			List1.Items.Add("Update Inventory")
			List1.Items.Add("Check if on Order")
			List1.Items.Add("Place on Order")
		End If
		
		' The port is opened only for the serial label printer; the standard-printer path never
		' touches AxMSComm1. Val turns the stored port setting into a number.
		If LabelPrinterType = "Zebra Barcode" Then
			On Error GoTo PortAreadyOpen
			If LabelPrinterType = "Zebra Barcode" Then
				On Error GoTo PortAreadyOpen
				AxMSComm1.CommPort = Val(ZebraCommPort)
				AxMSComm1.Settings = ("9600,N,8,1")
				
				AxMSComm1.InputLen = 0
				AxMSComm1.RTSEnable = True
				AxMSComm1.RThreshold = 1
				AxMSComm1.Handshaking = 1
				AxMSComm1.PortOpen = True
				On Error GoTo 0
			End If
			On Error GoTo 0
		End If
		' Exit Sub keeps the normal path from falling into the error handler below.
		Exit Sub
PortAreadyOpen: 
		' 8005 is MSComm's port-already-open error. Any other error is shown and the form
		' closes.
		If Err.Number = 8005 Then
			Dim response As MsgBoxResult = MsgBox("Please Change Printer Serial Port", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Serial Port Already Open")
			Me.Close()
		Else
			MsgBox(Err.Description, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Serial Port Error")
			Me.Close()
		End If
	End Sub
	
	Private Sub PrintFunctionBarcodes_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
		If LabelPrinterType = "Zebra Barcode" Then
			' PortOpen is checked first because Load may have failed before it opened the port.
			If AxMSComm1.PortOpen Then
				AxMSComm1.PortOpen = False
			End If
		End If
		Me.Dispose()
	End Sub
	
	Private Sub PrintItCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintItCmd.Click
		
		Dim A As String
		
		Dim PrinterSettings As PrinterSettings
		Dim R As Integer
		Dim FileName As String
		Dim ExtraInfo As String
		Dim ReqString As String
		Dim ReportName As String
		Dim I As Integer
		Dim C As String

		ReqString = ""
		ExtraInfo = ""
		PrinterSettings = New PrinterSettings
		' An empty list does nothing. If there are items but none is selected, the standard path
		' still writes an empty data file and launches the program, while the serial path sends
		' nothing.
		If List1.Items.Count < 1 Then Exit Sub
		Me.Cursor = Cursors.WaitCursor
		
		If LabelPrinterType = "Standard Printer" Then
			
			A = "1"
			' The count is kept as a string because it is spliced into the command line. Blank,
			' non-numeric or zero input becomes "1": "abc" or "0" gives "1", while "3" is passed
			' on as ##3##.
			If AskForNumberOfLabelsFlag = 1 Then
				A = InputBox("Enter Number of Labels", "Information Required", 1)
				If Len(Trim(A)) = 0 Then
					A = "1"
				End If
				If Not IsNumeric(A) Then
					A = "1"
				End If
				If Val(A) = 0 Then
					A = "1"
				End If
			End If
			Me.Cursor = Cursors.WaitCursor
			FileName = "FunctionBarcodes.dat"
			' File number 1 is reused and the file is overwritten on every print. It gets one line
			' per selected item in list order, such as "Update Inventory,UPDATEINV".
			FileOpen(1, ClientLabelImportDir & FileName, OpenMode.Output)
			For I = 1 To List1.Items.Count
				If List1.GetSelected(I - 1) Then
					Select Case List1.Items.Item(I - 1)
						Case "Requisition Stock"
							ExtraInfo = "Requisition Stock"
							ReqString = "REQSTK"
						Case "Update Inventory"
							ExtraInfo = "Update Inventory"
							ReqString = "UPDATEINV"
						Case "Check if on Order"
							ExtraInfo = "Check if on Order"
							ReqString = "CHKONORDER"
						Case "Place on Order"
							ExtraInfo = "Place on Order"
							ReqString = "PLACEODR"
						' The donation check prints the plain "Check if on Order" caption with the
						' same code, whereas the donation placement keeps its longer caption.
						Case "Check if Donation Offer/ On order"
							ExtraInfo = "Check if on Order"
							ReqString = "CHKONORDER"
						Case "Place on Donation Offer/On order"
							ExtraInfo = "Place on Donation Offer/On order"
							ReqString = "PLACEODR"
					End Select
					C = ExtraInfo & "," & ReqString
					PrintLine(1, C)
				End If
			Next I
			FileClose(1)
			Me.Cursor = Cursors.Default

			' The data file is already written before this check. If the label program is in
			' neither install folder, the user is told and nothing is launched.
			If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe")) <> "LRW3_32.EXE" And UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe")) <> "LRW3_32.EXE" Then
				A = MsgBox("To Print to a standard Printer requires a" & Chr(13) & "3rd Party Barcode Program Named LabelRIGHT 3" & Chr(13) & "This is Included When you Purchase the Complete Package", MsgBoxStyle.Critical, "Barcode Program Not Found")
				Me.Cursor = Cursors.Default
				Exit Sub
			End If
			
			ReportName = SystemLabelDir
			' The layout file depends on LabelRIGHTBarcodeRes. Any value other than High, Medium
			' or Low leaves ReportName as the bare directory.
			If LabelRIGHTBarcodeRes = "High" Then
				ReportName = ReportName & "FunctionLblsHigh.LBZ"
			End If
			If LabelRIGHTBarcodeRes = "Medium" Then
				ReportName = ReportName & "FunctionLbls.LBZ"
			End If
			If LabelRIGHTBarcodeRes = "Low" Then
				ReportName = ReportName & "FunctionLblsLow.LBZ"
			End If
			
			' The first install folder wins when both exist. If the dialog is cancelled, no
			' program is launched and control falls through to the final cursor reset, because the
			' serial-printer checks below don't match this printer type.
			If UsePrinterDialog = 1 Then
				PrintDialog1.PrinterSettings = PrinterSettings
				PrintDialog1.AllowSomePages = True
				PrintDialog1.ShowHelp = True
				Dim result As DialogResult = PrintDialog1.ShowDialog()
				If result = System.Windows.Forms.DialogResult.OK Then
					If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
						DosPath = BuildDosPath("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", ReportName, ClientLabelImportDir & "FunctionBarcodes.dat", A)
						R = Shell(DosPath, AppWinStyle.NormalFocus)
						Me.Cursor = Cursors.Default
						Exit Sub
					End If
					If UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
						DosPath = BuildDosPath("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", ReportName, ClientLabelImportDir & "FunctionBarcodes.dat", A)
						R = Shell(DosPath, AppWinStyle.NormalFocus)
						Me.Cursor = Cursors.Default
						Exit Sub
					End If
				End If

			Else
				If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
					DosPath = BuildDosPath("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", ReportName, ClientLabelImportDir & "FunctionBarcodes.dat", A)
					R = Shell(DosPath, AppWinStyle.NormalFocus)
					Me.Cursor = Cursors.Default
					Exit Sub
				End If
				If UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
					DosPath = BuildDosPath("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", ReportName, ClientLabelImportDir & "FunctionBarcodes.dat", A)
					R = Shell(DosPath, AppWinStyle.NormalFocus)
					Me.Cursor = Cursors.Default
					Exit Sub
				End If
			End If
		End If
		
		' Each selected item goes out as its own complete command block on the port opened in
		' Load, with the caption as text and the code as a barcode. The Size2 block below uses the
		' same mapping with smaller layout values.
		If LabelPrinterType = "Zebra Barcode" And BarcodeLabelSize = "Size1" Then
			
			For I = 1 To List1.Items.Count
				
				If List1.GetSelected(I - 1) Then
					Select Case List1.Items.Item(I - 1)
						Case "Requisition Stock"
							ExtraInfo = "Requisition Stock"
							ReqString = "REQSTK"
						Case "Update Inventory"
							ExtraInfo = "Update Inventory"
							ReqString = "UPDATEINV"
						Case "Check if on Order"
							ExtraInfo = "Check if on Order"
							ReqString = "CHKONORDER"
						Case "Place on Order"
							ExtraInfo = "Place on Order"
							ReqString = "PLACEODR"
						Case "Check if Donation Offer/ On order"
							ExtraInfo = "Check if on Order"
							ReqString = "CHKONORDER"
						Case "Place on Donation Offer/On order"
							ExtraInfo = "Place on Donation Offer/On order"
							ReqString = "PLACEODR"
					End Select
					
					AxMSComm1.Output = "^XA" & Chr(13)
					AxMSComm1.Output = "^PRC" & Chr(13)
					AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
					AxMSComm1.Output = "^LL254" & Chr(13)
					AxMSComm1.Output = "^MD0" & Chr(13)
					AxMSComm1.Output = "^MNY" & Chr(13)
					AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
					AxMSComm1.Output = "^FO150,52^A0N,37,33^CI13^FR^FD" & ExtraInfo & "^FS" & Chr(13)
					AxMSComm1.Output = "^BY2,3.0^FO71,108^B3N,N,100,N,Y^FR^FD" & ReqString & "^FS" & Chr(13)
					AxMSComm1.Output = "^PQ1,0,0,N" & Chr(13)
					AxMSComm1.Output = "^XZ" & Chr(13)
					' Once a label's block is closed, a second short block is sent, so every pick
					' puts two blocks on the port.
					AxMSComm1.Output = "^FX End of job" & Chr(13)
					AxMSComm1.Output = "^XA" & Chr(13)
					AxMSComm1.Output = "^IDR:ID*.*" & Chr(13)
					AxMSComm1.Output = "^XZ" & Chr(13)
				End If
			Next I
		End If
		
		If LabelPrinterType = "Zebra Barcode" And BarcodeLabelSize = "Size2" Then
			
			For I = 1 To List1.Items.Count
				
				If List1.GetSelected(I - 1) Then
					Select Case List1.Items.Item(I - 1)
						Case "Requisition Stock"
							ExtraInfo = "Requisition Stock"
							ReqString = "REQSTK"
						Case "Update Inventory"
							ExtraInfo = "Update Inventory"
							ReqString = "UPDATEINV"
						Case "Check if on Order"
							ExtraInfo = "Check if on Order"
							ReqString = "CHKONORDER"
						Case "Place on Order"
							ExtraInfo = "Place on Order"
							ReqString = "PLACEODR"
						Case "Check if Donation Offer/ On order"
							ExtraInfo = "Check if on Order"
							ReqString = "CHKONORDER"
						Case "Place on Donation Offer/On order"
							ExtraInfo = "Place on Donation Offer/On order"
							ReqString = "PLACEODR"
					End Select
					
					AxMSComm1.Output = "^XA" & Chr(13)
					AxMSComm1.Output = "^PRC" & Chr(13)
					AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
					AxMSComm1.Output = "^LL101" & Chr(13)
					AxMSComm1.Output = "^MD0" & Chr(13)
					AxMSComm1.Output = "^MNY" & Chr(13)
					AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
					AxMSComm1.Output = "^FO70,11^A0N,21,33^CI13^FR^FD" & ExtraInfo & "^FS" & Chr(13)
					AxMSComm1.Output = "^BY2,3.0^FO21,36^B3N,N,41,N,Y^FR^FD" & ReqString & "^FS" & Chr(13)
					AxMSComm1.Output = "^PQ1,0,0,N" & Chr(13)
					AxMSComm1.Output = "^XZ" & Chr(13)
					AxMSComm1.Output = "^FX End of job" & Chr(13)
					AxMSComm1.Output = "^XA" & Chr(13)
					AxMSComm1.Output = "^IDR:ID*.*" & Chr(13)
					AxMSComm1.Output = "^XZ" & Chr(13)
				End If
			Next I
		End If
		
		Me.Cursor = Cursors.Default
		Exit Sub
		
	End Sub
	''' <summary>
	''' Joins the short-name forms of the program, layout file and data file, each passed through
	''' StripNull. The order is program, a space, layout, "/", data file, then the count wrapped in
	''' ## markers. With a count of "2", the result ends in "/&lt;data file&gt; ##2##".
	''' </summary>
	Private Function BuildDosPath(ByVal Str1 As String, ByVal Str2 As String, ByVal str3 As String, ByVal NumberToPrint As String) As String
		txtDosPath = GetShortFileName(Str1)
		BuildDosPath = StripNull(txtDosPath)
		BuildDosPath = BuildDosPath & " "
		txtDosPath = GetShortFileName(Str2)
		BuildDosPath = BuildDosPath & StripNull(txtDosPath)
		BuildDosPath = BuildDosPath & "/"
		txtDosPath = GetShortFileName(str3)
		BuildDosPath = BuildDosPath & StripNull(txtDosPath)
		BuildDosPath = BuildDosPath & " ##" & NumberToPrint & "##"
	End Function

	''' <summary>
	''' Pressing F1 on this form opens the matching help page through gotoweb.
	''' </summary>
	Private Sub PrintFunctionBarcodes_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
		gotoweb("http://www.helpsite.example/HtmlHelpFiles/Barcode-Scanner-Function.htm")

	End Sub
End Class
