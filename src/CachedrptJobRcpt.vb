' Gives the Crystal Reports caching framework a factory for rptJobRcpt reports and a fixed set of
' cache settings through ICachedReport. The framework calls CreateReport whenever it needs a
' report object. It reads the key, cacheability, logon-sharing and timeout members to decide how
' the cached copy is stored. No fields are kept, so every answer is the same on every call.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptJobRcpt
Inherits Component
Implements ICachedReport
    
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        
        ' A new instance is built on each call, so callers never share one report object.
        Dim report As New rptJobRcpt()
        ' Hands the report this component's site so both sit in the same container; when the
        ' component is unsited this copies Nothing.
        report.Site = Me.Site
        Return report
        
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default caching is to let the system handle it by
        ' using the name and parameters of the report as the key.
        Dim key As String = Nothing
        
        ' The request is never read, so every request gets Nothing here.
        Return key
        
    End Function
        
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The setter is empty, so assigning False leaves this returning True.
            Return true
        End Get
        Set
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        
        Get
            ' Stays False whatever is assigned, because the setter stores nothing.
            Return false
        End Get
        Set
        End Set
        
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        
        Get
            ' Assigned values are dropped; the library's default timeout is always returned.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
        
    End Property
    
End Class
