' Loads and lays out the work order traveler screen. Load fills the customer and employee lists
' and reads the single item-info settings row to decide which user-defined and serial number
' fields show. It then builds the two start/stop tables, styles the five grids and, depending on
' flags declared outside these methods, opens an existing traveler. Each SetupGrid method builds a
' DataGridTableStyle whose MappingName must equal the name of the table the matching DisplayGrid
' method later binds, or the grid falls back to default columns. CreateNewCmd_Click shows the
' new-traveler form, waits in a message loop until DoneFlag is set, and then reads the new
' traveler's header and items by GlobalBuildOrderNum. State passes between these methods through
' form-level values such as TravelerDS, TravelerItemsDS, the Include flags and the Global* values.
Imports AllaTo.PRIDANIA

Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposes the form as soon as it closes, releasing its controls and grid styles; this
    ''' instance cannot be shown again afterwards.
    ''' </summary>
    Private Sub WorkOrderTravelerFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The order matters: the Include flags must be read before the visibility block uses them, and
    ''' the grid styles must be attached before GetandDisplayTraveler can bind any data to those
    ''' grids.
    ''' </summary>
    Private Sub WorkOrderTravelerFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WOTravelerInfoBoxDS As DataSet
        Dim CustomerInfoDS As DataSet
        Dim i As Integer
        Dim WOTInfo As New WorkOrderTravelerInfo
        Dim CustomerInfo As New CustomerInfo
        Dim EmployeeInfo As New EmployeeInfo
        Dim EmployeeDS As DataSet

        CustomerInfoDS = CustomerInfo.GetAllCustomerInfo
        ' A blank entry goes in first, so customer names start at item index 1 and index 0 stands
        ' for no customer chosen.
        Me.CustomerNameCmb.Items.Clear()
        Me.CustomerNameCmb.Items.Add("")
        ' The loop is one-based and reads row i - 1, so with 3 customer rows i runs 1 to 3 and
        ' rows 0, 1 and 2 are added in table order.
        For i = 1 To CustomerInfoDS.Tables("Customer").Rows.Count
            Me.CustomerNameCmb.Items.Add(CustomerInfoDS.Tables("Customer").Rows(i - 1).Item("CustomerName"))
        Next i

        WOTravelerInfoBoxDS = WOTInfo.GetAllItemBoxInfo
        ' Only the first settings row is used. When the table is empty, a default record is saved
        ' and the Include flags keep whatever values they already held, so the visibility block
        ' below runs on those earlier values.
        If WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows.Count > 0 Then
            ' The Include flags are converted without a null check, so these columns are expected
            ' to hold values. The UserDef captions below are only set when non-null, otherwise
            ' each label keeps its current text.
            IncludeUserDef1 = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef1"), Boolean)
            IncludeUserDef2 = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef2"), Boolean)
            IncludeUserDef3 = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef3"), Boolean)
            IncludeUserDef4 = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef4"), Boolean)
            IncludeSerialNum = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeSerialNum"), Boolean)
            If CheckNull(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")) = False Then
                UserDefField1Lbl.Text = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1"), String)
            End If
            If CheckNull(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")) = False Then
                UserDefField2Lbl.Text = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2"), String)
            End If
            If CheckNull(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")) = False Then
                UserDefField3Lbl.Text = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3"), String)
            End If
            If CheckNull(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")) = False Then
                UserDefField4Lbl.Text = CType(WOTravelerInfoBoxDS.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4"), String)
            End If
        Else
            'No record exists in the table so create a default record
            WOTInfo.SaveAllInfo(True, False, False, False, False, False, False, False, "", "", "", "", "", "", "", "")
        End If

        ' Each user-defined field is shown or hidden as a pair: the caption label and its _Info
        ' value label. This keeps a caption from appearing without its value or the reverse.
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
        If IncludeSerialNum = True Then
            SerialNumLbl.Visible = True
            SerialNumRTxt.Visible = True
        Else
            SerialNumLbl.Visible = False
            SerialNumRTxt.Visible = False
        End If

        ' Both employee dropdowns get the same list, each with a leading blank entry, in the same
        ' one-based row order as the customer combo.
        LoginUserNameDrop.Items.Clear()
        LoginUserNameDrop1.Items.Clear()
        EmployeeDS = EmployeeInfo.GetInfo
        LoginUserNameDrop.Items.Add("")
        LoginUserNameDrop1.Items.Add("")
        For i = 1 To EmployeeDS.Tables("Employee").Rows.Count
            LoginUserNameDrop.Items.Add(EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name"))
            LoginUserNameDrop1.Items.Add(EmployeeDS.Tables("Employee").Rows(i - 1).Item("Name"))
        Next i

        ' Two separate blank start/stop tables are created, one for each start/stop grid. Sorting
        ' on the User column through DefaultView also orders the rows a DataGrid shows when the
        ' table itself is bound, because binding a DataTable goes through its DefaultView.
        TravelerStartStopDT = WOTInfo.CreateBlankStartStopDT
        TravelerStartStopDT.DefaultView.Sort = "User"
        TravelerStartStopDT1 = WOTInfo.CreateBlankStartStopDT
        TravelerStartStopDT1.DefaultView.Sort = "User"
        ' The stop buttons show only when the setting is exactly 1.
        If OperationStartStopEnable = 1 Then
            StopOperationCmd.Visible = True
            StopSignOffCmd.Visible = True
        Else
            StopOperationCmd.Visible = False
            StopSignOffCmd.Visible = False
        End If


        '****Setup a TableStyle for displaying WorkOrders******
        SetupGrid1()
        ' Each setup call attaches one table style to one grid. They run once here, before any
        ' data is bound.
        SetupGrid2()
        SetupGrid3()
        SetupGrid4()
        SetupGrid5()
        'Enable the 8130 Travelers
        If FAA8130FormFlag = 1 Then
            ' The 8130 buttons are only ever switched on here, never hidden, so when the flag is
            ' not 1 they keep their existing visibility.
            CreateEdit8130Cmd.Visible = True
            Print8130Cmd.Visible = True
        End If
        ' When MinMaxHasBeenSetFlag is True, creating a new traveler is hidden and the traveler in
        ' GlobalWorkOrderNum is opened directly.
        If MinMaxHasBeenSetFlag = True Then
            CreateNewCmd.Visible = False
            ReqFrame.Visible = False
            GetandDisplayTraveler(GlobalWorkOrderNum)
        End If
        ' Otherwise a non-blank GlobalBuildOrderNum is copied into GlobalWorkOrderNum and opened.
        ' For example, a value of "  " trims to length 0 and opens nothing. If neither case
        ' applies, the form opens with no traveler loaded.
        If MinMaxHasBeenSetFlag = False And Len(Trim(GlobalBuildOrderNum)) > 0 Then
            GlobalWorkOrderNum = GlobalBuildOrderNum
            GetandDisplayTraveler(GlobalWorkOrderNum)
        End If
        ' The lead-days and sales-order controls below are only made visible, never hidden, and
        ' SalesOrderNumLbl is cleared so no stale number shows.
        If TravelerLeadDaysFlag = 1 Then
            LeadDaysLbl1.Visible = True
            LeadDaysLbl.Visible = True
            EditLeadDaysCmd.Visible = True
        End If
        If TravelerCreateSalesOrderFlag = 1 Then
            CreateSalesOrderCmd.Visible = True
            ChangeShippingCmd.Visible = True
            SoNumLbl.Visible = True
            SalesOrderNumLbl.Visible = True
            SalesOrderNumLbl.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Starts the new-traveler form and blocks until it reports back through DoneFlag and
    ''' CancelFlag. It then fills the header labels, user-defined fields and item grid from the
    ''' records stored under GlobalBuildOrderNum.
    ''' </summary>
    Private Sub CreateNewCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewCmd.Click
        Dim WOTravelerFrm As NewWorkOrderTravelerFrm
        Dim WOTInfo As New WorkOrderTravelerInfo

        ' Both flags are reset before the child form opens, so values left over from an earlier
        ' run cannot end the wait loop early or cancel this one.
        CancelFlag = False
        DoneFlag = False
        Cursor = Cursors.WaitCursor
        Try
            ' WOTravelerFrm holds Nothing at this point, so this Show throws. The Catch then
            ' creates the form and shows it, which is the path that actually opens it.
            WOTravelerFrm.Show()
        Catch
            WOTravelerFrm = New NewWorkOrderTravelerFrm
            WOTravelerFrm.Show()
        End Try
        Try
            ' Only the local reference is dropped; the shown form stays open on its own.
            WOTravelerFrm = Nothing
        Catch ex As Exception
            'Do nothing
        End Try
        Me.Cursor = Cursors.Default
        ' Keeps this form responsive while it waits. The loop exits only once DoneFlag becomes
        ' True, and CancelFlag is checked afterwards to decide whether anything is loaded.
        While DoneFlag = False
            System.Windows.Forms.Application.DoEvents()
        End While
        ' The operations and sign-off frames are hidden even on cancel, so they never show data
        ' from a previously opened traveler.
        TravelerOperationsFrame.Visible = False
        ProcessSignOffFrame.Visible = False
        Cursor = Cursors.Default
        If CancelFlag = True Then
            Exit Sub
        End If
        TravelerInfoFrame.Visible = True
        TravelerItemsFrame.Visible = True
        'Copy the values loaded into the form to some labels
        TravelerNumLbl.Text = GlobalBuildOrderNum
        TravelerNameLbl.Text = GlobalBOName
        WOComment.Text = GlobalBOComment
        TravelerDateCreatedLbl.Text = GlobalBOStartDate
        CustomerNameLbl.Text = GlobalDropShipAddress
        DueDateLbl.Text = GlobalBOWarehouseNum
        WOClosedlbl.Text = "NO"
        WOClosedlbl.ForeColor = Color.Green
        WODateClosedLbl.Text = ""
        WOTotalCostLbl.Text = "0.00"
        WOTotalHours.Text = "0"
        ' Rows(0) is read without a row count check, so a traveler record for GlobalBuildOrderNum
        ' is expected to exist by now. Each nullable column below falls back to an empty string.
        TravelerDS = WOTInfo.GetWorkOrderTravelerInfo(GlobalBuildOrderNum)
        If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef1")) = False Then
            UserDefField1Lbl_Info.Text = CType(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef1"), String)
        Else : UserDefField1Lbl_Info.Text = ""
        End If
        If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef2")) = False Then
            UserDefField2Lbl_Info.Text = CType(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef2"), String)
        Else : UserDefField2Lbl_Info.Text = ""
        End If
        If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef3")) = False Then
            UserDefField3Lbl_Info.Text = CType(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef3"), String)
        Else : UserDefField3Lbl_Info.Text = ""
        End If
        If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef4")) = False Then
            UserDefField4Lbl_Info.Text = CType(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("UserDef4"), String)
        Else : UserDefField4Lbl_Info.Text = ""
        End If
        If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum")) = False Then
            SerialNumRTxt.Text = CType(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum"), String)
        Else : SerialNumRTxt.Text = ""
        End If
        If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus")) = False Then
            WorkStatusLbl.Text = CType(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus"), String)
        Else : WorkStatusLbl.Text = ""
        End If
        'Added customer order number
        If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("CustomerOrderNum")) = False Then
            CustomerOrderNumLbl.Text = CType(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("CustomerOrderNum"), String)
        Else : CustomerOrderNumLbl.Text = ""
        End If
        ' The item grid is loaded from the distinct items query and shown by DisplayGrid1, which
        ' handles an empty item table.
        TravelerItemsDS = WOTInfo.GetWorkOrderTravelerItemsDistinct(GlobalBuildOrderNum)
        ' Display a Grid.
        DisplayGrid1()
        ' ReqFrame is shown again only when MinMaxHasBeenSetFlag is False, matching Load, which
        ' hides it when that flag is True.
        If MinMaxHasBeenSetFlag = False Then
            ReqFrame.Visible = True
        End If
    End Sub
    '==============================================================================
    ' SUBROUTINE: SetupGrid1
    ' Description: Used for setting up the work order item info in a 
    ' GridTableStyle.
    '==============================================================================
    Private Sub SetupGrid1()
        ' The style applies only to a bound table named WorkOrderTravelerItems. Grids 2 and 4 use
        ' the same name because their datasets also name their table that way.
        GridTableStyle1.MappingName = "WorkOrderTravelerItems"
        GridTableStyle1.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        ' Set custom formatting for the first column.
        Dim AssemblyNumTextCol As New DataGridTextBoxColumn
        ' Columns without NullText (here AssemblyName) show the DataGrid default null text for
        ' DBNull cells instead of a blank.
        Dim AssemblyNameTextCol As New DataGridTextBoxColumn
        Dim RevNumTextCol As New DataGridTextBoxColumn
        Dim ItemQtyTextCol As New DataGridTextBoxColumn
        Dim ItemCommentTextCol As New DataGridTextBoxColumn
        With AssemblyNumTextCol
            .MappingName = "AssemblyNum"
            .HeaderText = "Stock #"
            .Width = 140
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Disabling each column's edit TextBox keeps users from typing into cells in this
            ' display grid.
            .TextBox.Enabled = False
        End With
        With AssemblyNameTextCol
            .MappingName = "AssemblyName"
            .HeaderText = "Description"
            .Width = 330
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With RevNumTextCol
            .MappingName = "RevNum"
            .HeaderText = "Rev #"
            .Width = 70
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With ItemQtyTextCol
            .MappingName = "ItemQty"
            .HeaderText = "Qty."
            .Width = 50
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            ' Groups thousands with commas and always shows at least one digit, so 1234 displays
            ' as 1,234 and 0 displays as 0.
            .Format = "###,###,###,##0"
        End With
        With ItemCommentTextCol
            .MappingName = "ItemComment"
            .HeaderText = ""
            ' Zero width keeps ItemComment in the style as a column while hiding it; its text is
            ' shown in ItemCommentRTxt instead.
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With
        ' Errors from adding columns or attaching the style are swallowed, so setup goes on and
        ' the grid keeps whatever styles it already has.
        Try
            With GridTableStyle1.GridColumnStyles
                .Add(AssemblyNumTextCol)
                .Add(AssemblyNameTextCol)
                .Add(RevNumTextCol)
                .Add(ItemQtyTextCol)
                .Add(ItemCommentTextCol)
            End With
            GridTableStyle1.AllowSorting = False
        Catch ex As Exception
            'Do nothing
        End Try
        ' Set again outside the Try so sorting stays off even if adding a column threw before the
        ' first assignment.
        GridTableStyle1.AllowSorting = False
        Try
            DBGrid1.TableStyles.Add(GridTableStyle1)
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub
    ''' <summary>
    ''' Styles the operations grid. Only OperationName is visible; the other four columns are kept
    ''' at width 0 so they exist in the style without showing.
    ''' </summary>
    Private Sub SetupGrid2()
        ' The same mapping name as grid 1 works because DisplayGrid2 binds the DefaultView of the
        ' operations dataset's WorkOrderTravelerItems table.
        GridTableStyle2.MappingName = "WorkOrderTravelerItems"
        GridTableStyle2.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        ' Set custom formatting for the first column.
        Dim OperationNameTextCol As New DataGridTextBoxColumn
        Dim AutoNumberTextCol As New DataGridTextBoxColumn
        Dim OperationCommentTextCol As New DataGridTextBoxColumn
        Dim OperationItemNumTextCol As New DataGridTextBoxColumn
        Dim LeadDaysTextCol As New DataGridTextBoxColumn
        With OperationNameTextCol
            .MappingName = "OperationName"
            .HeaderText = "Operation"
            .Width = 235
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With AutoNumberTextCol
            .MappingName = "AutoNumber"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With OperationCommentTextCol
            .MappingName = "OperationComment"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With OperationItemNumTextCol
            .MappingName = "OperationItemNum"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With LeadDaysTextCol
            .MappingName = "LeadDays"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        Try
            With GridTableStyle2.GridColumnStyles
                .Add(OperationNameTextCol)
                .Add(AutoNumberTextCol)
                .Add(OperationCommentTextCol)
                .Add(OperationItemNumTextCol)
                .Add(LeadDaysTextCol)
            End With
        Catch ex As Exception
            'Do nothing
        End Try
        GridTableStyle2.AllowSorting = False
        Try
            DBGrid2.TableStyles.Add(GridTableStyle2)
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub
    ''' <summary>
    ''' Styles a start/stop grid with visible User, Function and TimeDate columns. The style only
    ''' takes effect when the bound table is named TravelerStartStop.
    ''' </summary>
    Private Sub SetupGrid3()
        GridTableStyle3.MappingName = "TravelerStartStop"
        GridTableStyle3.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        ' Set custom formatting for the first column.
        Dim UserTextCol As New DataGridTextBoxColumn
        Dim FuncTextCol As New DataGridTextBoxColumn
        Dim TimeDateTextCol As New DataGridTextBoxColumn
        With UserTextCol
            .MappingName = "User"
            .HeaderText = "User"
            .Width = 175
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With FuncTextCol
            .MappingName = "Function"
            .HeaderText = "Function"
            ' Function and TimeDate have no NullText, so DBNull values there show the DataGrid
            ' default null text.
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TimeDateTextCol
            .MappingName = "TimeDate"
            .HeaderText = "Time Date"
            .Width = 130
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        Try
            With GridTableStyle3.GridColumnStyles
                .Add(UserTextCol)
                .Add(FuncTextCol)
                .Add(TimeDateTextCol)
            End With
        Catch ex As Exception
            'Do nothing
        End Try
        GridTableStyle3.AllowSorting = False
        Try
            DBGrid3.TableStyles.Add(GridTableStyle3)
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub
    ''' <summary>
    ''' Styles the sign-off grid with one visible ProcessSignoffName column and a zero-width
    ''' AutoNumber column.
    ''' </summary>
    Private Sub SetupGrid4()
        GridTableStyle4.MappingName = "WorkOrderTravelerItems"
        GridTableStyle4.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        ' Set custom formatting for the first column.
        Dim ProcessSignoffTextCol As New DataGridTextBoxColumn
        Dim AutoNumberTextCol As New DataGridTextBoxColumn
        With ProcessSignoffTextCol
            .MappingName = "ProcessSignoffName"
            .HeaderText = "Sign off"
            .Width = 235
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With AutoNumberTextCol
            .MappingName = "AutoNumber"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        Try
            With GridTableStyle4.GridColumnStyles
                .Add(ProcessSignoffTextCol)
                .Add(AutoNumberTextCol)
            End With
        Catch ex As Exception
            'Do nothing
        End Try
        GridTableStyle4.AllowSorting = False
        Try
            DBGrid4.TableStyles.Add(GridTableStyle4)
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub
    ''' <summary>
    ''' Builds a style identical to SetupGrid3 for DBGrid5. A separate style object is needed
    ''' because one DataGridTableStyle instance can belong to only one grid.
    ''' </summary>
    Private Sub SetupGrid5()
        GridTableStyle5.MappingName = "TravelerStartStop"
        GridTableStyle5.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        ' Set custom formatting for the first column.
        Dim UserTextCol As New DataGridTextBoxColumn
        Dim FuncTextCol As New DataGridTextBoxColumn
        Dim TimeDateTextCol As New DataGridTextBoxColumn
        With UserTextCol
            .MappingName = "User"
            .HeaderText = "User"
            .Width = 175
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With FuncTextCol
            .MappingName = "Function"
            .HeaderText = "Function"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TimeDateTextCol
            .MappingName = "TimeDate"
            .HeaderText = "Time Date"
            .Width = 130
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        Try
            With GridTableStyle5.GridColumnStyles
                .Add(UserTextCol)
                .Add(FuncTextCol)
                .Add(TimeDateTextCol)
            End With
        Catch ex As Exception
            'Do nothing
        End Try
        GridTableStyle5.AllowSorting = False
        Try
            DBGrid5.TableStyles.Add(GridTableStyle5)
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the item table to DBGrid1 and fills the picture, comment and manufacturer part number
    ''' from the first item row, which is the row NavigateTo selects.
    ''' </summary>
    Private Sub DisplayGrid1()
        Dim InventoryInfo As New InventoryInfo
        ' On an empty table the grid binding is left as it was; only the picture, comment and part
        ' number are reset.
        If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 0 Then
            With DBGrid1
                .DataSource = TravelerItemsDS.Tables("WorkOrderTravelerItems")
                ' Rows are expanded before NavigateTo so the first row is shown directly rather
                ' than as a collapsed relation node.
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "WorkOrderTravelerItems")
                If CheckNull(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(0).Item("AssemblyNum")) = False Then
                    ' The first item's AssemblyNum serves both as the picture file name passed to
                    ' Image1.FindImage and as the key for the manufacturer part number lookup.
                    PictureFilename = CType(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(0).Item("AssemblyNum"), String)
                    Image1.FindImage(PictureBox1, PictureFilename)
                End If
                If CheckNull(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(0).Item("ItemComment")) = False Then
                    ItemCommentRTxt.Text = CType(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(0).Item("ItemComment"), String)
                Else : ItemCommentRTxt.Text = ""
                End If
                If CheckNull(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(0).Item("AssemblyNum")) = False Then
                    ManfPartNumLbl.Text = InventoryInfo.GetInventoryManfPartNum(CType(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(0).Item("AssemblyNum"), String))
                Else : ManfPartNumLbl.Text = ""
                End If

                .Visible = True
            End With
        Else
            PictureBox1.Visible = False
            ItemCommentRTxt.Text = ""
            ManfPartNumLbl.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Binds the DefaultView rather than the table itself, so any sort or filter set on that view
    ''' carries into the grid. Nothing is changed when the operations table is empty.
    ''' </summary>
    Private Sub DisplayGrid2()
        If TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count > 0 Then
            With DBGrid2
                .DataSource = TravelerOperationsDS.Tables("WorkOrderTravelerItems").DefaultView
                ExpandAllRows(DBGrid2)
                .NavigateTo(0, "WorkOrderTravelerItems")
                .Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Binding the table goes through its DefaultView, so the User sort set in Load applies. An
    ''' empty table leaves DBGrid3 untouched.
    ''' </summary>
    Private Sub DisplayGrid3()
        If TravelerStartStopDT.Rows.Count > 0 Then
            With DBGrid3
                .DataSource = TravelerStartStopDT
                ExpandAllRows(DBGrid3)
                .NavigateTo(0, "WorkOrderTravelerItems")
                .Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Binds the sign-off table's DefaultView to DBGrid4 and shows the grid only when at least one
    ''' sign-off row exists.
    ''' </summary>
    Private Sub DisplayGrid4()
        If TravelerSignOffDS.Tables("WorkOrderTravelerItems").Rows.Count > 0 Then
            With DBGrid4
                .DataSource = TravelerSignOffDS.Tables("WorkOrderTravelerItems").DefaultView
                ExpandAllRows(DBGrid4)
                .NavigateTo(0, "WorkOrderTravelerItems")
                .Visible = True
            End With
        End If
    End Sub
End Class
