' Shared helpers for the CRM services layer: they build messages from business-layer errors,
' format amounts in a currency, look up info list items and their short views, and build Crystal
' Reports family sheets. Info list lookups go through ConvertInfoListTypeToId for the company and
' list codes, then query GGlobal.MyGData once per key and cache the result in module-level
' dictionaries, including misses. GetFamilyReport fills a FamilyDataSet through
' InitializeReportHeader, InitializeIconReport, FamilyMembersLabel and
' InitializeFamilyMembersDataSet, then binds it to the report and its FamilyMembers.rpt subreport.
' One dataset and report pair per report kind is held in module fields and is disposed and
' replaced when that kind is requested again.
Imports CrystalDecisions.CrystalReports.Engine
Imports Skidata.CRMServices
Imports Skidata.Services
Imports GBasic
Imports GData
Imports GGCLient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Drawing
Public Module HelperModule
#Region "Private declarations"
#Region "Constants"
    ''' <summary>
    ''' FindMessage uses this domain for every LocalizationEnum lookup, while FilterHeaderLabel
    ''' passes the same number 1 as a literal.
    ''' </summary>
    Private Const _cLocalizationDomain As Integer = 1 'for localization domain GCRMServices
    ''' <summary>
    ''' SetValueEmptyIfNone compares against this marker and turns matching values into an empty
    ''' string.
    ''' </summary>
    Public Const _cNoneId As String = "None"
#End Region ' Constants
#Region "Variables"
    'dictionaries to store foreund infoListItems in order to avoid researching infoListItems
    Private _infoListItems As New Dictionary(Of String, GInfoListItem)
    ''' <summary>
    ''' Keyed by InfoListType alone, and a value may be Nothing when a list has no items, so
    ''' ContainsKey, not the value, shows whether a list was already searched; this cache and the
    ''' item cache above are never cleared.
    ''' </summary>
    Private _shortViewItems As New Dictionary(Of InfoListType, ShortView())
    'for FamilyReports
    Private _familyDataSet As FamilyDataSet = Nothing
    ''' <summary>
    ''' Each report kind keeps its last dataset and report so the next GetFamilyReport call for that
    ''' kind can close and dispose them before building new ones.
    ''' </summary>
    Private _familyReport As FamilySheetReport = Nothing
    'for FamilyMembersReports with link to family
    Private _familyMembersForFamilyDataSet As FamilyDataSet = Nothing
    Private _familyMembersForFamilyReport As FamilySheetReport = Nothing
    'for FamilyMembersReports with no link to family for B2C
    Private _familyMembersForB2CDataSet As FamilyDataSet = Nothing
    Private _familyMembersForB2CReport As FamilySheetReport = Nothing
#End Region 'Variables
#Region "Enums"
    ''' <summary>
    ''' Values are implicit and start at 0 in declaration order, so each member's position is its
    ''' message number: Filter is 2, FilterValue 3, Members 4 and FamilyMembersReportTitle 21.
    ''' Inserting or reordering members changes which message is fetched.
    ''' </summary>
    Private Enum LocalizationEnum
        Domain
        Code
        Filter
        FilterValue
        Members
        NameColumn
        FirstNameColumn
        CodeColumn
        ExternalReferenceColumn
        FiliationBondColumn
        FamilyHead
        FamilyName
        FamilyType
        InternalRef
        ExternalRef
        Identification
        Mailing
        MailingAllowed
        MailingNotAllowed
        FamilyReference
        SheetReportTitle
        FamilyMembersReportTitle
    End Enum
#End Region 'Enums
#End Region 'Private declarations
#Region "Private methods"
#Region "Find Message of Localization Resource"

    ''' <summary>
    ''' The enum value is widened to its integer and used as the message number within
    ''' _cLocalizationDomain.
    ''' </summary>
    Private Function FindMessage(ByVal localizationNumber As LocalizationEnum) As String
        Return GGlobal.MyGMessage.FindMessage(_cLocalizationDomain, localizationNumber)
    End Function 'FindMessage
#End Region 'find Message of Localization Resource

#End Region 'Private methods

