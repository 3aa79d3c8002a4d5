' Lets the user find an inventory part by manufacturer part number or stock number, pick some of
' its serial numbers, and print barcode labels for them through a report form. Typing in EnterTxt
' runs a search whose result lands in SearchDs, and SearchLst is bound to its "Inventory" table,
' so a list index is also a row index. Double-clicking a part fills SerialNumberDS and
' SerialNumberLst in the same order, which the print handler relies on. Printing packs the
' selected serials four to a row into a label table, then sets PrintDt and PrintReportName before
' showing the report form. DoNotExecFlag and IsInitializing keep the selection and option handlers
' quiet while the list is rebound or the form is still loading.
#Region "Imports"
Imports System.IO
#End Region

Partial Friend Class PrintBarcodeSerialNumbersCrystalFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the part picture by stock number and puts it in Picture1.
    ''' </summary>
    Private Image1 As New VIC.ViewImage
    ''' <summary>
    ''' Latest inventory search result; row N of its "Inventory" table is item N of SearchLst.
    ''' </summary>
    Private SearchDs As DataSet
    ''' <summary>
    ''' Serial numbers of the double-clicked part; row I-1 of "SerialNumbers" is item I-1 of
    ''' SerialNumberLst.
    ''' </summary>
    Private SerialNumberDS As DataSet

#Region "Upgrade Support "
    ''' <summary>
    ''' Shared default instance; it is rebuilt when missing or disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As PrintBarcodeSerialNumbersCrystalFrm
    ''' <summary>
    ''' True only while the DefInstance getter is building a form, so the constructor knows to
    ''' register itself.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As PrintBarcodeSerialNumbersCrystalFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New PrintBarcodeSerialNumbersCrystalFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As PrintBarcodeSerialNumbersCrystalFrm)
            m_vb6FormDefInstance = value
        End Set
    End Property
#End Region

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Becomes the default instance when none exists, either because DefInstance is creating it or
    ''' because this form type declares the entry point; a failure of that reflection check is
    ''' ignored.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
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
#End Region
#Region "Upgrade Support "
    ''' <summary>
    ''' Starts True and is cleared on Load; the option and selection handlers check this flag on the
    ''' default instance and return early while it is True.
    ''' </summary>
    Dim m_IsInitializing As Boolean = True
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Each key builds a quoted search pattern ending in the % wildcard, with single quotes
    ''' doubled, and hands it to SearchInventory for the checked mode.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Inv As New VIC.InventoryInfo
        Dim KeyAsc As Short
        Dim Search As String
        Dim I As Integer
        Dim Purch As New VIC.PurchaseInfo

        KeyAsc = KeyAscii
        ' Lowercase a-z (97-122) are shifted down by 32 to uppercase for the search, e.g. 97 "a"
        ' becomes 65 "A". The text box gets the uppercase key too.
        If KeyAsc > 96 And KeyAsc < 123 Then
            KeyAscii = KeyAsc - 32
            eventArgs.KeyChar = Chr(KeyAscii)
        End If
        ' Apostrophe, pipe and square brackets are swallowed, so they never reach the text box or
        ' the pattern.
        If KeyAsc = 39 Or KeyAsc = 124 Or KeyAsc = 91 Or KeyAsc = 93 Then
            KeyAscii = 32
            eventArgs.Handled = True
            Exit Sub
        End If

        ' Escape resets the cursor and is swallowed.
        If KeyAsc = 27 Then
            Me.Cursor = Cursors.Default
            eventArgs.Handled = True
            Exit Sub
        End If

        ' Other control keys such as backspace (8) go to the text box without a search.
        If KeyAsc <> 13 And KeyAsc < 25 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' In this mode a search runs only on Enter; text "AB" gives 'AB%';, and KeyAsc is set to
        ' 32 so the search blocks below accept it.
        If SmartCMBFlag = 0 Then
            If KeyAsc <> 13 Then
                Exit Sub
            End If
            Search = "'" + Replace(EnterTxt.Text, "'", "''") + "%';"
            KeyAsc = 32
        Else
            KeyAsc = KeyAscii
            ' KeyPress fires before the text box takes the key, so the pending character is put
            ' in at the caret, in place of any selected text. For example, text "AB", caret at
            ' the end, plus key "c" gives 'ABC%';.
            Search = "'" + Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyAsc)), "'", "''") + "%';"
            ' Enter wraps the text in wildcards on both sides, "AB" giving '%AB%';, but KeyAsc
            ' stays 13, and the blocks below do not search on 13.
            If KeyAsc = 13 Then
                Search = "'%" + Replace(EnterTxt.Text, "'", "''") + "%';"
            End If
        End If

        If ManfPartNumOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor

            If KeyAsc <> 13 And KeyAsc > 31 Then
                ' The trailing ";" is dropped so the ORDER BY can follow: 'AB%'; becomes 'AB%'
                ' ORDER BY ManfPartNum;.
                Search = Mid(Search, 1, Len(Search) - 1)
                Search = Search & " ORDER BY ManfPartNum;"
                SearchDs = Inv.SearchInventory(Search, "ManfPartNum", "")
                I = SearchDs.Tables("Inventory").Rows.Count

                ' With no matches the list is unbound and emptied, and control jumps to the end,
                ' where the key is still passed on.
                If I = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = Cursors.Default
                    GoTo 50
                End If
                ' Raised while the DataSource changes so SearchLst_SelectedIndexChanged returns at
                ' once instead of acting on a half-bound list.
                DoNotExecFlag = True
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                DoNotExecFlag = False
                ' Binding selects the first item, so the first row's description and picture are
                ' shown.
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) <> True Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
                End If

                Me.Cursor = Cursors.Default

                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                    Image1.FindImage(Picture1, PictureFilename)
                End If

            End If
        End If

        ' Same steps as the part-number mode, but ordered by StockNum, with the label showing the
        ' manufacturer part number.
        If StockNumOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor


            If KeyAsc <> 13 And KeyAsc > 31 Then
                Search = Mid(Search, 1, Len(Search) - 1)
                Search = Search & " ORDER BY StockNum;"
                SearchDs = Inv.SearchInventory(Search, "StockNum", "")
                I = SearchDs.Tables("Inventory").Rows.Count

                If I = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = Cursors.Default
                    GoTo 50
                End If
                DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "StockNum"
                DoNotExecFlag = False
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) <> True Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                End If
                Me.Cursor = Cursors.Default

                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                    Image1.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
        ' The list is made visible after every key that gets this far, searched or not.
        SearchLst.Visible = True

