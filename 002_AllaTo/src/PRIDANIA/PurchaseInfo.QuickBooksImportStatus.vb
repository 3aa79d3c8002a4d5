' Reads and updates purchase-order rows in the Purchase and PoLastItemNum tables through OleDb.
' The updates cover line closure, QB import flags, transaction identifiers and per-warehouse
' received quantities. Every method opens its own connection from GlobalS.ConnectionString1 and
' fills a fresh DataSet. Methods that write then edit the first row, or every row, and push the
' change back through an OleDbCommandBuilder created just before Update. The flags are state
' shared across methods: the QBImportFlag1 value set by SetPoQbImportStatus decides which of the
' three GetQBPurchaseImportInfo functions returns a PO (0, 5, or anything else). MarkComplete and
' Reset write Purchase.QBImportFlag, which those functions compare with their Status argument.
Namespace PRIDANIA
Partial Public Class PurchaseInfo

#Region "Public Methods"
    ''' <summary>
    ''' sets lineitem status to not close
    ''' </summary>
    Public Sub ReOpenPoLineItem(ByVal AutoNum As Integer)
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Cb As OleDb.OleDbCommandBuilder
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()
        ' The connection is never opened here because the data adapter opens a closed connection
        ' for Fill and Update and closes it again afterwards.
        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn

        ' The integer key is concatenated into the SQL, so the query returns the rows whose
        ' AutoNumber equals AutoNum.
        Cmd.CommandText = "SELECT  * FROM Purchase WHERE AutoNumber = " & AutoNum
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "Purchase")

        ' If no row has this AutoNumber, nothing is written and the call returns silently.
        If Ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        With Ds
            ' Only the first returned row is edited; BeginEdit and EndEdit bracket the change so
            ' the row is marked Modified for the update that follows.
            .Tables("Purchase").Rows(0).BeginEdit()
            .Tables("Purchase").Rows(0)("LineItemClosed") = False
            .Tables("Purchase").Rows(0).EndEdit()

        End With
        ' The command builder must exist before Update so that it can generate the UPDATE
        ' statement from the SELECT above, which needs the key column among the selected columns.
        Cb = New OleDb.OleDbCommandBuilder(Da)
        Da.Update(Ds, "Purchase")

    End Sub

    ''' <summary>
    ''' sets lineitem status to closed
    ''' </summary>
    Public Sub ClosePoLineItem(ByVal AutoNum As Integer)
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Cb As OleDb.OleDbCommandBuilder
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()
        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn

        ' Same lookup as ReOpenPoLineItem; the two methods differ only in the Boolean written to
        ' LineItemClosed.
        Cmd.CommandText = "SELECT  * FROM Purchase WHERE AutoNumber = " & AutoNum
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "Purchase")

        If Ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        With Ds
            .Tables("Purchase").Rows(0).BeginEdit()
            .Tables("Purchase").Rows(0)("LineItemClosed") = True
            .Tables("Purchase").Rows(0).EndEdit()

        End With
        Cb = New OleDb.OleDbCommandBuilder(Da)
        Da.Update(Ds, "Purchase")
    End Sub

    ''' <summary>
    ''' Returns one row per PO whose Purchase.QBImportFlag equals Status and whose
    ''' PoLastItemNum.QBImportFlag1 is 0, newest first. POs whose number starts with a configured
    ''' ignore word are dropped from the result.
    ''' </summary>
    Public Function GetQBPurchaseImportInfo1(ByVal Status As Integer) As DataSet
        Dim ConStrings As New ConnectionStrings
        Dim DirectoryPath As String
        Dim LocalPath As String
        Dim BackupPath1 As String
        Dim BackupPath2 As String
        Dim PRIDANIAInventory As String
        Dim ExpenseReport As String
        Dim PRIDANIACustomer As String
        Dim PRIDANIAVendor As String
        Dim [Interface] As Boolean
        Dim MultiShift As Boolean
        Dim QBBillCCType As String
        Dim QBEmployeeData As String
        Dim QBVendorData As String
        Dim QBCustomerData As String
        Dim QBSalesRepData As String
        Dim VICQBPriceData As String
        Dim IgnoreText As String
        Dim NextPoWarehouse As Integer
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim ds As DataSet
        Dim Ds1 As New DataSet
        Dim IgnoreList As String
        Dim IgnoreWordsList() As String
        Dim Ct As Integer
        Dim Ct1 As Integer
        Dim NumberOfIgnoreWords As Integer
        ' Only IgnoreText is used from this configuration read; the other arguments are filled but
        ' not consulted by this function.
        ConStrings.ReadQbConfigConfig(DirectoryPath, LocalPath, BackupPath1, BackupPath2, PRIDANIAInventory, ExpenseReport, _
                                      PRIDANIACustomer, PRIDANIAVendor, [Interface], MultiShift, QBBillCCType, QBEmployeeData, _
                                      QBVendorData, QBCustomerData, QBSalesRepData, VICQBPriceData, IgnoreText, NextPoWarehouse)

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn

        ' The pattern 'Assembly' has no wildcard, so NOT LIKE excludes only PO numbers equal to
        ' that word. The join gives one row per purchase line, so a PO with several lines appears
        ' several times here.
        Cmd.CommandText = "SELECT Purchase.* , PoLastItemNum.QBImportFlag1 FROM Purchase INNER JOIN PoLastItemNum " & _
                          "ON PoLastItemNum.PoNum =  Purchase.PoNum  WHERE Purchase.QBImportFlag  = " & _
                          Status & " AND Purchase.PONum NOT LIKE 'Assembly' AND PoLastItemNum.QBImportFlag1 = 0 " & _
                          "ORDER BY Purchase.PODate DESC;"
        Da.SelectCommand = Cmd
        Ds1.Clear()
        Da.Fill(Ds1, "Purchase")
        ' Collapses the joined line rows to one row per PONum, which is the shape callers receive.
        ds = GlobalS.SelectDistinct(Ds1.Tables("Purchase"), "Purchase", "PONum")
        If ds.Tables("Purchase").Rows.Count = 0 Then
            Return ds
        End If

        IgnoreList = IgnoreText
        ' The ignore words are stored as one '*'-separated string; for example "TEST*  dem "
        ' splits into "TEST" and "  dem ", which are trimmed and uppercased when compared.
        IgnoreWordsList = IgnoreList.Split("*"c)
        ' GetUpperBound gives the last index, not the count, so the inner loop runs from 0 to it
        ' inclusive.
        NumberOfIgnoreWords = IgnoreWordsList.GetUpperBound(0)
' Jumping back to this label re-enters the outer For, which re-reads Rows.Count and restarts at
' the first row so that indexes are recomputed after a deletion.
skiprecord:
        For Ct = 1 To ds.Tables("Purchase").Rows.Count
            For Ct1 = 0 To NumberOfIgnoreWords

                ' Case-insensitive prefix test: with ignore word "TEST", PoNum "test-101" gives
                ' Left 4 = "TEST" and matches. Empty entries, such as the one produced by a
                ' trailing '*', are excluded by the length check.
                If UCase(Microsoft.VisualBasic.Left(ds.Tables("Purchase").Rows(Ct - 1)("PoNum"), _
                Len(Trim(IgnoreWordsList(Ct1))))) = UCase(Trim(IgnoreWordsList(Ct1))) And _
                Len(Trim(IgnoreWordsList(Ct1))) > 0 Then
                    ' The deletion only changes the returned DataSet; no adapter update is run, so
                    ' the database is untouched.
                    ds.Tables("Purchase").Rows(Ct - 1).Delete()
                    GoTo skiprecord
                End If
            Next Ct1
        Next Ct
        Return ds
    End Function

    ''' <summary>
    ''' Same pipeline as GetQBPurchaseImportInfo1, differing only in the WHERE clause.
    ''' </summary>
    Public Function GetQBPurchaseImportInfo2(ByVal Status As Integer) As DataSet
        Dim ConStrings As New ConnectionStrings
        Dim DirectoryPath As String
        Dim LocalPath As String
        Dim BackupPath1 As String
        Dim BackupPath2 As String
        Dim PRIDANIAInventory As String
        Dim ExpenseReport As String
        Dim PRIDANIACustomer As String
        Dim PRIDANIAVendor As String
        Dim [Interface] As Boolean
        Dim MultiShift As Boolean
        Dim QBBillCCType As String
        Dim QBEmployeeData As String
        Dim QBVendorData As String
        Dim QBCustomerData As String
        Dim QBSalesRepData As String
        Dim VICQBPriceData As String
        Dim IgnoreText As String
        Dim NextPoWarehouse As Integer
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim ds As DataSet
        Dim Ds1 As New DataSet
        Dim IgnoreList As String
        Dim IgnoreWordsList() As String
        Dim Ct As Integer
        Dim Ct1 As Integer
        Dim NumberOfIgnoreWords As Integer
        ConStrings.ReadQbConfigConfig(DirectoryPath, LocalPath, BackupPath1, BackupPath2, PRIDANIAInventory, ExpenseReport, _
                                      PRIDANIACustomer, PRIDANIAVendor, [Interface], MultiShift, QBBillCCType, QBEmployeeData, _
                                      QBVendorData, QBCustomerData, QBSalesRepData, VICQBPriceData, IgnoreText, NextPoWarehouse)

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn

        ' AND binds tighter than OR, so this reads (QBImportFlag = Status AND PONum not
        ' 'Assembly') OR QBImportFlag1 = 5. Rows with QBImportFlag1 = 5 are therefore returned
        ' whatever their Status or PO number.
        Cmd.CommandText = "SELECT Purchase.* , PoLastItemNum.QBImportFlag1 FROM Purchase INNER JOIN PoLastItemNum " & _
                          "ON PoLastItemNum.PoNum =  Purchase.PoNum  WHERE Purchase.QBImportFlag  = " & _
                          Status & " AND Purchase.PONum NOT LIKE 'Assembly' OR PoLastItemNum.QBImportFlag1 = 5 " & _
                          "ORDER BY Purchase.PODate DESC;"
        Da.SelectCommand = Cmd
        Ds1.Clear()
        Da.Fill(Ds1, "Purchase")
        ds = GlobalS.SelectDistinct(Ds1.Tables("Purchase"), "Purchase", "PONum")
        If ds.Tables("Purchase").Rows.Count = 0 Then
            Return ds
        End If

        IgnoreList = IgnoreText
        IgnoreWordsList = IgnoreList.Split("*"c)
        NumberOfIgnoreWords = IgnoreWordsList.GetUpperBound(0)
