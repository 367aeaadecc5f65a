' Stand-in for the report renderer (CrystalDecisions.*): a report keeps its title, data source, parameter
' values, subreports, sections and text objects so they can be read back; nothing is rendered.

Namespace CrystalDecisions.CrystalReports.Engine

  Public Class ReportDocument
    Inherits System.ComponentModel.Component

    Private ReadOnly _subreports As New Dictionary(Of String, ReportDocument)

    Public ReadOnly Property SummaryInfo As New SummaryInfo
    Public ReadOnly Property ReportDefinition As New ReportDefinition
    Public ReadOnly Property DataDefinition As New DataDefinition

    ' Read-back: the last data set given to SetDataSource.
    Public ReadOnly Property DataSource As DataSet

    ' Read-back: every value given to SetParameterValue, by parameter name.
    Public ReadOnly Property ParameterValues As New Dictionary(Of String, Object)

    ' A subreport is created the first time its name is looked up.
    Public ReadOnly Property Subreports(name As String) As ReportDocument
      Get
        If Not _subreports.ContainsKey(name) Then _subreports(name) = New ReportDocument
        Return _subreports(name)
      End Get
    End Property

    Public Sub SetDataSource(dataSet As DataSet)
      _DataSource = dataSet
    End Sub

    Public Sub SetParameterValue(name As String, value As Object)
      ParameterValues(name) = value
    End Sub

    Public Sub Close()
    End Sub
  End Class

  Public Class ReportClass
    Inherits ReportDocument

    Public Overridable Property ResourceName As String
    Public Overridable Property NewGenerator As Boolean
    Public Overridable Property FullResourceName As String
  End Class

  Public Class SummaryInfo
    Public Property ReportTitle As String
  End Class

  Public Class ReportDefinition
    Private ReadOnly _sections As New Dictionary(Of Integer, Section)

    Public ReadOnly Property ReportObjects As New ReportObjects

    ' A section is created the first time its index is looked up.
    Public ReadOnly Property Sections(index As Integer) As Section
      Get
        If Not _sections.ContainsKey(index) Then _sections(index) = New Section
        Return _sections(index)
      End Get
    End Property
  End Class

  Public Class Section
    Public ReadOnly Property ReportObjects As New ReportObjects
  End Class

  Public Class ReportObjects
    Private ReadOnly _objects As New Dictionary(Of String, ReportObject)

    ' A report object is created, as a TextObject, the first time its name is looked up.
    Default Public ReadOnly Property Item(name As String) As ReportObject
      Get
        If Not _objects.ContainsKey(name) Then _objects(name) = New TextObject
        Return _objects(name)
      End Get
    End Property
  End Class

  Public Class ReportObject
  End Class

  Public Class TextObject
    Inherits ReportObject

    Public Property Text As String
  End Class

  Public Class DataDefinition
    Private ReadOnly _parameterFields As New Dictionary(Of Integer, ParameterFieldDefinition)

    Public ReadOnly Property ParameterFields(index As Integer) As ParameterFieldDefinition
      Get
        If Not _parameterFields.ContainsKey(index) Then _parameterFields(index) = New ParameterFieldDefinition
        Return _parameterFields(index)
      End Get
    End Property
  End Class

  Public Class ParameterFieldDefinition
    Implements CrystalDecisions.Shared.IParameterField
  End Class

End Namespace

Namespace CrystalDecisions.Shared

  Public Interface IParameterField
  End Interface

  Public Class ExportOptions
  End Class

  Public Class RequestContext
  End Class

End Namespace

Namespace CrystalDecisions.ReportSource

  Public Interface ICachedReport
    Property IsCacheable As Boolean
    Property ShareDBLogonInfo As Boolean
    Property CacheTimeOut As TimeSpan
    Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
  End Interface

  Public Class CachedReportConstants
    Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
  End Class

End Namespace
