Option Strict Off
Option Explicit On
''' <summary>
''' Shows the serial numbers of GlobalStockNum. With SerialNumberEditFlag = 1 the caller has just
''' added blank serial rows (LoadSerialNumberTable) and the unissued serial numbers can be typed in
''' and saved (SaveAndClose); with 0 all its serial numbers are only shown.
''' </summary>
Public Class SerialNumbersFrm

    Private Shared m_vb6FormDefInstance As SerialNumbersFrm
    Public Shared Property DefInstance() As SerialNumbersFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_vb6FormDefInstance = New SerialNumbersFrm
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SerialNumbersFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Dim SerialDs As DataSet
    Dim SerialView As DataView

    Private Sub SerialNumbersFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Serial As New VIC.SerialNumberInfo
        InfoLbl.Text = "Stock # " & GlobalStockNum & "    Manf Part # " & GlobalManfPartNum
        ' Editing pairs its rows with AddSerialNumbers, which reads the unissued rows in the same
        ' order as GetActiveSerialNumbers.
        If SerialNumberEditFlag = 1 Then
            SerialDs = Serial.GetActiveSerialNumbers(GlobalStockNum)
        Else
            SerialDs = Serial.GetSerialNumbers(GlobalStockNum)
        End If
        For Each Col As DataColumn In SerialDs.Tables("SerialNumbers").Columns
            Col.ReadOnly = Not (Col.ColumnName = "SerialNumber" Or Col.ColumnName = "LotNumber" Or Col.ColumnName = "Comment" Or (Col.ColumnName = "Condition" And SerialNumberConditionFlag))
        Next
        SerialView = New DataView(SerialDs.Tables("SerialNumbers"))
        SerialView.AllowNew = False
        SerialView.AllowDelete = False
        SerialGrid.DataSource = SerialView
        SerialGrid.ReadOnly = (SerialNumberEditFlag <> 1)
    End Sub

    Private Sub SerialNumbersFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndClose.Click
        Dim Serial As New VIC.SerialNumberInfo
        If SerialNumberEditFlag <> 1 Then Exit Sub
        Me.BindingContext(SerialView).EndCurrentEdit()
        Me.Cursor = Cursors.WaitCursor
        Serial.AddSerialNumbers(GlobalStockNum, SerialDs)
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
