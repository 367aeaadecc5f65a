' Binds the embedded layout FamilySheetReport.rpt to a strongly typed ReportClass and supplies an
' ICachedReport component that builds instances of it for a cached report source.
' FamilySheetReport maps fifteen report sections and two parameter fields to properties purely by
' index, so the .rpt's section and parameter order defines what each property returns. Unlike
' FamilyGridReport, it also fixes the generator flag and a namespace-qualified resource name.
' CachedFamilySheetReport returns constants for every cache setting, ignoring assignments, and
' hands out a new FamilySheetReport per CreateReport call, copying its Site onto it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel
Imports System.Drawing


''' <summary>
''' Holds no fields. Every property either returns a constant or reads from the loaded
''' ReportDefinition or DataDefinition on each access.
''' </summary>
Public Class FamilySheetReport
	Inherits ReportClass

	''' <summary>
	''' Short resource name of the embedded layout. The setter discards values, so this string is
	''' the only place the name is set.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "FamilySheetReport.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Always returns True regardless of assignment, because the setter is empty.
	''' </summary>
	Public Overrides Property NewGenerator() As Boolean
		Get
			Return True
		End Get
		Set
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Namespace-qualified name of the embedded resource. It has to match the manifest resource
	''' name the build produces, or the layout cannot be located when the report loads.
	''' </summary>
	Public Overrides Property FullResourceName() As String
		Get
			Return "GCRMService.FamilySheetReport.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Section accessors are positional: Section1 is index 0 and ReportHeaderSection1 through
	''' ReportHeaderSection10 are indices 1 through 10. For example, ReportHeaderSection4 reads
	''' Sections(4). Adding or removing a section in the .rpt moves every later mapping.
	''' </summary>
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(7)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(8)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection9() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(9)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection10() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(10)
		End Get
	End Property
	''' <summary>
	''' Section2 continues the numbering at index 11, right after ReportHeaderSection10 at index 10.
	''' The trailing Section properties therefore sit nine above their names' numbers; for example,
	''' Section5 reads Sections(14).
	''' </summary>
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(11)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(12)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(13)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(14)
		End Get
	End Property

	''' <summary>
	''' Parameter fields are positional too: PSuppressCompanyLogo is read at 0 and
	''' POnlyFamilyMembers at 1. Swapping their order in the .rpt would swap what these two
	''' properties return.
	''' </summary>
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Parameter_PSuppressCompanyLogo() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property
	<Browsable(False)> _
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Parameter_POnlyFamilyMembers() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(1)
		End Get
	End Property
End Class


''' <summary>
''' Cache descriptor with the same fixed settings as CachedFamilyGridReport, but producing
''' FamilySheetReport instances.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedFamilySheetReport
	Inherits Component
	Implements CrystalDecisions.ReportSource.ICachedReport

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Caching is always enabled, and the setter discards any value assigned.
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
	''' The timeout comes from the library's default constant, and assignments have no effect.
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
	''' Every call constructs a separate FamilySheetReport, so instances are never shared by this
	''' method itself. The Site assignment places the new report in the same site as this component.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim report As FamilySheetReport = New FamilySheetReport()
		report.Site = Site
		Return report
	End Function

	''' <summary>
	''' The request argument is never read, so every request yields Nothing and the report source's
	''' own key applies.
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
