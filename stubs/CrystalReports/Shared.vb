' Stand-in for the report engine's shared types (CrystalDecisions.Shared) and its report-cache
' interface (CrystalDecisions.ReportSource). It replaces the vendor's runtime, which no package
' registry here serves. Only the members the program calls are present.

Namespace Global.CrystalDecisions.[Shared]

    ''' <summary>Kind of database connection a report table uses.</summary>
    Public Enum ConnectionInfoType
        Unknown = 0
        SQL = 1
        CRQE = 2
    End Enum

    ''' <summary>Logon details for a report table's database.</summary>
    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
        Public Property IntegratedSecurity As Boolean
        Public Property AllowCustomConnection As Boolean
        Public Property Type As ConnectionInfoType = ConnectionInfoType.Unknown
    End Class

    ''' <summary>Logon details applied to one table of a report.</summary>
    Public Class TableLogOnInfo
        Public Property ConnectionInfo As ConnectionInfo = New ConnectionInfo()
        Public Property ReportName As String = ""
        Public Property TableName As String = ""
    End Class

    ''' <summary>Page margins in twips (1/1440 inch).</summary>
    Public Structure PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer

        Public Sub New(leftMargin As Integer, topMargin As Integer, rightMargin As Integer, bottomMargin As Integer)
            Me.leftMargin = leftMargin
            Me.topMargin = topMargin
            Me.rightMargin = rightMargin
            Me.bottomMargin = bottomMargin
        End Sub
    End Structure

    ''' <summary>Only named by the report wrappers' ToolboxBitmap attribute; export is not offered.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>Context handed to ICachedReport.GetCustomizedCacheKey.</summary>
    Public Class RequestContext
    End Class

End Namespace

Namespace Global.CrystalDecisions.ReportSource

    ''' <summary>A factory for a report document that a report cache may keep.</summary>
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.[Shared].RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Private Sub New()
        End Sub

        ''' <summary>How long a cached report may be kept. Nothing in this stand-in caches.</summary>
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace
