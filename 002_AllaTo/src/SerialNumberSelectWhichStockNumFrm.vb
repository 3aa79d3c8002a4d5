' Lets the user choose one stock number from those returned by SerialNumberInfo.GetStockNumbers
' for GlobalPurchaseReportOptStr, previewing the part details of whichever entry is highlighted.
' On load the list is filled and its first entry selected, which raises SelectedIndexChanged; that
' handler fetches inventory data for the chosen stock number and hands it to DisplayStockScreen,
' which fills the labels or calls ClearForm when nothing is found. Submitting stores the selected
' item in GlobalStockNum and closes the form, and the Closed handler then disposes it.
Option Explicit On

Imports System.Drawing
Imports System.Drawing.SystemIcons
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports System.Windows.Forms.ToolTip
Imports System.Globalization.CultureInfo
Imports System.Globalization.DateTimeFormatInfo
Imports System.Threading.Thread
Imports VB = Microsoft.VisualBasic
Imports System.Data.DataSet
Imports AllaTo.PRIDANIA

Public Class SerialNumberSelectWhichStockNumFrm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the "SerialNumbers" table fetched at load; only the Load handler reads it.
    ''' </summary>
    Dim StockNumDs As DataSet

    Private Sub SerialNumberSelectWhichStockNumFrm_Load( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load

        Dim Obj As SerialNumberInfo = New SerialNumberInfo()
        Dim PartInfo As InventoryInfo = New InventoryInfo

        StockNumDs = Obj.GetStockNumbers(GlobalPurchaseReportOptStr)

        'load the stock number entered 

        StockNumLst.Items.Clear()

        ' The counter runs from 1, so each row is read at x - 1; with zero rows the loop body
        ' never runs.
        For x As Integer = 1 To StockNumDs.Tables("SerialNumbers").Rows.Count
            StockNumLst.Items.Add( _
            StockNumDs.Tables("SerialNumbers").Rows(x - 1).Item("StockNum"))
        Next

        ' Moving from -1 to index 0 raises SelectedIndexChanged, so the first stock number's
        ' details appear without a click; with no rows nothing is selected and the detail panel is
        ' left as it is.
        If StockNumDs.Tables("SerialNumbers").Rows.Count > 0 Then
            StockNumLst.SelectedIndex = 0
        End If

    End Sub

    Private Sub SerialNumberSelectWhichStockNumFrm_Closed( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Closed

        ' Disposing after close means this instance cannot be shown again; a new form must be
        ' created each time.
        Dispose()

    End Sub

    Public Sub DisplayStockScreen( _
    ByVal Ds As DataSet)

        Dim Image As ViewImage = New ViewImage

        ' An empty Inventory result clears and hides the panel instead of reading Rows(0), which
        ' would throw.
        If Ds.Tables("Inventory").Rows.Count = 0 Then
            ClearForm()
            Exit Sub
        End If

        ' --------------------------------------------------------- 
        '  Get Stock Information
        ' ---------------------------------------------------------    

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            StockNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        Else
            StockNumLbl.Text = ""
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
            ManfPartNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")
        Else
            ManfPartNumLbl.Text = ""
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDateCode")) = False Then
            DateCodeLbl.Text = Ds.Tables("Inventory").Rows(0).Item("PartDateCode")
        Else
            DateCodeLbl.Text = ""
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("ManfName")) = False Then
            ManfNameLbl.Text = Ds.Tables("Inventory").Rows(0).Item("ManfName")
        Else
            ManfNameLbl.Text = ""
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = Ds.Tables("Inventory").Rows(0).Item("PartDescription")
        Else
            PartDescriptionLbl.Text = ""
        End If

        If CheckNull(Ds.Tables( _
        "Inventory").Rows(0).Item("Category")) = False Then
            CategoryLbl.Text = Ds.Tables("Inventory").Rows(0).Item("Category")
        Else
            CategoryLbl.Text = ""
        End If

        If CheckNull(Ds.Tables( _
        "Inventory").Rows(0).Item("SubCategory")) = False Then
            SubCategoryLbl.Text = Ds.Tables( _
                                "Inventory").Rows(0).Item("SubCategory")
        Else
            SubCategoryLbl.Text = ""
        End If

        If CheckNull(Ds.Tables( _
        "Inventory").Rows(0).Item("UsageLocation")) = False Then
            UsageLocationLbl.Text = Ds.Tables( _
                "Inventory").Rows(0).Item("UsageLocation")
        Else
            UsageLocationLbl.Text = ""
        End If

        ' --------------------------------------------------------- 
        '  Find Picture
        ' ---------------------------------------------------------  
        Image.FindImage(Picture1, Ds.Tables("Inventory").Rows(0).Item("StockNum"))

        NeedToClearFlag = True

        PartInfoFrame.Visible = True

    End Sub

    ''' <summary>
    ''' Blanks every label and hides both the picture and the frame, leaving no trace of the
    ''' previous part.
    ''' </summary>
    Public Sub ClearForm()

        StockNumLbl.Text = ""
        ManfPartNumLbl.Text = ""
        DateCodeLbl.Text = ""
        ManfNameLbl.Text = ""
        PartDescriptionLbl.Text = ""
        CategoryLbl.Text = ""
        SubCategoryLbl.Text = ""
        UsageLocationLbl.Text = ""
        Picture1.Visible = False
        PartInfoFrame.Visible = False

    End Sub

    Private Sub StockNumLst_SelectedIndexChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles StockNumLst.SelectedIndexChanged

        Dim Ds As DataSet

        ' The index is -1 when no entry is selected, so there is no stock number to look up.
        If StockNumLst.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim Info As InventoryInfo = New InventoryInfo

        ' The selected list item is passed as is to GetInfo as the stock number to look up.
        Ds = Info.GetInfo(StockNumLst.SelectedItem)

        DisplayStockScreen(Ds)

    End Sub

    Private Sub SubmitAndCloseCmd_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles SubmitAndCloseCmd.Click

        ' With no entry selected, SelectedItem is Nothing, and that is the value stored.
        GlobalStockNum = StockNumLst.SelectedItem

        Close()

    End Sub

End Class
