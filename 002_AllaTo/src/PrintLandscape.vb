' Shows a Crystal report in a viewer with four editable margin boxes, and lets the user save those
' margins. On load it checks that the report file exists and reads the stored landscape margins
' through VIC.ConnectionStrings into the boxes. It then loads the report, scales the margins by
' 960 and applies them, sets the "CostRes" parameter, binds PrintDt and hands the report to the
' viewer. Each margin box's GotFocus stores its text, and its LostFocus rebuilds the whole report
' when that text has changed. The save button checks all four boxes and writes them back through
' the same class.
Option Explicit On

Imports System
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Public Class PrintLandscape
    ''' <summary>
    ''' Text of each margin box as it was when the box gained focus. The matching LostFocus handler
    ''' compares against it to skip an unneeded rebuild, and refreshes it after a rebuild.
    ''' </summary>
    Dim OldTopMargin, OldBottomMargin, OldLeftMargin, OldRightMargin As String

    ''' <summary>
    ''' The parameter objects live at class level and are overwritten on every load or margin
    ''' change. No handler reads values left behind by another.
    ''' </summary>
    Private crParameterDiscreteValue As CrystalDecisions.Shared.ParameterDiscreteValue

    Private crParameterFieldDefinitions As ParameterFieldDefinitions

    Private crParameterFieldLocation As ParameterFieldDefinition

    Private crParameterValues As ParameterValues

    Private Sub PrintLandscape_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load
        Dim FileFound As Boolean
        Dim ResultB As MsgBoxResult
        Dim MarginClass As New VIC.ConnectionStrings
        Dim RepDoc As New ReportDocument
        Dim TopMargin As Single
        Dim BottomMargin As Single
        Dim LeftMargin As Single
        Dim Rightmargin As Single
        ' Scales the margin values shown in the boxes to the values written into PageMargins; for
        ' example, a stored top margin of 0.5 becomes 480.
        Const PageResolution As Single = 960

        If ((Screen.PrimaryScreen.Bounds.Height = 768) And (Screen.PrimaryScreen.Bounds.Width = 1024)) Then
            Me.Size.Width.Equals(768)
            Me.Size.Height.Equals(1024)
            Me.CrystalReportViewer1.Width.Equals(720)
            CrystalReportViewer1.Height.Equals(1000)

        End If


        ' The path is the directory and report name joined directly, with no separator added
        ' between them.
        FileFound = System.IO.File.Exists(SystemReportDir & PrintReportName)
        ' When the file is missing, everything below is skipped, so the form stays open with an
        ' empty viewer and blank margin boxes.
        If Not FileFound Then
            ResultB = MsgBox("Report " & PrintReportName & " NOT Found in " & SystemReportDir, MsgBoxStyle.Critical, "Report NOT Found")
            Return
        End If


        ' All four margins are passed by reference and filled in by this call.
        MarginClass.ReadLandscapeMargins(TopMargin, BottomMargin, LeftMargin, Rightmargin)
        ' Margins pass through the boxes before conversion, so the two-decimal rounding is what
        ' gets applied: 0.257 shows as "0.26" and is applied as 0.26 × 960 = 249.6.
        TopMarginTxt.Text = Format(TopMargin, "###0.00")
        BottomMarginTxt.Text = Format(BottomMargin, "###0.00")
        LeftmarginTxt.Text = Format(LeftMargin, "###0.00")
        RightMarginTxt.Text = Format(Rightmargin, "###0.00")

        RepDoc.Load(SystemReportDir & PrintReportName)

        Dim RepMargins As PageMargins

        ' The margin set is taken from the loaded report, its four fields overwritten, and passed
        ' back through ApplyPageMargins below.
        RepMargins = RepDoc.PrintOptions.PageMargins

        Dim TopMarg As Single = CSng(TopMarginTxt.Text) * PageResolution
        Dim BottomMarg As Single = CSng(BottomMarginTxt.Text) * PageResolution
        Dim LeftMarg As Single = CSng(LeftmarginTxt.Text) * PageResolution
        Dim RightMarg As Single = CSng(RightMarginTxt.Text) * PageResolution

        RepMargins.topMargin = TopMarg
        RepMargins.bottomMargin = BottomMarg
        RepMargins.leftMargin = LeftMarg
        RepMargins.rightMargin = RightMarg

        RepDoc.PrintOptions.ApplyPageMargins(RepMargins)

        crParameterFieldDefinitions = RepDoc.DataDefinition.ParameterFields


        ' Sets the report's "CostRes" parameter to UnitCostDecimalPlaces. If the report has no
        ' such parameter or rejects the value, the exception is swallowed and the report still
        ' shows with its margins and data.
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues

            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try

        ' Data is bound after the margins and parameter are set, and the viewer receives the
        ' report last, so its first render has everything applied.
        RepDoc.SetDataSource(PrintDt)
        CrystalReportViewer1.ReportSource = RepDoc

    End Sub

    Private Sub SaveMarginsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMarginsCmd.Click
        Dim ResultB As MsgBoxResult
        Dim MarginClass As New VIC.ConnectionStrings
        ' The boxes are checked in the order top, bottom, left, right. The first non-numeric box
        ' gets the message and the focus, and nothing is saved until all four pass.
        If Not IsNumeric(TopMarginTxt.Text) Then
            ResultB = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            TopMarginTxt.Focus()
            Return
        End If
        If Not IsNumeric(BottomMarginTxt.Text) Then
            ResultB = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            BottomMarginTxt.Focus()
            Return
        End If
        If Not IsNumeric(LeftmarginTxt.Text) Then
            ResultB = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            LeftmarginTxt.Focus()
            Return
        End If
        If Not IsNumeric(RightMarginTxt.Text) Then
            ResultB = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
            RightMarginTxt.Focus()
            Return
        End If

        ' Values are saved as typed, without the two-decimal formatting used on load. This button
        ' does not refresh the preview; only the LostFocus handlers do that.
        MarginClass.SaveLandscapeMargins(CSng(TopMarginTxt.Text), CSng(BottomMarginTxt.Text), CSng(LeftmarginTxt.Text), CSng(RightMarginTxt.Text))
    End Sub

    Private Sub TopMarginTxt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopMarginTxt.LostFocus
        ' Leaving the box with its text unchanged keeps the current preview and avoids reloading
        ' the report file.
        If TopMarginTxt.Text = OldTopMargin Then
            Return
        End If

        ' Non-numeric text in this box is replaced with "0.00" so the conversion below works. The
        ' other three boxes are read as they stand.
        If Not IsNumeric(TopMarginTxt.Text) Then TopMarginTxt.Text = "0.00"
        ' If the report file is missing, OldTopMargin is left unchanged, so the next exit from the
        ' box tries again.
        If Not System.IO.File.Exists(SystemReportDir & PrintReportName) Then Return
        Dim RepMargins As PageMargins
        ' A fresh ReportDocument is loaded for each change, carrying all four current margins, the
        ' CostRes parameter and PrintDt. The preview therefore matches what the Load handler
        ' builds from the same values.
        Dim RepDoc As New ReportDocument
        RepDoc.Load(SystemReportDir & PrintReportName)

        RepMargins = RepDoc.PrintOptions.PageMargins
        RepMargins.topMargin = CSng(TopMarginTxt.Text) * 960
        RepMargins.bottomMargin = CSng(BottomMarginTxt.Text) * 960
        RepMargins.leftMargin = CSng(LeftmarginTxt.Text) * 960
        RepMargins.rightMargin = CSng(RightMarginTxt.Text) * 960

        crParameterFieldDefinitions = RepDoc.DataDefinition.ParameterFields


        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues

            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try

        RepDoc.PrintOptions.ApplyPageMargins(RepMargins)
        RepDoc.SetDataSource(PrintDt)
        ReplaceReportSource(CrystalReportViewer1, RepDoc)
        ' Recorded only after the new report reaches the viewer, so leaving the box again with the
        ' same text does nothing.
        OldTopMargin = TopMarginTxt.Text
    End Sub

    ''' <summary>
    ''' Same rebuild as the top-margin handler, driven by the bottom box and OldBottomMargin. Only
    ''' the bottom box is reset to "0.00" when non-numeric.
    ''' </summary>
    Private Sub BottomMarginTxt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BottomMarginTxt.LostFocus
        If BottomMarginTxt.Text = OldBottomMargin Then
            Return
        End If

        If Not IsNumeric(BottomMarginTxt.Text) Then BottomMarginTxt.Text = "0.00"
        If Not System.IO.File.Exists(SystemReportDir & PrintReportName) Then Return
        Dim RepMargins As PageMargins
        Dim RepDoc As New ReportDocument
        RepDoc.Load(SystemReportDir & PrintReportName)

        RepMargins = RepDoc.PrintOptions.PageMargins
        RepMargins.topMargin = CSng(TopMarginTxt.Text) * 960
        RepMargins.bottomMargin = CSng(BottomMarginTxt.Text) * 960
        RepMargins.leftMargin = CSng(LeftmarginTxt.Text) * 960
        RepMargins.rightMargin = CSng(RightMarginTxt.Text) * 960

        crParameterFieldDefinitions = RepDoc.DataDefinition.ParameterFields


        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues

            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try

        RepDoc.PrintOptions.ApplyPageMargins(RepMargins)

        RepDoc.SetDataSource(PrintDt)
        ReplaceReportSource(CrystalReportViewer1, RepDoc)
        OldBottomMargin = BottomMarginTxt.Text
    End Sub

    ''' <summary>
    ''' Same rebuild as the top-margin handler, driven by the left box and OldLeftMargin. Only the
    ''' left box is reset to "0.00" when non-numeric.
    ''' </summary>
    Private Sub LeftmarginTxt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftmarginTxt.LostFocus
        If LeftmarginTxt.Text = OldLeftMargin Then
            Return
        End If

        If Not IsNumeric(LeftmarginTxt.Text) Then LeftmarginTxt.Text = "0.00"
        If Not System.IO.File.Exists(SystemReportDir & PrintReportName) Then Return
        Dim RepMargins As PageMargins
        Dim RepDoc As New ReportDocument
        RepDoc.Load(SystemReportDir & PrintReportName)

        RepMargins = RepDoc.PrintOptions.PageMargins
        RepMargins.topMargin = CSng(TopMarginTxt.Text) * 960
        RepMargins.bottomMargin = CSng(BottomMarginTxt.Text) * 960
        RepMargins.leftMargin = CSng(LeftmarginTxt.Text) * 960
        RepMargins.rightMargin = CSng(RightMarginTxt.Text) * 960

        crParameterFieldDefinitions = RepDoc.DataDefinition.ParameterFields


        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues

            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try

        RepDoc.PrintOptions.ApplyPageMargins(RepMargins)

        RepDoc.SetDataSource(PrintDt)
        ReplaceReportSource(CrystalReportViewer1, RepDoc)
        OldLeftMargin = LeftmarginTxt.Text

    End Sub

    ''' <summary>
    ''' Same rebuild as the top-margin handler, driven by the right box and OldRightMargin. Only the
    ''' right box is reset to "0.00" when non-numeric.
    ''' </summary>
    Private Sub RightMarginTxt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightMarginTxt.LostFocus
        If RightMarginTxt.Text = OldRightMargin Then
            Return
        End If

        If Not IsNumeric(RightMarginTxt.Text) Then RightMarginTxt.Text = "0.00"
        If Not System.IO.File.Exists(SystemReportDir & PrintReportName) Then Return
        Dim RepMargins As PageMargins
        Dim RepDoc As New ReportDocument
        RepDoc.Load(SystemReportDir & PrintReportName)

        RepMargins = RepDoc.PrintOptions.PageMargins
        RepMargins.topMargin = CSng(TopMarginTxt.Text) * 960
        RepMargins.bottomMargin = CSng(BottomMarginTxt.Text) * 960
        RepMargins.leftMargin = CSng(LeftmarginTxt.Text) * 960
        RepMargins.rightMargin = CSng(RightMarginTxt.Text) * 960

        crParameterFieldDefinitions = RepDoc.DataDefinition.ParameterFields


        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues

            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try

        RepDoc.PrintOptions.ApplyPageMargins(RepMargins)

        RepDoc.SetDataSource(PrintDt)
        ReplaceReportSource(CrystalReportViewer1, RepDoc)
        OldRightMargin = RightMarginTxt.Text

    End Sub

    ''' <summary>
    ''' Stores the text the user starts from. GotFocus fires before LostFocus on each visit to the
    ''' box, so TopMarginTxt_LostFocus compares against this value.
    ''' </summary>
    Private Sub TopMarginTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles TopMarginTxt.GotFocus
        OldTopMargin = TopMarginTxt.Text
    End Sub

    ''' <summary>
    ''' Starting text for BottomMarginTxt_LostFocus to compare against.
    ''' </summary>
    Private Sub BottomMarginTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles BottomMarginTxt.GotFocus
        OldBottomMargin = BottomMarginTxt.Text
    End Sub

    ''' <summary>
    ''' Starting text for LeftmarginTxt_LostFocus to compare against.
    ''' </summary>
    Private Sub LeftmarginTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles LeftmarginTxt.GotFocus
        OldLeftMargin = LeftmarginTxt.Text
    End Sub

    ''' <summary>
    ''' Starting text for RightMarginTxt_LostFocus to compare against.
    ''' </summary>
    Private Sub RightMarginTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles RightMarginTxt.GotFocus
        OldRightMargin = RightMarginTxt.Text
    End Sub


End Class
