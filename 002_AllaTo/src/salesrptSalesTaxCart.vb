' Strongly typed Crystal Reports document for the embedded salesrptSalesTaxCart.rpt layout, built
' by CachedsalesrptSalesTaxCart.CreateReport. ReportClass loads the layout through ResourceName.
' The six SectionN properties return entries of ReportDefinition.Sections by fixed index, so they
' depend on the layout keeping its section order.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Public Class salesrptSalesTaxCart
    Inherits ReportClass

    ''' <summary>
    ''' The empty setter keeps the resource name at salesrptSalesTaxCart.rpt.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "salesrptSalesTaxCart.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Position mapping: Section3 is index 0, Section1 is 1, Section6 is 2, Section5 is 3, Section4
    ''' is 4 and Section2 is 5. The two attributes appear in different orders on different
    ''' properties, but either order hides the property from the designer and from serialization.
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
    ''' Section6 is at index 2, and the name numbers then count down: Section5 is 3 and Section4 is
    ''' 4.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 5 is the highest one read, so the layout needs at least six sections.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
End Class
