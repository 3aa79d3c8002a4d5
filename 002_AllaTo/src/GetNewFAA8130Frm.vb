' Fills in and saves an 8130 record for the current build order and stock number, both taken from
' globals. On load it fills the two employee combos, reads the traveler header and its distinct
' items, reads the configured defaults and asks for any saved 8130 record. When a saved record
' exists every box is filled from it; otherwise the boxes are built from the defaults, the company
' globals and the traveler item that matches the stock number. Date boxes 18 and 23 use a hidden
' picker that a label click shows. Save checks the dates and boxes 1, 3 and 6 before one
' Create_EditFAA8130 call writes everything.
Imports System.Data.SqlClient
Imports AllaTo.PRIDANIA

Public Class GetNewFAA8130Frm

    Dim TravelerDS As DataSet
    Dim TravelerItemsDS As DataSet
    Dim FAA8130Ds As DataSet
    ''' <summary>
    ''' One image helper serves both signature boxes; the two combo handlers pass it different
    ''' PictureBoxes.
    ''' </summary>
    Dim ImageC As New PRIDANIA.ViewImage
    ''' <summary>
    ''' Field1, Field9 and Field21 hold the configured defaults, not the text boxes of the same
    ''' numbers; only the new-record branch of the load reads them.
    ''' </summary>
    Dim Field1 As String
    ''' <summary>
    ''' Default flag read with the others; when True, a new record's Box 3 starts with the cost code
    ''' instead of blank.
    ''' </summary>
    Dim TrackingNumEqualsTravelerNum As Boolean
    Dim Field9 As String
    Dim Field21 As String

    Private Sub GetNewFAA8130Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim TravelerC As New PRIDANIA.WorkOrderTravelerInfo
        Dim EmployeeC As New PRIDANIA.EmployeeInfo
        Dim EmployeeDs As DataSet
        Dim ConnectionC As New PRIDANIA.ConnectionStrings
        Dim InventoryC As New PRIDANIA.InventoryInfo
        Dim Sortfield As String
        Dim Find As String
        Dim ItemRows() As DataRow
        Dim I As Integer
        'Populate Other Combo Boxes in Form
        EmployeeDs = EmployeeC.GetInfo
        ' A blank first entry in each combo lets the user leave the employee unset; both combos
        ' then get the same employee names in table order.
        Field17Cmb.Items.Add("")
        For I = 1 To EmployeeDs.Tables("Employee").Rows.Count
            Field17Cmb.Items.Add(EmployeeDs.Tables("Employee").Rows(I - 1).Item("Name"))
        Next
        Field22Cmb.Items.Add("")
        For I = 1 To EmployeeDs.Tables("Employee").Rows.Count
            Field22Cmb.Items.Add(EmployeeDs.Tables("Employee").Rows(I - 1).Item("Name"))
        Next

        'Get Needed Travelers information
        TravelerDS = TravelerC.GetWorkOrderTravelerInfo(GlobalBuildOrderNum)
        TravelerItemsDS = TravelerC.GetWorkOrderTravelerItemsDistinct(GlobalBuildOrderNum)

        'Get Needed Field Data needed for new 8130-3
        ConnectionC.ReadWorkOrderTravelerFAA8130Defaults(Field1, TrackingNumEqualsTravelerNum, Field9, Field21)

        'Get Data IF Available.
        FAA8130Ds = TravelerC.Get8130Info(GlobalBuildOrderNum, GlobalStockNum)
        ' A saved row switches the form to edit mode and all boxes come from row 0; with no row
        ' the else branch builds a new record from defaults.
        If FAA8130Ds.Tables("FAA8130").Rows.Count > 0 Then
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field1")) = False Then
                Field1Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field1")
            Else
                Field1Txt.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field3")) = False Then
                Field3Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field3")
            Else
                Field3Txt.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field4A")) = False Then
                CompanyNameLbl.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field4A")
            Else
                CompanyNameLbl.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field4B")) = False Then
                CompanyAddressLbl.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field4B")
            Else
                CompanyAddressLbl.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field5")) = False Then
                Field5Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field5")
            Else
                Field5Txt.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field6")) = False Then
                ' The "######" pattern drops decimals by rounding, so 12.6 shows as 13; a value of
                ' 0 formats to an empty string, which Save then rejects as a missing Box 6.
                Field6Txt.Text = Format(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field6"), "######")
            Else
                Field6Txt.Text = ""
            End If
            ' In edit mode boxes 7 and 8 are looked up from inventory by the saved StockNum, while
            ' a new record takes box 7 from the traveler item's AssemblyName.
            Field7Lbl.Text = InventoryC.GetInventoryDescriptionInfo(FAA8130Ds.Tables("FAA8130").Rows(0).Item("StockNum"))
            Field8Lbl.Text = InventoryC.GetInventoryManfPartNum(FAA8130Ds.Tables("FAA8130").Rows(0).Item("StockNum"))
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field9")) = False Then
                Field9Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field9")
            Else
                Field9Txt.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field10")) = False Then
                Field10Lbl.Text = Format(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field10"), "######")
            Else
                Field10Lbl.Text = ""
            End If
            ' Boxes 11 and 12 always come from the traveler header, even when a saved record
            ' exists, so they show the current serial number and work status.
            If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum")) = False Then
                Field11Lbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum")
            Else
                Field11Lbl.Text = ""
            End If
            If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus")) = False Then
                Field12Lbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus")
            Else
                Field12Lbl.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field13")) = False Then
                Field13Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field13")
            Else
                Field13Txt.Text = ""
            End If
            ' Check boxes take the stored flags directly, with no null check like the text fields
            ' have.
            Field14AChk.Checked = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field14A")
            Field14BChk.Checked = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field14B")
            If IsDBNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field15")) = False Then
                ' The signature is held as image bytes; the MemoryStream is left open because
                ' Image.FromStream needs its stream for as long as the image is used.
                Dim data() As Byte = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field15")
                Dim ms As New System.IO.MemoryStream(data)
                Field15Image.Image = Image.FromStream(ms)
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field16")) = False Then
                Field16Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field16")
            Else
                Field16Txt.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field17")) = False Then
                ' If assigning Text does not stick (as happens when the saved name is not among
                ' the items), the name is added as an item and assigned again, so someone no
                ' longer in the employee list still shows.
                Field17Cmb.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field17")
                If Field17Cmb.Text <> FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field17") Then
                    Field17Cmb.Items.Add(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field17"))
                    Field17Cmb.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field17")
                End If
            Else
                Field17Cmb.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field18")) = False Then
                Field18Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field18")
            Else
                Field18Txt.Text = ""
            End If
            Field19AChk.Checked = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field19A")
            Field19bChk.Checked = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field19B")
            If IsDBNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field20")) = False Then
                Dim data() As Byte = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field20")
                Dim ms As New System.IO.MemoryStream(data)
                Field20Image.Image = Image.FromStream(ms)
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field21")) = False Then
                Field21Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field21")
            Else
                Field21Txt.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field22")) = False Then
                Field22Cmb.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field22")
                If Field22Cmb.Text <> FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field22") Then
                    Field22Cmb.Items.Add(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field22"))
                    Field22Cmb.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field22")
                End If
            Else
                Field22Cmb.Text = ""
            End If
            If CheckNull(FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field23")) = False Then
                Field23Txt.Text = FAA8130Ds.Tables("FAA8130").Rows(0).Item("Field23")
            Else
                Field23Txt.Text = ""
            End If
        Else
            ' New record: box 1 and box 21 take the defaults, box 13 starts blank and box 3 is
            ' left empty unless the tracking flag is set.
            Field1Txt.Text = Field1
            If TrackingNumEqualsTravelerNum = True Then
                Field3Txt.Text = GlobalPurchaseReportCostCode
            End If
            CompanyNameLbl.Text = CompanyName1
            ' Builds one line in the form street, space, city, comma, state, space, zip, four
            ' spaces, phone.
            CompanyAddressLbl.Text = CompanyStreet & " " & CompanyCity & ", " & CompanyState & " " & CompanyZip & "    " & CompanyPhone
            Field5Txt.Text = GlobalPurchaseReportCostCode
            ' The quantity still to receive is shown through "#####", so a fraction is rounded and
            ' zero gives an empty box.
            Field6Txt.Text = Format(GlobalTotalQtyNeedToReceive, "#####")
            Sortfield = "AutoNumber"
            ' Single quotes are doubled for the DataTable.Select filter, so a stock number A'B
            ' becomes AssemblyNum = 'A''B'.
            Find = "AssemblyNum = '" & Replace(GlobalStockNum, "'", "''") & "'"
            ' Sorting by AutoNumber makes ItemRows(0) the earliest matching item line.
            ItemRows = TravelerItemsDS.Tables("WorkOrderTravelerItems").Select(Find, Sortfield)
            ' GetUpperBound(0) is -1 for an empty array; when no item matches, boxes 7 to 10 stay
            ' as designed and box 9 does not get its default.
            If ItemRows.GetUpperBound(0) <> -1 Then
                If CheckNull(ItemRows(0).Item("AssemblyName")) = False Then
                    Field7Lbl.Text = ItemRows(0).Item("AssemblyName")
                Else
                    Field7Lbl.Text = ""
                End If
                If CheckNull(GlobalStockNum) = False Then
                    Field8Lbl.Text = InventoryC.GetInventoryManfPartNum(GlobalStockNum)
                Else
                    Field8Lbl.Text = ""
                End If
                Field9Txt.Text = Field9
                If CheckNull(ItemRows(0).Item("ItemQty")) = False Then
                    ' ItemQty is shown as stored, without the number format used for box 10 in
                    ' edit mode.
                    Field10Lbl.Text = ItemRows(0).Item("ItemQty")
                Else
                    Field10Lbl.Text = ""
                End If
            End If
            If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum")) = False Then
                Field11Lbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum")
            Else
                Field11Lbl.Text = ""
            End If
            If CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus")) = False Then
                Field12Lbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus")
            Else
                Field12Lbl.Text = ""
            End If
            Field13Txt.Text = ""
            Field21Txt.Text = Field21
        End If
    End Sub

    Private Sub GetNewFAA8130Frm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposes the form once it closes, so each use needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub Field18Date_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Field18Date.CloseUp
        ' CloseUp and Leave both copy the picker value into the text box in ComputerDateFormat and
        ' hide the picker again, so either closing the calendar or tabbing away commits the date.
        On Error Resume Next
        Field18Txt.Text = Format(Field18Date.Value, ComputerDateFormat)
        Field18Date.Visible = False
        On Error GoTo 0
    End Sub

    Private Sub Field18Date_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Field18Date.Leave
        Field18Txt.Text = Format(Field18Date.Value, ComputerDateFormat)
        Field18Date.Visible = False
    End Sub
    Private Sub Label30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label30.Click
        ' Shows the picker seeded from box 18's text; text that CDate cannot parse leaves the
        ' picker on its previous value, and empty text starts it at today.
        Field18Date.Visible = True
        If Len(Trim(Field18Txt.Text)) > 0 Then
            Try
                Field18Date.Value = CDate(Field18Txt.Text)
            Catch ex As Exception
            End Try
        Else
            Field18Date.Value = Today
        End If
        Field18Date.Focus()
    End Sub

    Private Sub Field23Date_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Field23Date.CloseUp
        ' Same commit-and-hide step as box 18, for box 23.
        On Error Resume Next
        Field23Txt.Text = Format(Field23Date.Value, ComputerDateFormat)
        Field23Date.Visible = False
        On Error GoTo 0
    End Sub

    Private Sub Field23Date_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Field23Date.Leave
        Field23Txt.Text = Format(Field23Date.Value, ComputerDateFormat)
        Field23Date.Visible = False
    End Sub
    Private Sub Label32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label32.Click
        ' Same seeding rule as the box 18 label: parsed text, else today, with unparseable text
        ' ignored.
        Field23Date.Visible = True
        If Len(Trim(Field23Txt.Text)) > 0 Then
            Try
                Field23Date.Value = CDate(Field23Txt.Text)
            Catch ex As Exception
            End Try
        Else
            Field23Date.Value = Today
        End If
        Field23Date.Focus()
    End Sub

    Private Sub Field17Cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Field17Cmb.SelectedIndexChanged
        Dim EmployeeC As New PRIDANIA.EmployeeInfo
        ' The employee's barcode name plus "_Sig" is the key the image helper looks up to load the
        ' signature shown in box 15; box 17 drives the box 15 image.
        Dim Barcodename As String = EmployeeC.GetBarcodeName(Field17Cmb.Text)
        Barcodename = Barcodename & "_Sig"
        ImageC.FindImage(Field15Image, Barcodename)
    End Sub

    Private Sub Field22Cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Field22Cmb.SelectedIndexChanged
        Dim EmployeeC As New PRIDANIA.EmployeeInfo
        ' Box 22's employee drives the box 20 signature image, using the same "_Sig" key rule.
        Dim Barcodename As String = EmployeeC.GetBarcodeName(Field22Cmb.Text)
        Barcodename = Barcodename & "_Sig"
        ImageC.FindImage(Field20Image, Barcodename)
    End Sub

    Private Sub SaveAndCloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndCloseCmd.Click
        Dim Traveler As New PRIDANIA.WorkOrderTravelerInfo
        Dim ADate As DateTime
        ' Dates are checked first, then boxes 1, 3 and 6 in order; the first failure shows a
        ' message, focuses that box and stops without saving. ADate only tests that CDate parses.
        If Len(Trim(Field18Txt.Text)) > 0 Then
            Try
                ADate = CDate(Field18Txt.Text)
            Catch ex As Exception
                MsgBox("Please Enter a Valid date", 16, "You can Click on the LABEL 18 to pull down a Calendar")
                Field18Txt.Focus()
                Exit Sub
            End Try
        End If
        If Len(Trim(Field23Txt.Text)) > 0 Then
            Try
                ADate = CDate(Field23Txt.Text)
            Catch ex As Exception
                MsgBox("Please Enter a Valid date", 16, "You can Click on the LABEL 23 to pull down a Calendar")
                Field23Txt.Focus()
                Exit Sub
            End Try
        End If
        ' Boxes 1 and 3 must hold more than spaces; the other text boxes may be empty.
        If Len(Trim(Field1Txt.Text)) = 0 Then
            MsgBox("Please Fill in Box 1", 16, "Information Required")
            Field1Txt.Focus()
            Exit Sub
        End If
        If Len(Trim(Field3Txt.Text)) = 0 Then
            MsgBox("Please Fill in Box 3", 16, "Information Required")
            Field3Txt.Focus()
            Exit Sub
        End If
        If Len(Trim(Field6Txt.Text)) = 0 Then
            MsgBox("Please Fill in Box 6", 16, "Information Required")
            Field6Txt.Focus()
            Exit Sub
        End If
        ' IsNumeric also accepts decimals, and CInt then rounds them with banker's rounding, so
        ' 12.5 saves as 12 and 13.5 as 14.
        If Not IsNumeric(Field6Txt.Text) Then
            MsgBox("Please Enter Numeric Number for box 6", 16, "Information Required")
            Field6Txt.Focus()
            Exit Sub
        End If
        ' The same call serves both new and saved records, keyed by build order and stock number;
        ' an empty box 10 is sent as 0, while box 10 text that is not numeric would make CInt
        ' throw here.
        Traveler.Create_EditFAA8130(GlobalBuildOrderNum, GlobalStockNum, Field1Txt.Text, Field3Txt.Text, CompanyNameLbl.Text, CompanyAddressLbl.Text, Field5Txt.Text, CInt(Field6Txt.Text), Field7Lbl.Text, Field8Lbl.Text, Field9Txt.Text, If(Len(Trim(Field10Lbl.Text)) = 0, 0, CInt(Field10Lbl.Text)), Field11Lbl.Text, Field12Lbl.Text, Field13Txt.Text, Field14AChk.Checked, Field14BChk.Checked, Field16Txt.Text, Field17Cmb.Text, Field18Txt.Text, Field19AChk.Checked, Field19bChk.Checked, Field21Txt.Text, Field22Cmb.Text, Field23Txt.Text)
        ' Closing runs the Closed handler, which disposes the form.
        Me.Close()
    End Sub

End Class
