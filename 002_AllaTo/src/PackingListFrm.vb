' Declares the controls and data fields of a Windows Forms screen for item entries, boxes with
' weights in pounds or kilograms, and printing, and keeps one shared default instance of the form.
' The constructor can make the new form that default before it builds the controls. A default is
' only ever set when none exists yet. Dispose releases the component container and then defers to
' the base form.
Option Strict Off
Option Explicit On
Partial Friend Class PackingListFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds designer components that Dispose releases. It may be Nothing, so Dispose checks it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents ContryOfOrignCmb As System.Windows.Forms.ComboBox
    Public WithEvents DateCodeTxt As System.Windows.Forms.TextBox
    Public WithEvents EditItemCmd As System.Windows.Forms.Button
    Public WithEvents AddItemCmd As System.Windows.Forms.Button
    Public WithEvents RemoveItemCmd As System.Windows.Forms.Button
    Public WithEvents PackagingTypeCmb As System.Windows.Forms.ComboBox
    Public WithEvents QtyOfPkgTxt As System.Windows.Forms.TextBox
    Public WithEvents ItemNumList As System.Windows.Forms.ListBox
    Public WithEvents QtyEachPkgTxt As System.Windows.Forms.TextBox
    Public WithEvents ItemTypeCmb As System.Windows.Forms.ComboBox
    Public WithEvents ContryofOriginLbl As System.Windows.Forms.Label
    Public WithEvents SalesQtyLbl As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents TotalNumOfItemsLbl As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents InternalStockNumLbl As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents CustomerStockNumLbl As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents TotalPieceslbl As System.Windows.Forms.Label
    Public WithEvents ItemFrame As System.Windows.Forms.GroupBox
    Public WithEvents RemoveBoxCmd As System.Windows.Forms.Button
    Public WithEvents AddBoxCmd As System.Windows.Forms.Button
    Public WithEvents BoxNumberLst As System.Windows.Forms.ListBox
    Public WithEvents BoxWeightTxt As System.Windows.Forms.TextBox
    Public WithEvents LbsOpt As System.Windows.Forms.RadioButton
    Public WithEvents KgOpt As System.Windows.Forms.RadioButton
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TotalNumOfBoxesLbl As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents BoxFrame As System.Windows.Forms.GroupBox
    Public WithEvents Avery5168Opt As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Shared default instance. It is assigned at most once, by the first constructor call that
    ''' qualifies, and later instances never replace it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As PackingListFrm
    ''' <summary>
    ''' When True at construction time, the new instance becomes the default without the entry point
    ''' check.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

	Dim CountryCodeDs As DataSet
    Dim PackingListBoxDs As DataSet
    Dim PackingListDs As DataSet
    Dim Image As New AllaTo.PRIDANIA.ViewImage
    Dim SearchDs As DataSet
    Dim SalesDs As DataSet
    Dim DosPath As String
    Dim WarehouseDs As DataSet
    ''' <summary>
    ''' Starts True for every new instance.
    ''' </summary>
    Dim m_IsInitializing As Boolean = True

    Public Sub New()
        MyBase.New()
        ' Skipped once a default exists, so only the first qualifying form is recorded.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' A library assembly has no entry point, so EntryPoint is Nothing and reading
                    ' DeclaringType throws. The empty Catch swallows that, and construction
                    ' continues without setting a default.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposing is True for an explicit Dispose call and False from finalization. Only the
    ''' explicit path touches the managed component container.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always frees its own resources.
        MyBase.Dispose(Disposing)
    End Sub
End Class
