' Builds a read-only list of work order travelers with one grid row per distinct traveler item,
' and shows the selected row's details in labels beside the grid. On load, the first settings row
' from the item info box decides which user-defined and serial number labels are visible and what
' the user-defined captions say. Each traveler is then fetched, its distinct items are fetched,
' and traveler and item fields are merged into rows of TravelerDT. SetupGrid1 binds that table to
' DBGrid1 with a fixed column order, and DisplayGrid1 reads cells back by those positions, so the
' two must change together. Selecting a cell refreshes the details, and the view command opens the
' full traveler form for the selected traveler number.
Option Strict Off
Option Explicit On

Imports AllaTo.PRIDANIA

Public Class WorkOrderTravelerListViewFrm

   ''' <summary>
   ''' Column layout for DBGrid1, filled once by SetupGrid1; its MappingName must match the bound
   ''' table's name for these column styles to take effect.
   ''' </summary>
   Dim GridTableStyle1 As New System.Windows.Forms.DataGridTableStyle()
   ''' <summary>
   ''' All travelers, loaded once in the load handler; the loop reads its rows by the zero-based
   ''' index K - 1.
   ''' </summary>
   Dim TravelerDS As DataSet
   ''' <summary>
   ''' Distinct items of the traveler being processed; it is replaced on each pass of the outer
   ''' loop, so after loading it holds only the last traveler's items.
   ''' </summary>
   Dim TravelerItemsDS As DataSet

   ''' <summary>
   ''' Image loader used by DisplayGrid1 to fill PictureBox1 for the selected row.
   ''' </summary>
   Private Image1 As New ViewImage

   ''' <summary>
   ''' Visibility flags read from the first settings row; they stay False when that table has no
   ''' rows, which hides every optional label.
   ''' </summary>
   Dim IncludeUserDef1 As Boolean
   Dim IncludeUserDef2 As Boolean
   Dim IncludeUserDef3 As Boolean
   Dim IncludeUserDef4 As Boolean
   Dim IncludeSerialNum As Boolean

   ''' <summary>
   ''' Flattened table bound to DBGrid1: one row per traveler item, each carrying a copy of its
   ''' traveler's fields.
   ''' </summary>
   Dim TravelerDT As DataTable

   ''' <summary>
   ''' Order matters: labels are configured from the settings first, then rows are built, and only
   ''' then is the grid bound and the first row's details shown.
   ''' </summary>
   Private Sub WorkOrderTravelerListViewFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Dim TravelerInfo As New WorkOrderTravelerInfo
      Dim InventoryInfo1 As New InventoryInfo
      Dim ItemBoxDS As DataSet
      Dim CustomerInfo1 As New CustomerInfo

      Dim NewRow As DataRow
      Dim Rows As DataRowCollection

      Dim K As Integer

      ' Only row 0 of the settings table is used; any further rows are ignored.
      ItemBoxDS = TravelerInfo.GetAllItemBoxInfo
      ' CBool of the count is True for any nonzero count, so this block runs only when at least
      ' one settings row exists.
      If CBool(ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows.Count) Then
         IncludeUserDef1 = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef1")
         IncludeUserDef2 = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef2")
         IncludeUserDef3 = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef3")
         IncludeUserDef4 = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef4")
         IncludeSerialNum = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeSerialNum")

         ' A null caption leaves the label with its existing text instead of blanking it.
         If CheckNull(ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")) = False Then
            UserDefField1Lbl.Text = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")
         End If

         If CheckNull(ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")) = False Then
            UserDefField2Lbl.Text = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")
         End If

         If CheckNull(ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")) = False Then
            UserDefField3Lbl.Text = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")
         End If
         If CheckNull(ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")) = False Then
            UserDefField4Lbl.Text = ItemBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")
         End If
      End If

      ' Each caption label and its value label are shown or hidden together, so a field never
      ' shows a value without its caption.
      If IncludeUserDef1 = True Then
         UserDefField1Lbl.Visible = True
         UserDefField1Lbl_Info.Visible = True
      Else
         UserDefField1Lbl.Visible = False
         UserDefField1Lbl_Info.Visible = False
      End If

      If IncludeUserDef2 = True Then
         UserDefField2Lbl.Visible = True
         UserDefField2Lbl_Info.Visible = True
      Else
         UserDefField2Lbl.Visible = False
         UserDefField2Lbl_Info.Visible = False
      End If

      If IncludeUserDef3 = True Then
         UserDefField3Lbl.Visible = True
         UserDefField3Lbl_Info.Visible = True
      Else
         UserDefField3Lbl.Visible = False
         UserDefField3Lbl_Info.Visible = False
      End If

      If IncludeUserDef4 = True Then
         UserDefField4Lbl.Visible = True
         UserDefField4Lbl_Info.Visible = True
      Else
         UserDefField4Lbl.Visible = False
         UserDefField4Lbl_Info.Visible = False
      End If

      ' The serial number caption and value follow the same rule as the user-defined fields.
      If IncludeSerialNum = True Then
         SerialNumLbl.Visible = True
         SerialNumLbl1.Visible = True
      Else
         SerialNumLbl.Visible = False
         SerialNumLbl1.Visible = False
      End If

      ' The blank table supplies the columns the loop fills; Rows is a live reference, so Rows.Add
      ' below appends straight into TravelerDT.
      TravelerDT = TravelerInfo.CreateBlankWorkOrderItemsDT

      Rows = TravelerDT.Rows


      TravelerDS = TravelerInfo.GetALLTravelerInfo


      ' With no travelers the method returns here, before SetupGrid1 and DisplayGrid1 run, so the
      ' grid stays unbound and the detail labels keep their current text.
      If TravelerDS.Tables("WorkOrderTraveler").Rows.Count = 0 Then
         Exit Sub
      End If

      ' Maximum equals the traveler count and Value runs from 1 to that count, so with 40
      ' travelers the bar is full when the 40th is processed.
      ProgressBar1.Maximum = TravelerDS.Tables("WorkOrderTraveler").Rows.Count
      ProgressBar1.Visible = True

      For K = 1 To TravelerDS.Tables("WorkOrderTraveler").Rows.Count
         ProgressBar1.Value = K

         ' Items are looked up by the traveler number as a string; a traveler with no items adds
         ' no row, so 3 travelers holding 2, 0 and 4 items give 6 grid rows and the second
         ' traveler does not appear.
         TravelerItemsDS = TravelerInfo.GetWorkOrderTravelerItemsDistinct(CStr(TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WorkOrderTravelerNum")))

         If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 0 Then
            Dim J As Integer
            For J = 1 To TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count
               NewRow = TravelerDT.NewRow
               ' Footer is filled from an inventory lookup keyed by the item's AssemblyNum, and
               ' the grid shows it under the Part #. header.
               NewRow.Item("Footer") = InventoryInfo1.GetInventoryManfPartNum(CStr(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(J - 1).Item("AssemblyNum")))
               NewRow.Item("AssemblyNum") = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(J - 1).Item("AssemblyNum")
               NewRow.Item("AssemblyName") = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(J - 1).Item("AssemblyName")
               NewRow.Item("RevNum") = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(J - 1).Item("RevNum")
               NewRow.Item("ItemQty") = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(J - 1).Item("ItemQty")
               NewRow.Item("ItemComment") = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(J - 1).Item("ItemComment")
               ' Traveler-level fields are copied into every item row, so a traveler with 4 items
               ' repeats them 4 times.
               NewRow.Item("WorkOrderTravelerNum") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WorkOrderTravelerNum")
               NewRow.Item("CustomerName") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("CustomerName")
               NewRow.Item("WorkStatus") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WorkStatus")
               ' The closed flag becomes the text shown in the O / C. column.
               If TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WOClosed") = True Then
                  NewRow.Item("WOClosedTxt") = "Closed"
               Else
                  NewRow.Item("WOClosedTxt") = "Open"
               End If

               NewRow.Item("WorkOrderTravelerName") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WorkOrderTravelerName")
               NewRow.Item("CustomerOrderNum") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("CustomerOrderNum")

               ' Date fields are copied only when not null; otherwise the new row keeps the
               ' column's default.
               If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WODateCreated")) = False Then
                  NewRow.Item("WODateCreated") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WODateCreated")
               End If

               If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("DueDate")) = False Then
                  NewRow.Item("DueDate") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("DueDate")
               End If

               If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WODateClosed")) = False Then
                  NewRow.Item("WODateClosed") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WODateClosed")
               End If

               NewRow.Item("WOTotalHours") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WOTotalHours")
               NewRow.Item("WOTotalCost") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WOTotalCost")

               NewRow.Item("SerialNum") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("SerialNum")

               NewRow.Item("UserDef1") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("UserDef1")
               NewRow.Item("UserDef2") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("UserDef2")
               NewRow.Item("UserDef3") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("UserDef3")
               NewRow.Item("UserDef4") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("UserDef4")
               NewRow.Item("WOComment") = TravelerDS.Tables("WorkOrderTraveler").Rows(K - 1).Item("WOComment")

               ' Adding the row here makes it part of the table bound to DBGrid1 once SetupGrid1
               ' runs.
               Rows.Add(NewRow)
            Next J
         End If
      Next K

      ' DisplayGrid1 is called directly after binding so the labels show the current row without
      ' waiting for a cell change.
      SetupGrid1()
      DisplayGrid1()

      ProgressBar1.Visible = False
   End Sub

   ''' <summary>
   ''' The order of the Add calls below, not the ColumnStyle numbers, fixes the positions
   ''' DisplayGrid1 reads: 0 to 4 are visible columns, and 5 to 22 have width 0, hidden but still
   ''' readable by index.
   ''' </summary>
   Private Sub SetupGrid1()


      Dim ColumnStyle1 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle2 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle3 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle4 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle5 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle6 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle7 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle10 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle11 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle12 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle13 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle14 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle15 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle16 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle17 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle18 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle19 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle20 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle21 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle22 As New System.Windows.Forms.DataGridTextBoxColumn()

      Dim ColumnStyle23 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle24 As New System.Windows.Forms.DataGridTextBoxColumn()
      Dim ColumnStyle25 As New System.Windows.Forms.DataGridTextBoxColumn()


      'Grid1
      GridTableStyle1.MappingName = "WorkOrderTravelerItems"
      ' The alternating row color is looked up by name from CurrentAlternatingBackColor.
      GridTableStyle1.AlternatingBackColor = Drawing.Color.FromName(CurrentAlternatingBackColor)


      With ColumnStyle1
         .MappingName = "WorkOrderTravelerNum"
         .HeaderText = "Traveler #"
         .Width = 150
         .Alignment = HorizontalAlignment.Left
         .NullText = ""
         ' Disabling each column's text box keeps its cells from being edited.
         .TextBox.Enabled = False
      End With

      With ColumnStyle10
         .MappingName = "CustomerName"
         .HeaderText = "Customer Name"
         .Width = 400
         .Alignment = HorizontalAlignment.Left
         .TextBox.Enabled = False
      End With

      With ColumnStyle11
         .MappingName = "Footer"
         .HeaderText = "Part #."
         .Width = 225
         .Alignment = HorizontalAlignment.Left
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle12
         .MappingName = "WorkStatus"
         .HeaderText = "Status"
         .Width = 100
         .Alignment = HorizontalAlignment.Left
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle13
         .MappingName = "WOClosedTxt"
         .HeaderText = "O / C."
         .Width = 50
         .Alignment = HorizontalAlignment.Left
         .NullText = ""
         .TextBox.Enabled = False
      End With

      ' Width 0 hides this and each later column; they exist only to carry values for DisplayGrid1
      ' and the image lookup.
      With ColumnStyle14
         .MappingName = "WorkOrderTravelerName"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle15
         .MappingName = "CustomerOrderNum"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With


      With ColumnStyle16
         .MappingName = "WODateCreated"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle17
         .MappingName = "DueDate"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle18
         .MappingName = "WODateClosed"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle19
         .MappingName = "WOTotalHours"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle20
         .MappingName = "WOTotalCost"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle21
         .MappingName = "SerialNum"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle2
         .MappingName = "UserDef1"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle3
         .MappingName = "UserDef2"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle4
         .MappingName = "UserDef3"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle5
         .MappingName = "UserDef4"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle6
         .MappingName = "WOComment"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle7
         .MappingName = "ItemComment"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle22
         .MappingName = "AssemblyName"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle23
         .MappingName = "AssemblyNum"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle24
         .MappingName = "ItemQty"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      With ColumnStyle25
         .MappingName = "RevNum"
         .HeaderText = ""
         .Width = 0
         .Alignment = HorizontalAlignment.Right
         .NullText = ""
         .TextBox.Enabled = False
      End With

      ' Position in this list is the column index used by DisplayGrid1, e.g. ColumnStyle14
      ' (WorkOrderTravelerName) is added sixth, so it is index 5; inserting or moving an Add
      ' shifts every later index. Exceptions are caught and ignored, leaving whatever columns were
      ' already added.
      Try
         With GridTableStyle1.GridColumnStyles
            .Add(ColumnStyle1)
            .Add(ColumnStyle10)
            .Add(ColumnStyle11)
            .Add(ColumnStyle12)
            .Add(ColumnStyle13)
            .Add(ColumnStyle14)
            .Add(ColumnStyle15)
            .Add(ColumnStyle16)
            .Add(ColumnStyle17)
            .Add(ColumnStyle18)
            .Add(ColumnStyle19)
            .Add(ColumnStyle20)
            .Add(ColumnStyle21)
            .Add(ColumnStyle2)
            .Add(ColumnStyle3)
            .Add(ColumnStyle4)
            .Add(ColumnStyle5)
            .Add(ColumnStyle6)
            .Add(ColumnStyle7)
            .Add(ColumnStyle22)
            .Add(ColumnStyle23)
            .Add(ColumnStyle24)
            .Add(ColumnStyle25)
         End With
      Catch err As Exception
      End Try

      ' A failure to add the table style is ignored, and the grid then shows the table without
      ' these column settings.
      Try
         DBGrid1.TableStyles.Add(GridTableStyle1)
      Catch err As Exception
      End Try


      With DBGrid1
         ' TravelerDT is bound first so that ExpandAllRows and NavigateTo act on its rows;
         ' NavigateTo goes from row 0 through the relation named WorkOrderTravelerItems.
         .DataSource = TravelerDT
         ExpandAllRows(DBGrid1)
         .NavigateTo(0, "WorkOrderTravelerItems")
      End With

   End Sub

   ''' <summary>
   ''' Copies the current grid row's visible and hidden cells into the detail labels, reading each
   ''' cell by the column index fixed in SetupGrid1; each null cell clears its label so no value
   ''' carries over from the previously selected row.
   ''' </summary>
   Private Sub DisplayGrid1()
      ' CurrentRowIndex is -1 when the grid has no current row, and then every label keeps its
      ' text.
      If DBGrid1.CurrentRowIndex = -1 Then
         Exit Sub
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 5)) = False Then
         TravelerNameLbl.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 5))
      Else
         TravelerNameLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 6)) = False Then
         CustomerOrderNumLbl.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 6))
      Else
         CustomerOrderNumLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 7)) = False Then
         ' Indices 7 to 9 are the created, due and closed dates, each formatted with
         ' ComputerDateFormat.
         TravelerDateCreatedLbl.Text = Format$(DBGrid1.Item(DBGrid1.CurrentRowIndex, 7), ComputerDateFormat)
      Else
         TravelerDateCreatedLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 8)) = False Then
         DueDateLbl.Text = Format$(DBGrid1.Item(DBGrid1.CurrentRowIndex, 8), ComputerDateFormat)
      Else
         DueDateLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 9)) = False Then
         WODateClosedLbl.Text = Format$(DBGrid1.Item(DBGrid1.CurrentRowIndex, 9), ComputerDateFormat)
      Else
         WODateClosedLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 10)) = False Then
         ' Totals show two decimals with thousands grouping, e.g. 1234.5 becomes 1,234.50.
         WOTotalHours.Text = Format$(DBGrid1.Item(DBGrid1.CurrentRowIndex, 10), "###,###,###,##0.00")
      Else
         WOTotalHours.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 11)) = False Then
         WOTotalCostLbl.Text = Format$(DBGrid1.Item(DBGrid1.CurrentRowIndex, 11), "###,###,###,##0.00")
      Else
         WOTotalCostLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 12)) = False Then
         SerialNumLbl1.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 12))
      Else
         SerialNumLbl1.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 13)) = False Then
         UserDefField1Lbl_Info.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 13))
      Else
         UserDefField1Lbl_Info.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 14)) = False Then
         UserDefField2Lbl_Info.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 14))
      Else
         UserDefField2Lbl_Info.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 15)) = False Then
         UserDefField3Lbl_Info.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 15))
      Else
         UserDefField3Lbl_Info.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 16)) = False Then
         UserDefField4Lbl_Info.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 16))
      Else
         UserDefField4Lbl_Info.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 17)) = False Then
         WOComment.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 17))
      Else
         WOComment.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 18)) = False Then
         TravelerItemComment.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 18))
      Else
         TravelerItemComment.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 19)) = False Then
         ' Index 19 is AssemblyName, shown as the part description; index 20, AssemblyNum, fills
         ' the stock number.
         PartDescriptionLbl.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 19))
      Else
         PartDescriptionLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 20)) = False Then
         StockNumLbl.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 20))
      Else
         StockNumLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 21)) = False Then
         ' Quantity shows no decimals with thousands grouping, e.g. 1500 becomes 1,500.
         QtyLbl.Text = Format$(DBGrid1.Item(DBGrid1.CurrentRowIndex, 21), "###,###,###,##0")
      Else
         QtyLbl.Text = ""
      End If

      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 22)) = False Then
         RevNumLbl.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 22))
      Else
         RevNumLbl.Text = ""
      End If

      ' Index 20 is read again as the image key: the AssemblyNum is stored in PictureFilename and
      ' passed to FindImage with PictureBox1; when it is null FindImage is not called and
      ' PictureBox1 keeps its previous image.
      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 20)) = False Then
         PictureFilename = DBGrid1.Item(DBGrid1.CurrentRowIndex, 20)
         Call Image1.FindImage(PictureBox1, PictureFilename)
      End If


   End Sub

   ''' <summary>
   ''' Every change of current cell, including a move within the same row, refreshes all detail
   ''' labels.
   ''' </summary>
   Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
      DisplayGrid1()
   End Sub


   ''' <summary>
   ''' Opens the full traveler form modally for the traveler in the selected row.
   ''' </summary>
   Private Sub ViewTravelerCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTravelerCmd.Click


      ' The flag is set before the row check, so it is set even when no row is selected.
      MinMaxHasBeenSetFlag = True

      If DBGrid1.CurrentRowIndex = -1 Then
         Exit Sub
      End If

      ' Column 0 is the traveler number; it is stored in GlobalWorkOrderNum before the dialog is
      ' shown, and nothing opens when it is null.
      If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
         GlobalWorkOrderNum = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
         Dim OpenForm3 As WorkOrderTravelerFrm
         Cursor = Cursors.WaitCursor
         ' OpenForm3 holds no instance when ShowDialog is first called, so control reaches the
         ' Catch, which creates WorkOrderTravelerFrm and shows it modally.
         Try
            OpenForm3.ShowDialog()
         Catch err As Exception
            OpenForm3 = New WorkOrderTravelerFrm
            OpenForm3.ShowDialog()
         End Try

         ' ShowDialog is modal, so the cursor returns to default only after the traveler form
         ' closes.
         Cursor = Cursors.Default
      End If


   End Sub
End Class
