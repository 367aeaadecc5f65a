' Implements the CRM card operations for loyalty cards on top of the base CardService, storing
' each card as a GBadgeHisto client record. Reads go through GetCardFrom, which turns a record
' into a CardView. Writes go through GetBadgeHistoFrom, which turns a CardView back into a record
' that UpdateCard, BlockCard, UnblockCard and DeleteCard save, sometimes after printing or
' encoding through the card system. The class has one shared instance. It caches contract types
' and contracts on the first GetListItem call and remembers the customer of the last CreateCard
' call, which GetListItem then uses for cards that have no id yet. Contract type ids and contract
' ids are composite ids built with FormatId and split again with GetCompanyCodeFromId and
' GetCodeFromId.
Imports GBasic
Imports GData.GDeclaration
Imports Skidata.CRMServices
Imports Skidata.Services

Public Class GCardService
    Inherits Skidata.CRMServices.CardService

#Region "Global localization"
    ''' <summary>
    ''' Each value is a message number inside localization domain _cLocalizationDomain. FindMessage
    ''' passes it on as is, so the numbers must match the stored message table.
    ''' </summary>
    Private Enum LocalizationEnum
        NullLoginIsNotAllowed = 0
        NullB2CCustomerIsNotAllowed = 1
        NullCardIsNotAllowed = 2
        OnlyOneCardAllowed = 3
        CardIsAlreadyAssigned = 4
        NullContractIsNotAllowed = 5
        CardCreationFailed = 6
        InvalidMedium = 7
        MilesContractTypeModificationNotAllowed = 8
        InitialMilesCreditLabel = 9
        NullContractTypeIsNotAllowed = 10
        LinkContractNotAllowed = 11
        LinkContractAlreadyDefined = 12
        EditContractNotAllowed = 13
        EditOwnContractNotAllowed = 14
    End Enum
    ''' <summary>
    ''' Domain number that FindMessage sends with every lookup, so all messages of this class come
    ''' from that one domain.
    ''' </summary>
    Private Const _cLocalizationDomain As Int32 = 3

    ''' <summary>
    ''' Resolves a message through the global message component. Callers put the result straight
    ''' into a failing ValidationView.
    ''' </summary>
    Private Shared Function FindMessage(ByVal localizationNumber As LocalizationEnum) As String
        Return GGlobal.MyGMessage.FindMessage(_cLocalizationDomain, localizationNumber)
    End Function
#End Region


#Region "Global functions"
    ''' <summary>
    ''' Needs a login, a company that allows at least one of the two loyalty card options, and a
    ''' cashier for login.UserId. Only then does it check the cashier right that belongs to the
    ''' requested function. `Or` evaluates both company Allow calls. Any function not named in the
    ''' Select returns False.
    ''' </summary>
    Private Shared Function GetRight(ByVal login As LoginView, ByVal cardFunction As CardFunctionEnum) As Boolean
        If login Is Nothing Then
            Return False
        End If
        Dim company As GData.GCompany = GData.GDataProxy.GetCompany(login.CompanyId)
        If company Is Nothing Then
            Return False
        End If
        If Not (company.Allow("SEPLoyaltyCardG7Keycard") Or company.Allow("SEPLoyaltyCardG7Barcode")) Then
            Return False
        End If
        Dim cashier As GData.GCashier = GData.GDataProxy.GetCashier(login.UserId)
        If cashier Is Nothing Then
            Return False
        End If
        Select Case cardFunction
            ' Create, update, link and edit all share the single update right. Block and unblock
            ' need the update right and the block right together.
            Case CardFunctionEnum.CreateCard, CardFunctionEnum.UpdateCard, CardFunctionEnum.LinkContract, CardFunctionEnum.EditContract
                Return cashier.Allow("SCRMCMUpdate")
            Case CardFunctionEnum.BlockCard, CardFunctionEnum.UnblockCard
                Return cashier.Allow("SCRMCMUpdate") AndAlso cashier.Allow("SCRMCMBlockCard")
            Case CardFunctionEnum.DeleteCard
                Return cashier.Allow("SCRMCMDeleteCard")
            Case CardFunctionEnum.UpdateContractType
                Return cashier.Allow("SCRMCMUpdateLoyalty")
        End Select
        Return False
    End Function
#End Region

#Region "Properties"
    ''' <summary>
    ''' Private, so MyInstance is the only way to get an instance. GetCardSystemComponent fills
    ''' cardSystem by reference. When it fails, _loyaltyKeycardCardSystem stays Nothing, and the
    ''' contract lists, CreateCard and the default end date are then unavailable.
    ''' </summary>
    Private Sub New()
        Dim cardSystem As Object = New Object
        If GGlobal.MyGCardSystem.GetCardSystemComponent(GGCardSystem.GDeclaration.ECardSystem.LoyaltyKeycard, cardSystem) Then
            _loyaltyKeycardCardSystem = CType(cardSystem, GGCardSystem.GCardSystem)
        End If
    End Sub
    Private _loyaltyKeycardCardSystem As GGCardSystem.GCardSystem = Nothing
    ''' <summary>
    ''' Set by CreateCard before anything else. GetListItem reads it as the customer when the card
    ''' id is empty, so a new card's contract list depends on CreateCard having run first.
    ''' </summary>
    Private _lastCreateCardOwner As Skidata.Services.ShortView = Nothing

    ''' <summary>
    ''' Built once by InitializeLists. It maps each card type to its contract type entry, and the
    ''' None type is always its first key.
    ''' </summary>
    Private _contractTypes As Dictionary(Of ECardType, Skidata.Services.ShortView) = Nothing
    Private _preferredContractType As Skidata.Services.ShortView = Nothing

    ''' <summary>
    ''' Contracts per card type, loaded from the ManagementModel query. The None type maps to
    ''' Nothing, and a type whose query returned no rows maps to an empty array.
    ''' </summary>
    Private _contracts As Dictionary(Of ECardType, Skidata.Services.ShortView()) = Nothing
    ''' <summary>
    ''' Only holds types that have a matching default contract or at least one contract. GetListItem
    ''' checks ContainsKey before it reads.
    ''' </summary>
    Private _preferredContracts As Dictionary(Of ECardType, Skidata.Services.ShortView) = Nothing

    ''' <summary>
    ''' Set to True after the first InitializeLists call, even when loading failed. The lists are
    ''' therefore never rebuilt, and the company code passed on that first call decides which
    ''' contracts they hold.
    ''' </summary>
    Private _initOk As Boolean = False
    Private Shared _myInstance As GCardService = Nothing
    ''' <summary>
    ''' Creates the instance on first access. Every caller after that shares the same cached lists
    ''' and the same captured card id.
    ''' </summary>
    Public Shared ReadOnly Property MyInstance As GCardService
        Get
            If _myInstance Is Nothing Then
                _myInstance = New GCardService
            End If
            Return _myInstance
        End Get
    End Property

    ''' <summary>
    ''' One value for the whole shared instance. The login passed to the getter and setter does not
    ''' separate it.
    ''' </summary>
    Private _capturedCardId As String = String.Empty
#End Region

