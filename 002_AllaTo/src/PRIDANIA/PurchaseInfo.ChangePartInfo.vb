' Edits and reads part details in the Purchase table over OleDb. Three routines follow the same
' path: they select matching rows into a DataSet, change one column in memory, and write the
' changes back through a command builder. The fourth reads a single memo field by AutoNumber. Each
' call opens its own connection from ConnectionString1, and the routines share no other state.
' Fill and Update open and close that connection themselves.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports System.Web.Mail.SmtpMail
Imports System.Web.Mail.MailMessage
Imports System.Web.Mail.MailAttachment

Namespace PRIDANIA
Partial Public Class PurchaseInfo

    ''' <summary>
    ''' WhatNum chooses whether the StockNum or the ManfPartNum column is matched and rewritten.
    ''' OldNum is used as a LIKE pattern, so every matching row gets NewNum. If OldNum holds
    ''' wildcards, several different numbers can be renamed at once.
    ''' </summary>
    Public Sub ChangePurchaseStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim cn As OleDbConnection
        Dim cm As OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim ds As New DataSet
        Dim ThisNum As String
        Dim i As Integer

        cn = New OleDbConnection(ConnectionString1)
        cm = New OleDbCommand("Purchase", cn)
        ThisNum = OldNum
        cm.Connection = cn
        If WhatNum = "StockNum" Then cm.CommandText = "SELECT  PoDate , StockNum , ManfPartNum , ManfName , PartDateCode , PartDescription , AutoNumber  FROM Purchase WHERE StockNum  LIKE ?"
        If WhatNum = "ManfPartNum" Then cm.CommandText = "SELECT  PoDate , StockNum , ManfPartNum , ManfName , PartDateCode , PartDescription , AutoNumber  FROM Purchase WHERE ManfPartNum  LIKE ?"
        ' OleDb binds parameters by the position of each ? marker, not by name, so the name given
        ' here is only a label.
        cm.Parameters.AddWithValue("OldNum", ThisNum)

        da.SelectCommand = cm
        ds.Clear()
        da.Fill(ds, "Purchase")
        ' With no matching rows the routine returns before building update commands, so nothing is
        ' written.
        If ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        ' The loop counter runs from 1, so each row is reached at index i - 1. For example, 3 rows
        ' are edited at indexes 0, 1 and 2.
        For i = 1 To ds.Tables("Purchase").Rows.Count
            ds.Tables("Purchase").Rows(i - 1).BeginEdit()
            If WhatNum = "StockNum" Then ds.Tables("Purchase").Rows(i - 1).Item("StockNum") = NewNum
            If WhatNum = "ManfPartNum" Then ds.Tables("Purchase").Rows(i - 1).Item("ManfPartNum") = NewNum
            ds.Tables("Purchase").Rows(i - 1).EndEdit()
        Next i
        ' The builder must exist before Update. It derives the UPDATE statement from the select,
        ' which must return a key column to identify rows; AutoNumber is among the selected
        ' columns.
        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "Purchase")
    End Sub

    ''' <summary>
    ''' Rows are chosen only by a LIKE match on StockNum. WhatNum names the one column that gets
    ''' NewNum.
    ''' </summary>
    Public Sub ChangePurchaseOtherInfo(ByVal OldNum As String, ByVal NewNum As String, ByVal StockNum As String, ByVal WhatNum As String, ByVal WareHouseNum As String)
        Dim cn As OleDbConnection
        Dim cm As OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim ds As New DataSet
        Dim ThisNum As String
        Dim i As Integer

        cn = New OleDbConnection(ConnectionString1)
        cm = New OleDbCommand("Purchase", cn)
        ThisNum = StockNum
        cm.Connection = cn
        cm.CommandText = "SELECT  PoDate , StockNum , ManfPartNum , ManfName , PartDateCode , PartDescription ,AutoNumber  FROM Purchase WHERE StockNum  LIKE ?"
        cm.Parameters.AddWithValue("StockNum", ThisNum)
        da.SelectCommand = cm
        ds.Clear()
        da.Fill(ds, "Purchase")
        If ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        For i = 1 To ds.Tables("Purchase").Rows.Count
            ds.Tables("Purchase").Rows(i - 1).BeginEdit()
            If WhatNum = "ManfName" Then
                ' A blank or all-space value is stored as a single space. For example, "   " is
                ' written as " ".
                If Len(Trim(NewNum)) > 0 Then
                    ds.Tables("Purchase").Rows(i - 1).Item("ManfName") = NewNum
                Else
                    ds.Tables("Purchase").Rows(i - 1).Item("ManfName") = " "
                End If
            End If
            If WhatNum = "PartDescription" Then
                If Len(Trim(NewNum)) > 0 Then
                    ds.Tables("Purchase").Rows(i - 1).Item("PartDescription") = NewNum
                Else
                    ds.Tables("Purchase").Rows(i - 1).Item("PartDescription") = " "
                End If
            End If
            If WhatNum = "PartDateCode" Then
                If Len(Trim(NewNum)) > 0 Then
                    ds.Tables("Purchase").Rows(i - 1).Item("PartDateCode") = NewNum
                Else
                    ds.Tables("Purchase").Rows(i - 1).Item("PartDateCode") = " "
                End If
            End If
            ds.Tables("Purchase").Rows(i - 1).EndEdit()
        Next i
        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "Purchase")
    End Sub

    ''' <summary>
    ''' Only the newest purchase of the stock number gets RevNum, stored in BuyForWhich.
    ''' </summary>
    Public Sub SavePurchaseRevNum(ByVal StkNum As String, ByVal RevNum As String)
        Dim cn As OleDbConnection
        Dim cm As OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim ds As New DataSet
        Dim ThisNum As String

        cn = New OleDbConnection(ConnectionString1)
        cm = New OleDbCommand("Purchase", cn)

        ThisNum = StkNum
        cm.Connection = cn
        ' Sorting by PoDate DESC puts the latest purchase at Rows(0), which is the only row edited
        ' below.
        cm.CommandText = "SELECT  PoDate , StockNum , ManfPartNum , ManfName , PartDateCode , PartDescription , AutoNumber , BuyForWhich FROM Purchase WHERE StockNum  LIKE ? ORDER BY PoDate DESC"
        cm.Parameters.AddWithValue("StockNum", ThisNum)

        da.SelectCommand = cm
        ds.Clear()
        da.Fill(ds, "Purchase")
        If ds.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If

        ds.Tables("Purchase").Rows(0).BeginEdit() 'only edit the top row
        ' A blank RevNum leaves the row unchanged, so the Update below writes nothing.
        If Len(Trim(RevNum)) > 0 Then ds.Tables("Purchase").Rows(0).Item("BuyForWhich") = RevNum

        ds.Tables("Purchase").Rows(0).EndEdit()

        cb = New OleDbCommandBuilder(da)
        da.Update(ds, "Purchase")

    End Sub


    ''' <summary>
    ''' Returns the DateRecvMemo text of the purchase with this AutoNumber. It returns "" when no
    ''' row matches or when CheckNull reports the field as null.
    ''' </summary>
    Public Function GetPurchaseReceiveDetails(ByVal AutoNum As Integer) As String
        Dim cm As OleDbCommand
        Dim cn As OleDbConnection
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet

        cn = New OleDbConnection(ConnectionString1)
        cm = New OleDbCommand("Purchase", cn)

        cm.Connection = cn
        ' AutoNum is an Integer, so concatenating it adds only digits to the SQL text.
        cm.CommandText = "SELECT PoNum , StockNum , DateRecvMemo   FROM Purchase WHERE AutoNumber = " & AutoNum & " ORDER BY StockNum ;"
        da.SelectCommand = cm
        ds.Clear()

        da.Fill(ds, "Purchase")
        If ds.Tables("Purchase").Rows.Count > 0 Then
            If Not CheckNull(ds.Tables("Purchase").Rows(0).Item("DateRecvMemo")) Then
                GetPurchaseReceiveDetails = ds.Tables("Purchase").Rows(0).Item("DateRecvMemo")
            Else
                GetPurchaseReceiveDetails = ""
            End If
        Else
            GetPurchaseReceiveDetails = ""
        End If
    End Function


End Class
End Namespace
