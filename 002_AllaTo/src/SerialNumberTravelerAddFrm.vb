Option Strict Off
Option Explicit On
''' <summary>
''' Records the serial numbers built on a traveler item. The traveler sets GlobalWorkOrderNum (the
''' traveler #), GlobalStockNum and GlobalTotalQtyToRecieve (the item quantity); the serial numbers
''' are kept with the traveler # in place of a purchase order #.
''' </summary>
Public Class SerialNumberTravelerAddFrm
    Private Sub SerialNumberTravelerAddFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub
    Private Sub SerialNumberTravelerAddFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FillList()
        Dim Serial As New VIC.SerialNumberInfo
        SerialLst.Items.Clear()
        For Each Row As DataRow In Serial.GetSerialNumbersPoNumNotNull(GlobalStockNum, GlobalWorkOrderNum).Tables("SerialNumbers").Rows
            SerialLst.Items.Add(Row("SerialNumber") & "")
        Next
        InfoLbl.Text = "Stock # " & GlobalStockNum & " :  " & SerialLst.Items.Count & " of " & GlobalTotalQtyToRecieve & " Serial #s entered"
    End Sub

    Private Sub AddCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCmd.Click
        Dim Serial As New VIC.SerialNumberInfo
        SerialNumTxt.Text = Trim(SerialNumTxt.Text)
        If Len(SerialNumTxt.Text) = 0 Then Exit Sub
        If Serial.CheckForValidSerialNumber(GlobalStockNum, SerialNumTxt.Text) Then
            MsgBox("Duplicate Serial # please Change", MsgBoxStyle.Critical, SerialNumTxt.Text)
            Exit Sub
        End If
        Serial.LoadSerialNumberTable(GlobalStockNum, "", GlobalWorkOrderNum, 1, "", SerialNumTxt.Text)
        SerialNumTxt.Text = ""
        FillList()
        SerialNumTxt.Focus()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
