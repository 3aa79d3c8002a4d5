Option Strict Off
Option Explicit On

<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedInventory22
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    '''<summary>
    ''' Creates a new CachedInventory22 report object.
    '''</summary>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    ''' Gets or sets a value indicating the caching option.
    '''</summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    '''<summary>
    ''' Gets or sets a value indicating whether the opened report document shares DB logon information with other opened report documents
    '''</summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    '''<summary>
    ''' Gets or sets the maximum length of time, in minutes, to keep this report or page in the Report Page cache.
    '''</summary>
    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As Global.System.TimeSpan)

        End Set
    End Property

    '''<summary>
    ''' Creates a new report document based on its base cached report class.
    '''</summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As New Inventory22
        report.Site = Me.Site
        Return report
    End Function

    '''<summary>
    ''' Allows a customized cache key to be sent to the Cache Server.
    '''</summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

End Class
