Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedOTTOMANS_salereturn
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Every call returns a new OTTOMANS_salereturn instance, so reuse is left to the caller's
        ' cache.
        Dim rptDoc As New RPOS.OTTOMANS_salereturn

        ' Copies this component's Site so the report reaches the same container and services.
        rptDoc.Site = Me.Site

        CreateReport = rptDoc
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True. The empty setter means assigning False here has no effect.
            IsCacheable = True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the property grid, because the value stays False whatever is set.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ShareDBLogonInfo = False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This timeout follows DEFAULT_TIMEOUT alone, so a change there reaches every report
            ' using it.
            CacheTimeOut = CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The GetCustomizedCacheKey method enable you to specify important data (e.g. user identity) as the 
        ' value returned by the method will be used as the key to cache (or retrieve the report from cache).
        ' The context of the incoming request is passed as an input to the function and can be used to 
        ' dynamically generate the key. By default, the base classes generate a string based on name of the
        ' report and the ParameterFields collection. 
        GetCustomizedCacheKey = Nothing
    End Function

End Class
