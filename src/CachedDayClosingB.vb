Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

''' <summary>
''' Cache wrapper for DayClosingB. The viewer calls CreateReport each time it needs a new copy of
''' the report.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedDayClosingB
   Inherits Component
   Implements ICachedReport

   Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
      Dim report As DayClosingB = New DayClosingB
      ' Passes on this component's site, which is Nothing when the component is not sited.
      report.Site = Site
      Return report
   End Function

   Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
      Get
         Return true
      End Get
      Set(ByVal value As Boolean)
         ' do nothing here, just so CR will not complain about read-only property
      End Set
   End Property

   Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
      Get
         ' False keeps each cached copy on its own database logon.
         Return false
      End Get
      Set(ByVal value As Boolean)
         ' do nothing here, just so CR will not complain about read-only property
      End Set
   End Property

   Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
      Get
         Return CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(ByVal value As TimeSpan)
         ' do nothing here, just so CR will not complain about read-only property
      End Set
   End Property

   Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
      ' Nothing tells the cache to build its default key.
      Dim key As String = Nothing
      Return key
   End Function
End Class