skiprecord:
        For Ct = 1 To ds.Tables("Purchase").Rows.Count
            For Ct1 = 0 To NumberOfIgnoreWords

                If UCase(Microsoft.VisualBasic.Left(ds.Tables("Purchase").Rows(Ct - 1)("PoNum"), _
                Len(Trim(IgnoreWordsList(Ct1))))) = UCase(Trim(IgnoreWordsList(Ct1))) And _
                Len(Trim(IgnoreWordsList(Ct1))) > 0 Then
                    ds.Tables("Purchase").Rows(Ct - 1).Delete()
                    GoTo skiprecord
                End If
            Next Ct1
        Next Ct
        Return ds
    End Function

    ''' <summary>
    ''' Same pipeline as GetQBPurchaseImportInfo1, selecting POs whose QBImportFlag1 is neither 0
    ''' nor 5, the group not covered by the other two functions.
    ''' </summary>
    Public Function GetQBPurchaseImportInfo3(ByVal Status As Integer) As DataSet
        Dim ConStrings As New ConnectionStrings
        Dim DirectoryPath As String
        Dim LocalPath As String
        Dim BackupPath1 As String
        Dim BackupPath2 As String
        Dim PRIDANIAInventory As String
        Dim ExpenseReport As String
        Dim PRIDANIACustomer As String
        Dim PRIDANIAVendor As String
        Dim [Interface] As Boolean
        Dim MultiShift As Boolean
        Dim QBBillCCType As String
        Dim QBEmployeeData As String
        Dim QBVendorData As String
        Dim QBCustomerData As String
        Dim QBSalesRepData As String
        Dim VICQBPriceData As String
        Dim IgnoreText As String
        Dim NextPoWarehouse As Integer
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim ds As DataSet
        Dim Ds1 As New DataSet
        Dim IgnoreList As String
        Dim IgnoreWordsList() As String
        Dim Ct As Integer
        Dim Ct1 As Integer
        Dim NumberOfIgnoreWords As Integer
        ConStrings.ReadQbConfigConfig(DirectoryPath, LocalPath, BackupPath1, BackupPath2, PRIDANIAInventory, ExpenseReport, _
                                      PRIDANIACustomer, PRIDANIAVendor, [Interface], MultiShift, QBBillCCType, QBEmployeeData, _
                                      QBVendorData, QBCustomerData, QBSalesRepData, VICQBPriceData, IgnoreText, NextPoWarehouse)

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn

        Cmd.CommandText = "SELECT Purchase.* , PoLastItemNum.QBImportFlag1 FROM Purchase INNER JOIN PoLastItemNum " & _
                          "ON PoLastItemNum.PoNum =  Purchase.PoNum  WHERE Purchase.QBImportFlag  = " & _
                          Status & " AND Purchase.PONum NOT LIKE 'Assembly' AND PoLastItemNum.QBImportFlag1 <> 5 " & _
                          "AND PoLastItemNum.QBImportFlag1 <> 0 ORDER BY Purchase.PODate DESC;"
        Da.SelectCommand = Cmd
        Ds1.Clear()
        Da.Fill(Ds1, "Purchase")
        ds = GlobalS.SelectDistinct(Ds1.Tables("Purchase"), "Purchase", "PONum")
        If ds.Tables("Purchase").Rows.Count = 0 Then
            Return ds
        End If

        IgnoreList = IgnoreText
        IgnoreWordsList = IgnoreList.Split("*"c)
        NumberOfIgnoreWords = IgnoreWordsList.GetUpperBound(0)
