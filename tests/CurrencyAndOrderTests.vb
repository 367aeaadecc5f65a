Imports GCRMService
Imports Skidata.CRMServices
Imports Skidata.Services

''' <summary>
''' Checks the currency manager and the first registered order service against the started
''' GGCRMService fixture. Currency tests read currencies by id, format amounts and convert between
''' currencies, including unknown currencies and a missing rate. Order tests ask for order and
''' payment rights with and without a cashier's rights, save and retrieve filters and sorts with and
''' without a pad limitation, and check which order window properties are hidden.
''' </summary>
Public Class CurrencyTests

  <Fact>
  Public Sub CurrenciesAreReadFormattedAndConverted()
    Using service As GGCRMService = Start()
      Dim currencies As CurrencyServiceManager = CurrencyServiceManager.MyInstance
      Dim euro As CurrencyView = currencies.GetMainCurrency()
      Assert.Equal({"SKI|EUR", "Euro"}, {euro.Id, euro.StringRepresentation})
      Dim franc As CurrencyView = currencies.GetCurrency("SKI|CHF")
      Assert.Equal({"SKI|CHF", "Swiss franc"}, {franc.Id, franc.StringRepresentation})
      ' Euro amounts put the currency code after the number, francs put it before; both use comma
      ' grouping and two decimals.
      Assert.Equal("1,234.50 EUR", currencies.Format(1234.5D, euro))
      Assert.Equal("CHF 1,234.50", currencies.Format(1234.5D, franc))
      ' 100 EUR converts to 95 CHF with the fixture's rate.
      Assert.Equal(95D, currencies.Convert(100D, euro, franc))
    End Using
  End Sub

  <Fact>
  Public Sub ConversionWithoutAKnownCurrencyReturnsTheAmountAndWithoutARateZero()
    Using service As GGCRMService = Start()
      Dim currencies As CurrencyServiceManager = CurrencyServiceManager.MyInstance
      Dim euro As CurrencyView = currencies.GetCurrency("SKI|EUR")
      Assert.Null(currencies.GetCurrency("SKI|XXX"))
      ' An unknown target currency returns the amount unchanged.
      Assert.Equal(100D, currencies.Convert(100D, euro, New CurrencyView("SKI|XXX", "Unknown")))
      ' A Nothing source currency also returns the amount unchanged.
      Assert.Equal(100D, currencies.Convert(100D, Nothing, euro))
      ' USD is known but has no rate from euro, so the result is 0 rather than the amount.
      Assert.Equal(0D, currencies.Convert(100D, euro, currencies.GetCurrency("SKI|USD")))
    End Using
  End Sub

End Class

Public Class CashDeskOrderTests

  ''' <summary>
  ''' Every test in this class uses this first registered order service.
  ''' </summary>
  Private Shared Function CashDeskOrders() As OrderService
    Return OrderServiceManager.MyInstance.RegisteredServices(0)
  End Function

  <Fact>
  Public Sub ClosingAnOrderNeedsAnOpenOrderAndTheCashiersRights()
    Using service As GGCRMService = Start()
      Dim pending As New OrderView With {.Status = OrderStatusEnum.Pending}
      Assert.True(CashDeskOrders().GetOrderRight(Cashier, pending, OrderFunctionEnum.CloseOrder).Value)
      ' A closed order may also be closed again; only the archived status is refused.
      Assert.True(CashDeskOrders().GetOrderRight(Cashier, New OrderView With {.Status = OrderStatusEnum.Closed}, OrderFunctionEnum.CloseOrder).Value)
      ' The value 2 cast to OrderStatusEnum is the status the service refuses as archived.
      Dim archived As New OrderView With {.Status = CType(2, OrderStatusEnum)}
      Assert.Equal("An archived order cannot be closed.", CashDeskOrders().GetOrderRight(Cashier, archived, OrderFunctionEnum.CloseOrder).Message)
      Assert.Equal("No order is selected.", CashDeskOrders().GetOrderRight(Cashier, Nothing, OrderFunctionEnum.CloseOrder).Message)
      Assert.Equal("No user is logged in.", CashDeskOrders().GetOrderRight(Nothing, pending, OrderFunctionEnum.CloseOrder).Message)
      Dim refused As ValidationView = CashDeskOrders().GetOrderRight(CashierWithoutRights, pending, OrderFunctionEnum.CloseOrder)
      Assert.False(refused.Value)
      Assert.Equal("The cashier does not have the right SCRMOrderManagement. SKI|CASH2", refused.Message)
    End Using
  End Sub

  <Fact>
  Public Sub ClosingAPaymentNeedsAPendingPaymentAndTheCashiersRights()
    Using service As GGCRMService = Start()
      Dim pending As New OrderPaymentView With {.Status = OrderStatusEnum.Pending}
      Assert.True(CashDeskOrders().GetOrderPaymentRight(Cashier, pending, OrderPaymentFunctionEnum.Close).Value)
      ' Unlike orders, only a pending payment may be closed.
      Assert.Equal("Only a pending order payment can be closed.", CashDeskOrders().GetOrderPaymentRight(Cashier, New OrderPaymentView With {.Status = OrderStatusEnum.Closed}, OrderPaymentFunctionEnum.Close).Message)
      Assert.Equal("No order payment is selected.", CashDeskOrders().GetOrderPaymentRight(Cashier, Nothing, OrderPaymentFunctionEnum.Close).Message)
      Dim refused As ValidationView = CashDeskOrders().GetOrderPaymentRight(CashierWithoutRights, pending, OrderPaymentFunctionEnum.Close)
      Assert.False(refused.Value)
      Assert.Equal("The cashier does not have the right SCRMOrderManagement. SKI|CASH2", refused.Message)
    End Using
  End Sub

  <Fact>
  Public Sub FiltersAndSortsAreKeptUnlessTheOrderPadIsLimitedByCall()
    Using service As GGCRMService = Start()
      Dim filters As FilterView() = {New FilterView()}
      Dim sorts As SortView() = {New SortView()}
      Assert.True(CashDeskOrders().SaveFilters(Cashier, filters).Value)
      Assert.True(CashDeskOrders().SaveSorts(Cashier, sorts).Value)
      ' Read under another login, the same array instances come back, so saved filters and sorts
      ' are shared across logins.
      Assert.Same(filters, CashDeskOrders().RetrieveFilters(CashierWithoutRights))
      Assert.Same(sorts, CashDeskOrders().RetrieveSorts(CashierWithoutRights))
      Try
        ' While a limitation is set, saving still succeeds but retrieving returns Nothing.
        GOrderService.MyInstance.SetLimitation(Cashier, New ObjectPadLimitationView())
        Assert.True(CashDeskOrders().SaveFilters(Cashier, {New FilterView()}).Value)
        Assert.True(CashDeskOrders().SaveSorts(Cashier, {New SortView()}).Value)
        Assert.Null(CashDeskOrders().RetrieveFilters(Cashier))
        Assert.Null(CashDeskOrders().RetrieveSorts(Cashier))
      Finally
        ' Clearing the limitation in Finally keeps it from leaking into other tests.
        GOrderService.MyInstance.SetLimitation(Cashier, Nothing)
      End Try
      ' The arrays saved before the limitation come back, so saves made under the limitation did
      ' not replace them.
      Assert.Same(filters, CashDeskOrders().RetrieveFilters(Cashier))
      Assert.Same(sorts, CashDeskOrders().RetrieveSorts(Cashier))
    End Using
  End Sub

  <Fact>
  Public Sub OrderWindowHidesTheStatusOfAnOrderButNotOfAQuote()
    Using service As GGCRMService = Start()
      ' A quote hides no properties; an order hides Status.
      Assert.Equal(CType(0, AvailableProperties4OrderWindow), CashDeskOrders().GetHiddenProperties(Cashier, New OrderView With {.IsQuote = True}))
      Assert.Equal(AvailableProperties4OrderWindow.Status, CashDeskOrders().GetHiddenProperties(Cashier, New OrderView With {.IsQuote = False}))
    End Using
  End Sub

End Class
