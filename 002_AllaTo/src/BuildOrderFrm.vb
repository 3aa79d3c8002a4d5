' Declares one partial part of a Windows Form: its WithEvents controls, the private datasets, grid
' table styles and counters it keeps as state, a constructor that only calls InitializeComponent,
' and a Dispose override that releases the components container before handing off to the base
' form.
#Region "**************** IMPORTS ****************"
Option Strict On
Imports AllaTo.BO
Imports System.Drawing.Printing
Imports AllaTo.PRIDANIA
Imports QBFC6Lib
Imports System.Data
Imports AllaTo.ValueLookups
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports AllaTo.FrequentSearch


#End Region
Partial Public Class BuildOrderFrm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls with Handles clauses, and the Public
    ''' ones can also be reached from outside the form.
    ''' </summary>
    Public WithEvents SearchAsyLst As System.Windows.Forms.ListBox
    Public WithEvents EnterAsyTxt As System.Windows.Forms.TextBox
    Public WithEvents ItemModifyFrame As System.Windows.Forms.GroupBox
    Public WithEvents RemoveItemCmd As System.Windows.Forms.Button
    Public WithEvents EditItemCmd As System.Windows.Forms.Button
    Public WithEvents AddItemCmd As System.Windows.Forms.Button
    Public WithEvents WOSearchByFrame As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents CreateNewCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents DeleteCmd As System.Windows.Forms.Button
    Public WithEvents ChangeBoName As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PurchaseOrderCreatedLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PoPrefixTxt As System.Windows.Forms.TextBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShipDateTxt As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TaxabelChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CostCodeLbl As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TotalCostLbl As System.Windows.Forms.Label
    Friend WithEvents UnitCostLbl As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents QtyOrderedLbl As System.Windows.Forms.Label

#Region " ******************* VARIABLE DECLARATION ********************* "
    ''' <summary>
    ''' Each DataSet and DataTable field starts as Nothing, so code must assign it before reading
    ''' it.
    ''' </summary>
    Private CurrentBuildOrderItemsDS As DataSet
    Private SearchBODS_1 As DataSet
    Private SearchBOMDs As DataSet
    Private Image As New AllaTo.PRIDANIA.ViewImage
    Private SearchBODS As DataSet
    Private PurchaseDetailDs As DataSet
    Private PurchaseDs As DataSet
    ''' <summary>
    ''' Each form instance gets its own pair of new table styles, created when the form is
    ''' constructed.
    ''' </summary>
    Dim GridTableStyle1 As New DataGridTableStyle
    Dim GridTableStyle2 As New DataGridTableStyle
    Private BOAssyKeySearch As String
    ''' <summary>
    ''' In VB the array bound is the highest index, so InfoAry(60) holds 61 strings, indexed 0
    ''' through 60.
    ''' </summary>
    Private InfoAry(60) As String
    Private PoCntr As Integer
    Private PoDDS As DataSet
    Private PrintPoDt As DataTable
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, managed objects such as the components container are released.
        ' When it is False, they are left alone.
        If disposing Then
            ' The components container may still be Nothing, so it is checked before Dispose is
            ' called on it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form's Dispose runs whatever the value of disposing is, so the form's own
        ' resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
