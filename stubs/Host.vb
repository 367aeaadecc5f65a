' Stand-in for the host CRM / cash-desk program: its views, enums, service base classes, service managers,
' resource accessors and colours (Skidata.Services, Skidata.CRMServices, SkiData.Resources, SkiData.Drawing).
' VB names are case-insensitive: SkiData.Resources and SkiData.Drawing below are written Skidata, like the rest.
Imports CrystalDecisions.CrystalReports.Engine
Imports Skidata.Services

Namespace Skidata.Services

  Public Class LoginView
    Public Sub New(companyId As String, userId As String)
      Me.CompanyId = companyId
      Me.UserId = userId
    End Sub

    Public ReadOnly Property CompanyId As String
    Public ReadOnly Property UserId As String
  End Class

  Public Class ShortView
    Public Sub New()
    End Sub

    Public Sub New(id As String, shortName As String, stringRepresentation As String)
      Me.Id = id
      Me.ShortName = shortName
      Me.StringRepresentation = stringRepresentation
    End Sub

    Public Property Id As String
    Public Property ShortName As String
    Public Property StringRepresentation As String
  End Class

  Public Class BaseView
    Public Property Id As String
    Public Property StringRepresentation As String
  End Class

  Public Class ValidationView
    Public Sub New(value As Boolean)
      Me.Value = value
    End Sub

    Public Sub New(value As Boolean, message As String)
      Me.Value = value
      Me.Message = message
    End Sub

    Public ReadOnly Property Value As Boolean
    Public Property Message As String
  End Class

  Public Class ReportView
    Public Sub New(id As String, stringRepresentation As String)
      Me.Id = id
      Me.StringRepresentation = stringRepresentation
    End Sub

    Public ReadOnly Property Id As String
    Public ReadOnly Property StringRepresentation As String
  End Class

  Public Class ObjectPadLimitationView
    ''' <summary>An enum value of the pad's own limitation enum (for customers, B2CCustomerLimitationEnum).</summary>
    Public Property LimitationType As Object
    Public Property LimitationIds As String()
  End Class

  Public Class FilterView
  End Class

  Public Class SortView
  End Class

  ''' <summary>Base of the services behind an object pad (customers, families, orders).</summary>
  Public MustInherit Class ObjectPadService
    Public Overridable Function GetShortView(login As LoginView, id As String) As ShortView
      Return Nothing
    End Function

    Public Overridable Function GetFullView(login As LoginView, id As String) As BaseView
      Return Nothing
    End Function

    Public Overridable Function GetFilterItems(login As LoginView, columnName As String) As ShortView()
      Return Nothing
    End Function

    Public Overridable Function SetLimitation(login As LoginView, limitationView As ObjectPadLimitationView) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function GetReportSheet(login As LoginView, id As String) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetPageFromObject(login As LoginView, objectId As String) As Integer
      Return 0
    End Function
  End Class

  ''' <summary>Asks the registered services in order; the first answer that is not Nothing wins.</summary>
  Public MustInherit Class ObjectPadServiceManager
    Protected MustOverride ReadOnly Property Services As IEnumerable(Of ObjectPadService)

    Public Function GetShortView(login As LoginView, id As String) As ShortView
      Return FirstAnswer(Services, Function(s) s.GetShortView(login, id))
    End Function

    Public Function GetFullView(login As LoginView, id As String) As BaseView
      Return FirstAnswer(Services, Function(s) s.GetFullView(login, id))
    End Function

    Public Function GetFilterItems(login As LoginView, columnName As String) As ShortView()
      Return FirstAnswer(Services, Function(s) s.GetFilterItems(login, columnName))
    End Function
  End Class

  Friend Module Dispatch
    Friend Function FirstAnswer(Of TService, TAnswer As Class)(services As IEnumerable(Of TService), ask As Func(Of TService, TAnswer)) As TAnswer
      For Each service As TService In services
        Dim answer As TAnswer = ask(service)
        If answer IsNot Nothing Then
          Return answer
        End If
      Next
      Return Nothing
    End Function
  End Module

End Namespace

Namespace Skidata.CRMServices

  Public Enum B2CCustomerKindEnum
    None = 0
    Male = 1
    Female = 2
  End Enum

  Public Enum CardQuantityEnum
    One
    Any = One
    MoreThanOne
  End Enum

  Public Enum B2CMandatoryFieldsEnum
    Address1
    Address2
    Address3
    Address4
    BirthDate
    ClientType
    Country
    FaxNumber
    Sex
    Heading
    Mail
    MobilNumber
    Name
    Nationality
    TelephonNumber
    Picture
    Surname
    Town
    PostCode
  End Enum

  Public Enum B2CCustomerDataListEnum
    Contract
    ClientType
    Country
    Heading
    Nationality
    FiliationBond
  End Enum

  Public Enum B2CCustomerLimitationEnum
    Family
    Account
  End Enum

  Public Enum B2CCustomerFunctionEnum
    None
  End Enum

  ''' <summary>Bits of the customer window; the files also combine raw bits up to bit 42.</summary>
  <Flags>
  Public Enum AvailableProperties4B2CCustomerWindow As Long
    AvailContractCustomer4B2CCustomerWindowBits = &H1L
    FilterInformation4B2CCustomerWindowBits = &H2L
    GridState4B2CCustomerWindowBits = &H4L
  End Enum

  <Flags>
  Public Enum AvailableProperties4OrderWindow As Long
    Status = &H1L
  End Enum

  Public Enum CardFunctionEnum
    CreateCard
    UpdateCard
    LinkContract
    EditContract
    BlockCard
    UnblockCard
    DeleteCard
    UpdateContractType
  End Enum

  Public Enum CardDataListEnum
    ContractType
    ContractId
    BlockingReason
  End Enum

  Public Enum OrderFunctionEnum
    CloseOrder
  End Enum

  Public Enum OrderPaymentFunctionEnum
    Close
  End Enum

  Public Enum OrderStatusEnum
    Pending
    Closed
  End Enum

  Public Class B2CCustomerView
    Inherits BaseView

    Public Property LastName As String
    Public Property FirstName As String
    Public Property InternalReference As String
    Public Property ExternalReference As String
    Public Property Address1 As String
    Public Property Address2 As String
    Public Property Address3 As String
    Public Property Address4 As String
    Public Property ZipCode As String
    Public Property Town As String
    Public Property CountryId As String
    Public Property BadAddress As Boolean
    Public Property B2BCustomerId As String
    Public Property B2CCustomerTypeId As String
    Public Property Comment As String
    Public Property EMail As String
    Public Property PhoneNumber As String
    Public Property MobilePhoneNumber As String
    Public Property FaxNumber As String
    Public Property GuaranteeDocumentTypeId As String
    Public Property GuaranteeDocumentTypeNumber As String
    Public Property HeadingId As String
    Public Property NationalityId As String
    Public Property BirthDateUnknown As Boolean
    Public Property BirthDate As Date
    Public Property Kind As B2CCustomerKindEnum
    Public Property MailingAllowed As Boolean
    Public Property CommercialMailingAllowed As Boolean
    Public Property ThirdPartMailingAllowed As Boolean
    Public Property Photo As Image
    Public Property CardsQuantityAllowed As CardQuantityEnum
    Public Property FamilyId As String
    Public Property FamilyHead As Boolean
    Public Property FiliationBondId As String
  End Class

  Public Class FamilyView
    Inherits BaseView
  End Class

  Public Class OrderView
    Inherits BaseView

    Public Property Status As OrderStatusEnum
    Public Property IsQuote As Boolean
  End Class

  Public Class OrderPaymentView
    Inherits BaseView

    Public Property Status As OrderStatusEnum
  End Class

  Public Class CardView
    Inherits BaseView

    Public Sub New()
    End Sub

    Public Sub New(id As String, name As String)
      Me.Id = id
      StringRepresentation = name
    End Sub

    Public Property BlockingReasonId As String
    Public Property ValidityEndDate As Date
    Public Property ContractTypeId As String
    Public Property ContractId As String
    Public Property CreationDate As Date
    Public Property DeliveryDate As Date
    Public Property BlockingDate As Date
    Public Property Favourite As Boolean
  End Class

  Public Class CurrencyView
    Inherits BaseView

    Public Sub New()
    End Sub

    Public Sub New(id As String, stringRepresentation As String)
      Me.Id = id
      Me.StringRepresentation = stringRepresentation
    End Sub
  End Class

  Public Class B2CCustomerLimitationView
    Inherits ObjectPadLimitationView
  End Class

  Public MustInherit Class B2CCustomerService
    Inherits ObjectPadService

    Public Overridable Function UpdateObject(login As LoginView, baseObject As BaseView) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function RemoveObject(login As LoginView, baseView As BaseView) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function GetB2CCustomerRight(login As LoginView, b2cCustomer As B2CCustomerView, [function] As B2CCustomerFunctionEnum) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function GetGridReport(login As LoginView) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetSaleHistoryReport(login As LoginView, b2cCustomerShortView As ShortView) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetRideHistoryReport(login As LoginView, b2cCustomerShortView As ShortView) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetOrderHistoryReport(login As LoginView, b2cCustomerShortView As ShortView) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetMilesHistoryReport(login As LoginView, b2cCustomerShortView As ShortView) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetFamilyMembersReport(login As LoginView, b2cCustomer As B2CCustomerView) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetAdditionalReports(login As LoginView) As ReportView()
      Return Nothing
    End Function

    Public Overridable Function GetAdditionalReport(login As LoginView, additionalReport As ReportView) As ReportDocument
      Return Nothing
    End Function

    Public Overridable Function GetListItem(login As LoginView, b2CCustomerDataList As B2CCustomerDataListEnum) As ShortView()
      Return Nothing
    End Function

    Public Overridable Function GetDisabledProperties(login As LoginView, b2cCustomer As B2CCustomerView) As AvailableProperties4B2CCustomerWindow
      Return 0
    End Function

    Public Overridable Function GetHiddenProperties(login As LoginView, b2cCustomer As B2CCustomerView) As AvailableProperties4B2CCustomerWindow
      Return 0
    End Function

    Public Overridable Function IsMandatoryField(field As B2CMandatoryFieldsEnum) As Boolean
      Return False
    End Function
  End Class

  Public MustInherit Class FamilyService
    Inherits ObjectPadService

    Public Overridable Function GetFamilyMembersReport(login As LoginView, family As FamilyView) As ReportDocument
      Return Nothing
    End Function
  End Class

  Public MustInherit Class OrderService
    Inherits ObjectPadService

    Public Overridable Function GetOrderRight(login As LoginView, order As OrderView, [function] As OrderFunctionEnum) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function GetOrderPaymentRight(login As LoginView, orderPayment As OrderPaymentView, [function] As OrderPaymentFunctionEnum) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function SaveFilters(login As LoginView, filters() As FilterView) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function RetrieveFilters(login As LoginView) As FilterView()
      Return Nothing
    End Function

    Public Overridable Function SaveSorts(login As LoginView, sorts() As SortView) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function RetrieveSorts(login As LoginView) As SortView()
      Return Nothing
    End Function

    Public Overridable Function GetHiddenProperties(login As LoginView, order As OrderView) As AvailableProperties4OrderWindow
      Return 0
    End Function
  End Class

  Public MustInherit Class CardService
    Public Overridable Function GetCardRight(login As LoginView, b2cCustomerShortView As ShortView, card As CardView, [function] As CardFunctionEnum) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function WarnIfBlockedOnB2CCustomerSelection(login As LoginView, b2cCustomerShortView As ShortView, card As CardView) As Boolean
      Return False
    End Function

    Public Overridable Function WarnIfOutOfDateOnB2CCustomerSelection(login As LoginView, b2cCustomerShortView As ShortView, card As CardView) As Boolean
      Return False
    End Function

    Public Overridable Function GetCard(login As LoginView, b2cCustomerShortView As ShortView, id As String) As CardView
      Return Nothing
    End Function

    Public Overridable Function GetCards(login As LoginView, b2cCustomerShortView As ShortView) As CardView()
      Return Nothing
    End Function

    Public Overridable Function GetListItem(login As LoginView, card As CardView, cardDataList As CardDataListEnum) As ShortView()
      Return Nothing
    End Function

    Public Overridable Function CreateCard(login As LoginView, b2cCustomerShortView As ShortView) As CardView
      Return Nothing
    End Function

    Public Overridable Function UpdateCard(login As LoginView, b2cCustomerShortView As ShortView, card As CardView, printCard As Boolean) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function BlockCard(login As LoginView, b2cCustomerShortView As ShortView, card As CardView, blockAllApplications As Boolean) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function UnblockCard(login As LoginView, b2cCustomerShortView As ShortView, card As CardView, unblockAllApplications As Boolean) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function DeleteCard(login As LoginView, b2cCustomerShortView As ShortView, card As CardView) As ValidationView
      Return Nothing
    End Function

    Public Overridable Function GetCapturedCardId(login As LoginView) As String
      Return Nothing
    End Function

    Public Overridable Function SetCapturedCardId(login As LoginView, cardId As String) As ValidationView
      Return Nothing
    End Function
  End Class

  Public MustInherit Class CurrencyService
    Public Overridable Function GetMainCurrency() As CurrencyView
      Return Nothing
    End Function

    Public Overridable Function GetCurrency(currencyId As String) As CurrencyView
      Return Nothing
    End Function

    Public Overridable Function Format(amount As Decimal, currency As CurrencyView) As String
      Return Nothing
    End Function

    Public Overridable Function Convert(amount As Decimal, currencyFrom As CurrencyView, currencyTo As CurrencyView) As Decimal
      Return 0
    End Function
  End Class

  Public Class B2CCustomerServiceManager
    Inherits ObjectPadServiceManager

    Public Shared ReadOnly MyInstance As New B2CCustomerServiceManager()

    Private Sub New()
    End Sub

    Public ReadOnly Property RegisteredServices As New List(Of B2CCustomerService)

    Protected Overrides ReadOnly Property Services As IEnumerable(Of ObjectPadService)
      Get
        Return RegisteredServices
      End Get
    End Property

    Public Function GetB2CCustomerRight(login As LoginView, b2cCustomer As B2CCustomerView, [function] As B2CCustomerFunctionEnum) As ValidationView
      Return FirstAnswer(RegisteredServices, Function(s) s.GetB2CCustomerRight(login, b2cCustomer, [function]))
    End Function
  End Class

  Public Class FamilyServiceManager
    Inherits ObjectPadServiceManager

    Public Shared ReadOnly MyInstance As New FamilyServiceManager()

    Private Sub New()
    End Sub

    Public ReadOnly Property RegisteredServices As New List(Of FamilyService)

    Protected Overrides ReadOnly Property Services As IEnumerable(Of ObjectPadService)
      Get
        Return RegisteredServices
      End Get
    End Property
  End Class

  Public Class OrderServiceManager
    Inherits ObjectPadServiceManager

    Public Shared ReadOnly MyInstance As New OrderServiceManager()

    Private Sub New()
    End Sub

    Public ReadOnly Property RegisteredServices As New List(Of OrderService)

    Protected Overrides ReadOnly Property Services As IEnumerable(Of ObjectPadService)
      Get
        Return RegisteredServices
      End Get
    End Property
  End Class

  Public Class CardServiceManager
    Public Shared ReadOnly MyInstance As New CardServiceManager()

    Private Sub New()
    End Sub

    Public ReadOnly Property RegisteredServices As New List(Of CardService)

    Public Function GetCards(login As LoginView, b2cCustomerShortView As ShortView) As CardView()
      Return FirstAnswer(RegisteredServices, Function(s) s.GetCards(login, b2cCustomerShortView))
    End Function
  End Class

  Public Class CurrencyServiceManager
    Public Shared ReadOnly MyInstance As New CurrencyServiceManager()

    Private Sub New()
    End Sub

    Public ReadOnly Property RegisteredServices As New List(Of CurrencyService)

    Public Function GetMainCurrency() As CurrencyView
      Return FirstAnswer(RegisteredServices, Function(s) s.GetMainCurrency())
    End Function

    Public Function GetCurrency(currencyId As String) As CurrencyView
      Return FirstAnswer(RegisteredServices, Function(s) s.GetCurrency(currencyId))
    End Function

    Public Function Format(amount As Decimal, currency As CurrencyView) As String
      Return FirstAnswer(RegisteredServices, Function(s) s.Format(amount, currency))
    End Function

    ''' <summary>The first registered service's answer; 0 when none is registered.</summary>
    Public Function Convert(amount As Decimal, currencyFrom As CurrencyView, currencyTo As CurrencyView) As Decimal
      If RegisteredServices.Count = 0 Then
        Return 0
      End If
      Return RegisteredServices(0).Convert(amount, currencyFrom, currencyTo)
    End Function
  End Class

End Namespace

Namespace Skidata.Resources

  ''' <summary>The host's pictures; missing art is a blank placeholder.</summary>
  Public Class ResourceAccessorNew
    Public Shared ReadOnly MyInstance As New ResourceAccessorNew()

    Private Sub New()
    End Sub

    Public Function GetBitmap(name As String) As Bitmap
      Return New Bitmap(16, 16)
    End Function

    Public Function GetBitmap(name As String, width As Integer, height As Integer) As Bitmap
      Return New Bitmap(width, height)
    End Function
  End Class

End Namespace

Namespace Skidata.Resources.CashDeskServices

  ''' <summary>The cash desk's pictures; missing art is a blank placeholder.</summary>
  Public Class ResourceAccessor
    Public Shared ReadOnly MyInstance As New ResourceAccessor()

    Private Sub New()
    End Sub

    Public Function GetBitmap(name As String) As Bitmap
      Return New Bitmap(16, 16)
    End Function

    Public Function GetBitmap(name As String, width As Integer, height As Integer) As Bitmap
      Return New Bitmap(width, height)
    End Function
  End Class

End Namespace

Namespace Skidata.Drawing

  Public Class Colors
    Public Shared ReadOnly SilverGrey As Color = Color.Silver
  End Class

End Namespace
