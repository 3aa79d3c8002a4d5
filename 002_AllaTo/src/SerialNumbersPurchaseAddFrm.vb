Option Strict Off
Option Explicit On
''' <summary>
''' Takes the serial numbers of the items being received: the caller has added one blank serial
''' row per item received (LoadSerialNumberTable) for GlobalStockNum and GlobalPurchaseOrderNum.
''' Save sets DoneFlag = True; Cancel (or closing) removes the blank rows again and leaves DoneFlag
''' False, so the caller cancels the receive.
''' </summary>
Public Class SerialNumbersPurchaseAddFrm

    Private Shared m_vb6FormDefInstance As SerialNumbersPurchaseAddFrm
    Public Shared Property DefInstance() As SerialNumbersPurchaseAddFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_vb6FormDefInstance = New SerialNumbersPurchaseAddFrm
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SerialNumbersPurchaseAddFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Dim NewDs As DataSet

    Private Sub SerialNumbersPurchaseAddFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Serial As New VIC.SerialNumberInfo
        Dim View As DataView
        InfoLbl.Text = "Stock # " & GlobalStockNum & "    Manf Part # " & GlobalManfPartNum & "    P.O. # " & GlobalPurchaseOrderNum
        NewDs = Serial.GetSerialNumbersPoNumNull(GlobalStockNum, GlobalPurchaseOrderNum)
        For Each Col As DataColumn In NewDs.Tables("SerialNumbers").Columns
            Col.ReadOnly = Not (Col.ColumnName = "SerialNumber" Or Col.ColumnName = "LotNumber" Or Col.ColumnName = "Comment" Or (Col.ColumnName = "Condition" And SerialNumberConditionFlag))
        Next
        View = New DataView(NewDs.Tables("SerialNumbers"))
        View.AllowNew = False
        View.AllowDelete = False
        SerialGrid.DataSource = View
        SerialGrid.ReadOnly = False
    End Sub

    Private Sub SerialNumbersPurchaseAddFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Serial As New VIC.SerialNumberInfo
        If DoneFlag = False Then Serial.DeleteNullSerialNumbers(GlobalStockNum, GlobalPurchaseOrderNum)
        Me.Dispose()
    End Sub

    Private Sub SaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndClose.Click
        Dim Serial As New VIC.SerialNumberInfo
        Dim AllDs As DataSet
        Dim Found() As DataRow
        Me.BindingContext(SerialGrid.DataSource).EndCurrentEdit()
        For Each Row As DataRow In NewDs.Tables("SerialNumbers").Rows
            If Len(Trim(Row("SerialNumber") & "")) = 0 Then
                MsgBox("Please Enter a Serial Number for Each Item Received", MsgBoxStyle.Critical, "Information Required")
                Exit Sub
            End If
        Next
        Me.Cursor = Cursors.WaitCursor
        ' AddSerialNumbers pairs its rows by position with the unissued rows of the stock #, so the
        ' typed numbers are carried into those rows by AutoNumber first.
        AllDs = Serial.GetActiveSerialNumbers(GlobalStockNum)
        For Each Row As DataRow In NewDs.Tables("SerialNumbers").Rows
            Found = AllDs.Tables("SerialNumbers").Select("AutoNumber = " & Row("AutoNumber"))
            If Found.Length > 0 Then
                Found(0)("SerialNumber") = Trim(Row("SerialNumber"))
                Found(0)("LotNumber") = Row("LotNumber")
                Found(0)("Comment") = Row("Comment")
                Found(0)("Condition") = Row("Condition")
            End If
        Next
        Serial.AddSerialNumbers(GlobalStockNum, AllDs)
        Me.Cursor = Cursors.Default
        DoneFlag = True
        Me.Close()
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        DoneFlag = False
        Me.Close()
    End Sub
End Class
