' Builds report data and files for work orders from OleDb sources. PrintKitLabels reads a work
' order's parts list, creates missing Code39 barcode images on disk, and folds the parts two at a
' time into label rows that also carry inventory descriptions, bin locations and picture paths.
' GetAccessClosedWorkOrderStockNumQty and CopyOldClosedWorkOrderToNewXml read the per-work-order
' Access file kept under SystemClosedWOPath, either to total a part's quantity or to rewrite the
' whole Kitlist as WorkOrderParts XML. The remaining members return empty typed report tables or
' push a new assembly quantity back to the WorkOrderParts table.
Imports System.Data.OleDb
Imports IDAutomation.LinearServerControl
Imports System.IO

Namespace PRIDANIA
Partial Public Class WorkOrderInfo

#Region " Public Functions "

    ''' <summary>
    ''' Prints labels from a Kitlist for a specific work order assembly 
    ''' </summary>
    ''' <param name="WorkOrderNum"></param>
    ''' <param name="AssyNum"></param>
    ''' <param name="WarehouseNum"></param>
    ''' <returns>ds</returns>
    ''' <remarks></remarks>
    Public Function PrintKitLabels(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal WarehouseNum As String) As DataSet
        ' The connection is never opened here; the data adapter opens and closes it around each
        ' Fill.
        Dim conPrintKitLabels2 As New OleDbConnection(ConnectionString2)
        Dim cmdPrintKitLabels2 As New OleDbCommand("WorkOrderParts", conPrintKitLabels2)
        Dim objDataAdapter As New OleDbDataAdapter
        Dim inv As New InventoryInfo
        Dim dsPrintKitLabels As New DataSet
        Dim dsTemp As DataSet
        cmdPrintKitLabels2.Connection = conPrintKitLabels2
        Dim QtyToMake As Integer
        Dim RevNum As String = ""
        Dim DateItemIssuedToWIP As String = ""

        ' LIKE with a bound parameter and no added wildcard acts as an exact match unless the
        ' caller passes % or _ in the value.
        cmdPrintKitLabels2.CommandText = "SELECT * FROM WorkOrderParts " & _
           " WHERE WorkOrderNum LIKE ? AND AssemblyNumber LIKE ? ORDER BY ItemNumber ;"
        ' A Nothing argument is sent as an empty string, so the query returns no rows rather than
        ' failing on a null parameter.
        cmdPrintKitLabels2.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        cmdPrintKitLabels2.Parameters.AddWithValue("AssemblyNumber", If(AssyNum, ""))
        objDataAdapter.SelectCommand = cmdPrintKitLabels2
        Dim lBarcode As LinearBarcode
        dsPrintKitLabels.Clear()
        Dim StockBarcode As String
        Dim FindBarcodeImage As Boolean
        objDataAdapter.Fill(dsPrintKitLabels, "WorkOrderParts")
        ' With no parts the empty table is returned as is, without the label columns added below.
        If dsPrintKitLabels.Tables("WorkOrderParts").Rows.Count = 0 Then Return dsPrintKitLabels
        'add new columns to table
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("StockNum1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("Barcode1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("DateIssued1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("WorkOrder1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("QtyPerAssy1", Type.GetType("System.Int32"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("ItemPicture1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("KitQty1", Type.GetType("System.Int32"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("PartDescription1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("RefDes1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("AssyPicture1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("ItemNum1", Type.GetType("System.Int32"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("AssyNum1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("PartRev1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("BinLoc1", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("AssyRev1", Type.GetType("System.String"))

        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("StockNum2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("Barcode2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("DateIssued2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("WorkOrder2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("QtyPerAssy2", Type.GetType("System.Int32"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("ItemPicture2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("KitQty2", Type.GetType("System.Int32"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("PartDescription2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("RefDes2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("AssyPicture2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("ItemNum2", Type.GetType("System.Int32"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("AssyNum2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("PartRev2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("BinLoc2", Type.GetType("System.String"))
        dsPrintKitLabels.Tables("WorkOrderParts").Columns.Add("AssyRev2", Type.GetType("System.String"))
        Dim i As Integer
        ' The assembly's quantity to make, revision and issue date are read once and copied onto
        ' every label. If the work order item is not found, QtyToMake stays 0 and every kit
        ' quantity comes out 0.
        dsTemp = GetSingleWorkOrderItemInfo(WorkOrderNum, AssyNum)
        If dsTemp.Tables("WorkOrderItems").Rows.Count > 0 Then
            QtyToMake = dsTemp.Tables("WorkOrderItems").Rows(0).Item("ItemQty")
            If Not CheckNull(dsTemp.Tables("WorkOrderItems").Rows(0).Item("RevNum")) Then RevNum = dsTemp.Tables("WorkOrderItems").Rows(0).Item("RevNum")
            ' The issue date is turned into text with ComputerDateFormat, so the DateIssued
            ' columns hold a string and are left empty when the date is null.
            If Not CheckNull(dsTemp.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP")) Then DateItemIssuedToWIP = Format(dsTemp.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP"), ComputerDateFormat)
        End If

        'create the missing barcode images
        Dim rowIndex As Integer
        ' First pass, over every part: makes sure a barcode image exists for each ChildPartNum
        ' before any label points at it.
        For i = 1 To dsPrintKitLabels.Tables("WorkOrderParts").Rows.Count Step 1
            StockBarcode = "StockBarcode" & dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")
            ' The check looks for StockBarcode plus the part number with the PictureType extension
            ' in SystemBarcodeImageDir.
            FindBarcodeImage = System.IO.File.Exists(SystemBarcodeImageDir & StockBarcode & PictureType)
            If FindBarcodeImage = False Then
                ' New image settings: Code39, no human-readable text, bars 1 cm high, encoding the
                ' raw part number.
                lBarcode = New LinearBarcode
                lBarcode.ShowText = False
                lBarcode.BarHeightCM = 1
                lBarcode.SymbologyID = LinearBarcode.Symbologies.Code39
                lBarcode.DataToEncode = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")
                lBarcode.SaveImageAs(SystemBarcodeImageDir & StockBarcode & ".jpg", Imaging.ImageFormat.Jpeg)
            End If
        Next
        rowIndex = 0
        ' Second pass, stepping by two: source rows i-1 and i (zero-based) are merged into row
        ' rowIndex. Since rowIndex is (i-1)/2, the target is never ahead of a source row that has
        ' not yet been read. For example, five parts give passes i=1,3,5 filling rows 0,1,2, and
        ' row 2 gets only its left half.
        For i = 1 To dsPrintKitLabels.Tables("WorkOrderParts").Rows.Count Step 2
            'we will use stock number 1 for kit number 1

            StockBarcode = "StockBarcode" & dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")
            'populate the first rows with even number
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).BeginEdit()

            If Not CheckNull(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("StockNum1") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")
            ' Barcode1 is always set to the .jpg path written in the first pass, even when
            ' ChildPartNum is null.
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("Barcode1") = SystemBarcodeImageDir & StockBarcode & ".jpg"
            If Len(Trim(DateItemIssuedToWIP)) > 0 Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("DateIssued1") = DateItemIssuedToWIP
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("WorkOrder1") = WorkOrderNum
            'get part image if needed
            StockBarcode = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")
            FindBarcodeImage = System.IO.File.Exists(SystemImageDir & StockBarcode & PictureType)
            ' A part with no picture in SystemImageDir falls back to the SCRATCH1 image, so the
            ' picture column always holds a path.
            If FindBarcodeImage = False Then StockBarcode = "SCRATCH1"
            Dim Picture As String = SystemImageDir & StockBarcode & PictureType
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("ItemPicture1") = Picture

            'get stock number description and bin loc if any
            dsTemp = inv.GetStockNumInfo(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum"))
            If dsTemp.Tables("Inventory").Rows.Count > 0 Then
                If Not CheckNull(dsTemp.Tables("Inventory").Rows(0).Item("PartDescription")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("PartDescription1") = dsTemp.Tables("Inventory").Rows(0).Item("PartDescription")
                If Not CheckNull(dsTemp.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("BinLoc1") = dsTemp.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")
            End If

            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("QtyPerAssy1") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("QtyRequired")
            ' Kit quantity is the per-assembly quantity times the number to make; QtyRequired 2
            ' with ItemQty 10 gives 20.
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("KitQty1") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("QtyRequired") * QtyToMake
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("ItemNum1") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("ItemNumber")

            If Not CheckNull(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("RefDes")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("RefDes1") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("RefDes")
            'get the assembly image
            StockBarcode = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("AssemblyNumber")
            FindBarcodeImage = System.IO.File.Exists(SystemImageDir & StockBarcode & PictureType)
            If FindBarcodeImage = False Then StockBarcode = "SCRATCH1"
            Dim AssyPicture As String = SystemImageDir & StockBarcode & PictureType
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("AssyPicture1") = AssyPicture

            ' AssyNum1 takes the caller's assembly number, while AssyPicture1 above uses the row's
            ' own AssemblyNumber.
            If Len(Trim(AssyNum)) > 0 Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("AssyNum1") = AssyNum
            If Not CheckNull(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("RevNum")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("PartRev1") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Item("RevNum")
            If Len(Trim(RevNum)) > 0 Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("AssyRev1") = RevNum

            dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).EndEdit()
            ' AcceptChanges after each edit keeps the rows in Unchanged state. Nothing in this
            ' method writes the table back to the database.
            dsPrintKitLabels.Tables("WorkOrderParts").AcceptChanges()

            ' The right half is filled only when a next row exists, so an odd part count leaves
            ' the last label's "2" columns empty.
            If i < dsPrintKitLabels.Tables("WorkOrderParts").Rows.Count Then
                ' Same steps as the left half, reading source row i and writing the "2" columns of
                ' the same target row.
                StockBarcode = "StockBarcode" & dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("ChildPartNum")
                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).BeginEdit()
                If Not CheckNull(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("ChildPartNum")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("StockNum2") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("ChildPartNum")
                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("Barcode2") = SystemBarcodeImageDir & StockBarcode & ".jpg"
                If Len(Trim(DateItemIssuedToWIP)) > 0 Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("DateIssued2") = DateItemIssuedToWIP
                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("WorkOrder2") = WorkOrderNum
                'get part image if needed
                StockBarcode = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("ChildPartNum")
                FindBarcodeImage = System.IO.File.Exists(SystemImageDir & StockBarcode & PictureType)
                If FindBarcodeImage = False Then StockBarcode = "SCRATCH1"
                Picture = SystemImageDir & StockBarcode & PictureType
                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("ItemPicture2") = Picture
                'get stock number description and bin loc if any
                dsTemp = inv.GetStockNumInfo(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("ChildPartNum"))
                If dsTemp.Tables("Inventory").Rows.Count > 0 Then
                    If Not CheckNull(dsTemp.Tables("Inventory").Rows(0).Item("PartDescription")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("PartDescription2") = dsTemp.Tables("Inventory").Rows(0).Item("PartDescription")
                    If Not CheckNull(dsTemp.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("BinLoc2") = dsTemp.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")
                End If

                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("QtyPerAssy2") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("QtyRequired")
                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("KitQty2") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("QtyRequired") * QtyToMake
                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("ItemNum2") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("ItemNumber")
                If Not CheckNull(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("RefDes")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("RefDes2") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("RefDes")

                StockBarcode = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("AssemblyNumber")
                FindBarcodeImage = System.IO.File.Exists(SystemImageDir & StockBarcode & PictureType)
                If FindBarcodeImage = False Then StockBarcode = "SCRATCH1"
                Dim AssyPicture2 As String = SystemImageDir & StockBarcode & PictureType
                dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("AssyPicture2") = AssyPicture2
                If Len(Trim(AssyNum)) > 0 Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("AssyNum2") = AssyNum
                If Not CheckNull(dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("RevNum")) Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("PartRev2") = dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).Item("RevNum")
                If Len(Trim(RevNum)) > 0 Then dsPrintKitLabels.Tables("WorkOrderParts").Rows(rowIndex).Item("AssyRev2") = RevNum

                dsPrintKitLabels.Tables("WorkOrderParts").Rows(i).EndEdit()
            End If
            dsPrintKitLabels.Tables("WorkOrderParts").AcceptChanges()
            rowIndex = rowIndex + 1
        Next
        'get rid of the rows that are no longer needed
        For i = rowIndex + 1 To dsPrintKitLabels.Tables("WorkOrderParts").Rows.Count
            dsPrintKitLabels.Tables("WorkOrderParts").Rows(i - 1).Delete()
        Next
        ' This final AcceptChanges removes the marked rows, leaving one row per label.
        dsPrintKitLabels.Tables("WorkOrderParts").AcceptChanges()
        Return dsPrintKitLabels
    End Function

    ''' <summary>
    ''' Gets the Sum of the qty of the same stock number from the closed work order Kitlist 
    ''' </summary>
    ''' <param name="WorkOrderNum"></param>
    ''' <param name="StockNum"></param>
    ''' <returns>Sum of Qty In Closed Work Order</returns>
    ''' <remarks></remarks>
    Public Function GetAccessClosedWorkOrderStockNumQty(ByVal WorkOrderNum As String, ByVal StockNum As String) As Integer
        Dim sqlCon As OleDbConnection
        Dim sqlCmd As OleDbCommand
        Dim objDataAdapter As New OleDbDataAdapter
        Dim dsKitlist As New DataSet
        ' Each closed work order is kept in its own Access file named after the work order number
        ' under SystemClosedWOPath.
        Dim connString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SystemClosedWOPath & WorkOrderNum & ".mdb"
        Dim count As Integer
        sqlCon = New OleDbConnection(connString)
        sqlCmd = New OleDbCommand("Kitlist", sqlCon)
        sqlCmd.Connection = sqlCon
        ' Matches Kitlist rows by part number, which may span several assemblies in the same work
        ' order.
        sqlCmd.CommandText = "SELECT * FROM Kitlist  WHERE PartNum LIKE ?  ORDER BY PartNum ;"
        sqlCmd.Parameters.AddWithValue("PartNum", If(StockNum, ""))
        objDataAdapter.SelectCommand = sqlCmd
        dsKitlist.Clear()
        Try
            ' Any failure to read the file, such as a missing .mdb for that work order, is
            ' reported as a total of 0 rather than raised.
            objDataAdapter.Fill(dsKitlist, "Kitlist")
        Catch ex As Exception
            Return 0
        End Try

        If dsKitlist.Tables("Kitlist").Rows.Count = 0 Then Return 0
        Dim QtyToAdd As Integer
        ' Sums PartQty times ItemQty over every matching row; rows (3,4) and (1,10) give 12+10=22.
        For count = 1 To dsKitlist.Tables("Kitlist").Rows.Count
            QtyToAdd = QtyToAdd + (dsKitlist.Tables("Kitlist").Rows(count - 1).Item("PartQty") * dsKitlist.Tables("Kitlist").Rows(count - 1).Item("ItemQty"))
        Next
        Return QtyToAdd
    End Function

    ''' <summary>
    ''' Converts a closed work order's Access Kitlist into a WorkOrderParts-shaped XML file next to
    ''' it, mapping the old column names to the new ones.
    ''' </summary>
    Public Sub CopyOldClosedWorkOrderToNewXml(ByVal WorkOrderNum As String)
        'Copy the Kitlist table into the new XML file format
        Dim dsWooP As New DataSet
        Dim AdoDa As New OleDbDataAdapter
        Dim dsKit As New DataSet
        Dim connString As String
        Dim conWooP As New OleDbConnection(ConnectionString2)
        Dim cmdWooP As New OleDbCommand("WorkOrderParts", conWooP)
        Dim rowWooP As DataRow
        ' This query is run only so that the adapter loads the WorkOrderParts columns into dsWooP,
        ' giving NewRow the right schema. Any rows that match this literal pattern would also be
        ' written to the XML.
        Dim WhereClause As String = "'--------------'"
        Dim strPath As String = UCase(SystemClosedWOPath)
        cmdWooP.CommandText = "SELECT * FROM WorkOrderParts " & _
           " WHERE WorkOrderNum LIKE " & WhereClause & _
          " ORDER BY ItemNumber ;"
        AdoDa.SelectCommand = cmdWooP
        dsWooP.Clear()
        AdoDa.Fill(dsWooP, "WorkOrderParts")
        'create a Kitlist connection
        connString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SystemClosedWOPath & WorkOrderNum & ".mdb"
        Dim conMarda As New OleDbConnection(connString)
        ' The same command object is pointed at the closed work order's .mdb, so the second Fill
        ' reads the Kitlist from that file rather than from ConnectionString2.
        cmdWooP.Connection = conMarda
        cmdWooP.CommandText = "SELECT * FROM Kitlist   ORDER BY ItemNum ;"
        AdoDa.SelectCommand = cmdWooP
        dsKit.Clear()
        AdoDa.Fill(dsKit, "Kitlist")
        'add blank table rows and table values to the new work order
        Dim rows As DataRowCollection = dsWooP.Tables("WorkOrderParts").Rows
        Dim count As Integer
        ' One WorkOrderParts row is built per Kitlist row; null source fields are skipped, so
        ' their target columns keep their defaults.
        For count = 1 To dsKit.Tables("Kitlist").Rows.Count
            rowWooP = dsWooP.Tables("WorkOrderParts").NewRow
            rowWooP("WorkOrderNum") = WorkOrderNum
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("AssemblyNum")) Then rowWooP("AssemblyNumber") = dsKit.Tables("Kitlist").Rows(count - 1).Item("AssemblyNum") 'place string in dataset to be copied into database
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("PartNum")) Then rowWooP("ChildPartNum") = dsKit.Tables("Kitlist").Rows(count - 1).Item("PartNum") 'place string in dataset to be copied into database
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("PartQty")) Then rowWooP("QtyRequired") = dsKit.Tables("Kitlist").Rows(count - 1).Item("PartQty") 'place string in dataset to be copied into database
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("ItemQty")) Then rowWooP("AssyQty") = dsKit.Tables("Kitlist").Rows(count - 1).Item("ItemQty") 'place string in dataset to be copied into database
            ' Nothing from a closed work order counts as in WIP, so QtyInWIP starts at zero for
            ' every row.
            rowWooP("QtyInWIP") = 0
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("RevNum")) Then rowWooP("RevNum") = dsKit.Tables("Kitlist").Rows(count - 1).Item("RevNum") 'place string in dataset to be copied into database
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("ItemNum")) Then rowWooP("ItemNumber") = dsKit.Tables("Kitlist").Rows(count - 1).Item("ItemNum") 'place string in dataset to be copied into database
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("Units")) Then rowWooP("Units") = dsKit.Tables("Kitlist").Rows(count - 1).Item("Units") 'place string in dataset to be copied into database
            If Not CheckNull(dsKit.Tables("Kitlist").Rows(count - 1).Item("PartCost")) Then rowWooP("PartUnitCost") = dsKit.Tables("Kitlist").Rows(count - 1).Item("PartCost") 'place string in dataset to be copied into database
            ' AutoNumber is set to the zero-based position in ItemNum order, not taken from any
            ' source column.
            rowWooP("AutoNumber") = count - 1
            ' add the completed row to the dataset
            rows.Add(rowWooP)
        Next
        dsWooP.AcceptChanges()
        ' Only the folder part is upper-cased; the file name uses WorkOrderNum as passed.
        dsWooP.WriteXml(strPath & WorkOrderNum & ".xml")
    End Sub

    ''' <summary>
    ''' Returns a new, empty typed KitList table from ReportDataset, with its columns defined but no
    ''' rows.
    ''' </summary>
    Public Function CreateBlankKitlistDT() As DataTable
        Dim dt As DataTable
        dt = New ReportDataset.KitListDataTable
        Return dt
    End Function

    ''' <summary>
    ''' Returns a new, empty typed ShortList table from ReportDataset for the caller to fill.
    ''' </summary>
    Public Function CreateBlankShortlistDT() As DataTable
        Dim dt As DataTable
        dt = New ReportDataset.ShortListDataTable
        Return dt
    End Function

    ''' <summary>
    ''' Returns a new, empty typed WorkOrderParts table from ReportDataset.
    ''' </summary>
    Public Function CreateBlankWorkOrderPartsDT() As DataTable
        Dim dt As DataTable
        dt = New ReportDataset.WorkOrderPartsDataTable
        Return dt
    End Function

    ''' <summary>
    ''' Returns a new, empty typed WorkOrderRpt table from ReportDataset for report binding.
    ''' </summary>
    Public Function CreateBlankWorkOrderReport() As DataTable
        Dim dt As DataTable
        dt = New ReportDataset.WorkOrderRptDataTable
        Return dt
    End Function

    ''' <summary>
    ''' Sets AssyQty on every part row of one assembly in one work order and saves the change back
    ''' through ConnectionString2.
    ''' </summary>
    Public Sub EditWorkOrderPartsAssyQty(ByVal WorkOrderNum As String, ByVal AssemblyNumber As String, ByVal AssyQty As Integer)
        'Edit AssyQty
        Dim conWoP As OleDbConnection
        Dim cmdWoP As OleDbCommand
        Dim cmdBuilder As OleDbCommandBuilder
        Dim objDataAdapter As New OleDbDataAdapter
        Dim dsWop As New DataSet

        conWoP = New OleDbConnection(ConnectionString2)
        cmdWoP = New OleDbCommand("WorkOrderParts", conWoP)
        cmdWoP.Connection = conWoP

        cmdWoP.CommandText = "SELECT * FROM WorkOrderParts WHERE " & "WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY ChildPartNum ;"
        cmdWoP.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        cmdWoP.Parameters.AddWithValue("AssemblyNumber", If(AssemblyNumber, ""))
        objDataAdapter.SelectCommand = cmdWoP
        dsWop.Clear()
        objDataAdapter.Fill(dsWop, "WorkOrderParts")
        ' Returns without touching the database when the work order and assembly match no rows.
        If dsWop.Tables("WorkOrderParts").Rows.Count = 0 Then Return

        Dim countWop As Integer
        For countWop = 1 To dsWop.Tables("WorkOrderParts").Rows.Count
            dsWop.Tables("WorkOrderParts").Rows(countWop - 1).BeginEdit()
            ' The row whose ChildPartNum equals the assembly number itself keeps its current
            ' AssyQty; only the child part rows are changed.
            If dsWop.Tables("WorkOrderParts").Rows(countWop - 1).Item("ChildPartNum") <> AssemblyNumber Then dsWop.Tables("WorkOrderParts").Rows(countWop - 1).Item("AssyQty") = AssyQty
            dsWop.Tables("WorkOrderParts").Rows(countWop - 1).EndEdit()
        Next
        ' The command builder derives the UPDATE statement from the SELECT, which needs the
        ' WorkOrderParts table to expose a primary key or unique column. Update then writes only
        ' the rows that changed.
        cmdBuilder = New OleDbCommandBuilder(objDataAdapter)
        objDataAdapter.Update(dsWop, "WorkOrderParts")
    End Sub


#End Region

End Class
End Namespace
