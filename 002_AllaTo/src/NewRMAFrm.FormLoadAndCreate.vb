Option Strict Off
Option Explicit On

Partial Public Class NewRMAFrm
    Inherits System.Windows.Forms.Form

    Private Sub NewRMAFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsX As DataSet
        Dim CInfo As New VIC.CustomerInfo
        Dim TravelerInfo As New VIC.WorkOrderTravelerInfo
        Dim LastInfo As New VIC.LastNumInfo
        Dim ACS As New VIC.ConnectionStrings
        Dim InputValue As String
        Dim TempValue As String
        Dim i As Integer
        '****************Add all Customers to the Drop Down List***********************
        dsX = CInfo.GetAllCustomerInfo
        CustomerNameCmb.Items.Clear()
        CustomerNameCmb.Items.Add("")
        For i = 1 To dsX.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(dsX.Tables("Customer").Rows(i - 1).Item("CustomerName"))
        Next
        ' The RMA keeps the same user field captions and links as the traveler items.
        User1LinkTo = "No Link"
        User2LinkTo = "No Link"
        User3LinkTo = "No Link"
        User4LinkTo = "No Link"
        dsX = TravelerInfo.GetAllItemBoxInfo
        If dsX.Tables("WOTravelerItemInfoBox").Rows.Count > 0 Then
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")) <> True Then UserDefField1Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")) <> True Then UserDefField2Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")) <> True Then UserDefField3Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")) <> True Then UserDefField4Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo")) <> True Then User1LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo")) <> True Then User2LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo")) <> True Then User3LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo")) <> True Then User4LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo")
        End If
        ' RMA number: with automatic numbering the next number is taken now, after the optional prefix.
        InputValue = ""
        If PromptforRMAPrefixFlag = 1 Then
            If LanguageFlag = 0 Then InputValue = InputBox("Enter RMA # Prefix", "RMA Number Prefix", ACS.ReadRMAPrefix)
            If LanguageFlag = 1 Then InputValue = InputBox("Ingrese V.M.A. # Prefijo", "V.M.A. Número Prefijo", ACS.ReadRMAPrefix)
            TempValue = ""
            For i = 1 To Len(InputValue)
                TempValue = TempValue & CheckAndFixSQLChar1(Mid(InputValue, i, 1))
            Next i
            InputValue = TempValue
        End If
        If AutoRMAFlag = 1 Then
            RMANumTxt.Text = InputValue & Format(LastInfo.GetAndIncrementLastRMANum(), "##########0")
            RMANumTxt.ReadOnly = True
            RMANumTxt.BackColor = Color.White
        Else
            RMANumTxt.Text = InputValue
            RMANumTxt.ReadOnly = False
            RMANumTxt.BackColor = Color.PaleGoldenrod
        End If
        DateCreatedPick.Value = Today
        StartDateTxt.Value = Today
        If CheckStockSearchIndex = 0 Then ManfNumOpt.Checked = True
        If CheckStockSearchIndex = 1 Then StockNumOpt.Checked = True
        If CheckStockSearchIndex = 2 Then PartNameOpt.Checked = True
        If CheckStockSearchIndex = 3 Then ManfNameOpt.Checked = True
        If CheckStockSearchIndex = 4 Then CategoryOpt.Checked = True
        If CheckStockSearchIndex = 5 Then UsageLocationOpt.Checked = True
        If CheckStockSearchIndex = 6 Then SupplierNumOpt.Checked = True
        If CheckStockSearchIndex = 7 Then SupplierNameOpt.Checked = True
        ' The items table starts empty; its table name is the one SetupGrid1 maps the grid style to.
        ItemsDT = TravelerInfo.CreateBlankWorkOrderItemsDT
        SetupGrid1()
    End Sub

    Private Sub NewRMAFrm_Closed(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
        Dim RMA As New VIC.RMAInfo
        Dim ANS As MsgBoxResult
        'Verify that data is selected and the screen is ready to create an entry
        If Len(Trim(RMANumTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then ANS = MsgBox("Please Enter an RMA #", MsgBoxStyle.Critical, "Information Required")
            If LanguageFlag = 1 Then ANS = MsgBox("Por favor, escriba V.M.A. Número", MsgBoxStyle.Critical, "Información requirió")
            TabControl1.SelectedIndex = 0
            RMANumTxt.Focus()
            Return
        End If
        If Len(Trim(CustomerNameCmb.Text)) = 0 Then
            If LanguageFlag = 0 Then ANS = MsgBox("Please Select a Customer Name", MsgBoxStyle.Critical, "Information Required")
            If LanguageFlag = 1 Then ANS = MsgBox("Por favor, Seleccione Un Nombre del Cliente", MsgBoxStyle.Critical, "Información requirió")
            TabControl1.SelectedIndex = 0
            CustomerNameCmb.Focus()
            Return
        End If
        If ItemsDT.Rows.Count = 0 Then
            If LanguageFlag = 0 Then ANS = MsgBox("Please Add at Least One Part to the RMA Items List", MsgBoxStyle.Critical, "Information Required")
            If LanguageFlag = 1 Then ANS = MsgBox("Por favor, añada al menos una parte A La V.M.A. Temas Lista", MsgBoxStyle.Critical, "Información requirió")
            TabControl1.SelectedIndex = 1
            EnterTxt.Focus()
            Return
        End If
        ' One RMA row is written for each item, all under the same RMA number.
        RMA.AddRMA(RMANumTxt.Text, RMANameTxt.Text, WOComment.Text, Format(DateCreatedPick.Value, ComputerDateFormat), CustomerNameCmb.Text, Format(StartDateTxt.Value, ComputerDateFormat), UserDefField1Txt.Text, UserDefField2Txt.Text, UserDefField3Txt.Text, UserDefField4Txt.Text, SerialNumRTxt.Text, CustomerOrderNumTxt.Text, WorkStatusTxt.Text, ItemsDT)
        CancelFlag = False
        DoneFlag = True
        Me.Close()
    End Sub

    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        DoneFlag = True
        CancelFlag = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new search option starts a new search: the lists of the last one are hidden.
    ''' </summary>
    Private Sub SearchOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManfNumOpt.CheckedChanged, StockNumOpt.CheckedChanged, PartNameOpt.CheckedChanged, ManfNameOpt.CheckedChanged, CategoryOpt.CheckedChanged, UsageLocationOpt.CheckedChanged, SupplierNameOpt.CheckedChanged, SupplierNumOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
            End If
            NameLbl.Text = ""
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

End Class
