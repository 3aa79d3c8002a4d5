Imports AllaTo.PRIDANIA

Friend Class BurdenCostFrm
	Inherits System.Windows.Forms.Form

	Private OldBCost As Single
	Private Shared m_vb6FormDefInstance As BurdenCostFrm
	Public Shared Property DefInstance() As BurdenCostFrm
		Get
			' A disposed form is replaced, so reopening after close gets a fresh instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New BurdenCostFrm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As BurdenCostFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					' EntryPoint is Nothing when the executing assembly has no entry point; the
					' empty Catch ignores the resulting error.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then m_vb6FormDefInstance = Me
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub
	'UPGRADE_INFO (#2001): Form_Initialize() event code has been moved to BurdenCostFrm_Load() and several other events. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A6B33A76-F94C-4679-948E-DFC662AAFE6D"'
	Private Shared m_InitializingDefInstance As Boolean

    Private Sub BurdenCostFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim X As BurdenCostInfo
        X = New BurdenCostInfo
        OldBCost = X.GetBurdenCostNumber
        ' For example, 12.5 shows as "12.50".
        LaborBurdenCostTxt.Text = Format(OldBCost, "#######.00")

    End Sub

    Private Sub LaborBurdenCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LaborBurdenCostTxt.Enter
        LaborBurdenCostTxt.SelectionLength = Len(Trim(LaborBurdenCostTxt.Text))
    End Sub

    Private Sub SaveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCmd.Click
        Dim X As BurdenCostInfo
        Dim Y As AssemblyInfo
        Dim Z As AssemblyCostInfo
        Dim DiffrenceInCost As Single
        Dim RowCnt As Integer
        Dim AsmCntRS As DataSet
        Dim AsmTreeRS As DataSet

        X = New BurdenCostInfo
        Y = New AssemblyInfo
        Z = New AssemblyCostInfo

        Me.Cursor = Cursors.WaitCursor
        SaveCmd.Enabled = False
        ProgressBar1.Visible = True


        'need to pass the RowCount to the progress loop
        'and get a dataset of all the assys and their Lvls to run
        'thru
        AsmCntRS = Y.GetAllAssemblyNameInfo
        AsmTreeRS = Y.GetAllAssemblyNameInfo


        'Update the Control BedBender Table, with the New Labor Burden Cost.
        If Not IsNumeric(LaborBurdenCostTxt.Text) Then
            LaborBurdenCostTxt.Text = "0.00"
        End If

        X.UpdateBurdenCostNumber((LaborBurdenCostTxt.Text))
        AssemblyBurdenCost = LaborBurdenCostTxt.Text

        'now see if we did not just add costing
        If AssemblyBurdenCost = 0 Then
            'need to update all cost to zero not just the difference
            X.SetAllBurdenCost()
            OldBCost = 0
            Me.Cursor = Cursors.Default
            SaveCmd.Enabled = True
            ProgressBar1.Visible = False
            ProgressBar2.Visible = False
            Exit Sub
        End If

        'skip the update if no new cost is set
        If OldBCost <> AssemblyBurdenCost Then

            'update to cost # and exit if no cost is adding
            DiffrenceInCost = AssemblyBurdenCost - OldBCost


            'CYCLE  AssyTree   for count tell all are redone
            If AsmCntRS.Tables("AssemblyName").Rows.Count = 0 Then
                OldBCost = AssemblyBurdenCost
                Me.Cursor = Cursors.Default
                SaveCmd.Enabled = True
                ProgressBar1.Visible = False
                ProgressBar2.Visible = False
                Exit Sub
            End If


            ProgressBar2.Visible = True
            ProgressBar2.Maximum = AsmCntRS.Tables("AssemblyName").Rows.Count
            ProgressBar1.Visible = True

            ' Runs 1 to Count so ProgressBar2.Value ends exactly at Maximum; the row index is
            ' RowCnt - 1 because rows start at zero.
            For RowCnt = 1 To AsmCntRS.Tables("AssemblyName").Rows.Count
                ProgressBar2.Value = RowCnt
                ' Cleared first so nodes from the previous assembly do not stay in the tree that
                ' is rebuilt next.
                AssyTree.Nodes.Clear()

                'update the model tree
                FillAssemblyTree(AsmCntRS.Tables("AssemblyName").Rows.Item(RowCnt - 1)("AssemblyNumber"))

                'tell then what assembly we are doing
                GlobalAssemblyStockNum = AsmCntRS.Tables("AssemblyName").Rows.Item(RowCnt - 1).Item("AssemblyNumber")
                AssyNumLbl.Text = GlobalAssemblyStockNum
                ' The loop runs on the UI thread, so the label is repainted by hand to show the
                ' current assembly.
                AssyNumLbl.Refresh()

                'this Recurses tru the parents an children
                Z.GetAssemblyCompleteCost(GlobalAssemblyStockNum, ProgressBar1)

            Next
        End If

        OldBCost = AssemblyBurdenCost
        Me.Cursor = Cursors.Default
        SaveCmd.Enabled = True
        ProgressBar1.Visible = False
        ProgressBar2.Visible = False
        AssyNumLbl.Text = "All Done"
    End Sub

    Private Sub BurdenCostFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposing on close lets DefInstance build a new form next time.
        Me.Dispose()
    End Sub

    Public Sub FillAssemblyTree(ByRef AssemblyNumber As String)

        '************************************************************************************
        'just wrote and called this method. I wanted it to fill the
        ':AssyTree Tree View to be passed thru. GetAllAssembliesComplteCost. It is
        ' this method that resets and totals the cost in a hierarchy
        ' Takes several trips for it to get all the the levels in the right order
        '*************************************************************************************
        Dim Y As AssemblyInfo
        Y = New AssemblyInfo
        Y.FillAssemblyTree(AssemblyNumber, AssyTree)

        AssyTree.ExpandAll()

    End Sub

    Private Sub BurdenCostFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.helpdocs.example/HtmlHelpFiles/Burden-Cost-and-Pricing-Updates.htm")
    End Sub

End Class
