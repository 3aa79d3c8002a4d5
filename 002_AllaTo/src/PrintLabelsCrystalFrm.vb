Option Strict Off
Option Explicit On
''' <summary>
''' Prints stock # labels for the inventory items selected through the report window
''' (PrintPortrait): three labels a row in the LabelPrint table, each with the stock #, manf part
''' #, description, manufacturer, bin location, the item's picture and its stock # barcode.
''' </summary>
Public Class PrintLabelsCrystalFrm

    Dim SearchDs As DataSet

    ''' <summary>
    ''' Enter searches the stock # or manf part # column for entries starting with the text typed.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim Inventory As New VIC.InventoryInfo
        Dim Field As String = "StockNum"
        If Asc(e.KeyChar) <> 13 Then Exit Sub
        e.Handled = True
        If ManfPartNumOpt.Checked Then Field = "ManfPartNum"
        Me.Cursor = Cursors.WaitCursor
        SearchDs = Inventory.SearchInventory("'" & EnterTxt.Text.Replace("'", "''") & "%' ORDER BY " & Field & ";", Field, "")
        SearchLst.DataSource = Nothing
        SearchLst.Items.Clear()
        SearchLst.DisplayMember = Field
        SearchLst.DataSource = SearchDs.Tables("Inventory")
        SearchLst.ClearSelected()
        NameLbl.Text = ""
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SearchOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockNumOpt.CheckedChanged, ManfPartNumOpt.CheckedChanged
        SearchLst.DataSource = Nothing
        SearchLst.Items.Clear()
        EnterTxt.Text = ""
        NameLbl.Text = ""
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If SearchLst.SelectedIndex = -1 Or SearchDs Is Nothing Then Exit Sub
        NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription") & ""
    End Sub

    Private Function NumberOfLabels() As String
        Dim NumberToPrint As String = "1"
        If AskForNumberOfLabelsFlag = 1 Then
            NumberToPrint = InputBox("Enter Number of Labels", "Information Required", 1)
            If Len(Trim(NumberToPrint)) = 0 Then NumberToPrint = "1"
            If Not IsNumeric(NumberToPrint) Then NumberToPrint = "1"
            If Val(NumberToPrint) = 0 Then NumberToPrint = "1"
        End If
        Return NumberToPrint
    End Function

    ''' <summary>Text for a comma separated label field: commas and double quotes become spaces.</summary>
    Private Function LabelField(ByVal Value As Object) As String
        Return Replace(Replace(Value & "", ",", " "), Chr(34), " ")
    End Function

    Private Sub PrintLabelsCrystalFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UCase(GlobalPassword) <> SP Then
            PrintCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("InvPrintLabels"))
        Else
            PrintCmd.Enabled = True
        End If
    End Sub

    Private Sub PrintLabelsCrystalFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>The bytes of an image file, or Nothing when there is none.</summary>
    Private Function ReadImage(ByVal FileName As String) As Byte()
        If Not System.IO.File.Exists(FileName) Then Return Nothing
        Return System.IO.File.ReadAllBytes(FileName)
    End Function

    Private Sub PrintCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCmd.Click
        Dim Inventory As New VIC.InventoryInfo
        Dim LabelDt As DataTable
        Dim LabelRow As DataRow = Nothing
        Dim Row As DataRow
        Dim Copies As Integer
        Dim LabelCnt As Integer
        Dim Slot As String
        Dim Serialized As Boolean
        Dim Image() As Byte
        Dim ThisForm As Form

        If SearchLst.SelectedIndices.Count < 1 Then Exit Sub
        Copies = CInt(Val(NumberOfLabels()))
        Me.Cursor = Cursors.WaitCursor
        LabelDt = Inventory.CreateBlankLabelDT
        For Each Index As Integer In SearchLst.SelectedIndices
            Row = SearchDs.Tables("Inventory").Rows(Index)
            Serialized = Not CheckNull(Row("Serialized")) AndAlso Row("Serialized") = True
            Inventory.GenerateBarcode(Row("StockNum"), Serialized)
            For Copy As Integer = 1 To Copies
                LabelCnt += 1
                ' Labels fill slots 1 to 3 of a row; slot 1 starts a new row.
                Slot = CStr((LabelCnt - 1) Mod 3 + 1)
                If Slot = "1" Then
                    LabelRow = LabelDt.NewRow
                    LabelDt.Rows.Add(LabelRow)
                End If
                LabelRow("StockNum" & Slot) = Row("StockNum")
                LabelRow("ManfPartNum" & Slot) = Row("ManfPartNum")
                LabelRow("PartDescription" & Slot) = Row("PartDescription")
                LabelRow("ManfName" & Slot) = Row("ManfName")
                If MultiWarehouseFlag = 1 And Row.Table.Columns.Contains(CurrentUserWarehouse & "BinLocation") Then
                    LabelRow("BinLocation" & Slot) = Row(CurrentUserWarehouse & "BinLocation")
                Else
                    LabelRow("BinLocation" & Slot) = Row("BinLocation")
                End If
                Image = ReadImage(SystemImageDir & Trim(Row("StockNum")) & PictureType)
                If Image IsNot Nothing Then LabelRow("Picture" & Slot) = Image
                Image = ReadImage(SystemBarcodeImageDir & "StockBarcode" & Row("StockNum") & ".jpg")
                If Image IsNot Nothing Then LabelRow("Barcode" & Slot) = Image
            Next Copy
        Next
        LabelDt.AcceptChanges()

        ThisForm = New PrintPortrait
        PrintReportName = "CrystalInvLabel1.rpt"
        PrintDt = LabelDt
        ThisForm.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
