' Exposes Salesdetail through ICachedReport so the Crystal Reports cache can build and hold it.
' Every CreateReport call returns a new Salesdetail instance. The constant property values tell
' the cache the report may be stored, must not share database logon details, and expires after the
' common default timeout.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedSalesdetail
    Inherits Component
    Implements ICachedReport

#Region "Constructor"

    Public Sub New()
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Setting this has no effect; the getter always answers True.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False; the setter drops whatever is assigned.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always CachedReportConstants.DEFAULT_TIMEOUT, regardless of assignments.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
#End Region

#Region "Methods"

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As Salesdetail

        rptDoc = New Salesdetail

        ' Carries this component's Site over to the report, or Nothing when the component has no
        ' site.
        rptDoc.Site = Me.Site

        Return rptDoc
    End Function

    ''' <summary>
    ''' The request is not read, and Nothing is always returned, so no custom cache key is provided.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
#End Region

End Class
