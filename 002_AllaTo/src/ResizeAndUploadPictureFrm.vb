' Lets a user find an inventory item through one of nine search modes, fix on one stock number,
' and store a picture file for it in the system image directory, optionally rescaled first. Typing
' in EnterTxt runs a search that binds SearchLst to SearchDs; selecting a row shows its
' description and current picture; double-clicking resolves the item, and DisplayStockScreen puts
' its stock number into SelectedStockNum, which UploadCmd_Click requires to be visible. For
' manufacturer name, category, usage location and supplier name, the double-click first fills a
' second list, SearchLst1, from SearchDs_4, and a double-click there resolves the item. An upload
' with resizing passes the shared img field through FromFile, Reduce and ToFile in that order.
' GlobalS.DoNotExecFlag, GlobalS.NeedToClearFlag and IsInitializing keep the selection and option
' handlers quiet while lists are rebound and while the form loads.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Friend Class ResizeAndUploadPictureFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' First-level search results bound to SearchLst. SearchLst_SelectedIndexChanged reads its rows
	''' by SearchLst.SelectedIndex, so it must hold the very table the list shows, in the same
	''' order. It holds an "Inventory" table in most modes and a "Purchase" table in supplier-number
	''' mode.
	''' </summary>
	Dim SearchDs As DataSet
	''' <summary>
	''' Second-level results bound to SearchLst1 and read by row index in
	''' SearchLst1_SelectedIndexChanged. The supplier-number double-click also stores its
	''' GetSingleInfo result here.
	''' </summary>
	Dim SearchDs_4 As DataSet
    ''' <summary>
    ''' Image in process during an upload. FromFile sets it, Reduce may replace it with a scaled
    ''' copy, and ToFile encodes whatever it holds at that moment.
    ''' </summary>
    Dim img As Bitmap
    ''' <summary>
    ''' Raw format of the last image that FromFile decoded successfully. A failed decode leaves it
    ''' unchanged.
    ''' </summary>
    Dim imgFormat As Imaging.ImageFormat

    ''' <summary>
    ''' Records this form as the shared default instance in two cases: when DefInstance is creating
    ''' it, or when its type declares the program's entry point. Any other instance leaves the
    ''' shared field untouched.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' EntryPoint or its DeclaringType can be Nothing in some hosts, and the empty
                    ' Catch turns that into "not the startup form".
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ResizeAndUploadPictureFrm
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Handlers below read DefInstance.IsInitializing, so they consult this shared instance, which
	''' need not be Me when several copies of the form exist. A disposed instance is replaced on the
	''' next read.
	''' </summary>
	Public Shared Property DefInstance() As ResizeAndUploadPictureFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then 
				' The flag is raised around New so that the constructor stores the new form into
				' m_vb6FormDefInstance itself.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ResizeAndUploadPictureFrm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ResizeAndUploadPictureFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
    ''' <summary>
    ''' Starts True, so option handlers fired while the designer sets default Checked values return
    ''' at once. Load sets it False just before it checks the saved search option, so that handler
    ''' runs in full.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal value As Boolean)
            m_IsInitializing = value
        End Set
    End Property
	
	''' <summary>
	''' Hides the picture and the chosen stock number and resets NeedToClearFlag, so repeated calls
	''' do nothing more until DisplayStockScreen sets the flag again.
	''' </summary>
	Sub ClearForm()
		Picture1.Visible = False
		NameLbl.Text = ""
		SelectedStockNum.Text = ""
		SelectedStockNum.Visible = False
		GlobalS.NeedToClearFlag = False
		
	End Sub
	
	''' <summary>
	''' Takes the stock number from row 0 of the "Inventory" table. An empty table makes Rows(0)
	''' throw, so callers must pass a result with at least one row. Making SelectedStockNum visible
	''' is what arms UploadCmd_Click.
	''' </summary>
	Sub DisplayStockScreen(ByRef Ds As DataSet)
		
		SelectedStockNum.Text = Ds.Tables("Inventory").Rows(0)("StockNum")
		
		SelectedStockNum.Visible = True
		
		' Makes the next search, selection or option change call ClearForm, which hides the stock
		' number again so an upload cannot go to a stale item.
		GlobalS.NeedToClearFlag = True
		
	End Sub
	
    Private Sub ResizeAndUploadPictureFrm_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
        ' Focus can fail while the form is not yet ready, and Resume Next discards that error.
        On Error Resume Next
        EnterTxt.Focus()
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Resolves the SearchLst row the user double-clicked. The manufacturer-name, category,
    ''' usage-location and supplier-name modes query for every part under that value and move the
    ''' user to SearchLst1. The remaining modes look the item up directly and show its stock number.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchLst.DoubleClick

        Dim MyInv As New InventoryInfo
        Dim MyPurch As New PurchaseInfo
        Dim SearchText As String
        Dim DisplayNo As Integer
        Dim StockNum As String

        Me.Cursor = Cursors.WaitCursor
        Dim ViewI As New ViewImage

        If SearchLst.Items.Count < 1 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If ManfNameOpt.Checked Then
            ' Builds an exact, quoted match with no wildcard. For example, "O'NEIL" becomes
            ' "'O''NEIL';", Mid drops the last character to give "'O''NEIL'", and the ORDER BY is
            ' appended, giving "'O''NEIL' ORDER BY ManfPartNum;".
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY ManfPartNum;"

            ' WarehouseCmb.Text is passed even when the combo is hidden in single-warehouse
            ' setups.
            SearchDs_4 = MyInv.SearchInventoryNoDistinct(SearchText, "ManfName", WarehouseCmb.Text)
            SearchLst1.Visible = True

            ' The clear runs before the empty-result test, so a previously chosen stock number is
            ' hidden even when this search finds nothing.
            If GlobalS.NeedToClearFlag Then ClearForm()

            DisplayNo = SearchDs_4.Tables("Inventory").Rows.Count

            If DisplayNo = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Binding a DataSource raises SelectedIndexChanged on SearchLst1, and the raised flag
            ' makes that handler return early. The flag drops before SelectedIndex is set, so that
            ' assignment can run the handler and show row 0.
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"

            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then

                ' The first drill-down row supplies the stock number for the preview picture.
                StockNum = SearchDs_4.Tables("Inventory").Rows(0)("StockNum")

                ViewI.FindImage(Picture1, StockNum)
            End If

            ' Swaps the lists, so a later double-click goes to SearchLst1_DoubleClick.
            SearchLst.Visible = False
            SearchLst1.Visible = True

            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False

            If Not GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
            End If

            Me.Cursor = Cursors.Default
            Exit Sub

        End If

        ' Same flow as the manufacturer-name branch, matching on the Category column.
        If CategoryOpt.Checked Then
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY ManfPartNum;"

            SearchDs_4 = MyInv.SearchInventoryNoDistinct(SearchText, "Category", WarehouseCmb.Text)
            SearchLst1.Visible = True

            If GlobalS.NeedToClearFlag Then ClearForm()

            DisplayNo = SearchDs_4.Tables("Inventory").Rows.Count

            If DisplayNo = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"

            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then

                StockNum = SearchDs_4.Tables("Inventory").Rows(0)("StockNum")

                ViewI.FindImage(Picture1, StockNum)
            End If

            SearchLst.Visible = False
            SearchLst1.Visible = True

            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False

            If Not GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
            End If

            Me.Cursor = Cursors.Default

            Exit Sub
        End If

        ' Same flow matching on UsageLocation. This branch does not assign
        ' SearchLst1.SelectedIndex.
        If UsageLocationOpt.Checked Then
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY ManfPartNum;"

            SearchDs_4 = MyInv.SearchInventoryNoDistinct(SearchText, "UsageLocation", WarehouseCmb.Text)
            SearchLst1.Visible = True

            If GlobalS.NeedToClearFlag Then ClearForm()

            DisplayNo = SearchDs_4.Tables("Inventory").Rows.Count

            If DisplayNo = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"

            GlobalS.DoNotExecFlag = False

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then

                StockNum = SearchDs_4.Tables("Inventory").Rows(0)("StockNum")

                ViewI.FindImage(Picture1, StockNum)
            End If

            SearchLst.Visible = False
            SearchLst1.Visible = True

            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False

            If Not GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
            End If

            Me.Cursor = Cursors.Default

            Exit Sub
        End If

        ' Supplier-name drill-down reads purchase data from a "Purchase" table, with
        ' "SupplierNameND" as the search field and no warehouse argument.
        If SupplierNameOpt.Checked Then
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY ManfPartNum;"
            SearchDs_4 = MyPurch.SearchPurchaseInventory(SearchText, "SupplierNameND")

            SearchLst1.Visible = True

            If GlobalS.NeedToClearFlag Then ClearForm()

            DisplayNo = SearchDs_4.Tables("Purchase").Rows.Count
            If DisplayNo = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"

            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then

                StockNum = SearchDs_4.Tables("Purchase").Rows(0)("StockNum")

                ViewI.FindImage(Picture1, StockNum)
            End If
            ' Here the first row is selected after the picture lookup rather than before it.
            SearchLst1.SelectedIndex = 0

            SearchLst.Visible = False
            SearchLst1.Visible = True

            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(0)("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0)("PartDescription")
            End If
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' After a refine, SearchLst holds the refined rows, and the item is resolved from the
        ' displayed text through GetInventoryStockNumInfo, which also replaces SearchDs.
        If PartNameOpt.Checked And GlobalS.DataHasBeenRefined Then

            SearchDs = MyInv.GetInventoryStockNumInfo(SearchLst.Text)
            Call DisplayStockScreen(SearchDs)
        Else
            ' In supplier-number mode the list displays VendorInternalPartNum, so the stock number
            ' comes from the StockNum column of the selected bound row. GetSingleInfo receives
            ' PoNumLst after its DisplayMember is set, so the list is set up for PONum before it
            ' is filled.
            If SupplierNumOpt.Checked Then

                PoNumLst.DisplayMember = "PONum"

                SearchDs_4 = MyInv.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
                DisplayStockScreen(SearchDs_4)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If ManfNumOpt.Checked Then
                PoNumLst.DisplayMember = "PONum"
                ' SearchLst.Text here is the displayed ManfPartNum, so it is looked up as "Manf
                ' Part #".
                DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))
            End If

            If StockNumOpt.Checked Then
                PoNumLst.DisplayMember = "PONum"
                DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))
            End If

            If PartNameOpt.Checked Then
                PoNumLst.DisplayMember = "PONum"
                ' When the list is not refined, the displayed PartDescription is the lookup key.
                DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))
            End If

            If BinLocationOpt.Checked Then
                PoNumLst.DisplayMember = "PONum"
                ' Bin-location rows display BinLocation, so the selected row's ManfPartNum is used
                ' as the key instead of the list text.
                DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.SelectedItem("ManfPartNum"), "Manf Part #", PoNumLst))

            End If
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Stores a picture for the stock number in SelectedStockNum. It either decodes, scales and
    ''' re-encodes the chosen file, or copies it unchanged, then reloads the preview.
    ''' </summary>
    Private Sub UploadCmd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles UploadCmd.Click

        Dim MyForm As VB.MsgBoxResult
        Dim Filename As String
        Dim e As System.Exception
        Dim ViewI As New ViewImage

        ' Nothing happens until DisplayStockScreen has made a stock number visible.
        If Not SelectedStockNum.Visible Then Exit Sub

        ' Width and height are checked only for a custom size with resizing on. IsNumeric accepts
        ' decimals such as "12.5", which CInt in Reduce rounds to 12.
        If UserDefineOpt.Checked And ResizeChk.Checked Then
            'check for numeric information
            If Not IsNumeric(WidthTxt.Text) Then
                MyForm = MsgBox("Please Enter a Numeric Width", MsgBoxStyle.Critical, "Information Required")

                WidthTxt.Focus()

                Exit Sub
            End If


            If Not IsNumeric(HeightTxt.Text) Then
                MyForm = MsgBox("Please Enter a Numeric Height", MsgBoxStyle.Critical, "Information Required")

                HeightTxt.Focus()
                Exit Sub
            End If
        End If

        ' A visible Picture1 is taken as the sign that a picture already exists. No is the default
        ' button, so pressing Enter cancels.
        If Picture1.Visible Then
            MyForm = MsgBox("Do You Want to Overwrite ?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "File Already Exists")

            If MyForm = MsgBoxResult.No Then Exit Sub


        End If

        ' Picks the dialog filter from the configured picture type. Any other value leaves the
        ' filter as it was.
        Select Case GlobalS.PictureType
            Case Is = ".BMP"
                OpenFileDialog1.Filter = "Bitmap Files  (*.bmp)|*.bmp"

            Case Is = ".GIF"
                OpenFileDialog1.Filter = "Graphic Interchange Format  (*.gif)|*.gif"

            Case Is = ".JPG"
                OpenFileDialog1.Filter = "Jpeg Images Files (*.jpg)|*.jpg"

            Case Is = ".WMF"
                OpenFileDialog1.Filter = "Windows Meta Files (*.wmf)|*.wmf"
        End Select

        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub


        Filename = OpenFileDialog1.FileName

        ' Guards against a blank path even after OK.
        If Len(Trim(Filename)) = 0 Then Exit Sub

        ' The resize path needs the image decoded, so an unreadable file stops here before the
        ' existing picture is deleted.
        If ResizeChk.Checked Then

            FromFile(Filename)
            If img Is Nothing Then
                MyForm = MsgBox("Unable to Read the Selected Image", MsgBoxStyle.Critical, "Upload Failed")
                Exit Sub
            End If
            If Picture1.Visible Then
                Try
                    ' The target is the image directory, the stock number and the type joined with
                    ' no separator. For example, stock "A100" with ".JPG" gives the directory
                    ' followed by "A100.JPG", so the directory setting must end with a path
                    ' separator. A failed delete is ignored, and ToFile's FileMode.Create
                    ' truncates the file anyway.
                    System.IO.File.Delete(GlobalS.SystemImageDir & SelectedStockNum.Text & GlobalS.PictureType)
                Catch e
                End Try
            End If
            ' Reduce must run before ToFile, because both work on img and ToFile writes whatever
            ' img holds.
            Call Reduce()
            Call ToFile(GlobalS.SystemImageDir & SelectedStockNum.Text & GlobalS.PictureType)
            ' img is disposed after saving, so the next upload starts from a fresh FromFile.
            img.Dispose()
        Else

            Try
                ' Copy overwrites the target if it exists. Any failure is swallowed, and the
                ' extension of the source file is not checked.
                System.IO.File.Copy(Filename, GlobalS.SystemImageDir & SelectedStockNum.Text & GlobalS.PictureType, True)

            Catch e

            End Try
        End If
        ' Reloads the preview from the stored file.
        ViewI.FindImage(Picture1, SelectedStockNum.Text)
    End Sub
    
    ''' <summary>
    ''' Reads the whole file into memory and decodes from a MemoryStream, so the source file is
    ''' closed before the image is used. ReDim takes an upper bound, so Length - 1 sizes the array
    ''' to the file.
    ''' </summary>
    Private Sub FromFile(ByVal filename As String)
        Dim fstream As New System.IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)
        Dim ms As System.IO.MemoryStream
        Dim imgByte() As Byte

        ReDim imgByte(fstream.Length - 1)
        ' fstream.Length is a Long, which Option Strict Off converts to Integer for the count. An
        ' empty file gives ReDim(-1), an empty array, so decoding fails and img becomes Nothing.
        fstream.Read(imgByte, 0, fstream.Length)
        fstream.Close()
        ' The MemoryStream is left open because an image loaded with Image.FromStream needs its
        ' stream for as long as the image lives.
        ms = New System.IO.MemoryStream(imgByte)

        ' If decoding fails, img is set to Nothing and imgFormat keeps its previous value.
        Try
            img = Image.FromStream(ms)
            imgFormat = img.RawFormat

        Catch
            img = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Each checked size option replaces img with a new Bitmap stretched to that exact size,
    ''' without keeping the aspect ratio. A 1000x500 picture saved at 320x240 is squeezed
    ''' horizontally.
    ''' </summary>
    Private Sub Reduce()
        Dim src As Bitmap = img
        If Resize320x240Opt.Checked Then
            img = New System.Drawing.Bitmap(img, New Size(320, 240))
        End If
        If Resize425x550Opt.Checked Then
            img = New System.Drawing.Bitmap(img, New Size(425, 550))
        End If
        If Resize640x480Opt.Checked Then
            img = New System.Drawing.Bitmap(img, New Size(640, 480))
        End If
        If UserDefineOpt.Checked Then
            ' The text was checked with IsNumeric in UploadCmd_Click. CInt converts it here and
            ' rounds any fraction.
            img = New System.Drawing.Bitmap(img, New Size(CInt(WidthTxt.Text), CInt(HeightTxt.Text)))
        End If
        ' The source bitmap is disposed only when a size option produced a new one. If none was
        ' checked, img is still the original and ToFile re-encodes it at full size.
        If Not img Is src Then src.Dispose()

    End Sub

    ''' <summary>
    ''' Encodes img in the format named by GlobalS.PictureType into memory, then writes those bytes
    ''' to filename. An unmatched type leaves the stream empty, and an empty file is written.
    ''' </summary>
    Private Sub ToFile(ByVal filename As String)

        Dim fstream As System.IO.FileStream
        Dim ms As New System.IO.MemoryStream
        Dim imgByte() As Byte

        Select Case GlobalS.PictureType
            Case Is = ".BMP"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)

            Case Is = ".GIF"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Gif)

            Case Is = ".JPG"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)

            Case Is = ".WMF"
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Wmf)
        End Select



        ReDim imgByte(ms.Length - 1)
        ' Save leaves the stream position at its end, so the position is rewound first or Read
        ' would return no bytes.
        ms.Position = 0
        ms.Read(imgByte, 0, ms.Length)

        ' FileMode.Create replaces any existing file of that name.
        fstream = New System.IO.FileStream(filename, IO.FileMode.Create, IO.FileAccess.Write)
        fstream.Write(imgByte, 0, imgByte.Length)
        fstream.Close()

        ms.Close()

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the option being checked and the one being unchecked, so the
    ''' work is done only on the newly checked sender. The late-bound eventSender.Checked depends on
    ''' Option Strict Off. Unlike the other mode handlers, this one does not hide Picture1.
    ''' </summary>
    Private Sub CategoryOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CategoryOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        If eventSender.Checked Then
            ' Hides a previously resolved stock number so that an upload cannot target an item
            ' from the old mode.
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False

            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resets the search controls for manufacturer-name mode and hides the preview. RefineCmd stays
    ''' hidden.
    ''' </summary>
    Private Sub ManfNameOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ManfNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False


            EnterTxt.Visible = True
            EnterTxt.Text = ""

            RefineCmd.Visible = False
            Picture1.Visible = False

            EnterTxt.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Resets the search controls for manufacturer-part-number mode.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ManfNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        If eventSender.Checked Then

            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False

            RefineCmd.Visible = False
            Picture1.Visible = False

            EnterTxt.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Part-name mode is the one where RefineCmd is shown, because only that mode's results can be
    ''' refined.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False

            RefineCmd.Visible = True

            Picture1.Visible = False


            EnterTxt.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Resets the search controls for stock-number mode.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles StockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If

            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False

            Picture1.Visible = False

            RefineCmd.Visible = False


            EnterTxt.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Resets the search controls for supplier-name mode.
    ''' </summary>
    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SupplierNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""

            RefineCmd.Visible = False

            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False


            EnterTxt.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Resets the search controls for supplier-number mode.
    ''' </summary>
    Private Sub SupplierNumOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SupplierNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False

            RefineCmd.Visible = False

            Picture1.Visible = False

            EnterTxt.Focus()

        End If

    End Sub

    Private Sub UsageLocationOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles UsageLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False

            EnterTxt.Focus()

        End If

    End Sub

    ''' <summary>
    ''' This handler has no IsInitializing check, so it also runs while the form is initializing.
    ''' </summary>
    Private Sub BinLocationOpt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles BinLocationOpt.CheckedChanged
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If


            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst1.Visible = False
            SearchLst.Visible = False
            RefineCmd.Visible = False

            Picture1.Visible = False


            EnterTxt.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Narrows the part-name results held in SearchLst by the text in EnterTxt through
    ''' RefineInfoListBox. DoNotExecFlag is held during the rebinding so
    ''' SearchLst_SelectedIndexChanged does not read rows in the middle of it.
    ''' </summary>
    Private Sub RefineCmd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles RefineCmd.Click
        Dim MyInv As New InventoryInfo

        ' An empty list text means there is nothing to refine.
        If SearchLst.Text = "" Then Exit Sub

        GlobalS.DoNotExecFlag = True

        If PartNameOpt.Checked Then
            MyInv.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
            ' The selection handler reads SearchDs by list index, so it now holds the refined rows.
            SearchDs = New DataSet
            SearchDs.Tables.Add(CType(SearchLst.DataSource, DataTable))
        End If
        GlobalS.DoNotExecFlag = False

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets up the warehouse selector, upload rights and the starting search mode, in that order.
    ''' IsInitializing is cleared only after the first two steps.
    ''' </summary>
    Private Sub ResizeAndUploadPictureFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim MyInv As New InventoryInfo
        Dim MyCat As New CategoryInfo
        Dim MyForm As VB.MsgBoxResult
        Dim Ds As DataSet
        Dim I As Integer
        Dim Z As New WareHouseInfo

        If GlobalS.MultiWarehouseFlag = 1 Then
            Ds = Z.LoadWarehouseDataset
            ' Without any warehouse the form cannot search, so it closes the default instance and
            ' stops loading.
            If Ds.Tables("WarehouseNames").Rows.Count = 0 Then
                MyForm = VB.MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                DefInstance.Close()
                Exit Sub
            End If

            ' Suppresses selection handlers while the combo is bound and positioned.
            GlobalS.DoNotExecFlag = True

            WarehouseCmb.DataSource = Ds.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"

            For I = 1 To Ds.Tables("WarehouseNames").Rows.Count
                If Ds.Tables("WarehouseNames").Rows(I - 1)("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = I - 1
                End If
            Next I

            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True

            GlobalS.DoNotExecFlag = False


        Else
            WarehouseLbl.Visible = False
            WarehouseCmb.Visible = False
        End If

        GlobalS.DoNotExecFlag = False

        ' The upper-cased GlobalS.GlobalPassword is compared with GlobalS.SP. On a mismatch, the
        ' InvTakePicture value in row 0 of the rights table decides whether UploadCmd is enabled.
        If Not UCase(GlobalS.GlobalPassword) = GlobalS.SP Then
            UploadCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0)("InvTakePicture")
        Else
            UploadCmd.Enabled = True
        End If

        ' Cleared before the saved mode is checked below, so that option's CheckedChanged handler
        ' prepares the controls.
        DefInstance.IsInitializing = False

        ' Index 0 through 8 selects one of the nine modes. Any other value leaves the designer's
        ' default option in place.
        If GlobalS.CheckStockSearchIndex = 0 Then ManfNumOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 1 Then StockNumOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 2 Then PartNameOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 3 Then ManfNameOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 4 Then CategoryOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 5 Then UsageLocationOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 6 Then SupplierNumOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 7 Then SupplierNameOpt.Checked = True

        If GlobalS.CheckStockSearchIndex = 8 Then BinLocationOpt.Checked = True

    End Sub

    ''' <summary>
    ''' Runs before the typed character reaches EnterTxt, so the search text is the box's current
    ''' text with the character from this key press put in at the caret, in place of any selected
    ''' text. For example, text "AB", caret at the end and key "c" give the
    ''' pattern 'ABC%'. The character that lands in the box is upper-cased too.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress

        Dim keyascii As Short = Asc(eventArgs.KeyChar)
        Dim MyInv As New InventoryInfo
        Dim MyPurch As New PurchaseInfo
        Dim SearchText As String
        Dim DisplayNo As Integer
        Dim ViewI As New ViewImage


        Select Case keyascii
            ' Lower-case letters 97 to 122 become upper case by subtracting 32. For example, "c"
            ' (99) becomes "C" (67), and the changed KeyChar is what the box receives.
            Case 97 To 122
                keyascii = keyascii - 32
                eventArgs.KeyChar = Chr(keyascii)
            ' A quote (39), pipe (124) and the brackets (91, 93) are swallowed through Handled and
            ' never reach the box or the pattern.
            Case Is = 39
                keyascii = 32
                eventArgs.Handled = True
                Exit Sub
            Case Is = 124
                keyascii = 32
                eventArgs.Handled = True
                Exit Sub
            Case Is = 91
                keyascii = 32
                eventArgs.Handled = True
                Exit Sub
            Case Is = 93
                keyascii = 32
                eventArgs.Handled = True
                Exit Sub
        End Select

        ' Escape (27) is swallowed without searching.
        If keyascii = 27 Then
            Me.Cursor = Cursors.Default
            eventArgs.Handled = True
            Exit Sub
        End If

        ' Other control keys below 25, such as Backspace (8), let the edit through but run no
        ' search. Codes 25 to 31 continue on.
        If keyascii <> 13 And keyascii < 25 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' When GlobalS.SmartCMBFlag is False, the modes other than part name search only on Enter,
        ' using the box's text as a prefix. For example, "AB" gives "'AB%';". keyascii is then set
        ' to 32 so that the per-mode branches treat it as a printable key and query.
        If GlobalS.SmartCMBFlag = False Then
            If PartNameOpt.Checked = False Then

                If Not keyascii = 13 Then
                    Exit Sub
                End If

                SearchText = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
                keyascii = 32
                GoTo Search
            End If
        End If

        ' With GlobalS.SmartCMBFlag set, Enter does nothing outside part-name mode, because those
        ' modes search on every key.
        If keyascii = 13 And PartNameOpt.Checked = False Then

            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            keyascii = keyascii

        End If

        SearchText = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(keyascii)), "'", "''") & "%';"

        ' Enter in part-name mode searches for the text anywhere, so "AB" gives "'%AB%';" instead
        ' of a prefix pattern.
        If keyascii = 13 Then
            SearchText = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
        End If

