Imports GCRMService
Imports Skidata.CRMServices
Imports Skidata.Services

''' <summary>
''' Starts the program the way examples/Host does: GGCRMService and both start-up stages with a seed
''' login. The platform folder (G7PATH) is a new temporary folder for the test run, so the store is a
''' fresh copy of the seed; a test that writes uses records of its own.
''' </summary>
Public Module ProgramHost

  Public Const CompanyId As String = "SKI"
  Public Const CashierId As String = "SKI|CASH1"
  Public Const CashierWithoutRightsId As String = "SKI|CASH2"
  Public Const Password As String = "secret"

  Public ReadOnly Cashier As New LoginView(CompanyId, CashierId)
  Public ReadOnly CashierWithoutRights As New LoginView(CompanyId, CashierWithoutRightsId)

  Private ReadOnly _g7Path As String = CreatePlatformFolder()

  Private Function CreatePlatformFolder() As String
    Dim folder As String = Path.Combine(Path.GetTempPath(), "gcrm-tests-" & Guid.NewGuid().ToString("N"))
    Dim output As String = Path.GetDirectoryName(GetType(GGCRMService).Assembly.Location)
    Directory.CreateDirectory(Path.Combine(folder, "Message"))
    File.Copy(Path.Combine(output, "G7.ini"), Path.Combine(folder, "G7.ini"))
    File.Copy(Path.Combine(output, "Message", "GMGCRMService.mdb"), Path.Combine(folder, "Message", "GMGCRMService.mdb"))
    Environment.SetEnvironmentVariable("G7PATH", folder)
    Return folder
  End Function

  Public ReadOnly Property G7Path As String
    Get
      Return _g7Path
    End Get
  End Property

  ''' <summary>
  ''' Runs both start-up stages as the host does, after emptying the host's managers so that each start
  ''' registers its own services. Returns the started program; a stage that fails returns Nothing.
  ''' </summary>
  Public Function Start(Optional cashDesk As Boolean = True, Optional userId As String = CashierId, Optional userPassword As String = Password) As GGCRMService
    OrderServiceManager.MyInstance.RegisteredServices.Clear()
    B2CCustomerServiceManager.MyInstance.RegisteredServices.Clear()
    CardServiceManager.MyInstance.RegisteredServices.Clear()
    CurrencyServiceManager.MyInstance.RegisteredServices.Clear()
    FamilyServiceManager.MyInstance.RegisteredServices.Clear()
    Dim service As New GGCRMService()
    Dim started As Boolean
    If cashDesk Then
      started = service.InitBeforeLogin_ForCashDeskUsing() AndAlso service.InitAfterLogin_ForCashDeskUsing(CompanyId, userId, userPassword)
    Else
      started = service.InitBeforeLogin_ForCRMUsing() AndAlso service.InitAfterLogin_ForCRMUsing(CompanyId, userId, userPassword)
    End If
    Return If(started, service, Nothing)
  End Function

  ''' <summary>The platform's last error text.</summary>
  Public Function LastError() As String
    Return New GBasic.GBGlobal().GB.[Error].message.Message
  End Function

  Public Function Customers() As B2CCustomerService
    Return B2CCustomerServiceManager.MyInstance.RegisteredServices(0)
  End Function

  ''' <summary>Saves a new customer through the customer service; the save sets its Id and code.</summary>
  Public Function NewCustomer(lastName As String, Optional familyId As String = Nothing, Optional photo As Drawing.Image = Nothing) As B2CCustomerView
    Dim customer As New B2CCustomerView With {.Id = "SKI|" & Guid.NewGuid().ToString("N"), .LastName = lastName, .FirstName = "Test", .BirthDateUnknown = True,
      .CardsQuantityAllowed = CardQuantityEnum.Any, .FamilyId = familyId, .Photo = photo}
    Dim result As ValidationView = Customers().UpdateObject(Cashier, customer)
    Assert.True(result.Value, result.Message)
    Return customer
  End Function

  ''' <summary>Runs SQL on the run's store directly, for records the program gives no way to write or read.</summary>
  Public Function Store(sql As String, ParamArray values() As Object) As Object
    Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(G7Path, "Data", "GData.db") & ";Version=3")
      connection.Open()
      Using command As Mono.Data.Sqlite.SqliteCommand = connection.CreateCommand()
        command.CommandText = sql
        For i As Integer = 0 To values.Length - 1
          command.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return command.ExecuteScalar()
      End Using
    End Using
  End Function

End Module