50: If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Puts the caret in the search box each time the form is activated.
    ''' </summary>
    Private Sub PrintBarcodeSerialNumbersCrystalFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        EnterTxt.Focus()
    End Sub

    ''' <summary>
    ''' Printing is allowed by the InvPrintLabels right in the first Passwords row, unless the
    ''' uppercased global password equals SP.
    ''' </summary>
    Private Sub PrintBarcodeSerialNumbersCrystalFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If UCase(GlobalPassword) <> SP Then
            PrintCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("InvPrintLabels")
        Else
            PrintCmd.Enabled = True
        End If

        DoNotExecFlag = False

        ' From here on the option and selection handlers respond.
        DefInstance.IsInitializing = False
    End Sub

    ''' <summary>
    ''' Works only when LabelPrinterType is "Standard Printer" and a part is selected in SearchLst.
    ''' </summary>
    Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
        Dim I As Integer
        Dim LabelDt As System.Data.DataTable
        Dim BackgroundFile As Integer
        Dim ImageFile As String
        Dim PictureRelationship As String
        Dim R1 As System.Data.DataRow
        Dim C1 As System.Data.DataRowCollection
        Dim Row As Integer
        Dim LabelCnt As Integer
        Dim Ser As New VIC.SerialNumberInfo
        Dim PrinterSettings As New System.Drawing.Printing.PrinterSettings

        If SearchLst.SelectedItems.Count < 1 Then
            Exit Sub
        End If

        LabelDt = Ser.CreateBlankLabelDT

        If LabelPrinterType = "Standard Printer" Then

            ' The SCRATCH1 image bytes fill barcode slots 2 to 4 of each new label row;
            ' OpenOrCreate means a missing file yields an empty array rather than an error.
            BackgroundFile = FreeFile()
            ImageFile = SystemImageDir & "SCRATCH1" + PictureType
            ' > Reading a file into a byte array.
            Dim FileStream As FileStream = New FileStream(ImageFile, FileMode.OpenOrCreate, FileAccess.Read)
            Dim Data(FileStream.Length - 1) As Byte
            FileStream.Read(Data, 0, CInt(FileStream.Length))
            FileStream.Close()

            PictureRelationship = "1"

            Me.Cursor = Cursors.WaitCursor

            Dim SerialNumberFileDAT As String
            Dim SerialNumber As String
            Dim StockNumber As String

            SerialNumberFileDAT = "SerialNumber.dat"

            C1 = LabelDt.Rows

            ' Walks every serial list item; a selected item I-1 is read from SerialNumberDS row
            ' I-1, which holds because both were filled in the same order.
            For I = 1 To SerialNumberLst.Items.Count
                If SerialNumberLst.GetSelected(I - 1) Then
                    LabelCnt += 1
                    ' The serial's barcode image is then read back from SerialNumBarcode plus the
                    ' serial plus PictureType in SystemImageDir.
                    Ser.GenerateBarcode(SerialNumberDS.Tables("SerialNumbers").Rows(I - 1).Item("SerialNumber"))
                    SerialNumber = SerialNumberDS.Tables("SerialNumbers").Rows(I - 1).Item("SerialNumber")
                    ' Every label gets the stock number of the part currently selected in
                    ' SearchLst.
                    StockNumber = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")

                    ImageFile = SystemImageDir & "SerialNumBarcode" + SerialNumber + PictureType

                    BackgroundFile = FreeFile()
                    ' > Reading a file into a byte array.
                    Dim FileStream2 As FileStream = New FileStream(ImageFile, FileMode.OpenOrCreate, FileAccess.Read)
                    Dim Data2(FileStream2.Length - 1) As Byte
                    FileStream2.Read(Data2, 0, CInt(FileStream2.Length))
                    FileStream2.Close()

                    ' Four labels per row: counts 1, 5, 9… start a row and the rest fill slots 2,
                    ' 3 and 4. With 6 selected, row 1 takes labels 1–4 and row 2 takes 5–6,
                    ' keeping the filler bytes in slots 3 and 4.
                    Select Case LabelCnt Mod 4
                        Case 1 'new Record
                            R1 = LabelDt.NewRow
                            Row += 1
                            If CheckNull(StockNumber) = False Then
                                R1.Item("StockNum1") = StockNumber
                            End If
                            If CheckNull(SerialNumber) = False Then
                                R1.Item("SerialNumber1") = SerialNumber
                            End If
                            ' Slots 2 to 4 are filled in advance so a part-filled last row still
                            ' has image data in every slot.
                            R1.Item("SerialBarcode1") = Data2
                            R1.Item("SerialBarcode2") = Data
                            R1.Item("SerialBarcode3") = Data
                            R1.Item("SerialBarcode4") = Data
                            C1.Add(R1)
                        Case 2
                            ' R1 is still the row added at count 1, the same object as
                            ' LabelDt.Rows(Row - 1), so these writes land in that row.
                            LabelDt.Rows(Row - 1).BeginEdit()
                            If CheckNull(StockNumber) = False Then
                                R1.Item("StockNum2") = StockNumber
                            End If
                            If CheckNull(SerialNumber) = False Then
                                R1.Item("SerialNumber2") = SerialNumber
                            End If
                            R1.Item("SerialBarcode2") = Data2
                            LabelDt.Rows(Row - 1).EndEdit()
                        Case 3
                            LabelDt.Rows(Row - 1).BeginEdit()
                            If CheckNull(StockNumber) = False Then
                                R1.Item("StockNum3") = StockNumber
                            End If
                            If CheckNull(SerialNumber) = False Then
                                R1.Item("SerialNumber3") = SerialNumber
                            End If
                            R1.Item("SerialBarcode3") = Data2
                            LabelDt.Rows(Row - 1).EndEdit()
                        Case 0
                            LabelDt.Rows(Row - 1).BeginEdit()
                            If CheckNull(StockNumber) = False Then
                                R1.Item("StockNum4") = StockNumber
                            End If
                            If CheckNull(SerialNumber) = False Then
                                R1.Item("SerialNumber4") = SerialNumber
                            End If
                            R1.Item("SerialBarcode4") = Data2
                            LabelDt.Rows(Row - 1).EndEdit()
                    End Select
                End If
                ' Commits the table after every list item, selected or not.
                LabelDt.AcceptChanges()
            Next I

            Dim ThisForm As Form
            ThisForm = New PrintPortrait
            Me.Cursor = Cursors.WaitCursor

            ' PrintReportName changes only when Size1Opt is checked; otherwise it keeps whatever
            ' value it already had.
            If Size1Opt.Checked = True Then PrintReportName = "CrystalSerialLabel1.rpt"

            ' The label table goes out through the shared PrintDt before the report form is shown
            ' non-modally.
            PrintDt = LabelDt

            ThisForm.Show()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Switching search mode clears the text, list, picture, label and serial list; only the option
    ''' being checked does this.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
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

    Private Sub ManfPartNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfPartNumOpt.CheckedChanged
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

    ''' <summary>
    ''' Shows the name and picture for the chosen row; it is skipped during load and while
    ''' DoNotExecFlag is set by a rebind.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag = True Then Exit Sub
        NameLbl.Visible = False
        If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub

        ' SelectedIndex is -1 when nothing is selected, which would not index a row.
        If SearchLst.SelectedIndex = -1 Then Exit Sub

