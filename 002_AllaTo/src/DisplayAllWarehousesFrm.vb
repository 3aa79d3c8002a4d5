' A form that lists, for the stock number in GlobalStockNum, one read-only grid row per warehouse.
' Load first fetches the warehouse dataset and closes the form if it has no warehouse names.
' Otherwise it fills a blank inventory table from that dataset, and SetupGrid1 styles the grid and
' binds it to that table. The two fields carry the data from Load to SetupGrid1, so SetupGrid1
' must run only after both are set.
Option Strict Off
Option Explicit On 
Partial Public Class DisplayAllWarehousesFrm
    Inherits System.Windows.Forms.Form
#Region "Data Declarations"
    ''' <summary>
    ''' Loaded once in Load; its WarehouseNames table decides whether the form opens at all, and it
    ''' is passed on to fill InventoryTable.
    ''' </summary>
    Private WarehouseDs As DataSet
    ''' <summary>
    ''' Stays Nothing if Load bails out early; otherwise it is the grid's data source.
    ''' </summary>
    Private InventoryTable As DataTable
#End Region 'Data Declarations

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub DisplayAllWarehousesFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WarehouseArea As New VIC.WareHouseInfo
        Dim Inventory As New VIC.InventoryInfo

        WarehouseDs = WarehouseArea.LoadWarehouseDataset
        ' With zero warehouse names there is nothing to fill. A flag other than 0 or 1 shows no
        ' message but still closes the form.
        If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
            If LanguageFlag = 0 Then 'english
                MsgBox("Must Add a Warehouse First" & vbCr & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
            End If
            If LanguageFlag = 1 Then 'spanish
                MsgBox("Debes agregar un almacén primero" & vbCr & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
            End If
            ' Exit Sub keeps the table from being built and the grid from being bound on a closing
            ' form.
            Me.Close()
            Exit Sub
        End If '  there are no warehouse for this item <Must come first
        ' The table starts blank and is then filled in place for the current stock number, so the
        ' grid shows only that item's rows.
        InventoryTable = Inventory.CreateBlankDT
        Inventory.GetAllWarehouseInformation(InventoryTable, GlobalStockNum, WarehouseDs)
        SetupGrid1()
    End Sub

    Private Sub DisplayAllWarehousesFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' A disposed form cannot be shown again, so each display needs a new instance. A dialog is
        ' left to its caller: closed from Load, it is still inside ShowDialog.
        If Not Me.Modal Then Me.Dispose()
    End Sub

    Private Sub SetupGrid1()
        Dim DGTS As New DataGridTableStyle
        ' A DataGrid applies a table style only when its MappingName equals the bound table's
        ' name, so the table must be named Inventory for these columns and headers to take effect.
        DGTS.MappingName = "Inventory"
        DGTS.AlternatingBackColor = System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)
        'Create TextBox Columns
        Dim TextCol0 As New DataGridTextBoxColumn
        Dim TextCol1 As New DataGridTextBoxColumn
        Dim TextCol2 As New DataGridTextBoxColumn
        Dim TextCol3 As New DataGridTextBoxColumn
        Dim TextCol4 As New DataGridTextBoxColumn
        With TextCol0
            .MappingName = "WarehouseNum"
            If GlobalS.LanguageFlag = 0 Then 'english
                .HeaderText = "Warehouse Number"
            End If
            If GlobalS.LanguageFlag = 1 Then 'spanish
                .HeaderText = "Almacén Número"
            End If
            .Width = 135
            .Alignment = HorizontalAlignment.Left
            ' Disabling each column's TextBox keeps cells from entering edit mode, so the grid
            ' stays display-only.
            .TextBox.Enabled = False
        End With
        With TextCol1
            .MappingName = "QtyInStock"
            If GlobalS.LanguageFlag = 0 Then 'english
                .HeaderText = "QtyInStock"
            End If
            If GlobalS.LanguageFlag = 1 Then 'spanish
                .HeaderText = "Inventario Cant."
            End If
            .Width = 75
            .Alignment = HorizontalAlignment.Right
            .TextBox.Enabled = False
            ' The trailing 0 shows zero as "0" rather than blank, and the commas turn on grouping
            ' by the culture's group size. For example, 1234567 displays as "1,234,567".
            .Format = "###,####,###,##0"
        End With
        With TextCol2
            .MappingName = "BinLocation"
            If GlobalS.LanguageFlag = 0 Then 'english
                .HeaderText = "Bin Location"
            End If
            If GlobalS.LanguageFlag = 1 Then 'spanish
                .HeaderText = "Localización"
            End If
            .Width = 150
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TextCol3
            .MappingName = "ReOrderQty"
            If GlobalS.LanguageFlag = 0 Then 'english
                .HeaderText = "Re-Order Point"
            End If
            If GlobalS.LanguageFlag = 1 Then 'spanish
                .HeaderText = "Mínimo Inventario"
            End If
            .Width = 80
            .Alignment = HorizontalAlignment.Right
            .TextBox.Enabled = False
            .Format = "###,####,###,##0"
        End With
        With TextCol4
            .MappingName = "MaxQty"
            If GlobalS.LanguageFlag = 0 Then 'english
                .HeaderText = "Max Qty"
            End If
            If GlobalS.LanguageFlag = 1 Then 'spanish
                .HeaderText = "máx cant"
            End If
            .Width = 75
            .Alignment = HorizontalAlignment.Right
            .TextBox.Enabled = False
            .Format = "###,####,###,##0"
        End With
        With DGTS.GridColumnStyles
            .Add(TextCol0)
            .Add(TextCol1)
            .Add(TextCol2)
            .Add(TextCol3)
            .Add(TextCol4)
        End With
        ' Only the first style is kept. If one is already present, this new DGTS is discarded and
        ' the existing style stays in force.
        If DBGrid1.TableStyles.Count = 0 Then 'Table Styles Are not Loaded Once THE Table is DISPLAYED
            DBGrid1.TableStyles.Add(DGTS)
        End If
        DBGrid1.DataSource = InventoryTable
        With DBGrid1
            ExpandAllRows(DBGrid1)
            ' The row-count check ensures row 0 exists before NavigateTo is called with it.
            If InventoryTable.Rows.Count > 0 Then
                .NavigateTo(0, "Inventory")
            End If
        End With
    End Sub

End Class
