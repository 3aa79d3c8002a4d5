' Runs the part-picking side of the work order traveler form. A search-list double-click loads one
' part's details through DisplayStockScreen, which fills the selection panel and caches the part's
' extra fields in the form's Tmp variables. The Add button's second click turns that selection
' into a row of ItemsDT, copies the cached values into any linked user-defined boxes, and redraws
' DBGrid1. SetupGrid1 must run before the grid is shown so that column positions 0 (stock number)
' and 3 (hidden comment) hold. DisplayGrid and the grid's cell-change handler rely on those
' positions.
#Region " Imports... "
Imports RICHTEXTLib
Imports System.Drawing.Printing
Imports WIA
#End Region
Partial Public Class NewWorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads only row 0 of the "Inventory" table, so Ds must hold at least one row. The Tmp values
    ''' it caches are read later by AddItemCmd_Click to fill the linked user-defined fields. A null
    ''' column becomes an empty string so that later code can assign it straight to a TextBox.
    ''' </summary>
    Public Sub DisplayStockScreen(ByRef Ds As DataSet)
        Dim TmpPurchaseDS As DataSet
        Dim RevNumExists As Boolean
        Dim AssyInfo As New VIC.AssemblyInfo
        Dim PurchaseInfo As New VIC.PurchaseInfo

        StockNumlbl.Text = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        ManfPartNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDescription")) Then
            PartDescriptionLbl.Text = Ds.Tables("Inventory").Rows(0).Item("PartDescription")
        Else
            PartDescriptionLbl.Text = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDateCode")) Then
            TmpPartDateCode = Ds.Tables("Inventory").Rows(0).Item("PartDateCode")
        Else
            TmpPartDateCode = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("Category")) Then
            TmpCategory = Ds.Tables("Inventory").Rows(0).Item("Category")
        Else
            TmpCategory = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("UsageLocation")) Then
            TmpUsageLocation = Ds.Tables("Inventory").Rows(0).Item("UsageLocation")
        Else
            TmpUsageLocation = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt1")) Then
            TmpUserField1 = Ds.Tables("Inventory").Rows(0).Item("CustomTxt1")
        Else
            TmpUserField1 = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt2")) Then
            TmpUserField2 = Ds.Tables("Inventory").Rows(0).Item("CustomTxt2")
        Else
            TmpUserField2 = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt3")) Then
            TmpUserField3 = Ds.Tables("Inventory").Rows(0).Item("CustomTxt3")
        Else
            TmpUserField3 = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt4")) Then
            TmpUserField4 = Ds.Tables("Inventory").Rows(0).Item("CustomTxt4")
        Else
            TmpUserField4 = ""
        End If

        If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt5")) Then
            TmpUserField5 = Ds.Tables("Inventory").Rows(0).Item("CustomTxt5")
        Else
            TmpUserField5 = ""
        End If

        ' An empty assembly revision sends the revision choice to the combo, filled from purchase
        ' records. A non-empty one is shown as fixed text in RevNumTxt. AddItemCmd_Click reads
        ' whichever of the two is visible.
        Dim RevNumber As String = AssyInfo.GetAssemblyRevision(Me.StockNumlbl.Text)
        If Len(Trim(RevNumber)) = 0 Then
            TmpPurchaseDS = PurchaseInfo.GetALLPurchaseRevNum(Me.StockNumlbl.Text)

            If TmpPurchaseDS.Tables("Purchase").Rows.Count > 0 Then
                If Not CheckNull(TmpPurchaseDS.Tables("Purchase").Rows(0).Item("Weight")) Then
                    ' Weight comes from the first purchase row only and is formatted with
                    ' thousands separators and two decimals, so 1234.5 becomes "1,234.50".
                    TmpWeight = Format(TmpPurchaseDS.Tables("Purchase").Rows(0).Item("Weight"), "###,###,###,##0.00")
                Else
                    TmpWeight = ""
                End If
            End If

            PartRevCmb.Items.Clear()
            RevNumExists = False

            ' The loop is 1-based and indexes rows with x - 1. Rows with a null BuyForWhich are
            ' skipped. The first non-null value found becomes the combo's shown text. With rows
            ' null, "B", "C", the combo lists B and C and shows B.
            For x As Integer = 1 To TmpPurchaseDS.Tables("Purchase").Rows.Count
                If Not CheckNull(TmpPurchaseDS.Tables("Purchase").Rows(x - 1).Item("BuyForWhich")) Then
                    Me.PartRevCmb.Items.Add(TmpPurchaseDS.Tables("Purchase").Rows(x - 1).Item("BuyForWhich"))
                    If RevNumExists = False Then
                        PartRevCmb.Text = TmpPurchaseDS.Tables("Purchase").Rows(x - 1).Item("BuyForWhich")
                        RevNumExists = True
                    End If

                End If
            Next

            RevNumTxt.Visible = False

            PartRevCmb.Visible = True
            PartRevCmb.Enabled = True
            PartRevCmb.BackColor = Color.LightYellow
        Else
            Me.RevNumTxt.Text = RevNumber
            Me.RevNumTxt.Visible = True

            Me.PartRevCmb.Visible = False
        End If

        ' NeedToClearFlag makes the next selection change in SearchLst1 clear the form first.
        ' Showing SelectedFrame is what lets AddItemCmd_Click proceed, since that handler exits
        ' while the frame is hidden.
        NeedToClearFlag = True
        SelectedFrame.Visible = True
    End Sub
    ''' <summary>
    ''' Only the manufacturer, category, usage location and supplier search modes load a part from
    ''' this list. The lookup always searches by "Manf Part #" using the list's text, and PoNumLst
    ''' is set to show PONum before it is passed in.
    ''' </summary>
    Private Sub SearchLst1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst1.DoubleClick
        Dim InvInfo As New VIC.InventoryInfo

        Cursor = Cursors.WaitCursor

        If ManfNameOpt.Checked Or CategoryOpt.Checked Or UsageLocationOpt.Checked Or SupplierNameOpt.Checked Then
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(InvInfo.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))
        End If

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' DoNotExecFlag lets other code change the selection without this handler reacting.
    ''' SelectedIndex is used directly as a row index into SearchDs_4, so list entries must stay in
    ''' the same order as that table's rows.
    ''' </summary>
    Private Sub SearchLst1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
        Dim PartDescription As String

        If DoNotExecFlag = True Then
            Exit Sub
        End If

        If NeedToClearFlag = True Then
            ClearForm()
            Me.SearchLst.Visible = False
            Me.SearchLst1.Visible = True
            Me.SearchLst1.Focus()
        End If


        NameLbl.Visible = True
        ' Supplier searches fill SearchDs_4 with a "Purchase" table; every other mode reads
        ' "Inventory". In both cases the row's StockNum is the name used to look up the part
        ' picture.
        If SupplierNameOpt.Checked = True Then
            If Not CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) Then
                PartDescription = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
                NameLbl.Text = PartDescription
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Purchase").Rows(Me.SearchLst1.SelectedIndex).Item("StockNum")
                Image1.FindImage(Me.Picture1, PictureFilename)
            End If
        Else
            If Not CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) Then
                PartDescription = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
                NameLbl.Text = PartDescription
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(Me.SearchLst1.SelectedIndex).Item("StockNum")
                Image1.FindImage(Me.Picture1, PictureFilename)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Builds the grid's four columns in a fixed order; DisplayGrid and DBGrid1_CurrentCellChanged
    ''' read cells 0 and 3 by position. The style only applies while the bound table is named
    ''' "WorkOrderTravelerItems", the same name DisplayGrid navigates to.
    ''' </summary>
    Private Sub SetupGrid1()
        GridTableStyle1.MappingName = "WorkOrderTravelerItems"
        GridTableStyle1.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)

        Dim StockNumColStyle As New DataGridTextBoxColumn
        Dim PartDescriptionColStyle As New DataGridTextBoxColumn
        Dim ItemQtyColStyle As New DataGridTextBoxColumn
        Dim ItemCommentColStyle As New DataGridTextBoxColumn

        With StockNumColStyle
            .MappingName = "AssemblyNum"
            ' LanguageFlag 0 gives English headers and 1 gives Spanish. Any other value leaves the
            ' header at its default.
            If LanguageFlag = 0 Then .HeaderText = "Stock #"
            If LanguageFlag = 1 Then .HeaderText = "Número del Inventario"
            .Width = 135
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With PartDescriptionColStyle
            .MappingName = "AssemblyName"
            If LanguageFlag = 0 Then .HeaderText = "Description"
            If LanguageFlag = 1 Then .HeaderText = "Descripción"
            .Width = 330
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With ItemQtyColStyle
            .MappingName = "ItemQty"
            If LanguageFlag = 0 Then .HeaderText = "Qty."
            If LanguageFlag = 1 Then .HeaderText = "Cant."
            .Width = 50
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0"
        End With

        ' Width 0 hides the comment column from view while keeping it as cell 3. The grid handlers
        ' read it from there to fill ItemCommentRTxt.
        With ItemCommentColStyle
            .MappingName = "ItemComment"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' Any exception while adding the styles is caught and ignored, so form setup carries on
        ' either way.
        Try
            With GridTableStyle1.GridColumnStyles
                .Add(StockNumColStyle)
                .Add(PartDescriptionColStyle)
                .Add(ItemQtyColStyle)
                .Add(ItemCommentColStyle)
            End With
            Me.GridTableStyle1.AllowSorting = False
        Catch ex As Exception
        End Try

        Try
            DBGrid1.TableStyles.Add(GridTableStyle1)
        Catch ex As Exception
        End Try
    End Sub
