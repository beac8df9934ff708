' Wraps the DALLATEC2_salereturn report for the Crystal Reports cache, giving fixed cache settings
' and building a new report object whenever CreateReport is called.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedDALLATEC2_salereturn
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' The getter is fixed at True and the setter discards its value, so caching can't be switched
    ''' off here.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' The timeout always comes from the shared default constant; assigned values are dropped.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New DALLATEC2_salereturn
        ' Copying Site passes this component's container and design-time services on to the
        ' report.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing means no custom cache key is supplied for any request.
        Dim key As String = Nothing

        Return key
    End Function
End Class