#Region "Public methods"

    ''' <summary>
    ''' Checks run in this order: rights, customer, then the rules of the function. A denied right
    ''' returns the text from HelperModule.GetExceptionString, not a localized message. Block,
    ''' unblock, delete and plain update have no further rule and pass once the rights check
    ''' succeeds.
    ''' </summary>
    Public Overrides Function GetCardRight(ByVal login As Skidata.Services.LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal card As Skidata.CRMServices.CardView, ByVal [function] As Skidata.CRMServices.CardFunctionEnum) As Skidata.Services.ValidationView
        If Not GetRight(login, [function]) Then
            Return New ValidationView(False, HelperModule.GetExceptionString())
        End If
        If b2cCustomerShortView Is Nothing Then
            Return New ValidationView(False, FindMessage(LocalizationEnum.NullB2CCustomerIsNotAllowed))
        End If
        Select Case [function]
            Case CardFunctionEnum.CreateCard
                ' AndAlso means the serial number lookup only runs for customers limited to one
                ' card. Example: CardsQuantityAllowed is One and a serial number is found, so
                ' creation is refused. With any other quantity nothing is looked up.
                Dim b2cCustomer As B2CCustomerView = HelperModule.GetB2CCustomerView(login, b2cCustomerShortView.Id)
                Dim cardSerialNumber As New GBasic.GBString
                If b2cCustomer.CardsQuantityAllowed = CardQuantityEnum.One AndAlso GGlobal.MyGClient.FindSerialNumberFromClient(GGBasic.GetCompanyCodeFromId(b2cCustomerShortView.Id), GGBasic.GetCodeFromId(b2cCustomerShortView.Id), False, cardSerialNumber) AndAlso Not String.IsNullOrEmpty(cardSerialNumber.Value) Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.OnlyOneCardAllowed))
                End If
            Case CardFunctionEnum.UpdateContractType
                If card Is Nothing Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.NullCardIsNotAllowed))
                End If
                ' Reads the stored card again so that the rule uses the saved contract type rather
                ' than the one being edited. If the card is not found, the change is allowed.
                Dim cardToUpdate As CardView = GetCard(login, b2cCustomerShortView, card.Id)
                If cardToUpdate IsNot Nothing Then
                    If GetContractTypeFromContractTypeId(cardToUpdate.ContractTypeId) = ECardType.HighwayCardRoadToll Then
                        Return New ValidationView(False, FindMessage(LocalizationEnum.MilesContractTypeModificationNotAllowed))
                    End If
                End If
            Case CardFunctionEnum.LinkContract
                If card Is Nothing Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.NullCardIsNotAllowed))
                End If
                ' Linking is only for highway road toll cards, and only for a customer whose
                ' limitation is None. An owner of either kind is refused as not allowed, and a
                ' customer who is already linked gets the more specific already-defined message.
                If Not GetContractTypeFromContractTypeId(card.ContractTypeId) = ECardType.HighwayCardRoadToll Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.LinkContractNotAllowed))
                End If
                Dim cardContractLimitation As EContractTypeLimitation = GetMilesContractLimitationFromClient(b2cCustomerShortView.Id)
                Select Case cardContractLimitation
                    Case EContractTypeLimitation.OwnerContractDefined, EContractTypeLimitation.OwnerContractNotDefined
                        Return New ValidationView(False, FindMessage(LocalizationEnum.LinkContractNotAllowed))
                    Case EContractTypeLimitation.Linked
                        Return New ValidationView(False, FindMessage(LocalizationEnum.LinkContractAlreadyDefined))
                End Select
            Case CardFunctionEnum.EditContract
                If card Is Nothing Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.NullCardIsNotAllowed))
                End If
                ' Editing also needs a road toll card. Owners are refused with the own-contract
                ' message. Otherwise the card's ContractId has to resolve to a B2C customer short
                ' view, which is how linked contracts are stored.
                If Not GetContractTypeFromContractTypeId(card.ContractTypeId) = ECardType.HighwayCardRoadToll Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.EditContractNotAllowed))
                End If
                Dim cardContractLimitation As EContractTypeLimitation = GetMilesContractLimitationFromClient(b2cCustomerShortView.Id)
                Select Case cardContractLimitation
                    Case EContractTypeLimitation.OwnerContractDefined, EContractTypeLimitation.OwnerContractNotDefined
                        Return New ValidationView(False, FindMessage(LocalizationEnum.EditOwnContractNotAllowed))
                    Case EContractTypeLimitation.None, EContractTypeLimitation.Linked
                        If B2CCustomerServiceManager.MyInstance.GetShortView(login, card.ContractId) Is Nothing Then
                            Return New ValidationView(False, FindMessage(LocalizationEnum.EditContractNotAllowed))
                        End If

                End Select
        End Select
        Return New ValidationView(True)
    End Function

    ''' <summary>
    ''' Warns only when the card has a blocking reason. Whether the warning is shown comes from the
    ''' client configuration flag WarnIfNotValid.
    ''' </summary>
    Public Overrides Function WarnIfBlockedOnB2CCustomerSelection(ByVal login As Skidata.Services.LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal card As Skidata.CRMServices.CardView) As Boolean
        If Not String.IsNullOrEmpty(card.BlockingReasonId) Then
            Return GGlobal.MyGClient.CConfig.WarnIfNotValid.Value
        End If
        Return False
    End Function

    Public Overrides Function WarnIfOutOfDateOnB2CCustomerSelection(ByVal login As Skidata.Services.LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal card As Skidata.CRMServices.CardView) As Boolean
        ' Compare returns zero or less when the end date is now or already past. Example: a card
        ' ending at this exact moment counts as out of date, and the result is the WarnIfNotValid
        ' flag.
        If DateTime.Compare(card.ValidityEndDate, DateTime.Now) <= 0 Then
            Return GGlobal.MyGClient.CConfig.WarnIfNotValid.Value
        End If
        Return False
    End Function

    ''' <summary>
    ''' Looks up the record by the login's company code and the serial number. The customer's code
    ''' narrows the search when a customer is given; otherwise Nothing is passed as the client code.
    ''' An empty id, or a record that is not found, gives Nothing.
    ''' </summary>
    Public Overrides Function GetCard(ByVal login As Skidata.Services.LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal id As String) As CardView
        If String.IsNullOrEmpty(id) Then
            Return Nothing
        End If
        Dim badgeHisto As New GGCLient.GBadgeHisto
        Dim clientCode As GBasic.GBString = Nothing
        If b2cCustomerShortView IsNot Nothing Then
            clientCode = GBasic.GGBasic.GetCodeFromId(b2cCustomerShortView.Id)
        End If

        If GGlobal.MyGClient.FindBadgeHistoFromClientAndSerialNumber(GBasic.GGBasic.GetCompanyCodeFromId(login.CompanyId), New GBasic.GBString(id), clientCode, False, badgeHisto) Then
            Return GetCardFrom(badgeHisto)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Walks all records of the customer with FindFirstBadgeHisto and FindNextBadgeHisto. A fresh
    ''' record goes to each FindNextBadgeHisto call, and GetCardFrom has already copied the previous
    ''' values into a new CardView. No cards gives Nothing, not an empty array.
    ''' </summary>
    Public Overrides Function GetCards(ByVal login As LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView) As CardView()
        If login Is Nothing OrElse b2cCustomerShortView Is Nothing Then
            Return Nothing
        End If
        Dim cards As New List(Of CardView)
        Dim badgeHisto As New GGCLient.GBadgeHisto
        If GGlobal.MyGClient.FindFirstBadgeHisto(GBasic.GGBasic.GetCompanyCodeFromId(b2cCustomerShortView.Id), GBasic.GGBasic.GetCodeFromId(b2cCustomerShortView.Id), badgeHisto) Then
            Do
                cards.Add(GetCardFrom(badgeHisto))
                badgeHisto = New GGCLient.GBadgeHisto
            Loop While GGlobal.MyGClient.FindNextBadgeHisto(badgeHisto)
        End If
        If cards.Count > 0 Then
            Return cards.ToArray
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Takes the company from the card id if there is a card, else from the login id, and returns
    ''' Nothing when neither resolves. Besides building the list, the ContractType and ContractId
    ''' branches can write default values into the caller's card.
    ''' </summary>
    Public Overrides Function GetListItem(ByVal login As LoginView, ByVal card As CardView, ByVal cardDataList As CardDataListEnum) As ShortView()
        Dim company As GData.GCompany = Nothing
        If card IsNot Nothing Then
            company = GData.GDataProxy.GetCompany(GGBasic.GetCompanyCodeFromId(card.Id).Value)
        End If
        If login IsNot Nothing AndAlso company Is Nothing Then
            company = GData.GDataProxy.GetCompany(GGBasic.GetCompanyCodeFromId(login.CompanyId).Value)
        End If
        If company Is Nothing Then Return Nothing
        ' Only the first call in the life of the instance actually loads anything, as _initOk
        ' guards it.
        InitializeLists(company.Code)
        Select Case cardDataList
            Case CardDataListEnum.ContractType
                If _loyaltyKeycardCardSystem IsNot Nothing Then
                    Dim list As Skidata.Services.ShortView() = Nothing
                    If _contractTypes IsNot Nothing AndAlso _contractTypes.Count > 0 Then
                        ' The array gets one slot per dictionary value. The order is the
                        ' dictionary's own, with None first because it is added first.
                        ReDim list(_contractTypes.Values.Count - 1)
                        _contractTypes.Values.CopyTo(list, 0)
                    End If
                    If card IsNot Nothing AndAlso String.IsNullOrEmpty(card.ContractTypeId) AndAlso _preferredContractType IsNot Nothing Then
                        ' This changes the caller's card. An empty contract type becomes the
                        ' preferred type, which is the None entry unless the card system's
                        ' default type was found. When the card types could not be read there
                        ' is no preferred type and the contract type stays empty.
                        card.ContractTypeId = _preferredContractType.Id
                    End If
                    Return list
                End If
            Case CardDataListEnum.ContractId
                ' A contract list needs the card system, a card and a chosen contract type.
                ' CreateCard therefore asks for the ContractType list first, which fills the type.
                If _loyaltyKeycardCardSystem Is Nothing OrElse card Is Nothing OrElse String.IsNullOrEmpty(card.ContractTypeId) Then
                    Return Nothing
                End If
                Dim list As Skidata.Services.ShortView() = Nothing
                Dim clientId As String = Nothing
                ' An empty id means a card being created, so its owner is the customer saved by
                ' the last CreateCard. For an existing card the owner comes from the stored
                ' record. If that record is not found, clientId stays Nothing and the limitation
                ' below is None.
                If card IsNot Nothing AndAlso String.IsNullOrEmpty(card.Id) Then
                    clientId = _lastCreateCardOwner.Id
                Else
                    Dim badgeHisto As New GGCLient.GBadgeHisto
                    If GGlobal.MyGClient.FindBadgeHistoFromSerialNumber(GBasic.GGBasic.GetCompanyCodeFromId(login.CompanyId), New GBasic.GBString(card.Id), False, badgeHisto) Then
                        clientId = GBasic.GGBasic.FormatId(badgeHisto.CompanyCode, badgeHisto.Client_Code)
                    End If
                End If
                Dim cardType As ECardType = GetContractTypeFromContractTypeId(card.ContractTypeId)
                Dim contractLimitation As EContractTypeLimitation = EContractTypeLimitation.None
                Dim forcedContract As Skidata.Services.ShortView = Nothing
                ' Only road toll cards can be limited by mile ownership or links. Every other type
                ' keeps None and goes to the configured-contracts branch.
                If cardType = ECardType.HighwayCardRoadToll Then
                    contractLimitation = GetMilesContractLimitationFromClient(clientId)
                End If
                Select Case contractLimitation
                    Case EContractTypeLimitation.None, EContractTypeLimitation.OwnerContractNotDefined
                        ' If the card's contract id resolves to a customer short view, that
                        ' customer becomes the only choice and is forced. Otherwise the list is
                        ' built from the contracts configured for the card type.
                        If Not String.IsNullOrEmpty(card.ContractId) Then
                            Dim cardContract As Skidata.Services.ShortView = B2CCustomerServiceManager.MyInstance.GetShortView(login, card.ContractId)
                            If cardContract IsNot Nothing Then
                                forcedContract = cardContract
                                list = New Skidata.Services.ShortView() {cardContract}
                            End If
                        End If
                        If forcedContract Is Nothing Then
                            Dim currentContracts() As Skidata.Services.ShortView = Nothing
                            If _contracts IsNot Nothing AndAlso _contracts.ContainsKey(cardType) AndAlso _contracts(cardType) IsNot Nothing AndAlso _contracts(cardType).Length > 0 Then
                                currentContracts = _contracts(cardType)
                            End If
                            Dim isEditable As Boolean = False
                            ' The card's current contract counts as editable only when it is one
                            ' of the configured contracts for this type.
                            If Not String.IsNullOrEmpty(card.ContractId) AndAlso currentContracts IsNot Nothing Then
                                For Each configuredContract As Skidata.Services.ShortView In currentContracts
                                    If configuredContract.Id = card.ContractId Then
                                        isEditable = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If Not String.IsNullOrEmpty(card.ContractId) Then
                                If isEditable Then
                                    ReDim list(currentContracts.Length - 1)
                                    currentContracts.CopyTo(list, 0)
                                Else
                                    If currentContracts IsNot Nothing Then
                                        ' A contract that is not configured is still offered, as
                                        ' an extra last entry that uses its code for both names.
                                        ' Example: 3 configured contracts and an unknown contract
                                        ' id give a list of 4, whose index 3 is that contract.
                                        ReDim list(currentContracts.Length)
                                        currentContracts.CopyTo(list, 0)
                                        Dim contractCode As String = GBasic.GGBasic.GetCodeFromId(card.ContractId).Value
                                        list(list.Length - 1) = New Skidata.Services.ShortView(card.ContractId, contractCode, contractCode)
                                    Else
                                        Dim contractCode As String = GBasic.GGBasic.GetCodeFromId(card.ContractId).Value
                                        list = New Skidata.Services.ShortView() {New Skidata.Services.ShortView(card.ContractId, contractCode, contractCode)}
                                    End If
                                End If
                            Else
                                If currentContracts IsNot Nothing Then
                                    ReDim list(currentContracts.Length - 1)
                                    currentContracts.CopyTo(list, 0)
                                End If
                            End If
                        End If
                    ' An owner may only keep their own mile contract, so the list is that single
                    ' entry.
                    Case EContractTypeLimitation.OwnerContractDefined
                        forcedContract = GetMilesOwnerSVFromClient(clientId)
                        list = New Skidata.Services.ShortView() {forcedContract}
                    ' A linked customer gets the owner customer's short view as the only entry.
                    ' This matches GetCardFrom, which stores a linked card's ContractId as the
                    ' owner's id.
                    Case EContractTypeLimitation.Linked
                        forcedContract = GetMilesLinkSVFromClient(login, clientId)
                        list = New Skidata.Services.ShortView() {forcedContract}
                End Select
                ' Only fills an empty ContractId. A forced contract wins. Otherwise the type's
                ' preferred contract is used, which is either the card system's default or the
                ' first row of the query.
                If card IsNot Nothing AndAlso GetContractTypeFromContractTypeId(card.ContractTypeId) <> ECardType.None Then
                    If String.IsNullOrEmpty(card.ContractId) Then
                        If forcedContract Is Nothing Then
                            If _preferredContracts.ContainsKey(cardType) Then
                                card.ContractId = _preferredContracts(cardType).Id
                            End If
                        Else
                            card.ContractId = forcedContract.Id
                        End If
                    End If
                End If
                Return list
            Case CardDataListEnum.BlockingReason
                ' Puts a "None" entry in front of the configured blocking reasons. Example: [A, B]
                ' grows to [A, B, Nothing]. The loop copies index 1 to 2 and index 0 to 1, giving
                ' [A, A, B], and slot 0 then becomes None, so the result is [None, A, B].
                Dim list As Skidata.Services.ShortView() = HelperModule.GetShortViewItems(HelperModule.InfoListType.BlockingReason)
                If list IsNot Nothing AndAlso list.Length > 0 Then
                    ReDim Preserve list(list.Length)
                    For index As Int32 = list.Length - 1 To 1 Step -1
                        list.SetValue(list(index - 1), index)
                    Next
                    list.SetValue(New Skidata.Services.ShortView("None", String.Empty, String.Empty), 0)
                    Return list
                Else
                    ' With no configured reasons, the single None entry's id is the company code
                    ' formatted together with "None".
                    Return New Skidata.Services.ShortView() {New Skidata.Services.ShortView(GGBasic.FormatId(company.Code, New GBasic.GBString("None")), String.Empty, String.Empty)}
                End If
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds an unsaved CardView with default values; UpdateCard is what stores it. The owner is
    ''' recorded before the card system check, so GetListItem can still find it for this new card.
    ''' </summary>
    Public Overrides Function CreateCard(ByVal login As LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView) As CardView
        _lastCreateCardOwner = b2cCustomerShortView
        If _loyaltyKeycardCardSystem Is Nothing Then
            Return Nothing
        End If
        Dim newCard As New CardView With {.CreationDate = DateTime.Now, .DeliveryDate = DateTime.Now}
        Dim newBlockingDate As New GBasic.GBDate
        newBlockingDate.SetDateNull()
        ' GBDate's null value stands for "not blocked" here. GetCardFrom and UpdateCard test the
        ' same null through CauseDate.
        newCard.BlockingDate = newBlockingDate.Value
        newCard.Id = String.Empty
        ' GetListItem has already set the preferred type on newCard. The first list entry is only a
        ' fallback.
        Dim cardContractTypes() As Skidata.Services.ShortView = GetListItem(login, newCard, CardDataListEnum.ContractType)
        If cardContractTypes IsNot Nothing AndAlso cardContractTypes.Length > 0 AndAlso String.IsNullOrEmpty(newCard.ContractTypeId) Then
            newCard.ContractTypeId = cardContractTypes(0).Id
        End If
        ' This second call needs the contract type filled just above and relies on
        ' _lastCreateCardOwner because the id is empty. It may already set ContractId itself, and
        ' the first entry is again only a fallback.
        Dim cardContracts() As Skidata.Services.ShortView = GetListItem(login, newCard, CardDataListEnum.ContractId)
        If cardContracts IsNot Nothing AndAlso cardContracts.Length > 0 AndAlso String.IsNullOrEmpty(newCard.ContractId) Then
            newCard.ContractId = cardContracts(0).Id
        End If
        ' Uses the card system's default end of validity and falls back to the global end date in
        ' the data configuration when that default is null.
        Dim defaultEndDate As GBasic.GBDate = _loyaltyKeycardCardSystem.DefaultEndValidity
        If defaultEndDate.DateIsNull Then
            defaultEndDate = New GBasic.GBDate(GGlobal.MyGData.GDConfig.EndDate.Value)
        End If
        newCard.ValidityEndDate = defaultEndDate.Value
        Return newCard
    End Function

    ''' <summary>
    ''' Saves a new or existing card and prints or encodes it when needed. Steps: validate the
    ''' input, build the record, decide whether a card must be produced, produce it, then add or
    ''' update the record. Every failure returns at once. Errors after printing leave the printed
    ''' card without a saved record.
    ''' </summary>
    Public Overrides Function UpdateCard(ByVal login As LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal card As CardView, ByVal printCard As Boolean) As Skidata.Services.ValidationView
        If login Is Nothing Then
            Return New ValidationView(False, FindMessage(LocalizationEnum.NullLoginIsNotAllowed))
        End If
        If b2cCustomerShortView Is Nothing Then
            Return New ValidationView(False, FindMessage(LocalizationEnum.NullB2CCustomerIsNotAllowed))
        End If
        If card Is Nothing Then
            Return New ValidationView(False, FindMessage(LocalizationEnum.NullCardIsNotAllowed))
        End If
        If String.IsNullOrEmpty(card.ContractTypeId) Then
            Return New ValidationView(False, FindMessage(LocalizationEnum.NullContractTypeIsNotAllowed))
        End If
        ' A contract type other than None needs a contract. A card typed None may have an empty
        ' ContractId.
        If GetContractTypeFromContractTypeId(card.ContractTypeId) <> ECardType.None AndAlso String.IsNullOrEmpty(card.ContractId) Then
            Return New ValidationView(False, FindMessage(LocalizationEnum.NullContractIsNotAllowed))
        End If
        ' Besides building the record, this call clears card.Id when that id is not found for
        ' this customer, so the later empty-id checks treat such a card as new. The checks
        ' above match every condition under which it returns Nothing, so badgeHisto is always set
        ' here.
        Dim badgeHisto As GGCLient.GBadgeHisto = GetBadgeHistoFrom(login, b2cCustomerShortView, card)
        Dim newBadge As Boolean = False
        Dim reprintOk As Boolean = False
        Dim cardNumber As String = String.Empty
        If String.IsNullOrEmpty(card.Id) Then
            newBadge = True
        Else
            Dim storedBadgeHisto As New GGCLient.GBadgeHisto
            If Not GGlobal.MyGClient.FindBadgeHistoFromClientAndSerialNumber(GGBasic.GetCompanyCodeFromId(login.CompanyId), New GBasic.GBString(card.Id), GGBasic.GetCodeFromId(b2cCustomerShortView.Id), False, storedBadgeHisto) Then
                newBadge = True
            Else
                Dim cardType As ECardType = GetContractTypeFromContractTypeId(card.ContractTypeId)
                Dim ownerId As String = Nothing
                Dim contractId As String = Nothing
                ' Splits the card's ContractId into owner and contract the same way
                ' GetBadgeHistoFrom does, so the comparison matches what will be saved.
                GetDataFromCardContractId(login, card.ContractId, ownerId, contractId)
                ' An existing card is produced again only when it is not blocked, printing was
                ' requested, and its type, contract code, miles owner or end date differ from the
                ' stored record. Example: printCard is True and only the end date changed, so the
                ' card is re-encoded. A blocked card is never re-encoded.
                newBadge = storedBadgeHisto.CauseDate.DateIsNull() AndAlso (
                       printCard AndAlso (
                       storedBadgeHisto.CardType <> cardType OrElse
                       storedBadgeHisto.ContractCode.Value <> GGBasic.GetCodeFromId(contractId).Value OrElse
                       storedBadgeHisto.MilesOwner_CompanyCode.Value <> GGBasic.GetCompanyCodeFromId(ownerId).Value OrElse
                       storedBadgeHisto.MilesOwner_Code.Value <> GGBasic.GetCodeFromId(ownerId).Value OrElse
                       DateTime.Compare(storedBadgeHisto.EndValidityDate.Value, card.ValidityEndDate) <> 0))
            End If
        End If
        If newBadge Then
            Dim selectedCardSystem As GGCardSystem.GCardSystem = _loyaltyKeycardCardSystem
            Try
                ' The card system comes from the first part of the contract type id. A lookup that
                ' returns False ends the update. An exception, such as Enum.Parse failing on an
                ' unknown name, falls back to the loyalty keycard system.
                Dim cardSystemType As GGCardSystem.GDeclaration.ECardSystem = GetCardSystemTypeFromContractTypeId(card.ContractTypeId)
                Dim cardSystem As Object = New Object
                If Not GGlobal.MyGCardSystem.GetCardSystemComponent(cardSystemType, cardSystem) Then
                    Return New ValidationView(False, HelperModule.GetExceptionString)
                Else
                    selectedCardSystem = CType(cardSystem, GGCardSystem.GCardSystem)
                End If
            Catch ex As Exception
                selectedCardSystem = _loyaltyKeycardCardSystem
            End Try
            Dim printSupport As GData.GPrintSupport = Nothing
            ' A new card uses the valid support for the selected system's company and view support
            ' code. A reissued card uses the first card support whose printer source is the
            ' encoder.
            If String.IsNullOrEmpty(card.Id) Then
                printSupport = GData.GPrintSupport.FindValidPrintSupport(selectedCardSystem.CompanyCode.Value, selectedCardSystem.ViewSupportCode.Value, GDevice.GDeclaration.SupportTypeEnum.CardSupport)
            Else
                Dim supports As GData.GPrintSupport() = GData.GPrintSupport.GetSupports(GDevice.GDeclaration.SupportTypeEnum.CardSupport)
                For Each support As GData.GPrintSupport In supports
                    If support.PrinterSource.Value = GDevice.GDeclaration.EPaperSource.PrinterSourceEncoder Then
                        printSupport = support
                        Exit For
                    End If
                Next
            End If
            If printSupport Is Nothing Then
                Return New ValidationView(False, FindMessage(LocalizationEnum.InvalidMedium))
            End If
            ' The printing task must start before MLoyaltyCard.CreateCard is called. When it
            ' cannot, the update stops without printing.
            If Not GGlobal.MyGCRMService.StartPrintingTask Then
                Return New ValidationView(False, HelperModule.GetExceptionString)
            End If
            ' The photo file is named after the customer code with a .jpg extension in the client
            ' photo folder. When the file is missing, an empty path is passed.
            Dim photoFilePath As String = System.IO.Path.Combine(GGlobal.MyGClient.GClientPhotoPath, GGBasic.GetCodeFromId(b2cCustomerShortView.Id).Value & ".jpg")
            If Not System.IO.File.Exists(photoFilePath) Then
                photoFilePath = String.Empty
            End If
            ' The first argument says whether this is a new card. Success needs both a True
            ' return and reprintOk. cardNumber receives the card number used below.
            If Not GGlobal.MyGCard.MLoyaltyCard.CreateCard(String.IsNullOrEmpty(card.Id), selectedCardSystem, badgeHisto, printSupport, photoFilePath, GetGCSClient(login, b2cCustomerShortView), cardNumber, reprintOk) OrElse Not reprintOk Then
                Return New ValidationView(False, FindMessage(LocalizationEnum.CardCreationFailed))
            End If
        End If
        ' An empty id can only come with newBadge, so cardNumber here is the number returned by
        ' the print call. If that number already belongs to a client, the record is not added.
        If String.IsNullOrEmpty(card.Id) Then
            Dim clientCode As New GBasic.GBString()
            If GGlobal.MyGClient.FindClientFromSerialNumber(GBasic.GGBasic.GetCompanyCodeFromId(login.CompanyId), New GBasic.GBString(cardNumber), clientCode, False) Then
                Return New ValidationView(False, FindMessage(LocalizationEnum.CardIsAlreadyAssigned))
            End If
            badgeHisto.NumBadge.Value = cardNumber
            badgeHisto.UnpaidCard.Value = True
            ' reprintOk now holds the save result. Initial miles are only credited after the new
            ' record has been added.
            reprintOk = badgeHisto.AddNew(True)
            If reprintOk Then
                reprintOk = AddInitialMilesAmount(login, badgeHisto)
            End If
        Else
            reprintOk = badgeHisto.Update(True)
        End If
        If Not reprintOk Then
            Return New ValidationView(False, HelperModule.GetExceptionString)
        End If
        Return New ValidationView(True)
    End Function

    ''' <summary>
    ''' Expects the card view to carry the blocking reason and date already, which GetBadgeHistoFrom
    ''' copies into the record. The record update and the optional access control block share one
    ''' transaction. Each failure builds its result before EndTransaction(False), so the message is
    ''' read before the rollback call.
    ''' </summary>
    Public Overrides Function BlockCard(ByVal login As LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal card As CardView, ByVal blockAllApplications As Boolean) As Skidata.Services.ValidationView
        Dim badgeHisto As GGCLient.GBadgeHisto = GetBadgeHistoFrom(login, b2cCustomerShortView, card)
        If Not GGlobal.MyGClient.BeginTransaction Then
            Return New ValidationView(False, HelperModule.GetExceptionString)
        End If
        If Not badgeHisto.Update(False) Then
            Dim failure As Skidata.Services.ValidationView = New ValidationView(False, HelperModule.GetExceptionString)
            GGlobal.MyGClient.EndTransaction(False)
            Return failure
        End If
        If blockAllApplications Then
            Dim dataCarrierId As GSDControl.DataCarrierIdView = Nothing
            ' The access control call needs the card number parsed as a DataCarrierIdView. A
            ' number that does not parse rolls back the record update too.
            If Not GSDControl.DataCarrierIdView.TryParse(badgeHisto.NumBadge.Value, dataCarrierId) Then
                Dim failure As Skidata.Services.ValidationView = New ValidationView(False, HelperModule.GetExceptionString)
                GGlobal.MyGClient.EndTransaction(False)
                Return failure
            End If
            ' A null end date on the card is replaced by the global end date before it is sent
            ' with the block.
            Dim endValidity As New GBasic.GBDate(card.ValidityEndDate)
            If endValidity.DateIsNull Then
                endValidity.Value = GGlobal.MyGData.GDConfig.EndDate.Value
            End If
            Dim blockingReason As String = String.Empty
            ' The label of the blocking reason, not its id, goes to access control. An unknown
            ' reason sends an empty text.
            Dim blockingReasonItem As GData.GInfoListItem = HelperModule.GetInfoListItemFromId(HelperModule.InfoListType.BlockingReason, card.BlockingReasonId)
            If blockingReasonItem IsNot Nothing Then
                blockingReason = blockingReasonItem.Label.Value
            End If
            Dim accessControlResult As GSDControl.ValidationView = Nothing
            ' With no current access control, accessControlResult stays Nothing and the block counts as done.
            If GSDControl.GAccessControl.CurrentAccessControl IsNot Nothing Then
                accessControlResult = GSDControl.GAccessControl.CurrentAccessControl.BlockDataCarrier(GBasic.GGBasic.GetCompanyCodeFromId(login.CompanyId).Value, dataCarrierId, System.DateTime.Now, endValidity.Value, blockingReason)
            End If
            ' Only an explicit failing result rolls back. Its own error message is returned
            ' instead of the exception string.
            If accessControlResult IsNot Nothing AndAlso Not accessControlResult.Value Then
                Dim failure As Skidata.Services.ValidationView = New ValidationView(False, accessControlResult.ErrorMessage)
                GGlobal.MyGClient.EndTransaction(False)
                Return failure
            End If
        End If
        If Not GGlobal.MyGClient.EndTransaction(True) Then
            Return New ValidationView(False, HelperModule.GetExceptionString)
        End If
        Return New ValidationView(True)
    End Function

    ''' <summary>
    ''' Mirrors BlockCard: the record is saved from the card view, which should no longer carry a
    ''' blocking reason. When unblockAllApplications is True, the data carrier is unblocked in the
    ''' same transaction, and any failure rolls both back.
    ''' </summary>
    Public Overrides Function UnblockCard(ByVal login As LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal card As CardView, ByVal unblockAllApplications As Boolean) As Skidata.Services.ValidationView
        Dim badgeHisto As GGCLient.GBadgeHisto = GetBadgeHistoFrom(login, b2cCustomerShortView, card)
        If Not GGlobal.MyGClient.BeginTransaction Then
            Return New ValidationView(False, HelperModule.GetExceptionString)
        End If
        If Not badgeHisto.Update(False) Then
            Dim failure As Skidata.Services.ValidationView = New ValidationView(False, HelperModule.GetExceptionString)
            GGlobal.MyGClient.EndTransaction(False)
            Return failure
        End If
        If unblockAllApplications Then
            Dim dataCarrierId As GSDControl.DataCarrierIdView = Nothing
            If Not GSDControl.DataCarrierIdView.TryParse(badgeHisto.NumBadge.Value, dataCarrierId) Then
                Dim failure As Skidata.Services.ValidationView = New ValidationView(False, HelperModule.GetExceptionString)
                GGlobal.MyGClient.EndTransaction(False)
                Return failure
            End If
            Dim endValidity As New GBasic.GBDate(card.ValidityEndDate)
            If endValidity.DateIsNull Then
                endValidity.Value = GGlobal.MyGData.GDConfig.EndDate.Value
            End If
            Dim accessControlResult As GSDControl.ValidationView = Nothing
            ' With no current access control, accessControlResult stays Nothing and the unblock counts as done.
            If GSDControl.GAccessControl.CurrentAccessControl IsNot Nothing Then
                accessControlResult = GSDControl.GAccessControl.CurrentAccessControl.UnblockDataCarrier(GBasic.GGBasic.GetCompanyCodeFromId(login.CompanyId).Value, dataCarrierId)
            End If
            If accessControlResult IsNot Nothing AndAlso Not accessControlResult.Value Then
                Dim failure As Skidata.Services.ValidationView = New ValidationView(False, accessControlResult.ErrorMessage)
                GGlobal.MyGClient.EndTransaction(False)
                Return failure
            End If
        End If
        If Not GGlobal.MyGClient.EndTransaction(True) Then
            Return New ValidationView(False, HelperModule.GetExceptionString)
        End If
        Return New ValidationView(True)
    End Function

    ''' <summary>
    ''' Deletes the record within a transaction. A failed delete rolls back, and the commit result
    ''' decides the final status.
    ''' </summary>
    Public Overrides Function DeleteCard(ByVal login As LoginView, ByVal b2cCustomerShortView As Skidata.Services.ShortView, ByVal card As CardView) As Skidata.Services.ValidationView
        If card Is Nothing Then
            Return New ValidationView(False, FindMessage(LocalizationEnum.NullCardIsNotAllowed))
        End If
        Dim badgeHisto As GGCLient.GBadgeHisto = GetBadgeHistoFrom(login, b2cCustomerShortView, card)
        If Not GGlobal.MyGClient.BeginTransaction Then
            Return New ValidationView(False, HelperModule.GetExceptionString)
        End If
        If Not badgeHisto.Delete(False) Then
            Dim failure As Skidata.Services.ValidationView = New ValidationView(False, HelperModule.GetExceptionString)
            GGlobal.MyGClient.EndTransaction(False)
            Return failure
        End If
        If Not GGlobal.MyGClient.EndTransaction(True) Then
            Return New ValidationView(False, HelperModule.GetExceptionString)
        End If
        Return New ValidationView(True)
    End Function

    ''' <summary>
    ''' Returns whatever SetCapturedCardId stored last, for any login, or an empty string when
    ''' nothing was set yet.
    ''' </summary>
    Public Overrides Function GetCapturedCardId(login As LoginView) As String
        Return _capturedCardId
    End Function

    Public Overrides Function SetCapturedCardId(login As LoginView, CardId As String) As ValidationView
        _capturedCardId = CardId
        Return New ValidationView(True)
    End Function
