Namespace PRIDANIA
Partial Public Class AssemblyInfo

    ''' <summary>
    ''' The three list boxes are parallel: index i in SubLevelLst, SubLevelQtyLst and
    ''' SubLevelOffsetDaysLst describes the same entry, so any change here must add to all three
    ''' together or to none. The caller's list boxes and PB are the only output; PB is made visible
    ''' below and is not hidden again on return.
    ''' </summary>
    Public Sub BuildOrderFillSubLevelList(ByVal TopLevelNum As String, ByRef SubLevelLst As System.Windows.Forms.ListBox, _
    ByRef SubLevelQtyLst As System.Windows.Forms.ListBox, ByRef PB As System.Windows.Forms.ProgressBar, _
    ByRef SubLevelOffsetDaysLst As System.Windows.Forms.ListBox)


        Dim ds As DataSet = New DataSet
        Dim da As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        ' The connection is built from GlobalS.ConnectionString3 but is not opened here;
        ' DataAdapter.Fill opens a closed connection for the query and closes it again afterwards.
        Dim connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("LevelMaster", connection)
        cmd.Connection = connection
        Dim Jimmy1 As String = ""
        Dim L1Qty, L2Qty, L3Qty, L4Qty, L5Qty, L6Qty, L7Qty, L8Qty, L9Qty, L10Qty, L11Qty, L12Qty As Int32
        Dim L13Qty, L14Qty, L15Qty As Int32, CkOffsetDays As Boolean

        Jimmy1 = TopLevelNum
        ' The command text given to the constructor is replaced here. OleDb binds the ?
        ' placeholder by position, so the @L0 name below is only a label. Because LIKE is used,
        ' wildcard characters in TopLevelNum can match several top levels at once.
        cmd.CommandText = "SELECT  * FROM LevelMaster WHERE L0  LIKE ?"
        cmd.Parameters.AddWithValue("@L0", Jimmy1)

        da.SelectCommand = cmd
        ds.Clear()

        ' Every column of each matching row is loaded, giving L0 as the top level and L1 to L15 as
        ' successive levels below it.
        da.Fill(ds, "LevelMaster")
        ' The lists are cleared before the empty-result check, so a top level with no rows leaves
        ' all three lists empty rather than still showing an earlier result.
        SubLevelLst.Items.Clear()
        SubLevelQtyLst.Items.Clear()
        SubLevelOffsetDaysLst.Items.Clear()

        ' With no matching rows the method returns before the progress bar is touched.
        If ds.Tables("LevelMaster").Rows.Count = 0 Then Exit Sub


        PB.Visible = True
        ' The bar's maximum equals the row count, and the loop sets its value from 1 up to that
        ' count, so the bar ends full.
        PB.Maximum = ds.Tables("LevelMaster").Rows.Count

        Dim countsubTop As Int32

        Dim LevelStart, L1offsetDays, L2OffsetDays, L3OffsetDays, L4OffsetDays, L5OffsetDays As Int32
        Dim L6OffsetDays, L7OffsetDays, L8OffsetDays, L9OffsetDays, L10OffsetDays, L11OffsetDays As Int32
        Dim L12OffsetDays, L13OffsetDays, L14OffsetDays, L15OffsetDays As Int32

        ' The top level's own offset is added to every offset recorded below, so all offsets share
        ' the same starting point.
        LevelStart = GetOffsetDays(TopLevelNum, CkOffsetDays)

        ' The counter is 1-based to suit the progress bar, so each row is read at index
        ' countsubTop - 1.
        For countsubTop = 1 To ds.Tables("LevelMaster").Rows.Count


            PB.Value = countsubTop

            ' Each multiplier reset here starts the row at 1, so if its level is skipped it leaves
            ' the running products of deeper levels unchanged.
            L1Qty = 1
            L2Qty = 1
            L3Qty = 1
            L4Qty = 1
            L5Qty = 1
            L6Qty = 1
            L7Qty = 1
            L8Qty = 1
            L9Qty = 1

            L10Qty = 1
            L12Qty = 1
            L13Qty = 1
            L4Qty = 1
            L15Qty = 1


            ' Offsets reset to 0 are the additive counterpart of the multipliers of 1 above: a
            ' skipped level adds nothing to deeper sums.
            L1offsetDays = 0
            L2OffsetDays = 0
            L3OffsetDays = 0
            L4OffsetDays = 0
            L5OffsetDays = 0
            L6OffsetDays = 0
            L7OffsetDays = 0
            L8OffsetDays = 0
            L9OffsetDays = 0
            L10OffsetDays = 0
            L12OffsetDays = 0
            L13OffsetDays = 0
            L4OffsetDays = 0
            L15OffsetDays = 0

            ' A DBNull level jumps to the next level's check rather than ending the row, so
            ' columns after a gap are still examined.
            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1")) Then GoTo checkgo2


            ' The quantity is looked up for the link from the parent column (L0 here) to the child
            ' column. Each deeper block passes its own parent and child the same way, so each
            ' multiplier is per unit of the immediate parent.
            L1Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L0")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1")))
            L1offsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1")), CkOffsetDays)


            ' The quantity and offset above are computed even when the pair turns out to be a
            ' duplicate, because deeper levels of the same row still multiply and add them.
            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L0"), SubLevelLst) Then
                ' Entries are stored as child~parent, so the same child under two different
                ' parents yields two separate entries.
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L0"))
                ' At level 1 the accumulated quantity is just the L1 quantity.
                SubLevelQtyLst.Items.Add(CStr(L1Qty))
                ' For example, with LevelStart 5 and an L1 offset of 2, the entry reads "7".
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays))

            End If

