Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


Partial Public Class rptRobFak105
End Class

<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptRobFak105
    Inherits Component
    Implements ICachedReport

    Public Overridable Property IsCacheable() As Boolean _
      Implements ICachedReport.IsCacheable
        Get
            ' Always True; the setter discards any assigned value, so caching cannot be switched
            ' off per instance.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean _
      Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Always False for the same reason, so database logon info is never shared through the
            ' cache.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan _
       Implements ICachedReport.CacheTimeOut
        Get
            ' The setter is empty, so the timeout always stays at the library default.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument _
          Implements ICachedReport.CreateReport

        Dim rpt As New rptRobFak105
        ' Passes this component's Site on, so the new report sits in the same container as the
        ' wrapper.
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String _
     Implements ICachedReport.GetCustomizedCacheKey
        ''
        '' The key used for caching is the name of the report.
        '' Add more information to the key if the report rendering depends
        '' on some other settings (for instance, you are reading default
        '' parameter from the user profile that can have different values
        '' for different users). If the default parameter is constant
        '' for the all users then no changes are required to GetCustomizedCacheKey
        ''
        Dim key As String = Nothing 'Nothing or empty string indicates default caching behavior.
        Return key
    End Function

End Class
