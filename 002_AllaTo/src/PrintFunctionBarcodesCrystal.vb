' Lets the user pick barcode-scanner function actions from a list and passes a table of their
' names and images to a report form. On load the list gets four entries, worded for donation mode
' when DonationModeFlag is 1. On the print click, function barcodes are generated and a blank
' label table is created. For a standard printer, each selected entry adds one row holding its
' display name and the bytes of its barcode image file. The table and the report file name are
' then stored in PrintDt and PrintReportName before a PrintPortrait form is shown.
Option Strict Off
Option Explicit On
Friend Class PrintFunctionBarcodesCrystal
	Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As PrintFunctionBarcodesCrystal
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the one shared form, building a new one when none exists or the last was disposed;
	''' the initializing flag is True only while that constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As PrintFunctionBarcodesCrystal
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New PrintFunctionBarcodesCrystal()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As PrintFunctionBarcodesCrystal)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	Private Sub PrintFunctionBarcodesCrystal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        List1.Items.Clear()
        ' These texts must match the Case labels in PrintItCmd_Click exactly, because a selection
        ' is mapped back to its code by its text.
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



	End Sub

    Private Sub PrintFunctionBarcodesCrystal_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dispose()
    End Sub

	Private Sub PrintItCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintItCmd.Click
		
		Dim BcImageFilename As String
		Dim DestNum As Integer
		Dim BarcodeImageExists As Boolean
		
		Dim lItemCodeDesignator As String
		Dim Bc_LabelForm As System.Windows.Forms.Form
		
		Dim lInventoryInfoObjectLocal As VIC.InventoryInfo = New VIC.InventoryInfo
		
		' Returns before generating barcodes or changing the cursor when the list is empty.
		If List1.Items.Count < 1 Then Exit Sub
		lInventoryInfoObjectLocal.GenerateFunctionBarcodes()
		Dim lPrintdt As DataTable = lInventoryInfoObjectLocal.CreateBlankLabelFunctionDT
		
		Dim lNewrow As System.Data.DataRow
		Dim lRows As DataRowCollection
		Dim ItemCodeDesignatorString As String
		Dim ItemDesignatorString As String
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		If LabelPrinterType = "Standard Printer" Then
			
			Dim PrintLabelNum As String
			
			PrintLabelNum = "1"
			
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			' ItemCount runs from 1, so ItemCount - 1 is the zero-based list index, and only
			' selected entries add a row.
			For ItemCount As Integer = 1 To List1.Items.Count
				
				lRows = lPrintdt.Rows
				
				If List1.GetSelected(ItemCount - 1) = True Then
					Select Case List1.Items.Item(ItemCount - 1)
						Case "Requisition Stock"
							ItemDesignatorString = "Requisition Stock"
							ItemCodeDesignatorString = "REQSTK"
						Case "Update Inventory"
							ItemDesignatorString = "Update Inventory"
							ItemCodeDesignatorString = "UPDATEINV"
						Case "Check if on Order"
							ItemDesignatorString = "Check if on Order"
							ItemCodeDesignatorString = "CHKONORDER"
						Case "Place on Order"
							ItemDesignatorString = "Place on Order"
							ItemCodeDesignatorString = "PLACEODR"
						' The donation entries reuse the ordinary codes, so "Place on Donation
						' Offer/On order" reads FunctionBarcodePLACEODR.jpg while keeping its own
						' display name.
						Case "Check if Donation Offer/ On order"
							ItemDesignatorString = "Check if on Order"
							ItemCodeDesignatorString = "CHKONORDER"
						Case "Place on Donation Offer/On order"
							ItemDesignatorString = "Place on Donation Offer/On order"
							ItemCodeDesignatorString = "PLACEODR"
						Case Else
					End Select
					
					' For example, REQSTK looks for SystemBarcodeImageDir &
					' "FunctionBarcodeREQSTK.jpg", as saved.
					BarcodeImageExists = IO.File.Exists(SystemBarcodeImageDir & "FunctionBarcode" & ItemCodeDesignatorString & ".jpg")
					If BarcodeImageExists Then
						
						BcImageFilename = SystemBarcodeImageDir & "FunctionBarcode" & ItemCodeDesignatorString & ".jpg"
					Else
						' Falls back to the scratch picture when no saved image exists for the
						' code.
						BcImageFilename = SystemImageDir & "SCRATCH1" & PictureType
					End If
					
					DestNum = FreeFile
					
					Dim lFileStream As New IO.FileStream(BcImageFilename, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
					' The buffer is sized to the whole file and filled in one Read call; a 0-byte
					' file gives an empty array, since the upper bound is then -1.
					Dim lImageByteBuffer(CType(lFileStream.Length, Integer) - 1) As Byte
					lFileStream.Read(lImageByteBuffer, 0, lFileStream.Length)
					lFileStream.Close()
					
					lNewrow = lPrintdt.NewRow
					lNewrow.Item("BarcodeName") = ItemDesignatorString
					lNewrow.Item("BarcodeImage") = lImageByteBuffer
					
					lRows.Add(lNewrow)
				End If
				
				' Marks the rows added so far as unchanged, once per pass whether or not the entry
				' was selected.
				lPrintdt.AcceptChanges()
				
			Next 
		End If
		
		
		Bc_LabelForm = New PrintPortrait
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The report name and table are set before Show, so the new form can find them as soon as
        ' it opens.
        PrintReportName = "FunctionBarcode.rpt"
		
		PrintDt = lPrintdt
		Bc_LabelForm.Show()
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Exit Sub
		
	End Sub

    ''' <summary>
    ''' A help request on this form passes this screen's help page address to gotoweb.
    ''' </summary>
    Private Sub PrintFunctionBarcodesCrystal_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.help.example/HtmlHelpFiles/Barcode-Scanner-Function.htm")
    End Sub
End Class