checkgo2:

            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2")) Then GoTo checkgo3

            ' CStr on the parent column needs that column to hold a value whenever this level
            ' does, because CStr cannot convert DBNull.
            L2Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2")))
            L2OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2")), CkOffsetDays)


            ' The duplicate check receives child, parent and the list in that order, matching the
            ' child~parent key written on the next line.
            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L1"))

                ' The recorded quantity is the product of the multipliers along the path. If
                ' GetLevelQty gives 2 for L1 under L0 and 3 for L2 under L1, the L2 entry reads
                ' "6", meaning 6 of L2 per one top level.
                SubLevelQtyLst.Items.Add(CStr((L2Qty * L1Qty)))
                ' Offsets accumulate along the same path: with LevelStart 5, an L1 offset of 2 and
                ' an L2 offset of 1, the entry reads "8".
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays))
            End If

checkgo3:

            ' Levels 3 to 15 repeat the level 2 pattern one column deeper, each extending the
            ' product and the sum by one more term.
            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3")) Then GoTo checkgo4


            L3Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3")))
            L3OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3")), CkOffsetDays)


            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L2"))

                ' Continuing the example, an L3 multiplier of 4 makes the product 4 * 3 * 2 = 24.
                SubLevelQtyLst.Items.Add(CStr((L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays))
            End If

checkgo4:


            ' Level 4 is reached whether or not levels 1 to 3 were present, since each null check
            ' only skips its own block.
            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4")) Then GoTo checkgo5


            L4Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4")))
            L4OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4")), CkOffsetDays)


            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L3"))
                SubLevelQtyLst.Items.Add(CStr((L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays))
            End If
checkgo5:

            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5")) Then GoTo checkgo6

            L5Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5")))
            L5OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5")), CkOffsetDays)


            ' A pair already added from an earlier row is not added again, so its quantity and
            ' offset from this row's path are not recorded even if they differ.
            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L4"))

                SubLevelQtyLst.Items.Add(CStr((L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays))
            End If

checkgo6:


            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6")) Then GoTo checkgo7

            L6Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6")))
            L6OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6")), CkOffsetDays)


            ' When the pair is new, the entry is built from the multipliers and offsets of levels
            ' 1 to 6 held at this point in the row.
            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5"))
                L6Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L5")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6")))

                SubLevelQtyLst.Items.Add(CStr((L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays))

            End If
checkgo7:


            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7")) Then GoTo checkgo8


            L7Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7")))
            L7OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7")), CkOffsetDays)

            ' The key joins L7 with its own parent L6, not with L0, so the list shows direct
            ' parent links rather than the top level.
            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L6"))
                SubLevelQtyLst.Items.Add(CStr((L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays))
            End If
checkgo8:
            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8")) Then GoTo checkgo9

            L8Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8")))
            L8OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L7"))
                SubLevelQtyLst.Items.Add(CStr((L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                ' The offset is a plain sum, so an L8 entry on a path whose levels each add 1 day,
                ' with LevelStart 0, reads "8".
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays))
            End If


checkgo9:


            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9")) Then GoTo checkgo10


            L9Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9")))
            L9OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L8"))
                ' Nine multipliers are chained here; a level whose quantity is 0 makes every
                ' deeper entry on the path 0 as well.
                SubLevelQtyLst.Items.Add(CStr((L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays + L9OffsetDays))
            End If

checkgo10:

            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10")) Then GoTo checkgo11

            L10Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10")))
            L10OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L9"))
                SubLevelQtyLst.Items.Add(CStr((L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                ' The offset sum has the same shape at each depth: LevelStart plus one term per
                ' level from L1 down to the current one.
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays + L9OffsetDays + L10OffsetDays))

            End If

checkgo11:


            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11")) Then GoTo checkgo12

            L11Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11")))
            L11OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L10"))
                ' The quantity string is produced from an Int32 product, so fractional quantities
                ' cannot appear in the list.
                SubLevelQtyLst.Items.Add(CStr((L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays + L9OffsetDays + L10OffsetDays + L11OffsetDays))

            End If

checkgo12:


            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12")) Then GoTo checkgo13

            L12Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12")))
            L12OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L11"))
                SubLevelQtyLst.Items.Add(CStr((L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                ' Twelve offsets are summed here, each taken from GetOffsetDays for the child
                ' column of its own level.
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays + L9OffsetDays + L10OffsetDays + L11OffsetDays + L12OffsetDays))

            End If
checkgo13:

            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13")) Then GoTo checkgo14

            L13Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13")))
            L13OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L12"))
                ' Thirteen multipliers are chained; the product grows quickly with depth.
                SubLevelQtyLst.Items.Add(CStr((L13Qty * L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays + L9OffsetDays + L10OffsetDays + L11OffsetDays + L12OffsetDays + L13OffsetDays))

            End If
checkgo14:


            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14")) Then GoTo checkgo15

            L14Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14")))
            L14OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L13"))
                SubLevelQtyLst.Items.Add(CStr((L14Qty * L13Qty * L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                ' Offsets for level 14 add the L14 term to the same running total used one level
                ' up.
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays + L9OffsetDays + L10OffsetDays + L11OffsetDays + L12OffsetDays + L13OffsetDays + L14OffsetDays))

            End If
checkgo15:


            If IsDBNull(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L15")) Then GoTo checkgo16

            L15Qty = GetLevelQty(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14")), CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L15")))
            L15OffsetDays = GetOffsetDays(CStr(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L15")), CkOffsetDays)

            If Not CheckSublevelDup(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L15"), ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14"), SubLevelLst) Then
                SubLevelLst.Items.Add(ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L15") & "~" & ds.Tables("LevelMaster").Rows(countsubTop - 1).Item("L14"))
                ' With default integer overflow checking, a product of fifteen multipliers beyond
                ' the Int32 range raises OverflowException and ends the fill early, leaving the
                ' lists holding only the entries added so far.
                SubLevelQtyLst.Items.Add(CStr((L15Qty * L14Qty * L13Qty * L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty)))
                SubLevelOffsetDaysLst.Items.Add(CStr(LevelStart + L1offsetDays + L2OffsetDays + L3OffsetDays + L4OffsetDays + L5OffsetDays + L6OffsetDays + L7OffsetDays + L8OffsetDays + L9OffsetDays + L10OffsetDays + L11OffsetDays + L12OffsetDays + L13OffsetDays + L14OffsetDays + L15OffsetDays))
            End If
' checkgo16 is the jump target when L15 is DBNull; it falls straight through to the next row.
checkgo16:

        Next




    End Sub

End Class
End Namespace
