' Gathers the quotation form's entry fields into the shared InfoAry string slots and keeps the
' subcategory list in step with the chosen category. LoadInfoAry reads each control, trims it,
' caps text at fixed lengths and replaces non-numeric amounts with zero defaults, adding the bin
' location its caller passes in. Picking a category calls LoadSubCategoryCmb, which fetches that
' category's subcategories and rebuilds the second combo while DoNotExecFlag is raised.
Partial Friend Class InvQuotationFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slots are filled by fixed position, not in index order (47 is written between 40 and 41), so
    ''' readers must go by position. A numeric field falls back to "0" or "0.00" when IsNumeric
    ''' fails: a weight of "n/a" becomes "0", while "12.5" is stored as typed.
    ''' </summary>
    Public Sub LoadInfoAry(ByVal BinLocation As String)
      InfoAry(0) = UCase(Trim(PoNumTxt.Text)) 'PONum
      InfoAry(1) = Trim(SupplierNameCmb.Text)
      InfoAry(2) = Trim(PoDateTxt.Text)
      InfoAry(3) = UCase(Trim(StockNumTxt.Text))
      ' Trim, keep the first 20 characters, then uppercase, so a 25-character maker name keeps
      ' only its first 20.
      InfoAry(4) = UCase(Microsoft.VisualBasic.Left(Trim(ManfNameCmb.Text), 20))
      InfoAry(5) = Trim(PartDescriptionTxt.Text) 'PartDescription
      InfoAry(6) = UCase(Microsoft.VisualBasic.Left(Trim(ManfPartNumCmb.Text), 40))
      InfoAry(7) = Trim(PartDateCodeTxt.Text)
      InfoAry(8) = Trim(RevNumTxt.Text)
      If IsNumeric(WeightTxt.Text) = True Then
        InfoAry(9) = WeightTxt.Text
      Else
        InfoAry(9) = "0"
      End If
      InfoAry(10) = Microsoft.VisualBasic.Left(Trim(BuyerCmb.Text), 25)
      If IsNumeric(QtyTxt.Text) = True Then
        InfoAry(11) = QtyTxt.Text
      Else
        InfoAry(11) = "0"
      End If
      If IsNumeric(UnitCostTxt.Text) = True Then
        InfoAry(12) = UnitCostTxt.Text
      Else
        InfoAry(12) = "0.00"
      End If
      If IsNumeric(ShippingCostTxt.Text) = True Then
        InfoAry(13) = ShippingCostTxt.Text
      Else
        InfoAry(13) = "0.00"
      End If
      InfoAry(14) = Trim(CommentsRTxt.Text)
      If IsNumeric(TotalCostTxt.Text) = True Then
        InfoAry(15) = TotalCostTxt.Text
      Else
        InfoAry(15) = "0.00"
      End If
      InfoAry(16) = Trim(VendorInternalPartNumTxt.Text)
      ' Slot 17 is written only when sales tax is in use and the box is checked or unchecked;
      ' otherwise it keeps whatever value the array already held.
      If UseSalesTaxFlag = 1 Then
        If TaxableChk.CheckState = System.Windows.Forms.CheckState.Checked Then
          InfoAry(17) = "1"
        End If
        If TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
          InfoAry(17) = "0"
        End If
      End If
      If NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(18) = "1"
      End If
      If NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
        InfoAry(18) = "0"
      End If
      ' Val turns QtyToRecv into a number, so slot 19 holds a numeric value rather than the raw
      ' text.
      If IsNumeric(QtyToRecv) = True Then
        InfoAry(19) = Val((QtyToRecv))
      Else
        InfoAry(19) = "0"
      End If
      InfoAry(20) = Microsoft.VisualBasic.Left(Trim(TermsCmb.Text), 20)
      InfoAry(21) = Microsoft.VisualBasic.Left(Trim(ShipViaCmb.Text), 10)
      InfoAry(22) = Microsoft.VisualBasic.Left(Trim(FobPointCmb.Text), 15)
      InfoAry(23) = Trim(TrackingNumTxt.Text)
      InfoAry(24) = Trim(ShippingCompanyTxt.Text)
      InfoAry(25) = Microsoft.VisualBasic.Left(Trim(ServiceCmb.Text), 40)
      InfoAry(26) = Trim(CreditCardNumTxt.Text)
      InfoAry(27) = Trim(CreditCardExpTxt.Text)
      InfoAry(28) = Trim(CheckNumTxt.Text)
      InfoAry(29) = Microsoft.VisualBasic.Left(Trim(ShippingAccountNumCmb.Text), 20)
      If ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(30) = "1"
      Else
        InfoAry(30) = "0"
      End If
      ' Slot 32 gets the ship-to address only for drop shipments; when the box is unchecked it
      ' keeps its earlier value.
      If DropShipChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(31) = "1"
        InfoAry(32) = Trim(ShipToRTxt.Text)
      Else
        InfoAry(31) = "0"
      End If
      InfoAry(33) = Trim(DateShipTxt.Text)
      If IsNumeric(LeadTimeTxt.Text) = True Then
        InfoAry(34) = LeadTimeTxt.Text
      Else
        InfoAry(34) = "0"
      End If
      InfoAry(35) = Trim(ProductRootNum.Text)
      InfoAry(36) = Trim(ExtenedDescriptiontTxt.Text)
      InfoAry(37) = Trim(CartSizeTxt.Text)
      InfoAry(38) = Trim(CartColorTxt.Text)
      InfoAry(39) = Trim(CartStyleTxt.Text)
      If IsNumeric(SellPriceTxt.Text) = True Then
        InfoAry(40) = SellPriceTxt.Text
      Else
        InfoAry(40) = "0.00"
      End If
      If IsNumeric(MarkedUpSellPriceTxt.Text) = True Then
        InfoAry(47) = MarkedUpSellPriceTxt.Text
      Else
        InfoAry(47) = "0.00"
      End If
      If SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(41) = "1"
      Else
        InfoAry(41) = "0"
      End If
      ' The bin location comes from the caller, not a control, and is capped at 20 characters.
      InfoAry(42) = Microsoft.VisualBasic.Left(Trim(BinLocation), 20)
      InfoAry(43) = Trim(UsageLocationTxt.Text)
      If IsNumeric(ReOrderQtyTxt.Text) = True Then
        InfoAry(44) = ReOrderQtyTxt.Text
      Else
        InfoAry(44) = "0"
      End If

      InfoAry(45) = Microsoft.VisualBasic.Left(Trim(CategoryCmb.Text), 30)
      InfoAry(46) = Microsoft.VisualBasic.Left(Trim(SubCategoryCmb.Text), 30)

      ' The cost code is stored as shown, with no trimming or length cap.
      InfoAry(48) = CostCodeCmb.Text
    End Sub

    Private Sub InvQuotationFrm_Closed( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) _
      Handles Me.Closed
      Me.Dispose()
    End Sub

#Region "Populate Combos"
    ''' <summary>
    ''' Rows are read by zero-based index I - 1. Rows whose name CheckNull flags are skipped, and an
    ''' empty table leaves the combo empty. DoNotExecFlag is True only while the list is cleared and
    ''' refilled.
    ''' </summary>
    Public Sub LoadSubCategoryCmb(ByVal CategoryName As String)
      Dim CatObj As New VIC.CategoryInfo
      Dim TmpSet As DataSet

      TmpSet = CatObj.GetSubCategoryInfo(CategoryName)
      DoNotExecFlag = True
      SubCategoryCmb.Items.Clear()
      For I As Integer = 1 To TmpSet.Tables("SubCategory").Rows.Count
        If CheckNull(TmpSet.Tables("SubCategory").Rows(I - 1).Item("SubCategoryName")) = False Then
          SubCategoryCmb.Items.Add(Trim(TmpSet.Tables("SubCategory").Rows(I - 1).Item("SubCategoryName")))
        End If
      Next
      DoNotExecFlag = False
    End Sub
    Private Sub CategoryCmb_SelectedIndexChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CategoryCmb.SelectedIndexChanged
      ' Each category change reloads the subcategories using the combo's current text.
      LoadSubCategoryCmb(CategoryCmb.Text)
    End Sub
#End Region

End Class
