' Builds three Crystal Reports documents for a B2C customer: a customer grid, a sale history and a
' ride history. Each method first closes and disposes the report and data set it built on its
' previous call, then creates new ones. It fills a B2CCustomerDataSet with a company row, a
' customer row and detail rows read from GGlobal.MyGClient, GGlobal.MyGData and the current access
' control, and sets the report's text objects through FindMessage. The returned report stays held
' in an instance field, so it is usable only until the same method runs again and disposes it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GBasic
Imports GData
Imports GSDControl
Imports Skidata.CRMServices
Imports Skidata.Services
Imports SkiData.Resources



Partial Public Class GB2CCustomerService
    Inherits B2CCustomerService

#Region "Properties"

    ''' <summary>
    ''' Grid report and its data set from the last GetGridReport call; both are kept so the next
    ''' call can close and dispose them before building new ones.
    ''' </summary>
    Private _b2cCustomerGridDataSet As B2CCustomerDataSet
    Private _b2cCustomerGridReport As B2CCustomerGridReport
    ''' <summary>
    ''' Sale history report and data set from the last GetSaleHistoryReport call, released the same
    ''' way on the next call.
    ''' </summary>
    Private _saleHistoryDataSet As B2CCustomerDataSet
    Private _saleHistoryReport As SaleHistoryReport
    ''' <summary>
    ''' Ride history report and data set from the last GetRideHistoryReport call, released the same
    ''' way on the next call.
    ''' </summary>
    Private _rideHistoryDataSet As B2CCustomerDataSet
    Private _rideHistoryReport As RideHistoryReport

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Builds the customer grid report by handing a fresh report and data set to the shared grid
    ''' helpers, all with ReportGridTypeEnum.Grid. The header is set before the labels and the data.
    ''' </summary>
    Public Overrides Function GetGridReport(login As Skidata.Services.LoginView) As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' A null login returns Nothing before anything is disposed, so the previously returned
        ' grid report stays usable.
        If login Is Nothing Then
            Return Nothing
        End If

        ' The report is closed before it is disposed, and this happens before the new report is
        ' assigned, because the field is the only reference this class keeps to the old instance.
        If _b2cCustomerGridReport IsNot Nothing Then
            _b2cCustomerGridReport.Close()
            _b2cCustomerGridReport.Dispose()
        End If

        If _b2cCustomerGridDataSet IsNot Nothing Then
            _b2cCustomerGridDataSet.Dispose()
        End If

        ' New instances replace the disposed ones, so a caller still holding the old report has a
        ' disposed object.
        _b2cCustomerGridDataSet = New B2CCustomerDataSet()
        _b2cCustomerGridReport = New B2CCustomerGridReport()

        'Affectation du titre de l'impression
        _b2cCustomerGridReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportGridTitle)

        'Recherche du logo au format Bitmap de la societe
        InitializeB2CCustomersGridHeader(login, _b2cCustomerGridReport, _b2cCustomerGridDataSet)

        'Affectation des colonnes reports sur les labels dynamiques
        InitializeB2CCustomersGridLabel(_b2cCustomerGridReport, ReportGridTypeEnum.Grid)

        'Initialisation du dataset de l'impression
        InitializeB2CCustomersGridDataSet(login, ReportGridTypeEnum.Grid, _b2cCustomerGridDataSet)

        ' The caller gets the field itself, not a copy, so this class still owns it and disposes
        ' it on the next call.
        Return Me._b2cCustomerGridReport
    End Function

    ''' <summary>
    ''' Builds the sale history for one customer. The steps are header and company row, the customer
    ''' row, one SaleHistory row per sale operation found, localized column labels, and then the
    ''' data source and currency parameters.
    ''' </summary>
    Public Overrides Function GetSaleHistoryReport(login As Skidata.Services.LoginView, b2cCustomerShortView As Skidata.Services.ShortView) As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Both the login and the customer must be present. Otherwise Nothing is returned and the
        ' previous report and data set are left as they were.
        If login Is Nothing OrElse b2cCustomerShortView Is Nothing Then
            Return Nothing
        End If

        If _saleHistoryReport IsNot Nothing Then
            _saleHistoryReport.Close()
            _saleHistoryReport.Dispose()
        End If

        If _saleHistoryDataSet IsNot Nothing Then
            _saleHistoryDataSet.Dispose()
        End If

        _saleHistoryDataSet = New B2CCustomerDataSet()
        _saleHistoryReport = New SaleHistoryReport()

        ' This one companyId keys the report header, the Company row and the B2CCustomer rows, so
        ' the tables the report joins share the same company key.
        Dim companyId As String = "DummyCompanyId"

        ' companyBytes starts as Nothing and is handed to InitializeReportHeader. If it is still
        ' Nothing afterwards, PSuppressCompanyLogo is set to True at the end.
        Dim companyBytes As Byte() = Nothing
        InitializeReportHeader(_saleHistoryReport, companyId, companyBytes, login)

        Dim imageBytes As Byte() = Nothing
        ' The product icon bitmap is turned into bytes by InitializeIconReport inside the Using
        ' block, so only the bytes outlive the disposed bitmap.
        Using picture As Bitmap = ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Objects." & "B2CCustomer" & "-" & "Product")
            imageBytes = InitializeIconReport(picture)
        End Using

        ' The Company row's values are in table column order: company id, company logo bytes, then
        ' icon bytes.
        _saleHistoryDataSet.Company.Rows.Add(New Object() {companyId, companyBytes, imageBytes})
        ' Any B2CCustomer row added without a company id takes companyId by default.
        _saleHistoryDataSet.B2CCustomer.CompanyIdColumn.DefaultValue = companyId

        Me._saleHistoryReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportSaleHistoryTitle)

        ' A single customer row, holding the company id, the customer Id and its display text. The
        ' SaleHistory rows below carry the same Id, which links them to this row.
        _saleHistoryDataSet.B2CCustomer.Rows.Add(New Object() {companyId, b2cCustomerShortView.Id, b2cCustomerShortView.StringRepresentation})

        'Vente RES
        Dim listGsaleView As New List(Of GGCLient.GClientSaleOperation)
        Dim gClientSaleOperation As GGCLient.GClientSaleOperation

        ' The customer Id is turned into a company code and a customer code for the lookup. If the
        ' call returns False, no SaleHistory rows are added, and the report is still built and
        ' returned with only the header and customer rows.
        If GGlobal.MyGClient.GetReportSListSaleOperations(GBasic.GGBasic.GetCompanyCodeFromId(b2cCustomerShortView.Id), GBasic.GGBasic.GetCodeFromId(b2cCustomerShortView.Id), listGsaleView) Then
            For Each gClientSaleOperation In listGsaleView
                ' The price group is looked up for each operation only to get its report label,
                ' which goes in the fifth column.
                Dim priceGroup As GData.GPriceGroup = GDataProxy.GetPriceGroup(gClientSaleOperation.PriceGroupCompanyCode, gClientSaleOperation.PriceGroupCode)
                ' The values follow the SaleHistory column order. The ticket column joins the
                ' ticket code with the usage text, so code A1 with a usage that renders as 2 gives
                ' A12.
                _saleHistoryDataSet.SaleHistory.Rows.Add(New Object() {b2cCustomerShortView.Id,
                                                                       gClientSaleOperation.AccountingDate.Value,
                                                                       gClientSaleOperation.OperationDate.Value,
                                                                       gClientSaleOperation.PriceGroupCode.Value,
                                                                       GBasic.GGBasic.GetLabelForReport(priceGroup),
                                                                       gClientSaleOperation.TicketCode.Value & gClientSaleOperation.TicketUsage.ToString,
                                                                       gClientSaleOperation.TicketLabel.Value,
                                                                       gClientSaleOperation.TicketQuantity,
                                                                       gClientSaleOperation.TicketPrice.Value,
                                                                       gClientSaleOperation.RateTax.Value,
                                                                       gClientSaleOperation.TaxAmount.Value,
                                                                       gClientSaleOperation.Amount.Value})
            Next

        End If

        ' Each named text object in the report definition gets its localized caption. A name
        ' missing from the report definition would make the cast or lookup fail here.
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("AccountingDate"), TextObject).Text = FindMessage(LocalizationEnum.AccountingDate)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("OperationDate"), TextObject).Text = FindMessage(LocalizationEnum.OperationDate)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("PriceGroupCode"), TextObject).Text = FindMessage(LocalizationEnum.PriceGroupCode)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("Label"), TextObject).Text = FindMessage(LocalizationEnum.Label)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("Quantity"), TextObject).Text = FindMessage(LocalizationEnum.TicketQuantity)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("TicketPrice"), TextObject).Text = FindMessage(LocalizationEnum.TicketPrice)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("RateTax"), TextObject).Text = FindMessage(LocalizationEnum.RateTax)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("AmountCol"), TextObject).Text = FindMessage(LocalizationEnum.AmountCol)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("AmountHt"), TextObject).Text = FindMessage(LocalizationEnum.AmountHT)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("AmountTax"), TextObject).Text = FindMessage(LocalizationEnum.AmountTax)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("Amount"), TextObject).Text = FindMessage(LocalizationEnum.Amount)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("Identification"), TextObject).Text = FindMessage(LocalizationEnum.IdentificationB2C)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("Sales"), TextObject).Text = FindMessage(LocalizationEnum.Sales)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("Identification"), TextObject).Text = FindMessage(LocalizationEnum.Identification)
        DirectCast(Me._saleHistoryReport.ReportDefinition.ReportObjects("B2CCustomer"), TextObject).Text = FindMessage(LocalizationEnum.IdentificationB2C)

        ' The data source is bound only after every table is filled, and the parameters are set
        ' after binding.
        Me._saleHistoryReport.SetDataSource(Me._saleHistoryDataSet)
        ' PFormat passes the main currency's format value to the report.
        Me._saleHistoryReport.SetParameterValue("PFormat", GGlobal.MyGData.MainCurrency.CFormat.Value)
        'Underline après le code alpha (bug rapport biculturel cf: ticket 840)
        Dim currencyCodeAlpha As String = GGlobal.MyGData.MainCurrency.CodeAlpha.VBtoCR()
        ' Where the blank goes depends on the symbol position. With WithBlank and SymbolFirst both
        ' true, code CHF becomes "CHF " and PCurrencyPlace is Before. With WithBlank true and
        ' SymbolFirst false, it becomes " CHF" and the place is After. Without WithBlank, only the
        ' place is set and the code is left as returned by VBtoCR.
        If GGlobal.MyGData.MainCurrency.WithBlank.Value Then
            If GGlobal.MyGData.MainCurrency.SymbolFirst.Value Then
                Me._saleHistoryReport.SetParameterValue("PCurrencyPlace", "Before")
                currencyCodeAlpha &= " "
            Else
                Me._saleHistoryReport.SetParameterValue("PCurrencyPlace", "After")
                currencyCodeAlpha = " " & currencyCodeAlpha
            End If
        Else
            If GGlobal.MyGData.MainCurrency.SymbolFirst.Value Then
                Me._saleHistoryReport.SetParameterValue("PCurrencyPlace", "Before")
            Else
                Me._saleHistoryReport.SetParameterValue("PCurrencyPlace", "After")
            End If
        End If
        Me._saleHistoryReport.SetParameterValue("PCodeAlpha", currencyCodeAlpha)
        ' PCurrencyWithBlank repeats the WithBlank flag that chose the padding above.
        Me._saleHistoryReport.SetParameterValue("PCurrencyWithBlank", GGlobal.MyGData.MainCurrency.WithBlank.Value)
        ' The logo is hidden when the header step left companyBytes as Nothing.
        Me._saleHistoryReport.SetParameterValue("PSuppressCompanyLogo", companyBytes Is Nothing)

        Return Me._saleHistoryReport
    End Function

    ''' <summary>
    ''' Builds the ride history for one customer. The header, company and customer rows are set up
    ''' as in the sale history. Then, for each badge, the method adds Permission rows, RideHistory
    ''' rows and a Badge row, sets the localized labels and binds the data set.
    ''' </summary>
    Public Overrides Function GetRideHistoryReport(ByVal login As Skidata.Services.LoginView, b2cCustomerShortView As Skidata.Services.ShortView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If login Is Nothing OrElse b2cCustomerShortView Is Nothing Then
            Return Nothing
        End If

        If _rideHistoryReport IsNot Nothing Then
            _rideHistoryReport.Close()
            _rideHistoryReport.Dispose()
        End If

        If _rideHistoryDataSet IsNot Nothing Then
            _rideHistoryDataSet.Dispose()
        End If

        ' Fresh instances replace the ones disposed just above, so every call starts with empty
        ' tables.
        _rideHistoryDataSet = New B2CCustomerDataSet()
        _rideHistoryReport = New RideHistoryReport()

        Dim companyId As String = "DummyCompanyId"

        Dim companyBytes As Byte() = Nothing
        InitializeReportHeader(_rideHistoryReport, companyId, companyBytes, login)

        Dim imageBytes As Byte() = Nothing
        ' The reader icon bitmap is turned into bytes inside the Using block, and only the bytes
        ' are kept after the bitmap is disposed.
        Using picture As Bitmap = ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Objects.B2CCustomer-FreemotionReader")
            imageBytes = InitializeIconReport(picture)
        End Using

        ' Same Company row layout as in the sale history: company id, logo bytes, icon bytes.
        _rideHistoryDataSet.Company.Rows.Add(New Object() {companyId, companyBytes, imageBytes})
        _rideHistoryDataSet.B2CCustomer.CompanyIdColumn.DefaultValue = companyId

        Me._rideHistoryReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportRideHistoryTitle)

        ' The single customer row. Each Badge row added in the loop carries this customer Id
        ' explicitly, and the Badge table's default customer Id column holds the same value.
        _rideHistoryDataSet.B2CCustomer.Rows.Add(New Object() {companyId, b2cCustomerShortView.Id, b2cCustomerShortView.StringRepresentation})
        'Infos sur les Badges
        _rideHistoryDataSet.Badge.B2CCustomerIdColumn.DefaultValue = b2cCustomerShortView.Id
        ' A single GBadgeHisto instance is refilled by the find calls, which search by company
        ' code and customer code derived from the customer Id. If no first badge is found, the
        ' loop does not run and the Badge, Permission and RideHistory tables stay empty.
        Dim badgeHisto As GGCLient.GBadgeHisto = New GGCLient.GBadgeHisto
        Dim badgeExists As Boolean = GGlobal.MyGClient.FindFirstBadgeHisto(GBasic.GGBasic.GetCompanyCodeFromId(b2cCustomerShortView.Id), GBasic.GGBasic.GetCodeFromId(b2cCustomerShortView.Id), badgeHisto)
        ' FindFirst and FindNext refill the same badgeHisto on each pass, so its values are read
        ' before FindNextBadgeHisto moves on. The loop ends when no further badge is found.
        While badgeExists
            ' permissionCount is reset for each badge, so each Badge row reports only its own
            ' count.
            Dim permissionCount = 0
            Dim accessPermissions As PermissionResponseView = Nothing
            ' Permissions are requested with the login's company code and the badge number only
            ' when an access control is present. Otherwise accessPermissions stays Nothing and the
            ' fallback branch runs.
            If GAccessControl.CurrentAccessControl IsNot Nothing Then
                accessPermissions = GAccessControl.CurrentAccessControl.GetPermissions(GBasic.GGBasic.GetCompanyCodeFromId(login.CompanyId).Value, badgeHisto.NumBadge.Value)
            End If

            ' A null response, a null list and an empty list all lead to the fallback branch.
            If accessPermissions IsNot Nothing AndAlso accessPermissions.Permissions IsNot Nothing AndAlso accessPermissions.Permissions.Count > 0 Then
                ' The count is every permission returned. This includes permissions whose ticket
                ' is not found below, which add no Permission row.
                permissionCount = accessPermissions.Permissions.Count()

                For Each accessPermission In accessPermissions.Permissions
                    Dim ticket As New GData.GTicket
                    ' FindTicketWithoutKey fills ticket when it returns True. A permission whose
                    ' ticket is not found adds neither a Permission row nor any rides.
                    If GGlobal.MyGData.FindTicketWithoutKey(New GBasic.GBString(accessPermission.TicketCompanyCode), New GBasic.GBString(accessPermission.TicketCode), accessPermission.TicketUsage, ticket) Then

                        'Ajout de la permission dans le DataSet
                        _rideHistoryDataSet.Permission.Rows.Add(New Object() {badgeHisto.NumBadge.Value, accessPermission.Id, GGlobal.MyGData.GetLabel(ticket, accessPermission.TicketUsage)})

                        'GTEST-4906_BD
                        Dim rideFilter As New GSDControl.GRideFilter
                        ' The filter narrows the ride query to this badge, permission and ticket,
                        ' including the ticket usage.
                        rideFilter.CardSerialNumber = badgeHisto.NumBadge.Value
                        rideFilter.PermissionId = accessPermission.Id
                        rideFilter.PermissionSerialNumber = accessPermission.AccessControlPermId
                        rideFilter.TicketCompanyCode = ticket.CompanyCode.Value
                        rideFilter.TicketCode = ticket.Code.Value
                        rideFilter.Usage = accessPermission.TicketUsage
                        ' Rides are requested for the badge's period from delivery date to end of
                        ' validity. CurrentAccessControl is not checked again here, because this
                        ' branch runs only when a permissions response was obtained from it.
                        Dim rides As GSDControl.GCollectionGRideView = GSDControl.GAccessControl.CurrentAccessControl.GetRideHistory(companyId, badgeHisto.DeliveryDate.Value, badgeHisto.EndValidityDate.Value, rideFilter, True)

                        ' A null result adds no rides, but the Permission row already added stays.
                        If rides IsNot Nothing Then
                            For Each ride As GSDControl.GRideView In rides
                                ' Each ride row is keyed by the permission id, the same value held
                                ' in the second column of its Permission row, with the localized
                                ' access control text as its source.
                                _rideHistoryDataSet.RideHistory.Rows.Add(New Object() {accessPermission.Id,
                                                                                       FindMessage(LocalizationEnum.AccessControl),
                                                                                       ride.Location,
                                                                                       ride.RideDate,
                                                                                       ride.Operation,
                                                                                       ride.DebitCredit,
                                                                                       ride.Remaining,
                                                                                       ride.ErrorStatus})
                            Next
                        End If
                    End If
                Next
            Else
                ' With no permissions from access control, one row stands in for the badge, using
                ' the badge number as badge, permission id and label. permissionCount = 1 matches
                ' that single row, and the rides below are keyed by the badge number so they link
                ' to it.
                permissionCount = 1
                'Ajout de la permission dans le DataSet
                _rideHistoryDataSet.Permission.Rows.Add(New Object() {badgeHisto.NumBadge.Value, badgeHisto.NumBadge.Value, badgeHisto.NumBadge.Value})
                ' Only the card serial number is set, so the query covers all rides of the badge
                ' within its validity period.
                Dim rideFilter As New GSDControl.GRideFilter
                rideFilter.CardSerialNumber = badgeHisto.NumBadge.Value
                Dim rides As GSDControl.GCollectionGRideView = Nothing
                ' With no access control present the badge keeps its row and gets no rides.
                If GSDControl.GAccessControl.CurrentAccessControl IsNot Nothing Then
                    rides = GSDControl.GAccessControl.CurrentAccessControl.GetRideHistory(companyId, badgeHisto.DeliveryDate.Value, badgeHisto.EndValidityDate.Value, rideFilter, True)
                End If

                ' Rides stays Nothing when there is no access control, so the badge keeps its
                ' placeholder permission row and gets no ride rows.
                If rides IsNot Nothing Then
                    For Each ride As GSDControl.GRideView In rides
                        _rideHistoryDataSet.RideHistory.Rows.Add(New Object() {badgeHisto.NumBadge.Value,
                                                                               FindMessage(LocalizationEnum.AccessControl),
                                                                               ride.Location,
                                                                               ride.RideDate,
                                                                               ride.Operation,
                                                                               ride.DebitCredit,
                                                                               ride.Remaining,
                                                                               ride.ErrorStatus})
                    Next
                End If
            End If

            ' The Badge row is added only after its permission and ride rows. Its permission count
            ' is permissionCount as set in this pass.
            _rideHistoryDataSet.Badge.Rows.Add(New Object() {b2cCustomerShortView.Id, badgeHisto.NumBadge.Value, permissionCount, badgeHisto.DeliveryDate.Value, badgeHisto.EndValidityDate.Value, badgeHisto.Favourite.Value})
            ' FindNextBadgeHisto refills badgeHisto with the next badge. Its False result ends the
            ' loop after the current Badge row has been added.
            badgeExists = GGlobal.MyGClient.FindNextBadgeHisto(badgeHisto)
        End While

        ' The ride report's captions are set after the data is gathered, for each named text
        ' object in the report definition.
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("Badge"), TextObject).Text = FindMessage(LocalizationEnum.Badge)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("SerialNumber"), TextObject).Text = FindMessage(LocalizationEnum.SerialNumber)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("PermissionNumber"), TextObject).Text = FindMessage(LocalizationEnum.PermissionNumber)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("BeginDate"), TextObject).Text = FindMessage(LocalizationEnum.BeginDate)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("EndDate"), TextObject).Text = FindMessage(LocalizationEnum.EndDate)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("HistorySource"), TextObject).Text = FindMessage(LocalizationEnum.HistorySource)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("Location"), TextObject).Text = FindMessage(LocalizationEnum.Location)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("Date"), TextObject).Text = FindMessage(LocalizationEnum.DateRide)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("Operation"), TextObject).Text = FindMessage(LocalizationEnum.Operation)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("DebitCredit"), TextObject).Text = FindMessage(LocalizationEnum.DebitCredit)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("Remaining"), TextObject).Text = FindMessage(LocalizationEnum.Remaining)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("Identification"), TextObject).Text = FindMessage(LocalizationEnum.Identification)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("B2CCustomer"), TextObject).Text = FindMessage(LocalizationEnum.IdentificationB2C)
        DirectCast(Me._rideHistoryReport.ReportDefinition.ReportObjects("NotUsed"), TextObject).Text = FindMessage(LocalizationEnum.NotUsed)

        ' The data source is bound only after all Badge, Permission and RideHistory rows exist.
        Me._rideHistoryReport.SetDataSource(Me._rideHistoryDataSet)

        ' As in the sale history, the logo is hidden when the header left companyBytes as Nothing.
        Me._rideHistoryReport.SetParameterValue("PSuppressCompanyLogo", companyBytes Is Nothing)

        ' The returned report is the field instance, which stays valid until this method is called
        ' again.
        Return Me._rideHistoryReport
    End Function

#End Region 'Methods

End Class