#Region " Item Info... "
    ''' <summary>
    ''' The button works as a two-step toggle keyed on its caption in either language. The first
    ''' click opens quantity and comment entry and locks the other commands. The second click
    ''' validates the entry, rejects a duplicate, adds the row and restores the controls.
    ''' </summary>
    Private Sub AddItemCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddItemCmd.Click
        Dim SQLStr As String
        Dim PartUpdateArr() As DataRow
        Dim Msg As Microsoft.VisualBasic.MsgBoxResult

        If SelectedFrame.Visible = False Then Exit Sub

        If AddItemCmd.Text = "Add" Or AddItemCmd.Text = "Añadir" Then
            If LanguageFlag = 0 Then AddItemCmd.Text = "Done"
            If LanguageFlag = 1 Then AddItemCmd.Text = "Completo"
            EditItemCmd.Enabled = False
            RemoveItemCmd.Enabled = False
            SearchFrame.Enabled = False
            CreateCmd.Enabled = False
            ItemCommentRTxt.Text = ""
            ItemCommentRTxt.ReadOnly = False
            ItemCommentRTxt.BackColor = Color.LightYellow
            ItemQtyLbl.Visible = True
            ItemQtyTxt.Visible = True

            ' The quantity defaults to 1 so that a plain second click adds a single unit.
            ItemQtyTxt.Text = "1"
            ItemQtyTxt.Focus()
        ElseIf AddItemCmd.Text = "Done" Or AddItemCmd.Text = "Completo" Then

            ' OrElse keeps CDbl from running on non-numeric text. The range test uses the rounded
            ' value so that the later CInt cannot overflow: "3000000000" is rejected, while "2.5"
            ' passes and CInt stores 2 under banker's rounding.
            If IsNumeric(ItemQtyTxt.Text) = False OrElse Math.Round(CDbl(ItemQtyTxt.Text)) < Integer.MinValue _
             OrElse Math.Round(CDbl(ItemQtyTxt.Text)) > Integer.MaxValue Then
                If LanguageFlag = 0 Then Msg = MsgBox("Please Enter a Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
                If LanguageFlag = 1 Then Msg = MsgBox("Por favor, escriba Un numérico Cantidad", MsgBoxStyle.Critical, "Información requirió")
                ItemQtyTxt.Focus()
                Exit Sub
            End If

            ' Doubling single quotes escapes them inside the DataTable.Select filter string, so a
            ' stock number such as 12'A becomes the filter AssemblyNum = '12''A'.
            SQLStr = "AssemblyNum = '" & Replace(StockNumlbl.Text, "'", "''") & "'"
            PartUpdateArr = ItemsDT.Select(SQLStr, "AssemblyNum")

            ' An upper bound above -1 means at least one matching row already exists. The user is
            ' sent to Edit, and the controls are put back exactly as a normal completion would
            ' leave them.
            If PartUpdateArr.GetUpperBound(0) > -1 Then
                'this number is already plugged in somewhere
                If LanguageFlag = 0 Then Msg = MsgBox("This Number is already Listed Please Use Edit to Change Quantity", MsgBoxStyle.Critical, "Duplicate Number")
                If LanguageFlag = 1 Then Msg = MsgBox("Este número ya está lista, por favor Utilice Editar para Cambio Cantidad", MsgBoxStyle.Critical, "Duplicar Número")
                If LanguageFlag = 0 Then AddItemCmd.Text = "Add"
                If LanguageFlag = 1 Then AddItemCmd.Text = "Añadir"
                EditItemCmd.Enabled = True
                RemoveItemCmd.Enabled = True
                SearchFrame.Enabled = True
                CreateCmd.Enabled = True
                ItemCommentRTxt.ReadOnly = True
                ItemCommentRTxt.BackColor = Color.White
                ItemQtyLbl.Visible = False
                ItemQtyTxt.Visible = False

                Exit Sub
            End If


            Dim TmpRows As DataRowCollection
            TmpRows = ItemsDT.Rows

            Dim ItemsDR As DataRow = ItemsDT.NewRow

            ' Blank fields are left unset, so they stay DBNull in the row rather than becoming
            ' empty strings.
            If Len(Trim(StockNumlbl.Text)) > 0 Then ItemsDR.Item("AssemblyNum") = Trim(StockNumlbl.Text)
            If Len(Trim(PartDescriptionLbl.Text)) > 0 Then ItemsDR.Item("AssemblyName") = Trim(PartDescriptionLbl.Text)
            If Len(Trim(ItemCommentRTxt.Text)) > 0 Then ItemsDR.Item("ItemComment") = Trim(ItemCommentRTxt.Text)
            ItemsDR.Item("ItemQty") = CInt(ItemQtyTxt.Text)

            ' RevNumTxt is visible only when the part has a fixed assembly revision. Otherwise the
            ' revision chosen in PartRevCmb is stored.
            If RevNumTxt.Visible = True Then
                If Len(Trim(RevNumTxt.Text)) > 0 Then ItemsDR.Item("RevNum") = Trim(RevNumTxt.Text)
            Else
                If Len(Trim(PartRevCmb.Text)) > 0 Then ItemsDR.Item("RevNum") = Trim(PartRevCmb.Text)
            End If

            TmpRows.Add(ItemsDR)

            If LanguageFlag = 0 Then AddItemCmd.Text = "Add"
            If LanguageFlag = 1 Then AddItemCmd.Text = "Añadir"
            EditItemCmd.Enabled = True
            RemoveItemCmd.Enabled = True
            SearchFrame.Enabled = True
            CreateCmd.Enabled = True
            ItemCommentRTxt.ReadOnly = True
            ItemCommentRTxt.BackColor = Color.White
            ItemQtyLbl.Visible = False
            ItemQtyTxt.Visible = False

            ' Each of the four user-defined fields can be linked to one cached part value, and "No
            ' Link" leaves the field alone. Case order matters: if a global text field title
            ' equals a built-in name such as "Category", the built-in Case matches first. The
            ' value then comes from TmpCategory rather than the custom field.
            If User1LinkTo <> "No Link" Then
                Select Case User1LinkTo
                    Case "Part Date Code" : UserDefField1Txt.Text = TmpPartDateCode
                    Case "Category" : UserDefField1Txt.Text = TmpCategory
                    Case "Usage Location" : UserDefField1Txt.Text = TmpUsageLocation
                    Case "Weight" : UserDefField1Txt.Text = TmpWeight
                    Case GlobalTextField1Title : UserDefField1Txt.Text = TmpUserField1
                    Case GlobalTextField2Title : UserDefField1Txt.Text = TmpUserField2
                    Case GlobalTextField3Title : UserDefField1Txt.Text = TmpUserField3
                    Case GlobalTextField4Title : UserDefField1Txt.Text = TmpUserField4
                    Case GlobalTextField5Title : UserDefField1Txt.Text = TmpUserField5
                End Select
            End If

            If User2LinkTo <> "No Link" Then
                Select Case User2LinkTo
                    Case "Part Date Code" : UserDefField2Txt.Text = TmpPartDateCode
                    Case "Category" : UserDefField2Txt.Text = TmpCategory
                    Case "Usage Location" : UserDefField2Txt.Text = TmpUsageLocation
                    Case "Weight" : UserDefField2Txt.Text = TmpWeight
                    Case GlobalTextField1Title : UserDefField2Txt.Text = TmpUserField1
                    Case GlobalTextField2Title : UserDefField2Txt.Text = TmpUserField2
                    Case GlobalTextField3Title : UserDefField2Txt.Text = TmpUserField3
                    Case GlobalTextField4Title : UserDefField2Txt.Text = TmpUserField4
                    Case GlobalTextField5Title : UserDefField2Txt.Text = TmpUserField5
                End Select
            End If

            If User3LinkTo <> "No Link" Then
                Select Case User3LinkTo
                    Case "Part Date Code" : UserDefField3Txt.Text = TmpPartDateCode
                    Case "Category" : UserDefField3Txt.Text = TmpCategory
                    Case "Usage Location" : UserDefField3Txt.Text = TmpUsageLocation
                    Case "Weight" : UserDefField3Txt.Text = TmpWeight
                    Case GlobalTextField1Title : UserDefField3Txt.Text = TmpUserField1
                    Case GlobalTextField2Title : UserDefField3Txt.Text = TmpUserField2
                    Case GlobalTextField3Title : UserDefField3Txt.Text = TmpUserField3
                    Case GlobalTextField4Title : UserDefField3Txt.Text = TmpUserField4
                    Case GlobalTextField5Title : UserDefField3Txt.Text = TmpUserField5
                End Select
            End If

            If User4LinkTo <> "No Link" Then
                Select Case User4LinkTo
                    Case "Part Date Code" : UserDefField4Txt.Text = TmpPartDateCode
                    Case "Category" : UserDefField4Txt.Text = TmpCategory
                    Case "Usage Location" : UserDefField4Txt.Text = TmpUsageLocation
                    Case "Weight" : UserDefField4Txt.Text = TmpWeight
                    Case GlobalTextField1Title : UserDefField4Txt.Text = TmpUserField1
                    Case GlobalTextField2Title : UserDefField4Txt.Text = TmpUserField2
                    Case GlobalTextField3Title : UserDefField4Txt.Text = TmpUserField3
                    Case GlobalTextField4Title : UserDefField4Txt.Text = TmpUserField4
                    Case GlobalTextField5Title : UserDefField4Txt.Text = TmpUserField5
                End Select
            End If

            ' Redraws the grid with the new row. SelectedFrame is then hidden, so another add
            ' requires a new part to be chosen first.
            DisplayGrid()

            SelectedFrame.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Binding happens only when rows exist. On an empty table the picture box is hidden and the
    ''' comment is cleared instead. After binding, the grid is moved to the first row of
    ''' "WorkOrderTravelerItems", and that row's stock number and comment are shown.
    ''' </summary>
    Private Sub DisplayGrid()
        If ItemsDT.Rows.Count > 0 Then
            With DBGrid1
                .DataSource = ItemsDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "WorkOrderTravelerItems")

                ' Cell 0 is the AssemblyNum column, used as the picture name for the current row.
                If Not CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 0)) Then
                    PictureFilename = DBGrid1(DBGrid1.CurrentRowIndex, 0)
                    Image1.FindImage(PictureBox1, PictureFilename)
                End If

                If Not CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 3)) Then
                    Me.ItemCommentRTxt.Text = DBGrid1(DBGrid1.CurrentRowIndex, 3)
                Else : Me.ItemCommentRTxt.Text = ""
                End If

                .Visible = True
            End With
        Else
            PictureBox1.Visible = False
            Me.ItemCommentRTxt.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' CurrentRowIndex is -1 when the grid has no current row, and reading cells then would fail.
    ''' This repeats DisplayGrid's lookups so that the picture and comment follow the user's
    ''' selection.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        If Not CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 0)) Then
            PictureFilename = DBGrid1(DBGrid1.CurrentRowIndex, 0)
            Image1.FindImage(PictureBox1, PictureFilename)
        End If

        If Not CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 3)) Then
            Me.ItemCommentRTxt.Text = DBGrid1(DBGrid1.CurrentRowIndex, 3)
        Else : Me.ItemCommentRTxt.Text = ""
        End If
    End Sub
#End Region
End Class
