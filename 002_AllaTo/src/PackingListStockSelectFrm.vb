' Lets the user pick one line of a sales order and returns that line's AutoNumber through shared
' GlobalS fields. Load reads the order number from GlobalS.GlobalMsg1, fills SalesDs through
' SalesInfo.GetSalesInfo and binds its "Sales" table to SearchList. A double-click copies the
' chosen row into the detail labels and picture and shows ItemInfoFrame, while a single click
' hides it again. Submit only proceeds while that frame is visible; it then writes
' GlobalS.GlobalStockNum, clears CancelFlag and closes, whereas Cancel sets CancelFlag before
' closing.
Option Explicit On
Option Strict On
Imports System.Data.SqlClient
Public Class PackingListStockSelectFrm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Filled once in Load. Because SearchList is bound to this same table, a list index is used
    ''' directly as a row index into it.
    ''' </summary>
    Dim SalesDs As DataSet
    Dim Image As New PRIDANIA.ViewImage
    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        ' Closing this way reports that no line was chosen.
        GlobalS.CancelFlag = True
        Me.Close()
    End Sub

    Private Sub PackingListStockSelectFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.SalesOrderNumLbl.Text = GlobalS.GlobalMsg1

        'Load Sales Table 
        Dim Sales As New PRIDANIA.SalesInfo
        SalesDs = Sales.GetSalesInfo(GlobalS.GlobalMsg1, "SoNum1", "")

        ' If no Info Exists for given sales order number then exit
        If SalesDs.Tables("Sales").Rows.Count = 0 Then
            'Clear SearchList
            SearchList.DataSource = Nothing
            ' The DataSource must be cleared first, because a ListBox refuses Items.Clear while it
            ' is still data-bound.
            SearchList.Items.Clear()
            Picture1.Visible = False
            Me.Cursor = Cursors.Default 'Default Cursor
            Exit Sub
        End If

        SearchList.DataSource = SalesDs.Tables("Sales")
        SearchList.DisplayMember = "StockNum"
        ' Set only when the order has rows, so closing without Submit counts as cancelled; on an
        ' empty order the flag keeps its earlier value.
        GlobalS.CancelFlag = True
    End Sub

    Private Sub PackingListStockSelectFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The form is disposed once closed, so each use needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub SearchList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchList.Click

        ' Frame visibility is what Submit checks, so any new click forces the user to double-click
        ' again before submitting.
        Me.ItemInfoFrame.Visible = False
    End Sub

    Private Sub SearchList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchList.DoubleClick

        'Nothing selected, nothing to show
        If SearchList.SelectedIndex < 0 Then
            Exit Sub
        End If

        'Load Text Boxes with data from Sales Listing Table
        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("StockNum")) = False Then
            StockNumLbl.Text = CType(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("StockNum"), String)
        Else
            StockNumLbl.Text = ""
        End If

        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("ManfPartNum")) = False Then
            ManfPartNumLbl.Text = CType(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("ManfPartNum"), String)
        Else
            ManfPartNumLbl.Text = ""
        End If

        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = CType(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("PartDescription"), String)
        Else
            PartDescriptionLbl.Text = ""
        End If

        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("ItemNum")) = False Then
            ' The format drops grouping and forces at least one digit, so 7 shows as "7" and 0 as
            ' "0".
            SalesOrderItemNumLbl.Text = Format((SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("ItemNum")), "###########0")
        Else
            SalesOrderItemNumLbl.Text = ""
        End If

        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("Qty")) = False Then
            ' Qty gets thousands separators, so 1234567 shows as "1,234,567".
            SalesOrderQtyLbl.Text = Format((SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("Qty")), "###,###,###,##0")
        Else
            SalesOrderQtyLbl.Text = ""
        End If

        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("BatchCode")) = False Then
            BatchCodeLbl.Text = CType(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("BatchCode"), String)
        Else
            BatchCodeLbl.Text = ""
        End If

        ' Unlike the other columns, this value has no null branch. The label is where Submit later
        ' reads the result from.
        AutoNumLbl.Text = CType(SalesDs.Tables("Sales").Rows(SearchList.SelectedIndex).Item("AutoNumber"), String)

        'Find Image using stock number and make sure the item frame is visible
        Image.FindImage(Picture1, StockNumLbl.Text)
        Me.ItemInfoFrame.Visible = True
    End Sub

    Private Sub SubmitAndCloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitAndCloseCmd.Click
        ' A visible frame means a row has been confirmed by double-click since the last single
        ' click.
        If Me.ItemInfoFrame.Visible = False Then
            Dim Answer As MsgBoxResult = MsgBox("Please Double Click on an Item in the List", MsgBoxStyle.Critical, "Selection Required")
            Exit Sub
        End If

        ' Despite the field's name, it receives the row's AutoNumber, not its StockNum.
        GlobalS.GlobalStockNum = Me.AutoNumLbl.Text
        GlobalS.CancelFlag = False
        Me.Close()
    End Sub

End Class
