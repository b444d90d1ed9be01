' Gives Crystal's report caching a factory for rptReportStats. The cache reads the fixed policy
' properties, calls CreateReport when it needs a report instance, and asks GetCustomizedCacheKey
' for a key. Every getter returns a constant and every setter discards its value, so only a
' subclass overriding these members can change the policy.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Class to allow this report to be cached in the Crystal ReportCachingServer
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedrptReportStats
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region "Implements ICachedReport"

    ''' <summary>
    ''' Always True; assigning False leaves the report cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False whatever is assigned.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Read from CachedReportConstants.DEFAULT_TIMEOUT, so changing that shared constant changes
    ''' the timeout for every class that returns it.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new rptReportStats and passes on this component's Site, which is Nothing
    ''' when the component is not sited.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New rptReportStats
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' Ignores request and returns Nothing, so no customized key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class
