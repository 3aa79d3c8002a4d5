' Wraps the embedded report Receivedetail.rpt as a strongly typed Crystal Reports document. The
' base ReportClass loads the layout named by ResourceName, and the read-only properties expose its
' sections and its first parameter field by position. CachedReceivedetail builds an instance of
' this class in CreateReport and hands it the component's Site, so the same definition serves both
' direct and cached use. The section properties hold no state of their own and read the live
' ReportDefinition on every call.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class Receivedetail
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' The getter always returns the fixed resource name and the setter discards any assigned
    ''' value, so setting this property cannot point the report at another .rpt.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Receivedetail.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the property from the property grid and the Hidden setting stops the
    ''' designer from serializing it, so sections are reached only from code. Names do not follow
    ''' position: Section3 is the first section at index 0, so reordering sections in the .rpt
    ''' changes what every property here returns.
    ''' </summary>
    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CostRes() As CrystalDecisions.[Shared].IParameterField
        Get
            ' Index 0 is the first parameter field of the data definition, and the name CostRes
            ' does not select it. Adding a parameter ahead of it in the .rpt would shift which
            ' field this property returns.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

End Class
