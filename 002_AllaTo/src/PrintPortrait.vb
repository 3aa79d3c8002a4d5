''' <summary>
''' Shows a stored report file in a Crystal Reports viewer with portrait page margins that the user
''' can edit and save. On load, the margins are read through VIC.ConnectionStrings into four text
''' boxes. The report is then loaded from GlobalS.SystemReportDir plus GlobalS.PrintReportName, with
''' those margins and a "CostRes" parameter applied, and bound to the GlobalS.PrintDt data. Each
''' margin box's GotFocus/LostFocus pair rebuilds the preview only when that box's text has changed.
''' The save button writes the four values back without touching the preview.
''' </summary>
Public Class PrintPortrait
    ''' <summary>
    ''' Text of each margin box as it was when the box got focus, set by the GotFocus handlers and
    ''' compared in the matching LostFocus handler to skip rebuilding an unchanged report.
    ''' </summary>
    Private OldTopMargin As String
    Private OldBottomMargin As String
    Private OldLeftMargin As String
    Private OldRightMargin As String
    ''' <summary>
    ''' Scratch parameter objects shared by every handler; each rebuild overwrites them, so no value
    ''' carries over between rebuilds.
    ''' </summary>
    Private crParameterDiscreteValue As CrystalDecisions.Shared.ParameterDiscreteValue
    Private crParameterFieldDefinitions As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinitions
    Private crParameterFieldLocation As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition
    Private crParameterValues As CrystalDecisions.Shared.ParameterValues
    ''' <summary>
    ''' Builds the first preview: it checks that the report file exists, fills the margin boxes,
    ''' loads the report, applies the margins and the CostRes parameter, then binds the data and
    ''' shows it.
    ''' </summary>
    Private Sub PrintPortrait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vstring As New VIC.ConnectionStrings
        Dim Fileexists As Boolean
        Dim LeftMargin As Single
        Dim RightMargin As Single
        Dim TopMargin As Single
        Dim BottomMargin As Single
        Dim myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' If the file is missing, the handler returns before the margin boxes are filled, so they
        ' keep their designer text and the viewer gets no source.
        Fileexists = System.IO.File.Exists(GlobalS.SystemReportDir & GlobalS.PrintReportName)
        If Fileexists = False Then
            Dim msg As MsgBoxResult
            msg = MsgBox("Report " & GlobalS.PrintReportName & " NOT Found in " & GlobalS.SystemReportDir, MsgBoxStyle.Critical, "Report NOT Found")
            Exit Sub
        End If
        ' The four margins come back through ByRef arguments, in top, bottom, left, right order.
        vstring.ReadPortraitMargins(TopMargin, BottomMargin, LeftMargin, RightMargin)
        ' Formatting to two decimals, for example 1.5 becomes "1.50". The margins applied below
        ' are parsed back from this text, so they are rounded to two places, e.g. 0.333 becomes
        ' "0.33".
        TopMarginTxt.Text = Format(TopMargin, "###0.00")
        BottomMarginTxt.Text = Format(BottomMargin, "###0.00")
        LeftmarginTxt.Text = Format(LeftMargin, "###0.00")
        RightMarginTxt.Text = Format(RightMargin, "###0.00")

        myReportDocument.Load(GlobalS.SystemReportDir & GlobalS.PrintReportName)
        Dim boMargins As CrystalDecisions.Shared.PageMargins = myReportDocument.PrintOptions.PageMargins

        ' Each box value is scaled by 960 and rounded by CInt to the nearest integer (halves to
        ' even), e.g. "0.50" gives 480 and "0.33" gives 316.8, which becomes 317.
        boMargins.topMargin = CInt(CSng(CSng(TopMarginTxt.Text) * 960))
        boMargins.bottomMargin = CInt(CSng(CSng(BottomMarginTxt.Text) * 960))
        boMargins.leftMargin = CInt(CSng(CSng(LeftmarginTxt.Text) * 960))
        boMargins.rightMargin = CInt(CSng(CSng(RightMarginTxt.Text) * 960))
        ' PageMargins is a copy of the settings, so the edited values take effect only through
        ' ApplyPageMargins.
        myReportDocument.PrintOptions.ApplyPageMargins(boMargins)

        ' The CostRes parameter receives GlobalS.UnitCostDecimalPlaces as a single discrete value
        ' added to the parameter's current values.
        crParameterFieldDefinitions = myReportDocument.DataDefinition.ParameterFields
        ' If the report has no CostRes parameter, or setting it throws, the exception is swallowed
        ' and the report is shown without that value.
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
            crParameterDiscreteValue.Value = GlobalS.UnitCostDecimalPlaces

            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception

        End Try

        ' The data source is set after margins and parameters, just before the document is handed
        ' to the viewer.
        myReportDocument.SetDataSource(GlobalS.PrintDt)
        Me.CrystalReportViewer1.ReportSource = myReportDocument

    End Sub
    ''' <summary>
    ''' Checks the boxes in top, bottom, left, right order and stops at the first non-numeric one,
    ''' focusing it. Only when all four pass are they saved.
    ''' </summary>
    Private Sub SaveMarginsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMarginsCmd.Click
        Dim vstring As New VIC.ConnectionStrings
        Dim msg As MsgBoxResult
        If Not IsNumeric(TopMarginTxt.Text) Then
            msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            TopMarginTxt.Focus()
            Exit Sub
        End If
        If Not IsNumeric(BottomMarginTxt.Text) Then
            msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            BottomMarginTxt.Focus()
            Exit Sub
        End If
        If Not IsNumeric(LeftmarginTxt.Text) Then
            msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            LeftmarginTxt.Focus()
            Exit Sub
        End If
        If Not IsNumeric(RightMarginTxt.Text) Then
            msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            RightMarginTxt.Focus()
            Exit Sub
        End If
        ' The values are saved as typed. They are not rounded to two places here, and the preview
        ' is not refreshed.
        vstring.SavePortraitMargins(CSng(TopMarginTxt.Text), CSng(BottomMarginTxt.Text), CSng(LeftmarginTxt.Text), CSng(RightMarginTxt.Text))
    End Sub

    ''' <summary>
    ''' Rebuilds the whole report from file so the preview reflects a changed top margin. The
    ''' bottom, left and right handlers repeat the same steps for their own box and field.
    ''' </summary>
    Private Sub TopMarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopMarginTxt.LostFocus
        ' Unchanged text since GotFocus means nothing to redo. This also skips the numeric check,
        ' which the text already passed or was reset by earlier.
        If TopMarginTxt.Text = OldTopMargin Then
            Exit Sub
        Else
            If Not IsNumeric(TopMarginTxt.Text) Then
                ' Non-numeric entry is replaced with zero rather than rejected, so the parse of
                ' this box below cannot fail.
                TopMarginTxt.Text = "0.00"
            End If
        End If
        ' All four boxes are parsed on every rebuild, not just the one that lost focus, so each
        ' must hold numeric text by this point.
        If Not System.IO.File.Exists(GlobalS.SystemReportDir & GlobalS.PrintReportName) Then Exit Sub
        Dim myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument.Load(GlobalS.SystemReportDir & GlobalS.PrintReportName)
        Dim boMargins As CrystalDecisions.Shared.PageMargins = myReportDocument.PrintOptions.PageMargins

        ' Same scaling as in Load, e.g. "1.25" gives 1200.
        boMargins.topMargin = CInt(CSng(CSng(TopMarginTxt.Text) * 960))
        boMargins.bottomMargin = CInt(CSng(CSng(BottomMarginTxt.Text) * 960))
        boMargins.leftMargin = CInt(CSng(CSng(LeftmarginTxt.Text) * 960))
        boMargins.rightMargin = CInt(CSng(CSng(RightMarginTxt.Text) * 960))

        ' Parameter values belong to this freshly loaded document, so CostRes must be set again on
        ' every rebuild.
        crParameterFieldDefinitions = myReportDocument.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
            crParameterDiscreteValue.Value = GlobalS.UnitCostDecimalPlaces

            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception

        End Try

        ' Here margins are applied after the parameter, unlike in Load. The two steps touch
        ' separate parts of the document.
        myReportDocument.PrintOptions.ApplyPageMargins(boMargins)
        myReportDocument.SetDataSource(GlobalS.PrintDt)
        ' The new document goes to ReplaceReportSource together with the viewer, instead of being
        ' assigned to ReportSource directly as in Load.
        ReplaceReportSource(Me.CrystalReportViewer1, myReportDocument)
        ' Recorded only after a successful rebuild. If the file is missing, the old value stays,
        ' so the next LostFocus tries again.
        OldTopMargin = TopMarginTxt.Text

    End Sub

    ''' <summary>
    ''' Same rebuild as the top-margin handler, triggered by a changed bottom margin and tracked in
    ''' OldBottomMargin.
    ''' </summary>
    Private Sub BottomMarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BottomMarginTxt.LostFocus
        If BottomMarginTxt.Text = OldBottomMargin Then
            Exit Sub
        Else
            If Not IsNumeric(BottomMarginTxt.Text) Then
                BottomMarginTxt.Text = "0.00"
            End If
        End If
        If Not System.IO.File.Exists(GlobalS.SystemReportDir & GlobalS.PrintReportName) Then Exit Sub
        Dim myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument.Load(GlobalS.SystemReportDir & GlobalS.PrintReportName)
        Dim boMargins As CrystalDecisions.Shared.PageMargins = myReportDocument.PrintOptions.PageMargins

        boMargins.topMargin = CInt(CSng(CSng(TopMarginTxt.Text) * 960))
        boMargins.bottomMargin = CInt(CSng(CSng(BottomMarginTxt.Text) * 960))
        boMargins.leftMargin = CInt(CSng(CSng(LeftmarginTxt.Text) * 960))
        boMargins.rightMargin = CInt(CSng(CSng(RightMarginTxt.Text) * 960))

        crParameterFieldDefinitions = myReportDocument.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
            crParameterDiscreteValue.Value = GlobalS.UnitCostDecimalPlaces

            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception

        End Try

        myReportDocument.PrintOptions.ApplyPageMargins(boMargins)
        myReportDocument.SetDataSource(GlobalS.PrintDt)
        ReplaceReportSource(Me.CrystalReportViewer1, myReportDocument)
        OldBottomMargin = BottomMarginTxt.Text

    End Sub

    ''' <summary>
    ''' Same rebuild as the top-margin handler, triggered by a changed left margin and tracked in
    ''' OldLeftMargin.
    ''' </summary>
    Private Sub LeftmarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftmarginTxt.LostFocus
        If LeftmarginTxt.Text = OldLeftMargin Then
            Exit Sub
        Else
            If Not IsNumeric(LeftmarginTxt.Text) Then
                LeftmarginTxt.Text = "0.00"
            End If
        End If
        If Not System.IO.File.Exists(GlobalS.SystemReportDir & GlobalS.PrintReportName) Then Exit Sub
        Dim myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument.Load(GlobalS.SystemReportDir & GlobalS.PrintReportName)
        Dim boMargins As CrystalDecisions.Shared.PageMargins = myReportDocument.PrintOptions.PageMargins

        boMargins.topMargin = CInt(CSng(CSng(TopMarginTxt.Text) * 960))
        boMargins.bottomMargin = CInt(CSng(CSng(BottomMarginTxt.Text) * 960))
        boMargins.leftMargin = CInt(CSng(CSng(LeftmarginTxt.Text) * 960))
        boMargins.rightMargin = CInt(CSng(CSng(RightMarginTxt.Text) * 960))

        crParameterFieldDefinitions = myReportDocument.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
            crParameterDiscreteValue.Value = GlobalS.UnitCostDecimalPlaces

            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception

        End Try

        myReportDocument.PrintOptions.ApplyPageMargins(boMargins)
        myReportDocument.SetDataSource(GlobalS.PrintDt)
        ReplaceReportSource(Me.CrystalReportViewer1, myReportDocument)
        OldLeftMargin = LeftmarginTxt.Text

    End Sub

    ''' <summary>
    ''' Same rebuild as the top-margin handler, triggered by a changed right margin and tracked in
    ''' OldRightMargin.
    ''' </summary>
    Private Sub RightMarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RightMarginTxt.LostFocus
        If RightMarginTxt.Text = OldRightMargin Then
            Exit Sub
        Else
            If Not IsNumeric(RightMarginTxt.Text) Then
                RightMarginTxt.Text = "0.00"
            End If
        End If
        If Not System.IO.File.Exists(GlobalS.SystemReportDir & GlobalS.PrintReportName) Then Exit Sub
        Dim myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        myReportDocument.Load(GlobalS.SystemReportDir & GlobalS.PrintReportName)
        Dim boMargins As CrystalDecisions.Shared.PageMargins = myReportDocument.PrintOptions.PageMargins

        boMargins.topMargin = CInt(CSng(CSng(TopMarginTxt.Text) * 960))
        boMargins.bottomMargin = CInt(CSng(CSng(BottomMarginTxt.Text) * 960))
        boMargins.leftMargin = CInt(CSng(CSng(LeftmarginTxt.Text) * 960))
        boMargins.rightMargin = CInt(CSng(CSng(RightMarginTxt.Text) * 960))

        crParameterFieldDefinitions = myReportDocument.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
            crParameterDiscreteValue.Value = GlobalS.UnitCostDecimalPlaces

            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception

        End Try

        myReportDocument.PrintOptions.ApplyPageMargins(boMargins)
        myReportDocument.SetDataSource(GlobalS.PrintDt)
        ReplaceReportSource(Me.CrystalReportViewer1, myReportDocument)
        OldRightMargin = RightMarginTxt.Text

    End Sub

    ''' <summary>
    ''' Captures the text on entry so TopMarginTxt_LostFocus can tell whether the user changed it.
    ''' The other three GotFocus handlers do the same for their boxes.
    ''' </summary>
    Private Sub TopMarginTxt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopMarginTxt.GotFocus
        OldTopMargin = TopMarginTxt.Text

    End Sub

    Private Sub BottomMarginTxt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BottomMarginTxt.GotFocus
        OldBottomMargin = BottomMarginTxt.Text
    End Sub

    Private Sub LeftmarginTxt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftmarginTxt.GotFocus
        OldLeftMargin = LeftmarginTxt.Text

    End Sub

    Private Sub RightMarginTxt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RightMarginTxt.GotFocus
        OldRightMargin = RightMarginTxt.Text

    End Sub

End Class
