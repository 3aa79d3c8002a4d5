' Lists every employee from EmployeeInfo.GetInfo, shows the chosen employee's image in Picture1
' through ViewImage.FindImage, and builds a table of the selected employees for a Crystal badge
' report. The DataSet loaded in Load is shared by the other handlers, which read its rows by list
' position. IsInitializing stops the selection handler from running while Load fills the list.
' Printing fills a blank table with text fields and file bytes, then hands it to PrintPortrait
' through the shared PrintReportName and PrintDt values.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Friend Class EmployeeBarcodeCrystal
    Inherits System.Windows.Forms.Form
    Dim Filename As String
    Dim FileNum As Integer
    Dim BitMapFileName As String
    Dim EmployeeDS As DataSet

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As EmployeeBarcodeCrystal
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared form, building a new one when none exists or the last one was disposed.
	''' </summary>
	Public Shared Property DefInstance() As EmployeeBarcodeCrystal
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New EmployeeBarcodeCrystal
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As EmployeeBarcodeCrystal)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' Starts True, so selection events raised before Load finishes are ignored.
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
#End Region

    Private Sub EmployeeBarcodeCrystal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim employeeinfo As VIC.EmployeeInfo = New VIC.EmployeeInfo
        Dim viewimage As VIC.ViewImage = New VIC.ViewImage
        Dim i As Integer
        Dim barcodeName As String

        ' A DonationModeFlag of 1 only changes the window title.
        If DonationModeFlag = 1 Then
            Me.Text = "Generate Employee/Volunteer Barcode Form Crystal Reports"
        End If
        EmployeeDS = employeeinfo.GetInfo
        List1.Items.Clear()
        For i = 1 To EmployeeDS.Tables("Employee").Rows.Count 'move all the records to the listview control
            If Not CheckNull(EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name")) Then
                List1.Items.Add(EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name"))
            Else
                ' A blank entry is still added for a null name so that list positions stay equal
                ' to row indexes.
                List1.Items.Add("")
            End If
        Next i
        If EmployeeDS.Tables("Employee").Rows.Count > 0 Then
            ' Setting the index raises SelectedIndexChanged, but IsInitializing is still True, so
            ' that handler exits and Load looks up the first image itself.
            List1.SelectedIndex = 0
            barcodeName = EmployeeDS.Tables("Employee").Rows(0).Item("BarcodeName")
        Else
            ' With no rows, a single space is passed to FindImage.
            barcodeName = " "
        End If
        viewimage.FindImage(Picture1, barcodeName)
        ' Only after the first image is shown do later selection changes reload Picture1.
        DefInstance.IsInitializing = False
    End Sub

    Private Sub EmployeeBarcodeCrystal_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Disposing makes DefInstance build a fresh form on its next use.
        Dispose()
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        Dim viewimage As VIC.ViewImage = New VIC.ViewImage
        Dim barcodeName As String

        ' SelectedIndex is -1 when nothing is selected.
        If List1.SelectedIndex = -1 Then Exit Sub
        If EmployeeDS.Tables("Employee").Rows.Count > 0 Then
            ' The list keeps the table's name order (it is not sorted again), so its position is the row index.
            barcodeName = EmployeeDS.Tables("Employee").Rows(List1.SelectedIndex).Item("BarcodeName")
        Else
            barcodeName = " "
        End If

        viewimage.FindImage(Picture1, barcodeName)
    End Sub
    Private Sub PrintItCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintItCmd.Click
        Dim BarcodeFileName As String
        Dim PictureFileName As String
        Dim employeeinfo As VIC.EmployeeInfo = New VIC.EmployeeInfo
        Dim dt As DataTable
        Dim row As DataRow
        Dim efile As String
        Dim reportfile As String
        Dim printset As PrinterSettings = New PrinterSettings
        ' An empty list returns before the wait cursor is set.
        If List1.Items.Count < 1 Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' GenerateBarcodes runs before any barcode file is looked up below.
        employeeinfo.GenerateBarcodes()
        dt = employeeinfo.CreateBlankDT
        ' Rows are added only for a standard printer; for any other type the table reaches the
        ' report as CreateBlankDT returned it.
        If LabelPrinterType = "Standard Printer" Then
            With dt.Rows
                Dim j As Integer
                For j = 1 To List1.Items.Count
                    ' Each selected list position j - 1 is read as row j - 1 of the Employee
                    ' table, so several employees can be printed at once.
                    If List1.GetSelected(j - 1) Then
                        ' Dir returns the matching file name, and the case-insensitive compare
                        ' confirms it, e.g. BarcodeName "SMITH" with PictureType ".jpg" looks for
                        ' "SMITH.jpg"; otherwise the SCRATCH1 picture is used.
                        PictureFileName = Dir(SystemImageDir & Trim(EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName") & PictureType))
                        If UCase(PictureFileName) = UCase(Trim(EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName") & PictureType)) Then
                            efile = SystemImageDir + EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName") + PictureType
                        Else
                            efile = SystemImageDir & "SCRATCH1" & PictureType
                        End If
                        ' The barcode file is named "Barcode" + BarcodeName + ".jpg", as saved, e.g.
                        ' "BarcodeSMITH.jpg", and falls back to SCRATCH1
                        ' too.
                        BarcodeFileName = Dir(SystemBarcodeImageDir & Trim("Barcode" & EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName") & ".jpg"))
                        If UCase(BarcodeFileName) = UCase(Trim("Barcode" & EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName") & ".jpg")) Then
                            reportfile = SystemBarcodeImageDir & "Barcode" & EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName") + ".jpg"
                        Else : reportfile = SystemImageDir & "SCRATCH1" & PictureType
                        End If
                        Dim b() As Byte
                        FileNum = FreeFile()
                        ' The whole file is read into b, which becomes the row's PictureImage; for
                        ' a zero-length file ReDim b(-1) gives an empty array.
                        Dim fs As New IO.FileStream(efile, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                        ' ReDim takes an upper bound, so Length - 1 gives an array of the file's size.
                        ReDim b(CInt(fs.Length) - 1)
                        fs.Read(b, 0, CInt(fs.Length))
                        fs.Close()

                        row = dt.NewRow()
                        ' A null field is left unset in the new row rather than copied.
                        If Not CheckNull(EmployeeDS.Tables("Employee").Rows(j - 1).Item("Name")) Then
                            row("Name") = EmployeeDS.Tables("Employee").Rows(j - 1).Item("Name")
                        End If
                        If Not CheckNull(EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName")) Then
                            row("BarcodeName") = EmployeeDS.Tables("Employee").Rows(j - 1).Item("BarcodeName")
                        End If
                        If Not CheckNull(EmployeeDS.Tables("Employee").Rows(j - 1).Item("EmailAddress")) Then
                            row("EmailAddress") = EmployeeDS.Tables("Employee").Rows(j - 1).Item("EmailAddress")
                        End If
                        row("PictureImage") = b
                        FileNum = FreeFile()
                        ' The barcode image is read the same way and stored in BarcodeImage.
                        Dim fs1 As New IO.FileStream(reportfile, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                        Dim b1() As Byte

                        ReDim b1(CInt(fs1.Length) - 1)
                        fs1.Read(b1, 0, CInt(fs1.Length))
                        fs1.Close()
                        row("BarcodeImage") = b1
                        ' The same CompanyName1 value is written into every row.
                        If Not CheckNull(CompanyName1) Then
                            row("CompanyName1") = CompanyName1
                        End If
                        .Add(row)
                    End If
                Next j
            End With
            ' AcceptChanges marks the added rows as unchanged before the table is handed on.
            dt.AcceptChanges()
        End If
        Dim print As PrintPortrait = New PrintPortrait
        Cursor = Cursors.WaitCursor
        ' The report name and table must be set before Show, since PrintPortrait gets them only
        ' through these shared values.
        PrintReportName = "EmployeeBarcodebadge.rpt"
        PrintDt = dt
        print.Show()
        Cursor = Cursors.Default
    End Sub
    Private Sub EmployeeBarcodeCrystal_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' F1 on the form opens the help page for this form.
        gotoweb("http://www.helpsite.example/HtmlHelpFiles/Printing-Employee-Barcode-Labels-Crystal-Reports.htm")
    End Sub
End Class
