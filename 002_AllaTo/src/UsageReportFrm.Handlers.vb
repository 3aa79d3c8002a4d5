Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
' Handlers of UsageReportFrm that no piece of the first commit holds: View, Cancel, the all-parts
' option, help, and the export that PrintCmd calls.
Partial Friend Class UsageReportFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds UsageDT for the chosen report: the shown part's transactions, every part's
    ''' transactions, or every part's total usage, and shows it in the grid.
    ''' </summary>
    Private Sub ViewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewCmd.Click
        Dim USInfo As New VIC.UsageInfo
        Dim InvInfo As New VIC.InventoryInfo
        Dim InvDs As DataSet
        Dim TransDT As DataTable
        Dim NewRow As DataRow
        Dim FoundRows() As DataRow
        Dim I As Integer
        Dim J As Integer
        Dim QtyUsed As Double

        UsageDT = USInfo.CreateBlankDT
        CancelFlag = False
        If AllTransactionsOpt.Checked Then
            GetUsedData()
        Else
            ' Every part in inventory goes through the same per-part collection.
            InvDs = InvInfo.GetAllInventoryInfo()
            For I = 1 To InvDs.Tables("Inventory").Rows.Count
                If CancelFlag Then Exit For
                If CheckNull(InvDs.Tables("Inventory").Rows(I - 1).Item("StockNum")) Then Continue For
                StockNumLbl.Text = InvDs.Tables("Inventory").Rows(I - 1).Item("StockNum")
                GetUsedData()
            Next I
            StockNumLbl.Text = ""
            If TotalUsageOpt.Checked Then
                ' One row a part: the quantity that left stock in the date range.
                TransDT = UsageDT
                UsageDT = USInfo.CreateBlankDT
                For I = 1 To InvDs.Tables("Inventory").Rows.Count
                    If CheckNull(InvDs.Tables("Inventory").Rows(I - 1).Item("StockNum")) Then Continue For
                    FoundRows = TransDT.Select("StockNum = '" & Replace(InvDs.Tables("Inventory").Rows(I - 1).Item("StockNum"), "'", "''") & "'")
                    If FoundRows.Length = 0 Then Continue For
                    QtyUsed = 0
                    For J = 0 To FoundRows.Length - 1
                        If Not CheckNull(FoundRows(J).Item("Qty_Out")) AndAlso IsNumeric(FoundRows(J).Item("Qty_Out")) Then QtyUsed = QtyUsed + CDbl(FoundRows(J).Item("Qty_Out"))
                    Next J
                    NewRow = UsageDT.NewRow()
                    NewRow("StockNum") = FoundRows(0).Item("StockNum")
                    NewRow("ManfPartNum") = FoundRows(0).Item("ManfPartNum")
                    NewRow("Description") = FoundRows(0).Item("Description")
                    NewRow("QtyInStock") = FoundRows(0).Item("QtyInStock")
                    NewRow("ReOrderPoint") = FoundRows(0).Item("ReOrderPoint")
                    NewRow("StartDate") = FoundRows(0).Item("StartDate")
                    NewRow("EndDate") = FoundRows(0).Item("EndDate")
                    NewRow("UsedSerialNum") = FoundRows(0).Item("UsedSerialNum")
                    NewRow("QtyUsed") = QtyUsed
                    UsageDT.Rows.Add(NewRow)
                Next I
                UsageDT.AcceptChanges()
            End If
        End If
        Cursor = Cursors.Default
        ProgressBar1.Visible = False
        CancelCmd.Visible = False
        ViewCmd.Enabled = True
        If TotalUsageOpt.Checked Then
            DisplayGrid1()
        Else
            DisplayGrid2()
        End If
        PrintCmd.Enabled = UsageDT.Rows.Count > 0
    End Sub

    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        ' The running loops read CancelFlag after each DoEvents and stop.
        CancelFlag = True
    End Sub

    ''' <summary>
    ''' All transactions of every part need no part search, so the search controls are hidden as
    ''' for total usage.
    ''' </summary>
    Private Sub AllTransactionsALLOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllTransactionsALLOpt.CheckedChanged
        If Me.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            SearchLst.Visible = False
            EnterTxt.Visible = False
            Label36.Visible = False
            SearchByFrame.Visible = False
            ClearForm()
            PartInfoFrame.Visible = False
        End If
    End Sub

    Private Sub UsageReportFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://help.example/HtmlHelpFiles/Usage-Report.htm")
    End Sub

    ''' <summary>
    ''' Writes the usage table as tab-separated text under an .xls name at a fixed path, with one
    ''' header line and one line per row.
    ''' </summary>
    Sub RptToFile(ByVal DT As DataTable)
        Dim MySW As IO.StreamWriter
        Dim Response As MsgBoxResult
        Dim Line As String
        Dim C As Integer
        Dim R As Integer
        Dim FileName As String = "C:\Wholesale\UsageReportInfo.xls"

        If IO.File.Exists(FileName) Then
            Try
                IO.File.Delete(FileName)
            Catch ex As Exception
                Response = MsgBox("The Excel file Might be Open " & Chr(13) & _
                                  "Please Close the File and Try Again", MsgBoxStyle.Exclamation, "Cannot Delete")
                Exit Sub
            End Try
        End If
        Response = MsgBox("The Excel file will be located in " & FileName, MsgBoxStyle.Exclamation, "Location of file")

        MySW = New IO.StreamWriter(New IO.FileStream(FileName, IO.FileMode.Create, IO.FileAccess.Write))
        Line = ""
        For C = 0 To DT.Columns.Count - 1
            If DT.Columns(C).ColumnName = "Picture" Then Continue For
            Line = Line & IIf(Len(Line) > 0, vbTab, "") & DT.Columns(C).ColumnName
        Next C
        MySW.WriteLine(Line)
        For R = 0 To DT.Rows.Count - 1
            Line = ""
            For C = 0 To DT.Columns.Count - 1
                If DT.Columns(C).ColumnName = "Picture" Then Continue For
                If C > 0 Then Line = Line & vbTab
                If Not CheckNull(DT.Rows(R).Item(C)) Then Line = Line & CStr(DT.Rows(R).Item(C))
            Next C
            MySW.WriteLine(Line)
        Next R
        MySW.Close()
    End Sub
End Class
