' Keeps one shared instance of the packing-list form and manages the item panel, which can be
' loaded from a row, checked, cleared, locked and unlocked, and the box-adding button.
' DisplayPackingListItem copies one row of the "PackingList" table in PackingListBoxDs into the
' labels and inputs, and decides whether RequisitionCmd is shown. EnableItemFrame and
' DisableItemFrame switch the same item inputs between editable and read-only. CheckForAllGoodData
' checks those inputs before they are used. AddBoxCmd_Click runs in two steps driven by the button
' caption: the first click opens a new box, and the second click checks its weight and then either
' shows an item or saves the box total. Several shared flags tie this together: DoNotExecFlag,
' NeedToClearFlag, LanguageFlag and PackingListCountryCodesFlag.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class PackingListFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Creates the instance on first use, and creates a new one if the old one is Nothing or has
	''' been disposed. m_InitializingDefInstance is True only while the constructor runs. Assigning
	''' Nothing through the setter makes the next Get build a new form.
	''' </summary>
	Public Shared Property DefInstance() As PackingListFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New PackingListFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As PackingListFrm)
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
	''' Checks the fields in a fixed order and stops at the first failure. It shows a message only
	''' when LanguageFlag is 0 (English) or 1 (Spanish), but for any other value it still returns
	''' False. On failure it reopens and focuses the field at fault, except for the part number,
	''' where it shows DisplayAndSelectPartNumCmd.
	''' </summary>
	Function CheckForAllGoodData() As Boolean
		Dim PrintMsg As MsgBoxResult
		
		If Len(Trim(PackagingTypeCmb.Text)) < 1 Then
			
			If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Select a Packaging Type", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, seleccione un tipo de embalaje", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			PackagingTypeCmb.Enabled = True
			PackagingTypeCmb.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If
		' Over-long text is cut rather than rejected. The test uses the trimmed length, but Left
		' takes the untrimmed text, so text of 35 characters keeps its first 30.
		If Len(Trim(PackagingTypeCmb.Text)) > 30 Then
			PackagingTypeCmb.Text = VB.Left(PackagingTypeCmb.Text, 30)
		End If

		' IsNumeric must come before the CDbl below, because CDbl on text such as "abc" would
		' raise an exception instead of failing the check.
		If Not IsNumeric(QtyOfPkgTxt.Text) Then
			If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Select Qty of Pkg(s)", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, seleccione Cantidad de paquetes", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			QtyOfPkgTxt.ReadOnly = False
			QtyOfPkgTxt.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If

		' Any numeric text equal to zero counts as zero here.
		If CDbl(QtyOfPkgTxt.Text) = 0 Or Len(Trim(QtyOfPkgTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Select Qty of Pkg(s)", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, seleccione Cantidad de paquetes", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			QtyOfPkgTxt.ReadOnly = False
			QtyOfPkgTxt.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If

		If Not IsNumeric(QtyEachPkgTxt.Text) Then
			If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Select Qty Each Pkg", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, seleccione Cantidad de cada envase", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			QtyEachPkgTxt.ReadOnly = False
			QtyEachPkgTxt.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If

		If CDbl(QtyEachPkgTxt.Text) = 0 Or Len(Trim(QtyEachPkgTxt.Text)) < 1 Then
			If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Select Qty Each Pkg", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, seleccione Cantidad de cada envase", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			QtyEachPkgTxt.ReadOnly = False
			QtyEachPkgTxt.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If
		' ManfPartNumLbl is a label, so the part number cannot be typed in. Making the selection
		' button visible is the only way the user can fix this failure.
		If Len(Trim(ManfPartNumLbl.Text)) < 1 Then
			If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Select a Part #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, seleccione un número de pieza", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			DisplayAndSelectPartNumCmd.Visible = True
			CheckForAllGoodData = False
			Exit Function
		End If
		If Len(Trim(ItemTypeCmb.Text)) < 1 Then
			If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Select An Item Type", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
			If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, seleccione un Tema Tipo", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
			ItemTypeCmb.Focus()
			CheckForAllGoodData = False
			Exit Function
		End If
		If Len(Trim(ItemTypeCmb.Text)) > 30 Then
			ItemTypeCmb.Text = VB.Left(ItemTypeCmb.Text, 30)
		End If
		' The function reaches True only when all six checks have passed.
		CheckForAllGoodData = True	'Everything has been selected
	End Function
	''' <summary>
	''' Hides the box, item and picture areas and lowers NeedToClearFlag. DisplayPackingListItem
	''' raises that flag again each time it shows a row.
	''' </summary>
	Sub ClearForm()


		RequisitionCmd.Visible = False
		SalesOrderNumLbl.Visible = False
		BoxNumLbl.Visible = False
		BoxFrame.Visible = False
		ItemFrame.Visible = False
		Picture1.Visible = False
		NeedToClearFlag = False

	End Sub
	''' <summary>
	''' DoNotExecFlag stays True for the whole reset and is lowered only as the last step, after
	''' every field has been written.
	''' </summary>
	Sub ClearItemFrame()
		DoNotExecFlag = True
		QtyOfPkgTxt.Text = "0"
		QtyEachPkgTxt.Text = "0"
		TotalPieceslbl.Text = "0"
		InternalStockNumLbl.Text = ""
		CustomerStockNumLbl.Text = ""
		SalesQtyLbl.Text = "0"
		PackagingTypeCmb.Text = ""
		' If the combo did not accept the empty text, for example because its style only allows
		' listed entries, an empty entry is added so that "" can be selected.
		If Len(Trim(PackagingTypeCmb.Text)) > 0 Then
			PackagingTypeCmb.Items.Add("")
            PackagingTypeCmb.Text = ""
		End If
		ItemTypeCmb.Text = ""
		If Len(Trim(ItemTypeCmb.Text)) > 0 Then
			ItemTypeCmb.Items.Add("")
            ItemTypeCmb.Text = ""
		End If
		ManfPartNumLbl.Text = ""
		ItemTypeCmb.Text = ""
		DateCodeTxt.Text = ""
		' The country combo is reset to its placeholder text, not to "". The same flag controls
		' the country combo in the disable, enable and display methods.
		If PackingListCountryCodesFlag = 1 Then ContryOfOrignCmb.Text = "Select Country of Origin"
		DoNotExecFlag = False
	End Sub
	''' <summary>
	''' Mirrors EnableItemFrame. White marks a locked field, and the country combo is touched only
	''' when PackingListCountryCodesFlag is 1.
	''' </summary>
	Sub DisableItemFrame()
		PackagingTypeCmb.Enabled = False
		QtyOfPkgTxt.ReadOnly = True
		QtyEachPkgTxt.ReadOnly = True
		DateCodeTxt.ReadOnly = True
		ItemTypeCmb.Enabled = False

		PackagingTypeCmb.BackColor = System.Drawing.Color.White
		QtyOfPkgTxt.BackColor = System.Drawing.Color.White
		QtyEachPkgTxt.BackColor = System.Drawing.Color.White
		ItemTypeCmb.BackColor = System.Drawing.Color.White
		DateCodeTxt.BackColor = System.Drawing.Color.White
		If PackingListCountryCodesFlag = 1 Then
            ContryOfOrignCmb.BackColor = System.Drawing.Color.White
			ContryOfOrignCmb.Enabled = False
		End If
	End Sub
	''' <summary>
	''' RowNum is a zero-based index into the rows. An empty table returns before any control
	''' changes, but an index beyond the last row raises an exception. Columns that pass the
	''' CheckNull test update their control; otherwise most controls keep the value from the
	''' previously shown row.
	''' </summary>
	Sub DisplayPackingListItem(ByVal RowNum As Integer)
		If PackingListBoxDs.Tables("PackingList").Rows.Count = 0 Then Exit Sub
		Dim NeedReq As Boolean
		Dim PackingObject As New PRIDANIA.PackingListInfo
		Dim items As New PRIDANIA.SalesInfo
		
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("SalesOrderNum")) Then SalesOrderNumLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("SalesOrderNum"))
		TotalNumOfBoxesLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("TotalNumOfBoxes"))
		BoxNumLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("BoxNum"))
		SalesQtyLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("SalesOrderQty"))
		' Shows three decimals, so a weight of 12.5 appears as "12.500".
		BoxWeightTxt.Text = VB6.Format(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("BoxWeight"), "####.000")
		' If the units are neither "Lbs" nor "Kg", both option buttons keep their earlier state.
		If Trim(CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("WeightUnits"))) = "Lbs" Then LbsOpt.Checked = True
		If Trim(CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("WeightUnits"))) = "Kg" Then KgOpt.Checked = True
		QtyOfPkgTxt.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("QtyOfPkgs"))
		QtyEachPkgTxt.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("QtyEachPkg"))
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("PartDateCode")) Then DateCodeTxt.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("PartDateCode"))
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("StockNum")) Then InternalStockNumLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("StockNum"))
		TotalPieceslbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("TotalNumPiecesInBox"))
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ManfPartNum")) Then ManfPartNumLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ManfPartNum"))
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("CustomerInternalPartNum")) Then
			CustomerStockNumLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("CustomerInternalPartNum"))
		Else
			CustomerStockNumLbl.Text = ""
		End If
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ShipToAddress")) Then
			ShipToRTxt.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ShipToAddress"))
		Else
			ShipToRTxt.Text = ""
		End If
		
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ItemType")) Then
			ItemTypeCmb.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ItemType"))
            ' If the combo did not take the stored text, the value is added to its items and set
            ' again, so an item type missing from the list still shows.
            If ItemTypeCmb.Text <> PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ItemType") Then
                ItemTypeCmb.Items.Add(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ItemType"))
				ItemTypeCmb.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("ItemType"))
			End If
		End If
		If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("PackagingType")) Then
			PackagingTypeCmb.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("PackagingType"))
            If PackagingTypeCmb.Text <> PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("PackagingType") Then
                PackagingTypeCmb.Items.Add(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("PackagingType"))
				PackagingTypeCmb.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("PackagingType"))
			End If
		End If

		If PackingListCountryCodesFlag = 1 Then
			If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("CountryOfOriginCode")) Then
				' The stored code goes to GetCountryCodes1Info, and the text it returns is shown.
				' An empty result falls back to the same placeholder used for a null code.
				ContryOfOrignCmb.Text = PackingObject.GetCountryCodes1Info(CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("CountryOfOriginCode")))
				If ContryOfOrignCmb.Text = "" Then
					ContryOfOrignCmb.Text = "Select Country of Origin"
				End If
            Else
                ContryOfOrignCmb.Text = "Select Country of Origin"
            End If
        End If
        If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("BatchCode")) Then BatchCodeLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("BatchCode"))
        If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("RevNum")) Then RevNumLbl.Text = CStr(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("RevNum"))
        ' The pattern prints a whole number with at least one digit, so a value of 0 shows "0".
        SalesOrderItemNumLbl.Text = CStr(Format(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("SalesOrderItemNum"), "############0"))
        If Not CheckNull(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("DateShipped")) Then DateCreatedLbl.Text = Format(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("DateShipped"), ComputerDateFormat)
        ' This uses SalesOrderNumLbl.Text, which is only updated when the row's SalesOrderNum is
        ' not null.
        QtyIssuedLbl.Text = Format(items.GetQtyIssued(SalesOrderNumLbl.Text, CInt(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("SalesOrderItemNum"))), "##########0")
        QtyPackingListIssuedLbl.Text = Format(PackingListBoxDs.Tables("PackingList").Rows(RowNum).Item("QtyIssued"), "##########0")
        ' The internal stock number doubles as the picture file name, so a row with a null
        ' StockNum reuses the previous number.
        PictureFilename = InternalStockNumLbl.Text
        Image.FindImage(Picture1, PictureFilename)
        BoxNumLbl.Visible = True
        DoNotExecFlag = False
		NeedToClearFlag = True

		NeedReq = False
		Dim X As Integer
		' X runs from 1 to Count, and rows are read at X - 1. The loop stops at the first row for
		' which CheckItemsIssued returns False. With no such row, NeedReq stays False and the
		' requisition button is hidden.
		For X = 1 To (PackingListBoxDs.Tables("PackingList").Rows.Count)
			If Not items.CheckItemsIssued(SalesOrderNumLbl.Text, CInt(PackingListBoxDs.Tables("PackingList").Rows(X - 1).Item("SalesOrderItemNum"))) Then NeedReq = True : Exit For
		Next X
		If NeedReq = True Then
			' If the upper-cased global password equals SP, the button is shown without consulting
			' RightsDs. Otherwise the "ManualRequisition" value of the first "Passwords" row
			' decides.
			If UCase(GlobalPassword) = SP Then
				If MultiWarehouseFlag = 1 Then
					WarehouseLbl.Visible = True
					WarehouseCmb.Visible = True
				End If
				RequisitionCmd.Visible = True
			Else
				' If reading the rights row fails, the error is swallowed and RequisitionCmd keeps
				' its current visibility. The warehouse lines below read the same value outside
				' the Try.
				Try
					RequisitionCmd.Visible = RightsDs.Tables("Passwords").Rows(0).Item("ManualRequisition")
				Catch ex As Exception

				End Try
				If MultiWarehouseFlag = 1 Then
					WarehouseLbl.Visible = RightsDs.Tables("Passwords").Rows(0).Item("ManualRequisition")
					WarehouseCmb.Visible = RightsDs.Tables("Passwords").Rows(0).Item("ManualRequisition")
				End If
			End If
		Else
			RequisitionCmd.Visible = False
		End If

	End Sub
	
	''' <summary>
	''' Opposite of DisableItemFrame. Packaging type, both quantities and item type turn
	''' PaleGoldenrod, while the date code and the optional country combo turn LightYellow.
	''' </summary>
	Sub EnableItemFrame()
		PackagingTypeCmb.Enabled = True
		PackagingTypeCmb.BackColor = System.Drawing.Color.PaleGoldenrod
		QtyOfPkgTxt.ReadOnly = False
		QtyOfPkgTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		QtyEachPkgTxt.ReadOnly = False
		QtyEachPkgTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		ItemTypeCmb.Enabled = True
		ItemTypeCmb.BackColor = System.Drawing.Color.PaleGoldenrod
		DateCodeTxt.ReadOnly = False
		DateCodeTxt.BackColor = System.Drawing.Color.LightYellow
		If PackingListCountryCodesFlag = 1 Then
			ContryOfOrignCmb.Enabled = True
			ContryOfOrignCmb.BackColor = System.Drawing.Color.LightYellow
		End If
	End Sub
	''' <summary>
	''' Walks the string one character at a time and replaces each double quote, single quote,
	''' comma, LF and CR with a space, then trims only the ends. For example, "12 Main St," followed
	''' by CR, LF and "Town" becomes "12 Main St   Town", with three spaces. An empty input returns
	''' "".
	''' </summary>
	Function StripShipTo(ByVal StripAddr As String) As String
		Dim NewShipToAddr As String
		NewShipToAddr = ""
		Dim X As Integer
		For X = 1 To (Len(StripAddr))
			If (Mid(StripAddr, X, 1) <> """") And (Mid(StripAddr, X, 1) <> "'") And (Mid(StripAddr, X, 1) <> ",") And (Mid(StripAddr, X, 1) <> vbLf) And (Mid(StripAddr, X, 1) <> vbCr) Then
				NewShipToAddr = NewShipToAddr & Mid(StripAddr, X, 1)
			Else
				NewShipToAddr = NewShipToAddr & " "
			End If
		Next X
		StripShipTo = Trim(NewShipToAddr)
	End Function
	''' <summary>
	''' The caption holds the state. Both English and Spanish captions are compared because
	''' LanguageFlag chose which one was set.
	''' </summary>
	Private Sub AddBoxCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddBoxCmd.Click
		Dim dsCheck As DataSet
        Dim check As PRIDANIA.PackingListInfo = New PRIDANIA.PackingListInfo()
        If AddBoxCmd.Text = "Add Box" Or AddBoxCmd.Text = "Añadir Box" Then
            If LanguageFlag = 0 Then AddBoxCmd.Text = "Done"
            If LanguageFlag = 1 Then AddBoxCmd.Text = "Completo"
            RemoveBoxCmd.Enabled = False
            ' For example, a total of 3 becomes 4, "4" is added to the list and index 3 is
            ' selected. This index is right only if the list holds the box numbers 1 to N in
            ' order.
            TotalNumOfBoxesLbl.Text = CStr(CInt(TotalNumOfBoxesLbl.Text) + 1)
            DoNotExecFlag = True
            BoxNumberLst.Items.Add(TotalNumOfBoxesLbl.Text)
            ' DoNotExecFlag is already False when SelectedIndex is set on the next line, so only
            ' the Items.Add call happens with the flag raised.
            DoNotExecFlag = False
            BoxNumberLst.SelectedIndex = CInt(TotalNumOfBoxesLbl.Text) - 1
            BoxWeightTxt.ReadOnly = False
            BoxWeightTxt.BackColor = System.Drawing.Color.PaleGoldenrod
            BoxNumLbl.Text = TotalNumOfBoxesLbl.Text
            BoxNumLbl.Visible = True
            ' While a box is open, the item panel and RemoveBoxCmd stay disabled until the second
            ' click succeeds.
            ItemFrame.Enabled = False
            AddBoxCmd.ForeColor = System.Drawing.Color.Red
            BoxWeightTxt.Focus()
        ElseIf AddBoxCmd.Text = "Done" Or AddBoxCmd.Text = "Completo" Then
            ' The box number and caption are kept, so the user can enter a weight and click again.
            If Len(Trim(BoxWeightTxt.Text)) = 0 Or Not IsNumeric(BoxWeightTxt.Text) Then
                Dim PrintMsg As MsgBoxResult
                If LanguageFlag = 0 Then PrintMsg = MsgBox("Please Enter a Weight for this Box", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
                If LanguageFlag = 1 Then PrintMsg = MsgBox("Por favor, escriba una Peso para este Box", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
                BoxWeightTxt.Focus()
                Exit Sub
            End If
            ' Reads the items stored for this order and box number, and reloads PackingListDs for
            ' the whole order before choosing a branch.
            dsCheck = check.GetPackingListBoxItems(SalesOrderNumLbl.Text, CInt(BoxNumLbl.Text))
            PackingListDs = check.GetSearchInfo(SalesOrderNumLbl.Text)

            ' An empty box returns the button to its first state and locks the weight. It then
            ' calls DisplayPackingListItem(0), which reads PackingListBoxDs, but only when the
            ' reloaded PackingListDs has rows.
            If dsCheck.Tables("PackingList").Rows.Count = 0 Then
                If LanguageFlag = 0 Then AddBoxCmd.Text = "Add Box"
                If LanguageFlag = 1 Then AddBoxCmd.Text = "Añadir Box"
                RemoveBoxCmd.Enabled = True
                BoxWeightTxt.ReadOnly = True
                BoxWeightTxt.BackColor = System.Drawing.Color.White
                If PackingListDs.Tables("PackingList").Rows.Count > 0 Then DisplayPackingListItem(0)
                ItemFrame.Enabled = True
                AddBoxCmd.ForeColor = System.Drawing.Color.Black
            Else
                ' If saving the total fails, the error text is shown and the method exits. The
                ' caption then stays on Done and the item panel stays disabled.
                Try
                    check.SetTotalBoxes(SalesOrderNumLbl.Text, CInt(TotalNumOfBoxesLbl.Text))
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Error")
                    Exit Sub
                End Try
                ' On success the panel is re-enabled, but the caption, weight lock and
                ' RemoveBoxCmd are left as the first click set them.
                ItemFrame.Enabled = True
                AddBoxCmd.ForeColor = System.Drawing.Color.Black
            End If
        End If
    End Sub



End Class
