' Exposes the embedded report ReceivingAndInspection.rpt as a typed ReportClass, loaded by the
' base class through the name ResourceName returns, with five read-only properties giving sections
' 0 through 4. CachedReceivingAndInspection constructs this class in its CreateReport method.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class ReceivingAndInspection
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' The setter is empty, so any assigned name is dropped and the getter keeps returning
    ''' ReceivingAndInspection.rpt.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ReceivingAndInspection.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Unlike the sibling reports, the names here follow position: SectionN returns index N minus
    ''' 1, so Section1 is index 0 and Section5 is index 4.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
     Browsable(False)> _
     Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
        Browsable(False)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
        Browsable(False)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
        Browsable(False)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' This is the highest index mapped; a sixth section in the .rpt would have no typed
            ' property here.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
