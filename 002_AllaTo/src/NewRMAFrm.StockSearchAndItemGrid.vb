' Lets the user pick stock parts from search results and collect them, with a quantity, comment
' and revision, as rows of an item table shown in a grid. Selecting an entry in the search list
' shows its description and picture. Double-clicking it loads the part's full record into the
' selected-part panel, and its extra fields are cached in the Tmp fields. The Add button then
' toggles between an entry mode and a Done step that checks the quantity, rejects a stock number
' already listed, appends the row, copies cached values into the four user-defined fields and
' refreshes the grid. Moving the grid's current cell keeps the picture and comment in step with
' the chosen row.
Partial Public Class NewRMAFrm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds the collected items. AddItemCmd_Click writes the columns AssemblyNum, AssemblyName,
    ''' ItemComment, ItemQty and RevNum into each row, and the grid binds to this table.
    ''' </summary>
    Private ItemsDT As DataTable
    Private GridTableStyle1 As New System.Windows.Forms.DataGridTableStyle

    ''' <summary>
    ''' Each of the four link settings names the source whose value is copied into the matching
    ''' UserDefField text box when an item is added. "No Link" turns the copy off.
    ''' </summary>
    Private User1LinkTo As String
    Private User2LinkTo As String
    Private User3LinkTo As String
    Private User4LinkTo As String

    ''' <summary>
    ''' Values from the last part shown by DisplayStockScreen, held until Done is clicked so that
    ''' the user-field links can copy them. A null column is cached as an empty string.
    ''' </summary>
    Private TmpPartDateCode As String
    Private TmpCategory As String
    Private TmpUsageLocation As String
    Private TmpWeight As String
    Private TmpUserField1 As String
    Private TmpUserField2 As String
    Private TmpUserField3 As String
    Private TmpUserField4 As String
    Private TmpUserField5 As String

    Public WithEvents CreateCmd As System.Windows.Forms.Button
    Friend WithEvents ItemQtyLbl As System.Windows.Forms.Label
    Friend WithEvents ItemQtyTxt As System.Windows.Forms.TextBox
    Public WithEvents EditItemCmd As System.Windows.Forms.Button
    Public WithEvents RemoveItemCmd As System.Windows.Forms.Button
    Public WithEvents AddItemCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents SelectedFrame As System.Windows.Forms.GroupBox
    Friend WithEvents StockNumlbl As System.Windows.Forms.Label
    Friend WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Friend WithEvents ItemCommentRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents SearchFrame As System.Windows.Forms.GroupBox

    Public Sub DisplayStockScreen(ByRef Ds As DataSet)
        'NOTE: Added Assembly Rev Capability 
        Dim Assembly As New VIC.AssemblyInfo
        Dim ds2 As DataSet
        Dim Flg As Boolean
        Dim Purchase As New VIC.PurchaseInfo
        ' Only row 0 of the Inventory table is read, so the passed data set must hold at least one
        ' Inventory row.
        StockNumlbl.Text = CType(Ds.Tables("Inventory").Rows(0).Item("StockNum"), String)
        ManfPartNumLbl.Text = CType(Ds.Tables("Inventory").Rows(0).Item("ManfPartNum"), String)
        'NOTE: Added Assembly Rev Capability (so the part can be viewed for this screen, but not added.)

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = CType(Ds.Tables("Inventory").Rows(0).Item("PartDescription"), String)
        Else
            PartDescriptionLbl.Text = CType("", String)
        End If


        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDateCode")) = False Then
            TmpPartDateCode = CType(Ds.Tables("Inventory").Rows(0).Item("PartDateCode"), String)
        Else
            TmpPartDateCode = CType("", String)
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("Category")) = False Then
            TmpCategory = CType(Ds.Tables("Inventory").Rows(0).Item("Category"), String)
        Else
            TmpCategory = CType("", String)
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("UsageLocation")) = False Then
            TmpUsageLocation = CType(Ds.Tables("Inventory").Rows(0).Item("UsageLocation"), String)
        Else
            TmpUsageLocation = CType("", String)
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt1")) = False Then
            TmpUserField1 = CType(Ds.Tables("Inventory").Rows(0).Item("CustomTxt1"), String)
        Else
            TmpUserField1 = CType("", String)
        End If
        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt2")) = False Then
            TmpUserField2 = CType(Ds.Tables("Inventory").Rows(0).Item("CustomTxt2"), String)
        Else
            TmpUserField2 = CType("", String)
        End If
        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt3")) = False Then
            TmpUserField3 = CType(Ds.Tables("Inventory").Rows(0).Item("CustomTxt3"), String)
        Else
            TmpUserField3 = CType("", String)
        End If
        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt4")) = False Then
            TmpUserField4 = CType(Ds.Tables("Inventory").Rows(0).Item("CustomTxt4"), String)
        Else
            TmpUserField4 = CType("", String)
        End If
        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("CustomTxt5")) = False Then
            TmpUserField5 = CType(Ds.Tables("Inventory").Rows(0).Item("CustomTxt5"), String)
        Else
            TmpUserField5 = CType("", String)
        End If
        ' An assembly revision that is empty or only blanks means the part is not treated as an
        ' assembly. It then gets a list of purchase revisions; otherwise the assembly revision is
        ' shown read-only.
        Dim tmpAssyRev As String = Assembly.GetAssemblyRevision(StockNumlbl.Text)
        ' Weight is cleared first, and it is set only in the non-assembly branch. An assembly, or
        ' a part with no purchase rows or a null weight, leaves it empty.
        TmpWeight = CType("", String)

        If Len(Trim(tmpAssyRev)) = 0 Then
            'Need to get the Current Revision Number(DESC) and default to that
            ds2 = Purchase.GetALLPurchaseRevNum(StockNumlbl.Text)    'NOTE: (Modified to allow get all revs)
            If ds2.Tables("Purchase").Rows.Count > 0 Then
                If CheckNull(ds2.Tables("Purchase").Rows(0).Item("Weight")) = False Then
                    ' Weight 1234.5 formats as "1,234.50". Only the first purchase row supplies
                    ' it.
                    TmpWeight = Format(ds2.Tables("Purchase").Rows(0).Item("Weight"), "###,###,###,##0.00")
                Else
                    TmpWeight = CType("", String)
                End If
            End If

            'Load the combo box
            PartRevCmb.Items.Clear()
            Dim Count As Integer
            Flg = False
            ' Rows with a null BuyForWhich are skipped. Flg makes the first non-null value the
            ' combo's preselected text, so the row order returned for the purchase revisions sets
            ' the default.
            For Count = 1 To ds2.Tables("Purchase").Rows.Count
                If CheckNull(ds2.Tables("Purchase").Rows(Count - 1).Item("BuyForWhich")) = False Then
                    PartRevCmb.Items.Add(ds2.Tables("Purchase").Rows(Count - 1).Item("BuyForWhich"))
                    If Flg = False Then
                        PartRevCmb.Text = CType(ds2.Tables("Purchase").Rows(Count - 1).Item("BuyForWhich"), String)
                        Flg = True
                    End If
                End If
            Next Count
            ' Only one revision control is left visible. AddItemCmd_Click decides by
            ' RevNumTxt.Visible whether the revision comes from the text box or from the combo.
            RevNumTxt.Visible = False
            PartRevCmb.Visible = True
            PartRevCmb.Enabled = True
            PartRevCmb.BackColor = Color.LightYellow
        Else    'this is an Assembly Rev Number. hide the part revision list
            RevNumTxt.Text = CStr(tmpAssyRev)
            RevNumTxt.Visible = True
            PartRevCmb.Visible = False
        End If

        ' The flag tells the next search-list selection to clear the form before showing a new
        ' entry.
        NeedToClearFlag = True
        SelectedFrame.Visible = True
    End Sub
    Private Sub SearchLst1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst1.DoubleClick
        'NOTE: Added Assembly Rev Capability (so the part can be viewed for this screen, but not added.)
        Dim Inventory As New VIC.InventoryInfo

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' A part is loaded only when one of these four search options is checked. The lookup is
        ' always made with the "Manf Part #" key, whichever option is set.
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then

            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(Inventory.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))

        End If
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub SearchLst1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
        ' DoNotExecFlag suppresses this handler, for example while the list is being filled.
        If DoNotExecFlag Then Exit Sub
        ' After a part has been displayed, the next selection first resets the form and switches
        ' back to SearchLst1.
        If NeedToClearFlag Then
            ClearForm()
            SearchLst.Visible = False
            SearchLst1.Visible = True
            SearchLst1.Focus()
        End If

        NameLbl.Visible = True

        ' The supplier search keeps its results in a "Purchase" table; the other searches use
        ' "Inventory". The list index is used directly as the row index, so list and table order
        ' must match.
        If SupplierNameOpt.Checked = True Then

            If CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = CType(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription"), String)
            Else
                NameLbl.Text = CType("", String)
            End If

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                ' The picture is found by the stock number of the selected row.
                PictureFilename = CType(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum"), String)
                Image1.FindImage(Picture1, PictureFilename)
            End If
        Else


            If CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = CType(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription"), String)
            Else
                NameLbl.Text = CType("", String)
            End If

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = CType(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum"), String)
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
    End Sub
    Private Sub SetupGrid1()

        ' The style applies only to a bound table whose name is "WorkOrderTravelerItems", so
        ' ItemsDT must carry that table name for these columns to show.
        GridTableStyle1.MappingName = "WorkOrderTravelerItems"
        GridTableStyle1.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)

        Dim NumCol As New System.Windows.Forms.DataGridTextBoxColumn
        Dim DescCol As New System.Windows.Forms.DataGridTextBoxColumn
        Dim QtyCol As New System.Windows.Forms.DataGridTextBoxColumn
        Dim CommentCol As New System.Windows.Forms.DataGridTextBoxColumn

        With NumCol
            .MappingName = "AssemblyNum"
            ' LanguageFlag 0 gives English and 1 gives Spanish headers. Any other value leaves the
            ' header text unset.
            If LanguageFlag = 0 Then .HeaderText = "Stock #"
            If LanguageFlag = 1 Then .HeaderText = "Número del Inventario"
            .Width = 135
            .Alignment = HorizontalAlignment.Left
            .NullText = ""

            ' Each column's edit box is disabled, so grid cells cannot be typed into and changes
            ' go through the Add, Edit and Remove buttons.
            .TextBox.Enabled = False
        End With

        With DescCol
            .MappingName = "AssemblyName"
            If LanguageFlag = 0 Then .HeaderText = "Description"
            If LanguageFlag = 1 Then .HeaderText = "Descripción"
            .Width = 330
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With QtyCol
            .MappingName = "ItemQty"
            If LanguageFlag = 0 Then .HeaderText = "Qty."
            If LanguageFlag = 1 Then .HeaderText = "Cant."
            .Width = 50
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            ' A quantity of 1500 shows as "1,500".
            .Format = "###,###,###,##0"
        End With

        ' The comment column has zero width, so it is bound but not seen. DisplayGrid and
        ' DBGrid1_CurrentCellChanged read it as column index 3 to fill the comment box, which
        ' depends on it being added fourth.
        With CommentCol
            .MappingName = "ItemComment"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Try
            With GridTableStyle1.GridColumnStyles
                .Add(NumCol)
                .Add(DescCol)
                .Add(QtyCol)
                .Add(CommentCol)
            End With

            ' Any exception while adding the columns or the style is discarded, and the grid keeps
            ' whatever styles it already had.
            GridTableStyle1.AllowSorting = False
        Catch ex1 As Exception


        End Try
        Try
            DBGrid1.TableStyles.Add(GridTableStyle1)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The button works as a two-state toggle keyed on its caption in either language:
    ''' "Add"/"Añadir" enters edit mode and "Done"/"Completo" commits the item.
    ''' </summary>
    Private Sub AddItemCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddItemCmd.Click


        ' Nothing can be added until DisplayStockScreen has shown a part, because that is what
        ' makes this panel visible.
        If SelectedFrame.Visible = False Then Exit Sub
        If AddItemCmd.Text = "Add" Or AddItemCmd.Text = "Añadir" Then
            If LanguageFlag = 0 Then AddItemCmd.Text = "Done"
            If LanguageFlag = 1 Then AddItemCmd.Text = "Completo"
            ' During entry the other commands and the search are disabled, so the displayed part
            ' cannot change before Done.
            EditItemCmd.Enabled = False
            RemoveItemCmd.Enabled = False
            SearchFrame.Enabled = False
            CreateCmd.Enabled = False
            ItemCommentRTxt.Text = ""
            ItemCommentRTxt.ReadOnly = False
            ItemCommentRTxt.BackColor = Color.LightYellow

            ItemQtyLbl.Visible = True
            ItemQtyTxt.Visible = True
            ' The quantity defaults to 1 each time entry starts, and the comment starts blank.
            ItemQtyTxt.Text = "1"
            ItemQtyTxt.Focus()
            Exit Sub
        End If

        If AddItemCmd.Text = "Done" Or AddItemCmd.Text = "Completo" Then

            Dim Msg As MsgBoxResult
            ' The rounded value is range-checked before the later Integer conversion so that it
            ' cannot overflow. "3000000000" is rejected, while "2.5" passes because Math.Round
            ' gives 2 (banker's rounding).
            If IsNumeric(ItemQtyTxt.Text) = False OrElse Math.Round(CDbl(ItemQtyTxt.Text)) > Integer.MaxValue OrElse Math.Round(CDbl(ItemQtyTxt.Text)) < Integer.MinValue Then
                If LanguageFlag = 0 Then Msg = MsgBox("Please Enter a Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
                If LanguageFlag = 1 Then Msg = MsgBox("Por favor, escriba Un numérico Cantidad", MsgBoxStyle.Critical, "Información requirió")
                ItemQtyTxt.Focus()
                Exit Sub
            End If
            Dim strFilter As String
            ' Single quotes are doubled for the row filter, so stock number O'Ring becomes
            ' AssemblyNum = 'O''Ring'.
            strFilter = "AssemblyNum = '" + Replace(StockNumlbl.Text, "'", "''") + "'"

            Dim SortStr As String = "AssemblyNum"
            Dim TestRows() As DataRow = ItemsDT.Select(strFilter, SortStr)
            ' If the stock number is already listed, the item is not added and the form returns to
            ' the Add state. The part stays displayed, so the user can go on to Edit.
            If TestRows.GetUpperBound(0) > -1 Then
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

            Dim workRow As DataRow
            Dim workRows As DataRowCollection = ItemsDT.Rows()
            workRow = ItemsDT.NewRow()

            ' A field is set only when its trimmed text is non-empty; otherwise it keeps the
            ' column default. The quantity is always set.
            If Len(Trim(StockNumlbl.Text)) > 0 Then workRow("AssemblyNum") = Trim(StockNumlbl.Text)
            If Len(Trim(PartDescriptionLbl.Text)) > 0 Then workRow("AssemblyName") = Trim(PartDescriptionLbl.Text)
            If Len(Trim(ItemCommentRTxt.Text)) > 0 Then workRow("ItemComment") = Trim(ItemCommentRTxt.Text)
            ' The conversion rounds as above: "2.5" is stored as 2.
            workRow("ItemQty") = CType(ItemQtyTxt.Text, Integer)

            If RevNumTxt.Visible = True Then
                If Len(Trim(RevNumTxt.Text)) > 0 Then workRow("RevNum") = Trim(RevNumTxt.Text)
            Else
                If Len(Trim(PartRevCmb.Text)) > 0 Then workRow("RevNum") = Trim(PartRevCmb.Text)
            End If
            workRows.Add(workRow)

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

            ' Select Case takes the first match, so the fixed names are tried before the global
            ' field titles. If a global title were "Category", the category value would be copied
            ' instead. An unmatched setting leaves the text box unchanged, and each add overwrites
            ' the box with the newest part's value.
            If User1LinkTo <> "No Link" Then
                Select Case User1LinkTo
                    Case "Part Date Code"
                        UserDefField1Txt.Text = TmpPartDateCode
                    Case "Category"
                        UserDefField1Txt.Text = TmpCategory
                    Case "Usage Location"
                        UserDefField1Txt.Text = TmpUsageLocation
                    Case "Weight"
                        UserDefField1Txt.Text = TmpWeight
                    Case GlobalTextField1Title
                        UserDefField1Txt.Text = TmpUserField1
                    Case GlobalTextField2Title
                        UserDefField1Txt.Text = TmpUserField2
                    Case GlobalTextField3Title
                        UserDefField1Txt.Text = TmpUserField3
                    Case GlobalTextField4Title
                        UserDefField1Txt.Text = TmpUserField4
                    Case GlobalTextField5Title
                        UserDefField1Txt.Text = TmpUserField5
                End Select
            End If
            If User2LinkTo <> "No Link" Then
                Select Case User2LinkTo
                    Case "Part Date Code"
                        UserDefField2Txt.Text = TmpPartDateCode
                    Case "Category"
                        UserDefField2Txt.Text = TmpCategory
                    Case "Usage Location"
                        UserDefField2Txt.Text = TmpUsageLocation
                    Case "Weight"
                        UserDefField2Txt.Text = TmpWeight
                    Case GlobalTextField1Title
                        UserDefField2Txt.Text = TmpUserField1
                    Case GlobalTextField2Title
                        UserDefField2Txt.Text = TmpUserField2
                    Case GlobalTextField3Title
                        UserDefField2Txt.Text = TmpUserField3
                    Case GlobalTextField4Title
                        UserDefField2Txt.Text = TmpUserField4
                    Case GlobalTextField5Title
                        UserDefField2Txt.Text = TmpUserField5
                End Select
            End If
            If User3LinkTo <> "No Link" Then
                Select Case User3LinkTo
                    Case "Part Date Code"
                        UserDefField3Txt.Text = TmpPartDateCode
                    Case "Category"
                        UserDefField3Txt.Text = TmpCategory
                    Case "Usage Location"
                        UserDefField3Txt.Text = TmpUsageLocation
                    Case "Weight"
                        UserDefField3Txt.Text = TmpWeight
                    Case GlobalTextField1Title
                        UserDefField3Txt.Text = TmpUserField1
                    Case GlobalTextField2Title
                        UserDefField3Txt.Text = TmpUserField2
                    Case GlobalTextField3Title
                        UserDefField3Txt.Text = TmpUserField3
                    Case GlobalTextField4Title
                        UserDefField3Txt.Text = TmpUserField4
                    Case GlobalTextField5Title
                        UserDefField3Txt.Text = TmpUserField5
                End Select
            End If
            If User4LinkTo <> "No Link" Then
                Select Case User4LinkTo
                    Case "Part Date Code"
                        UserDefField4Txt.Text = TmpPartDateCode
                    Case "Category"
                        UserDefField4Txt.Text = TmpCategory
                    Case "Usage Location"
                        UserDefField4Txt.Text = TmpUsageLocation
                    Case "Weight"
                        UserDefField4Txt.Text = TmpWeight
                    Case GlobalTextField1Title
                        UserDefField4Txt.Text = TmpUserField1
                    Case GlobalTextField2Title
                        UserDefField4Txt.Text = TmpUserField2
                    Case GlobalTextField3Title
                        UserDefField4Txt.Text = TmpUserField3
                    Case GlobalTextField4Title
                        UserDefField4Txt.Text = TmpUserField4
                    Case GlobalTextField5Title
                        UserDefField4Txt.Text = TmpUserField5
                End Select
            End If

            ' The panel is hidden after a commit, so another part must be double-clicked before
            ' the next Add.
            DisplayGrid()
            SelectedFrame.Visible = False
        End If

    End Sub
    Private Sub DisplayGrid()

        ' With no rows the grid is not rebound; only the picture is hidden and the comment is
        ' cleared.
        If ItemsDT.Rows.Count > 0 Then


            With DBGrid1
                .DataSource = ItemsDT
                ExpandAllRows(DBGrid1)
                ' The grid navigates to the "WorkOrderTravelerItems" table, matching the style set
                ' up in SetupGrid1.
                .NavigateTo(0, "WorkOrderTravelerItems")

                ' Column 0 holds the stock number, which is used as the picture name. Column 3 is
                ' the hidden comment column.
                If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
                    PictureFilename = CType(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), String)
                    Image1.FindImage(PictureBox1, PictureFilename)
                End If

                If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 3)) = False Then
                    ItemCommentRTxt.Text = CType(DBGrid1.Item(DBGrid1.CurrentRowIndex, 3), String)
                Else
                    ItemCommentRTxt.Text = CType("", String)
                End If

                .Visible = True


            End With
        Else
            PictureBox1.Visible = False
            ItemCommentRTxt.Text = CType("", String)

        End If
    End Sub

    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        ' A row index of -1 means there is no current row, so there is nothing to show.
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        ' The logic matches DisplayGrid, so picking a grid row refreshes the picture and comment
        ' for that item.
        If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
            PictureFilename = CType(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), String)
            Image1.FindImage(PictureBox1, PictureFilename)
        End If

        If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 3)) = False Then
            ItemCommentRTxt.Text = CType(DBGrid1.Item(DBGrid1.CurrentRowIndex, 3), String)
        Else
            ItemCommentRTxt.Text = CType("", String)
        End If

    End Sub
End Class
