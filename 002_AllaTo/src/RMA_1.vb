' Strongly typed Crystal Reports document for the embedded RMA_1.rpt layout, built by
' CachedRMA_1.CreateReport. ReportClass loads the layout named by ResourceName. The SectionN
' properties return sections by their position in ReportDefinition.Sections, so they depend on the
' layout keeping its section order.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Public Class RMA_1
    Inherits ReportClass

    ''' <summary>
    ''' The empty setter keeps this at RMA_1.rpt, so callers cannot point the class at a different
    ''' layout.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "RMA_1.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Names do not follow positions: Section3 is index 0, Section1 is 1, Section5 is 2, Section4
    ''' is 3 and Section2 is 4. The attributes hide these properties from the property grid and from
    ''' designer serialization.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 is the highest one read, so the layout must have at least five sections.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
