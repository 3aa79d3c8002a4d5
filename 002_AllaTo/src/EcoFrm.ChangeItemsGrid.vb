' Loads the change items for the current ECO number into DBGrid1 and copies the selected row's
' columns into the edit panel's text boxes and labels. DisplayGrid fetches and binds the data,
' selects row 0 and fills the fields. DBGrid1_CurrentCellChanged repeats the same field copying
' whenever the current cell moves, unless GlobalS.DoNotExecFlag is set. Both rely on the same
' column positions 0 to 8 of the bound table and share ECOChangeItemsDS.
Option Strict Off
Option Explicit On

Partial Friend Class EcoFrm
	Inherits System.Windows.Forms.Form

	Private Sub DisplayGrid()

        Dim Eco As New PRIDANIA.ECOInfo
        ' ECOChangeItemsDS is replaced on every call, and the following Rows check expects a table
        ' named "ECOChangeItems" in it.
        ECOChangeItemsDS = Eco.ECOChangeItemsInfo(GlobalS.GlobalEcoNumber)

        ' With no rows the grid is still bound and shown, but the edit fields keep whatever values
        ' they held before.
        If ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count > 0 Then
            With DBGrid1
                .DataSource = ECOChangeItemsDS.Tables("ECOChangeItems")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "ECOChangeItems")
                .Visible = True
                .Enabled = True


                ' Row 0 is selected explicitly so that the first item's values fill the fields
                ' below.
                .CurrentRowIndex = 0
                BomChangeItemNumTxt.Text = DBGrid1(DBGrid1.CurrentRowIndex, 0)
                BomEditDataFrame.Text = DBGrid1(DBGrid1.CurrentRowIndex, 1)
                If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 3)) Then
                    BomChangeRefDesRtxt.Text = Trim(DBGrid1(DBGrid1.CurrentRowIndex, 3))
                Else
                    BomChangeRefDesRtxt.Text = ""
                End If
                If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 8)) Then
                    ItemReasonRTxt.Text = Trim(DBGrid1(DBGrid1.CurrentRowIndex, 8))
                Else
                    ItemReasonRTxt.Text = ""
                End If

                ' The pattern gives a whole number with at least one digit, so 2.6 shows as "3"
                ' and 0 shows as "0".
                BomChangeQtyTxt.Text = Format(DBGrid1(DBGrid1.CurrentRowIndex, 4), "##########0")
                If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 5)) Then
                    BomChangeNameLbl.Text = DBGrid1(DBGrid1.CurrentRowIndex, 5)
                Else
                    BomChangeNameLbl.Text = ""
                End If
                If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 6)) Then
                    InventoryUnitsLbl.Text = DBGrid1(DBGrid1.CurrentRowIndex, 6)
                Else
                    ' A null unit falls back to "Each", while the other null columns leave their
                    ' field blank.
                    InventoryUnitsLbl.Text = "Each"
                End If

                ' The revision field appears only for the "Rev Change" and "Add" types in column
                ' 2. Other types hide it but leave its old text in place.
                If DBGrid1(DBGrid1.CurrentRowIndex, 2) = "Rev Change" Or DBGrid1(DBGrid1.CurrentRowIndex, 2) = "Add" Then
                    ItemRevLbl.Visible = True
                    ItemRevTxt.Visible = True
                    If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 7)) Then
                        ItemRevTxt.Text = DBGrid1(DBGrid1.CurrentRowIndex, 7)
                    Else
                        ItemRevTxt.Text = ""
                    End If
                Else
                    ItemRevLbl.Visible = False
                    ItemRevTxt.Visible = False
                End If


                ' Image2 is looked up by the column 1 value, which is the same value shown as the
                ' frame caption.
                Image.FindImage(Image2, DBGrid1(DBGrid1.CurrentRowIndex, 1))

            End With
        Else
            With DBGrid1
                .DataSource = ECOChangeItemsDS.Tables("ECOChangeItems")
                ExpandAllRows(DBGrid1)
                .Visible = True
                .Enabled = True
            End With

        End If
	End Sub
	
	
	Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
		' While the flag is set, the handler does nothing and the fields keep their current
		' values.
		If GlobalS.DoNotExecFlag = True Then Exit Sub
		' A CurrentRowIndex of -1 means there is no current row, and indexing the grid with it
		' would fail.
		If DBGrid1.CurrentRowIndex = -1 Then
			Exit Sub
		End If

        ' This copying repeats DisplayGrid's, so a change to the column order must be made in both
        ' places.
        BomChangeItemNumTxt.Text = DBGrid1(DBGrid1.CurrentRowIndex, 0)
        BomEditDataFrame.Text = DBGrid1(DBGrid1.CurrentRowIndex, 1)
        If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 3)) Then
            BomChangeRefDesRtxt.Text = Trim(DBGrid1(DBGrid1.CurrentRowIndex, 3))
        Else
            BomChangeRefDesRtxt.Text = ""
        End If
        If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 8)) Then
            ItemReasonRTxt.Text = Trim(DBGrid1(DBGrid1.CurrentRowIndex, 8))
        Else
            ItemReasonRTxt.Text = ""
        End If

        BomChangeQtyTxt.Text = Format(DBGrid1(DBGrid1.CurrentRowIndex, 4), "##########0")
        If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 5)) Then
            BomChangeNameLbl.Text = DBGrid1(DBGrid1.CurrentRowIndex, 5)
        Else
            BomChangeNameLbl.Text = ""
        End If
       
        If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 6)) Then
            InventoryUnitsLbl.Text = DBGrid1(DBGrid1.CurrentRowIndex, 6)
        Else
            InventoryUnitsLbl.Text = "Each"
        End If

        If DBGrid1(DBGrid1.CurrentRowIndex, 2) = "Rev Change" Or DBGrid1(DBGrid1.CurrentRowIndex, 2) = "Add" Then
            ItemRevLbl.Visible = True
            ItemRevTxt.Visible = True
            If Not GlobalS.CheckNull(DBGrid1(DBGrid1.CurrentRowIndex, 7)) Then
                ItemRevTxt.Text = DBGrid1(DBGrid1.CurrentRowIndex, 7)
            Else
                ItemRevTxt.Text = ""
            End If
        Else
            ItemRevLbl.Visible = False
            ItemRevTxt.Visible = False
        End If

		
    	Image.FindImage(Image2, DBGrid1(DBGrid1.CurrentRowIndex, 1))
		
	End Sub
End Class
