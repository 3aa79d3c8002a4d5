' Runs a fixed sequence of 86 calls that check the database tables, against either the Access or
' the SQL variant depending on SystemDatabaseType, and shows their combined results in a modal
' SampleFrame dialog. The value from each call goes into a slot of sPasswordInformation whose
' index matches both its place in the call order and ProgressBar1's value just after it. The slots
' are then regrouped under five database-file headings rather than listed in call order. The
' shared GetDatabaseSchema flag is set from the sender before any call runs. The report travels
' through the shared SampleFrameDisplayInfo string, which is built in full before the dialog opens
' and emptied after it closes. A second handler answers the form's help request by handing a fixed
' address to gotoweb.
#Region "Imports"

Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Color
Imports System.Math
Imports System.Windows.Forms
Imports AxMSCommLib.AxMSComm
Imports System.Net.Mail
Imports System.Data.DataSet
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Drawing.Drawing2D

#End Region

Partial Friend Class ConfigFrm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    
    ''' <summary>
    ''' Runs synchronously on the UI thread, so the form takes no input until every check has
    ''' finished and the dialog is closed. The Access and SQL blocks are two separate If statements,
    ''' not an If/ElseIf, so at most one of them runs because the two string values exclude each
    ''' other. If SystemDatabaseType matches neither value, no check runs and no dialog appears; the
    ''' only visible effect is that the progress bar is hidden at the end.
    ''' </summary>
    Private Sub DisplaySchemaCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplaySchemaCmd.Click

        ' The bound of 90 gives slots 0 through 90. Slots 1 to 86 are each written exactly once by
        ' the calls below and each read exactly once by the report-building statements. A new
        ' check therefore needs a slot number at or below 90, one assignment, and one listing line
        ' in the right section.
        Dim sPasswordInformation(90) As String
        Dim iIndex As Integer
        ' The dialog is created before the database type is tested, so it exists even when neither
        ' branch runs. In both branches it is replaced with a new instance only if showing it
        ' throws.
        Dim SampleFrame1 As SampleFrame = New SampleFrame
        ' Both helper objects are built on every click, although only the one matching
        ' SystemDatabaseType is used.
        Dim AccessDifferences As New AllaTo.PRIDANIA.UpgradeAccessTableFields
        Dim SQLDifferences As New AllaTo.PRIDANIA.UpgradeSQLTableFields


        ' Access branch: the report headings below name Access database files.
        If SystemDatabaseType = "Access" Then

            ' Set before the first check: True lists the schema (Display Schema), False creates what is
            ' missing (Check For Tables And Fields, which runs this same handler).
            GetDatabaseSchema = (sender Is DisplaySchemaCmd)

            ' The Maximum of 86 equals the number of calls, so the bar is full exactly when the
            ' last call returns. Setting Value above Maximum throws ArgumentOutOfRangeException.
            ' Adding a call without raising Maximum would therefore fail at the new Value line.
            ' Value is not reset to 0 here, so on a repeat click the bar still shows its previous
            ' 86 until the first call below sets it to 1.
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = 86

            ' The calls run strictly one after another in this order. Each result is stored before
            ' the bar advances. For example, the back-order result lands in slot 1 and the bar
            ' moves to 1 of 86, roughly 1 percent. Any exception from a call leaves the handler
            ' immediately, with the bar still visible at the last value reached.
            sPasswordInformation(1) = AccessDifferences.CheckBackOrderTable()
            ProgressBar1.Value = 1
            sPasswordInformation(2) = AccessDifferences.CheckCategoryTable()
            ProgressBar1.Value = 2
            sPasswordInformation(3) = AccessDifferences.CheckCompanyInfoTable()
            ProgressBar1.Value = 3
            sPasswordInformation(4) = AccessDifferences.CheckCountryCodesTable()
            ProgressBar1.Value = 4
            sPasswordInformation(5) = AccessDifferences.CheckCustomerTable()
            ProgressBar1.Value = 5
            sPasswordInformation(6) = AccessDifferences.CheckEmployeeTable()
            ProgressBar1.Value = 6
            sPasswordInformation(7) = AccessDifferences.CheckInventoryTable()
            ProgressBar1.Value = 7
            sPasswordInformation(8) = AccessDifferences.CheckLastPoTable()
            ProgressBar1.Value = 8
            sPasswordInformation(9) = AccessDifferences.CheckLastQuoteTable()
            ProgressBar1.Value = 9
            sPasswordInformation(10) = AccessDifferences.CheckLastSalesTable()
            ProgressBar1.Value = 10
            sPasswordInformation(11) = AccessDifferences.CheckLastShoppingCartOrderNumTable()
            ProgressBar1.Value = 11
            sPasswordInformation(12) = AccessDifferences.CheckLastStockNumTable()
            ProgressBar1.Value = 12
            sPasswordInformation(13) = AccessDifferences.CheckOrdersFromStockRoomTable()
            ProgressBar1.Value = 13
            sPasswordInformation(14) = AccessDifferences.CheckPackingListTable()
            ProgressBar1.Value = 14
            sPasswordInformation(15) = AccessDifferences.CheckPasswordsTable()
            ProgressBar1.Value = 15
            sPasswordInformation(16) = AccessDifferences.CheckPoLastItemNumTable()
            ProgressBar1.Value = 16
            sPasswordInformation(17) = AccessDifferences.CheckPurchaseTable()
            ProgressBar1.Value = 17
            sPasswordInformation(18) = AccessDifferences.CheckQuotationTable()
            ProgressBar1.Value = 18
            sPasswordInformation(19) = AccessDifferences.CheckQuoteLastItemNumTable()
            ProgressBar1.Value = 19
            sPasswordInformation(20) = AccessDifferences.CheckReqAccountTable()
            ProgressBar1.Value = 20
            sPasswordInformation(21) = AccessDifferences.CheckSalesTable()
            ProgressBar1.Value = 21
            sPasswordInformation(22) = AccessDifferences.CheckSalesLastItemNumTable()
            ProgressBar1.Value = 22
            sPasswordInformation(23) = AccessDifferences.CheckSalesOrderTemplateTable()
            ProgressBar1.Value = 23
            sPasswordInformation(24) = AccessDifferences.CheckSecondSourceTable()
            ProgressBar1.Value = 24
            sPasswordInformation(25) = AccessDifferences.CheckSerialNumbersTable()
            ProgressBar1.Value = 25
            sPasswordInformation(26) = AccessDifferences.CheckShippingAccountTable()
            ProgressBar1.Value = 26
            sPasswordInformation(27) = AccessDifferences.CheckSubCategoryTable()
            ProgressBar1.Value = 27
            sPasswordInformation(28) = AccessDifferences.CheckSupplierTable()
            ProgressBar1.Value = 28
            sPasswordInformation(29) = AccessDifferences.CheckVoiceTable()
            ProgressBar1.Value = 29
            sPasswordInformation(30) = AccessDifferences.CheckWarehouseNamesTable()
            ProgressBar1.Value = 30
            ' Slots 31 through 41 are reported as a block under the second heading, and slots 42
            ' through 56 under the third. Renumbering a call here means updating the For loop
            ' ranges further down.
            sPasswordInformation(31) = AccessDifferences.CheckCartConfigTable()
            ProgressBar1.Value = 31
            sPasswordInformation(32) = AccessDifferences.CheckInvUpdateTable()
            ProgressBar1.Value = 32
            sPasswordInformation(33) = AccessDifferences.CheckListOfPartsTable()
            ProgressBar1.Value = 33
            sPasswordInformation(34) = AccessDifferences.CheckPlanPartsTable()
            ProgressBar1.Value = 34
            sPasswordInformation(35) = AccessDifferences.CheckPlanShortageTable()
            ProgressBar1.Value = 35
            sPasswordInformation(36) = AccessDifferences.CheckRequisitionInfoTable()
            ProgressBar1.Value = 36
            sPasswordInformation(37) = AccessDifferences.CheckShoppingCartTable()
            ProgressBar1.Value = 37
            sPasswordInformation(38) = AccessDifferences.CheckShoppingCartOrdersTable()
            ProgressBar1.Value = 38
            sPasswordInformation(39) = AccessDifferences.CheckTempInventoryTable()
            ProgressBar1.Value = 39
            sPasswordInformation(40) = AccessDifferences.CheckWipUsedTable()
            ProgressBar1.Value = 40
            sPasswordInformation(41) = AccessDifferences.CheckWorkOrderPartsTable()
            ProgressBar1.Value = 41
            sPasswordInformation(42) = AccessDifferences.CheckAssemblyMasterTable()
            ProgressBar1.Value = 42
            sPasswordInformation(43) = AccessDifferences.CheckAssemblyNameTable()
            ProgressBar1.Value = 43
            sPasswordInformation(44) = AccessDifferences.CheckBurdenCostTable()
            ProgressBar1.Value = 44
            sPasswordInformation(45) = AccessDifferences.CheckECOChangeItemsTable()
            ProgressBar1.Value = 45
            sPasswordInformation(46) = AccessDifferences.CheckECOControlTable()
            ProgressBar1.Value = 46
            sPasswordInformation(47) = AccessDifferences.CheckLastECONumTable()
            ProgressBar1.Value = 47
            sPasswordInformation(48) = AccessDifferences.CheckLastWONumTable()
            ProgressBar1.Value = 48
            sPasswordInformation(49) = AccessDifferences.CheckLevelMasterTable()
            ProgressBar1.Value = 49
            sPasswordInformation(50) = AccessDifferences.CheckPlanTable()
            ProgressBar1.Value = 50
            sPasswordInformation(51) = AccessDifferences.CheckPlanItemsTable()
            ProgressBar1.Value = 51
            sPasswordInformation(52) = AccessDifferences.CheckReleasedAssemblyMasterTable()
            ProgressBar1.Value = 52
            sPasswordInformation(53) = AccessDifferences.CheckReleasedAssemblyNameTable()
            ProgressBar1.Value = 53
            sPasswordInformation(54) = AccessDifferences.CheckWorkOrderTable()
            ProgressBar1.Value = 54
            sPasswordInformation(55) = AccessDifferences.CheckWorkOrderItemsTable()
            ProgressBar1.Value = 55
            sPasswordInformation(56) = AccessDifferences.CheckWorkOrderShortPartsTable()
            ProgressBar1.Value = 56
            ' Slot 57 is the only entry reported under the fourth heading.
            sPasswordInformation(57) = AccessDifferences.CheckDrawingTable()
            ProgressBar1.Value = 57
            sPasswordInformation(58) = AccessDifferences.CheckStockLabelsTable()
            ProgressBar1.Value = 58
            ' Slots 59 and 60 together make up the whole of the fifth heading's listing.
            sPasswordInformation(59) = AccessDifferences.CheckPendingOrdersDownloadCustomerTable()
            ProgressBar1.Value = 59
            sPasswordInformation(60) = AccessDifferences.CheckPendingOrdersDownloadShoppingCartOrdersTable()
            ProgressBar1.Value = 60
            ' From slot 61 onward, results are not grouped by position. Each one is listed
            ' individually in whichever of the first three sections the listing code assigns it
            ' to, so the slot numbers used here must match the explicit indexes below.
            sPasswordInformation(61) = AccessDifferences.CheckCostCodeTable()
            ProgressBar1.Value = 61
            sPasswordInformation(62) = AccessDifferences.CheckBuildOrderTable()
            ProgressBar1.Value = 62
            sPasswordInformation(63) = AccessDifferences.CheckBuildOrderItemsTable()
            ProgressBar1.Value = 63
            ' Unlike the surrounding calls, this member is invoked without parentheses and is not
            ' named as a table check. Its value still goes into slot 64, which the listing code
            ' places in the first section.
            sPasswordInformation(64) = AccessDifferences.AddNewPurchaseReceiveDetails
            ProgressBar1.Value = 64
            sPasswordInformation(65) = AccessDifferences.CheckBuildOrderPartsTable()
            ProgressBar1.Value = 65
            sPasswordInformation(66) = AccessDifferences.CheckUnitsTable()
            ProgressBar1.Value = 66
            sPasswordInformation(67) = AccessDifferences.CheckShoppingCartFavoritesTable()
            ProgressBar1.Value = 67
            sPasswordInformation(68) = AccessDifferences.CheckPackagingTypeTable()
            ProgressBar1.Value = 68
            sPasswordInformation(69) = AccessDifferences.CheckItemTypeTable()
            ProgressBar1.Value = 69
            sPasswordInformation(70) = AccessDifferences.CheckOperationsTable()
            ProgressBar1.Value = 70
            sPasswordInformation(71) = AccessDifferences.CheckProcessSignoffTable()
            ProgressBar1.Value = 71
            sPasswordInformation(72) = AccessDifferences.CheckOperationTemplateTable()
            ProgressBar1.Value = 72
            sPasswordInformation(73) = AccessDifferences.CheckProcessSignoffTemplateTable()
            ProgressBar1.Value = 73
            sPasswordInformation(74) = AccessDifferences.CheckWorkOrderTravelerItemInformationBoxTable()
            ProgressBar1.Value = 74
            sPasswordInformation(75) = AccessDifferences.CheckWorkOrderTemplateTable()
            ProgressBar1.Value = 75
            sPasswordInformation(76) = AccessDifferences.CheckWorkOrderTravelerTable()
            ProgressBar1.Value = 76
            sPasswordInformation(77) = AccessDifferences.CheckWorkOrderTravelerItemsTable()
            ProgressBar1.Value = 77
            sPasswordInformation(78) = AccessDifferences.CheckWorkOrderTravelerPartsTable()
            ProgressBar1.Value = 78
            sPasswordInformation(79) = AccessDifferences.CheckFAA8130Table()
            ProgressBar1.Value = 79
            sPasswordInformation(80) = AccessDifferences.CheckNonRequisitionInfoTable()
            ProgressBar1.Value = 80
            sPasswordInformation(81) = AccessDifferences.CheckProposalTable()
            ProgressBar1.Value = 81
            sPasswordInformation(82) = AccessDifferences.CheckProposalLastItemNumTable()
            ProgressBar1.Value = 82
            sPasswordInformation(83) = AccessDifferences.CheckLastProposalTable()
            ProgressBar1.Value = 83
            sPasswordInformation(84) = AccessDifferences.CheckLastRMATable()
            ProgressBar1.Value = 84
            sPasswordInformation(85) = AccessDifferences.CheckRMATable()
            ProgressBar1.Value = 85
            sPasswordInformation(86) = AccessDifferences.CheckSerialNumberConditionTable()
            ' After this line Value equals Maximum (86 of 86), the full bar.
            ProgressBar1.Value = 86

            ' The report starts with a three-line banner: a row of asterisks, the file name, and
            ' another row of asterisks. Every later piece is appended with a single vbCr, a
            ' carriage return without a line feed, as the separator. The assignment here, not an
            ' append, discards anything left in the shared field.
            SampleFrameDisplayInfo = "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "Wholesale.mdb"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"

            ' The first section lists slots 1 to 30 in order and then 15 individually chosen later
            ' slots, giving 30 + 15 = 45 result lines under this heading.
            For iIndex = 1 To 30
                SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(iIndex)
            Next iIndex
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(61)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(64)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(66)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(68)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(69)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(70)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(71)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(72)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(73)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(74)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(81)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(82)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(83)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(84)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(86)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "WholesaleRequisitions.mdb"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' The second section lists slots 31 to 41 and then five later slots, giving 11 + 5 =
            ' 16 result lines.
            For iIndex = 31 To 41
                SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(iIndex)
            Next iIndex
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(58)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(65)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(67)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(78)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(80)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "Assembly.mdb"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' The third section lists slots 42 to 56 and then seven later slots, giving 15 + 7 =
            ' 22 result lines. Together with 1 line in the fourth section and 2 in the fifth, the
            ' total is 45 + 16 + 22 + 1 + 2 = 86, so every result appears exactly once.
            For iIndex = 42 To 56
                SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(iIndex)
            Next iIndex
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(62)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(63)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(75)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(76)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(77)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(79)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(85)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "Drawings.mdb"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' Slot 57 comes from the drawing-table check.
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(57)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "PendingOrdersDownload.mdb"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' Slots 59 and 60 come from the two pending-orders-download checks. They close the
            ' report with no trailing banner.
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(59)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(60)
            ' The wait cursor is set only after all 86 checks have run, so it covers the modal
            ' dialog and not the checking phase.
            Me.Cursor = Cursors.WaitCursor
            ' If ShowDialog throws, one retry is made with a fresh SampleFrame. An exception from
            ' that retry is not caught. It leaves the handler before the cursor is restored, the
            ' shared string is cleared, or the bar is hidden.
            Try
                SampleFrame1.ShowDialog()
            Catch ex As Exception
                SampleFrame1 = New SampleFrame
                SampleFrame1.ShowDialog()
            End Try
            Try
                ' This only drops the local reference once the modal dialog has returned.
                SampleFrame1 = Nothing
            Catch ex As Exception
            End Try
            Me.Cursor = Cursors.Default
            ' Emptying the shared field after the dialog closes means the finished report does not
            ' linger there after it has been shown.
            SampleFrameDisplayInfo = ""
        End If

        ' SQL branch: it makes the same 86 calls in the same order and uses the same slot numbers
        ' and section grouping as the Access branch. Only the helper object and the five heading
        ' names differ, so a change to one branch's slots or listing must be mirrored in the
        ' other.
        If SystemDatabaseType = "SQL" Then

            ' This flag must be set before the first SQL check, just as in the Access branch.
            GetDatabaseSchema = (sender Is DisplaySchemaCmd)

            ' The same progress rules apply: Maximum must equal the number of calls, because any
            ' Value above it throws.
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = 86

            ' Each SQL result is stored in the same slot number as its Access counterpart. For
            ' example, slot 1 holds the back-order check and the bar moves to 1 of 86.
            sPasswordInformation(1) = SQLDifferences.CheckBackOrderTable()
            ProgressBar1.Value = 1
            sPasswordInformation(2) = SQLDifferences.CheckCategoryTable()
            ProgressBar1.Value = 2
            sPasswordInformation(3) = SQLDifferences.CheckCompanyInfoTable()
            ProgressBar1.Value = 3
            sPasswordInformation(4) = SQLDifferences.CheckCountryCodesTable()
            ProgressBar1.Value = 4
            sPasswordInformation(5) = SQLDifferences.CheckCustomerTable()
            ProgressBar1.Value = 5
            sPasswordInformation(6) = SQLDifferences.CheckEmployeeTable()
            ProgressBar1.Value = 6
            sPasswordInformation(7) = SQLDifferences.CheckInventoryTable()
            ProgressBar1.Value = 7
            sPasswordInformation(8) = SQLDifferences.CheckLastPoTable()
            ProgressBar1.Value = 8
            sPasswordInformation(9) = SQLDifferences.CheckLastQuoteTable()
            ProgressBar1.Value = 9
            sPasswordInformation(10) = SQLDifferences.CheckLastSalesTable()
            ProgressBar1.Value = 10
            sPasswordInformation(11) = SQLDifferences.CheckLastShoppingCartOrderNumTable()
            ProgressBar1.Value = 11
            sPasswordInformation(12) = SQLDifferences.CheckLastStockNumTable()
            ProgressBar1.Value = 12
            sPasswordInformation(13) = SQLDifferences.CheckOrdersFromStockRoomTable()
            ProgressBar1.Value = 13
            sPasswordInformation(14) = SQLDifferences.CheckPackingListTable()
            ProgressBar1.Value = 14
            sPasswordInformation(15) = SQLDifferences.CheckPasswordsTable()
            ProgressBar1.Value = 15
            sPasswordInformation(16) = SQLDifferences.CheckPoLastItemNumTable()
            ProgressBar1.Value = 16
            sPasswordInformation(17) = SQLDifferences.CheckPurchaseTable()
            ProgressBar1.Value = 17
            sPasswordInformation(18) = SQLDifferences.CheckQuotationTable()
            ProgressBar1.Value = 18
            sPasswordInformation(19) = SQLDifferences.CheckQuoteLastItemNumTable()
            ProgressBar1.Value = 19
            sPasswordInformation(20) = SQLDifferences.CheckReqAccountTable()
            ProgressBar1.Value = 20
            sPasswordInformation(21) = SQLDifferences.CheckSalesTable()
            ProgressBar1.Value = 21
            sPasswordInformation(22) = SQLDifferences.CheckSalesLastItemNumTable()
            ProgressBar1.Value = 22
            sPasswordInformation(23) = SQLDifferences.CheckSalesOrderTemplateTable()
            ProgressBar1.Value = 23
            sPasswordInformation(24) = SQLDifferences.CheckSecondSourceTable()
            ProgressBar1.Value = 24
            sPasswordInformation(25) = SQLDifferences.CheckSerialNumbersTable()
            ProgressBar1.Value = 25
            sPasswordInformation(26) = SQLDifferences.CheckShippingAccountTable()
            ProgressBar1.Value = 26
            sPasswordInformation(27) = SQLDifferences.CheckSubCategoryTable()
            ProgressBar1.Value = 27
            sPasswordInformation(28) = SQLDifferences.CheckSupplierTable()
            ProgressBar1.Value = 28
            sPasswordInformation(29) = SQLDifferences.CheckVoiceTable()
            ProgressBar1.Value = 29
            sPasswordInformation(30) = SQLDifferences.CheckWarehouseNamesTable()
            ProgressBar1.Value = 30
            ' As in the Access branch, slots 31 to 41 and 42 to 56 are reported as contiguous
            ' blocks under the second and third headings.
            sPasswordInformation(31) = SQLDifferences.CheckCartConfigTable()
            ProgressBar1.Value = 31
            sPasswordInformation(32) = SQLDifferences.CheckInvUpdateTable()
            ProgressBar1.Value = 32
            sPasswordInformation(33) = SQLDifferences.CheckListOfPartsTable()
            ProgressBar1.Value = 33
            sPasswordInformation(34) = SQLDifferences.CheckPlanPartsTable()
            ProgressBar1.Value = 34
            sPasswordInformation(35) = SQLDifferences.CheckPlanShortageTable()
            ProgressBar1.Value = 35
            sPasswordInformation(36) = SQLDifferences.CheckRequisitionInfoTable()
            ProgressBar1.Value = 36
            sPasswordInformation(37) = SQLDifferences.CheckShoppingCartTable()
            ProgressBar1.Value = 37
            sPasswordInformation(38) = SQLDifferences.CheckShoppingCartOrdersTable()
            ProgressBar1.Value = 38
            sPasswordInformation(39) = SQLDifferences.CheckTempInventoryTable()
            ProgressBar1.Value = 39
            sPasswordInformation(40) = SQLDifferences.CheckWipUsedTable()
            ProgressBar1.Value = 40
            sPasswordInformation(41) = SQLDifferences.CheckWorkOrderPartsTable()
            ProgressBar1.Value = 41
            sPasswordInformation(42) = SQLDifferences.CheckAssemblyMasterTable()
            ProgressBar1.Value = 42
            sPasswordInformation(43) = SQLDifferences.CheckAssemblyNameTable()
            ProgressBar1.Value = 43
            sPasswordInformation(44) = SQLDifferences.CheckBurdenCostTable()
            ProgressBar1.Value = 44
            sPasswordInformation(45) = SQLDifferences.CheckECOChangeItemsTable()
            ProgressBar1.Value = 45
            sPasswordInformation(46) = SQLDifferences.CheckECOControlTable()
            ProgressBar1.Value = 46
            sPasswordInformation(47) = SQLDifferences.CheckLastECONumTable()
            ProgressBar1.Value = 47
            sPasswordInformation(48) = SQLDifferences.CheckLastWONumTable()
            ProgressBar1.Value = 48
            sPasswordInformation(49) = SQLDifferences.CheckLevelMasterTable()
            ProgressBar1.Value = 49
            sPasswordInformation(50) = SQLDifferences.CheckPlanTable()
            ProgressBar1.Value = 50
            sPasswordInformation(51) = SQLDifferences.CheckPlanItemsTable()
            ProgressBar1.Value = 51
            sPasswordInformation(52) = SQLDifferences.CheckReleasedAssemblyMasterTable()
            ProgressBar1.Value = 52
            sPasswordInformation(53) = SQLDifferences.CheckReleasedAssemblyNameTable()
            ProgressBar1.Value = 53
            sPasswordInformation(54) = SQLDifferences.CheckWorkOrderTable()
            ProgressBar1.Value = 54
            sPasswordInformation(55) = SQLDifferences.CheckWorkOrderItemsTable()
            ProgressBar1.Value = 55
            sPasswordInformation(56) = SQLDifferences.CheckWorkOrderShortPartsTable()
            ProgressBar1.Value = 56
            sPasswordInformation(57) = SQLDifferences.CheckDrawingTable()
            ProgressBar1.Value = 57
            sPasswordInformation(58) = SQLDifferences.CheckStockLabelsTable()
            ProgressBar1.Value = 58
            sPasswordInformation(59) = SQLDifferences.CheckPendingOrdersDownloadCustomerTable()
            ProgressBar1.Value = 59
            sPasswordInformation(60) = SQLDifferences.CheckPendingOrdersDownloadShoppingCartOrdersTable()
            ProgressBar1.Value = 60
            ' Slots 61 and above are scattered across the first three sections by explicit index
            ' in the listing code below.
            sPasswordInformation(61) = SQLDifferences.CheckCostCodeTable()
            ProgressBar1.Value = 61
            sPasswordInformation(62) = SQLDifferences.CheckBuildOrderTable()
            ProgressBar1.Value = 62
            sPasswordInformation(63) = SQLDifferences.CheckBuildOrderItemsTable()
            ProgressBar1.Value = 63
            ' This member is called without parentheses like its Access counterpart. Its result in
            ' slot 64 is listed in the first section.
            sPasswordInformation(64) = SQLDifferences.AddNewPurchaseReceiveDetails
            ProgressBar1.Value = 64
            sPasswordInformation(65) = SQLDifferences.CheckBuildOrderPartsTable()
            ProgressBar1.Value = 65
            sPasswordInformation(66) = SQLDifferences.CheckUnitsTable()
            ProgressBar1.Value = 66
            sPasswordInformation(67) = SQLDifferences.CheckShoppingCartFavoritesTable()
            ProgressBar1.Value = 67
            sPasswordInformation(68) = SQLDifferences.CheckPackagingTypeTable()
            ProgressBar1.Value = 68
            sPasswordInformation(69) = SQLDifferences.CheckItemTypeTable()
            ProgressBar1.Value = 69
            sPasswordInformation(70) = SQLDifferences.CheckOperationsTable()
            ProgressBar1.Value = 70
            sPasswordInformation(71) = SQLDifferences.CheckProcessSignoffTable()
            ProgressBar1.Value = 71
            sPasswordInformation(72) = SQLDifferences.CheckOperationTemplateTable()
            ProgressBar1.Value = 72
            sPasswordInformation(73) = SQLDifferences.CheckProcessSignoffTemplateTable()
            ProgressBar1.Value = 73
            sPasswordInformation(74) = SQLDifferences.CheckWorkOrderTravelerItemInformationBoxTable()
            ProgressBar1.Value = 74
            sPasswordInformation(75) = SQLDifferences.CheckWorkOrderTemplateTable()
            ProgressBar1.Value = 75
            sPasswordInformation(76) = SQLDifferences.CheckWorkOrderTravelerTable()
            ProgressBar1.Value = 76
            sPasswordInformation(77) = SQLDifferences.CheckWorkOrderTravelerItemsTable()
            ProgressBar1.Value = 77
            sPasswordInformation(78) = SQLDifferences.CheckWorkOrderTravelerPartsTable()
            ProgressBar1.Value = 78
            sPasswordInformation(79) = SQLDifferences.CheckFAA8130Table()
            ProgressBar1.Value = 79
            sPasswordInformation(80) = SQLDifferences.CheckNonRequisitionInfoTable()
            ProgressBar1.Value = 80
            sPasswordInformation(81) = SQLDifferences.CheckProposalTable()
            ProgressBar1.Value = 81
            sPasswordInformation(82) = SQLDifferences.CheckProposalLastItemNumTable()
            ProgressBar1.Value = 82
            sPasswordInformation(83) = SQLDifferences.CheckLastProposalTable()
            ProgressBar1.Value = 83
            sPasswordInformation(84) = SQLDifferences.CheckLastRMATable()
            ProgressBar1.Value = 84
            sPasswordInformation(85) = SQLDifferences.CheckRMATable()
            ProgressBar1.Value = 85
            sPasswordInformation(86) = SQLDifferences.CheckSerialNumberConditionTable()
            ' The final value of 86 fills the bar. Nothing advances it further before it is
            ' hidden.
            ProgressBar1.Value = 86

            ' The report is rebuilt from scratch with the same banner-and-vbCr layout as the
            ' Access report, under SQL database names.
            SampleFrameDisplayInfo = "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "Wholesale_sql"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' The first section again holds 30 + 15 = 45 result lines, slots 1 to 30 followed by
            ' the individually listed later slots.
            For iIndex = 1 To 30
                SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(iIndex)
            Next iIndex
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(61)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(64)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(66)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(68)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(69)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(70)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(71)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(72)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(73)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(74)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(81)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(82)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(83)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(84)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(86)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "WholesaleRequisitions_sql"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' The second section again holds 11 + 5 = 16 result lines.
            For iIndex = 31 To 41
                SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(iIndex)
            Next iIndex
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(58)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(65)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(67)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(78)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(80)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "Assembly_sql"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' The third section again holds 15 + 7 = 22 result lines, keeping the total at 86.
            For iIndex = 42 To 56
                SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(iIndex)
            Next iIndex
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(62)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(63)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(75)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(76)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(77)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(79)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(85)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "Drawings_sql"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' The fourth section holds only the drawing-table result.
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(57)

            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "PendingOrdersDownload_sql"
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & "***************************************************************"
            ' The report ends with slots 59 and 60 under the fifth heading.
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(59)
            SampleFrameDisplayInfo = SampleFrameDisplayInfo & vbCr & sPasswordInformation(60)
            ' As in the Access branch, the wait cursor is set only once the checks are done and
            ' spans the modal dialog.
            Me.Cursor = Cursors.WaitCursor
            ' One retry is made with a new SampleFrame. A second exception escapes and skips the
            ' cursor reset, the clearing of the shared string, and the hiding of the bar.
            Try
                SampleFrame1.ShowDialog()
            Catch ex As Exception
                SampleFrame1 = New SampleFrame
                SampleFrame1.ShowDialog()
            End Try
            ' The cursor is restored and the shared report text is emptied only after the dialog
            ' has been closed.
            Me.Cursor = Cursors.Default
            SampleFrameDisplayInfo = ""
        End If

        ' This runs after either branch, and also when neither branch matched. The bar's Value
        ' stays at whatever it last reached.
        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Raised when the user asks for help on this form, for example with F1. It sends the form's
    ''' fixed configuration-help page address to gotoweb and sets no properties on hlpevent.
    ''' </summary>
    Private Sub ConfigFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.inventory-help.example/HtmlHelpFiles/Inventory-Software-Configuration.htm")
    End Sub
End Class
