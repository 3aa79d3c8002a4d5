' Declares the controls of a form that appears to look up or assign a stock number, and gives the
' form a VB6-style shared default instance. The constructor decides whether the new object becomes
' that default instance and then builds its controls. Dispose releases the designer's component
' container along with the base form.
Imports VB = Microsoft.VisualBasic
Partial Friend Class GetNewStockNumFrm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ManfPartNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents RefineCmd As System.Windows.Forms.Button
    Public WithEvents SearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Friend WithEvents SubmitAndCloseCmd As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
    Friend WithEvents GetNewStockNumCmd As System.Windows.Forms.Button
    Friend WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Friend WithEvents ItemTypeLbl As System.Windows.Forms.Label
    Friend WithEvents ItemTypeTxt As System.Windows.Forms.TextBox
    Friend WithEvents SerialNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents SerialNumLbl As System.Windows.Forms.Label
    Friend WithEvents QtyTxt As System.Windows.Forms.TextBox
    Friend WithEvents QtyLbl As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PartDescriptionTxt As System.Windows.Forms.TextBox
    Public WithEvents CustomSearch5Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch4Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch3Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch2Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch1Opt As System.Windows.Forms.RadioButton
    Friend WithEvents SellPriceTxt As System.Windows.Forms.TextBox
    Friend WithEvents SellPriceLbl As System.Windows.Forms.Label

    ''' <summary>
    ''' Shared default instance, so all code that reads it gets the same form object; it stays
    ''' Nothing until a constructor assigns it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As GetNewStockNumFrm
    ''' <summary>
    ''' When True, the next instance constructed becomes the default instance without the
    ''' entry-point check.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Dim SearchDs As DataSet 'Active Inventory
    Dim SearchDs_4 As DataSet 'Item Master
    Dim img As System.Drawing.Bitmap
    Dim imgFormat As System.Drawing.Imaging.ImageFormat

    Private m_IsInitializing As Boolean = True

    Public Sub New()
        MyBase.New()
        ' An existing default instance is never replaced, so only the first qualifying instance is
        ' stored.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Reflection can fail, for example when no entry point exists and EntryPoint is
                ' Nothing. The empty Catch then leaves the default instance unset instead of
                ' stopping construction.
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

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose, not when called with Disposing
        ' False.
        If Disposing Then
            ' The guard covers a form whose designer code never created a component container.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases, so the base form always frees its own resources.
        MyBase.Dispose(Disposing)
    End Sub
End Class
