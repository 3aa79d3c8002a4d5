' Stand-in for the Crystal Reports .NET runtime (CrystalDecisions.CrystalReports.Engine), which can't
' be had here. No .rpt layout is read: a report keeps the file name it is loaded from, the data
' source, parameter values and page margins that the program hands in, and writes them out as plain
' text: Export to the DiskFileName of its ExportOptions, PrintToPrinter to a file in the folder that
' the environment variable ALLATO_PRINTDIR names (the temp folder when unset). The viewer
' (CrystalDecisions.Windows.Forms.CrystalReportViewer) shows the same data in its window.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private m_Name As String
        Private m_FileName As String
        Private m_DataSource As Object
        Private ReadOnly m_PrintOptions As New PrintOptions
        Private ReadOnly m_DataDefinition As New DataDefinition
        Private ReadOnly m_ReportDefinition As New ReportDefinition
        Private ReadOnly m_ExportOptions As New ExportOptions
        Friend ReadOnly Subreports As New List(Of ReportDocument)

        ''' <summary>The report's file name (e.g. "PurchRpt.rpt"), or the subreport's name.</summary>
        Public Overridable ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        Friend Sub SetName(ByVal value As String)
            m_Name = value
        End Sub

        ''' <summary>Opens the report file; the layout in it is not read.</summary>
        Public Sub Load(ByVal filename As String)
            If Not File.Exists(filename) Then Throw New FileNotFoundException("Load report failed.", filename)
            m_FileName = filename
            m_Name = Path.GetFileName(filename.Replace("\"c, "/"c))
        End Sub

        ''' <summary>Closes the report: lets go of the file it was loaded from, its data source and
        ''' its subreports.</summary>
        Public Sub Close()
            m_FileName = Nothing
            m_DataSource = Nothing
            Subreports.Clear()
        End Sub

        Public Sub SetDataSource(ByVal dataSet As Object)
            m_DataSource = dataSet
        End Sub

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return m_PrintOptions
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return m_DataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return m_ReportDefinition
            End Get
        End Property

        Public ReadOnly Property ExportOptions() As ExportOptions
            Get
                Return m_ExportOptions
            End Get
        End Property

        ''' <summary>Writes the report as plain text to the DiskFileName of ExportOptions.</summary>
        Public Sub Export()
            Dim Dest As DiskFileDestinationOptions = TryCast(m_ExportOptions.DestinationOptions, DiskFileDestinationOptions)
            If Dest Is Nothing OrElse String.IsNullOrEmpty(Dest.DiskFileName) Then Throw New InvalidOperationException("No export destination file is set.")
            File.WriteAllText(Dest.DiskFileName, GetText())
        End Sub

        ''' <summary>Prints the report: writes it as plain text, once per copy, to a new file in
        ''' ALLATO_PRINTDIR (the temp folder when unset).</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim Dir As String = Environment.GetEnvironmentVariable("ALLATO_PRINTDIR")
            If String.IsNullOrEmpty(Dir) Then Dir = Path.GetTempPath()
            Directory.CreateDirectory(Dir)
            Dim BaseName As String = Path.GetFileNameWithoutExtension(If(Name, "report"))
            Dim FileName As String = Path.Combine(Dir, BaseName & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".txt")
            Dim Text As New StringBuilder
            For Copy As Integer = 1 To Math.Max(nCopies, 1)
                Text.Append(GetText())
            Next
            File.WriteAllText(FileName, Text.ToString())
        End Sub

        ''' <summary>The tables of the data source: a DataSet's tables, a DataTable or a DataView.</summary>
        Friend Function GetTables() As List(Of DataTable)
            Dim Tables As New List(Of DataTable)
            If TypeOf m_DataSource Is DataSet Then
                For Each Table As DataTable In CType(m_DataSource, DataSet).Tables
                    Tables.Add(Table)
                Next
            ElseIf TypeOf m_DataSource Is DataTable Then
                Tables.Add(CType(m_DataSource, DataTable))
            ElseIf TypeOf m_DataSource Is DataView Then
                Tables.Add(CType(m_DataSource, DataView).ToTable())
            End If
            For Each Subreport As ReportDocument In Subreports
                Tables.AddRange(Subreport.GetTables())
            Next
            Return Tables
        End Function

        ''' <summary>The parameters and their current values, one "Name = value, value" line each.</summary>
        Friend Function GetParameterText() As String
            Dim Text As New StringBuilder
            For Each Field As ParameterFieldDefinition In m_DataDefinition.ParameterFields
                Dim Values As New List(Of String)
                For Each Value As ParameterDiscreteValue In Field.CurrentValues
                    Values.Add(Convert.ToString(Value.Value))
                Next
                Text.AppendLine(Field.Name & " = " & String.Join(", ", Values.ToArray()))
            Next
            Return Text.ToString()
        End Function

        ''' <summary>The whole report as plain text: name, margins, parameters and each table's rows.</summary>
        Friend Function GetText() As String
            Dim Text As New StringBuilder
            Dim Margins As PageMargins = m_PrintOptions.PageMargins
            Text.AppendLine("Report: " & Name)
            Text.AppendLine("Margins: top " & Margins.topMargin & ", bottom " & Margins.bottomMargin & ", left " & Margins.leftMargin & ", right " & Margins.rightMargin)
            Dim Parameters As String = GetParameterText()
            If Parameters.Length > 0 Then
                Text.AppendLine("Parameters:")
                Text.Append(Parameters)
            End If
            For Each Table As DataTable In GetTables()
                Text.AppendLine()
                Text.AppendLine("Table: " & Table.TableName & " (" & Table.Rows.Count & " rows)")
                Dim Cells As New List(Of String)
                For Each Column As DataColumn In Table.Columns
                    Cells.Add(Column.ColumnName)
                Next
                Text.AppendLine(String.Join(vbTab, Cells.ToArray()))
                For Each Row As DataRow In Table.Rows
                    If Row.RowState = DataRowState.Deleted Then Continue For
                    Cells.Clear()
                    For Each Item As Object In Row.ItemArray
                        Cells.Add(Convert.ToString(Item))
                    Next
                    Text.AppendLine(String.Join(vbTab, Cells.ToArray()))
                Next
            Next
            Return Text.ToString()
        End Function
    End Class

    ''' <summary>Base of the typed report classes; ResourceName names the report they stand for.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private m_ResourceName As String

        Public Overridable Property ResourceName() As String
            Get
                Return m_ResourceName
            End Get
            Set(ByVal value As String)
                m_ResourceName = value
            End Set
        End Property

        Public Overrides ReadOnly Property Name() As String
            Get
                If MyBase.Name Is Nothing Then Return ResourceName
                Return MyBase.Name
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Private m_PageMargins As PageMargins

        Public ReadOnly Property PageMargins() As PageMargins
            Get
                Return m_PageMargins
            End Get
        End Property

        Public Sub ApplyPageMargins(ByVal margins As PageMargins)
            m_PageMargins = margins
        End Sub
    End Class

    Public Class DataDefinition
        Private ReadOnly m_ParameterFields As New ParameterFieldDefinitions

        Public ReadOnly Property ParameterFields() As ParameterFieldDefinitions
            Get
                Return m_ParameterFields
            End Get
        End Property
    End Class

    ''' <summary>A report's parameters. With no layout to list them, a parameter asked for by name
    ''' is added then.</summary>
    Public Class ParameterFieldDefinitions
        Implements IEnumerable

        Private ReadOnly m_Fields As New List(Of ParameterFieldDefinition)

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return m_Fields(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal fieldName As String) As ParameterFieldDefinition
            Get
                For Each Field As ParameterFieldDefinition In m_Fields
                    If String.Equals(Field.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return Field
                Next
                Dim NewField As New ParameterFieldDefinition(fieldName)
                m_Fields.Add(NewField)
                Return NewField
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Fields.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Fields.GetEnumerator()
        End Function
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private ReadOnly m_Name As String
        Private ReadOnly m_Values As New ParameterValues

        Friend Sub New(ByVal name As String)
            m_Name = name
        End Sub

        Public ReadOnly Property Name() As String Implements IParameterField.Name
            Get
                Return m_Name
            End Get
        End Property

        ''' <summary>A copy of the applied values; changes to it count once ApplyCurrentValues takes it.</summary>
        Public ReadOnly Property CurrentValues() As ParameterValues Implements IParameterField.CurrentValues
            Get
                Dim Copy As New ParameterValues
                For Each Value As ParameterDiscreteValue In m_Values
                    Copy.Add(Value)
                Next
                Return Copy
            End Get
        End Property

        Public Sub ApplyCurrentValues(ByVal currentValues As ParameterValues)
            m_Values.Clear()
            For Each Value As ParameterDiscreteValue In currentValues
                m_Values.Add(Value)
            Next
        End Sub
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_Sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return m_Sections
            End Get
        End Property
    End Class

    ''' <summary>A report's sections. With no layout to list them, a section asked for by its index
    ''' is added then (with the ones before it).</summary>
    Public Class Sections
        Implements IEnumerable

        Private ReadOnly m_Sections As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While m_Sections.Count <= index
                    m_Sections.Add(New Section)
                End While
                Return m_Sections(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Sections.GetEnumerator()
        End Function
    End Class

    Public Class Section
        Private ReadOnly m_ReportObjects As New ReportObjects

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return m_ReportObjects
            End Get
        End Property
    End Class

    Public Class ReportObjects
        Implements IEnumerable

        Private ReadOnly m_Objects As New List(Of ReportObject)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Objects.GetEnumerator()
        End Function
    End Class

    Public MustInherit Class ReportObject
        Public MustOverride ReadOnly Property Kind() As ReportObjectKind
    End Class

    Public Class SubreportObject
        Inherits ReportObject

        Private ReadOnly m_Owner As ReportDocument
        Private ReadOnly m_SubreportName As String

        Friend Sub New(ByVal owner As ReportDocument, ByVal subreportName As String)
            m_Owner = owner
            m_SubreportName = subreportName
        End Sub

        Public Overrides ReadOnly Property Kind() As ReportObjectKind
            Get
                Return ReportObjectKind.SubreportObject
            End Get
        End Property

        Public ReadOnly Property SubreportName() As String
            Get
                Return m_SubreportName
            End Get
        End Property

        ''' <summary>The subreport of that name; its data shows with the main report's.</summary>
        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            For Each Subreport As ReportDocument In m_Owner.Subreports
                If Subreport.Name = subreportName Then Return Subreport
            Next
            Dim NewSubreport As New ReportDocument
            NewSubreport.SetName(subreportName)
            m_Owner.Subreports.Add(NewSubreport)
            Return NewSubreport
        End Function
    End Class

End Namespace
