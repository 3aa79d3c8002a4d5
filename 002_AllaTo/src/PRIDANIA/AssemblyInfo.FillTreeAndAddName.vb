' Builds a TreeView of an assembly's level hierarchy and inserts new assembly header rows, both
' through OleDb against the database named by GlobalS.ConnectionString3. FillAssemblyTree reads
' the LevelMaster rows whose L0 matches the given number, sorted across all sixteen level columns,
' and turns each run of shared prefixes into one chain of nodes. AddAssemblyName loads the
' matching AssemblyName rows to get a table shaped like the database table, appends one new row
' with default values for the bookkeeping columns, and has a command builder write it back. The
' two methods share no state; each builds its own connection, which its data adapter opens and
' closes around Fill and Update. Option Strict Off is relied on for the Object loop index and for
' the implicit conversion of row values to String.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class AssemblyInfo

    ''' <summary>
    ''' Clears the caller's tree, then builds it from one query: the first row's L0 becomes the
    ''' single root, and each row, in sort order, adds nodes only for the levels that differ from
    ''' the previous row. strL1 through strL15 hold the current row, strL1Temp through strL15Temp
    ''' hold the previous row, and n3 through n17 hold the most recent node for L1 through L15 in
    ''' turn, so a new node at one level attaches to the latest node one level up. If no rows match,
    ''' the tree is left empty.
    ''' </summary>
    Public Sub FillAssemblyTree(ByVal AssemblyNumber As String, ByRef AssyTree As System.Windows.Forms.TreeView)

        Dim myOleDbConnection As OleDbConnection
        Dim myOleDbCommand As OleDbCommand
        Dim OleDbDataAdapter = New OleDbDataAdapter
        Dim DataSet As DataSet
        DataSet = New DataSet

        myOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)
        ' The initial command text is overwritten below before the command runs.
        myOleDbCommand = New OleDbCommand("LevelMaster", myOleDbConnection)
        myOleDbCommand.Connection = myOleDbConnection

        ' Previous-row values start as a single space, the same placeholder used for DBNull, so on
        ' the first row every nonblank level counts as changed.
        Dim strL0Temp As String = " "
        Dim strL1Temp As String = " "
        Dim strL2Temp As String = " "
        Dim strL3Temp As String = " "
        Dim strL4Temp As String = " "
        Dim strL5Temp As String = " "
        Dim strL6Temp As String = " "
        Dim strL7Temp As String = " "
        Dim strL8Temp As String = " "
        Dim strL9Temp As String = " "
        Dim strL10Temp As String = " "
        Dim strL11Temp As String = " "
        Dim strL12Temp As String = " "
        Dim strL13Temp As String = " "
        Dim strL14Temp As String = " "
        Dim strL15Temp As String = " "


        Dim strL0 As String
        Dim strL1 As String
        Dim strL2 As String
        Dim strL3 As String
        Dim strL4 As String
        Dim strL5 As String
        Dim strL6 As String
        Dim strL7 As String
        Dim strL8 As String
        Dim strL9 As String
        Dim strL10 As String
        Dim strL11 As String
        Dim strL12 As String
        Dim strL13 As String
        Dim strL14 As String
        Dim strL15 As String

        Dim n3 As TreeNode
        Dim n4 As TreeNode
        Dim n5 As TreeNode
        Dim n6 As TreeNode
        Dim n7 As TreeNode
        Dim n8 As TreeNode
        Dim n9 As TreeNode
        Dim n10 As TreeNode
        Dim n11 As TreeNode
        Dim n12 As TreeNode
        Dim n13 As TreeNode
        Dim n14 As TreeNode
        Dim n15 As TreeNode
        Dim n16 As TreeNode
        Dim n17 As TreeNode

        Dim i As Object
        Dim TempAssyNum As Object

        AssyTree.Nodes.Clear()

        'SET CRITERIA AND EXECUTE COMMAND
        TempAssyNum = "? ORDER BY L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15 ;"
        ' The ORDER BY over L0 through L15 is required: the change tests below compare a row only
        ' with the one before it, so rows sharing a prefix must be adjacent or their shared
        ' parents would be added again as duplicate siblings. LIKE matches by pattern, so
        ' wildcards in AssemblyNumber can bring in rows from several L0 values.
        myOleDbCommand.CommandText = "SELECT L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15 FROM LevelMaster WHERE L0 LIKE " & TempAssyNum
        ' OleDb binds parameters by position to the ? in the text, not by the @AssemblyNumber
        ' name; a Nothing number is sent as an empty string rather than a null.
        myOleDbCommand.Parameters.AddWithValue("@AssemblyNumber", If(AssemblyNumber, String.Empty))
        OleDbDataAdapter.SelectCommand = myOleDbCommand

        Dim DatasetTestNumRows As Integer
        DataSet.Clear()
        ' Fill opens and closes the connection itself and puts the rows in a table named
        ' LevelMaster, which every later lookup uses by name.
        OleDbDataAdapter.Fill(DataSet, "LevelMaster")
        DatasetTestNumRows = DataSet.Tables("LevelMaster").Rows.Count
        If (DatasetTestNumRows <> 0) Then
            Dim entry1 As New TreeNode
            ' The root takes the first row's L0 as it stands; later rows' L0 values are never
            ' compared, so every row's levels are placed under this one root.
            entry1.Text = DataSet.Tables("LevelMaster").Rows(0).Item("L0")
            AssyTree.Nodes.Add(entry1)
            ' Rows are walked in query order; i is an Object index, which Rows(i) accepts only
            ' because Option Strict is Off.
            For i = 0 To DataSet.Tables("LevelMaster").Rows.Count - 1
                ' Each level is trimmed, and DBNull becomes a single space, the marker the level
                ' tests below treat as no value at that depth.
                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L0")) Then
                    strL0 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L0"))
                Else
                    strL0 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L1")) Then
                    strL1 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L1"))
                Else
                    strL1 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L2")) Then
                    strL2 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L2"))
                Else
                    strL2 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L3")) Then
                    strL3 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L3"))
                Else
                    strL3 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L4")) Then
                    strL4 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L4"))
                Else
                    strL4 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L5")) Then
                    strL5 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L5"))
                Else
                    strL5 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L6")) Then
                    strL6 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L6"))
                Else
                    strL6 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L7")) Then
                    strL7 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L7"))
                Else
                    strL7 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L8")) Then
                    strL8 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L8"))
                Else
                    strL8 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L9")) Then
                    strL9 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L9"))
                Else
                    strL9 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L10")) Then
                    strL10 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L10"))
                Else
                    strL10 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L11")) Then
                    strL11 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L11"))
                Else
                    strL11 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L12")) Then
                    strL12 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L12"))
                Else
                    strL12 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L13")) Then
                    strL13 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L13"))
                Else
                    strL13 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L14")) Then
                    strL14 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L14"))
                Else
                    strL14 = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L15")) Then
                    strL15 = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L15"))
                Else
                    strL15 = " "
                End If

                'CHECKS THE CURRENT RECORD AND ADDS EACH UNIQUE LEVEL TO THE TREEVIEW
                If strL1 <> strL1Temp And strL1 <> " " Then
                    ' A new L1 value starts a new branch under the root. Example: rows (A,X,P),
                    ' (A,X,Q), (A,Y,P) give root A with child X holding P and Q, then child Y
                    ' holding P.
                    n3 = New TreeNode
                    n3.Text = strL1
                    entry1.Nodes.Add(n3)
                    ' Resetting the previous L2 makes the L2 test below see a change, so this
                    ' row's L2 gets its own node under the new branch even when it equals the
                    ' previous row's L2; each deeper block cascades the same way, which is how P
                    ' appears again under Y in the example above.
                    strL2Temp = " "
                End If
                ' n3 is the most recent L1 node, which may have been created on an earlier row
                ' when L1 has not changed.
                If strL2 <> strL2Temp And strL2 <> " " Then
                    n4 = New TreeNode
                    n4.Text = strL2
                    n3.Nodes.Add(n4)
                    strL3Temp = " "
                End If

                If strL3 <> strL3Temp And strL3 <> " " Then
                    n5 = New TreeNode
                    n5.Text = strL3
                    n4.Nodes.Add(n5)
                    strL4Temp = " "
                End If

                If strL4 <> strL4Temp And strL4 <> " " Then
                    n6 = New TreeNode
                    n6.Text = strL4
                    n5.Nodes.Add(n6)
                    strL5Temp = " "
                End If

                If strL5 <> strL5Temp And strL5 <> " " Then
                    n7 = New TreeNode
                    n7.Text = strL5
                    n6.Nodes.Add(n7)
                    strL6Temp = " "
                End If

                If strL6 <> strL6Temp And strL6 <> " " Then
                    n8 = New TreeNode
                    n8.Text = strL6
                    n7.Nodes.Add(n8)
                    strL7Temp = " "
                End If

                If strL7 <> strL7Temp And strL7 <> " " Then
                    n9 = New TreeNode
                    n9.Text = strL7
                    n8.Nodes.Add(n9)
                    strL8Temp = " "
                End If

                If strL8 <> strL8Temp And strL8 <> " " Then
                    n10 = New TreeNode
                    n10.Text = strL8
                    n9.Nodes.Add(n10)
                    strL9Temp = " "
                End If

                If strL9 <> strL9Temp And strL9 <> " " Then
                    n11 = New TreeNode
                    n11.Text = strL9
                    n10.Nodes.Add(n11)
                    strL10Temp = " "
                End If

                If strL10 <> strL10Temp And strL10 <> " " Then
                    n12 = New TreeNode
                    n12.Text = strL10
                    n11.Nodes.Add(n12)
                    strL11Temp = " "
                End If

                If strL11 <> strL11Temp And strL11 <> " " Then
                    n13 = New TreeNode
                    n13.Text = strL11
                    n12.Nodes.Add(n13)
                    strL12Temp = " "
                End If

                If strL12 <> strL12Temp And strL12 <> " " Then
                    n14 = New TreeNode
                    n14.Text = strL12
                    n13.Nodes.Add(n14)
                    strL13Temp = " "
                End If

                If strL13 <> strL13Temp And strL13 <> " " Then
                    n15 = New TreeNode
                    n15.Text = strL13
                    n14.Nodes.Add(n15)
                    strL14Temp = " "
                End If

                If strL14 <> strL14Temp And strL14 <> " " Then
                    n16 = New TreeNode
                    n16.Text = strL14
                    n15.Nodes.Add(n16)
                    strL15Temp = " "
                End If

                ' L15 is the deepest level, so there is no deeper previous value to reset.
                If strL15 <> strL15Temp And strL15 <> " " Then
                    n17 = New TreeNode
                    n17.Text = strL15
                    n16.Nodes.Add(n17)
                End If

                'SAVES THE CURRENT ROW VALUES IN TEMP VARIABLES
                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L0")) Then
                    ' Previous-row values are refreshed only after all levels have been tested, so
                    ' the comparisons above always see the prior row; this also replaces any
                    ' single-space reset made above.
                    strL0Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L0"))
                Else
                    strL0Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L1")) Then
                    strL1Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L1"))
                Else
                    strL1Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L2")) Then
                    strL2Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L2"))
                Else
                    strL2Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L3")) Then
                    strL3Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L3"))
                Else
                    strL3Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L4")) Then
                    strL4Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L4"))
                Else
                    strL4Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L5")) Then
                    strL5Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L5"))
                Else
                    strL5Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L6")) Then
                    strL6Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L6"))
                Else
                    strL6Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L7")) Then
                    strL7Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L7"))
                Else
                    strL7Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L8")) Then
                    strL8Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L8"))
                Else
                    strL8Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L9")) Then
                    strL9Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L9"))
                Else
                    strL9Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L10")) Then
                    strL10Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L10"))
                Else
                    strL10Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L11")) Then
                    strL11Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L11"))
                Else
                    strL11Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L12")) Then
                    strL12Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L12"))
                Else
                    strL12Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L13")) Then
                    strL13Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L13"))
                Else
                    strL13Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L14")) Then
                    strL14Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L14"))
                Else
                    strL14Temp = " "
                End If

                If Not IsDBNull(DataSet.Tables("LevelMaster").Rows(i).Item("L15")) Then
                    strL15Temp = Trim(DataSet.Tables("LevelMaster").Rows(i).Item("L15"))
                Else
                    strL15Temp = " "
                End If

            Next i
        End If
    End Sub
    ''' <summary>
    ''' METHOD TO ADD ASSEMBLY NAME AND NUMBER TO TABLE FROM ASSEMBLY ENTRY SCREEN
    ''' </summary>
    ''' <param name="AssemblyNumber">ASSEMBLY NUMBER TO BE ADDED (ALREADY VALIDATED)</param>
    ''' <param name="AssemblyName">ASSEMBLY NAME DESCRIPTION</param>
    Public Sub AddAssemblyName(ByVal AssemblyNumber As String, ByVal AssemblyName As String, ByVal LaborHrs As String, ByVal RevNum As String, ByVal AssemblyType As String, ByVal UserName As String, ByVal OffsetDays As Integer, ByVal DropShip As Boolean)
        'SQL STATEMENT OPEN
        Dim myOleDbConnection As OleDbConnection
        ' Fetches the AssemblyName rows matching the number so the adapter produces a DataTable
        ' with the database columns, adds one row to it, and writes that row back through an
        ' INSERT generated by OleDbCommandBuilder. No value is returned.
        Dim myOleDbCommand As OleDbCommand
        Dim OleDbDataAdapter = New OleDbDataAdapter
        Dim DataSet As DataSet
        Dim OleDbCommandBuilder As OleDbCommandBuilder
        Dim TempAssyNum As Object

        DataSet = New DataSet

        myOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)
        myOleDbCommand = New OleDbCommand("AssemblyName", myOleDbConnection)
        myOleDbCommand.Connection = myOleDbConnection


        'SET CRITERIA AND EXECUTE COMMAND
        TempAssyNum = "?"
        ' SELECT * matters here because it gives the DataTable every column the new row fills, and
        ' it is the statement the command builder derives its INSERT from; the matching rows
        ' themselves are not examined later.
        myOleDbCommand.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE " & TempAssyNum & " ORDER BY AssemblyNumber " & ";"
        ' The parameter is bound by position to the ? placeholder; a Nothing number is sent as an
        ' empty string.
        myOleDbCommand.Parameters.AddWithValue("@AssemblyNumber", If(AssemblyNumber, String.Empty))
        OleDbDataAdapter.SelectCommand = myOleDbCommand

        'FILL ASSEMBLYNAME TABLE DATASET WITH INFO FROM TABLE
        DataSet.Clear()
        OleDbDataAdapter.Fill(DataSet, "AssemblyName")

        'ADDING ROW
        Dim NewCustRow As DataRow
        ' NewRow takes the columns of the filled table; the row stays detached until it is added
        ' to Rows.
        Dim CustTable As DataTable = DataSet.Tables("AssemblyName")
        Dim CustRow As DataRowCollection = CustTable.Rows
        NewCustRow = CustTable.NewRow

        ' A number, name, revision or type that is blank, whitespace-only or Nothing is left
        ' unset, so that column stays DBNull in the inserted row; nonblank values are stored
        ' trimmed.
        If Len(Trim(AssemblyNumber)) > 0 Then NewCustRow.Item("AssemblyNumber") = Trim(AssemblyNumber)
        If Len(Trim(AssemblyName)) > 0 Then NewCustRow.Item("AssemblyName") = Trim(AssemblyName)
        ' New assemblies start with LastItemNum 0, Released False and OpenForEdit False, whatever
        ' the caller passes.
        NewCustRow.Item("LastItemNum") = 0
        ' Labor hours that are not numeric, including an empty string, become "0" before
        ' conversion; for example "abc" is stored as 0 and "12" as 12.
        If Not IsNumeric(LaborHrs) Then
            LaborHrs = "0"
        End If
        NewCustRow.Item("LaborHrs") = CSng(LaborHrs)
        If Len(Trim(RevNum)) > 0 Then NewCustRow.Item("RevNum") = Trim(RevNum)
        If Len(Trim(AssemblyType)) > 0 Then NewCustRow.Item("AssemblyType") = Trim(AssemblyType)
        ' The change date is stored as text in GlobalS.ComputerDateFormat, built from the local
        ' clock at the time of insert.
        NewCustRow.Item("LastChangeDate") = Format(Now(), GlobalS.ComputerDateFormat)
        NewCustRow.Item("PersonChanged") = UserName
        NewCustRow.Item("OffsetDays") = OffsetDays
        NewCustRow.Item("Released") = False
        NewCustRow.Item("DropShip") = DropShip
        NewCustRow.Item("OpenForEdit") = False


        ' Adding the row marks it as Added, while the rows loaded by Fill stay Unchanged, so
        ' Update sends only this one row.
        CustRow.Add(NewCustRow)
        ' The builder must exist before Update, because it supplies the INSERT built from the
        ' adapter's SelectCommand; Update opens and closes the connection itself, and a database
        ' error raised there reaches the caller.
        OleDbCommandBuilder = New OleDbCommandBuilder(OleDbDataAdapter)
        OleDbDataAdapter.Update(DataSet, "AssemblyName")

    End Sub

End Class
End Namespace
