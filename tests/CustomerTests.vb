Imports System.Drawing
Imports GCRMService
Imports Skidata.CRMServices
Imports Skidata.Services

''' <summary>Saving and removing customers, the window's info lists, limitations and window rules.</summary>
Public Class CustomerTests

  ''' <summary>
  ''' Ids of the four seed customers; the part after the company prefix is the customer's code, as
  ''' the sheet texts such as "(050000001)" show, and tests only read these records, since the store
  ''' is shared by every test in the run.
  ''' </summary>
  Private Const Paul As String = "SKI|050000001"
  Private Const Julie As String = "SKI|050000002"
  Private Const Anne As String = "SKI|050000003"
  Private Const Luc As String = "SKI|050000004"
  ''' <summary>
  ''' Success text that UpdateObject returns alongside Value True when the customer lands in a
  ''' family that has no head.
  ''' </summary>
  Private Const NoHeadNotice As String = "The family has no head; this customer becomes the head."
  ''' <summary>
  ''' The refusal text spans two lines joined by vbCrLf, so the comparison in AssertRefused must
  ''' match that exact separator.
  ''' </summary>
  Private Const HeadCannotChangeFamily As String = "The family data was not saved." & vbCrLf & "This customer is the family head; the family cannot be changed."

  ''' <summary>
  ''' The "N" format gives 32 hex digits with no hyphens, so each call yields an id no other test's
  ''' record can clash with in the shared store.
  ''' </summary>
  Private Shared Function NewId() As String
    Return "SKI|" & Guid.NewGuid().ToString("N")
  End Function

  ''' <summary>
  ''' Returns Nothing for an id the store does not hold, which is how tests check that a refused
  ''' save wrote no record.
  ''' </summary>
  Private Shared Function FullView(id As String) As B2CCustomerView
    Return CType(B2CCustomerServiceManager.MyInstance.GetFullView(Cashier, id), B2CCustomerView)
  End Function

  ''' <summary>A new empty family written straight to the store (the program cannot create families; start-up clears empty ones).</summary>
  Private Shared Function NewFamily() As String
    ' "T" plus the first 12 hex digits of a new GUID gives a 13-character code unique to this
    ' call; the same value fills both Code and Label, because @p0 appears twice in the statement.
    Dim code As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
    Store("INSERT INTO Family (CompanyCode, Code, Label, FamilyType_ListCode, Mailing, FExternalRef) VALUES ('SKI', @p0, @p0, 'FAMILY', 0, '')", code)
    Return "SKI|" & code
  End Function

  ''' <summary>
  ''' Reads the ids straight from the grid report's data table, so the result reflects whatever
  ''' limitation is set on the service at the time of the call.
  ''' </summary>
  Private Shared Function GridIds() As String()
    Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = Customers().GetGridReport(Cashier)
    Return report.DataSource.Tables("GridReport").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Id"))).ToArray()
  End Function

  ''' <summary>
  ''' A refusal means Value is False and the message is exactly the expected text; a different
  ''' wording fails the test.
  ''' </summary>
  Private Shared Sub AssertRefused(expectedMessage As String, result As ValidationView)
    Assert.False(result.Value)
    Assert.Equal(expectedMessage, result.Message)
  End Sub

  <Fact>
  Public Sub SavingANewCustomerGivesItTheDeskCodeAndNextCounterAndWritesItsPhoto()
    Using Start()
      ' Saved first so its counter is the baseline: for example, a previous code of "050000123"
      ' gives Substring(2) = 123, so the new code must end in 124.
      Dim previous As B2CCustomerView = NewCustomer("Keller")
      ' The 8x8 bitmap is there only so the save has a photo file to write.
      Dim customer As New B2CCustomerView With {.Id = NewId(), .LastName = "Favre", .FirstName = "Lea", .Town = "Sion", .BirthDateUnknown = True, .Photo = New Bitmap(8, 8)}
      Dim result As ValidationView = Customers().UpdateObject(Cashier, customer)
      Assert.True(result.Value)
      Assert.Matches("^05\d{7}$", customer.InternalReference)
      Assert.Equal(CInt(previous.InternalReference.Substring(2)) + 1, CInt(customer.InternalReference.Substring(2)))
      ' The save replaces the NewId value with the company prefix plus the new code, so the stored
      ' record is looked up under the new Id.
      Assert.Equal("SKI|" & customer.InternalReference, customer.Id)
      Dim stored As B2CCustomerView = FullView(customer.Id)
      Assert.Equal({"Favre", "Lea", "Sion"}, {stored.LastName, stored.FirstName, stored.Town})
      ' The text form is last name, first name, then the code in parentheses.
      Assert.Equal("Favre Lea (" & customer.InternalReference & ")", stored.StringRepresentation)
      ' The photo is written as a jpg named after the customer's code, under the Photo folder of
      ' the run's platform folder.
      Assert.True(File.Exists(Path.Combine(G7Path, "Photo", customer.InternalReference & ".jpg")))
      Assert.NotNull(stored.Photo)
    End Using
  End Sub

  <Fact>
  Public Sub SavingAnExistingCustomerRewritesItUnderItsCode()
    Using Start()
      ' Works on a view read back from the store, so the save takes the existing-customer path
      ' with the code already set.
      Dim customer As B2CCustomerView = FullView(NewCustomer("Rochat").Id)
      customer.LastName = "Rochat-Favre"
      customer.Town = "Zermatt"
      Assert.True(Customers().UpdateObject(Cashier, customer).Value)
      Dim stored As B2CCustomerView = FullView(customer.Id)
      Assert.Equal({"Rochat-Favre", "Zermatt", customer.InternalReference}, {stored.LastName, stored.Town, stored.InternalReference})
    End Using
  End Sub

  ''' <summary>
  ''' Each guard is reached only once the earlier checks pass: the login first, then the customer,
  ''' its Id, its type, and finally its name.
  ''' </summary>
  <Fact>
  Public Sub SaveIsRefusedWithoutLoginCustomerOrName()
    Using Start()
      Dim customer As New B2CCustomerView With {.Id = NewId(), .LastName = "Nobody"}
      AssertRefused("No user is logged in.", Customers().UpdateObject(Nothing, customer))
      AssertRefused("No customer is selected.", Customers().UpdateObject(Cashier, Nothing))
      ' A view with no Id counts the same as no customer at all.
      AssertRefused("No customer is selected.", Customers().UpdateObject(Cashier, New B2CCustomerView With {.LastName = "Nobody"}))
      AssertRefused("The object is not a customer.", Customers().UpdateObject(Cashier, New FamilyView With {.Id = "SKI|FAM001"}))
      ' A name made only of spaces counts as missing.
      customer.LastName = "  "
      AssertRefused("The customer name is required.", Customers().UpdateObject(Cashier, customer))
      Assert.Null(FullView(customer.Id))
    End Using
  End Sub

  <Fact>
  Public Sub SaveIsRefusedWhileAConfiguredMandatoryFieldIsEmpty()
    ' The row is inserted under one start and the service is started again afterwards, so the
    ' second start runs with the mandatory Town rule already in the store.
    Using Start()
      Store("INSERT INTO MandatoryField (CompanyCode, Field) VALUES ('SKI', 'Town')")
    End Using
    Try
      Using Start()
        Dim customer As New B2CCustomerView With {.Id = NewId(), .LastName = "Morel", .BirthDateUnknown = True}
        AssertRefused("Some mandatory fields are not filled in.", Customers().UpdateObject(Cashier, customer))
        Assert.Null(FullView(customer.Id))
        customer.Town = "Bulle"
        Assert.True(Customers().UpdateObject(Cashier, customer).Value)
      End Using
    Finally
      Store("DELETE FROM MandatoryField WHERE CompanyCode='SKI' AND Field='Town'")
      Start().Dispose()
    End Try
  End Sub

  <Fact>
  Public Sub JoiningAFamilyWithoutHeadMakesTheCustomerItsHeadForGood()
    Using Start()
      ' A new family has no members, so it has no head.
      Dim familyId As String = NewFamily()
      Dim customer As New B2CCustomerView With {.Id = NewId(), .LastName = "Girard", .BirthDateUnknown = True, .FamilyId = familyId}
      Dim result As ValidationView = Customers().UpdateObject(Cashier, customer)
      Assert.True(result.Value)
      Assert.Equal(NoHeadNotice, result.Message)
      Dim stored As B2CCustomerView = FullView(customer.Id)
      Assert.Equal(familyId, stored.FamilyId)
      Assert.True(stored.FamilyHead)
      ' With no other head in the family, the service turns the flag back on and repeats the
      ' notice instead of refusing the save.
      stored.FamilyHead = False
      result = Customers().UpdateObject(Cashier, stored)
      Assert.True(result.Value)
      Assert.Equal(NoHeadNotice, result.Message)
      Assert.True(FullView(customer.Id).FamilyHead)
    End Using
  End Sub

  <Fact>
  Public Sub AFamilyHeadCannotLeaveOrChangeFamilyWhileOthersRemain()
    Using Start()
      Dim familyId As String = NewFamily()
      ' The first customer saved into the empty family becomes its head, as the previous test
      ' shows; the second joins as a plain member.
      Dim head As B2CCustomerView = NewCustomer("Perrin", familyId)
      Dim member As B2CCustomerView = NewCustomer("Perrin", familyId)
      ' Setting FamilyId to Nothing asks to leave the family.
      head.FamilyId = Nothing
      AssertRefused(HeadCannotChangeFamily, Customers().UpdateObject(Cashier, head))
      ' The refused save puts the stored family back on the passed view.
      Assert.Equal(familyId, head.FamilyId)
      head.FamilyId = NewFamily()
      AssertRefused(HeadCannotChangeFamily, Customers().UpdateObject(Cashier, head))
      Assert.Equal(familyId, FullView(head.Id).FamilyId)
      Assert.True(FullView(head.Id).FamilyHead)
      ' Once the member has left, the head is the only one remaining, so leaving is then accepted.
      member.FamilyId = Nothing
      Assert.True(Customers().UpdateObject(Cashier, member).Value)
      head.FamilyId = Nothing
      Assert.True(Customers().UpdateObject(Cashier, head).Value)
      Assert.Null(FullView(head.Id).FamilyId)
    End Using
  End Sub

  <Fact>
  Public Sub ASecondActiveCardSwitchesTheCustomerToSeveralCards()
    Using Start()
      ' NewCustomer saves with CardsQuantityAllowed set to Any.
      Dim customer As B2CCustomerView = NewCustomer("Vogel")
      Dim cards As CardService = CardServiceManager.MyInstance.RegisteredServices(0)
      Dim owner As ShortView = B2CCustomerServiceManager.MyInstance.GetShortView(Cashier, customer.Id)
      ' The card is created and saved for the owner's short view, not for the full customer view.
      Assert.True(cards.UpdateCard(Cashier, owner, cards.CreateCard(Cashier, owner), False).Value)
      Dim result As ValidationView = Customers().UpdateObject(Cashier, customer)
      Assert.True(result.Value)
      Assert.True(String.IsNullOrEmpty(result.Message))
      Assert.Equal(CardQuantityEnum.Any, FullView(customer.Id).CardsQuantityAllowed)
      ' While the quantity is Any and one card exists, the right to create another card is refused
      ' with this text.
      Assert.Equal("Only one card is allowed for this customer.", cards.GetCardRight(Cashier, owner, Nothing, CardFunctionEnum.CreateCard).Message)
      ' UpdateCard saves a second card even though GetCardRight refused creation just before.
      Assert.True(cards.UpdateCard(Cashier, owner, cards.CreateCard(Cashier, owner), False).Value)
      ' With two cards in the store, the save switches the quantity to MoreThanOne on both the
      ' stored record and the passed view, and says so in the message.
      result = Customers().UpdateObject(Cashier, customer)
      Assert.True(result.Value)
      Assert.Equal("The customer owns several cards, so several cards must stay allowed.", result.Message)
      Assert.Equal(CardQuantityEnum.MoreThanOne, FullView(customer.Id).CardsQuantityAllowed)
      Assert.Equal(CardQuantityEnum.MoreThanOne, customer.CardsQuantityAllowed)
      Assert.True(cards.GetCardRight(Cashier, owner, Nothing, CardFunctionEnum.CreateCard).Value)
    End Using
  End Sub

  <Fact>
  Public Sub RemovingACustomerDeletesItWithItsMembershipAndPhoto()
    Using Start()
      Dim familyId As String = NewFamily()
      ' The head is made first, so the customer with the photo is a plain member and may be
      ' removed.
      Dim head As B2CCustomerView = NewCustomer("Blanc", familyId)
      Dim member As B2CCustomerView = NewCustomer("Blanc", familyId, New Bitmap(8, 8))
      Dim photo As String = Path.Combine(G7Path, "Photo", member.InternalReference & ".jpg")
      Assert.True(File.Exists(photo))
      Assert.True(Customers().RemoveObject(Cashier, member).Value)
      Assert.Null(FullView(member.Id))
      Assert.False(File.Exists(photo))
      ' The head can be removed once it is the only member left.
      Assert.True(Customers().RemoveObject(Cashier, head).Value)
      Assert.Null(FullView(head.Id))
    End Using
  End Sub

  <Fact>
  Public Sub RemovingAFamilyHeadWithOtherMembersIsRefused()
    Using Start()
      Dim familyId As String = NewFamily()
      Dim head As B2CCustomerView = NewCustomer("Huber", familyId)
      ' A second member is enough for the head's removal to be refused.
      NewCustomer("Huber", familyId)
      AssertRefused("This customer is the family head and cannot be deleted.", Customers().RemoveObject(Cashier, head))
      Dim stored As B2CCustomerView = FullView(head.Id)
      Assert.Equal(familyId, stored.FamilyId)
      Assert.True(stored.FamilyHead)
    End Using
  End Sub

  <Fact>
  Public Sub RemoveIsRefusedWithoutLoginOrCustomerAndAnUnknownCustomerCountsAsRemoved()
    Using Start()
      Dim unknown As New B2CCustomerView With {.Id = NewId(), .LastName = "Nobody"}
      AssertRefused("No user is logged in.", Customers().RemoveObject(Nothing, unknown))
      AssertRefused("No customer is selected.", Customers().RemoveObject(Cashier, Nothing))
      AssertRefused("No customer is selected.", Customers().RemoveObject(Cashier, New B2CCustomerView()))
      AssertRefused("The object is not a customer.", Customers().RemoveObject(Cashier, New FamilyView With {.Id = "SKI|FAM001"}))
      ' Removing a customer the store does not hold still reports success.
      Assert.True(Customers().RemoveObject(Cashier, unknown).Value)
    End Using
  End Sub

  <Fact>
  Public Sub EveryInfoListStartsWithNoneThenTheSeedItemsByLabel()
    Using Start()
      ' Each entry is the item Id and its label joined by a space, in the order the service
      ' returns them, which is by label: France, Germany, Switzerland rather than by code.
      Dim expected As New Dictionary(Of B2CCustomerDataListEnum, String()) From {
        {B2CCustomerDataListEnum.Contract, {"SKI|ALPINA Hotel Alpina", "SKI|SKISCHOOL Snow Valley Ski School"}},
        {B2CCustomerDataListEnum.ClientType, {"SKI|ADULT Adult", "SKI|CHILD Child", "SKI|SENIOR Senior"}},
        {B2CCustomerDataListEnum.Country, {"SKI|FR France", "SKI|DE Germany", "SKI|CH Switzerland"}},
        {B2CCustomerDataListEnum.Heading, {"SKI|MR Mr", "SKI|MRS Mrs"}},
        {B2CCustomerDataListEnum.Nationality, {"SKI|FR French", "SKI|DE German", "SKI|CH Swiss"}},
        {B2CCustomerDataListEnum.FiliationBond, {"SKI|CHILD Child", "SKI|PARENT Parent", "SKI|SPOUSE Spouse"}}}
      For Each list As KeyValuePair(Of B2CCustomerDataListEnum, String()) In expected
        Dim items As ShortView() = Customers().GetListItem(Cashier, list.Key)
        ' Every list starts with a placeholder whose Id is "None" and whose texts are empty.
        Assert.Equal({"None", "", ""}, {items(0).Id, items(0).ShortName, items(0).StringRepresentation})
        Assert.Equal(list.Value, items.Skip(1).Select(Function(i) i.Id & " " & i.StringRepresentation).ToArray())
      Next
      ' Without a login, the service returns no list at all.
      Assert.Null(Customers().GetListItem(Nothing, B2CCustomerDataListEnum.Country))
    End Using
  End Sub

  <Fact>
  Public Sub AFamilyLimitationKeepsOnlyThatFamilysMembersInGridAndPages()
    Using Start()
      Try
        ' FAM001 is the seed family whose members are Paul and Julie, so the grid shrinks to those
        ' two.
        Customers().SetLimitation(Cashier, New B2CCustomerLimitationView With {.LimitationType = B2CCustomerLimitationEnum.Family, .LimitationIds = {"SKI|FAM001"}})
        Assert.Equal({Paul, Julie}, GridIds().OrderBy(Function(id) id).ToArray())
        Assert.Equal(0, Customers().GetPageFromObject(Cashier, Julie))
        ' A customer outside the limited grid has no page.
        Assert.Equal(-1, Customers().GetPageFromObject(Cashier, Luc))
      Finally
        ' Clears the limitation even when an assertion fails, so it cannot carry over into later
        ' grid calls.
        Customers().SetLimitation(Cashier, Nothing)
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub AMilesAccountLimitationKeepsOnlyMilesAccountOwners()
    Using Start()
      Try
        ' The grid keeps Paul, who holds the seed miles account, and drops Julie, Anne and Luc,
        ' whatever id is passed in LimitationIds.
        Customers().SetLimitation(Cashier, New B2CCustomerLimitationView With {.LimitationType = B2CCustomerLimitationEnum.Account, .LimitationIds = {Julie}})
        Dim ids As String() = GridIds()
        Assert.Contains(Paul, ids)
        Assert.DoesNotContain(Julie, ids)
        Assert.DoesNotContain(Anne, ids)
        Assert.DoesNotContain(Luc, ids)
      Finally
        Customers().SetLimitation(Cashier, Nothing)
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub PageOfAnObjectIsItsGridPageOrMinusOne()
    Using Start()
      ' With no limitation, Luc is on the first page, numbered 0; an empty id or an id not in the
      ' grid gives -1.
      Assert.Equal(0, Customers().GetPageFromObject(Cashier, Luc))
      Assert.Equal(-1, Customers().GetPageFromObject(Cashier, ""))
      Assert.Equal(-1, Customers().GetPageFromObject(Cashier, NewId()))
    End Using
  End Sub

  <Fact>
  Public Sub FilterAndGridStateAreDisabledForCashiersWithoutConfigRight()
    Using Start()
      Dim contract As AvailableProperties4B2CCustomerWindow = AvailableProperties4B2CCustomerWindow.AvailContractCustomer4B2CCustomerWindowBits
      Dim withoutRight As AvailableProperties4B2CCustomerWindow = contract Or AvailableProperties4B2CCustomerWindow.FilterInformation4B2CCustomerWindowBits Or
        AvailableProperties4B2CCustomerWindow.GridState4B2CCustomerWindowBits
      ' The contract property is disabled for every caller; the filter and grid-state properties
      ' are also disabled for the cashier without the right and when there is no login.
      Assert.Equal(contract, Customers().GetDisabledProperties(Cashier, Nothing))
      Assert.Equal(withoutRight, Customers().GetDisabledProperties(CashierWithoutRights, Nothing))
      Assert.Equal(withoutRight, Customers().GetDisabledProperties(Nothing, Nothing))
    End Using
  End Sub

  <Fact>
  Public Sub AnUnsavedCustomerHasMoreHiddenPropertiesThanAStoredOne()
    Using Start()
      ' The flag values are checked as raw numbers: an unsaved view, or Nothing, hides four more
      ' flags on top of the set hidden for a stored customer.
      Dim stored As AvailableProperties4B2CCustomerWindow = CType(4947802324992L, AvailableProperties4B2CCustomerWindow)
      Dim unsaved As AvailableProperties4B2CCustomerWindow = stored Or CType(2147483648L Or 4294967296L Or 8589934592L Or 274877906944L, AvailableProperties4B2CCustomerWindow)
      Assert.Equal(stored, Customers().GetHiddenProperties(Cashier, FullView(Paul)))
      Assert.Equal(unsaved, Customers().GetHiddenProperties(Cashier, New B2CCustomerView()))
      Assert.Equal(unsaved, Customers().GetHiddenProperties(Cashier, Nothing))
    End Using
  End Sub

  <Fact>
  Public Sub OnlyTheNameIsMandatoryInTheSeedConfiguration()
    Using Start()
      ' Loops over every value of the enum, so any value added to it must be non-mandatory in the
      ' seed for this test to pass.
      For Each field As B2CMandatoryFieldsEnum In [Enum].GetValues(GetType(B2CMandatoryFieldsEnum))
        Assert.Equal(field = B2CMandatoryFieldsEnum.Name, Customers().IsMandatoryField(field))
      Next
    End Using
  End Sub

End Class
