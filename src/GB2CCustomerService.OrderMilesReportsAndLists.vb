' Builds the customer order-history and miles-history Crystal reports, the extra grid reports and
' the pick lists used by the customer editor. It also records the grid limitation (family, account
' or normal) and finds the page on which a customer appears under that grid's filters and sorting.
' Each history report and its data set are kept in a field pair. A new call closes and disposes
' the previous pair before building a fresh one, so a returned report is only usable until the
' next call for the same kind. SetLimitation sets the grid type, family and account flag, and
' GetPageFromObject then reads them together with the per-grid sort and filter tables.
Imports Skidata.CRMServices
Imports Skidata.Services
Imports GBasic
Imports GData
Imports GGCLient
Imports SkiData.Resources

Partial Public Class GB2CCustomerService
    Inherits B2CCustomerService

#Region "Declarations"

#End Region 'Declarations

#Region "Reports"

#Region "Orders"
    ''' <summary>
    ''' Holds the data behind the last order-history report. It is disposed and replaced by the next
    ''' GetOrderHistoryReport call.
    ''' </summary>
    Private _orderHistoryDataSet As B2CCustomerDataSet
    ''' <summary>
    ''' The last order-history report handed to a caller. This class still owns it and closes it on
    ''' the next call.
    ''' </summary>
    Private _orderHistoryReport As OrderHistoryReport

    ''' <summary>
    ''' Fills a new data set with one company row, one customer row and the customer's orders,
    ''' writes the localized captions and footer totals, and binds the data set to the report. It
    ''' returns Nothing when either argument is Nothing or the order table cannot be loaded.
    ''' </summary>
    Public Overrides Function GetOrderHistoryReport(login As LoginView, b2cCustomerShortView As ShortView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If login Is Nothing OrElse b2cCustomerShortView Is Nothing Then
            Return Nothing
        End If

        ' Releases the report from the previous call before the field is overwritten. A caller
        ' still holding that report object will find it closed.
        If _orderHistoryReport IsNot Nothing Then
            _orderHistoryReport.Close()
            _orderHistoryReport.Dispose()
        End If

        If _orderHistoryDataSet IsNot Nothing Then
            _orderHistoryDataSet.Dispose()
        End If

        _orderHistoryDataSet = New B2CCustomerDataSet()
        _orderHistoryReport = New OrderHistoryReport()

        Dim companyId As String = "DummyCompanyId"
        Dim companyLogo As Byte() = Nothing

        ' The header setup receives companyId and companyLogo before they are stored in the
        ' Company row and before the logo-suppression parameter is set below.
        InitializeReportHeader(_orderHistoryReport, companyId, companyLogo, login)

        Dim iconOrders As Byte() = Nothing

        Using bmp As Drawing.Bitmap = ResourceAccessorNew.MyInstance.GetBitmap("SkiData.Resources.Objects.B2CCustomer-Order")
            iconOrders = InitializeIconReport(bmp)
        End Using

        ' The values are given in the Company table's column order: id, logo, then the orders
        ' icon.
        _orderHistoryDataSet.Company.Rows.Add(companyId, companyLogo, iconOrders)

        _orderHistoryDataSet.B2CCustomer.CompanyIdColumn.DefaultValue = companyId

        _orderHistoryReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportOrderHistoryTitle)

        _orderHistoryDataSet.B2CCustomer.Rows.Add(companyId, b2cCustomerShortView.Id, b2cCustomerShortView.StringRepresentation)

        ' Sets the customer id column's default, so Order rows added without their own customer id
        ' get this customer's id.
        _orderHistoryDataSet.Order.B2CCustomerIdColumn.DefaultValue = b2cCustomerShortView.Id

        Dim orderBalance As New GBDouble
        Dim orderBalancePrinted As New GBDouble
        Dim paymentBalance As New GBDouble
        Dim paymentBalancePrinted As New GBDouble

        ' When the customer is not found, the four totals below stay as freshly constructed
        ' GBDouble values, and the footer is built from those.
        Dim client As New GClient

        If GGlobal.MyGClient.FindClient(GGBasic.GetCompanyCodeFromId(b2cCustomerShortView.Id), GGBasic.GetCodeFromId(b2cCustomerShortView.Id), client) Then
            Dim isOk As Boolean

            Dim tableOrder As New DataTable()

            ' By this point the new report and data set are already stored in the fields, so an
            ' early return leaves them there to be disposed on the next call.
            isOk = GGlobal.MyGClient.UpdateOrdersTableForB2CCustomer(New GBString(login.CompanyId), client, tableOrder)

            If Not isOk Then
                Return Nothing
            End If

            ' Merge with MissingSchemaAction.Add brings in any columns of the loaded table that
            ' the typed Order table lacks, instead of dropping them.
            _orderHistoryDataSet.Order.Merge(tableOrder, False, MissingSchemaAction.Add)

            ' The Boolean argument selects one of two totals per kind. The True results feed the
            ' "printed" footer figures. A failed lookup counts as zero, so the report is still
            ' produced.
            If Not GGlobal.MyGClient.GetOrderTotal(client, False, orderBalance) Then
                orderBalance.Value = 0
            End If
            If Not GGlobal.MyGClient.GetOrderTotal(client, True, orderBalancePrinted) Then
                orderBalancePrinted.Value = 0
            End If
            If Not GGlobal.MyGClient.GetPaymentTotal(client, False, paymentBalance) Then
                paymentBalance.Value = 0
            End If
            If Not GGlobal.MyGClient.GetPaymentTotal(client, True, paymentBalancePrinted) Then
                paymentBalancePrinted.Value = 0
            End If
        End If

        ' TotalDebit is all orders and TotalCredit is all payments, each formatted in the main
        ' currency.
        CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("TotalDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = GGlobal.MyGData.MainCurrency.FormatCurr(orderBalance.Value + orderBalancePrinted.Value)
        CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("TotalCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = GGlobal.MyGData.MainCurrency.FormatCurr(paymentBalance.Value + paymentBalancePrinted.Value)

        ' Only a positive net balance goes in the debit column. A zero or negative net goes in the
        ' credit column as payments minus orders. Example: orders 100+20 and payments 50+10 give
        ' BalanceDebit 60. With equal sides, BalanceCredit shows a formatted zero.
        If orderBalance.Value + orderBalancePrinted.Value - paymentBalance.Value - paymentBalancePrinted.Value > 0 Then
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalanceDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = GGlobal.MyGData.MainCurrency.FormatCurr(orderBalance.Value + orderBalancePrinted.Value - paymentBalance.Value - paymentBalancePrinted.Value)
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalanceCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = String.Empty
        Else
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalanceCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = GGlobal.MyGData.MainCurrency.FormatCurr(paymentBalance.Value + paymentBalancePrinted.Value - orderBalance.Value - orderBalancePrinted.Value)
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalanceDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = String.Empty
        End If

        ' Applies the same rule to the printed figures only. Example: printed orders 20 and
        ' printed payments 30 give BalancePrintedCredit 10 and a blank debit.
        If orderBalancePrinted.Value - paymentBalancePrinted.Value > 0 Then
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalancePrintedDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = GGlobal.MyGData.MainCurrency.FormatCurr(orderBalancePrinted.Value - paymentBalancePrinted.Value)
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalancePrintedCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = String.Empty
        Else
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalancePrintedCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = GGlobal.MyGData.MainCurrency.FormatCurr(paymentBalancePrinted.Value - orderBalancePrinted.Value)
            CType(_orderHistoryReport.ReportFooterSection1.ReportObjects("BalancePrintedDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = String.Empty
        End If

        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Identification"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Identification)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("B2CCustomer"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.IdentificationB2C)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Orders"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Orders)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Status"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Status)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Date"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Date)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Type"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Type)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Identifier"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Identifier)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Debit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Debit)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Credit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Credit)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Total"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Total)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("Balance"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Balance)
        CType(_orderHistoryReport.ReportDefinition.ReportObjects("BalancePrinted"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.BalancePrinted)

        ' Binds the data set only after every row has been added.
        _orderHistoryReport.SetDataSource(_orderHistoryDataSet)

        ' Hides the logo in the report when no logo bytes are present at this point.
        _orderHistoryReport.SetParameterValue("PSuppressCompanyLogo", companyLogo Is Nothing)

        _orderHistoryReport.SetParameterValue("PCurrencyFormat", GGlobal.MyGData.MainCurrency.CFormat.VBtoCR())
        Dim codeAlpha As String = GGlobal.MyGData.MainCurrency.CodeAlpha.VBtoCR
        ' With WithBlank, a space is added on the side of the code that faces the amount. Example:
        ' code "EUR" placed Before becomes "EUR ", and placed After becomes " EUR".
        If GGlobal.MyGData.MainCurrency.WithBlank.Value Then
            If GGlobal.MyGData.MainCurrency.SymbolFirst.Value Then
                _orderHistoryReport.SetParameterValue("PCurrencyPlace", "Before")
                codeAlpha &= " "
            Else
                _orderHistoryReport.SetParameterValue("PCurrencyPlace", "After")
                codeAlpha = " " & codeAlpha
            End If
        Else
            If GGlobal.MyGData.MainCurrency.SymbolFirst.Value Then
                _orderHistoryReport.SetParameterValue("PCurrencyPlace", "Before")
            Else
                _orderHistoryReport.SetParameterValue("PCurrencyPlace", "After")
            End If
        End If
        _orderHistoryReport.SetParameterValue("PCurrencyCodeAlpha", codeAlpha)

        ' Passes the localized labels of the two order types to the report as parameters.
        _orderHistoryReport.SetParameterValue("PTypeOrder", GMOrder.GetTypeLabel(GMOrder.TypeEnum.Order))
        _orderHistoryReport.SetParameterValue("PTypeOrderPayment", GMOrder.GetTypeLabel(GMOrder.TypeEnum.OrderPayment))

        Return _orderHistoryReport
    End Function
#End Region

#Region "Miles History"
    ''' <summary>
    ''' Holds the data behind the last miles-history report. It is disposed on the next
    ''' GetMilesHistoryReport call.
    ''' </summary>
    Private _milesHistoryDataSet As B2CCustomerDataSet
    ''' <summary>
    ''' The last miles-history report returned. This class closes it on the next call.
    ''' </summary>
    Private _milesHistoryReport As MilesHistoryReport

    ''' <summary>
    ''' Builds the miles-history report from the customer's mile entries. Each entry becomes a row,
    ''' and the entries are summed into credit (quantity zero or above) and debit (negative
    ''' quantity) totals for the footer. It returns Nothing only when an argument is Nothing.
    ''' </summary>
    Public Overrides Function GetMilesHistoryReport(login As LoginView, b2cCustomerShortView As ShortView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If login Is Nothing OrElse b2cCustomerShortView Is Nothing Then
            Return Nothing
        End If

        If _milesHistoryReport IsNot Nothing Then
            _milesHistoryReport.Close()
            _milesHistoryReport.Dispose()
        End If

        If _milesHistoryDataSet IsNot Nothing Then
            _milesHistoryDataSet.Dispose()
        End If

        _milesHistoryDataSet = New B2CCustomerDataSet()
        _milesHistoryReport = New MilesHistoryReport()

        Dim companyId As String = "DummyCompanyId"
        Dim companyLogo As Byte() = Nothing

        InitializeReportHeader(_milesHistoryReport, companyId, companyLogo, login)

        Dim iconMiles As Byte() = Nothing
        Using imgMiles As System.Drawing.Bitmap = SkiData.Resources.CashDeskServices.ResourceAccessor.MyInstance.GetBitmap("SkiData.Resources.CashDeskServices.Objects.Loyalty")
            iconMiles = InitializeIconReport(imgMiles)
        End Using

        _milesHistoryDataSet.Company.Rows.Add(companyId, companyLogo, iconMiles)

        _milesHistoryDataSet.B2CCustomer.CompanyIdColumn.DefaultValue = companyId

        _milesHistoryReport.SummaryInfo.ReportTitle = FindMessage(LocalizationEnum.ReportMilesHistoryTitle)

        _milesHistoryDataSet.B2CCustomer.Rows.Add(companyId, b2cCustomerShortView.Id, b2cCustomerShortView.StringRepresentation)
        _milesHistoryDataSet.MilesHistory.B2CCustomerIdColumn.DefaultValue = b2cCustomerShortView.Id

        Dim totalDebit As Integer = 0
        Dim totalCredit As Integer = 0

        Dim listOfMiles As List(Of GGCLient.GMileHisto)

        ' The client object carries only the company code and code split out of the customer id,
        ' and those two fields are the only ones set before GetAllMiles is called.
        Dim client As New GGCLient.GClient
        client.CompanyCode.Value = GBasic.GGBasic.GetCompanyCodeFromId(b2cCustomerShortView.Id).Value
        client.Code.Value = GBasic.GGBasic.GetCodeFromId(b2cCustomerShortView.Id).Value
        listOfMiles = client.GetAllMiles()

        ' A Nothing or empty list adds no rows and leaves both totals at 0, so the footer shows 0
        ' and BalanceDebit shows 0.
        If listOfMiles IsNot Nothing AndAlso listOfMiles.Count > 0 Then
            Dim cashier As GCashier
            For Each mile As GMileHisto In listOfMiles
                ' A quantity of zero counts as credit. totalDebit stays zero or negative, which is
                ' why Math.Abs is applied when it is displayed.
                If mile.Quantity >= 0 Then
                    totalCredit += mile.Quantity
                Else
                    totalDebit += mile.Quantity
                End If

                Dim historyRow As B2CCustomerDataSet.MilesHistoryRow = _milesHistoryDataSet.MilesHistory.NewMilesHistoryRow
                historyRow.Label = mile.Label.Value

                ' The cashier is looked up per entry. When none is found, the row's Cashier column
                ' is left unset.
                cashier = GDataProxy.GetCashier(mile.UserCompanyCode, mile.UserCode)
                If cashier IsNot Nothing Then
                    historyRow.Cashier = cashier.Name.Value
                End If

                historyRow.OperationDate = mile.OperationDate.Value
                historyRow.Value = mile.Quantity

                _milesHistoryDataSet.MilesHistory.AddMilesHistoryRow(historyRow)
            Next mile
        End If

        ' Example: entries +150 and -40 give TotalDebit "40" and TotalCredit "150".
        CType(_milesHistoryReport.ReportFooterSection1.ReportObjects("TotalDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CStr(Math.Abs(totalDebit))
        CType(_milesHistoryReport.ReportFooterSection1.ReportObjects("TotalCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CStr(Math.Abs(totalCredit))

        ' Credit wins only when strictly larger. Continuing the example, 150 > 40 gives
        ' BalanceCredit "110". Equal totals fall to the debit side and show "0".
        If totalCredit > Math.Abs(totalDebit) Then
            CType(_milesHistoryReport.ReportFooterSection1.ReportObjects("BalanceCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CStr(Math.Abs(totalCredit + totalDebit))
            CType(_milesHistoryReport.ReportFooterSection1.ReportObjects("BalanceDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = String.Empty
        Else
            CType(_milesHistoryReport.ReportFooterSection1.ReportObjects("BalanceCredit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = String.Empty
            CType(_milesHistoryReport.ReportFooterSection1.ReportObjects("BalanceDebit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CStr(Math.Abs(totalCredit + totalDebit))
        End If

        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Identification"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Identification)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("B2CCustomer"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.IdentificationB2C)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Miles"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Miles)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Date"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Date)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Label"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Label)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Cashier"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Cashier)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Debit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Debit)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Credit"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Credit)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Total"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Total)
        CType(_milesHistoryReport.ReportDefinition.ReportObjects("Balance"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FindMessage(LocalizationEnum.Balance)

        _milesHistoryReport.SetDataSource(_milesHistoryDataSet)

        ' Unlike the order report, no currency parameters are set, because miles are printed as
        ' plain integers.
        _milesHistoryReport.SetParameterValue("PSuppressCompanyLogo", companyLogo Is Nothing)

        Return _milesHistoryReport
    End Function

#End Region

    ''' <summary>
    ''' Returns Nothing when the customer is Nothing, has no family id, or the family cannot be
    ''' resolved. Otherwise it delegates to the shared family report in its members-for-B2C variant.
    ''' </summary>
    Public Overrides Function GetFamilyMembersReport(login As LoginView, b2cCustomer As B2CCustomerView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If b2cCustomer Is Nothing OrElse String.IsNullOrEmpty(b2cCustomer.FamilyId) Then
            Return Nothing
        End If
        Dim familyShort As ShortView = FamilyServiceManager.MyInstance.GetShortView(login, b2cCustomer.FamilyId)

        If familyShort Is Nothing Then
            Return Nothing
        End If

        Return HelperModule.GetFamilyReport(login, familyShort, HelperModule.FamilyReport.MembersForB2C)

    End Function

    ''' <summary>
    ''' Each ReportView id is the enum member's name, and GetAdditionalReport matches on that same
    ''' string to pick the report to build.
    ''' </summary>
    Public Overrides Function GetAdditionalReports(login As LoginView) As ReportView()
        Dim rvB2CCustomerCardGrid As ReportView = New ReportView(LocalizationEnum.ReportCardsGrid.ToString(), FindMessage(LocalizationEnum.ReportCardsGrid))
        Dim rvB2CCustomerFamilyGrid As ReportView = New ReportView(LocalizationEnum.ReportFamiliesGrid.ToString(), FindMessage(LocalizationEnum.ReportFamiliesGrid))

        Return New ReportView() {rvB2CCustomerCardGrid, rvB2CCustomerFamilyGrid}
    End Function


    ''' <summary>
    ''' A Nothing view or an unrecognized id is passed to the base class implementation.
    ''' </summary>
    Public Overrides Function GetAdditionalReport(login As LoginView, additionalReport As ReportView) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If additionalReport IsNot Nothing Then
            Select Case additionalReport.Id
                Case LocalizationEnum.ReportCardsGrid.ToString()
                    Return GetB2CCustomerCardsGridReport(login)
                Case LocalizationEnum.ReportFamiliesGrid.ToString()
                    Return GetB2CCustomerFamiliesGridReport(login)
            End Select
        End If

        Return MyBase.GetAdditionalReport(login, additionalReport)
    End Function

