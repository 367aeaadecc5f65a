Imports GBasic
Imports GGCLient
Imports Skidata.CRMServices
Imports Skidata.Services

''' <summary>
''' Singleton family provider registered with FamilyServiceManager after login. A family id is
''' GGBasic.FormatId of the family's company code and code, and its text is the family's label.
''' </summary>
Public Class GFamilyService
    Inherits Skidata.CRMServices.FamilyService

#Region " my instance management "

    ''' <summary>
    ''' The one shared instance. It stays Nothing until MyInstance is first read, which creates it.
    ''' </summary>
    Private Shared _myInstance As GFamilyService = Nothing

    ''' <summary>
    ''' Private, so MyInstance is the only way to get an instance.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    Public Shared ReadOnly Property MyInstance() As GFamilyService
        Get
            If _myInstance Is Nothing Then
                _myInstance = New GFamilyService()
            End If
            Return _myInstance
        End Get
    End Property

#End Region
#Region " views "

    ''' <summary>
    ''' Nothing when the family is not found.
    ''' </summary>
    Public Overrides Function GetShortView(ByVal login As LoginView, ByVal id As String) As ShortView
        Dim family As New GFamily
        ' The id is split back into its company code and code. FindFamily fills family on a match;
        ' when it returns False, the caller gets Nothing.
        If Not GGlobal.MyGClient.FindFamily(GGBasic.GetCompanyCodeFromId(id), GGBasic.GetCodeFromId(id), family) Then
            Return Nothing
        End If
        ' The id is rebuilt from the found record with FormatId instead of being passed through.
        ' The second argument is the family code, and the text comes from GetLabelForReport.
        Return New ShortView(GGBasic.FormatId(family.CompanyCode, family.Code), family.Code.Value, GGBasic.GetLabelForReport(family))
    End Function

    Public Overrides Function GetFullView(ByVal login As LoginView, ByVal id As String) As BaseView
        ' Reuses GetShortView, so this does the same lookup, and an unknown id gives Nothing here
        ' too.
        Dim familyShortView As ShortView = GetShortView(login, id)
        If familyShortView Is Nothing Then
            Return Nothing
        End If
        Return New FamilyView With {.Id = familyShortView.Id, .StringRepresentation = familyShortView.StringRepresentation}
    End Function

#End Region
#Region " reports "

    Public Overrides Function GetReportSheet(ByVal login As LoginView, ByVal id As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The short view is passed on unchecked, so an unknown id reaches GetFamilyReport as
        ' Nothing.
        Return HelperModule.GetFamilyReport(login, GetShortView(login, id), HelperModule.FamilyReport.Family)
    End Function

    Public Overrides Function GetFamilyMembersReport(ByVal login As LoginView, ByVal family As FamilyView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The Nothing check comes before family.Id is read. The family is then looked up again by
        ' id, so the report gets the stored label rather than the passed view's own
        ' StringRepresentation.
        If family Is Nothing Then
            Return Nothing
        End If
        Return HelperModule.GetFamilyReport(login, GetShortView(login, family.Id), HelperModule.FamilyReport.MembersForFamily)
    End Function

#End Region

End Class
