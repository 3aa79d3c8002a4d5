' The form lets a user choose sales report criteria in a modal dialog, loads the matching dataset
' from VIC.SalesInfo using shared global criteria values, and lays out the grid for the chosen
' report option. On load it fills a warehouse picker when multi-warehouse mode is on, and closes
' the form if no warehouses exist. A shared default instance is rebuilt whenever the previous one
' was disposed. Closing disposes the criteria dialog and then the form.
Partial Friend Class SalesReportFrm
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Public Shared Property DefInstance() As SalesReportFrm
        Get
            ' Checking IsDisposed means reopening after a close yields a fresh form instead of a
            ' disposed object.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SalesReportFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SalesReportFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub SelectCriteria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCriteria.Click
        GroupBox2.Visible = False
        Dim SalesInfo As New VIC.SalesInfo
        Cursor = Cursors.WaitCursor
        ' If showing the held dialog throws, such as when it was already disposed, a new one
        ' replaces it and is shown once; a second failure is not caught.
        Try
            SalesReportCriteriaForm.ShowDialog()
        Catch A As Exception
            SalesReportCriteriaForm = New SalesReportCriteria
            SalesReportCriteriaForm.ShowDialog()
        End Try

        Cursor = Cursors.Default
        ' The query runs with whatever the globals hold once the dialog closes.
        SalesDs = SalesInfo.GetSalesReportInfo(GlobalPurchaseReportOpt, GlobalPurchaseReportDateRangeOpt, GlobalPurchaseReportStartDate, GlobalPurchaseReportEndDate, GlobalPurchaseReportBuyer, GlobalPurchaseReportSupplier, GlobalPurchaseReportCostCode, GlobalPurchaseReportNum, GlobalPurchaseReportPaidOpt, GlobalPurchaseReportWarehouseNum)
        ' Options 1, 3, 4, 5, 9, 10 and 11 share SetupGrid1, and 12 and 13 share SetupGrid4. Any
        ' unlisted value, such as 6, leaves the grid layout unchanged even though SalesDs was
        ' replaced.
        Select Case GlobalPurchaseReportOpt
            Case 1
                SetupGrid1()
            Case 2
                SetupGrid2()
            Case 3
                SetupGrid1()
            Case 4
                SetupGrid1()
            Case 5
                SetupGrid1()
            Case 9
                SetupGrid1()
            Case 10
                SetupGrid1()
            Case 11
                SetupGrid1()
            Case 12
                SetupGrid4()
            Case 13
                SetupGrid4()
            Case 14
                SetupGrid3()
            Case 15
                SetupGrid3()

        End Select

        CriteriaLbl.Text = GlobalPurchaseReportOptStr
    End Sub

    Private Sub SalesReportFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WarehouseInfo As New VIC.WareHouseInfo
        Dim Msg As MsgBoxResult
        Dim Ctr As Integer
        If MultiWarehouseFlag = 1 Then
            WarehouseDs = WarehouseInfo.LoadWarehouseDataset()

            If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
                ' Only LanguageFlag 0 or 1 shows a message; the form closes either way.
                If LanguageFlag = 0 Then
                    Msg = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")

                End If
                If LanguageFlag = 1 Then
                    Msg = MsgBox("Debes agregar un Almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                End If
                Me.Close()
                Exit Sub
            End If
            ' DoNotExecFlag stays True while the combo is bound and its selection set.
            DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            ' Ctr runs from 1, so rows are read at Ctr - 1. If several rows match, the last one is
            ' selected.
            For Ctr = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
                If WarehouseDs.Tables("WarehouseNames").Rows(Ctr - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = Ctr - 1
                End If
            Next Ctr
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            DoNotExecFlag = False
        End If
        If SalesReportsCreatePurchaseFlag = 1 Then
            AutoCreatePoFrame.Visible = True
        End If
        GroupBox1.Visible = False
        GroupBox2.Visible = False
        ' Two captions are relabelled only when CompanyPhone equals this exact value.
        If CompanyPhone = "(555) 555-0100" Then
            PaidInfullLbl.Text = "Ordered"
            InvoiceNumLbl.Text = "P.O. Prefix"
        End If
        SetupGridStyles()
    End Sub
    Private Sub SalesReportFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Errors from disposing the dialog are ignored so that closing can continue.
        Try
            SalesReportCriteriaForm.Dispose()
        Catch ex As Exception

        End Try
        Me.Dispose()
    End Sub

End Class
