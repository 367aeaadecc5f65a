' Binds a Crystal Reports layout embedded as FamilyGridReport.rpt to a strongly typed ReportClass.
' It also pairs that class with a Component that a CachedReportSource can use to build and cache
' instances. FamilyGridReport exposes the layout's nine sections and its first parameter field by
' position, so the property order mirrors the .rpt file rather than anything computed here.
' CachedFamilyGridReport answers every cache setting with a fixed value and creates a fresh
' FamilyGridReport on each CreateReport call.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel
Imports System.Drawing


''' <summary>
''' Strongly typed wrapper whose members read straight from ReportDefinition and DataDefinition. It
''' holds no state of its own beyond what ReportClass loads from the resource.
''' </summary>
Public Class FamilyGridReport
	Inherits ReportClass

	''' <summary>
	''' The base class loads the layout from the embedded resource with this name. The setter
	''' ignores assignments, so renaming the .rpt file also requires changing this string.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "FamilyGridReport.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Each section accessor indexes Sections by position, from 0 through 8. Inserting, deleting or
	''' reordering sections in the .rpt shifts which section each property returns.
	''' </summary>
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property ReportHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(7)
		End Get
	End Property
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(8)
		End Get
	End Property

	''' <summary>
	''' Parameter fields are also taken by position, so this relies on PSuppressCompanyLogo being
	''' the first parameter declared in the report.
	''' </summary>
	<Browsable(False)>
	<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_PSuppressCompanyLogo() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property
End Class


<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedFamilyGridReport
	Inherits Component
	Implements CrystalDecisions.ReportSource.ICachedReport

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Always returns True, so the report source may cache instances; assigned values are dropped.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set
			' Do nothing
		End Set
	End Property

	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' The timeout comes from the library's default constant rather than a value configured here,
	''' and assignments are ignored.
	''' </summary>
	Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Builds a new report on every call instead of reusing one. It copies this component's Site so
	''' the report is sited wherever this component is.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim report As FamilyGridReport = New FamilyGridReport()
		report.Site = Site
		Return report
	End Function

	''' <summary>
	''' The request argument is never read, so every request yields the same Nothing result.
	''' </summary>
	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		 Dim key As String
		 key = Nothing
		 ' The default cache key is generated internally by CachedReportSource,
		 ' to change the default cache key, write the code here to return a
		 ' string which will be used as the cache key.
		 ' To use the default cache key, return null.
        Return (key)
    End Function

End Class
