' Serves the RPOS.HAN_TaxBillA4b report to the Crystal Reports cache through ICachedReport. The
' cache reads the fixed policy properties, calls CreateReport for each new document, and calls
' GetCustomizedCacheKey to key that document.
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
 Public Class CachedHAN_TaxBillA4b
    Inherits Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    ''' <summary>
    ''' The setter discards its value, so the getter reports True no matter what is assigned.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns False and the empty setter ignores any attempt to change that.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As Global.RPOS.HAN_TaxBillA4b
        report = New Global.RPOS.HAN_TaxBillA4b
        ' Passing this component's Site places the new report in the same container. Site is
        ' Nothing when the component has not been sited.
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request is never read, so every call returns Nothing and no custom key is supplied.
        Dim key As String = Nothing
        Return key
    End Function
End Class
