Imports GCRMService
Imports Skidata.CRMServices

Public Class StartupTests

  <Fact>
  Public Sub CashDeskStartRegistersEveryServiceWithTheCashDeskOrderServiceFirst()
    Using service As GGCRMService = Start()
      Assert.NotNull(service)
      ' Assert.Equal compares the two arrays element by element, so the cash-desk order service
      ' must be registered before the general order service, not merely alongside it.
      Assert.Equal({GetType(GOrderServiceForCashDesk), GetType(GOrderService)}, OrderServiceManager.MyInstance.RegisteredServices.Select(Function(s) s.GetType()).ToArray())
      ' Single() throws unless exactly one service is registered, so this line and the three after
      ' it also fail on an empty or duplicated registration.
      Assert.IsType(Of GB2CCustomerService)(B2CCustomerServiceManager.MyInstance.RegisteredServices.Single())
      Assert.IsType(Of GCardService)(CardServiceManager.MyInstance.RegisteredServices.Single())
      Assert.IsType(Of GCurrencyService)(CurrencyServiceManager.MyInstance.RegisteredServices.Single())
      Assert.IsType(Of GFamilyService)(FamilyServiceManager.MyInstance.RegisteredServices.Single())
    End Using
  End Sub

  <Fact>
  Public Sub CrmStartRegistersNoCashDeskOrderService()
    Using service As GGCRMService = Start(cashDesk:=False)
      Assert.NotNull(service)
      ' With cashDesk set to False, the general order service must be the only one registered.
      Assert.IsType(Of GOrderService)(OrderServiceManager.MyInstance.RegisteredServices.Single())
    End Using
  End Sub

  <Fact>
  Public Sub WrongPasswordFailsWithTheErrorText()
    ' The test expects a rejected password to make Start return Nothing instead of throwing, with
    ' the reason read afterwards from LastError.
    Assert.Null(Start(userPassword:="wrong"))
    Assert.Contains("password", LastError(), StringComparison.OrdinalIgnoreCase)
  End Sub

  <Fact>
  Public Sub CashDeskIsTheDeskOfTheWorkstationLockKey()
    Using service As GGCRMService = Start()
      ' A default start is expected to select the desk whose code is 5 and whose Order flag is
      ' set.
      Assert.Equal(5, service.CashDesk.Code.Value)
      Assert.True(service.CashDesk.Order.Value)
    End Using
  End Sub

End Class
