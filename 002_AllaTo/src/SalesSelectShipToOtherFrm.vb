''' <summary>
''' Loads every customer from VIC.CustomerInfo into CustomerDs, fills the combo with the
''' CustomerName values, and shows the chosen customer's ShippingAddressMemo in the rich text box,
''' or a blank box when that field is null. SelectedCustomerRow maps the combo choice back to its
''' data row, so CustomerDs must be filled by the load handler before any change handler reads it.
''' Choosing a customer copies the box text into GlobalBOName and sets DoneFlag True, while
''' cancelling sets DoneFlag False.
''' </summary>
Public Class SalesSelectShipToOtherFrm


	Dim CustomerDs As DataSet


	Private Sub SalesSelectShipToOtherFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim CustomerInfoObj As New VIC.CustomerInfo
		CustomerDs = CustomerInfoObj.GetAllCustomerInfo() 'this will get all customers

		Dim CustomerIndex As Integer

		CustomerNameCmb.Items.Clear()
		' The loop runs from 1 and subtracts 1 to reach zero-based rows, so a table of 3 rows
		' reads rows 0 to 2, and an empty table adds nothing.
		For CustomerIndex = 1 To CustomerDs.Tables("Customer").Rows.Count
			CustomerNameCmb.Items.Add(CustomerDs.Tables("Customer").Rows(CustomerIndex - 1)("CustomerName"))
		Next CustomerIndex
		' Moving the index from -1 to 0 raises SelectedIndexChanged, which fills the address box
		' before the block below sets it again.
		If CustomerNameCmb.Items.Count > 0 Then CustomerNameCmb.SelectedIndex = 0 'this should never be zero his would only occur if we had no customers whatsoever

		If CustomerNameCmb.SelectedIndex = -1 Then
			ShipToRTxt.Text = ""
		ElseIf CheckNull(SelectedCustomerRow()("ShippingAddressMemo")) = False Then
			ShipToRTxt.Text = SelectedCustomerRow()("ShippingAddressMemo")
		Else
			ShipToRTxt.Text = ""
		End If
	End Sub

	Private Sub CustomerNameCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerNameCmb.SelectedIndexChanged
		If CustomerNameCmb.SelectedIndex = -1 Then Exit Sub
		If CheckNull(SelectedCustomerRow()("ShippingAddressMemo")) = False Then
			ShipToRTxt.Text = SelectedCustomerRow()("ShippingAddressMemo")
		Else
			ShipToRTxt.Text = ""
		End If
	End Sub

	Private Sub SelectAndCloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAndCloseCmd.Click
		'SelectAndCloseCmd
		GlobalBOName = ShipToRTxt.Text
		' The box text, including any edits the user made, is what gets copied, and DoneFlag True
		' marks this path apart from CancelCmd.
		DoneFlag = True
		Me.Close()
	End Sub

	Private Sub SalesSelectShipToOtherFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		Me.Dispose()
	End Sub

	''' <summary>
	''' Returns the customer row whose name matches the item chosen in the combo box.
	''' </summary>
	Private Function SelectedCustomerRow() As DataRow
		' SelectedItem must not be Nothing here, which is why both callers check that
		' SelectedIndex is not -1 first.
		Dim SelectedName As String = CustomerNameCmb.SelectedItem.ToString()
		For Each Row As DataRow In CustomerDs.Tables("Customer").Rows
			If Row("CustomerName").ToString() = SelectedName Then Return Row
		Next
		' This is reached only when no row's name matches the selection, and it falls back to the
		' row at the combo position. When names are duplicated, the loop above returns the first
		' matching row.
		Return CustomerDs.Tables("Customer").Rows(CustomerNameCmb.SelectedIndex)
	End Function

	Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
		DoneFlag = False
		Me.Close()
	End Sub
End Class
