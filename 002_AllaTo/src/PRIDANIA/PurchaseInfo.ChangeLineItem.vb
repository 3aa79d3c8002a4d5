' Applies edits from a loosely typed array to one existing Purchase line row, which is located by
' its AutoNumber. The row is loaded into a DataSet, changed field by field according to which
' array slots are non-blank, and written back through an OleDbCommandBuilder. Option Strict Off
' allows the Object elements of Infoary to be trimmed, compared and converted here without
' explicit casts.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class PurchaseInfo

    Sub ChangePoLineItemInfo(ByVal OldPoNum As String, _
                 ByVal Infoary As Array, ByVal AutoNum As Integer)
        ' Saves incoming changes to an existing po line item, found by its AutoNumber
        Dim wrkSrch As String
        Dim mDa As New OleDbDataAdapter
        Dim mDs As New DataSet
        Dim mDc As OleDbConnection
        Dim mDcm As OleDbCommand
        Dim mDcb As OleDbCommandBuilder
        ' The adapter opens and closes this connection itself during Fill and Update, so it is
        ' never opened explicitly.
        mDc = New OleDbConnection(ConnectionString1)
        mDcm = New OleDbCommand("Purchase", mDc)
        mDcm.Connection = mDc

        wrkSrch = "'" & OldPoNum & "'"

        wrkSrch = "'" & Infoary(3) & "'"

        ' AutoNum is an Integer, so it is inserted into the SQL without quotes; only the first
        ' returned row is ever edited.
        mDcm.CommandText = "SELECT *  FROM Purchase " & _
                   "WHERE " & "AutoNumber" & " = " & AutoNum & " ORDER BY StockNum ;"

        mDa.SelectCommand = mDcm


        ' used for changing existing Lineitem
        mDs.Clear()

        mDa.Fill(mDs, "Purchase")

        ' If no row matches, the method returns and nothing is saved, with no error raised.
        If mDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub

        mDs.Tables("Purchase").Rows.Item(0).BeginEdit()

        ' In this pattern a blank or whitespace entry clears the column to DBNull, unless
        ' CheckNull already reports it as null, so the stored value is never left stale.
        If Len(Trim(Infoary(4))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("ManfName") = Infoary(4)
        Else
            If CheckNull(mDs.Tables("Purchase").Rows.Item(0)("ManfName")) = False Then
                mDs.Tables("Purchase").Rows.Item(0)("ManfName") = System.DBNull.Value
            End If
        End If

        If Len(Trim(Infoary(5))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("PartDescription") = Infoary(5)
        Else
            If CheckNull(mDs.Tables("Purchase").Rows.Item(0)("PartDescription")) = False Then
                mDs.Tables("Purchase").Rows.Item(0)("PartDescription") = System.DBNull.Value
            End If
        End If


        If Len(Trim(Infoary(7))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("PartDateCode") = Infoary(7)
        Else
            If CheckNull(mDs.Tables("Purchase").Rows.Item(0)("PartDateCode")) = False Then
                mDs.Tables("Purchase").Rows.Item(0)("PartDateCode") = System.DBNull.Value
            End If
        End If

        If Len(Trim(Infoary(8))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("BuyForWhich") = Infoary(8)
        Else
            If CheckNull(mDs.Tables("Purchase").Rows.Item(0)("BuyForWhich")) = False Then
                mDs.Tables("Purchase").Rows.Item(0)("BuyForWhich") = System.DBNull.Value
            End If
        End If

        ' Unlike the text fields, a blank Weight is stored as 0 rather than null.
        If Len(Trim(Infoary(9))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("Weight") = Infoary(9)
        Else
            mDs.Tables("Purchase").Rows.Item(0)("Weight") = 0
        End If

        ' For numeric fields a blank entry keeps the stored value. A non-numeric entry makes CInt
        ' or CSng throw before Update, so no change is saved; CInt also rounds to even, so "2.5"
        ' becomes 2.
        If Len(Trim(Infoary(11))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("Qty") = CInt(Infoary(11))
        End If

        If Len(Trim(Infoary(12))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("UnitCost") = CSng(Infoary(12))
        End If

        If Len(Trim(Infoary(14))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("Comment") = Infoary(14)
        Else
            If CheckNull(mDs.Tables("Purchase").Rows.Item(0)("Comment")) = False Then
                mDs.Tables("Purchase").Rows.Item(0)("Comment") = System.DBNull.Value
            End If
        End If

        If Len(Trim(Infoary(15))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("TotalCost") = CSng(Infoary(15))
        End If

        If Len(Trim(Infoary(16))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("VendorInternalPartNum") = Infoary(16)
        Else
            If CheckNull(mDs.Tables("Purchase").Rows.Item(0)("VendorInternalPartNum")) = False Then
                mDs.Tables("Purchase").Rows.Item(0)("VendorInternalPartNum") = System.DBNull.Value
            End If
        End If

        ' Taxable is only touched when sales tax is enabled; otherwise the stored flag is kept.
        ' Only "1" gives True, and anything else, including blank, gives False.
        If UseSalesTaxFlag = 1 Then
            If Infoary(17) = "1" Then
                mDs.Tables("Purchase").Rows.Item(0)("Taxable") = True
            Else
                mDs.Tables("Purchase").Rows.Item(0)("Taxable") = False
            End If
        End If

        If Infoary(18) = "1" Then
            mDs.Tables("Purchase").Rows.Item(0)("SingleLotBid") = True
        Else
            mDs.Tables("Purchase").Rows.Item(0)("SingleLotBid") = False
        End If

        ' CDate parses with the current culture, so the same text can produce a different date on
        ' another machine.
        If Len(Trim(Infoary(33))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("DateShip") = CDate(Infoary(33))
        End If

        If Len(Trim(Infoary(34))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("LeadTime") = CInt(Infoary(34))
        End If

        If Len(Trim(Infoary(47))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("MarkedUpSellingPrice") = CSng(Infoary(47))
        End If
        If Len(Trim(Infoary(48))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("CostCode") = Infoary(48)
        End If

        ' The four custom text fields are only overwritten when non-blank, so they are never
        ' cleared from here.
        If Len(Trim(Infoary(65))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("PurchaseLineTextField1") = Infoary(65)
        End If
        If Len(Trim(Infoary(66))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("PurchaseLineTextField2") = Infoary(66)
        End If
        If Len(Trim(Infoary(67))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("PurchaseLineTextField3") = Infoary(67)
        End If
        If Len(Trim(Infoary(68))) > 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("PurchaseLineTextField4") = Infoary(68)
        End If


        ' Because an Array is a reference type, these writes change the caller's array even though
        ' it is passed ByVal.
        Infoary(65) = GlobalCustomPurchaseLineTxt(1)
        Infoary(66) = GlobalCustomPurchaseLineTxt(2)
        Infoary(67) = GlobalCustomPurchaseLineTxt(3)
        Infoary(68) = GlobalCustomPurchaseLineTxt(4)

        ' Any nonzero QBImportFlag is set to 2 when the row is edited, and a zero flag stays zero.
        If mDs.Tables("Purchase").Rows.Item(0)("QBImportFlag") <> 0 Then
            mDs.Tables("Purchase").Rows.Item(0)("QBImportFlag") = 2
        End If

        mDs.Tables("Purchase").Rows.Item(0).EndEdit()

        ' The builder derives the UPDATE command from the SELECT * query. This requires the result
        ' to include the table's key column, or Update throws.
        mDcb = New OleDbCommandBuilder(mDa)
        mDa.Update(mDs, "Purchase")

    End Sub

End Class
End Namespace
