Imports VB = Microsoft.VisualBasic

Namespace PRIDANIA
Partial Public Class WorkOrderInfo

    ''' <summary>
    ''' Replaces OldNum with NewNum in ChildPartNum on every matching WorkOrderShortParts row,
    ''' working on the database behind GlobalS.ConnectionString3. The steps are to fill a DataSet,
    ''' edit the rows in memory, and then write them back through a generated UPDATE. WhatNum is
    ''' accepted but not read here.
    ''' </summary>
    Public Sub ChangeWorkOrderShortPartsChildPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

        ' ** The WorkOrderShortParts Table

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderShortParts", Connection)
        Dim SearchFor As String = ""
        SearchFor = OldNum
        CMD.Connection = Connection
        ' AutoNumber is fetched next to the edited column so that the command builder created
        ' below has a column it can use in the WHERE clause of each generated UPDATE. LIKE with a
        ' positional parameter matches OldNum exactly unless the value itself contains LIKE
        ' wildcards, in which case more rows are renamed.
        CMD.CommandText = "SELECT AutoNumber, ChildPartNum " & _
                            "   FROM WorkOrderShortParts WHERE ChildPartNum  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        ' The adapter opens the closed connection for the fill and closes it afterwards, so no
        ' explicit Open or Close is needed anywhere in this class.
        DA_Tmp.Fill(DS_Tmp, "WorkOrderShortParts")
        ' When nothing matches, the method returns before any edit or update, so the database is
        ' not touched.
        If DS_Tmp.Tables("WorkOrderShortParts").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim J As Integer = 0
        ' J runs from 1 to the row count, and the rows are read as J - 1 because DataTable rows
        ' are zero-based. For example, two matches are edited as Rows(0) and Rows(1).
        For J = 1 To DS_Tmp.Tables("WorkOrderShortParts").Rows.Count
            DS_Tmp.Tables("WorkOrderShortParts").Rows(J - 1).BeginEdit()
            DS_Tmp.Tables("WorkOrderShortParts").Rows(J - 1)("ChildPartNum") = NewNum
            DS_Tmp.Tables("WorkOrderShortParts").Rows(J - 1).EndEdit()
        Next

        ' The builder has to be created before Update, even though the variable is never read.
        ' Creating it attaches UPDATE, INSERT and DELETE commands to DA_Tmp. Without it, Update
        ' would fail because the edited rows have no UpdateCommand.
        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        ' Only rows changed between BeginEdit and EndEdit are sent back. Each row produces one
        ' UPDATE keyed by the values originally read.
        DA_Tmp.Update(DS_Tmp, "WorkOrderShortParts")

    End Sub

    ''' <summary>
    ''' Uses the same fill, edit and update sequence as the ChildPartNum version, but renames the
    ''' AssemblyNumber column of WorkOrderShortParts from OldNum to NewNum. WhatNum is not read
    ''' here.
    ''' </summary>
    Public Sub ChangeWorkOrderShortPartsAssyNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

        ' ** The WorkOrderShortParts Table

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderShortParts", Connection)
        Dim SearchFor As String = ""
        SearchFor = OldNum
        CMD.Connection = Connection
        CMD.CommandText = "SELECT AutoNumber, AssemblyNumber " & _
                            "   FROM WorkOrderShortParts WHERE AssemblyNumber  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderShortParts")
        If DS_Tmp.Tables("WorkOrderShortParts").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim J As Integer = 0
        For J = 1 To DS_Tmp.Tables("WorkOrderShortParts").Rows.Count
            DS_Tmp.Tables("WorkOrderShortParts").Rows(J - 1).BeginEdit()
            DS_Tmp.Tables("WorkOrderShortParts").Rows(J - 1)("AssemblyNumber") = NewNum
            DS_Tmp.Tables("WorkOrderShortParts").Rows(J - 1).EndEdit()
        Next

        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        DA_Tmp.Update(DS_Tmp, "WorkOrderShortParts")

    End Sub

    ''' <summary>
    ''' Renames ChildPartNum in the WipUsed table. This table is reached through
    ''' GlobalS.ConnectionString2, not ConnectionString3, so it lives behind a different connection
    ''' from WorkOrderShortParts.
    ''' </summary>
    Public Sub ChangeWipUsedChildPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

        ' ** The WipUsed  table

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString2)
        Dim CMD As New OleDb.OleDbCommand("WipUsed", Connection)
        Dim SearchFor As String = ""
        SearchFor = OldNum
        CMD.Connection = Connection
        CMD.CommandText = "SELECT AutoNumber, ChildPartNum " & _
                            "   FROM WipUsed WHERE ChildPartNum  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WipUsed")
        If DS_Tmp.Tables("WipUsed").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim J As Integer = 0
        For J = 1 To DS_Tmp.Tables("WipUsed").Rows.Count
            DS_Tmp.Tables("WipUsed").Rows(J - 1).BeginEdit()
            DS_Tmp.Tables("WipUsed").Rows(J - 1)("ChildPartNum") = NewNum
            DS_Tmp.Tables("WipUsed").Rows(J - 1).EndEdit()
        Next

        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        DA_Tmp.Update(DS_Tmp, "WipUsed")

    End Sub

    ''' <summary>
    ''' Renames ChildPartNum in WorkOrderParts, again through ConnectionString2. This is the same
    ''' connection FillSearchInfo uses for its part-number searches.
    ''' </summary>
    Public Sub ChangeWorkChildPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

        ' ** The WorkOrderParts Table

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString2)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderParts", Connection)
        Dim SearchFor As String = ""
        SearchFor = OldNum
        CMD.Connection = Connection
        CMD.CommandText = "SELECT AutoNumber, ChildPartNum " & _
                            "   FROM WorkOrderParts WHERE ChildPartNum  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderParts")
        If DS_Tmp.Tables("WorkOrderParts").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim J As Integer = 0
        For J = 1 To DS_Tmp.Tables("WorkOrderParts").Rows.Count
            DS_Tmp.Tables("WorkOrderParts").Rows(J - 1).BeginEdit()
            DS_Tmp.Tables("WorkOrderParts").Rows(J - 1)("ChildPartNum") = NewNum
            DS_Tmp.Tables("WorkOrderParts").Rows(J - 1).EndEdit()
        Next

        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        DA_Tmp.Update(DS_Tmp, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Renames AssemblyNum in WorkOrderItems and can also overwrite AssemblyName and RevNum on the
    ''' same rows in a single pass.
    ''' </summary>
    Public Sub ChangeWorkItemsAssemblyNum(ByVal OldNum As String, ByVal NewNum As String, _
                                            ByVal AssyName As String, ByVal RevNum As String)

        ' ** The WorkOrderItems Table

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        Dim SearchFor As String = ""
        SearchFor = OldNum
        CMD.Connection = Connection
        ' AssemblyName and RevNum are selected so that the rows can carry new values for them. The
        ' generated UPDATE covers only the columns in this SELECT.
        CMD.CommandText = "SELECT AutoNumber, AssemblyNum , AssemblyName , RevNum " & _
                            " FROM WorkOrderItems WHERE AssemblyNum  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")
        If DS_Tmp.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim J As Integer = 0
        For J = 1 To DS_Tmp.Tables("WorkOrderItems").Rows.Count
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1).BeginEdit()
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1)("AssemblyNum") = NewNum
            ' A blank or whitespace-only AssyName leaves the stored name unchanged, and VB.Trim
            ' and VB.Len treat Nothing as blank. For example, passing "  " keeps the existing name
            ' while AssemblyNum is still changed.
            If VB.Len(VB.Trim(AssyName)) > 0 Then
                DS_Tmp.Tables("WorkOrderItems").Rows(J - 1)("AssemblyName") = AssyName
            End If
            ' RevNum follows the same rule: it is written only when it is non-blank after
            ' trimming.
            If VB.Len(VB.Trim(RevNum)) > 0 Then
                DS_Tmp.Tables("WorkOrderItems").Rows(J - 1)("RevNum") = RevNum
            End If
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1).EndEdit()
        Next

        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        DA_Tmp.Update(DS_Tmp, "WorkOrderItems")

    End Sub

    ''' <summary>
    ''' Edits WorkOrderItems according to WhatNum. "StockNum" looks up rows by AssemblyNum and
    ''' renames them. "PartDescription" looks up rows by AssemblyName and rewrites that name.
    ''' </summary>
    Public Sub ChangeWorkItemsInfo(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

        ' ** The WorkOrderItems Table

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        Dim SearchFor As String = ""
        SearchFor = OldNum
        CMD.Connection = Connection
        ' WhatNum picks which column the LIKE filter applies to. Both queries return the same
        ' columns, so the command builder produces the same UPDATE shape either way.
        If WhatNum = "StockNum" Then
            CMD.CommandText = "SELECT AutoNumber, AssemblyNum , AssemblyName , RevNum " & _
                             " FROM WorkOrderItems WHERE AssemblyNum  LIKE ?"
        End If
        If WhatNum = "PartDescription" Then
            CMD.CommandText = "SELECT AutoNumber, AssemblyNum , AssemblyName , RevNum " & _
                             " FROM WorkOrderItems WHERE AssemblyName  LIKE ?"
        End If
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")
        If DS_Tmp.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim J As Integer = 0
        For J = 1 To DS_Tmp.Tables("WorkOrderItems").Rows.Count
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1).BeginEdit()
            ' Each row gets the same branch that chose the query, so the column that was matched
            ' is the column that is overwritten.
            If WhatNum = "StockNum" Then
                DS_Tmp.Tables("WorkOrderItems").Rows(J - 1)("AssemblyNum") = NewNum
            End If
            If WhatNum = "PartDescription" Then
                ' A blank new description is skipped. Rows are still fetched, but they stay
                ' unmodified and Update sends nothing for them.
                If VB.Len(VB.Trim(NewNum)) > 0 Then
                    DS_Tmp.Tables("WorkOrderItems").Rows(J - 1)("AssemblyName") = NewNum
                End If
            End If
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1).EndEdit()
        Next

        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        DA_Tmp.Update(DS_Tmp, "WorkOrderItems")

    End Sub

    ''' <summary>
    ''' Renames AssemblyNumber in WorkOrderParts through ConnectionString2. It is the parts-table
    ''' counterpart of ChangeWorkOrderShortPartsAssyNum.
    ''' </summary>
    Public Sub ChangeWorkAssyNum(ByVal OldNum As String, ByVal NewNum As String)

        ' ** The WorkOrderParts Table

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString2)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderParts", Connection)
        Dim SearchFor As String = ""
        SearchFor = OldNum
        CMD.Connection = Connection
        CMD.CommandText = "SELECT AutoNumber, AssemblyNumber " & _
                            "   FROM WorkOrderParts WHERE AssemblyNumber  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderParts")
        If DS_Tmp.Tables("WorkOrderParts").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim J As Integer = 0
        For J = 1 To DS_Tmp.Tables("WorkOrderParts").Rows.Count
            DS_Tmp.Tables("WorkOrderParts").Rows(J - 1).BeginEdit()
            DS_Tmp.Tables("WorkOrderParts").Rows(J - 1)("AssemblyNumber") = NewNum
            DS_Tmp.Tables("WorkOrderParts").Rows(J - 1).EndEdit()
        Next

        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        DA_Tmp.Update(DS_Tmp, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Returns every column of the WorkOrder rows whose WorkOrderNum matches WoNum, in a table
    ''' named "WorkOrder". An empty table is returned when nothing matches.
    ''' </summary>
    Public Function GetInfo(ByVal WoNum As String) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrder", Connection)
        Dim SearchFor As String = ""
        SearchFor = WoNum
        CMD.Connection = Connection
        CMD.CommandText = "Select *  FROM WorkOrder WHERE WorkOrderNum  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrder")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Looks up a work order and returns its WarehouseNum as a string. It returns "" both when no
    ''' work order matches and when the field is null.
    ''' </summary>
    Public Function GetWorkOrderWarehouseNumber(ByVal WoNum As String) As String

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrder", Connection)
        Dim SearchFor As String = ""
        SearchFor = WoNum
        CMD.Connection = Connection
        CMD.CommandText = "Select *  FROM WorkOrder WHERE WorkOrderNum  LIKE ?"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrder")

        ' Only the first matching row is used. If WoNum contains wildcards and matches several
        ' orders, their order is unspecified because the query has no ORDER BY.
        If DS_Tmp.Tables("WorkOrder").Rows.Count > 0 Then
            If GlobalS.CheckNull(DS_Tmp.Tables("WorkOrder").Rows(0)("WarehouseNum")) = False Then
                ' The field value is converted to String on return. For example, a stored
                ' WarehouseNum of 3 comes back as "3".
                Return DS_Tmp.Tables("WorkOrder").Rows(0)("WarehouseNum")
            Else
                Return ""
            End If
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Loads the whole WorkOrder table sorted by WorkOrderNum, without parameters or filtering.
    ''' </summary>
    Public Function GetALLWorkOrderInfo() As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrder", Connection)

        CMD.Connection = Connection
        CMD.CommandText = "Select *  FROM WorkOrder ORDER BY WorkOrderNum "
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrder")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Runs a search whose table, column and result shape are chosen by the caption in Item. Work
    ''' order captions query WorkOrder, assembly and work station captions query WorkOrderItems, and
    ''' part captions query WorkOrderParts.
    ''' </summary>
    Public Function FillSearchInfo(ByVal KeySearch As String, ByVal Item As String, ByVal OnlyOpen As CheckBox) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrder", Connection)

        'For the WorkOrderItems
        Dim DA_Tmp1 As New OleDb.OleDbDataAdapter()
        Dim DS_Tmp1 As New DataSet()
        Dim Connection1 As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD1 As New OleDb.OleDbCommand("WorkOrderItems", Connection1)

        'For the WorkOrderParts
        Dim DA_Tmp11 As New OleDb.OleDbDataAdapter()
        Dim DS_Tmp11 As New DataSet()
        Dim Connection11 As New OleDb.OleDbConnection(GlobalS.ConnectionString2)
        Dim CMD11 As New OleDb.OleDbCommand("WorkOrderParts", Connection11)

        CMD.Connection = Connection
        CMD1.Connection = Connection1
        CMD11.Connection = Connection11
        ' KeySearch is spliced into the SQL text as it stands, so the caller must pass a complete
        ' SQL literal, such as a quoted pattern with its wildcards. Nothing here adds quotes or
        ' escapes characters.
        Select Case Item
            Case "WorkOrder #"
                ' When OnlyOpen is ticked, work orders with WOClosed = True are excluded.
                If OnlyOpen.Checked Then
                    CMD.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum  LIKE " & KeySearch & " AND WOClosed  = False  ORDER BY WorkOrderNum ;"
                Else
                    CMD.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum  LIKE " & KeySearch & " ORDER BY WorkOrderNum ;"
                End If
                ' The two WorkOrder cases only set CMD.CommandText and leave the Select. The fill
                ' and return at the end of the method run just for them.
                Exit Select
            Case "W.O. Name"
                If OnlyOpen.Checked Then
                    CMD.CommandText = "SELECT  * FROM WorkOrder WHERE WorkOrderName LIKE " & KeySearch & " AND WOClosed = False ORDER BY WorkOrderNum ;"
                Else
                    CMD.CommandText = "SELECT  * FROM WorkOrder WHERE WorkOrderName LIKE " & KeySearch & " ORDER BY WorkOrderNum ;"
                End If
                Exit Select
            ' The WorkOrderItems cases fill and return inside their own branch. The plain captions
            ' hand the rows to GlobalS.SelectDistinct keyed on one column, while the "/WoNum"
            ' captions return every matching row.
            Case "Assembly #"
                ' For items, "open" means ItemClosed = False, a separate flag from WOClosed on the
                ' work order.
                If OnlyOpen.Checked Then
                    CMD1.CommandText = "SELECT  *  FROM WorkOrderItems WHERE AssemblyNum LIKE " & KeySearch & " AND ItemClosed = False ORDER BY AssemblyNum ;"
                Else
                    CMD1.CommandText = "SELECT  *  FROM WorkOrderItems WHERE AssemblyNum LIKE " & KeySearch & " ORDER BY AssemblyNum ;"
                End If
                DA_Tmp1.SelectCommand = CMD1
                DS_Tmp1.Clear()
                DA_Tmp1.Fill(DS_Tmp1, "WorkOrderItems")
                Return GlobalS.SelectDistinct(DS_Tmp1.Tables("WorkOrderItems"), "WorkOrderItems", New String() {"AssemblyNum"})
            Case "Assembly #/WoNum"
                If OnlyOpen.Checked Then
                    ' Uses the same filter as "Assembly #" but sorts by WorkOrderNum. The full
                    ' rows are returned, so one assembly appears once for each work order that
                    ' uses it.
                    CMD1.CommandText = "SELECT *  FROM WorkOrderItems WHERE AssemblyNum LIKE " & KeySearch & " AND ItemClosed = False ORDER BY WorkOrderNum ;"
                Else
                    CMD1.CommandText = "SELECT *  FROM WorkOrderItems WHERE AssemblyNum LIKE " & KeySearch & " ORDER BY WorkOrderNum ;"
                End If
                DA_Tmp1.SelectCommand = CMD1
                DS_Tmp1.Clear()
                DA_Tmp1.Fill(DS_Tmp1, "WorkOrderItems")
                Return DS_Tmp1
            Case "Part Number"
                ' The part searches ignore OnlyOpen because WorkOrderParts is filtered on
                ' ChildPartNum alone.
                CMD11.CommandText = "SELECT  * FROM WorkOrderParts WHERE ChildPartNum LIKE " & KeySearch & " ORDER BY ChildPartNum ;"
                DA_Tmp11.SelectCommand = CMD11
                DS_Tmp11.Clear()
                DA_Tmp11.Fill(DS_Tmp11, "WorkOrderParts")
                ' The parts table is passed to SelectDistinct with ChildPartNum, the column it is
                ' sorted on.
                Return GlobalS.SelectDistinct(DS_Tmp11.Tables("WorkOrderParts"), "WorkOrderParts", New String() {"ChildPartNum"})
            Case "Part Number/WoNum"
                CMD11.CommandText = "SELECT  *  FROM WorkOrderParts WHERE ChildPartNum LIKE " & KeySearch & " ORDER BY ChildPartNum ;"
                DA_Tmp11.SelectCommand = CMD11
                DS_Tmp11.Clear()
                DA_Tmp11.Fill(DS_Tmp11, "WorkOrderParts")
                Return DS_Tmp11
            ' Work station searches go to ItemWorkStation on WorkOrderItems. The plain caption is
            ' reduced through SelectDistinct on that column.
            Case "Work Station"
                If OnlyOpen.Checked Then
                    CMD1.CommandText = "SELECT  *  FROM WorkOrderItems WHERE ItemWorkStation LIKE " & KeySearch & " AND ItemClosed = False ORDER BY ItemWorkStation ;"
                Else
                    CMD1.CommandText = "SELECT  * FROM WorkOrderItems WHERE ItemWorkStation LIKE " & KeySearch & " ORDER BY ItemWorkStation ;"
                End If
                DA_Tmp1.SelectCommand = CMD1
                DS_Tmp1.Clear()
                DA_Tmp1.Fill(DS_Tmp1, "WorkOrderItems")
                Return GlobalS.SelectDistinct(DS_Tmp1.Tables("WorkOrderItems"), "WorkOrderItems", New String() {"ItemWorkStation"})
            Case "Work Station/WoNum"
                If OnlyOpen.Checked Then
                    CMD1.CommandText = "SELECT *  FROM WorkOrderItems WHERE ItemWorkStation LIKE " & KeySearch & " AND ItemClosed = False ORDER BY ItemWorkStation ;"
                Else
                    CMD1.CommandText = "SELECT *  FROM WorkOrderItems WHERE ItemWorkStation LIKE " & KeySearch & " ORDER BY ItemWorkStation ;"
                End If
                DA_Tmp1.SelectCommand = CMD1
                DS_Tmp1.Clear()
                DA_Tmp1.Fill(DS_Tmp1, "WorkOrderItems")
                Return DS_Tmp1
        End Select
        ' This point is reached only when Item matched one of the two WorkOrder captions, because
        ' every other matched case has already returned.
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrder")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Returns every item of the work orders whose number matches WorkOrderNum, sorted by
    ''' AssemblyNum.
    ''' </summary>
    Public Function GetWorkOrderItemsInfo(ByVal WorkOrderNum As String) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        Dim SearchFor As String = ""
        CMD.Connection = Connection
        SearchFor = WorkOrderNum
        CMD.CommandText = "SELECT * FROM WorkOrderItems WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNum ;"
        CMD.Parameters.AddWithValue("?", SearchFor)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Fetches the items whose ItemsIndex equals the given number. The Long is concatenated as a
    ''' numeric literal; for example, 42 becomes "ItemsIndex = 42". The index values come from
    ''' UpdateItemsIndex.
    ''' </summary>
    Public Function GetWorkOrderItemsInfo1(ByVal ItemsIndex As Long) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        CMD.Connection = Connection
        CMD.CommandText = "SELECT * FROM WorkOrderItems WHERE ItemsIndex  = " & ItemsIndex & " ORDER BY AutoNumber ;"
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Returns the SerialNumber of the first item matching both the work order and the assembly. It
    ''' returns "" when no item matches or when the serial number is null.
    ''' </summary>
    Public Function GetWorkOrderItemsSerialNumber(ByVal WorkOrderNum As String, ByVal AssyNum As String) As String

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        Dim SearchFor As String = ""
        Dim SearchFor1 As String = ""
        CMD.Connection = Connection
        SearchFor = WorkOrderNum
        SearchFor1 = AssyNum
        ' OleDb binds "?" placeholders by position, not by name. The first AddWithValue fills the
        ' WorkOrderNum test and the second fills AssemblyNum, so swapping the two calls would swap
        ' the filters.
        CMD.CommandText = "SELECT * FROM WorkOrderItems WHERE WorkOrderNum  LIKE ? AND AssemblyNum LIKE ? ORDER BY AssemblyNum ;"
        CMD.Parameters.AddWithValue("?", SearchFor)
        CMD.Parameters.AddWithValue("?", SearchFor1)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")
        If DS_Tmp.Tables("WorkOrderItems").Rows.Count = 0 Then
            Return ""
        Else
            If GlobalS.CheckNull(DS_Tmp.Tables("WorkOrderItems").Rows(0)("SerialNumber")) = False Then
                Return DS_Tmp.Tables("WorkOrderItems").Rows(0)("SerialNumber")
            Else
                Return ""
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the open items for an assembly, meaning those with ItemClosed false, sorted by
    ''' AssemblyNum.
    ''' </summary>
    Public Function GetOpenWorkOrderItems_AssemblyNum(ByVal AssemblyNum As String) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        Dim Closed As Boolean = False
        Dim SF As String = ""

        CMD.Connection = Connection
        Closed = False
        SF = AssemblyNum
        ' The Boolean Closed is concatenated into the SQL text, and VB renders it as "False". The
        ' clause therefore reads "ItemClosed = False", the same filter that is written literally
        ' in GetSingleWorkOrderItemInfo1.
        CMD.CommandText = "SELECT * FROM WorkOrderItems WHERE AssemblyNum  LIKE ? AND ItemClosed = " & Closed & " ORDER BY AssemblyNum ;"
        CMD.Parameters.AddWithValue("?", SF)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Renumbers ItemsIndex on every WorkOrderItems row as 1, 2, 3 and so on, in WorkOrderNum
    ''' order, and reports progress through PB.
    ''' </summary>
    Public Sub UpdateItemsIndex(ByRef PB As ProgressBar)

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        CMD.Connection = Connection
        ' The sort order decides which number each row receives. Rows with the same WorkOrderNum
        ' have no defined order among themselves, so their indexes may come out differently from
        ' one run to the next.
        CMD.CommandText = "SELECT * FROM WorkOrderItems  ORDER BY WorkOrderNum ;"
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")
        ' An empty table returns before the progress bar is shown or its Maximum is set.
        If DS_Tmp.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        PB.Visible = True
        ' Maximum equals the row count, so the value J assigned in the loop stays within range.
        ' For example, with 250 rows PB.Value goes from 1 to 250.
        PB.Maximum = DS_Tmp.Tables("WorkOrderItems").Rows.Count

        Dim J As Integer = 0
        For J = 1 To DS_Tmp.Tables("WorkOrderItems").Rows.Count
            PB.Value = J
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1).BeginEdit()
            ' Every row is rewritten, even one that already holds the same number, and then saved
            ' in the single Update call below. PB stays visible afterwards.
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1)("ItemsIndex") = J
            DS_Tmp.Tables("WorkOrderItems").Rows(J - 1).EndEdit()
        Next

        Dim command As New OleDb.OleDbCommandBuilder(DA_Tmp)
        DA_Tmp.Update(DS_Tmp, "WorkOrderItems")

    End Sub

    ''' <summary>
    ''' Returns the items that match both WorkOrderNum and AssyNum. The two positional parameters
    ''' are bound in that order.
    ''' </summary>
    Public Function GetSingleWorkOrderItemInfo(ByVal WorkOrderNum As String, ByVal AssyNum As String) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        Dim SearchFor As String = ""
        Dim SearchFor1 As String = ""

        CMD.Connection = Connection
        SearchFor = WorkOrderNum
        SearchFor1 = AssyNum
        CMD.CommandText = "SELECT * FROM WorkOrderItems WHERE WorkOrderNum  LIKE ? AND AssemblyNum LIKE ? ORDER BY WorkOrderNum ;"
        CMD.Parameters.AddWithValue("?", SearchFor)
        CMD.Parameters.AddWithValue("?", SearchFor1)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Returns only open items (ItemClosed FALSE) for an assembly, across all work orders, sorted
    ''' by WorkOrderNum.
    ''' </summary>
    Public Function GetSingleWorkOrderItemInfo1(ByVal AssyNum As String) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)
        Dim SearchFor1 As String = ""

        CMD.Connection = Connection
        SearchFor1 = AssyNum
        CMD.CommandText = "SELECT * FROM WorkOrderItems WHERE  AssemblyNum LIKE ? AND ItemClosed = FALSE ORDER BY WorkOrderNum ;"
        CMD.Parameters.AddWithValue("?", SearchFor1)
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")

        Return DS_Tmp

    End Function

    ''' <summary>
    ''' Searches item work stations using a caller-built SQL literal in KeySearch, as in
    ''' FillSearchInfo. The rows are then reduced through GlobalS.SelectDistinct on ItemWorkStation.
    ''' Closed items are not excluded here.
    ''' </summary>
    Public Function GetWorkOrderItemWorkStationInfo(ByVal KeySearch As String) As DataSet

        Dim DS_Tmp As New DataSet()
        Dim DA_Tmp As New OleDb.OleDbDataAdapter()
        Dim Connection As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CMD As New OleDb.OleDbCommand("WorkOrderItems", Connection)

        CMD.Connection = Connection
        CMD.CommandText = "SELECT * FROM WorkOrderItems WHERE ItemWorkStation  LIKE " & KeySearch
        DA_Tmp.SelectCommand = CMD
        DS_Tmp.Clear()
        DA_Tmp.Fill(DS_Tmp, "WorkOrderItems")

        Return GlobalS.SelectDistinct(DS_Tmp.Tables("WorkOrderItems"), "WorkOrderItems", New String() {"ItemWorkStation"})

    End Function

End Class
End Namespace
