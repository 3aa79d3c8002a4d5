Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Namespace PRIDANIA
Partial Public Class AssemblyInfo

    Public Sub EditAssemblyNameAndLevels(ByVal OldAssemblyNumber As String, ByVal AssemblyNumber As String, ByVal AssemblyName As String, ByVal LaborHrs As String, ByVal RevNum As String, ByVal AssemblyType As String, ByVal UserName As String)

        Dim dAd As New OleDb.OleDbDataAdapter
        Dim dSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand
        Dim CmdBlder As OleDb.OleDbCommandBuilder
        Dim Ctr As Integer

        Dim dCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyName", dCon)
        Cmd.Connection = dCon
        Cmd.Parameters.AddWithValue("@AssemblyNumber", OldAssemblyNumber)

        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        dAd.SelectCommand = Cmd
        dSet.Clear()
        dAd.Fill(dSet, "AssemblyName")
        If dSet.Tables("AssemblyName").Rows.Count > 0 Then
            dSet.Tables("AssemblyName").Rows(0).BeginEdit()
            dSet.Tables("AssemblyName").Rows(0).Item("AssemblyNumber") = AssemblyNumber
            dSet.Tables("AssemblyName").Rows(0).Item("AssemblyName") = AssemblyName
            dSet.Tables("AssemblyName").Rows(0).Item("LaborHrs") = CSng(LaborHrs)
            dSet.Tables("AssemblyName").Rows(0).Item("RevNum") = RevNum
            dSet.Tables("AssemblyName").Rows(0).Item("AssemblyType") = AssemblyType
            dSet.Tables("AssemblyName").Rows(0).Item("PersonChanged") = UserName
            dSet.Tables("AssemblyName").Rows(0).EndEdit()
        End If
        'Get the updated set
        CmdBlder = New OleDb.OleDbCommandBuilder(dAd)
        dAd.Update(dSet, "AssemblyName")

        '''''''''''''''''''''''''''''''''''''''''  UPDATE ASSEMBLY MASTER  ''''''''''''''''''''''''''
        Cmd.Connection = dCon
        Cmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? ORDER BY ParentAssemblyNumber " & ";"
        dAd.SelectCommand = Cmd
        dSet.Clear()
        dAd.Fill(dSet, "AssemblyMaster")
        If dSet.Tables("AssemblyMaster").Rows.Count > 0 Then
            For Ctr = 0 To dSet.Tables("AssemblyMaster").Rows.Count - 1
                dSet.Tables("AssemblyMaster").Rows(Ctr).BeginEdit()
                dSet.Tables("AssemblyMaster").Rows(Ctr).Item("ParentAssemblyNumber") = AssemblyNumber
                dSet.Tables("AssemblyMaster").Rows(Ctr).EndEdit()
            Next
        End If
        'Get the updated set
        Dim MastCmdBuilder0 = New OleDb.OleDbCommandBuilder(dAd)
        dAd.Update(dSet, "AssemblyMaster")

        ''''''''''''''''''''' NOW DO THE PARENT ASSEMBLY   '''''''''''''''''''''''''
        Cmd.Connection = dCon
        Cmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ChildPartNum LIKE ? ORDER BY ChildPartNum " & ";"
        dAd.SelectCommand = Cmd
        dSet.Clear()
        dAd.Fill(dSet, "AssemblyMaster")
        If dSet.Tables("AssemblyMaster").Rows.Count > 0 Then
            For Ctr = 0 To dSet.Tables("AssemblyMaster").Rows.Count - 1
                dSet.Tables("AssemblyMaster").Rows(Ctr).BeginEdit()
                dSet.Tables("AssemblyMaster").Rows(Ctr).Item("ChildPartNum") = AssemblyNumber
                dSet.Tables("AssemblyMaster").Rows(Ctr).EndEdit()
            Next
        End If
        'Get the update set
        Dim MastCmdBuilder2 = New OleDb.OleDbCommandBuilder(dAd)
        dAd.Update(dSet, "AssemblyMaster")

        ' NOW DO THIS FOR ALL OF THE LEVELS MASTER  ------- ONLY ONE LEVEL PER RECORD
        Cmd.Connection = dCon
        For Ctr = 0 To 15
            Select Case Ctr
                Case 0
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L0 LIKE ? ORDER BY L0 " & ";"
                Case 1
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L1 LIKE ? ORDER BY L1 " & ";"
                Case 2
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L2 LIKE ? ORDER BY L2 " & ";"
                Case 3
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L3 LIKE ? ORDER BY L3 " & ";"
                Case 4
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L4 LIKE ? ORDER BY L4 " & ";"
                Case 5
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L5 LIKE ? ORDER BY L5 " & ";"
                Case 6
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L6 LIKE ? ORDER BY L6 " & ";"
                Case 7
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L7 LIKE ? ORDER BY L7 " & ";"
                Case 8
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L8 LIKE ? ORDER BY L8 " & ";"
                Case 9
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L9 LIKE ? ORDER BY L9 " & ";"
                Case 10
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L10 LIKE ? ORDER BY L10 " & ";"
                Case 11
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L11 LIKE ? ORDER BY L11 " & ";"
                Case 12
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L12 LIKE ? ORDER BY L12 " & ";"
                Case 13
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L13 LIKE ? ORDER BY L13 " & ";"
                Case 14
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L14 LIKE ? ORDER BY L14 " & ";"
                Case 15
                    Cmd.CommandText = "SELECT * FROM LevelMaster WHERE L15 LIKE ? ORDER BY L15 " & ";"
            End Select
            dAd.SelectCommand = Cmd
            dSet.Clear()
            dAd.Fill(dSet, "LevelMaster")
            If dSet.Tables("LevelMaster").Rows.Count > 0 Then
                For Ctr2 As Integer = 0 To dSet.Tables("LevelMaster").Rows.Count - 1
                    dSet.Tables("LevelMaster").Rows(Ctr2).BeginEdit()
                    Select Case Ctr
                        Case 0
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L0") = AssemblyNumber
                        Case 1
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L1") = AssemblyNumber
                        Case 2
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L2") = AssemblyNumber
                        Case 3
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L3") = AssemblyNumber
                        Case 4
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L4") = AssemblyNumber
                        Case 5
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L5") = AssemblyNumber
                        Case 6
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L6") = AssemblyNumber
                        Case 7
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L7") = AssemblyNumber
                        Case 8
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L8") = AssemblyNumber
                        Case 9
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L9") = AssemblyNumber
                        Case 10
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L10") = AssemblyNumber
                        Case 11
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L11") = AssemblyNumber
                        Case 12
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L12") = AssemblyNumber
                        Case 13
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L13") = AssemblyNumber
                        Case 14
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L14") = AssemblyNumber
                        Case 15
                            dSet.Tables("LevelMaster").Rows(Ctr2).Item("L15") = AssemblyNumber
                    End Select
                    dSet.Tables("LevelMaster").Rows(Ctr2).EndEdit()
                Next
            End If
            'Get the updated set
            Dim MastCmdBuilder3 = New OleDb.OleDbCommandBuilder(dAd)
            dAd.Update(dSet, "LevelMaster")
        Next Ctr

    End Sub

    Public Sub AssemblyNameUpdateLastChangeDate(ByVal AssemblyNumber As String, ByVal UserName As String)

        Dim dAd As New OleDb.OleDbDataAdapter
        Dim dSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand
        Dim CmdBlder As OleDb.OleDbCommandBuilder

        Dim dCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyName", dCon)
        Cmd.Connection = dCon
        Cmd.Parameters.AddWithValue("@AssemblyNumber", AssemblyNumber)

        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        dAd.SelectCommand = Cmd
        dSet.Clear()
        dAd.Fill(dSet, "AssemblyName")
        If dSet.Tables("AssemblyName").Rows.Count > 0 Then
            dSet.Tables("AssemblyName").Rows(0).BeginEdit()
            dSet.Tables("AssemblyName").Rows(0).Item("LastChangeDate") = Format(Now, GlobalS.ComputerDateFormat)
            dSet.Tables("AssemblyName").Rows(0).Item("PersonChanged") = UserName
            dSet.Tables("AssemblyName").Rows(0).EndEdit()
        End If
        ''''''''''' NOW UPDATE THE NAME MASTER SET  *************************************************************
        CmdBlder = New OleDb.OleDbCommandBuilder(dAd)
        dAd.Update(dSet, "AssemblyName")

    End Sub

    Public Sub DeleteAssemblyName(ByVal AssemblyNumber As String)

        Dim dAd As New OleDb.OleDbDataAdapter
        Dim dSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand

        Dim dCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyName", dCon)
        Cmd.Connection = dCon
        Cmd.Parameters.AddWithValue("@AssemblyNumber", AssemblyNumber)

        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber = ? ORDER BY AssemblyNumber " & ";"
        dAd.SelectCommand = Cmd
        dSet.Clear()
        dAd.Fill(dSet, "AssemblyName")


        If (dSet.Tables("AssemblyName").Rows.Count > 0) Then
            dSet.Tables("AssemblyName").Rows(0).Delete()
            Dim dd As New OleDb.OleDbCommandBuilder(dAd)
            dAd.Update(dSet, "AssemblyName")
        End If
    End Sub

    Public Sub DeleteAssyBomInfo(ByVal AssemblyNum As String)

        Dim DAd As New OleDb.OleDbDataAdapter
        Dim DSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand
        Dim Ctr

        Dim dCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyMaster", dCon)

        Cmd.Parameters.AddWithValue("@AssemblyNum", AssemblyNum)
        Cmd.Connection = dCon
        Cmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber = ? ORDER BY ItemNumber " & ";"
        DAd.SelectCommand = Cmd
        DSet.Clear()
        DAd.Fill(DSet, "AssemblyMaster")

        If DSet.Tables("AssemblyMaster").Rows.Count > 0 Then
            For Ctr = 0 To DSet.Tables("AssemblyMaster").Rows.Count - 1
                DSet.Tables("AssemblyMaster").Rows(Ctr).Delete()
            Next

            Dim MastCmdBuilder As New OleDb.OleDbCommandBuilder(DAd)
            DAd.Update(DSet, "AssemblyMaster")

        End If

    End Sub

    Public Sub DeleteAssyLevelInfo(ByVal AssemblyNum As String)

        Dim DAd As New OleDb.OleDbDataAdapter
        Dim DSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand
        Dim Ctr

        Dim dCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("LevelMaster", dCon)

        Cmd.Parameters.AddWithValue("@AssemblyNum", AssemblyNum)
        Cmd.Connection = dCon
        Cmd.CommandText = "SELECT  * FROM LevelMaster WHERE L0  = ?"
        DAd.SelectCommand = Cmd
        DSet.Clear()
        DAd.Fill(DSet, "LevelMaster")

        If DSet.Tables("LevelMaster").Rows.Count > 0 Then
            For Ctr = 1 To DSet.Tables("LevelMaster").Rows.Count
                DSet.Tables("LevelMaster").Rows(Ctr - 1).Delete()
            Next

            Dim MastCmdBuilder As New OleDb.OleDbCommandBuilder(DAd)
            DAd.Update(DSet, "LevelMaster")

        End If

    End Sub

    Public Function GetLastItemNum(ByVal AssyNum As String) As Integer

        Dim dAd As New OleDb.OleDbDataAdapter
        Dim dSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand

        Dim dCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyName", dCon)
        Cmd.Connection = dCon
        Cmd.Parameters.AddWithValue("@AssyNum", AssyNum)

        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        dAd.SelectCommand = Cmd
        dSet.Clear()
        dAd.Fill(dSet, "AssemblyName")
        If dSet.Tables("AssemblyName").Rows.Count > 0 Then
            Return CInt(dSet.Tables("AssemblyName").Rows(0).Item("LastItemNum")) + 1
        Else
            Return 1
        End If

    End Function

    Public Function GetOffsetDays(ByVal AssyNum As String, ByRef DropShip As Boolean) As Integer

        Dim dAd As New OleDb.OleDbDataAdapter
        Dim dSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand

        Dim dCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyName", dCon)
        Cmd.Connection = dCon
        Cmd.Parameters.AddWithValue("@AssyNum", AssyNum)

        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        dAd.SelectCommand = Cmd
        dSet.Clear()
        dAd.Fill(dSet, "AssemblyName")
        If dSet.Tables("AssemblyName").Rows.Count > 0 Then
            DropShip = dSet.Tables("AssemblyName").Rows(0).Item("DropShip")
            Return dSet.Tables("AssemblyName").Rows(0).Item("OffsetDays")
        Else
            DropShip = False
            Return 0
        End If

    End Function

    Public Sub UpdateLastItemNum(ByVal AssyNum As String, ByVal Number As Integer)

        Dim DAd As New OleDb.OleDbDataAdapter
        Dim DSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand

        Dim DCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyName", DCon)
        Cmd.Connection = DCon
        Cmd.Parameters.AddWithValue("@AssyNum", AssyNum)

        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        DAd.SelectCommand = Cmd
        DSet.Clear()
        DAd.Fill(DSet, "AssemblyName")
        If DSet.Tables("AssemblyName").Rows.Count > 0 Then
            DSet.Tables("AssemblyName").Rows(0).BeginEdit()
            DSet.Tables("AssemblyName").Rows(0).Item("LastItemNum") = Number
            DSet.Tables("AssemblyName").Rows(0).EndEdit()
            Dim MastCmdBuilder As New OleDb.OleDbCommandBuilder(DAd)
            DAd.Update(DSet, "AssemblyName")
        End If

    End Sub

    Public Sub CopyAssyLastItemNum(ByVal SourceAssyNum As String, ByVal DestAssyNum As String)

        Dim DAd As New OleDb.OleDbDataAdapter
        Dim DSet As New DataSet
        Dim Cmd As OleDb.OleDbCommand

        Dim DCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Cmd = New OleDb.OleDbCommand("AssemblyName", DCon)
        Cmd.Connection = DCon
        Cmd.Parameters.AddWithValue("@AssyNum", SourceAssyNum)

        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        DAd.SelectCommand = Cmd
        DSet.Clear()
        DAd.Fill(DSet, "AssemblyName")
        Dim LastItemNum As Integer
        If DSet.Tables("AssemblyName").Rows.Count > 0 Then
            LastItemNum = DSet.Tables("AssemblyName").Rows(0).Item("LastItemNum")
        End If

        Cmd.Parameters.Clear()
        Cmd.Parameters.AddWithValue("@AssyNum", DestAssyNum)
        Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        DAd.SelectCommand = Cmd
        DSet.Clear()
        DAd.Fill(DSet, "AssemblyName")

        If DSet.Tables("AssemblyName").Rows.Count > 0 Then
            DSet.Tables("AssemblyName").Rows(0).BeginEdit()
            DSet.Tables("AssemblyName").Rows(0).Item("LastItemNum") = LastItemNum
            DSet.Tables("AssemblyName").Rows(0).EndEdit()
            Dim MastCmdBuilder As New OleDb.OleDbCommandBuilder(DAd)
            DAd.Update(DSet, "AssemblyName")
        End If

    End Sub

End Class
End Namespace
