' Supplies ReportLayout reports to the Crystal Reports caching engine through ICachedReport. The
' engine calls CreateReport whenever it needs a new report object. The fixed property values tell
' it that the report may always be cached, for the default timeout, and without sharing database
' logon information. Every setter ignores the value it is given.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public NotInheritable Class CrystalReportSource
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'can't set cacheability at runtime
        End Set
    End Property


    Public Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'can't change at runtime
        End Set
    End Property


    Public Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)
            'use CachedReportConstants.DEFAULT_TIMEOUT
        End Set
    End Property


    Public Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New ReportLayout
        ' The new report takes this component's Site, so it sits in the same container as the
        ' component that created it.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        ' Nothing is returned for every request, and no key is built from the RequestContext.
        Return key
    End Function
End Class
