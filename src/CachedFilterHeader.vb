' Supplies FilterHeader report objects to a Crystal Reports cache through ICachedReport. The cache
' reads the fixed settings below and calls CreateReport to get a new report. Each getter returns a
' constant and each setter ignores its argument, so a subclass must override a property to change
' its value.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.[Shared]
Imports System.ComponentModel

''' <summary>
''' The toolbox icon is loaded from the report.bmp resource that sits beside the ExportOptions type.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedFilterHeader
    Inherits Component
    Implements ICachedReport

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " ICachedReport Implementation "

    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return (True)
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False; the setter below drops any value that is assigned.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return (False)
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' The timeout comes from the library constant, whatever a caller assigns.
    ''' </summary>
    Public Overridable Property CacheTimeOut As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return (CachedReportConstants.DEFAULT_TIMEOUT)
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Creates a new FilterHeader on every call rather than reusing one, and copies this
    ''' component's Site onto it so the report belongs to the same container.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As FilterHeader
        report = New FilterHeader()
        report.Site = Site
        Return (report)
    End Function

    ''' <summary>
    ''' Always yields Nothing; the request argument is never examined.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
#End Region

End Class
