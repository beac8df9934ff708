''' <summary>
''' Adapts the SelraNor_salereturn report to ICachedReport. Every property returns a fixed value and
''' every setter discards its input.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedSelraNor_salereturn
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    '// Gets or sets a value indicating whether the ReportDocument
    '// can be shared across users.

    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get

            Return True

        End Get

        Set(ByVal value As Boolean)

            '// Do nothing

        End Set

    End Property



    '// This property always returns False since CreateReport() 
    '// creates a new instance of the ReportDocument class.

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get

            Return False

        End Get

        Set(ByVal value As Boolean)

            '// Do nothing

        End Set

    End Property



    Public Overridable Property CacheTimeOut() As TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get

            ' A timeout assigned by a caller is dropped, so the library default always applies.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT

        End Get

        Set(ByVal value As TimeSpan)

            '// Do nothing

        End Set

    End Property



    '// Create a ReportDocument object, set its site and return it.


    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport

        ' A new document per call keeps one caller's logon and parameter changes out of another
        ' caller's copy.
        Dim report As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument = New SelraNor_salereturn()

        report.Site = Me.Site

        Return report

    End Function

    '// Returns a custom string that is used as the Cache key
    '// (default implementation returns Nothing)


    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.[Shared].RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' The request is never read, so the key does not vary by user or parameters.
        Dim key As String = Nothing

        Return key

    End Function

End Class
