' Collects serial numbers for received assembly units, either typed one at a time or generated as
' a consecutive run, and saves each one against the current stock number with a lot number and
' optional comment and drawing file. The list box SerialLst and the DataTable
' SerialNumberDataTable are kept in step: item N in the list matches row N in the table. The list
' holds the serial text, and the row holds that unit's comment and drawing details. Load must run
' first to create the table and set the required quantity. SaveAndClose then walks both
' collections by the same index to write each unit.
Option Strict Off
Option Explicit On

Friend Class SerialAssyNumbersFrm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Built in Load by CreateBlankDT. Each row pairs by position with a SerialLst item and holds
	''' AutoNumber, Comment, DrawingPath, FileType and DrawingNumber.
	''' </summary>
	Dim SerialNumberDataTable As DataTable
	''' <summary>
	''' Count of serials entered by hand, shown in NumberEnteredLbl and compared with the required
	''' quantity to enable saving.
	''' </summary>
	Dim NumberEntered As Integer
	''' <summary>
	''' Stays True until Load finishes, so the check-box handler ignores state changes made while
	''' the form is being built.
	''' </summary>
	Dim m_IsInitializing As Boolean = True
	
    ''' <summary>
    ''' Used once in Load to fill Image1 with the picture for the stock number.
    ''' </summary>
    Dim Image As New VIC.ViewImage
	
	''' <summary>
	''' The first instance registers itself as the shared default instance in two cases: when
	''' DefInstance is creating it, or when this form's type declares the program entry point. Any
	''' error from that reflection check is ignored.
	''' </summary>
	Public Sub New()
		MyBase.New()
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
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
#Region "Upgrade Support "
	''' <summary>
	''' Backing store for DefInstance, which lazily creates a new form when it is empty or when the
	''' previous form was disposed on close.
	''' </summary>
	Private Shared m_vb6FormDefInstance As SerialAssyNumbersFrm
	''' <summary>
	''' Lets the constructor tell that DefInstance, and not other code, is creating the form.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As SerialAssyNumbersFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SerialAssyNumbersFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As SerialAssyNumbersFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	''' <summary>
	''' Read through DefInstance by the check-box handler and cleared through DefInstance at the end
	''' of Load.
	''' </summary>
	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set(ByVal Value As Boolean)
			m_IsInitializing = Value
		End Set
	End Property
	
    ''' <summary>
    ''' Replaces every entry with a consecutive run. For example, start 100 with 3 required gives
    ''' 100, 101 and 102, with table rows whose AutoNumber is 0, 1 and 2.
    ''' </summary>
    Private Sub AutoSerializeChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AutoSerializeChk.CheckStateChanged
		
		If DefInstance.IsInitializing Then Exit Sub
		
		Dim I As Integer
		Try 
			' Deletes from the last row to the first so that index shifts cannot skip rows. Any
			' exception is swallowed so the rebuild still goes ahead.
			For I = SerialNumberDataTable.Rows.Count - 1 To 0 Step -1
				SerialNumberDataTable.Rows.Item(I).Delete()
			Next I
		Catch ex As System.Exception
		End Try 
		
		Dim StartNumber As String
		StartNumber = InputBox("Enter Start Serial Number", "Information Required", 1)
		' Any non-numeric reply, including an empty one from Cancel, falls back to starting at 1.
		If IsNumeric(StartNumber) = False Then StartNumber = CStr(1)
		
		Dim StartNumberInt As Integer
		Dim NewRow As DataRow
		Dim Rows As DataRowCollection
		
		SerialLst.Items.Clear()
		StartNumberInt = CType(StartNumber, Integer)
		Rows = SerialNumberDataTable.Rows
		
		For I = 1 To CInt(NumberRequiredLbl.Text) 
			SerialLst.Items.Add(CStr(StartNumberInt))
			
			NewRow = SerialNumberDataTable.NewRow()
			' AutoNumber is zero-based, matching the list index of the serial added on the same
			' pass.
			NewRow.Item("AutoNumber") = I - 1
			Rows.Add(NewRow)
			
			StartNumberInt = StartNumberInt + 1
		Next I
		
		' A generated run always equals the required count, so saving is enabled at once.
		NumberEnteredLbl.Text = NumberRequiredLbl.Text
		SaveAndClose.Enabled = True
		
	End Sub
	
	
	''' <summary>
	''' Sets the shared CancelFlag so the caller can tell the dialog was abandoned, then closes
	''' without saving.
	''' </summary>
	Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
		CancelFlag = True
		Me.Close()
	End Sub
	
	
	
    ''' <summary>
    ''' Enter adds the typed text as a new serial with a matching blank table row. It is rejected if
    ''' FindString locates a list item that begins with that text, a match that ignores case.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim MyAns As MsgBoxResult
            If SerialLst.FindString(EnterTxt.Text) > -1 Then
                MyAns = MsgBox("This is a Duplicate Serial Number", MsgBoxStyle.Critical, "Please Change")
                Exit Sub
            End If

            ' Stored in upper case, while the duplicate test above used the text as typed.
            SerialLst.Items.Add(UCase(EnterTxt.Text))

            Dim AddSerial As DataRow
            Dim Rows As DataRowCollection
            Rows = SerialNumberDataTable.Rows

            AddSerial = SerialNumberDataTable.NewRow()
            ' The current count before incrementing serves as the row's AutoNumber, so
            ' hand-entered rows are numbered 0, 1, 2 and so on.
            AddSerial.Item("AutoNumber") = NumberEntered
            Rows.Add(AddSerial)

            NumberEntered = NumberEntered + 1
            NumberEnteredLbl.Text = CStr(NumberEntered)
            ' Save becomes available once the entered count reaches the required quantity.
            If NumberEntered >= CInt(NumberRequiredLbl.Text) Then SaveAndClose.Enabled = True

            EnterTxt.Text = ""
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
	

    Private Sub SerialAssyNumbersFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        EnterTxt.Focus()
    End Sub
	
    ''' <summary>
    ''' Shows the assembly number and description, loads its image, sets the target quantity, and
    ''' creates the empty serial table. It ends by clearing IsInitializing so the auto-serialize
    ''' check box becomes active.
    ''' </summary>
    Private Sub SerialAssyNumbersFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Inventory As New VIC.InventoryInfo
        Dim InventoryDS As DataSet
        Dim SerialNumberInfo As New VIC.SerialNumberInfo

        AssemblyNumberLbl.Text = GlobalStockNumber

        InventoryDS = Inventory.GetInventoryStockNumInfo(GlobalStockNumber)
        ' The description is shown only when the lookup returns a row and its PartDescription is
        ' not null.
        If InventoryDS.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(InventoryDS.Tables("Inventory").Rows.Item(0).Item("PartDescription")) = False Then
                AssemblyNameLbl.Text = Trim(CStr(InventoryDS.Tables("Inventory").Rows.Item(0).Item("PartDescription")))
            End If
        End If

        Image.FindImage(Image1, GlobalStockNumber)

        NumberRequiredLbl.Text = CStr(GlobalTotalQtyToRecieve)

        NumberEntered = 0
        SerialNumberDataTable = SerialNumberInfo.CreateBlankDT()

        OpenFileDialog1.Filter = "Bitmap Files (*.BMP)|*.bmp|Jpeg Files (*.JPG)|*.jpg|Orcad Files (*.MAX)|*.Max|Orcad Files (*.DSN)|*.dsn|AutoCad Files (*.DWG)|*.dwg|AutoCad Files (*.DXF)|*.Dxf|Adobe Files (*.PDF)|*.pdf|Word Doc Files (*.DOC)|*.doc|Excel Files (*.XLS)|*.xls"
        ' Index 7 is the PDF entry, so that filter is pre-selected. AddDrawingCmd_Click maps the
        ' chosen index back to a file type.
        OpenFileDialog1.FilterIndex = 7
        OpenFileDialog1.RestoreDirectory = False
        OpenFileDialog1.Multiselect = False
        DefInstance.IsInitializing = False
    End Sub
	
	
    ''' <summary>
    ''' Removes the selected serial and its table row at the same index, keeping the list and table
    ''' aligned. Removal happens only after a Yes answer.
    ''' </summary>
    Private Sub RemoveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveCmd.Click
        If SerialLst.Items.Count < 1 Then Exit Sub
        If SerialLst.SelectedItems.Count < 1 Then Exit Sub
        If SerialLst.SelectedIndex = -1 Then Exit Sub

        Dim MyAns As MsgBoxResult

        MyAns = MsgBox("Ok to Remove this Serial Number", MsgBoxStyle.YesNo, "Serial # " & SerialLst.Text)

        If MyAns = MsgBoxResult.Yes Then
            SerialNumberDataTable.Rows(SerialLst.SelectedIndex).Delete()
            SerialLst.Items.RemoveAt(SerialLst.SelectedIndex)
            NumberEntered = NumberEntered - 1
            NumberEnteredLbl.Text = CStr(NumberEntered)
            If NumberEntered >= CInt(NumberRequiredLbl.Text) Then SaveAndClose.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Before writing anything, checks that the list count equals the required quantity exactly and
    ''' that a lot number is entered. It then saves each serial in turn, updating the progress bar,
    ''' and passes the colon-joined serial list back to WorkOrderForm.
    ''' </summary>
    Private Sub SaveAndClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveAndClose.Click

        Dim SerialNumberInfo As New VIC.SerialNumberInfo
        Dim Comment As String
        Dim DrawingName As String
        Dim DrawingPath As String
        Dim FileType As String

        If SerialLst.Items.Count > CInt(NumberRequiredLbl.Text) Then
            Dim Msg As String = "There are More Serial Numbers Entered than are Required" & Chr(13)
            Msg = Msg & "Please Remove " & CStr(SerialLst.Items.Count - CInt(NumberRequiredLbl.Text))
            Dim MyAns As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.Critical, "Incorrect Number of Serial Numbers")
            Exit Sub
        End If

        If SerialLst.Items.Count < CInt(NumberRequiredLbl.Text) Then
            Dim MyAns As MsgBoxResult = MsgBox("Please Select " & CInt(NumberRequiredLbl.Text) & " Serial #(s)", MsgBoxStyle.Information, "Incorrect Qty Selected")
            Exit Sub
        End If

        If Len(Trim(LotNumTxt.Text)) = 0 Then
            Dim MyAns As MsgBoxResult = MsgBox("Please Enter a Lot Number", MsgBoxStyle.Critical, "Information Required")
            LotNumTxt.Focus()
            Exit Sub
        End If

        Dim ItemSerialNumer As String
        Dim ItemSerialNumerList As String
        Dim WorkOrderNumber As String

        ' Save is disabled during the loop so a second click cannot start another pass.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        SaveAndClose.Enabled = False

        ProgressBar1.Maximum = SerialLst.Items.Count
        ProgressBar1.Visible = True

        Dim I As Integer
        For I = 1 To SerialLst.Items.Count
            ProgressBar1.Value = I
            ' Only non-blank entries go into the joined list, so the entries A, blank and C give
            ' "A:C".
            If Len(Trim(CType(SerialLst.Items.Item(I - 1), String))) > 0 Then
                ItemSerialNumer = CType(SerialLst.Items.Item(I - 1), String)
                If Len(Trim(ItemSerialNumerList)) = 0 Then
                    ItemSerialNumerList = ItemSerialNumer
                Else
                    ItemSerialNumerList = ItemSerialNumerList & ":" & ItemSerialNumer
                End If
            Else
                ' A blank entry is still saved, but under this placeholder serial.
                ItemSerialNumer = "UnKnown"
            End If

            If Len(Trim(GlobalWorkOrderNum)) = 0 Then
                WorkOrderNumber = "Assembly"
            Else
                ' Without a work order number, "Assembly" is recorded. Otherwise only its first 20
                ' characters are kept.
                WorkOrderNumber = Mid(GlobalWorkOrderNum, 1, 20)
            End If

            ' The assembly number is passed for both of the first two arguments, and the quantity
            ' is fixed at 1 per serial.
            SerialNumberInfo.LoadSerialNumberTable(AssemblyNumberLbl.Text, AssemblyNumberLbl.Text, WorkOrderNumber, 1, LotNumTxt.Text, ItemSerialNumer)

            ' The extra update runs only when this row has a Comment or a DrawingPath. Null fields
            ' are sent as empty strings.
            If CheckNull(SerialNumberDataTable.Rows.Item(I - 1).Item("Comment")) = False Or CheckNull(SerialNumberDataTable.Rows.Item(I - 1).Item("DrawingPath")) = False Then

                If CheckNull(SerialNumberDataTable.Rows.Item(I - 1).Item("Comment")) = False Then
                    Comment = CStr(SerialNumberDataTable.Rows.Item(I - 1).Item("Comment"))
                Else
                    Comment = ""
                End If
                If CheckNull(SerialNumberDataTable.Rows.Item(I - 1).Item("DrawingPath")) = False Then
                    DrawingPath = CStr(SerialNumberDataTable.Rows.Item(I - 1).Item("DrawingPath"))
                Else
                    DrawingPath = ""
                End If
                If CheckNull(SerialNumberDataTable.Rows.Item(I - 1).Item("FileType")) = False Then
                    FileType = CStr(SerialNumberDataTable.Rows.Item(I - 1).Item("FileType"))
                Else
                    FileType = ""
                End If
                If CheckNull(SerialNumberDataTable.Rows.Item(I - 1).Item("DrawingNumber")) = False Then
                    DrawingName = CStr(SerialNumberDataTable.Rows.Item(I - 1).Item("DrawingNumber"))
                Else
                    DrawingName = ""
                End If

                SerialNumberInfo.EditSerialNumberComment_Drawing(AssemblyNumberLbl.Text, ItemSerialNumer, Comment, DrawingPath, FileType, DrawingName)

            End If

        Next I

        ' Hands the joined serials to the work order form before this form closes.
        WorkOrderForm.SerialNumbersTransferedRtxt.Text = ItemSerialNumerList

        SaveAndClose.Enabled = True
        ProgressBar1.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Me.Close()

    End Sub

    ''' <summary>
    ''' Disposing on close makes DefInstance build a fresh form next time, because it checks
    ''' IsDisposed.
    ''' </summary>
    Private Sub SerialAssyNumbersFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' F1 help opens a fixed help page through gotoweb.
    ''' </summary>
    Private Sub SerialAssyNumbersFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.help-site.example/HtmlHelpFiles/Inventory-Bill-of-Materials-Serial-Numbers.htm")
    End Sub

    ''' <summary>
    ''' Shows the comment and drawing for the row at the same index as the selected serial.
    ''' </summary>
    Private Sub SerialLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialLst.SelectedIndexChanged
        If SerialLst.SelectedIndex = -1 Then Exit Sub

        If CheckNull(SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("Comment")) = False Then
            CommentsRTxt.Text = CStr(SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("Comment"))
        Else
            CommentsRTxt.Text = ""
        End If

        ' The drawing label is filled only when both the directory and the file name are present.
        ' It shows the two joined together.
        If CheckNull(SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingPath")) = False And CheckNull(SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingNumber")) = False Then
            DrawingPathLbl.Text = SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingPath") + SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingNumber")
        Else
            DrawingPathLbl.Text = ""
        End If

    End Sub


    ''' <summary>
    ''' The button caption acts as the mode flag. "Add Comment" unlocks the comment box, and "Done"
    ''' writes the text to the selected row.
    ''' </summary>
    Private Sub CommentCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentCmd.Click
        If SerialLst.SelectedIndex = -1 Then Exit Sub
        If CommentCmd.Text = "Add Comment" Then
            CommentCmd.Text = "Done"
            CommentsRTxt.ReadOnly = False
            CommentsRTxt.BackColor = Color.LightYellow
            AddDrawingCmd.Enabled = False
            RemoveCmd.Enabled = False
            AutoSerializeChk.Enabled = False
            SaveAndClose.Enabled = False
            ' The list and the other actions are locked while editing, so the selection cannot
            ' change and the comment is saved to the row that was selected when editing started.
            SerialLst.Enabled = False
            CommentsRTxt.Focus()
        ElseIf CommentCmd.Text = "Done" Then
            CommentCmd.Text = "Add Comment"
            CommentsRTxt.ReadOnly = True
            CommentsRTxt.BackColor = SystemColors.Window
            AddDrawingCmd.Enabled = True
            RemoveCmd.Enabled = True
            AutoSerializeChk.Enabled = True
            SerialLst.Enabled = True
            ' Save is re-enabled only when the entered count label exactly matches the required
            ' count.
            If NumberEnteredLbl.Text = NumberRequiredLbl.Text Then
                SaveAndClose.Enabled = True
            End If

            SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).BeginEdit()
            SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("Comment") = CommentsRTxt.Text
            SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).EndEdit()

        End If
    End Sub

    ''' <summary>
    ''' Attaches one chosen file to the selected serial's row, storing its directory, its file name
    ''' and a type code taken from the chosen filter.
    ''' </summary>
    Private Sub AddDrawingCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDrawingCmd.Click
        If SerialLst.SelectedIndex = -1 Then Exit Sub
        Me.Refresh()

        Dim filepath As String
        Dim filename As String
        Dim FileDirectory As String
        Dim FileType As String

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            filepath = OpenFileDialog1.FileName
            If Not filepath Is Nothing Then
                ' The type comes from the filter index, not the file's extension. An index outside
                ' 1 to 9 leaves FileType as Nothing.
                Select Case OpenFileDialog1.FilterIndex
                    Case 1
                        FileType = "BMP"
                    Case 2
                        FileType = "JPG"
                    Case 3
                        FileType = "MAX"
                    Case 4
                        FileType = "DSN"
                    Case 5
                        FileType = "DWG"
                    Case 6
                        FileType = "DXF"
                    Case 7
                        FileType = "PDF"
                    Case 8
                        FileType = "DOC"
                    Case 9
                        FileType = "XLS"
                    Case Else
                End Select

                Dim DocumentType As Integer = 0
                ' The path is split so the directory goes in DrawingPath and the file name in
                ' DrawingNumber.
                filename = System.IO.Path.GetFileName(filepath)
                FileDirectory = System.IO.Path.GetDirectoryName(filepath)

                SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).BeginEdit()
                SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingPath") = FileDirectory
                SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("FileType") = FileType
                SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingNumber") = filename
                SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).EndEdit()

                ' The label is refreshed at once, using the same rule as the selection handler.
                If CheckNull(SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingPath")) = False And CheckNull(SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingNumber")) = False Then
                    DrawingPathLbl.Text = SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingPath") + SerialNumberDataTable.Rows.Item(SerialLst.SelectedIndex).Item("DrawingNumber")
                Else
                    DrawingPathLbl.Text = ""
                End If

            End If
        End If
    End Sub

End Class
