Imports System.Data.OleDb
Namespace PRIDANIA
    Partial Public Class SalesInfo

#Region " Routines "


        Sub LogQtyIssued1(ByVal AutoNumber As Integer, ByVal Qty As Integer)
            'This sub expects the auto number of the tblsales item.
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("Sales", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection

            MyOleDbCommand.CommandText = "SELECT " & _
                                    "AutoNumber , " & _
                                    "QtyIssued , " & _
                                    "CustomerOrderNum , " & _
                                    "StockNum  , " & _
                                    "AutoNumber  , " & _
                                    "DateShip  , " & _
                                    "Qty , " & _
                                    "ItemIssued , " & _
                                    "ItemNum " & _
                                    "FROM Sales" & _
                                    "  WHERE " & _
                                    "AutoNumber = " & AutoNumber & _
                                    "  ORDER BY " & _
                                    "DateShip , " & _
                                    "ItemNum ;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()

            MyDataAdapter.Fill(MyDataSet, "Sales")

            If MyDataSet.Tables("Sales").Rows.Count = 0 Then
                Exit Sub
            End If

            With MyDataSet
                .Tables("Sales").Rows(0).BeginEdit()

                If MyDataSet.Tables("Sales").Rows(0).Item("QtyIssued") + Qty >= MyDataSet.Tables("Sales").Rows(0).Item("Qty") Then
                    MyDataSet.Tables("Sales").Rows(0).Item("ItemIssued") = True
                End If

                MyDataSet.Tables("Sales").Rows(0).Item("QtyIssued") = MyDataSet.Tables("Sales").Rows(0).Item("QtyIssued") + Qty
                MyDataSet.Tables("Sales").Rows(0).EndEdit()
            End With

            MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
            MyDataAdapter.Update(MyDataSet, "Sales")

        End Sub

        Sub AddSalesSerialNumbers(ByVal AutoNumber As Integer, ByVal SerialNumberMemo As String)

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("Sales", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            MyOleDbCommand.CommandText = "SELECT " & _
                                    "AutoNumber , " & _
                                    "SerialNumber " & _
                                    "FROM Sales" & _
                                    "  WHERE " & _
                                    "AutoNumber = " & AutoNumber & _
                                    "  ORDER BY " & _
                                    "AutoNumber ;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()

            MyDataAdapter.Fill(MyDataSet, "Sales")

            If MyDataSet.Tables("Sales").Rows.Count = 0 Then
                Exit Sub
            End If

            With MyDataSet
                .Tables("Sales").Rows(0).BeginEdit()

                If Len(Trim(SerialNumberMemo)) > 0 Then
                    MyDataSet.Tables("Sales").Rows(0).Item("SerialNumber") = MyDataSet.Tables("Sales").Rows(0).Item("SerialNumber") + SerialNumberMemo
                End If

                MyDataSet.Tables("Sales").Rows(0).EndEdit()
            End With

            MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
            MyDataAdapter.Update(MyDataSet, "Sales")
        End Sub

        Function GetSalesTotalSold(ByVal StockNum As String) As Integer
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim Num As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("Sales", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            Num = Chr(39) & Replace(StockNum, "'", "''") & Chr(39)


            MyOleDbCommand.CommandText = "SELECT * FROM Sales WHERE StockNum = " & Num & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "Sales")

            If MyDataSet.Tables("Sales").Rows.Count = 0 Then
                Return 0
            End If

            Dim iTotalSold As Integer

            With MyDataSet
                For iCount = 1 To .Tables("Sales").Rows.Count
                    iTotalSold = iTotalSold + .Tables("Sales").Rows(iCount - 1).Item("Qty")
                Next
            End With
            Return iTotalSold
        End Function

        Function GetSalesDateRangeInfo(ByVal Num As String, ByVal Field As String, ByVal StartDate As String, ByVal Enddate As String) As DataSet
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("Sales", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection

            strNum = Chr(39) & Replace(Num, "'", "''") & Chr(39)

            Select Case Field
                Case "StockNumDateRange"
                    MyOleDbCommand.CommandText = "SELECT * FROM Sales  WHERE SODate BETWEEN #" & Replace(StartDate, "#", "") & "# AND #" & Replace(Enddate, "#", "") & "# AND StockNum LIKE " & strNum & " ORDER BY SODate ;"
                Case "DateRange"
                    MyOleDbCommand.CommandText = "SELECT * FROM Sales  WHERE SODate BETWEEN #" & Replace(StartDate, "#", "") & "# AND #" & Replace(Enddate, "#", "") & "# ORDER BY SODate ;"
            End Select


            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "Sales")
            Return MyDataSet

        End Function

        Sub ChangeSalesCustomerName(ByVal OldName As String, ByVal NewName As String)

            If Len(Trim(NewName)) < 1 Then Exit Sub

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim Num As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("Sales", MyOleDbConnection)
            Num = Chr(39) & Replace(OldName, "'", "''") & Chr(39)
            MyOleDbCommand.Connection = MyOleDbConnection

            MyOleDbCommand.CommandText = "SELECT * FROM Sales WHERE CustomerName LIKE " & Num & " ORDER BY StockNum ;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "Sales")
            If MyDataSet.Tables("Sales").Rows.Count > 0 Then
                With MyDataSet
                    For iCount = 0 To .Tables("Sales").Rows.Count - 1
                        .Tables("Sales").Rows(iCount).BeginEdit()

                        .Tables("Sales").Rows(iCount).Item("CustomerName") = NewName
                        .Tables("Sales").Rows(iCount).EndEdit()
                    Next
                End With

                MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
                MyDataAdapter.Update(MyDataSet, "Sales")
            End If
        End Sub
        Sub ChangeSalesStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim Num As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("Sales", MyOleDbConnection)
            Num = Chr(39) & Replace(OldNum, "'", "''") & Chr(39)
            MyOleDbCommand.Connection = MyOleDbConnection

            If WhatNum = "StockNum" Then
                MyOleDbCommand.CommandText = "SELECT  SODate , StockNum , ManfPartNum , PartDateCode , PartDescription , AutoNumber   FROM Sales WHERE StockNum  = " & Num
            End If
            If WhatNum = "ManfPartNum" Then
                MyOleDbCommand.CommandText = "SELECT  SODate , StockNum , ManfPartNum , PartDateCode , PartDescription , AutoNumber  FROM Sales WHERE ManfPartNum  = " & Num
            End If
            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "Sales")
            If MyDataSet.Tables("Sales").Rows.Count = 0 Then
                Exit Sub
            End If

            With MyDataSet
                For iCount = 1 To .Tables("Sales").Rows.Count
                    .Tables("Sales").Rows(iCount - 1).BeginEdit()

                    If WhatNum = "StockNum" Then
                        .Tables("Sales").Rows(iCount - 1).Item("StockNum") = NewNum
                    End If
                    If WhatNum = "ManfPartNum" Then
                        .Tables("Sales").Rows(iCount - 1).Item("ManfPartNum") = NewNum
                    End If
                    .Tables("Sales").Rows(iCount - 1).EndEdit()
                Next
            End With

            MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
            MyDataAdapter.Update(MyDataSet, "Sales")

        End Sub

        Sub ChangeSalesOtherInfo(ByVal OldNum As String, ByVal NewNum As String, ByVal StockNum As String, ByVal WhatNum As String)

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim Num As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("Sales", MyOleDbConnection)
            Num = Chr(39) & Replace(StockNum, "'", "''") & Chr(39)
            MyOleDbCommand.Connection = MyOleDbConnection

            MyOleDbCommand.CommandText = "SELECT  SODate , StockNum , ManfPartNum , PartDateCode , PartDescription , AutoNumber  FROM Sales WHERE StockNum  LIKE " & Num

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "Sales")
            If MyDataSet.Tables("Sales").Rows.Count = 0 Then
                Exit Sub
            End If

            With MyDataSet
                For iCount = 1 To .Tables("Sales").Rows.Count
                    .Tables("Sales").Rows(iCount - 1).BeginEdit()

                    If WhatNum = "PartDescription" Then
                        If Len(Trim(NewNum)) > 0 Then
                            .Tables("Sales").Rows(iCount - 1).Item("PartDescription") = NewNum
                        Else
                            .Tables("Sales").Rows(iCount - 1).Item("PartDescription") = " "
                        End If
                    End If
                    If WhatNum = "PartDateCode" Then
                        If Len(Trim(NewNum)) > 0 Then
                            .Tables("Sales").Rows(iCount - 1).Item("PartDateCode") = NewNum
                        Else
                            .Tables("Sales").Rows(iCount - 1).Item("PartDateCode") = " "
                        End If
                    End If
                    .Tables("Sales").Rows(iCount - 1).EndEdit()
                Next
            End With

            MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
            MyDataAdapter.Update(MyDataSet, "Sales")

        End Sub

        Function GetSOTotal(ByVal Num As String) As Single

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(Num, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                Return MyDataSet.Tables("SalesLastItemNum").Rows(0).Item("SalesOrderTotalCost")
            Else
                Return 0
            End If
        End Function

        Function GetSalesLastItemInfo(ByVal Num As String) As DataSet

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(Num, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            Return MyDataSet

        End Function

        Function GetSOTotalGP(ByVal Num As String) As Single

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(Num, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                Return MyDataSet.Tables("SalesLastItemNum").Rows(0).Item("TotalGrossProfit")
            Else
                Return 0
            End If
        End Function

        Function GetSOTotalSalesTax(ByVal Num As String) As Single
            Dim iRet As Single

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(Num, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                iRet = MyDataSet.Tables("SalesLastItemNum").Rows(0).Item("TotalSalesTax")
                Return iRet
            Else
                Return 0
            End If
        End Function
        Function GetSOLastItemNum(ByVal SalesOrderNum As String) As Integer
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(SalesOrderNum, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                Return MyDataSet.Tables("SalesLastItemNum").Rows(0).Item("LastItemNum")
            Else
                Return 0
            End If

        End Function
        Function GetSOLastItemNumInfo(ByVal SalesOrderNum As String) As DataSet
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(SalesOrderNum, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            Return MyDataSet
        End Function

        Sub Reset_InvoiceNum_PaidInFull(ByVal InvoiceNum As String)
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strInvoiceNum As String
            Dim PaidInFullFlag As Boolean

            PaidInFullFlag = True

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strInvoiceNum = Chr(39) & Replace(InvoiceNum, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE InvoiceNum LIKE " & strInvoiceNum & " AND PaidInFull = " & PaidInFullFlag & "  ORDER BY SalesOrderNum ;"
            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count = 0 Then
                Exit Sub
            End If

            Dim strNum As String
            Dim j As Integer
            With MyDataSet
                For j = 1 To .Tables("SalesLastItemNum").Rows.Count
                    .Tables("SalesLastItemNum").Rows(j - 1).BeginEdit()
                    .Tables("SalesLastItemNum").Rows(j - 1).Item("InvoiceNum") = Nothing
                    .Tables("SalesLastItemNum").Rows(j - 1).Item("PaidInFull") = False
                    .Tables("SalesLastItemNum").Rows(j - 1).EndEdit()
                Next
            End With

            MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
            MyDataAdapter.Update(MyDataSet, "SalesLastItemNum")
        End Sub

        Function GetAllItemsIssued(ByVal SalesOrderNum As String) As Boolean
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(SalesOrderNum, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                Return MyDataSet.Tables("SalesLastItemNum").Rows(0).Item("AllItemsIssued")
            End If
        End Function
        Sub MarkAllItemsIssued(ByVal SalesOrderNum As String)
            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(SalesOrderNum, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                With MyDataSet
                    .Tables("SalesLastItemNum").Rows(0).BeginEdit()
                    .Tables("SalesLastItemNum").Rows(0).Item("AllItemsIssued") = True
                    .Tables("SalesLastItemNum").Rows(0).EndEdit()
                End With

                MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
                MyDataAdapter.Update(MyDataSet, "SalesLastItemNum")
            End If
        End Sub
        Sub UpdateSOTotal(ByVal Num As String, ByVal NewTotal As Single, ByVal LastItemNum As Integer, ByVal SalesTax As Single, ByVal SalesFooter As String)

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("SalesLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(Num, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                With MyDataSet
                    .Tables("SalesLastItemNum").Rows(0).BeginEdit()
                    .Tables("SalesLastItemNum").Rows(0).Item("SalesOrderTotalCost") = NewTotal
                    .Tables("SalesLastItemNum").Rows(0).Item("LastItemNum") = LastItemNum
                    .Tables("SalesLastItemNum").Rows(0).Item("SalesOrderNum") = Num
                    .Tables("SalesLastItemNum").Rows(0).Item("TotalSalesTax") = SalesTax
                    If Len(Trim(SalesFooter)) > 0 Then
                        .Tables("SalesLastItemNum").Rows(0).Item("SalesFooter") = SalesFooter
                    Else
                        .Tables("SalesLastItemNum").Rows(0).Item("SalesFooter") = Nothing
                    End If

                    .Tables("SalesLastItemNum").Rows(0).EndEdit()
                End With

                MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
                MyDataAdapter.Update(MyDataSet, "SalesLastItemNum")
            Else
                With MyDataSet
                    MyDataRowCollection = .Tables("SalesLastItemNum").Rows
                    MyDataRow = .Tables("SalesLastItemNum").NewRow()
                    MyDataRow.Item("SalesOrderNum") = Num
                    MyDataRow.Item("SalesOrderTotalCost") = NewTotal
                    MyDataRow.Item("LastItemNum") = LastItemNum
                    MyDataRow.Item("TotalGrossProfit") = 0
                    MyDataRow.Item("TotalSalesTax") = SalesTax
                    MyDataRow.Item("AllItemsIssued") = False
                    MyDataRow.Item("QBImportFlag1") = 0
                    MyDataRow.Item("PaidInFull") = 0
                    If Len(Trim(SalesFooter)) > 0 Then
                        MyDataRow.Item("SalesFooter") = SalesFooter
                    End If

                    MyDataRowCollection.Add(MyDataRow)
                End With

                MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
                MyDataAdapter.Update(MyDataSet, "SalesLastItemNum")
            End If
        End Sub
        Sub UpdateSOTotalGP(ByVal Num As String, ByVal NewTotal As Single, ByVal LastItemNum As Integer)

            Dim MyDataAdapter As New OleDbDataAdapter()
            Dim MyDataSet As New DataSet()
            Dim MyDataRow As DataRow
            Dim MyDataRowCollection As DataRowCollection
            Dim sql As String
            Dim MyOleDbConnection As OleDbConnection
            Dim MyOleDbCommand As OleDbCommand
            Dim MyOleDbCommandBuilder As OleDbCommandBuilder
            Dim iCount As Integer
            Dim strNum As String

            MyOleDbConnection = New OleDbConnection(Global.AllaTo.GlobalS.ConnectionString1)
            MyOleDbCommand = New OleDbCommand("PoLastItemNum", MyOleDbConnection)
            MyOleDbCommand.Connection = MyOleDbConnection
            strNum = Chr(39) & Replace(Num, "'", "''") & Chr(39)

            MyOleDbCommand.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE " & strNum & " ORDER BY SalesOrderNum DESC;"

            MyDataAdapter.SelectCommand = MyOleDbCommand

            MyDataSet.Clear()
            MyDataAdapter.Fill(MyDataSet, "SalesLastItemNum")

            If MyDataSet.Tables("SalesLastItemNum").Rows.Count > 0 Then
                With MyDataSet
                    .Tables("SalesLastItemNum").Rows(0).BeginEdit()
                    .Tables("SalesLastItemNum").Rows(0).Item("TotalGrossProfit") = NewTotal
                    .Tables("SalesLastItemNum").Rows(0).Item("LastItemNum") = LastItemNum
                    .Tables("SalesLastItemNum").Rows(0).Item("SalesOrderNum") = Num
                    .Tables("SalesLastItemNum").Rows(0).EndEdit()
                End With

                MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
                MyDataAdapter.Update(MyDataSet, "SalesLastItemNum")
            Else
                With MyDataSet
                    MyDataRowCollection = .Tables("SalesLastItemNum").Rows
                    MyDataRow = .Tables("SalesLastItemNum").NewRow()
                    MyDataRow.Item("SalesOrderNum") = Num
                    MyDataRow.Item("TotalGrossProfit") = NewTotal
                    MyDataRow.Item("LastItemNum") = LastItemNum
                    MyDataRow.Item("SalesOrderTotalCost") = 0
                    MyDataRow.Item("TotalSalesTax") = 0
                    MyDataRow.Item("AllItemsIssued") = False
                    MyDataRow.Item("QBImportFlag1") = 0
                    MyDataRow.Item("PaidInFull") = 0
                    MyDataRowCollection.Add(MyDataRow)
                End With

                MyOleDbCommandBuilder = New OleDbCommandBuilder(MyDataAdapter)
                MyDataAdapter.Update(MyDataSet, "SalesLastItemNum")
            End If
        End Sub

#End Region


    End Class
End Namespace
