' Exposes the PrintPlPicture report to the ICachedReport interface as a component. CreateReport
' builds the report document, and three overridable properties plus GetCustomizedCacheKey supply
' the caching settings. Those settings are held only in private fields, which start as cacheable,
' with CachedReportConstants.DEFAULT_TIMEOUT as the timeout and with database logon info not
' shared.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' The toolbox icon is the report.bmp resource found in the assembly that holds ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPrintPlPicture
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region " Added as part of cached report processing code generation"

    ''' <summary>
    ''' Each call constructs a new PrintPlPicture, so two calls never hand back the same document.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim reportDoc As PrintPlPicture
        reportDoc = New PrintPlPicture
        ' Copying Site puts the new document in this component's container; when this component is
        ' not sited, the document gets Nothing.
        reportDoc.Site = Site
        Return reportDoc
    End Function

    Private myIsCacheable As Boolean = True
    Private myCacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
    Private myShareDBLogonInfo As Boolean = False

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The request is never read, and every request gets Nothing; an override is where a key
        ' built from the request would go.
        Dim key As String = Nothing
        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return myIsCacheable
        End Get
        Set(ByVal Value As Boolean)
            myIsCacheable = Value
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return myShareDBLogonInfo
        End Get
        Set(ByVal Value As Boolean)
            myShareDBLogonInfo = Value
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return myCacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            myCacheTimeOut = Value
        End Set
    End Property
#End Region

End Class
