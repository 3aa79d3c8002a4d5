' Lets a user find an inventory item by manufacturer part number or stock number, list its serial
' numbers, and print barcode labels for the serials the user selects. Typing in the entry box
' queries inventory into SearchDs, which is bound to the search list, so list indexes and row
' indexes match. Selecting a row shows its label text and picture, and double-clicking loads its
' serial numbers into SerialNumberDS and the serial list in the same order. Printing either writes
' a comma-separated data file and starts an external label program with a command line from
' BuildDosPath, or sends printer commands over the serial port that Load opens and the Closed
' handler shuts. Many settings and flags used here are shared globals.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Friend Class PrintBarcodeSerialNumbersFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Finds the item picture from a stock number and shows it in Picture1; every search and
	''' selection reuses this one instance.
	''' </summary>
	Dim Image1 As New AllaTo.PRIDANIA.ViewImage

	''' <summary>
	''' Holds the result of the latest inventory search. Its Inventory table is the data source of
	''' SearchLst, so SearchLst.SelectedIndex doubles as a row index into it, and the print and
	''' double-click code rely on that.
	''' </summary>
	Private SearchDs As DataSet
	''' <summary>
	''' Holds the last command line built by BuildDosPath and passed to Shell.
	''' </summary>
	Dim DosPath As String
	''' <summary>
	''' Holds the serial numbers of the item last double-clicked. SerialNumberLst items are added in
	''' the same order as this table's rows, so the print loops read the row at the same index as
	''' each selected list item.
	''' </summary>
	Dim SerialNumberDS As DataSet
	

    ''' <summary>
    ''' Starts True and is cleared at the end of Load on both its normal and error paths. The option
    ''' and list change handlers test it through DefInstance, so events raised while the form is
    ''' being built do nothing.
    ''' </summary>
    Private m_IsInitializing As Boolean = True

    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property

	Private Shared m_vb6FormDefInstance As PrintBarcodeSerialNumbersFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As PrintBarcodeSerialNumbersFrm
		Get
			' Creates a new form on first use, or after the previous form was disposed (the Closed
			' handler disposes it). m_InitializingDefInstance is raised around the New call so the
			' constructor knows it is being made as the default instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New PrintBarcodeSerialNumbersFrm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New()
		' Only the first instance can become the default; any later instance stays a plain
		' instance.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing when the running assembly has no entry point. Any
				' exception from this check is swallowed, so construction still completes.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	
	Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
		' KeyAscii is kept in a Short so it can be remapped below; every later test reads this
		' value.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Z1 As New VIC.InventoryInfo, ArraySize As Integer
		Dim SearchStr As String
		Dim Z2 As New VIC.PurchaseInfo
		
		'   This Converts every keystoke character to upper Case Ascii Number
		
		Select Case KeyAscii
			Case 97 To 122
				' Lower case a to z moves to upper case, for example 97 becomes 65, in the box
				' and in the search string.
				KeyAscii = KeyAscii - 32
				eventArgs.KeyChar = Chr(KeyAscii)
		End Select
		
		'   This Converts every keystoke character to a space if a single Quote,
		'   Pipe, Brackets are entered in the Text Box
		
		If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
			KeyAscii = 32
			' Quote, pipe and brackets are swallowed so they never reach the box or the search.
			eventArgs.Handled = True
			Exit Sub
		End If
		
		' Escape only resets the cursor and is swallowed without running a search.
		If KeyAscii = 27 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default ''VB6 TO VB.NET CONVERT WARNING: 'System.Windows.Forms.Cursor.Current' has a new behavior. <link>
			eventArgs.Handled = True
			Exit Sub
		End If
		
		' Control keys below 25 other than Enter, such as Backspace (8), leave without running a
		' search, so deleting text does not refresh the list.
		If KeyAscii <> 13 And KeyAscii < 25 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default ''VB6 TO VB.NET CONVERT WARNING: 'System.Windows.Forms.Cursor.Current' has a new behavior. <link>
			Exit Sub
		End If
		
		' When SmartCMBFlag is off, only Enter runs a search, using the whole box text as a
		' prefix: typing ABC then Enter gives 'ABC%';. KeyAscii is then set to 32 so that the
		' search blocks below, which skip code 13, run for this key.
		If Not SmartCMBFlag Then
			If KeyAscii <> 13 Then Exit Sub
			SearchStr = "'" & EnterTxt.Text.Replace("'", "''") & "%';"
			KeyAscii = 32
		Else
			KeyAscii = KeyAscii
			' In this mode the search runs on every key. During KeyPress the box text does not yet
			' hold the pending character, so it is put in by hand at the caret, in place of any
			' selected text. Quotes are doubled so the text stays inside the SQL literal.
			SearchStr = "'" & GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)).Replace("'", "''") & "%';"
			If KeyAscii = 13 Then
				SearchStr = "'%" & EnterTxt.Text.Replace("'", "''") & "%';"
			End If
		End If
		
		' The search runs only for printable keys (above 31 and not Enter). The trailing semicolon
		' is cut off and the ordering appended, so 'ABC%'; becomes 'ABC%' ORDER BY ManfPartNum;
		' before it is passed to SearchInventory together with the column to match.
		If ManfPartNumOpt.Checked = True Then
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            	If Not KeyAscii = 13 And KeyAscii > 31 Then
				SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
				SearchStr = SearchStr & " ORDER BY ManfPartNum;"
				SearchDs = Z1.SearchInventory(SearchStr, "ManfPartNum", "")
				ArraySize = SearchDs.Tables("Inventory").Rows.Count
				' With no hits the list is unbound and emptied, and the label and picture keep
				' whatever they showed before.
				If ArraySize = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Me.Cursor = System.Windows.Forms.Cursors.Default ''VB6 TO VB.NET CONVERT WARNING: 'System.Windows.Forms.Cursor.Current' has a new behavior. <link>
					Exit Sub
				End If
				' Binding raises SelectedIndexChanged. DoNotExecFlag makes that handler return at
				' once, and the first hit is shown directly after the binding instead.
				DoNotExecFlag = True
				SearchLst.DisplayMember = "ManfPartNum"
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				DoNotExecFlag = False
				' In part number mode the label shows the first hit's description. The picture is
				' looked up by the first hit's trimmed stock number.
				If Not CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("PartDescription"))) Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				Me.Cursor = System.Windows.Forms.Cursors.Default ''VB6 TO VB.NET CONVERT WARNING: 'System.Windows.Forms.Cursor.Current' has a new behavior. <link>
				If SearchDs.Tables("Inventory").Rows.Count > 0 Then
					PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
					Image1.FindImage(Picture1, PictureFilename)
				End If
			End If
		End If
		
		
		' Follows the same flow as the part number search, but matches and orders on StockNum and
		' shows the first hit's ManfPartNum in the label.
		If StockNumOpt.Checked = True Then
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If Not KeyAscii = 13 And KeyAscii > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY StockNum;"
                SearchDs = Z1.SearchInventory(SearchStr, "StockNum", "")
                ArraySize = SearchDs.Tables("Inventory").Rows.Count
                If ArraySize = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = System.Windows.Forms.Cursors.Default ''VB6 TO VB.NET CONVERT WARNING: 'System.Windows.Forms.Cursor.Current' has a new behavior. <link>
                    Exit Sub
                End If
                DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "StockNum"
                DoNotExecFlag = False
                If Not CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))) Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                Me.Cursor = System.Windows.Forms.Cursors.Default ''VB6 TO VB.NET CONVERT WARNING: 'System.Windows.Forms.Cursor.Current' has a new behavior. <link>
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                    Image1.FindImage(Picture1, PictureFilename)
                End If
            End If
		End If
		
		' The list is made visible after any key that gets this far, even one that did not run a
		' search.
		SearchLst.Visible = True
		
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub PrintBarcodeSerialNumbersFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Puts the caret back in the entry box each time the form is activated, so typing goes
		' straight to the search.
		EnterTxt.Focus()
	End Sub
	
	Private Sub PrintBarcodeSerialNumbersFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		
		' Unless the uppercased GlobalPassword equals SP, printing is allowed only when the
		' InvPrintLabels right in the first Passwords row is set.
		If Not UCase(GlobalPassword) = SP Then
			PrintCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("InvPrintLabels"))
		Else
			PrintCmd.Enabled = True
		End If
		
		DoNotExecFlag = False
        ' The serial port is opened only for this printer type, using the port number in
        ' ZebraCommPort; Val returns 0 for text that does not start with a number. The settings
        ' are 9600 baud, no parity, 8 data bits and 1 stop bit with RTS handshaking, and
        ' RThreshold 1 raises the receive event for every incoming byte.
        If LabelPrinterType = "Zebra Barcode" Then
            On Error GoTo ERROR_HANDLER
            AxMSComm1.CommPort = Val(ZebraCommPort)
            AxMSComm1.Settings = "9600,N,8,1"
            AxMSComm1.InputLen = 0
            AxMSComm1.RTSEnable = True
            AxMSComm1.RThreshold = 1
            AxMSComm1.Handshaking = MSCommLib.HandshakeConstants.comRTS
            AxMSComm1.PortOpen = True
            ' Errors after this line are no longer routed to ERROR_HANDLER.
            On Error GoTo 0

        End If
		
		
		' Start-up events are over, so the option and list handlers may now act.
		DefInstance.IsInitializing = False
         Exit Sub
