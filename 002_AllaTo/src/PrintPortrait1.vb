' Shows a Crystal Reports preview in portrait layout, with four text boxes for the page margins.
' On load, the form checks that the report file exists and reads stored margins into the boxes. It
' then builds the report, applies the margins and the CostRes parameter, binds data through
' GetData and hands the report to the viewer. When a margin box loses focus with a changed value,
' the report is rebuilt from the file with all four boxes and swapped into the viewer. The save
' button writes the four values back without rebuilding the preview.
Option Strict Off
Option Explicit On
#Region "Imports"
Imports System.IO
Imports Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
#End Region
Public Class PrintPortrait1
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"
    ''' <summary>
    ''' Text each margin box held when it gained focus; a LostFocus handler compares against it to
    ''' skip a rebuild when nothing changed, and stores the new text after a rebuild.
    ''' </summary>
    Dim OldTopMargin, OldBottomMargin, OldLeftMargin, OldRightMargin As String
    Dim oRpt As New ReportDocument
    Dim oRpt1 As New ReportDocument
    ''' <summary>
    ''' Set once in the Load handler; every LostFocus handler exits early when it is False, so no
    ''' rebuild is tried against a missing report file.
    ''' </summary>
    Dim BoolFile As Boolean
    Dim Msg As MsgBoxResult
    Dim margins As PageMargins
    ''' <summary>
    ''' Margins as read by ReadPortraitMargins, in the same units the text boxes display; the report
    ''' itself receives them scaled by 960.
    ''' </summary>
    Dim TopMargin, BottomMargin, LeftMargin, RightMargin As Single
