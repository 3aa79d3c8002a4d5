' Reads and writes rows of the Voice table, where each row holds a VoiceName, eight prompt texts,
' eight matching voice numbers and a LockOutUpdate flag. Each method creates its own
' OleDbConnection, fills a new DataSet table named "Voice" and, for writes, changes that in-memory
' table before DataAdapter.Update pushes the changes back through commands generated by an
' OleDbCommandBuilder. No state is kept between calls, so each call is a separate round trip to
' the database. The add and edit methods share one array layout: indices 1–8 are prompt texts,
' 9–16 are the matching voice numbers, and index 0 is never read. The lock-out flag is written to
' every row but read back only from the row with the lowest AutoNumber.
Namespace PRIDANIA

    Public Class BarcoderVoice
        ''' <summary>
        ''' Returns the Voice rows whose VoiceName matches the argument, sorted by name, and sends a
        ''' Nothing argument as an empty string. Fill errors are swallowed, so a failed query
        ''' returns an empty DataSet that may not contain a "Voice" table at all, and callers should
        ''' check for the table before indexing it.
        ''' </summary>
        Public Function GetBarcoderNamePrompts(ByVal Voicename As String) As System.Data.DataSet
            Dim NewCommand As OleDb.OleDbCommand
            Dim InfoDataAdapter As New OleDb.OleDbDataAdapter
            Dim InfoDataSet As New DataSet
            Dim CN As New OleDb.OleDbConnection(ConnectionString1)
            NewCommand = New OleDb.OleDbCommand("Voice", CN)
            NewCommand.Connection = CN
            ' OleDb binds ? placeholders by position, not by name, so the single parameter added
            ' next fills this slot. With no % or _ in the value, LIKE acts as an exact name match,
            ' and a caller can pass wildcards to widen it.
            NewCommand.CommandText = "SELECT * FROM Voice WHERE VoiceName LIKE ? ORDER BY VoiceName ;"
            NewCommand.Parameters.AddWithValue("VoiceName", If(Voicename, ""))
            InfoDataAdapter.SelectCommand = NewCommand
            InfoDataSet.Clear()
            'This will copy all info from SQL into InfoDataSet
            Try
                ' Fill opens CN and closes it again by itself, which is why no method here calls
                ' Open or Close.
                InfoDataAdapter.Fill(InfoDataSet, "Voice")
            Catch ex As Exception
            End Try
            Return (InfoDataSet)
        End Function
        ''' <summary>
        ''' Returns every Voice row sorted by VoiceName. Unlike GetBarcoderNamePrompts it has no
        ''' Try, so connection and query errors reach the caller.
        ''' </summary>
        Public Function GetInfo() As System.Data.DataSet
            Dim NewCommand As OleDb.OleDbCommand
            Dim InfoDataAdapter As New OleDb.OleDbDataAdapter
            Dim InfoDataSet As New DataSet
            Dim CN As New OleDb.OleDbConnection(ConnectionString1)
            NewCommand = New OleDb.OleDbCommand("Voice", CN)
            NewCommand.Connection = CN
            NewCommand.CommandText = "SELECT * FROM Voice  ORDER BY VoiceName ;"
            InfoDataAdapter.SelectCommand = NewCommand
            InfoDataSet.Clear()
            'This will copy all info from SQL into InfoDataSet
            InfoDataAdapter.Fill(InfoDataSet, "Voice")
            Return (InfoDataSet)
        End Function

        ''' <summary>
        ''' Inserts one new Voice row built from VoiceName and InfoAry, which is read by late
        ''' binding at indices 1 to 16 only. Prompt texts sit in 1–8 and their voice numbers in 9–16
        ''' in the same order, so an array whose upper bound is below 16 throws
        ''' IndexOutOfRangeException. No check is made for an existing row with the same name.
        ''' </summary>
        Public Sub AddBarcoderNamePrompts(ByVal VoiceName As String, ByVal InfoAry As System.Array)
            Dim cb As OleDb.OleDbCommandBuilder
            'This will find the info in the VoiceDataSet
            Dim VoiceDataAdapter As New OleDb.OleDbDataAdapter
            Dim VoiceDataSet As New DataSet
            Dim NewCommand As OleDb.OleDbCommand
            Dim CN As New OleDb.OleDbConnection(ConnectionString1)
            NewCommand = New OleDb.OleDbCommand("Voice", CN)
            NewCommand.Connection = CN
            NewCommand.CommandText = "SELECT * FROM Voice  ORDER BY VoiceName ;"
            VoiceDataAdapter.SelectCommand = NewCommand
            VoiceDataSet.Clear()
            ' The whole table is loaded only so that NewRow gets the column schema. The existing
            ' rows stay Unchanged and are not written back.
            VoiceDataAdapter.Fill(VoiceDataSet, "Voice")
            'This will add the prompt info to the Voice table
            Dim NewRow As DataRow
            Dim RowC As DataRowCollection
            RowC = VoiceDataSet.Tables("Voice").Rows
            NewRow = VoiceDataSet.Tables("Voice").NewRow()
            ' A blank or all-space name leaves VoiceName unset in the new row.
            If Len(Trim(VoiceName)) > 0 Then
                NewRow("VoiceName") = Trim(VoiceName)
            End If
            ' Trim of Nothing gives "", so a missing entry counts as blank. A blank prompt is
            ' stored as a single space rather than left empty: "   " becomes " ", while " Hello "
            ' becomes "Hello".
            If Len(Trim(InfoAry(1))) > 0 Then
                NewRow("NamePrompt") = Trim(InfoAry(1))
            Else
                NewRow("NamePrompt") = " "
            End If
            If Len(Trim(InfoAry(2))) > 0 Then
                NewRow("AccountNumPrompt") = Trim(InfoAry(2))
            Else
                NewRow("AccountNumPrompt") = " "
            End If
            If Len(Trim(InfoAry(3))) > 0 Then
                NewRow("StockNumPrompt") = Trim(InfoAry(3))
            Else
                NewRow("StockNumPrompt") = " "
            End If
            If Len(Trim(InfoAry(4))) > 0 Then
                NewRow("QtyPrompt") = Trim(InfoAry(4))
            Else
                NewRow("QtyPrompt") = " "
            End If
            If Len(Trim(InfoAry(5))) > 0 Then
                NewRow("RequisitionPrompt") = Trim(InfoAry(5))
            Else
                NewRow("RequisitionPrompt") = " "
            End If
            If Len(Trim(InfoAry(6))) > 0 Then
                NewRow("CheckIfOnOrderPrompt") = Trim(InfoAry(6))
            Else
                NewRow("CheckIfOnOrderPrompt") = " "
            End If
            If Len(Trim(InfoAry(7))) > 0 Then
                NewRow("PlaceOnOrderPrompt") = Trim(InfoAry(7))
            Else
                NewRow("PlaceOnOrderPrompt") = " "
            End If
            If Len(Trim(InfoAry(8))) > 0 Then
                NewRow("UpdateInventoryPrompt") = Trim(InfoAry(8))
            Else
                NewRow("UpdateInventoryPrompt") = " "
            End If

            ' Every voice number starts at 0, so a blank entry in slots 9–16 still stores 0
            ' instead of leaving the column unset.
            NewRow("NamePromptVoiceNum") = 0
            NewRow("AccountNumPromptVoiceNum") = 0
            NewRow("StockNumPromptVoiceNum") = 0
            NewRow("QtyPromptVoiceNum") = 0
            NewRow("RequisitionPromptVoiceNum") = 0
            NewRow("CheckIfOnOrderPromptVoiceNum") = 0
            NewRow("PlaceOnOrderPromptVoiceNum") = 0
            NewRow("UpdateInventoryPromptVoiceNum") = 0

            ' CInt rounds halves to the even integer ("2.5" gives 2) and throws
            ' InvalidCastException on text such as "abc". That exception ends the method before
            ' Update, so nothing is inserted.
            If Len(Trim(InfoAry(9))) > 0 Then
                NewRow("NamePromptVoiceNum") = CInt(InfoAry(9))
            End If
            If Len(Trim(InfoAry(10))) > 0 Then
                NewRow("AccountNumPromptVoiceNum") = CInt(InfoAry(10))
            End If
            If Len(Trim(InfoAry(11))) > 0 Then
                NewRow("StockNumPromptVoiceNum") = CInt(InfoAry(11))
            End If
            If Len(Trim(InfoAry(12))) > 0 Then
                NewRow("QtyPromptVoiceNum") = CInt(InfoAry(12))
            End If
            If Len(Trim(InfoAry(13))) > 0 Then
                NewRow("RequisitionPromptVoiceNum") = CInt(InfoAry(13))
            End If
            If Len(Trim(InfoAry(14))) > 0 Then
                NewRow("CheckIfOnOrderPromptVoiceNum") = CInt(InfoAry(14))
            End If
            If Len(Trim(InfoAry(15))) > 0 Then
                NewRow("PlaceOnOrderPromptVoiceNum") = CInt(InfoAry(15))
            End If
            If Len(Trim(InfoAry(16))) > 0 Then
                NewRow("UpdateInventoryPromptVoiceNum") = CInt(InfoAry(16))
            End If

            RowC.Add(NewRow)
            'Setup new instance of Command Builder for the DataAdapter
            cb = New OleDb.OleDbCommandBuilder(VoiceDataAdapter)
            ' Update sends only rows whose state changed, and here that is the single Added row.
            VoiceDataAdapter.Update(VoiceDataSet, "Voice")
        End Sub
        ''' <summary>
        ''' Deletes the first row, in name order, whose VoiceName matches; any further matches stay.
        ''' If nothing matches, the method exits without writing to the database.
        ''' </summary>
        Public Sub DeleteBarcoderNamePrompt(ByVal Voicename As String)
            'This will find the info in the VoiceDataSet
            Dim VoiceDataAdapter As New OleDb.OleDbDataAdapter
            Dim VoiceDataSet As New DataSet
            Dim NewCommand As OleDb.OleDbCommand
            Dim CN As New OleDb.OleDbConnection(ConnectionString1)
            NewCommand = New OleDb.OleDbCommand("Voice", CN)
            NewCommand.Connection = CN
            NewCommand.CommandText = "SELECT * FROM Voice WHERE VoiceName LIKE ? ORDER BY VoiceName ;"
            NewCommand.Parameters.AddWithValue("VoiceName", If(Voicename, ""))
            VoiceDataAdapter.SelectCommand = NewCommand
            VoiceDataSet.Clear()
            VoiceDataAdapter.Fill(VoiceDataSet, "Voice")
            If VoiceDataSet.Tables("Voice").Rows.Count = 0 Then Exit Sub
            ' Delete only marks the row, and the DELETE is sent by Update below. The builder can
            ' generate that DELETE only if the selected columns include the table's primary key;
            ' otherwise Update throws.
            VoiceDataSet.Tables("Voice").Rows(0).Delete()
            Dim cb As New OleDb.OleDbCommandBuilder(VoiceDataAdapter)
            VoiceDataAdapter.Update(VoiceDataSet, "Voice")
        End Sub
        ''' <summary>
        ''' Rewrites the prompts and voice numbers of the first row, in name order, that matches
        ''' VoiceName, using the same InfoAry layout as AddBarcoderNamePrompts. VoiceName itself is
        ''' never changed, and nothing happens if no row matches.
        ''' </summary>
        Public Sub EditBarcodePrompts(ByVal VoiceName As String, ByVal InfoAry As System.Array)
            Dim NewCommand As OleDb.OleDbCommand
            Dim cb As OleDb.OleDbCommandBuilder
            'This will find the info in the VoiceDataSet
            Dim VoiceDataAdapter As New OleDb.OleDbDataAdapter
            Dim VoiceDataSet As New DataSet
            Dim CN As New OleDb.OleDbConnection(ConnectionString1)
            NewCommand = New OleDb.OleDbCommand("Voice", CN)
            NewCommand.Connection = CN
            NewCommand.CommandText = "SELECT * FROM Voice WHERE VoiceName LIKE ? ORDER BY VoiceName ;"
            NewCommand.Parameters.AddWithValue("VoiceName", If(VoiceName, ""))
            VoiceDataAdapter.SelectCommand = NewCommand
            VoiceDataSet.Clear()
            VoiceDataAdapter.Fill(VoiceDataSet, "Voice")
            If VoiceDataSet.Tables("Voice").Rows.Count = 0 Then Exit Sub
            VoiceDataSet.Tables("Voice").Rows(0).BeginEdit()
            'This will edit the prompt info in the VoiceDataSet after testing
            If Len(Trim(InfoAry(1))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("NamePrompt") = Trim(InfoAry(1))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("NamePrompt") = " "
            End If
            If Len(Trim(InfoAry(2))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("AccountNumPrompt") = Trim(InfoAry(2))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("AccountNumPrompt") = " "
            End If
            If Len(Trim(InfoAry(3))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("StockNumPrompt") = Trim(InfoAry(3))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("StockNumPrompt") = " "
            End If
            If Len(Trim(InfoAry(4))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("QtyPrompt") = Trim(InfoAry(4))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("QtyPrompt") = " "
            End If
            If Len(Trim(InfoAry(5))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("RequisitionPrompt") = Trim(InfoAry(5))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("RequisitionPrompt") = " "
            End If
            If Len(Trim(InfoAry(6))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt") = Trim(InfoAry(6))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("CheckIfOnOrderPrompt") = " "
            End If
            If Len(Trim(InfoAry(7))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("PlaceOnOrderPrompt") = Trim(InfoAry(7))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("PlaceOnOrderPrompt") = " "
            End If
            If Len(Trim(InfoAry(8))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("UpdateInventoryPrompt") = Trim(InfoAry(8))
            Else
                VoiceDataSet.Tables("Voice").Rows(0)("UpdateInventoryPrompt") = " "
            End If
            ' Unlike the insert, a blank voice number here keeps the stored value instead of
            ' resetting it to 0. Blank prompt texts above are still overwritten with a single
            ' space.
            If Len(Trim(InfoAry(9))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("NamePromptVoiceNum") = CInt(InfoAry(9))
            End If
            If Len(Trim(InfoAry(10))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("AccountNumPromptVoiceNum") = CInt(InfoAry(10))
            End If
            If Len(Trim(InfoAry(11))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("StockNumPromptVoiceNum") = CInt(InfoAry(11))
            End If
            If Len(Trim(InfoAry(12))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("QtyPromptVoiceNum") = CInt(InfoAry(12))
            End If
            If Len(Trim(InfoAry(13))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("RequisitionPromptVoiceNum") = CInt(InfoAry(13))
            End If
            If Len(Trim(InfoAry(14))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("CheckIfOnOrderPromptVoiceNum") = CInt(InfoAry(14))
            End If
            If Len(Trim(InfoAry(15))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("PlaceOnOrderPromptVoiceNum") = CInt(InfoAry(15))
            End If
            If Len(Trim(InfoAry(16))) > 0 Then
                VoiceDataSet.Tables("Voice").Rows(0)("UpdateInventoryPromptVoiceNum") = CInt(InfoAry(16))
            End If
            ' EndEdit commits the proposed values, so the row becomes Modified and Update sends an
            ' UPDATE for it.
            VoiceDataSet.Tables("Voice").Rows(0).EndEdit()
            'Setup new instance of Command Builder for the DataAdapter
            cb = New OleDb.OleDbCommandBuilder(VoiceDataAdapter)
            VoiceDataAdapter.Update(VoiceDataSet, "Voice")
        End Sub
        ''' <summary>
        ''' Returns LockOutUpdate from the row with the lowest AutoNumber. An empty table throws on
        ''' Rows(0), and a null flag fails the implicit conversion to Boolean.
        ''' </summary>
        Public Function GetBarcodeLockOutUpdate() As Boolean
            'This will find the info in the Info DataSet
            Dim InfoDataAdapter As New OleDb.OleDbDataAdapter
            Dim InfoDataSet As New DataSet
            Dim NewCommand As OleDb.OleDbCommand
            Dim CN As New OleDb.OleDbConnection(ConnectionString1)
            NewCommand = New OleDb.OleDbCommand("Voice", CN)
            NewCommand.Connection = CN
            NewCommand.CommandText = "SELECT * FROM Voice  ORDER BY AutoNumber ;"
            InfoDataAdapter.SelectCommand = NewCommand
            InfoDataSet.Clear()
            InfoDataAdapter.Fill(InfoDataSet, "Voice")
            Return InfoDataSet.Tables("Voice").Rows(0)("LockOutUpdate")
        End Function
        ''' <summary>
        ''' Writes the same LockOutUpdate value into every Voice row, so the first row read by
        ''' GetBarcodeLockOutUpdate agrees with all the others.
        ''' </summary>
        Public Sub MarkBarcodeLockOutUpdate(ByVal LockOutUpdate As Boolean)
            Dim NewCommand As OleDb.OleDbCommand
            Dim CB As OleDb.OleDbCommandBuilder
            'This will find the info in the Info DataSet
            Dim InfoDataAdapter As New OleDb.OleDbDataAdapter
            Dim InfoDataSet As New DataSet
            Dim CN As New OleDb.OleDbConnection(ConnectionString1)
            NewCommand = New OleDb.OleDbCommand("Voice", CN)
            NewCommand.Connection = CN
            NewCommand.CommandText = "SELECT * FROM Voice  ORDER BY AutoNumber ;"
            InfoDataAdapter.SelectCommand = NewCommand
            InfoDataSet.Clear()
            InfoDataAdapter.Fill(InfoDataSet, "Voice")

            ' t runs from 1 to Count and indexes rows at t - 1. With zero rows the loop body never
            ' runs and Update has nothing to send.
            For t As Integer = 1 To InfoDataSet.Tables("Voice").Rows.Count
                InfoDataSet.Tables("Voice").Rows(t - 1).BeginEdit()
                InfoDataSet.Tables("Voice").Rows(t - 1)("LockOutUpdate") = LockOutUpdate
                InfoDataSet.Tables("Voice").Rows(t - 1).EndEdit()
            Next
            'Setup new instance of Command Builder for the DataAdapter
            CB = New OleDb.OleDbCommandBuilder(InfoDataAdapter)
            InfoDataAdapter.Update(InfoDataSet, "Voice")
        End Sub
    End Class
End Namespace
