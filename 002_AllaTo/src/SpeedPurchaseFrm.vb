' Collects purchase-order lines from a barcode scanner or the keyboard and posts them as one
' purchase order. A stock number is looked up in inventory, and optionally on a UPC lookup web
' page, to fill the description and category. Enter then moves the highlight through quantity,
' category and unit cost, and Enter on unit cost appends a row to the in-memory ListOfPartsDT
' table shown in DBGrid1. Edit and Delete change those rows in place, and Create Purchase Order
' passes every row to AddPurchaseItems. Serial scanners deliver text through AxMSComm1_OnComm,
' which calls StockNumTxt_KeyPress as if Enter had been pressed. The shared EditFlag and
' WhereToReturn fields decide which field is highlighted and focused next.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA

Imports System.Windows.Forms.DataGrid
Imports System.Windows.Forms.DataGridColumnStyle
Imports System.Windows.Forms.DataGridTableStyle
Imports System.Windows.Forms.DataGridTextBoxColumn


Friend Class SpeedPurchaseFrm

    ''' <summary>
    ''' Set to "UnitCostTxt" when Enter on unit cost finds the PO number, supplier or stock number
    ''' missing. The Enter handlers of those fields then send focus back to UnitCostTxt and clear
    ''' it.
    ''' </summary>
    Private WhereToReturn As String
    Private PartNameAry() As String
    Private StockNumAry() As String
    Private QtyAry() As String
    Private UnitCost As String
    ''' <summary>
    ''' Pending order lines, created blank in Load by CreateBlankListofParts. The code reads and
    ''' writes the columns PoNum, SupplierName, PartDescription, StockNum, Quantity, Category and
    ''' UnitCost, and each add, edit or delete is followed by AcceptChanges.
    ''' </summary>
    Private ListOfPartsDT As DataTable
    ''' <summary>
    ''' True between pressing "Edit Line Item" and "Done". While it is set, the Enter handlers leave
    ''' the edit colouring alone, and Enter on unit cost skips validation and does not add a row.
    ''' </summary>
    Private EditFlag As Boolean
    ''' <summary>
    ''' Makes the second focus step in Activated run only once per form instance.
    ''' </summary>
    Private FirstTimeFlag As Boolean
    ''' <summary>
    ''' The last description returned by GetWebUpcCode and the code it belonged to. A later lookup
    ''' that returns the same description for a different code is treated as stale and retried.
    ''' </summary>
    Private LastUPCDescription As String
    Private LastUPC As String
    Private UrlTimedOut As Boolean
    ''' <summary>
    ''' Holds 76 slots, of which AddPurchaseItems fills 0 through 48 for each line before passing
    ''' the array to AddNewPoInfo.
    ''' </summary>
    Private InfoAry(75) As String
    Private SerialInStr As String

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As SpeedPurchaseFrm
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns one shared form instance and creates a new one when none exists or the old one has
    ''' been disposed. m_InitializingDefInstance tells the constructor that it is running on behalf
    ''' of this getter.
    ''' </summary>
    Public Shared Property DefInstance() As SpeedPurchaseFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SpeedPurchaseFrm
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As SpeedPurchaseFrm)
            m_vb6FormDefInstance = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Registers itself as the default instance if this getter is creating it, or if no default
    ''' exists yet and this form type declares the assembly entry point. Reflection failures in that
    ''' check are ignored.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start up form, the first instance created is the default instance.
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

    ''' <summary>
    ''' Passes each character code of the trimmed input through GlobalS.CheckAndFixSQLChar and
    ''' rebuilds the string. It then removes the first "( )" and turns the first "&amp;amp;" into
    ''' "&amp;". For example, "Widget ( ) &amp;amp; Co" becomes "Widget  &amp;amp; Co" and then
    ''' "Widget  &amp; Co". On Error Resume Next lets a bad character be skipped, and the loop
    ''' continues.
    ''' </summary>
    Public Function CheckWebUpcDescription(ByVal Description As String) As String
        On Error Resume Next
        Dim TempDesc As String
        Dim I As Integer
        Dim LoopCount As Integer
        TempDesc = ""
        For LoopCount = 1 To Len(VB.Trim(Description))
            TempDesc = TempDesc & Chr(GlobalS.CheckAndFixSQLChar(Asc(Mid(Description, LoopCount, 1))))
        Next LoopCount
        TempDesc = VB.Trim(TempDesc)

        ' Only the first occurrence of each pattern is replaced; a second "( )" or "&amp;" stays
        ' in the text.
        I = InStr(TempDesc, "( )")
        If I > 0 Then
            TempDesc = VB.Left(TempDesc, I - 1) & Mid(TempDesc, I + 3, Len(TempDesc))
        End If
        I = InStr(TempDesc, "&amp;")
        If I > 0 Then
            TempDesc = VB.Left(TempDesc, I - 1) & "&" & Mid(TempDesc, I + 5, Len(TempDesc))
        End If

        TempDesc = VB.Trim(TempDesc)
        On Error GoTo 0
        CheckWebUpcDescription = TempDesc
    End Function

    ''' <summary>
    ''' Resets each entry field to the system Window background before one field gets the
    ''' &amp;HC0C0FF highlight that marks where input goes next.
    ''' </summary>
    Public Sub ClearAllSelected()

        PoNumTxt.BackColor = System.Drawing.SystemColors.Window
        SupplierNameCmb.BackColor = System.Drawing.SystemColors.Window
        ' A description field carrying the &HFFFFC0 colour, set by StockNumTxt_KeyPress after a
        ' successful web lookup, keeps that colour here so it still marks web-supplied text.
        If System.Drawing.ColorTranslator.ToOle(PartDescriptionTxt.BackColor) <> &HFFFFC0 Then
            PartDescriptionTxt.BackColor = System.Drawing.SystemColors.Window
        End If
        StockNumTxt.BackColor = System.Drawing.SystemColors.Window
        QtyTxt.BackColor = System.Drawing.SystemColors.Window
        CategoryCmb.BackColor = System.Drawing.SystemColors.Window
        UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
    End Sub
    ''' <summary>
    ''' Resets the line-entry fields for the next item; the PO number and supplier are left
    ''' untouched. The unit cost placeholder follows UnitCostDecimalPlaces, and any value other than
    ''' 2, 3 or 4 leaves the old text. It ends with the stock number focused and the picture hidden.
    ''' </summary>
    Public Sub ClearAllText()
        PartDescriptionTxt.Text = ""
        PartDescriptionTxt.BackColor = System.Drawing.SystemColors.Window
        StockNumTxt.Text = ""

        QtyTxt.Text = "0"

        FillCategoryCmb()
        If GlobalS.UnitCostDecimalPlaces = 2 Then
            UnitCostTxt.Text = "0.00"
        End If
        If GlobalS.UnitCostDecimalPlaces = 3 Then
            UnitCostTxt.Text = "0.000"
        End If
        If GlobalS.UnitCostDecimalPlaces = 4 Then
            UnitCostTxt.Text = "0.0000"
        End If
        ClearAllSelected()
        StockNumTxt.Focus()
        Picture1.Visible = False
    End Sub
    ''' <summary>
    ''' Downloads the lookup page for UpcCode and cuts the description out of its HTML. Reading
    ''' starts 29 characters after the first "Description", so a match at position 100 starts the
    ''' read at 129. It takes up to 500 characters and keeps the text before the first
    ''' "&lt;/td&gt;". A failed download returns "(UNKNOWN)", and so does a page with no
    ''' "&lt;/td&gt;", where Left with length -1 throws. Both paths restore the default cursor.
    ''' </summary>
    Public Function GetWebUpcCode(ByVal UpcCode As String) As String
        Dim I As Integer
        Dim TextToSearch As String
        Dim testdata As String
        Dim wc As New System.Net.WebClient
        Dim microsoft As System.IO.Stream
        Dim loopCount As Integer
        Dim RetryCount As Integer
        Cursor = System.Windows.Forms.Cursors.WaitCursor

' Retry point. The page is fetched again when the result looks like the previous code's
' description.
again:
        microsoft = Nothing
        wc.Headers.Add("user-agent", "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR 1.0.3705;)")

        Dim sr As IO.StreamReader = Nothing
        Dim pageHtml As String
        Try
            microsoft = wc.OpenRead("http://www.upcdatabase.com/item.pl?upc=" & UpcCode)
            sr = New IO.StreamReader(microsoft)
            pageHtml = sr.ReadToEnd()
        Catch ex As Exception
            wc.Dispose()
            Cursor = System.Windows.Forms.Cursors.Default
            Return "(UNKNOWN)"
        Finally
            If microsoft IsNot Nothing Then microsoft.Close()
            If sr IsNot Nothing Then sr.Close()
        End Try
        Console.WriteLine(pageHtml)
        TextToSearch = pageHtml
        I = InStr(TextToSearch, "Description")
        ' If "Description" is missing, InStr gives 0, so reading starts at character 29 of the
        ' page.
        I = I + 29

        testdata = Mid(TextToSearch, I, 500)


        loopCount = InStr(testdata, "</td>")
        Dim value As String
        Try
            value = VB.Left(testdata, loopCount - 1)
        Catch ex As Exception
            value = "(UNKNOWN)"
            'Just In Case Their Is No Page to be Returned
        End Try
        ' The same description for a different code counts as stale, and the fetch repeats. After
        ' the tenth repeat the method gives up with "(UNKNOWN)", without updating LastUPC or
        ' LastUPCDescription.
        If value = LastUPCDescription And LastUPC <> UpcCode Then
            RetryCount = RetryCount + 1
            If RetryCount = 10 Then
                wc.Dispose()
                Cursor = System.Windows.Forms.Cursors.Default
                GetWebUpcCode = "(UNKNOWN)"
                Exit Function
            End If
            GoTo again
        End If

        ' Only a result that is accepted becomes the new comparison baseline for the next lookup.
        GetWebUpcCode = value
        LastUPCDescription = value
        LastUPC = UpcCode
        wc.Dispose()
        Cursor = System.Windows.Forms.Cursors.Default
    End Function

    ''' <summary>
    ''' After the category dialog closes, the list is rebuilt so a newly added category can be
    ''' chosen.
    ''' </summary>
    Private Sub AddCategoryCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCategoryCmd.Click
        CategoryFrm.DefInstance.ShowDialog()
        FillCategoryCmb()
        CategoryCmb.Focus()

    End Sub

    ''' <summary>
    ''' After the supplier dialog closes, the supplier list is reloaded from GetAllVendorInfo. The
    ''' text is set back to GlobalS.GlobalSupplierNum, the value that
    ''' SupplierNameCmb_SelectedIndexChanged stores.
    ''' </summary>
    Private Sub AddNewVendorCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewVendorCmd.Click
        Dim vend As New VIC.VendorInfo
        Dim VendorDS As DataSet
        SupplierFrm.DefInstance.ShowDialog()
        VendorDS = vend.GetAllVendorInfo()
        Dim I As Integer
        SupplierNameCmb.Items.Clear()
        For I = 1 To VendorDS.Tables("Supplier").Rows.Count
            SupplierNameCmb.Items.Add(VendorDS.Tables("Supplier").Rows(I - 1).Item("SupplierName"))
        Next I

        SupplierNameCmb.Text = GlobalS.GlobalSupplierNum


    End Sub

    ''' <summary>
    ''' Any change to the category text, including one set by code, moves the highlight and focus to
    ''' unit cost and resets the unit cost to zero. Callers that set both values must therefore set
    ''' the category first, as EditCmd_Click does.
    ''' </summary>
    Private Sub CategoryCmb_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryCmb.TextChanged
        CategoryCmb.BackColor = System.Drawing.SystemColors.Window
        UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
        If GlobalS.UnitCostDecimalPlaces = 2 Then
            UnitCostTxt.Text = "0.00"
        End If
        If GlobalS.UnitCostDecimalPlaces = 3 Then
            UnitCostTxt.Text = "0.000"
        End If
        If GlobalS.UnitCostDecimalPlaces = 4 Then
            UnitCostTxt.Text = "0.0000"
        End If
        UnitCostTxt.Focus()
    End Sub

    ''' <summary>
    ''' Entering a field during an edit keeps the edit colouring, which is why every Enter handler
    ''' returns early on EditFlag.
    ''' </summary>
    Private Sub CategoryCmb_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryCmb.Enter
        If EditFlag = True Then
            Exit Sub
        End If
        ClearAllSelected()
        CategoryCmb.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)

    End Sub

    ''' <summary>
    ''' Enter on the category moves to unit cost and zeroes it, the same step
    ''' CategoryCmb_TextChanged takes on a text change.
    ''' </summary>
    Private Sub CategoryCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CategoryCmb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            CategoryCmb.BackColor = System.Drawing.SystemColors.Window
            UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
            If GlobalS.UnitCostDecimalPlaces = 2 Then
                UnitCostTxt.Text = "0.00"
            End If
            If GlobalS.UnitCostDecimalPlaces = 3 Then
                UnitCostTxt.Text = "0.000"
            End If
            If GlobalS.UnitCostDecimalPlaces = 4 Then
                UnitCostTxt.Text = "0.0000"
            End If
            UnitCostTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Does nothing for an empty list. The confirmation defaults to No.
    ''' </summary>
    Private Sub CreatePurchaseCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreatePurchaseCmd.Click
        Dim response As MsgBoxResult
        If ListOfPartsDT.Rows.Count = 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        response = VB.MsgBox("Ok to Create Purchase Order", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirm Action")
        If response = MsgBoxResult.Yes Then
            AddPurchaseItems()
            ' After posting, the button stays disabled, so a second click cannot post the same
            ' rows again. Only "Done" in EditCmd_Click turns it back on.
            CreatePurchaseCmd.Enabled = False
        End If
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    ''' <summary>
    ''' Deletes the row at the grid's current index. AcceptChanges removes it from the table at
    ''' once, so indexes of the rows after it shift down by one.
    ''' </summary>
    Private Sub DeleteCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteCmd.Click
        Dim response As MsgBoxResult
        response = VB.MsgBox("Are you Sure you want to Remove this Item", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirm Delete")
        If response = MsgBoxResult.Yes Then

            ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Delete()
            ListOfPartsDT.AcceptChanges()
            DisplayGrid()
        End If
    End Sub


    ''' <summary>
    ''' One button with two states, chosen by its caption. "Edit Line Item" copies the current row
    ''' into the entry fields and locks the grid, Delete and Create. "Done" writes the fields back
    ''' to the same row index and unlocks them again.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim InvDs As DataSet
        Dim InvInfo As New InventoryInfo
        Dim ViewImage As New ViewImage
        If EditCmd.Text = "Edit Line Item" Then
            If ListOfPartsDT.Rows.Count = 0 Then
                Exit Sub
            End If
            EditCmd.Text = "Done"
            DeleteCmd.Enabled = False
            DBGrid1.Enabled = False
            CreatePurchaseCmd.Enabled = False

            If Not GlobalS.CheckNull(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("PartDescription")) Then
                PartDescriptionTxt.Text = ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("PartDescription")
            Else
                PartDescriptionTxt.Text = ""
            End If

            If Not GlobalS.CheckNull(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("StockNum")) Then
                StockNumTxt.Text = ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("StockNum")
            Else
                StockNumTxt.Text = ""
            End If

            If Not GlobalS.CheckNull(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("Quantity")) Then
                QtyTxt.Text = ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("Quantity")
            Else
                QtyTxt.Text = "0"
            End If


            ' The category is set before the unit cost on purpose. Setting the category fires
            ' CategoryCmb_TextChanged, which would reset the cost to zero if it were loaded first.
            If Not GlobalS.CheckNull(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("Category")) Then
                CategoryCmb.Text = ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("Category")
            Else
                FillCategoryCmb()
            End If

            If Not GlobalS.CheckNull(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("UnitCost")) Then
                If GlobalS.UnitCostDecimalPlaces = 2 Then
                    UnitCostTxt.Text = VB.Format(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("UnitCost"), "##############0.00")

                End If
                If GlobalS.UnitCostDecimalPlaces = 3 Then
                    UnitCostTxt.Text = VB.Format(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("UnitCost"), "##############0.000")

                End If
                If GlobalS.UnitCostDecimalPlaces = 4 Then
                    UnitCostTxt.Text = VB.Format(ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("UnitCost"), "##############0.0000")

                End If

            Else
                If GlobalS.UnitCostDecimalPlaces = 2 Then
                    UnitCostTxt.Text = "0.00"
                End If
                If GlobalS.UnitCostDecimalPlaces = 3 Then
                    UnitCostTxt.Text = "0.000"
                End If
                If GlobalS.UnitCostDecimalPlaces = 4 Then
                    UnitCostTxt.Text = "0.0000"
                End If
            End If


            EditFlag = True
            PoNumTxt.ReadOnly = True
            SupplierNameCmb.Enabled = True
            PartDescriptionTxt.ReadOnly = False
            ' While editing, the editable fields carry &HC0FFFF instead of the single input
            ' highlight. EditFlag keeps the Enter handlers from overwriting that colour.
            PartDescriptionTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)

            QtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            CategoryCmb.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)


            StockNumTxt.ReadOnly = True
            StockNumTxt.BackColor = System.Drawing.SystemColors.Window
            ' A stock number found in inventory keeps its description locked, as it does when the
            ' line is first entered. The category is locked too when inventory holds one for that
            ' stock number.
            InvDs = InvInfo.GetInfo(StockNumTxt.Text)
            If InvDs.Tables("Inventory").Rows.Count > 0 Then
                StockNumTxt.ReadOnly = True
                PartDescriptionTxt.ReadOnly = True
                StockNumTxt.BackColor = System.Drawing.SystemColors.Window
                PartDescriptionTxt.BackColor = System.Drawing.SystemColors.Window

                If Not GlobalS.CheckNull(InvDs.Tables("Inventory").Rows(0).Item("Category")) Then
                    CategoryCmb.BackColor = System.Drawing.SystemColors.Window
                    CategoryCmb.Enabled = False
                End If
                ViewImage.FindImage(Picture1, StockNumTxt.Text)
            Else
                Picture1.Visible = False
            End If

            QtyTxt.Focus()
        ElseIf EditCmd.Text = "Done" Then

            ' Blank description and category text are stored as empty strings. A blank quantity or
            ' unit cost leaves the old value in place. Non-blank values go through CInt and CSng.
            ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).BeginEdit()
            If VB.Len(VB.Trim(PartDescriptionTxt.Text)) > 0 Then
                ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("PartDescription") = VB.Trim(PartDescriptionTxt.Text)
            Else
                ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("PartDescription") = ""
            End If

            If VB.Len(VB.Trim(QtyTxt.Text)) > 0 Then
                ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("Quantity") = CInt(VB.Trim(QtyTxt.Text))

            End If

            If VB.Len(VB.Trim(CategoryCmb.Text)) > 0 Then
                ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("Category") = VB.Trim(CategoryCmb.Text)
            Else
                ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("Category") = ""
            End If

            If VB.Len(VB.Trim(UnitCostTxt.Text)) > 0 Then
                ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).Item("UnitCost") = CSng(VB.Trim(UnitCostTxt.Text))

            End If

            ListOfPartsDT.Rows(DBGrid1.CurrentRowIndex).EndEdit()
            ListOfPartsDT.AcceptChanges()


            EditCmd.Text = "Edit Line Item"
            DBGrid1.Enabled = True
            CreatePurchaseCmd.Enabled = True
            DeleteCmd.Enabled = True
            EditFlag = False
            DisplayGrid()
            ' ClearAllText and ClearAllSelected return the form to fresh entry with the stock
            ' number highlighted. The Enable and ReadOnly changes below undo the locks set when
            ' editing began.
            ClearAllText()
            ClearAllSelected()
            StockNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)


            CategoryCmb.Enabled = True
            StockNumTxt.ReadOnly = False
            PartDescriptionTxt.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard-wedge scanners type into whichever control has focus, so activation puts focus on
    ''' the stock number whenever it can take input. FirstTimeFlag records the first time that
    ''' happens.
    ''' </summary>
    Private Sub SpeedPurchaseFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If (GlobalS.BarcoderType = "KBD Wedge" And StockNumTxt.Enabled = True And StockNumTxt.Visible = True And StockNumTxt.ReadOnly = False) Then
            StockNumTxt.Focus()
        End If
        If FirstTimeFlag = False And StockNumTxt.Enabled = True And GlobalS.BarcoderType = "KBD Wedge" And StockNumTxt.Visible = True And StockNumTxt.ReadOnly = False Then
            StockNumTxt.Focus()
            FirstTimeFlag = True
        End If

    End Sub
    ''' <summary>
    ''' Posts each pending row as one purchase line. The row's PO number, supplier, stock number,
    ''' description, quantity, unit cost and category go into InfoAry, and the remaining slots get
    ''' fixed defaults. Slot 15 is quantity times unit cost, for example 3 × 2.5 = 7.5. Slot 17
    ''' mirrors UseSalesTaxFlag.
    ''' </summary>
    Public Sub AddPurchaseItems()
        Dim NewPurchaseId As Integer
        Dim PO As New PurchaseInfo
        Dim SalesTaxObj As New SalesTaxInfo
        Dim LoopCount As Integer

        Dim NewPurchaseAmount As Single
        Dim Salestaxamount As Single
        For LoopCount = 1 To ListOfPartsDT.Rows.Count
            InfoAry(0) = UCase(VB.Trim(ListOfPartsDT.Rows(LoopCount - 1).Item("PoNum")))
            InfoAry(1) = VB.Trim(ListOfPartsDT.Rows(LoopCount - 1).Item("SupplierName"))
            InfoAry(2) = VB.Format(Now, GlobalS.ComputerDateFormat)
            InfoAry(3) = UCase(VB.Trim(ListOfPartsDT.Rows(LoopCount - 1).Item("StockNum")))
            InfoAry(4) = ""
            InfoAry(5) = VB.Trim(ListOfPartsDT.Rows(LoopCount - 1).Item("PartDescription"))
            InfoAry(6) = UCase(VB.Trim(ListOfPartsDT.Rows(LoopCount - 1).Item("StockNum")))
            InfoAry(7) = ""
            InfoAry(8) = ""
            InfoAry(9) = ""
            InfoAry(10) = GlobalS.CurrentUser
            InfoAry(11) = ListOfPartsDT.Rows(LoopCount - 1).Item("Quantity")
            InfoAry(12) = ListOfPartsDT.Rows(LoopCount - 1).Item("UnitCost")
            InfoAry(13) = "0.00"
            InfoAry(14) = ""
            InfoAry(15) = ListOfPartsDT.Rows(LoopCount - 1).Item("Quantity") * ListOfPartsDT.Rows(LoopCount - 1).Item("UnitCost")

            InfoAry(16) = ""
            If GlobalS.UseSalesTaxFlag = 1 Then
                InfoAry(17) = "1"
            Else
                InfoAry(17) = "0"
            End If
            InfoAry(18) = "0"
            InfoAry(19) = ListOfPartsDT.Rows(LoopCount - 1).Item("Quantity")
            InfoAry(20) = "Net 30"
            InfoAry(21) = "Truck"
            InfoAry(22) = "Destination"
            InfoAry(23) = ""
            InfoAry(24) = ""
            InfoAry(25) = "Same Day"
            InfoAry(26) = ""
            InfoAry(27) = ""
            InfoAry(28) = ""
            InfoAry(29) = ""
            InfoAry(30) = "0"
            InfoAry(31) = "0"
            InfoAry(32) = ""
            InfoAry(33) = VB.Format(Now, GlobalS.ComputerDateFormat)
            InfoAry(34) = "0"
            InfoAry(35) = ""
            InfoAry(36) = ""
            InfoAry(37) = ""
            InfoAry(38) = ""
            InfoAry(39) = ""
            InfoAry(40) = "0.00"
            InfoAry(41) = "0"
            InfoAry(42) = ""
            InfoAry(43) = ""
            InfoAry(44) = "0"
            InfoAry(45) = ListOfPartsDT.Rows(LoopCount - 1).Item("Category")
            InfoAry(46) = ""
            InfoAry(47) = "0.00"
            InfoAry(48) = ""
            Salestaxamount = 0
            ' The amount returned by AddNewPoInfo, plus sales tax when tax is on, is passed to
            ' UpdatePOTotal together with NewPurchaseId as AddNewPoInfo left it. Tax and total are
            ' keyed on the form's PO number and supplier text, not on the row's values.
            NewPurchaseAmount = PO.AddNewPoInfo(InfoAry, True, True, NewPurchaseId, "Each", "Each", 1)

            If GlobalS.UseSalesTaxFlag = 1 Then
                Salestaxamount = SalesTaxObj.GetTotalSalesTax(PoNumTxt.Text, SupplierNameCmb.Text)
                NewPurchaseAmount += Salestaxamount
            End If

            PO.UpdatePOTotal(PoNumTxt.Text, NewPurchaseAmount, NewPurchaseId, Salestaxamount)
        Next LoopCount
    End Sub

    ''' <summary>
    ''' Rebuilds the category list with an empty first entry and skips the "AssemblyBOM" category.
    ''' </summary>
    Public Sub FillCategoryCmb()
        Dim catinfo As New CategoryInfo
        Dim CategoryDS As DataSet
        Dim I As Integer
        CategoryDS = catinfo.GetAllInfo()
        CategoryCmb.Items.Clear()
        CategoryCmb.Items.Add("")
        For I = 1 To CategoryDS.Tables("Category").Rows.Count

            If CategoryDS.Tables("Category").Rows(I - 1).Item("CategoryName") <> "AssemblyBOM" Then
                CategoryCmb.Items.Add(CategoryDS.Tables("Category").Rows(I - 1).Item("CategoryName"))
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Closes the form if no speed-purchase comm port is configured, or if multi-warehouse mode is
    ''' on and no warehouse exists. Otherwise it fills the lists, opens the serial scanner port when
    ''' one is used, and sets the PO number. It then builds the grid and applies the warehouse
    ''' rights.
    ''' </summary>
    Private Sub SpeedPurchaseFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ConnectionObj As New ConnectionStrings

        Dim PrefixStr As String
        Dim WareHouseDS As DataSet
        Dim LastNumObj As New LastNumInfo
        Dim LastPoNum As Integer
        Dim ListOfItems As New ListOfParts

        Dim response As MsgBoxResult
        Dim PrefixString As String
        Dim PONumString As String
        Dim PoNumStr As String
        Dim VendDs As DataSet
        Dim I As Integer
        Dim vend As VendorInfo

        Dim WarehouseInfoObj As New WareHouseInfo
        vend = New VendorInfo
        PrefixStr = ""


        If Val(GlobalS.SpeedPurchaseComport) = 0 Then
            response = VB.MsgBox("Must Select A valid Comm Port for Barcode Reader" & vbCr & "Select Configuration then Select Speed Purchase Comm Port ", MsgBoxStyle.Critical, "No Comm Port Selected")
            DefInstance.Close()
            Exit Sub
        End If

        If GlobalS.MultiWarehouseFlag = 1 Then
            WareHouseDS = WarehouseInfoObj.LoadWarehouseDataset()
            If WareHouseDS.Tables("WarehouseNames").Rows.Count = 0 Then
                response = VB.MsgBox("Must Add a Warehouse First" & vbCr & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                DefInstance.Close()
                Exit Sub
            End If
            ' DoNotExecFlag is raised while the warehouse list is bound and selected, and lowered
            ' afterwards. If several rows match the user's warehouse, the last one is selected.
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = WareHouseDS.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            For I = 1 To WareHouseDS.Tables("WarehouseNames").Rows.Count
                If WareHouseDS.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = I - 1
                End If
            Next I
            GlobalS.DoNotExecFlag = False
        End If

        FillCategoryCmb()
        EditFlag = False
        ListOfPartsDT = ListOfItems.CreateBlankListofParts()
        GlobalS.CancelFlag = False
        VendDs = vend.GetAllVendorInfo()
        For I = 1 To VendDs.Tables("Supplier").Rows.Count
            SupplierNameCmb.Items.Add(VendDs.Tables("Supplier").Rows(I - 1).Item("SupplierName"))
        Next I

        SupplierNameCmb.Text = GlobalS.GlobalSupplierNum

        ' The port runs at 9600 baud, no parity, 8 data bits and 1 stop bit. InputLen = 0 makes
        ' each read take the whole buffer. RThreshold = 1 raises OnComm as soon as a character
        ' arrives.
        If GlobalS.BarcoderType = "Serial" Or GlobalS.BarcoderType = "Symbol P360" Then
            On Error GoTo PortErr
            AxMSComm1.CommPort = CShort(Val(GlobalS.SpeedPurchaseComport))
            AxMSComm1.Settings = "9600,N,8,1"
            AxMSComm1.InputLen = 0
            AxMSComm1.RTSEnable = True
            AxMSComm1.RThreshold = 1
            AxMSComm1.Handshaking = MSCommLib.HandshakeConstants.comRTS
            AxMSComm1.PortOpen = True
            StockNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
            On Error GoTo 0
        End If
        ' Automatic numbering takes the next number from GetAndIncrementLastPONum. An optional
        ' prefix is cut to 14 characters, filtered character by character through
        ' CheckAndFixSQLChar1 and uppercased, and spaces are removed if configured. For example,
        ' prefix "ab c" and number 57 give "AB C57", or "ABC57" with space filtering.
        If GlobalS.AutoPoNum = 1 Then
            PONumString = ""
            LastPoNum = LastNumObj.GetAndIncrementLastPONum()
            If GlobalS.PromptForPOPrefixFlag = 1 Then
                PrefixString = ConnectionObj.ReadPurchaseOrderPrefix
                If GlobalS.LanguageFlag = 0 Then
                    PrefixStr = InputBox("Enter P.O. Prefix if Desired", "P.O. Prefix 14 Chars Max", PrefixString)
                End If
                If GlobalS.LanguageFlag = 1 Then
                    PrefixStr = InputBox("Ingresar P.O. Prefix Si Desea", "14 Letras maximo para p.o. Prefix", PrefixString)
                End If
                If Len(VB.Trim(PrefixStr)) > 14 Then PrefixStr = VB.Left(PrefixStr, 14)
                For I = 1 To Len(VB.Trim(PrefixStr))
                    PONumString = PONumString & GlobalS.CheckAndFixSQLChar1(Mid(VB.Trim(PrefixStr), I, 1))
                Next I
                PONumString = UCase(PONumString)
                If GlobalS.PoPrefixFilterBlankSpaces = 1 Then
                    PoNumStr = ""
                    For I = 1 To Len(PONumString)
                        If Mid(PONumString, I, 1) <> " " Then PoNumStr = PoNumStr & Mid(PONumString, I, 1)
                    Next I
                    PONumString = VB.Trim(PoNumStr)

                End If
            End If
            ' The format "##########0" writes the number with no leading zeros and at least one
            ' digit, so 0 becomes "0".
            PoNumTxt.Text = PONumString & VB.Format(LastPoNum, "##########0")
            SupplierNameCmb.Focus()
        Else
            PoNumTxt.ReadOnly = False
            PoNumTxt.Text = ""
            PoNumTxt.Focus()
        End If

        SetupGrid()
        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
            WarehouseCmb.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("InvEdit")
        Else
            WarehouseCmb.Enabled = False
        End If
        ' Keeps the normal path from running into the port error handler. At PortErr, only error
        ' 8005, reported as a port already open, closes the form with a message.
        Exit Sub
PortErr:
        If Err.Number = 8005 Then
            response = VB.MsgBox("Please Change Barcode Reader Serial Port", MsgBoxStyle.Critical, "Serial Port Already Open")
            Close()
        End If
    End Sub


    ''' <summary>
    ''' Closes the scanner port, ignoring any error, so a later open of the form can claim it again.
    ''' </summary>
    Private Sub SpeedPurchaseFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If GlobalS.BarcoderType = "Serial" Or GlobalS.BarcoderType = "Symbol P360" Then
            Try
                AxMSComm1.PortOpen = False
            Catch ex As Exception

            End Try
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Waits 0.35 seconds so the whole scan can arrive, then drains the input buffer. The result is
    ''' accepted when it ends in a line feed, which drops two characters, or a carriage return,
    ''' which drops one; "12345" CR LF becomes "12345". Text of one trimmed character or less is
    ''' ignored. Accepted text goes into the stock number, the "need description" blink stops, and
    ''' StockNumTxt_KeyPress runs with a synthetic Enter.
    ''' </summary>
    Private Sub AxMSComm1_OnComm(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxMSComm1.OnComm
        Dim data As String
        Dim OutstringTemp As String
        Dim TimesThroughLoop As Short

        OutstringTemp = "'"

        GlobalS.WaitTime(0.35)
        data = ""
        TimesThroughLoop = 0
        Do
            If AxMSComm1.InBufferCount > 0 Then
                data = data + AxMSComm1.Input
            End If
            If AxMSComm1.InBufferCount = 0 Then Exit Do
            If TimesThroughLoop = 1 Then Exit Do
        Loop

        If Len(VB.Trim(data)) > 1 Then
            If VB.Right(data, 1) = Chr(10) Then OutstringTemp = VB.Left(data, Len(data) - 2)
            If VB.Right(data, 1) = Chr(13) Then OutstringTemp = VB.Left(data, Len(data) - 1)
        Else
            OutstringTemp = ""
        End If

        If Len(OutstringTemp) = 0 Then
            OutstringTemp = ""
            Exit Sub
        End If
        If Len(OutstringTemp) > 0 Then
            StockNumTxt.Text = OutstringTemp
            Timer1.Enabled = False
            NeedDescriptionLbl.Visible = False
            StockNumTxt_KeyPress(StockNumTxt, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
        End If
    End Sub

    Private Sub PartDescriptionTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartDescriptionTxt.Enter
        If EditFlag = True Then
            Exit Sub
        End If
        ClearAllSelected()

        PartDescriptionTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
    End Sub
    Private Sub PartDescriptionTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PartDescriptionTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Keys that CheckAndFixSQLChar2 maps to 32, other than a real space, are swallowed before
        ' they reach the text.
        If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
            eventArgs.Handled = True
            Exit Sub
        End If

        ' Enter on the description moves to quantity and zeroes it. Any key here also stops the
        ' Timer1 blink that asks for a description.
        If KeyAscii = 13 Then
            PartDescriptionTxt.BackColor = System.Drawing.SystemColors.Window
            QtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
            QtyTxt.Text = "0"
            QtyTxt.Focus()
            Timer1.Enabled = False
            NeedDescriptionLbl.Visible = False

        End If
        Timer1.Enabled = False
        NeedDescriptionLbl.Visible = False
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub PoNumTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PoNumTxt.Enter
        If EditFlag = True Then
            Exit Sub
        End If
        ClearAllSelected()

        PoNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
    End Sub

    Private Sub PoNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PoNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
            eventArgs.Handled = True
            Exit Sub
        End If

        ' Enter only moves on when the PO number was requested by the unit cost check; in that
        ' case it returns to unit cost and clears WhereToReturn.
        If KeyAscii = 13 Then
            If WhereToReturn = "UnitCostTxt" Then
                WhereToReturn = ""
                PoNumTxt.BackColor = System.Drawing.SystemColors.Window
                UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                UnitCostTxt.Focus()
            End If

        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The selection length is set to the trimmed text length, so typing overwrites a value such as
    ''' "0". This runs even while editing.
    ''' </summary>
    Private Sub QtyTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Enter
        QtyTxt.SelectionLength = VB.Len(VB.Trim(QtyTxt.Text))
        If EditFlag = True Then
            Exit Sub
        End If
        ClearAllSelected()

        QtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
    End Sub

    ''' <summary>
    ''' Enter on quantity moves the highlight and focus to the category.
    ''' </summary>
    Private Sub QtyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles QtyTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            QtyTxt.BackColor = System.Drawing.SystemColors.Window
            CategoryCmb.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
            CategoryCmb.Focus()

        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Non-numeric quantity text falls back to "0", so the later CInt in UnitCostTxt_KeyPress gets
    ''' a number.
    ''' </summary>
    Private Sub QtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Leave
        If Not IsNumeric(QtyTxt.Text) Then
            QtyTxt.Text = "0"

        End If
    End Sub

    Private Sub StockNumTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumTxt.Enter
        If EditFlag = True Then
            Exit Sub
        End If
        ClearAllSelected()

        StockNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
    End Sub

    ''' <summary>
    ''' Enter on a stock number looks for it in the pending lines, with single quotes doubled for
    ''' the filter. A match stops with a duplicate message and skips the cursor reset.
    ''' </summary>
    Private Sub StockNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles StockNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim InvDs As DataSet
        Dim SearchExp As String
        Dim SortOrder As String

        Dim found() As System.Data.DataRow

        Dim response As MsgBoxResult
        Dim webDescription As String
        Dim CodeDescription As String
        Dim InvInfo As New InventoryInfo
        Dim ViewImage As New ViewImage

        If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
            eventArgs.Handled = True
            Exit Sub
        End If

        If KeyAscii = 13 Then
            SearchExp = "StockNum LIKE '" & Replace(StockNumTxt.Text, "'", "''") & "'"
            SortOrder = "StockNum"
            found = ListOfPartsDT.Select(SearchExp, SortOrder)
            If found.GetUpperBound(0) > -1 Then
                response = VB.MsgBox("This Part is Already Listed in this P.O.", MsgBoxStyle.Critical, "Duplicate Item")
                GoTo DuplicateExit
            Else
                ' A number known to inventory fills a read-only description, the category and the
                ' picture, then moves to quantity, or to unit cost if WhereToReturn asks for it.
                ' Setting the category first fires CategoryCmb_TextChanged, which focuses unit
                ' cost; the QtyTxt.Focus() that follows takes focus back.
                InvDs = InvInfo.GetInfo(StockNumTxt.Text)

                If InvDs.Tables("Inventory").Rows.Count > 0 Then
                    If GlobalS.CheckNull(InvDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                        PartDescriptionTxt.Text = VB.Trim(InvDs.Tables("Inventory").Rows(0).Item("PartDescription"))
                    End If


                    PartDescriptionTxt.ReadOnly = True
                    If GlobalS.CheckNull(InvDs.Tables("Inventory").Rows(0).Item("Category")) = False Then
                        CategoryCmb.Text = InvDs.Tables("Inventory").Rows(0).Item("Category")
                    End If
                    StockNumTxt.BackColor = System.Drawing.SystemColors.Window
                    ViewImage.FindImage(Picture1, StockNumTxt.Text)

                    QtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                    QtyTxt.Text = "0"
                    QtyTxt.Focus()
                    If WhereToReturn = "UnitCostTxt" Then
                        QtyTxt.BackColor = System.Drawing.SystemColors.Window
                        UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                        UnitCostTxt.Focus()
                    End If
                    Me.Refresh()
                Else
                    ' check web for upc code
                    If GlobalS.ScanWebForUpcCodeFlag = 1 Then
                        CodeDescription = GetWebUpcCode(StockNumTxt.Text)
                        If UCase(CodeDescription) <> "(UNKNOWN)" And VB.Len(VB.Trim(CodeDescription)) > 0 Then
                            webDescription = CheckWebUpcDescription(CodeDescription)
                            PartDescriptionTxt.Text = webDescription
                            StockNumTxt.BackColor = System.Drawing.SystemColors.Window
                            QtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                            QtyTxt.Text = "0"
                            If WhereToReturn = "UnitCostTxt" Then
                                QtyTxt.BackColor = System.Drawing.SystemColors.Window
                                UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                                UnitCostTxt.Focus()
                            End If
                            PartDescriptionTxt.ReadOnly = False
                            PartDescriptionTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
                            Timer1.Enabled = False
                            If GlobalS.BarcoderType = "KBD Wedge" And StockNumTxt.Enabled = True And StockNumTxt.Visible = True And StockNumTxt.ReadOnly = False Then
                                StockNumTxt.Focus()
                            Else
                                QtyTxt.Focus()
                            End If

                            GoTo WebExit
                        End If
                    End If
                    ' With no description available, the field is cleared and highlighted, and
                    ' Timer1 starts the blinking prompt for a description.
                    PartDescriptionTxt.ReadOnly = False
                    PartDescriptionTxt.Text = ""
                    StockNumTxt.BackColor = System.Drawing.SystemColors.Window
                    PartDescriptionTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                    If GlobalS.BarcoderType = "KBD Wedge" And StockNumTxt.Enabled = True And StockNumTxt.Visible = True And StockNumTxt.ReadOnly = False Then
                        StockNumTxt.Focus()
                    Else
                        PartDescriptionTxt.Focus()
                    End If
                    Timer1.Enabled = True

                End If
            End If
        End If
WebExit:
        Cursor = System.Windows.Forms.Cursors.Default
DuplicateExit:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The chosen supplier is saved as GlobalSupplierNum through SaveSetup, and Load preselects
    ''' that value next time. If the unit cost check asked for a supplier, focus returns to unit
    ''' cost.
    ''' </summary>
    Private Sub SupplierNameCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameCmb.SelectedIndexChanged
        Dim ConnectionInfo As New ConnectionStrings
        GlobalS.GlobalSupplierNum = SupplierNameCmb.Text
        ConnectionInfo.SaveSetup()

        If WhereToReturn = "UnitCostTxt" Then
            WhereToReturn = ""
            SupplierNameCmb.BackColor = System.Drawing.SystemColors.Window
            UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
            UnitCostTxt.Focus()
        End If
    End Sub

    Private Sub SupplierNameCmb_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameCmb.Enter
        If EditFlag = True Then
            Exit Sub
        End If


        ClearAllSelected()

        SupplierNameCmb.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
    End Sub

    Private Sub TotalCostTxt_Change()

    End Sub

    ''' <summary>
    ''' Each qualifying tick flips the visibility of NeedDescriptionLbl, so the label blinks. The
    ''' blinking stops when a scan, or a key pressed in the description, disables Timer1 and hides
    ''' the label.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        If GlobalS.BarcoderType = "Serial" Or GlobalS.BarcoderType = "Symbol P360" And System.Drawing.ColorTranslator.ToOle(PartDescriptionTxt.BackColor) = &HC0C0FF Then

            If NeedDescriptionLbl.Visible = True Then
                NeedDescriptionLbl.Visible = False
            ElseIf NeedDescriptionLbl.Visible = False Then
                NeedDescriptionLbl.Visible = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Records that the timer fired and restores the default cursor.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        UrlTimedOut = True
        Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub UnitCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitCostTxt.Enter
        UnitCostTxt.SelectionLength = VB.Len(VB.Trim(UnitCostTxt.Text))
        If EditFlag = True Then
            Exit Sub
        End If
        ClearAllSelected()

        UnitCostTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
    End Sub

    ''' <summary>
    ''' Enter on unit cost adds the line. It first checks the PO number, then the supplier, then the
    ''' stock number, and the first one missing is highlighted and focused with WhereToReturn set so
    ''' its Enter handler can come back. During an edit the check and the add are skipped.
    ''' </summary>
    Private Sub UnitCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles UnitCostTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim response As MsgBoxResult
        If KeyAscii = 13 Then
            If EditFlag = True Then
                GoTo NoCheck
            End If
            If VB.Len(VB.Trim(PoNumTxt.Text)) = 0 Then
                response = VB.MsgBox("Please Enter a Purchase Order #", MsgBoxStyle.Critical, "Information Required")
                WhereToReturn = "UnitCostTxt"
                PoNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                PoNumTxt.Focus()
                UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
            ElseIf VB.Len(VB.Trim(SupplierNameCmb.Text)) = 0 Then
                response = VB.MsgBox("Please Select a Supplier", MsgBoxStyle.Critical, "Information Required")
                UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
                SupplierNameCmb.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                WhereToReturn = "UnitCostTxt"
                SupplierNameCmb.Focus()
            ElseIf VB.Len(VB.Trim(StockNumTxt.Text)) = 0 Then
                response = VB.MsgBox("Please Enter a Stock #", MsgBoxStyle.Critical, "Information Required")
                UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
                StockNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                WhereToReturn = "UnitCostTxt"
                StockNumTxt.Focus()

            Else
                ' A non-numeric cost becomes the zero placeholder. If UnitCostDecimalPlaces is not
                ' 2, 3 or 4, the text is left as it was before CSng runs.
                If Not IsNumeric(UnitCostTxt.Text) Then
                    If GlobalS.UnitCostDecimalPlaces = 2 Then
                        UnitCostTxt.Text = "0.00"

                    End If
                    If GlobalS.UnitCostDecimalPlaces = 3 Then
                        UnitCostTxt.Text = "0.000"

                    End If
                    If GlobalS.UnitCostDecimalPlaces = 4 Then
                        UnitCostTxt.Text = "0.0000"

                    End If
                End If
                Dim r As DataRowCollection = ListOfPartsDT.Rows
                Dim NewRow As DataRow = ListOfPartsDT.NewRow
                NewRow("PoNum") = PoNumTxt.Text
                NewRow("SupplierName") = SupplierNameCmb.Text
                NewRow("PartDescription") = PartDescriptionTxt.Text
                NewRow("StockNum") = StockNumTxt.Text
                NewRow("Quantity") = CInt(QtyTxt.Text)
                NewRow("Category") = CategoryCmb.Text
                NewRow("UnitCost") = CSng(UnitCostTxt.Text)
                r.Add(NewRow)
                ListOfPartsDT.AcceptChanges()

                ' After the first line is added, the PO number becomes read-only and the supplier
                ' list is disabled, so the following lines share both values.
                PoNumTxt.ReadOnly = True
                SupplierNameCmb.Enabled = False
                DisplayGrid()
                ClearAllText()
                WhereToReturn = ""
            End If
        End If
NoCheck:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Leaving unit cost with non-numeric text resets it to the zero placeholder for the configured
    ''' number of decimals.
    ''' </summary>
    Private Sub UnitCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitCostTxt.Leave
        If Not IsNumeric(UnitCostTxt.Text) Then
            If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
            If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
            If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
        End If
    End Sub

    ''' <summary>
    ''' Defines the grid layout for tables mapped as "ListOfParts". It shows only stock number (160
    ''' wide), description (500) and quantity (100), all with text editing disabled. Exceptions from
    ''' adding the style are ignored. The table is bound only once it has rows.
    ''' </summary>
    Private Sub SetupGrid()

        Dim ts As New DataGridTableStyle
        ts.MappingName = "ListOfParts"
        ts.AlternatingBackColor = System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)

        Dim pncol As New DataGridTextBoxColumn
        Dim dncol As New DataGridTextBoxColumn
        Dim ncol As New DataGridTextBoxColumn

        With pncol
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 160
            .Alignment = System.Windows.Forms.HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With dncol
            .MappingName = "PartDescription"
            .HeaderText = "Description"
            .Width = 500
            .Alignment = System.Windows.Forms.HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With ncol
            .MappingName = "Quantity"
            .HeaderText = "Quantity"
            .Width = 100
            .Alignment = System.Windows.Forms.HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With ts.GridColumnStyles
            .Add(pncol)
            .Add(dncol)
            .Add(ncol)
        End With
        Try
            DBGrid1.TableStyles.Add(ts)
        Catch ex As Exception

        End Try


        If ListOfPartsDT.Rows.Count > 0 Then
            With DBGrid1

                .DataSource = ListOfPartsDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "ListOfParts")
                .Visible = True

            End With
        End If
    End Sub
    ''' <summary>
    ''' Rebinds the grid to ListOfPartsDT and moves to the first row. An empty table leaves the grid
    ''' as it was.
    ''' </summary>
    Private Sub DisplayGrid()

        If ListOfPartsDT.Rows.Count > 0 Then
            With DBGrid1

                .DataSource = ListOfPartsDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "ListOfParts")
                .Visible = True

            End With
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds the stock number under the style from SetupGrid, and it is used to show that
    ''' part's picture when the current cell moves.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim ViewImage As New ViewImage

        If ListOfPartsDT.Rows.Count = 0 Then Exit Sub
        If GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 0)) = False Then
            ViewImage.FindImage(Picture1, DBGrid1(DBGrid1.CurrentRowIndex, 0))
        End If
    End Sub
    Private Sub SpeedPurchaseFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        ' Open the user guide to the speed purchase topic.
        Call GlobalS.gotoweb("http://help.vendor.example/HtmlHelpFiles/Speed-Purchase-Order.htm")

    End Sub
End Class