skiprecord:
        For Ct = 1 To ds.Tables("Purchase").Rows.Count
            For Ct1 = 0 To NumberOfIgnoreWords

                If UCase(Microsoft.VisualBasic.Left(ds.Tables("Purchase").Rows(Ct - 1)("PoNum"), _
                Len(Trim(IgnoreWordsList(Ct1))))) = UCase(Trim(IgnoreWordsList(Ct1))) And _
                Len(Trim(IgnoreWordsList(Ct1))) > 0 Then
                    ds.Tables("Purchase").Rows(Ct - 1).Delete()
                    GoTo skiprecord
                End If
            Next Ct1
        Next Ct
        Return ds
    End Function

    ''' <summary>
    ''' Sets QBImportFlag to 10 on every Purchase line of the PO, so these lines are returned by the
    ''' import functions only when they are called with Status 10.
    ''' </summary>
    Public Sub MarkCompletePurchaseOrderImported(ByVal PoNum As String)
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Cb As OleDb.OleDbCommandBuilder
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()
        Dim I As Integer
        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT  * FROM Purchase WHERE PoNum LIKE ? Order by AutoNumber"
        ' A Nothing PoNum is sent as an empty string. LIKE without wildcards in the value behaves
        ' as an equality test, so only the lines of that PO match.
        Cmd.Parameters.AddWithValue("@PoNum", If(PoNum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "Purchase")
        If Ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        ' Unlike the single-row updaters, this loop edits every returned line, then writes them
        ' all in one Update.
        For I = 1 To Ds.Tables("Purchase").Rows.Count
            Ds.Tables("Purchase").Rows(I - 1).BeginEdit()
            Ds.Tables("Purchase").Rows(I - 1)("QBImportFlag") = 10
            Ds.Tables("Purchase").Rows(I - 1).EndEdit()
        Next I
        Cb = New OleDb.OleDbCommandBuilder(Da)
        Da.Update(Ds, "Purchase")
    End Sub
    ''' <summary>
    ''' Reports whether the PO's header row in PoLastItemNum has a nonzero QBImportFlag1. It returns
    ''' False when no row exists or the flag is 0.
    ''' </summary>
    Public Function GetPoQbImportStatus(ByVal PONum As String) As Boolean

        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("PoLastItemNum", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ? ORDER BY POnum DESC;"
        Cmd.Parameters.AddWithValue("@PONum", If(PONum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "PoLastItemNum")
        If Ds.Tables("PoLastItemNum").Rows.Count = 0 Then
            Return False
        End If
        ' Only the first row of the descending PONum order is consulted when the pattern matches
        ' several rows.
        If Ds.Tables("PoLastItemNum").Rows(0)("QBImportFlag1") <> 0 Then
            Return True
        End If
        Return False

     End Function
    ''' <summary>
    ''' Writes the QBImportFlag1 value that routes a PO to one of the three GetQBPurchaseImportInfo
    ''' functions: 0 to the first, 5 to the second, any other value to the third.
    ''' </summary>
    Public Sub SetPoQbImportStatus(ByVal PONum As String, ByVal Status As Integer)

        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Cb As OleDb.OleDbCommandBuilder
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("PoLastItemNum", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ? ORDER BY POnum DESC;"
        Cmd.Parameters.AddWithValue("@PONum", If(PONum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "PoLastItemNum")
        ' An unknown PONum leaves the table unchanged rather than inserting a row.
        If Ds.Tables("PoLastItemNum").Rows.Count = 0 Then
            Exit Sub
        End If

        Ds.Tables("PoLastItemNum").Rows(0).BeginEdit()
        Ds.Tables("PoLastItemNum").Rows(0)("QBImportFlag1") = Status
        Ds.Tables("PoLastItemNum").Rows(0).EndEdit()
        Cb = New OleDb.OleDbCommandBuilder(Da)
        Da.Update(Ds, "PoLastItemNum")
        Exit Sub


    End Sub
    ''' <summary>
    ''' Reverses MarkCompletePurchaseOrderImported on every line of the PO, putting QBImportFlag
    ''' back to 0 and also clearing each line's TxnLineID.
    ''' </summary>
    Public Sub ResetMarkCompletePurchaseOrderImported(ByVal PoNum As String)
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Cb As OleDb.OleDbCommandBuilder
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()
        Dim I As Integer
        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT  * FROM Purchase WHERE PoNum LIKE ? Order by AutoNumber"
        Cmd.Parameters.AddWithValue("@PoNum", If(PoNum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "Purchase")
        If Ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        For I = 1 To Ds.Tables("Purchase").Rows.Count
            Ds.Tables("Purchase").Rows(I - 1).BeginEdit()
            Ds.Tables("Purchase").Rows(I - 1)("QBImportFlag") = 0
            Ds.Tables("Purchase").Rows(I - 1)("TxnLineID") = Nothing
            Ds.Tables("Purchase").Rows(I - 1).EndEdit()
        Next I
        Cb = New OleDb.OleDbCommandBuilder(Da)
        Da.Update(Ds, "Purchase")
    End Sub
    ''' <summary>
    ''' Reverses SetPoQbImportStatus for the PO's header row. It puts QBImportFlag1 back to 0, which
    ''' makes the PO eligible for GetQBPurchaseImportInfo1 again, and clears the stored TxnID and
    ''' EditSequence.
    ''' </summary>
    Public Sub ResetSetPoQbImportStatus(ByVal PONum As String)

        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Cb As OleDb.OleDbCommandBuilder
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("PoLastItemNum", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ? ORDER BY POnum DESC;"
        Cmd.Parameters.AddWithValue("@PONum", If(PONum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "PoLastItemNum")
        If Ds.Tables("PoLastItemNum").Rows.Count = 0 Then
            Exit Sub
        End If

        Ds.Tables("PoLastItemNum").Rows(0).BeginEdit()
        Ds.Tables("PoLastItemNum").Rows(0)("QBImportFlag1") = 0
        Ds.Tables("PoLastItemNum").Rows(0)("TxnID") = Nothing
        Ds.Tables("PoLastItemNum").Rows(0)("EditSequence") = Nothing
        Ds.Tables("PoLastItemNum").Rows(0).EndEdit()
        Cb = New OleDb.OleDbCommandBuilder(Da)
        Da.Update(Ds, "PoLastItemNum")
        Exit Sub


    End Sub
#End Region
#Region "Public Functions"

    ''' <summary>
    ''' Adds received quantities to one Purchase line, per warehouse. Each warehouse has its own set
    ''' of columns whose names start with the WareHouseNum value from Dt.
    ''' </summary>
    Public Sub ReceiveMultiInfo(ByVal AutoNum As Integer, ByVal Dt As DataTable, ByVal NumberOfWarehouses As Integer)

        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Cb As OleDb.OleDbCommandBuilder
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()
        Dim I As Integer

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
            Cmd.Connection = Cn
            Cmd.CommandText = "SELECT  * FROM Purchase WHERE AutoNumber = " & AutoNum
            Da.SelectCommand = Cmd
            Ds.Clear()
            Da.Fill(Ds, "Purchase")
            If Ds.Tables("Purchase").Rows.Count = 0 Then
                Exit Sub
            End If
            With Ds
                .Tables("Purchase").Rows(0).BeginEdit()
                ' Dt must hold at least NumberOfWarehouses rows, read in order; rows beyond that
                ' count are ignored.
                For I = 1 To NumberOfWarehouses
                    ' Warehouses with no positive received quantity are skipped and keep their
                    ' existing columns.
                    If Dt.Rows(I - 1)("RecvQty") > 0 Then
                        ' A null existing quantity is replaced outright; otherwise the new
                        ' quantity is added. For example, WareHouseNum "WH1" with RecvQty 5 turns
                        ' WH1Qty 3 into 8, or null into 5.
                        If GlobalS.CheckNull(.Tables("Purchase").Rows(0).Item(Dt.Rows(I - 1)("WareHouseNum") + "Qty")) = True Then
                            .Tables("Purchase").Rows(0)(Dt.Rows(I - 1)("WareHouseNum") + "Qty") = Dt.Rows(I - 1)("RecvQty")
                        Else
                            .Tables("Purchase").Rows(0)(Dt.Rows(I - 1)("WareHouseNum") + "Qty") = .Tables("Purchase").Rows(0)(Dt.Rows(I - 1)("WareHouseNum") + "Qty") + Dt.Rows(I - 1)("RecvQty")
                        End If
                        ' Each receiving warehouse also gets the line's PO number, the current
                        ' date and time in GlobalS.ComputerDateFormat, and the line's unit cost
                        ' copied into its own columns.
                        .Tables("Purchase").Rows(0)(Dt.Rows(I - 1)("WareHouseNum") + "PONum") = .Tables("Purchase").Rows(0)("PONum")
                        .Tables("Purchase").Rows(0)(Dt.Rows(I - 1)("WareHouseNum") + "PoDate") = Format(Now, GlobalS.ComputerDateFormat)
                        .Tables("Purchase").Rows(0)(Dt.Rows(I - 1)("WareHouseNum") + "UnitCost") = .Tables("Purchase").Rows(0)("UnitCost")
                    End If
                Next I
                .Tables("Purchase").Rows(0).EndEdit()
            End With
            Cb = New OleDb.OleDbCommandBuilder(Da)
            Da.Update(Ds, "Purchase")
    End Sub
    ''' <summary>
    ''' Returns a new, empty typed ReceivingAndInspection table on each call, ready for callers to
    ''' fill.
    ''' </summary>
    Public Function CreateBlankReceivingAndInspectionDT() As DataTable
        Dim BlankDt As New ReportDataset.ReceivingAndInspectionDataTable
        Return BlankDt

    End Function
    ''' <summary>
    ''' Lists the date, stock number, BuyForWhich and weight of the purchases for a stock number,
    ''' newest first. The rows are reduced to distinct BuyForWhich values by GlobalS.SelectDistinct.
    ''' </summary>
    Public Function GetALLPurchaseRevNum(ByVal StockNum As String) As DataSet
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT PODate , StockNum ,BuyForWhich ,Weight FROM Purchase WHERE StockNum LIKE ? ORDER BY PODate DESC;"
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "Purchase")

        Return GlobalS.SelectDistinct(Ds.Tables("Purchase"), "Purchase", "BuyForWhich")


    End Function
    ''' <summary>
    ''' Returns the highest AutoNumber in Purchase by reading the first row of a descending sort.
    ''' </summary>
    Public Function GetLastAutoNumber() As Integer
        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("Purchase", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT AutoNumber  FROM Purchase  ORDER BY AutoNumber DESC ;"
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "Purchase")
        If Ds.Tables("Purchase").Rows.Count > 0 Then
            Return Ds.Tables("Purchase").Rows(0)("AutoNumber")
        Else
            ' Nothing converts to 0 for an Integer return, so an empty table yields 0.
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Returns the stored TxnID of the PO's header row, taken from the first row in descending
    ''' PONum order.
    ''' </summary>
    Public Function GetPridaniaTxnID(ByVal PONum As String) As String

        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("PoLastItemNum", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ? ORDER BY POnum DESC;"
        Cmd.Parameters.AddWithValue("@PONum", If(PONum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "PoLastItemNum")
        If Ds.Tables("PoLastItemNum").Rows.Count = 0 Then
            ' The integer 0 is converted to the String "0", so callers see "0" when the PO has no
            ' row.
            Return 0
        End If

        Return Ds.Tables("PoLastItemNum").Rows(0)("TxnID")

    End Function
    ''' <summary>
    ''' Same lookup as GetPridaniaTxnID, returning the EditSequence column, with "0" when no row
    ''' exists.
    ''' </summary>
    Public Function GetPridaniaEditSequence(ByVal PONum As String) As String

        Dim Cn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As New OleDb.OleDbDataAdapter()
        Dim Ds As New DataSet()

        Cn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Cmd = New OleDb.OleDbCommand("PoLastItemNum", Cn)
        Cmd.Connection = Cn
        Cmd.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ? ORDER BY POnum DESC;"
        Cmd.Parameters.AddWithValue("@PONum", If(PONum, String.Empty))
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "PoLastItemNum")
        If Ds.Tables("PoLastItemNum").Rows.Count = 0 Then
            Return 0
        End If

        Return Ds.Tables("PoLastItemNum").Rows(0)("EditSequence")

    End Function

#End Region
End Class 'PurchaseInfo
End Namespace