Search:
        ' A new search drops any drill-down list, and SearchLst is shown again at the end.
        SearchLst1.Visible = False

        If GlobalS.NeedToClearFlag Then ClearForm()

        ' In manufacturer-part-number mode, a printable key queries by prefix. Codes 25 to 31 skip
        ' the query, and the picture step below uses the previous SearchDs.
        If ManfNumOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            If keyascii <> 13 And keyascii > 31 Then

                ' Removes the trailing ";" and appends the sort. For example, "'AB%';" becomes
                ' "'AB%' ORDER BY ManfPartNum;".
                SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
                SearchText = SearchText & " ORDER BY ManfPartNum;"

                SearchDs = MyInv.SearchInventory(SearchText, "ManfPartNum", WarehouseCmb.Text)
                DisplayNo = SearchDs.Tables("Inventory").Rows.Count

                If DisplayNo = 0 Then

                    ' Unbinding comes before Items.Clear, because the items of a bound list cannot
                    ' be cleared directly.
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                ' The flag stops SearchLst_SelectedIndexChanged from running while the new
                ' DataSource is attached.
                GlobalS.DoNotExecFlag = True
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                GlobalS.DoNotExecFlag = False

                If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0)("PartDescription")) Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0)("PartDescription")
                End If

            End If
            Me.Cursor = Cursors.Default

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                ' The trimmed stock number of the first match is kept in GlobalS.PictureFilename
                ' and used to show its picture.
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If

        ' Stock-number mode matches on StockNum and shows the manufacturer part number in the
        ' label.
        If StockNumOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            If keyascii <> 13 And keyascii > 31 Then

                SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
                SearchText = SearchText & " ORDER BY StockNum;"

                SearchDs = MyInv.SearchInventory(SearchText, "StockNum", WarehouseCmb.Text)
                DisplayNo = SearchDs.Tables("Inventory").Rows.Count

                If DisplayNo = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "StockNum"
                GlobalS.DoNotExecFlag = False

                If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0)("ManfPartNum")) Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0)("ManfPartNum")
                End If

            End If
            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If

        ' Part-name mode searches only on Enter. DataHasBeenRefined is reset so that the selection
        ' and double-click handlers treat SearchDs as unrefined search results.
        If PartNameOpt.Checked And keyascii = 13 Then
            Me.Cursor = Cursors.WaitCursor
            GlobalS.DataHasBeenRefined = False
            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY PartDescription;"
            SearchDs = MyInv.SearchInventory(SearchText, "PartDescription", WarehouseCmb.Text)
            DisplayNo = SearchDs.Tables("Inventory").Rows.Count
            If DisplayNo = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "PartDescription"
            GlobalS.DoNotExecFlag = False
            ' Selecting row 0 after the flag drops runs SearchLst_SelectedIndexChanged for the
            ' first match.
            SearchLst.SelectedIndex = 0

            If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0)("ManfPartNum")) Then
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(0)("ManfPartNum")
            End If
            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If
            ' Part-name mode shows the list here, because the final step below skips this mode.
            SearchLst.Visible = True

        End If

        ' Manufacturer-name results only fill the list. Detail and pictures come after a
        ' double-click, through SearchLst1.
        If ManfNameOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            If keyascii <> 13 And keyascii > 31 Then

                SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
                SearchText = SearchText & " ORDER BY ManfName;"

                SearchDs = MyInv.SearchInventory(SearchText, "ManfName", WarehouseCmb.Text)
                DisplayNo = SearchDs.Tables("Inventory").Rows.Count

                If DisplayNo = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "ManfName"
                GlobalS.DoNotExecFlag = False
            End If
            Me.Cursor = Cursors.Default
        End If

        ' Category mode fills the list and selects the first row, but shows no label or picture at
        ' this level.
        If CategoryOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            If keyascii <> 13 And keyascii > 31 Then

                SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
                SearchText = SearchText & " ORDER BY Category;"

                SearchDs = MyInv.SearchInventory(SearchText, "Category", WarehouseCmb.Text)
                DisplayNo = SearchDs.Tables("Inventory").Rows.Count

                If DisplayNo = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "Category"

                GlobalS.DoNotExecFlag = False

                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If
            Me.Cursor = Cursors.Default
        End If

        ' Usage-location mode has no printable-key test, so any key that reaches here runs the
        ' query.
        If UsageLocationOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor


            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY UsageLocation;"

            SearchDs = MyInv.SearchInventory(SearchText, "UsageLocation", WarehouseCmb.Text)
            DisplayNo = SearchDs.Tables("Inventory").Rows.Count

            If DisplayNo = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "UsageLocation"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0

            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If
        ' Supplier-number mode searches purchase data on VendorInternalPartNum, with no warehouse
        ' filter, and reads the "Purchase" table.
        If SupplierNumOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor


            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY VendorInternalPartNum;"
            SearchDs = MyPurch.SearchPurchaseInventory(SearchText, "VendorInternalPartNum")
            DisplayNo = SearchDs.Tables("Purchase").Rows.Count

            If DisplayNo = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "VendorInternalPartNum"
            GlobalS.DoNotExecFlag = False

            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0

            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0)("StockNum"))
                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If
        ' Supplier-name mode fills the list from purchase data and shows no picture until a row is
        ' drilled into.
        If SupplierNameOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor


            SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
            SearchText = SearchText & " ORDER BY SupplierName;"
            SearchDs = MyPurch.SearchPurchaseInventory(SearchText, "SupplierName")
            DisplayNo = SearchDs.Tables("Purchase").Rows.Count

            If DisplayNo = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "SupplierName"

            GlobalS.DoNotExecFlag = False

            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0

            Me.Cursor = Cursors.Default
        End If

        ' Bin-location mode uses the NoDistinct search, so each matching inventory row gets its
        ' own list entry that the selection handler can index.
        If BinLocationOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            If keyascii <> 13 And keyascii > 31 Then
                SearchText = Mid(SearchText, 1, Len(SearchText) - 1)
                SearchText = SearchText & " ORDER BY BinLocation;"

                SearchDs = MyInv.SearchInventoryNoDistinct(SearchText, "BinLocation", WarehouseCmb.Text)
                DisplayNo = SearchDs.Tables("Inventory").Rows.Count
                If DisplayNo = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True


                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "BinLocation"

                GlobalS.DoNotExecFlag = False

                SearchLst.SelectedIndex = 0

                If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0)("ManfPartNum")) Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0)("ManfPartNum")
                End If

            End If
            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If
        ' Part-name mode is excluded here because it shows the list only after an Enter search.
        If Not PartNameOpt.Checked Then SearchLst.Visible = True