#End Region

#Region "Private functions"
    ''' <summary>
    ''' The card number serves as both id and display name. A road toll card with both owner codes
    ''' gets the owner's customer id as its ContractId. A record without a contract code is shown as
    ''' type None with no contract, whatever its stored CardType.
    ''' </summary>
    Private Function GetCardFrom(ByVal badgeHisto As GGCLient.GBadgeHisto) As CardView
        Dim cardView As New CardView(badgeHisto.NumBadge.Value, badgeHisto.NumBadge.Value)
        With cardView
            .CreationDate = badgeHisto.CreationDate.Value
            .DeliveryDate = badgeHisto.DeliveryDate.Value
            .ValidityEndDate = badgeHisto.EndValidityDate.Value
            If badgeHisto.CardType = ECardType.HighwayCardRoadToll AndAlso Not String.IsNullOrEmpty(badgeHisto.MilesOwner_Code.Value) AndAlso Not String.IsNullOrEmpty(badgeHisto.MilesOwner_CompanyCode.Value) Then
                .ContractTypeId = MakeContractTypeId(badgeHisto.CardSystemCode, badgeHisto.CardType)
                .ContractId = MakeContractId(badgeHisto.CardType, badgeHisto.MilesOwner_CompanyCode.Value, badgeHisto.MilesOwner_Code.Value)
            Else
                If String.IsNullOrEmpty(badgeHisto.ContractCode.Value) Then
                    .ContractTypeId = MakeContractTypeId(badgeHisto.CardSystemCode, ECardType.None)
                    .ContractId = Nothing
                Else
                    .ContractTypeId = MakeContractTypeId(badgeHisto.CardSystemCode, badgeHisto.CardType)
                    .ContractId = MakeContractId(badgeHisto.CardType, badgeHisto.CompanyCode.Value, badgeHisto.ContractCode.Value)
                End If
            End If
            ' BlockingDate is copied even when null. The reason id is empty for a null CauseDate,
            ' the formatted reason code when the code is in the blocking reason list, and the
            ' formatted "None" id otherwise.
            .BlockingDate = badgeHisto.CauseDate.Value
            If badgeHisto.CauseDate.DateIsNull Then
                .BlockingReasonId = String.Empty
            ElseIf HelperModule.GetInfoListItemFromCode(HelperModule.InfoListType.BlockingReason, badgeHisto.Cause_ListCode) IsNot Nothing Then
                .BlockingReasonId = GGBasic.FormatId(badgeHisto.CompanyCode, badgeHisto.Cause_ListCode)
            Else
                .BlockingReasonId = GGBasic.FormatId(badgeHisto.CompanyCode, New GBasic.GBString("None"))
            End If
            .Favourite = badgeHisto.Favourite.Value
        End With
        Return cardView
    End Function

    ''' <summary>
    ''' Returns Nothing when the login, customer or card is missing, or when a typed card has no
    ''' contract. Otherwise it starts from the stored record if there is one and overwrites it with
    ''' the card's values, so the caller can save it directly.
    ''' </summary>
    Private Function GetBadgeHistoFrom(login As LoginView, ByVal customer As Skidata.Services.ShortView, ByVal card As CardView) As GGCLient.GBadgeHisto
        If login Is Nothing OrElse customer Is Nothing OrElse card Is Nothing OrElse (GetContractTypeFromContractTypeId(card.ContractTypeId) <> ECardType.None AndAlso String.IsNullOrEmpty(card.ContractId)) Then
            Return Nothing
        End If
        Dim badgeHisto As New GGCLient.GBadgeHisto()
        If Not String.IsNullOrEmpty(card.Id) Then
            ' Load existing badge history
            If Not GGlobal.MyGClient.FindBadgeHistoFromClientAndSerialNumber(GGBasic.GetCompanyCodeFromId(login.CompanyId), New GBasic.GBString(card.Id), GGBasic.GetCodeFromId(customer.Id), False, badgeHisto) Then
                card.Id = Nothing
            End If
        End If
        With badgeHisto
            If String.IsNullOrEmpty(card.Id) Then
                ' New badge history
                .CompanyCode.Value = GGBasic.GetCompanyCodeFromId(login.CompanyId).Value
                .Client_Code.Value = GGBasic.GetCodeFromId(customer.Id).Value
            End If
            ' Both parts of the contract type id are parsed, so a type id that does not parse
            ' throws from here.
            .CardSystemCode = GetCardSystemTypeFromContractTypeId(card.ContractTypeId)
            .CardType = GetContractTypeFromContractTypeId(card.ContractTypeId)
            HelperModule.SetValueEmptyIfNone(GGBasic.GetCodeFromId(card.BlockingReasonId), .Cause_ListCode)
            ' The blocking date is only kept with a reason. Without one, CauseDate becomes null
            ' and Valid below becomes True, which is how unblocking clears the block.
            If Not String.IsNullOrEmpty(card.BlockingReasonId) Then
                .CauseDate.Value = card.BlockingDate
            Else
                .CauseDate.SetDateNull()
            End If
            ' All three contract fields are cleared first, so values loaded from the stored record
            ' cannot survive a change of contract type.
            .ContractCode.Value = ""
            .MilesOwner_CompanyCode.Value = ""
            .MilesOwner_Code.Value = ""
            If .CardType <> ECardType.HighwayCardRoadToll Then
                .ContractCode.Value = GBasic.GGBasic.GetCodeFromId(card.ContractId).Value
            Else
                Dim ownerId As String = Nothing
                Dim contractId As String = Nothing
                GetDataFromCardContractId(login, card.ContractId, ownerId, contractId)
                ' For road toll cards, an owner customer id yields that owner's contract code and
                ' owner codes. Any other id is used as the contract itself and leaves the owner
                ' fields empty.
                .ContractCode.Value = GBasic.GGBasic.GetCodeFromId(contractId).Value
                .MilesOwner_CompanyCode.Value = GGBasic.GetCompanyCodeFromId(ownerId).Value
                .MilesOwner_Code.Value = GBasic.GGBasic.GetCodeFromId(ownerId).Value
            End If
            .DeliveryDate.Value = card.DeliveryDate
            .EndValidityDate.Value = card.ValidityEndDate
            .Valid.Value = String.IsNullOrEmpty(card.BlockingReasonId)
            .Favourite.Value = card.Favourite
        End With
        Return badgeHisto
    End Function

    ''' <summary>
    ''' Builds the client data handed to the card system for printing, from the customer id, the
    ''' current cash desk and the login user. The name comes from the short view. Surname, contract
    ''' customer, identity and client type are only filled when the client record is found.
    ''' </summary>
    Private Function GetGCSClient(ByVal login As LoginView, ByVal customer As Skidata.Services.ShortView) As GGCardSystem.GCSClient
        If login Is Nothing OrElse customer Is Nothing Then
            Return Nothing
        End If

        Dim client As New GGCLient.GClient
        If Not GGlobal.MyGClient.FindClient(GGBasic.GetCompanyCodeFromId(customer.Id), GGBasic.GetCodeFromId(customer.Id), client) Then
            client = Nothing
        End If
        Dim csClient As New GGCardSystem.GCSClient
        With csClient
            .CompanyCode.Value = GBasic.GGBasic.GetCompanyCodeFromId(customer.Id).Value
            .ClientCode.Value = GBasic.GGBasic.GetCodeFromId(customer.Id).Value
            .ClientName.Value = customer.StringRepresentation
            .CashDeskCode.Value = GGlobal.MyGCRMService.CashDesk.Code.Value
            .UserCode.Value = GBasic.GGBasic.GetCodeFromId(login.UserId).Value

            If client IsNot Nothing Then
                .ClientSurname.Value = client.SurName.Value
                .ContractCustomerCode.Value = client.ContractCustomer_Code.Value
                .GuaranteeTypeCode.Value = client.Identity_ListCode.Value
                .GuaranteeCode.Value = client.IdentityNum.Value
                .ClientTypeCode.Value = client.ClientType.Value
            End If
        End With
        Return csClient
    End Function

    ''' <summary>
    ''' Credits the starting miles once, only for a new road toll card that the customer owns, that
    ''' is, with no miles owner set. The customer must have no mile history yet, and a management
    ''' model must exist for its company, type and contract. Returns True when there is nothing to
    ''' credit, so only a failed Add makes UpdateCard fail.
    ''' </summary>
    Private Function AddInitialMilesAmount(ByVal login As LoginView, ByVal badgeHisto As GGCLient.GBadgeHisto) As Boolean
        Dim result As Boolean = True
        Dim client As New GGCLient.GClient
        Dim managementModel As GBCard.GCardManagementModel = Nothing
        If login IsNot Nothing AndAlso badgeHisto IsNot Nothing AndAlso badgeHisto.CardType = ECardType.HighwayCardRoadToll Then
            If GGlobal.MyGClient.FindClient(badgeHisto.CompanyCode, badgeHisto.Client_Code, client) AndAlso Not client.ExistAtLeastOneMileHisto AndAlso GGlobal.MyGCard.FindManagementModel(badgeHisto.CompanyCode.Value, badgeHisto.CardType, badgeHisto.ContractCode.Value, managementModel) Then
                If String.IsNullOrEmpty(badgeHisto.MilesOwner_Code.Value) Then
                    ' Example: a model with an initial amount of 100 gives one credit entry of 100
                    ' miles for this cash desk and user. An amount of 0 adds nothing.
                    Dim initialAmount As Integer = managementModel.GetInitialAmount
                    If initialAmount > 0 Then
                        With New GGCLient.GMileHisto
                            .CashDeskCode.Value = GGlobal.MyGCRMService.CashDesk.Code.Value
                            .CashDeskCompanyCode.Value = GGlobal.MyGCRMService.CashDesk.CompanyCode.Value
                            .ClientCode.Value = badgeHisto.Client_Code.Value
                            .CompanyCode.Value = badgeHisto.CompanyCode.Value
                            .Label.Value = FindMessage(LocalizationEnum.InitialMilesCreditLabel)
                            .OperationType = GGCLient.GDeclaration.EMileOperationType.Credit
                            .Quantity = initialAmount
                            .UserCode.Value = GBasic.GGBasic.GetCodeFromId(login.UserId).Value
                            .UserCompanyCode.Value = GBasic.GGBasic.GetCompanyCodeFromId(login.UserId).Value
                            result = .Add(True)
                        End With
                    End If
                End If
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Loads contract types and contracts once per instance. If the card system is missing, the
    ''' dictionaries stay Nothing. If the components cannot be read, they stay empty with no
    ''' preferred type. Otherwise None is added first and is the preferred type until a component
    ''' matches the card system's default card type.
    ''' </summary>
    Private Sub InitializeLists(companyCode As GBasic.GBString)
        If Not _initOk Then
            If _loyaltyKeycardCardSystem IsNot Nothing Then
                _contractTypes = New Dictionary(Of ECardType, Skidata.Services.ShortView)
                _preferredContractType = Nothing

                _contracts = New Dictionary(Of ECardType, Skidata.Services.ShortView())
                _preferredContracts = New Dictionary(Of ECardType, Skidata.Services.ShortView)

                _initOk = False
                Dim cardSystemCode As GGCardSystem.GDeclaration.ECardSystem = _loyaltyKeycardCardSystem.Code
                Dim cardComponents As New GBCard.GCollectionCardComponent
                If GGlobal.MyGCard.GetAllCardComponents(cardSystemCode, cardComponents) Then
                    Dim noneContractType As New Skidata.Services.ShortView
                    noneContractType.Id = MakeContractTypeId(cardSystemCode, ECardType.None)
                    noneContractType.ShortName = String.Empty
                    noneContractType.StringRepresentation = String.Empty
                    _contractTypes.Item(ECardType.None) = noneContractType
                    _contracts.Item(ECardType.None) = Nothing
                    _preferredContractType = noneContractType

                    For Each cardComponent As GBCard.GCardComponent In cardComponents
                        Dim cardType As ECardType = cardComponent.GetCardType
                        ' Token components are left out of both the contract type list and the
                        ' contract list.
                        If Not cardType = ECardType.Token Then
                            Dim contractType As New Skidata.Services.ShortView
                            contractType.Id = MakeContractTypeId(cardSystemCode, cardType)
                            contractType.ShortName = cardType.ToString
                            contractType.StringRepresentation = cardComponent.GetCardTypeName
                            _contractTypes.Item(cardType) = contractType

                            If cardType = _loyaltyKeycardCardSystem.DefaultCardType Then
                                _preferredContractType = contractType
                            End If

                            ' Reads trimmed code and label for this company and card type, sorted
                            ' by code. That order is what the lists show and decides the fallback
                            ' preferred contract.
                            Dim query As String = "SELECT ltrim(rtrim([Code])) as CCode, [Label]"
                            query += " FROM [ManagementModel]"
                            query += " WHERE [CompanyCode]" & companyCode.VBtoSQLEgal
                            query += " AND [CardType]=" & CInt(cardType)
                            query += " ORDER BY Code"
                            Dim resultSet As GBasic.GMDBResultSet = Nothing
                            Dim rowCount As Integer
                            If cardComponent.ExecuteQueryWithResult(query, resultSet, rowCount) Then
                                Dim defaultContractCode As New GBasic.GBString()
                                Dim defaultContractLabel As New GBasic.GBString()
                                ' When the card system returns no type information, the default
                                ' code is emptied, so no row matches and the first row becomes
                                ' preferred.
                                If Not _loyaltyKeycardCardSystem.FindCardTypeInfos(cardType, defaultContractCode, defaultContractLabel) Then
                                    defaultContractCode.Value = String.Empty
                                End If
                                Dim currentContracts As New List(Of Skidata.Services.ShortView)
                                While Not resultSet.EOF
                                    Dim contract As New Skidata.Services.ShortView
                                    contract.Id = MakeContractId(cardType, companyCode.Value, Trim(resultSet.rdoColumns("CCode").Value.ToString))
                                    contract.ShortName = Trim(resultSet.rdoColumns("CCode").Value.ToString)
                                    contract.StringRepresentation = Trim(resultSet.rdoColumns("Label").Value.ToString)
                                    ' The default contract is matched against the part of the
                                    ' contract id that GetChildCodeFromId returns, so it only
                                    ' matches when both use the same code form.
                                    If Not String.IsNullOrEmpty(defaultContractCode.Value) AndAlso defaultContractCode.Value = GBasic.GGBasic.GetChildCodeFromId(contract.Id).Value Then
                                        _preferredContracts.Item(cardType) = contract
                                    End If
                                    currentContracts.Add(contract)
                                    resultSet.MoveNext()
                                End While
                                If resultSet IsNot Nothing Then
                                    resultSet.Close()
                                End If
                                ' A type whose query returns no rows still gets an entry, an empty
                                ' array, but no preferred contract.
                                _contracts.Item(cardType) = currentContracts.ToArray
                                If Not _preferredContracts.ContainsKey(cardType) AndAlso currentContracts.Count > 0 Then
                                    _preferredContracts.Item(cardType) = currentContracts(0)
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            _initOk = True
        End If
    End Sub

    ''' <summary>
    ''' Formats the enum names of card system and card type into one id. The two functions below
    ''' parse them back with Enum.Parse, so the names must match enum members exactly.
    ''' </summary>
    Private Function MakeContractTypeId(ByVal cardSystem As GGCardSystem.GDeclaration.ECardSystem, ByVal cardType As GData.GDeclaration.ECardType) As String
        Return GBasic.GGBasic.FormatId(New GBasic.GBString(cardSystem.ToString), New GBasic.GBString(cardType.ToString))
    End Function
    ''' <summary>
    ''' An empty id means the loyalty keycard system. A first part that is not a member name makes
    ''' Enum.Parse throw.
    ''' </summary>
    Private Function GetCardSystemTypeFromContractTypeId(ByVal contractTypeId As String) As GGCardSystem.GDeclaration.ECardSystem
        If String.IsNullOrEmpty(contractTypeId) Then
            Return GGCardSystem.GDeclaration.ECardSystem.LoyaltyKeycard
        End If
        Return CType([Enum].Parse(GetType(GGCardSystem.GDeclaration.ECardSystem), GGBasic.GetCompanyCodeFromId(contractTypeId).Value), GGCardSystem.GDeclaration.ECardSystem)
    End Function
    ''' <summary>
    ''' An empty id or a code of "None" gives None. Example: the id MakeContractTypeId builds for
    ''' (LoyaltyKeycard, None) has the code part "None" and maps to None without parsing.
    ''' </summary>
    Private Function GetContractTypeFromContractTypeId(ByVal contractTypeId As String) As ECardType
        If String.IsNullOrEmpty(contractTypeId) OrElse GGBasic.GetCodeFromId(contractTypeId).Value = "None" Then
            Return ECardType.None
        End If
        Return CType([Enum].Parse(GetType(ECardType), GGBasic.GetCodeFromId(contractTypeId).Value), ECardType)
    End Function
    ''' <summary>
    ''' A None-typed card has no contract, so its contract id is Nothing. Other types combine the
    ''' contract's company code and code.
    ''' </summary>
    Private Function MakeContractId(ByVal cardType As GData.GDeclaration.ECardType, ByVal contractCompanyCode As String, ByVal contractCode As String) As String
        Select Case cardType
            Case ECardType.None
                Return Nothing
            Case Else
                Return GGBasic.FormatId(New GBasic.GBString(contractCompanyCode), New GBasic.GBString(contractCode))
        End Select
    End Function

    ''' <summary>
    ''' The four mile states a customer can be in. They decide which contract choices GetListItem
    ''' offers and which actions GetCardRight allows on road toll cards.
    ''' </summary>
    Private Enum EContractTypeLimitation
        None
        OwnerContractDefined
        OwnerContractNotDefined
        Linked
    End Enum
    ''' <summary>
    ''' Checks in a fixed priority: owner card, then mile history, then linked card. Example: a
    ''' customer who owns a mile card and is also linked gets OwnerContractDefined. An empty id
    ''' gives None without any lookup.
    ''' </summary>
    Private Function GetMilesContractLimitationFromClient(ByVal b2cCustomerId As String) As EContractTypeLimitation
        Dim limitation As EContractTypeLimitation = EContractTypeLimitation.None
        If Not String.IsNullOrEmpty(b2cCustomerId) Then
            Dim client As New GGCLient.GClient
            client.CompanyCode.Value = GBasic.GGBasic.GetCompanyCodeFromId(b2cCustomerId).Value
            client.Code.Value = GBasic.GGBasic.GetCodeFromId(b2cCustomerId).Value
            If client.ExistAtLeastOneMileCardOwner Then
                limitation = EContractTypeLimitation.OwnerContractDefined
            ElseIf client.ExistAtLeastOneMileHisto Then
                limitation = EContractTypeLimitation.OwnerContractNotDefined
            ElseIf client.ExistAtLeastOneMileCardLinked Then
                limitation = EContractTypeLimitation.Linked
            Else
                limitation = EContractTypeLimitation.None
            End If
        End If
        Return limitation
    End Function
    ''' <summary>
    ''' Only answers for owners. It prefers the cached contract entry with the same id so its label
    ''' is shown. Otherwise it builds an entry with the code as both names. With no owner contract
    ''' the result is Nothing.
    ''' </summary>
    Private Function GetMilesOwnerSVFromClient(ByVal b2cCustomerId As String) As Skidata.Services.ShortView
        Dim result As Skidata.Services.ShortView = Nothing
        If GetMilesContractLimitationFromClient(b2cCustomerId) = EContractTypeLimitation.OwnerContractDefined Then
            Dim contractId As String = Nothing
            Dim client As New GGCLient.GClient
            client.CompanyCode.Value = GGBasic.GetCompanyCodeFromId(b2cCustomerId).Value
            client.Code.Value = GGBasic.GetCodeFromId(b2cCustomerId).Value
            Dim contractCode As String = Nothing
            Dim contractCompanyCode As String = Nothing
            If client.GetOwnerMileCardContract(contractCompanyCode, contractCode) Then
                contractId = GGBasic.FormatId(New GBasic.GBString(contractCompanyCode), New GBasic.GBString(contractCode))
            End If
            If _contracts IsNot Nothing AndAlso _contracts.ContainsKey(ECardType.HighwayCardRoadToll) AndAlso Not String.IsNullOrEmpty(contractId) AndAlso _contracts(ECardType.HighwayCardRoadToll) IsNot Nothing AndAlso _contracts(ECardType.HighwayCardRoadToll).Length > 0 Then
                For Each contract As Skidata.Services.ShortView In _contracts(ECardType.HighwayCardRoadToll)
                    If contract.Id = contractId Then
                        result = contract
                        Exit For
                    End If
                Next
            End If
            If result Is Nothing AndAlso Not String.IsNullOrEmpty(contractId) Then
                result = New Skidata.Services.ShortView(contractId, contractCode, contractCode)
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Only answers for linked customers. The result is the owner customer's short view, not a
    ''' contract entry, which is why a linked card's ContractId is a customer id.
    ''' </summary>
    Private Function GetMilesLinkSVFromClient(ByVal login As LoginView, ByVal b2cCustomerId As String) As Skidata.Services.ShortView
        Dim result As Skidata.Services.ShortView = Nothing
        If GetMilesContractLimitationFromClient(b2cCustomerId) = EContractTypeLimitation.Linked Then
            Dim ownerId As String = Nothing
            Dim client As New GGCLient.GClient
            client.CompanyCode.Value = GGBasic.GetCompanyCodeFromId(b2cCustomerId).Value
            client.Code.Value = GGBasic.GetCodeFromId(b2cCustomerId).Value
            Dim contractCode As String = Nothing
            Dim contractCompanyCode As String = Nothing
            Dim ownerCode As String = Nothing
            Dim ownerCompanyCode As String = Nothing
            If client.GetLinkedMileCardContract(ownerCompanyCode, ownerCode, contractCode, contractCompanyCode) Then
                ownerId = GGBasic.FormatId(New GBasic.GBString(ownerCompanyCode), New GBasic.GBString(ownerCode))
            End If
            Dim owner As Skidata.Services.ShortView = B2CCustomerServiceManager.MyInstance.GetShortView(login, ownerId)
            If owner IsNot Nothing Then
                result = owner
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Splits a card's ContractId into owner and contract. An id that resolves to a customer with
    ''' an owner mile contract gives that customer as owner plus their contract. A customer without
    ''' one leaves both Nothing. An id that is not a customer is taken as the contract itself.
    ''' </summary>
    Private Sub GetDataFromCardContractId(login As LoginView, ByVal cardContractId As String, ByRef ownerId As String, ByRef contractId As String)
        ownerId = Nothing
        contractId = Nothing
        If Not String.IsNullOrEmpty(cardContractId) Then
            Dim customer As Skidata.Services.ShortView = B2CCustomerServiceManager.MyInstance.GetShortView(login, cardContractId)
            If customer IsNot Nothing Then
                ' Owner
                Dim client As New GGCLient.GClient
                client.CompanyCode.Value = GGBasic.GetCompanyCodeFromId(customer.Id).Value
                client.Code.Value = GGBasic.GetCodeFromId(customer.Id).Value
                Dim contractCode As String = Nothing
                Dim contractCompanyCode As String = Nothing
                If client.GetOwnerMileCardContract(contractCompanyCode, contractCode) Then
                    ownerId = cardContractId
                    contractId = GGBasic.FormatId(New GBasic.GBString(contractCompanyCode), New GBasic.GBString(contractCode))
                End If
            Else
                ' Linked
                ownerId = Nothing
                contractId = cardContractId
            End If
        End If
    End Sub
#End Region

End Class
