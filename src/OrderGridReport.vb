' Wraps a Crystal Reports report definition in typed accessors and provides a cacheable factory
' for it. OrderGridReport inherits ReportClass and exposes its nine sections and five parameter
' fields by fixed position. It also returns the fixed resource names the base class uses to find
' the report layout. CachedOrderGridReport implements ICachedReport, so a report source can ask it
' for new OrderGridReport instances that share its Site. Every property setter in both classes
' discards its value, so each getter always returns the same result.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

Public Class OrderGridReport
   Inherits ReportClass
 
    ''' <summary>
    ''' Each section accessor returns the section at a fixed index of ReportDefinition.Sections,
    ''' from Section1 at index 0 to Section5 at index 8. The mapping holds only while the section
    ''' order in the report layout matches, and a layout with fewer than nine sections makes the
    ''' later accessors fail when read. The attributes keep these members out of the property grid
    ''' and out of designer-generated code.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Section
      Get
        Return Me.ReportDefinition.Sections(0)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection1() As Section
      Get
        Return Me.ReportDefinition.Sections(1)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection2() As Section
      Get
        Return Me.ReportDefinition.Sections(2)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Section
      Get
        Return Me.ReportDefinition.Sections(3)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection1() As Section
      Get
        Return Me.ReportDefinition.Sections(4)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection2() As Section
      Get
        Return Me.ReportDefinition.Sections(5)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As Section
      Get
        Return Me.ReportDefinition.Sections(6)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Section
      Get
        Return Me.ReportDefinition.Sections(7)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Section
      Get
        Return Me.ReportDefinition.Sections(8)
      End Get
    End Property
    ''' <summary>
    ''' Parameter accessors follow the same positional rule over DataDefinition.ParameterFields,
    ''' indexes 0 to 4. The property name does not select the field, so reordering parameters in the
    ''' layout changes what each one returns.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PSuppressCompanyLogo() As CrystalDecisions.Shared.IParameterField
      Get
        Return Me.DataDefinition.ParameterFields(0)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PCurrencyWithBlank() As CrystalDecisions.Shared.IParameterField
      Get
        Return Me.DataDefinition.ParameterFields(1)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PFormat() As CrystalDecisions.Shared.IParameterField
      Get
        Return Me.DataDefinition.ParameterFields(2)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PCodeAlpha() As CrystalDecisions.Shared.IParameterField
      Get
        Return Me.DataDefinition.ParameterFields(3)
      End Get
    End Property
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PCurrencyPlace() As CrystalDecisions.Shared.IParameterField
      Get
        Return Me.DataDefinition.ParameterFields(4)
      End Get
    End Property
   
    ''' <summary>
    ''' The setter is empty, so assigning ResourceName has no effect and the base class always
    ''' receives this fixed value.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "OrderGridReport.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
 
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property
 
    ''' <summary>
    ''' The full name puts GCRMService in front of the short resource name, giving the qualified
    ''' name under which the report layout is located. Like the two properties above, it ignores
    ''' assignment.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GCRMService.OrderGridReport.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedOrderGridReport
   Inherits System.ComponentModel.Component
   Implements CrystalDecisions.ReportSource.ICachedReport

   Public Sub New()
      MyBase.New
   End Sub

   ''' <summary>
   ''' Always reports the report as cacheable, and assigning IsCacheable changes nothing.
   ''' </summary>
   Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
      Get
         Return True
      End Get
      Set(value As Boolean)
        'do nothing
      End Set
   End Property

   ''' <summary>
   ''' Always False, so the report does not share database logon information, and the setter is
   ''' ignored.
   ''' </summary>
   Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
      Get
         Return False
      End Get
      Set(value As Boolean)
         'do nothing
      End Set
   End Property

   ''' <summary>
   ''' The timeout is whatever CachedReportConstants.DEFAULT_TIMEOUT holds and cannot be changed
   ''' through the setter.
   ''' </summary>
   Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
      Get
         Return CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(value As TimeSpan)
        'do nothing
      End Set
   End Property

   ''' <summary>
   ''' Builds a new OrderGridReport on every call rather than returning a stored one, so reuse is
   ''' left to whoever caches through this interface.
   ''' </summary>
   Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rpt As OrderGridReport = New OrderGridReport
      ' Copying Site gives the new report the same container as this component. When this
      ' component is not sited, the report receives Nothing.
      rpt.Site = Me.Site
      Return rpt
   End Function

   ''' <summary>
   ''' Returns Nothing for every request, so this class never supplies a custom cache key.
   ''' </summary>
   Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
      Dim key As String = Nothing
      Return key
   End Function
End Class
