Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Math
Imports AllaTo.PRIDANIA
Namespace PRIDANIA
    Partial Public Class AssemblyInfo

        Function CheckIfUsedInAnyAssembly(ByVal StockNum As String, ByRef AssemblyNum As String) As Boolean

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim I As Int32
            Dim IDNo As Int32
            Dim InvCls As New InventoryInfo
            Dim Cnn As New OleDbConnection(ConnectionString3)
            Dim PartNumber As Int32

            Cmd = New OleDb.OleDbCommand("AssemblyMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(StockNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT ParentAssemblyNumber , ChildPartNum ,OutDate , ItemNumber FROM AssemblyMaster WHERE ChildPartNum LIKE ? AND OutDate IS NULL ORDER BY ItemNumber ;"
            End With



            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyMaster")

            With DS.Tables("AssemblyMaster")
                If .Rows.Count > 0 Then
                    For I = 1 To .Rows.Count
                        If I = 1 Then
                            AssemblyNum += .Rows(I - 1).Item("ParentAssemblyNumber")
                        Else
                            AssemblyNum = AssemblyNum + " : " + .Rows(I - 1).Item("ParentAssemblyNumber")
                        End If

                    Next
                    Return True
                Else
                    Return False
                End If
            End With

        End Function

        Sub ChangeAssemblyMasterChildPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim InvCls As New InventoryInfo
            Dim Cnn As New OleDbConnection(ConnectionString3)
            Dim PartNumber As Int32

            Cmd = New OleDb.OleDbCommand("AssemblyMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(OldNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT ParentAssemblyNumber , ChildPartNum ,OutDate , ItemNumber , AutoNumber FROM AssemblyMaster WHERE ChildPartNum = ? ORDER BY ItemNumber ;"
            End With



            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyMaster")

            With DS.Tables("AssemblyMaster")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                For I = 1 To .Rows.Count
                    .Rows(I - 1).BeginEdit()
                    .Rows(I - 1).Item("ChildPartNum") = NewNum
                    .Rows(I - 1).EndEdit()
                Next

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "AssemblyMaster")
        End Sub

        Sub ChangeALLAssemblyMasterChildRevNumbers(ByVal AssyNum As String, ByVal RevNum As String, ByRef PB As ProgressBar)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim InvCls As New InventoryInfo
            Dim Cnn As New OleDbConnection(ConnectionString3)
            Dim PartNumber As Int32

            Cmd = New OleDb.OleDbCommand("AssemblyMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(AssyNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT * FROM AssemblyMaster WHERE ChildPartNum LIKE ? ORDER BY ItemNumber ;"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyMaster")

            With DS.Tables("AssemblyMaster")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If
                PB.Maximum = .Rows.Count
                PB.Visible = True

                For I = 1 To .Rows.Count
                    PB.Value = I

                    .Rows(I - 1).BeginEdit()
                    .Rows(I - 1).Item("RevLevel") = RevNum
                    .Rows(I - 1).EndEdit()
                Next

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "AssemblyMaster")

        End Sub

        Sub ChangeAssemblyMasterUnits(ByVal OldNum As String, ByVal NewNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim InvCls As New InventoryInfo
            Dim Cnn As New OleDbConnection(ConnectionString3)
            Dim PartNumber As Int32

            Cmd = New OleDb.OleDbCommand("AssemblyMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(OldNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT ParentAssemblyNumber , ChildPartNum ,OutDate , ItemNumber , AutoNumber , Units FROM AssemblyMaster WHERE Units LIKE ? ORDER BY ItemNumber ;"
            End With



            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyMaster")

            With DS.Tables("AssemblyMaster")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                For I = 1 To .Rows.Count
                    .Rows(I - 1).BeginEdit()
                    .Rows(I - 1).Item("Units") = NewNum
                    .Rows(I - 1).EndEdit()
                Next

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "AssemblyMaster")
        End Sub


        Sub ChangeAssemblyMasterParentAssyNum(ByVal OldNum As String, ByVal NewNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim InvCls As New InventoryInfo
            Dim Cnn As New OleDbConnection(ConnectionString3)
            Dim PartNumber As Int32

            Cmd = New OleDb.OleDbCommand("AssemblyMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(OldNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT ParentAssemblyNumber , ChildPartNum ,OutDate , ItemNumber , AutoNumber FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? ORDER BY ItemNumber ;"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyMaster")

            With DS.Tables("AssemblyMaster")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                For I = 1 To .Rows.Count
                    .Rows(I - 1).BeginEdit()
                    .Rows(I - 1).Item("ParentAssemblyNumber") = NewNum
                    .Rows(I - 1).EndEdit()
                Next

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "AssemblyMaster")
        End Sub

        Sub ChangeReleasedAssemblyMasterChildPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim InvCls As New InventoryInfo
            Dim Cnn As New OleDbConnection(ConnectionString3)
            Dim PartNumber As Int32

            Cmd = New OleDb.OleDbCommand("ReleasedAssemblyMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(OldNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT ChildPartNum , ItemNumber , AutoNumber FROM ReleasedAssemblyMaster WHERE ChildPartNum = ? ORDER BY ItemNumber ;"
            End With



            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "ReleasedAssemblyMaster")

            With DS.Tables("ReleasedAssemblyMaster")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                For I = 1 To .Rows.Count
                    .Rows(I - 1).BeginEdit()
                    .Rows(I - 1).Item("ChildPartNum") = NewNum
                    .Rows(I - 1).EndEdit()
                Next

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "ReleasedAssemblyMaster")
        End Sub

        Sub ChangeReleasedAssemblyMasterParentAssyNum(ByVal OldNum As String, ByVal NewNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("ReleasedAssemblyMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(OldNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT ParentAssemblyNumber  , AutoNumber FROM ReleasedAssemblyMaster WHERE ParentAssemblyNumber LIKE ? ORDER BY ItemNumber ;"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "ReleasedAssemblyMaster")

            With DS.Tables("ReleasedAssemblyMaster")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                For I = 1 To .Rows.Count
                    .Rows(I - 1).BeginEdit()
                    .Rows(I - 1).Item("ParentAssemblyNumber") = NewNum
                    .Rows(I - 1).EndEdit()
                Next

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "ReleasedAssemblyMaster")

        End Sub

        Sub ChangeReleasedReleasedAssemblyName(ByVal OldNum As String, ByVal NewNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("ReleasedAssemblyName", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(OldNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT AssemblyNumber  , AutoNumber FROM ReleasedAssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "ReleasedAssemblyName")

            With DS.Tables("ReleasedAssemblyName")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                For I = 1 To .Rows.Count
                    .Rows(I - 1).BeginEdit()
                    .Rows(I - 1).Item("AssemblyNumber") = NewNum
                    .Rows(I - 1).EndEdit()
                Next

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "ReleasedAssemblyName")

        End Sub

        Sub ChangeAssemblyNameData(ByVal AssyNumber As String, ByVal NewNum As String, ByVal WhatNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("AssemblyName", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(AssyNumber, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyName")

            With DS.Tables("AssemblyName")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                .Rows(0).BeginEdit()
                If WhatNum = "AssyNum" Then
                    .Rows(0).Item("AssemblyNumber") = NewNum
                End If
                If WhatNum = "AssyName" Then
                    .Rows(0).Item("AssemblyName") = NewNum
                End If
                If WhatNum = "LaborHrs" Then
                    .Rows(0).Item("LaborHrs") = CSng(NewNum)
                End If
                If WhatNum = "AssemblyType" Then
                    .Rows(0).Item("AssemblyType") = NewNum
                End If
                If WhatNum = "RevNum" Then
                    .Rows(0).Item("RevNum") = NewNum
                End If

                .Rows(0).EndEdit()

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "AssemblyName")

        End Sub

        Sub MarkAssemblyOpenForEdit(ByVal AssyNumber As String, ByVal OpenForEdit As Boolean)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("AssemblyName", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(AssyNumber, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyName")

            With DS.Tables("AssemblyName")

                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                .Rows(0).BeginEdit()
                .Rows(0).Item("OpenForEdit") = OpenForEdit
                .Rows(0).EndEdit()

            End With

            'Saves the changes to the database
            Comm = New OleDb.OleDbCommandBuilder(Data)
            Data.Update(DS, "AssemblyName")

        End Sub

        Function GetAssemblyOpenForEdit(ByVal AssyNumber As String) As Boolean

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("AssemblyName", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(AssyNumber, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyName")

            With DS.Tables("AssemblyName")

                If .Rows.Count = 0 Then
                    Return False
                End If

                Return CBool(.Rows(0).Item("OpenForEdit"))

            End With


        End Function

        Sub ChangeAssemblyLevelsPartNum(ByVal OldNum As String, ByVal NewNum As String)

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Comm As OleDb.OleDbCommandBuilder
            Dim I As Int32
            Dim Cnn As New OleDbConnection(ConnectionString3)
            Dim Num As Int32

            Cmd = New OleDb.OleDbCommand("LevelMaster", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(OldNum, ""))

            With Cmd
                .Connection = Cnn

                For Num = 0 To 15
                    Select Case Num
                        Case 0 : .CommandText = "SELECT  * FROM LevelMaster WHERE L0  LIKE ?"
                        Case 1 : .CommandText = "SELECT  * FROM LevelMaster WHERE L1  LIKE ?"
                        Case 2 : .CommandText = "SELECT  * FROM LevelMaster WHERE L2  LIKE ?"
                        Case 3 : .CommandText = "SELECT  * FROM LevelMaster WHERE L3  LIKE ?"
                        Case 4 : .CommandText = "SELECT  * FROM LevelMaster WHERE L4  LIKE ?"
                        Case 5 : .CommandText = "SELECT  * FROM LevelMaster WHERE L5  LIKE ?"
                        Case 6 : .CommandText = "SELECT  * FROM LevelMaster WHERE L6  LIKE ?"
                        Case 7 : .CommandText = "SELECT  * FROM LevelMaster WHERE L7  LIKE ?"
                        Case 8 : .CommandText = "SELECT  * FROM LevelMaster WHERE L8  LIKE ?"
                        Case 9 : .CommandText = "SELECT  * FROM LevelMaster WHERE L9  LIKE ?"
                        Case 10 : .CommandText = "SELECT  * FROM LevelMaster WHERE L10  LIKE ?"
                        Case 11 : .CommandText = "SELECT  * FROM LevelMaster WHERE L11  LIKE ?"
                        Case 12 : .CommandText = "SELECT  * FROM LevelMaster WHERE L12  LIKE ?"
                        Case 13 : .CommandText = "SELECT  * FROM LevelMaster WHERE L13  LIKE ?"
                        Case 14 : .CommandText = "SELECT  * FROM LevelMaster WHERE L14  LIKE ?"
                        Case 15 : .CommandText = "SELECT  * FROM LevelMaster WHERE L15  LIKE ?"

                    End Select


                    Data.SelectCommand = Cmd
                    DS.Clear()
                    Data.Fill(DS, "LevelMaster")

                    With DS.Tables("LevelMaster")

                        If .Rows.Count = 0 Then
                            GoTo NextNum
                        End If



                        For I = 1 To .Rows.Count
                            .Rows(I - 1).BeginEdit()

                            Select Case Num
                                Case 0 : .Rows(I - 1).Item("L0") = NewNum
                                Case 1 : .Rows(I - 1).Item("L1") = NewNum
                                Case 2 : .Rows(I - 1).Item("L2") = NewNum
                                Case 3 : .Rows(I - 1).Item("L3") = NewNum
                                Case 4 : .Rows(I - 1).Item("L4") = NewNum
                                Case 5 : .Rows(I - 1).Item("L5") = NewNum
                                Case 6 : .Rows(I - 1).Item("L6") = NewNum
                                Case 7 : .Rows(I - 1).Item("L7") = NewNum
                                Case 8 : .Rows(I - 1).Item("L8") = NewNum
                                Case 9 : .Rows(I - 1).Item("L9") = NewNum
                                Case 10 : .Rows(I - 1).Item("L10") = NewNum
                                Case 11 : .Rows(I - 1).Item("L11") = NewNum
                                Case 12 : .Rows(I - 1).Item("L12") = NewNum
                                Case 13 : .Rows(I - 1).Item("L13") = NewNum
                                Case 14 : .Rows(I - 1).Item("L14") = NewNum
                                Case 15 : .Rows(I - 1).Item("L15") = NewNum


                            End Select

                            .Rows(I - 1).EndEdit()
                        Next

                    End With

NextNum:
                    'Saves the changes to the database
                    Comm = New OleDb.OleDbCommandBuilder(Data)
                    Data.Update(DS, "LevelMaster")

                Next

            End With

        End Sub

        Function CheckForDupAssemblyNum(ByVal AssyNum As String) As Boolean

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("AssemblyName", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(AssyNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT AssemblyNumber FROM AssemblyName WHERE AssemblyNumber = ?"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyName")

            If DS.Tables("AssemblyName").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        End Function

        Function CheckForReleasedAssemblyNum(ByVal AssyNum As String) As Boolean

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("AssemblyName", Cnn)

            Cmd.Parameters.AddWithValue("@Num", If(AssyNum, ""))

            With Cmd
                .Connection = Cnn
                .CommandText = "SELECT AssemblyNumber , Released FROM AssemblyName WHERE AssemblyNumber LIKE ?"
            End With

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyName")

            If DS.Tables("AssemblyName").Rows.Count > 0 Then
                If DS.Tables("AssemblyName").Rows(0).Item("Released") = True Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If

        End Function

        Function SearchAssembly(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("AssemblyName", Cnn)

            Cmd.Parameters.AddWithValue("@Key", LikePatternFromLiteral(KeySearch))

            Select Case SearchWhat
                Case "AssyNum"
                    Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ?"
                Case "AssyName"
                    Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyName LIKE ?"

            End Select

            Cmd.Connection = Cnn
            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyName")

            Return DS

        End Function

        Private Shared Function LikePatternFromLiteral(ByVal Literal As String) As String
            Dim Text As String = If(Literal, "").Trim()
            ' Callers written for SQL text pass a trailing " ORDER BY ...;"; the LIKE value is what precedes it.
            If Text.ToUpper().Contains(" ORDER BY") Then Text = Text.Substring(0, Text.ToUpper().IndexOf(" ORDER BY")).Trim()
            If Text.Length >= 2 Then
                Dim Quote As Char = Text(0)
                If (Quote = "'"c OrElse Quote = """"c) AndAlso Text(Text.Length - 1) = Quote Then
                    Text = Text.Substring(1, Text.Length - 2).Replace(New String(Quote, 2), Quote.ToString())
                End If
            End If
            Return Text
        End Function

        Sub RefineInfoListBox(ByVal RefineNum As String, ByRef MainLst As ListBox)
            ' Lists the entire stock number alphabetically and refines
            ' the list to the characteriztion that the user inputs.

            Dim Data As New OleDb.OleDbDataAdapter
            Dim DS As New DataSet
            Dim Cmd As OleDb.OleDbCommand
            Dim Cnn As New OleDbConnection(ConnectionString3)

            Cmd = New OleDb.OleDbCommand("AssemblyName", Cnn)
            Dim RowOrder() As DataRow
            Dim TempTable As DataTable
            Dim SortOrder As String = "AssemblyName"
            Dim strRstFilter As String
            Dim filteredDT As DataTable

            Dim NewRow As DataRow
            Dim Rows As DataRowCollection
            Dim NumRows As Integer

            Cmd.Connection = Cnn

            strRstFilter = "'-----------------------'"
            Cmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE " & strRstFilter

            Data.SelectCommand = Cmd
            DS.Clear()
            Data.Fill(DS, "AssemblyName")

            With DS.Tables("AssemblyName")

                Rows = DS.Tables("AssemblyName").Rows
                For NumRows = 0 To MainLst.Items.Count - 1

                    ' Creates a new row to the datatable for every item in the list box
                    NewRow = DS.Tables("AssemblyName").NewRow

                    MainLst.SelectedIndex = NumRows
                    If Len(Trim(MainLst.SelectedItem("AssemblyName"))) > 0 Then
                        NewRow("AssemblyName") = Trim(MainLst.SelectedItem("AssemblyName"))
                        NewRow("AssemblyNumber") = Trim(MainLst.SelectedItem("AssemblyNumber"))
                    End If

                    ' Adds the rows to the datatable
                    Rows.Add(NewRow)

                Next

                ' Queries the datatable for items that have the same keyword
                TempTable = DS.Tables("AssemblyName")
                strRstFilter = "AssemblyName LIKE '%" & Replace(RefineNum, "'", "''") & "%'"
                RowOrder = TempTable.Select(strRstFilter, SortOrder)
                filteredDT = TempTable.Clone()
                For NumRows = 0 To RowOrder.GetUpperBound(0)

                    filteredDT.ImportRow(RowOrder(NumRows))

                Next
                MainLst.DataSource = filteredDT
            End With
        End Sub

    End Class
End Namespace
