' Stand-in for the Crystal Reports shared types (CrystalDecisions.Shared) that 002_MidaLin names:
' ExportOptions only as the type of the Cachedrpt_* classes' ToolboxBitmap attribute, and
' RequestContext only as a parameter type of ICachedReport.GetCustomizedCacheKey.

Namespace CrystalDecisions.Shared

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace
