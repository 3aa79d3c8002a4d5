Option Strict Off
Option Explicit On
Imports Interop.QBFC6
''' <summary>
''' What the Quick Books export and synchronize screens share: the Quick Books session, and the
''' check that adds an order's items to Quick Books before the order is sent.
''' </summary>
Public Class QuickBooksSessionFrm
    Inherits System.Windows.Forms.Form

    Protected qbSessionManager As QBSessionManager
    Protected msgSetRequest As IMsgSetRequest
    Private booSessionBegun As Boolean

    ''' <summary>
    ''' Opens the QuickBooks session the way the Quick Books configuration screen does (qbXML 2.0,
    ''' whichever company file is open). False when it cannot be opened.
    ''' </summary>
    Protected Function OpenConnectionBeginSession() As Boolean
        booSessionBegun = False
        Try
            qbSessionManager = New QBSessionManager
            qbSessionManager.OpenConnection("", "Visual Inventory Control - QBFC")
            qbSessionManager.BeginSession("", ENOpenMode.omDontCare)
            booSessionBegun = True
            For Each Version As String In qbSessionManager.QBXMLVersionsForSession
                If Version = "2.0" Then
                    msgSetRequest = qbSessionManager.CreateMsgSetRequest("US", 2, 0)
                    Return True
                End If
            Next
            MsgBox("This program only runs against QuickBooks installations which support the 2.0 qbXML spec.  Your version of QuickBooks does not support qbXML 2.0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Opening Quick Books")
        End Try
        EndSessionCloseConnection()
        Return False
    End Function

    Protected Sub EndSessionCloseConnection()
        Try
            If booSessionBegun = True Then
                qbSessionManager.EndSession()
                qbSessionManager.CloseConnection()
            End If
        Catch ex As Exception
        End Try
        booSessionBegun = False
    End Sub

    ''' <summary>
    ''' The Quick Books item name of a line: its stock # or manf part # as configured.
    ''' </summary>
    Protected Function QbItemName(ByVal Row As DataRow) As String
        Dim ConnectStrings As New VIC.ConnectionStrings
        Dim S1, S2, S3, S4, S5, S6, S7, S8, S11, S12, S13, S14, S15, S16, S17 As String
        Dim UseStockNum, UseManfPartNum As Boolean
        Dim CompanyType As Integer
        ConnectStrings.ReadQbConfigConfig(S1, S2, S3, S4, S5, S6, S7, S8, UseStockNum, UseManfPartNum, S11, S12, S13, S14, S15, S16, S17, CompanyType)
        If UseManfPartNum Then Return Row("ManfPartNum") & ""
        Return Row("StockNum") & ""
    End Function

    ''' <summary>
    ''' Adds to Quick Books each line item it does not know yet. False (with StatusMsg) when one
    ''' cannot be added.
    ''' </summary>
    Protected Function CheckItems(ByVal QB As VIC.QuickBooksInfo, ByVal Ds As DataSet, ByVal Table As String, ByVal SupplierName As String, ByRef StatusMsg As String) As Boolean
        Dim ItemName As String
        Dim Taxable As Boolean
        For Each Row As DataRow In Ds.Tables(Table).Rows
            ItemName = QbItemName(Row)
            If QB.CheckForItem(qbSessionManager, msgSetRequest, ItemName) = False Then
                Taxable = Row.Table.Columns.Contains("Taxable") AndAlso Not CheckNull(Row("Taxable")) AndAlso Row("Taxable") = True
                If QB.AddItem(qbSessionManager, msgSetRequest, ItemName, Row("StockNum") & "", SupplierName, Val(Row(IIf(Table = "Sales", "PurchaseUnitCost", "UnitCost")) & ""), Taxable, StatusMsg, Row("PartDescription") & "") = False Then
                    StatusMsg = "Item " & ItemName & ": " & StatusMsg
                    Return False
                End If
            End If
        Next
        Return True
    End Function
End Class
