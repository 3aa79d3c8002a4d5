' Handles purchase order receiving, returns to vendor and bulk maintenance of the Purchase and
' PoLastItemNum tables through OleDb. Each method opens its own connection from
' GlobalS.ConnectionString1 and fills a fresh DataSet with a SELECT. The write methods then edit
' rows in memory, attach an OleDbCommandBuilder and call DataAdapter.Update once to save every
' change. The inspection method writes nothing to the database: it builds a one-row report table
' from company settings in GlobalS, the matched Purchase row, image files on disk and the caller's
' inspection values. The bulk methods move a caller-supplied ProgressBar forward one step per row.
Option Explicit On

Imports System
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports System.Convert
Imports AllaTo.PRIDANIA

Namespace PRIDANIA

    Partial Public Class PurchaseInfo

        ''' <summary>
        ''' Returns Nothing when no Purchase row matches POAutoNum; otherwise returns a table from
        ''' CreateBlankReceivingAndInspectionDT holding exactly one row. Accept and Reject are
        ''' checked independently, so if both are True, both columns get "X". DateReceived and
        ''' InspectionDate are stored exactly as passed in, without parsing.
        ''' </summary>
        Public Function LoadReceivingAndInspectionDT(ByVal POAutoNum As Int32, ByVal InspectionNotes As String, ByVal Accept As Boolean, ByVal Reject As Boolean, _
                                                        ByVal DateReceived As String, ByVal InspectionName As String, ByVal InspectionDate As String, ByVal QtyToReceive As Integer) As DataTable

            Dim FD As DataTable
            Dim FR As DataRow

            Dim dbc As OleDbCommand
            Dim dbConn As OleDb.OleDbConnection
            Dim dbDA As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim FAA8130Form As Boolean = False

            Dim CompanyLogo As String
            Dim PictureName As String
            Dim EmployeeInfo As EmployeeInfo
            Dim BarcodeName As String
            Dim CS As ConnectionStrings
            Dim PictureExists As Boolean

            Dim FirstName, SecondName, FAACRSNum As String
            Dim FilePos As Integer
            Dim CStream As FileStream
            Dim PictureBlank() As Byte = Nothing

            dbConn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
            dbc = New OleDbCommand("Purchase", dbConn)
            CS = New ConnectionStrings
            EmployeeInfo = New EmployeeInfo

            dbc.Connection = dbConn
            ' Only Rows(0) of the result is used, so when several rows share the AutoNumber, the
            ' ORDER BY on POnum decides which one feeds the report.
            dbc.CommandText = "SELECT * " & _
                                "FROM Purchase " & _
                                "WHERE AutoNumber = " & POAutoNum & " " & _
                                "ORDER BY POnum DESC;"

            dbDA.SelectCommand = dbc
            ds.Clear()
            dbDA.Fill(ds, "Purchase")

            If ds.Tables("Purchase").Rows.Count = 0 Then
                Return Nothing
            Else
                FD = CreateBlankReceivingAndInspectionDT()
                Dim FR_index As DataRowCollection = FD.Rows

                ' Of the values this call fills, only FAACRSNum is read below. The FAACRS line is
                ' gated on GlobalS.FAA8130FormFlag, not on the local FAA8130Form.
                CS.ReadWorkOrderTravelerFAA8130Defaults(FirstName, FAA8130Form, SecondName, FAACRSNum)

                FR = FD.NewRow()

                FR.Item("CompanyName") = GlobalS.CompanyName1
                FR.Item("StreetAddress") = GlobalS.CompanyStreet
                FR.Item("City") = GlobalS.CompanyCity
                FR.Item("State") = GlobalS.CompanyState
                FR.Item("Zip") = GlobalS.CompanyZip
                FR.Item("Phone") = GlobalS.CompanyPhone
                FR.Item("Fax") = GlobalS.CompanyFax

                CompanyLogo = GlobalS.CompanyLogo
                FilePos = FreeFile()
                ' The path is the image directory, the logo name and the picture extension joined
                ' with no separator, e.g. "C:\Img\" & "Logo1" & ".jpg" gives "C:\Img\Logo1.jpg".
                ' If that file is absent, the SCRATCH1 image in the same directory is used
                ' instead.
                PictureName = GlobalS.SystemImageDir & CompanyLogo & GlobalS.PictureType
                PictureExists = File.Exists(PictureName)

                If PictureExists = False Then
                    PictureName = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
                End If
                FilePos = FreeFile()
                CStream = New FileStream(PictureName, FileMode.OpenOrCreate, FileAccess.Read)
                ' ReDim to Length-1 gives an array of exactly Length bytes, and one Read call
                ' fills it. A zero-length file yields an empty array.
                ReDim PictureBlank(CInt(CStream.Length) - 1)
                CStream.Read(PictureBlank, 0, CInt(CStream.Length))
                CStream.Close()
                FR.Item("Logo") = PictureBlank

                ' FAACRS is filled only when the global flag is exactly 1; for any other value the
                ' column keeps the blank table's default.
                If GlobalS.FAA8130FormFlag = 1 Then
                    FR.Item("FAACRS") = "FAA C.R.S.# " & FAACRSNum
                End If


                ' Optional Purchase columns are copied only when non-null, so a null source leaves
                ' the report column at its default rather than writing DBNull.
                If CheckNull(ds.Tables("Purchase").Rows(0).Item("PONum")) = False Then
                    FR.Item("PONum") = ds.Tables("Purchase").Rows(0).Item("PONum")
                End If

                If CheckNull(ds.Tables("Purchase").Rows(0).Item("SupplierName")) = False Then
                    FR.Item("SupplierName") = ds.Tables("Purchase").Rows(0).Item("SupplierName")
                End If

                If CheckNull(ds.Tables("Purchase").Rows(0).Item("StockNum")) = False Then
                    FR.Item("StockNum") = ds.Tables("Purchase").Rows(0).Item("StockNum")
                End If

                If CheckNull(ds.Tables("Purchase").Rows(0).Item("ManfPartNum")) = False Then
                    FR.Item("ManfPartNum") = ds.Tables("Purchase").Rows(0).Item("ManfPartNum")
                End If

                If CheckNull(ds.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")) = False Then
                    FR.Item("VendorInternalPartNum") = ds.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")
                End If
                If CheckNull(ds.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then
                    FR.Item("PartDescription") = ds.Tables("Purchase").Rows(0).Item("PartDescription")
                End If

                If CheckNull(ds.Tables("Purchase").Rows(0).Item("PoDate")) = False Then
                    FR.Item("PoDate") = ds.Tables("Purchase").Rows(0).Item("PoDate")
                End If

                ' Qty is copied without a null check, unlike the columns above. QtyReceived comes
                ' from the caller's QtyToReceive, not from the database.
                FR.Item("QtyOrdered") = ds.Tables("Purchase").Rows(0).Item("Qty")
                FR.Item("QtyReceived") = QtyToReceive
                FR.Item("DateReceived") = DateReceived
                If Accept = True Then
                    FR.Item("Accept") = "X"
                End If
                If Reject = True Then
                    FR.Item("Reject") = "X"
                End If
                FR.Item("InspectionName") = InspectionName
                ' A signature image is looked up only for a non-blank inspector name. The file is
                ' the employee's barcode name plus "_Sig", e.g. barcode "E17" gives SystemImageDir
                ' & "E17_Sig" & PictureType.
                If Len(Trim(InspectionName)) > 0 Then
                    BarcodeName = EmployeeInfo.GetBarcodeName(InspectionName)
                    BarcodeName = BarcodeName & "_Sig"
                    FilePos = FreeFile()
                    PictureName = GlobalS.SystemImageDir & BarcodeName & GlobalS.PictureType
                    PictureExists = File.Exists(PictureName)

                    If PictureExists = False Then
                        PictureName = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
                        ' Setting PictureExists to True after the SCRATCH1 fallback means the read
                        ' block below runs whenever the name is non-blank.
                        PictureExists = True
                    End If
                    If PictureExists Then
                        Dim Stream As FileStream
                        Dim SignatureImage() As Byte
                        FilePos = FreeFile()
                        Stream = New FileStream(PictureName, FileMode.OpenOrCreate, FileAccess.Read)
                        ReDim SignatureImage(CInt(Stream.Length) - 1)
                        Stream.Read(SignatureImage, 0, CInt(Stream.Length))
                        Stream.Close()
                        FR.Item("InspectionNameImage") = SignatureImage
                    End If
                End If
                FR.Item("InspectionDate") = InspectionDate
                FR.Item("InspectionNotes") = InspectionNotes

                FR_index.Add(FR)

                ' AcceptChanges marks the new row Unchanged, so the returned table carries no
                ' pending inserts.
                FD.AcceptChanges()
                Return FD
            End If

        End Function


        ''' <summary>
        ''' Appends a return note to DateRecvMemo and takes NumberToReturn away from the received
        ''' quantities, newest receipt first: QtyRecv3, then QtyRecv2, then QtyRecv1. It then
        ''' reopens the line item and saves the row. If no row matches AutoNumber, nothing changes.
        ''' </summary>
        Public Sub ReturnToVendor(ByVal AutoNumber As Int32, ByVal NumberToReturn As Integer)

            Dim dbc As OleDbCommand
            Dim dbcbuild As OleDbCommandBuilder
            Dim dbConn As OleDb.OleDbConnection
            Dim dbDA As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet

            dbConn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
            dbc = New OleDbCommand("Purchase", dbConn)

            dbc.Connection = dbConn
            dbc.CommandText = "SELECT *  " & _
                                "FROM Purchase " & _
                                "WHERE AutoNumber = " & AutoNumber & "  " & _
                                "ORDER BY PODate DESC;"

            dbDA.SelectCommand = dbc
            ds.Clear()
            dbDA.Fill(ds, "Purchase")

            If ds.Tables("Purchase").Rows.Count = 0 Then
                Exit Sub
            End If

            ds.Tables("Purchase").Rows(0).BeginEdit()


            ' An existing memo gets the new note after a carriage return; an empty memo gets the
            ' note alone. With "###,###,###,##0", 1250 formats as "1,250" and 0 as "0", followed
            ' by " Returned " and the current time in GlobalS.ComputerDateFormat.
            If CheckNull(ds.Tables("Purchase").Rows(0).Item("DateRecvMemo")) = False Then
                ds.Tables("Purchase").Rows(0).Item("DateRecvMemo") = ds.Tables("Purchase").Rows(0).Item("DateRecvMemo") + ControlChars.Cr + _
                    Format(NumberToReturn, "###,###,###,##0") + " Returned " + Format(Now, GlobalS.ComputerDateFormat)
            Else
                ds.Tables("Purchase").Rows(0).Item("DateRecvMemo") = Format(NumberToReturn, "###,###,###,##0") & " Returned " & Format(Now, GlobalS.ComputerDateFormat)
            End If

            ' Each bucket either absorbs the whole remainder and jumps to SkipLine1, or is zeroed
            ' and its amount taken from the remainder. Example: QtyRecv3=2, QtyRecv2=5, return 4
            ' leaves QtyRecv3=0, a remainder of 2, and QtyRecv2=3.
            If ds.Tables("Purchase").Rows(0).Item("QtyRecv3") > 0 Then
                If ds.Tables("Purchase").Rows(0).Item("QtyRecv3") >= NumberToReturn Then
                    ds.Tables("Purchase").Rows(0).Item("QtyRecv3") = ds.Tables("Purchase").Rows(0).Item("QtyRecv3") - NumberToReturn
                    GoTo SkipLine1
                Else
                    NumberToReturn = NumberToReturn - ds.Tables("Purchase").Rows(0).Item("QtyRecv3")
                    ds.Tables("Purchase").Rows(0).Item("QtyRecv3") = 0
                End If
            End If

            If ds.Tables("Purchase").Rows(0).Item("QtyRecv2") > 0 Then
                If ds.Tables("Purchase").Rows(0).Item("QtyRecv2") >= NumberToReturn Then
                    ds.Tables("Purchase").Rows(0).Item("QtyRecv2") = ds.Tables("Purchase").Rows(0).Item("QtyRecv2") - NumberToReturn
                    GoTo SkipLine1
                Else
                    NumberToReturn = NumberToReturn - ds.Tables("Purchase").Rows(0).Item("QtyRecv2")
                    ds.Tables("Purchase").Rows(0).Item("QtyRecv2") = 0
                End If
            End If


            ' QtyRecv1 is reduced only when it covers the whole remaining amount.
            If ds.Tables("Purchase").Rows(0).Item("QtyRecv1") > 0 Then
                If ds.Tables("Purchase").Rows(0).Item("QtyRecv1") >= NumberToReturn Then
                    ds.Tables("Purchase").Rows(0).Item("QtyRecv1") = ds.Tables("Purchase").Rows(0).Item("QtyRecv1") - NumberToReturn
                    GoTo SkipLine1
                End If
            End If
' Reached either by a GoTo once a bucket absorbed the remainder, or by falling through after all
' three checks.
SkipLine1:

            ' The line item is reopened on every return, whatever quantity was sent back.
            ds.Tables("Purchase").Rows(0).Item("LineItemClosed") = False

            ds.Tables("Purchase").Rows(0).EndEdit()

            ' The command builder generates the UPDATE from the SELECT * query, and it must exist
            ' before Update is called. It needs a key column in the Purchase result to identify
            ' the row.
            dbcbuild = New OleDbCommandBuilder(dbDA)
            dbDA.Update(ds, "Purchase")

        End Sub

        ''' <summary>
        ''' For every Purchase row, copies PONum, PoDate and UnitCost into columns whose names start
        ''' with WareHouseNum. It also stores the total received quantity in WareHouseNum &amp;
        ''' "Qty". For example, "W2" writes W2PONum, W2PoDate, W2UnitCost and W2Qty, and those
        ''' columns must exist in Purchase.
        ''' </summary>
        Public Sub TransferSingle_Multi(ByRef PB As System.Windows.Forms.ProgressBar, ByVal WareHouseNum As String)

            Dim dbc As OleDbCommand
            Dim dbcbuild As OleDbCommandBuilder
            Dim dbConn As OleDb.OleDbConnection
            Dim dbDA As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim n As Integer

            dbConn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)
            dbc = New OleDbCommand("Purchase", dbConn)

            dbc.Connection = dbConn
            dbc.CommandText = "SELECT * FROM Purchase ORDER BY PODate DESC;"

            dbDA.SelectCommand = dbc
            ds.Clear()
            dbDA.Fill(ds, "Purchase")

            If ds.Tables("Purchase").Rows.Count = 0 Then
                Exit Sub
            End If

            ' The bar's maximum equals the row count. The loop counter runs from 1, so PB.Value
            ' ends exactly at Maximum, and rows are indexed with n-1.
            PB.Maximum = ds.Tables("Purchase").Rows.Count
            PB.Visible = True

            For n = 1 To ds.Tables("Purchase").Rows.Count
                PB.Value = n

                ds.Tables("Purchase").Rows(n - 1).BeginEdit()

                If CheckNull(ds.Tables("Purchase").Rows(n - 1).Item("PONum")) = False Then
                    ds.Tables("Purchase").Rows(n - 1).Item(WareHouseNum & "PONum") = ds.Tables("Purchase").Rows(n - 1).Item("PONum")
                End If

                If CheckNull(ds.Tables("Purchase").Rows(n - 1).Item("PoDate")) = False Then
                    ds.Tables("Purchase").Rows(n - 1).Item(WareHouseNum & "PoDate") = ds.Tables("Purchase").Rows(n - 1).Item("PoDate")
                End If

                ds.Tables("Purchase").Rows(n - 1).Item(WareHouseNum & "UnitCost") = ds.Tables("Purchase").Rows(n - 1).Item("UnitCost")

                ' The three receipt buckets are added before conversion, e.g. 3 + 0 + 2 stores 5.
                Dim TempQty As Integer = CInt(ds.Tables("Purchase").Rows(n - 1).Item("QtyRecv1") + ds.Tables("Purchase").Rows(n - 1).Item("QtyRecv2") + ds.Tables("Purchase").Rows(n - 1).Item("QtyRecv3"))
                ds.Tables("Purchase").Rows(n - 1).Item(WareHouseNum & "Qty") = TempQty
                ds.Tables("Purchase").Rows(n - 1).EndEdit()
            Next

            ' All edited rows are saved in a single Update after the loop, so nothing is written
            ' if the loop stops partway.
            dbcbuild = New OleDbCommandBuilder(dbDA)
            dbDA.Update(ds, "Purchase")

        End Sub

        ''' <summary>
        ''' Clears PaidInFull on every PoLastItemNum row and saves them in one Update. The progress
        ''' bar advances one step per row.
        ''' </summary>
        Public Sub ResetPaidInFull(ByRef PB As System.Windows.Forms.ProgressBar)

            Dim dbc As OleDbCommand
            Dim dbcbuild As OleDbCommandBuilder
            Dim dbConn As OleDb.OleDbConnection
            Dim dbDA As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim n As Integer

            dbConn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)

            dbc = New OleDbCommand("PoLastItemNum", dbConn)

            dbc.Connection = dbConn
            dbc.CommandText = "SELECT * FROM PoLastItemNum " & _
                                "ORDER BY AutoNumber;"

            dbDA.SelectCommand = dbc
            ds.Clear()
            dbDA.Fill(ds, "PoLastItemNum")

            If ds.Tables("PoLastItemNum").Rows.Count = 0 Then
                Exit Sub
            End If

            PB.Maximum = ds.Tables("PoLastItemNum").Rows.Count
            PB.Visible = True

            For n = 1 To ds.Tables("PoLastItemNum").Rows.Count
                PB.Value = n
                ds.Tables("PoLastItemNum").Rows(n - 1).BeginEdit()

                ds.Tables("PoLastItemNum").Rows(n - 1).Item("PaidInFull") = False

                ds.Tables("PoLastItemNum").Rows(n - 1).EndEdit()
            Next

            dbcbuild = New OleDbCommandBuilder(dbDA)
            dbDA.Update(ds, "PoLastItemNum")

        End Sub

        ''' <summary>
        ''' Mirror of ResetPaidInFull: marks every PoLastItemNum row PaidInFull = True with the same
        ''' load, loop and single-save pattern.
        ''' </summary>
        Public Sub SetPaidInFull(ByRef PB As System.Windows.Forms.ProgressBar)

            Dim dbc As OleDbCommand
            Dim dbcbuild As OleDbCommandBuilder
            Dim dbConn As OleDb.OleDbConnection
            Dim dbDA As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim n As Integer

            dbConn = New OleDb.OleDbConnection(GlobalS.ConnectionString1)

            dbc = New OleDbCommand("PoLastItemNum", dbConn)

            dbc.Connection = dbConn
            dbc.CommandText = "SELECT * FROM PoLastItemNum " & _
                                "ORDER BY AutoNumber;"

            dbDA.SelectCommand = dbc
            ds.Clear()
            dbDA.Fill(ds, "PoLastItemNum")

            If ds.Tables("PoLastItemNum").Rows.Count = 0 Then
                Exit Sub
            End If

            PB.Maximum = ds.Tables("PoLastItemNum").Rows.Count
            PB.Visible = True

            For n = 1 To ds.Tables("PoLastItemNum").Rows.Count
                PB.Value = n
                ds.Tables("PoLastItemNum").Rows(n - 1).BeginEdit()

                ds.Tables("PoLastItemNum").Rows(n - 1).Item("PaidInFull") = True

                ds.Tables("PoLastItemNum").Rows(n - 1).EndEdit()
            Next

            dbcbuild = New OleDbCommandBuilder(dbDA)
            dbDA.Update(ds, "PoLastItemNum")

        End Sub



    End Class

End Namespace
