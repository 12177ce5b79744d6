Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public NotInheritable Class CachedReportSource
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' This property controls whether or not the report object is cached on the server.
    ''' The default is true.  You must implement ICachedReport on your .NET object for
    ''' this property to be effective.
    ''' </summary>
    <CLSCompliant(False)> _
    Public Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The setter discards its value, so caching stays on whatever a caller assigns.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets a value indicating if the report (.rpt) should be cached based on the 
    ''' logon info.  For instance, if you had Access security turned on for your report, 
    ''' you might want to cache multiple copies of the report based on different logon infos.
    ''' 
    ''' If this value is true then the report is reused from the cache only if the logon
    ''' info matches.  If this value is false then the report object is always reused.
    ''' </summary>
    <CLSCompliant(False)> _
    Public Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at False, and the setter discards assignments, so the cached report is not
            ' tied to logon info.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the duration the report object can stay in the cache before it should 
    ''' be destroyed.  You must implement ICachedReport on your .Net object for this value
    ''' to be used.
    ''' </summary>
    <CLSCompliant(False)> _
    Public Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Always the library default timeout; assignments are ignored.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Every call builds a fresh report and hands it this component's Site, so the report sits in
    ''' the same container as this source.
    ''' </summary>
    Public Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim oRpt As SectionedReport = New SectionedReport
        oRpt.Site = Site
        Return oRpt
    End Function

    ''' <summary>
    ''' Returns Nothing for every request, so no request-specific cache key is supplied.
    ''' </summary>
    Public Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

End Class
