' Strongly typed Crystal Reports document for the embedded salesrptSalesTax.rpt layout, built by
' Cachedsalesrptsalestax.CreateReport. ReportClass loads the layout from the name returned by
' ResourceName. Each SectionN property reads ReportDefinition.Sections at a fixed position, so
' changing the section order in the layout changes which section each property returns.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Public Class salesrptsalestax
    Inherits ReportClass

    ''' <summary>
    ''' The resource name uses mixed case (salesrptSalesTax.rpt), unlike the class name, and the
    ''' empty setter keeps it fixed.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "salesrptSalesTax.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Position mapping: Section3 is index 0, Section1 is 1, Section6 is 2, Section5 is 3, Section4
    ''' is 4 and Section2 is 5. The attribute order varies between properties, but each property is
    ''' still hidden from the designer and from serialization.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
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
    ''' Section6 is at index 2, before Section5 and Section4, so the names cannot be used to work
    ''' out positions.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 5 is the highest one read, so the layout must contain at least six sections.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
End Class
