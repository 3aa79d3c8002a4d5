' Provides one shared copy of the purchase report form, sets up its optional custom fields when it
' loads, and fills a results grid from a chosen report option. SelectCriteria_Click shows the
' criteria dialog modally, then queries purchase data using only the GlobalPurchaseReport values.
' Whatever those values hold when the dialog closes decides both the returned data set and which
' of four grid layouts is built. Closing the form disposes it, and the next DefInstance read then
' creates a new form in its place.
Partial Friend Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Shared Property DefInstance() As PurchaseReportFrm
        Get
            ' A new form is built when none is cached or the cached one is disposed, so callers
            ' never receive a disposed form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' m_InitializingDefInstance is True only while the constructor call runs.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New PurchaseReportFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As PurchaseReportFrm)
            ' Assigning Nothing here makes the next Get build a fresh form.
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Public Sub ClearScreen()
        ' Hides the result picture and grid and disables PrintCmd, returning the form to its state
        ' before any report was shown.
        Picture1.Visible = False
        DBGrid1.Visible = False
        PrintCmd.Enabled = False
    End Sub
    Private Sub SelectCriteria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCriteria.Click
        Dim CriteriaDlg As New PurchaseReportCriteria
        GroupBox2.Visible = False
        Dim clsPurchaseInfo As New VIC.PurchaseInfo
        Me.Cursor = Cursors.WaitCursor

        Try
            ' ShowDialog blocks until the dialog closes. If it throws, one fresh dialog is shown
            ' instead, and a second failure leaves this handler uncaught.
            CriteriaDlg.ShowDialog()
        Catch ex As Exception
            CriteriaDlg = New PurchaseReportCriteria
            CriteriaDlg.ShowDialog()
        End Try

        Try
            CriteriaDlg = Nothing
        Catch ex As Exception
        End Try

        ' The cursor is reset once the dialog returns, so the query below runs under the default
        ' cursor.
        Me.Cursor = Cursors.Default

        ' The dialog's DialogResult is not read. Even when the dialog is closed without
        ' confirming, the query runs with the current global settings.
        PurchaseDs = clsPurchaseInfo.GetPurchaseReportInfo(GlobalPurchaseReportOpt, GlobalPurchaseReportDateRangeOpt, GlobalPurchaseReportStartDate, GlobalPurchaseReportEndDate, GlobalPurchaseReportBuyer, GlobalPurchaseReportSupplier, GlobalPurchaseReportCostCode, GlobalPurchaseReportNum, GlobalPurchaseReportPaidOpt, GlobalPurchaseReportWarehouseNum)

        ' Each report option picks one of four grid layouts. A value not listed calls no setup, so
        ' the grid keeps its previous layout.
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
            Case 6
                SetupGrid1()
            Case 7
                SetupGrid3()
            Case 8
                SetupGrid3()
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
                SetupGrid1()
            Case 15
                SetupGrid1()
            Case 16
                SetupGrid1()
            Case 17
                SetupGrid1()
            Case 18
                SetupGrid2()
            Case 19
                SetupGrid2()
            Case 20
                SetupGrid2()
            Case 21
                SetupGrid2()
            Case 22
                SetupGrid1()
            Case 23
                SetupGrid1()
            Case 24
                SetupGrid1()
            Case 25
                SetupGrid1()
            Case 26
                SetupGrid3()
            Case 27
                SetupGrid3()

        End Select
        ' The label takes its text from a separate global string rather than from the numeric
        ' option.
        CriteriaLbl.Text = GlobalPurchaseReportOptStr
    End Sub
    Private Sub PurchaseReportFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBox1.Visible = False
        GroupBox2.Visible = False
        ' Simple report type is preselected only when CompanyPhone matches this exact string;
        ' otherwise the designer's default choice stays.
        If CompanyPhone = "(555) 010-0199" Then
            ReportTypeSimple.Checked = True
        End If
        ' Each of the eight custom header and line-item fields is shown with its title only when
        ' its flag equals exactly 1. Any other value leaves the label and text box at their
        ' designer settings.
        If UsePurchaseTextField1 = 1 Then
            CustomPurchaseLbl1.Visible = True
            CustomPurchaseLbl1.Text = GlobalPurchaseTextField1Title
            CustomPurchaseTxt1.Visible = True
        End If
        If UsePurchaseTextField2 = 1 Then
            CustomPurchaseLbl2.Visible = True
            CustomPurchaseLbl2.Text = GlobalPurchaseTextField2Title
            CustomPurchaseTxt2.Visible = True
        End If
        If UsePurchaseTextField3 = 1 Then
            CustomPurchaseLbl3.Visible = True
            CustomPurchaseLbl3.Text = GlobalPurchaseTextField3Title
            CustomPurchaseTxt3.Visible = True
        End If
        If UsePurchaseTextField4 = 1 Then
            CustomPurchaseLbl4.Visible = True
            CustomPurchaseLbl4.Text = GlobalPurchaseTextField4Title
            CustomPurchaseTxt4.Visible = True
        End If
        If UsePurchaseLineItemTextField1 = 1 Then
            CustomPurchaseLineLbl1.Visible = True
            CustomPurchaseLineLbl1.Text = GlobalPurchaseLineItemTextField1Title
            CustomPurchaseLineTxt1.Visible = True
        End If
        If UsePurchaseLineItemTextField2 = 1 Then
            CustomPurchaseLineLbl2.Visible = True
            CustomPurchaseLineLbl2.Text = GlobalPurchaseLineItemTextField2Title
            CustomPurchaseLineTxt2.Visible = True
        End If
        If UsePurchaseLineItemTextField3 = 1 Then
            CustomPurchaseLineLbl3.Visible = True
            CustomPurchaseLineLbl3.Text = GlobalPurchaseLineItemTextField3Title
            CustomPurchaseLineTxt3.Visible = True
        End If
        If UsePurchaseLineItemTextField4 = 1 Then
            CustomPurchaseLineLbl4.Visible = True
            CustomPurchaseLineLbl4.Text = GlobalPurchaseLineItemTextField4Title
            CustomPurchaseLineTxt4.Visible = True
        End If
        ' Grid styles are prepared at load, before any SetupGrid call made later from
        ' SelectCriteria_Click.
        SetupGridStyles()
    End Sub
    ''' <summary>
    ''' Disposing on close marks the form IsDisposed, which makes DefInstance build a new form on
    ''' its next read.
    ''' </summary>
    Private Sub PurchaseReportFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Try
            Me.Dispose()

        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub
End Class
