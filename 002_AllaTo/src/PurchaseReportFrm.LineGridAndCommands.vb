Option Strict Off
Option Explicit On
Imports AllaTo.PRIDANIA
Partial Friend Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the line items of the PO selected in DBGrid1 (PurchaseDetailDs) in DBGrid2, totals
    ''' them, and for the stock number report moves to the line of the searched stock number.
    ''' </summary>
    Private Sub SetupGrid10()
        Dim LineItemsCost As Single

        Try
            DBGrid2.TableStyles.Remove(GridTableStyle10)
        Catch ERR As Exception
        End Try

        GridTableStyle10.MappingName = "Purchase"
        GridTableStyle10.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)

        Dim StockNumColumn As New DataGridTextBoxColumn()
        Dim ManfPartNumColumn As New DataGridTextBoxColumn()
        Dim PartDescriptionColumn As New DataGridTextBoxColumn()
        Dim QtyColumn As New DataGridTextBoxColumn()
        Dim UnitCostColumn As New DataGridTextBoxColumn()
        Dim TotalCostColumn As New DataGridTextBoxColumn()
        Dim AutoNumberColumn As New DataGridTextBoxColumn()

        With StockNumColumn
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With ManfPartNumColumn
            .MappingName = "ManfPartNum"
            .HeaderText = "Manf Part #"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With PartDescriptionColumn
            .MappingName = "PartDescription"
            .HeaderText = "Description"
            .Width = 250
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With QtyColumn
            .MappingName = "Qty"
            .HeaderText = "Qty"
            .Width = 50
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0"
        End With
        With UnitCostColumn
            .MappingName = "UnitCost"
            .HeaderText = "Unit Cost"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0.00"
        End With
        With TotalCostColumn
            .MappingName = "TotalCost"
            .HeaderText = "Total Cost"
            .Width = 70
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0.00"
        End With
        With AutoNumberColumn
            .MappingName = "AutoNumber"
            .HeaderText = ""
            .Width = 0
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Try
            With GridTableStyle10.GridColumnStyles
                .Add(StockNumColumn)
                .Add(ManfPartNumColumn)
                .Add(PartDescriptionColumn)
                .Add(QtyColumn)
                .Add(UnitCostColumn)
                ' DetailsCmd reads the line's AutoNumber from column 5.
                .Add(AutoNumberColumn)
                .Add(TotalCostColumn)
            End With
        Catch ERR As Exception
        End Try

        Try
            DBGrid2.TableStyles.Add(GridTableStyle10)
        Catch ERR As Exception
        End Try

        With DBGrid2
            .DataSource = PurchaseDetailDs.Tables("Purchase")
            ExpandAllRows(DBGrid2)
            Try
                .NavigateTo(0, "Purchase")
            Catch ERR As Exception
            End Try
            .Visible = True
        End With
        GroupBox2.Visible = True

        If PurchaseDetailDs.Tables("Purchase").Rows.Count > 0 Then
            LineItemsCost = 0
            For x As Integer = 1 To PurchaseDetailDs.Tables("Purchase").Rows.Count
                LineItemsCost = LineItemsCost + (PurchaseDetailDs.Tables("Purchase").Rows(x - 1)("Qty") * PurchaseDetailDs.Tables("Purchase").Rows(x - 1)("UnitCost"))
                ' The stock number report (option 1) moves to the line of the searched stock number.
                If GlobalPurchaseReportOpt = 1 AndAlso PurchaseDetailDs.Tables("Purchase").Rows(x - 1)("StockNum") = GlobalPurchaseReportNum Then
                    DBGrid2.CurrentRowIndex = x - 1
                End If
            Next
            TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
            DisplayGrid2Info()
        End If
    End Sub

    Private Sub PurchaseReportFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.helpdesk.example/HtmlHelpFiles/Purchase-Order-Report.htm")
    End Sub

    ''' <summary>
    ''' Prints the lines of the report. Each column the report's rows share with the P.O. print
    ''' table is copied, and the report criteria are printed in the footer.
    ''' </summary>
    Private Sub PrintCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCmd.Click
        Dim Pur As New VIC.PurchaseInfo
        Dim PoDt As DataTable
        Dim PoRow As DataRow
        Dim SourceTable As DataTable
        Dim Col As DataColumn
        Dim fnlfrm As Form = New PrintLandscape
        Dim i As Integer

        Try
            If PurchaseDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        SourceTable = PurchaseDs.Tables("Purchase")
        PoDt = Pur.CreateBlankPO
        PrintCmd.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ProgressBar1.Maximum = SourceTable.Rows.Count
        ProgressBar1.Visible = True
        For i = 1 To SourceTable.Rows.Count
            ProgressBar1.Value = i
            PoRow = PoDt.NewRow
            For Each Col In PoDt.Columns
                If SourceTable.Columns.Contains(Col.ColumnName) Then
                    If Not IsDBNull(SourceTable.Rows(i - 1)(Col.ColumnName)) Then PoRow(Col.ColumnName) = SourceTable.Rows(i - 1)(Col.ColumnName)
                End If
            Next
            PoRow("POFooterMemo") = GlobalPurchaseReportOptStr
            PoRow("ItemNum") = i
            PoDt.Rows.Add(PoRow)
        Next
        PoDt.AcceptChanges()
        ProgressBar1.Visible = False

        PrintReportName = "Receivedetail.rpt"
        PrintDt = PoDt
        fnlfrm.Show()
        Me.Cursor = Cursors.Default
        PrintCmd.Enabled = True
    End Sub

    ''' <summary>
    ''' Closes the P.O. line chosen in the line grid (DBGrid2).
    ''' </summary>
    Private Sub Open_CloseLineItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open_CloseLineItemCmd.Click
        Dim Pur As New VIC.PurchaseInfo
        Dim Msg As MsgBoxResult
        Dim PoNum As String

        Try
            If PurchaseDetailDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        If PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("LineItemClosed") = True Then
            If LanguageFlag = 0 Then Msg = MsgBox("This Line Item is already Closed", MsgBoxStyle.Information, "Stock # " & DBGrid2(DBGrid2.CurrentRowIndex, 0))
            If LanguageFlag = 1 Then Msg = MsgBox("Esta partida ya está cerrada", MsgBoxStyle.Information, "Stock # " & DBGrid2(DBGrid2.CurrentRowIndex, 0))
            Exit Sub
        End If
        If LanguageFlag = 0 Then Msg = MsgBox("Close this Line Item ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Stock # " & DBGrid2(DBGrid2.CurrentRowIndex, 0))
        If LanguageFlag = 1 Then Msg = MsgBox("¿Cerrar esta partida?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Stock # " & DBGrid2(DBGrid2.CurrentRowIndex, 0))
        If Msg <> MsgBoxResult.Yes Then Exit Sub

        PoNum = PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PONum")
        Pur.ClosePoLineItem(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("AutoNumber"))
        ' The P.O.'s lines are read again so the grid shows the closed line.
        PurchaseDetailDs = Pur.GetPurchaseInfo(PoNum, "PONum", "")
        SetupGrid10()
    End Sub

    ''' <summary>
    ''' The first click unlocks the invoice # and paid-in-full box of the P.O. chosen in DBGrid1
    ''' (after the system password); the second click saves them.
    ''' </summary>
    Private Sub AddEditInvoiceNumCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEditInvoiceNumCmd.Click
        Dim Pur As New VIC.PurchaseInfo
        Dim PasswordForm As New SystemPasswordFrm
        Dim Msg As MsgBoxResult
        Dim PoNum As String

        Try
            If PurchaseDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        PoNum = DBGrid1(DBGrid1.CurrentRowIndex, 0)

        If AddEditInvoiceNumCmd.Text <> "Done" And AddEditInvoiceNumCmd.Text <> "Completo" Then
            Me.Cursor = Cursors.WaitCursor
            Try
                PasswordForm.ShowDialog()
            Catch ex As Exception
                PasswordForm = New SystemPasswordFrm
                PasswordForm.ShowDialog()
            End Try
            Try : PasswordForm.Dispose() : PasswordForm = Nothing : Catch ex As Exception : End Try
            Me.Cursor = Cursors.Default
            If UCase(SystemPasswordEntered) = UCase(SP) Then
                If LanguageFlag = 0 Then AddEditInvoiceNumCmd.Text = "Done"
                If LanguageFlag = 1 Then AddEditInvoiceNumCmd.Text = "Completo"
                SelectCriteria.Enabled = False
                PrintCmd.Enabled = False
                DBGrid1.Enabled = False
                InvoiceNumTxt.ReadOnly = False
                InvoiceNumTxt.BackColor = Color.LightYellow
                PaidInFullChk.Enabled = True
            Else
                If SystemPasswordEntered = "Cancel" Then Exit Sub
                If LanguageFlag = 0 Then Msg = MsgBox("Incorrect System Password", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "No Action Taken")
                If LanguageFlag = 1 Then Msg = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Información Incorrecta")
            End If
        Else
            If PaidInFullChk.Checked = True Then
                If Pur.CheckForAllLineItemsClosed(PoNum) = False Then
                    If LanguageFlag = 0 Then Msg = MsgBox("All Line Items Are NOT Closed" & vbCr & "You may Receive 0 (zero) Quantity to Close the Line Item", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cannot Mark Paid in full")
                    If LanguageFlag = 1 Then Msg = MsgBox("Todas las partidas no están cerrados" & vbCr & "Usted Puede Recibe en 0 (cero) Cantidad a cerca de la Línea Tema", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "No se puede marcar esta pagada en su totalidad")
                    Exit Sub
                End If
            End If
            If LanguageFlag = 0 Then AddEditInvoiceNumCmd.Text = "Add / Edit Invoice #"
            If LanguageFlag = 1 Then AddEditInvoiceNumCmd.Text = "Editar Factura #"
            SelectCriteria.Enabled = True
            PrintCmd.Enabled = True
            DBGrid1.Enabled = True
            InvoiceNumTxt.ReadOnly = True
            InvoiceNumTxt.BackColor = SystemColors.Window
            PaidInFullChk.Enabled = False
            Pur.AddEditInvoiceNum(PoNum, InvoiceNumTxt.Text, PaidInFullChk)
            If PaidInFullChk.Checked = True Then
                InvoicePanel.BackColor = Color.MediumSeaGreen
                PaidInfullLbl.BackColor = Color.MediumSeaGreen
                PaidInFullChk.BackColor = Color.MediumSeaGreen
            Else
                InvoicePanel.BackColor = Color.DarkGray
                PaidInfullLbl.BackColor = Color.DarkGray
                PaidInFullChk.BackColor = Color.DarkGray
            End If
        End If
    End Sub

End Class
