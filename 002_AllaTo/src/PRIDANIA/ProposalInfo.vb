' Reads and writes proposal line items in the Proposal table and a single summary row per proposal
' number in ProposalLastItemNum, using OleDb with ConnectionString1. Every method builds its own
' connection, command and adapter. Fill and Update open and close the connection themselves, so no
' method opens one explicitly. Adding, editing or deleting a line always follows the same
' sequence: write the line rows, reread every line of the proposal, recompute the order total,
' sales tax and gross profit (renumbering items when SalesOrderAutoItemNum is 1), then store them
' through UpdateProposalTotal and UpdateProposalTotalGP. CreateSalesOrder1 turns proposal rows
' into the same indexed string array that AddProposalInfo reads and passes each one to
' SalesInfo.AddSoInfo, and MarkSalesOrderCreated records the link on the summary row. The
' remaining methods are lookups, searches and report queries that return filled DataSets or single
' values.
Imports System.Data.OleDb
Namespace PRIDANIA
''' <summary>
''' The class declares no fields, so every method works only from its arguments and the shared
''' settings it reads; any instance behaves like any other, which is why UpdateProposal_InvInfo can
''' create a second one to call the summary updates.
''' </summary>
Public Class ProposalInfo
    ''' <summary>
    ''' Field picks the column to match and the sort order, Num is the value, and Snum is read only
    ''' by the two-value cases. The result is a DataSet holding one table named "Proposal", which is
    ''' empty when nothing matches. Text values are wrapped in single quotes with embedded quotes
    ''' doubled, so O'Neil becomes 'O''Neil'. A value without % in it makes LIKE match the whole
    ''' text, so callers can add % to Num to widen the search.
    ''' </summary>
    Public Function GetProposalInfo(ByVal Num As String, ByVal Field As String, ByVal Snum As String) As DataSet
        'This function looks for the proposal info corresponding to the given field and value
        Dim loanAdapter1 As New OleDbDataAdapter
        Dim loanSet1 As New DataSet
        Dim loanCommand1 As OleDbCommand
        Dim loanConnection1 As NEW OleDbConnection(ConnectionString1)
        ' The text given to the constructor is only a placeholder; each Case below replaces
        ' CommandText with a full SELECT before the adapter runs it.
        loanCommand1 = New OleDbCommand("Proposal", loanConnection1)
        Dim SqlString1 As String
        Dim SqlString2 As String
        loanCommand1.Connection = loanConnection1

        ' The plain cases sort by SalesOrderNum descending. Cases ending in 1 use the same filter
        ' but sort newest SODate first. "SoNum1" lists one proposal's lines in ItemNum order, and
        ' the customer order number cases keep insertion order through AutoNumber.
        Select Case Field
            Case "Stock #"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE StockNum LIKE " _
                & SqlString1 & " ORDER BY SalesOrderNum DESC;"
            Case "Manf Part #"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE ManfPartNum LIKE " _
                & SqlString1 & " ORDER BY SalesOrderNum DESC;"
            Case "Part Description"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE PartDescription LIKE " _
                & SqlString1 & " ORDER BY SalesOrderNum DESC;"
            Case "SoNum"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " _
                & SqlString1 & " ORDER BY SalesOrderNum DESC;"
            Case "ListInfoSoNum"
                ' This is the only case that appends % after the value, turning the match into a
                ' prefix search: Num "P10" becomes 'P10%' and returns P10, P100 and P10-A alike,
                ' newest proposal number first.
                SqlString1 = "'" & Replace(Num, "'", "''") & "%'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " _
                & SqlString1 & " ORDER BY SalesOrderNum DESC;"
            Case "StockNumSO"
                ' Here Num is the proposal number and Snum the stock number, which is the reverse
                ' of "Part Description2", where Num holds the description.
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                SqlString2 = "'" & Replace(Snum, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " _
                & SqlString1 & " AND StockNum LIKE " & SqlString2 & " ORDER BY SalesOrderNum DESC;"
            Case "CustomerOrderNum"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE CustomerOrderNum LIKE " _
                & SqlString1 & " ORDER BY AutoNumber ASC;"
            Case "SoNum1"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " _
                & SqlString1 & " ORDER BY ItemNum ASC;"
            Case "CustomerName"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE CustomerName LIKE " _
                & SqlString1 & " ORDER BY SODate DESC;"
            Case "Stock #1"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE StockNum LIKE " _
                & SqlString1 & " ORDER BY SODate DESC;"
            Case "Manf Part #1"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE ManfPartNum LIKE " _
                & SqlString1 & " ORDER BY SODate DESC;"
            Case "Part Description1"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE PartDescription LIKE " _
                & SqlString1 & " ORDER BY SODate DESC;"
            Case "Part Description2"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                SqlString2 = "'" & Replace(Snum, "'", "''") & "'"
                ' Num is the description and Snum the proposal number.
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE PartDescription LIKE " _
                    & SqlString1 & " AND SalesOrderNum LIKE " & SqlString2 & " ORDER BY SODate DESC;"
            Case "SalesPerson"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesPerson LIKE " _
                & SqlString1 & " ORDER BY SODate DESC;"
            ' This case matches both the customer's order number (Num) and the stock number
            ' (Snum), so it narrows to the lines of one customer order for one part.
            Case "CustomerOrderNum_StockNum"
                SqlString1 = "'" & Replace(Num, "'", "''") & "'"
                SqlString2 = "'" & Replace(Snum, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE CustomerOrderNum LIKE " _
                & SqlString1 & " AND StockNum LIKE " & SqlString2 & " ORDER BY AutoNumber ASC;"
            ' AutoNumber is compared with = as an integer and not quoted. CInt raises
            ' InvalidCastException for non-numeric Num before any query runs, and a value such as
            ' "12.6" rounds to 13.
            Case "AutoNumber"
                SqlString1 = Num
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE AutoNumber =  " _
                & CInt(SqlString1) & " ORDER BY AutoNumber ASC;"
            ' Snum carries the proposal number and Num the item number; Num must convert with
            ' CInt, and the item comparison is exact while the proposal number still goes through
            ' LIKE.
            Case "SalesOrderItemNum"
                SqlString1 = Num
                SqlString1 = "'" & Replace(Snum, "'", "''") & "'"
                loanCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum Like " _
                & SqlString1 & " AND ItemNum = " & CInt(Num) & " ORDER BY SalesOrderNum DESC;"
        End Select
        ' Fill names the table "Proposal", and callers index the returned DataSet by that name.
        loanAdapter1.SelectCommand = loanCommand1
        loanSet1.Clear()
        loanAdapter1.Fill(loanSet1, "Proposal")
        Return loanSet1

    End Function
    ''' <summary>
    ''' Infoary is positional: each index maps to a fixed column, and an entry that is empty or only
    ''' spaces is skipped, so that column keeps whatever the new row starts with. Indexes 13 (Qty)
    ''' and 14 (UnitPrice) must always hold numbers, because the gross profit line converts them
    ''' without a blank check. Boolean fields arrive as text and are True only when the text equals
    ''' "True".
    ''' </summary>
    Public Sub AddProposalInfo(ByVal Infoary As System.Array, ByVal Warehousenum As String)
        'This function adds the new sales order related information to the database with the values submitted from the sales order processing form
        'Only adds acutal entrerd info
        Dim SalesCommand1 As OleDbCommand
        Dim salesDs As DataSet
        Dim SalesCB As OleDbCommandBuilder
        Dim SalesCB1 As OleDbCommandBuilder
        Dim SalesConnection1 As OleDbConnection
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        Dim Itemcost As Single
        Dim NewRows As DataRowCollection
        Dim newRow As DataRow
        Dim TotalShipCost As Single
        Dim TotalTotal As Single
        Dim TotalSalesTax As Single
        Dim SalesAmt As Single
        Dim CustSalesTaxPercent As Single
        Dim SalesTaxInfo1 As New SalesTaxInfo
        Dim PurchaseInfo1 As New PurchaseInfo
        Dim Ds As DataSet
        Dim CartInfo As New ShoppingCartInfo
        Dim InventoryInfo1 As New InventoryInfo
        SalesConnection1 = New OleDbConnection(ConnectionString1)
        SalesCommand1 = New  _
                 OleDbCommand("Proposal", SalesConnection1)
        'Retriving two fields that are used in this function from Inventory table related to the Entered stock number
        salesDs = PurchaseInfo1.GetPurchaseInfo(Infoary(6), "Stock #", "")
        If salesDs.Tables("Purchase").Rows.Count > 0 Then
            ' A first purchase row whose PONum is "Assembly" supplies its own TotalCost as the
            ' unit cost; any other purchase history defers to PurchaseInfo.GetItemCost for the
            ' stock number.
            If salesDs.Tables("Purchase").Rows(0)("PONum") = "Assembly" Then
                Itemcost = salesDs.Tables("Purchase").Rows(0)("TotalCost")
            Else
                Itemcost = PurchaseInfo1.GetItemCost(Infoary(6))
            End If
        Else
            ' With no purchase row the cost is 0, so the line's gross profit equals its full sales
            ' amount.
            Itemcost = 0
        End If


        SalesCommand1.Connection = SalesConnection1
        Dim SqlString As String
        SqlString = "'" & Replace(Infoary(0), "'", "''") & "'"
        ' Loading the proposal's existing lines gives the table its column schema for NewRow, and
        ' gives the command builder a SELECT to derive the INSERT from.
        SalesCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " & SqlString & " ORDER BY ItemNum ;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "Proposal")
        NewRows = SalesSet.Tables("Proposal").Rows
        ' NewRow only creates a detached row with the table's columns; it is not part of the
        ' table, and so not saved, until NewRows.Add further down.
        newRow = SalesSet.Tables("Proposal").NewRow()
        If Len(Trim(Infoary(0))) > 0 Then newRow("SalesOrderNum") = Infoary(0)
        If Len(Trim(Infoary(1))) > 0 Then newRow("CustomerName") = Infoary(1)
        If Len(Trim(Infoary(2))) > 0 Then newRow("SODate") = Infoary(2)
        If Len(Trim(Infoary(3))) > 0 Then newRow("CustomerInternalPartNum") = Infoary(3)
        If Len(Trim(Infoary(4))) > 0 Then newRow("CustomerOrderNum") = Infoary(4)
        If Len(Trim(Infoary(5))) > 0 Then newRow("ManfPartNum") = Infoary(5)
        If Len(Trim(Infoary(6))) > 0 Then newRow("StockNum") = Infoary(6)
        If Len(Trim(Infoary(7))) > 0 Then newRow("PartDescription") = Infoary(7)
        If Len(Trim(Infoary(12))) > 0 Then newRow("SalesPerson") = Infoary(12)
        ' CInt rounds to the nearest integer with ties going to the even number, so a quantity of
        ' "3.5" stores 4 and "2.5" stores 2; text that is not numeric raises InvalidCastException
        ' and nothing is saved.
        If Len(Trim(Infoary(13))) > 0 Then newRow("Qty") = CInt(Infoary(13))
        If Len(Trim(Infoary(14))) > 0 Then newRow("UnitPrice") = CSng(Infoary(14))
        If Len(Trim(Infoary(15))) > 0 Then newRow("TotalPrice") = CSng(Infoary(15))
        If Len(Trim(Infoary(16))) > 0 Then newRow("ShippingCost") = CSng(Infoary(16))
        If Len(Trim(Infoary(45))) > 0 Then newRow("DateDue") = CDate(Infoary(45))

        ' The shipping flag is written on every path: exactly "True" stores True, while blank or
        ' any other text stores False.
        If Len(Trim(Infoary(20))) > 0 Then
            If Infoary(20) = "True" Then
                newRow("WePayShipping") = True
            Else
                newRow("WePayShipping") = False
            End If
        Else
            newRow("WePayShipping") = False
        End If
        ' The cost is copied onto the line at entry time, so later recalculations of the order's
        ' gross profit use this stored value and not the current purchase cost.
        newRow("PurchaseUnitCost") = Itemcost
        If Len(Trim(Infoary(23))) > 0 Then newRow("Terms") = Infoary(23)
        If Len(Trim(Infoary(24))) > 0 Then newRow("FobPoint") = Infoary(24)
        If Len(Trim(Infoary(25))) > 0 Then newRow("ShipVia") = Infoary(25)
        If Len(Trim(Infoary(26))) > 0 Then newRow("Service") = Infoary(26)
        ' Gross profit is quantity times unit price minus quantity times unit cost: Qty 3,
        ' UnitPrice 10.00 and cost 6.50 give 30.00 - 19.50 = 10.50. Shipping and tax are not part
        ' of this per-line figure.
        newRow("GrossItemProfit") = (CInt(Infoary(13)) * CSng(Infoary(14))) - (Itemcost * CInt(Infoary(13)))
        ' The check number is stored only for the two COD check terms, and the card number and
        ' expiry below only for "Credit Card", so payment details that do not match the chosen
        ' terms are dropped.
        If Infoary(23) = "COD Company Check" Or Infoary(23) = "COD Cashiers Check" Then
            If Len(Trim(Infoary(36))) > 0 Then newRow("CheckNum") = Infoary(36)
        End If
        If Infoary(23) = "Credit Card" Then
            If Len(Trim(Infoary(27))) > 0 Then newRow("CreditCardNum") = Infoary(27)
            If Len(Trim(Infoary(28))) > 0 Then newRow("CreditCardExp") = Infoary(28)
        End If
        If Len(Trim(Infoary(29))) > 0 Then newRow("ShippingCompany") = Infoary(29)
        If Len(Trim(Infoary(30))) > 0 Then newRow("TrackingNum") = Infoary(30)
        If Len(Trim(Infoary(31))) > 0 Then newRow("ShippingAccountNum") = Infoary(31)
        If Len(Trim(Infoary(32))) > 0 Then
            If Infoary(32) = "True" Then
                newRow("ShipOnDifferentAccount") = True
            Else
                newRow("ShipOnDifferentAccount") = False
            End If
        Else
            newRow("ShipOnDifferentAccount") = False
        End If

        If Len(Trim(Infoary(33))) > 0 Then newRow("Comment") = Infoary(33)
        If Len(Trim(Infoary(34))) > 0 Then
            If Infoary(34) = "True" Then
                newRow("DropShipItem") = True
            Else
                newRow("DropShipItem") = False
            End If
        Else
            newRow("DropShipItem") = False
        End If
        If Len(Trim(Infoary(35))) > 0 Then newRow("DropShipAddress") = Infoary(35)
        If Len(Trim(Infoary(37))) > 0 Then
            If Infoary(37) = "True" Then
                newRow("Taxable") = True
            Else
                newRow("Taxable") = False
            End If
        Else
            newRow("Taxable") = False
        End If
        If Len(Trim(Infoary(38))) > 0 Then newRow("SerialNumber") = Infoary(38)
        If Len(Trim(Infoary(39))) > 0 Then newRow("AccountNumber") = Infoary(39)
        If Len(Trim(Infoary(40))) > 0 Then newRow("EmailAddr") = Infoary(40)
        If Len(Trim(Infoary(41))) > 0 Then newRow("PartDateCode") = Infoary(41)
        If Len(Trim(Infoary(42))) > 0 Then newRow("BatchCode") = Infoary(42)
        If Len(Trim(Infoary(43))) > 0 Then newRow("RevNum") = Infoary(43)
        ' Each new line starts not issued, with nothing issued, an import flag of 0 and a canceled
        ' flag of 0, whatever Infoary holds.
        newRow("ItemIssued") = False
        newRow("QtyIssued") = CInt(0)
        newRow("QBImportFlag") = 0
        ' With automatic numbering on, the line is saved with ItemNum 0 and renumbered after the
        ' reread. Ordered by ItemNum, the 0 sorts ahead of lines already numbered from 1, so with
        ' existing items 1 to 3 the new line becomes item 1 and the others move to 2 to 4. With
        ' numbering off, Infoary(44) must hold an integer.
        If SalesOrderAutoItemNum = 1 Then
            newRow("ItemNum") = 0
        Else
            newRow("ItemNum") = CInt(Infoary(44))
        End If

        newRow("SalesOrderCanceled") = 0
        NewRows.Add(newRow)
        'Critical code to update changes to dataset in database table
        SalesCB1 = New OleDbCommandBuilder(SalesAdapter1)
        SalesAdapter1.Update(SalesSet, "Proposal")
        'These file changes have been made to the database, read in the changes to get the current item number setup
        SqlString = "'" & Replace(Infoary(0), "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " & SqlString & " ORDER BY ItemNum ;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "Proposal")
        TotalShipCost = 0
        TotalTotal = 0
        SalesAmt = 0
        TotalSalesTax = 0
        'And now assing the autoitemnum values, if that option is turned on at this computer
        Dim i As Integer
        ' One pass builds three running figures over all lines: TotalSalesTax, TotalShipCost (the
        ' order total saved as SalesOrderTotalCost) and TotalTotal (the order's gross profit).
        ' When automatic numbering is on, the same pass also renumbers the lines.
        For i = 0 To SalesSet.Tables("Proposal").Rows.Count - 1
            ' Sales tax is the line's TotalPrice times a rate. The rate comes from the first
            ' line's customer when WebShoppingCartFlag is 0, and otherwise from the shopping cart
            ' settings.
            If SalesSet.Tables("Proposal").Rows(i)("Taxable") = True Then
                If WebShoppingCartFlag = 0 Then
                    CustSalesTaxPercent = SalesTaxInfo1.GetCustomerSalesTaxPercent(SalesSet.Tables("Proposal").Rows(0)("CustomerName"))
                Else
                    'Got to get shopping cart tax percent to use
                    Ds = CartInfo.GetCartSetupInfo()
                    If Ds.Tables("CartConfig").Rows.Count > 0 Then
                        ' The cart stores the rate as a percentage, so 7.5 becomes 0.075 and a
                        ' TotalPrice of 30.00 gives 2.25 of tax. If the cart table has no row, the
                        ' rate keeps its previous value, which is 0 on the first pass.
                        CustSalesTaxPercent = Ds.Tables("CartConfig").Rows(0)("SalesTaxPercent") * 0.01

                    End If

                End If
                SalesAmt = SalesSet.Tables("Proposal").Rows(i)("TotalPrice") * CustSalesTaxPercent
                TotalSalesTax = TotalSalesTax + SalesAmt
            End If
            ' Only the first line adds its ShippingCost to the order total. With lines of 30.00
            ' (shipping 5.00) and 20.00 and no tax, the total is 35.00 and then 55.00.
            If i = 0 Then
                TotalShipCost = TotalShipCost + SalesSet.Tables("Proposal").Rows(i)("ShippingCost") +
                    SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt
                ' When the first line's WePayShipping is True, its shipping is subtracted as a
                ' cost: TotalPrice 30.00, cost 6.50 times Qty 3 and shipping 5.00 give 30.00 -
                ' (19.50 + 5.00) = 5.50 of profit. Otherwise the result is 10.50.
                If SalesSet.Tables("Proposal").Rows(0)("WePayShipping") = True Then
                    TotalTotal = TotalTotal + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt -
                    ((SalesSet.Tables("Proposal").Rows(i)("PurchaseUnitCost") * SalesSet.Tables("Proposal").Rows(i)("Qty")) +
                    SalesSet.Tables("Proposal").Rows(i)("ShippingCost"))
                Else
                    TotalTotal = TotalTotal + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt -
                   (SalesSet.Tables("Proposal").Rows(i)("PurchaseUnitCost") * SalesSet.Tables("Proposal").Rows(i)("Qty"))

                End If

            Else
                TotalShipCost = TotalShipCost + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt
                TotalTotal = TotalTotal + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt -
                (SalesSet.Tables("Proposal").Rows(i)("PurchaseUnitCost") * SalesSet.Tables("Proposal").Rows(i)("Qty"))
            End If
            ' Numbering follows the reread order, so item numbers become 1, 2, 3 and so on with no
            ' gaps, and the Update below writes the changed ones back.
            If SalesOrderAutoItemNum = 1 Then
                SalesSet.Tables("Proposal").Rows(i).BeginEdit()
                SalesSet.Tables("Proposal").Rows(i)("ItemNum") = CInt(i + 1)
                SalesSet.Tables("Proposal").Rows(i).EndEdit()
            End If
        Next

        'This updates the db again since the auto item nums may have changed if that option is enabled
        SalesCB = New OleDbCommandBuilder(SalesAdapter1)
        SalesAdapter1.Update(SalesSet, "Proposal")
        'And now we udpate the proposal lastItemNum info table
        UpdateProposalTotal(Infoary(0), TotalShipCost, SalesSet.Tables("Proposal").Rows.Count, TotalSalesTax)
        UpdateProposalTotalGP(Infoary(0), TotalTotal, SalesSet.Tables("Proposal").Rows.Count)
    End Sub
    ''' <summary>
    ''' Upserts the proposal's summary row: an existing row gets the new total, item count and tax,
    ''' and a missing row is inserted with gross profit 0 and its status flags cleared. Num is
    ''' matched with LIKE, and only the first matching row is changed.
    ''' </summary>
    Public Sub UpdateProposalTotal(ByVal Num As String, ByVal NewTotal As Single, _
                            ByVal LastItemNum As Integer, ByVal SalesTax As Single)
        'This procedure sets the current sales order total in ProposalLastItemNum table
        Dim SalesCommand1 As OleDbCommand
        Dim SqlString As String
        Dim SalesConnection1 As New OleDbConnection(ConnectionString1)
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        Dim NewRows As DataRowCollection
        Dim newRow As DataRow
        SalesCommand1 = New  _
           OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1

        SqlString = "'" & Replace(Num, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
                            & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        ' Rewriting SalesOrderNum with the value searched for keeps the row's key text unchanged;
        ' the other three columns take the caller's figures.
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            SalesSet.Tables("ProposalLastItemNum").Rows(0).BeginEdit()
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("SalesOrderTotalCost") = CSng(NewTotal)
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("LastItemNum") = CInt(LastItemNum)
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("SalesOrderNum") = CStr(Num)
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("TotalSalesTax") = SalesTax
            SalesSet.Tables("ProposalLastItemNum").Rows(0).EndEdit()
            Dim SalesCB As OleDbCommandBuilder
            SalesCB = New OleDbCommandBuilder(SalesAdapter1)
            SalesAdapter1.Update(SalesSet, "ProposalLastItemNum")
        Else
            ' A new summary row starts with TotalGrossProfit 0, AllItemsIssued and SoCreated False
            ' and QBImportFlag1 0; UpdateProposalTotalGP fills in the gross profit afterwards.
            NewRows = SalesSet.Tables("ProposalLastItemNum").Rows
            newRow = SalesSet.Tables("ProposalLastItemNum").NewRow()
            newRow("SalesOrderNum") = CStr(Num)
            newRow("SalesOrderTotalCost") = CSng(NewTotal)
            newRow("LastItemNum") = CInt(LastItemNum)
            newRow("TotalGrossProfit") = 0
            newRow("TotalSalesTax") = CSng(SalesTax)
            newRow("AllItemsIssued") = False
            newRow("QBImportFlag1") = 0
            newRow("SoCreated") = False
            NewRows.Add(newRow)
            Dim SalesCB1 As OleDbCommandBuilder
            SalesCB1 = New OleDbCommandBuilder(SalesAdapter1)
            SalesAdapter1.Update(SalesSet, "ProposalLastItemNum")
        End If
    End Sub
    ''' <summary>
    ''' Writes the proposal's gross profit and item count to its summary row and keeps the total and
    ''' tax untouched. If no row exists, it inserts one with only the number, gross profit and item
    ''' count set.
    ''' </summary>
    Public Sub UpdateProposalTotalGP(ByVal Num As String, ByVal NewTotal As Single, _
                            ByVal LastItemNum As Integer)
        'This procedure is called when a Proposal is edited or item is added to it
        'This updates the record in the ProposalLastItemNum table by finding the proposal order number,
        'and then change its total gross profit field to the updated amount
        Dim SalesCommand1 As OleDbCommand
        Dim SqlString As String
        Dim SalesConnection1 As New OleDbConnection(ConnectionString1)
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        Dim NewRows As DataRowCollection
        Dim newRow As DataRow

        ' The placeholder text passed here is replaced by the SELECT below before the adapter
        ' runs.
        SalesCommand1 = New  _
           OleDbCommand("PoLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1

        SqlString = "'" & Replace(Num, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
                            & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            SalesSet.Tables("ProposalLastItemNum").Rows(0).BeginEdit()
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("TotalGrossProfit") = CSng(NewTotal)
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("LastItemNum") = CInt(LastItemNum)
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("SalesOrderNum") = CStr(Num)
            SalesSet.Tables("ProposalLastItemNum").Rows(0).EndEdit()
            Dim SalesCB As OleDbCommandBuilder
            SalesCB = New OleDbCommandBuilder(SalesAdapter1)
            SalesAdapter1.Update(SalesSet, "ProposalLastItemNum")
        Else
            NewRows = SalesSet.Tables("ProposalLastItemNum").Rows
            newRow = SalesSet.Tables("ProposalLastItemNum").NewRow()
            newRow("SalesOrderNum") = CStr(Num)
            newRow("TotalGrossProfit") = CSng(NewTotal)
            newRow("LastItemNum") = CInt(LastItemNum)
            NewRows.Add(newRow)
            Dim SalesCB1 As OleDbCommandBuilder
            SalesCB1 = New OleDbCommandBuilder(SalesAdapter1)
            SalesAdapter1.Update(SalesSet, "ProposalLastItemNum")
        End If
    End Sub
    ''' <summary>
    ''' Returns the stored order total (SalesOrderTotalCost) from the first matching summary row, or
    ''' 0 when the proposal has no summary row.
    ''' </summary>
    Public Function GetProposalTotal(ByVal Num As String) As Single
        Dim SalesCommand1 As OleDbCommand
        Dim SqlString As String
        Dim SalesConnection1 As New OleDbConnection(ConnectionString1)
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        SalesCommand1 = New OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        SqlString = "'" & Replace(Num, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
                            & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            Return CSng(SalesSet.Tables("ProposalLastItemNum").Rows(0)("SalesOrderTotalCost"))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the stored TotalSalesTax for the proposal, or 0 when there is no summary row; the
    ''' figure is whatever the last recalculation saved, not a fresh sum.
    ''' </summary>
    Public Function GetProposalTotalSalesTax(ByVal Num As String) As Single
        Dim SalesCommand1 As OleDbCommand
        Dim SqlString As String
        Dim SalesConnection1 As New OleDbConnection(ConnectionString1)
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        SalesCommand1 = New OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        SqlString = "'" & Replace(Num, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
                            & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            Return CSng(SalesSet.Tables("ProposalLastItemNum").Rows(0)("TotalSalesTax"))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the whole matching summary table so callers can read any column, such as SoCreated
    ''' or CreatedSoNum; the table is empty when the number is unknown.
    ''' </summary>
    Public Function GetProposalLastItemNumInfo(ByVal SalesOrderNum As String) As DataSet
        'This function returns the LastItemNumInfo table for the given Sales ORder number

        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        Dim SalesCommand1 As OleDbCommand
        Dim SalesConnection1 As NEW OleDbConnection(ConnectionString1)
        SalesCommand1 = New OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        Dim SqlString As String
        SqlString = "'" & Replace(SalesOrderNum, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
        & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        Return SalesSet

    End Function
    ''' <summary>
    ''' Returns the stored line count for the proposal, or 0 when no summary row exists, so a new
    ''' proposal reads as having no items.
    ''' </summary>
    Public Function GetProposalLastItemNum(ByVal SalesOrderNum As String) As Integer

        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        Dim SalesCommand1 As OleDbCommand
        Dim SalesConnection1 As NEW OleDbConnection(ConnectionString1)
        SalesCommand1 = New OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        Dim SqlString As String
        SqlString = "'" & Replace(SalesOrderNum, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
        & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            Return CInt(SalesSet.Tables("ProposalLastItemNum").Rows(0)("LastItemNum"))
        Else
            Return 0
        End If

    End Function
    ''' <summary>
    ''' Looks up every proposal line for the stock number, newest SODate first, and returns the
    ''' UnitPrice of the first one as the most recent quoted price; it returns 0 when the stock
    ''' number has never been quoted.
    ''' </summary>
    Public Function GetLastUnitPrice(ByVal StockNum As String) As Single
        Dim SalesCommand1 As OleDbCommand
        Dim SqlString As String
        Dim SalesConnection1 As New OleDbConnection(ConnectionString1)
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        SalesCommand1 = New OleDbCommand("Proposal", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        SqlString = "'" & Replace(StockNum, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM Proposal WHERE StockNum LIKE " _
                            & SqlString & " ORDER BY SODate DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "Proposal")
        If SalesSet.Tables("Proposal").Rows.Count > 0 Then
            Return CSng(SalesSet.Tables("Proposal").Rows(0)("UnitPrice"))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Removes one line from a proposal, found by proposal number and stock number, then recomputes
    ''' and stores the proposal's totals the same way AddProposalInfo does. If no line matches, it
    ''' returns without touching anything.
    ''' </summary>
    Public Sub DeleteProposalInfo(ByVal Sonum As String, ByVal StockNum As String)
        Dim SalesCommand1 As OleDbCommand
        Dim SalesCB As OleDbCommandBuilder
        Dim SalesCB1 As OleDbCommandBuilder
        Dim SalesConnection1 As OleDbConnection
        Dim SqlString As String
        Dim SqlString2 As String
        Dim CustSalesTaxPercent As Single
        Dim SalesAmt As Single
        Dim SalesTaxInfo1 As New SalesTaxInfo
        Dim SalesAdapter As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        Dim TotalShipCost As Single
        Dim TotalTotal As Single
        Dim TotalSalesTax As Single

        SalesConnection1 = New OleDbConnection(ConnectionString1)
        SalesCommand1 = New  _
             OleDbCommand("Proposal", SalesConnection1)
        Dim SalesInfo1 As New SalesInfo
        SalesCommand1.Connection = SalesConnection1
        SqlString = "'" & Replace(Sonum, "'", "''") & "'"
        SqlString2 = "'" & Replace(StockNum, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " _
                 & SqlString & " AND StockNum LIKE " & SqlString2 & " ORDER BY SalesOrderNum DESC;"

        SalesAdapter.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter.Fill(SalesSet, "Proposal")
        ' Exiting here leaves both the lines and the summary row unchanged when the pair is not
        ' found.
        If SalesSet.Tables("Proposal").Rows.Count = 0 Then Exit Sub

        ' Only the first matching row is marked deleted, so a stock number listed on several lines
        ' of the same proposal loses one line per call. Update then sends the DELETE built by the
        ' command builder.
        SalesSet.Tables("Proposal").Rows(0).Delete()
        SalesCB = New OleDbCommandBuilder(SalesAdapter)
        SalesAdapter.Update(SalesSet, "Proposal")
        SqlString = "'" & Replace(Sonum, "'", "''") & "'"
        ' The remaining lines are reread in ItemNum order so the totals and the renumbering cover
        ' only what is still saved.
        SalesCommand1.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " _
                            & SqlString & " ORDER BY ItemNum ;"
        SalesAdapter.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter.Fill(SalesSet, "Proposal")
        TotalShipCost = 0
        TotalShipCost = 0
        TotalTotal = 0
        SalesAmt = 0
        TotalSalesTax = 0
        Dim i As Integer
        ' The figures match AddProposalInfo's loop: the first line carries the shipping and the
        ' WePayShipping choice. Here the tax rate always comes from the customer, with no shopping
        ' cart branch.
        For i = 0 To SalesSet.Tables("Proposal").Rows.Count - 1
            If SalesSet.Tables("Proposal").Rows(i)("Taxable") = True Then
                CustSalesTaxPercent = SalesTaxInfo1.GetCustomerSalesTaxPercent(SalesSet.Tables("Proposal").Rows(0)("CustomerName"))

                SalesAmt = SalesSet.Tables("Proposal").Rows(i)("TotalPrice") * CustSalesTaxPercent
                TotalSalesTax = TotalSalesTax + SalesAmt
            End If
            If i = 0 Then
                TotalShipCost = TotalShipCost + SalesSet.Tables("Proposal").Rows(i)("ShippingCost") +
                    SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt
                If SalesSet.Tables("Proposal").Rows(0)("WePayShipping") = True Then
                    TotalTotal = TotalTotal + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt -
                    ((SalesSet.Tables("Proposal").Rows(i)("PurchaseUnitCost") * SalesSet.Tables("Proposal").Rows(i)("Qty")) +
                    SalesSet.Tables("Proposal").Rows(i)("ShippingCost"))
                Else
                    TotalTotal = TotalTotal + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt -
                   (SalesSet.Tables("Proposal").Rows(i)("PurchaseUnitCost") * SalesSet.Tables("Proposal").Rows(i)("Qty"))
                End If

            Else
                TotalShipCost = TotalShipCost + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt
                TotalTotal = TotalTotal + SalesSet.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt -
                (SalesSet.Tables("Proposal").Rows(i)("PurchaseUnitCost") * SalesSet.Tables("Proposal").Rows(i)("Qty"))

            End If
            If SalesOrderAutoItemNum = 1 Then
                SalesSet.Tables("Proposal").Rows(i).BeginEdit()
                SalesSet.Tables("Proposal").Rows(i)("ItemNum") = CInt(i + 1)
                SalesSet.Tables("Proposal").Rows(i).EndEdit()
            End If
        Next
        'This updates the db again since the auto item nums may have changed if that option is enabled
        SalesCB1 = New OleDbCommandBuilder(SalesAdapter)
        SalesAdapter.Update(SalesSet, "Proposal")
        'And now we udpate the proposal lastItemNum info table
        UpdateProposalTotal(CStr(Sonum), TotalShipCost, SalesSet.Tables("Proposal").Rows.Count, TotalSalesTax)
        UpdateProposalTotalGP(CStr(Sonum), TotalTotal, SalesSet.Tables("Proposal").Rows.Count)


    End Sub
    ''' <summary>
    ''' Deletes only the proposal's summary row and leaves its lines in Proposal; it does nothing
    ''' when no summary row matches.
    ''' </summary>
    Public Sub DeleteProposalLastItemInfo(ByVal SalesOrderNum As String)
        'This function is used to delet apropsal last item num row 
        Dim SalesCommand1 As OleDbCommand
        Dim SalesCB As OleDbCommandBuilder
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet

        Dim SqlString As String
        Dim SalesConnection1 As NEW OleDbConnection(ConnectionString1)
        SalesCommand1 = New OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        SqlString = "'" & Replace(SalesOrderNum, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
        & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count = 0 Then Exit Sub
        SalesSet.Tables("ProposalLastItemNum").Rows(0).Delete()
        SalesCB = New OleDbCommandBuilder(SalesAdapter1)
        SalesAdapter1.Update(SalesSet, "ProposalLastItemNum")

    End Sub
    ''' <summary>
    ''' Applies edited values to a proposal in three steps. Order-wide fields go to every line of
    ''' OldPonum, and line-specific fields go only to the line whose AutoNumber is given. All lines
    ''' are then reread under Infoary(0) to recompute and store the totals. Infoary uses the same
    ''' indexes as AddProposalInfo, and blank entries mostly leave the stored value as it is.
    ''' </summary>
    Public Sub UpdateProposal_InvInfo(ByVal Infoary As System.Array, ByVal OldPonum As String, _
                ByVal OldStockNum As String, ByVal OldManfPartNum As String, ByVal WarehouseNum As String, ByVal AutoNumber As Integer)
        'This function changes the information on the related proposal when the inventory order information is changed
        'change it to the salesorderNum
        'Used when editing itesm in inventory information form
        'INv has to have updated values, so we are only  going to change values that are related
        'set so that it only updates the information that was changed on the related proposal
        Dim PoinvCommand As OleDbCommand
        Dim SelectString As String
        Dim SelectString1 As String
        Dim PoinvConnection As OleDbConnection
        Dim PoinvAdapter1 As New OleDbDataAdapter
        Dim PoinvSet1 As New DataSet
        Dim PoinvCB As OleDbCommandBuilder
        Dim SalesTaxInfo1 As New SalesTaxInfo
        Dim PoinvSet As DataSet
        Dim QtyChanged As Integer
        Dim ProposalInfo1 As New ProposalInfo
        Dim ItemCost As Single
        Dim PurchaseInfo1 As New PurchaseInfo
        Dim InventoryInfo1 As New InventoryInfo
        Dim CustSalesTaxPercent As Single
        Dim SalesAmt As Single
        Dim i As Integer
        PoinvConnection = New OleDbConnection(ConnectionString1)
        PoinvCommand = New OleDbCommand("Proposal", PoinvConnection)
        PoinvCommand.Connection = PoinvConnection
        ' The first query matches OldPonum with =, not LIKE, so a % in the old number is matched
        ' as a literal character.
        SelectString = "'" & Replace(OldPonum, "'", "''") & "'"
        'First we want retrive all proposals with this sales order num
        PoinvCommand.CommandText = "SELECT * FROM Proposal WHERE SalesOrderNum = " & SelectString _
         & " ORDER BY AutoNumber ;"
        PoinvAdapter1.SelectCommand = PoinvCommand
        PoinvSet1.Clear()
        PoinvAdapter1.Fill(PoinvSet1, "Proposal")
        ' If the old number has no lines the method returns at once, so neither the per-line edit
        ' nor the totals run.
        If PoinvSet1.Tables("Proposal").Rows.Count < 1 Then Exit Sub
        'Geting new item cost fields from inventory file
        PoinvSet = PurchaseInfo1.GetPurchaseInfo(Infoary(6), "Stock #", "")
        If PoinvSet.Tables("Purchase").Rows.Count > 0 Then
            If PoinvSet.Tables("Purchase").Rows(0)("PONum") = "Assembly" Then
                ItemCost = PoinvSet.Tables("Purchase").Rows(0)("TotalCost")
            Else
                ItemCost = PurchaseInfo1.GetItemCost(Infoary(6))
            End If
        Else
            ItemCost = 0
        End If
        ' Writing Infoary(0) into SalesOrderNum on every line is how a proposal gets renumbered;
        ' all later steps then search under the new number.
        For i = 0 To PoinvSet1.Tables("Proposal").Rows.Count - 1
            'If there is more than one row returned here then transfer the new carryover info to it
            PoinvSet1.Tables("Proposal").Rows(i).BeginEdit()
            If Len(Trim(Infoary(0))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("SalesOrderNum") = _
            Infoary(0)
            If Len(Trim(Infoary(1))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("CustomerName") = _
            Infoary(1)
            If Len(Trim(Infoary(2))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("SoDate") = _
            Infoary(2)
            If Len(Trim(Infoary(12))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("SalesPerson") = _
                        Infoary(12)
            If Len(Trim(Infoary(16))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("ShippingCost") = _
                        CSng(Infoary(16))
            If Len(Trim(Infoary(23))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("Terms") = _
                        Infoary(23)
            If Len(Trim(Infoary(24))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("FobPoint") = _
            Infoary(24)
            If Len(Trim(Infoary(25))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("ShipVia") = _
            Infoary(25)
            If Len(Trim(Infoary(26))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("Service") = _
            Infoary(26)
            If Len(Trim(Infoary(36))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("CheckNum") = _
            Infoary(36)
            ' Under credit card terms the card number is written even when Infoary(27) is blank,
            ' which replaces any stored number with empty text; the expiry is only written when
            ' given.
            If Infoary(23) = "Credit Card" Then
                PoinvSet1.Tables("Proposal").Rows(i)("CreditCardNum") = Infoary(27)
                If Len(Trim(Infoary(28))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("CreditCardExp") = _
                Infoary(28)
            End If
            If Len(Trim(Infoary(29))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("ShippingCompany") = _
            Infoary(29)
            If Len(Trim(Infoary(30))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("TrackingNum") = _
            Infoary(30)
            If Len(Trim(Infoary(31))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("ShippingAccountNum") = _
            Infoary(31)
            If Len(Trim(Infoary(32))) > 0 Then
                If Infoary(32) = "True" Then
                    PoinvSet1.Tables("Proposal").Rows(i)("ShipOnDifferentAccount") = True
                Else
                    PoinvSet1.Tables("Proposal").Rows(i)("ShipOnDifferentAccount") = False
                End If
            End If
            ' When SalesShipToOtherLineItemFlag is 0, drop ship settings apply to the whole
            ' proposal and are copied to every line here. When it is 1 they are set only on the
            ' edited line in the second step.
            If SalesShipToOtherLineItemFlag = 0 Then
                If Len(Trim(Infoary(34))) > 0 Then
                    If Infoary(34) = "True" Then
                        PoinvSet1.Tables("Proposal").Rows(i)("DropShipItem") = True
                    Else
                        PoinvSet1.Tables("Proposal").Rows(i)("DropShipItem") = False
                    End If
                End If
                If Len(Trim(Infoary(35))) > 0 Then PoinvSet1.Tables("Proposal").Rows(i)("DropShipAddress") = _
                Infoary(35)
            End If


            ' With automatic numbering, lines are numbered by AutoNumber order, so items follow
            ' the order in which they were first added.
            If SalesOrderAutoItemNum = 1 Then PoinvSet1.Tables("Proposal").Rows(i)("ItemNum") = CInt(i + 1)
            PoinvSet1.Tables("Proposal").Rows(i).EndEdit()

        Next
        'Critical code to update changes to dataset in database table
        PoinvCB = New OleDbCommandBuilder(PoinvAdapter1)
        PoinvAdapter1.Update(PoinvSet1, "Proposal")
        'If we are here the update succeeded
        SelectString = "'" & Replace(Infoary(0), "'", "''") & "'"
        SelectString1 = "'" & OldStockNum & "'"
        'Set firs part to find SaleseOrder number and the specific record that was changed to find the inv item was changed
        PoinvCommand.CommandText = _
        "SELECT * FROM Proposal WHERE AutoNumber = " & AutoNumber & " ORDER BY AutoNumber ;"
        PoinvAdapter1.SelectCommand = PoinvCommand
        PoinvSet1.Clear()
        PoinvAdapter1.Fill(PoinvSet1, "Proposal")
        If PoinvSet1.Tables("Proposal").Rows.Count > 0 Then
            'Shold only have one record
            QtyChanged = CInt(PoinvSet1.Tables("Proposal").Rows(0)("Qty"))

            PoinvSet1.Tables("Proposal").Rows(0).BeginEdit()
            ' For these four text fields a blank entry clears the stored value by assigning
            ' Nothing, unlike most fields here, where a blank entry leaves the stored value as it
            ' is.
            If Len(Trim(Infoary(3))) > 0 Then
                PoinvSet1.Tables("Proposal").Rows(0)("CustomerInternalPartNum") = Infoary(3)
            ElseIf CheckNull(PoinvSet1.Tables("Proposal").Rows(0)("CustomerInternalPartNum")) = False Then
                PoinvSet1.Tables("Proposal").Rows(0)("CustomerInternalPartNum") = Nothing
            End If
            If Len(Trim(Infoary(4))) > 0 Then
                PoinvSet1.Tables("Proposal").Rows(0)("CustomerOrderNum") = Infoary(4)
            ElseIf CheckNull(PoinvSet1.Tables("Proposal").Rows(0)("CustomerOrderNum")) = False Then
                PoinvSet1.Tables("Proposal").Rows(0)("CustomerOrderNum") = Nothing
            End If
            If Len(Trim(Infoary(5))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("ManfPartNum") = _
            Infoary(5)
            If Len(Trim(Infoary(6))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("StockNum") = Infoary(6)
            If Len(Trim(Infoary(7))) > 0 Then
                PoinvSet1.Tables("Proposal").Rows(0)("PartDescription") = Infoary(7)
            ElseIf CheckNull(PoinvSet1.Tables("Proposal").Rows(0)("PartDescription")) = False Then
                PoinvSet1.Tables("Proposal").Rows(0)("PartDescription") = Nothing
            End If
            If Len(Trim(Infoary(33))) > 0 Then
                PoinvSet1.Tables("Proposal").Rows(0)("Comment") = Infoary(33)
            ElseIf CheckNull(PoinvSet1.Tables("Proposal").Rows(0)("Comment")) = False Then
                PoinvSet1.Tables("Proposal").Rows(0)("Comment") = Nothing
            End If
            ' In per-line mode a drop ship entry of "True" sets the flag, while "False" or a blank
            ' entry leaves the stored flag unchanged.
            If SalesShipToOtherLineItemFlag = 1 Then
                If Len(Trim(Infoary(34))) > 0 Then
                    If Infoary(34) = "True" Then
                        PoinvSet1.Tables("Proposal").Rows(0)("DropShipItem") = True
                    End If
                End If
                If Len(Trim(Infoary(35))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("DropShipAddress") = _
                Infoary(35)
            End If
            If Len(Trim(Infoary(13))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("Qty") = _
            CInt(Infoary(13))
            If Len(Trim(Infoary(14))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("UnitPrice") = _
            CSng(Infoary(14))
            If Len(Trim(Infoary(15))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("TotalPrice") = _
            CSng(Infoary(15))
            If Len(Trim(Infoary(45))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("DateDue") = _
            CDate(Infoary(45))
            ' Gross profit is recomputed from the new quantity and price and the freshly looked-up
            ' cost; Infoary(13) and (14) must hold numbers, or the conversion raises an exception
            ' before Update.
            PoinvSet1.Tables("Proposal").Rows(0)("GrossItemProfit") = _
            (CInt(Infoary(13)) * CSng(Infoary(14))) - (ItemCost * CInt(Infoary(13)))
            ' WePayShipping has no blank check: any value other than "True", including empty text,
            ' stores False.
            If Infoary(20) = "True" Then
                PoinvSet1.Tables("Proposal").Rows(0)("WePayShipping") = True
            Else
                PoinvSet1.Tables("Proposal").Rows(0)("WePayShipping") = False
            End If
            If Len(Trim(Infoary(37))) > 0 Then
                If Infoary(37) = "True" Then
                    PoinvSet1.Tables("Proposal").Rows(0)("Taxable") = True
                Else
                    PoinvSet1.Tables("Proposal").Rows(0)("Taxable") = False
                End If
            End If
            ' The serial number entry is appended to the text already stored rather than replacing
            ' it, so serials accumulate on the line.
            If Len(Trim(Infoary(38))) > 0 Then _
            PoinvSet1.Tables("Proposal").Rows(0)("SerialNumber") = _
            PoinvSet1.Tables("Proposal").Rows(0)("SerialNumber") + (Infoary(38))
            If Len(Trim(Infoary(42))) > 0 Then _
                PoinvSet1.Tables("Proposal").Rows(0)("BatchCode") = Infoary(42)
            If Len(Trim(Infoary(43))) > 0 Then PoinvSet1.Tables("Proposal").Rows(0)("RevNum") = _
            Infoary(43)
            ' With automatic numbering off, the item number comes from Infoary(44), which must
            ' then hold an integer; with it on, the first step has already numbered the line.
            If SalesOrderAutoItemNum = 0 Then PoinvSet1.Tables("Proposal").Rows(0)("ItemNum") = CInt(Infoary(44))
            ' Any nonzero import flag becomes 2 when the line is edited, and a flag of 0 stays 0.
            If PoinvSet1.Tables("Proposal").Rows(0)("QBImportFlag") <> 0 Then _
                PoinvSet1.Tables("Proposal").Rows(0)("QBImportFlag") = 2
            PoinvSet1.Tables("Proposal").Rows(0).EndEdit()
            PoinvCB = New OleDbCommandBuilder(PoinvAdapter1)
            PoinvAdapter1.Update(PoinvSet1, "Proposal")
        End If
        'Read back info back in, set command to find all Proposals with this SalesorderNum
        SelectString = "'" & Replace(Infoary(0), "'", "''") & "'"
        PoinvCommand.CommandText = _
        "SELECT * FROM Proposal WHERE SalesOrderNum LIKE " & SelectString & " ORDER BY AutoNumber ;"
        PoinvAdapter1.SelectCommand = PoinvCommand
        PoinvSet1.Clear()
        PoinvAdapter1.Fill(PoinvSet1, "Proposal")
        Dim UnitGrossProfit As Single
        Dim TotalShipCost As Single
        Dim SalesTax As Single
        TotalShipCost = 0
        UnitGrossProfit = 0
        SalesAmt = 0
        SalesTax = 0
        ' The totals use the same formulas as AddProposalInfo: shipping only from the first line
        ' and tax at the first line's customer rate. UnitGrossProfit here holds the whole
        ' proposal's gross profit.
        For i = 0 To PoinvSet1.Tables("Proposal").Rows.Count - 1
            If PoinvSet1.Tables("Proposal").Rows(i)("Taxable") = True Then
                CustSalesTaxPercent = SalesTaxInfo1.GetCustomerSalesTaxPercent(PoinvSet1.Tables("Proposal").Rows(0)("CustomerName"))
                SalesAmt = PoinvSet1.Tables("Proposal").Rows(i)("TotalPrice") * CustSalesTaxPercent
                SalesTax = SalesTax + SalesAmt
            End If
            If i = 0 Then
                TotalShipCost = TotalShipCost + PoinvSet1.Tables("Proposal").Rows(i)("ShippingCost") +
                       PoinvSet1.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt
                If PoinvSet1.Tables("Proposal").Rows(0)("WePayShipping") = True Then
                    UnitGrossProfit = UnitGrossProfit + PoinvSet1.Tables("Proposal").Rows(i)("TotalPrice") +
                                     SalesAmt - ((PoinvSet1.Tables("Proposal").Rows(i)("PurchaseUnitCost") *
                                      PoinvSet1.Tables("Proposal").Rows(i)("Qty")) + _
                                       PoinvSet1.Tables("Proposal").Rows(i)("ShippingCost"))
                Else
                    UnitGrossProfit = UnitGrossProfit + PoinvSet1.Tables("Proposal").Rows(i)("TotalPrice") +
                    SalesAmt - (PoinvSet1.Tables("Proposal").Rows(i)("PurchaseUnitCost") *
                    PoinvSet1.Tables("Proposal").Rows(i)("Qty"))
                End If
            Else
                TotalShipCost = TotalShipCost + PoinvSet1.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt
                UnitGrossProfit = UnitGrossProfit + PoinvSet1.Tables("Proposal").Rows(i)("TotalPrice") + SalesAmt - (PoinvSet1.Tables("Proposal").Rows(i)("PurchaseUnitCost") * PoinvSet1.Tables("Proposal").Rows(i)("Qty"))
            End If
        Next
        'And now we udpate the proposal lastItemNum info table
        ProposalInfo1.UpdateProposalTotal(Infoary(0), TotalShipCost, PoinvSet1.Tables("Proposal").Rows.Count, SalesTax)
        ProposalInfo1.UpdateProposalTotalGP(Infoary(0), UnitGrossProfit, PoinvSet1.Tables("Proposal").Rows.Count)

    End Sub
    ''' <summary>
    ''' Searches one column chosen by SearchWhat for the pattern extracted from KeySearch, passed as
    ''' a parameter. For the named columns it returns the SelectDistinct result on that column.
    ''' "PartDescriptionND" and any other SearchWhat value return the raw set.
    ''' </summary>
    Public Function SearchProposal(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim ckCommand As OleDbCommand
        Dim ckConnection As OleDbConnection
        Dim ckSet1 As New DataSet
        Dim ckSet As New DataSet
        Dim CloneFlag As Boolean
        ckConnection = New OleDbConnection(ConnectionString1)
        ckCommand = New OleDbCommand("Proposal", ckConnection)
        CloneFlag = False
        ckCommand.Connection = ckConnection
        ' OleDb binds ? markers by position, so adding the parameter before the text is set works;
        ' the pattern is sent as a value and needs no quote doubling.
        ckCommand.Parameters.AddWithValue("?", SearchPattern(KeySearch))

        Select Case SearchWhat
            Case "SONum"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE SalesOrderNum LIKE ?"
            Case "StockNum"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE StockNum LIKE ?"
            Case "ManfPartNum"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE ManfPartNum LIKE ?"
            Case "CustomerName"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE CustomerName LIKE ?"
            Case "CustomerOrderNum"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE CustomerOrderNum LIKE ?"
            Case "SalesPerson"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE SalesPerson LIKE ?"
            Case "PartDescription"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE PartDescription LIKE ?"
            Case "PartDescriptionND"
                'Special case
                'syntax for searching with multiple words "%mul%ti%word%search%"
                ckCommand.CommandText = "SELECT  * FROM Proposal WHERE PartDescription LIKE ?"
        End Select
        SalesAdapter1.SelectCommand = ckCommand
        ckSet.Clear()
        SalesAdapter1.Fill(ckSet, "Proposal")
        ' The same SearchWhat value chooses the column handed to SelectDistinct, so a search on
        ' StockNum returns results keyed on StockNum rather than whole lines.
        Select Case SearchWhat
            Case "SONum"
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesOrderNum")
            Case "StockNum"
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "StockNum")
            Case "ManfPartNum"
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "ManfPartNum")
            Case "CustomerName"
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "CustomerName")
            Case "CustomerOrderNum"
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "CustomerOrderNum")
            Case "SalesPerson"
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesPerson")
            Case "PartDescription"
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "PartDescription")
            Case "PartDescriptionND"
                Return ckSet
        End Select
        Return ckSet
    End Function
    ''' <summary>
    ''' Turns text written as a quoted SQL literal into a bare LIKE pattern. "'abc%' ORDER BY X;"
    ''' becomes abc%, and 'O''Brien' becomes O'Brien.
    ''' </summary>
    Private Function SearchPattern(ByVal KeySearch As String) As String
        'Takes the quoted search text and returns the LIKE pattern it holds
        Dim Pattern As String = Trim(KeySearch)
        ' Callers written for SQL text pass a trailing " ORDER BY ...;"; the pattern is what precedes it.
        If InStr(UCase(Pattern), " ORDER BY") > 0 Then Pattern = Trim(Left(Pattern, InStr(UCase(Pattern), " ORDER BY") - 1))
        ' The outer quotes are removed only when the first and last characters are the same quote
        ' mark, single or double, and the text is at least two characters long. Doubled quotes of
        ' that kind inside are then collapsed to one. A lone ' or unquoted text is returned as it
        ' is.
        If Len(Pattern) >= 2 Then
            Dim Quote As String = Left(Pattern, 1)
            If (Quote = "'" Or Quote = """") And Right(Pattern, 1) = Quote Then
                Pattern = Mid(Pattern, 2, Len(Pattern) - 2)
                Pattern = Replace(Pattern, Quote & Quote, Quote)
            End If
        End If
        Return Pattern
    End Function
    ''' <summary>
    ''' Returns a new, empty typed table from ReportDataset. It holds no rows and is not linked to
    ''' any database connection or adapter.
    ''' </summary>
    Public Function CreateBlankProposal() As DataTable
        ' Creates a blank Sales table that matches the Sales table structure.
        Dim dt As New ReportDataset.SalesDataTable
        Return dt
    End Function
    ''' <summary>
    ''' Returns the stored TotalGrossProfit from the proposal's summary row, or 0 when no summary
    ''' row exists.
    ''' </summary>
    Public Function GetProposalTotalGP(ByVal Num As String) As Single
        Dim SalesCommand1 As OleDbCommand
        Dim SqlString As String
        Dim SalesConnection1 As New OleDbConnection(ConnectionString1)
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        SalesCommand1 = New OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        SqlString = "'" & Replace(Num, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
                            & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            Return CSng(SalesSet.Tables("ProposalLastItemNum").Rows(0)("TotalGrossProfit"))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Copies every line of the proposal in ProposalDs into a new sales order numbered
    ''' SalesOrderNum, one SalesInfo.AddSoInfo call per line. Each line is turned into an indexed
    ''' string array laid out like AddProposalInfo's Infoary. It returns at once when the table has
    ''' no rows.
    ''' </summary>
    Public Sub CreateSalesOrder1(ByVal ProposalDs As DataSet, ByVal SalesOrderNum As String, _
    ByVal PB As ProgressBar, ByVal WarehouseNum As String, ByVal CustomerOrderNum As String)
        Dim SoInfoInput(50) As String
        Dim SalesInfo1 As New SalesInfo
        Dim InventoryInfo1 As New InventoryInfo
        Dim InvDs As DataSet
        If ProposalDs.Tables("Proposal").Rows.Count = 0 Then Exit Sub
        ' The bar's maximum is set to the line count and the bar is shown before the loop starts.
        PB.Maximum = ProposalDs.Tables("Proposal").Rows.Count
        PB.Visible = True
        Dim j As Integer
        For j = 1 To ProposalDs.Tables("Proposal").Rows.Count
            ' Every line gets the new sales order number at index 0 instead of the proposal
            ' number, and dates are formatted with ComputerDateFormat so they convert back to
            ' dates on the other side.
            SoInfoInput(0) = SalesOrderNum
            SoInfoInput(1) = ProposalDs.Tables("Proposal").Rows(j - 1)("CustomerName")
            SoInfoInput(2) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("SODate"), ComputerDateFormat)
            If CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("CustomerInternalPartNum")) = False Then
                SoInfoInput(3) = ProposalDs.Tables("Proposal").Rows(j - 1)("CustomerInternalPartNum")
            Else
                SoInfoInput(3) = ""
            End If
            ' A non-blank CustomerOrderNum argument goes on every line, replacing the proposal's
            ' own customer order number; a blank argument leaves the field empty.
            If Len(Trim(CustomerOrderNum)) > 0 Then
                SoInfoInput(4) = CustomerOrderNum
            Else
                SoInfoInput(4) = ""
            End If
            SoInfoInput(5) = ProposalDs.Tables("Proposal").Rows(j - 1)("ManfPartNum")
            SoInfoInput(6) = ProposalDs.Tables("Proposal").Rows(j - 1)("StockNum")
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("PartDescription")) Then
                SoInfoInput(7) = ProposalDs.Tables("Proposal").Rows(j - 1)("PartDescription")
            Else
                SoInfoInput(7) = ""
            End If
            SoInfoInput(12) = ProposalDs.Tables("Proposal").Rows(j - 1)("SalesPerson")
            ' Quantities become whole-number text, and unit prices get 2, 3 or 4 decimals
            ' according to UnitCostDecimalPlaces: 12.5 with 3 places becomes "12.500".
            SoInfoInput(13) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("Qty"), "#############0")
            If UnitCostDecimalPlaces = 2 Then
                SoInfoInput(14) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("UnitPrice"), "#############0.00")
            End If
            If UnitCostDecimalPlaces = 3 Then
                SoInfoInput(14) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("UnitPrice"), "#############0.000")
            End If
            If UnitCostDecimalPlaces = 4 Then
                SoInfoInput(14) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("UnitPrice"), "#############0.0000")
            End If

            SoInfoInput(15) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("TotalPrice"), "##########0.00")
            SoInfoInput(16) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("ShippingCost"), "###########0.00")
            SoInfoInput(45) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("DateDue"), ComputerDateFormat)
            ' Boolean columns are turned into the exact text "True" or "False", which is what the
            ' receiving array's readers compare against.
            If ProposalDs.Tables("Proposal").Rows(j - 1)("WePayShipping") = True Then
                SoInfoInput(20) = "True"
            Else
                SoInfoInput(20) = "False"
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("Terms")) Then
                SoInfoInput(23) = ProposalDs.Tables("Proposal").Rows(j - 1)("Terms")
            Else
                SoInfoInput(23) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("FobPoint")) Then
                SoInfoInput(24) = ProposalDs.Tables("Proposal").Rows(j - 1)("FobPoint")
            Else
                SoInfoInput(24) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("ShipVia")) Then
                SoInfoInput(25) = ProposalDs.Tables("Proposal").Rows(j - 1)("ShipVia")
            Else
                SoInfoInput(25) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("Service")) Then
                SoInfoInput(26) = ProposalDs.Tables("Proposal").Rows(j - 1)("Service")
            Else
                SoInfoInput(26) = ""
            End If
            ' Card number and expiry are passed along whenever they are stored, and the sales
            ' order side decides whether the terms use them.
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("CreditCardNum")) Then
                SoInfoInput(27) = ProposalDs.Tables("Proposal").Rows(j - 1)("CreditCardNum")
            Else
                SoInfoInput(27) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("CreditCardExp")) Then
                SoInfoInput(28) = ProposalDs.Tables("Proposal").Rows(j - 1)("CreditCardExp")
            Else
                SoInfoInput(28) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("ShippingCompany")) Then
                SoInfoInput(29) = ProposalDs.Tables("Proposal").Rows(j - 1)("ShippingCompany")
            Else
                SoInfoInput(29) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("TrackingNum")) Then
                SoInfoInput(30) = ProposalDs.Tables("Proposal").Rows(j - 1)("TrackingNum")
            Else
                SoInfoInput(30) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("ShippingAccountNum")) Then
                SoInfoInput(31) = ProposalDs.Tables("Proposal").Rows(j - 1)("ShippingAccountNum")
            Else
                SoInfoInput(31) = ""
            End If
            If ProposalDs.Tables("Proposal").Rows(j - 1)("ShipOnDifferentAccount") = True Then
                SoInfoInput(32) = "True"
            Else
                SoInfoInput(32) = "False"
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("Comment")) Then
                SoInfoInput(33) = ProposalDs.Tables("Proposal").Rows(j - 1)("Comment")
            Else
                SoInfoInput(33) = ""
            End If
            If ProposalDs.Tables("Proposal").Rows(j - 1)("DropShipItem") = True Then
                SoInfoInput(34) = "True"
            Else
                SoInfoInput(34) = "False"
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("DropShipAddress")) Then
                SoInfoInput(35) = ProposalDs.Tables("Proposal").Rows(j - 1)("DropShipAddress")
            Else
                SoInfoInput(35) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("CheckNum")) Then
                SoInfoInput(36) = ProposalDs.Tables("Proposal").Rows(j - 1)("CheckNum")
            Else
                SoInfoInput(36) = ""
            End If
            If ProposalDs.Tables("Proposal").Rows(j - 1)("Taxable") = True Then
                SoInfoInput(37) = "True"

            Else
                SoInfoInput(37) = "False"
            End If
            ' Serial numbers are carried over only when SerializedInvFlag is 1 and the line has a
            ' stored serial; in every other case the entry is empty text.
            If SerializedInvFlag = 1 And CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("SerialNumber")) = False Then
                SoInfoInput(38) = Trim(ProposalDs.Tables("Proposal").Rows(j - 1)("SerialNumber"))
            Else
                SoInfoInput(38) = ""
            End If
            'Going to get part date code information from inventory related to stock num
            InvDs = InventoryInfo1.GetInfo(ProposalDs.Tables("Proposal").Rows(j - 1)("StockNum"))
            If InvDs.Tables("Inventory").Rows.Count > 0 Then
                If CheckNull(InvDs.Tables("Inventory").Rows(0)("PartDateCode")) = False Then
                    SoInfoInput(41) = InvDs.Tables("Inventory").Rows(0)("PartDateCode")
                End If
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("BatchCode")) Then
                SoInfoInput(42) = ProposalDs.Tables("Proposal").Rows(j - 1)("BatchCode")
            Else
                SoInfoInput(42) = ""
            End If
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("RevNum")) Then
                SoInfoInput(43) = ProposalDs.Tables("Proposal").Rows(j - 1)("RevNum")
            Else
                SoInfoInput(43) = ""
            End If
            ' The item number is passed as integer text so the sales order can keep the proposal's
            ' numbering. The filled array, WarehouseNum and SalesFooterMemo then go to AddSoInfo
            ' for this line.
            If Not CheckNull(ProposalDs.Tables("Proposal").Rows(j - 1)("ItemNum")) Then
                SoInfoInput(44) = Format(ProposalDs.Tables("Proposal").Rows(j - 1)("ItemNum"), "###########0")
            Else
                SoInfoInput(44) = ""
            End If
            'The next line does the acutal work
            SalesInfo1.AddSoInfo(SoInfoInput, WarehouseNum, SalesFooterMemo)

        Next
    End Sub
    ''' <summary>
    ''' Flags the proposal's summary row as converted (SoCreated True) and stores the sales order
    ''' number made from it in CreatedSoNum. It changes the first matching row only.
    ''' </summary>
    Public Sub MarkSalesOrderCreated(ByVal ProposalOrderNum As String, ByVal SalesOrderNum As String)
        'This function signals proposal form that the sales order has been created for that proposal
        Dim SalesCommand1 As OleDbCommand
        Dim SqlString As String
        Dim SalesConnection1 As NEW OleDbConnection(ConnectionString1)
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim SalesSet As New DataSet
        Dim SalesCB As OleDbCommandBuilder
        SalesCommand1 = New OleDbCommand("ProposalLastItemNum", SalesConnection1)
        SalesCommand1.Connection = SalesConnection1
        SqlString = "'" & Replace(ProposalOrderNum, "'", "''") & "'"
        SalesCommand1.CommandText = "SELECT * FROM ProposalLastItemNum WHERE SalesOrderNum LIKE " _
                            & SqlString & " ORDER BY SalesOrderNum DESC;"
        SalesAdapter1.SelectCommand = SalesCommand1
        SalesSet.Clear()
        SalesAdapter1.Fill(SalesSet, "ProposalLastItemNum")
        If SalesSet.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            SalesSet.Tables("ProposalLastItemNum").Rows(0).BeginEdit()
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("SoCreated") = True
            SalesSet.Tables("ProposalLastItemNum").Rows(0)("CreatedSoNum") = SalesOrderNum
            SalesSet.Tables("ProposalLastItemNum").Rows(0).EndEdit()

        End If
        ' When no summary row exists nothing was edited, so the Update that follows sends no
        ' statement.
        SalesCB = New OleDbCommandBuilder(SalesAdapter1)
        SalesAdapter1.Update(SalesSet, "ProposalLastItemNum")
    End Sub
    ''' <summary>
    ''' Builds a proposal report query from PurchaseReportOpt, which chooses the filter column, and
    ''' PurchaseReportDateRangeOpt, which chooses the SODate range. Options 1 to 4, 10 and 11 return
    ''' the SelectDistinct result on SalesOrderNum, while 12 and 13 return every matching line. An
    ''' option outside those values returns Nothing.
    ''' </summary>
    Public Function GetProposalReportInfo(ByVal PurchaseReportOpt As Integer, ByVal PurchaseReportDateRangeOpt As Integer, _
         ByVal PurchaseReportStartDate As Date, ByVal PurchaseReportEndDate As Date, _
         ByVal PurchaseReportBuyer As String, ByVal PurchaseReportSupplier As String, _
         ByVal PurchaseReportCostCode As String, ByVal PurchaseReportNum As String, _
         ByVal PurchaseReportPaidOpt As Integer, ByVal PurchaseReportWarehouseNum As String) As DataSet
        Dim SalesAdapter1 As New OleDbDataAdapter
        Dim ckCommand As OleDbCommand
        Dim ckConnection As OleDbConnection
        Dim ckSet As New DataSet
        Dim SqlString As String
        Dim Flag As Boolean
        Dim PackingListInfo1 As New PackingListInfo
        ckConnection = New OleDbConnection(ConnectionString1)
        ckCommand = New OleDbCommand("Proposal", ckConnection)
        Flag = True
        ckCommand.Connection = ckConnection
        ' The dates are formatted with ComputerDateFormat and converted back to Date; if that
        ' conversion fails, the exception is ignored and the original dates are used.
        Try
            PurchaseReportStartDate = Format(PurchaseReportStartDate, ComputerDateFormat)
            PurchaseReportEndDate = Format(PurchaseReportEndDate, ComputerDateFormat)
        Catch ex As Exception
        End Try
        ' Date range options: 0 applies no date filter, 1 keeps SODate on or before the start
        ' date, 2 keeps SODate on or after it, and 3 keeps SODate between start and end, both ends
        ' included. Dates are written as #date# literals.
        Select Case PurchaseReportOpt
            Case 1
                'Specific stock
                SqlString = "'" & Replace(PurchaseReportNum, "'", "''") & "'"
                ' Option 1 matches StockNum against the PurchaseReportNum argument; without % in
                ' it, only that exact stock number matches.
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE StockNum LIKE " & SqlString & " ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE StockNum LIKE " & SqlString & " AND SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE StockNum LIKE " & SqlString & " AND SODate >= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE StockNum LIKE " & SqlString & " AND SODate BETWEEN #" _
                & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
            Case 2
                'Specific Supplier
                SqlString = "'" & Replace(PurchaseReportSupplier, "'", "''") & "'"
                ' Option 2 filters on CustomerName using the PurchaseReportSupplier argument.
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE CustomerName LIKE " & SqlString & " ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE CustomerName LIKE " & SqlString & " AND SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE CustomerName LIKE " & SqlString & " AND SODate >= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE CustomerName LIKE " & SqlString & " AND SODate BETWEEN #" _
                & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
            Case 3
                'All
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
               "SELECT * FROM Proposal  WHERE SODate >= #" _
               & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
               "SELECT * FROM Proposal  WHERE SODate BETWEEN #" _
                & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
            Case 4
                'Specific Purchase id
                SqlString = "'" & Replace(PurchaseReportNum, "'", "''") & "%'"
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SalesOrderNum LIKE " & SqlString & " ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SalesOrderNum LIKE " & SqlString & " AND SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SalesOrderNum LIKE " & SqlString & " AND SODate >= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SalesOrderNum LIKE " & SqlString & " AND SODate BETWEEN #" _
                & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY SODate ASC ;"

            Case 10
                'Specific Buyer
                SqlString = "'" & Replace(PurchaseReportBuyer, "'", "''") & "'"
                ' Option 10 filters on SalesPerson using the PurchaseReportBuyer argument.
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SalesPerson LIKE " & SqlString & " ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SalesPerson LIKE " & SqlString & " AND SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE SalesPerson LIKE " & SqlString & " AND SODate >= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
              "SELECT * FROM Proposal  WHERE SalesPerson LIKE " & SqlString & " AND SODate BETWEEN #" _
               & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
            Case 11
                'Specific reference num
                SqlString = "'" & Replace(PurchaseReportNum, "'", "''") & "%'"
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE CustomerOrderNum LIKE " & SqlString & " ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE CustomerOrderNum LIKE " & SqlString & " AND SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE CustomerOrderNum LIKE " & SqlString & " AND SODate >= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
                 "SELECT * FROM Proposal  WHERE CustomerOrderNum LIKE " & SqlString & " AND SODate BETWEEN #" _
                 & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
            Case 12
                'Unit price above the given amount
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT * FROM Proposal  WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " AND SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
               "SELECT * FROM Proposal  WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " AND SODate >= #" _
               & PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
               "SELECT * FROM Proposal  WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " AND SODate BETWEEN #" _
                & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
            Case 13
                'Proposal total above the given amount
                If PurchaseReportDateRangeOpt = 0 Then ckCommand.CommandText = _
                "SELECT Proposal.* , ProposalLastItemNum.SalesOrderTotalCost FROM Proposal INNER JOIN ProposalLastItemNum ON ProposalLastItemNum.SalesOrderNum =  Proposal.SalesOrderNum " & _
                " WHERE  ProposalLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " ORDER BY Proposal.SODate ASC ;"
                If PurchaseReportDateRangeOpt = 1 Then ckCommand.CommandText = _
                "SELECT Proposal.* , ProposalLastItemNum.SalesOrderTotalCost FROM Proposal INNER JOIN ProposalLastItemNum ON ProposalLastItemNum.SalesOrderNum =  Proposal.SalesOrderNum " & _
                " WHERE  ProposalLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND Proposal.SODate <= #" _
                & PurchaseReportStartDate & "# ORDER BY Proposal.SODate ASC ;"
                If PurchaseReportDateRangeOpt = 2 Then ckCommand.CommandText = _
               "SELECT Proposal.* , ProposalLastItemNum.SalesOrderTotalCost FROM Proposal INNER JOIN ProposalLastItemNum ON ProposalLastItemNum.SalesOrderNum =  Proposal.SalesOrderNum " & _
                " WHERE  ProposalLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND Proposal.SODate >= #" _
               & PurchaseReportStartDate & "# ORDER BY Proposal.SODate ASC ;"
                If PurchaseReportDateRangeOpt = 3 Then ckCommand.CommandText = _
              "SELECT Proposal.* , ProposalLastItemNum.SalesOrderTotalCost FROM Proposal INNER JOIN ProposalLastItemNum ON ProposalLastItemNum.SalesOrderNum =  Proposal.SalesOrderNum " & _
                " WHERE  ProposalLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND Proposal.SODate BETWEEN #" _
               & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY Proposal.SODate ASC ;"
        End Select
        SalesAdapter1.SelectCommand = ckCommand
        ckSet.Clear()
        SalesAdapter1.Fill(ckSet, "Proposal")
        'Now we need to filter the ckset 

        Select Case PurchaseReportOpt
            ' Each filtered option is reduced by SelectDistinct on SalesOrderNum, giving results
            ' keyed on the proposal number rather than one row per line.
            Case 1
                'Specific stock
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesOrderNum")
            Case 2
                'Specific Supplier
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesOrderNum")
            Case 3
                'All
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesOrderNum")
            Case 4
                'Specific Purchase id
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesOrderNum")
            Case 10
                'Specific Buyer
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesOrderNum")
            Case 11
                'Specific reference num
                Return SelectDistinct(ckSet.Tables("Proposal"), "Proposal", "SalesOrderNum")
            ' Options 12 and 13 skip the reduction and return every matching line, with option
            ' 13's rows also carrying SalesOrderTotalCost.
            Case 12
                Return ckSet
            Case 13
                Return ckSet
        End Select
    End Function
End Class
End Namespace