#End Region 'Reports

#Region "Info lists"

    ''' <summary>
    ''' Returns the choices for one customer field, with a "None" entry at index 0 ahead of the
    ''' items. It returns Nothing when login is Nothing or no items exist.
    ''' </summary>
    Public Overrides Function GetListItem(login As LoginView, b2CCustomerDataList As B2CCustomerDataListEnum) As ShortView()
        If login Is Nothing Then
            Return Nothing
        End If

        Dim listType As HelperModule.InfoListType = HelperModule.InfoListType.None

        Select Case b2CCustomerDataList
            Case B2CCustomerDataListEnum.Contract
                ' The key is the display text followed by the id, so contracts sort by name and
                ' two contracts with the same name stay apart. SortedList.Add throws if the same
                ' combined key occurs twice.
                Dim sortedByDisplayName As New SortedList(Of String, ShortView)
                Dim listOfAllContractCustomer As New List(Of GContractCustomer)

                If GGlobal.MyGData.FindAllContractCustomer(GGBasic.GetCompanyCodeFromId(login.CompanyId), listOfAllContractCustomer) Then
                    For Each contractCustomer As GContractCustomer In listOfAllContractCustomer
                        Dim contractView As New ShortView(GGBasic.FormatId(contractCustomer.CompanyCode, contractCustomer.Code), contractCustomer.Code.Value, GGlobal.MyGData.GetLabel(contractCustomer))

                        sortedByDisplayName.Add(contractView.StringRepresentation & contractView.Id, contractView)
                    Next
                End If

                If sortedByDisplayName.Count > 0 Then
                    ' In VB the bound given is the upper index, so the array has Count + 1 slots.
                    ' Example: 3 contracts give 4 slots, with contracts in slots 1 to 3.
                    Dim contractList() As ShortView = New ShortView(sortedByDisplayName.Count) {}

                    sortedByDisplayName.Values.CopyTo(contractList, 1)

                    contractList.SetValue(New ShortView("None", String.Empty, String.Empty), 0)

                    Return contractList
                End If
            ' When no contract is found, the Contract case adds nothing and falls through with
            ' listType still None to the generic lookup below, as does any enum value not handled
            ' here.
            Case B2CCustomerDataListEnum.ClientType
                listType = HelperModule.InfoListType.ClientType
            Case B2CCustomerDataListEnum.Country
                listType = HelperModule.InfoListType.Country
            Case B2CCustomerDataListEnum.Heading
                listType = HelperModule.InfoListType.Heading
            Case B2CCustomerDataListEnum.Nationality
                listType = HelperModule.InfoListType.Nationality
            Case B2CCustomerDataListEnum.FiliationBond
                listType = HelperModule.InfoListType.FiliationBond
        End Select

        Dim items() As ShortView = HelperModule.GetShortViewItems(listType)

        If items IsNot Nothing AndAlso items.Length > 0 Then
            ' This has items.Length + 1 elements, so slot 0 can take the "None" entry ahead of the
            ' copied items.
            Dim result(items.Length) As ShortView

            items.CopyTo(result, 1)

            result.SetValue(New ShortView("None", String.Empty, String.Empty), 0)

            Return result

        End If

        Return Nothing
    End Function


