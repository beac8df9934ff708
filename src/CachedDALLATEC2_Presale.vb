Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedDALLATEC2_Presale
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Each call constructs a new DALLATEC2_Presale, so reuse is left to the caller's cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As New RPOS.DALLATEC2_Presale

        ' Hands this component's Site to the report so both use the same container and services.
        rptDoc.Site = Me.Site

        CreateReport = rptDoc
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Fixed at True, because the empty setter drops any assigned value.
            IsCacheable = True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    <Browsable(False)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Always False, so this report does not take database logon details from other
            ' reports.
            ShareDBLogonInfo = False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The setter is empty, so only DEFAULT_TIMEOUT changes this value, and it changes it
            ' for all reports that read it.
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