SearchLstPerform:
        If ManfPartNumOpt.Checked = True Then
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) <> True Then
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
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) <> True Then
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

        ' Hidden because it held the serials of the earlier part; a double-click reloads it.
        SerialNumberLst.Visible = False


        Exit Sub
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        If Err.Number = 13 Then
            Resume
        Else
            MsgBox("Error Occured In Sub PartNumCb_SelectionChnage Of Form" & Me.Name & vbCrLf & "Error #" & CStr(Err.Number) & "-" & Err.Description)
        End If

    End Sub

    ''' <summary>
    ''' Disposing on close makes the next DefInstance call build a new form.
    ''' </summary>
    Private Sub PrintBarcodeSerialNumbersCrystalFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Hides only the part picture.
    ''' </summary>
    Sub ClearForm()

        Picture1.Visible = False

    End Sub

    ''' <summary>
    ''' Loads serial numbers only when SerializedInvFlag is 1 and the selected row is marked
    ''' Serialized; with no serials the list keeps its old contents and visibility.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLst.DoubleClick
        Dim I As Integer


        If SearchLst.Items.Count < 1 Then
            Exit Sub
        End If

        Dim Ser As New VIC.SerialNumberInfo

        If SearchDs.Tables("Inventory").Rows.Count > 0 Then
            If SerializedInvFlag = 1 Then
                If SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("Serialized") = True Then

                    SerialNumberDS = Ser.GetSerialNumbers(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))

                    If SerialNumberDS.Tables("SerialNumbers").Rows.Count > 0 Then
                        SerialNumberLst.Items.Clear()
                        For I = 1 To SerialNumberDS.Tables("SerialNumbers").Rows.Count
                            SerialNumberLst.Items.Add(SerialNumberDS.Tables("SerialNumbers").Rows(I - 1).Item("SerialNumber"))
                        Next
                        SerialNumberLst.Visible = True

                    End If



                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' F1 opens this form's help page through gotoweb.
    ''' </summary>
    Private Sub PrintBarcodeSerialNumbersCrystalFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.helpdocs.example/HtmlHelpFiles/Print-Barcode-Serial-Numbers-Crystal-Reports.htm")

    End Sub
End Class