ERROR_HANDLER: 
         ' Error 8005 is the case the message box reports as the serial port already being open,
         ' and the form is closed. Any other error while opening the port passes silently, and the
         ' form stays open with the port closed.
         If Err.Number = 8005 Then
            Dim Response As MsgBoxResult = MsgBox("Please Change Printer Serial Port", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Serial Port Already Open")
            Me.Close()
         End If
         DefInstance.IsInitializing = False
	End Sub
	
	Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
				
		Dim PrinterSet As New System.Drawing.Printing.PrinterSettings
		Dim RSet As Integer
		Dim ExistFlag As Boolean
		Dim Res As MsgBoxResult
		
		Dim TempLabelFileName As String
		Dim NumberToPrint As String


		
		' Nothing prints until an inventory row is selected, because the stock number on every
		' label comes from that row.
		If SearchLst.SelectedItems.Count < 1 Then Exit Sub
		
		
		' The standard printer path writes a data file, picks a label template, and then starts
		' the external label program with both.
		If LabelPrinterType = "Standard Printer" Then
			NumberToPrint = "1"
			' A blank, non-numeric or zero answer falls back to one label, so an entry of 0 or abc
			' becomes 1. The count goes into the command line and is not repeated in the data
			' file.
			If AskForNumberOfLabelsFlag = 1 Then
				NumberToPrint = InputBox("Enter Number of Labels", "Information Required", 1)
				If Len(Trim(NumberToPrint)) = 0 Then NumberToPrint = "1"
				If Not IsNumeric(NumberToPrint) Then NumberToPrint = "1"
				If Val(NumberToPrint) = 0 Then NumberToPrint = "1"
			End If
			'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Dim Counter As Integer, StockNum, strList As String
            Dim SerialNum As String
			' File number 1 is opened for output, so each print replaces the earlier data file in
			' ClientLabelImportDir.
			TempLabelFileName = "SerialNumber.dat"
			'OPEN THE DATA FILE
			FileOpen(1, ClientLabelImportDir & TempLabelFileName, OpenMode.Output)
			'CREATE THE FILE THAT THE LABEL PROGRAM WILL USE AS A SOURCE FILE
            For Counter = 1 To SerialNumberLst.Items.Count
				' Each selected serial becomes one line of serial, serial, stock number: serial
				' SN100 on stock A-5 gives SN100,SN100,A-5. The list index Counter - 1 is also the
				' row index in SerialNumberDS.
				If SerialNumberLst.GetSelected(Counter - 1) Then
                    SerialNum = SerialNumberDS.Tables("SerialNumbers").Rows(Counter - 1).Item("SerialNumber")
                    StockNum = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
                    strList = SerialNum & "," & SerialNum & "," & StockNum
                    PrintLine(1, strList)
                End If
            Next Counter
			' The data file is written and closed before the program check, so it stays on disk
			' even when printing stops there.
			FileClose(1)
			
			'UPGRADE_WARNING: Dir has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDCEF5AD815"'
			If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe")) <> "LRW3_32.EXE" And UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe")) <> "LRW3_32.EXE" Then
				' This is reached only when the program is found at neither of the two install
				' folders checked; the cursor is reset and nothing is launched.
				Res = MsgBox("To Print to a standard Printer requires a" & Chr(13) & "3rd Party Barcode Program Named LabelRIGHT 3" & Chr(13) & "This is Included When you Purchase the Complete Package", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Barcode Program Not Found")
				'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			' The template path is SystemLabelDir plus a name chosen by the checked size option
			' and LabelRIGHTBarcodeRes. A resolution other than High, Medium or Low adds nothing,
			' leaving just the folder.
			TempLabelFileName = SystemLabelDir
			
			If Avery8167Opt.Checked = True Then
				If LabelRIGHTBarcodeRes = "High" Then TempLabelFileName = TempLabelFileName & "SerialAvery8167High.LBZ"
				If LabelRIGHTBarcodeRes = "Medium" Then TempLabelFileName = TempLabelFileName & "SerialAvery8167.LBZ"
				If LabelRIGHTBarcodeRes = "Low" Then TempLabelFileName = TempLabelFileName & "SerialAvery8167Low.LBZ"
			End If
			
			If Avery5160Opt.Checked = True Then
				If LabelRIGHTBarcodeRes = "High" Then TempLabelFileName = TempLabelFileName & "SerialAvery5160High.LBZ"
				If LabelRIGHTBarcodeRes = "Medium" Then TempLabelFileName = TempLabelFileName & "SerialAvery5160.LBZ"
				If LabelRIGHTBarcodeRes = "Low" Then TempLabelFileName = TempLabelFileName & "SerialAvery5160Low.LBZ"
				
				' When the template file is absent, the user is told and printing stops before any
				' program is started.
				ExistFlag = System.IO.File.Exists(TempLabelFileName)
				If ExistFlag = False Then
					Res = MsgBox("Label Name SerialAvery5160.LBZ Not Found" & Chr(13) & "Please Contact Northwind Labels", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Please Select a Different Label Size")
					Exit Sub
				End If
			End If
			
			If DymoOpt2.Checked = True Then
				' This size keeps its templates in a Labels subfolder under SystemLabelDir.
				If LabelRIGHTBarcodeRes = "High" Then TempLabelFileName = TempLabelFileName & "Labels\SERIALDYMO30256HIGH.LBZ"
				If LabelRIGHTBarcodeRes = "Medium" Then TempLabelFileName = TempLabelFileName & "Labels\SERIALDYMO30256.LBZ"
				If LabelRIGHTBarcodeRes = "Low" Then TempLabelFileName = TempLabelFileName & "Labels\SERIALDYMO30256LOW.LBZ"
			End If
			
			
			' With UsePrinterDialog set to 1, the program starts only after the user confirms the
			' print dialog; cancelling falls through to the end of the method without printing.
			If UsePrinterDialog = 1 Then
				' New printer selection
				PrintDialog1.PrinterSettings = PrinterSet
				
				PrintDialog1.AllowSomePages = True
				PrintDialog1.ShowHelp = True
				
				Dim PrintResponse As Windows.Forms.DialogResult = PrintDialog1.ShowDialog()
				If PrintResponse = Windows.Forms.DialogResult.OK Then
					'UPGRADE_WARNING: Dir has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDCEF5AD815"'
					If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
						' The first install folder found is used. Shell with style 1 starts the
						' program in a normal focused window and returns without waiting for it.
						DosPath = BuildDosPath("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", TempLabelFileName, ClientLabelImportDir & "SerialNumber.dat", NumberToPrint)
						RSet = Shell(DosPath, 1)
                        'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                        Me.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
					End If
					'UPGRADE_WARNING: Dir has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDCEF5AD815"'
					If UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
						DosPath = BuildDosPath("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", TempLabelFileName, ClientLabelImportDir & "SerialNumber.dat", NumberToPrint)
						RSet = Shell(DosPath, 1)
                        'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                        Me.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
					End If
				End If
			Else
				
				'UPGRADE_WARNING: Dir has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDCEF5AD815"'
				If UCase(Dir("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
					' Without the dialog, the same two folders are tried directly, in the same
					' order.
					DosPath = BuildDosPath("C:\Program Files\LabelRIGHT 3\Lrw3_32.exe", TempLabelFileName, ClientLabelImportDir & "SerialNumber.dat", NumberToPrint)
					RSet = Shell(DosPath, 1)
                    'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
				End If
				
				'UPGRADE_WARNING: Dir has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDCEF5AD815"'
				If UCase(Dir("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe")) = "LRW3_32.EXE" Then
					DosPath = BuildDosPath("C:\Program Files\Worth Data\LabelRIGHT 3\Lrw3_32.exe", TempLabelFileName, ClientLabelImportDir & "SerialNumber.dat", NumberToPrint)
					RSet = Shell(DosPath, 1)
                    'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
				End If
			End If
		End If
		
		'=================================================
		'== This Prints The SerialNumber Barcode Label
        'Add Serial Number Does Not have Label Size Specified
		'=================================================
        If LabelPrinterType = "Zebra Barcode" And (ProgramType = "Inventory" Or ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP") And BarcodeLabelSize = "Size1" Then
            'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim Counter As Integer
			Dim StockNum, SerialNum As String
            ' On the serial printer path, each selected serial is sent as its own label over the
            ' port opened in Load; the stock number comes from the selected search row.
            For Counter = 1 To SerialNumberLst.Items.Count
                If SerialNumberLst.GetSelected(Counter - 1) Then
                    SerialNum = SerialNumberDS.Tables("SerialNumbers").Rows(Counter - 1).Item("SerialNumber")
                    StockNum = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
                    ' Each label is one format block: start, print settings, a label length of 254
                    ' dots, the stock number as a text field, the serial number as a barcode
                    ' field, one copy, then end. A second short block follows the end-of-job note.
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^PRC" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^LL254" & Chr(13)
                    AxMSComm1.Output = "^MD0" & Chr(13)
                    AxMSComm1.Output = "^MNY" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^FO223,26^A0N,37,33^CI13^FR^FD" & StockNum & "^FS" & Chr(13)
                    AxMSComm1.Output = "^BY2,3.0^FO147,64^B3N,N,100,N,Y^FR^FD" & SerialNum & "^FS" & Chr(13)
                    AxMSComm1.Output = "^PQ1,0,0,N" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                    AxMSComm1.Output = "^FX End of job" & Chr(13)
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^IDR:ID*.*" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                End If
            Next Counter
        End If
		' Size2 sends the same block with a label length of 101 and smaller field positions and
		' font sizes. A size other than Size1 or Size2 sends nothing.
		If LabelPrinterType = "Zebra Barcode" And (ProgramType = "Inventory" Or ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP") And BarcodeLabelSize = "Size2" Then
			'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			If SearchLst.SelectedIndex > -1 Then SearchLst.SelectedIndex = 0
            Dim Counter As Integer
			Dim SerialNum As String 
            Dim StockNum As String
            For Counter = 1 To Me.SerialNumberLst.Items.Count
                If Me.SerialNumberLst.GetSelected(Counter - 1) Then
                    SerialNum = SerialNumberDS.Tables("SerialNumbers").Rows(Counter - 1).Item("SerialNumber")

                    StockNum = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^PRC" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^LL101" & Chr(13)
                    AxMSComm1.Output = "^MD0" & Chr(13)
                    AxMSComm1.Output = "^MNY" & Chr(13)
                    AxMSComm1.Output = "^LH0,0^FS" & Chr(13)
                    AxMSComm1.Output = "^FO120,9^A0N,21,33^CI13^FR^FD" & StockNum & "^FS" & Chr(13)
                    AxMSComm1.Output = "^BY2,3.0^FO38,28^B3N,N,41,N,Y^FR^FD" & SerialNum & "^FS" & Chr(13)
                    AxMSComm1.Output = "^PQ1,0,0,N" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                    AxMSComm1.Output = "^FX End of job" & Chr(13)
                    AxMSComm1.Output = "^XA" & Chr(13)
                    AxMSComm1.Output = "^IDR:ID*.*" & Chr(13)
                    AxMSComm1.Output = "^XZ" & Chr(13)
                End If
            Next Counter
        End If
		' Every run that reaches here resets the flag and the cursor, including runs where no
		' branch printed.
		DoNotExecFlag = False
         'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
         Me.Cursor = System.Windows.Forms.Cursors.Default
         Exit Sub
ERROR_HANDLER: 

    End Sub
	
	Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
		' Radio changes raised while the form is being built are ignored.
		If DefInstance.IsInitializing Then Exit Sub
		
		' eventSender is an Object, so reading Checked relies on late binding under Option Strict
		' Off. Only the button that became checked clears the entry, label, picture and both
		' lists, so a fresh search starts in the new mode.
		If eventSender.Checked Then
			SearchLst.Visible = False
			EnterTxt.Text = ""
			Picture1.Visible = False
			NameLbl.Text = ""
            SerialNumberLst.Visible = False
			EnterTxt.Focus()
		End If
	End Sub
	
	Private Sub ManfPartNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfPartNumOpt.CheckedChanged
		' Does the same as the stock number option handler, for part number mode.
		If DefInstance.IsInitializing Then Exit Sub
		
		If eventSender.Checked Then
			SearchLst.Visible = False
			EnterTxt.Text = ""
			Picture1.Visible = False
			NameLbl.Text = ""
            SerialNumberLst.Visible = False
			EnterTxt.Focus()
		End If
	End Sub
	
	Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
		If DefInstance.IsInitializing Then Exit Sub 
        Dim X1 As New VIC.InventoryInfo
	' Returns while a search is rebinding the list; the key handler sets DoNotExecFlag around the
	' binding for this.
	If DoNotExecFlag = True Then Exit Sub
		
		' The label stays hidden unless the selected row has a non-null field to show.
		NameLbl.Visible = False
		If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
		' The selection can be -1 while the list is cleared or rebound.
		If SearchLst.SelectedIndex = -1 Then Exit Sub
		
		
		' Shows the description in part number mode and the part number in stock number mode, and
		' loads the picture by the selected row's trimmed stock number.
		If ManfPartNumOpt.Checked = True Then
            If Not CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription"))) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image1.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
		
		If StockNumOpt.Checked = True Then
			If Not CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))) Then
				NameLbl.Visible = True
				NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
			Else
				NameLbl.Text = ""
			End If
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        ' The serial list belongs to the previous item, so it is hidden until a double-click loads
        ' the new one.
        SerialNumberLst.Visible = False
        On Error GoTo 0
        Exit Sub
        On Error Resume Next
                
    End Sub

    Private Sub PrintBarcodeSerialNumbersFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closes the port only if it is open, then disposes the form, so the next DefInstance call
        ' builds a new form.
        If LabelPrinterType = "Zebra Barcode" AndAlso AxMSComm1.PortOpen = True Then
            AxMSComm1.PortOpen = False
        End If
        Me.Dispose()

    End Sub
    ''' <summary>
    ''' Hides only the picture; the search text, label and lists are left as they are.
    ''' </summary>
    Public Sub ClearForm()
        Picture1.Visible = False
    End Sub

    Private Sub SearchLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst.DoubleClick
        ' Serial numbers are loaded only when GlobalS.SerializedInvFlag is 1 and the selected row
        ' is marked Serialized; otherwise nothing changes.
        If SearchLst.Items.Count < 1 Then Exit Sub
        Dim C1 As New VIC.SerialNumberInfo, Counter As Integer

        If SearchDs.Tables("Inventory").Rows.Count > 0 Then
            If GlobalS.SerializedInvFlag = 1 Then
                If SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("Serialized") = True Then
                    SerialNumberDS = C1.GetSerialNumbers(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    ' When the item has no serial numbers, the list is neither cleared nor shown.
                    If SerialNumberDS.Tables("SerialNumbers").Rows.Count > 0 Then
                        SerialNumberLst.Items.Clear()
                        ' Items are added in table row order, which the print loops rely on to map
                        ' list indexes back to rows.
                        For Counter = 1 To SerialNumberDS.Tables("SerialNumbers").Rows.Count
                            SerialNumberLst.Items.Add(SerialNumberDS.Tables("SerialNumbers").Rows(Counter - 1).Item("SerialNumber"))
                        Next Counter
                        SerialNumberLst.Visible = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the command line for the external label program: program, a space, the template, a
    ''' slash, the data file, then the count between double hashes. Each path is first passed
    ''' through GetShortFileName and GlobalS.StripNull. For a count of 3 the result has the shape
    ''' PROGRAM TEMPLATE/DATA ##3##.
    ''' </summary>
    Private Function BuildDosPath(ByVal Str1 As String, _
                                  ByVal Str2 As String, _
                                  ByVal str3 As String, _
                                  ByVal NumberToPrint As String) As String


        Dim TempDosPath As String

        ' txtDosPath is a shared variable, reused for each of the three conversions in turn.
        txtDosPath = GetShortFileName(Str1)
        TempDosPath = GlobalS.StripNull(txtDosPath)
        TempDosPath = TempDosPath & " "
        txtDosPath = GetShortFileName(Str2)
        TempDosPath = TempDosPath & GlobalS.StripNull(txtDosPath)
        TempDosPath = TempDosPath & "/"
        txtDosPath = GetShortFileName(str3)
        TempDosPath = TempDosPath & GlobalS.StripNull(txtDosPath)
        TempDosPath = TempDosPath & " ##" & NumberToPrint & "##"
        BuildDosPath = TempDosPath

    End Function

    Private Sub PrintBarcodeSerialNumbersFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Pressing F1 on this form opens the help page for this screen through gotoweb.
        gotoweb("http://www.ralbedex.com/HtmlHelpFiles/Print-Barcode-Serial-Numbers.htm")
    End Sub

End Class
