' Stand-in for the Crystal Reports .NET runtime (CrystalDecisions.ReportSource), which can't be had
' here: the interface that the generated Cached* report classes implement, and its default timeout.
Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As System.TimeSpan
        Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As System.TimeSpan = System.TimeSpan.FromMinutes(10)
    End Class

End Namespace
