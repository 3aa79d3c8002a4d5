Partial Class PlanningFrm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents DisplayShortageCmd As System.Windows.Forms.Button
    Public WithEvents IncludePOChk As System.Windows.Forms.CheckBox
    Public WithEvents LeadTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents QtyInStockZero As System.Windows.Forms.RadioButton
    Public WithEvents OpenPoOpt As System.Windows.Forms.RadioButton
    Public WithEvents LeadTimeOpt As System.Windows.Forms.RadioButton
    Public WithEvents AllShortagesOpt As System.Windows.Forms.RadioButton
    Public WithEvents PrintShortageCmd As System.Windows.Forms.Button
    Public WithEvents ShortagePrintFrame As System.Windows.Forms.GroupBox
    Public WithEvents SubtractQtyOnOrderChk As System.Windows.Forms.CheckBox
    Public WithEvents IncludePlanAllocationChk As System.Windows.Forms.CheckBox
    Public WithEvents CaculateShortageCmd As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents ShortageGenFrame As System.Windows.Forms.GroupBox
    Public WithEvents RemoveItemCmd As System.Windows.Forms.Button
    Public WithEvents EditItemCmd As System.Windows.Forms.Button
    Public WithEvents AddItemCmd As System.Windows.Forms.Button
    Public WithEvents ItemModifyFrame As System.Windows.Forms.GroupBox
    Public WithEvents EnterAsyTxt As System.Windows.Forms.TextBox
    Public WithEvents RefineAsyCmd As System.Windows.Forms.Button
    Public WithEvents AssyNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents AssyNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents AssySearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents SearchAsyLst As System.Windows.Forms.ListBox
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents CreateNewCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents DeleteCmd As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents IncludeLevelsChk As System.Windows.Forms.CheckBox
    Public WithEvents PlanItemRevTxt As System.Windows.Forms.TextBox
    Public WithEvents PlanItemQtyTxt As System.Windows.Forms.TextBox
    Public WithEvents PartShortageLst As System.Windows.Forms.ListBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents QtyRequiredLbl As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents QtyOnOrderLbl As System.Windows.Forms.Label
    Public WithEvents ShipDateLbl As System.Windows.Forms.Label
    Friend WithEvents PlanCommentTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents PriorPlanDate As System.Windows.Forms.DateTimePicker

    Private Shared m_vb6FormDefInstance As PlanningFrm
    Private Shared m_InitializingDefInstance As Boolean
    Private CurrentShortPartsDs As System.Data.DataSet
    Private CurrentShortageDs As System.Data.DataSet
    Private SearchWODs As System.Data.DataSet
    Private SearchWODs_1 As System.Data.DataSet
    Private SearchWOAry() As String
    Private SearchWOAry1() As String
    Private OldItemQty As Integer
    Private OldIncludeLevelsChk As Boolean
    Private NeedToClearShortageFlag As Boolean
    Private LastAssemblyHrs As Single
    Private PlanDs As System.Data.DataSet
    Private PlanItemDs As System.Data.DataSet
    Private TmpPlanInventoryDs As System.Data.DataSet
    Private CurrentPlanItemsDs As System.Data.DataSet
    Private Image As AllaTo.PRIDANIA.ViewImage = New AllaTo.PRIDANIA.ViewImage()
    Private m_IsInitializing As Boolean = True
    Private SearchBOMDs As System.Data.DataSet

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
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
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
