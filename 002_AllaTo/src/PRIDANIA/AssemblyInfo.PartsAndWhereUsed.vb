Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Namespace PRIDANIA
Partial Public Class AssemblyInfo


    Sub AddAssemblyPart(ByVal ParentAssemblyNumber As String, ByVal ChildPartNum As String, _
                        ByVal Units As String, ByVal Quantity As String, ByVal RefDes As String, _
                        ByVal ItemNumber As String, ByVal RevNum As String)

        Dim InventoryData As New InventoryInfo
        Dim objCB As OleDbCommandBuilder
        Dim objAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim objCmd As OleDbCommand
        Dim CmdTxt As String
        Dim objConnection As New OleDbConnection(ConnectionString3)
        Dim Ds As DataSet
        Dim CurrRow As DataRow
        Dim IsAssembly As Boolean
        Dim objRows As DataRowCollection

        objCmd = New OleDbCommand("AssemblyMaster", objConnection)

        Ds = InventoryData.GetInventoryStockNumInfo(ChildPartNum)

        If Ds.Tables("Inventory").Rows.Count > 0 Then
            Dim StockNum As String = CType(Ds.Tables("Inventory").Rows(0).Item("StockNum"), String)


            If IsDBNull(Ds.Tables("Inventory").Rows(0).Item("Category")) Then
                IsAssembly = False
            ElseIf Ds.Tables("Inventory").Rows(0).Item("Category") = "AssemblyBOM" Then
                IsAssembly = True
            Else
                IsAssembly = False
            End If

        End If

        objCmd.Connection = objConnection
        CmdTxt = "?"
        objCmd.Parameters.AddWithValue("ParentAssemblyNumber", If(ParentAssemblyNumber, ""))
        objCmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE " & CmdTxt & " ORDER BY ChildPartNum ;"
        objAdapter.SelectCommand = objCmd
        objDataSet.Clear()
        objAdapter.Fill(objDataSet, "AssemblyMaster")
        objRows = objDataSet.Tables("AssemblyMaster").Rows
        CurrRow = objDataSet.Tables("AssemblyMaster").NewRow

        If VB.Len(Trim(ParentAssemblyNumber)) > 0 Then CurrRow("ParentAssemblyNumber") = Trim(ParentAssemblyNumber)

        If VB.Len(Trim(ChildPartNum)) > 0 Then CurrRow("ChildPartNum") = Trim(ChildPartNum)
        If VB.Len(Trim(Units)) > 0 Then CurrRow("Units") = Trim(Units)

        CurrRow("Quantity") = CType(Quantity, Integer)
        If VB.Len(Trim(RefDes)) > 0 Then CurrRow("RefDes") = Trim(RefDes)
        CurrRow("PartIsAnAssembly") = IsAssembly
        CurrRow("ItemNumber") = CType(ItemNumber, Integer)
        CurrRow("InDate") = VB.Format(Now, ComputerDateFormat)
        If VB.Len(Trim(RevNum)) > 0 Then CurrRow("RevLevel") = Trim(RevNum)

        objRows.Add(CurrRow)

        objCB = New OleDbCommandBuilder(objAdapter)
        objAdapter.Update(objDataSet, "AssemblyMaster")

    End Sub

    Sub EditAssemblyPart(ByVal ParentAssemblyNumber As String, ByVal ChildPartNum As String, ByVal Units As String, ByVal Quantity As String, ByVal RefDes As String, ByVal ItemNumber As String, ByVal UserName As String, ByVal RevLevel As String)
        Dim objCB As OleDbCommandBuilder
        Dim objAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim objCmd As OleDbCommand
        Dim CmdTxt1 As String
        Dim CmdTxt2 As String
        Dim objConnection As New OleDbConnection(ConnectionString3)


        objCmd = New OleDbCommand("AssemblyMaster", objConnection)
        objCmd.Connection = objConnection



        CmdTxt1 = "?"
        CmdTxt2 = "?"
        objCmd.Parameters.AddWithValue("ParentAssemblyNumber", If(ParentAssemblyNumber, ""))
        objCmd.Parameters.AddWithValue("ChildPartNum", If(ChildPartNum, ""))
        objCmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber = " & CmdTxt1 & " AND ChildPartNum = " & CmdTxt2 & " AND OutDate IS NULL  ORDER BY ChildPartNum ;"
        objAdapter.SelectCommand = objCmd
        objDataSet.Clear()
        objAdapter.Fill(objDataSet, "AssemblyMaster")
        If objDataSet.Tables("AssemblyMaster").Rows.Count > 0 Then
            objDataSet.Tables("AssemblyMaster").Rows(0).BeginEdit()
            If VB.Len(Trim(Units)) > 0 Then objDataSet.Tables("AssemblyMaster").Rows(0).Item("Units") = Units
            If VB.Len(Trim(RefDes)) > 0 Then
                objDataSet.Tables("AssemblyMaster").Rows(0).Item("RefDes") = RefDes
            Else
                objDataSet.Tables("AssemblyMaster").Rows(0).Item("RefDes") = Nothing
            End If
            If IsNumeric(Quantity) Then objDataSet.Tables("AssemblyMaster").Rows(0).Item("Quantity") = CType(Quantity, Integer)
            If IsNumeric(ItemNumber) Then objDataSet.Tables("AssemblyMaster").Rows(0).Item("ItemNumber") = CType(ItemNumber, Integer)
            If VB.Len(Trim(RevLevel)) > 0 Then objDataSet.Tables("AssemblyMaster").Rows(0).Item("RevLevel") = Trim(RevLevel)
            objDataSet.Tables("AssemblyMaster").Rows(0).EndEdit()
            objCB = New OleDbCommandBuilder(objAdapter)
            objAdapter.Update(objDataSet, "AssemblyMaster")
            objCmd.Parameters.Clear()
            objCmd.Parameters.AddWithValue("ParentAssemblyNumber", If(ParentAssemblyNumber, ""))
            objCmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber = " & CmdTxt1 & " ORDER BY AssemblyNumber ;"
            objAdapter.SelectCommand = objCmd
            objDataSet.Clear()
            objAdapter.Fill(objDataSet, "AssemblyName")
            If objDataSet.Tables("AssemblyName").Rows.Count > 0 Then
                objDataSet.Tables("AssemblyName").Rows(0).BeginEdit()
                objDataSet.Tables("AssemblyName").Rows(0).Item("LastChangeDate") = VB.Format(Now, ComputerDateFormat)
                objDataSet.Tables("AssemblyName").Rows(0).Item("PersonChanged") = UserName
                objDataSet.Tables("AssemblyName").Rows(0).EndEdit()
                Dim SCB = New OleDbCommandBuilder(objAdapter)
                objAdapter.Update(objDataSet, "AssemblyName")
            End If
        End If

    End Sub


    Public Function FindWhereUsed(ByVal ChildPartNum As String) As DataSet
        Dim objCB As OleDbCommandBuilder
        Dim objAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim objCmd As OleDbCommand
        Dim CmdTxt As Object
        Dim ReturnVar As String
        Dim objConnection As New OleDbConnection(ConnectionString3)

        objCmd = New OleDbCommand("AssemblyMaster", objConnection)
        objCmd.Connection = objConnection
        CmdTxt = "?"
        CmdTxt = "?"
        objCmd.Parameters.AddWithValue("ChildPartNum", If(ChildPartNum, ""))
        objCmd.CommandText = "SELECT AssemblyMaster.ChildPartNum , AssemblyMaster.ParentAssemblyNumber ,  AssemblyMaster.ItemNumber , AssemblyMaster.OutDate , AssemblyName.AssemblyNumber , AssemblyName.AssemblyName FROM AssemblyMaster LEFT OUTER JOIN AssemblyName ON AssemblyMaster.ParentAssemblyNumber = AssemblyName.AssemblyNumber Where AssemblyMaster.ChildPartNum LIKE " & CmdTxt & " AND AssemblyMaster.OutDate IS NULL " & " ORDER BY AssemblyMaster.ChildPartNum " & ";"
        objAdapter.SelectCommand = objCmd

        objDataSet.Clear()
        objAdapter.Fill(objDataSet, "AssemblyMaster")
        FindWhereUsed = objDataSet


    End Function
    Public Sub FindWhereUsedFillListBox(ByVal ChildPartNum As String, ByRef LstBx As ListBox)
        Dim objCB As OleDbCommandBuilder
        Dim objAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim objCmd As OleDbCommand
        Dim CmdTxt As Object
        Dim ReturnVar As String
        Dim objConnection As New OleDbConnection(ConnectionString3)
        Dim i As Int32

        objCmd = New OleDbCommand("AssemblyMaster", objConnection)
        objCmd.Connection = objConnection
        CmdTxt = "?"
        CmdTxt = "?"
        objCmd.Parameters.AddWithValue("ChildPartNum", If(ChildPartNum, ""))
        objCmd.CommandText = "SELECT AssemblyMaster.ChildPartNum , AssemblyMaster.ParentAssemblyNumber ,  AssemblyMaster.ItemNumber , AssemblyMaster.OutDate , AssemblyName.AssemblyNumber , AssemblyName.AssemblyName FROM AssemblyMaster LEFT OUTER JOIN AssemblyName ON AssemblyMaster.ParentAssemblyNumber = AssemblyName.AssemblyNumber Where AssemblyMaster.ChildPartNum LIKE " & CmdTxt & " AND AssemblyMaster.OutDate IS NULL " & " ORDER BY AssemblyMaster.ChildPartNum " & ";"
        objAdapter.SelectCommand = objCmd

        objDataSet.Clear()
        objAdapter.Fill(objDataSet, "AssemblyMaster")
        LstBx.Items.Clear()
        If objDataSet.Tables("AssemblyMaster").Rows.Count > 0 Then
            For i = 1 To objDataSet.Tables("AssemblyMaster").Rows.Count
                LstBx.Items.Add(objDataSet.Tables("AssemblyMaster").Rows(i - 1).Item("ParentAssemblyNumber"))
            Next i
        End If

    End Sub
    Public Function FindWhereUsedAll(ByVal ChildPartNum As String, ByVal viewHistory As CheckBox) As DataSet

        Dim objCB As OleDbCommandBuilder
        Dim objAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim objCmd As OleDbCommand

        Dim CmdTxt As String

        Dim objConnection As New OleDbConnection(ConnectionString3)


        objCmd = New OleDbCommand("AssemblyMaster", objConnection)
        objCmd.Connection = objConnection


        CmdTxt = "?"


        CmdTxt = "?"
        objCmd.Parameters.AddWithValue("ChildPartNum", If(ChildPartNum, ""))
        If viewHistory.Checked = True Then
            objCmd.CommandText = "SELECT AssemblyMaster.ChildPartNum , AssemblyMaster.ParentAssemblyNumber ,  AssemblyMaster.ItemNumber , AssemblyMaster.OutDate , AssemblyMaster.InDate  , AssemblyMaster.RevLevel ,AssemblyMaster.Quantity , AssemblyName.AssemblyNumber , AssemblyName.AssemblyName FROM AssemblyMaster LEFT OUTER JOIN AssemblyName ON AssemblyMaster.ParentAssemblyNumber = AssemblyName.AssemblyNumber Where AssemblyMaster.ChildPartNum LIKE " & CmdTxt & " ORDER BY AssemblyMaster.ChildPartNum " & ";"
        Else
            objCmd.CommandText = "SELECT AssemblyMaster.ChildPartNum , AssemblyMaster.ParentAssemblyNumber ,  AssemblyMaster.ItemNumber , AssemblyMaster.OutDate , AssemblyMaster.InDate  , AssemblyMaster.RevLevel ,AssemblyMaster.Quantity , AssemblyName.AssemblyNumber , AssemblyName.AssemblyName FROM AssemblyMaster LEFT OUTER JOIN AssemblyName ON AssemblyMaster.ParentAssemblyNumber = AssemblyName.AssemblyNumber Where AssemblyMaster.ChildPartNum LIKE " & CmdTxt & " AND AssemblyMaster.OutDate IS NULL " & " ORDER BY AssemblyMaster.ChildPartNum " & ";"
        End If
        objAdapter.SelectCommand = objCmd


        objDataSet.Clear()
        objAdapter.Fill(objDataSet, "AssemblyMaster")
        FindWhereUsedAll = objDataSet


    End Function
    Function FillWhereUsedBomInfo(ByVal AssemblyNumber As String, ByVal viewHistory As CheckBox, ByRef PB As ProgressBar) As DataSet
        Dim objCB As OleDbCommandBuilder
        Dim objAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim objCmd As OleDbCommand
        Dim CmdTxt As String
        Dim SearchString As String
        Dim rowFound() As DataRow

        Dim objConnection As New OleDbConnection(ConnectionString3)
        Dim Pur As New PurchaseInfo
        Dim Row As DataRow
        Dim objAdapterB As New OleDbDataAdapter
        Dim objDataSetB As New DataSet
        Dim objCmdB As OleDbCommand
        Dim CmdTxtB As String
        Dim objConnectionB As New OleDbConnection(ConnectionString1)
        Dim objTable As DataTable
        Dim SortExpression As String = "StockNum"
        Dim StrLen As Integer


        objCmdB = New OleDbCommand("Inventory", objConnectionB)

        objCmd = New OleDbCommand("AssemblyMaster", objConnection)

        objCmd.Connection = objConnection
        CmdTxt = "?"
        objCmd.Parameters.AddWithValue("AssemblyNumber", If(AssemblyNumber, ""))
        If viewHistory.Checked = True Then
            objCmd.CommandText = "SELECT * FROM AssemblyMaster Where ParentAssemblyNumber LIKE " & CmdTxt & " ORDER BY ItemNumber ;"
        Else
            objCmd.CommandText = "SELECT * FROM AssemblyMaster Where ParentAssemblyNumber LIKE " & CmdTxt & " AND OutDate IS NULL " & "  ORDER BY ItemNumber ;"
        End If


        objAdapter.SelectCommand = objCmd

        objDataSet.Clear()
        objAdapter.Fill(objDataSet, "AssemblyMaster")
        If objDataSet.Tables("AssemblyMaster").Rows.Count < 1 Then Return objDataSet
        CmdTxt = "'" & "------Robin-----" & "'"
        objCmdB.Connection = objConnectionB
        objCmdB.CommandText = "SELECT * FROM Inventory WHERE StockNum NOT LIKE " & CmdTxt & " ORDER BY StockNum ;"

        objAdapterB.SelectCommand = objCmdB
        objDataSetB.Clear()
        objAdapterB.Fill(objDataSetB, "Inventory")
        objTable = objDataSetB.Tables("Inventory")
        Dim ManfPartNum As String
        Dim RevNum As String
        Dim StockNum As String
        Dim ListTxt As String
        Dim PartDescr As String

        objDataSet.Tables("AssemblyMaster").Columns.Add("ListTxt", System.Type.GetType("System.String"))
        objDataSet.Tables("AssemblyMaster").Columns.Add("ManfPartNum", System.Type.GetType("System.String"))
        objDataSet.Tables("AssemblyMaster").Columns.Add("RevNum", System.Type.GetType("System.String"))
        objDataSet.Tables("AssemblyMaster").Columns.Add("StockNum", System.Type.GetType("System.String"))
        objDataSet.Tables("AssemblyMaster").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        If objDataSet.Tables("AssemblyMaster").Rows.Count > 0 Then
            PB.Maximum = objDataSet.Tables("AssemblyMaster").Rows.Count
            PB.Visible = True
        End If
        Dim RowNo As Integer
        For RowNo = 1 To objDataSet.Tables("AssemblyMaster").Rows.Count
            PB.Value = RowNo
            SearchString = "StockNum = '" & Replace(CStr(objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("ChildPartNum")), "'", "''") & "'"
            rowFound = objTable.Select(SearchString, SortExpression)
            If rowFound.Length > 0 Then
                ManfPartNum = If(IsDBNull(rowFound(0).Item("ManfPartNum")), "", CStr(rowFound(0).Item("ManfPartNum")))
                StockNum = rowFound(0).Item("StockNum")
            Else
                ManfPartNum = ""
                StockNum = ""
            End If
            If Not (CheckNull(objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("RevLevel"))) Then
                RevNum = objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("RevLevel")
            Else
                RevNum = ""
            End If
            Try
                PartDescr = rowFound(0).Item("PartDescription")
            Catch
                PartDescr = " "
            End Try
            ListTxt = objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("ItemNumber")
            StrLen = Math.Max(24 - Len(objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("ChildPartNum")), 0)
            ListTxt = ListTxt + objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("ChildPartNum") + VB.StrDup(StrLen, " ")

            ListTxt = ListTxt + PartDescr
            objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).BeginEdit()
            objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("ManfPartNum") = ManfPartNum
            objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("RevNum") = RevNum
            objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("StockNum") = StockNum
            objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("ListTxt") = ListTxt
            objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).Item("PartDescription") = PartDescr
            objDataSet.Tables("AssemblyMaster").Rows(RowNo - 1).EndEdit()

        Next RowNo
        objDataSet.AcceptChanges()


        Return objDataSet

    End Function
    Sub RemoveAssemblyPart(ByVal ParentAssemblyNumber As String, ByVal ChildPartNum As String, ByVal UserName As String)
        Dim objCB As OleDbCommandBuilder
        Dim objAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim objCmd As OleDbCommand
        Dim CmdTxt1 As Object
        Dim CmdTxt2 As Object

        Dim objConnection As New OleDbConnection(ConnectionString3)
        objCmd = New OleDbCommand("AssemblyMaster", objConnection)
        objCmd.Connection = objConnection
        CmdTxt1 = "?"
        CmdTxt2 = "?"
        objCmd.Parameters.AddWithValue("ParentAssemblyNumber", If(ParentAssemblyNumber, ""))
        objCmd.Parameters.AddWithValue("ChildPartNum", If(ChildPartNum, ""))
        objCmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber = " & CmdTxt1 & " AND ChildPartNum = " & CmdTxt2 & " AND OutDate IS NULL " & " ORDER BY ChildPartNum " & ";"

        objAdapter.SelectCommand = objCmd
        objDataSet.Clear()
        objAdapter.Fill(objDataSet, "AssemblyMaster")
        If objDataSet.Tables("AssemblyMaster").Rows.Count > 0 Then
            If objDataSet.Tables("AssemblyMaster").Rows(0).Item("PartIsAnAssembly") = False Then
                objDataSet.Tables("AssemblyMaster").Rows(0).BeginEdit()
                objDataSet.Tables("AssemblyMaster").Rows(0).Item("OutDate") = VB.Format(Now, ComputerDateFormat)
                objDataSet.Tables("AssemblyMaster").Rows(0).EndEdit()
                objCB = New OleDbCommandBuilder(objAdapter)
                objAdapter.Update(objDataSet, "AssemblyMaster")
            Else
                objDataSet.Tables("AssemblyMaster").Rows(0).Delete()
                Dim objCB2 As OleDbCommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(objAdapter)
                objAdapter.Update(objDataSet, "AssemblyMaster")

            End If

            objCmd.Parameters.Clear()
            objCmd.Parameters.AddWithValue("ParentAssemblyNumber", If(ParentAssemblyNumber, ""))
            objCmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber = " & CmdTxt1 & " ORDER BY AssemblyNumber " & ";"
            objAdapter.SelectCommand = objCmd
            objDataSet.Clear()
            objAdapter.Fill(objDataSet, "AssemblyName")
            If objDataSet.Tables("AssemblyName").Rows.Count > 0 Then
                objDataSet.Tables("AssemblyName").Rows(0).BeginEdit()
                objDataSet.Tables("AssemblyName").Rows(0).Item("LastChangeDate") = VB.Format(Now, ComputerDateFormat)
                objDataSet.Tables("AssemblyName").Rows(0).Item("PersonChanged") = UserName
                objDataSet.Tables("AssemblyName").Rows(0).EndEdit()
                Dim SCB = New OleDbCommandBuilder(objAdapter)
                objAdapter.Update(objDataSet, "AssemblyName")
            End If


        End If
    End Sub


End Class
End Namespace
