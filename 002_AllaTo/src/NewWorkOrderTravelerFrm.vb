' Partial form class holding the constructor, disposal and the fields its event code shares: the
' on-screen controls, search datasets, an items table with its grid style, flags that choose which
' user-defined and serial-number fields to include, and temporary strings for one part's details.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' component container. Option Strict Off permits late binding and implicit narrowing conversions
' anywhere in the class.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Imports System.Drawing.Printing

Partial Public Class NewWorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' The base Form must be constructed before InitializeComponent creates controls and adds
        ' them to it.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call (disposing True), not
        ' during finalization; components stays Nothing when no container was created.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base disposal runs in every case, whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses bind to these controls, and assigning
    ''' a new control to a field rebinds those handlers to it.
    ''' </summary>
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Public WithEvents CreateCmd As System.Windows.Forms.Button
    Friend WithEvents GetNewNumCmd As System.Windows.Forms.Button
    Public WithEvents AddNewCustomerCmd As System.Windows.Forms.Button
    Public WithEvents CustomerNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents WorkOrderTravelerNumTxt As System.Windows.Forms.TextBox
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ItemQtyLbl As System.Windows.Forms.Label
    Friend WithEvents ItemQtyTxt As System.Windows.Forms.TextBox
    Public WithEvents OperationEditFrame As System.Windows.Forms.GroupBox
    Public WithEvents EditItemCmd As System.Windows.Forms.Button
    Public WithEvents RemoveItemCmd As System.Windows.Forms.Button
    Public WithEvents AddItemCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SelectedFrame As System.Windows.Forms.GroupBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents StockNumlbl As System.Windows.Forms.Label
    Friend WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PartDescriptionLbl As System.Windows.Forms.Label

    ''' <summary>
    ''' Declared without an As clause, so under Option Strict Off it is typed Object and every use
    ''' of it is late-bound.
    ''' </summary>
    Private CurrentDefaultTravelerPrefix
    Private SearchDs As DataSet
    Private SearchDs_4 As DataSet
    Private ItemsDT As DataTable
    ''' <summary>
    ''' Field initializers run after MyBase.New and before InitializeComponent, so each form
    ''' instance gets its own ViewImage and table style.
    ''' </summary>
    Private Image1 As New ViewImage
    Private GridTableStyle1 As New DataGridTableStyle

    ''' <summary>
    ''' These Booleans start False and the link strings start as Nothing until code assigns them.
    ''' </summary>
    Private IncludeUserDef1 As Boolean
    Private IncludeUserDef2 As Boolean
    Private IncludeUserDef3 As Boolean
    Private IncludeUserDef4 As Boolean
    Private IncludeSerialNum As Boolean
    Private User1LinkTo As String
    Private User2LinkTo As String
    Private User3LinkTo As String
    Private User4LinkTo As String

    ''' <summary>
    ''' Each of these strings is Nothing until it is assigned, so reading one too early returns
    ''' Nothing.
    ''' </summary>
    Private TmpPartDateCode As String
    Private TmpCategory As String
    Private TmpUsageLocation As String
    Private TmpWeight As String
    Private TmpUserField1 As String
    Private TmpUserField2 As String
    Private TmpUserField3 As String
    Private TmpUserField4 As String
    Private TmpUserField5 As String

End Class
