Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Namespace PRIDANIA
Partial Public Class AssemblyInfo

    Public Function GetAssyInfo(ByVal AssemblyNum As String, ByVal ViewHistory As CheckBox) As DataSet
        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection
        Dim str As String
        Dim row() As DataRow
        Dim i As Integer

        Dim Inventory As New InventoryInfo

        Dim Items As DataSet

        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyMaster", cn1)

        cmd.Parameters.AddWithValue("?", AssemblyNum)
        Dim CriteriaLst As String
        CriteriaLst = "StockNum"

        cmd.Connection = cn1

        If ViewHistory.Checked = True Then
            cmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? ORDER BY ItemNumber ;"
        Else
            cmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NULL  ORDER BY ItemNumber ;"
        End If


        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyMaster")


        Data.Tables("AssemblyMaster").Columns.Add("PartDescription", Type.GetType("System.String"))
        Data.Tables("AssemblyMaster").Columns.Add("ManfPartNum", Type.GetType("System.String"))
        Data.Tables("AssemblyMaster").Columns.Add("RevNum", Type.GetType("System.String"))
        If Data.Tables("AssemblyMaster").Rows.Count > 0 Then

            Items = Inventory.GetALLStockNum_ManfPartNum_PartDescriptionInfo

            For i = 0 To Data.Tables("AssemblyMaster").Rows.Count - 1
                'Get Part Description and Mfg part Number

                str = "StockNum LIKE '" & Data.Tables("AssemblyMaster").Rows(i).Item("ChildPartNum") & "'"
                row = Items.Tables("Inventory").Select(str, CriteriaLst)
                If row.GetUpperBound(0) > -1 Then
                    Data.Tables("AssemblyMaster").Rows(i).BeginEdit()
                    If Not IsDBNull(row(0).Item("PartDescription")) Then Data.Tables("AssemblyMaster").Rows(i)("PartDescription") = row(0).Item("PartDescription")
                    Data.Tables("AssemblyMaster").Rows(i)("ManfPartNum") = row(0).Item("ManfPartNum")
                    Data.Tables("AssemblyMaster").Rows(i).EndEdit()
                End If
            Next

        End If

        Return (Data)


    End Function


    Public Function FillSearchInfo(ByVal Num As String, ByVal Item As String, ByRef MainLst As ListBox) As DataSet

    End Function

    Public Function GetSingleInfo(ByVal Num As String, ByVal Item As String) As DataSet
        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection

        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyName", cn1)

        cmd.Connection = cn1

        Select Case Item
            Case "Assembly #"
                cmd.Parameters.AddWithValue("?", Num)

                cmd.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
            Case "Description"
                cmd.Parameters.AddWithValue("?", Num)

                cmd.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyName LIKE ? ORDER BY AssemblyNumber ;"
            Case "All Assembly #"
                Dim n As String
                n = "'" & "------Sam------" & "'"

                cmd.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyName NOT LIKE " & n & " ORDER BY AssemblyNumber ;"
        End Select


        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyName")

        Return (Data)
    End Function
    Public Function GetAllAssemblyNameInfo() As DataSet
        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection

        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyName", cn1)

        cmd.Connection = cn1

        cmd.CommandText = "SELECT  * FROM AssemblyName  ORDER BY AssemblyNumber ;"

        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyName")

        Return (Data)


    End Function
    Public Function GetAllAssemblyNameInfoReleased_Y_N_A(ByVal Type As Integer) As DataSet
        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection
        Dim ReleaseType As Boolean = False

        ' Type =  0  for N ... 1 for Y   2 for All


        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyName", cn1)

        cmd.Connection = cn1
        Select Case Type
            Case 0   ' N

                ReleaseType = False

                cmd.CommandText = "SELECT  * FROM AssemblyName WHERE Released = " & ReleaseType & " ORDER BY AssemblyNumber ;"
            Case 1   ' Y

                ReleaseType = True

                cmd.CommandText = "SELECT  * FROM AssemblyName WHERE Released = " & ReleaseType & " ORDER BY AssemblyNumber ;"
            Case 2    'All 
                cmd.CommandText = "SELECT  * FROM AssemblyName ORDER BY AssemblyNumber ;"
        End Select


        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyName")

        Return (Data)


    End Function
    Public Function GetAssemblyLaborHrs(ByVal AssyNum As String) As Single


        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection

        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyName", cn1)

        cmd.Connection = cn1

        cmd.Parameters.AddWithValue("?", AssyNum)

        cmd.CommandText = "SELECT  AutoNumber , LaborHrs FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"

        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyName")


        If Data.Tables("AssemblyName").Rows.Count > 0 Then

            If Not IsDBNull(Data.Tables("AssemblyName").Rows(0).Item("LaborHrs")) Then Return (CSng(Data.Tables("AssemblyName").Rows(0).Item("LaborHrs")))

        End If

        Return 0


    End Function
    Public Sub EditAssemblyLaborHrs(ByVal AssyNum As String, ByVal LaborHrs As Single)

        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection

        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyName", cn1)

        cmd.Connection = cn1

        cmd.Parameters.AddWithValue("?", AssyNum)

        cmd.CommandText = "SELECT  AutoNumber , LaborHrs  , AssemblyNumber FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"

        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyName")


        If Data.Tables("AssemblyName").Rows.Count > 0 Then

            Data.Tables("AssemblyName").Rows(0).BeginEdit()
            Data.Tables("AssemblyName").Rows(0)("LaborHrs") = LaborHrs
            Data.Tables("AssemblyName").Rows(0).EndEdit()

            Dim cb As New OleDbCommandBuilder(Adapter)
            Adapter.Update(Data, "AssemblyName")


        End If


    End Sub
    Public Sub ReleaseAssemblytoProducton(ByVal AssyNum As String, ByVal RevNum As String)

        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection

        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyName", cn1)

        cmd.Connection = cn1

        cmd.Parameters.AddWithValue("?", AssyNum)

        cmd.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"

        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyName")


        If Data.Tables("AssemblyName").Rows.Count > 0 Then

            Data.Tables("AssemblyName").Rows(0).BeginEdit()
            Data.Tables("AssemblyName").Rows(0)("Released") = True
            Data.Tables("AssemblyName").Rows(0)("ReleasedDate") = VB.Format(Now, ComputerDateFormat)

            If VB.Len(Trim(RevNum)) > 0 Then
                Data.Tables("AssemblyName").Rows(0)("RevNum") = Trim(RevNum)
            End If

            Data.Tables("AssemblyName").Rows(0).EndEdit()

            Dim cb As New OleDbCommandBuilder(Adapter)
            Adapter.Update(Data, "AssemblyName")


        End If


    End Sub
    Public Sub UNReleaseAssemblytoProducton(ByVal AssyNum As String)

        Dim Adapter As New OleDbDataAdapter
        Dim Data As New DataSet
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection

        cn1 = New OleDbConnection(ConnectionString3)

        cmd = New OleDbCommand("AssemblyName", cn1)

        cmd.Connection = cn1

        cmd.Parameters.AddWithValue("?", AssyNum)

        cmd.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"

        Adapter.SelectCommand = cmd

        Data.Clear()

        Adapter.Fill(Data, "AssemblyName")


        If Data.Tables("AssemblyName").Rows.Count > 0 Then

            Data.Tables("AssemblyName").Rows(0).BeginEdit()
            Data.Tables("AssemblyName").Rows(0)("Released") = False
            Data.Tables("AssemblyName").Rows(0)("ReleasedDate") = VB.Format(Now, ComputerDateFormat)

            Data.Tables("AssemblyName").Rows(0).EndEdit()

            Dim cb As New OleDbCommandBuilder(Adapter)
            Adapter.Update(Data, "AssemblyName")


        End If


    End Sub

End Class
End Namespace
