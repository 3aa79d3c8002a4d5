' Declares part of a Windows form class: its buttons, warehouse combo box and group boxes, plus
' per-instance datasets and saved values. The constructor may record the first qualifying instance
' in a shared field before building the controls, and Dispose releases the designer component
' container.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Friend Class CheckStockFrm
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance registers itself, either because the shared
        ' initializing flag is set or because this form's type declares the assembly's entry
        ' point; later instances leave the shared field unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' EntryPoint is Nothing when the executing assembly has no entry point, so the
                    ' exception this raises is swallowed by the empty Catch and no default
                    ' instance is recorded.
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
        ' Components are released only on an explicit Dispose, while the base class cleanup runs
        ' in both cases.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents ViewPurchaseCmd As System.Windows.Forms.Button
    Public WithEvents EditQtyCmd As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox

    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox

    Public WithEvents CreateListOfPartsCmd As System.Windows.Forms.Button


    Public WithEvents AddDrawingCmd As System.Windows.Forms.Button
    Public WithEvents ViewDocCmd As System.Windows.Forms.Button
    Public WithEvents DocFrame As System.Windows.Forms.GroupBox

#End Region

    ''' <summary>
    ''' Shared by every instance of the form, so whichever constructor sets it first keeps that
    ''' instance stored.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As CheckStockFrm
    Private Shared m_InitializingDefInstance As Boolean

    Private SupplierNameDS As DataSet
    Private TmpUnitCost As String
    Private OldCategoryName As String
    Private OldSubCategoryName As String
    Private TmpSerialized As Short
    Dim Image As New VIC.ViewImage
    Private SearchDs As DataSet
    Private SearchDs_4 As DataSet
    Private SupplierDs As DataSet
    Private Ds_2 As DataSet
    Private OldCheckStockSearchIndex As Short
    Private WarehouseDs As DataSet

    Private m_IsInitializing As Boolean = True

End Class
