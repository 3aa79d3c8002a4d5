' Stand-in for the Crystal Reports .NET runtime (CrystalDecisions.Windows.Forms), which can't be had
' here: the report viewer control. It shows the report it is handed as data, not as a laid-out page:
' a toolbar with a Print button (the report's PrintToPrinter), a line per parameter with its values,
' and one tab per table of the report's data source with the table's rows in a grid.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private m_ReportSource As Object
        Private m_Report As ReportDocument
        Private m_ActiveViewIndex As Integer = -1
        Private m_DisplayBackgroundEdge As Boolean = True
        Private m_DisplayGroupTree As Boolean = True
        Private ReadOnly ToolbarPanel As New Panel
        Private ReadOnly PrintButton As New Button
        Private ReadOnly ParametersLbl As New Label
        Private ReadOnly TablesTab As New TabControl

        Public Sub New()
            MyBase.New()
            TablesTab.Dock = DockStyle.Fill
            TablesTab.Name = "TablesTab"
            ParametersLbl.Dock = DockStyle.Top
            ParametersLbl.Name = "ParametersLbl"
            ParametersLbl.Height = 0
            PrintButton.Location = New Point(4, 4)
            PrintButton.Size = New Size(75, 23)
            PrintButton.Name = "PrintButton"
            PrintButton.Text = "Print"
            PrintButton.Enabled = False
            AddHandler PrintButton.Click, AddressOf PrintButton_Click
            ToolbarPanel.Dock = DockStyle.Top
            ToolbarPanel.Height = 30
            ToolbarPanel.Name = "ToolbarPanel"
            ToolbarPanel.Controls.Add(PrintButton)
            ' Docking goes from the last control added to the first: toolbar, parameters, tables.
            Controls.Add(TablesTab)
            Controls.Add(ParametersLbl)
            Controls.Add(ToolbarPanel)
        End Sub

        Public Property ActiveViewIndex() As Integer
            Get
                Return m_ActiveViewIndex
            End Get
            Set(ByVal value As Integer)
                m_ActiveViewIndex = value
            End Set
        End Property

        Public Property DisplayBackgroundEdge() As Boolean
            Get
                Return m_DisplayBackgroundEdge
            End Get
            Set(ByVal value As Boolean)
                m_DisplayBackgroundEdge = value
            End Set
        End Property

        Public Property DisplayGroupTree() As Boolean
            Get
                Return m_DisplayGroupTree
            End Get
            Set(ByVal value As Boolean)
                m_DisplayGroupTree = value
            End Set
        End Property

        ''' <summary>The report to show: a ReportDocument, or a cached report that creates one.</summary>
        Public Property ReportSource() As Object
            Get
                Return m_ReportSource
            End Get
            Set(ByVal value As Object)
                m_ReportSource = value
                If TypeOf value Is ICachedReport Then
                    m_Report = CType(value, ICachedReport).CreateReport()
                Else
                    m_Report = TryCast(value, ReportDocument)
                End If
                ShowReport()
            End Set
        End Property

        Private Sub ShowReport()
            TablesTab.TabPages.Clear()
            PrintButton.Enabled = m_Report IsNot Nothing
            If m_Report Is Nothing Then
                ParametersLbl.Text = ""
                ParametersLbl.Height = 0
                Exit Sub
            End If
            Dim Parameters As String = m_Report.GetParameterText()
            ParametersLbl.Text = "Parameters: " & Parameters.TrimEnd().Replace(Environment.NewLine, "; ")
            ParametersLbl.Height = If(Parameters.Length > 0, 20, 0)
            For Each Table As DataTable In m_Report.GetTables()
                Dim Page As New TabPage(If(String.IsNullOrEmpty(Table.TableName), "Table", Table.TableName))
                Dim Grid As New DataGridView
                Grid.Dock = DockStyle.Fill
                Grid.ReadOnly = True
                Grid.AllowUserToAddRows = False
                Grid.AllowUserToDeleteRows = False
                Grid.DataSource = Table
                Page.Controls.Add(Grid)
                TablesTab.TabPages.Add(Page)
            Next
        End Sub

        Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            If m_Report IsNot Nothing Then m_Report.PrintToPrinter(1, False, 0, 0)
        End Sub
    End Class

End Namespace
