' Holds a purchase-entry form's constructor and disposal, plus the per-form state and controls
' that its other partial pieces use. The constructor first decides whether this instance becomes
' the shared default instance held in m_vb6FormDefInstance, and only then builds the controls with
' InitializeComponent. Every control is a public WithEvents field, so methods declared with
' Handles receive its events and other code can read or set the control directly.
Option Strict Off
Option Explicit On
Partial Friend Class InvPurchaseFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' VB array bounds are upper indexes, so this holds 71 strings, from index 0 through 70.
	''' </summary>
	Dim InfoAry(70) As String
	
	''' <summary>
	''' Starts True for every new instance of the form.
	''' </summary>
	Dim m_IsInitializing As Boolean = True
    Dim Image As New VIC.ViewImage
    ''' <summary>
    ''' Holds five strings, from index 0 through 4.
    ''' </summary>
    Private OldCustomPurchaseTxt(4) As String

    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance is recorded, and later instances leave an existing
        ' default in place.
        If m_vb6FormDefInstance Is Nothing Then
            ' While this flag is set, the instance being built is taken as the default without any
            ' further check.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when the executing assembly has no entry method, such as a
                ' library. The resulting exception is swallowed, and no default instance is
                ' recorded.
                Try
                    ' Otherwise the form becomes the default only when its own type declares the
                    ' program's entry point, which makes it the startup form.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call, not during
        ' finalization, and is skipped when it was never created.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases, so the form's handle and child controls are still
        ' released.
        MyBase.Dispose(Disposing)
    End Sub
    ''' <summary>
    ''' WithEvents lets handler methods bind to these fields through Handles. Reassigning a field
    ''' moves that binding to the new control.
    ''' </summary>
    Public WithEvents NonInvItemChk As System.Windows.Forms.CheckBox
    Public WithEvents TaxableChk As System.Windows.Forms.CheckBox
    Public WithEvents ProductRootNum As System.Windows.Forms.TextBox
    Public WithEvents CartFrame1 As System.Windows.Forms.GroupBox
    Public WithEvents CartStyleTxt As System.Windows.Forms.TextBox
    Public WithEvents CartColorTxt As System.Windows.Forms.TextBox
    Public WithEvents CartSizeTxt As System.Windows.Forms.TextBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents CartFrame As System.Windows.Forms.GroupBox
    Public WithEvents SerializedChk As System.Windows.Forms.CheckBox
    Public WithEvents SerialNumbersCmd As System.Windows.Forms.Button
    Public WithEvents LeadTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents RevNumTxt As System.Windows.Forms.TextBox
    Public WithEvents WeightTxt As System.Windows.Forms.TextBox
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
    Public WithEvents AddCategoryCmd As System.Windows.Forms.Button
    Public WithEvents ManfPartNumCmb As System.Windows.Forms.ComboBox
    Public WithEvents CategoryCmb As System.Windows.Forms.ComboBox
    Public WithEvents UsageLocationTxt As System.Windows.Forms.TextBox
    Public WithEvents CheckNumTxt As System.Windows.Forms.TextBox
    Public WithEvents ShippingAccountNumCmb As System.Windows.Forms.ComboBox
    Public WithEvents ShipOnAccountChk As System.Windows.Forms.CheckBox
    Public WithEvents VendorInternalPartNumTxt As System.Windows.Forms.TextBox
    Public WithEvents CreditCardExpTxt As System.Windows.Forms.TextBox
    Public WithEvents CreditCardNumTxt As System.Windows.Forms.TextBox
    Public WithEvents PrintPoRecvCmd As System.Windows.Forms.Button
    Public WithEvents ManfNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents DropShipChk As System.Windows.Forms.CheckBox
    Public WithEvents ShippingCompanyTxt As System.Windows.Forms.TextBox
    Public WithEvents ServiceCmb As System.Windows.Forms.ComboBox
    Public WithEvents PrintPOCmd As System.Windows.Forms.Button
    Public WithEvents BinLocationTxt As System.Windows.Forms.TextBox
    Public WithEvents LineItemClosedChk As System.Windows.Forms.CheckBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three numbered pairs of date and quantity labels give one pair per receipt slot.
    ''' </summary>
    Public WithEvents DateRecv3Lbl As System.Windows.Forms.Label
    Public WithEvents QtyRecv3Lbl As System.Windows.Forms.Label
    Public WithEvents DateRecv2Lbl As System.Windows.Forms.Label
    Public WithEvents DateRecv1Lbl As System.Windows.Forms.Label
    Public WithEvents QtyRecv2Lbl As System.Windows.Forms.Label
    Public WithEvents QtyRecv1Lbl As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents ReceiveFrame As System.Windows.Forms.GroupBox
    Public WithEvents FobPointCmb As System.Windows.Forms.ComboBox
    Public WithEvents ShipViaCmb As System.Windows.Forms.ComboBox
    Public WithEvents TermsCmb As System.Windows.Forms.ComboBox
    Public WithEvents TrackingNumTxt As System.Windows.Forms.TextBox
    Public WithEvents ShippingCostTxt As System.Windows.Forms.TextBox
    Public WithEvents PoNumTxt As System.Windows.Forms.TextBox
    Public WithEvents TotalCostTxt As System.Windows.Forms.TextBox
    Public WithEvents BuyerCmb As System.Windows.Forms.ComboBox
    Public WithEvents UnitCostTxt As System.Windows.Forms.TextBox
    Public WithEvents QtyTxt As System.Windows.Forms.TextBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Like the controls above, this button is public, so code outside the form can change it.
    ''' </summary>
    Public WithEvents CancelCurrentCmd As System.Windows.Forms.Button
End Class
