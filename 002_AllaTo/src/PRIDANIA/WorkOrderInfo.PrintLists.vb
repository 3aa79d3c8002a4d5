' Builds the DataSets behind three printed work-order reports: a kit list, a shortage list and a
' per-assembly shortage summary. The two list methods follow the same path. They query a parts
' table for one work order and assembly, add report-only columns, and copy the assembly header
' fields from GetSingleWorkOrderItemInfo onto every row. Each row is then enriched with inventory
' data from InventoryInfo.GetStockNumInfo and optional picture and barcode file paths. The
' shortage list also pulls quantities from GetWorkOrderPartsInfo and open purchase-order data from
' PurchaseInfo. The summary method calls GetWorkOrderShortageInfo once per assembly row and
' records whether that assembly has shortages and how many.
Imports System.Web
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.EventArgs
Imports System.IO
Imports System.Drawing.Image
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Namespace PRIDANIA
Partial Public Class WorkOrderInfo

    ''' <summary>
    ''' Returns the WorkOrderParts rows for one work order and assembly, widened with header, stock,
    ''' kit-quantity and, when PrintPictures is checked, image-path columns. WarehouseNum is used as
    ''' a prefix to choose which warehouse's stock and bin columns are read. The CheckBox is only
    ''' read, never changed.
    ''' </summary>
    Public Function PrintKitlist(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal PrintPictures As System.Windows.Forms.CheckBox, ByVal WarehouseNum As String) As DataSet

        Dim MyInventoryInfo As New InventoryInfo

        Dim KitBomDS As DataSet
        Dim WorkOrderDataAdapter As OleDbDataAdapter
        Dim LoadWorkOrderPartscmd As OleDbCommand
        Dim MyWorkOrderDataSet As New DataSet
        Dim Assyname As String
        Dim AssyRevNum As String
        Dim myConnection As OleDbConnection

        Dim chkFileExists As Boolean

        Dim PictureFileName As String

        Dim counter As Integer
        Dim ChildPartNum As String

        Dim ItemQty As Integer
        Dim ItemComment As String
        Dim ItemDateIssued As String
        Dim ItemWorkStation As String
        Dim QtyInStock As Integer


        ' Only the connection string is set here. The adapter's Fill opens the closed connection
        ' and closes it again when it finishes.
        myConnection = New OleDbConnection(ConnectionString2)

        LoadWorkOrderPartscmd = New OleDbCommand("WorkOrderParts", myConnection)

        LoadWorkOrderPartscmd.Connection = myConnection

        Assyname = ""

        ItemWorkStation = ""

        ItemComment = ""

        ItemDateIssued = ""

        AssyRevNum = ""

        ' OleDb binds "?" placeholders by position, not by name. The two AddWithValue calls below
        ' must therefore stay in this order: work order first, then assembly. LIKE with a value
        ' that has no wildcard characters behaves as an equality match.
        LoadWorkOrderPartscmd.CommandText = "SELECT * FROM WorkOrderParts " & _
        " WHERE WorkOrderNum LIKE ?" & _
        " AND AssemblyNumber LIKE ?" & _
        " ORDER BY ItemNumber ;"
        ' If(x, "") turns a Nothing argument into an empty string, so the parameter value is never
        ' Nothing.
        LoadWorkOrderPartscmd.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        LoadWorkOrderPartscmd.Parameters.AddWithValue("@AssemblyNumber", If(AssyNum, ""))

        WorkOrderDataAdapter = New OleDbDataAdapter
        WorkOrderDataAdapter.SelectCommand = LoadWorkOrderPartscmd

        ' The DataSet is new, so Clear does nothing here. Fill creates the "WorkOrderParts" table
        ' from the query's columns.
        MyWorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(MyWorkOrderDataSet, "WorkOrderParts")

        ' With no parts the DataSet is returned before any extra columns are added. Callers and
        ' reports must cope with a table that lacks AssemblyName, KitQty and the other added
        ' columns.
        If MyWorkOrderDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then
            Return MyWorkOrderDataSet
        End If

        ' These columns are added after Fill, so they start as DBNull in every row. Columns.Add
        ' throws if the query already returned a column with the same name.
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("AssemblyName", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("ItemComment", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("ItemQty", Type.GetType("System.Int32"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("AssyRevNum", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("QtyInStock", Type.GetType("System.Int32"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("ManfPartNum", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("PartDescription", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("BinLocation", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("KitQty", Type.GetType("System.Int32"))

        ' The image columns exist only when pictures are requested. The loop writes them only
        ' under the same condition, so the two checks must stay in step.
        If PrintPictures.Checked = True Then

            MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("PictureFileName", Type.GetType("System.String"))
            MyWorkOrderDataSet.Tables("WorkOrderParts").Columns.Add("BarcodeFileName", Type.GetType("System.String"))
        End If

        'get some info for later use
        KitBomDS = GetSingleWorkOrderItemInfo(WorkOrderNum, AssyNum)
        ' Header values are taken from the first WorkOrderItems row only and reused for every part
        ' row. If no row is found they keep their initial empty strings, and ItemQty stays 0.
        If KitBomDS.Tables("WorkOrderItems").Rows.Count > 0 Then
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("AssemblyName")) = False Then
                Assyname = KitBomDS.Tables("WorkOrderItems").Rows(0)("AssemblyName")
            End If
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemWorkStation")) = False Then
                ItemWorkStation = KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemWorkStation")
            End If
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("DateItemIssuedToWIP")) = False Then
                ' The date is formatted to a string here because the target DateItemIssuedToWIP
                ' column was added as String.
                ItemDateIssued = Format(KitBomDS.Tables("WorkOrderItems").Rows(0)("DateItemIssuedToWIP"), ComputerDateFormat)
            End If
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemComment")) = False Then
                ItemComment = KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemComment").ToString()
            End If
            ItemQty = KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemQty")
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("RevNum")) = False Then
                AssyRevNum = KitBomDS.Tables("WorkOrderItems").Rows(0)("RevNum")
            End If
        End If


        ' The loop counter runs from 1, so every row access uses counter - 1 as the zero-based
        ' index.
        For counter = 1 To MyWorkOrderDataSet.Tables("WorkOrderParts").Rows.Count
            MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1).BeginEdit()

            ' A blank or whitespace-only header value is skipped, which leaves that column DBNull
            ' rather than an empty string.
            If Len(Trim(Assyname)) > 0 Then
                MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("AssemblyName") = Assyname
            End If

            If Len(Trim(ItemWorkStation)) > 0 Then
                MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("ItemWorkStation") = ItemWorkStation
            End If

            If Len(Trim(ItemComment)) > 0 Then
                MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("ItemComment") = ItemComment
            End If

            If Len(Trim(ItemDateIssued)) > 0 Then
                MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("DateItemIssuedToWIP") = ItemDateIssued
            End If

            ' ItemQty is written to every row unconditionally and also multiplies each row's
            ' QtyRequired into KitQty. For example, QtyRequired 3 with ItemQty 10 gives KitQty 30.
            ' With no header row ItemQty is 0, so every KitQty becomes 0.
            MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("ItemQty") = ItemQty

            If Len(Trim(AssyRevNum)) > 0 Then
                MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("AssyRevNum") = AssyRevNum
            End If

            'search to see if child part is in stock number list, if it is then get info from it
            KitBomDS = MyInventoryInfo.GetStockNumInfo(MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("ChildPartNum"))
            ' When the part is not in inventory, ManfPartNum, QtyInStock, PartDescription and
            ' BinLocation stay DBNull for that row.
            If KitBomDS.Tables("Inventory").Rows.Count > 0 Then
                If CheckNull(KitBomDS.Tables("Inventory").Rows(0)("ManfPartNum")) = False Then
                    MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("ManfPartNum") = KitBomDS.Tables("Inventory").Rows(0)("ManfPartNum")
                End If

                ' The column name is built from the warehouse prefix. For example, WarehouseNum
                ' "W1" reads "W1QtyInStock". A prefix that names no existing column makes the Item
                ' lookup throw.
                QtyInStock = KitBomDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock")
                MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("QtyInStock") = QtyInStock

                If CheckNull(KitBomDS.Tables("Inventory").Rows(0)("PartDescription")) = False Then
                    MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("PartDescription") = KitBomDS.Tables("Inventory").Rows(0)("PartDescription")
                End If

                ' The bin location uses the same warehouse prefix as the stock quantity, so both
                ' values come from the same warehouse.
                If CheckNull(KitBomDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")) = False Then
                    MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("BinLocation") = KitBomDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")
                End If
            End If


            'Calculate kit qty
            MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("KitQty") = MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("QtyRequired") * ItemQty


            ' Picture and barcode handling runs per row and only when the report was asked to
            ' include pictures.
            If PrintPictures.Checked = True Then

                ChildPartNum = MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1).Item("ChildPartNum")

                'check for existance of the picture file
                chkFileExists = File.Exists(SystemImageDir & ChildPartNum & PictureType)

                ' A missing part picture falls back to the SCRATCH1 image in the same directory,
                ' so every row gets a picture path. The fallback file's existence is not checked.
                If chkFileExists = False Then
                    ChildPartNum = "SCRATCH1"
                End If
                ' Paths are built by plain concatenation, so SystemImageDir must already end with
                ' a directory separator.
                PictureFileName = SystemImageDir & ChildPartNum & PictureType

                If Len(Trim(PictureFileName)) > 0 Then
                    MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("PictureFileName") = PictureFileName
                End If

                ' Barcode images are named "StockBarcode" plus the part number. For example, part
                ' A100 maps to StockBarcodeA100.jpg in SystemBarcodeImageDir.
                ChildPartNum = "StockBarcode" & MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1).Item("ChildPartNum")
                'check for existance of the barcode file
                chkFileExists = File.Exists(SystemBarcodeImageDir & ChildPartNum & PictureType)

                ' A barcode image is generated only when the existence check fails. Otherwise the
                ' file already on disk is reused.
                If chkFileExists = False Then
                    ' The barcode encodes the raw part number with no human-readable text beneath
                    ' it, at a bar height of 1 cm. The symbology is picked by the enum's numeric
                    ' value 2.
                    Dim barcode As New IDAutomation.LinearServerControl.LinearBarcode
                    barcode.ShowText = False
                    barcode.BarHeightCM = 1 '1 cm
                    barcode.SymbologyID = CType(2, IDAutomation.LinearServerControl.LinearBarcode.Symbologies)
                    barcode.DataToEncode = MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1).Item("ChildPartNum")
                    barcode.SaveImageAs(SystemBarcodeImageDir & ChildPartNum & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                End If
                ' BarcodeFileName is set whether the image was just generated or already existed.
                MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1)("BarcodeFileName") = SystemBarcodeImageDir & ChildPartNum & ".jpg"
            End If
            MyWorkOrderDataSet.Tables("WorkOrderParts").Rows(counter - 1).EndEdit()
        Next
        ' AcceptChanges marks every edited row as unchanged. The returned DataSet is then used as
        ' report data and carries no pending changes.
        MyWorkOrderDataSet.Tables("WorkOrderParts").AcceptChanges()

        Return MyWorkOrderDataSet

    End Function
    ''' <summary>
    ''' Returns the WorkOrderShortParts rows for one work order and assembly. Each row is widened
    ''' with header data, stock, quantities from WorkOrderParts, the first open purchase order and
    ''' optional image paths. Header handling, the warehouse-prefixed lookups and the picture logic
    ''' follow PrintKitlist.
    ''' </summary>
    Public Function PrintShortageList(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal PrintPictures As System.Windows.Forms.CheckBox, ByVal WarehouseNum As String) As DataSet

        Dim MyInventoryInfo As New InventoryInfo

        Dim KitBomDS As DataSet
        Dim WorkOrderDataAdapter As OleDbDataAdapter
        Dim LoadWorkOrderShortPartscmd As OleDbCommand
        Dim MyWorkOrderShortDataSet As New DataSet
        Dim Assyname As String
        Dim AssyRevNum As String
        Dim myConnection As OleDbConnection

        Dim chkFileExists As Boolean

        Dim PictureFileName As String

        Dim counter As Integer
        Dim ChildPartNum As String

        Dim ItemQty As Integer
        Dim ItemComment As String
        Dim ItemDateIssued As String
        Dim ItemWorkStation As String
        Dim NumAssyReturnedToStock As Integer

        Dim TempQtyInStock As Integer
        Dim TempQtyInWIP As Integer
        Dim TempQtyRequired As Integer
        Dim MyQtyOnOrder As Integer
        Dim rowcounter As Integer

        Dim TempPurchaseNum As String
        Dim TempPoShipDate As String

        Dim MyPurchaseInfo As New PurchaseInfo

        ' This method uses ConnectionString3, while PrintKitlist uses ConnectionString2. Fill
        ' opens and closes the connection.
        myConnection = New OleDbConnection(ConnectionString3)

        LoadWorkOrderShortPartscmd = New OleDbCommand("WorkOrderShortParts", myConnection)

        LoadWorkOrderShortPartscmd.Connection = myConnection

        Assyname = ""

        ItemWorkStation = ""

        ItemComment = ""

        ItemDateIssued = ""

        AssyRevNum = ""

        TempPurchaseNum = ""

        TempPoShipDate = ""

        ' The "?" placeholders are positional, so the parameters below must be added in the order
        ' work order, then assembly.
        LoadWorkOrderShortPartscmd.CommandText = "SELECT * FROM WorkOrderShortParts " & _
        " WHERE WorkOrderNum LIKE ?" & _
        " AND AssemblyNumber LIKE ?" & _
        " ORDER BY ItemNumber ;"
        LoadWorkOrderShortPartscmd.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        LoadWorkOrderShortPartscmd.Parameters.AddWithValue("@AssemblyNumber", If(AssyNum, ""))

        WorkOrderDataAdapter = New OleDbDataAdapter
        WorkOrderDataAdapter.SelectCommand = LoadWorkOrderShortPartscmd

        MyWorkOrderShortDataSet.Clear()
        WorkOrderDataAdapter.Fill(MyWorkOrderShortDataSet, "WorkOrderShortParts")

        ' An empty shortage result is returned without the added columns. PrintWorkOrderInfo only
        ' counts these rows, so the missing columns do not matter there.
        If MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows.Count = 0 Then
            Return MyWorkOrderShortDataSet
        End If

        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("AssemblyName", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("ItemWorkStation", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("ItemComment", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("DateItemIssuedToWIP", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("NumAssyReturnedToStock", Type.GetType("System.Int32"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("ItemQty", Type.GetType("System.Int32"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyInWIP", Type.GetType("System.Int32"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("AssyRevNum", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyInStock", Type.GetType("System.Int32"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("ManfPartNum", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("PartDescription", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("BinLocation", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("KitQty", Type.GetType("System.Int32"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyOnOrder", Type.GetType("System.Int32"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("POShipDate", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("PONum", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("Units", Type.GetType("System.String"))
        ' QtyRequired, RevNum, RefDes and Units are added as columns here and filled later from
        ' WorkOrderParts. This only works while the shortage query does not already return columns
        ' with these names, because Columns.Add would throw.
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyRequired", Type.GetType("System.Int32"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("RevNum", Type.GetType("System.String"))
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("RefDes", Type.GetType("System.String"))

        If PrintPictures.Checked = True Then

            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("PictureFileName", Type.GetType("System.String"))
            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Columns.Add("BarcodeFileName", Type.GetType("System.String"))
        End If

        'get some info for later use
        KitBomDS = GetSingleWorkOrderItemInfo(WorkOrderNum, AssyNum)
        ' As in PrintKitlist, header values come from the first WorkOrderItems row. This list also
        ' copies NumAssyReturnedToStock onto every part row.
        If KitBomDS.Tables("WorkOrderItems").Rows.Count > 0 Then
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("AssemblyName")) = False Then
                Assyname = KitBomDS.Tables("WorkOrderItems").Rows(0)("AssemblyName")
            End If
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemWorkStation")) = False Then
                ItemWorkStation = KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemWorkStation")
            End If
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("DateItemIssuedToWIP")) = False Then
                    ItemDateIssued = Format(KitBomDS.Tables("WorkOrderItems").Rows(0)("DateItemIssuedToWIP"), ComputerDateFormat)
            End If
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemComment")) = False Then
                ItemComment = KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemComment").ToString()
            End If
            ItemQty = KitBomDS.Tables("WorkOrderItems").Rows(0)("ItemQty")
            ' NumAssyReturnedToStock is read without a null check, unlike the string fields around
            ' it.
            NumAssyReturnedToStock = KitBomDS.Tables("WorkOrderItems").Rows(0)("NumAssyReturnedToStock")
            If CheckNull(KitBomDS.Tables("WorkOrderItems").Rows(0)("RevNum")) = False Then
                AssyRevNum = KitBomDS.Tables("WorkOrderItems").Rows(0)("RevNum")
            End If
        End If


        For counter = 1 To MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows.Count
            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1).BeginEdit()

            If Len(Trim(Assyname)) > 0 Then
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("AssemblyName") = Assyname
            End If

            If Len(Trim(ItemWorkStation)) > 0 Then
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("ItemWorkStation") = ItemWorkStation
            End If

            If Len(Trim(ItemComment)) > 0 Then
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("ItemComment") = ItemComment
            End If

            If Len(Trim(ItemDateIssued)) > 0 Then
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("DateItemIssuedToWIP") = ItemDateIssued
            End If

            ' ItemQty is the assembly quantity that multiplies each part's TempQtyRequired into
            ' KitQty below. For example, 2 per assembly with ItemQty 5 gives 10.
            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("ItemQty") = ItemQty

            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("NumAssyReturnedToStock") = NumAssyReturnedToStock

            If Len(Trim(AssyRevNum)) > 0 Then
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("AssyRevNum") = AssyRevNum
            End If

            'search to see if child part is in stock number list, if it is then get info from it
            KitBomDS = MyInventoryInfo.GetStockNumInfo(MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("ChildPartNum"))
            ' Inventory details are filled only when the part is in inventory. Otherwise those
            ' columns stay DBNull.
            If KitBomDS.Tables("Inventory").Rows.Count > 0 Then
                If CheckNull(KitBomDS.Tables("Inventory").Rows(0)("ManfPartNum")) = False Then
                    MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("ManfPartNum") = KitBomDS.Tables("Inventory").Rows(0)("ManfPartNum")
                End If

                ' The stock column is chosen by warehouse prefix, exactly as in PrintKitlist.
                TempQtyInStock = KitBomDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock")
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("QtyInStock") = TempQtyInStock

                If CheckNull(KitBomDS.Tables("Inventory").Rows(0)("PartDescription")) = False Then
                    MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("PartDescription") = KitBomDS.Tables("Inventory").Rows(0)("PartDescription")
                End If

                If CheckNull(KitBomDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")) = False Then
                    MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("BinLocation") = KitBomDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")
                End If
            End If

            'get qtyrequired and qty in wip from workorderparts file
            KitBomDS = GetWorkOrderPartsInfo(WorkOrderNum, AssyNum, MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("ChildPartNum"))
            ' Both quantities are reset for each part, so a part with no WorkOrderParts row gets 0
            ' and does not inherit the previous part's values.
            TempQtyRequired = 0
            TempQtyInWIP = 0

            ' Units, RevNum and RefDes are copied only when a WorkOrderParts row exists and the
            ' value is not null. Otherwise they stay DBNull.
            If KitBomDS.Tables("WorkOrderParts").Rows.Count > 0 Then
                TempQtyRequired = KitBomDS.Tables("WorkOrderParts").Rows(0)("QtyRequired")
                TempQtyInWIP = KitBomDS.Tables("WorkOrderParts").Rows(0)("QtyInWIP")


                If CheckNull(KitBomDS.Tables("WorkOrderParts").Rows(0)("Units")) = False Then
                    MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("Units") = KitBomDS.Tables("WorkOrderParts").Rows(0).Item("Units")
                End If

                If CheckNull(KitBomDS.Tables("WorkOrderParts").Rows(0)("RevNum")) = False Then
                    MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("RevNum") = KitBomDS.Tables("WorkOrderParts").Rows(0).Item("RevNum")
                End If

                If CheckNull(KitBomDS.Tables("WorkOrderParts").Rows(0)("RefDes")) = False Then
                    MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("RefDes") = KitBomDS.Tables("WorkOrderParts").Rows(0).Item("RefDes")
                End If
            End If

            ' These are written whether or not a WorkOrderParts row was found. TempQtyRequired and
            ' TempQtyInWIP are reset to 0 for each part.
            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("QtyRequired") = TempQtyRequired
            ' KitQty is computed from TempQtyRequired rather than from a column of the shortage
            ' row. A part missing from WorkOrderParts therefore gets KitQty 0.
            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("QtyInWip") = TempQtyInWIP

            'Calculate kit qty
            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("KitQty") = TempQtyRequired * ItemQty

            'Get purchase data for part
            KitBomDS = MyPurchaseInfo.GetPurchaseInfo(MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("ChildPartNum"), "Stock #", "")

            ' The scan stops at the first line item that is not closed, and only that purchase
            ' line is reported. With no purchase rows at all, QtyOnOrder, PONum and POShipDate
            ' stay DBNull.
            If KitBomDS.Tables("Purchase").Rows.Count > 0 Then
                For rowcounter = 1 To KitBomDS.Tables("Purchase").Rows.Count
                    ' These values are reset before each row is checked. If every line is closed,
                    ' the loop ends with QtyOnOrder 0 and empty PO number and ship date.
                    MyQtyOnOrder = 0
                    TempPurchaseNum = ""
                    TempPoShipDate = ""

                    If KitBomDS.Tables("Purchase").Rows(rowcounter - 1)("LineItemClosed") = False Then
                        ' The open quantity is the ordered quantity minus the three received
                        ' quantities. For example, Qty 100 with receipts 30, 20 and 0 gives 50
                        ' still on order.
                        MyQtyOnOrder = (KitBomDS.Tables("Purchase").Rows(rowcounter - 1)("Qty")) - (KitBomDS.Tables("Purchase").Rows(rowcounter - 1)("QtyRecv1") + KitBomDS.Tables("Purchase").Rows(rowcounter - 1)("QtyRecv2") + KitBomDS.Tables("Purchase").Rows(rowcounter - 1)("QtyRecv3"))
                        TempPurchaseNum = KitBomDS.Tables("Purchase").Rows(rowcounter - 1)("PONum")
                        ' The ship date is assigned to a String variable, so it is converted by
                        ' Visual Basic's default conversion rather than by ComputerDateFormat.
                        TempPoShipDate = KitBomDS.Tables("Purchase").Rows(rowcounter - 1)("DateShip")
                        Exit For
                    End If
                Next
                ' These three writes happen only when at least one purchase row exists, whether or
                ' not an open line was found.
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("QtyOnOrder") = MyQtyOnOrder
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("PONum") = TempPurchaseNum
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("POShipDate") = TempPoShipDate

            End If

            If PrintPictures.Checked = True Then

                ChildPartNum = MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1).Item("ChildPartNum")

                'check for existance of the picture file
                chkFileExists = File.Exists(SystemImageDir & ChildPartNum & PictureType)

                ' A part with no picture falls back to the SCRATCH1 image path, the same as in the
                ' kit list.
                If chkFileExists = False Then
                    ChildPartNum = "SCRATCH1"
                End If
                PictureFileName = SystemImageDir & ChildPartNum & PictureType

                If Len(Trim(PictureFileName)) > 0 Then
                    MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("PictureFileName") = PictureFileName
                End If

                ChildPartNum = "StockBarcode" & MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1).Item("ChildPartNum")
                'check for existance of the barcode file
                chkFileExists = File.Exists(SystemBarcodeImageDir & ChildPartNum & PictureType)

                ' A barcode image is generated only when none is found on disk. The settings match
                ' the kit list: no text, 1 cm bars and the same numeric symbology.
                If chkFileExists = False Then
                    Dim barcode As New IDAutomation.LinearServerControl.LinearBarcode
                    barcode.ShowText = False
                    barcode.BarHeightCM = 1 '1 cm
                    barcode.SymbologyID = CType(2, IDAutomation.LinearServerControl.LinearBarcode.Symbologies)
                    barcode.DataToEncode = MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1).Item("ChildPartNum")
                    barcode.SaveImageAs(SystemBarcodeImageDir & ChildPartNum & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                End If
                MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1)("BarcodeFileName") = SystemBarcodeImageDir & ChildPartNum & ".jpg"
            End If
            MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").Rows(counter - 1).EndEdit()
        Next
        ' AcceptChanges clears the row states so the DataSet is returned with no pending edits.
        MyWorkOrderShortDataSet.Tables("WorkOrderShortParts").AcceptChanges()

        Return MyWorkOrderShortDataSet

    End Function
    ''' <summary>
    ''' Returns every WorkOrderItems row for the work order, with two extra columns added.
    ''' "Shortage" is set to "YES" or "NO", and NumOfShortages holds the number of shortage rows for
    ''' that row's assembly.
    ''' </summary>
    Public Function PrintWorkOrderInfo(ByVal WorkOrderNum As String) As DataSet

        Dim MyWorkOrderDataSet As New DataSet
        Dim MyShortageDataSet As DataSet

        Dim MyWOItemCounter As Integer

        ' The item rows come from GetWorkOrderItemsInfo. The columns below are added to that
        ' returned table, so this method assumes the table is named "WorkOrderItems".
        MyWorkOrderDataSet = GetWorkOrderItemsInfo(WorkOrderNum)

        ' The added columns start as DBNull and are filled for every row by the loop. An empty
        ' work order returns the table with the columns but no rows.
        MyWorkOrderDataSet.Tables("WorkOrderItems").Columns.Add("Shortage", Type.GetType("System.String"))
        MyWorkOrderDataSet.Tables("WorkOrderItems").Columns.Add("NumOfShortages", Type.GetType("System.Int32"))

        'get WO short for assembly
        For MyWOItemCounter = 1 To MyWorkOrderDataSet.Tables("WorkOrderItems").Rows.Count
            ' GetWorkOrderShortageInfo runs once per assembly row, so the number of queries grows
            ' with the number of assemblies on the work order.
            MyShortageDataSet = GetWorkOrderShortageInfo(WorkOrderNum, MyWorkOrderDataSet.Tables("WorkOrderItems").Rows(MyWOItemCounter - 1).Item("AssemblyNum"))
            MyWorkOrderDataSet.Tables("WorkOrderItems").Rows(MyWOItemCounter - 1).BeginEdit()
            ' Only the row count of the shortage result is used. For example, 3 short parts give
            ' "YES" and 3, and none gives "NO" and 0.
            If MyShortageDataSet.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                MyWorkOrderDataSet.Tables("WorkOrderItems").Rows(MyWOItemCounter - 1)("Shortage") = "YES"
                MyWorkOrderDataSet.Tables("WorkOrderItems").Rows(MyWOItemCounter - 1)("NumOfShortages") = MyShortageDataSet.Tables("WorkOrderShortParts").Rows.Count
            Else
                MyWorkOrderDataSet.Tables("WorkOrderItems").Rows(MyWOItemCounter - 1)("Shortage") = "NO"
                MyWorkOrderDataSet.Tables("WorkOrderItems").Rows(MyWOItemCounter - 1)("NumOfShortages") = 0
            End If
            MyWorkOrderDataSet.Tables("WorkOrderItems").Rows(MyWOItemCounter - 1).EndEdit()
        Next
        ' AcceptChanges leaves the returned rows in the unchanged state after the two columns have
        ' been filled.
        MyWorkOrderDataSet.Tables("WorkOrderItems").AcceptChanges()

        Return MyWorkOrderDataSet

    End Function
End Class
End Namespace
