' Maps customer records between GGCLient.GClient and B2CCustomerView in both directions, answers
' mandatory-field queries from the global client configuration, and builds two Crystal report
' documents: a cards grid and a families grid. The two mapping functions mirror each other and
' share the _maleValue and _femaleValue strings, so a change to one direction must be matched in
' the other. Each report builder runs the same sequence: it disposes the previous report and
' dataset held in fields, creates new ones, then calls the header, label and dataset initialisers
' in that order. The cards builder then adds a row of icon images.
Imports GBasic
Imports Skidata.CRMServices
Imports Skidata.Services

Partial Public Class GB2CCustomerService
    Inherits Skidata.CRMServices.B2CCustomerService
    ''' <summary>
    ''' Sex strings used by both mapping directions. GetB2CCustomerFrom compares against _maleValue
    ''' first, so if both strings were equal every match would become Male.
    ''' </summary>
    Private ReadOnly _femaleValue As String
    Private ReadOnly _maleValue As String
    ''' <summary>
    ''' Each report and dataset pair lives in fields rather than locals so the dataset outlives the
    ''' builder while the returned report still uses it. The next build of the same grid closes and
    ''' disposes the pair.
    ''' </summary>
    Private _b2cCustomerCardsGridDataSet As B2CCustomerDataSet
    Private _b2cCustomerCardsGridReport As B2CCustomerCardsGridReport
    Private _b2cCustomerFamiliesGridDataSet As B2CCustomerDataSet
    Private _b2cCustomerFamiliesGridReport As B2CCustomerFamiliesGridReport
    ''' <summary>
    ''' Each listed field reads its own Boolean flag in GGlobal.MyGClient.CConfig.MandatoryFields.
    ''' isMandatory starts as False, so a cleared flag or any enum value without a case returns
    ''' False.
    ''' </summary>
    Public Overrides Function IsMandatoryField(field As B2CMandatoryFieldsEnum) As Boolean
        Dim isMandatory As Boolean
        Select Case field
            Case B2CMandatoryFieldsEnum.Address1
                If GGlobal.MyGClient.CConfig.MandatoryFields.Address1 = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Address2
                If GGlobal.MyGClient.CConfig.MandatoryFields.Address2 = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Address3
                If GGlobal.MyGClient.CConfig.MandatoryFields.Address3 = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Address4
                If GGlobal.MyGClient.CConfig.MandatoryFields.Address4 = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.BirthDate
                If GGlobal.MyGClient.CConfig.MandatoryFields.BirthDate = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.ClientType
                If GGlobal.MyGClient.CConfig.MandatoryFields.ClientType = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Country
                If GGlobal.MyGClient.CConfig.MandatoryFields.Country = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.FaxNumber
                If GGlobal.MyGClient.CConfig.MandatoryFields.FaxNumber = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Sex
                If GGlobal.MyGClient.CConfig.MandatoryFields.Sex = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Heading
                If GGlobal.MyGClient.CConfig.MandatoryFields.Heading = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Mail
                If GGlobal.MyGClient.CConfig.MandatoryFields.Mail = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.MobilNumber
                If GGlobal.MyGClient.CConfig.MandatoryFields.MobilNumber = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Name
                If GGlobal.MyGClient.CConfig.MandatoryFields.Name = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Nationality
                If GGlobal.MyGClient.CConfig.MandatoryFields.Nationality = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.TelephonNumber
                If GGlobal.MyGClient.CConfig.MandatoryFields.TelephonNumber = True Then
                    isMandatory = True
                End If

            Case B2CMandatoryFieldsEnum.Picture
                ' Same test as the other cases, written without "= True".
                If GGlobal.MyGClient.CConfig.MandatoryFields.Picture Then
                    isMandatory = True
                End If
            Case B2CMandatoryFieldsEnum.Surname
                If GGlobal.MyGClient.CConfig.MandatoryFields.Surname = True Then
                    isMandatory = True
                End If
            Case B2CMandatoryFieldsEnum.Town
                If GGlobal.MyGClient.CConfig.MandatoryFields.Town = True Then
                    isMandatory = True
                End If
            Case B2CMandatoryFieldsEnum.PostCode
                If GGlobal.MyGClient.CConfig.MandatoryFields.PostCode = True Then
                    isMandatory = True
                End If

            Case Else
                isMandatory = False
        End Select
        Return isMandatory
    End Function

    ''' <summary>
    ''' Builds a B2CCustomerView from a GClient. Info-list codes become formatted ids through
    ''' GetInfoListItemFromCode, and any lookup that returns Nothing leaves that id as Nothing. A
    ''' Nothing client returns Nothing.
    ''' </summary>
    Private Function GetB2CCustomerFrom(client As GGCLient.GClient) As Skidata.CRMServices.B2CCustomerView
        If client Is Nothing Then Return Nothing

        Dim b2cCustomer As New Skidata.CRMServices.B2CCustomerView()
        With b2cCustomer
            ' Id is set only when at least one of company code or code is non-empty. When both are
            ' empty, the view keeps its default Id.
            If Not String.IsNullOrEmpty(client.CompanyCode.Value) OrElse
               Not String.IsNullOrEmpty(client.Code.Value) Then
                .Id = GGBasic.FormatId(client.CompanyCode, client.Code)
            End If

            .Address1 = client.Address1.Value
            .Address2 = client.Address2.Value
            .Address3 = client.Address3.Value
            .Address4 = client.Address4.Value

            ' Unlike Id, the B2B id is always formatted, even from empty contract-customer codes.
            .B2BCustomerId = GGBasic.FormatId(client.ContractCustomer_CompanyCode, client.ContractCustomer_Code)

            Dim clientTypeGuid As GData.GInfoListItem = GetInfoListItemFromCode(InfoListType.ClientType, client.ClientType)
            If clientTypeGuid IsNot Nothing Then
                .B2CCustomerTypeId = GGBasic.FormatId(clientTypeGuid.CompanyCode, clientTypeGuid.Code)
            Else
                .B2CCustomerTypeId = Nothing
            End If

            .BadAddress = client.NPAI.Value

            .Comment = client.Comment.Value

            Dim countryGuid As GData.GInfoListItem = GetInfoListItemFromCode(InfoListType.Country, client.Country_ListCode)
            If countryGuid IsNot Nothing Then
                .CountryId = GGBasic.FormatId(countryGuid.CompanyCode, countryGuid.Code)
            Else
                .CountryId = Nothing
            End If

            .EMail = client.Mail.Value

            .ExternalReference = client.CExternalRef.Value

            .FaxNumber = client.FaxNumber.Value

            ' FirstName comes from SurName and LastName from Name. GetGClientFrom reverses exactly
            ' this pairing, so the two must change together.
            .FirstName = client.SurName.Value

            Dim identityTypeGuid As GData.GInfoListItem = GetInfoListItemFromCode(InfoListType.GuaranteeDocumentType, client.Identity_ListCode)
            If identityTypeGuid IsNot Nothing Then
                .GuaranteeDocumentTypeId = GGBasic.FormatId(identityTypeGuid.CompanyCode, identityTypeGuid.Code)
            Else
                .GuaranteeDocumentTypeId = Nothing
            End If

            .GuaranteeDocumentTypeNumber = client.IdentityNum.Value

            Dim headingGuid As GData.GInfoListItem = GetInfoListItemFromCode(InfoListType.Heading, client.Heading_ListCode)
            If headingGuid IsNot Nothing Then
                .HeadingId = GGBasic.FormatId(headingGuid.CompanyCode, headingGuid.Code)
            Else
                .HeadingId = Nothing
            End If
            .InternalReference = client.Code.Value

            ' A null birth date sets BirthDateUnknown and puts Date.Now in BirthDate as a filler.
            ' GetGClientFrom checks the flag first and writes a null date back, so the filler
            ' never reaches the client record.
            If client.BirthDate.DateTimeIsNull Then
                .BirthDateUnknown = True
                .BirthDate = Date.Now
            Else
                .BirthDateUnknown = False
                .BirthDate = client.BirthDate.Value
            End If
            .InternalReference = client.Code.Value

            ' For example, a Sex value equal to neither string gives Kind 0. GetGClientFrom turns
            ' any Kind other than Male or Female into an empty Sex, so an unknown sex round-trips
            ' as empty.
            If client.Sex.Value = _maleValue Then
                .Kind = B2CCustomerKindEnum.Male
            ElseIf client.Sex.Value = _femaleValue Then
                .Kind = B2CCustomerKindEnum.Female
            Else
                .Kind = 0
            End If

            .LastName = client.Name.Value

            .MailingAllowed = client.Mailing.Value
            .CommercialMailingAllowed = client.CommercialMailing.Value
            .ThirdPartMailingAllowed = client.ThirdPartMailing.Value

            .MobilePhoneNumber = client.MobilNumber.Value

            Dim nationalityGuid As GData.GInfoListItem = GetInfoListItemFromCode(InfoListType.Nationality, client.Nationality_ListCode)
            If nationalityGuid IsNot Nothing Then
                .NationalityId = GGBasic.FormatId(nationalityGuid.CompanyCode, nationalityGuid.Code)
            Else
                .NationalityId = Nothing
            End If

            .PhoneNumber = client.TelephonNumber.Value

            .Photo = GetGClientPhotoFromFile(client) ' As Image

            .Town = client.Town.Value

            .ZipCode = client.PostCode.Value

            ' Only a CardQuantity of exactly 1 maps to Any, and every other value maps to
            ' MoreThanOne. The reverse mapping in GetGClientFrom sends Any to _ANY and everything
            ' else to _FAMILY.
            If client.CardQuantity = 1 Then
                .CardsQuantityAllowed = CardQuantityEnum.Any
            Else
                .CardsQuantityAllowed = CardQuantityEnum.MoreThanOne
            End If

            Dim family As New GGCLient.GFamily
            Dim member As New GGCLient.GMember
            ' AndAlso means FindMember runs only after a family is found, and it uses that
            ' family's codes. If either lookup fails, the three family fields are reset to Nothing
            ' or False.
            If GGlobal.MyGClient.FindFamilyFromClient(client.CompanyCode, client.Code, family) AndAlso GGlobal.MyGClient.FindMember(family.CompanyCode, family.Code, client.Code, member) Then
                .FamilyId = GGBasic.FormatId(family.CompanyCode, family.Code)
                .FamilyHead = member.FamilyChef.Value
                Dim familyBondGuid As GData.GInfoListItem = GetInfoListItemFromCode(InfoListType.FiliationBond, member.FamilyLink_ListCode)
                If familyBondGuid IsNot Nothing Then
                    .FiliationBondId = GGBasic.FormatId(familyBondGuid.CompanyCode, familyBondGuid.Code)
                Else
                    .FiliationBondId = Nothing
                End If
            Else
                .FamilyId = Nothing
                .FamilyHead = False
                .FiliationBondId = Nothing
            End If

            ' Computed last so the representation sees every field assigned above.
            .StringRepresentation = GetStringRepresentation(b2cCustomer)
        End With

        Return b2cCustomer
    End Function
    ''' <summary>
    ''' Loads the client's photo from GClientPhotoPath as "&lt;Code&gt;.jpg" (for example, code C001
    ''' gives C001.jpg), but only when IsPhotoExist is set and the file is present. Any failure
    ''' while loading is swallowed and gives Nothing.
    ''' </summary>
    Private Function GetGClientPhotoFromFile(client As GGCLient.GClient) As Drawing.Bitmap
        If client.IsPhotoExist Then
            Dim file = IO.Path.Combine(GGlobal.MyGClient.GClientPhotoPath, client.Code.Value + ".jpg")
            If IO.File.Exists(file) Then
                Try
                    ' The loaded bitmap is copied into a new in-memory bitmap and disposed at
                    ' once. GDI+ keeps the source file locked while a bitmap made from a file is
                    ' alive, so returning the copy leaves the file free.
                    Using photo As New Drawing.Bitmap(file, True)
                        Dim photoCopy As New Drawing.Bitmap(photo.Width, photo.Height)

                        Using g As Drawing.Graphics = Drawing.Graphics.FromImage(photoCopy)
                            ' Width and height are given explicitly so the copy is drawn at pixel
                            ' size rather than scaled by the source image's resolution.
                            g.DrawImage(photo, 0, 0, photo.Width, photo.Height)
                        End Using
                        Return photoCopy
                    End Using
                Catch ex As Exception

                End Try
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds a new GClient from a view, the reverse of GetB2CCustomerFrom. Photo, family id,
    ''' family head, filiation bond and StringRepresentation are not copied back. A Nothing view
    ''' returns Nothing.
    ''' </summary>
    Private Function GetGClientFrom(b2cCustomer As Skidata.CRMServices.B2CCustomerView) As GGCLient.GClient
        If b2cCustomer Is Nothing Then Return Nothing

        Dim client As New GGCLient.GClient
        With client
            .Address1.Value = b2cCustomer.Address1
            .Address2.Value = b2cCustomer.Address2
            .Address3.Value = b2cCustomer.Address3
            .Address4.Value = b2cCustomer.Address4

            If b2cCustomer.BirthDateUnknown Then
                .BirthDate.SetDateTimeNull()
            Else
                ' .Date drops the time of day from the view's birth date.
                .BirthDate.Value = b2cCustomer.BirthDate.Date
            End If

            .CExternalRef.Value = b2cCustomer.ExternalReference

            ' Optional ids go through SetValueEmptyIfNone, while Code and CompanyCode below are
            ' assigned directly from the parsed Id.
            SetValueEmptyIfNone(GGBasic.GetCodeFromId(b2cCustomer.B2CCustomerTypeId), .ClientType)
            ' Id is split back into code and company code with GetCodeFromId and
            ' GetCompanyCodeFromId, the inverse of the FormatId call in GetB2CCustomerFrom.
            .Code.Value = GGBasic.GetCodeFromId(b2cCustomer.Id).Value
            .Comment.Value = b2cCustomer.Comment
            .CompanyCode.Value = GGBasic.GetCompanyCodeFromId(b2cCustomer.Id).Value
            SetValueEmptyIfNone(GGBasic.GetCodeFromId(b2cCustomer.B2BCustomerId), .ContractCustomer_Code)
            SetValueEmptyIfNone(GGBasic.GetCompanyCodeFromId(b2cCustomer.B2BCustomerId), .ContractCustomer_CompanyCode)
            SetValueEmptyIfNone(GGBasic.GetCodeFromId(b2cCustomer.CountryId), .Country_ListCode)
            .FaxNumber.Value = b2cCustomer.FaxNumber
            SetValueEmptyIfNone(GGBasic.GetCodeFromId(b2cCustomer.HeadingId), .Heading_ListCode)
            SetValueEmptyIfNone(GGBasic.GetCodeFromId(b2cCustomer.GuaranteeDocumentTypeId), .Identity_ListCode)
            .IdentityNum.Value = b2cCustomer.GuaranteeDocumentTypeNumber
            .Mail.Value = b2cCustomer.EMail
            .Mailing.Value = b2cCustomer.MailingAllowed
            .CommercialMailing.Value = b2cCustomer.CommercialMailingAllowed
            .ThirdPartMailing.Value = b2cCustomer.ThirdPartMailingAllowed
            .MobilNumber.Value = b2cCustomer.MobilePhoneNumber
            .Name.Value = b2cCustomer.LastName
            SetValueEmptyIfNone(GGBasic.GetCodeFromId(b2cCustomer.NationalityId), .Nationality_ListCode)
            .NPAI.Value = b2cCustomer.BadAddress
            .PostCode.Value = b2cCustomer.ZipCode
            ' Kind is turned back into the configured sex string. Any other Kind, including 0,
            ' stores an empty string.
            If b2cCustomer.Kind = B2CCustomerKindEnum.Male Then
                .Sex.Value = _maleValue
            ElseIf b2cCustomer.Kind = B2CCustomerKindEnum.Female Then
                .Sex.Value = _femaleValue
            Else
                .Sex.Value = String.Empty
            End If

            .SurName.Value = b2cCustomer.FirstName
            .TelephonNumber.Value = b2cCustomer.PhoneNumber
            .Town.Value = b2cCustomer.Town

            ' Any maps to _ANY, and every other quantity, including MoreThanOne, maps to _FAMILY.
            If b2cCustomer.CardsQuantityAllowed = CardQuantityEnum.Any Then
                .CardQuantity = GGCLient.GDeclaration.ECardQuantity._ANY
            Else
                .CardQuantity = GGCLient.GDeclaration.ECardQuantity._FAMILY
            End If

        End With
        Return client
    End Function

    ''' <summary>
    ''' Builds the cards-grid report and returns Nothing when there is no login. Each call disposes
    ''' the report returned by the previous call, so callers should not keep using an earlier
    ''' report. The header step binds the dataset and adds the company row, the label step sets the
    ''' column captions, and the dataset step fills the grid rows.
    ''' </summary>
    Private Function GetB2CCustomerCardsGridReport(login As Skidata.Services.LoginView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If login Is Nothing Then Return Nothing

        ' The old report is closed before disposal, and the old dataset is disposed separately,
        ' because the report did not own it.
        If _b2cCustomerCardsGridReport IsNot Nothing Then
            _b2cCustomerCardsGridReport.Close()
            _b2cCustomerCardsGridReport.Dispose()
        End If

        If _b2cCustomerCardsGridDataSet IsNot Nothing Then
            _b2cCustomerCardsGridDataSet.Dispose()
        End If

        _b2cCustomerCardsGridDataSet = New B2CCustomerDataSet
        _b2cCustomerCardsGridReport = New B2CCustomerCardsGridReport
        ' Title is set before the initialisers so it is in place before the report is handed back.
        _b2cCustomerCardsGridReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportCardsGrid)

        InitializeB2CCustomersGridHeader(login, _b2cCustomerCardsGridReport, _b2cCustomerCardsGridDataSet)
        InitializeB2CCustomersGridLabel(_b2cCustomerCardsGridReport, ReportGridTypeEnum.Cards)
        InitializeB2CCustomersGridDataSet(login, ReportGridTypeEnum.Cards, _b2cCustomerCardsGridDataSet)
        ' One Pictures row holds four 16×16 PNG icons: the Delete icon on white and on silver
        ' grey, and the Success icon on white and on silver grey. The row is added to the table
        ' only after all four byte arrays are set.
        Dim picturesRow As B2CCustomerDataSet.PicturesRow = _b2cCustomerCardsGridDataSet.Pictures.NewPicturesRow
        Using iconBitmap As New Drawing.Bitmap(16, 16)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(iconBitmap)
                ' The icon is requested at the bitmap's own size and drawn unscaled at 0,0 over a
                ' background cleared first. Transparent icon pixels therefore show the fill colour
                ' rather than staying transparent.
                Using icon = SkiData.Resources.ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Actions.Delete", iconBitmap.Width, iconBitmap.Height)
                    g.Clear(Drawing.Color.White)
                    g.DrawImageUnscaled(icon, 0, 0)
                End Using
            End Using
            Using memStream As New System.IO.MemoryStream
                ' Saved as PNG bytes because the Pictures columns are filled with byte arrays from
                ' memStream.ToArray.
                iconBitmap.Save(memStream, Drawing.Imaging.ImageFormat.Png)
                picturesRow.BlockedWhite = memStream.ToArray
                memStream.Close()
            End Using
        End Using
        Using iconBitmap As New Drawing.Bitmap(16, 16)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(iconBitmap)
                Using icon = SkiData.Resources.ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Actions.Delete", iconBitmap.Width, iconBitmap.Height)
                    ' Same Delete icon as above, on the silver-grey background used for the grey
                    ' variant.
                    g.Clear(SkiData.Drawing.Colors.SilverGrey)
                    g.DrawImageUnscaled(icon, 0, 0)
                End Using
            End Using
            Using memStream As New System.IO.MemoryStream
                iconBitmap.Save(memStream, Drawing.Imaging.ImageFormat.Png)
                picturesRow.BlockedGrey = memStream.ToArray
                memStream.Close()
            End Using
        End Using
        Using iconBitmap As New Drawing.Bitmap(16, 16)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(iconBitmap)
                ' Success icon on white, built the same way as the Delete icons.
                Using icon = SkiData.Resources.ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Status.Success", iconBitmap.Width, iconBitmap.Height)
                    g.Clear(Drawing.Color.White)
                    g.DrawImageUnscaled(icon, 0, 0)
                End Using
            End Using
            Using memStream As New System.IO.MemoryStream
                iconBitmap.Save(memStream, Drawing.Imaging.ImageFormat.Png)
                picturesRow.ValidWhite = memStream.ToArray
                memStream.Close()
            End Using
        End Using
        Using iconBitmap As New Drawing.Bitmap(16, 16)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(iconBitmap)
                Using icon = SkiData.Resources.ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Status.Success", iconBitmap.Width, iconBitmap.Height)
                    g.Clear(SkiData.Drawing.Colors.SilverGrey)
                    g.DrawImageUnscaled(icon, 0, 0)
                End Using
            End Using
            Using memStream As New System.IO.MemoryStream
                iconBitmap.Save(memStream, Drawing.Imaging.ImageFormat.Png)
                picturesRow.ValidGrey = memStream.ToArray
                memStream.Close()
            End Using
        End Using
        ' Added after the four columns are filled, so the report sees a complete row.
        _b2cCustomerCardsGridDataSet.Pictures.Rows.Add(picturesRow)
        Return _b2cCustomerCardsGridReport
    End Function
    ''' <summary>
    ''' Same sequence as the cards builder, but with the families title and type and without the
    ''' Pictures row. It also returns Nothing without a login and disposes the previous families
    ''' report and dataset.
    ''' </summary>
    Private Function GetB2CCustomerFamiliesGridReport(login As Skidata.Services.LoginView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If login Is Nothing Then Return Nothing

        If _b2cCustomerFamiliesGridReport IsNot Nothing Then
            _b2cCustomerFamiliesGridReport.Close()
            _b2cCustomerFamiliesGridReport.Dispose()
        End If

        If _b2cCustomerFamiliesGridDataSet IsNot Nothing Then
            _b2cCustomerFamiliesGridDataSet.Dispose()
        End If

        _b2cCustomerFamiliesGridDataSet = New B2CCustomerDataSet
        _b2cCustomerFamiliesGridReport = New B2CCustomerFamiliesGridReport
        _b2cCustomerFamiliesGridReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportFamiliesGrid)

        InitializeB2CCustomersGridHeader(login, _b2cCustomerFamiliesGridReport, _b2cCustomerFamiliesGridDataSet)
        InitializeB2CCustomersGridLabel(_b2cCustomerFamiliesGridReport, ReportGridTypeEnum.Families)
        InitializeB2CCustomersGridDataSet(login, ReportGridTypeEnum.Families, _b2cCustomerFamiliesGridDataSet)

        Return _b2cCustomerFamiliesGridReport
    End Function

    ''' <summary>
    ''' Sets the report header and the company row that the grid rows refer to, then binds the
    ''' dataset to the main report and its FilterHeader.rpt subreport. It must run before the
    ''' dataset initialiser so the column default below applies to the rows it adds.
    ''' </summary>
    Private Sub InitializeB2CCustomersGridHeader(login As Skidata.Services.LoginView, report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByRef dataSet As B2CCustomerDataSet)
        Dim myCompanyId As String = "DummyCompanyId" 'Dummy value.
        Dim myCompanyLogo As Byte() = Nothing

        ' myCompanyId and myCompanyLogo are passed in before the Company row is built from them.
        InitializeReportHeader(report, myCompanyId, myCompanyLogo, login)

        Dim myCompanyIcon As Byte() = Nothing
        ' The B2C customer object icon is converted by InitializeIconReport and disposed after
        ' conversion. Only the returned bytes are kept.
        Using myIconBitMap = SkiData.Resources.ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Objects.ObjectPad-B2CCustomer")
            myCompanyIcon = InitializeIconReport(myIconBitMap)
        End Using

        ' Values follow the Company table's column order: id, logo, icon.
        dataSet.Company.Rows.Add(New Object() {myCompanyId, myCompanyLogo, myCompanyIcon})
        ' Every GridReport row added later without an explicit company id takes this value, so it
        ' matches the single Company row added above.
        dataSet.GridReport.CompanyIdColumn.DefaultValue = myCompanyId

        ' The FilterHeader.rpt subreport needs its own data source, so the same dataset is bound
        ' to it and to the main report.
        report.Subreports("FilterHeader.rpt").SetDataSource(dataSet)
        report.SetDataSource(dataSet)

        ' The parameter is True while myCompanyLogo is still Nothing, which tells the report to
        ' hide the logo.
        report.SetParameterValue("PSuppressCompanyLogo", myCompanyLogo Is Nothing)
    End Sub
    ''' <summary>
    ''' Sets localised captions through FindMessage. The filter header and the Name, FirstName, Code
    ''' and CReference columns are set for every type, and then each type sets its own columns. Each
    ''' named object must exist in the report and be a TextObject, or the lookup or DirectCast
    ''' throws.
    ''' </summary>
    Private Sub InitializeB2CCustomersGridLabel(report As CrystalDecisions.CrystalReports.Engine.ReportDocument, type As ReportGridTypeEnum)
        FilterHeaderLabel(report.Subreports("FilterHeader.rpt"))
        DirectCast(report.ReportDefinition.ReportObjects("NameColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Name)
        DirectCast(report.ReportDefinition.ReportObjects("FirstNameColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Firstname)
        DirectCast(report.ReportDefinition.ReportObjects("CodeColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.InternalRef)
        DirectCast(report.ReportDefinition.ReportObjects("CReferenceColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.ExternalRef)

        Select Case type
            ' Grid sets the birth date, address, type and B2B customer captions.
            Case ReportGridTypeEnum.Grid
                DirectCast(report.ReportDefinition.ReportObjects("BirthDate"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.BirthDate)
                DirectCast(report.ReportDefinition.ReportObjects("ZipCodeColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.ZipCode)
                DirectCast(report.ReportDefinition.ReportObjects("TownColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Town)
                DirectCast(report.ReportDefinition.ReportObjects("CountryColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Country)
                DirectCast(report.ReportDefinition.ReportObjects("TypeColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.B2CCustomerType)
                DirectCast(report.ReportDefinition.ReportObjects("B2BCustomerColumn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.B2BCustomer)
            Case ReportGridTypeEnum.Cards
                ' Cards adds only the favourite card number caption.
                DirectCast(report.ReportDefinition.ReportObjects("Card"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.FavouriteCardNumber)
            Case ReportGridTypeEnum.Families
                ' Families adds the family name and family code captions.
                DirectCast(report.ReportDefinition.ReportObjects("FamilyName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.FamilyName)
                DirectCast(report.ReportDefinition.ReportObjects("FamilyCode"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.FamilyCode)
        End Select
    End Sub
End Class
