' Builds and shows a grid of burden costs, with and without labor, plus labor hours for every
' assembly, and lets the user recalculate them. Load and RefreshCmd_Click fill a new
' AssemblyBurdenDT row by row from the assembly list. SetupGrid then binds that table, selects the
' first row and shows that assembly's image and component tree. Changing the grid's current cell
' loads the image and tree for the new row's assembly number. RecalculateCmd_Click recosts the
' children shown in the tree and refreshes the table, and RecalculateALLCmd_Click repeats that for
' each row until CancelCmd sets the shared GlobalS.CancelFlag.
Option Strict Off
Option Explicit On
Imports AllaTo.PRIDANIA
Partial Friend Class AssemblyBurdenFrm
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    ''' <summary>
    ''' Shared instance handed out by DefInstance; it is replaced with a new form once the current
    ''' one is disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As AssemblyBurdenFrm
    Private Shared m_InitializingDefInstance As Boolean
    Private m_IsInitializing As Boolean = True
    ''' <summary>
    ''' Creates the shared form on first read and again after it has been disposed, as happens in
    ''' AssemblyBurdenFrm_Closed. The shared initializing flag is true only while the constructor
    ''' runs.
    ''' </summary>
    Public Shared Property DefInstance() As AssemblyBurdenFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New AssemblyBurdenFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As AssemblyBurdenFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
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
    ''' Table bound to DBGrid1. Load and refresh each replace it with a new blank table, so row
    ''' references taken before a refresh do not carry over.
    ''' </summary>
    Dim AssemblyBurdenDT As DataTable
    Dim Image As New AllaTo.PRIDANIA.ViewImage
    ''' <summary>
    ''' Assembly number of the selected grid row, read from column 0; used both as the image key and
    ''' as the root of the tree.
    ''' </summary>
    Dim TmpFileName As String

    Private Sub AssemblyBurdenFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim AssyClass As New VIC.AssemblyInfo
        Dim AssyCostClass As VIC.AssemblyCostInfo
        Dim DNum As DataSet
        Dim DR As DataRow
        Dim rsPurchaseCost As New VIC.PurchaseInfo
        AssyCostClass = New VIC.AssemblyCostInfo

        Me.Cursor = Cursors.WaitCursor
        AssemblyBurdenDT = AssyClass.CreateBlankBurdenCostDT

        Dim DRC As DataRowCollection = AssemblyBurdenDT.Rows


        DNum = AssyClass.GetAllAssemblyNameInfo

        ' With no assemblies the method returns before binding, unlike RefreshCmd_Click, so the
        ' grid keeps no data source and the progress bar stays hidden.
        If DNum.Tables("AssemblyName").Rows.Count = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ProgressBar1.Maximum = DNum.Tables("AssemblyName").Rows.Count
        ProgressBar1.Visible = True

        ' Both purchase lookups run once, before the per-assembly cost calls, rather than once for
        ' each row.
        rsPurchaseCost.GetALLPurchaseCostInfo()
        rsPurchaseCost.GetAllInventoryNumIssuedInfo()

        Dim AssyBurdenCostNoLabor As String, AssyBurdenCost1 As String

        Dim i As Integer
        ' The counter starts at 1 so it can feed the progress bar directly, and rows are read at i
        ' - 1. With 3 assemblies, i runs 1 to 3, rows 0 to 2 are read, and the bar reaches its
        ' Maximum of 3 on the last row.
        For i = 1 To DNum.Tables("AssemblyName").Rows.Count
            ProgressBar1.Value = i
            ' Each cost goes through a formatted string with three decimals and is turned back
            ' into a number by CSng. For example, 1234.56789 becomes "1,234.568" and is stored as
            ' 1234.568, parsed with the current culture's separators.
            AssyBurdenCost1 = Format(AssyCostClass.GetAssyBurdenCost1(CStr(DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyNumber"))), "###,###,###,###,##0.000")
            AssyBurdenCostNoLabor = Format(AssyCostClass.GetAssyBurdenCostNoLabor(CStr(DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyNumber"))), "###,###,###,###,##0.000")
            DR = AssemblyBurdenDT.NewRow()
            DR("AssemblyNumber") = DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyNumber")
            DR("AssemblyName") = DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyName")
            DR("CostNoLabor") = CSng(AssyBurdenCostNoLabor)
            DR("CostWithLabor") = CSng(AssyBurdenCost1)
            DR("LaborHours") = DNum.Tables("AssemblyName").Rows(i - 1)("LaborHrs")
            DRC.Add(DR)
            ' Lets the form repaint the progress bar and handle clicks while the loop runs,
            ' including CancelCmd during a Recalculate All run.
            System.Windows.Forms.Application.DoEvents()
        Next i
        ' Marks the newly added rows as unchanged before the table is bound.
        AssemblyBurdenDT.AcceptChanges()
        ' Load and Refresh both go through SetupGrid, which adds the table style once.
        SetupGrid()
        ProgressBar1.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Repeats the Load steps on demand. RecalculateCmd_Click also triggers it, so the grid is
    ''' rebuilt after each recalculation.
    ''' </summary>
    Private Sub RefreshCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefreshCmd.Click
        Dim AssyClass As New VIC.AssemblyInfo
        Dim AssyCostClass As VIC.AssemblyCostInfo
        Dim DNum As DataSet
        Dim DR As DataRow
        Dim rsPurchaseCost As New VIC.PurchaseInfo
        AssyCostClass = New VIC.AssemblyCostInfo

        Me.Cursor = Cursors.WaitCursor
        AssemblyBurdenDT = AssyClass.CreateBlankBurdenCostDT

        Dim DRC As DataRowCollection = AssemblyBurdenDT.Rows


        DNum = AssyClass.GetAllAssemblyNameInfo

        ' With no assemblies, the grid is bound to the new empty AssemblyBurdenDT.
        If DNum.Tables("AssemblyName").Rows.Count = 0 Then
            DBGrid1.DataSource = AssemblyBurdenDT
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ProgressBar1.Maximum = DNum.Tables("AssemblyName").Rows.Count
        ProgressBar1.Visible = True

        rsPurchaseCost.GetALLPurchaseCostInfo()
        rsPurchaseCost.GetAllInventoryNumIssuedInfo()

        Dim AssyBurdenCostNoLabor As String, AssyBurdenCost1 As String

        Dim i As Integer
        For i = 1 To DNum.Tables("AssemblyName").Rows.Count
            ProgressBar1.Value = i
            AssyBurdenCost1 = Format(AssyCostClass.GetAssyBurdenCost1(CStr(DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyNumber"))), "###,###,###,###,##0.000")
            AssyBurdenCostNoLabor = Format(AssyCostClass.GetAssyBurdenCostNoLabor(CStr(DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyNumber"))), "###,###,###,###,##0.000")
            DR = AssemblyBurdenDT.NewRow()
            DR("AssemblyNumber") = DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyNumber")
            DR("AssemblyName") = DNum.Tables("AssemblyName").Rows(i - 1)("AssemblyName")
            DR("CostNoLabor") = CSng(AssyBurdenCostNoLabor)
            DR("CostWithLabor") = CSng(AssyBurdenCost1)
            DR("LaborHours") = DNum.Tables("AssemblyName").Rows(i - 1)("LaborHrs")
            DRC.Add(DR)
            System.Windows.Forms.Application.DoEvents()
        Next i
        AssemblyBurdenDT.AcceptChanges()
        SetupGrid()
        ProgressBar1.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Builds a read-only column layout and binds the data. The style takes effect only when the
    ''' bound table's TableName matches the MappingName AssemblyBurden.
    ''' </summary>
    Private Sub SetupGrid()

        Dim TableStyle As New DataGridTableStyle
        TableStyle.MappingName = "AssemblyBurden"
        TableStyle.AlternatingBackColor = System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)

        Dim AssemblyNumberColumnTextColumn As New DataGridTextBoxColumn
        Dim AssemblyNameColumnTextColumn As New DataGridTextBoxColumn
        Dim CostNoLaborColumnTextColumn As New DataGridTextBoxColumn
        Dim LaborHoursColumnTextColumn As New DataGridTextBoxColumn
        Dim CostWithLaborColumnTextColumn As New DataGridTextBoxColumn


        With AssemblyNumberColumnTextColumn
            .MappingName = "AssemblyNumber"
            .HeaderText = "Assembly #"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Disabling the edit TextBox keeps cells from being edited in place.
            .TextBox.Enabled = False
        End With
        With AssemblyNameColumnTextColumn
            .MappingName = "AssemblyName"
            .HeaderText = "Assembly Name"
            .Width = 450
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With CostNoLaborColumnTextColumn
            .MappingName = "CostNoLabor"
            .HeaderText = "Cost No Labor "
            .Width = 100
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            ' The display rounds the stored three-decimal value, so 1234.568 shows as $1,234.57.
            .Format = "$###,###,###,##0.00"
        End With
        With LaborHoursColumnTextColumn
            .MappingName = "LaborHours"
            .HeaderText = "Labor Hours "
            .Width = 75
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0.00"
        End With
        With CostWithLaborColumnTextColumn
            .MappingName = "CostWithLabor"
            .HeaderText = "Cost With Labor "
            .Width = 100
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "$###,###,###,##0.00"
        End With


        ' Add the new DataGridColumns to the GridColumnsCollection,
        ' and set their MappingNames to corresponding columns that you want them to map to.
        ' Then add the DataGridTableStyle to the GridTableStylesCollection.
        With TableStyle.GridColumnStyles
            ' Assembly # is added first, so it is column 0, which DBGrid1.Item(row, 0) reads
            ' elsewhere.
            .Add(AssemblyNumberColumnTextColumn)
            .Add(AssemblyNameColumnTextColumn)
            .Add(CostNoLaborColumnTextColumn)
            .Add(LaborHoursColumnTextColumn)
            .Add(CostWithLaborColumnTextColumn)
        End With

        ' On later calls the collection already holds a style with this mapping name, so Add
        ' throws and the catch keeps the first style.
        Try
            DBGrid1.TableStyles.Add(TableStyle)
        Catch eX As Exception

        End Try

        ' An empty table is not bound here, so the image and tree keep whatever they last showed.
        If AssemblyBurdenDT.Rows.Count > 0 Then
            With DBGrid1
                .DataSource = AssemblyBurdenDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "AssemblyBurden")
                .Visible = True
            End With

            ' Item returns an Object; Option Strict Off lets it convert to a String without a
            ' cast.
            TmpFileName = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)

            Image.FindImage(Picture1, TmpFileName)

            FillAssemblyTree(TmpFileName)

        End If

    End Sub

    ''' <summary>
    ''' Repeats the binding steps at the end of SetupGrid, without adding a style or updating the
    ''' image and tree.
    ''' </summary>
    Private Sub DisplayGrid()

        If AssemblyBurdenDT.Rows.Count > 0 Then
            With DBGrid1
                .DataSource = AssemblyBurdenDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "AssemblyBurden")
                .Visible = True
            End With
        End If

    End Sub
    Private Sub AssemblyBurdenFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim purchaseclass As New VIC.PurchaseInfo

        ' After Dispose, the next DefInstance read builds a new form.
        Dispose()

    End Sub

    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged

        ' CurrentRowIndex is -1 when the grid has no current row.
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        TmpFileName = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)

        Image.FindImage(Picture1, TmpFileName)

        FillAssemblyTree(TmpFileName)

    End Sub


    ''' <summary>
    ''' Fills AssyTree for the given assembly through AssemblyInfo and then expands all levels.
    ''' </summary>
    Public Sub FillAssemblyTree(ByRef AssemblyNumber As String)

        Dim assyclass As New VIC.AssemblyInfo

        assyclass.FillAssemblyTree(AssemblyNumber, AssyTree)
        AssyTree.ExpandAll()

    End Sub

    ''' <summary>
    ''' Recosts each direct child of the last node under the tree's top node, then rebuilds the
    ''' whole table through RefreshCmd. This depends on the tree already showing the selected row's
    ''' assembly.
    ''' </summary>
    Private Sub RecalculateCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecalculateCmd.Click
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        Dim AssyCostClass As New VIC.AssemblyCostInfo
        Dim tmpnode As TreeNode

        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer, Total As Integer
        Try
            tmpnode = AssyTree.TopNode.LastNode
            ' GetNodeCount(False) counts direct children only. With 4 children, i runs 0 to 3 and
            ' the bar ends at 4.
            Total = tmpnode.GetNodeCount(False)
            ProgressBar1.Visible = True
            For i = 0 To Total - 1
                ProgressBar1.Maximum = Total
                ProgressBar1.Value = i + 1
                AssyCostClass.GetAssemblyCompleteCost(tmpnode.Nodes.Item(i).Text, ProgressBar1)
            Next
            ProgressBar1.Visible = False

        Catch ex As Exception

            ' If reading the nodes or any call in the loop throws, only the assembly in the
            ' selected grid row is recosted.
            AssyCostClass.GetAssemblyCompleteCost(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), ProgressBar1)
        End Try
        ' PerformClick runs RefreshCmd_Click at once, which replaces AssemblyBurdenDT with a newly
        ' computed table.
        RefreshCmd.PerformClick()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Pressing F1 opens this form's help page through GlobalS.gotoweb.
    ''' </summary>
    Private Sub AssemblyBurdenFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        GlobalS.gotoweb("http://www.vendorhelp.example/HtmlHelpFiles/Inventory-Assembly-Burden-Display.htm")
    End Sub


    ''' <summary>
    ''' Makes each row current in turn and then runs RecalculateCmd for it.
    ''' </summary>
    Private Sub RecalculateALLCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecalculateALLCmd.Click
        Dim i As Integer

        If AssemblyBurdenDT.Rows.Count = 0 Then Exit Sub

        CancelCmd.Visible = True

        Me.ProgressBar2.Visible = True
        Me.ProgressBar2.Maximum = AssemblyBurdenDT.Rows.Count

        GlobalS.CancelFlag = False

        ' The upper bound is read once when the loop starts, so the count from before the first
        ' refresh is used throughout.
        For i = 1 To AssemblyBurdenDT.Rows.Count
            ' The flag can change mid-run because DoEvents in the refresh lets CancelCmd_Click
            ' run. On cancel, the loop stops before the next row.
            If GlobalS.CancelFlag = True Then
                Me.ProgressBar2.Visible = False
                Exit Sub
            End If
            ProgressBar2.Value = i
            ' When the row changes, this raises DBGrid1_CurrentCellChanged, which updates
            ' TmpFileName, the image and the tree before the recalculation reads the tree.
            DBGrid1.CurrentRowIndex = i - 1
            RecalculateCmd.PerformClick()
        Next

        ProgressBar2.Visible = False
        CancelCmd.Visible = False
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        ' Only sets the shared flag; the running loop in RecalculateALLCmd_Click checks it at the
        ' start of its next row.
        GlobalS.CancelFlag = True
        CancelCmd.Visible = False

    End Sub
End Class
