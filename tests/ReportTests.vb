Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports GCRMService
Imports Skidata.CRMServices
Imports Skidata.Services

''' <summary>
''' Checks the customer and family services' Crystal reports against the seed store; each test
''' starts the program anew and reads the report's data tables, text objects and parameters.
''' </summary>
Public Class ReportTests

  Private Const Paul As String = "SKI|050000001"
  Private Const Julie As String = "SKI|050000002"
  Private Const Anne As String = "SKI|050000003"
  Private Const Luc As String = "SKI|050000004"

  ''' <summary>
  ''' Looks the object up at report-definition level and casts it to TextObject, so a name that is
  ''' missing or belongs to another kind of object fails the test.
  ''' </summary>
  Private Shared Function Text(report As ReportDocument, name As String) As String
    Return CType(report.ReportDefinition.ReportObjects(name), TextObject).Text
  End Function

  ''' <summary>
  ''' Reads text objects from the section at index 10, where these reports keep their totals and
  ''' balances.
  ''' </summary>
  Private Shared Function Footer(report As ReportDocument, name As String) As String
    Return CType(report.ReportDefinition.Sections(10).ReportObjects(name), TextObject).Text
  End Function

  Private Shared Function Rows(report As ReportDocument, table As String) As DataRow()
    Return report.DataSource.Tables(table).Rows.Cast(Of DataRow)().ToArray()
  End Function

  Private Shared Function Column(report As ReportDocument, table As String, name As String) As Object()
    Return Rows(report, table).Select(Function(r) r(name)).ToArray()
  End Function

  ''' <summary>
  ''' The history reports take a short view rather than an id.
  ''' </summary>
  Private Shared Function ShortViewOf(id As String) As ShortView
    Return Customers().GetShortView(Cashier, id)
  End Function

  ''' <summary>
  ''' Single() also checks that exactly one family service is registered; Start clears the
  ''' registrations each time, so repeated starts do not stack services.
  ''' </summary>
  Private Shared Function Families() As FamilyService
    Return FamilyServiceManager.MyInstance.RegisteredServices.Single()
  End Function

#Region "Customer sheet"

  <Fact>
  Public Sub CustomerSheetOfPaulHoldsHisDataCardsLinkedMilesCardsAndParameters()
    Using Start()
      Dim report As ReportDocument = Customers().GetReportSheet(Cashier, Paul)
      Assert.Equal("Customer sheet", report.SummaryInfo.ReportTitle)
      ' A sheet for one customer has exactly one body row.
      Dim body As DataRow = Rows(report, "B2CCustomerBody").Single()
      ' The body holds labels from the info lists, not their codes.
      Assert.Equal({"Martin", "Paul", "Switzerland", "Adult", "Hotel Alpina", "Swiss", "Mr"},
                   {body("Name"), body("FirstName"), body("Country"), body("ClientType"), body("ContractCustomer"), body("Nationality"), body("Heading")})
      Assert.Equal({"Martin family", "Family head", "Parent"}, {body("Family"), body("FamilyHead"), body("FiliationBond")})
      Assert.Equal(420, CInt(body("MilesAmount")))
      Dim card As DataRow = Rows(report, "CardHistory").Single()
      Assert.Equal({"10000001", "Miles account", "MILES"}, {card("NumBadge"), card("ContractType"), card("ContractCode")})
      ' The linked card belongs to Julie, so its ContractType column holds her text form instead
      ' of a contract label.
      Dim linked As DataRow = report.Subreports("LinkedMilesCards").DataSource.Tables("CardHistory").Rows.Cast(Of DataRow)().Single()
      Assert.Equal({"10000002", "Martin Julie (050000002)"}, {linked("NumBadge"), linked("ContractType")})
      Assert.Equal({"Allowed", "Not allowed", "", "Several cards allowed", "Miles account"},
                   {Text(report, "MailsAllowedOrNotValue"), Text(report, "ThirdPartAllowedOrNot"), Text(report, "BadAddressValue"), Text(report, "CardQuantity"), Text(report, "MilesHistory")})
      Assert.Equal("Female", report.ParameterValues("PFemale"))
      Assert.Equal("Male", report.ParameterValues("PMale"))
      ' Miles stay visible because Paul has a miles account with a balance of 420.
      Assert.False(CBool(report.ParameterValues("PSuppressMiles")))
      Assert.False(CBool(report.ParameterValues("PSuppressCompanyLogo")))
    End Using
  End Sub

  <Fact>
  Public Sub SheetFlagsOfACustomerWithBadAddressOneCardAndNoMiles()
    Using Start()
      Dim report As ReportDocument = Customers().GetReportSheet(Cashier, Luc)
      Assert.Equal({"Bad address", "Not allowed", "One card allowed"},
                   {Text(report, "BadAddressValue"), Text(report, "MailsAllowedOrNotValue"), Text(report, "CardQuantity")})
      ' With a miles amount of 0, the sheet hides its miles part.
      Assert.Equal(0, CInt(Rows(report, "B2CCustomerBody").Single()("MilesAmount")))
      Assert.True(CBool(report.ParameterValues("PSuppressMiles")))
      Assert.Empty(Rows(report, "CardHistory"))
    End Using
  End Sub

  <Fact>
  Public Sub SheetPictureIsTheCustomersPhotoOrElseTheNoOwnerPicture()
    Using Start()
      ' The fallback picture is a non-public static resource property, so it is read by
      ' reflection.
      Dim noOwner As System.Drawing.Bitmap = GetType(GGCRMService).Assembly.GetType("GCRMService.My.Resources.Resources") _
        .GetProperty("NoOwnerPicture", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing, Nothing)
      Dim expected As New MemoryStream()
      ' Saved as BMP so its bytes can be compared with the sheet's Picture column byte for byte.
      noOwner.Save(expected, System.Drawing.Imaging.ImageFormat.Bmp)
      Dim withoutPhoto As Byte() = Rows(Customers().GetReportSheet(Cashier, Luc), "B2CCustomerBody").Single()("Picture")
      Assert.Equal(expected.ToArray(), withoutPhoto)

      ' The odd 7x5 size makes the decoded picture identifiable as this customer's own photo.
      Dim customer As B2CCustomerView = NewCustomer("Photo", photo:=New System.Drawing.Bitmap(7, 5))
      Dim withPhoto As Byte() = Rows(Customers().GetReportSheet(Cashier, customer.Id), "B2CCustomerBody").Single()("Picture")
      Using picture As New System.Drawing.Bitmap(New MemoryStream(withPhoto))
        Assert.Equal(New System.Drawing.Size(7, 5), picture.Size)
      End Using
    End Using
  End Sub

  <Fact>
  Public Sub SheetCardHistoryIsNewestFirstWithTheBlockingReasonLabel()
    Using Start()
      Dim cards As DataRow() = Rows(Customers().GetReportSheet(Cashier, Anne), "CardHistory")
      ' Newest card first: the active card has empty cause fields, and the older card shows its
      ' blocking reason label "Lost" and a cause date.
      Assert.Equal({"10000004", "10000003"}, cards.Select(Function(r) r("NumBadge")).ToArray())
      Assert.Equal({"", ""}, {cards(0)("CauseListCode"), cards(0)("CauseDate")})
      Assert.Equal("Lost", cards(1)("CauseListCode"))
      Assert.NotEmpty(CStr(cards(1)("CauseDate")))
    End Using
  End Sub

  <Fact>
  Public Sub SheetContractTypeOfALinkedMilesCardIsItsOwner()
    Using Start()
      Dim report As ReportDocument = Customers().GetReportSheet(Cashier, Julie)
      ' Julie's only card is a linked miles card, so it names its owner and her sheet hides the
      ' miles part.
      Assert.Equal("Martin Paul (050000001)", Rows(report, "CardHistory").Single()("ContractType"))
      Assert.True(CBool(report.ParameterValues("PSuppressMiles")))
    End Using
  End Sub

  <Fact>
  Public Sub SheetNeedsLoginAndIdAndAnUnknownCustomerGivesAnEmptySheet()
    Using Start()
      ' A missing login or an empty id gives no report; an unknown id still gives a titled sheet
      ' with empty tables.
      Assert.Null(Customers().GetReportSheet(Nothing, Paul))
      Assert.Null(Customers().GetReportSheet(Cashier, ""))
      Dim report As ReportDocument = Customers().GetReportSheet(Cashier, "SKI|999999999")
      Assert.Empty(Rows(report, "B2CCustomer"))
      Assert.Empty(Rows(report, "B2CCustomerBody"))
      Assert.Equal("Customer sheet", report.SummaryInfo.ReportTitle)
    End Using
  End Sub

#End Region

#Region "Grid reports"

  <Fact>
  Public Sub GridReportListsTheCustomersWithHeaderAndCaptions()
    Using Start()
      Dim report As ReportDocument = Customers().GetGridReport(Cashier)
      Assert.Equal("Customers", report.SummaryInfo.ReportTitle)
      ' Superset is used because customers saved by other tests in the run may also appear; only
      ' the seed four must be present.
      Assert.Superset(New HashSet(Of Object) From {Paul, Julie, Anne, Luc}, New HashSet(Of Object)(Column(report, "GridReport", "Id")))
      Dim paulRow As DataRow = Rows(report, "GridReport").Single(Function(r) r("Id").Equals(Paul))
      Assert.Equal({"SKI", "Martin", "Paul", "Verbier", "Switzerland"}, {paulRow("CompanyId"), paulRow("Name"), paulRow("SurName"), paulRow("Town"), paulRow("CountryLabel")})
      Assert.Equal("SKI", Rows(report, "Company").Single()("Id"))
      ' The filter header subreport reads the very same data set object as the main report.
      Assert.Same(report.DataSource, report.Subreports("FilterHeader.rpt").DataSource)
      Assert.Equal({"Name", "Filter"}, {Text(report, "NameColumn"), Text(report.Subreports("FilterHeader.rpt"), "Filter")})
      Assert.False(CBool(report.ParameterValues("PSuppressCompanyLogo")))
      Assert.Null(Customers().GetGridReport(Nothing))
    End Using
  End Sub

  <Fact>
  Public Sub CardsGridReportListsFavouriteCardsAndItsIcons()
    Using Start()
      Dim cards As ReportView = Customers().GetAdditionalReports(Cashier).Single(Function(v) v.Id = "ReportCardsGrid")
      Assert.Equal("Cards", cards.StringRepresentation)
      Dim report As ReportDocument = Customers().GetAdditionalReport(Cashier, cards)
      Assert.Equal("Cards", report.SummaryInfo.ReportTitle)
      Dim numbers As Object() = Column(report, "CardHistory", "NumBadge")
      ' Anne's older, blocked card 10000003 is not in the grid, while her newer card 10000004 is.
      Assert.Superset(New HashSet(Of Object) From {"10000001", "10000002", "10000004"}, New HashSet(Of Object)(numbers))
      Assert.DoesNotContain("10000003", numbers)
      Assert.Equal("Favourite card number", Text(report, "Card"))
      ' The icons sit as image bytes in one row of the Pictures table, each one 16x16.
      Dim icons As DataRow = Rows(report, "Pictures").Single()
      For Each name As String In {"BlockedWhite", "BlockedGrey", "ValidWhite", "ValidGrey"}
        Using icon As New System.Drawing.Bitmap(New MemoryStream(CType(icons(name), Byte())))
          Assert.Equal(New System.Drawing.Size(16, 16), icon.Size)
        End Using
      Next
    End Using
  End Sub

  <Fact>
  Public Sub FamiliesGridReportListsTheFamilyOfEachCustomer()
    Using Start()
      Dim families As ReportView = Customers().GetAdditionalReports(Cashier).Single(Function(v) v.Id = "ReportFamiliesGrid")
      Dim report As ReportDocument = Customers().GetAdditionalReport(Cashier, families)
      Assert.Equal("Families", report.SummaryInfo.ReportTitle)
      Dim familyRows As DataRow() = Rows(report, "GridReportFamily")
      Assert.Equal({"SKI|FAM001", "Martin family"}, {familyRows.Single(Function(r) r("B2CCustomerId").Equals(Paul))("Id"), familyRows.Single(Function(r) r("B2CCustomerId").Equals(Julie))("Name")})
      ' Rows are keyed by customer; Luc has no family, so he has no row.
      Assert.DoesNotContain(Luc, Column(report, "GridReportFamily", "B2CCustomerId"))
      Assert.Equal({"Family name", "Family code"}, {Text(report, "FamilyName"), Text(report, "FamilyCode")})
    End Using
  End Sub

  <Fact>
  Public Sub AdditionalReportNeedsAKnownViewAndALogin()
    Using Start()
      Dim views As ReportView() = Customers().GetAdditionalReports(Cashier)
      ' Exactly two additional reports, in this order; a view that is Nothing or unknown, or a
      ' missing login, gives Nothing.
      Assert.Equal({"ReportCardsGrid", "ReportFamiliesGrid"}, views.Select(Function(v) v.Id).ToArray())
      Assert.Null(Customers().GetAdditionalReport(Cashier, Nothing))
      Assert.Null(Customers().GetAdditionalReport(Cashier, New ReportView("Other", "Other")))
      Assert.Null(Customers().GetAdditionalReport(Nothing, views(0)))
      Assert.Null(Customers().GetAdditionalReport(Nothing, views(1)))
    End Using
  End Sub

#End Region

#Region "History reports"

  <Fact>
  Public Sub SaleHistoryListsPaulsSalesWithCurrencyParameters()
    Using Start()
      Dim report As ReportDocument = Customers().GetSaleHistoryReport(Cashier, ShortViewOf(Paul))
      Assert.Equal("Sale history", report.SummaryInfo.ReportTitle)
      ' The customer row holds the company, the id and the text form, in that column order.
      Assert.Equal({"SKI", Paul, "Martin Paul (050000001)"}, Rows(report, "B2CCustomer").Single().ItemArray)
      Dim sales As DataRow() = Rows(report, "SaleHistory")
      Assert.Equal({"DAY60", "DAY10"}, sales.Select(Function(r) r("TicketCode")).ToArray())
      ' The boxed values are compared with Equals, so 290.0F matches only a Single Amount column
      ' and 1 only an Integer quantity.
      Assert.Equal({"Adult", "6-day pass", 1, 290.0F}, {sales(0)("PriceGroupLabel"), sales(0)("TicketLabel"), sales(0)("TicketQuantity"), sales(0)("Amount")})
      Assert.Equal(124.0F, sales(1)("Amount"))
      ' Currency parameters: the code comes after the amount with a leading space, and amounts
      ' show two decimals.
      Assert.Equal("After", report.ParameterValues("PCurrencyPlace"))
      Assert.Equal(" EUR", report.ParameterValues("PCodeAlpha"))
      Assert.Equal("#,##0.00", report.ParameterValues("PFormat"))
      Assert.Equal("Sales", Text(report, "Sales"))
    End Using
  End Sub

  <Fact>
  Public Sub RideHistoryListsThePermissionsAndRidesOfPaulsBadge()
    Using Start()
      Dim report As ReportDocument = Customers().GetRideHistoryReport(Cashier, ShortViewOf(Paul))
      Assert.Equal("Ride history", report.SummaryInfo.ReportTitle)
      Dim badge As DataRow = Rows(report, "Badge").Single()
      ' PermissionsNumber counts the badge's permissions, here 2.
      Assert.Equal({Paul, "10000001", 2}, {badge("B2CCustomerId"), badge("Id"), badge("PermissionsNumber")})
      Assert.Equal({"10000001", "P-10000001-1", "6-day pass"}, Rows(report, "Permission")(0).ItemArray)
      Assert.Equal({"10000001", "P-10000001-2", "Day pass"}, Rows(report, "Permission")(1).ItemArray)
      Dim rides As DataRow() = Rows(report, "RideHistory")
      ' Rides come grouped by permission: three for the first, then two for the second.
      Assert.Equal({"P-10000001-1", "P-10000001-1", "P-10000001-1", "P-10000001-2", "P-10000001-2"}, rides.Select(Function(r) r("PermissionId")).ToArray())
      Assert.Equal({"Access control", "Valley station gondola", "Entry"}, {rides(0)("HistorySource"), rides(0)("Location"), rides(0)("Operation")})
      Assert.Equal("Ticket used up", rides(4)("ErrorStatus"))
    End Using
  End Sub

  <Fact>
  Public Sub RideHistoryGivesABadgeWithoutPermissionsOneRowOfItsOwn()
    Using Start()
      Dim report As ReportDocument = Customers().GetRideHistoryReport(Cashier, ShortViewOf(Anne))
      ' Anne's badges have no permissions, yet each one gets a count of 1 and a Permission row
      ' filled with the badge number in every column.
      Assert.Equal({"10000003", "10000004"}, Column(report, "Badge", "Id"))
      Assert.Equal({1, 1}, Column(report, "Badge", "PermissionsNumber"))
      Assert.Equal({"10000003", "10000003", "10000003"}, Rows(report, "Permission")(0).ItemArray)
      Assert.Empty(Rows(report, "RideHistory"))
    End Using
  End Sub

  <Fact>
  Public Sub OrderHistoryOfPaulTotalsOrdersAndPaymentsInTheFooter()
    Using Start()
      Dim report As ReportDocument = Customers().GetOrderHistoryReport(Cashier, ShortViewOf(Paul))
      Assert.Equal("Order history", report.SummaryInfo.ReportTitle)
      ' Orders and payments share one table, in this order.
      Assert.Equal({"ORD-0001", "PAY-0001", "ORD-0002", "PAY-0002"}, Column(report, "Order", "Identifier"))
      Assert.All(Column(report, "Order", "B2CCustomerId"), Sub(id) Assert.Equal(Paul, id))
      ' A debit total of 150 against a credit total of 120 leaves 30 on the debit side, and the
      ' credit balance stays empty.
      Assert.Equal({"150.00 EUR", "120.00 EUR"}, {Footer(report, "TotalDebit"), Footer(report, "TotalCredit")})
      Assert.Equal({"30.00 EUR", ""}, {Footer(report, "BalanceDebit"), Footer(report, "BalanceCredit")})
      Assert.Equal({"20.00 EUR", ""}, {Footer(report, "BalancePrintedDebit"), Footer(report, "BalancePrintedCredit")})
      Assert.Equal({"Order", "Payment"}, {report.ParameterValues("PTypeOrder"), report.ParameterValues("PTypeOrderPayment")})
    End Using
  End Sub

  <Fact>
  Public Sub OrderHistoryWithoutOrdersShowsAZeroCreditBalance()
    Using Start()
      Dim report As ReportDocument = Customers().GetOrderHistoryReport(Cashier, ShortViewOf(Luc))
      Assert.Empty(Rows(report, "Order"))
      Assert.Equal({"0.00 EUR", "0.00 EUR"}, {Footer(report, "TotalDebit"), Footer(report, "TotalCredit")})
      ' With no orders, the zero balance shows on the credit side and the debit side is empty.
      Assert.Equal({"", "0.00 EUR"}, {Footer(report, "BalanceDebit"), Footer(report, "BalanceCredit")})
      Assert.Equal({"", "0.00 EUR"}, {Footer(report, "BalancePrintedDebit"), Footer(report, "BalancePrintedCredit")})
    End Using
  End Sub

  <Fact>
  Public Sub MilesHistoryOfPaulListsHisMilesAndTheirBalance()
    Using Start()
      Dim report As ReportDocument = Customers().GetMilesHistoryReport(Cashier, ShortViewOf(Paul))
      Assert.Equal("Miles history", report.SummaryInfo.ReportTitle)
      ' Values are Long: credits of 500 + 120 give 620, the -200 shows as a debit total of 200,
      ' and the balance is 420 on the credit side.
      Assert.Equal({500L, 120L, -200L}, Column(report, "MilesHistory", "Value"))
      Assert.Equal({"Anna Keller", "Anna Keller", "Marc Brun"}, Column(report, "MilesHistory", "Cashier"))
      Assert.Equal("Ski day bonus", Rows(report, "MilesHistory")(1)("Label"))
      Assert.Equal({"620", "200"}, {Footer(report, "TotalCredit"), Footer(report, "TotalDebit")})
      Assert.Equal({"420", ""}, {Footer(report, "BalanceCredit"), Footer(report, "BalanceDebit")})
    End Using
  End Sub

  <Fact>
  Public Sub MilesHistoryWithoutMilesOrInDebitShowsADebitBalance()
    Using Start()
      Dim report As ReportDocument = Customers().GetMilesHistoryReport(Cashier, ShortViewOf(Luc))
      Assert.Empty(Rows(report, "MilesHistory"))
      Assert.Equal({"0", "0"}, {Footer(report, "TotalCredit"), Footer(report, "TotalDebit")})
      ' For miles, a zero balance shows on the debit side, the opposite of the order history.
      Assert.Equal({"", "0"}, {Footer(report, "BalanceCredit"), Footer(report, "BalanceDebit")})

      ' Debits beyond the credits are a debit balance.
      Dim customer As B2CCustomerView = NewCustomer("Debit")
      ' Two rows go straight into the store: a credit of 10 and a debit of -50, giving totals of
      ' 10 and 50 and a debit balance of 50 - 10 = 40.
      For Each quantity As Integer In {10, -50}
        Store("INSERT INTO MileHisto (CompanyCode, ClientCode, OperationType, Quantity, Label, OperationDate, UserCode, UserCompanyCode) " &
              "VALUES ('SKI', @p0, 0, @p1, 'Test', '2026-03-01 10:00:00', 'CASH1', 'SKI')", customer.InternalReference, quantity)
      Next
      report = Customers().GetMilesHistoryReport(Cashier, ShortViewOf(customer.Id))
      Assert.Equal({"10", "50"}, {Footer(report, "TotalCredit"), Footer(report, "TotalDebit")})
      Assert.Equal({"", "40"}, {Footer(report, "BalanceCredit"), Footer(report, "BalanceDebit")})
    End Using
  End Sub

  <Fact>
  Public Sub HistoryReportsNeedALoginAndACustomer()
    Using Start()
      Dim service As B2CCustomerService = Customers()
      Dim paulView As ShortView = ShortViewOf(Paul)
      ' The four history methods are taken as delegates, so each one is checked against the same
      ' two missing-argument cases.
      For Each report As Func(Of LoginView, ShortView, ReportDocument) In New Func(Of LoginView, ShortView, ReportDocument)() {
          AddressOf service.GetSaleHistoryReport, AddressOf service.GetRideHistoryReport, AddressOf service.GetOrderHistoryReport, AddressOf service.GetMilesHistoryReport}
        Assert.Null(report(Nothing, paulView))
        Assert.Null(report(Cashier, Nothing))
      Next
    End Using
  End Sub

#End Region

#Region "Family reports"

  <Fact>
  Public Sub FamilyMembersReportOfPaulListsHisFamily()
    Using Start()
      Dim report As ReportDocument = Customers().GetFamilyMembersReport(Cashier, Customers().GetFullView(Cashier, Paul))
      Assert.Equal("Family members", report.SummaryInfo.ReportTitle)
      Assert.Equal({"SKI", "SKI|FAM001", "Martin family", "Family", "FAM001", "EXT-FAM-001", "Mailing allowed"}, Rows(report, "Family").Single().ItemArray)
      ' The head's last name gets "(Family head)" appended; members follow in the order head, then
      ' spouse.
      Assert.Equal({"SKI|FAM001", "Martin (Family head)", "Paul", "050000001", "EXT-1001", "Parent"}, Rows(report, "Member")(0).ItemArray)
      Assert.Equal({"SKI|FAM001", "Martin", "Julie", "050000002", "EXT-1002", "Spouse"}, Rows(report, "Member")(1).ItemArray)
      ' The members subreport reads the very same data set object as the main report.
      Assert.Same(report.DataSource, report.Subreports("FamilyMembers.rpt").DataSource)
      Assert.Equal("Members", Text(report.Subreports("FamilyMembers.rpt"), "Members"))
      ' POnlyFamilyMembers is True for the members report and False for the family sheet.
      Assert.True(CBool(report.ParameterValues("POnlyFamilyMembers")))
    End Using
  End Sub

  <Fact>
  Public Sub FamilyMembersReportNeedsACustomerOfAKnownFamily()
    Using Start()
      Assert.Null(Customers().GetFamilyMembersReport(Cashier, Nothing))
      ' A customer with no family, or with a family id the store does not hold, gives no report.
      Assert.Null(Customers().GetFamilyMembersReport(Cashier, Customers().GetFullView(Cashier, Luc)))
      Assert.Null(Customers().GetFamilyMembersReport(Cashier, New B2CCustomerView With {.Id = Luc, .FamilyId = "SKI|NOFAMILY"}))
    End Using
  End Sub

  <Fact>
  Public Sub FamilyServiceGivesTheFamilySheetAndItsMembersReport()
    Using Start()
      Dim sheet As ReportDocument = Families().GetReportSheet(Cashier, "SKI|FAM001")
      Assert.Equal("Family sheet", sheet.SummaryInfo.ReportTitle)
      Assert.False(CBool(sheet.ParameterValues("POnlyFamilyMembers")))
      Assert.Equal("Martin family", Rows(sheet, "Family").Single()("Name"))
      Assert.Equal({"050000001", "050000002"}, Column(sheet, "Member", "Code"))

      ' The members report is a separate document from the sheet, with the flag set the other way
      ' but the same two member codes.
      Dim members As ReportDocument = Families().GetFamilyMembersReport(Cashier, Families().GetFullView(Cashier, "SKI|FAM001"))
      Assert.NotSame(sheet, members)
      Assert.Equal("Family members", members.SummaryInfo.ReportTitle)
      Assert.True(CBool(members.ParameterValues("POnlyFamilyMembers")))
      Assert.Equal({"050000001", "050000002"}, Column(members, "Member", "Code"))
    End Using
  End Sub

  <Fact>
  Public Sub FamilyServiceReportsNeedAKnownFamily()
    Using Start()
      ' An unknown family gives no sheet and no members report.
      Assert.Null(Families().GetReportSheet(Cashier, "SKI|NOFAMILY"))
      Assert.Null(Families().GetFamilyMembersReport(Cashier, Nothing))
      Assert.Null(Families().GetFamilyMembersReport(Cashier, New FamilyView With {.Id = "SKI|NOFAMILY"}))
    End Using
  End Sub

#End Region

  <Fact>
  Public Sub CachedReportsCreateANewReportOfTheirKind()
    Dim cases As New Dictionary(Of ICachedReport, Type) From {
      {New CachedFamilyMembers(), GetType(FamilyMembers)},
      {New CachedFilterHeader(), GetType(FilterHeader)},
      {New CachedOrderSheetReport(), GetType(OrderSheetReport)},
      {New CachedFamilyGridReport(), GetType(FamilyGridReport)},
      {New CachedFamilySheetReport(), GetType(FamilySheetReport)},
      {New CachedOrderGridReport(), GetType(OrderGridReport)},
      {New CachedMilesHistoryReport(), GetType(MilesHistoryReport)},
      {New CachedOrderHistoryReport(), GetType(OrderHistoryReport)}}
    For Each entry As KeyValuePair(Of ICachedReport, Type) In cases
      Dim first As ReportDocument = entry.Key.CreateReport()
      Assert.IsType(entry.Value, first)
      Assert.NotSame(first, entry.Key.CreateReport())
    Next
  End Sub

End Class
