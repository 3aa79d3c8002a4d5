' Implements ICachedReport for Salesdetail1 so the Crystal Reports cache can create and keep it.
' CreateReport constructs a fresh Salesdetail1 on every call. The hard-coded properties allow
' caching, withhold database logon sharing and use the shared default timeout, and none of them
' can be changed by assignment.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedSalesdetail1
    Inherits Component
    Implements ICachedReport

#Region "Constructor"

    Public Sub New()
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Assignments are discarded, so this always reports True.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Constant False; the setter ignores its argument.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Returns CachedReportConstants.DEFAULT_TIMEOUT; setting it does nothing.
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
        Dim rptDoc As Salesdetail1

        rptDoc = New Salesdetail1

        ' The new report takes this component's Site, which is Nothing unless the component has
        ' been sited.
        rptDoc.Site = Me.Site

        Return rptDoc
    End Function

    ''' <summary>
    ''' Ignores the request and always returns Nothing, so no custom cache key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
#End Region

End Class
