Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports Microsoft.Win32

Partial Friend Class PartsListFrm
    Inherits System.Windows.Forms.Form

    Private Sub ImportBomCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ImportBomCmd.Click
        Dim BomImportFileName As String
        Dim strReply As MsgBoxResult
        Dim ResultsDataTable, tmpDt2, DistinctDt As DataTable
        Dim ResultsDataRow As DataRow
        Dim AsmInfoObj As New VIC.AssemblyInfo
        Dim AsmCostInfoObj As New VIC.AssemblyCostInfo
        Dim InvInfoObj As New VIC.InventoryInfo
        Dim PurchInfoObj As New VIC.PurchaseInfo
        Dim ResultsDataSet, tmpds As DataSet
        Dim PartType, StockNum As String
        Dim CommaCount, FirstComma, NextComma, IICt As Integer
        Dim i, j, k, g As Integer
        Dim tmpStr1, tmpStr2, tmpStr3, tmpStr4, StockNumFilter, RevLevel As String
        Dim MaxCt, AsyQty As Integer
        Dim Desig As String
        Dim uName As String
        Dim srch As String
        Dim tmpRows() As DataRow
        Dim UnitName As String
        Dim importDa As System.Data.OleDb.OleDbDataAdapter
        Dim strCn As String
        Dim NewAsyFrm As NewAssemblyFrm
        GlobalS.CancelFlag = False
        If GlobalS.BomImportFormat = 0 Then
            strReply = MsgBox("A file named BomImport.CSV" & Chr(13) & "Must be located in c:\" & Chr(13) & "It must be In the format of" & Chr(13) & """Part Type"",""Designator"",""Stock #""" & Chr(13) & "The First Row Must be the Field Titles" & Chr(13) & "Press Ok to Begin Import", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, "Import Format #1 File MUST be Correct Format")
        End If
        If GlobalS.BomImportFormat = 1 Then
            strReply = MsgBox("A file named BomImport.CSV" & Chr(13) & "Must be located in c:\" & Chr(13) & "It must be In the format of" & Chr(13) & "Stock # ,Designator" & Chr(13) & Chr(13) & "The First Row Must be the Field Titles" & Chr(13) & "Press Ok to Begin Import", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, "Import Format #2 File MUST be Correct Format")
        End If
        If GlobalS.BomImportFormat = 2 Then
            strReply = MsgBox("A file named BomImport.CSV" & Chr(13) & "Must be located in c:\" & Chr(13) & "It must be In the format of" & Chr(13) & "Stock #,Designator ; Designator ; (etc.),Qty" & Chr(13) & "The First Row Must be the Field Titles" & Chr(13) & "NOTE: the Semmicolons will be replaced with commas During Import" & Chr(13) & "Press Ok to Begin Import", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, "Import Format #3 File MUST be Correct Format")
        End If
        If GlobalS.BomImportFormat = 3 Then
            strReply = MsgBox("A file named BomImport.XLS" & Chr(13) & "Must be located in c:\" & Chr(13) & "It must be In the format of" & Chr(13) & "Item #,Quantity,Stock #" & Chr(13) & "All Columns Greater than {C} will be Ingnored" & Chr(13) & "The First Row Must be the Field Titles" & Chr(13) & "Press Ok to Begin Import", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, "Import Format #4 File MUST be Correct Format")
        End If
        If strReply = MsgBoxResult.Cancel Then Exit Sub
        If GlobalS.BomImportFormat = 0 Or GlobalS.BomImportFormat = 1 Or GlobalS.BomImportFormat = 2 Then
            BomImportFileName = "C:\BomImport.CSV"
            ' Dir returns the file name when the file exists and an empty string when it does not;
            ' UCase makes the comparison case-insensitive.
            If UCase(Dir(BomImportFileName)) <> "BOMIMPORT.CSV" Then
                strReply = MsgBox("The file C:\BomImport.CSV was not found", MsgBoxStyle.Critical, "File Not Found")
                Exit Sub
            Else
                ' File number 1 stays open until its branch's FileClose, and every early exit
                ' closes it first.
                FileOpen(1, "C:\BomImport.CSV", OpenMode.Input)
                If EOF(1) Then
                    strReply = MsgBox("The file C:\BomImport.CSV was Empty", MsgBoxStyle.Critical, "Empty File Found")
                    FileClose(1)
                    Exit Sub
                End If
            End If
        End If
        If GlobalS.BomImportFormat = 3 Then
            BomImportFileName = "C:\BomImport.XLS"
            If UCase(Dir(BomImportFileName)) <> "BOMIMPORT.XLS" Then
                strReply = MsgBox("The file C:\BomImport.XLS was not found", MsgBoxStyle.Critical, "File Not Found")
                Exit Sub
            End If
        End If
        ResultsDataTable = InvInfoObj.CreateBlankDT
        tmpDt2 = InvInfoObj.CreateBlankDT
        If GlobalS.BomImportFormat = 0 Or GlobalS.BomImportFormat = 1 Or GlobalS.BomImportFormat = 2 Then
            ' Reads and discards the title row; a file holding only titles counts as empty.
            tmpStr1 = LineInput(1)
            If EOF(1) Then
                strReply = MsgBox("The file C:\BomImport.CSV was Empty", MsgBoxStyle.Critical, "Empty File Found")
                FileClose(1)
                Exit Sub
            End If
        End If
        ' These commands stay disabled during the import. Every exit path re-enables them from the
        ' Passwords rights row, or enables all of them when the password matches GlobalS.SP.
        CreateNewCmd.Enabled = False
        EditCmd.Enabled = False
        DeleteCmd.Enabled = False
        PrintCmd.Enabled = False
        PrintMultiLvlCmd.Enabled = False
        ' NameLbl shows each line as it is read, and its text is restored at the end.
        Dim tm As String = NameLbl.Text
        Me.Cursor = Cursors.WaitCursor
        With ResultsDataTable.Rows
            If GlobalS.BomImportFormat = 0 Then
                Do
                    tmpStr1 = LineInput(1)
                    NameLbl.Text = tmpStr1
                    NameLbl.Refresh()
                    CommaCount = 0
                    FirstComma = 0
                    For j = 1 To Len(Trim(tmpStr1))
                        If Mid(tmpStr1, j, 1) = Chr(34) Then
                            CommaCount = CommaCount + 1
                        End If
                        If Mid(tmpStr1, j, 1) = "," Then
                            FirstComma = FirstComma + 1
                        End If
                    Next
                    ' Six quotes and two commas mean three quoted fields with no quote or comma
                    ' inside any value. Any other line aborts the whole import.
                    If CommaCount <> 6 Or FirstComma <> 2 Then
                        strReply = MsgBox("The file C:\BomImport.CSV is the Wrong Format", MsgBoxStyle.Critical, "Incorrect File Format")
                        FileClose(1)
                        Me.Cursor = Cursors.Default
                        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                            CreateNewCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                            EditCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyEdit"))
                            DeleteCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyDelete"))
                            ImportBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                            CopyBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                        Else
                            CreateNewCmd.Enabled = True
                            EditCmd.Enabled = True
                            DeleteCmd.Enabled = True
                            ImportBomCmd.Enabled = True
                            CopyBomCmd.Enabled = True
                        End If
                        PrintCmd.Enabled = True
                        PrintMultiLvlCmd.Enabled = True
                        Exit Sub
                    End If
                    IICt = InStr(tmpStr1, ",")
                    ' Starting two characters past the first comma skips the comma and the opening
                    ' quote, so the first field is dropped. For "R","R1","100-200", tmpStr2 is
                    ' R1","100-200". PartType becomes "R1", and StockNum becomes "100-200" once
                    ' the closing quote is cut.
                    tmpStr2 = Mid(tmpStr1, IICt + 2, Len(tmpStr1))
                    NextComma = InStr(tmpStr2, Chr(34))
                    PartType = Mid(tmpStr2, 1, NextComma - 1)
                    NextComma = InStr(tmpStr2, ",")
                    StockNum = Trim(Mid(tmpStr2, NextComma + 2, Len(tmpStr1)))
                    StockNum = VB.Left(StockNum, Len(StockNum) - 1)
                    ResultsDataRow = ResultsDataTable.NewRow
                    If Len(Trim(StockNum)) > 0 Then
                        ' Only the first 25 characters of a stock number are kept, and blank
                        ' fields leave the column unset.
                        ResultsDataRow("StockNum") = VB.Left(StockNum, 25)
                    End If
                    If Len(Trim(PartType)) > 0 Then
                        ResultsDataRow("PartDescription") = PartType
                    End If
                    .Add(ResultsDataRow)
                    ResultsDataTable.AcceptChanges()
                Loop While Not EOF(1)
                FileClose(1)
                ' Gives one row per stock number, so each part is looked up only once later.
                DistinctDt = GlobalS.SelectDistinct(ResultsDataTable, "Inventory", "StockNum").Tables("Inventory")
                AsyPicture.Visible = False
                Me.Cursor = Cursors.WaitCursor
                Try
                    ' NewAsyFrm is declared without New and is still Nothing here, so ShowDialog
                    ' throws and the Catch creates and shows the new-assembly dialog. The user's
                    ' choice comes back through GlobalS.CancelFlag.
                    NewAsyFrm.ShowDialog()
                Catch ex1 As Exception
                    NewAsyFrm = New NewAssemblyFrm
                    NewAsyFrm.ShowDialog()
                End Try
                Try
                    NewAsyFrm = Nothing
                Catch ex1 As Exception
                End Try
                Me.Cursor = Cursors.Default
                If GlobalS.CancelFlag Then
                    GoTo ExitPoint
                End If
            End If
            If GlobalS.BomImportFormat = 1 Then
                Do
                    tmpStr1 = LineInput(1)
                    NameLbl.Text = tmpStr1
                    NameLbl.Refresh()
                    FirstComma = 0
                    For j = 1 To Len(Trim(tmpStr1))
                        If Mid(tmpStr1, j, 1) = "," Then
                            FirstComma = FirstComma + 1
                        End If
                    Next
                    ' Format 1 lines need exactly one comma, with the stock number first and then
                    ' the designator. "100-200,R1" gives StockNum "100-200" and PartType "R1".
                    If FirstComma <> 1 Then
                        strReply = MsgBox("The file C:\BomImport.CSV is the Wrong Format", MsgBoxStyle.Critical, "Incorrect File Format")
                        FileClose(1)
                        Me.Cursor = Cursors.Default
                        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                            CreateNewCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                            EditCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyEdit"))
                            DeleteCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyDelete"))
                            ImportBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                            CopyBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                        Else
                            CreateNewCmd.Enabled = True
                            EditCmd.Enabled = True
                            DeleteCmd.Enabled = True
                            ImportBomCmd.Enabled = True
                            CopyBomCmd.Enabled = True
                        End If
                        PrintCmd.Enabled = True
                        PrintMultiLvlCmd.Enabled = True
                        Exit Sub
                    End If
                    IICt = InStr(tmpStr1, ",")
                    StockNum = VB.Left(tmpStr1, IICt - 1)
                    PartType = Trim(Mid(tmpStr1, IICt + 1, Len(tmpStr1)))
                    ResultsDataRow = ResultsDataTable.NewRow
                    If Len(Trim(StockNum)) > 0 Then
                        ResultsDataRow("StockNum") = VB.Left(StockNum, 25)
                    End If
                    If Len(Trim(PartType)) > 0 Then
                        ResultsDataRow("PartDescription") = PartType
                    End If
                    .Add(ResultsDataRow)
                    ResultsDataTable.AcceptChanges()
                Loop While Not EOF(1)
                FileClose(1)
                DistinctDt = GlobalS.SelectDistinct(ResultsDataTable, "Inventory", "StockNum").Tables("Inventory")
                AsyPicture.Visible = False
                Me.Cursor = Cursors.WaitCursor
                Try
                    NewAsyFrm.ShowDialog()
                Catch ex As Exception
                    NewAsyFrm = New NewAssemblyFrm
                    NewAsyFrm.ShowDialog()
                End Try
                Me.Cursor = Cursors.Default
                If GlobalS.CancelFlag Then
                    GoTo ExitPoint
                End If
            End If
            If GlobalS.BomImportFormat = 2 Then
                Do
                    tmpStr1 = LineInput(1)
                    NameLbl.Text = tmpStr1
                    NameLbl.Refresh()
                    FirstComma = 0
                    For j = 1 To Len(Trim(tmpStr1))
                        If Mid(tmpStr1, j, 1) = "," Then
                            FirstComma = FirstComma + 1
                        End If
                    Next
                    ' Format 2 lines need exactly two commas, so designators must be separated by
                    ' semicolons, which are turned into commas below.
                    If FirstComma <> 2 Then
                        strReply = MsgBox("The file C:\BomImport.CSV is the Wrong Format", MsgBoxStyle.Critical, "Incorrect File Format")
                        FileClose(1)
                        Me.Cursor = Cursors.Default
                        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                            CreateNewCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                            EditCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyEdit"))
                            DeleteCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyDelete"))
                            ImportBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                            CopyBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
                        Else
                            CreateNewCmd.Enabled = True
                            EditCmd.Enabled = True
                            DeleteCmd.Enabled = True
                            ImportBomCmd.Enabled = True
                            CopyBomCmd.Enabled = True
                        End If
                        PrintCmd.Enabled = True
                        PrintMultiLvlCmd.Enabled = True
                        Exit Sub
                    End If
                    IICt = InStr(tmpStr1, ",")
                    tmpStr2 = Trim(Mid(tmpStr1, IICt + 1, Len(tmpStr1)))
                    StockNum = VB.Left(tmpStr1, IICt - 1)
                    NextComma = InStr(tmpStr2, ",")
                    PartType = Trim(Mid(tmpStr2, 1, NextComma - 1))
                    Desig = ""
                    For k = 1 To Len(PartType)
                        If Mid(PartType, k, 1) = ";" Then
                            Desig = Desig & ","
                        Else
                            Desig = Desig & Mid(PartType, k, 1)
                        End If
                    Next k
                    PartType = Desig
                    tmpStr4 = Trim(Mid(tmpStr2, NextComma + 1, Len(tmpStr2)))
                    ' Strips a trailing carriage return left on the quantity so IsNumeric can
                    ' accept it.
                    If Len(tmpStr4) > 0 AndAlso Asc(VB.Right(tmpStr4, 1)) = 13 Then
                        tmpStr4 = VB.Left(tmpStr4, Len(tmpStr4) - 1)
                    End If
                    If IsNumeric(tmpStr4) Then
                        MaxCt = CInt(tmpStr4)
                    Else
                        MaxCt = 0
                    End If
                    ' In format 2 the quantity is expressed by repeating the row.
                    ' "100-200,R1;R2,2" adds two rows, each with StockNum "100-200" and PartType
                    ' "R1,R2". A non-numeric quantity gives zero rows, so that line is dropped
                    ' without a message.
                    For g = 1 To MaxCt
                        ResultsDataRow = ResultsDataTable.NewRow
                        If Len(Trim(StockNum)) > 0 Then
                            ResultsDataRow("StockNum") = VB.Left(StockNum, 25)
                        End If
                        If Len(Trim(PartType)) > 0 Then
                            ResultsDataRow("PartDescription") = PartType
                        End If
                        .Add(ResultsDataRow)
                    Next g
                    ResultsDataTable.AcceptChanges()
                Loop While Not EOF(1)
                FileClose(1)
                DistinctDt = GlobalS.SelectDistinct(ResultsDataTable, "Inventory", "StockNum").Tables("Inventory")
                AsyPicture.Visible = False
                Me.Cursor = Cursors.WaitCursor
                Try
                    NewAsyFrm.ShowDialog()
                Catch ex As Exception
                    NewAsyFrm = New NewAssemblyFrm
                    NewAsyFrm.ShowDialog()
                End Try
                Me.Cursor = Cursors.Default
                If GlobalS.CancelFlag Then
                    GoTo ExitPoint
                End If
            End If
            If GlobalS.BomImportFormat = 3 Then
                tmpds = New DataSet
                strCn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\BomImport.XLS;Extended Properties=Excel 8.0;"
                importDa = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM [Sheet1$]", strCn)
                ' Fill names its first table "Table"; mapping it lets the rows be read as
                ' Tables("SolidWorks").
                importDa.TableMappings.Add("Table", "SolidWorks")
                importDa.Fill(tmpds)
                GlobalS.SampleFrameDisplayInfo = "The Following Parts were NOT Imported :"
                ' An empty sheet exits before the new-assembly dialog, so no assembly is created.
                ' Because the list is unchanged, no not-imported dialog appears either.
                If tmpds.Tables("SolidWorks").Rows.Count = 0 Then
                    GoTo ExitPoint
                End If
                Me.Cursor = Cursors.WaitCursor
                Try
                    NewAsyFrm.ShowDialog()
                Catch ex As Exception
                    NewAsyFrm = New NewAssemblyFrm
                    NewAsyFrm.ShowDialog()
                End Try
                Me.Cursor = Cursors.Default
                AsyPicture.Visible = False
                If GlobalS.CancelFlag Then
                    GoTo ExitPoint
                End If
                ' Sheet rows carry no designator, so every part is added with an empty one.
                PartType = ""
                Me.Cursor = Cursors.WaitCursor
                ProgressBar1.Maximum = tmpds.Tables("SolidWorks").Rows.Count
                ProgressBar1.Visible = True
                ' Unlike the CSV formats, each sheet row is added as its own assembly line, with
                ' no merging of repeated stock numbers.
                For i = 1 To tmpds.Tables("SolidWorks").Rows.Count
                    ProgressBar1.Value = i
                    Try
                        ' The first column is the item number, and a value that is not an integer
                        ' falls back to the row position. The last row's g is what
                        ' UpdateLastItemNum receives.
                        g = CInt(tmpds.Tables("SolidWorks").Rows(i - 1)(0))
                    Catch ex As Exception
                        g = i
                    End Try
                    Try
                        ' A quantity that is not an integer is imported as 0 rather than skipped.
                        AsyQty = CInt(tmpds.Tables("SolidWorks").Rows(i - 1)(1))
                    Catch ex As Exception
                        AsyQty = 0
                    End Try
                    StockNum = Convert.ToString(tmpds.Tables("SolidWorks").Rows(i - 1)(2))
                    ResultsDataSet = InvInfoObj.GetInfo(StockNum)
                    If ResultsDataSet.Tables("Inventory").Rows.Count > 0 Then
                        If Not GlobalS.CheckNull(ResultsDataSet.Tables("Inventory").Rows(0)("InventoryUnits")) Then
                            UnitName = CStr(ResultsDataSet.Tables("Inventory").Rows(0)("InventoryUnits"))
                        Else
                            UnitName = "Each"
                        End If
                        ' The part's revision is its own assembly revision when it has one,
                        ' otherwise the revision of its last purchase.
                        RevLevel = AsmInfoObj.GetAssemblyRevision(StockNum)
                        If Len(Trim(RevLevel)) = 0 Then
                            uName = PurchInfoObj.GetLastPurchaseRevNum(StockNum)
                        Else
                            uName = RevLevel
                        End If
                        AsmInfoObj.AddAssemblyPart(GlobalS.GlobalAssemblyStockNum, StockNum, UnitName, CStr(AsyQty), PartType, CStr(g), uName)
                    Else
                        ' Stock numbers missing from inventory are collected one per line for the
                        ' dialog shown at the end.
                        GlobalS.SampleFrameDisplayInfo = GlobalS.SampleFrameDisplayInfo & Chr(13) & StockNum
                    End If
                Next i
                AsmInfoObj.UpdateLastItemNum(GlobalS.GlobalAssemblyStockNum, g)
                ProgressBar1.Visible = False
                Me.Cursor = Cursors.Default
            End If
            ' Reached for every format once the dialog was confirmed. The form's fields are then
            ' refreshed from the GlobalS assembly values.
            Me.Cursor = Cursors.WaitCursor
            Call SetupCategoryAndCompanyName()
            Call CreatePurchaseOrderRecord()
            Call CreateSecondSourceRecord()
            Call CreateAssemblyRecord()
            Call CreateInventoryRecord()
            Call CreateLastPoItemRecord()
            Me.Text = "Assembly # " & GlobalS.GlobalAssemblyStockNum & " : " & GlobalS.GlobalAssemblyName
            AssyRevLevelTxt.Text = GlobalS.GlobalRevLevel
            AssyHrsTxt.Text = GlobalS.GlobalLaborHrs
            OffsetDaysTxt.Text = CStr(GlobalS.GlobalOffsetDays)
            DropShipChk.Checked = GlobalS.GlobalDropShip
            ' Flags the cost for recalculation.
            NeedToReCalcCostflag = True
            LastAssemblyHrs = 0

            If GlobalS.BomImportFormat <> 3 Then
                With tmpDt2.Rows
                    For i = 1 To DistinctDt.Rows.Count
                        ResultsDataRow = tmpDt2.NewRow
                        If Not GlobalS.CheckNull(DistinctDt.Rows(i - 1).Item("StockNum")) Then
                            ResultsDataRow("StockNum") = DistinctDt.Rows(i - 1).Item("StockNum")
                        End If
                        .Add(ResultsDataRow)
                        tmpDt2.AcceptChanges()
                    Next
                End With
                g = 0
                GlobalS.SampleFrameDisplayInfo = "The Following Parts were NOT Imported :"
                For i = 1 To tmpDt2.Rows.Count
                    ' A stock number of "*" is listed as not imported instead of being looked up.
                    ' Stock numbers not found in inventory are skipped here without being listed.
                    If GlobalS.CheckNull(tmpDt2.Rows(i - 1).Item("StockNum")) Then
                        ' A blank stock number has no part to look up.
                    ElseIf tmpDt2.Rows(i - 1).Item("StockNum") <> "*" Then
                        ResultsDataSet = InvInfoObj.GetInfo(CStr(tmpDt2.Rows(i - 1).Item("StockNum")))
                        If ResultsDataSet.Tables("Inventory").Rows.Count > 0 Then
                            If Not GlobalS.CheckNull(ResultsDataSet.Tables("Inventory").Rows(0)("InventoryUnits")) Then
                                UnitName = CStr(ResultsDataSet.Tables("Inventory").Rows(0)("InventoryUnits"))
                            Else
                                UnitName = "Each"
                            End If
                            ' g numbers only the parts that are added, and its final value is
                            ' stored as the last item number.
                            g = g + 1
                            RevLevel = AsmInfoObj.GetAssemblyRevision(CStr(tmpDt2.Rows(i - 1).Item("StockNum")))
                            If Len(Trim(RevLevel)) = 0 Then
                                uName = PurchInfoObj.GetLastPurchaseRevNum(CStr(tmpDt2.Rows(i - 1).Item("StockNum")))
                            Else
                                uName = RevLevel
                            End If
                            srch = "StockNum"
                            StockNumFilter = "StockNum = '" & Replace(CStr(tmpDt2.Rows(i - 1).Item("StockNum")), "'", "''") & "'"
                            tmpRows = ResultsDataTable.Select(StockNumFilter, srch)
                            If tmpRows.GetUpperBound(0) > -1 Then
                                ' In formats 0 and 1 each row is one unit, so the quantity is the
                                ' row count and the designators are joined. Rows 100-200/R1 and
                                ' 100-200/R2 give AsyQty 2 and PartType "R1,R2".
                                If GlobalS.BomImportFormat = 0 Or GlobalS.BomImportFormat = 1 Then
                                    AsyQty = tmpRows.GetUpperBound(0) + 1
                                    PartType = ""
                                    StockNum = ""
                                    For j = 0 To tmpRows.GetUpperBound(0)
                                        tmpStr3 = ""
                                        If Not GlobalS.CheckNull(tmpRows(j).Item("PartDescription")) Then
                                            tmpStr3 = Trim(CStr(tmpRows(j).Item("PartDescription")))
                                        End If
                                        PartType = PartType & tmpStr3 & ","
                                        StockNum = CStr(tmpRows(j).Item("StockNum"))
                                    Next j
                                    PartType = VB.Left(PartType, Len(PartType) - 1)
                                Else
                                    PartType = ""
                                    If Not GlobalS.CheckNull(tmpRows(0).Item("PartDescription")) Then
                                        PartType = Trim(CStr(tmpRows(0).Item("PartDescription")))
                                    End If
                                    StockNum = CStr(tmpRows(0).Item("StockNum"))
                                    AsyQty = tmpRows.GetUpperBound(0) + 1
                                End If
                                AsmInfoObj.AddAssemblyPart(GlobalS.GlobalAssemblyStockNum, StockNum, UnitName, AsyQty, PartType, g, uName)
                            End If
                        End If
                    Else
                        GlobalS.SampleFrameDisplayInfo = GlobalS.SampleFrameDisplayInfo + Chr(13) + tmpDt2.Rows(i - 1).Item("StockNum")
                    End If
                Next i

                Call AsmInfoObj.UpdateLastItemNum(GlobalS.GlobalAssemblyStockNum, g)
            End If
            Call AsmInfoObj.CalcLevels(GlobalS.GlobalAssemblyStockNum)
            Call FillAssemblyTree(GlobalS.GlobalAssemblyStockNum)

            If Not IsNumeric(AssyHrsTxt.Text) Then
                AssyHrsTxt.Text = "0.0"
            End If
            Call AsmCostInfoObj.GetAssemblyCompleteCost(GlobalS.GlobalAssemblyStockNum, ProgressBar1)
            ProgressBar1.Visible = False
            AssyNumOpt.Checked = True
            ' Reloads the new assembly by entering all but its last character and feeding the last
            ' one through the keypress handler, then opening the search result. For example,
            ' "A100" becomes "A10" plus a '0' key press.
            EnterAsyTxt.Text = VB.Left(GlobalS.GlobalAssemblyStockNum, Len(GlobalS.GlobalAssemblyStockNum) - 1)
            EnterAsyTxt.SelectionStart = Len(EnterAsyTxt.Text)
            EnterAsyTxt_KeyPress(EnterAsyTxt, New System.Windows.Forms.KeyPressEventArgs(Chr(Asc(VB.Right(GlobalS.GlobalAssemblyStockNum, 1)))))
            SearchAsyLst_DoubleClick(SearchAsyLst, New System.EventArgs())
        End With
ExitPoint:
        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
            CreateNewCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
            EditCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyEdit"))
            DeleteCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyDelete"))
            ImportBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
            CopyBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
        Else
            CreateNewCmd.Enabled = True
            EditCmd.Enabled = True
            DeleteCmd.Enabled = True
            ImportBomCmd.Enabled = True
            CopyBomCmd.Enabled = True
        End If
        PrintCmd.Enabled = True
        PrintMultiLvlCmd.Enabled = True
        NameLbl.Text = tm
        Me.Cursor = Cursors.Default
        BomImportFileName = "C:\BomImport.CSV"
        ' The CSV is deleted only when a CSV import reached this point without a cancel. The
        ' wrong-format exits leave it in place so it can be corrected and retried.
        If UCase(Dir(BomImportFileName)) = "BOMIMPORT.CSV" And Not GlobalS.CancelFlag And GlobalS.BomImportFormat <> 3 Then Kill(BomImportFileName)
        ' The dialog appears only when entries were appended to the heading. The text is cleared
        ' afterwards so the next import starts empty.
        If GlobalS.SampleFrameDisplayInfo <> "The Following Parts were NOT Imported :" Then
            Dim qwerty As SampleFrame
            Try
                ' qwerty is still Nothing, so the Catch branch is the one that shows the dialog.
                qwerty.ShowDialog()
            Catch ex As Exception
                qwerty = New SampleFrame
                qwerty.ShowDialog()
            End Try
            Try
                qwerty = Nothing
            Catch ex As Exception
            End Try
            Me.Cursor = Cursors.Default
            GlobalS.SampleFrameDisplayInfo = ""
        End If
    End Sub
End Class
