' Strongly typed Crystal Reports document for the embedded Salesdetail1.rpt layout, constructed by
' CachedSalesdetail1.CreateReport. ReportClass uses ResourceName to find and load the layout. The
' SectionN properties read ReportDefinition.Sections by index rather than by name, so they stay
' correct only while the layout keeps its current section order.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Public Class Salesdetail1
    Inherits ReportClass

    ''' <summary>
    ''' Fixed at Salesdetail1.rpt because the setter discards its value.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Salesdetail1.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Position mapping: Section3 is index 0, Section1 is 1, Section4 is 2, Section5 is 3, Section7
    ''' is 4, Section6 is 5 and Section2 is 6. The attributes hide these properties from the
    ''' property grid and from designer serialization.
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
    ''' <summary>
    ''' Section4 comes before Section5 here, which differs from the order used in Salesdetail, where
    ''' index 2 is Section9.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    ''' <summary>
    ''' Section7 is at index 4, before Section6 at index 5, so the numbers in the names are not in
    ''' index order.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Reading index 6 requires the layout to contain at least seven sections.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
End Class