#End Region

#Region "SetLimitation"

    ''' <summary>
    ''' Resets the family, account flag and grid type, then picks a grid type from the limitation.
    ''' It always reports success, even when the limitation could not be applied and the grid stays
    ''' Normal.
    ''' </summary>
    Public Overrides Function SetLimitation(login As LoginView, limitationView As ObjectPadLimitationView) As ValidationView
        _selectedB2CCustomerFamily = Nothing
        _isMilesAccountLimitation = False

        _actualGridType = GridTypeEnum.Normal
        ' TypeOf on LimitationType checks that the boxed value is of the customer limitation enum
        ' before it is converted with CInt below.
        If limitationView IsNot Nothing AndAlso TypeOf (limitationView) Is B2CCustomerLimitationView AndAlso TypeOf (limitationView.LimitationType) Is B2CCustomerLimitationEnum Then
            Dim b2cCustomerId As String = Nothing
            ' Only a single id is used. With zero or several ids, b2cCustomerId stays Nothing and
            ' is passed to the lookups as is.
            If limitationView.LimitationIds IsNot Nothing AndAlso limitationView.LimitationIds.Length = 1 Then
                b2cCustomerId = limitationView.LimitationIds(0)
            End If

            If CInt(limitationView.LimitationType) = B2CCustomerLimitationEnum.Family Then
                ' The Family grid is chosen only when the family view resolves. Otherwise the
                ' field stays Nothing and the grid stays Normal.
                _selectedB2CCustomerFamily = HelperModule.GetFamilyView(login, b2cCustomerId)
                If _selectedB2CCustomerFamily IsNot Nothing Then
                    _actualGridType = GridTypeEnum.Family
                End If
            ElseIf CInt(limitationView.LimitationType) = B2CCustomerLimitationEnum.Account Then
                Dim customerShortView As ShortView = B2CCustomerServiceManager.MyInstance.GetShortView(login, b2cCustomerId)
                ' Account mode needs the customer to resolve. Its flag is passed to the page
                ' search as the account limitation.
                _isMilesAccountLimitation = customerShortView IsNot Nothing
                If _isMilesAccountLimitation Then
                    _actualGridType = GridTypeEnum.Account
                End If
            End If
        End If
        'if Limitation mode is not initialized yet, do it.
        If Not _sortOrders.ContainsKey(_actualGridType) Then
            ' Sort and filter state is created once per grid type, the first time that type is
            ' used. Later calls keep the existing sort and filter settings.
            InitializeInternalValues(_actualGridType)
        End If
        Return New ValidationView(True)
    End Function
#End Region 'SetLimitation

#Region "Find Page"

    ''' <summary>
    ''' Returns -1 for an empty id. Otherwise it asks the client layer which page holds the object
    ''' under the current grid type's filters, sort, family and account flag, so SetLimitation's
    ''' state must be current first.
    ''' </summary>
    Public Overrides Function GetPageFromObject(login As LoginView, objectId As String) As Integer
        If String.IsNullOrEmpty(objectId) Then
            Return -1
        End If

        ' Each sort column gets the direction stored for it under the same grid type.
        Dim sortValues As New Dictionary(Of String, GDeclaration.ESortDirection)()
        For Each sortParameter As String In _sortOrders(_actualGridType)
            sortValues(sortParameter) = _sortDirections(_actualGridType)(sortParameter)
        Next sortParameter

        ' A family parent is passed only in Family mode. The constructor takes the code first,
        ' then the company code, both split from the family id.
        Dim parentFamily As New GCodeAndCompany
        If _selectedB2CCustomerFamily IsNot Nothing Then
            parentFamily = New GCodeAndCompany(GGBasic.GetCodeFromId(_selectedB2CCustomerFamily.Id).Value, GGBasic.GetCompanyCodeFromId(_selectedB2CCustomerFamily.Id).Value)
        Else
            parentFamily = Nothing
        End If

        Return GGlobal.MyGClient.GetClientsPadPage(GGBasic.GetCompanyCodeFromId(login.CompanyId), _filtersFromString(_actualGridType),
                                                   _filtersFromInfoList(_actualGridType), _filtersFromTimePeriod(_actualGridType), sortValues, parentFamily,
                                                   _isMilesAccountLimitation, objectId)

    End Function

