' Builds four alternative column layouts for a Windows Forms DataGrid that shows rows of a table
' named "Purchase". Each layout is held in its own table style, GridTableStyle1 through
' GridTableStyle4. SetupGridStyles creates one read-only text column per field, picks header text
' from LanguageFlag, sets widths, alignment and display formats (dates use ComputerDateFormat),
' then appends the columns to the matching style in display order. The first two layouts show
' purchase-order header fields, with and without the supplier name; the third adds stock number,
' ordered quantity and three received-quantity/date pairs; the fourth adds stock number and unit
' cost. The method fills the styles but attaches none of them to a grid, and because all four
' share one mapping name, a single grid's TableStyles collection can hold only one of them at a
' time.
Partial Friend Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads LanguageFlag and ComputerDateFormat while each column is built, so both must already
    ''' hold the values wanted before this runs; changing either afterwards does not alter headers
    ''' or formats already assigned. Nothing here clears GridColumnStyles first, so every call
    ''' appends another full set of columns to each of the four styles. Every column in all four
    ''' layouts is a DataGridTextBoxColumn with its editing TextBox disabled, so each layout only
    ''' displays data and never accepts typed changes.
    ''' </summary>
    Private Sub SetupGridStyles()

        'Sets-up GridTableStyle1
        ' ****************************************************************************
        GridTableStyle1.MappingName = "Purchase"

        ' A column style shows data only when its MappingName equals a column name in the bound
        ' table, here "PoNum". The HeaderText is independent of the mapping, so headers can be
        ' translated without breaking the link to the data. Widths throughout are in pixels.
        Dim PoNumColStyle As New DataGridTextBoxColumn
        With PoNumColStyle
            .MappingName = "PoNum"
            ' The two language checks are separate If statements rather than an If/Else, so a flag
            ' of 0 gives the English text, 1 gives the Spanish text, and any other value leaves
            ' HeaderText unassigned by this code. The same pair of checks is repeated on every
            ' column below.
            If LanguageFlag = 0 Then .HeaderText = "P.O. #"
            If LanguageFlag = 1 Then .HeaderText = "C.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            ' An empty NullText makes a DBNull value show as a blank cell instead of the column
            ' style's default "(null)" text.
            .NullText = ""
            ' Disabling the cell TextBox stops the grid's edit box from taking input when the user
            ' clicks into a cell, which keeps the report read-only.
            .TextBox.Enabled = False
        End With

        ' Unlike most columns here, the PoDate column sets no NullText, so a row with a null
        ' PoDate shows the default null text rather than a blank.
        Dim PoDateColStyle As New DataGridTextBoxColumn
        With PoDateColStyle
            .MappingName = "PoDate"
            If LanguageFlag = 0 Then .HeaderText = "P.O. Date"
            If LanguageFlag = 1 Then .HeaderText = "C.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            ' Format is passed to the cell value's formatting when the value supports it, as a
            ' DateTime does, so the date's on-screen shape follows whatever ComputerDateFormat
            ' holds when this line runs; all date columns in the four layouts share it.
            .Format = ComputerDateFormat
        End With

        Dim SupplierNameColStyle As New DataGridTextBoxColumn
        With SupplierNameColStyle
            .MappingName = "SupplierName"
            If LanguageFlag = 0 Then .HeaderText = "Supplier"
            If LanguageFlag = 1 Then .HeaderText = "Vendedor"
            ' At 300 pixels the supplier name is one of the widest columns, second only to the
            ' 500-pixel drop ship address.
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim BuyerColStyle As New DataGridTextBoxColumn
        With BuyerColStyle
            .MappingName = "Buyer"
            If LanguageFlag = 0 Then .HeaderText = "Buyer"
            If LanguageFlag = 1 Then .HeaderText = "Comprador"
            .Width = 110
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TermsColStyle As New DataGridTextBoxColumn
        With TermsColStyle
            .MappingName = "Terms"
            If LanguageFlag = 0 Then .HeaderText = "Terms"
            If LanguageFlag = 1 Then .HeaderText = "Condiciones"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim FobPointColStyle As New DataGridTextBoxColumn
        With FobPointColStyle
            .MappingName = "FobPoint"
            If LanguageFlag = 0 Then .HeaderText = "Fob Point"
            If LanguageFlag = 1 Then .HeaderText = "Fob Punto"
            .Width = 80
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' This first-layout ShipVia column sets no Width, so it takes the column style's default
        ' width, while the ShipVia columns in the other three layouts are set to 60 pixels.
        Dim ShipViaColStyle As New DataGridTextBoxColumn
        With ShipViaColStyle
            .MappingName = "ShipVia"
            If LanguageFlag = 0 Then .HeaderText = "Ship Via"
            If LanguageFlag = 1 Then .HeaderText = "Envío Via"
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ServiceColStyle As New DataGridTextBoxColumn
        With ServiceColStyle
            .MappingName = "Service"
            If LanguageFlag = 0 Then .HeaderText = "Service"
            If LanguageFlag = 1 Then .HeaderText = "Servicio"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TrackingNumColStyle As New DataGridTextBoxColumn
        With TrackingNumColStyle
            .MappingName = "TrackingNum"
            ' Tracking number, ShipOnOurAccount and DropShip use the same header text under both
            ' flag values, so switching language leaves those three headers unchanged.
            If LanguageFlag = 0 Then .HeaderText = "Tracking #"
            If LanguageFlag = 1 Then .HeaderText = "Tracking #"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The 40-pixel width here, and on DropShipItem and WePayShipping, suits short values;
        ' longer text in these fields is clipped to the column width.
        Dim ShipOnOurAccountColStyle As New DataGridTextBoxColumn
        With ShipOnOurAccountColStyle
            .MappingName = "ShipOnOurAccount"
            If LanguageFlag = 0 Then .HeaderText = "ShipOnOurAccount"
            If LanguageFlag = 1 Then .HeaderText = "ShipOnOurAccount"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShippingAccountNumColStyle As New DataGridTextBoxColumn
        With ShippingAccountNumColStyle
            .MappingName = "ShippingAccountNum"
            If LanguageFlag = 0 Then .HeaderText = "Shipping Account #"
            If LanguageFlag = 1 Then .HeaderText = "Envío Cuenta #"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim DropShipItemColStyle As New DataGridTextBoxColumn
        With DropShipItemColStyle
            .MappingName = "DropShipItem"
            If LanguageFlag = 0 Then .HeaderText = "DropShip"
            If LanguageFlag = 1 Then .HeaderText = "DropShip"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim DropShipAddressColStyle As New DataGridTextBoxColumn
        With DropShipAddressColStyle
            .MappingName = "DropShipAddress"
            If LanguageFlag = 0 Then .HeaderText = "Drop Ship Address"
            If LanguageFlag = 1 Then .HeaderText = "Drop buque Dirección"
            ' At 500 pixels this is the widest column in each layout, which usually pushes the
            ' right-hand columns beyond the visible area and onto the horizontal scroll bar.
            .Width = 500
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim WePayShippingColStyle As New DataGridTextBoxColumn
        With WePayShippingColStyle
            .MappingName = "WePayShipping"
            ' The English header repeats the field name as written, while the Spanish branch
            ' supplies a translated phrase.
            If LanguageFlag = 0 Then .HeaderText = "WePayShipping"
            If LanguageFlag = 1 Then .HeaderText = "Nosotros Rendimos Envío"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The order of these Add calls fixes the left-to-right order of the 14 columns, from PoNum
        ' to WePayShipping; reordering the calls reorders the grid without touching any column
        ' definition.
        With GridTableStyle1.GridColumnStyles
            .Add(PoNumColStyle)
            .Add(PoDateColStyle)
            .Add(SupplierNameColStyle)
            .Add(BuyerColStyle)
            .Add(TermsColStyle)
            .Add(FobPointColStyle)
            .Add(ShipViaColStyle)
            .Add(ServiceColStyle)
            .Add(TrackingNumColStyle)
            .Add(ShipOnOurAccountColStyle)
            .Add(ShippingAccountNumColStyle)
            .Add(DropShipItemColStyle)
            .Add(DropShipAddressColStyle)
            .Add(WePayShippingColStyle)
        End With

        'Sets-up GridTableStyle2
        ' ****************************************************************************
        GridTableStyle2.MappingName = "Purchase"

        ' The second layout repeats the first layout's definitions except that it has no
        ' SupplierName column. New column objects are created for each layout, so a width or
        ' header changed in one block affects only that layout; a change meant for every layout
        ' has to be repeated in each block.
        Dim PoNumColStyle2 As New DataGridTextBoxColumn
        With PoNumColStyle2
            .MappingName = "PoNum"
            If LanguageFlag = 0 Then .HeaderText = "P.O. #"
            If LanguageFlag = 1 Then .HeaderText = "C.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim PoDateColStyle2 As New DataGridTextBoxColumn
        With PoDateColStyle2
            .MappingName = "PoDate"
            If LanguageFlag = 0 Then .HeaderText = "P.O. Date"
            If LanguageFlag = 1 Then .HeaderText = "C.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            ' As in the first layout, the date column uses ComputerDateFormat and leaves NullText
            ' at its default.
            .Format = ComputerDateFormat
        End With

        Dim BuyerColStyle2 As New DataGridTextBoxColumn
        With BuyerColStyle2
            .MappingName = "Buyer"
            If LanguageFlag = 0 Then .HeaderText = "Buyer"
            If LanguageFlag = 1 Then .HeaderText = "Comprador"
            .Width = 110
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TermsColStyle2 As New DataGridTextBoxColumn
        With TermsColStyle2
            .MappingName = "Terms"
            If LanguageFlag = 0 Then .HeaderText = "Terms"
            If LanguageFlag = 1 Then .HeaderText = "Condiciones"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim FobPointColStyle2 As New DataGridTextBoxColumn
        With FobPointColStyle2
            .MappingName = "FobPoint"
            If LanguageFlag = 0 Then .HeaderText = "Fob Point"
            If LanguageFlag = 1 Then .HeaderText = "Fob Punto"
            .Width = 80
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShipViaColStyle2 As New DataGridTextBoxColumn
        With ShipViaColStyle2
            .MappingName = "ShipVia"
            If LanguageFlag = 0 Then .HeaderText = "Ship Via"
            If LanguageFlag = 1 Then .HeaderText = "Envío Via"
            ' Here ShipVia gets an explicit 60-pixel width, which the first layout does not set.
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ServiceColStyle2 As New DataGridTextBoxColumn
        With ServiceColStyle2
            .MappingName = "Service"
            If LanguageFlag = 0 Then .HeaderText = "Service"
            If LanguageFlag = 1 Then .HeaderText = "Servicio"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TrackingNumColStyle2 As New DataGridTextBoxColumn
        With TrackingNumColStyle2
            .MappingName = "TrackingNum"
            If LanguageFlag = 0 Then .HeaderText = "Tracking #"
            If LanguageFlag = 1 Then .HeaderText = "Tracking #"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShipOnOurAccountColStyle2 As New DataGridTextBoxColumn
        With ShipOnOurAccountColStyle2
            .MappingName = "ShipOnOurAccount"
            If LanguageFlag = 0 Then .HeaderText = "ShipOnOurAccount"
            If LanguageFlag = 1 Then .HeaderText = "ShipOnOurAccount"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShippingAccountNumColStyle2 As New DataGridTextBoxColumn
        With ShippingAccountNumColStyle2
            .MappingName = "ShippingAccountNum"
            If LanguageFlag = 0 Then .HeaderText = "Shipping Account #"
            If LanguageFlag = 1 Then .HeaderText = "Envío Cuenta #"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim DropShipItemColStyle2 As New DataGridTextBoxColumn
        With DropShipItemColStyle2
            .MappingName = "DropShipItem"
            If LanguageFlag = 0 Then .HeaderText = "DropShip"
            If LanguageFlag = 1 Then .HeaderText = "DropShip"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim DropShipAddressColStyle2 As New DataGridTextBoxColumn
        With DropShipAddressColStyle2
            .MappingName = "DropShipAddress"
            If LanguageFlag = 0 Then .HeaderText = "Drop Ship Address"
            If LanguageFlag = 1 Then .HeaderText = "Drop buque Dirección"
            .Width = 500
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim WePayShippingColStyle2 As New DataGridTextBoxColumn
        With WePayShippingColStyle2
            .MappingName = "WePayShipping"
            If LanguageFlag = 0 Then .HeaderText = "WePayShipping"
            If LanguageFlag = 1 Then .HeaderText = "Nosotros Rendimos Envío"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' Thirteen columns are added; without SupplierName, Buyer follows PoDate directly.
        With GridTableStyle2.GridColumnStyles
            .Add(PoNumColStyle2)
            .Add(PoDateColStyle2)
            .Add(BuyerColStyle2)
            .Add(TermsColStyle2)
            .Add(FobPointColStyle2)
            .Add(ShipViaColStyle2)
            .Add(ServiceColStyle2)
            .Add(TrackingNumColStyle2)
            .Add(ShipOnOurAccountColStyle2)
            .Add(ShippingAccountNumColStyle2)
            .Add(DropShipItemColStyle2)
            .Add(DropShipAddressColStyle2)
            .Add(WePayShippingColStyle2)
        End With

        'Sets-up GridTableStyle3
        ' ****************************************************************************
        GridTableStyle3.MappingName = "Purchase"

        ' The third layout is the widest, with 22 columns. It places StockNum after PoNum and adds
        ' the ordered quantity plus three received quantity and date pairs before the header and
        ' shipping fields shared with the other layouts.
        Dim PoNumColStyle3 As New DataGridTextBoxColumn
        With PoNumColStyle3
            .MappingName = "PoNum"
            If LanguageFlag = 0 Then .HeaderText = "P.O. #"
            If LanguageFlag = 1 Then .HeaderText = "C.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The bound Purchase table must also carry a StockNum column for this layout to show
        ' values in it; the first two layouts never read that field.
        Dim StockNumColStyle3 As New DataGridTextBoxColumn
        With StockNumColStyle3
            .MappingName = "StockNum"
            If LanguageFlag = 0 Then .HeaderText = "Stock #"
            If LanguageFlag = 1 Then .HeaderText = " Número del Inventario"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim PoDateColStyle3 As New DataGridTextBoxColumn
        With PoDateColStyle3
            .MappingName = "PoDate"
            If LanguageFlag = 0 Then .HeaderText = "P.O. Date"
            If LanguageFlag = 1 Then .HeaderText = "C.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With

        ' Quantity columns are right-aligned so that digits line up by place value down the
        ' column.
        Dim QtyColStyle3 As New DataGridTextBoxColumn
        With QtyColStyle3
            .MappingName = "Qty"
            If LanguageFlag = 0 Then .HeaderText = "Qty"
            If LanguageFlag = 1 Then .HeaderText = "Cant."
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            ' In this pattern each # is an optional digit, the commas request group separators,
            ' and the final 0 forces at least one digit. For example, 1234567 shows as
            ' "1,234,567", 0 shows as "0", and 12.6 rounds to "13" because no decimal places are
            ' given. The group separator character comes from the formatting culture.
            .Format = "###,###,###,##0"
        End With

        ' Received quantities come in three numbered pairs, each a quantity followed by its date.
        ' The Add order below keeps each quantity beside its own date.
        Dim QtyRecv1ColStyle3 As New DataGridTextBoxColumn
        With QtyRecv1ColStyle3
            .MappingName = "QtyRecv1"
            If LanguageFlag = 0 Then .HeaderText = "QtyRecv1"
            If LanguageFlag = 1 Then .HeaderText = "Cant Rec1"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            ' Received quantities use the same whole-number grouping as Qty, so ordered and
            ' received amounts line up in the same way.
            .Format = "###,###,###,##0"
        End With

        ' Unlike PoDate, the received-date columns set NullText to an empty string, so a receipt
        ' with no date shows as a blank cell.
        Dim DateRecv1ColStyle3 As New DataGridTextBoxColumn
        With DateRecv1ColStyle3
            .MappingName = "DateRecv1"
            If LanguageFlag = 0 Then .HeaderText = "DateRecv1"
            If LanguageFlag = 1 Then .HeaderText = "Fecha Rec1"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            ' Received dates share ComputerDateFormat with PoDate, so all dates in a row follow
            ' one pattern.
            .Format = ComputerDateFormat
        End With

        Dim QtyRecv2ColStyle3 As New DataGridTextBoxColumn
        With QtyRecv2ColStyle3
            .MappingName = "QtyRecv2"
            If LanguageFlag = 0 Then .HeaderText = "QtyRecv2"
            If LanguageFlag = 1 Then .HeaderText = "Cant Rec2"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0"
        End With

        Dim DateRecv2ColStyle3 As New DataGridTextBoxColumn
        With DateRecv2ColStyle3
            .MappingName = "DateRecv2"
            If LanguageFlag = 0 Then .HeaderText = "DateRecv2"
            If LanguageFlag = 1 Then .HeaderText = "Fecha Rec2"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With

        Dim QtyRecv3ColStyle3 As New DataGridTextBoxColumn
        With QtyRecv3ColStyle3
            .MappingName = "QtyRecv3"
            If LanguageFlag = 0 Then .HeaderText = "QtyRecv3"
            If LanguageFlag = 1 Then .HeaderText = "Cant Rec3"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0"
        End With

        Dim DateRecv3ColStyle3 As New DataGridTextBoxColumn
        With DateRecv3ColStyle3
            .MappingName = "DateRecv3"
            If LanguageFlag = 0 Then .HeaderText = "DateRecv3"
            If LanguageFlag = 1 Then .HeaderText = "Fecha Rec3"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With

        ' The supplier, buyer and shipping columns from here on repeat the first layout's
        ' settings, including the 300-pixel supplier width, but sit to the right of the receipt
        ' columns.
        Dim SupplierNameColStyle3 As New DataGridTextBoxColumn
        With SupplierNameColStyle3
            .MappingName = "SupplierName"
            If LanguageFlag = 0 Then .HeaderText = "Supplier"
            If LanguageFlag = 1 Then .HeaderText = "Vendedor"
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim BuyerColStyle3 As New DataGridTextBoxColumn
        With BuyerColStyle3
            .MappingName = "Buyer"
            If LanguageFlag = 0 Then .HeaderText = "Buyer"
            If LanguageFlag = 1 Then .HeaderText = "Comprador"
            .Width = 110
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TermsColStyle3 As New DataGridTextBoxColumn
        With TermsColStyle3
            .MappingName = "Terms"
            If LanguageFlag = 0 Then .HeaderText = "Terms"
            If LanguageFlag = 1 Then .HeaderText = "Condiciones"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim FobPointColStyle3 As New DataGridTextBoxColumn
        With FobPointColStyle3
            .MappingName = "FobPoint"
            If LanguageFlag = 0 Then .HeaderText = "Fob Point"
            If LanguageFlag = 1 Then .HeaderText = "Fob Punto"
            .Width = 80
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' ShipVia uses the same 60-pixel width as in the second layout.
        Dim ShipViaColStyle3 As New DataGridTextBoxColumn
        With ShipViaColStyle3
            .MappingName = "ShipVia"
            If LanguageFlag = 0 Then .HeaderText = "Ship Via"
            If LanguageFlag = 1 Then .HeaderText = "Envío Via"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ServiceColStyle3 As New DataGridTextBoxColumn
        With ServiceColStyle3
            .MappingName = "Service"
            If LanguageFlag = 0 Then .HeaderText = "Service"
            If LanguageFlag = 1 Then .HeaderText = "Servicio"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TrackingNumColStyle3 As New DataGridTextBoxColumn
        With TrackingNumColStyle3
            .MappingName = "TrackingNum"
            If LanguageFlag = 0 Then .HeaderText = "Tracking #"
            If LanguageFlag = 1 Then .HeaderText = "Tracking #"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShipOnOurAccountColStyle3 As New DataGridTextBoxColumn
        With ShipOnOurAccountColStyle3
            .MappingName = "ShipOnOurAccount"
            If LanguageFlag = 0 Then .HeaderText = "ShipOnOurAccount"
            If LanguageFlag = 1 Then .HeaderText = "ShipOnOurAccount"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShippingAccountNumColStyle3 As New DataGridTextBoxColumn
        With ShippingAccountNumColStyle3
            .MappingName = "ShippingAccountNum"
            If LanguageFlag = 0 Then .HeaderText = "Shipping Account #"
            If LanguageFlag = 1 Then .HeaderText = "Envío Cuenta #"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim DropShipItemColStyle3 As New DataGridTextBoxColumn
        With DropShipItemColStyle3
            .MappingName = "DropShipItem"
            If LanguageFlag = 0 Then .HeaderText = "DropShip"
            If LanguageFlag = 1 Then .HeaderText = "DropShip"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The 500-pixel address column again sits near the right end, after all the narrower
        ' shipping fields.
        Dim DropShipAddressColStyle3 As New DataGridTextBoxColumn
        With DropShipAddressColStyle3
            .MappingName = "DropShipAddress"
            If LanguageFlag = 0 Then .HeaderText = "Drop Ship Address"
            If LanguageFlag = 1 Then .HeaderText = "Drop buque Dirección"
            .Width = 500
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim WePayShippingColStyle3 As New DataGridTextBoxColumn
        With WePayShippingColStyle3
            .MappingName = "WePayShipping"
            If LanguageFlag = 0 Then .HeaderText = "WePayShipping"
            If LanguageFlag = 1 Then .HeaderText = "Nosotros Rendimos Envío"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The 22 Add calls place PoNum, StockNum and PoDate first, then Qty, then the three
        ' quantity/date receipt pairs in order 1 to 3, then the shared supplier and shipping
        ' columns.
        With GridTableStyle3.GridColumnStyles
            .Add(PoNumColStyle3)
            .Add(StockNumColStyle3)
            .Add(PoDateColStyle3)
            .Add(QtyColStyle3)
            .Add(QtyRecv1ColStyle3)
            .Add(DateRecv1ColStyle3)
            .Add(QtyRecv2ColStyle3)
            .Add(DateRecv2ColStyle3)
            .Add(QtyRecv3ColStyle3)
            .Add(DateRecv3ColStyle3)
            .Add(SupplierNameColStyle3)
            .Add(BuyerColStyle3)
            .Add(TermsColStyle3)
            .Add(FobPointColStyle3)
            .Add(ShipViaColStyle3)
            .Add(ServiceColStyle3)
            .Add(TrackingNumColStyle3)
            .Add(ShipOnOurAccountColStyle3)
            .Add(ShippingAccountNumColStyle3)
            .Add(DropShipItemColStyle3)
            .Add(DropShipAddressColStyle3)
            .Add(WePayShippingColStyle3)
        End With

        'Sets-up GridTableStyle4
        ' ****************************************************************************
        GridTableStyle4.MappingName = "Purchase"

        ' The fourth layout has 16 columns: the shared header and shipping fields plus StockNum
        ' and UnitCost, and none of the quantity or receipt columns.
        Dim PoNumColStyle4 As New DataGridTextBoxColumn
        With PoNumColStyle4
            .MappingName = "PoNum"
            If LanguageFlag = 0 Then .HeaderText = "P.O. #"
            If LanguageFlag = 1 Then .HeaderText = "C.O. #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim StockNumColStyle4 As New DataGridTextBoxColumn
        With StockNumColStyle4
            .MappingName = "StockNum"
            If LanguageFlag = 0 Then .HeaderText = "Stock #"
            ' This StockNum Spanish header is written separately from the one in the third layout,
            ' so the two layouts' headers can differ.
            If LanguageFlag = 1 Then .HeaderText = "Número del Inventario"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim PoDateColStyle4 As New DataGridTextBoxColumn
        With PoDateColStyle4
            .MappingName = "PoDate"
            If LanguageFlag = 0 Then .HeaderText = "P.O. Date"
            If LanguageFlag = 1 Then .HeaderText = "C.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With

        ' UnitCost sets no NullText, so a null cost shows the default null text, and it is
        ' left-aligned, unlike the right-aligned quantity columns in the third layout.
        Dim UnitCostColStyle4 As New DataGridTextBoxColumn
        With UnitCostColStyle4
            .MappingName = "UnitCost"
            If LanguageFlag = 0 Then .HeaderText = "Unit Cost"
            If LanguageFlag = 1 Then .HeaderText = "Unitario Costo"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            ' The ".00" suffix fixes exactly two decimal places with rounding: 1234.5 shows as
            ' "1,234.50", 0.456 shows as "0.46", and 0 shows as "0.00".
            .Format = "###,###,###,##0.00"
        End With

        Dim SupplierNameColStyle4 As New DataGridTextBoxColumn
        With SupplierNameColStyle4
            .MappingName = "SupplierName"
            If LanguageFlag = 0 Then .HeaderText = "Supplier"
            If LanguageFlag = 1 Then .HeaderText = "Vendedor"
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim BuyerColStyle4 As New DataGridTextBoxColumn
        With BuyerColStyle4
            .MappingName = "Buyer"
            If LanguageFlag = 0 Then .HeaderText = "Buyer"
            If LanguageFlag = 1 Then .HeaderText = "Comprador"
            .Width = 110
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TermsColStyle4 As New DataGridTextBoxColumn
        With TermsColStyle4
            .MappingName = "Terms"
            If LanguageFlag = 0 Then .HeaderText = "Terms"
            If LanguageFlag = 1 Then .HeaderText = "Condiciones"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim FobPointColStyle4 As New DataGridTextBoxColumn
        With FobPointColStyle4
            .MappingName = "FobPoint"
            If LanguageFlag = 0 Then .HeaderText = "Fob Point"
            If LanguageFlag = 1 Then .HeaderText = "Fob Punto"
            .Width = 80
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' ShipVia keeps the 60-pixel width used in the second and third layouts.
        Dim ShipViaColStyle4 As New DataGridTextBoxColumn
        With ShipViaColStyle4
            .MappingName = "ShipVia"
            If LanguageFlag = 0 Then .HeaderText = "Ship Via"
            If LanguageFlag = 1 Then .HeaderText = "Envío Via"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ServiceColStyle4 As New DataGridTextBoxColumn
        With ServiceColStyle4
            .MappingName = "Service"
            If LanguageFlag = 0 Then .HeaderText = "Service"
            If LanguageFlag = 1 Then .HeaderText = "Servicio"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim TrackingNumColStyle4 As New DataGridTextBoxColumn
        With TrackingNumColStyle4
            .MappingName = "TrackingNum"
            If LanguageFlag = 0 Then .HeaderText = "Tracking #"
            If LanguageFlag = 1 Then .HeaderText = "Tracking #"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShipOnOurAccountColStyle4 As New DataGridTextBoxColumn
        With ShipOnOurAccountColStyle4
            .MappingName = "ShipOnOurAccount"
            If LanguageFlag = 0 Then .HeaderText = "ShipOnOurAccount"
            If LanguageFlag = 1 Then .HeaderText = "ShipOnOurAccount"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim ShippingAccountNumColStyle4 As New DataGridTextBoxColumn
        With ShippingAccountNumColStyle4
            .MappingName = "ShippingAccountNum"
            If LanguageFlag = 0 Then .HeaderText = "Shipping Account #"
            If LanguageFlag = 1 Then .HeaderText = "Envío Cuenta #"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim DropShipItemColStyle4 As New DataGridTextBoxColumn
        With DropShipItemColStyle4
            .MappingName = "DropShipItem"
            If LanguageFlag = 0 Then .HeaderText = "DropShip"
            If LanguageFlag = 1 Then .HeaderText = "DropShip"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The address column again takes 500 pixels, the same as in the other layouts.
        Dim DropShipAddressColStyle4 As New DataGridTextBoxColumn
        With DropShipAddressColStyle4
            .MappingName = "DropShipAddress"
            If LanguageFlag = 0 Then .HeaderText = "Drop Ship Address"
            If LanguageFlag = 1 Then .HeaderText = "Drop buque Dirección"
            .Width = 500
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        Dim WePayShippingColStyle4 As New DataGridTextBoxColumn
        With WePayShippingColStyle4
            .MappingName = "WePayShipping"
            If LanguageFlag = 0 Then .HeaderText = "WePayShipping"
            If LanguageFlag = 1 Then .HeaderText = "Nosotros Rendimos Envío"
            .Width = 40
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The 16 Add calls put UnitCost directly after PoDate, ahead of SupplierName, so cost
        ' appears beside the order identifiers rather than at the end.
        With GridTableStyle4.GridColumnStyles
            .Add(PoNumColStyle4)
            .Add(StockNumColStyle4)
            .Add(PoDateColStyle4)
            .Add(UnitCostColStyle4)
            .Add(SupplierNameColStyle4)
            .Add(BuyerColStyle4)
            .Add(TermsColStyle4)
            .Add(FobPointColStyle4)
            .Add(ShipViaColStyle4)
            .Add(ServiceColStyle4)
            .Add(TrackingNumColStyle4)
            .Add(ShipOnOurAccountColStyle4)
            .Add(ShippingAccountNumColStyle4)
            .Add(DropShipItemColStyle4)
            .Add(DropShipAddressColStyle4)
            .Add(WePayShippingColStyle4)
        End With
    End Sub

End Class
