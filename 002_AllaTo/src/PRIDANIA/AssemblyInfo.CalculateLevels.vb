Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class AssemblyInfo
    ''' <summary>
    ''' Rebuilds every LevelMaster row for one assembly from the parent/child links in
    ''' AssemblyMaster. Rows whose L0 matches AssyNumber are deleted first. The children of the
    ''' assembly are then read, and each active sub-assembly child is written as a row holding it in
    ''' L1. Fourteen further passes follow. Each pass takes the rows the pass before inserted, looks
    ''' up the children of the deepest part in that row, and writes one row per active sub-assembly
    ''' child with the whole path copied from L0 onward. Nothing is returned; the result lives only
    ''' in the LevelMaster table.
    ''' </summary>
    Public Sub CalcLevels(ByVal AssyNumber As String)
        ' Each iLevelN counts the rows inserted by the pass for that depth. It is also the upper
        ' bound of the next pass's outer loop, so once one pass inserts nothing, every later loop
        ' runs zero times and no further queries are made. Each counter is set to zero just before
        ' the pass that fills it.
        Dim cnt, Cnt2, i, iLevel0, iLevel1, iLevel2, iLevel3, iLevel4, iLevel5, iLevel6 As Integer
        Dim iLevel7, iLevel8, iLevel9, iLevel10, iLevel11, iLevel12, iLevel13, iLevel14 As Integer
        Dim strcriteria As String
        Dim sortedrows() As DataRow
        ' Each LevN array collects, from index 1 upward, the AutoNumber of every row inserted at
        ' that depth, in insertion order. Index 0 is never written, because the counter is
        ' incremented before the ReDim Preserve and the store. The following pass walks the array
        ' from 1 to the counter to revisit those rows.
        Dim Lev0(), Lev1(), Lev2(), Lev3(), Lev4(), Lev5(), Lev6(), Lev7(), Lev8(), Lev9(), Lev10(), Lev11(), Lev12(), Lev13(), Lev14() As Integer
        ' The strlevN strings hold the part numbers read from a parent row's L1 to LN columns.
        ' strlev0 is only ever set to the column name used as the sort key in Select. They are
        ' declared once for the whole method and are assigned only when the matching column is not
        ' null.
        Dim strlev0, strlev1, strlev2, strlev3, strlev4, strlev5, strlev6, strlev7, strlev8, strlev9, strlev10, strlev11, strlev12, strlev13, strlev14 As String
        ' adp1, cmmd1 and ds1 handle the LevelMaster table. The same command and adapter do the
        ' first load, the deletes, every insert and every refill, so ds1 always reflects the rows
        ' stored for this assembly as of the latest refill.
        Dim adp1 As New OleDbDataAdapter
        Dim cmmd1 As OleDbCommand
        Dim ds1 As New DataSet

        ' adp2, cmmd2 and ds2 read AssemblyMaster. ds2 is cleared and refilled for each parent
        ' part looked up, so it holds the children of one parent at a time.
        Dim adp2 As New OleDbDataAdapter
        Dim cmmd2 As OleDbCommand
        Dim ds2 As New DataSet
        ' Both connections use ConnectionString3, and neither is opened here. DataAdapter Fill and
        ' Update open a closed connection for the call and close it afterwards, so every load,
        ' delete batch and insert is its own round trip.
        Dim Conn As New OleDbConnection(ConnectionString3)
        Dim Conn2 As OleDbConnection
        ' The table name passed to the constructor is replaced by the parameterised SELECT below
        ' before the command ever runs; only the connection from this call matters.
        cmmd1 = New OleDbCommand("LevelMaster", Conn)
        cmmd1.Connection = Conn
        Conn2 = New OleDbConnection(ConnectionString3)
        ' Same pattern for AssemblyMaster: the command text given here is overwritten with the
        ' child query before the first Fill.
        cmmd2 = New OleDbCommand("AssemblyMaster", Conn2)
        ' A Nothing AssyNumber becomes an empty string, so the parameter value is never null. The
        ' same variable is later reused to hold the parent part number of each lookup.
        strcriteria = If(AssyNumber, String.Empty)
        ' OleDb binds ? placeholders by position, so the names given to AddWithValue are only
        ' labels. A LIKE value with no wildcard characters compares for equality. Any % or _
        ' inside AssyNumber act as wildcards, and then the delete and every refill cover all L0
        ' values that match the pattern.
        cmmd1.CommandText = "SELECT * FROM LevelMaster WHERE L0 LIKE ? ORDER BY AutoNumber ;"
        ' The parameter keeps the value it receives here. Assigning new strings to strcriteria
        ' later does not change it, so every refill of ds1 for the rest of the method still
        ' returns only rows for the original assembly.
        cmmd1.Parameters.AddWithValue("@L0", strcriteria)
        adp1.SelectCommand = cmmd1
        ds1.Clear()

        ' Loads every existing row for this assembly. Fill also creates the LevelMaster table and
        ' its columns in ds1, which NewRow depends on later, even when no rows come back.
        adp1.Fill(ds1, "LevelMaster")
        If ds1.Tables("LevelMaster").Rows.Count > 0 Then
            ' Delete on a row loaded from the database only marks it Deleted and leaves it in
            ' Rows. Walking the collection by index from 0 to Count - 1 therefore still visits
            ' each row once. The rows leave the table after Update.
            For i = 0 To ds1.Tables("LevelMaster").Rows.Count - 1
                ds1.Tables("LevelMaster").Rows(i).Delete()
                ' DoEvents lets the form repaint and handle queued input during a long run. Any
                ' event handler it dispatches runs in the middle of this method, while ds1 and ds2
                ' are partway through a pass.
                System.Windows.Forms.Application.DoEvents()
            Next
            ' Constructing the OleDbCommandBuilder is the step that matters: it registers with
            ' adp1 and generates the DELETE, INSERT and UPDATE statements from the SELECT * text.
            ' To build the DELETE, it needs the result to carry a primary key or unique column.
            ' The variable is not read again, and the same step is repeated before each later
            ' Update.
            Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
            ' Issues one DELETE per marked row and then accepts the changes. ds1 is left with no
            ' rows but keeps its columns for the inserts that follow.
            adp1.Update(ds1, "LevelMaster")
        End If

        cmmd2.Connection = Conn2
        ' The top-level children are ordered by AutoNumber, so the first-level rows are inserted
        ' in the order their links were entered in AssemblyMaster. Only the four columns the loop
        ' tests or copies are fetched.
        cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ? ORDER BY AutoNumber ;"
        ' This is the only parameter ever added to cmmd2. Each later pass changes its value
        ' through Parameters(0) instead of adding another.
        cmmd2.Parameters.AddWithValue("@Parent", strcriteria)
        adp2.SelectCommand = cmmd2
        ds2.Clear()
        ' ds2 receives every child of the assembly, including plain parts and links that have an
        ' OutDate. The filtering is done row by row in the loop below.
        adp2.Fill(ds2, "AssemblyMaster")
        Dim dr As DataRow
        Dim dc As DataRowCollection

        ' When the assembly has no children at all, the method ends right after the delete, so
        ' LevelMaster is left with no row for it. This differs from the case further down, where
        ' children exist but none qualifies and a lone L0 row is still written.
        If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
            Exit Sub
        End If
        iLevel0 = 0
        ' First pass: each child link of the assembly is examined in AutoNumber order, and each
        ' qualifying one produces a row with its part in L1.
        For cnt = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
            ' A child produces a row only if it is flagged as an assembly and its OutDate is null.
            ' Plain parts and any link with an OutDate get no row and are never expanded. Option
            ' Strict Off lets the field object be compared to True directly, and And evaluates
            ' both tests on every row.
            If ds2.Tables("AssemblyMaster").Rows(cnt)("PartIsAnAssembly") = True _
            And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt)("OutDate")) Then
                ' Worked example: with five children of which the second and fourth qualify,
                ' iLevel0 becomes 1 and then 2. Lev0 grows to length 2 and then 3, and Lev0(1) and
                ' Lev0(2) receive the AutoNumbers of the two rows inserted.
                iLevel0 += 1
                ' ReDim Preserve grows the array by one slot per qualifying child and keeps the
                ' AutoNumbers already stored.
                ReDim Preserve Lev0(iLevel0)
                dc = ds1.Tables("LevelMaster").Rows
                ' NewRow only shapes the row to the LevelMaster columns. The row joins the table
                ' after Add and is written only after Update.
                dr = ds1.Tables("LevelMaster").NewRow()
                ' A blank or whitespace-only AssyNumber leaves L0 as DBNull; only non-blank values
                ' are copied. Every L column set in this method follows the same rule, so blank
                ' part numbers are stored as nulls rather than empty strings.
                If Len(Trim(AssyNumber)) > 0 Then
                    dr.Item("L0") = AssyNumber
                End If
                ' L1 receives the child part number. That value becomes the parent looked up by
                ' the next pass.
                If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt)("ChildPartNum"))) > 0 Then
                    dr.Item("L1") = ds2.Tables("AssemblyMaster").Rows(cnt)("ChildPartNum")
                End If
                ' Add puts the row in the Added state. It is the only pending change in ds1,
                ' because the previous refill left every other row unchanged, so the Update below
                ' sends exactly one INSERT.
                dc.Add(dr)
                Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                adp1.Update(ds1, "LevelMaster")
                adp1.SelectCommand = cmmd1
                ds1.Clear()
                ' Clearing and refilling reloads every row for the assembly, including the one
                ' just inserted, which now carries the AutoNumber the database assigned. The local
                ' row has no other way to learn that number. The refill also keeps ds1 complete
                ' for the Select lookups in later passes.
                adp1.Fill(ds1, "LevelMaster")
                ' Because the SELECT orders by AutoNumber, the last row is the one with the
                ' highest number. Storing it relies on the insert just made having received the
                ' highest number among this assembly's rows. Example: if the refill returns rows
                ' numbered 101, 102 and 103 after the insert, Lev0(iLevel0) becomes 103.
                Lev0(iLevel0) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Children existed, but none was an active sub-assembly. A single row holding only L0 is
        ' written so the assembly still appears in LevelMaster, and the method ends because there
        ' is nothing to expand.
        If iLevel0 = 0 Then
            dc = ds1.Tables("LevelMaster").Rows
            dr = ds1.Tables("LevelMaster").NewRow()
            If Len(Trim(AssyNumber)) > 0 Then
                dr.Item("L0") = AssyNumber
            End If
            dc.Add(dr)
            Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
            ' No refill follows this Update, since the AutoNumber of this row is never needed.
            adp1.Update(ds1, "LevelMaster")
            Exit Sub
        End If
        ' Second pass: each row stored in Lev0 is revisited and the children of its L1 part are
        ' fetched. Each active sub-assembly child is written as a new row with L0, L1 and L2
        ' filled.
        iLevel1 = 0
        For cnt = 1 To iLevel0
            strlev0 = "AutoNumber"
            ' Finds the parent row in ds1 by its AutoNumber. This works because every refill
            ' brings back all rows stored for the assembly, so rows inserted earlier, including
            ' those from earlier passes, are still present. The second argument sorts the matches
            ' by AutoNumber, and only the first match is used.
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev0(cnt) & "'", strlev0)
            ' The part number is read back from the stored row instead of being carried over from
            ' the previous pass. The CheckNull test keeps a DBNull value out of the String
            ' variable.
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            ' The L1 part number becomes the parent filter for the child query. The LevelMaster
            ' command keeps its own parameter value, so this does not change which rows ds1
            ' refills with.
            strcriteria = If(strlev1, String.Empty)
            cmmd2.Connection = Conn2
            ' Unlike the top-level query, this one has no ORDER BY. From this depth on, children
            ' are processed in whatever order the provider returns them.
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ' Clearing first matters: without it, Fill would append this parent's children to
            ' those of the previous parent, and the loop would write rows under the wrong parent.
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            ' A part with no child links gets no new rows. The GoTo jumps to the label at the end
            ' of this iteration, and the next stored row is processed.
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkip
            End If
            ' Each child link of the current parent is tested with the same assembly and OutDate
            ' rule as the top level.
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    ' Worked example: say Lev0 holds 103 and 104, the part in row 103 has two
                    ' active sub-assembly children, and the part in row 104 has none. iLevel1 ends
                    ' at 2, and Lev1(1) and Lev1(2) hold the AutoNumbers of two rows that share
                    ' the L0 and L1 of row 103.
                    iLevel1 += 1
                    ReDim Preserve Lev1(iLevel1)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    ' L0 and L1 are copied so the new row holds the full path from the root
                    ' assembly down to the new child, not just the parent and child pair.
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    ' The child goes one column deeper than its parent: a parent found in L1
                    ' places its children in L2.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L2") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    ' As at the top level, the builder and Update send one INSERT, and the refill
                    ' that follows makes the new AutoNumber readable.
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    ' Lev1 fills in the order children are found across all parents, so the next
                    ' pass visits the new rows parent by parent in that order.
                    Lev1(iLevel1) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                ' DoEvents runs once per child link, whether or not the link qualified.
                System.Windows.Forms.Application.DoEvents()
            Next
' Target of the skip above. Reaching it simply moves on to the next stored row of the previous
' depth.
LevelCalcSkip:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Third pass, consuming Lev1. Example trace for a chain A, B, D, F of active
        ' sub-assemblies: the first pass wrote (A, B), the second wrote (A, B, D), and this pass
        ' looks up the children of D and writes (A, B, D, F).
        iLevel2 = 0
        For cnt = 1 To iLevel1
            strlev0 = "AutoNumber"
            ' The parent row now carries L1 and L2. Both are read back so the new row can repeat
            ' the path.
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev1(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            ' The deepest column read, L2, is the part whose children are fetched; the shallower
            ' columns are only copied.
            strcriteria = If(strlev2, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipD
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel2 += 1
                    ReDim Preserve Lev2(iLevel2)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    ' Each copied column passes the same non-blank test as L0. A blank part
                    ' anywhere on the path is therefore stored as null in that column of every
                    ' descendant row.
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    ' Children of an L2 part land in L3.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L3") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev2(iLevel2) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipD:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Fourth pass, consuming Lev2. The L1 to L3 path is read from each stored row, the
        ' children of the L3 part are queried, and each active sub-assembly child is written to
        ' L4.
        iLevel3 = 0
        For cnt = 1 To iLevel2
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev2(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            ' The parent filter is always the deepest column of the stored row, here L3.
            strcriteria = If(strlev3, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipE
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel3 += 1
                    ReDim Preserve Lev3(iLevel3)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    ' Children land in L4, one column deeper than the parent read above.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L4") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev3(iLevel3) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipE:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Fifth pass, consuming Lev3. Passes run strictly one after another, so every row at one
        ' depth is inserted before any row at the next depth.
        iLevel4 = 0
        For cnt = 1 To iLevel3
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev3(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            ' The L4 part of each stored row is the parent looked up at this depth.
            strcriteria = If(strlev4, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipF
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel4 += 1
                    ReDim Preserve Lev4(iLevel4)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    ' New children go to L5.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L5") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev4(iLevel4) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipF:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Sixth pass, consuming Lev4: reads L1 to L5, queries the children of L5 and writes L6.
        iLevel5 = 0
        For cnt = 1 To iLevel4
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev4(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            ' L5 becomes the parent filter. Each stored row triggers one AssemblyMaster query, so
            ' the number of queries in a pass equals the previous pass's counter.
            strcriteria = If(strlev5, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipG
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel5 += 1
                    ReDim Preserve Lev5(iLevel5)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    ' New children go to L6, with the path columns L0 to L5 copied above.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L6") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev5(iLevel5) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipG:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Seventh pass, consuming Lev5. It writes rows whose child lands in L7.
        iLevel6 = 0
        For cnt = 1 To iLevel5
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev5(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            ' L6 is the part whose children are looked up here.
            strcriteria = If(strlev6, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipH
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel6 += 1
                    ReDim Preserve Lev6(iLevel6)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    ' New children go to L7.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L7") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev6(iLevel6) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipH:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Eighth pass, consuming Lev6. It writes rows whose child lands in L8.
        iLevel7 = 0
        For cnt = 1 To iLevel6
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev6(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            ' The parent filter at this depth is L7.
            strcriteria = If(strlev7, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipI
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel7 += 1
                    ReDim Preserve Lev7(iLevel7)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    ' New children go to L8. Each row written here carries up to nine part
                    ' numbers, L0 through L8.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L8") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev7(iLevel7) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipI:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Ninth pass, consuming Lev7. It writes children into L9.
        iLevel8 = 0
        For cnt = 1 To iLevel7
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev7(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            If Not CheckNull(sortedrows(0)("L8")) Then
                strlev8 = sortedrows(0)("L8")
            End If
            ' The parent filter at this depth is L8.
            strcriteria = If(strlev8, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipJ
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel8 += 1
                    ReDim Preserve Lev8(iLevel8)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    If Len(Trim(strlev8)) > 0 Then
                        dr.Item("L8") = strlev8
                    End If
                    ' New children go to L9.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L9") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev8(iLevel8) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipJ:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Tenth pass, consuming Lev8. It writes children into L10.
        iLevel9 = 0
        For cnt = 1 To iLevel8
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev8(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            If Not CheckNull(sortedrows(0)("L8")) Then
                strlev8 = sortedrows(0)("L8")
            End If
            If Not CheckNull(sortedrows(0)("L9")) Then
                strlev9 = sortedrows(0)("L9")
            End If
            ' The parent filter at this depth is L9.
            strcriteria = If(strlev9, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipK
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel9 += 1
                    ReDim Preserve Lev9(iLevel9)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    If Len(Trim(strlev8)) > 0 Then
                        dr.Item("L8") = strlev8
                    End If
                    If Len(Trim(strlev9)) > 0 Then
                        dr.Item("L9") = strlev9
                    End If
                    ' New children go to L10.
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        dr.Item("L10") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev9(iLevel9) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipK:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Eleventh pass, consuming Lev9. It writes children into L11.
        iLevel10 = 0
        For cnt = 1 To iLevel9
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev9(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            If Not CheckNull(sortedrows(0)("L8")) Then
                strlev8 = sortedrows(0)("L8")
            End If
            If Not CheckNull(sortedrows(0)("L9")) Then
                strlev9 = sortedrows(0)("L9")
            End If
            If Not CheckNull(sortedrows(0)("L10")) Then
                strlev10 = sortedrows(0)("L10")
            End If
            ' The parent filter at this depth is L10.
            strcriteria = If(strlev10, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipL
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel10 += 1
                    ReDim Preserve Lev10(iLevel10)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    If Len(Trim(strlev8)) > 0 Then
                        dr.Item("L8") = strlev8
                    End If
                    If Len(Trim(strlev9)) > 0 Then
                        dr.Item("L9") = strlev9
                    End If
                    If Len(Trim(strlev10)) > 0 Then
                        dr.Item("L10") = strlev10
                    End If
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        ' New children go to L11.
                        dr.Item("L11") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev10(iLevel10) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipL:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Twelfth pass, consuming Lev10. It writes children into L12.
        iLevel11 = 0
        For cnt = 1 To iLevel10
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev10(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            If Not CheckNull(sortedrows(0)("L8")) Then
                strlev8 = sortedrows(0)("L8")
            End If
            If Not CheckNull(sortedrows(0)("L9")) Then
                strlev9 = sortedrows(0)("L9")
            End If
            If Not CheckNull(sortedrows(0)("L10")) Then
                strlev10 = sortedrows(0)("L10")
            End If
            If Not CheckNull(sortedrows(0)("L11")) Then
                strlev11 = sortedrows(0)("L11")
            End If
            ' The parent filter at this depth is L11.
            strcriteria = If(strlev11, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipM
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel11 += 1
                    ReDim Preserve Lev11(iLevel11)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    If Len(Trim(strlev8)) > 0 Then
                        dr.Item("L8") = strlev8
                    End If
                    If Len(Trim(strlev9)) > 0 Then
                        dr.Item("L9") = strlev9
                    End If
                    If Len(Trim(strlev10)) > 0 Then
                        dr.Item("L10") = strlev10
                    End If
                    If Len(Trim(strlev11)) > 0 Then
                        dr.Item("L11") = strlev11
                    End If
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        ' New children go to L12.
                        dr.Item("L12") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev11(iLevel11) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipM:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Thirteenth pass, consuming Lev11. It writes children into L13.
        iLevel12 = 0
        For cnt = 1 To iLevel11
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev11(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            If Not CheckNull(sortedrows(0)("L8")) Then
                strlev8 = sortedrows(0)("L8")
            End If
            If Not CheckNull(sortedrows(0)("L9")) Then
                strlev9 = sortedrows(0)("L9")
            End If
            If Not CheckNull(sortedrows(0)("L10")) Then
                strlev10 = sortedrows(0)("L10")
            End If
            If Not CheckNull(sortedrows(0)("L11")) Then
                strlev11 = sortedrows(0)("L11")
            End If
            If Not CheckNull(sortedrows(0)("L12")) Then
                strlev12 = sortedrows(0)("L12")
            End If
            ' The parent filter at this depth is L12.
            strcriteria = If(strlev12, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipN
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel12 += 1
                    ReDim Preserve Lev12(iLevel12)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    If Len(Trim(strlev8)) > 0 Then
                        dr.Item("L8") = strlev8
                    End If
                    If Len(Trim(strlev9)) > 0 Then
                        dr.Item("L9") = strlev9
                    End If
                    If Len(Trim(strlev10)) > 0 Then
                        dr.Item("L10") = strlev10
                    End If
                    If Len(Trim(strlev11)) > 0 Then
                        dr.Item("L11") = strlev11
                    End If
                    If Len(Trim(strlev12)) > 0 Then
                        dr.Item("L12") = strlev12
                    End If
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        ' New children go to L13.
                        dr.Item("L13") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev12(iLevel12) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipN:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Fourteenth pass, consuming Lev12. It writes children into L14.
        iLevel13 = 0
        For cnt = 1 To iLevel12
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev12(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            If Not CheckNull(sortedrows(0)("L8")) Then
                strlev8 = sortedrows(0)("L8")
            End If
            If Not CheckNull(sortedrows(0)("L9")) Then
                strlev9 = sortedrows(0)("L9")
            End If
            If Not CheckNull(sortedrows(0)("L10")) Then
                strlev10 = sortedrows(0)("L10")
            End If
            If Not CheckNull(sortedrows(0)("L11")) Then
                strlev11 = sortedrows(0)("L11")
            End If
            If Not CheckNull(sortedrows(0)("L12")) Then
                strlev12 = sortedrows(0)("L12")
            End If
            If Not CheckNull(sortedrows(0)("L13")) Then
                strlev13 = sortedrows(0)("L13")
            End If
            ' The parent filter at this depth is L13.
            strcriteria = If(strlev13, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipO
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel13 += 1
                    ReDim Preserve Lev13(iLevel13)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    If Len(Trim(strlev8)) > 0 Then
                        dr.Item("L8") = strlev8
                    End If
                    If Len(Trim(strlev9)) > 0 Then
                        dr.Item("L9") = strlev9
                    End If
                    If Len(Trim(strlev10)) > 0 Then
                        dr.Item("L10") = strlev10
                    End If
                    If Len(Trim(strlev11)) > 0 Then
                        dr.Item("L11") = strlev11
                    End If
                    If Len(Trim(strlev12)) > 0 Then
                        dr.Item("L12") = strlev12
                    End If
                    If Len(Trim(strlev13)) > 0 Then
                        dr.Item("L13") = strlev13
                    End If
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        ' New children go to L14.
                        dr.Item("L14") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev13(iLevel13) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
LevelCalcSkipO:
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Last pass, consuming Lev13 and writing children into L15. The fixed number of passes
        ' bounds the walk: even if the links in AssemblyMaster lead back to a part already on the
        ' path, the method still ends after this pass.
        iLevel14 = 0
        For cnt = 1 To iLevel13
            strlev0 = "AutoNumber"
            sortedrows = ds1.Tables("LevelMaster").Select("AutoNumber" & " = '" & Lev13(cnt) & "'", strlev0)
            If Not CheckNull(sortedrows(0)("L1")) Then
                strlev1 = sortedrows(0)("L1")
            End If
            If Not CheckNull(sortedrows(0)("L2")) Then
                strlev2 = sortedrows(0)("L2")
            End If
            If Not CheckNull(sortedrows(0)("L3")) Then
                strlev3 = sortedrows(0)("L3")
            End If
            If Not CheckNull(sortedrows(0)("L4")) Then
                strlev4 = sortedrows(0)("L4")
            End If
            If Not CheckNull(sortedrows(0)("L5")) Then
                strlev5 = sortedrows(0)("L5")
            End If
            If Not CheckNull(sortedrows(0)("L6")) Then
                strlev6 = sortedrows(0)("L6")
            End If
            If Not CheckNull(sortedrows(0)("L7")) Then
                strlev7 = sortedrows(0)("L7")
            End If
            If Not CheckNull(sortedrows(0)("L8")) Then
                strlev8 = sortedrows(0)("L8")
            End If
            If Not CheckNull(sortedrows(0)("L9")) Then
                strlev9 = sortedrows(0)("L9")
            End If
            If Not CheckNull(sortedrows(0)("L10")) Then
                strlev10 = sortedrows(0)("L10")
            End If
            If Not CheckNull(sortedrows(0)("L11")) Then
                strlev11 = sortedrows(0)("L11")
            End If
            If Not CheckNull(sortedrows(0)("L12")) Then
                strlev12 = sortedrows(0)("L12")
            End If
            If Not CheckNull(sortedrows(0)("L13")) Then
                strlev13 = sortedrows(0)("L13")
            End If
            If Not CheckNull(sortedrows(0)("L14")) Then
                strlev14 = sortedrows(0)("L14")
            End If
            ' The parent filter is L14, the deepest column any pass reads.
            strcriteria = If(strlev14, String.Empty)
            cmmd2.Connection = Conn2
            cmmd2.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum ,PartIsAnAssembly , OutDate FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?;"
            cmmd2.Parameters(0).Value = strcriteria
            adp2.SelectCommand = cmmd2
            ds2.Clear()
            adp2.Fill(ds2, "AssemblyMaster")
            If ds2.Tables("AssemblyMaster").Rows.Count < 1 Then
                GoTo LevelCalcSkipP
            End If
            For cnt2 = 0 To ds2.Tables("AssemblyMaster").Rows.Count - 1
                If ds2.Tables("AssemblyMaster").Rows(cnt2)("PartIsAnAssembly") = True _
                And IsDBNull(ds2.Tables("AssemblyMaster").Rows(cnt2)("OutDate")) Then
                    iLevel14 += 1
                    ReDim Preserve Lev14(iLevel14)
                    dc = ds1.Tables("LevelMaster").Rows
                    dr = ds1.Tables("LevelMaster").NewRow()
                    If Len(Trim(AssyNumber)) > 0 Then
                        dr.Item("L0") = AssyNumber
                    End If
                    If Len(Trim(strlev1)) > 0 Then
                        dr.Item("L1") = strlev1
                    End If
                    If Len(Trim(strlev2)) > 0 Then
                        dr.Item("L2") = strlev2
                    End If
                    If Len(Trim(strlev3)) > 0 Then
                        dr.Item("L3") = strlev3
                    End If
                    If Len(Trim(strlev4)) > 0 Then
                        dr.Item("L4") = strlev4
                    End If
                    If Len(Trim(strlev5)) > 0 Then
                        dr.Item("L5") = strlev5
                    End If
                    If Len(Trim(strlev6)) > 0 Then
                        dr.Item("L6") = strlev6
                    End If
                    If Len(Trim(strlev7)) > 0 Then
                        dr.Item("L7") = strlev7
                    End If
                    If Len(Trim(strlev8)) > 0 Then
                        dr.Item("L8") = strlev8
                    End If
                    If Len(Trim(strlev9)) > 0 Then
                        dr.Item("L9") = strlev9
                    End If
                    If Len(Trim(strlev10)) > 0 Then
                        dr.Item("L10") = strlev10
                    End If
                    If Len(Trim(strlev11)) > 0 Then
                        dr.Item("L11") = strlev11
                    End If
                    If Len(Trim(strlev12)) > 0 Then
                        dr.Item("L12") = strlev12
                    End If
                    If Len(Trim(strlev13)) > 0 Then
                        dr.Item("L13") = strlev13
                    End If
                    If Len(Trim(strlev14)) > 0 Then
                        dr.Item("L14") = strlev14
                    End If
                    If Len(Trim(ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum"))) > 0 Then
                        ' New children go to L15. These are the deepest parts written, and the
                        ' method ends without looking up their own children.
                        dr.Item("L15") = ds2.Tables("AssemblyMaster").Rows(cnt2)("ChildPartNum")
                    End If
                    dc.Add(dr)
                    Dim cb1 As OleDbCommandBuilder = New OleDbCommandBuilder(adp1)
                    adp1.Update(ds1, "LevelMaster")
                    adp1.SelectCommand = cmmd1
                    ds1.Clear()
                    adp1.Fill(ds1, "LevelMaster")
                    Lev14(iLevel14) = ds1.Tables("LevelMaster").Rows(ds1.Tables("LevelMaster").Rows.Count - 1)("AutoNumber")
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
' After the last stored row of the previous depth is processed, the method returns. Every
' LevelMaster change was already sent by the Updates, so nothing further is saved at exit.
LevelCalcSkipP:
            System.Windows.Forms.Application.DoEvents()
        Next

    End Sub

End Class
End Namespace
