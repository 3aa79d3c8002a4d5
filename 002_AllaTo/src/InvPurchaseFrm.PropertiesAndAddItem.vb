Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA

Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form
'========================================================================================
'   Class:      InvPurchaseFrm.vb
'   Date:       Nov 6, 2004
'   Comments:   Adds new PO item to the data. Must be called by one of the
'               purchasing/receiving windows
'========================================================================================

    Public Shared Property DefInstance() As InvPurchaseFrm
        Get
            ' A disposed form is replaced, so callers get a usable instance after the window has
            ' been closed.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New InvPurchaseFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As InvPurchaseFrm)
            ' Setting Nothing makes the next Get build a new form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    '========================================================================================
    '   Variables
    '========================================================================================

    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property

    ''' <summary>
    ''' The close-out prompt and checkbox update run before CancelFlag is checked, so they happen
    ''' even when nothing is saved.
    ''' </summary>
    Public Sub AddPurchaseItem()
        '********************************************************************************
        '   Purpose:    To add the item record to the database.
        ' NOTE: This is called from one of the following forms:
        '       Forms: InvPOAddFrm, InvPOCompletePOStep2Frm, InvSalesOrder_MainFrm
        '               InvPOCompleteIndividualItemFrm
        ' Globals Used: TmpBinLocation, OkToReceiveFlag, PrintDt, UseSalesTaxFlag
        '********************************************************************************

        Dim RetVal As MsgBoxResult
        Dim PPLINumber As Integer  'NOTE: This is just a temp variable
        Dim LineItemIsClosed As Boolean
        Dim NewPONet As Single
        Dim PurchaseUnit_InventoryUnit As Integer
        Dim TotSalesTax As Single     'New

        Dim IT As New PurchaseInfo
        Dim SalesTaxObj As New SalesTaxInfo
        Dim m_InventoryInfo As New InventoryInfo  'NOTE: added 05/2006 (see one add'l line)

        'Load up the info array from the values on the screen
        LoadInfoAry(GlobalS.TmpBinLocation)

        If GlobalS.OkToReceiveFlag = True Then
            'The user is receiving one or more items - view frame
            ReceiveFrame.Visible = True
            ' CInt throws on a non-numeric quantity, while Val turns a non-numeric QtyToRecv into
            ' 0. Only a quantity above QtyToRecv asks the user.
            If Val(GlobalS.QtyToRecv) < CInt(QtyTxt.Text) Then
                'Increase from original quantity ordered to quantity received (see CompletePOStep2)
                If GlobalS.LanguageFlag = 0 Then
                    'English
                    RetVal = MsgBox("Close Out Line Item", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Qty Received < Qty Ordered")
                End If
                ' If LanguageFlag is neither 0 nor 1, no box is shown and RetVal is never Yes, so
                ' the line item stays open.
                If GlobalS.LanguageFlag = 1 Then
                    'Spanish
                    RetVal = MsgBox("Cerrar línea de salida", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cantidad recibida < cantidad de unidades")
                End If

                ' DefaultButton2 makes No the default, so pressing Enter leaves the line item
                ' open.
                If RetVal = MsgBoxResult.Yes Then
                    'The user wants to close the line item
                    LineItemIsClosed = True
                    LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    'Don't allow the increase to be recorded
                End If
            Else
                'The user decreased or did not change the qty recevied/ordered - close the line item
                LineItemIsClosed = True
                LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Checked
            End If
        Else
            ' When not receiving, the line item is always recorded as open.
            LineItemIsClosed = False
        End If

        Try
            ' If the label is not numeric, the ratio stays 0 and is passed on as 0.
            PurchaseUnit_InventoryUnit = CInt(PurchaseUnit_InventoryUnitLbl.Text)
        Catch ex As Exception
            'Do nothing here - non numeric should never happen here
        End Try

        'Add the info to the DB. (Also handles normal inv qty and group qty and warehouse qty)
        If GlobalS.CancelFlag = False Then

            ' Reset so UpdatePOTotal gets 0 tax when sales tax is not used.
            TotSalesTax = 0
            NewPONet = IT.AddNewPoInfo(InfoAry, GlobalS.OkToReceiveFlag, LineItemIsClosed, PPLINumber, PurchaseUnitsLbl.Text, InventoryUnitsLbl.Text, PurchaseUnit_InventoryUnit)

            If GlobalS.UseSalesTaxFlag = 1 Then
                'Use sales tax
                TotSalesTax = SalesTaxObj.GetTotalSalesTax(PoNumTxt.Text, SupplierNameCmb.Text)
                ' This format has no thousands separator, so 1234.5 shows as "1234.50", while the
                ' PO total shows "1,234.50".
                TotalSalesTaxLbl.Text = VB6.Format(TotSalesTax, "###########0.00")
                ' The shown total includes tax, e.g. a net of 100.00 plus 7.25 tax gives 107.25.
                NewPONet = NewPONet + TotSalesTax
            End If

            'Update the total on the screen
            IT.UpdatePOTotal(PoNumTxt.Text, NewPONet, PPLINumber, TotSalesTax)
            TotalPoCostLbl.Text = VB6.Format(NewPONet, "##,###,##0.00")

            'If we are using multiwarehouses, then need to calculate the min/maxes
            If GlobalS.MultiWarehouseFlag = 1 And GlobalS.MinMaxHasBeenSetFlag = True Then
                'Just recalculate the min/max for the figures that have been changed
                Call m_InventoryInfo.SetMultiMinMax(StockNumTxt.Text, GlobalS.PrintDt)
            Else
                'Don't do anything - cannot set the min/max if auto is set or no min/max has been run yet
            End If
        Else
            'Do nothing - user clicked on the cancel btn
        End If

    End Sub

End Class