#End Region
#Region "Crystal Decision Variables"
    ''' <summary>
    ''' Crystal objects shared at form level by Load, GetData and the LostFocus handlers; each use
    ''' overwrites them, so they hold only the most recently touched section, subreport or
    ''' parameter.
    ''' </summary>
    Dim crSections As Sections
    Dim crReportObjects As ReportObjects
    Dim crSubreportObject As SubreportObject
    Dim crSubReportDoc As ReportDocument
    Dim crParameterDiscreteValue As ParameterDiscreteValue
    Dim crParameterFieldDefinitions As ParameterFieldDefinitions
    Dim crParameterFieldLocation As ParameterFieldDefinition
    Dim crParameterValues As ParameterValues
#End Region

    ''' <summary>
    ''' When the file is missing, the handler returns right after the message, leaving the boxes
    ''' empty and the viewer without a report source.
    ''' </summary>
    Private Sub PrintPortrait1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim VicSql As New VIC.ConnectionStrings
        BoolFile = File.Exists(SystemReportDir & PrintReportName)
        If BoolFile = False Then
            Msg = MsgBox("Report " & PrintReportName & " NOT Found in " & SystemReportDir, MsgBoxStyle.Critical, "Report NOT Found")
            Exit Sub
        End If
        ' The values are passed by reference and filled in. Each is then shown with format
        ' "###0.00", so 0.5 becomes "0.50".
        VicSql.ReadPortraitMargins(TopMargin, BottomMargin, LeftMargin, RightMargin)
        TopMarginTxt.Text = Format(TopMargin, "###0.00")
        BottomMarginTxt.Text = Format(BottomMargin, "###0.00")
        LeftmarginTxt.Text = Format(LeftMargin, "###0.00")
        RightMarginTxt.Text = Format(RightMargin, "###0.00")
        ' The margins are parsed back from the formatted text rather than taken from the Single
        ' fields, so the preview uses the same rounded values the user sees. For example, "0.50" *
        ' 960 = 480 and "1.25" * 960 = 1200. CInt rounds to the nearest integer, with ties going
        ' to even.
        oRpt.Load(SystemReportDir & PrintReportName)
        margins = oRpt.PrintOptions.PageMargins()
        margins.topMargin = CInt(CType((CSng(TopMarginTxt.Text) * 960), Single))
        margins.bottomMargin = CInt(CType((CSng(BottomMarginTxt.Text) * 960), Single))
        margins.leftMargin = CInt(CType((CSng(LeftmarginTxt.Text) * 960), Single))
        margins.rightMargin = CInt(CType((CSng(RightMarginTxt.Text) * 960), Single))
        oRpt.PrintOptions.ApplyPageMargins(margins)
        ' Sets CostRes to UnitCostDecimalPlaces. If the report has no such parameter, or applying
        ' it throws, the exception is swallowed and the preview still loads without it.
        crParameterFieldDefinitions = oRpt.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try
        ' The data is bound after margins and parameters are set, and only then does the viewer
        ' get the document.
        GetData(oRpt)
        CrystalReportViewer1.ReportSource = oRpt
    End Sub
    ''' <summary>
    ''' Binds the main report to the WorkOrderTravelerItems table of PrintDs, then visits every
    ''' object in every section. The one subreport named "WorkOrderTraveler1Sub.rpt" gets the
    ''' WorkOrderTravelerItems1 table. Any other subreport is opened but receives no data source
    ''' here.
    ''' </summary>
    Private Sub GetData(ByVal Rpt As ReportDocument)
        Rpt.SetDataSource(PrintDs.Tables("WorkOrderTravelerItems"))
        crSections = Rpt.ReportDefinition.Sections
        Dim crSection As CrystalDecisions.CrystalReports.Engine.Section
        Dim crReportObject As CrystalDecisions.CrystalReports.Engine.ReportObject
        For Each crSection In crSections
            crReportObjects = crSection.ReportObjects
            For Each crReportObject In crReportObjects
                If crReportObject.Kind = ReportObjectKind.SubreportObject Then
                    crSubreportObject = crReportObject
                    ' OpenSubreport returns the subreport's own ReportDocument, and that document
                    ' is the one that needs its own SetDataSource call.
                    crSubReportDoc = crSubreportObject.OpenSubreport(crSubreportObject.SubreportName)
                    If crSubReportDoc.Name = "WorkOrderTraveler1Sub.rpt" Then
                        crSubReportDoc.SetDataSource(PrintDs.Tables("WorkOrderTravelerItems1"))
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' The boxes are checked in order: top, bottom, left, right. On the first non-numeric box, the
    ''' handler shows a message, focuses that box and returns, so no margin is saved unless all four
    ''' pass.
    ''' </summary>
    Private Sub SaveMarginsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMarginsCmd.Click
        Dim VicSql As New VIC.ConnectionStrings
        Dim Msg As MsgBoxResult
        If Not IsNumeric(TopMarginTxt.Text) Then
            Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Information Required")
            TopMarginTxt.Focus()
            Exit Sub
        End If
        If Not IsNumeric(BottomMarginTxt.Text) Then
            Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Information Required")
            BottomMarginTxt.Focus()
            Exit Sub
        End If
        If Not IsNumeric(LeftmarginTxt.Text) Then
            Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Information Required")
            LeftmarginTxt.Focus()
            Exit Sub
        End If
        If Not IsNumeric(RightMarginTxt.Text) Then
            Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Information Required")
            RightMarginTxt.Focus()
            Exit Sub
        End If

        ' The preview is left as it is; only the stored values change.
        VicSql.SavePortraitMargins(CType(TopMarginTxt.Text, Single), CType(BottomMarginTxt.Text, Single), CType(LeftmarginTxt.Text, Single), CType(RightMarginTxt.Text, Single))
    End Sub

    ''' <summary>
    ''' The other three LostFocus handlers repeat these steps, each for its own box and its own Old*
    ''' field.
    ''' </summary>
    Private Sub TopMarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopMarginTxt.LostFocus
        ' An unchanged value skips the reload entirely. This includes leaving the box without
        ' editing, since GotFocus stored the same text.
        If TopMarginTxt.Text = OldTopMargin Then Exit Sub
        If Not BoolFile Then Exit Sub
        ' Non-numeric text in this box is replaced with "0.00" so that the CSng conversion below
        ' has a number to parse. That gives a zero margin on this side.
        If Not IsNumeric(TopMarginTxt.Text) Then
            TopMarginTxt.Text = "0.00"
        End If
        Dim margins As CrystalDecisions.Shared.PageMargins
        ' A fresh ReportDocument is loaded from disk each time, and all four margins are
        ' recomputed from the boxes, not just the one that changed.
        Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        oRpt.Load(SystemReportDir & PrintReportName)
        margins = oRpt.PrintOptions.PageMargins()
        margins.topMargin = CInt(CType((CSng(TopMarginTxt.Text) * 960), Single))
        margins.bottomMargin = CInt(CType((CSng(BottomMarginTxt.Text) * 960), Single))
        margins.leftMargin = CInt(CType((CSng(LeftmarginTxt.Text) * 960), Single))
        margins.rightMargin = CInt(CType((CSng(RightMarginTxt.Text) * 960), Single))
        ' Here the CostRes parameter is applied before the margins, and the exception is swallowed
        ' just as in Load.
        crParameterFieldDefinitions = oRpt.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try
        oRpt.PrintOptions.ApplyPageMargins(margins)
        GetData(oRpt)
        ' The viewer is switched to the newly built document via ReplaceReportSource, instead of
        ' the form-level oRpt being modified.
        ReplaceReportSource(CrystalReportViewer1, oRpt)
        ' The new text is recorded only after a successful rebuild, so the next LostFocus with the
        ' same text does nothing.
        OldTopMargin = TopMarginTxt.Text
    End Sub

    Private Sub BottomMarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BottomMarginTxt.LostFocus
        If BottomMarginTxt.Text = OldBottomMargin Then Exit Sub
        If Not BoolFile Then Exit Sub
        If Not IsNumeric(BottomMarginTxt.Text) Then
            BottomMarginTxt.Text = "0.00"
        End If
        Dim margins As CrystalDecisions.Shared.PageMargins
        Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        oRpt.Load(SystemReportDir & PrintReportName)
        margins = oRpt.PrintOptions.PageMargins()
        margins.topMargin = CInt(CType((CSng(TopMarginTxt.Text) * 960), Single))
        margins.bottomMargin = CInt(CType((CSng(BottomMarginTxt.Text) * 960), Single))
        margins.leftMargin = CInt(CType((CSng(LeftmarginTxt.Text) * 960), Single))
        margins.rightMargin = CInt(CType((CSng(RightMarginTxt.Text) * 960), Single))
        crParameterFieldDefinitions = oRpt.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try
        oRpt.PrintOptions.ApplyPageMargins(margins)
        GetData(oRpt)
        ReplaceReportSource(CrystalReportViewer1, oRpt)
        OldBottomMargin = BottomMarginTxt.Text
    End Sub

    Private Sub LeftmarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftmarginTxt.LostFocus
        If LeftmarginTxt.Text = OldLeftMargin Then Exit Sub
        If Not BoolFile Then Exit Sub
        If Not IsNumeric(LeftmarginTxt.Text) Then
            LeftmarginTxt.Text = "0.00"
        End If
        Dim margins As CrystalDecisions.Shared.PageMargins
        Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        oRpt.Load(SystemReportDir & PrintReportName)
        margins = oRpt.PrintOptions.PageMargins()
        margins.topMargin = CInt(CType((CSng(TopMarginTxt.Text) * 960), Single))
        margins.bottomMargin = CInt(CType((CSng(BottomMarginTxt.Text) * 960), Single))
        margins.leftMargin = CInt(CType((CSng(LeftmarginTxt.Text) * 960), Single))
        margins.rightMargin = CInt(CType((CSng(RightMarginTxt.Text) * 960), Single))
        crParameterFieldDefinitions = oRpt.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try
        oRpt.PrintOptions.ApplyPageMargins(margins)
        GetData(oRpt)
        ReplaceReportSource(CrystalReportViewer1, oRpt)
        OldLeftMargin = LeftmarginTxt.Text
    End Sub

    Private Sub RightMarginTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RightMarginTxt.LostFocus
        If RightMarginTxt.Text = OldRightMargin Then Exit Sub
        If Not BoolFile Then Exit Sub
        If Not IsNumeric(RightMarginTxt.Text) Then
            RightMarginTxt.Text = "0.00"
        End If
        Dim margins As CrystalDecisions.Shared.PageMargins
        Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        oRpt.Load(SystemReportDir & PrintReportName)
        margins = oRpt.PrintOptions.PageMargins()
        margins.topMargin = CInt(CType((CSng(TopMarginTxt.Text) * 960), Single))
        margins.bottomMargin = CInt(CType((CSng(BottomMarginTxt.Text) * 960), Single))
        margins.leftMargin = CInt(CType((CSng(LeftmarginTxt.Text) * 960), Single))
        margins.rightMargin = CInt(CType((CSng(RightMarginTxt.Text) * 960), Single))
        crParameterFieldDefinitions = oRpt.DataDefinition.ParameterFields
        Try
            crParameterFieldLocation = crParameterFieldDefinitions.Item("CostRes")
            crParameterValues = crParameterFieldLocation.CurrentValues
            crParameterDiscreteValue = New ParameterDiscreteValue
            crParameterDiscreteValue.Value = UnitCostDecimalPlaces
            crParameterValues.Add(crParameterDiscreteValue)
            crParameterFieldLocation.ApplyCurrentValues(crParameterValues)
        Catch ex As Exception
        End Try
        oRpt.PrintOptions.ApplyPageMargins(margins)
        GetData(oRpt)
        ReplaceReportSource(CrystalReportViewer1, oRpt)
        OldRightMargin = RightMarginTxt.Text
    End Sub

    ''' <summary>
    ''' Each GotFocus handler captures the text on entry for its box's LostFocus comparison.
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