#End Region 'Find Page


#Region "ListItem"

    ''' <summary>
    ''' Starts with the contract-customer bits, which are disabled in every case. A cashier without
    ''' the "SCRMConfig" permission, or a call without a login, also gets the filter-information and
    ''' grid-state bits disabled.
    ''' </summary>
    Public Overrides Function GetDisabledProperties(login As LoginView, b2cCustomer As B2CCustomerView) As AvailableProperties4B2CCustomerWindow
        Dim availableBits As AvailableProperties4B2CCustomerWindow = AvailableProperties4B2CCustomerWindow.AvailContractCustomer4B2CCustomerWindowBits

        Dim allowedFromCashier As Boolean = False
        If login IsNot Nothing Then
            Dim cashier As GCashier = GDataProxy.GetCashier(login.UserId)

            If cashier IsNot Nothing Then
                allowedFromCashier = cashier.Allow("SCRMConfig")
            End If
        End If
        If Not allowedFromCashier Then
            availableBits = availableBits Or AvailableProperties4B2CCustomerWindow.FilterInformation4B2CCustomerWindowBits
            availableBits = availableBits Or AvailableProperties4B2CCustomerWindow.GridState4B2CCustomerWindowBits
        End If
        Return availableBits

    End Function

    ''' <summary>
    ''' Begins from a fixed base mask. Four more bits are ORed in when the customer is Nothing, has
    ''' an empty id, or is listed in _addNewB2CCustomer.
    ''' </summary>
    Public Overrides Function GetHiddenProperties(login As LoginView, b2cCustomer As B2CCustomerView) As AvailableProperties4B2CCustomerWindow
        Dim availableBits As AvailableProperties4B2CCustomerWindow = CType(4947802324992L, AvailableProperties4B2CCustomerWindow)

        If b2cCustomer Is Nothing OrElse String.IsNullOrEmpty(b2cCustomer.Id) OrElse _addNewB2CCustomer.ContainsKey(b2cCustomer.Id) Then
            availableBits = availableBits Or CType(2147483648L, AvailableProperties4B2CCustomerWindow) Or CType(8589934592L, AvailableProperties4B2CCustomerWindow) _
                Or CType(274877906944L, AvailableProperties4B2CCustomerWindow) Or CType(4294967296L, AvailableProperties4B2CCustomerWindow)
        End If
        Return availableBits
    End Function
#End Region

End Class
