Option Strict Off
Option Explicit On


''' <summary>
''' Represents an in-memory cached version of Receivedetail1.rpt.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedReceivedetail1
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Gets or sets a value indicating whether the report is cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' The setter discards its value, so this wrapper always reports the report as
            ' cacheable.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets a value indicating whether the report should be shared the logon information with the base report. 
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Always True, and assignments are ignored, so a report made here uses the same
            ' database logon as the base report.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the report's cache time out duration.
    ''' If the CacheTimeOut value is set to the constant, CachedReportConstants.NO_CACHE_TIME_OUT, the cached report will not expire.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Any assigned timeout is dropped, and the library default is used.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Creates the report and sets the initial properties on the report.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument
        report = New Receivedetail1
        ' Passing on this wrapper's Site puts the new report in the same container as the
        ' component.
        report.Site = Site

        Return report
    End Function

    ''' <summary>
    ''' Gets a unique key that is used to access the cached report.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        key = Nothing

        ' The request is never read, and Nothing is returned for every request.
        Return key
    End Function
End Class
