' Defines the column layouts for a WinForms DataGrid that shows sales orders, by filling four
' designer-created DataGridTableStyle fields (GridTableStyle1 to GridTableStyle4) inside
' SetupGridStyles. All four are mapped to the same "Sales" table name, so whichever style is
' placed in the grid's TableStyles decides which columns a Sales table shows and in what order.
' The four layouts are a detail view with 16 columns, a type-ahead view with 14, a standard order
' view with 9 and a summary view with 17. Every column is a read-only text column whose header
' language comes from LanguageFlag. The drop-ship columns are collapsed or shown according to
' SalesShipToOtherLineItemFlag. Both flags and ComputerDateFormat are read only once per call, so
' they must hold their final values before SetupGridStyles runs.
Partial Friend Class SalesReportFrm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds and attaches every column style in one pass, with no return value. It needs
    ''' GridTableStyle1 to GridTableStyle4 to exist already and needs LanguageFlag,
    ''' SalesShipToOtherLineItemFlag and ComputerDateFormat to be set first. Headers and widths are
    ''' copied from those values when the method runs, so changing a flag later does not update
    ''' existing columns unless the styles are rebuilt.
    ''' </summary>
    Private Sub SetupGridStyles()


#Region "Detail Table Style Defs"
        ' The mapping name must match the name of the bound table or list exactly, or the grid
        ' ignores this style and falls back to its own generated columns. The other three styles
        ' use the same name, so they are alternatives for the same Sales data rather than styles
        ' for different tables.
        GridTableStyle1.MappingName = "Sales"

        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        Dim TextCol1 As New DataGridTextBoxColumn
        ' The number in each variable name does not give the on-screen position. The Add calls at
        ' the end of this region set the left-to-right order, so TextCol2 is shown tenth and
        ' TextCol12 is shown last.
        Dim TextCol2 As New DataGridTextBoxColumn
        Dim TextCol3 As New DataGridTextBoxColumn
        Dim TextCol4 As New DataGridTextBoxColumn
        Dim TextCol5 As New DataGridTextBoxColumn
        Dim TextCol6 As New DataGridTextBoxColumn
        Dim TextCol7 As New DataGridTextBoxColumn
        Dim TextCol8 As New DataGridTextBoxColumn
        Dim TextCol9 As New DataGridTextBoxColumn
        Dim TextCol10 As New DataGridTextBoxColumn
        Dim TextCol11 As New DataGridTextBoxColumn
        Dim TextCol12 As New DataGridTextBoxColumn
        Dim TextCol13 As New DataGridTextBoxColumn
        Dim TextCol14 As New DataGridTextBoxColumn
        Dim TextCol15 As New DataGridTextBoxColumn
        Dim TextCol16 As New DataGridTextBoxColumn

        ' Every column in this method follows the same pattern. MappingName picks the data column.
        ' LanguageFlag 0 gives an English header and 1 gives a Spanish header; any other value
        ' assigns no header here. Width is in pixels. NullText "" shows database nulls as a blank
        ' cell.
        With TextCol1
            .MappingName = "SalesOrderNum"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. #"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Disabling the hosted edit TextBox stops the user from typing into the cell, so the
            ' grid works as a read-only report view even if the grid itself allows editing.
            .TextBox.Enabled = False
        End With
        ' The SO date column sets Format but no NullText. A null date therefore shows the column
        ' style's default null text rather than the blank used by the other columns. The same
        ' holds for every SODate column in this method.
        With TextCol4
            .MappingName = "SODate"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. Date"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            ' ComputerDateFormat is used as the .NET format string for the date value. It is read
            ' once here, so it must already hold the wanted pattern when SetupGridStyles is
            ' called.
            .Format = ComputerDateFormat
        End With

        With TextCol5
            .MappingName = "CustomerName"
            If (LanguageFlag = 0) Then .HeaderText = "Customer"
            If (LanguageFlag = 1) Then .HeaderText = "Cliente"
            ' At 300 pixels the customer name is the widest column in this layout apart from the
            ' drop-ship address. The same width is repeated in the standard and summary layouts so
            ' names line up when the style is switched.
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol6
            .MappingName = "CustomerOrderNum"
            If (LanguageFlag = 0) Then .HeaderText = "Customer Order #"
            If (LanguageFlag = 1) Then .HeaderText = "# de pedido del cliente"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol7
            .MappingName = "SalesPerson"
            If (LanguageFlag = 0) Then .HeaderText = "Sales Person"
            If (LanguageFlag = 1) Then .HeaderText = "Vendedor"
            .Width = 110
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextCol8
            .MappingName = "Terms"
            If (LanguageFlag = 0) Then .HeaderText = "Terms"
            If (LanguageFlag = 1) Then .HeaderText = "Términos"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        ' TextCol10 is configured before TextCol9 because TextCol9 is reused for the drop-ship
        ' flag further down. Only the Add sequence decides where each column appears.
        With TextCol10
            .MappingName = "FobPoint"
            If (LanguageFlag = 0) Then .HeaderText = "Fob Point"
            If (LanguageFlag = 1) Then .HeaderText = "Fob Punto"
            .Width = 80
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        ' Unlike the matching ShipVia columns in the type-ahead and summary layouts, which set 60,
        ' this one assigns no Width. It keeps whatever width a new DataGridTextBoxColumn starts
        ' with.
        With TextCol11
            .MappingName = "ShipVia"
            If (LanguageFlag = 0) Then .HeaderText = "Ship Via"
            If (LanguageFlag = 1) Then .HeaderText = "Transportar Por"
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        '11/09/06 - adding new sales fields to the order form
        With TextCol3
            ' Service and the following TrackingNum column are placed in the Add list directly
            ' after ShipVia, so the shipping details sit together on screen.
            .MappingName = "Service"
            If (LanguageFlag = 0) Then .HeaderText = "Service"
            If (LanguageFlag = 1) Then .HeaderText = "Servicio"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol2
            .MappingName = "TrackingNum"
            If (LanguageFlag = 0) Then .HeaderText = "Tracking #"
            If (LanguageFlag = 1) Then .HeaderText = "Rastreo #"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With


        ' ShipOnDifferentAccount and WePayShipping get only 40 pixels each. The long Spanish
        ' header chosen under LanguageFlag 1 does not change the width.
        With TextCol13
            .MappingName = "ShipOnDifferentAccount"
            If (LanguageFlag = 0) Then .HeaderText = "ShipOnDifferentAccount"
            If (LanguageFlag = 1) Then .HeaderText = "Proyecto de Ley Envío a Cuenta # Diferente"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol14
            .MappingName = "ShippingAccountNum"
            If (LanguageFlag = 0) Then .HeaderText = "Shipping Account #"
            If (LanguageFlag = 1) Then .HeaderText = "Envío # de cuenta"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextCol9
            .MappingName = "DropShipItem"
            If (LanguageFlag = 0) Then .HeaderText = "DropShip"
            If (LanguageFlag = 1) Then .HeaderText = "Gota Nave"

            ' The drop-ship columns are always added to the style. Their visibility comes only
            ' from width: SalesShipToOtherLineItemFlag 0 gives 40 pixels, and any other value, for
            ' example 1, gives 0 so the column takes no space.
            If (SalesShipToOtherLineItemFlag = 0) Then
                .Width = 40
            Else
                .Width = 0
            End If

            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextCol15
            .MappingName = "DropShipAddress"
            If (LanguageFlag = 0) Then .HeaderText = "Drop Ship Address"
            If (LanguageFlag = 1) Then .HeaderText = "Envio a Otra Dirreccion"

            ' This uses the same flag test as the DropShip column above, so the address (500
            ' pixels) and its flag column appear or disappear together. If one test is changed
            ' without the other, a lone drop-ship column is left visible.
            If (SalesShipToOtherLineItemFlag = 0) Then
                .Width = 500
            Else
                .Width = 0
            End If

            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextCol16
            ' WePayShipping has no width condition, so it is shown whatever
            ' SalesShipToOtherLineItemFlag holds.
            .MappingName = "WePayShipping"
            If (LanguageFlag = 0) Then .HeaderText = "WePayShipping"
            If (LanguageFlag = 1) Then .HeaderText = "Nosotros Rendimos Envío"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol12
            ' Amendment is configured last here and is also added last. In all four layouts it is
            ' the rightmost column.
            .MappingName = "Amendment"
            If (LanguageFlag = 0) Then .HeaderText = "Amendment"
            If (LanguageFlag = 1) Then .HeaderText = "Enmienda"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The grid shows columns in the order they are added. This gives SalesOrderNum, SODate,
        ' CustomerName, CustomerOrderNum, SalesPerson, Terms, FobPoint, ShipVia, Service,
        ' TrackingNum, the two account columns, the two drop-ship columns, WePayShipping and
        ' Amendment. A Sales column with no style here is not displayed.
        With GridTableStyle1.GridColumnStyles
            .Add(TextCol1)
            .Add(TextCol4)
            .Add(TextCol5)
            .Add(TextCol6)
            .Add(TextCol7)
            .Add(TextCol8)
            .Add(TextCol10)
            .Add(TextCol11)
            .Add(TextCol3)
            .Add(TextCol2)
            .Add(TextCol13)
            .Add(TextCol14)
            .Add(TextCol9)
            .Add(TextCol15)
            .Add(TextCol16)
            .Add(TextCol12)
        End With
#End Region

#Region "Type Ahead Table Style Defs"
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        GridTableStyle2.MappingName = "Sales"

        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        Dim SoTextCol1 As New DataGridTextBoxColumn
        ' The type-ahead layout repeats the detail columns but leaves out CustomerName and
        ' CustomerOrderNum, so it declares 14 columns instead of 16.
        Dim SoTextCol2 As New DataGridTextBoxColumn
        Dim SoTextCol3 As New DataGridTextBoxColumn
        Dim SoTextCol4 As New DataGridTextBoxColumn
        Dim SoTextCol5 As New DataGridTextBoxColumn
        Dim SoTextCol6 As New DataGridTextBoxColumn
        Dim SoTextCol7 As New DataGridTextBoxColumn
        Dim SoTextCol8 As New DataGridTextBoxColumn
        Dim SoTextCol9 As New DataGridTextBoxColumn
        Dim SoTextCol10 As New DataGridTextBoxColumn
        Dim SoTextCol11 As New DataGridTextBoxColumn
        Dim SoTextCol12 As New DataGridTextBoxColumn
        Dim SoTextCol13 As New DataGridTextBoxColumn
        Dim SoTextCol14 As New DataGridTextBoxColumn

        ' SalesOrderNum is added first in every layout, so the order number is always the leftmost
        ' column whichever style is active.
        With SoTextCol1
            .MappingName = "SalesOrderNum"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. #"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SoTextCol2
            .MappingName = "SODate"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. Date"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            ' ComputerDateFormat again sets the SODate display here. All date columns in this
            ' method share that one format string, so changing it changes every layout at once.
            .Format = ComputerDateFormat

        End With


        With SoTextCol3
            .MappingName = "SalesPerson"
            ' This English header is written "SalesPerson" without a space, while the detail
            ' layout uses "Sales Person". The headers are separate literals in each layout and are
            ' not shared.
            If (LanguageFlag = 0) Then .HeaderText = "SalesPerson"
            If (LanguageFlag = 1) Then .HeaderText = "Vendedor"
            .Width = 110
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol4
            .MappingName = "Terms"
            If (LanguageFlag = 0) Then .HeaderText = "Terms"
            If (LanguageFlag = 1) Then .HeaderText = "Términos"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol5
            .MappingName = "FobPoint"
            If (LanguageFlag = 0) Then .HeaderText = "Fob Point"
            If (LanguageFlag = 1) Then .HeaderText = "Fob Punto"
            .Width = 80
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol6
            .MappingName = "ShipVia"
            If (LanguageFlag = 0) Then .HeaderText = "Ship Via"
            If (LanguageFlag = 1) Then .HeaderText = "Transportar Por"
            ' Here ShipVia is given 60 pixels explicitly.
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol7
            .MappingName = "Service"
            If (LanguageFlag = 0) Then .HeaderText = "Service"
            If (LanguageFlag = 1) Then .HeaderText = "Servicio"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SoTextCol8
            .MappingName = "TrackingNum"
            If (LanguageFlag = 0) Then .HeaderText = "Tracking #"
            If (LanguageFlag = 1) Then .HeaderText = "Rastreo #"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol10
            ' SoTextCol10 to SoTextCol14 are added before SoTextCol9. That puts the account and
            ' drop-ship group ahead of Amendment, which is SoTextCol9.
            .MappingName = "ShipOnDifferentAccount"
            If (LanguageFlag = 0) Then .HeaderText = "ShipOnDifferentAccount"
            If (LanguageFlag = 1) Then .HeaderText = "Proyecto de Ley Envío a Cuenta # Diferente"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SoTextCol11
            .MappingName = "ShippingAccountNum"
            If (LanguageFlag = 0) Then .HeaderText = "Shipping Account #"
            If (LanguageFlag = 1) Then .HeaderText = "Envío # de cuenta"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol12
            .MappingName = "DropShipItem"
            If (LanguageFlag = 0) Then .HeaderText = "DropShip"
            If (LanguageFlag = 1) Then .HeaderText = "Gota Nave"

            ' This uses the same SalesShipToOtherLineItemFlag rule as the detail layout: 0 shows
            ' the columns at 40 and 500 pixels, and any other value collapses both to 0.
            If (SalesShipToOtherLineItemFlag = 0) Then
                .Width = 40
            Else
                .Width = 0
            End If

            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol13
            .MappingName = "DropShipAddress"
            If (LanguageFlag = 0) Then .HeaderText = "Drop Ship Address"
            If (LanguageFlag = 1) Then .HeaderText = "Envio a Otra Dirreccion"

            If (SalesShipToOtherLineItemFlag = 0) Then
                .Width = 500
            Else
                .Width = 0
            End If

            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SoTextCol14
            .MappingName = "WePayShipping"
            If (LanguageFlag = 0) Then .HeaderText = "WePayShipping"
            If (LanguageFlag = 1) Then .HeaderText = "Nosotros Rendimos Envío"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SoTextCol9
            .MappingName = "Amendment"
            If (LanguageFlag = 0) Then .HeaderText = "Amendment"
            If (LanguageFlag = 1) Then .HeaderText = "Enmienda"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The resulting order is SalesOrderNum, SODate, SalesPerson, Terms, FobPoint, ShipVia,
        ' Service, TrackingNum, ShipOnDifferentAccount, ShippingAccountNum, DropShipItem,
        ' DropShipAddress, WePayShipping, Amendment. That is 14 columns, matching the 14 declared.
        With GridTableStyle2.GridColumnStyles
            .Add(SoTextCol1)
            .Add(SoTextCol2)
            .Add(SoTextCol3)
            .Add(SoTextCol4)
            .Add(SoTextCol5)
            .Add(SoTextCol6)
            .Add(SoTextCol7)
            .Add(SoTextCol8)

            'moved over so shp and dps stuff is in a better location
            .Add(SoTextCol10)
            .Add(SoTextCol11)
            .Add(SoTextCol12)
            .Add(SoTextCol13)
            .Add(SoTextCol14)

            .Add(SoTextCol9)
        End With
#End Region

#Region "Standard Order Style Defs"
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        GridTableStyle3.MappingName = "Sales"
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        Dim StTextCol1 As New DataGridTextBoxColumn
        ' The standard order layout is per stock line. It adds StockNum, DateDue, DateShip and
        ' CustomerInternalPartNum, and has no shipping, terms or drop-ship columns, so
        ' SalesShipToOtherLineItemFlag has no effect on it.
        Dim StTextCol2 As New DataGridTextBoxColumn
        Dim StTextCol3 As New DataGridTextBoxColumn
        Dim StTextCol4 As New DataGridTextBoxColumn
        Dim StTextCol5 As New DataGridTextBoxColumn
        Dim StTextCol6 As New DataGridTextBoxColumn
        Dim StTextCol7 As New DataGridTextBoxColumn
        Dim StTextCol8 As New DataGridTextBoxColumn
        Dim StTextCol9 As New DataGridTextBoxColumn

        With StTextCol1
            .MappingName = "SalesOrderNum"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. #"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With StTextCol2
            ' StockNum sits second, right after the order number. One sales order can therefore
            ' appear on several rows told apart by stock number.
            .MappingName = "StockNum"
            If (LanguageFlag = 0) Then .HeaderText = "Stock #"
            If (LanguageFlag = 1) Then .HeaderText = "Número del Inventario"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With StTextCol3
            .MappingName = "SODate"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. Date"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With
        With StTextCol4
            ' DateDue and DateShip set both NullText "" and the date format. An order with no due
            ' or ship date yet shows a blank cell, while a set date is formatted with
            ' ComputerDateFormat.
            .MappingName = "DateDue"
            If (LanguageFlag = 0) Then .HeaderText = "Due Date"
            If (LanguageFlag = 1) Then .HeaderText = "Debido Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With
        With StTextCol5
            .MappingName = "DateShip"
            If (LanguageFlag = 0) Then .HeaderText = "Ship Date"
            If (LanguageFlag = 1) Then .HeaderText = "Fecha de envío"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With

        With StTextCol6
            .MappingName = "CustomerName"
            If (LanguageFlag = 0) Then .HeaderText = "Customer"
            If (LanguageFlag = 1) Then .HeaderText = "Cliente"
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With StTextCol7
            .MappingName = "CustomerOrderNum"
            If (LanguageFlag = 0) Then .HeaderText = "Customer Order#"
            If (LanguageFlag = 1) Then .HeaderText = "Número de Pedido del Cliente"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With StTextCol8
            ' The Spanish header for this column is much longer than the English one, but the
            ' width stays at 125 pixels for both languages.
            .MappingName = "CustomerInternalPartNum"
            If (LanguageFlag = 0) Then .HeaderText = "Customer PartNum"
            If (LanguageFlag = 1) Then .HeaderText = "Número de Cliente de Inventario Interno"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With StTextCol9
            .MappingName = "Amendment"
            If (LanguageFlag = 0) Then .HeaderText = "Amendment"
            If (LanguageFlag = 1) Then .HeaderText = "Enmienda"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' Here the Add order matches the variable numbering exactly: order number, stock number,
        ' SO date, due date, ship date, customer, customer order number, customer part number,
        ' amendment.
        With GridTableStyle3.GridColumnStyles
            .Add(StTextCol1)
            .Add(StTextCol2)
            .Add(StTextCol3)
            .Add(StTextCol4)
            .Add(StTextCol5)
            .Add(StTextCol6)
            .Add(StTextCol7)
            .Add(StTextCol8)
            .Add(StTextCol9)
        End With
#End Region

#Region "Summary Style Defs"

        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 5xxxxxxxx for formats!

        GridTableStyle4.MappingName = "Sales"

        ' The summary layout combines the per-stock columns StockNum and UnitPrice with the full
        ' shipping set from the detail layout. Of the 17 columns declared, all are added, with
        ' SummaryTextCol5 (Amendment) moved to the end.
        Dim SummaryTextCol1 As New DataGridTextBoxColumn
        Dim SummaryTextCol2 As New DataGridTextBoxColumn
        Dim SummaryTextCol3 As New DataGridTextBoxColumn
        Dim SummaryTextCol4 As New DataGridTextBoxColumn
        Dim SummaryTextCol5 As New DataGridTextBoxColumn
        Dim SummaryTextCol6 As New DataGridTextBoxColumn
        Dim SummaryTextCol7 As New DataGridTextBoxColumn
        Dim SummaryTextCol8 As New DataGridTextBoxColumn
        Dim SummaryTextCol9 As New DataGridTextBoxColumn
        Dim SummaryTextCol10 As New DataGridTextBoxColumn
        Dim SummaryTextCol11 As New DataGridTextBoxColumn
        Dim SummaryTextCol12 As New DataGridTextBoxColumn
        Dim SummaryTextCol13 As New DataGridTextBoxColumn
        Dim SummaryTextCol14 As New DataGridTextBoxColumn
        Dim SummaryTextCol15 As New DataGridTextBoxColumn
        Dim SummaryTextCol16 As New DataGridTextBoxColumn
        Dim SummaryTextCol17 As New DataGridTextBoxColumn


        With SummaryTextCol1
            .MappingName = "SalesOrderNum"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. #"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SummaryTextCol2
            .MappingName = "StockNum"
            If (LanguageFlag = 0) Then .HeaderText = "Stock #"
            If (LanguageFlag = 1) Then .HeaderText = "Número del Inventario"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SummaryTextCol3
            .MappingName = "SODate"
            If (LanguageFlag = 0) Then .HeaderText = "S.O. Date"
            If (LanguageFlag = 1) Then .HeaderText = "V.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With
        With SummaryTextCol4
            ' UnitPrice is the only numeric column in this method. It keeps left alignment like
            ' the text columns and sets no NullText, so a null price shows the default null text.
            .MappingName = "UnitPrice"
            If (LanguageFlag = 0) Then .HeaderText = "Unit Price"
            If (LanguageFlag = 1) Then .HeaderText = "Precio por unidad"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            ' This custom numeric format groups thousands and always shows two decimals. For
            ' example, 1234.5 becomes "1,234.50", 0.75 becomes "0.75" and 0 becomes "0.00" because
            ' of the final "0.00" placeholders.
            .Format = "###,###,###,##0.00"
        End With
        ' Number 5 is skipped here because SummaryTextCol5 is reserved for Amendment, which is
        ' configured and added last.
        With SummaryTextCol6
            .MappingName = "CustomerName"
            If (LanguageFlag = 0) Then .HeaderText = "Customer"
            If (LanguageFlag = 1) Then .HeaderText = "Cliente"
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol7
            .MappingName = "SalesPerson"
            If (LanguageFlag = 0) Then .HeaderText = "SalesPerson"
            If (LanguageFlag = 1) Then .HeaderText = "Vendedor"
            .Width = 110
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol8
            .MappingName = "Terms"
            If (LanguageFlag = 0) Then .HeaderText = "Terms"
            If (LanguageFlag = 1) Then .HeaderText = "Términos"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SummaryTextCol9
            .MappingName = "FobPoint"
            If (LanguageFlag = 0) Then .HeaderText = "Fob Point"
            If (LanguageFlag = 1) Then .HeaderText = "Fob Punto"
            .Width = 80
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SummaryTextCol10
            ' As in the type-ahead layout, ShipVia gets an explicit 60-pixel width here.
            .MappingName = "ShipVia"
            If (LanguageFlag = 0) Then .HeaderText = "Ship Via"
            If (LanguageFlag = 1) Then .HeaderText = "Transportar Por"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol11
            .MappingName = "Service"
            If (LanguageFlag = 0) Then .HeaderText = "Service"
            If (LanguageFlag = 1) Then .HeaderText = "Servicio"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol12
            .MappingName = "TrackingNum"
            If (LanguageFlag = 0) Then .HeaderText = "Tracking #"
            If (LanguageFlag = 1) Then .HeaderText = "Rastreo #"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        '11/09/06 - adding new sales fields to the order form
        With SummaryTextCol13
            ' The account and WePayShipping columns use the same 40 and 100 pixel widths as the
            ' other layouts. A user switching styles sees them at matching sizes.
            .MappingName = "ShipOnDifferentAccount"
            If (LanguageFlag = 0) Then .HeaderText = "ShipOnDifferentAccount"
            If (LanguageFlag = 1) Then .HeaderText = "Proyecto de Ley Envío a Cuenta # Diferente"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SummaryTextCol14
            .MappingName = "ShippingAccountNum"
            If (LanguageFlag = 0) Then .HeaderText = "Shipping Account #"
            If (LanguageFlag = 1) Then .HeaderText = "Envío # de cuenta"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol15
            .MappingName = "DropShipItem"
            If (LanguageFlag = 0) Then .HeaderText = "DropShip"
            If (LanguageFlag = 1) Then .HeaderText = "Gota Nave"

            ' This uses the same SalesShipToOtherLineItemFlag rule again: with flag 0 the two
            ' drop-ship columns are 40 and 500 pixels wide, otherwise both are 0. The flag applies
            ' the same way to all three layouts that carry these columns.
            If (SalesShipToOtherLineItemFlag = 0) Then
                .Width = 40
            Else
                .Width = 0
            End If

            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol16
            .MappingName = "DropShipAddress"
            If (LanguageFlag = 0) Then .HeaderText = "Drop Ship Address"
            If (LanguageFlag = 1) Then .HeaderText = "Envio a Otra Dirreccion"

            If (SalesShipToOtherLineItemFlag = 0) Then
                .Width = 500
            Else
                .Width = 0
            End If

            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol17
            .MappingName = "WePayShipping"
            If (LanguageFlag = 0) Then .HeaderText = "WePayShipping"
            If (LanguageFlag = 1) Then .HeaderText = "Nosotros Rendimos Envío"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With SummaryTextCol5
            ' Amendment is defined here as SummaryTextCol5 but added after SummaryTextCol17. This
            ' keeps it rightmost, matching the other three layouts.
            .MappingName = "Amendment"
            If (LanguageFlag = 0) Then .HeaderText = "Amendment"
            If (LanguageFlag = 1) Then .HeaderText = "Enmienda"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 4xxxxxxxx for formats!
        'NOTE !!!! MUST FORMAT 5xxxxxxxx for formats!

        With GridTableStyle4.GridColumnStyles

            ' The summary display order is SalesOrderNum, StockNum, SODate, UnitPrice,
            ' CustomerName, SalesPerson, Terms, FobPoint, ShipVia, Service, TrackingNum, the two
            ' account columns, the two drop-ship columns, WePayShipping and Amendment.
            .Add(SummaryTextCol1)
            .Add(SummaryTextCol2)
            .Add(SummaryTextCol3)
            .Add(SummaryTextCol4)
            .Add(SummaryTextCol6)
            .Add(SummaryTextCol7)
            .Add(SummaryTextCol8)
            .Add(SummaryTextCol9)
            .Add(SummaryTextCol10)
            .Add(SummaryTextCol11)
            .Add(SummaryTextCol12)
            .Add(SummaryTextCol13)
            .Add(SummaryTextCol14)
            .Add(SummaryTextCol15)
            .Add(SummaryTextCol16)
            .Add(SummaryTextCol17)
            ' Adding Amendment last finishes the summary layout. Once this runs, all four styles
            ' are fully populated.
            .Add(SummaryTextCol5)

        End With
#End Region

    End Sub
#End Region
End Class
