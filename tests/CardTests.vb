Imports GCRMService
Imports Skidata.CRMServices
Imports Skidata.Services

''' <summary>
''' Runs the first registered card service against a started GGCRMService fixture and checks the
''' ValidationView, CardView or list each call returns. Fixture customers are looked up by code,
''' while tests that write data first create a fresh customer, and most of those also store one card
''' for it, so fixture cards stay unchanged. The rights tests walk every CardFunctionEnum value for
''' a cashier with rights and one without. Later tests cover listing, lookup, list items, creation,
''' update, blocking, deletion and the captured card id, and check some writes directly in the store
''' through SQL.
''' </summary>
Public Class CardTests

  ''' <summary>
  ''' The two contract type ids the fixture offers; GetListItem lists NoneType first and MilesType
  ''' second.
  ''' </summary>
  Private Const MilesType As String = "LoyaltyKeycard|HighwayCardRoadToll"
  Private Const NoneType As String = "LoyaltyKeycard|None"

  ''' <summary>
  ''' Every test goes through this first registered service, so whatever it has built stays across
  ''' calls; the test at 160 needs its own instance for that reason.
  ''' </summary>
  Private Shared Function Cards() As CardService
    Return CardServiceManager.MyInstance.RegisteredServices(0)
  End Function

  ''' <summary>
  ''' Customer ids take the "SKI|" prefix, while card ids such as "10000004" are passed to GetCard
  ''' without it.
  ''' </summary>
  Private Shared Function Customer(code As String) As ShortView
    Return B2CCustomerServiceManager.MyInstance.GetShortView(Cashier, "SKI|" & code)
  End Function

  ''' <summary>
  ''' Creates a new customer named "Tester" through NewCustomer, so tests that store cards never
  ''' change the fixture customers.
  ''' </summary>
  Private Shared Function NewCustomerShortView() As ShortView
    Return B2CCustomerServiceManager.MyInstance.GetShortView(Cashier, NewCustomer("Tester").Id)
  End Function

  ''' <summary>
  ''' Stores the proposed card with printing and hands back the copy read through GetCards, because
  ''' only that copy carries the number drawn on printing. Single() fails the test unless the new
  ''' customer holds exactly one card.
  ''' </summary>
  Private Shared Function NewCustomerWithCard(ByRef card As CardView) As ShortView
    Dim owner As ShortView = NewCustomerShortView()
    Dim created As CardView = Cards().CreateCard(Cashier, owner)
    Assert.True(Cards().UpdateCard(Cashier, owner, created, True).Value)
    card = Cards().GetCards(Cashier, owner).Single()
    Return owner
  End Function

  <Fact>
  Public Sub CashierWithRightsMayUseEveryCardFunction()
    Using service As GGCRMService = Start()
      ' An unsaved card with an empty Id whose miles contract points at customer 050000001; only
      ' the rights are asked for, nothing is stored.
      Dim card As New CardView With {.Id = String.Empty, .ContractTypeId = MilesType, .ContractId = "SKI|050000001"}
      ' Iterating the enum means any new CardFunctionEnum member must also be granted to Cashier,
      ' or this test fails.
      For Each f As CardFunctionEnum In [Enum].GetValues(GetType(CardFunctionEnum))
        Dim answer As ValidationView = Cards().GetCardRight(Cashier, Customer("050000004"), card, f)
        ' The function name and refusal text go into the failure message so a failing member is
        ' named.
        Assert.True(answer.Value, f.ToString() & ": " & answer.Message)
      Next
    End Using
  End Sub

  <Fact>
  Public Sub CashierWithoutRightsIsRefusedEveryCardFunctionWithTheErrorText()
    Using service As GGCRMService = Start()
      Dim card As New CardView With {.Id = String.Empty, .ContractTypeId = MilesType, .ContractId = "SKI|050000001"}
      For Each f As CardFunctionEnum In [Enum].GetValues(GetType(CardFunctionEnum))
        ' Picks the right that the refusal must name: DeleteCard needs SCRMCMDeleteCard,
        ' UpdateContractType needs SCRMCMUpdateLoyalty, and every other function, for example
        ' LinkContract, needs SCRMCMUpdate.
        Dim right As String = If(f = CardFunctionEnum.DeleteCard, "SCRMCMDeleteCard", If(f = CardFunctionEnum.UpdateContractType, "SCRMCMUpdateLoyalty", "SCRMCMUpdate"))
        Dim answer As ValidationView = Cards().GetCardRight(CashierWithoutRights, Customer("050000004"), card, f)
        Assert.False(answer.Value, f.ToString())
        ' The expected text ends with "SKI|CASH2" after the right name.
        Assert.Equal("The cashier does not have the right " & right & ". SKI|CASH2", answer.Message)
      Next
    End Using
  End Sub

  <Fact>
  Public Sub CardRightNeedsACustomerAndForbidsChangingTheTypeOfAMilesCard()
    Using service As GGCRMService = Start()
      Dim paulsCard As CardView = Cards().GetCard(Cashier, Customer("050000001"), "10000001")
      ' Each null case passes the other argument filled in, so the refusal can only come from the
      ' missing one.
      Assert.Equal("No customer is selected.", Cards().GetCardRight(Cashier, Nothing, paulsCard, CardFunctionEnum.UpdateCard).Message)
      Assert.Equal("No card is selected.", Cards().GetCardRight(Cashier, Customer("050000001"), Nothing, CardFunctionEnum.UpdateContractType).Message)
      ' Card 10000001 carries MilesType (see 127), so changing its type is refused, while card
      ' 10000004 carries NoneType and the same request is granted.
      Assert.Equal("The contract type of a miles card cannot be changed.", Cards().GetCardRight(Cashier, Customer("050000001"), paulsCard, CardFunctionEnum.UpdateContractType).Message)
      Assert.True(Cards().GetCardRight(Cashier, Customer("050000003"), Cards().GetCard(Cashier, Customer("050000003"), "10000004"), CardFunctionEnum.UpdateContractType).Value)
    End Using
  End Sub

  <Fact>
  Public Sub LinkingAContractNeedsAMilesCardOfACustomerWithoutMilesRelation()
    Using service As GGCRMService = Start()
      ' An unsaved miles card; whether linking is allowed then depends only on the customer
      ' passed.
      Dim milesCard As New CardView With {.ContractTypeId = MilesType, .ContractId = "SKI|MILES"}
      ' Card 10000004 has NoneType, so linking is refused whatever the customer.
      Assert.Equal("Linking a contract is not allowed.", Cards().GetCardRight(Cashier, Customer("050000003"), Cards().GetCard(Cashier, Customer("050000003"), "10000004"), CardFunctionEnum.LinkContract).Message)
      Assert.Equal("Linking a contract is not allowed.", Cards().GetCardRight(Cashier, Customer("050000001"), milesCard, CardFunctionEnum.LinkContract).Message)
      ' Customer 050000002 already holds card 10000002, whose contract is "SKI|050000001" (see
      ' 129), hence the already-defined refusal.
      Assert.Equal("A linked contract is already defined.", Cards().GetCardRight(Cashier, Customer("050000002"), milesCard, CardFunctionEnum.LinkContract).Message)
      ' Customer 050000004 holds no cards (see 117) and is the only one here allowed to link.
      Assert.True(Cards().GetCardRight(Cashier, Customer("050000004"), milesCard, CardFunctionEnum.LinkContract).Value)
    End Using
  End Sub

  <Fact>
  Public Sub EditingAContractNeedsAMilesCardNotOwnedWhoseContractIsACustomer()
    Using service As GGCRMService = Start()
      ' A NoneType card gets the generic refusal.
      Assert.Equal("Editing the contract is not allowed.", Cards().GetCardRight(Cashier, Customer("050000003"), Cards().GetCard(Cashier, Customer("050000003"), "10000004"), CardFunctionEnum.EditContract).Message)
      Assert.Equal("Editing an own contract is not allowed.", Cards().GetCardRight(Cashier, Customer("050000001"), Cards().GetCard(Cashier, Customer("050000001"), "10000001"), CardFunctionEnum.EditContract).Message)
      ' Card 10000002's contract is the customer id "SKI|050000001", which is the granted case.
      Assert.True(Cards().GetCardRight(Cashier, Customer("050000002"), Cards().GetCard(Cashier, Customer("050000002"), "10000002"), CardFunctionEnum.EditContract).Value)
      ' "SKI|MILES" is not a customer id, so with customer 050000004 editing is refused with the
      ' generic message.
      Dim notACustomer As New CardView With {.ContractTypeId = MilesType, .ContractId = "SKI|MILES"}
      Assert.Equal("Editing the contract is not allowed.", Cards().GetCardRight(Cashier, Customer("050000004"), notACustomer, CardFunctionEnum.EditContract).Message)
    End Using
  End Sub

  <Fact>
  Public Sub SelectingACustomerWarnsOfABlockedCard()
    Using service As GGCRMService = Start()
      Dim anne As ShortView = Customer("050000003")
      ' Card 10000003 carries the blocking reason "SKI|LOST" (see 113) and warns; card 10000004
      ' has none and does not.
      Assert.True(Cards().WarnIfBlockedOnB2CCustomerSelection(Cashier, anne, Cards().GetCard(Cashier, anne, "10000003")))
      Assert.False(Cards().WarnIfBlockedOnB2CCustomerSelection(Cashier, anne, Cards().GetCard(Cashier, anne, "10000004")))
    End Using
  End Sub

  <Fact>
  Public Sub SelectingACustomerWarnsOfAnOutOfDateCard()
    Using service As GGCRMService = Start()
      Dim anne As ShortView = Customer("050000003")
      Dim card As CardView = Cards().GetCard(Cashier, anne, "10000004")
      Assert.False(Cards().WarnIfOutOfDateOnB2CCustomerSelection(Cashier, anne, card))
      ' Only the in-memory view is changed, so the warning depends on the ValidityEndDate of the
      ' card passed, here one day in the past.
      card.ValidityEndDate = Date.Now.AddDays(-1)
      Assert.True(Cards().WarnIfOutOfDateOnB2CCustomerSelection(Cashier, anne, card))
    End Using
  End Sub

  <Fact>
  Public Sub CustomersCardsAreListedWithTheirBlocking()
    Using service As GGCRMService = Start()
      ' Called through the manager rather than Cards(); the cards come back ordered by id.
      Dim anneCards As CardView() = CardServiceManager.MyInstance.GetCards(Cashier, Customer("050000003"))
      Assert.Equal({"10000003", "10000004"}, anneCards.Select(Function(c) c.Id).ToArray())
      Assert.Equal("SKI|LOST", anneCards(0).BlockingReasonId)
      Assert.Equal(New Date(2026, 1, 15, 14, 30, 0), anneCards(0).BlockingDate)
      Assert.Equal(String.Empty, anneCards(1).BlockingReasonId)
      Assert.Equal(New Date(2027, 4, 30), anneCards(1).ValidityEndDate)
      ' A customer without cards gets Nothing rather than an empty array, so callers must test for
      ' Nothing before iterating.
      Assert.Null(CardServiceManager.MyInstance.GetCards(Cashier, Customer("050000004")))
    End Using
  End Sub

  <Fact>
  Public Sub CardByIdCarriesTheContractOfItsKind()
    Using service As GGCRMService = Start()
      Dim anneCard As CardView = Cards().GetCard(Cashier, Customer("050000003"), "10000004")
      ' A card without a contract carries NoneType and a Nothing contract id.
      Assert.Equal({NoneType, Nothing}, {anneCard.ContractTypeId, anneCard.ContractId})
      Dim paulCard As CardView = Cards().GetCard(Cashier, Customer("050000001"), "10000001")
      Assert.Equal({MilesType, "SKI|MILES"}, {paulCard.ContractTypeId, paulCard.ContractId})
      Dim julieCard As CardView = Cards().GetCard(Cashier, Customer("050000002"), "10000002")
      Assert.Equal({MilesType, "SKI|050000001"}, {julieCard.ContractTypeId, julieCard.ContractId})
    End Using
  End Sub

  <Fact>
  Public Sub CardByIdIsFoundOnlyForItsHolderOrWithoutCustomer()
    Using service As GGCRMService = Start()
      ' Card 10000004 belongs to 050000003, so asking under another customer gives Nothing; with
      ' no customer it is found by id alone, and an empty id finds nothing.
      Assert.Null(Cards().GetCard(Cashier, Customer("050000004"), "10000004"))
      Assert.Equal("10000004", Cards().GetCard(Cashier, Nothing, "10000004").Id)
      Assert.Null(Cards().GetCard(Cashier, Customer("050000003"), String.Empty))
    End Using
  End Sub

  <Fact>
  Public Sub CardListsOfferContractTypesContractsAndBlockingReasons()
    Using service As GGCRMService = Start()
      Dim card As CardView = Cards().GetCard(Cashier, Customer("050000003"), "10000004")
      ' Clearing the type shows that GetListItem fills empty fields on the card it is given.
      card.ContractTypeId = Nothing
      Dim types As ShortView() = Cards().GetListItem(Cashier, card, CardDataListEnum.ContractType)
      Assert.Equal({NoneType, MilesType}, types.Select(Function(t) t.Id).ToArray())
      Assert.Equal("Miles card", types(1).StringRepresentation)
      ' The type was defaulted to MilesType, the second list entry, so the following contract list
      ' is the miles one.
      Assert.Equal(MilesType, card.ContractTypeId)
      Dim contracts As ShortView() = Cards().GetListItem(Cashier, card, CardDataListEnum.ContractId)
      Assert.Equal({"SKI|MILES", "SKI|MILES0"}, contracts.Select(Function(c) c.Id).ToArray())
      ' The empty contract id has likewise been set to the first contract offered.
      Assert.Equal("SKI|MILES", card.ContractId)
      Dim reasons As ShortView() = Cards().GetListItem(Cashier, card, CardDataListEnum.BlockingReason)
      ' The list starts with a "None" entry ahead of the actual reasons.
      Assert.Equal({"None", "SKI|DAMAGED", "SKI|LOST", "SKI|STOLEN"}, reasons.Select(Function(r) r.Id).ToArray())
    End Using
  End Sub

  <Fact>
  Public Sub NewCardOfACardSystemWhoseCardTypesCannotBeReadHasNoContractType()
    Using service As GGCRMService = Start()
      ' The shared card service has built its lists already; a service of its own builds them anew.
      Dim cardsOfItsOwn As GCardService = CType(Activator.CreateInstance(GetType(GCardService), True), GCardService)
      ' Moving the card types to another company code leaves none readable for "SKI".
      Store("UPDATE CardSystemCardType SET CompanyCode='NONE' WHERE CompanyCode='SKI'")
      Try
        Dim card As CardView = cardsOfItsOwn.CreateCard(Cashier, NewCustomerShortView())
        Assert.True(String.IsNullOrEmpty(card.ContractTypeId))
        ' With no card types the list is Nothing, not empty.
        Assert.Null(cardsOfItsOwn.GetListItem(Cashier, card, CardDataListEnum.ContractType))
      Finally
        ' Restoring in Finally keeps the card types for other tests even when an assertion above
        ' fails.
        Store("UPDATE CardSystemCardType SET CompanyCode='SKI' WHERE CompanyCode='NONE'")
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub ContractListIsLimitedByTheCustomersMilesAccount()
    Using service As GGCRMService = Start()
      ' A customer with a miles account is offered only "SKI|MILES".
      Dim paulContracts As ShortView() = Cards().GetListItem(Cashier, Cards().GetCard(Cashier, Customer("050000001"), "10000001"), CardDataListEnum.ContractId)
      Assert.Equal({"SKI|MILES"}, paulContracts.Select(Function(c) c.Id).ToArray())
      Assert.Equal("Miles account", paulContracts(0).StringRepresentation)
      Dim julieContracts As ShortView() = Cards().GetListItem(Cashier, Cards().GetCard(Cashier, Customer("050000002"), "10000002"), CardDataListEnum.ContractId)
      ' A customer linked to another customer is offered only that customer's contract.
      Assert.Equal({"SKI|050000001"}, julieContracts.Select(Function(c) c.Id).ToArray())
      Dim oldContract As CardView = Cards().GetCard(Cashier, Customer("050000003"), "10000004")
      oldContract.ContractTypeId = MilesType
      oldContract.ContractId = "SKI|OLD"
      ' A contract that is not offered, "SKI|OLD", is appended after the offered ones, so the
      ' card's current value stays in the list.
      Assert.Equal({"SKI|MILES", "SKI|MILES0", "SKI|OLD"}, Cards().GetListItem(Cashier, oldContract, CardDataListEnum.ContractId).Select(Function(c) c.Id).ToArray())
    End Using
  End Sub

  <Fact>
  Public Sub NewMilesCardStoresTheEncodedNumberAndCreditsTheInitialMiles()
    Using service As GGCRMService = Start()
      Dim owner As ShortView = NewCustomerShortView()
      ' CreateCard only proposes the card, with miles defaults; nothing is stored until
      ' UpdateCard.
      Dim card As CardView = Cards().CreateCard(Cashier, owner)
      Assert.Equal({MilesType, "SKI|MILES"}, {card.ContractTypeId, card.ContractId})
      Assert.Equal(New Date(2027, 4, 30), card.ValidityEndDate)
      ' True prints the card, which is when a number is drawn.
      Dim answer As ValidationView = Cards().UpdateCard(Cashier, owner, card, True)
      Assert.True(answer.Value, answer.Message)
      Dim stored As CardView = Cards().GetCards(Cashier, owner).Single()
      ' The stored id equals the current CardNumber counter value, so the number comes from that
      ' counter.
      Assert.Equal(Store("SELECT Value FROM Counter WHERE Name='CardNumber'").ToString(), stored.Id)
      Assert.Equal({MilesType, "SKI|MILES"}, {stored.ContractTypeId, stored.ContractId})
      Dim miles As DataTable = Customers().GetMilesHistoryReport(Cashier, owner).DataSource.Tables("MilesHistory")
      ' Storing a new miles card writes exactly one history row, labelled "Initial miles credit"
      ' with value 500.
      Assert.Equal({"Initial miles credit|500"}, miles.Rows.Cast(Of DataRow)().Select(Function(r) r("Label").ToString() & "|" & r("Value").ToString()).ToArray())
    End Using
  End Sub

  <Fact>
  Public Sub NewCardOfAModelWithoutInitialAmountCreditsNoMiles()
    Using service As GGCRMService = Start()
      Dim owner As ShortView = NewCustomerShortView()
      Dim card As CardView = Cards().CreateCard(Cashier, owner)
      ' Contract "SKI|MILES0" has no initial amount, so no history row is written.
      card.ContractId = "SKI|MILES0"
      Assert.True(Cards().UpdateCard(Cashier, owner, card, True).Value)
      Assert.Equal("SKI|MILES0", Cards().GetCards(Cashier, owner).Single().ContractId)
      Assert.Equal(0, Customers().GetMilesHistoryReport(Cashier, owner).DataSource.Tables("MilesHistory").Rows.Count)
    End Using
  End Sub

  <Fact>
  Public Sub UpdateCardRefusesAMissingLoginCustomerCardOrContract()
    Using service As GGCRMService = Start()
      Dim luc As ShortView = Customer("050000004")
      ' Checks run in the order login, customer, card, contract type, contract; each case fills
      ' only the fields that come before the one left missing.
      Assert.Equal("No user is logged in.", Cards().UpdateCard(Nothing, luc, New CardView, False).Message)
      Assert.Equal("No customer is selected.", Cards().UpdateCard(Cashier, Nothing, New CardView, False).Message)
      Assert.Equal("No card is selected.", Cards().UpdateCard(Cashier, luc, Nothing, False).Message)
      Assert.Equal("No contract type is selected.", Cards().UpdateCard(Cashier, luc, New CardView, False).Message)
      Assert.Equal("No contract is selected.", Cards().UpdateCard(Cashier, luc, New CardView With {.ContractTypeId = MilesType}, False).Message)
      ' None of the refused calls stored a card.
      Assert.Null(CardServiceManager.MyInstance.GetCards(Cashier, luc))
    End Using
  End Sub

  <Fact>
  Public Sub UpdatingAnExistingCardRewritesItsRecord()
    Using service As GGCRMService = Start()
      Dim card As CardView = Nothing
      Dim owner As ShortView = NewCustomerWithCard(card)
      card.ValidityEndDate = New Date(2028, 1, 31)
      ' Toggling Favourite changes it whatever the fixture value is.
      card.Favourite = Not card.Favourite
      ' False stores the change without printing.
      Assert.True(Cards().UpdateCard(Cashier, owner, card, False).Value)
      Dim stored As CardView = Cards().GetCards(Cashier, owner).Single()
      Assert.Equal(card.Id, stored.Id)
      Assert.Equal(New Date(2028, 1, 31), stored.ValidityEndDate)
      Assert.Equal(card.Favourite, stored.Favourite)
      ' Printing the unchanged card again draws no new number from the encoder.
      Assert.True(Cards().UpdateCard(Cashier, owner, stored, True).Value)
      ' The counter still equals the card's id, so the reprint drew no new number.
      Assert.Equal(card.Id, Store("SELECT Value FROM Counter WHERE Name='CardNumber'").ToString())
    End Using
  End Sub

  <Fact>
  Public Sub BlockAndUnblockRecordTheCardAndTheCarrierState()
    Using service As GGCRMService = Start()
      Dim card As CardView = Nothing
      Dim owner As ShortView = NewCustomerWithCard(card)
      card.BlockingReasonId = "SKI|STOLEN"
      card.BlockingDate = Date.Now
      ' Blocking also writes the data carrier row: Blocked becomes 1 and Reason becomes the
      ' reason's text.
      Assert.True(Cards().BlockCard(Cashier, owner, card, True).Value)
      Assert.Equal("SKI|STOLEN", Cards().GetCard(Cashier, owner, card.Id).BlockingReasonId)
      ' @p0 is bound to card.Id; the SQL joins the two columns with || into one string.
      Assert.Equal("1|Stolen", Store("SELECT Blocked || '|' || Reason FROM DataCarrier WHERE CompanyCode='SKI' AND SerialNumber=@p0", card.Id))
      card.BlockingReasonId = String.Empty
      Assert.True(Cards().UnblockCard(Cashier, owner, card, True).Value)
      Assert.Equal(String.Empty, Cards().GetCard(Cashier, owner, card.Id).BlockingReasonId)
      ' The store returns the Blocked column as a Long, hence 0L.
      Assert.Equal(0L, Store("SELECT Blocked FROM DataCarrier WHERE CompanyCode='SKI' AND SerialNumber=@p0", card.Id))
    End Using
  End Sub

  <Fact>
  Public Sub DeleteCardRemovesTheCard()
    Using service As GGCRMService = Start()
      Dim card As CardView = Nothing
      Dim owner As ShortView = NewCustomerWithCard(card)
      ' A Nothing card is refused before anything is deleted.
      Assert.Equal("No card is selected.", Cards().DeleteCard(Cashier, owner, Nothing).Message)
      Assert.True(Cards().DeleteCard(Cashier, owner, card).Value)
      ' After deleting the only card, GetCards returns Nothing.
      Assert.Null(Cards().GetCards(Cashier, owner))
    End Using
  End Sub

  <Fact>
  Public Sub CapturedCardIdIsKeptForEveryLogin()
    Using service As GGCRMService = Start()
      Assert.True(Cards().SetCapturedCardId(Cashier, "10000004").Value)
      ' Set under one login and read under another, so the captured id is not kept per login.
      Assert.Equal("10000004", Cards().GetCapturedCardId(CashierWithoutRights))
      ' Clearing it keeps later tests from seeing a captured card.
      Cards().SetCapturedCardId(Cashier, Nothing)
      Assert.Null(Cards().GetCapturedCardId(Cashier))
    End Using
  End Sub

End Class
