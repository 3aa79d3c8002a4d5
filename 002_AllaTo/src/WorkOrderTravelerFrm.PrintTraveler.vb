' Builds and outputs one work order traveler report per assembly on the traveler shown on this
' form, either as PDF files or through a print preview form. PrintTraveler loads the stamp,
' blank-stamp and logo images, then for each assembly fetches its operation rows, adds report
' columns, and fills them with info-box text, customer memo, company details, sign-off names and
' stamp images. Rows with no operation name are moved into a separate sign-off table, and their
' presence picks the report definition. GetData binds that sign-off table to the subreport, and
' SplitLoginInfo turns stored login memos into the name, start/stop and time columns.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared

Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Export settings shared by both PDF branches; they are rebuilt for each export, so no value
    ''' carries over from the previous assembly.
    ''' </summary>
    Dim crExportOptions As CrystalDecisions.Shared.ExportOptions
    Dim crDiskFileDestinationOptions As CrystalDecisions.Shared.DiskFileDestinationOptions

    ''' <summary>
    ''' Fills the shared PrintReportName, PrintDs and PrintDt fields once per assembly and then
    ''' exports a PDF or shows a print form, so these fields hold only the last assembly's data when
    ''' the loop ends.
    ''' </summary>
    Public Sub PrintTraveler()
        Dim stampfilexist As Boolean
        Dim CompanyInfoClass As New VIC.CompanyInformation
        Dim InvItemClass As New VIC.InventoryInfo
        Dim CustomerClass As New VIC.CustomerInfo
        Dim ShipMemo As String
        Dim CompanyInfoDS As DataSet
        Dim fileNumber As Integer
        Dim stampFileName As String
        Dim stampfilepath As String
        Dim InfoBoxTxt As String
        Dim StampFS As System.IO.FileStream
        Dim BlankStampFS As System.IO.FileStream
        Dim Response As MsgBoxResult
        Dim DateClosedToRept As Date
        Dim DateCodeService As Integer
        Dim ReptOps As DataSet
        Dim stampimagedata() As Byte
        Dim BlankStampImageData() As Byte
        Dim TempTypeCode As String
        Dim TempName As String
        Dim TempValue As String
        Dim TempPart As String
        Dim i As Integer

        Dim WorkinClass As New VIC.WorkOrderTravelerInfo

        Dim ItemInfoDs As DataSet
        Dim TravelerOpsDS As DataSet

        Dim TravelerFooter As String
        Dim BaseDir As String

        Dim RptSignoffsDT As DataTable

        ' Row 0 of WOTravelerItemInfoBox supplies the Include flags and user-defined labels used
        ' for every assembly, so that table must return at least one row.
        ReptOps = WorkinClass.GetAllItemBoxInfo

        ' Both early exits come before the wait cursor is set, so nothing needs resetting when
        ' they leave.
        If Len(Trim(TravelerNumLbl.Text)) = 0 Then
            Exit Sub
        End If

        If TravelerInfoFrame.Visible = False Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' The signed stamp image falls back to the SCRATCH1 picture when the Stamp file is
        ' missing.
        stampFileName = "Stamp"
        fileNumber = FreeFile()
        stampfilepath = SystemImageDir & stampFileName & PictureType
        stampfilexist = System.IO.File.Exists(stampfilepath)

        If stampfilexist = False Then
            stampfilepath = SystemImageDir & "SCRATCH1" & PictureType
        End If

        '       Create a FileStream to read the stamp file
        fileNumber = FreeFile()

        StampFS = New System.IO.FileStream(stampfilepath, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ' VB arrays take an upper bound, so Length - 1 sizes the buffer to exactly Length bytes; a
        ' length of 0 gives an empty array.
        ReDim stampimagedata(StampFS.Length - 1)
        ' The whole file is read in one Read call into the buffer sized above.
        StampFS.Read(stampimagedata, 0, StampFS.Length)
        StampFS.Close()

        ' SCRATCH1 supplies the image placed in stamp columns where no sign-off or technician name
        ' exists.
        stampFileName = "SCRATCH1"
        fileNumber = FreeFile()
        stampfilepath = SystemImageDir & stampFileName & PictureType
        stampfilexist = System.IO.File.Exists(stampfilepath)

        If stampfilexist = False Then
            stampfilepath = SystemImageDir & "SCRATCH1" & PictureType
        End If

        '       Create a FileStream to read the stamp file
        fileNumber = FreeFile()

        BlankStampFS = New System.IO.FileStream(stampfilepath, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ReDim BlankStampImageData(BlankStampFS.Length - 1)
        BlankStampFS.Read(BlankStampImageData, 0, BlankStampFS.Length)
        BlankStampFS.Close()

        ' i is 1-based because it also numbers the assembly in the traveler number suffix and in
        ' the PDF file name; rows are read at i - 1.
        For i = 1 To TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count

            ' Each assembly gets its own fresh operations dataset and blank sign-off table, so
            ' nothing from the previous assembly's rows is reused.
            TravelerOpsDS = WorkinClass.PrintWorkOrderTraveler(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(i - 1)("AssemblyNum"))

            RptSignoffsDT = WorkinClass.CreateBlankWorkOrderSignOffDT

            TravelerFooter = CompanyInfoClass.GetWorkOrderTravelerFooter

            ' Adding a column whose name already exists throws, which stops the remaining adds;
            ' the exception is ignored and printing continues with whatever columns exist.
            Try
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CustomerMemo", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("ItemInfoBoxTxt1", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("ItemInfoBoxTxt2", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("WOClosedTxt", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("NextService", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompanyName", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompanyStreet", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompanyCity", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompanyState", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompanyZip", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompanyPhone", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompanyFax", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("TechName", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("StartStop", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("Time_Date", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("Footer", Type.GetType("System.String"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("StampImage", Type.GetType("System.Byte[]"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("CompletionSignOffStampImage", Type.GetType("System.Byte[]"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("TechnicianSignOffStampImage", Type.GetType("System.Byte[]"))
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Columns.Add("InspectionSignOffStampImage", Type.GetType("System.Byte[]"))

            Catch ex As Exception


            End Try

            'Rept Memo
            'Get Part and Manf from Inventory

            ItemInfoDs = InvItemClass.GetInfo(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("AssemblyNum"))
            TempPart = ""
            DateCodeService = 0

            ' With no Inventory row the part number stays empty and DateCodeService stays 0, which
            ' later suppresses the next service date.
            If ItemInfoDs.Tables("Inventory").Rows.Count > 0 Then
                Try
                    ' A null or non-numeric PartDateCode fails conversion and is treated as 0
                    ' months.
                    DateCodeService = ItemInfoDs.Tables("Inventory").Rows(0)("PartDateCode")
                Catch ex As Exception
                    DateCodeService = 0
                End Try
                If Not (CheckNull(ItemInfoDs.Tables("Inventory").Rows(0)("ManfPartNum"))) Then
                    TempPart = ItemInfoDs.Tables("Inventory").Rows(0)("ManfPartNum")
                Else
                    TempPart = ""
                End If
            End If

            ' Each info-box line ends with a carriage return, e.g. "Part #: X" & CR &
            ' "Description: Y" & CR when the description flag is on.
            InfoBoxTxt = "Part #: " & TempPart & Chr(13)

            If ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("IncludePartDescription") = True Then
                InfoBoxTxt = InfoBoxTxt + "Description: " + TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("AssemblyName") & Chr(13)
            End If

            If ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("IncludeManfName") = True Then
                ' DataTable name lookups are case-insensitive when only one table matches, so
                ' "InvenTory" finds the Inventory table.
                If ItemInfoDs.Tables("InvenTory").Rows.Count > 0 Then
                    If Not CheckNull(ItemInfoDs.Tables("Inventory").Rows(0)("ManfName")) Then
                        InfoBoxTxt = InfoBoxTxt + "Manufacture: " + ItemInfoDs.Tables("Inventory").Rows(0)("ManfName") & Chr(13)
                    End If
                End If
            End If

            If ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("IncludeSerialNum") = True Then
                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("SerialNum")) Then
                    InfoBoxTxt = InfoBoxTxt + "Serial #: " + TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("SerialNum") & Chr(13)
                End If
            End If

            Dim StaticText As String

            ' The label comes from the settings row and the value from the operation row; label
            ' "Color" with value "Red" adds "Color: Red", and a null label adds ": Red". A null
            ' value adds nothing.
            If ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("IncludeUserDef1") = True Then
                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef1")) Then
                    If Not CheckNull(ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef1")) Then
                        StaticText = ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef1")
                    Else
                        StaticText = ""
                    End If
                    InfoBoxTxt = InfoBoxTxt + StaticText + ": " + TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef1") & Chr(13)
                End If
            End If

            If ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("IncludeUserDef2") = True Then
                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef2")) Then
                    If Not CheckNull(ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef2")) Then
                        StaticText = ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef2")
                    Else
                        StaticText = ""
                    End If
                    InfoBoxTxt = InfoBoxTxt + StaticText + ": " + TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef2") & Chr(13)
                End If
            End If

            If ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("IncludeUserDef3") = True Then
                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef3")) Then
                    If Not CheckNull(ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef3")) Then
                        StaticText = ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef3")
                    Else
                        StaticText = ""
                    End If
                    InfoBoxTxt = InfoBoxTxt + StaticText + ": " + TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef3") & Chr(13)
                End If
            End If

            If ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("IncludeUserDef4") = True Then
                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef4")) Then
                    If Not CheckNull(ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef4")) Then
                        StaticText = ReptOps.Tables("WOTravelerItemInfoBox").Rows(0)("UserDef4")
                    Else
                        StaticText = ""
                    End If
                    InfoBoxTxt = InfoBoxTxt + StaticText + ": " + TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("UserDef4") & Chr(13)
                End If
            End If

            'Customer Memo
            CompanyInfoDS = CustomerClass.GetSingleInfo(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(0)("CustomerName") & "")

            ' The customer is looked up by name, and appending "" turns a null name into an empty
            ' string. With no Customer row, ShipMemo is not reassigned and keeps what it held
            ' before.
            If CompanyInfoDS.Tables("Customer").Rows.Count > 0 Then
                If Not (CheckNull(CompanyInfoDS.Tables("Customer").Rows(0)("ShippingAddressMemo"))) Then
                    ShipMemo = CompanyInfoDS.Tables("Customer").Rows(0)("ShippingAddressMemo")
                Else
                    ShipMemo = ""
                End If
            End If

            'Logo Image
            Dim LogoFS As System.IO.FileStream
            Dim LogoImageData() As Byte

            ' The logo is re-read for every assembly, using the CompanyLogo file name and falling
            ' back to SCRATCH1 when that file is missing.
            stampFileName = CompanyLogo
            fileNumber = FreeFile()
            stampfilepath = SystemImageDir & stampFileName & PictureType
            stampfilexist = System.IO.File.Exists(stampfilepath)

            If stampfilexist = False Then
                stampfilepath = SystemImageDir & "SCRATCH1" & PictureType
            End If

            '       Create a FileStream to read the logo file
            fileNumber = FreeFile()

            LogoFS = New System.IO.FileStream(stampfilepath, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            ReDim LogoImageData(LogoFS.Length - 1)
            LogoFS.Read(LogoImageData, 0, LogoFS.Length)
            LogoFS.Close()

            ' Reset per assembly so the report choice depends only on this assembly's rows.
            HasSignOffs = False
            For x As Integer = 1 To TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows.Count
                TempName = ""
                TempTypeCode = ""
                TempValue = ""
                ' BeginEdit and EndEdit group the column writes for this row, and EndEdit runs
                ' before ImportRow so the copy includes them.
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1).BeginEdit()

                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("OperationEmployeeMemo")) Then
                    SplitLoginInfo((TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("OperationEmployeeMemo")), TempName, TempTypeCode, TempValue)
                End If

                ' SplitLoginInfo clears its outputs first, so when both memos are present the
                ' process sign-off memo replaces the operation memo's values.
                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("ProcessSignoffEmployeeMemo")) Then
                    SplitLoginInfo((TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("ProcessSignoffEmployeeMemo")), TempName, TempTypeCode, TempValue)
                End If

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("TechName") = TempName

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("Time_Date") = TempValue

                ' StartStop is filled only when the setting equals 1; otherwise that column stays
                ' null.
                If OperationStartStopEnable = 1 Then
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("StartStop") = TempTypeCode
                End If

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("ItemInfoBoxTxt1") = InfoBoxTxt

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CustomerMemo") = ShipMemo

                ' LogoImage is not among the columns added above, so the row must already carry
                ' that column.
                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("LogoImage") = LogoImageData

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompanyName") = CompanyName1

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompanyStreet") = CompanyStreet

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompanyCity") = CompanyCity

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompanyState") = CompanyState

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompanyZip") = CompanyZip

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompanyPhone") = CompanyPhone

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompanyFax") = CompanyFax

                If TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("WOClosed") = True Then
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("WOClosedTxt") = "Closed"
                    ' The next service date is the closed date plus PartDateCode months, e.g. 12
                    ' months after the close date. A null or invalid WODateClosed throws and
                    ' leaves NextService empty.
                    If DateCodeService > 0 Then

                        Try
                            DateClosedToRept = DateAdd(DateInterval.Month, DateCodeService, TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("WODateClosed"))
                            TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("NextService") = Format(DateClosedToRept, ComputerDateFormat)
                        Catch ex As Exception
                        End Try

                    End If
                Else
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("WOClosedTxt") = "Open"
                End If

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("Footer") = TravelerFooter

                ' The signed stamp goes only on rows where SplitLoginInfo returned a non-blank
                ' name; all other rows get the blank image.
                If Len(Trim(TempName)) > 0 Then
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("StampImage") = stampimagedata
                Else
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("StampImage") = BlankStampImageData
                End If

                ' Each sign-off column chooses its stamp independently: any non-null value gets
                ' the signed stamp.
                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompletionSignOff")) Then
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompletionSignOffStampImage") = stampimagedata
                Else
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("CompletionSignOffStampImage") = BlankStampImageData
                End If

                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("TechnicianSignOff")) Then
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("TechnicianSignOffStampImage") = stampimagedata
                Else
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("TechnicianSignOffStampImage") = BlankStampImageData
                End If

                If Not CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("InspectionSignOff")) Then
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("InspectionSignOffStampImage") = stampimagedata
                Else
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("InspectionSignOffStampImage") = BlankStampImageData
                End If

                ' The suffix is added only when the traveler has several assemblies, e.g. traveler
                ' WO1 with three assemblies prints WO1-1, WO1-2 and WO1-3.
                If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 1 Then
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("WorkOrderTravelerNum") = TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("WorkOrderTravelerNum") + "-" + CStr(i)
                End If

                TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1).EndEdit()

                ' A row without an operation name is a sign-off row. It is copied into the
                ' sign-off table and marked deleted; Delete only flags the row until
                ' AcceptChanges, so the x - 1 indexes stay valid during the loop.
                If CheckNull(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1)("OperationName")) Then
                    RptSignoffsDT.ImportRow(TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1))
                    TravelerOpsDS.Tables("WorkOrderTravelerItems").Rows(x - 1).Delete()
                    HasSignOffs = True
                End If

            Next x

            ' When the sign-off frame is hidden, the report without sign-offs is used, although
            ' sign-off rows have already been moved out of the main table.
            If ProcessSignOffFrame.Visible = False Then HasSignOffs = False

            'If IncludeSerialNum = True I found it quicker to select serial numbers
            'in the query above names and serial numbers are not needed but
            'just in case

            Dim PrintFrm As Form
            ' Both forms are created on every pass, but only the one matching HasSignOffs is
            ' shown, and only when no PDF is being made.
            PrintFrm = New PrintPortrait1
            Dim PrintStandardFrm As Form
            PrintStandardFrm = New PrintPortrait

            ' AcceptChanges removes the rows flagged deleted, so the main table holds only
            ' operation rows. The sign-off table is then added so GetData can bind it to the
            ' subreport.
            RptSignoffsDT.AcceptChanges()
            TravelerOpsDS.AcceptChanges()
            TravelerOpsDS.Tables.Add(RptSignoffsDT)
            TravelerOpsDS.AcceptChanges()

            'Set the Report Definition
            If HasSignOffs = True Then
                PrintReportName = "WorkOrderTraveler1.rpt"
            Else
                PrintReportName = "WorkOrderTraveler2.rpt"
            End If

            ' GetData and the non-sign-off export below read these shared fields, so they must be
            ' set before either branch runs.
            PrintDs = TravelerOpsDS
            PrintDt = TravelerOpsDS.Tables("WorkOrderTravelerItems")

            ' With CreatePDF set, each assembly is written to disk and no print form is shown.
            If CreatePDF = True Then
                If HasSignOffs = True Then
                    ' The PDF goes to
                    ' SystemBaseDir\WorkOrderTravelers\<customer>\<traveler>\Traveler.pdf, or
                    ' Traveler-<assembly position>.pdf when the traveler has several assemblies.
                    BaseDir = SystemBaseDir + "WorkOrderTravelers\" + SqlCustomerNameLbl.Text + "\" + TravelerNumLbl.Text + "\Traveler.pdf"
                    If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 1 Then BaseDir = SystemBaseDir + "WorkOrderTravelers\" + SqlCustomerNameLbl.Text + "\" + TravelerNumLbl.Text + "\Traveler-" + CStr(i) + ".pdf"
                    ' An existing file needs confirmation. No skips this assembly's export and
                    ' goes to the next assembly, and Yes deletes the file before exporting.
                    stampfilexist = System.IO.File.Exists(BaseDir)
                    If stampfilexist Then
                        Response = MsgBox("File Alerady Exists OverWrite ?", MsgBoxStyle.YesNo, BaseDir & " Exists")
                        If Response = MsgBoxResult.No Then
                            Continue For
                        Else
                            System.IO.File.Delete(BaseDir)
                        End If
                    End If

                    Try

                        Dim DestinationFilePath As String

                        DestinationFilePath = BaseDir

                        ' The report is reloaded for each assembly, and GetData must run after
                        ' Load because it walks the loaded report's sections.
                        crReportDocument.Load(SystemReportDir & PrintReportName)

                        'Set the Report's Datasource to the Dataset Created by the Query
                        GetData()

                        'Initialize the DiskFileDestinationOptions Object
                        crDiskFileDestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions()

                        'Set the Disk File Name
                        crDiskFileDestinationOptions.DiskFileName = DestinationFilePath

                        'Get Oject Reference to Report Export Options
                        crExportOptions = crReportDocument.ExportOptions

                        'Set the Export Options
                        With crExportOptions
                            .DestinationOptions = crDiskFileDestinationOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                        End With

                        'Export to Disk
                        crReportDocument.Export()

                        ' DoEvents lets the form repaint after a long export. Any load or export
                        ' error is shown to the user and the loop continues.
                        System.Windows.Forms.Application.DoEvents()
                    Catch ex As Exception
                        ' The message gives the target path and the error text, and the loop moves
                        ' on to the next assembly.
                        MsgBox("PDF could not be created: " & BaseDir & Chr(13) & ex.Message)
                    End Try
                End If
                ' HasSignOffs does not change in the branch above, so exactly one of the two
                ' export branches runs.
                If Not HasSignOffs Then

                    BaseDir = SystemBaseDir + "WorkOrderTravelers\" + SqlCustomerNameLbl.Text + "\" + TravelerNumLbl.Text + "\Traveler.pdf"
                    If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 1 Then BaseDir = SystemBaseDir + "WorkOrderTravelers\" + SqlCustomerNameLbl.Text + "\" + TravelerNumLbl.Text + "\Traveler-" + CStr(i) + ".pdf"
                    stampfilexist = System.IO.File.Exists(BaseDir)
                    If stampfilexist Then
                        Response = MsgBox("File Alerady Exists OverWrite ?", MsgBoxStyle.YesNo, BaseDir & " Exists")
                        If Response = MsgBoxResult.No Then
                            Continue For
                        Else
                            System.IO.File.Delete(BaseDir)
                        End If
                    End If

                    Try

                        Dim DestinationFilePath As String

                        DestinationFilePath = BaseDir

                        crReportDocument.Load(SystemReportDir & PrintReportName)

                        'Set the Report's Datasource to the Dataset Created by the Query
                        crReportDocument.SetDataSource(PrintDt)

                        'Initialize the DiskFileDestinationOptions Object
                        crDiskFileDestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions()

                        'Set the Disk File Name
                        crDiskFileDestinationOptions.DiskFileName = DestinationFilePath

                        'Get Oject Reference to Report Export Options
                        crExportOptions = crReportDocument.ExportOptions

                        'Set the Export Options
                        With crExportOptions
                            .DestinationOptions = crDiskFileDestinationOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                        End With

                        'Export to Disk
                        crReportDocument.Export()

                        System.Windows.Forms.Application.DoEvents()
                    Catch ex As Exception
                        MsgBox("PDF could not be created: " & BaseDir & Chr(13) & ex.Message)
                    End Try
                End If

            Else

                ' A new form is shown for each assembly, so a multi-assembly traveler opens
                ' several windows.
                If HasSignOffs = True Then
                    PrintFrm.Show()
                Else
                    PrintStandardFrm.Show()
                End If

            End If

        Next i

        ' This runs after the loop whether exports succeeded, failed or were skipped, since each
        ' failure is caught inside it.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Binds the operations table to the main report and the sign-off table WorkOrderTravelerItems1
    ''' to the subreport named WorkOrderTraveler1Sub.rpt. It relies on the class-level crSections,
    ''' crReportObjects, crSubreportObject and crSubReportDoc fields and must follow
    ''' crReportDocument.Load.
    ''' </summary>
    Private Sub GetData()

        crReportDocument.SetDataSource(PrintDs.Tables("WorkOrderTravelerItems"))

        crSections = crReportDocument.ReportDefinition.Sections

        Dim crSection As CrystalDecisions.CrystalReports.Engine.Section
        Dim crReportObject As CrystalDecisions.CrystalReports.Engine.ReportObject

        For Each crSection In crSections
            crReportObjects = crSection.ReportObjects
            For Each crReportObject In crReportObjects
                ' Every subreport object in every section is opened, but only the one with the
                ' matching name receives data; other subreports keep their own data sources.
                If crReportObject.Kind = CrystalDecisions.Shared.ReportObjectKind.SubreportObject Then
                    crSubreportObject = CType(crReportObject, CrystalDecisions.CrystalReports.Engine.SubreportObject)
                    crSubReportDoc = crSubreportObject.OpenSubreport(crSubreportObject.SubreportName)
                    If crSubReportDoc.Name = "WorkOrderTraveler1Sub.rpt" Then crSubReportDoc.SetDataSource(PrintDs.Tables("WorkOrderTravelerItems1"))
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Splits a login memo into three carriage-return-joined columns. "Tech1,Start,T1" &amp; CR
    ''' &amp; "Tech2,Stop,T2" gives TechName "Tech1" &amp; CR &amp; "Tech2" &amp; CR, StartStop
    ''' "Start" &amp; CR &amp; "Stop" &amp; CR and Time_Date "T1" &amp; CR &amp; "T2" &amp; CR.
    ''' </summary>
    Private Sub SplitLoginInfo(ByVal LoginInfo As String, ByRef TechName As String, ByRef StartStop As String, ByRef Time_Date As String)
        Dim UpperRec As Integer
        Dim LoginRows() As String
        Dim LoginRec As String
        Dim Fields() As String

        ' Outputs are cleared before the blank check, so a blank memo returns three empty strings
        ' and replaces earlier values held by the caller.
        TechName = ""
        StartStop = ""
        Time_Date = ""

        If Len(Trim(LoginInfo)) = 0 Then Exit Sub

        'Split out the Login Info into an Array
        LoginRows = LoginInfo.Split(Chr(13))

        ' A trailing carriage return produces an extra empty record, and so does any record with
        ' fewer than three comma fields. Such a record makes Fields(1) or Fields(2) throw
        ' IndexOutOfRangeException.
        UpperRec = LoginRows.GetUpperBound(0)

        For Row As Integer = 0 To UpperRec
            LoginRec = LoginRows(Row)

            Fields = LoginRec.Split(",")

            ' Each field gets a trailing carriage return, so line n of all three outputs belongs
            ' to the same login record.
            TechName = TechName + Fields(0) & Chr(13)

            StartStop = StartStop + Fields(1) & Chr(13)

            Time_Date = Time_Date + Fields(2) & Chr(13)

        Next Row

    End Sub

End Class
