' Declares a Windows Forms window's state: grid table styles, datasets and tables for a traveler
' and its items, operations, sign-offs and search results, a view-image object, inclusion flags,
' Crystal Reports objects and the on-screen controls. No field here is read or written by the
' methods shown. The constructor only calls InitializeComponent, and Dispose frees the component
' container before handing cleanup to the base form.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

#Region "Data Tables/Datasets"
    'Declaration of DataSet for bindillngd controls
    Dim GridTableStyle1 As New System.Windows.Forms.DataGridTableStyle
    Dim GridTableStyle2 As New System.Windows.Forms.DataGridTableStyle
    Dim GridTableStyle3 As New System.Windows.Forms.DataGridTableStyle
    Dim GridTableStyle4 As New System.Windows.Forms.DataGridTableStyle
    Dim GridTableStyle5 As New System.Windows.Forms.DataGridTableStyle

    ''' <summary>
    ''' These datasets are declared without New, so each stays Nothing until assigned; code that
    ''' reads one first must check for Nothing or it fails with a null reference.
    ''' </summary>
    Dim TravelerDS As DataSet
    Dim TravelerItemsDS As DataSet
    Dim TravelerOperationsDS As DataSet
    Dim TravelerSignOffDS As DataSet
    Dim SearchDs As DataSet
    Dim Image1 As New VIC.ViewImage
    ''' <summary>
    ''' These five flags start as False, the Boolean default, until set.
    ''' </summary>
    Dim IncludeUserDef1 As Boolean
    Dim IncludeUserDef2 As Boolean
    Dim IncludeUserDef3 As Boolean
    Dim IncludeUserDef4 As Boolean
    Dim IncludeSerialNum As Boolean
    ''' <summary>
    ''' Both tables are declared without an instance, so they are Nothing until assigned.
    ''' </summary>
    Dim TravelerStartStopDT As DataTable
    Dim TravelerStartStopDT1 As DataTable
#End Region

#Region "Data Ready Code"
    ''' <summary>
    ''' In Visual Basic the bound 70 is the last index, so InfoAry holds 71 strings, indices 0
    ''' through 70, and each starts as Nothing rather than an empty string.
    ''' </summary>
    Dim InfoAry(70) As String 'String arrya to save values in the table variables for speed later
    ''' <summary>
    ''' Likewise DataInfoAry holds 51 strings, indices 0 through 50.
    ''' </summary>
    Dim DataInfoAry(50) As String ' String array to save values of grid control info
    ''' <summary>
    ''' The sections, report objects, subreport object and subreport document are declared without
    ''' New and stay Nothing until assigned.
    ''' </summary>
    Dim crSections As Sections
    Dim crReportObjects As ReportObjects
    Dim crSubreportObject As SubreportObject
    Dim crSubReportDoc As ReportDocument
    ''' <summary>
    ''' Unlike the other Crystal fields, this report document is created with New, so an instance
    ''' exists as soon as the form is constructed.
    ''' </summary>
    Dim crReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Both flags start as False.
    ''' </summary>
    Dim HasSignOffs As Boolean
    Dim CreatePDF As Boolean
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Friend WithEvents CreateNewCmd As System.Windows.Forms.Button
    Friend WithEvents TravelerItemsFrame As System.Windows.Forms.GroupBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ItemCommentRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents TravelerInfoFrame As System.Windows.Forms.GroupBox
    Friend WithEvents WOComment As System.Windows.Forms.RichTextBox
    Friend WithEvents DueDateLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TravelerDateCreatedLbl As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CustomerNameLbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TravelerNameLbl As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TravelerNumLbl As System.Windows.Forms.Label
    Friend WithEvents AddOperationTemplateCmd As System.Windows.Forms.Button
    Friend WithEvents TravelerOperationsFrame As System.Windows.Forms.GroupBox
    Friend WithEvents WOClosedlbl As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents WODateClosedLbl As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents WOTotalCostLbl As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents WOTotalHours As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DBGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents LoginFrame As System.Windows.Forms.GroupBox
    Public WithEvents LoginUserNameDrop As System.Windows.Forms.ComboBox
    Friend WithEvents UserDefField1Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField1Lbl_Info As System.Windows.Forms.Label
    Friend WithEvents UserDefField2Lbl_Info As System.Windows.Forms.Label
    Friend WithEvents UserDefField2Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField3Lbl_Info As System.Windows.Forms.Label
    Friend WithEvents UserDefField3Lbl As System.Windows.Forms.Label
    Friend WithEvents UserDefField4Lbl_Info As System.Windows.Forms.Label

    ''' <summary>
    ''' Controls declared WithEvents above are Nothing until InitializeComponent assigns them, so it
    ''' must run before any code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; components can be Nothing, and
        ' AndAlso skips the Dispose call in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not components existed, so the form's own handle and
        ' controls are still released.
        MyBase.Dispose(disposing)
    End Sub
End Class
