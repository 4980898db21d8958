Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' A cache wrapper that lets a report viewer reuse rp_Info report jobs through ICachedReport.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class Cachedrp_Info
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Always cacheable; the setter ignores assignments.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean _
     Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing as this report is always cacheable
        End Set
    End Property

    ''' <summary>
    ''' Database logon info is never shared between cached jobs.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean _
        Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing as this report does not share dblogon info
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan _
        Implements ICachedReport.CacheTimeOut
        Get
            ' Always the library's default timeout; assigning a value has no effect.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            'Do nothing as a default cache refresh timeOut is always used for this report
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument _
            Implements ICachedReport.CreateReport

        ' Each call builds a fresh report instance. It receives this component's Site so it joins
        ' the same designer container.
        Dim rpt As rp_Info = New rp_Info()
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey _
       (ByVal request As RequestContext) As String _
       Implements ICachedReport.GetCustomizedCacheKey
        'The key used for caching the report job is computed based 
        'on the report name as well as all the report parameters. 
        'If this reports has some unique data that would allow 
        'reusing of the cached report job, then override this method 
        'and return a string that uniquely identifies this report 
        'instance. 

        Dim key As String = Nothing

        ' Nothing means no custom key, so two requests share a cached job only when the default
        ' key matches.
        Return key

    End Function

End Class
