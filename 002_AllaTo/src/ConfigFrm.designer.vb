Partial Class ConfigFrm
    Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()
        m_IsInitializing = True
        DefInstance = Me
        IsInitializing = True
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents QuotationScreenChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame31 As System.Windows.Forms.GroupBox
    Public WithEvents MarkUpPercentTxt As System.Windows.Forms.TextBox
    Public WithEvents UseMarkedUpPriceOpt As System.Windows.Forms.RadioButton
    Public WithEvents UseSellPriceOpt As System.Windows.Forms.RadioButton
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Frame30 As System.Windows.Forms.GroupBox
    Public WithEvents Frame27 As System.Windows.Forms.GroupBox
    Public WithEvents DonationChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame26 As System.Windows.Forms.GroupBox
    Public WithEvents BomFormat3Opt As System.Windows.Forms.RadioButton
    Public WithEvents BomFormat2Opt As System.Windows.Forms.RadioButton
    Public WithEvents BomFormat1Opt As System.Windows.Forms.RadioButton
    Public WithEvents BomImportFrame As System.Windows.Forms.GroupBox
    Public WithEvents EnableCartChk As System.Windows.Forms.CheckBox
    Public WithEvents UseSalesTaxChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame25 As System.Windows.Forms.GroupBox
    Public WithEvents IncludeQtyInstockChk As System.Windows.Forms.CheckBox
    Public WithEvents ManfPartNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame29 As System.Windows.Forms.GroupBox
    Public WithEvents SalesTaxPercentTxt As System.Windows.Forms.TextBox
    Public WithEvents CartEnableSalesTax As System.Windows.Forms.CheckBox
    Public WithEvents SalesTaxPercentLbl As System.Windows.Forms.Label
    Public WithEvents Frame22 As System.Windows.Forms.GroupBox
    Public WithEvents StartAtLoginScreenChk As System.Windows.Forms.CheckBox
    Public WithEvents IncludeExtDescription As System.Windows.Forms.CheckBox
    Public WithEvents IncludeSellPrice As System.Windows.Forms.CheckBox
    Public WithEvents IncludeUnitCost As System.Windows.Forms.CheckBox
    Public WithEvents SearchByProductID As System.Windows.Forms.CheckBox
    Public WithEvents SearchSupplierName As System.Windows.Forms.CheckBox
    Public WithEvents SearchSupplierPartNum As System.Windows.Forms.CheckBox
    Public WithEvents SearchCategory As System.Windows.Forms.CheckBox
    Public WithEvents SearchDescription As System.Windows.Forms.CheckBox
    Public WithEvents SearchStockNum As System.Windows.Forms.CheckBox
    Public WithEvents SearchManfPartNum As System.Windows.Forms.CheckBox
    Public WithEvents Frame24 As System.Windows.Forms.GroupBox
    Public WithEvents EmailAddressTxt As System.Windows.Forms.TextBox
    Public WithEvents EmailPendingChk As System.Windows.Forms.CheckBox
    Public WithEvents CartHasStyleChk As System.Windows.Forms.CheckBox
    Public WithEvents CartHasColorChk As System.Windows.Forms.CheckBox
    Public WithEvents CartHasSizeChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame23 As System.Windows.Forms.GroupBox
    Public WithEvents UsePasswordChk As System.Windows.Forms.CheckBox
    Public WithEvents EmailAddrLbl As System.Windows.Forms.Label
    Public WithEvents ShoppingcartFrame As System.Windows.Forms.GroupBox
    Public WithEvents VendorTrackingOpt As System.Windows.Forms.CheckBox
    Public WithEvents Frame19 As System.Windows.Forms.GroupBox
    Public WithEvents AddSubAssembliesChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame17 As System.Windows.Forms.GroupBox
    Public WithEvents SerializedAssembliesChk As System.Windows.Forms.CheckBox
    Public WithEvents SerializedInvChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame16 As System.Windows.Forms.GroupBox
    Public WithEvents SPComm4Opt As System.Windows.Forms.RadioButton
    Public WithEvents SPComm3Opt As System.Windows.Forms.RadioButton
    Public WithEvents SPComm2Opt As System.Windows.Forms.RadioButton
    Public WithEvents SPComm1Opt As System.Windows.Forms.RadioButton
    Public WithEvents SpeedPurchaseComPortFrame As System.Windows.Forms.GroupBox
    Public WithEvents SpeedPurchaseChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame15 As System.Windows.Forms.GroupBox
    Public WithEvents EcoAutoRevUpChk As System.Windows.Forms.CheckBox
    Public WithEvents EcoAlphaRevOpt As System.Windows.Forms.RadioButton
    Public WithEvents EcoAutoNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents EcoControlFrame As System.Windows.Forms.GroupBox
    Public WithEvents EcoEnableChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame14 As System.Windows.Forms.GroupBox
    Public WithEvents NegativeInvChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents MultiWHOffOpt As System.Windows.Forms.RadioButton
    Public WithEvents MultiWHOnOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents SuppressPromptChk As System.Windows.Forms.CheckBox
    Public WithEvents BarcodePromptFrame As System.Windows.Forms.GroupBox
    Public WithEvents Size2Opt As System.Windows.Forms.RadioButton
End Class