#Region "Internal methods"
    ''' <summary>
    ''' Generates a message corresponding to the returned error by the business layer
    ''' </summary>
    ''' <returns>a message</returns>
    Friend Function GetExceptionString() As String
        ' Reads the error the business layer last recorded and appends Info after a single space
        ' only when Info is not empty; for example, message "Not found" with Info "X" gives "Not
        ' found X".
        With GGlobal.MyGBasic.Error
            GetExceptionString = .message.Message
            If Not String.IsNullOrEmpty(.Info) Then
                GetExceptionString += " " + .Info
            End If
        End With
    End Function 'GetExceptionString

    Public Function FormatCurrency(amount As Double, currencyId As String) As String
        ' Nothing or an empty id falls back to the main currency; any other id is resolved through
        ' GDataProxy and that currency's formatting is used.
        If String.IsNullOrEmpty(currencyId) Then
            Return GGlobal.MyGData.MainCurrency.FormatCurr(amount)
        Else
            Return GDataProxy.GetCurrency(currencyId).FormatCurr(amount)
        End If
    End Function 'FormatCurrency
    '''<summary>
    ''' Converts the infoListType into the id of its info list
    '''</summary> 
    Private Function ConvertInfoListTypeToId(infoListType As InfoListType) As String
        ' None has no list behind it, so callers get Nothing and stop their lookup early.
        If infoListType = InfoListType.None Then
            Return Nothing
        End If

        Dim companyCode As GBString = Nothing
        Dim infoListCode As GBString = Nothing

        ' Most types read the company code and list code from the client configuration, but
        ' ClientType takes them from the system info list, wrapping its raw values in new GBString
        ' objects.
        Select Case infoListType
            Case InfoListType.BlockingReason
                companyCode = GGlobal.MyGClient.CConfig.ILCause_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.InfoListCause
            Case InfoListType.ClientType
                With GGlobal.MyGData.GetSystemInfoList(GDeclaration.EInfoListType.ClientType)
                    companyCode = New GBString(.CompanyCode)
                    infoListCode = New GBString(.Code)
                End With
            Case InfoListType.Country
                companyCode = GGlobal.MyGClient.CConfig.ILCountry_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.InfoListCountry
            Case InfoListType.GuaranteeDocumentType
                companyCode = GGlobal.MyGClient.CConfig.ILIdentity_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.InfoListIdentity
            Case InfoListType.FamilyType
                companyCode = GGlobal.MyGClient.CConfig.FamilyType_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.FamilyTypeList
            Case InfoListType.FiliationBond
                companyCode = GGlobal.MyGClient.CConfig.FamilyLink_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.FamilyLinkList
            Case InfoListType.Heading
                companyCode = GGlobal.MyGClient.CConfig.ILHeading_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.InfoListHeading
            Case InfoListType.Nationality
                companyCode = GGlobal.MyGClient.CConfig.ILNationality_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.InfoListNationality
            Case InfoListType.RejectionReason
                companyCode = GGlobal.MyGClient.CConfig.OStatus_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.OrderStatusList
            Case InfoListType.Source
                companyCode = GGlobal.MyGClient.CConfig.OSource_CompanyCode
                infoListCode = GGlobal.MyGClient.CConfig.OrderSourceList
        End Select

        ' Both parts are joined into one id, which the callers split again with
        ' GetCompanyCodeFromId and GetCodeFromId.
        Return GGBasic.FormatId(companyCode, infoListCode)
    End Function 'ConvertInfoListTypeToId
    ''' <summary>
    ''' Find the corresponding infoListItem for the given code
    ''' </summary>
    ''' <param name="infoListType">the infoListType</param>
    ''' <param name="infoListCode">the code of the infoListItem</param>
    ''' <returns>the infoListItem found for the given leading type and code</returns>
    ''' <remarks>
    ''' for each infoListType-infoListCode pair, the result (infoListItem or nothing) 
    ''' is stored in a dictionary to avoid searching infoListItems at each call
    ''' </remarks>
    Friend Function GetInfoListItemFromCode(infoListType As InfoListType, infoListCode As GBString) As GInfoListItem
        If infoListType = InfoListType.None Then
            Return Nothing
        End If
        If String.IsNullOrEmpty(infoListCode.Value) Then
            Return Nothing
        End If
        ' The list id comes from the type alone, and infoListCode is the item code searched within
        ' that list.
        Dim infoListItemId As String = ConvertInfoListTypeToId(infoListType)
        If String.IsNullOrEmpty(infoListItemId) Then
            Return Nothing
        End If
        ' The list's company code and list code are split back out of the formatted id for
        ' FindInfoListItem.
        Dim companyCode As GBString = GGBasic.GetCompanyCodeFromId(infoListItemId)
        Dim code As GBString = GGBasic.GetCodeFromId(infoListItemId)
        'the given infoListItem is not empty
        If Not GGlobal.MyGClient.InfoListItemIsEmpty(code) Then
            'search the infoListItem in the catalog list
            'if the search returns nothing, the research is stored also
            If Not _infoListItems.ContainsKey(String.Concat(infoListType.ToString(), infoListCode.Value)) Then
                ' The cache key is the type name followed by the item code, so FiliationBond with
                ' code "A1" is stored as "FiliationBondA1". A failed search stores Nothing, so
                ' later calls for the same pair return Nothing without searching again.
                Dim item As New GInfoListItem
                'the search for the catalog item
                If Not GGlobal.MyGData.FindInfoListItem(companyCode, code, infoListCode, item) Then
                    item = Nothing
                End If
                _infoListItems(String.Concat(infoListType.ToString(), infoListCode.Value)) = item
            End If
            ' Every caller gets the same cached GInfoListItem instance for a given key.
            Return _infoListItems(String.Concat(infoListType.ToString(), infoListCode.Value))
        End If
        Return Nothing
    End Function 'GetInfoListItemFromCode 
    ''' <summary>
    ''' Find the corresponding infoListItem for the given id
    ''' </summary>
    ''' <param name="infoListType">the infoListType</param>
    ''' <param name="infoListItemId">the id (VARCHAR) of the infoListItem</param>
    ''' <returns>the infoListItem found for the given leading type and Id</returns>
    ''' <remarks>
    ''' for each infoListType-infoListItemId pair, the result (infoListItem or nothing) 
    ''' is stored in a dictionary to avoid searching infoListItems at each call
    ''' </remarks>
    Friend Function GetInfoListItemFromId(infoListType As InfoListType, infoListItemId As String) As GInfoListItem
        ' Only the code part of the id is kept; the list and its company come from the
        ' configuration for infoListType, not from the id.
        Return GetInfoListItemFromCode(infoListType, GGBasic.GetCodeFromId(infoListItemId))
    End Function 'GetInfoListItemFromId 
    ''' <summary>
    ''' get an array of all the shortView Items corresponding to the given infoListType
    ''' </summary>
    ''' <param name="infoListType">the infoListType</param>
    ''' <returns>all the shortView items corresponding to the given infoListType</returns>
    ''' <remarks>
    ''' for each infoListType, the result (array of shortView items or nothing) 
    ''' is stored in a dictionary to avoid searching infoListItems at each call
    ''' </remarks>
    Friend Function GetShortViewItems(infoListType As InfoListType) As ShortView()
        ' Uses the same list resolution as GetInfoListItemFromCode, but caches a whole sorted
        ' array per type.
        If infoListType = InfoListType.None Then
            Return Nothing
        End If
        Dim infoListItemId As String = ConvertInfoListTypeToId(infoListType)
        If String.IsNullOrEmpty(infoListItemId) Then
            Return Nothing
        End If
        Dim companyCode As GBString = GGBasic.GetCompanyCodeFromId(infoListItemId)
        Dim code As GBString = GGBasic.GetCodeFromId(infoListItemId)
        'the given infoListItem is not empty
        If Not GGlobal.MyGClient.InfoListItemIsEmpty(code) Then
            'search the infoListItem in the catalog list
            'if the search returns nothing, the research is stored also
            If Not _shortViewItems.ContainsKey(infoListType) Then
                ' The key is the label followed by the id, so items come out ordered by their
                ' display text, and the id suffix keeps keys distinct when two items share a
                ' label.
                Dim result As New SortedList(Of String, ShortView)
                Dim items As New List(Of GInfoListItem)
                If GGlobal.MyGData.FindInfoListItems(companyCode, code, items) Then
                    For Each item As GInfoListItem In items
                        ' Each ShortView carries the formatted company/code id, the raw code and
                        ' the label from GGlobal.MyGData.GetLabel.
                        Dim shortView As New ShortView(GGBasic.FormatId(item.CompanyCode, item.Code), item.Code.Value, GGlobal.MyGData.GetLabel(item))
                        result.Add(shortView.StringRepresentation & shortView.Id, shortView)
                    Next
                End If
                ' An empty or failed search stores Nothing rather than an empty array, so callers
                ' must test for Nothing, and the search is not repeated.
                If (result.Count > 0) Then
                    'fill the empty item correctly
                    Dim shortViews(result.Count - 1) As ShortView

                    ' The array is sized exactly to the count and filled in sorted order; the
                    ' cached array itself is returned, so changes a caller makes to it are seen by
                    ' later callers.
                    result.Values.CopyTo(shortViews, 0)
                    _shortViewItems(infoListType) = shortViews
                Else
                    _shortViewItems(infoListType) = Nothing
                End If
            End If
            Return _shortViewItems(infoListType)
        End If
        Return Nothing
    End Function 'GetShortViewItems 
    ''' <summary>
    ''' Nothing or "None" yields an empty string and any other value is copied unchanged; for
    ''' example, "None" gives "" and "ABC" gives "ABC".
    ''' </summary>
    Friend Sub SetValueEmptyIfNone(oldValue As String, ByRef objectToUpdate As String)
        If oldValue Is Nothing OrElse oldValue = _cNoneId Then
            objectToUpdate = String.Empty
        Else
            objectToUpdate = oldValue
        End If
    End Sub
    '''<summary>
    ''' put the value to Empty String if it is None
    '''</summary> 
    Friend Sub SetValueEmptyIfNone(oldValue As GBString, ByRef objectToUpdate As GBString)
        ' The Value members are passed ByRef, so the string overload's assignment reaches
        ' objectToUpdate.Value after the call.
        SetValueEmptyIfNone(oldValue.Value, objectToUpdate.Value)
    End Sub
    '''<summary>
    ''' put Label/Value in the filter header of the report
    '''</summary> 
    Friend Sub FilterHeaderLabel(report As ReportDocument)
        ' Messages 2 and 3 of domain 1 sit at the same positions as LocalizationEnum.Filter and
        ' FilterValue; the report must contain text objects named Filter and Value or the cast
        ' fails.
        CType(report.ReportDefinition.ReportObjects("Filter"), TextObject).Text = GGlobal.MyGMessage.FindMessage(1, 2)
        CType(report.ReportDefinition.ReportObjects("Value"), TextObject).Text = GGlobal.MyGMessage.FindMessage(1, 3)
    End Sub
    ''' <summary>
    ''' Draws the given bitmap onto a 48 by 48 PictureBox with a fixed grey background, captures
    ''' that client area into a new bitmap and returns it as PNG bytes. The caller keeps ownership
    ''' of imageReport, and GetFamilyReport disposes it with Using.
    ''' </summary>
    Friend Function InitializeIconReport(imageReport As Bitmap) As Byte()
        InitializeIconReport = Nothing
        Using iconControl As New PictureBox()
            iconControl.BackColor = System.Drawing.Color.FromArgb(188, 192, 195)
            iconControl.Size = New Size(48, 48)
            iconControl.Image = imageReport
            Using bitmap As New Bitmap(48, 48)
                iconControl.DrawToBitmap(bitmap, iconControl.ClientRectangle)
                Using ms As New MemoryStream()
                    bitmap.Save(ms, ImageFormat.Png)
                    InitializeIconReport = ms.ToArray()
                    ms.Close()
                End Using
            End Using
        End Using
    End Function 'InitializeIconReport
    ''' <summary>
    ''' companyIdForDataSet starts as the placeholder "DummyCompanyId" and is replaced by the
    ''' company code only when a login is given and its company is found. The logo is returned only
    ''' when it has bytes, so callers can test for Nothing to hide it. The season label is filled
    ''' only when there is a login, and the company name only when the company was found.
    ''' </summary>
    Friend Sub InitializeReportHeader(ByVal report As ReportDocument, ByRef companyIdForDataSet As String, ByRef companyLogoForReport() As Byte, ByVal login As LoginView)
        companyIdForDataSet = "DummyCompanyId"
        Dim companyForDataSet As GCompany = Nothing
        If login IsNot Nothing Then
            companyForDataSet = GDataProxy.GetCompany(login.CompanyId)
        End If

        companyLogoForReport = Nothing
        If companyForDataSet IsNot Nothing Then
            companyIdForDataSet = companyForDataSet.Code.Value
            If (companyForDataSet.Logo IsNot Nothing AndAlso companyForDataSet.Logo.Length > 0) Then
                companyLogoForReport = companyForDataSet.Logo
            End If
        End If

        If login IsNot Nothing Then
            CType(report.ReportDefinition.ReportObjects("SeasonName"), TextObject).Text = GGlobal.MyGBasic.ActiveSeasonLabel
        Else
            CType(report.ReportDefinition.ReportObjects("SeasonName"), TextObject).Text = String.Empty
        End If

        If companyForDataSet IsNot Nothing Then
            CType(report.ReportDefinition.ReportObjects("CompanyName"), TextObject).Text = companyForDataSet.Name.Value
        Else
            CType(report.ReportDefinition.ReportObjects("CompanyName"), TextObject).Text = String.Empty
        End If
    End Sub 'InitializeReportHeader
    ''' <summary>
    ''' Sets the column headers of the members subreport; each named text object must exist there or
    ''' the lookup fails.
    ''' </summary>
    Friend Sub FamilyMembersLabel(report As ReportDocument)
        CType(report.ReportDefinition.ReportObjects("Members"), TextObject).Text = FindMessage(LocalizationEnum.Members)
        CType(report.ReportDefinition.ReportObjects("Name"), TextObject).Text = FindMessage(LocalizationEnum.NameColumn)
        CType(report.ReportDefinition.ReportObjects("FirstName"), TextObject).Text = FindMessage(LocalizationEnum.FirstNameColumn)
        CType(report.ReportDefinition.ReportObjects("Code"), TextObject).Text = FindMessage(LocalizationEnum.CodeColumn)
        CType(report.ReportDefinition.ReportObjects("ExternalReference"), TextObject).Text = FindMessage(LocalizationEnum.ExternalReferenceColumn)
        CType(report.ReportDefinition.ReportObjects("FiliationBond"), TextObject).Text = FindMessage(LocalizationEnum.FiliationBondColumn)
    End Sub 'FamilyMembersLabel
    ''' <summary>
    ''' Adds one Member row per found client of the family to dataSet; if the family is not found,
    ''' no rows are added. The dataSet reference itself is not reassigned.
    ''' </summary>
    Friend Sub InitializeFamilyMembersDataSet(ByRef dataSet As FamilyDataSet, familyId As String)
        Dim family As New GFamily

        If GGlobal.MyGClient.FindFamily(GGBasic.GetCompanyCodeFromId(familyId), GGBasic.GetCodeFromId(familyId), family) Then
            Dim membersByClientId As New SortedList(Of String, GMember)
            Dim member As New GMember
            'retrieve members and order by the id of the client
            Dim found As Boolean = GGlobal.MyGClient.FindFirstMember(family.CompanyCode, family.Code, member)
            ' The first/next cursor fills a fresh GMember on each step, so every entry in the
            ' sorted list is a distinct object. Keys are formatted client ids, which orders rows
            ' by client, and Add throws if the same client id appears twice.
            Do While found
                membersByClientId.Add(GGBasic.FormatId(member.CompanyCode, member.Client_Code), member)
                member = New GMember
                found = GGlobal.MyGClient.FindNextMember(member)
            Loop
            ' The loop reuses the member variable from the cursor, and members whose client record
            ' cannot be found are skipped silently.
            For Each member In membersByClientId.Values
                Dim client As New GClient
                If GGlobal.MyGClient.FindClient(member.CompanyCode, member.Client_Code, client) Then
                    Dim filiationBond As String = String.Empty
                    Dim infoListItem As GInfoListItem = GetInfoListItemFromCode(InfoListType.FiliationBond, member.FamilyLink_ListCode)
                    If infoListItem IsNot Nothing Then
                        filiationBond = GBasic.GGBasic.GetLabelForReport(infoListItem)
                    End If
                    Dim familyHead As String = String.Empty
                    ' The family head gets the localized marker appended to the name column in
                    ' parentheses, for example "Name (head label)".
                    If member.FamilyChef.Value Then
                        familyHead = " (" & FindMessage(LocalizationEnum.FamilyHead) & ")"
                    End If
                    ' Column order is family id, name with marker, SurName value, client code,
                    ' external reference and filiation bond label, and it must match the Member
                    ' table of FamilyDataSet.
                    dataSet.Member.Rows.Add(familyId, client.Name.Value & familyHead, client.SurName.Value, client.Code.Value, client.CExternalRef.Value, filiationBond)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' None (0) means no list; every other value is mapped to its configuration in
    ''' ConvertInfoListTypeToId.
    ''' </summary>
    Friend Enum InfoListType
        None = 0
        BlockingReason = 1
        ClientType = 2
        Country = 3
        FamilyType = 4
        FiliationBond = 5
        GuaranteeDocumentType = 6
        Heading = 7
        Nationality = 8
        RejectionReason = 9
        Source = 10
    End Enum
    ''' <summary>
    ''' Selects the cached slot, the report title and the POnlyFamilyMembers parameter;
    ''' MembersForB2C and MembersForFamily build the same content and differ only in which cached
    ''' pair they replace.
    ''' </summary>
    Friend Enum FamilyReport
        Family = 0
        MembersForB2C = 1
        MembersForFamily = 2
    End Enum

    ''' <summary>
    ''' Create family report data and initialise it
    ''' </summary>
    ''' <param name="login">Login Object used for session handling</param>
    ''' <param name="familyShortView">the family to report</param>
    ''' <param name="reportType">Kind of report to create</param>
    Friend Function GetFamilyReport(login As LoginView, familyShortView As ShortView, reportType As FamilyReport) As ReportDocument

        ' A missing family or empty id returns Nothing before any cached report is touched.
        If familyShortView Is Nothing OrElse String.IsNullOrEmpty(familyShortView.Id) Then
            Return Nothing
        End If
        Dim dataSet As FamilyDataSet = Nothing
        Dim report As FamilySheetReport = Nothing

        ' Picks up the previous pair for this kind. It is closed and disposed below, so a report
        ' returned earlier for the same kind is no longer usable once that kind is requested
        ' again.
        Select Case reportType
            Case FamilyReport.Family
                dataSet = _familyDataSet
                report = _familyReport
            Case FamilyReport.MembersForFamily
                dataSet = _familyMembersForFamilyDataSet
                report = _familyMembersForFamilyReport
            Case FamilyReport.MembersForB2C
                dataSet = _familyMembersForB2CDataSet
                report = _familyMembersForB2CReport
        End Select

        If report IsNot Nothing Then
            report.Close()
            report.Dispose()
        End If
        If dataSet IsNot Nothing Then
            dataSet.Dispose()
        End If
        dataSet = New FamilyDataSet()
        report = New FamilySheetReport()
        ' These start values are overwritten through the ByRef arguments of
        ' InitializeReportHeader.
        Dim companyIdForDataSet As String = "DummyCompanyId"
        Dim companyLogoForReport() As Byte = Nothing
        InitializeReportHeader(report, companyIdForDataSet, companyLogoForReport, login)
        Dim iconReport() As Byte = Nothing
        ' The resource bitmap is disposed right after it has been turned into PNG bytes.
        Using imageReport As Bitmap = SkiData.Resources.ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Objects.Family")
            iconReport = InitializeIconReport(imageReport)
        End Using
        ' A single Company row holds the id, the logo (possibly Nothing) and the icon bytes, which
        ' the report header reads.
        dataSet.Company.Rows.Add(companyIdForDataSet, companyLogoForReport, iconReport)

        Select Case reportType
            Case FamilyReport.Family
                report.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.SheetReportTitle)
            Case FamilyReport.MembersForB2C, FamilyReport.MembersForFamily
                report.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.FamilyMembersReportTitle)
        End Select
        Dim family As New GFamily
        ' The Family row is added only when the family is found; otherwise the report still gets
        ' its labels and an attempt to load members, which also finds nothing.
        If GGlobal.MyGClient.FindFamily(GGBasic.GetCompanyCodeFromId(familyShortView.Id), GGBasic.GetCodeFromId(familyShortView.Id), family) Then
            Dim familyType As String = String.Empty
            Dim infoListItem As GInfoListItem = GetInfoListItemFromCode(InfoListType.FamilyType, family.FamilyType_ListCode)
            If infoListItem IsNot Nothing Then
                familyType = GBasic.GGBasic.GetLabelForReport(infoListItem)
            End If
            ' Defaults to the "mailing not allowed" text and switches only when the family's
            ' Mailing flag is true.
            Dim mailing As String = FindMessage(LocalizationEnum.MailingNotAllowed)
            If family.Mailing.Value Then
                mailing = FindMessage(LocalizationEnum.MailingAllowed)
            End If
            dataSet.Family.Rows.Add(family.CompanyCode.Value, familyShortView.Id, GGBasic.GetLabelForReport(family), familyType, family.Code.Value, family.FExternalRef.Value, mailing)
        End If
        FamilyMembersLabel(report.Subreports("FamilyMembers.rpt"))
        InitializeFamilyMembersDataSet(dataSet, familyShortView.Id)
        CType(report.ReportDefinition.ReportObjects("Identification"), TextObject).Text = FindMessage(LocalizationEnum.Identification)
        CType(report.ReportDefinition.ReportObjects("Name"), TextObject).Text = FindMessage(LocalizationEnum.FamilyName)
        CType(report.ReportDefinition.ReportObjects("FamilyType"), TextObject).Text = FindMessage(LocalizationEnum.FamilyType)
        CType(report.ReportDefinition.ReportObjects("FamilyCode"), TextObject).Text = FindMessage(LocalizationEnum.InternalRef)
        CType(report.ReportDefinition.ReportObjects("ExternalReference"), TextObject).Text = FindMessage(LocalizationEnum.ExternalRef)
        CType(report.ReportDefinition.ReportObjects("Mailing"), TextObject).Text = FindMessage(LocalizationEnum.Mailing)
        CType(report.ReportDefinition.ReportObjects("Family"), TextObject).Text = FindMessage(LocalizationEnum.FamilyReference)

        ' The subreport and the main report share one dataset, so the Member rows added above feed
        ' the subreport.
        report.Subreports("FamilyMembers.rpt").SetDataSource(dataSet)
        report.SetDataSource(dataSet)
        ' The logo is hidden exactly when InitializeReportHeader found no non-empty logo.
        report.SetParameterValue("PSuppressCompanyLogo", companyLogoForReport Is Nothing)
        report.SetParameterValue("POnlyFamilyMembers", reportType = FamilyReport.MembersForB2C OrElse reportType = FamilyReport.MembersForFamily)

        ' The new pair replaces the old one in the slot for this kind, and the stored report is
        ' what is returned.
        Select Case reportType
            Case FamilyReport.Family
                _familyDataSet = dataSet
                _familyReport = report
                Return _familyReport
            Case FamilyReport.MembersForFamily
                _familyMembersForFamilyDataSet = dataSet
                _familyMembersForFamilyReport = report
                Return _familyMembersForFamilyReport
            Case FamilyReport.MembersForB2C
                _familyMembersForB2CDataSet = dataSet
                _familyMembersForB2CReport = report
                Return _familyMembersForB2CReport
        End Select

        ' Reached only for a reportType outside the enum; the newly built report is then neither
        ' stored nor returned.
        Return Nothing
    End Function

    ''' <summary>
    ''' Each of these getters casts the service manager singleton to ObjectPadServiceManager to call
    ''' GetFullView, then casts the result to the expected view type; DirectCast throws
    ''' InvalidCastException if the returned object is of another type.
    ''' </summary>
    Friend Function GetB2CCustomerView(login As LoginView, b2CCustomerId As String) As B2CCustomerView
        Return DirectCast(DirectCast(B2CCustomerServiceManager.MyInstance, ObjectPadServiceManager).GetFullView(login, b2CCustomerId), B2CCustomerView)
    End Function

    Friend Function GetFamilyView(login As LoginView, familyId As String) As FamilyView
        Return DirectCast(DirectCast(FamilyServiceManager.MyInstance, ObjectPadServiceManager).GetFullView(login, familyId), FamilyView)
    End Function

    Friend Function GetOrderView(login As LoginView, orderId As String) As OrderView
        Return DirectCast(DirectCast(OrderServiceManager.MyInstance, ObjectPadServiceManager).GetFullView(login, orderId), OrderView)
    End Function

    Friend Function GetOrderPaymentView(login As LoginView, orderPaymentId As String) As OrderPaymentView
        Return DirectCast(DirectCast(OrderServiceManager.MyInstance, ObjectPadServiceManager).GetFullView(login, orderPaymentId), OrderPaymentView)
    End Function
#End Region 'internal methods
End Module 'HelperModule
