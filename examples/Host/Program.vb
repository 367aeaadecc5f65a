Imports Skidata.CRMServices

''' <summary>
''' Does the host's part: runs both start-up stages with a cashier's login, then asks a registered
''' service through its manager. Arguments: company id, user id, password.
''' </summary>
Module Program

  Function Main(args As String()) As Integer
    If args.Length <> 3 Then
      Console.WriteLine("usage: Host.exe <companyId> <userId> <password>")
      Return 2
    End If

    Using service As New GCRMService.GGCRMService()
      If Not service.InitBeforeLogin_ForCashDeskUsing() Then
        Console.WriteLine("InitBeforeLogin failed: " & ErrorText())
        Return 1
      End If
      If Not service.InitAfterLogin_ForCashDeskUsing(args(0), args(1), args(2)) Then
        Console.WriteLine("InitAfterLogin failed: " & ErrorText())
        Return 1
      End If
      Console.WriteLine("Start-up succeeded.")

      Dim mainCurrency As CurrencyView = CurrencyServiceManager.MyInstance.GetMainCurrency()
      Console.WriteLine("Main currency: " & mainCurrency.Id & " " & mainCurrency.StringRepresentation)
    End Using
    Return 0
  End Function

  ''' <summary>The platform's last error, as the library reports it.</summary>
  Private Function ErrorText() As String
    Dim lastError = New GBasic.GBGlobal().GB.[Error]
    Return lastError.message.Message & " " & lastError.Info
  End Function

End Module
