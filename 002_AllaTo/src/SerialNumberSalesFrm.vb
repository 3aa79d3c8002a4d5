' Lists the active serial numbers for the global stock number and hands the chosen ones back to an
' order or packing-list window. Load fills the header labels from GlobalS and calls DisplayList,
' which keeps the query result in TMPSerialDs. Load then clears IsInitializing so that selection
' changes start updating the lot and condition labels. Closing requires exactly
' GlobalTotalQtyToRecieve selected serials. The selected items are appended to the matching
' window's SerialNumberLst and DoneFlag is set True, while Cancel sets DoneFlag False.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class SerialNumberSalesFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shared instance, built on first read of DefInstance and rebuilt once the old form is
	''' disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As SerialNumberSalesFrm
	Private Shared m_InitializingDefInstance As Boolean
	
	''' <summary>
	''' List positions match row indexes because DisplayList adds rows in order, so SelectedIndex is
	''' used directly as a row index.
	''' </summary>
	Dim TMPSerialDs As DataSet
	
	''' <summary>
	''' Starts True so SelectedIndexChanged ignores the selection that DisplayList makes while
	''' filling the list.
	''' </summary>
	Private m_IsInitializing As Boolean = True
	
	Public Shared Property DefInstance() As SerialNumberSalesFrm
		Get
			' The Closed handler disposes the form, so a disposed instance is replaced instead of
			' reused.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SerialNumberSalesFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As SerialNumberSalesFrm)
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
	
	Public Sub DisplayList()
		
		Dim SerialInfo As New VIC.SerialNumberInfo
		Dim i As Integer
		
		TMPSerialDs = SerialInfo.GetActiveSerialNumbers(GlobalS.GlobalStockNum)
		
		' With no rows the list stays empty and the Rows(0) reads below are never reached.
		If TMPSerialDs.Tables("SerialNumbers").Rows.Count = 0 Then Exit Sub
		
		' Counts from 1 and reads row i-1, so three rows add rows 0, 1 and 2 in that order.
		For i = 1 To TMPSerialDs.Tables("SerialNumbers").Rows.Count
			SerialNumberLst.Items.Add(TMPSerialDs.Tables("SerialNumbers").Rows(i-1).Item("SerialNumber"))
		Next 
		
		If SerialNumberLst.Items.Count > 0 Then
			SerialNumberLst.SelectedIndex = 0
		End If 
		
		' The first row is shown here, because the SelectedIndex = 0 set above is ignored by the
		' handler while IsInitializing is True.
		LotNumLbl.Text = TMPSerialDs.Tables("SerialNumbers").Rows(0).Item("LotNumber")
		
		If GlobalS.SerialNumberConditionFlag = 1 Then
			
			If Not GlobalS.CheckNull(TMPSerialDs.Tables("SerialNumbers").Rows(0).Item("Condition")) Then
				ConditionLbl.Text = TMPSerialDs.Tables("SerialNumbers").Rows(0).Item("Condition")
			Else
				ConditionLbl.Text = ""
			End If 
			
		End If
		
	End Sub
	
	Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
		GlobalS.DoneFlag = False
		Me.Close()
	End Sub
	
	Private Sub CloseCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseCmd.Click
		
		Dim Response As MsgBoxResult
		Dim I As Integer
		Dim WindowName As String
		
		' If three serials are required and two are selected, a message is shown and the dialog
		' stays open.
		If SerialNumberLst.SelectedItems.Count <> GlobalS.GlobalTotalQtyToRecieve Then
			Response = MsgBox("Please Select " & GlobalS.GlobalTotalQtyToRecieve & " Serial #(s)", MsgBoxStyle.Information, "Incorrect Qty Selected")
			
			Exit Sub
		End If 
		
		
		' The expected title depends on language and donation mode; any other LanguageFlag value
		' leaves WindowName as Nothing.
		If GlobalS.LanguageFlag = 0 Then
            If GlobalS.DonationModeFlag = 1 Then
                WindowName = "Agency Order Scan Menu"
            Else
                WindowName = "Sales Order Scan Menu"
            End If
        End If
		
		If GlobalS.LanguageFlag = 1 Then
            If GlobalS.DonationModeFlag = 1 Then
                WindowName = "Agencia Orden Scan menú"
            Else
                WindowName = "Ventas Orden Scan menú"
            End If
        End If
		
		
		' Checks run in this order and the first match copies the selection, closes the form and
		' exits; if no title matches, the form stays open and DoneFlag is unchanged.
		If IsTargetWindow(WindowName) = True Then
			
			' Only selected items are copied, in list order, and are appended to whatever the
			' target list already holds.
			For I = 1 To SerialNumberLst.Items.Count
				If SerialNumberLst.GetSelected(I - 1) = True Then
					GlobalS.InvSalesOrderForm.SerialNumberLst.Items.Add(SerialNumberLst.Items.Item(I - 1))
				End If
			Next 
			
			GlobalS.DoneFlag = True
			
			Me.Close()
			Exit Sub
		End If 
		
		If IsTargetWindow("Proposal Order Scan Menu") = True Then
			
			For I = 1 To SerialNumberLst.Items.Count
				If SerialNumberLst.GetSelected(I - 1) = True Then
					GlobalS.InvProposalOrderForm.SerialNumberLst.Items.Add(SerialNumberLst.Items.Item(I - 1))
				End If
			Next 
			
			GlobalS.DoneFlag = True
			
			Me.Close()
			Exit Sub
		End If 
		
		If IsTargetWindow("Propuesta Orden Scan menú") = True Then
			
			For I = 1 To SerialNumberLst.Items.Count
				If SerialNumberLst.GetSelected(I - 1) = True Then
					GlobalS.InvProposalOrderForm.SerialNumberLst.Items.Add(SerialNumberLst.Items.Item(I - 1))
				End If
			Next 
			
			GlobalS.DoneFlag = True
			
			Me.Close()
			Exit Sub
		End If 
		
		If IsTargetWindow("Packing List Menu") = True Then
			
			For I = 1 To SerialNumberLst.Items.Count
				If SerialNumberLst.GetSelected(I - 1) = True Then
					GlobalS.PackingListForm.SerialNumberLst.Items.Add(SerialNumberLst.Items.Item(I - 1))
				End If
			Next 
			
			GlobalS.DoneFlag = True
			
			Me.Close()
			Exit Sub
		End If 
		
		If IsTargetWindow("Embalaje Lista Menú") = True Then
			
			For I = 1 To SerialNumberLst.Items.Count
				If SerialNumberLst.GetSelected(I - 1) = True Then
					GlobalS.PackingListForm.SerialNumberLst.Items.Add(SerialNumberLst.Items.Item(I - 1))
				End If
			Next 
			
			GlobalS.DoneFlag = True
			
			Me.Close()
		End If 
		
	End Sub
	
	''' <summary>
	''' True when the window titled Name takes the selected serials: the window that opened this
	''' dialog (its owner), or, when no owner was given, any open window of that title.
	''' </summary>
	Private Function IsTargetWindow(ByVal Name As String) As Boolean
		' With an owner, only its exact title counts, so another open window with the same title
		' is ignored.
		If Not Owner Is Nothing Then Return Owner.Text = Name
		Return GlobalS.FindIfWindowOpen(Name)
	End Function
	
	Private Sub SerialNumberSalesFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		StockNumLbl.Text = GlobalS.GlobalStockNum
		ManfPartNumLbl.Text = GlobalS.GlobalManfPartNum
		QtyLbl.Text = GlobalS.GlobalTotalQtyToRecieve
		
		If GlobalS.SerialNumberConditionFlag = 1 Then
			
			ConditionLbl.Visible = True
			ConditionLbl1.Visible = True
		End If 
		
		DisplayList()
		
		' Cleared through DefInstance, which is the object the SelectedIndexChanged handler reads.
		DefInstance.IsInitializing = False
	End Sub
	
	Private Sub SerialNumberLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SerialNumberLst.SelectedIndexChanged
		
		If DefInstance.IsInitializing Then Exit Sub
		
		' Index -1 means nothing is selected, for example after the last selected item is cleared.
		If SerialNumberLst.SelectedIndex = -1 Then Exit Sub
		
		LotNumLbl.Text = TMPSerialDs.Tables("SerialNumbers").Rows(SerialNumberLst.SelectedIndex).Item("LotNumber")
		' This handler sets the condition text regardless of SerialNumberConditionFlag, whereas
		' DisplayList checks the flag first.
		If Not GlobalS.CheckNull(TMPSerialDs.Tables("SerialNumbers").Rows(SerialNumberLst.SelectedIndex).Item("Condition")) Then
			ConditionLbl.Text = TMPSerialDs.Tables("SerialNumbers").Rows(SerialNumberLst.SelectedIndex).Item("Condition")
		Else
			ConditionLbl.Text = ""
		End If 
		
	End Sub

    Private Sub SerialNumberSalesFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposing here lets DefInstance build a fresh form the next time it is read.
        Me.Dispose()
    End Sub

    Private Sub SerialNumberSalesFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        GlobalS.gotoweb("http://www.help.example/HtmlHelpFiles/Sales-Order-Serial-Numbers.htm")
    End Sub
End Class