dd:
        If keyascii = 0 Then eventArgs.Handled = True

    End Sub

    ''' <summary>
    ''' Shows the description and picture for the highlighted SearchLst row by reading SearchDs at
    ''' the same index. The four drill-down modes do nothing here beyond clearing, because their
    ''' detail comes from SearchLst1.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub

        If GlobalS.DoNotExecFlag Then Exit Sub
        Dim ViewI As New ViewImage

        If GlobalS.NeedToClearFlag Then
            ClearForm()
        End If

        NameLbl.Visible = False

        ' -1 appears while the list is unbound or has no selection.
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        If ManfNumOpt.Checked Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub

            If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("StockNum"))
                    ViewI.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If

        End If

        If SupplierNumOpt.Checked Then
            If SearchDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub

            If Not GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)("PartDescription")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then

                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)("StockNum"))

                    ViewI.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If

        End If

        ' For unrefined part-name results, both this block and the PartNameOpt block below run.
        ' This one sets the label to ManfPartNum, the next overwrites it with PartDescription, and
        ' the picture is looked up twice.
        If StockNumOpt.Checked Or (PartNameOpt.Checked And Not GlobalS.DataHasBeenRefined) Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub

            If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then

                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("StockNum"))
                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' After a refine, SearchDs is the refined table built in RefineCmd_Click, so the index
        ' still matches the list.
        If PartNameOpt.Checked Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("StockNum"))
                    ViewI.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If

        End If
        ' Bin-location rows show the manufacturer part number in the label, since the list itself
        ' displays BinLocation.
        If BinLocationOpt.Checked Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If Not GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("StockNum"))

                ViewI.FindImage(Picture1, GlobalS.PictureFilename)

            End If

        End If
        On Error GoTo 0
        Exit Sub
        On Error Resume Next

    End Sub

    ''' <summary>
    ''' Shows the description and picture for the highlighted drill-down row by reading SearchDs_4
    ''' at SearchLst1.SelectedIndex. Supplier-name mode reads the "Purchase" table, and the other
    ''' drill-down modes read "Inventory".
    ''' </summary>
    Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchLst1.SelectedIndexChanged

        If DefInstance.IsInitializing Then Exit Sub

        If GlobalS.DoNotExecFlag Then Exit Sub
        Dim ViewI As New ViewImage

        ' After a stock number was displayed, a new selection hides it and returns focus to the
        ' drill-down list.
        If GlobalS.NeedToClearFlag Then
            ClearForm()
            SearchLst.Visible = False
            SearchLst1.Visible = True

            SearchLst1.Focus()
        End If

        NameLbl.Visible = True

        If SupplierNameOpt.Checked Then

            If Not GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                ' The stock number is used as stored here, without the Trim that
                ' SearchLst_SelectedIndexChanged applies.
                GlobalS.PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("StockNum")

                ViewI.FindImage(Picture1, GlobalS.PictureFilename)
            End If

            Exit Sub
        End If

        If Not GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("PartDescription")) Then
            NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("PartDescription")
        Else
            NameLbl.Text = ""
        End If

        If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
            GlobalS.PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("StockNum")
            ViewI.FindImage(Picture1, GlobalS.PictureFilename)
        End If

    End Sub

    ''' <summary>
    ''' Resolves a drill-down row. SearchLst1 displays ManfPartNum, so its text is looked up as
    ''' "Manf Part #", and DisplayStockScreen then enables uploading for that item.
    ''' </summary>
    Private Sub SearchLst1_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchLst1.DoubleClick

        Dim MyInv As New InventoryInfo

        Me.Cursor = Cursors.WaitCursor

        If ManfNameOpt.Checked Or CategoryOpt.Checked Or UsageLocationOpt.Checked Or SupplierNameOpt.Checked Then

            PoNumLst.DisplayMember = "PONum"

            Call DisplayStockScreen(MyInv.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))

        End If

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub ResizeAndUploadPictureFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' After disposal, the next DefInstance read creates a fresh form, because the getter
        ' checks IsDisposed.
        Me.Dispose()

    End Sub

    Private Sub ResizeAndUploadPictureFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Help requests open the form's help page through GlobalS.gotoweb.
        Call GlobalS.gotoweb("http://help.example/HtmlHelpFiles/Resize-and-Upload-Image.htm")
    End Sub

    ''' <summary>
    ''' The fixed-size options hide the custom width and height inputs, acting only when checked.
    ''' </summary>
    Private Sub Resize320x240Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Resize320x240Opt.CheckedChanged
        If Resize320x240Opt.Checked Then
            WidthLbl.Visible = False
            WidthTxt.Visible = False
            HeightLbl.Visible = False
            HeightTxt.Visible = False

        End If
    End Sub

    Private Sub Resize425x550Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Resize425x550Opt.CheckedChanged
        If Resize425x550Opt.Checked Then
            WidthLbl.Visible = False
            WidthTxt.Visible = False
            HeightLbl.Visible = False
            HeightTxt.Visible = False

        End If
    End Sub

    Private Sub Resize640x480Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Resize640x480Opt.CheckedChanged
        If Resize640x480Opt.Checked Then
            WidthLbl.Visible = False
            WidthTxt.Visible = False
            HeightLbl.Visible = False
            HeightTxt.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Custom size shows the width and height boxes that UploadCmd_Click validates and Reduce
    ''' reads.
    ''' </summary>
    Private Sub UserDefineOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserDefineOpt.CheckedChanged
        If UserDefineOpt.Checked Then
            WidthLbl.Visible = True
            WidthTxt.Visible = True
            HeightLbl.Visible = True
            HeightTxt.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the size choices only when resizing is on. UploadCmd_Click reads this box to choose
    ''' between re-encoding and a plain copy.
    ''' </summary>
    Private Sub ResizeChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeChk.CheckedChanged
        If ResizeChk.Checked Then
            ResizeFrame.Visible = True
        Else
            ResizeFrame.Visible = False
        End If
    End Sub
End Class
