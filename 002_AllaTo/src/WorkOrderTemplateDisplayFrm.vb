' Lists the distinct work-order template names, shows the selected template's assembly rows in a
' read-only grid, and previews an image named by the current row's first column. Load fills the
' list, builds the grid's table style and binds the first template. Later list selections refetch
' the table and rebind it through DisplayWorkOrderTemplateGrid. The caller gets the outcome
' through shared GlobalS fields: on Select, DoneFlag and GlobalMessage carry the chosen template
' name, and Cancel clears both.
Imports System.Drawing.Color
Public Class WorkOrderTemplateDisplayFrm
    Dim WorkOrderTemplateDS, SearchBOMDs, SearchPARTDs As DataSet
    Dim WorkOrderTemplateDT As DataTable
    Dim GlobalTemplateName As String
    ''' <summary>
    ''' Shared by every handler to find the image for the current row and load it into Picture2.
    ''' </summary>
    Dim Image As New VIC.ViewImage

    Private Sub WorkOrderTemplateDisplayFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WorkOrderTemplate As New VIC.WorkOrderTemplate
        Dim DS As DataSet
        ' DoNotExecFlag is raised for the whole load and lowered at the end, and DoneFlag starts
        ' False so closing the form without choosing reports nothing.
        GlobalS.DoNotExecFlag = True
        DS = WorkOrderTemplate.GetALLDistinctWorkOrderTemplateInfo
        If DS.Tables("WorkOrderTemplate").Rows.Count > 0 Then
            SearchLst.Items.Clear()
            Dim SearchLocs As Integer
            ' The counter is 1-based, so the row index subtracts one; for example, three rows give
            ' indices 0, 1 and 2.
            For SearchLocs = 1 To DS.Tables("WorkOrderTemplate").Rows.Count
                SearchLst.Items.Add(DS.Tables("WorkOrderTemplate").Rows(SearchLocs - 1).Item("TemplateName"))
            Next
            ' Moving the selection from none to 0 raises SelectedIndexChanged, which already
            ' fetches and binds this template once before the lines below fetch it again and add
            ' the table style.
            SearchLst.SelectedIndex = 0
            WorkOrderTemplateDT = WorkOrderTemplate.GetWorkOrderTemplateInfo(SearchLst.Text).Tables("WorkOrderTemplate")
            ' The sort is set on the DefaultView, which is the view the grid shows when bound to
            ' the table.
            WorkOrderTemplateDT.DefaultView.Sort = "AssemblyNumber"
            SetupWorkOrderTemplateGrid()
            CurrentTemplateDataGrid.Visible = True
            GlobalTemplateName = SearchLst.Text
            Me.Text = "WorkOrder Template : " & GlobalTemplateName
        End If
        GlobalS.DoNotExecFlag = False
        GlobalS.DoneFlag = False
    End Sub

    Private Sub WorkOrderTemplateDisplayFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

#Region "WorkOrder Template Routines"


    Private Sub SetupWorkOrderTemplateGrid()
        'format the WorkOrderTemplateDataGrid
        Dim DataGridTableStyle1 As New System.Windows.Forms.DataGridTableStyle
        ' The MappingName must match the fetched table's name, or the grid ignores this style and
        ' shows default columns.
        DataGridTableStyle1.MappingName = "WorkOrderTemplate"

        DataGridTableStyle1.AlternatingBackColor = FromName(GlobalS.CurrentAlternatingBackColor)

        Dim TextCol1 As New DataGridTextBoxColumn
        Dim TextCol2 As New DataGridTextBoxColumn
        Dim TextCol3 As New DataGridTextBoxColumn
        Dim TextCol4 As New DataGridTextBoxColumn
        Dim TextCol5 As New DataGridTextBoxColumn
        Dim TextCol6 As New DataGridTextBoxColumn

        With TextCol1
            .MappingName = "AssemblyNumber"
            .HeaderText = "Assembly #"
            .Width = 175
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TextCol2
            .MappingName = "AssemblyName"
            .HeaderText = "Assembly Name"
            .Width = 363
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TextCol3
            .MappingName = "Qty"
            .HeaderText = "Quantity"
            .Width = 53
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TextCol4
            .MappingName = "OffsetDays"
            .HeaderText = "Offset Days"
            .Width = 64
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TextCol5
            .MappingName = "IsPiecePart"
            .HeaderText = "IsPiecePart"
            ' A width of 0 hides IsPiecePart from view while keeping it in the column styles.
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TextCol6
            .MappingName = "DropShip"
            .HeaderText = "Drop Ship"
            .Width = 53
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With


        With DataGridTableStyle1.GridColumnStyles
            .Add(TextCol1)
            .Add(TextCol2)
            .Add(TextCol3)
            .Add(TextCol4)
            .Add(TextCol5)
            .Add(TextCol6)
        End With

        ' Any exception from adding the style, such as a style with the same MappingName already
        ' present, is swallowed so that the binding below still runs.
        Try
            CurrentTemplateDataGrid.TableStyles.Add(DataGridTableStyle1)
        Catch ex As Exception

        End Try


        With CurrentTemplateDataGrid
            .DataSource = WorkOrderTemplateDT
            If WorkOrderTemplateDT.Rows.Count > 0 Then
                ExpandAllRows(CurrentTemplateDataGrid)
                .NavigateTo(0, "WorkOrderTemplate")
                ' Column 0 is AssemblyNumber, the first style added, so the assembly number is
                ' used as the picture file name.
                If GlobalS.CheckNull(CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)) = False Then
                    GlobalS.PictureFilename = CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)
                    Image.FindImage(Picture2, GlobalS.PictureFilename)
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Repeats the binding part of SetupWorkOrderTemplateGrid without rebuilding styles, and
    ''' reapplies the sort because each fetch returns a new, unsorted table.
    ''' </summary>
    Private Sub DisplayWorkOrderTemplateGrid()
        WorkOrderTemplateDT.DefaultView.Sort = "AssemblyNumber"
        With CurrentTemplateDataGrid
            .DataSource = WorkOrderTemplateDT
            If WorkOrderTemplateDT.Rows.Count > 0 Then
                ExpandAllRows(CurrentTemplateDataGrid)
                .NavigateTo(0, "WorkOrderTemplate")
                If GlobalS.CheckNull(CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)) = False Then
                    GlobalS.PictureFilename = CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)
                    Image.FindImage(Picture2, GlobalS.PictureFilename)
                End If
            End If
        End With
    End Sub

    Private Sub CurrentTemplateDataGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentTemplateDataGrid.CurrentCellChanged
        WorkOrderTemplateDT.DefaultView.Sort = "AssemblyNumber"
        ' Each cell move reloads the picture for the current row; an empty assembly number hides
        ' the picture instead.
        If GlobalS.CheckNull(CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)) = False Then
            GlobalS.PictureFilename = CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)
            Image.FindImage(Picture2, GlobalS.PictureFilename)
        Else
            Picture2.Visible = False
        End If
    End Sub


#End Region


    Private Sub SelectAndClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAndClose.Click
        ' The name is set only when the list had templates, so with an empty list DoneFlag is
        ' False and GlobalMessage is Nothing.
        GlobalS.DoneFlag = GlobalTemplateName IsNot Nothing
        GlobalS.GlobalMessage = GlobalTemplateName
        Me.Close()
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        Dim WorkOrderTemplate As New VIC.WorkOrderTemplate
        ' Each selection fetches a new table for the chosen name and replaces the field, and the
        ' current-cell handler then reads this new table.
        WorkOrderTemplateDT = WorkOrderTemplate.GetWorkOrderTemplateInfo(SearchLst.Text).Tables("WorkOrderTemplate")
        DisplayWorkOrderTemplateGrid()
        CurrentTemplateDataGrid.Visible = True
        GlobalTemplateName = SearchLst.Text

        Me.Text = "WorkOrder Template : " & GlobalTemplateName
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        ' Cancel clears both shared results so that a choice from an earlier opening is not
        ' reported again.
        GlobalS.DoneFlag = False
        GlobalS.GlobalMessage = ""
        Me.Close()
    End Sub

End Class
