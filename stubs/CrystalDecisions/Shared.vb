' Stand-in for Crystal Reports, which can't be had here: it keeps what the program sets and shows the rows; it renders no report layout.
' Only the members the program calls.

Namespace CrystalDecisions.Shared

    ''' <summary>
    ''' Named only as the type whose assembly holds the toolbox bitmap of the report sources.
    ''' </summary>
    Public Class ExportOptions
    End Class

    ''' <summary>
    ''' Passed to ICachedReport.GetCustomizedCacheKey.
    ''' </summary>
    Public Class RequestContext
    End Class

End Namespace
