Imports System.Data
Imports System.Data.OleDb
Namespace PRIDANIA
Public Class ShippingAccountInfo

    Public Function GetAllInfo() As DataSet

        Dim SADA As New OleDbDataAdapter
        Dim SADS As New DataSet

        Dim SAComm As OleDbCommand
        Dim SAConn As OleDbConnection

        SAConn = New OleDbConnection(ConnectionString1)

        SAComm = New OleDbCommand("ShippingAccount", SAConn)

        SAComm.Connection = SAConn
        SAComm.CommandText = "SELECT * FROM ShippingAccount ORDER BY ShippingAccountNum ;"

        SADA.SelectCommand = SAComm

        SADS.Clear()
        SADA.Fill(SADS, "ShippingAccount")

        Return SADS
    End Function
    Public Function GetSingleInfo(ByVal AccountNum As String) As DataSet

        Dim SADA As New OleDbDataAdapter
        Dim SADS As New DataSet

        Dim SAComm As OleDbCommand
        Dim SAConn As OleDbConnection

        SAConn = New OleDbConnection(ConnectionString1)

        SAComm = New OleDbCommand("ShippingAccount", SAConn)

        SAComm.Connection = SAConn

        SAComm.Parameters.AddWithValue("@ShippingAccountNum", If(AccountNum, String.Empty))
        SAComm.CommandText = "SELECT * FROM ShippingAccount WHERE ShippingAccountNum = ? ORDER BY ShippingAccountNum ;"

        SADA.SelectCommand = SAComm

        SADS.Clear()
        SADA.Fill(SADS, "ShippingAccount")

        Return SADS
    End Function
    Public Sub AddAccount(ByVal AccountNum As String)

        Dim SADA As New OleDbDataAdapter
        Dim SADS As New DataSet

        Dim SAComm As OleDbCommand
        Dim SAConn As OleDbConnection

        SAConn = New OleDbConnection(ConnectionString1)

        SAComm = New OleDbCommand("ShippingAccount", SAConn)

        SAComm.Connection = SAConn

        SAComm.Parameters.AddWithValue("@ShippingAccountNum", If(AccountNum, String.Empty))
        SAComm.CommandText = "SELECT * FROM ShippingAccount WHERE ShippingAccountNum = ? ORDER BY ShippingAccountNum ;"

        SADA.SelectCommand = SAComm

        SADS.Clear()
        SADA.Fill(SADS, "ShippingAccount")

        If SADS.Tables("ShippingAccount").Rows.Count > 0 Then Exit Sub

        Dim SARows As DataRowCollection = SADS.Tables("ShippingAccount").Rows
        Dim SARow As DataRow = SADS.Tables("ShippingAccount").NewRow

        If Len(Trim(AccountNum)) > 0 Then SARow("ShippingAccountNum") = AccountNum

        SARows.Add(SARow)
        Dim SACB As New OleDbCommandBuilder(SADA)
        SADA.Update(SADS, "ShippingAccount")

    End Sub
    Public Sub EditAccount(ByVal OldNum As String, ByVal AccountNum As String)

        Dim SADA As New OleDbDataAdapter
        Dim SADS As New DataSet

        Dim SAComm As OleDbCommand
        Dim SAConn As OleDbConnection

        SAConn = New OleDbConnection(ConnectionString1)

        SAComm = New OleDbCommand("ShippingAccount", SAConn)

        SAComm.Connection = SAConn

        SAComm.Parameters.AddWithValue("@ShippingAccountNum", If(OldNum, String.Empty))
        SAComm.CommandText = "SELECT * FROM ShippingAccount WHERE ShippingAccountNum = ? ORDER BY ShippingAccountNum ;"

        SADA.SelectCommand = SAComm

        SADS.Clear()
        SADA.Fill(SADS, "ShippingAccount")

        If SADS.Tables("ShippingAccount").Rows.Count > 0 Then
            SADS.Tables("ShippingAccount").Rows(0).BeginEdit()
            SADS.Tables("ShippingAccount").Rows(0)("ShippingAccountNum") = AccountNum
            SADS.Tables("ShippingAccount").Rows(0).EndEdit()

            Dim SACB As New OleDbCommandBuilder(SADA)
            SADA.Update(SADS, "ShippingAccount")
        End If

    End Sub
    Public Sub DeleteAccount(ByVal AccountNum As String)

        Dim SADA As New OleDbDataAdapter
        Dim SADS As New DataSet

        Dim SAComm As OleDbCommand
        Dim SAConn As OleDbConnection

        SAConn = New OleDbConnection(ConnectionString1)

        SAComm = New OleDbCommand("ShippingAccount", SAConn)

        SAComm.Connection = SAConn

        SAComm.Parameters.AddWithValue("@ShippingAccountNum", If(AccountNum, String.Empty))
        SAComm.CommandText = "SELECT * FROM ShippingAccount WHERE ShippingAccountNum = ? ORDER BY ShippingAccountNum ;"

        SADA.SelectCommand = SAComm

        SADS.Clear()
        SADA.Fill(SADS, "ShippingAccount")

        If SADS.Tables("ShippingAccount").Rows.Count > 0 Then

            SADS.Tables("ShippingAccount").Rows(0).Delete()

            Dim SACB As New OleDbCommandBuilder(SADA)
            SADA.Update(SADS, "ShippingAccount")

        End If
    End Sub
End Class
End Namespace
