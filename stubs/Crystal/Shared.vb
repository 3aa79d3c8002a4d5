' Stand-in for the Crystal Reports .NET runtime (CrystalDecisions.Shared), which can't be had here.
' Only the types and members that AllaTo calls: page margins, parameter values, export options and
' the kind of a report object. The values are kept as the program hands them in.
Namespace Global.CrystalDecisions.Shared

    ''' <summary>Page margins in twips, as PrintOptions hands them out and takes them back.</summary>
    Public Structure PageMargins
        Public topMargin As Integer
        Public bottomMargin As Integer
        Public leftMargin As Integer
        Public rightMargin As Integer

        Public Sub New(ByVal leftMargin As Integer, ByVal topMargin As Integer, ByVal rightMargin As Integer, ByVal bottomMargin As Integer)
            Me.leftMargin = leftMargin
            Me.topMargin = topMargin
            Me.rightMargin = rightMargin
            Me.bottomMargin = bottomMargin
        End Sub
    End Structure

    Public Class ParameterDiscreteValue
        Private m_Value As Object

        Public Property Value() As Object
            Get
                Return m_Value
            End Get
            Set(ByVal value As Object)
                m_Value = value
            End Set
        End Property
    End Class

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterDiscreteValue)
    End Class

    ''' <summary>A report parameter, as the typed report classes hand it out.</summary>
    Public Interface IParameterField
        ReadOnly Property Name() As String
        ReadOnly Property CurrentValues() As ParameterValues
    End Interface

    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

    Public Enum ExportDestinationType
        DiskFile = 1
    End Enum

    Public Class DiskFileDestinationOptions
        Private m_DiskFileName As String

        Public Property DiskFileName() As String
            Get
                Return m_DiskFileName
            End Get
            Set(ByVal value As String)
                m_DiskFileName = value
            End Set
        End Property
    End Class

    Public Class ExportOptions
        Private m_DestinationOptions As Object
        Private m_ExportDestinationType As ExportDestinationType = ExportDestinationType.DiskFile
        Private m_ExportFormatType As ExportFormatType = ExportFormatType.PortableDocFormat

        Public Property DestinationOptions() As Object
            Get
                Return m_DestinationOptions
            End Get
            Set(ByVal value As Object)
                m_DestinationOptions = value
            End Set
        End Property

        Public Property ExportDestinationType() As ExportDestinationType
            Get
                Return m_ExportDestinationType
            End Get
            Set(ByVal value As ExportDestinationType)
                m_ExportDestinationType = value
            End Set
        End Property

        Public Property ExportFormatType() As ExportFormatType
            Get
                Return m_ExportFormatType
            End Get
            Set(ByVal value As ExportFormatType)
                m_ExportFormatType = value
            End Set
        End Property
    End Class

    Public Enum ReportObjectKind
        SubreportObject = 5
    End Enum

    ''' <summary>The request a cached report is asked for; it carries nothing here.</summary>
    Public Class RequestContext
    End Class

End Namespace
