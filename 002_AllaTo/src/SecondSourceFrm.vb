' Shows and maintains the alternate supplier sources for one stock item, whose stock number and
' manufacturer part number come from globals set elsewhere. Display1stSecondSource loads the rows
' into SecondSourceDs and fills SearchLst in row order. The selection handler and the edit and
' delete handlers then use SearchLst.SelectedIndex directly as a row index into that table. The
' Add and Edit buttons each toggle between an entry mode and a commit mode by checking their own
' caption, and they disable each other while active. Every commit passes CheckForAllGoodData
' before calling VIC.SecondSourceInfo, then reloads the list.
Imports Microsoft.VisualBasic.Compatibility

Friend Class SecondSourceFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The shared default instance returned by DefInstance; Load and the selection handler read the
	''' IsInitializing flag through it rather than through Me.
	''' </summary>
	Private Shared m_vb6FormDefInstance As SecondSourceFrm
	''' <summary>
	''' Set only while the DefInstance getter is constructing, so the constructor knows to register
	''' itself as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' The source rows currently shown; the positions of SearchLst items match row positions in its
	''' "SecondSource" table.
	''' </summary>
	Dim SecondSourceDs As DataSet
	''' <summary>
	''' Starts True in the constructor and is cleared at the end of Load, which keeps
	''' SearchLst_SelectedIndexChanged from running while the list is first filled.
	''' </summary>
	Private m_IsInitializing As Boolean

	Public Sub New()
		MyBase.New()
		m_IsInitializing = True
		' A form only becomes the default instance if none is registered yet, either because
		' DefInstance is creating it or because its type declares the program entry point.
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
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As SecondSourceFrm
		Get
			' A form closed by the user is disposed in its Closed handler, so a disposed default
			' instance is replaced with a fresh one instead of being returned.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SecondSourceFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As SecondSourceFrm)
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
	''' The checks run in a fixed order: supplier, then part number, then unit cost. The first
	''' failure shows a message, moves focus to that field and returns False. Because unit cost is
	''' confirmed numeric here, the callers' CSng conversion runs only on text that IsNumeric
	''' accepted.
	''' </summary>
	Function CheckForAllGoodData() As Boolean
		
		
		Dim MsgResponse As MsgBoxResult
		If Len(Trim(SupplierNameCmb.Text)) = 0 Then
			MsgResponse = MsgBox("Please Select a Supplier", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			' The combo is re-enabled here because the supplier field must be editable for the
			' user to correct it.
			SupplierNameCmb.Enabled = True
			SupplierNameCmb.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If
		
		
		If Len(Trim(SupplierPartNum.Text)) = 0 Then
			MsgResponse = MsgBox("Please Select a PartNum", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			SupplierPartNum.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If
		
		
		If IsNumeric(UnitCostTxt.Text) = False Then
			MsgResponse = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			UnitCostTxt.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If
		CheckForAllGoodData = True
	End Function
	
	
	''' <summary>
	''' Reloads every source for GlobalStockSearchNum and shows the first row in the detail fields.
	''' With zero rows it returns after clearing the list and the part number, leaving the cost and
	''' comments fields as they were.
	''' </summary>
	Public Sub Display1stSecondSource()
		Dim MaxRecords As Integer
		Dim index As Integer
		Dim vc2 As New VIC.SecondSourceInfo
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		StockNumLbl.Text = GlobalStockSearchNum
		ManfPartNumLbl.Text = GlobalManfPartSearchNum
		SecondSourceDs = vc2.GetSingleSourceStockNumInfo(GlobalStockSearchNum)
		SearchLst.Items.Clear()
		
		SupplierPartNum.Text = ""
		' For example, with three rows the loop below adds three list items at positions 0 to 2,
		' and row 0 is the one shown.
		MaxRecords = SecondSourceDs.Tables("SecondSource").Rows.Count
		If MaxRecords = 0 Then
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		Dim tempForEndVar As Integer
		index = 1
		tempForEndVar = SecondSourceDs.Tables("SecondSource").Rows.Count
		' SearchLst.SelectedIndex is later used directly as a row index into SecondSource, so list
		' position must match row position. A row with a null SupplierName gets an empty list entry.
		Do While index <= tempForEndVar
			
			If CheckNull(SecondSourceDs.Tables("SecondSource").Rows(index - 1)("SupplierName")) = False Then
				SearchLst.Items.Add(SecondSourceDs.Tables("SecondSource").Rows(index - 1)("SupplierName"))
			Else
				SearchLst.Items.Add("")
			End If
			
			index = index + 1
		Loop 
		
		' During Load the selection handler ignores this change because IsInitializing is still
		' True, so row 0 is copied into the fields explicitly below.
		SearchLst.SelectedIndex = 0
		
		
		If CheckNull(SecondSourceDs.Tables("SecondSource").Rows(0)("VendorInternalPartNum")) = False Then
			SupplierPartNum.Text = SecondSourceDs.Tables("SecondSource").Rows(0)("VendorInternalPartNum")
		Else
			SupplierPartNum.Text = ""
		End If
		
		If CheckNull(SecondSourceDs.Tables("SecondSource").Rows(0)("SupplierName")) = False Then
			SupplierNameCmb.Text = SecondSourceDs.Tables("SecondSource").Rows(0)("SupplierName")
		End If
		
		' Only 2, 3 and 4 decimal places are handled; any other value leaves UnitCostTxt
		' unchanged. For example, a cost of 12.5 with 3 places shows as "12.500", and 0.5 with 2
		' places shows as "0.50" because of the 0 before the point.
		If UnitCostDecimalPlaces = 2 Then
			UnitCostTxt.Text = VB6.Format(SecondSourceDs.Tables("SecondSource").Rows(0)("UnitCost"), "########0.00")
		End If
		If UnitCostDecimalPlaces = 3 Then
			UnitCostTxt.Text = VB6.Format(SecondSourceDs.Tables("SecondSource").Rows(0)("UnitCost"), "########0.000")
		End If
		If UnitCostDecimalPlaces = 4 Then
			UnitCostTxt.Text = VB6.Format(SecondSourceDs.Tables("SecondSource").Rows(0)("UnitCost"), "########0.0000")
		End If
		If CheckNull(SecondSourceDs.Tables("SecondSource").Rows(0)("Comments")) = False Then
			CommentsRTxt.Text = VB6.Format(SecondSourceDs.Tables("SecondSource").Rows(0)("Comments"), "")
		Else
			CommentsRTxt.Text = ""
		End If
		
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	
	''' <summary>
	''' The button caption holds the mode. "Add" clears and unlocks the entry fields and hides the
	''' list. "Done" validates the fields, inserts the source and then restores the read-only view.
	''' </summary>
	Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
		Dim vc2 As New VIC.SecondSourceInfo
		If AddCmd.Text = "Add" Then
			AddCmd.Text = "Done"
			EditCmd.Enabled = False
			DelCmd.Enabled = False
			SearchLst.Visible = False
			SupplierPartNum.Text = ""
			SupplierPartNum.ReadOnly = False
			SupplierPartNum.BackColor = System.Drawing.Color.PaleGoldenrod
			UnitCostTxt.ReadOnly = False
			UnitCostTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			CommentsRTxt.ReadOnly = False
			CommentsRTxt.BackColor = System.Drawing.Color.LightYellow
			SupplierNameCmb.Visible = True
			SupplierNameCmb.BackColor = System.Drawing.Color.PaleGoldenrod
			AddNewVendorCmd.Visible = True
			' The cost field is pre-filled with a zero that has the configured number of decimals,
			' so it passes the numeric check unless the user changes it.
			If UnitCostDecimalPlaces = 2 Then
				UnitCostTxt.Text = "0.00"
			End If
			If UnitCostDecimalPlaces = 3 Then
				UnitCostTxt.Text = "0.000"
			End If
			If UnitCostDecimalPlaces = 4 Then
				UnitCostTxt.Text = "0.0000"
			End If
			CommentsRTxt.Text = ""
			SupplierPartNum.Focus()
			Exit Sub
		End If
		
		If AddCmd.Text = "Done" Then
			If CheckForAllGoodData() = False Then Exit Sub
			vc2.AddNewSource(StockNumLbl.Text, ManfPartNumLbl.Text, SupplierNameCmb.Text, SupplierPartNum.Text, CSng(UnitCostTxt.Text), CommentsRTxt.Text)
			AddCmd.Text = "Add"
			SearchLst.Visible = True
			EditCmd.Enabled = True
			DelCmd.Enabled = True
			
			SupplierPartNum.ReadOnly = True
			SupplierPartNum.BackColor = System.Drawing.SystemColors.Window
			UnitCostTxt.ReadOnly = True
			UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
			CommentsRTxt.ReadOnly = True
			CommentsRTxt.BackColor = System.Drawing.SystemColors.Window
			SupplierNameCmb.Visible = False
			SupplierNameCmb.BackColor = System.Drawing.SystemColors.Window
			AddNewVendorCmd.Visible = False
			' Reloads from the database so the new source appears in the list and the first row is
			' shown again.
			Display1stSecondSource()
		End If
	End Sub
	
	''' <summary>
	''' Opens the supplier form so a vendor can be added, then rebuilds the supplier combo from
	''' GetAllVendorInfo, skipping rows with a null name. The method returns without doing anything
	''' if the matching scan screen is already open.
	''' </summary>
	Private Sub AddNewVendorCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewVendorCmd.Click
		Dim index As Integer
		Dim f As New SupplierFrm
		Dim vc2 As New VIC.VendorInfo
		Dim ds As DataSet
		If ProgramType = "Inventory" Or ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP" Then
			If FindIfWindowOpen("Supplier Scan Screen") = True Then
				Exit Sub
			End If
		End If
		If DonationModeFlag = 1 Then
			If FindIfWindowOpen("Donor Scan Screen") = True Then
				Exit Sub
			End If
		End If
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' If the first Show fails, a new SupplierFrm is created and shown in its place.
		Try
			f.Show()
		Catch MyError As Exception
			f = New SupplierFrm
			f.Show()
		End Try
		Try
			f = Nothing
		Catch MyError As Exception
		End Try
		Cursor = System.Windows.Forms.Cursors.Default
		SupplierNameCmb.Items.Clear()
		ds = vc2.GetAllVendorInfo()
		Dim tempForEndVar As Integer = ds.Tables("Supplier").Rows.Count
		index = 1
		Do While index <= tempForEndVar
			If CheckNull(ds.Tables("Supplier").Rows(index - 1)("SupplierName")) = False Then
				SupplierNameCmb.Items.Add(ds.Tables("Supplier").Rows(index - 1)("SupplierName"))
			End If
			index = index + 1
		Loop
	End Sub

	''' <summary>
	''' Deletes the source at the selected list position after the user confirms, then reloads the
	''' list.
	''' </summary>
	Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
		Dim MsgResponse As MsgBoxResult
		Dim vc2 As New VIC.SecondSourceInfo
		If SearchLst.SelectedIndex < 0 Then Exit Sub
		' Appending "" turns a null SupplierName into an empty string so the comparison with
		' CompanyName can be made. A row naming the company itself cannot be deleted.
		If SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("SupplierName") & "" = CompanyName Then
			If DonationModeFlag = 1 Then
				MsgResponse = MsgBox("Cannot Delete This Donor", MsgBoxStyle.Critical, "Needed for Reference")
			Else
				MsgResponse = MsgBox("Cannot Delete This Supplier", MsgBoxStyle.Critical, "Needed for Reference")
			End If
			Exit Sub
		End If
		
		MsgResponse = MsgBox("OK To Delete this Second Source Name", MsgBoxStyle.OKCancel, SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("SupplierName") & "")
		If MsgResponse = MsgBoxResult.OK Then
			' The row's AutoNumber value identifies the record passed to DeleteSource.
			vc2.DeleteSource((SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("AutoNumber")))
			Display1stSecondSource()
		End If
	End Sub
	
	''' <summary>
	''' Works like AddCmd but needs a row to be selected first. The list is only hidden during
	''' editing, not changed, so SelectedIndex still points at the row being edited when "Done" is
	''' pressed.
	''' </summary>
	Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
		Dim vc2 As New VIC.SecondSourceInfo
		If EditCmd.Text = "Edit" Then
			If SearchLst.SelectedIndex < 0 Then Exit Sub
			EditCmd.Text = "Done"
			AddCmd.Enabled = False
			DelCmd.Enabled = False
			SearchLst.Visible = False
			SupplierNameCmb.Visible = True
			SupplierNameCmb.BackColor = System.Drawing.Color.PaleGoldenrod
			AddNewVendorCmd.Visible = True
			SupplierPartNum.ReadOnly = False
			SupplierPartNum.BackColor = System.Drawing.Color.PaleGoldenrod
			UnitCostTxt.ReadOnly = False
			UnitCostTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			CommentsRTxt.ReadOnly = False
			CommentsRTxt.BackColor = System.Drawing.Color.LightYellow
			If CheckNull(SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("SupplierName")) = False Then
				SupplierNameCmb.Text = SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("SupplierName")
			End If
			SupplierPartNum.Focus()
			Exit Sub
			
		ElseIf EditCmd.Text = "Done" Then 
			If CheckForAllGoodData() = False Then Exit Sub
			' Writes the edited values back to the record identified by the selected row's
			' AutoNumber. The last argument is always an empty string.
			vc2.EditSource1((SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("AutoNumber")), StockNumLbl.Text, ManfPartNumLbl.Text, SupplierNameCmb.Text, SupplierPartNum.Text, CSng(UnitCostTxt.Text), CommentsRTxt.Text, "")
			EditCmd.Text = "Edit"
			SearchLst.Visible = True
			AddCmd.Enabled = True
			DelCmd.Enabled = True
			SupplierNameCmb.Visible = False
			SupplierNameCmb.BackColor = System.Drawing.SystemColors.Window
			AddNewVendorCmd.Visible = False
			SupplierPartNum.ReadOnly = True
			SupplierPartNum.BackColor = System.Drawing.SystemColors.Window
			UnitCostTxt.ReadOnly = True
			UnitCostTxt.BackColor = System.Drawing.SystemColors.Window
			CommentsRTxt.ReadOnly = True
			CommentsRTxt.BackColor = System.Drawing.SystemColors.Window
			Display1stSecondSource()
		End If
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Fills the supplier combo, applies donor wording to the labels when DonationModeFlag is 1,
	''' and shows the first source. The initializing flag is cleared only after that, so later
	''' selection changes update the fields.
	''' </summary>
	Private Sub SecondSourceFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim index As Integer
		Dim supplierds As DataSet
		Dim vc2 As New VIC.VendorInfo
		
		SupplierNameCmb.Items.Clear()
		supplierds = vc2.GetAllVendorInfo()
		Dim tempForEndVar As Integer = supplierds.Tables("Supplier").Rows.Count
		index = 1
		Do While index <= tempForEndVar
			If CheckNull(supplierds.Tables("Supplier").Rows(index - 1)("SupplierName")) = False Then
				SupplierNameCmb.Items.Add(supplierds.Tables("Supplier").Rows(index - 1)("SupplierName"))
			End If
			index = index + 1
		Loop
		If DonationModeFlag = 1 Then
			Label4.Text = "Donor Internal Part #"
			Label5.Text = "Unit Value"
			Label3.Text = "Donor Name"
		End If
		Display1stSecondSource()
		SecondSourceFrm.DefInstance.IsInitializing = False
	End Sub

	''' <summary>
	''' Copies the part number, comments and cost of the newly selected row into the detail fields.
	''' Null part numbers and comments become empty text, and the cost uses the same decimal-place
	''' formats as Display1stSecondSource.
	''' </summary>
	Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
		If SecondSourceFrm.DefInstance.IsInitializing Then Exit Sub
		If SearchLst.SelectedIndex < 0 Then Exit Sub
		If CheckNull(SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("VendorInternalPartNum")) = False Then
			SupplierPartNum.Text = SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("VendorInternalPartNum")
		Else
			SupplierPartNum.Text = ""
		End If
		If CheckNull(SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("Comments")) = False Then
			CommentsRTxt.Text = SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("Comments")
		Else
			CommentsRTxt.Text = ""
		End If
		If UnitCostDecimalPlaces = 2 Then
			UnitCostTxt.Text = VB6.Format(SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("UnitCost"), "########0.00")
		End If
		If UnitCostDecimalPlaces = 3 Then
			UnitCostTxt.Text = VB6.Format(SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("UnitCost"), "########0.000")
		End If
		If UnitCostDecimalPlaces = 4 Then
			UnitCostTxt.Text = VB6.Format(SecondSourceDs.Tables("SecondSource").Rows(SearchLst.SelectedIndex)("UnitCost"), "########0.0000")
		End If
	End Sub
	
	''' <summary>
	''' Spaces are always allowed. Any other key that CheckAndFixSQLChar2 maps to a space is
	''' discarded, and so is a key whose code is 0.
	''' </summary>
	Private Sub SupplierPartNum_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles SupplierPartNum.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> Keys.Space Then
			If CheckAndFixSQLChar2(KeyAscii) = Keys.Space Then
				eventArgs.Handled = True
				Exit Sub
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Opens the help page for this screen.
	''' </summary>
	Private Sub SecondSourceFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		gotoweb("http://www.helpdocs.example/HtmlHelpFiles/Purchase-Order-Second-Source-Supplier.htm")
	End Sub
	
	''' <summary>
	''' Disposing on close lets the DefInstance getter detect the closed form and build a new one
	''' the next time it is requested.
	''' </summary>
	Private Sub SecondSourceFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		Dispose()
	End Sub
End Class
