Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedDALLATEC2_OPrint
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' A new report object is built on every call, so any reuse is left to the caller's cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As New RPOS.DALLATEC2_OPrint

        ' Passes on this component's Site so the report shares its container and services.
        rptDoc.Site = Me.Site

        CreateReport = rptDoc
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True, because the empty setter discards any value assigned to it.
            IsCacheable = True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid, since the empty setter ignores whatever is entered there.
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
            ' Changing DEFAULT_TIMEOUT changes every cached report that reads it, because this
            ' setter ignores input.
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
