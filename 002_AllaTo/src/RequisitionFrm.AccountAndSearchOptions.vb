' Keeps one shared instance of the requisition form and drives two parts of its screen: the
' account number and account name combos, which fill each other from a lookup, and the search-by
' option buttons, which reset the search area for a new entry. Every handler first reads
' DefInstance.IsInitializing and returns while it is True, so events raised during setup do
' nothing. The two account handlers share DoNotExecFlag so that writing one combo from the other's
' handler does not start a lookup back the other way. The option handlers call ClearForm only when
' GlobalS.NeedToClearFlag is set, then apply their own visibility settings after it.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Web.Mail
Imports System.Object
Imports System.Net.Mail


Partial Friend Class RequisitionFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Lazily creates the form the first time it is read, and again once the held instance is
    ''' disposed, so reading DefInstance after the form is closed gives a fresh form.
    ''' m_InitializingDefInstance is True only while that constructor runs. Assigning Nothing makes
    ''' the next read build a new instance.
    ''' </summary>
    Public Shared Property DefInstance() As RequisitionFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New RequisitionFrm
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Wraps m_IsInitializing. Every handler checks it through DefInstance rather than Me, so the
    ''' guard follows the shared instance, and reading DefInstance there builds a form if none is
    ''' held.
    ''' </summary>
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Hides and empties the part detail labels, the quantity box and the serial number and account
    ''' controls, then shows SearchLst and the search-by frame ready for a new lookup. It also sets
    ''' NeedToClearFlag to False.
    ''' </summary>
    Sub ClearForm()
        CustomTxt1.Visible = False
        CustomTxt2.Visible = False
        CustomTxt3.Visible = False
        CustomTxt4.Visible = False
        CustomTxt5.Visible = False
        CustomerOrderNumTxt.Visible = False
        CustomerOrderNumLbl.Visible = False
        NameCombo.Visible = False
        AccountNumCmb.Visible = False
        AccountNameDropDn.Visible = False
        StockNumLbl.Visible = False
        StockNumLbl.Text = ""
        ManfPartNumLbl.Visible = False
        ManfPartNumLbl.Text = ""
        QtyInStockLbl.Visible = False
        QtyInStockLbl.Text = ""
        PartDescriptionLbl.Visible = False
        PartDescriptionLbl.Text = ""
        ReOrderQtyLbl.Visible = False
        ReOrderQtyLbl.Text = ""
        ' SearchLst1 is hidden only for these three search kinds; for any other option its
        ' visibility is left unchanged here.
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Then
            SearchLst1.Visible = False
        End If
        SearchLst.Visible = True
        Picture1.Visible = False
        NeedToClearFlag = False
        SerialNumberLst.Visible = False
        SerialNumberLbl.Visible = False
        MultiSelectFrame.Visible = False
        SerialNumberInfoLbl.Visible = False
        SearchByFrame.Visible = True
        ' The part name search is the only one that offers RefineCmd.
        If PartNameOpt.Checked = True Then
            RefineCmd.Visible = True
        Else
            RefineCmd.Visible = False
        End If
        QtyTxt.Visible = False
        QtyTxt.Text = ""
    End Sub

    ''' <summary>
    ''' Looks up the account by name and copies its number into AccountNumCmb. Blank or
    ''' whitespace-only text clears the number; a name with no matching row leaves the number as it
    ''' was.
    ''' </summary>
    Private Sub AccountNameDropDn_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AccountNameDropDn.SelectedIndexChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        'PUT THIS IS EVERY _SELECTEDINDEXCHAGE OR _TEXTCHANGED EVENT WITH A CONTROL ON THE REQUISTION STUFF MAKES SURE IT
        'ONLY RUN ONCE THEN TURNS BACK ON WHEN IT IS FINISHED
        If DoNotExecFlag = True Then Exit Sub
        Dim AccountInfo1 As New VIC.AccountInfo
        Dim DBQAccountInfoSet As DataSet
        'THERE IS A PROBLEM WITH ENDLESS LOOP WITH THE SELECTED INDEX CHANGE EVENT, SO I TURN THIS FLAG ON
        DoNotExecFlag = True
        ' Finally puts the flag back even when the lookup throws; without it both account handlers
        ' would keep returning early until the flag was reset.
        Try
        If Len(Trim(AccountNameDropDn.Text)) > 0 Then
            DBQAccountInfoSet = AccountInfo1.GetSingleAccountNameInfo(AccountNameDropDn.Text)
            If DBQAccountInfoSet.Tables("ReqAccount").Rows.Count > 0 Then
                ' Only the first returned row is used, so two rows with the same name give the
                ' number of whichever comes first. Writing AccountNumCmb.Text can raise that
                ' combo's change event; its handler sees DoNotExecFlag still True and returns at
                ' once.
                AccountNumCmb.Text = DBQAccountInfoSet.Tables("ReqAccount").Rows(0)("AccountNum")
            End If
        Else
            AccountNumCmb.Text = ""
        End If
        Finally
        DoNotExecFlag = False
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the name handler: looks up by account number and fills the name, with the same
    ''' rules for blank text and for no matching row.
    ''' </summary>
    Private Sub AccountNumCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AccountNumCmb.SelectedIndexChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        'PUT THIS IS EVERY _SELECTEDINDEXCHAGE OR _TEXTCHANGED EVENT WITH A CONTROL ON THE REQUISTION STUFF MAKES SURE IT
        'ONLY RUN ONCE THEN TURNS BACK ON WHEN IT IS FINISHED
        If DoNotExecFlag = True Then Exit Sub
        Dim AccountInfo1 As New VIC.AccountInfo
        Dim DBQAccountInfoSet As DataSet
        'THERE IS A PROBLEM WITH ENDLESS LOOP WITH THE SELECTED INDEX CHANGE EVENT, SO I TURN THIS FLAG ON
        DoNotExecFlag = True
        Try
        If Len(Trim(AccountNumCmb.Text)) > 0 Then
            DBQAccountInfoSet = AccountInfo1.GetSingleAccountInfo(AccountNumCmb.Text)
            If DBQAccountInfoSet.Tables("ReqAccount").Rows.Count > 0 Then
                ' Writing the name here can raise AccountNameDropDn_SelectedIndexChanged, which
                ' returns because the flag is still set.
                AccountNameDropDn.Text = DBQAccountInfoSet.Tables("ReqAccount").Rows(0)("AccountName")
            End If
        Else
            AccountNameDropDn.Text = ""
        End If
        Finally
        DoNotExecFlag = False
        End Try
    End Sub


    ''' <summary>
    ''' CheckedChanged fires for the button losing its check as well as the one gaining it, so only
    ''' the newly checked button acts. ClearForm runs first so the settings below override it; for
    ''' example it shows SearchLst and this handler then hides it again.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        ' eventSender is typed Object, so Checked is resolved at run time.
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            ' Puts the cursor in the emptied entry box so the user can type the search value
            ' straight away.
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the manufacturer number search, except Picture1 stays as it was unless
    ''' ClearForm ran.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset, but RefineCmd is left visible for this search kind.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = True
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Because this option is checked by the time the event fires, ClearForm, when it runs, also
    ''' hides SearchLst1 for it.
    ''' </summary>
    Private Sub ManfNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the manufacturer name search; this is another of the three kinds ClearForm
    ''' hides SearchLst1 for.
    ''' </summary>
    Private Sub CategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the category search.
    ''' </summary>
    Private Sub UsageLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset; Picture1 is hidden only if ClearForm ran.
    ''' </summary>
    Private Sub SupplierNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the supplier number search.
    ''' </summary>
    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads BinLocationOpt.Checked directly instead of the sender; the result is the same because
    ''' only this button raises the event.
    ''' </summary>
    Private Sub BinLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BinLocationOpt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If BinLocationOpt.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst1.Visible = False
            SearchLst.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

End Class
