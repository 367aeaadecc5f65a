' Builds a printable customer sheet as a Crystal Reports document for one B2C customer id.
' GetReportSheet loads the client record and turns its list codes, photo, family membership, miles
' and card history into rows of two typed datasets. It then sets localized captions and parameters
' on the report, binds the first dataset to the report and binds the second to its
' LinkedMilesCards subreport. The report and both datasets live in instance fields and are
' disposed at the start of the next call, so a returned document is only usable until
' GetReportSheet runs again on the same instance.
Imports GBasic
Imports GGCLient
Imports GData
Imports Skidata.Services
Imports Skidata.CRMServices
Imports SkiData.Resources
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Public Class GB2CCustomerService
    Inherits Skidata.CRMServices.B2CCustomerService

    ''' <summary>
    ''' Main dataset bound to the report, holding the company header, customer row, body row and
    ''' card history. It is kept in a field so it outlives the call while the returned report uses
    ''' it, and it is disposed and replaced on the next call.
    ''' </summary>
    Private _b2cCustomerSheetDataSet As B2CCustomerDataSet
    ''' <summary>
    ''' Second dataset, bound only to the LinkedMilesCards subreport. Only its CardHistory table is
    ''' filled, with one row per linked miles card.
    ''' </summary>
    Private _b2cCustomerSheetLMCardsDataSet As B2CCustomerDataSet
    ''' <summary>
    ''' The document handed back to the caller. It is closed and disposed at the start of the next
    ''' GetReportSheet call on this instance.
    ''' </summary>
    Private _b2cCustomerSheetReport As B2CCustomerSheetReport

    ''' <summary>
    ''' Returns Nothing when login is Nothing or id is null or empty, and then leaves the previous
    ''' report untouched. Otherwise it returns a new report even when no client matches id: the
    ''' tables then hold only the company row, while captions and parameters are still set.
    ''' </summary>
    Public Overrides Function GetReportSheet(ByVal login As Skidata.Services.LoginView, ByVal id As String) As ReportDocument
        Dim result As ReportDocument = Nothing
        If login IsNot Nothing AndAlso Not String.IsNullOrEmpty(id) Then

            ' Releasing the previous report and datasets first keeps one sheet alive per service
            ' instance. A caller still holding an earlier ReportDocument must not use it after
            ' this point.
            If _b2cCustomerSheetReport IsNot Nothing Then
                _b2cCustomerSheetReport.Close()
                _b2cCustomerSheetReport.Dispose()
            End If

            If _b2cCustomerSheetDataSet IsNot Nothing Then
                _b2cCustomerSheetDataSet.Dispose()
            End If

            If _b2cCustomerSheetLMCardsDataSet IsNot Nothing Then
                _b2cCustomerSheetLMCardsDataSet.Dispose()
            End If


            ' Fresh objects are needed on each call because rows are only ever added. Reused
            ' datasets would keep the rows of earlier customers.
            _b2cCustomerSheetDataSet = New B2CCustomerDataSet
            _b2cCustomerSheetLMCardsDataSet = New B2CCustomerDataSet
            _b2cCustomerSheetReport = New B2CCustomerSheetReport

            Dim companyId As String = "DummyCompanyId"
            Dim companyLogo As Byte() = Nothing
            ' Whatever companyLogo holds after this call decides PSuppressCompanyLogo at the end
            ' of the method.
            HelperModule.InitializeReportHeader(_b2cCustomerSheetReport, companyId, companyLogo, login)

            Dim iconImage As Byte() = Nothing
            Using tmpBitmap As Bitmap = ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Objects.B2CCustomer")
                iconImage = HelperModule.InitializeIconReport(tmpBitmap)
            End Using
            ' Rows.Add is positional: company id, logo bytes and icon bytes must follow the column
            ' order of the Company table.
            _b2cCustomerSheetDataSet.Company.Rows.Add(companyId, companyLogo, iconImage)
            _b2cCustomerSheetReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportSheetTitle)

            Dim isCustomerAssociatedToFamily As Boolean = False

            Dim gClient As New GGCLient.GClient

            Dim moreCardsThanListed As Boolean = False
            ' The id is split into company code and code by the GGBasic helpers. When FindClient
            ' fails, this whole block is skipped and the sheet shows captions with no customer,
            ' badge or miles rows.
            If GGlobal.MyGClient.FindClient(GBasic.GGBasic.GetCompanyCodeFromId(id), GBasic.GGBasic.GetCodeFromId(id), gClient) Then

                ' This row carries the company id, the full id and the client name, in that column
                ' order.
                _b2cCustomerSheetDataSet.B2CCustomer.Rows.Add(companyId, id, gClient.Name.Value)

                Dim photoImage As Byte() = Nothing
                Dim picture As Bitmap = Nothing
                ' The photo falls back to My.Resources.NoOwnerPicture when no file photo is
                ' returned, and it is encoded as BMP bytes for the image column. The Finally block
                ' disposes whichever bitmap was used, even when Save throws.
                Try
                    picture = GetGClientPhotoFromFile(gClient)
                    If picture Is Nothing Then
                        picture = My.Resources.NoOwnerPicture
                    End If
                    Using flux As New MemoryStream
                        picture.Save(flux, ImageFormat.Bmp)
                        photoImage = flux.ToArray()
                        flux.Close()
                    End Using
                Finally
                    If picture IsNot Nothing Then
                        picture.Dispose()
                    End If
                End Try

                Dim gInfoListItem As GData.GInfoListItem = Nothing

                Dim nationality As String = String.Empty
                ' Each list code is turned into its report label. When no list item is found, the
                ' field stays an empty string rather than Nothing, so the row never gets a null
                ' label.
                gInfoListItem = HelperModule.GetInfoListItemFromCode(HelperModule.InfoListType.Nationality, gClient.Nationality_ListCode)
                If gInfoListItem IsNot Nothing Then
                    nationality = GBasic.GGBasic.GetLabelForReport(gInfoListItem)
                End If

                Dim country As String = String.Empty
                gInfoListItem = HelperModule.GetInfoListItemFromCode(HelperModule.InfoListType.Country, gClient.Country_ListCode)
                If gInfoListItem IsNot Nothing Then
                    country = GBasic.GGBasic.GetLabelForReport(gInfoListItem)
                End If


                Dim heading As String = String.Empty
                gInfoListItem = HelperModule.GetInfoListItemFromCode(HelperModule.InfoListType.Heading, gClient.Heading_ListCode)
                If gInfoListItem IsNot Nothing Then
                    heading = GBasic.GGBasic.GetLabelForReport(gInfoListItem)
                End If

                Dim clientType As String = String.Empty
                gInfoListItem = HelperModule.GetInfoListItemFromCode(HelperModule.InfoListType.ClientType, gClient.ClientType)
                If gInfoListItem IsNot Nothing Then
                    clientType = GBasic.GGBasic.GetLabelForReport(gInfoListItem)
                End If

                Dim contractCustomer As String = String.Empty
                ' The contract customer label is left empty when GetContractCustomer returns
                ' Nothing for the client's contract company and code.
                Dim customerContract As GData.GContractCustomer = GData.GDataProxy.GetContractCustomer(gClient.ContractCustomer_CompanyCode, gClient.ContractCustomer_Code)
                If customerContract IsNot Nothing Then
                    contractCustomer = GBasic.GGBasic.GetLabelForReport(customerContract)
                End If

                Dim family As New GGCLient.GFamily
                Dim familyNameString As String = String.Empty
                Dim familyMemberStatus As String = String.Empty
                Dim familyCodeLinkString As String = String.Empty
                ' The family fields stay empty unless both the family and the member record are
                ' found. familyMemberStatus is filled only for the family head; other members get
                ' an empty status.
                If GGlobal.MyGClient.FindFamilyFromClient(gClient.CompanyCode, gClient.Code, family) Then
                    familyNameString = GBasic.GGBasic.GetLabelForReport(family)

                    Dim familyMember As New GGCLient.GMember
                    If GGlobal.MyGClient.FindMember(family.CompanyCode, family.Code, gClient.Code, familyMember) Then

                        If familyMember.FamilyChef.Value Then
                            familyMemberStatus = FindMessage(LocalizationEnum.FFamilyHead)
                        End If

                        gInfoListItem = HelperModule.GetInfoListItemFromCode(HelperModule.InfoListType.FiliationBond, familyMember.FamilyLink_ListCode)
                        If gInfoListItem IsNot Nothing Then
                            familyCodeLinkString = GBasic.GGBasic.GetLabelForReport(gInfoListItem)
                        End If

                    End If
                End If

                ' The flag is true when the client owns at least one miles card or has miles
                ' history. It gates milesAmount (0 when false), the linked miles card rows and the
                ' PSuppressMiles parameter.
                isCustomerAssociatedToFamily = gClient.ExistAtLeastOneMileCardOwner() OrElse gClient.ExistAtLeastOneMileHisto()
                Dim milesAmount As Integer = 0
                If isCustomerAssociatedToFamily Then
                    milesAmount = gClient.GetMilesAmount()
                End If

                ' The values are positional and must match the B2CCustomerBody column order of
                ' B2CCustomerDataSet exactly. Adding a column there means adding a value at the
                ' same position here.
                _b2cCustomerSheetDataSet.B2CCustomerBody.Rows.Add(
                                                id, gClient.Name.Value, gClient.SurName.Value,
                                                gClient.Address1.Value, gClient.Address2.Value, gClient.Address3.Value, gClient.Address4.Value, gClient.PostCode.Value, gClient.Town.Value,
                                                country, clientType, contractCustomer, gClient.Code.Value, gClient.CExternalRef.Value, gClient.BirthDate.Value,
                                                nationality, gClient.Sex.Value, gClient.Comment, gClient.TelephonNumber.Value, gClient.MobilNumber.Value, gClient.FaxNumber.Value,
                                                gClient.Mail.Value, gClient.Mailing.Value, heading, gClient.NPAI.Value, photoImage,
                                                familyNameString, familyMemberStatus, familyCodeLinkString, milesAmount,
                                                gClient.CommercialMailing.Value, gClient.ThirdPartMailing.Value
                                                )

                ' The key prefix is (Date.MaxValue - CreationDate) in ticks, so a newer record
                ' gives a smaller number and the list iterates newest first. For example, of two
                ' records created one day apart, the later one's prefix is 864,000,000,000 lower.
                ' String order matches numeric order only while every prefix has the same length,
                ' which is 19 digits for creation dates before about year 6800.
                Dim badgeList As New SortedList(Of String, GGCLient.GBadgeHisto)
                Dim gBadge As New GGCLient.GBadgeHisto
                If GGlobal.MyGClient.FindFirstBadgeHisto(gClient.CompanyCode, gClient.Code, gBadge) Then
                    Do
                        ' The cap applies in read order before sorting, so the list holds the
                        ' first 20 records returned, not necessarily the 20 newest. Any
                        ' further record only sets moreCardsThanListed.
                        If badgeList.Count < 20 Then
                            ' The suffix (Integer.MaxValue - Count) keeps keys unique when two
                            ' records share a CreationDate, because SortedList.Add throws on a
                            ' duplicate key. The first record read gets 2147483647 and the second
                            ' 2147483646, so among equal dates the later-read record sorts first.
                            ' The suffix stays 10 digits while Count is below 20.
                            badgeList.Add((Date.MaxValue - gBadge.CreationDate.Value).Ticks.ToString() & (Integer.MaxValue - badgeList.Count).ToString(), gBadge)
                        Else
                            moreCardsThanListed = True
                        End If

                        ' A new instance per read means the object already stored in badgeList is
                        ' never the one passed to FindNextBadgeHisto.
                        gBadge = New GGCLient.GBadgeHisto
                    Loop While GGlobal.MyGClient.FindNextBadgeHisto(gBadge)
                End If

                ' customerService caches the last fetched short view across iterations.
                ' GetShortView runs again only when the miles owner id differs from the previous
                ' card's, so consecutive cards of one owner cost a single lookup.
                Dim customerService As ShortView = Nothing
                For Each gBadgeHisto As GGCLient.GBadgeHisto In badgeList.Values

                    Dim numBadge As String = gBadgeHisto.NumBadge.Value
                    Dim updateDate As String = gBadgeHisto.CreationDate.DateTimeFormatString()
                    ' IIf evaluates both arguments, so the format call runs even for a null date
                    ' and only the chosen result is kept. Null dates end up as empty strings.
                    Dim deliveryDate As String = CStr(IIf(Not gBadgeHisto.DeliveryDate.DateIsNull, gBadgeHisto.DeliveryDate.DateFormatString(), String.Empty))
                    Dim endValidityDate As String = CStr(IIf(Not gBadgeHisto.EndValidityDate.DateIsNull, gBadgeHisto.EndValidityDate.DateFormatString(), String.Empty))
                    Dim causeDate As String = CStr(IIf(Not gBadgeHisto.CauseDate.DateIsNull, gBadgeHisto.CauseDate.DateTimeFormatString(), String.Empty))
                    gInfoListItem = HelperModule.GetInfoListItemFromCode(HelperModule.InfoListType.BlockingReason, gBadgeHisto.Cause_ListCode)
                    Dim causeListCode As String = String.Empty
                    If gInfoListItem IsNot Nothing Then
                        causeListCode = GBasic.GGBasic.GetLabelForReport(gInfoListItem)
                    End If
                    ' This is the card type label, or an empty string when CardType is Undefined
                    ' or the label lookup returns Nothing. It is only a default that the branches
                    ' below may replace.
                    Dim contractType As String = CStr(IIf(gBadgeHisto.CardType <> GData.EBadge.Undefined, GGlobal.MyGCard.GetCardTypeLabel(gBadgeHisto.CardType), String.Empty))
                    If contractType Is Nothing Then
                        contractType = String.Empty
                    End If

                    ' A card without a miles owner shows the management model label when one is
                    ' found for its company, card type and contract code; otherwise it keeps the
                    ' card type label. A card with a miles owner always shows that owner's short
                    ' view label instead.
                    If String.IsNullOrEmpty(gBadgeHisto.MilesOwner_CompanyCode.Value) OrElse String.IsNullOrEmpty(gBadgeHisto.MilesOwner_Code.Value) Then
                        Dim managementModel As GBCard.GCardManagementModel = Nothing
                        If GGlobal.MyGCard.FindManagementModel(gBadgeHisto.CompanyCode.Value, gBadgeHisto.CardType, gBadgeHisto.ContractCode.Value, managementModel) Then
                            contractType = GBasic.GGBasic.GetLabelForReport(managementModel)
                        End If

                    Else

                        Dim customerServiceId As String = GBasic.GGBasic.FormatId(gBadgeHisto.MilesOwner_CompanyCode, gBadgeHisto.MilesOwner_Code)
                        If customerService Is Nothing OrElse customerService.Id <> customerServiceId Then
                            customerService = B2CCustomerServiceManager.MyInstance.GetShortView(login, customerServiceId)
                        End If
                        contractType = GBasic.GGBasic.GetLabelForReport(customerService)
                    End If

                    Dim contractCode As String = gBadgeHisto.ContractCode.Value
                    Dim b2CCustomerId As String = id
                    ' The values are positional and follow the CardHistory column order, ending
                    ' with the Favourite flag.
                    _b2cCustomerSheetDataSet.CardHistory.Rows.Add(b2CCustomerId, numBadge, updateDate, deliveryDate, endValidityDate, causeDate,
                                                                  causeListCode, contractType, contractCode, gBadgeHisto.Favourite.Value)

                Next

                ' Linked miles cards go into the second dataset, so they appear in the subreport
                ' rather than in the main card history table. Each row carries only the badge
                ' number and the label of the client the card belongs to, built from the badge's
                ' CompanyCode and Client_Code. The date, cause and contract columns are empty
                ' strings and Favourite is False.
                If isCustomerAssociatedToFamily Then
                    Dim badgeListLMCards As List(Of GGCLient.GBadgeHisto) = Nothing
                    If gClient.FindAllLinkedMilesBadgeHisto(badgeListLMCards) Then
                        If badgeListLMCards IsNot Nothing AndAlso badgeListLMCards.Count > 0 Then
                            Dim linkedCustomerService As ShortView = Nothing
                            Dim b2CCustomerLabel As String = String.Empty
                            For Each gBadgeHisto As GGCLient.GBadgeHisto In badgeListLMCards

                                Dim numBadge As String = gBadgeHisto.NumBadge.Value
                                Dim customerServiceId As String = GBasic.GGBasic.FormatId(gBadgeHisto.CompanyCode, gBadgeHisto.Client_Code)
                                ' As in the main loop, the short view and its label are fetched
                                ' again only when the client id changes from the previous card's.
                                If linkedCustomerService Is Nothing OrElse linkedCustomerService.Id <> customerServiceId Then
                                    linkedCustomerService = B2CCustomerServiceManager.MyInstance.GetShortView(login, customerServiceId)
                                    b2CCustomerLabel = GBasic.GGBasic.GetLabelForReport(linkedCustomerService)
                                End If

                                Dim b2CCustomerId As String = id
                                Dim emptyValue As String = String.Empty
                                _b2cCustomerSheetLMCardsDataSet.CardHistory.Rows.Add(b2CCustomerId, numBadge, emptyValue, emptyValue, emptyValue, emptyValue,
                                                                                     emptyValue, b2CCustomerLabel, emptyValue, False)
                            Next
                        End If
                    End If
                End If
            End If


            ' Each caption object is looked up by name, so it must exist in the
            ' B2CCustomerSheetReport layout and be a TextObject. Renaming or retyping a layout
            ' object breaks this method at run time.
            Dim textObject As TextObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("PrivateData"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.PrivateData)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Name"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Name)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("FirstName"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Firstname)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("BirthDate"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.BirthDate)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Nationality"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Nationality)
            ' The Sex caption uses the Kind message.
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Sex"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Kind)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Comment"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Comment)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("ContactData"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.ContactData)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Phone"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Phone)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("MobilePhone"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.MobilePhone)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Fax"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Fax)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("EMail"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.EMail)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("MailingData"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.MailingData)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("MailingAllowedValue"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.MailingName)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CommercialMailsValue"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.CommercialMailingName)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("ThirdPartMailValue"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.ThirdPartMailingName)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Heading"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Heading)

            ' gClient was created with New and so is never Nothing here. When FindClient failed,
            ' these branches read the fields of the unfilled object.
            If gClient IsNot Nothing AndAlso gClient.Mailing.Value Then
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("MailsAllowedOrNotValue"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.Allowed)
            Else
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("MailsAllowedOrNotValue"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.NotAllowed)
            End If

            If gClient IsNot Nothing AndAlso gClient.CommercialMailing.Value Then
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CommercialAllowedOrNot"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.Allowed)
            Else
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CommercialAllowedOrNot"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.NotAllowed)
            End If

            If gClient IsNot Nothing AndAlso gClient.ThirdPartMailing.Value Then
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("ThirdPartAllowedOrNot"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.Allowed)
            Else
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("ThirdPartAllowedOrNot"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.NotAllowed)
            End If

            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("GeneralData"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.GeneralData)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("B2BCustomer"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.B2BCustomer)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("B2CCustomerType"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.B2CCustomerType)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("InternalRef"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.InternalRef)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("ExternalRef"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.ExternalRef)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Address"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Address)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("ZipCode"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.ZipCode)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Town"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Town)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Country"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Country)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CardHistory"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.CardHistory)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("NumBadge"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.NumBadge)
            ' The UpdateDate caption shows the CreationDate message, matching the CreationDate
            ' value that fills the updateDate column.
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("UpdateDate"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.CreationDate)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("DeliveryDate"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.DeliveryDate)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("EndValidityDate"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.EndValidityDate)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CauseDate"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.CauseDate)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CauseListCode"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.CauseListCode)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("ContractType"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.ContractType)

            ' The bad address notice appears only when NPAI is set; otherwise the text object is
            ' cleared.
            If gClient IsNot Nothing AndAlso gClient.NPAI.Value Then
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("BadAddressValue"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.BadAddress)
            Else
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("BadAddressValue"), TextObject)
                textObject.Text = String.Empty
            End If

            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("Family"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.Family)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("FamilyName"), TextObject)
            ' The family name caption reuses the Name message.
            textObject.Text = FindMessage(LocalizationEnum.Name)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("FamilyMemberStatus"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.FMemberStatus)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("FiliationBond"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.FiliationBond)
            ' OnlyOne shows OneCardAllowed and never shows the truncation notice, even when more
            ' than 20 records were read. Any other quantity shows SeveralCardsAllowed, with
            ' NotAllCard appended when the badge loop skipped records past the first 20.
            If gClient IsNot Nothing AndAlso gClient.CardQuantity = GGCLient.GDeclaration.ECardQuantity.OnlyOne Then
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CardQuantity"), TextObject)
                textObject.Text = FindMessage(LocalizationEnum.OneCardAllowed)
            Else
                Dim cardQuantityString As String = FindMessage(LocalizationEnum.SeveralCardsAllowed)
                If moreCardsThanListed Then
                    cardQuantityString += FindMessage(LocalizationEnum.NotAllCard)
                End If
                textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("CardQuantity"), TextObject)
                textObject.Text = cardQuantityString
            End If
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("MilesHistory"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.MilesAccount)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("MilesAmount"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.MilesAccountAmount)
            textObject = DirectCast(_b2cCustomerSheetReport.ReportDefinition.ReportObjects.Item("LinkedMilesCardsLabel"), TextObject)
            textObject.Text = FindMessage(LocalizationEnum.LinkedMilesCards)

            ' Data sources are bound after every row has been added. The subreport gets the second
            ' dataset, which stays empty when the miles flag is false or no linked cards were
            ' found.
            _b2cCustomerSheetReport.SetDataSource(_b2cCustomerSheetDataSet)
            _b2cCustomerSheetReport.Subreports("LinkedMilesCards").SetDataSource(_b2cCustomerSheetLMCardsDataSet)

            ' PDateNull receives the null date value of GBDate, so report formulas can compare
            ' date fields against it.
            Dim dateToSet As GBasic.GBDate = New GBasic.GBDate()
            dateToSet.SetDateTimeNull()
            _b2cCustomerSheetReport.SetParameterValue("PDateNull", dateToSet.Value)
            _b2cCustomerSheetReport.SetParameterValue("PFemale", FindMessage(LocalizationEnum.Female))
            _b2cCustomerSheetReport.SetParameterValue("PMale", FindMessage(LocalizationEnum.Male))
            ' The logo area is hidden when companyLogo is still Nothing.
            _b2cCustomerSheetReport.SetParameterValue("PSuppressCompanyLogo", companyLogo Is Nothing)
            ' Family data is suppressed only when a right is returned and its Value is False; a
            ' Nothing result leaves family data visible. The right is requested with no id and the
            ' None function.
            Dim right As Skidata.Services.ValidationView = Skidata.CRMServices.B2CCustomerServiceManager.MyInstance.GetB2CCustomerRight(login, Nothing, Skidata.CRMServices.B2CCustomerFunctionEnum.None)
            _b2cCustomerSheetReport.SetParameterValue("PSuppressFamilyData", right IsNot Nothing AndAlso Not right.Value)
            ' Miles sections are hidden whenever the flag is false, including when FindClient
            ' failed.
            _b2cCustomerSheetReport.SetParameterValue("PSuppressMiles", Not isCustomerAssociatedToFamily)

            ' The returned object is the same one held in the field. It stays valid only until the
            ' next call disposes it.
            result = _b2cCustomerSheetReport
        End If

        Return result
    End Function

End Class
