Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedOTTOMANS_TaxBill
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new OTTOMANS_TaxBill is created on each call, so reuse is left to the caller's cache.
        Dim rptDoc As New RPOS.OTTOMANS_TaxBill

        ' Shares this component's Site with the report so both see one container and its services.
        rptDoc.Site = Me.Site

        CreateReport = rptDoc
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True, since the empty setter throws away assigned values.
            IsCacheable = True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    <Browsable(False)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at False, so logon details are not shared with other reports. The setter
            ' ignores input.
            ShareDBLogonInfo = False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Only DEFAULT_TIMEOUT controls this value, and editing it affects all reports that
            ' read it.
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
