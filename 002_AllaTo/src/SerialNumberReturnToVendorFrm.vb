' Lets the user pick serial numbers of the current stock item to return to a vendor, then copies
' the chosen ones into the purchase order form's serial list. Load fills the labels from shared
' GlobalS values, and DisplayList loads the active serial numbers into the list box. The lot label
' reads the dataset row at the list's selected index, so list and row order must match. Closing
' succeeds only with exactly the required quantity selected and the Purchase Order Menu open, and
' DoneFlag reports the outcome.
Option Strict Off
Option Explicit On
Friend Class SerialNumberReturnToVendorFrm
	Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()
        ' Only the first instance becomes the default: either DefInstance is building it, or this
        ' form is the entry point's type.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As SerialNumberReturnToVendorFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As SerialNumberReturnToVendorFrm
        Get
            ' The Closed handler disposes the form, so the next access after closing builds a
            ' fresh one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SerialNumberReturnToVendorFrm
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SerialNumberReturnToVendorFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region 
	Private TMPSerialDs As DataSet
    ''' <summary>
    ''' Stays True until Load finishes, so SelectedIndexChanged ignores selections made while the
    ''' list is filled.
    ''' </summary>
    Dim m_IsInitializing As Boolean = True
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property
    Public Sub DisplayList()
        Dim i As Integer

        Dim tmpsn As New AllaTo.PRIDANIA.SerialNumberInfo

        TMPSerialDs = tmpsn.GetActiveSerialNumbers(GlobalS.GlobalStockNum)
        ' With no rows, the list and lot label stay empty.
        If TMPSerialDs.Tables("SerialNumbers").Rows.Count = 0 Then Exit Sub
        For i = 1 To TMPSerialDs.Tables("SerialNumbers").Rows.Count
            ' Item i - 1 matches row i - 1, which SelectedIndexChanged depends on.
            SerialNumberLst.Items.Add((TMPSerialDs.Tables("SerialNumbers").Rows(i - 1).Item("SerialNumber")))
        Next i
        If SerialNumberLst.Items.Count > 0 Then SerialNumberLst.SelectedIndex = 0
        ' The handler skips while initializing, so row 0's lot is set directly here.
        LotNumLbl.Text = TMPSerialDs.Tables("SerialNumbers").Rows(0).Item("LotNumber")
    End Sub
    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        GlobalS.DoneFlag = False
        Me.Close()
    End Sub
    Private Sub CloseCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseCmd.Click
        Dim response As MsgBoxResult
        Dim i As Integer
        ' For example, a required quantity of 3 with 2 selected shows the message, and the form
        ' stays open.
        If SerialNumberLst.SelectedItems.Count <> GlobalS.GlobalTotalQtyToRecieve Then
            response = MsgBox("Please Select " & GlobalS.GlobalTotalQtyToRecieve & " Serial #(s)", MsgBoxStyle.Information, "Incorrect Qty Selected")
        Else
            ' If that window isn't open, nothing is copied and the form stays open.
            If GlobalS.FindIfWindowOpen("Purchase Order Menu") = True Then
                For i = 1 To SerialNumberLst.Items.Count
                    If SerialNumberLst.GetSelected(i - 1) Then
                        GlobalS.PurchaseForm.SerialNumberLst.Items.Add(SerialNumberLst.Items(i - 1))
                    End If
                Next i
                GlobalS.DoneFlag = True
                Me.Close()
            End If
        End If
    End Sub
    Private Sub SerialNumberReturnToVendorFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        StockNumLbl.Text = GlobalS.GlobalStockNum
        ManfPartNumLbl.Text = GlobalS.GlobalManfPartNum
        QtyLbl.Text = GlobalS.GlobalTotalQtyToRecieve
        DisplayList()
        ' Cleared only after the list is filled, so later selection changes update the lot label.
        DefInstance.IsInitializing = False
    End Sub
    Private Sub SerialNumberLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SerialNumberLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        ' A value of -1 means nothing is selected, and indexing Rows with it would fail.
        If SerialNumberLst.SelectedIndex = -1 Then Exit Sub
        LotNumLbl.Text = TMPSerialDs.Tables("SerialNumbers").Rows(SerialNumberLst.SelectedIndex).Item("LotNumber")
    End Sub

    Private Sub SerialNumberReturnToVendorFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dispose()
    End Sub

    Private Sub SerialNumberReturnToVendorFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://help.example/HtmlHelpFiles/Purchase-Order-Serial-Numbers-Return-To-Vendor.htm")
    End Sub
End Class
