Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports IDAutomation.LinearServerControl

Namespace PRIDANIA

Partial Public Class InventoryInfo

    ''' <summary>
    ''' Returns the child parts of an assembly's BOM to one warehouse's stock, Qty assemblies at a
    ''' time. Column names are built from the WarehouseNum prefix, so that prefix must match
    ''' existing Inventory columns.
    ''' </summary>
    Public Sub DisassembleAssemblyBomIntoInventory(ByVal AssemblyNum As String, ByVal Qty As Integer, ByVal WarehouseNum As String, ByRef PB As ProgressBar)

        Dim CatAss As New AssemblyInfo
        Dim AssyDS As DataSet
        Dim InvCMD As OleDbCommand
        Dim InvDA As OleDbDataAdapter
        Dim InvDS As DataSet
        Dim SQLstring As String
        Dim InvConnection As OleDbConnection
        Dim lngI As Integer
        Dim InvTotQty As Integer
        Dim TempBox As New System.Windows.Forms.CheckBox
        TempBox.Checked = False
        AssyDS = CatAss.GetAssyInfo(AssemblyNum, TempBox)

        ' With no BOM rows, nothing is changed and the progress bar is never shown.
        If AssyDS.Tables("AssemblyMaster").Rows.Count = 0 Then Exit Sub

        InvDA = New OleDbDataAdapter

        ' Set up DataSet and Connection to Database for Manualy defined Inventory OleDBCommand.
        InvDS = New DataSet
        InvConnection = New OleDbConnection(ConnectionString1)
        'Creates new OleDBCommand using the defined Inventory connection.
        InvCMD = New OleDbCommand("Inventory", InvConnection)
        'Sets the OleDbCommands data connection.
        InvCMD.Connection = InvConnection
        'Look up every part of the assembly BOM in the inventory and add it back to stock.
        PB.Maximum = AssyDS.Tables("AssemblyMaster").Rows.Count
        PB.Visible = True
        ' The loop counts from 1 so PB.Value runs up to PB.Maximum; rows are read at lngI - 1.
        For lngI = 1 To AssyDS.Tables("AssemblyMaster").Rows.Count()
            PB.Value = lngI
            ' Appending "" turns a null ChildPartNum into an empty string before it is bound.
            SQLstring = AssyDS.Tables("AssemblyMaster").Rows(lngI - 1)("ChildPartNum") & ""
            ' The parts to return are the BOM quantity per assembly times the number of assemblies
            ' taken apart. For example, 3 per assembly times 4 assemblies gives 12.
            InvTotQty = AssyDS.Tables("AssemblyMaster").Rows(lngI - 1)("Quantity") * Qty
            ' Only the row of that stock number is updated. A child part missing from Inventory is skipped silently.
            InvCMD.CommandText = "SELECT  * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
            ' The command is reused for every BOM line, so the parameter list must be emptied
            ' first. OLE DB binds "?" placeholders by position, so a leftover parameter would be
            ' bound instead of the new one.
            InvCMD.Parameters.Clear()
            InvCMD.Parameters.AddWithValue("StockNum", SQLstring)
            InvDA.SelectCommand = InvCMD
            'Clears the result DataSet Before filling it.
            InvDS.Clear()
            'Opens the Inventory table
            'Uses the DataAdapter to query the database, gathering
            'only information that matches the supplied parameters.
            InvDA.Fill(InvDS, "Inventory")

            'Check To see if they stock number was found in the inventory.
            If InvDS.Tables("Inventory").Rows.Count > 0 Then


                If TrackAllInventoryQtyMovementFlag = 1 Then

                    ' Logging runs before the row is edited so the old QtyInStock can be passed as
                    ' the starting quantity. The last argument is the expected new quantity.
                    Call LogInventoryMovement(AssyDS.Tables("AssemblyMaster").Rows(lngI - 1)("ChildPartNum"), "ReceiveInventoryQty", InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"), InvTotQty, "Add", InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") + (InvTotQty * InvDS.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")))
                End If

                InvDS.Tables("Inventory").Rows(0).BeginEdit()
                'Updates the inventory count for part in the inventory


                If InvDS.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits") = 0 Then InvDS.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits") = 1

                ' Stock is counted in inventory units, so the returned quantity is scaled by
                ' Purchase_InventoryUnits. For example, 12 parts at 10 units each add 120 to the
                ' warehouse's QtyInStock column.
                InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") = InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") + (InvTotQty * InvDS.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits"))
                ' Reorder is flagged only when ReOrderQty is strictly greater than the new stock.
                ' Equal values clear the flag.
                If InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") > InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") Then
                    InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
                Else
                    InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
                End If
                InvDS.Tables("Inventory").Rows(0).EndEdit()
                'Used the inventory command builder to dynamicly build an Update command.
                'Sends modified datarow to the dynamicly generated SQL update statement.
                Dim InvBuilder As New OleDbCommandBuilder(InvDA)
                InvDA.Update(InvDS, "Inventory")
                ' Lets the progress bar repaint between parts.
                System.Windows.Forms.Application.DoEvents()
            End If
        Next
        PB.Visible = False

    End Sub


    Public Function SmartComboGetManfNameInfo(ByVal Manfname As String) As DataSet


        Dim InvCMD As OleDbCommand
        Dim InvDA As New OleDbDataAdapter
        Dim InvDS As New DataSet
        Dim SQLstring As String
        Dim InvConnection As OleDbConnection

        InvConnection = New OleDbConnection(GlobalS.ConnectionString1)

        'Creates new OleDBCommand using the defined Inventory connection.
        InvCMD = New OleDbCommand("Inventory", InvConnection)
        'Sets the OleDbCommands data connection.
        InvCMD.Connection = InvConnection
        'Assign the DataAdapters Command to the OleDbCommand.

        SQLstring = Manfname & "%"

        InvCMD.CommandText = "SELECT  Distinct ManfName FROM Inventory WHERE ManfName LIKE ? ORDER BY ManfName ;"
        InvCMD.Parameters.AddWithValue("ManfName", SQLstring)

        InvDA.SelectCommand = InvCMD
        'Clears the result DataSet Before filling it.
        InvDS.Clear()
        'Opens the Inventory table
        'Uses the DataAdapter to query the database, gathering
        'only information that matches the supplied parameters.
        InvDA.Fill(InvDS, "Inventory")


        ' The "Inventory" table is always present in the result, with zero rows when nothing
        ' matches.
        Return InvDS
    End Function

    Public Function SmartComboGetManfPartNumInfo(ByVal ManfPartNum As String) As DataSet


        Dim InvCMD As OleDbCommand
        Dim InvDA As New OleDbDataAdapter
        Dim InvDS As New DataSet
        Dim SQLstring As String
        Dim InvConnection As OleDbConnection

        InvConnection = New OleDbConnection(GlobalS.ConnectionString1)

        'Creates new OleDBCommand using the defined Inventory connection.
        InvCMD = New OleDbCommand("Inventory", InvConnection)
        'Sets the OleDbCommands data connection.
        InvCMD.Connection = InvConnection
        'Assign the DataAdapters Command to the OleDbCommand.

        SQLstring = ManfPartNum & "%"

        InvCMD.CommandText = "SELECT  Distinct ManfPartNum FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
        InvCMD.Parameters.AddWithValue("ManfPartNum", SQLstring)

        InvDA.SelectCommand = InvCMD
        'Clears the result DataSet Before filling it.
        InvDS.Clear()
        'Opens the Inventory table
        'Uses the DataAdapter to query the database, gathering
        'only information that matches the supplied parameters.
        InvDA.Fill(InvDS, "Inventory")


        Return InvDS
    End Function

    Public Function SmartComboGetManfPartNumInfo1(ByVal ManfPartNum As String) As DataSet


        Dim InvCMD As OleDbCommand
        Dim InvDA As New OleDbDataAdapter
        Dim InvDS As New DataSet
        Dim SQLstring As String
        Dim InvConnection As OleDbConnection

        InvConnection = New OleDbConnection(GlobalS.ConnectionString1)

        'Creates new OleDBCommand using the defined Inventory connection.
        InvCMD = New OleDbCommand("Inventory", InvConnection)
        'Sets the OleDbCommands data connection.
        InvCMD.Connection = InvConnection
        'Assign the DataAdapters Command to the OleDbCommand.

        SQLstring = ManfPartNum & ""

        InvCMD.CommandText = "SELECT  Distinct ManfPartNum FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY ManfPartNum ;"
        InvCMD.Parameters.AddWithValue("ManfPartNum", SQLstring)

        InvDA.SelectCommand = InvCMD
        'Clears the result DataSet Before filling it.
        InvDS.Clear()
        'Opens the Inventory table
        'Uses the DataAdapter to query the database, gathering
        'only information that matches the supplied parameters.
        InvDA.Fill(InvDS, "Inventory")


        Return InvDS
    End Function

    Public Function GetQtyInInventorySingleWarehouse(ByVal StockNum As String) As Integer

        ' Function will locate the part number in the inventory and return the quantity in stock.
        Dim InvCMD As OleDbCommand
        Dim InvDA As New OleDbDataAdapter
        Dim InvDS As New DataSet
        Dim SQLstring As String
        Dim InvConnection As OleDbConnection

        InvConnection = New OleDbConnection(GlobalS.ConnectionString1)

        'Creates new OleDBCommand using the defined Inventory connection.
        InvCMD = New OleDbCommand("Inventory", InvConnection)
        'Sets the OleDbCommands data connection.
        InvCMD.Connection = InvConnection
        'Assign the DataAdapters Command to the OleDbCommand.

        SQLstring = StockNum & ""

        ' Reads the QtyInStock column that has no warehouse prefix.
        InvCMD.CommandText = "SELECT  QtyInStock , StockNum FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        InvCMD.Parameters.AddWithValue("StockNum", SQLstring)

        InvDA.SelectCommand = InvCMD
        'Clears the result DataSet Before filling it.
        InvDS.Clear()
        'Opens the Inventory table
        'Uses the DataAdapter to query the database, gathering
        'only information that matches the supplied parameters.
        InvDA.Fill(InvDS, "Inventory")

        'Check To see if they stock number was found in the inventory.
        If InvDS.Tables("Inventory").Rows.Count > 0 Then

            ' Only the first matching row's quantity is returned.
            Return CInt(InvDS.Tables("Inventory").Rows(0).Item("QtyInStock"))

        Else
            ' A stock number that is not found returns 0, the same as an item with no stock.
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Overwrites the editable fields of the first Inventory row whose StockNum matches. An unknown
    ''' stock number changes nothing.
    ''' </summary>
    Public Sub ChangeInventoryItemSingleWareHouse(ByVal StockNum As String, ByVal ManfName As String, ByVal PartDescription As String, ByVal PartDateCode As String, ByVal BinLocation As String, ByVal MinUnitQuote As Single, ByVal Category As String, ByVal UsageLocation As String, ByVal ReOrderQty As Integer, ByVal RevNum As String, ByVal LeadTime As Single, ByVal OemSellingPrice As Single, ByVal Serialized As String, ByVal ItemColor As String, ByVal ItemSize As String, ByVal ItemStyle As String, ByVal ExtenedDescription As String, ByVal ProductRootNum As String, ByVal SubCategory As String, ByVal Price1 As Single, ByVal Price2 As Single, ByVal Price3 As Single, ByVal Price4 As Single, ByVal Price5 As Single, ByVal Price6 As Single, ByVal NonInventory As String, ByVal CustomTxt1 As String, ByVal CustomTxt2 As String, ByVal CustomTxt3 As String, ByVal CustomTxt4 As String, ByVal CustomTxt5 As String, ByVal CycleCountCode As String)

        ' This Function will allow you to modify the columns in an
        'inventory item.
        Dim InvCMD As OleDbCommand
        Dim InvCMDbuilder As OleDbCommandBuilder
        Dim InvDA As New OleDbDataAdapter
        Dim InvDS As New DataSet
        Dim SQLstring As String
        Dim InvConnection As OleDbConnection

        InvConnection = New OleDbConnection(GlobalS.ConnectionString1)

        'Creates new OleDBCommand using the defined Inventory connection.
        InvCMD = New OleDbCommand("Inventory", InvConnection)

        SQLstring = StockNum & ""

        'Sets the OleDbCommands data connection.
        InvCMD.Connection = InvConnection
        'Assign the DataAdapters Command to the OleDbCommand.
        InvCMD.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        InvCMD.Parameters.AddWithValue("StockNum", SQLstring)

        InvDA.SelectCommand = InvCMD
        'Clears the result DataSet Before filling it.
        InvDS.Clear()
        'Opens the Inventory table
        'Uses the DataAdapter to query the database, gathering
        'only information that matches the supplied parameters.
        InvDA.Fill(InvDS, "Inventory")

        'Check To see if they stock number was found in the inventory.
        If InvDS.Tables("Inventory").Rows.Count > 0 Then
            InvDS.Tables("Inventory").Rows(0).BeginEdit()
            'Updated selected fields for the corrosponding Stock number line.
            If Not CheckNull(ManfName) Then
                ' Text is cut to the column width. An empty argument clears a stored value; a
                ' value already null is left alone so the row is not needlessly changed. The same
                ' rule applies to each text field below.
                InvDS.Tables("Inventory").Rows(0).Item("ManfName") = Left(ManfName, 20)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("ManfName")) Then
                InvDS.Tables("Inventory").Rows(0).Item("ManfName") = Nothing
            End If

            If Not CheckNull(PartDescription) Then
                InvDS.Tables("Inventory").Rows(0).Item("PartDescription") = Left(PartDescription, 100)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                InvDS.Tables("Inventory").Rows(0).Item("PartDescription") = Nothing
            End If
            If Not CheckNull(PartDateCode) Then
                InvDS.Tables("Inventory").Rows(0).Item("PartDateCode") = Left(PartDateCode, 10)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("PartDateCode")) Then
                InvDS.Tables("Inventory").Rows(0).Item("PartDateCode") = Nothing
            End If
            If Not CheckNull(BinLocation) Then
                InvDS.Tables("Inventory").Rows(0).Item("BinLocation") = Left(BinLocation, 20)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("BinLocation")) Then
                InvDS.Tables("Inventory").Rows(0).Item("BinLocation") = Nothing
            End If

            InvDS.Tables("Inventory").Rows(0).Item("MinUnitQuote") = MinUnitQuote
            If Not CheckNull(Category) Then
                InvDS.Tables("Inventory").Rows(0).Item("Category") = Left(Category, 30)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("Category")) Then
                InvDS.Tables("Inventory").Rows(0).Item("Category") = Nothing
            End If

            If Not CheckNull(SubCategory) Then
                InvDS.Tables("Inventory").Rows(0).Item("SubCategory") = Left(SubCategory, 30)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("SubCategory")) Then
                InvDS.Tables("Inventory").Rows(0).Item("SubCategory") = Nothing
            End If

            If Not CheckNull(UsageLocation) Then
                InvDS.Tables("Inventory").Rows(0).Item("UsageLocation") = Left(UsageLocation, 30)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("UsageLocation")) Then
                InvDS.Tables("Inventory").Rows(0).Item("UsageLocation") = Nothing
            End If

            InvDS.Tables("Inventory").Rows(0).Item("ReOrderQty") = ReOrderQty
            'Checks to see if the ReOrderQTY is higher then
            'the QTYinstock value and sets NeedToReorder Field tothe pproper value.
            If InvDS.Tables("Inventory").Rows(0).Item("QtyInStock") < InvDS.Tables("Inventory").Rows(0).Item("ReOrderQty") Then
                InvDS.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
            Else
                InvDS.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
            End If
            If Not CheckNull(RevNum) Then
                InvDS.Tables("Inventory").Rows(0).Item("RevNum") = Left(RevNum, 10)
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("RevNum")) Then
                InvDS.Tables("Inventory").Rows(0).Item("RevNum") = Nothing
            End If

            InvDS.Tables("Inventory").Rows(0).Item("LeadTime") = LeadTime


            InvDS.Tables("Inventory").Rows(0).Item("OemSellingPrice") = OemSellingPrice

            ' If any price assignment fails, the remaining prices keep their stored values. The
            ' rest of the edit is still saved.
            Try
                InvDS.Tables("Inventory").Rows(0).Item("Price1") = Price1
                InvDS.Tables("Inventory").Rows(0).Item("Price2") = Price2
                InvDS.Tables("Inventory").Rows(0).Item("Price3") = Price3
                InvDS.Tables("Inventory").Rows(0).Item("Price4") = Price4
                InvDS.Tables("Inventory").Rows(0).Item("Price5") = Price5
                InvDS.Tables("Inventory").Rows(0).Item("Price6") = Price6
            Catch ex As Exception
            End Try

            If Not CheckNull(CustomTxt1) Then
                ' Custom text is not shortened, so a value longer than the column will fail on
                ' update.
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt1") = CustomTxt1
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("CustomTxt1")) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt1") = Nothing
            End If

            If Not CheckNull(CustomTxt2) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt2") = CustomTxt2
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("CustomTxt2")) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt2") = Nothing
            End If
            If Not CheckNull(CustomTxt3) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt3") = CustomTxt3
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("CustomTxt3")) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt3") = Nothing
            End If

            If Not CheckNull(CustomTxt4) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt4") = CustomTxt4
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("CustomTxt4")) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt4") = Nothing
            End If
            If Not CheckNull(CustomTxt5) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt5") = CustomTxt5
            ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("CustomTxt5")) Then
                InvDS.Tables("Inventory").Rows(0).Item("CustomTxt5") = Nothing
            End If
            ' Serialized is written only when serialized inventory is enabled. "1" means True and
            ' anything else means False.
            If SerializedInvFlag = 1 Then
                If Serialized = "1" Then
                    InvDS.Tables("Inventory").Rows(0).Item("Serialized") = True
                Else
                    InvDS.Tables("Inventory").Rows(0).Item("Serialized") = False
                End If
            End If

            ' An empty NonInventory leaves the stored flag unchanged. Otherwise "1" means True.
            If Not CheckNull(NonInventory) Then
                If NonInventory = "1" Then
                    InvDS.Tables("Inventory").Rows(0).Item("NonInventory") = True
                Else
                    InvDS.Tables("Inventory").Rows(0).Item("NonInventory") = False
                End If
            End If

            ' These fields are updated only when the web shopping cart is enabled. Otherwise the
            ' matching arguments are ignored.
            If WebShoppingCartFlag = 1 Then


                If Not CheckNull(ItemColor) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ItemColor") = Left(ItemColor, 25)
                ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("ItemColor")) Then
                    ' Unlike the other fields, an emptied color, size or style is stored as "NA"
                    ' rather than cleared.
                    InvDS.Tables("Inventory").Rows(0).Item("ItemColor") = "NA"
                End If
                If Not CheckNull(ItemSize) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ItemSize") = Left(ItemSize, 25)
                ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("ItemSize")) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ItemSize") = "NA"
                End If

                If Not CheckNull(ItemStyle) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ItemStyle") = Left(ItemStyle, 25)
                ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("ItemStyle")) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ItemStyle") = "NA"
                End If

                If Not CheckNull(ExtenedDescription) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ExtenedDescription") = Left(ExtenedDescription, 255)
                ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("ExtenedDescription")) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ExtenedDescription") = Nothing
                End If
                If Not CheckNull(ProductRootNum) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ProductRootNum") = Left(ProductRootNum, 25)
                ElseIf Not CheckNull(InvDS.Tables("Inventory").Rows(0).Item("ProductRootNum")) Then
                    InvDS.Tables("Inventory").Rows(0).Item("ProductRootNum") = Nothing
                End If

            End If


            InvDS.Tables("Inventory").Rows(0).EndEdit()
            'Used the inventory command builder to dynamicly build an Update command.
            'Sends modified datarow to the dynamicly generated SQL update statement.
            InvCMDbuilder = New OleDbCommandBuilder(InvDA)
            InvDA.Update(InvDS, "Inventory")
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub

    Sub GenerateBarcode(ByVal StockNum As String, ByVal Serialized As Boolean)

        'Generates a Barcode image for the stocknumber provided
        Dim otherTemp As Boolean
        Dim Temp As Integer
        Dim BarCodeControl As New LinearBarcode
        Dim EncodeValue As String

        'Copies the stock number provided to the encoding value for Barcode generation
        EncodeValue = StockNum
        'Gets filenumber for control ouput
        Temp = FreeFile()
        ' The image file is named StockBarcode followed by the stock number and .jpg, so the stock
        ' number must be usable in a file name.
        otherTemp = System.IO.File.Exists(SystemBarcodeImageDir & "StockBarcode" & EncodeValue & ".jpg")

        If otherTemp = False And Serialized = False Then
            BarCodeControl.ShowText = False
            BarCodeControl.BarHeightCM = 1
            BarCodeControl.SymbologyID = CType(2, LinearBarcode.Symbologies)
            BarCodeControl.DataToEncode = EncodeValue
            Call BarCodeControl.SaveImageAs(SystemBarcodeImageDir & "StockBarcode" & EncodeValue & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
        ElseIf Serialized = True Then
            BarCodeControl.ShowText = False
            BarCodeControl.BarHeightCM = 1
            BarCodeControl.SymbologyID = CType(2, LinearBarcode.Symbologies)
            ' Serialized items always have their image rewritten, with "*" prefixed to the encoded
            ' data but the same file name. Non-serialized images are written only when the file is
            ' missing.
            BarCodeControl.DataToEncode = "*" & EncodeValue
            Call BarCodeControl.SaveImageAs(SystemBarcodeImageDir & "StockBarcode" & EncodeValue & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

        End If
        System.Windows.Forms.Application.DoEvents()

    End Sub
    Public Sub GenerateFunctionBarcodes()

        ' this subroutine builds some of the frequently used function barcodes.
        Dim otherTemp As Boolean
        Dim Temp As Integer
        Dim BarCodeControl As New LinearBarcode
        Temp = FreeFile()

        ' Only the REQSTK image is checked. When it is absent, all four function images are
        ' written again.
        otherTemp = System.IO.File.Exists(SystemBarcodeImageDir & "FunctionBarcodeREQSTK" & PictureType)

        If otherTemp = False Then

            BarCodeControl.ShowText = False
            BarCodeControl.BarHeightCM = 1
            BarCodeControl.SymbologyID = CType(2, LinearBarcode.Symbologies)

            BarCodeControl.DataToEncode = "REQSTK"
            Call BarCodeControl.SaveImageAs(SystemBarcodeImageDir & "FunctionBarcodeREQSTK.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

            BarCodeControl.DataToEncode = "UPDATEINV"
            Call BarCodeControl.SaveImageAs(SystemBarcodeImageDir & "FunctionBarcodeUPDATEINV.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

            BarCodeControl.DataToEncode = "CHKONORDER"
            Call BarCodeControl.SaveImageAs(SystemBarcodeImageDir & "FunctionBarcodeCHKONORDER.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

            BarCodeControl.DataToEncode = "PLACEODR"
            Call BarCodeControl.SaveImageAs(SystemBarcodeImageDir & "FunctionBarcodePLACEODR.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

            BarCodeControl.DataToEncode = "CHKONORDER"

            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Each of these returns a new, empty typed table from ReportDataset for filling before a
    ''' report is printed.
    ''' </summary>
    Public Function CreateBlankLabelDT() As DataTable

        Dim DT1 As ReportDataset.LabelPrintDataTable

        DT1 = New ReportDataset.LabelPrintDataTable
        Return DT1

    End Function
    Public Function CreateBlankDymoLabelDT() As DataTable

        Dim DT1 As ReportDataset.DymoLabelPrintDataTable

        DT1 = New ReportDataset.DymoLabelPrintDataTable
        Return DT1

    End Function
    Public Function CreateBlankLabelFunctionDT() As DataTable

        Dim DT1 As ReportDataset.FunctionLabelPrintDataTable

        DT1 = New ReportDataset.FunctionLabelPrintDataTable
        Return DT1

    End Function

    Public Function CreateBlankDT() As DataTable

        Dim DT1 As ReportDataset.InventoryDataTable

        DT1 = New ReportDataset.InventoryDataTable

        Return DT1

    End Function

    Public Function CreateBlankLabelPrintDT() As DataTable

        Dim DT1 As ReportDataset.PrintLabelsDataTable

        DT1 = New ReportDataset.PrintLabelsDataTable

        Return DT1

    End Function

    ''' <summary>
    ''' Renames the stock number or maker part number of the first matching item. An old stock
    ''' number is matched exactly, an old maker part number with LIKE and no wildcard added.
    ''' </summary>
    Public Sub ChangeInventoryStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

        ' This Function will allow you to modify the StockNum OR the ManfpartNum in an inventory item.
        Dim InvCMD As OleDbCommand
        Dim InvCMDbuilder As OleDbCommandBuilder
        Dim InvDA As New OleDbDataAdapter
        Dim InvDS As New DataSet
        Dim SQLstring As String
        Dim InvConnection As OleDbConnection

        InvConnection = New OleDbConnection(GlobalS.ConnectionString1)

        'Creates new OleDBCommand using the defined Inventory connection.
        InvCMD = New OleDbCommand("Inventory", InvConnection)

        SQLstring = OldNum & ""

        'Sets the OleDbCommands data connection.
        InvCMD.Connection = InvConnection
        'Assign the DataAdapters Command to the OleDbCommand.
        If WhatNum = "StockNum" Then
            InvCMD.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        End If

        ' WhatNum must be exactly "StockNum" or "ManfPartNum", and the comparison is
        ' case-sensitive.
        If WhatNum = "ManfPartNum" Then
            ' Rows are ordered by StockNum, so when several items share a maker part number, only
            ' the one with the lowest stock number is renamed.
            InvCMD.CommandText = "SELECT * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY StockNum ;"
        End If
        InvCMD.Parameters.AddWithValue("OldNum", SQLstring)

        InvDA.SelectCommand = InvCMD
        'Clears the result DataSet Before filling it.
        InvDS.Clear()
        'Opens the Inventory table
        'Uses the DataAdapter to query the database, gathering
        'only information that matches the supplied parameters.
        InvDA.Fill(InvDS, "Inventory")

        'Check To see if they stock number was found in the inventory.
        If InvDS.Tables("Inventory").Rows.Count > 0 Then
            InvDS.Tables("Inventory").Rows(0).BeginEdit()
            'Updated selected fields for the corrosponding Stock number line.
            If WhatNum = "StockNum" Then
                InvDS.Tables("Inventory").Rows(0).Item("StockNum") = NewNum
            End If
            If WhatNum = "ManfPartNum" Then
                InvDS.Tables("Inventory").Rows(0).Item("ManfPartNum") = NewNum
            End If

            InvDS.Tables("Inventory").Rows(0).EndEdit()
            'Used the inventory command builder to dynamicly build an Update command.
            'Sends modified datarow to the dynamicly generated SQL update statement.
            InvCMDbuilder = New OleDbCommandBuilder(InvDA)
            InvDA.Update(InvDS, "Inventory")
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub

End Class

End Namespace
