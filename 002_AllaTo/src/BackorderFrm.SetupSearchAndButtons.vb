Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

' Backorders screen: the form's construction, its default instance, the controls its designer
' creates, loading, clearing, the part search and the backorder buttons.
Partial Friend Class BackorderFrm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents PoList As System.Windows.Forms.ListBox
    Public WithEvents StockStatusFrame As System.Windows.Forms.GroupBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents QtyTxt As System.Windows.Forms.TextBox
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents AddPurchaseNumCmd As System.Windows.Forms.Button
    Public WithEvents EditBackorderCmd As System.Windows.Forms.Button
    Public WithEvents RemoveBackOrderCmd As System.Windows.Forms.Button
    Public WithEvents AddBackorderCmd As System.Windows.Forms.Button
    Public WithEvents PoSearchTxt As System.Windows.Forms.TextBox
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    Public WithEvents ShipDateLbl As System.Windows.Forms.Label
    Public WithEvents ShipDateLbl1 As System.Windows.Forms.Label
    Public WithEvents QtyOnOrderLbl As System.Windows.Forms.Label
    Public WithEvents QtyOnOrderLbl1 As System.Windows.Forms.Label
    Public WithEvents SelectedPoNumLbl As System.Windows.Forms.Label
    Public WithEvents SelectedPoNumLbl1 As System.Windows.Forms.Label
    Public WithEvents SelectedStockNumLbl As System.Windows.Forms.Label
    Public WithEvents SelectedStockNumLbl1 As System.Windows.Forms.Label
    Public WithEvents QtyRequiredLbl As System.Windows.Forms.Label
    Public WithEvents AccountNameLbl1 As System.Windows.Forms.Label
    Public WithEvents AccountNumLbl As System.Windows.Forms.Label
    Public WithEvents UserNameLbl As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents AccountNameDropDn As System.Windows.Forms.ComboBox
    Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents PrintToFileOpt As System.Windows.Forms.RadioButton
    Public WithEvents PrintToDisplayOpt As System.Windows.Forms.RadioButton
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    Private Shared m_vb6FormDefInstance As BackorderFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public IsInitializing As Boolean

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
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public Shared Property DefInstance() As BackorderFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New BackorderFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As BackorderFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub BackorderFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Employee As New VIC.EmployeeInfo
        Dim WareHouseObj As New VIC.WareHouseInfo
        Dim Ds As DataSet
        Dim I As Integer

        Image = New VIC.ViewImage
        Ds = Employee.GetInfo
        UserNameCmb.Items.Clear()
        For I = 1 To Ds.Tables("Employee").Rows.Count
            UserNameCmb.Items.Add(Ds.Tables("Employee").Rows(I - 1).Item("Name"))
        Next I

        If MultiWarehouseFlag = 1 Then
            Ds = WareHouseObj.LoadWarehouseDataset
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = Ds.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            For I = 1 To Ds.Tables("WarehouseNames").Rows.Count
                If Ds.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = I - 1
                End If
            Next I
            GlobalS.DoNotExecFlag = False
            WarehouseCmb.Visible = True
            WarehouseLbl.Visible = True
        Else
            WarehouseCmb.Visible = False
            WarehouseLbl.Visible = False
        End If

        GlobalS.NeedToClearFlag = False
        GetDatasetInfo()
        SetupGrid()
        DisplayGrid()
    End Sub

    ''' <summary>
    ''' Clears the part shown for a new backorder, so the next search starts from a blank screen.
    ''' </summary>
    Public Sub ClearForm()
        StockNumLbl.Text = ""
        ManfPartNumLbl.Text = ""
        PartDescriptionLbl.Text = ""
        QtyInStockLbl.Text = ""
        ReOrderQtyLbl.Text = ""
        NameLbl.Text = ""
        QtyTxt.Text = ""
        PoNumLst.DataSource = Nothing
        PoNumLst.Items.Clear()
        Picture1.Visible = False
        GlobalS.NeedToClearFlag = False
    End Sub

	Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
		Dim KeyPressed As Short = Asc(eventArgs.KeyChar)
		Dim Item As VIC.InventoryInfo = New VIC.InventoryInfo
		Dim KeyAscii As Short
		Dim SearchString As String
		Dim PurchaseItem As VIC.PurchaseInfo = New VIC.PurchaseInfo
		Dim RowCount As Integer
		
		KeyAscii = KeyPressed
		Select Case KeyAscii
			Case 39, 124, 91, 93
				KeyPressed = 32
				eventArgs.Handled = True
				Exit Sub
		End Select
		
		If KeyAscii = 27 Then
			Cursor = System.Windows.Forms.Cursors.Default
			eventArgs.Handled = True
			Exit Sub
		ElseIf KeyAscii <> 13 And KeyAscii < 25 Then 
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		
		'Only do a wildcard search on the front of the string if the Enter Key has been pressed (13)
		If Not GlobalS.SmartCMBFlag And Not PartNameOpt.Checked Then
			'Only do a wildcard search on the front of the string and not on the end of the string
			If KeyAscii <> 13 Then
				Exit Sub
			Else
				SearchString = "'" & EnterTxt.Text.Replace("'", "''") & "%';"
				KeyAscii = 32
			End If
		Else
			'Only do a wildcard search on the front of the string if the user presses only enter
			If KeyAscii = 13 And Not PartNameOpt.Checked Then
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			Else
				KeyAscii = KeyPressed
				SearchString = "'" & GlobalS.TextWithKey(EnterTxt, VB.Chr(KeyAscii)).Replace("'", "''") & "%';"
				If KeyAscii = 13 Then
					SearchString = "'" & "%" & EnterTxt.Text.Replace("'", "''") & "%';"
				End If
			End If
		End If
		
		SearchLst1.Visible = False
		'Do we need to clear the form?
		If GlobalS.NeedToClearFlag Then
			ClearForm()
		End If
		
		If ManfNumOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY ManfPartNum;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "ManfPartNum", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "ManfPartNum"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If StockNumOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY StockNum;"
				SearchDs = Item.SearchInventory(SearchString, "StockNum", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "StockNum"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		
		If PartNameOpt.Checked And KeyAscii = 13 Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			GlobalS.DataHasBeenRefined = False
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY PartDescription;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = Item.SearchInventory(SearchString, "PartDescription", WarehouseCmb.Text)
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Inventory").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			SearchLst.DataSource = SearchDs.Tables("Inventory")
			SearchLst.DisplayMember = "PartDescription"
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			'Name textbox
			If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
				NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
				NameLbl.Visible = True
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
			SearchLst.Visible = True
			
		End If
		
		If ManfNameOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY ManfName;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "ManfName", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "ManfName"
				GlobalS.DoNotExecFlag = False
			End If
			Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		If CategoryOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY Category;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "Category", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "Category"
				GlobalS.DoNotExecFlag = False
				GlobalS.DoNotExecFlag = False
				SearchLst.SelectedIndex = 0
			End If
			Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		If UsageLocationOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY UsageLocation;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = Item.SearchInventory(SearchString, "UsageLocation", WarehouseCmb.Text)
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Inventory").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			
			SearchLst.DataSource = SearchDs.Tables("Inventory")
			SearchLst.DisplayMember = "UsageLocation"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If SupplierNumOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY VendorInternalPartNum;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = PurchaseItem.SearchPurchaseInventory(SearchString, "VendorInternalPartNum")
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Purchase").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			
			SearchLst.DataSource = SearchDs.Tables("Purchase")
			SearchLst.DisplayMember = "VendorInternalPartNum"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Purchase").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If SupplierNameOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY SupplierName;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = PurchaseItem.SearchPurchaseInventory(SearchString, "SupplierName")
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Purchase").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			
			SearchLst.DataSource = SearchDs.Tables("Purchase")
			SearchLst.DisplayMember = "SupplierName"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		If BinLocationOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY BinLocation;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventoryNoDistinct(SearchString, "BinLocation", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = WarehouseCmb.Text & "BinLocation"
				GlobalS.DoNotExecFlag = False
				SearchLst.SelectedIndex = 0
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		
		
		
		
		If PartNameOpt.Checked = False Then
			SearchLst.Visible = True
		End If
		
		'Zero Length string from a ,.. etc.
		If KeyPressed = 0 Then
			eventArgs.Handled = True
		End If
		' The option buttons hide the result list, so a search that found parts shows it again.
		If SearchLst.Items.Count > 0 Then SearchLst.Visible = True
	End Sub

    Private Sub AddBackorderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddBackorderCmd.Click
        Dim BO As New VIC.BackOrderInfo
        Dim Result As MsgBoxResult

        If Len(Trim(StockNumLbl.Text)) = 0 Or Len(Trim(UserNameCmb.Text)) = 0 Or Not IsNumeric(QtyTxt.Text) Then
            Result = MsgBox("Select a part, a user name and enter the backorder quantity", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If
        BO.AddBackOrder(StockNumLbl.Text, ManfPartNumLbl.Text, PartDescriptionLbl.Text, UserNameCmb.Text, AccountNumCmb.Text, CInt(QtyTxt.Text))
        DisplayGrid()
    End Sub

    Private Sub EditBackorderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditBackorderCmd.Click
        Dim BO As New VIC.BackOrderInfo
        Dim Result As MsgBoxResult

        If BackOrderDS.Tables("BackOrder").Rows.Count = 0 Then Exit Sub
        If Len(Trim(StockNumLbl.Text)) = 0 Or Len(Trim(UserNameCmb.Text)) = 0 Or Not IsNumeric(QtyTxt.Text) Then
            Result = MsgBox("Select a part, a user name and enter the backorder quantity", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If
        ' Column 6 of the grid holds the backorder's AutoNumber.
        BO.EditBackOrder(DBGrid1.Item(DBGrid1.CurrentRowIndex, 6), StockNumLbl.Text, ManfPartNumLbl.Text, PartDescriptionLbl.Text, UserNameCmb.Text, AccountNumCmb.Text, CInt(QtyTxt.Text))
        DisplayGrid()
    End Sub

    Private Sub RemoveBackOrderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveBackOrderCmd.Click
        Dim BO As New VIC.BackOrderInfo
        Dim Result As MsgBoxResult

        If BackOrderDS.Tables("BackOrder").Rows.Count = 0 Then Exit Sub
        Result = MsgBox("Remove this backorder ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Stock #  " & DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
        If Result <> MsgBoxResult.Yes Then Exit Sub
        BO.DeleteBackOrder(DBGrid1.Item(DBGrid1.CurrentRowIndex, 6))
        DisplayGrid()
    End Sub

    Private Sub AddPurchaseNumCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddPurchaseNumCmd.Click
        Dim BO As New VIC.BackOrderInfo

        If BackOrderDS.Tables("BackOrder").Rows.Count = 0 Then Exit Sub
        If Len(Trim(PoNumLst.Text)) = 0 Then Exit Sub
        ' The P.O. chosen in the part's P.O. list is put on the backorder selected in the grid.
        BO.ApplyPurchaseToBackOrder(DBGrid1.Item(DBGrid1.CurrentRowIndex, 6), PoNumLst.Text)
        DisplayGrid()
    End Sub

End Class
