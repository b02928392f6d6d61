' Supplies the Crystal Reports caching machinery with AD report documents: the engine calls
' CreateReport whenever it needs a new instance and reads the other members to decide how to cache
' it. Every property returns a fixed value and discards assignments, so caching behaviour can only
' change by overriding these members.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing.Design


<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedAD
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new AD is built on each call, so callers never share one report object through this
        ' method.
        Dim rpt As AD = New AD
        ' Copying Site places the new report in the same designer container as this component.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing supplies no request-specific key.
        Return Nothing
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' False keeps this report's database logon separate from other cached reports.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Takes the library's default cache lifetime instead of a value of its own.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
End Class
