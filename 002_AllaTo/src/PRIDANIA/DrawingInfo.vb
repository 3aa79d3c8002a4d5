' Reads and changes rows of the Drawing table, which links drawing files to stock numbers, through
' GlobalS.ConnectionString4. Each method fills a fresh DataSet from a SELECT, edits, adds or
' deletes rows in memory, and then lets an OleDbCommandBuilder turn those changes into the
' commands run by one adapter Update. Lookups by stock number use a LIKE parameter, and lookups by
' AutoNumber put the integer into the SQL text. FixDrawingPath shortens stored PDF paths to their
' folder. CreateBlankDT hands out an empty typed table for reports.
Imports System.Data.OleDb

Namespace PRIDANIA
Public Class DrawingInfo
    ''' <summary>
    ''' Returns all Drawing rows whose StockNum matches the pattern, sorted by drawing number and
    ''' then file type.
    ''' </summary>
    Public Function GetInfo(ByVal StockNum As String) As DataSet
        Dim DA As OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString4)
        Dim cm As OleDbCommand
        Dim CB As OleDbCommandBuilder

        cm = New OleDbCommand("Drawing", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Drawing WHERE StockNum LIKE ? ORDER BY DrawingNumber , FileType ;"
        ' A Nothing stock number is sent as an empty string. Because of LIKE, any % or _ in the
        ' value acts as a wildcard.
        cm.Parameters.AddWithValue("StockNum", If(StockNum, ""))

        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "Drawing")
        Return DS
    End Function
    ''' <summary>
    ''' For every row whose DrawingPath ends in .pdf (in any case), cuts the path back to the text
    ''' before its last backslash. Rows with no backslash keep their path.
    ''' </summary>
    Public Sub FixDrawingPath(ByVal PB As ProgressBar)
        Dim i As Integer
        Dim KeepString As String
        Dim DrPath As String
        Dim CurStr As String

        Dim DA As OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString4)
        Dim cm As OleDbCommand
        Dim CB As OleDbCommandBuilder

        cm = New OleDbCommand("Drawing", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Drawing ORDER BY AutoNumber  ;"
        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "Drawing")
        If DS.Tables("Drawing").Rows.Count = 0 Then
            Exit Sub
        End If

        PB.Maximum = DS.Tables("Drawing").Rows.Count
        PB.Visible = True
        For IndexNumber As Integer = 1 To DS.Tables("Drawing").Rows.Count
            PB.Value = IndexNumber
            ' Rows for which GlobalS.CheckNull returns true are skipped.
            If GlobalS.CheckNull(DS.Tables("Drawing").Rows(IndexNumber - 1).Item("DrawingPath")) Then
            Else
                DrPath = CType(DS.Tables("Drawing").Rows(IndexNumber - 1).Item("DrawingPath"), String)
                KeepString = ""
                If UCase(Microsoft.VisualBasic.Right(DrPath, 4)) = ".PDF" Then
                    Dim StrCnt As Integer = 0
                    For i = Len(DrPath) To 1 Step -1
                        StrCnt = StrCnt + 1
                        CurStr = Mid$(DrPath, i, 1)
                        If CurStr = "\" Then
                            ' For "C:\Dr\A1.pdf" (length 12), the backslash is found at position 6
                            ' with StrCnt = 7. Mid takes the first 12 - 7 = 5 characters, "C:\Dr",
                            ' with no trailing backslash.
                            KeepString = Mid(DrPath, 1, Len(DrPath) - StrCnt)
                            DS.Tables("Drawing").Rows(IndexNumber - 1).BeginEdit()
                            DS.Tables("Drawing").Rows(IndexNumber - 1).Item("DrawingPath") = KeepString
                            DS.Tables("Drawing").Rows(IndexNumber - 1).EndEdit()
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        CB = New OleDbCommandBuilder(DA)
        ' All changed rows are written in one Update, after the whole table has been scanned.
        DA.Update(DS, "Drawing")

        PB.Visible = False


    End Sub

    ''' <summary>
    ''' Inserts one Drawing row. Blank or whitespace-only arguments leave their column unset, and
    ''' DrawingNumber, Title and DrawingPath are cut to 255 characters.
    ''' </summary>
    Public Sub AddNewDrawing(ByVal DrawingNumber As String, _
                            ByVal Title As String, _
                            ByVal StockNum As String, _
                            ByVal DrawingPath As String, _
                            ByVal FileType As String)


        Dim DS As DataSet = New DataSet
        Dim DR As DataRow
        Dim DRC As DataRowCollection
        Dim DA As New OleDbDataAdapter
        Dim DS2 As DataSet = New DataSet
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString4)
        Dim cm As OleDbCommand
        Dim CBOleDbCommandBuilder As OleDbCommandBuilder

        cm = New OleDbCommand("Drawing", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Drawing WHERE StockNum LIKE ? ORDER BY DrawingNumber , FileType ;"
        cm.Parameters.AddWithValue("StockNum", If(StockNum, ""))
        DA.SelectCommand = cm
        DS2.Clear()
        ' The filled table supplies the column schema for NewRow and the SELECT from which the
        ' command builder derives its INSERT. The matching rows themselves are left unchanged.
        DA.Fill(DS2, "Drawing")

        DRC = DS2.Tables("Drawing").Rows
        DR = DS2.Tables("Drawing").NewRow

        If Len(Trim(DrawingNumber)) > 0 Then
            DR.Item("DrawingNumber") = Left(DrawingNumber, 255)
        End If
        If Len(Trim(Title)) > 0 Then
            DR.Item("Title") = Left(Title, 255)
        End If
        If Len(Trim(StockNum)) > 0 Then
            DR.Item("StockNum") = StockNum
        End If
        If Len(Trim(DrawingPath)) > 0 Then
            DR.Item("DrawingPath") = Left(DrawingPath, 255)
        End If
        If Len(Trim(FileType)) > 0 Then
            DR.Item("FileType") = FileType
        End If
        ' Adding the row marks it Added, so the Update below inserts only this row.
        DRC.Add(DR)
        CBOleDbCommandBuilder = New OleDbCommandBuilder(DA)
        DA.Update(DS2, "Drawing")

    End Sub
    ''' <summary>
    ''' Deletes the Drawing row with the given AutoNumber. If no row has that number, nothing
    ''' happens.
    ''' </summary>
    Public Sub DeleteDrawing(ByVal AutoNum As Integer)
        Dim DA As OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString4)
        Dim cm As OleDbCommand

        cm = New OleDbCommand("Drawing", cn)
        cm.Connection = cn
        ' AutoNum is an Integer, so the concatenated text is always a plain number.
        cm.CommandText = "SELECT * FROM Drawing WHERE AutoNumber = " & CStr(AutoNum) & " ORDER BY DrawingNumber , FileType ;"
        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "Drawing")
        If DS.Tables("Drawing").Rows.Count > 0 Then
            ' Only the first returned row is deleted.
            DS.Tables("Drawing").Rows(0).Delete()
            Dim CBOleDbCommandBuilder As OleDbCommandBuilder
            CBOleDbCommandBuilder = New OleDbCommandBuilder(DA)
            DA.Update(DS, "Drawing")
        End If
    End Sub

    ''' <summary>
    ''' Sets the Title of the first row with this AutoNumber. If no row matches, it returns without
    ''' changes.
    ''' </summary>
    Public Sub EditDrawing(ByVal AutoNumber As Integer, ByVal Title As String)

        Dim DS As DataSet = New DataSet
        Dim DA As New OleDbDataAdapter
        Dim DS2 As DataSet = New DataSet
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString4)
        Dim cm As OleDbCommand
        Dim CBOleDbCommandBuilder As OleDbCommandBuilder

        cm = New OleDbCommand("Drawing", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Drawing WHERE AutoNumber = " & AutoNumber & " ORDER BY DrawingNumber , FileType ;"
        DA.SelectCommand = cm
        DS2.Clear()
        DA.Fill(DS2, "Drawing")

        If DS2.Tables("Drawing").Rows.Count = 0 Then
            Exit Sub
        End If

        DS2.Tables("Drawing").Rows(0).BeginEdit()
        If Len(Trim(Title)) > 0 Then
            DS2.Tables("Drawing").Rows(0).Item("Title") = Title
        Else
            ' A blank or whitespace-only title is stored as a single space, not an empty string.
            DS2.Tables("Drawing").Rows(0).Item("Title") = " "
        End If
        DS2.Tables("Drawing").Rows(0).EndEdit()
        CBOleDbCommandBuilder = New OleDbCommandBuilder(DA)
        DA.Update(DS2, "Drawing")

    End Sub

    ''' <summary>
    ''' Moves every drawing whose StockNum matches OldNum, as a LIKE pattern, to NewNum.
    ''' </summary>
    Public Sub ChangeStockNum(ByVal OldNum As String, _
                                 ByVal NewNum As String, _
                                 ByVal WhatNum As String)

        Dim DS As DataSet = New DataSet
        Dim DA As New OleDbDataAdapter
        Dim DS2 As DataSet = New DataSet
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString4)
        Dim cm As OleDbCommand
        Dim CB As OleDbCommandBuilder

        cm = New OleDbCommand("Drawing", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Drawing WHERE StockNum LIKE ? ORDER BY DrawingNumber , FileType ;"
        cm.Parameters.AddWithValue("StockNum", If(OldNum, ""))
        DA.SelectCommand = cm
        DS2.Clear()
        DA.Fill(DS2, "Drawing")
        If DS2.Tables("Drawing").Rows.Count = 0 Then
            Exit Sub
        End If
        ' Every matching row gets the same NewNum, and all of them are written by the single
        ' Update below.
        For i As Integer = 1 To DS2.Tables("Drawing").Rows.Count
            DS2.Tables("Drawing").Rows(i - 1).BeginEdit()
            DS2.Tables("Drawing").Rows(i - 1).Item("StockNum") = NewNum
            DS2.Tables("Drawing").Rows(i - 1).EndEdit()
        Next

        CB = New OleDbCommandBuilder(DA)
        DA.Update(DS2, "Drawing")

    End Sub
    ''' <summary>
    ''' Deletes every Drawing row whose StockNum matches the LIKE pattern.
    ''' </summary>
    Public Sub DeleteALLDrawingStockNum(ByVal StockNum As String)
        Dim DA As OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString4)
        Dim cm As OleDbCommand

        cm = New OleDbCommand("Drawing", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Drawing WHERE StockNum LIKE ? ORDER BY StockNum ;"
        cm.Parameters.AddWithValue("StockNum", If(StockNum, ""))
        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "Drawing")
        If DS.Tables("Drawing").Rows.Count > 0 Then
            ' Delete only marks an unchanged row as Deleted, without removing it from the
            ' collection. Indexing by position therefore stays valid through the loop, and Update
            ' then removes them in the database.
            For i As Integer = 1 To DS.Tables("Drawing").Rows.Count
                DS.Tables("Drawing").Rows(i - 1).Delete()
            Next
            Dim CB As OleDbCommandBuilder
            CB = New OleDbCommandBuilder(DA)
            DA.Update(DS, "Drawing")
        End If
    End Sub
    ''' <summary>
    ''' Returns a new, empty ReportDataset.DrawingDataTable, typed with the Drawing columns, without
    ''' touching the database.
    ''' </summary>
    Public Function CreateBlankDT() As DataTable
        Dim DT As DataTable

        DT = New ReportDataset.DrawingDataTable
        CreateBlankDT = DT
    End Function
End Class
End Namespace
