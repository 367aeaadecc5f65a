' Replacement for the vendor's card libraries GCard, GBCard and GGCardSystem: card systems, card types, management
' models (tables CardSystem, CardSystemCardType, ManagementModel) and a stand-in for the card encoder/printer.
Imports GBasic
Imports GData
Imports GData.GDeclaration
Imports GGCLient

Namespace GGCardSystem.GDeclaration

  Public Enum ECardSystem
    LoyaltyKeycard = 1
  End Enum

End Namespace

Namespace GGCardSystem

  Public Class GGGCardSystem
    Private _companyCode As String

    Public Function Init() As Boolean
      Return GStore.Open()
    End Function

    ''' <summary>Card systems are then looked up for the cashier's company.</summary>
    Public Function InitAfterConnect(cashier As GCashier) As Boolean
      _companyCode = cashier.CompanyCode.Value
      Return True
    End Function

    ''' <summary>Loads the stored card system into component (a GCardSystem); False when it is not stored.</summary>
    Public Function GetCardSystemComponent(cardSystem As GDeclaration.ECardSystem, ByRef component As Object) As Boolean
      Dim r As DataRow = GStore.Row("SELECT * FROM CardSystem WHERE Code=@p0 AND (@p1 IS NULL OR CompanyCode=@p1) ORDER BY CompanyCode", cardSystem, _companyCode)
      If r Is Nothing Then
        GGBasic.SetError("Card system " & cardSystem.ToString() & " not found.")
        Return False
      End If
      Dim result As New GCardSystem
      GRecord.Load(result, r)
      component = result
      Return True
    End Function
  End Class

  Public Class GCardSystem
    Public Property Code As GDeclaration.ECardSystem
    Public Property CompanyCode As New GBString
    Public Property ViewSupportCode As New GBString
    Public Property DefaultCardType As ECardType
    Public Property DefaultEndValidity As New GBDate

    ''' <summary>Fills the default contract (management model) code and label of the card type in this system.</summary>
    Public Function FindCardTypeInfos(cardType As ECardType, code As GBString, label As GBString) As Boolean
      Dim r As DataRow = GStore.Row("SELECT t.DefaultContractCode, COALESCE(m.Label, '') AS Label FROM CardSystemCardType t " &
                                    "LEFT JOIN ManagementModel m ON m.CompanyCode=t.CompanyCode AND m.CardType=t.CardType AND m.Code=t.DefaultContractCode " &
                                    "WHERE t.CompanyCode=@p0 AND t.CardSystemCode=@p1 AND t.CardType=@p2", CompanyCode, Me.Code, cardType)
      If r Is Nothing OrElse String.IsNullOrEmpty(GStore.Text(r, "DefaultContractCode")) Then
        GGBasic.SetError("No default contract for card type " & cardType.ToString() & ".")
        Return False
      End If
      code.Value = GStore.Text(r, "DefaultContractCode")
      label.Value = GStore.Text(r, "Label")
      Return True
    End Function
  End Class

  ''' <summary>The customer data handed to the card printer.</summary>
  Public Class GCSClient
    Public Property CompanyCode As New GBString
    Public Property ClientCode As New GBString
    Public Property ClientName As New GBString
    Public Property ClientSurname As New GBString
    Public Property CashDeskCode As New GBString
    Public Property UserCode As New GBString
    Public Property ContractCustomerCode As New GBString
    Public Property GuaranteeTypeCode As New GBString
    Public Property GuaranteeCode As New GBString
    Public Property ClientTypeCode As New GBString
  End Class

  Public Class GCSGlobal
    Public ReadOnly Property GGCS As New GGGCardSystem
  End Class

End Namespace

Namespace GBCard

  ''' <summary>A management model (contract) of a card type; miles models credit an initial amount to a new card.</summary>
  Public Class GCardManagementModel
    Public Property CompanyCode As New GBString
    Public Property Code As New GBString
    Public Property Label As New GBString
    Public Property CardType As ECardType
    Public Property InitialAmount As Integer

    Public Function GetInitialAmount() As Integer
      Return InitialAmount
    End Function
  End Class

  ''' <summary>A card type of a card system.</summary>
  Public Class GCardComponent
    Public Property CompanyCode As New GBString
    Public Property CardSystemCode As GGCardSystem.GDeclaration.ECardSystem
    Public Property CardType As ECardType
    Public Property Label As New GBString

    Public Function GetCardType() As ECardType
      Return CardType
    End Function

    Public Function GetCardTypeName() As String
      Return Label.Value
    End Function

    ''' <summary>Runs the query on the store; rs holds its rows.</summary>
    Public Function ExecuteQueryWithResult(sql As String, ByRef rs As GMDBResultSet, ByRef rowCount As Integer) As Boolean
      Try
        Dim table As DataTable = GStore.Query(sql)
        rs = New GMDBResultSet(table)
        rowCount = table.Rows.Count
        Return True
      Catch ex As Exception
        GGBasic.SetError("Query failed.", ex.Message)
        Return False
      End Try
    End Function
  End Class

  Public Class GCollectionCardComponent
    Inherits List(Of GCardComponent)
  End Class

End Namespace

Namespace GCard

  Public Class GGCard
    Private _companyCode As String = String.Empty

    Public ReadOnly Property MLoyaltyCard As New MLoyaltyCard

    Public Function Init() As Boolean
      Return GStore.Open()
    End Function

    Public Function InitAfterConnect(cashier As GCashier) As Boolean
      _companyCode = cashier.CompanyCode.Value
      Return True
    End Function

    ''' <summary>Opens the card module for the company: True when a card system is stored for it.</summary>
    Public Function Allow(companyCode As GBString) As Boolean
      _companyCode = companyCode.Value
      If CInt(GStore.Scalar("SELECT COUNT(*) FROM CardSystem WHERE CompanyCode=@p0", companyCode)) = 0 Then
        GGBasic.SetError("No card system for company " & companyCode.Value & ".")
        Return False
      End If
      Return True
    End Function

    Public Function FindManagementModel(companyCode As String, cardType As ECardType, contractCode As String, ByRef model As GBCard.GCardManagementModel) As Boolean
      Dim r As DataRow = GStore.Row("SELECT * FROM ManagementModel WHERE CompanyCode=@p0 AND CardType=@p1 AND Code=@p2", companyCode, cardType, contractCode)
      If r Is Nothing Then
        GGBasic.SetError("Management model " & contractCode & " not found.")
        Return False
      End If
      model = New GBCard.GCardManagementModel
      GRecord.Load(model, r)
      Return True
    End Function

    ''' <summary>Adds the card types of the card system (for the company given to Allow).</summary>
    Public Function GetAllCardComponents(cardSystem As GGCardSystem.GDeclaration.ECardSystem, list As GBCard.GCollectionCardComponent) As Boolean
      For Each r As DataRow In GStore.Query("SELECT * FROM CardSystemCardType WHERE CompanyCode=@p0 AND CardSystemCode=@p1 ORDER BY CardType", _companyCode, cardSystem).Rows
        Dim component As New GBCard.GCardComponent
        GRecord.Load(component, r)
        list.Add(component)
      Next
      If list.Count = 0 Then
        GGBasic.SetError("No card type in card system " & cardSystem.ToString() & ".")
        Return False
      End If
      Return True
    End Function

    ''' <summary>The label of the card type (for the company given to Allow); Nothing when unknown.</summary>
    Public Function GetCardTypeLabel(cardType As ECardType) As String
      Dim r As DataRow = GStore.Row("SELECT Label FROM CardSystemCardType WHERE CompanyCode=@p0 AND CardType=@p1 ORDER BY CardSystemCode", _companyCode, cardType)
      Return If(r Is Nothing, Nothing, GStore.Text(r, "Label"))
    End Function
  End Class

  ''' <summary>Stand-in for the loyalty card encoder/printer: hands out the next number of the CardNumber counter.</summary>
  Public Class MLoyaltyCard
    Public Function Init() As Boolean
      Return True
    End Function

    Public Function CreateCard(isNewCard As Boolean, cardSystem As GGCardSystem.GCardSystem, badge As GBadgeHisto, support As GPrintSupport, photoFilePath As String,
                               client As GGCardSystem.GCSClient, ByRef cardNumber As String, ByRef printOk As Boolean) As Boolean
      Dim number As Integer = GRecord.ReadCounter("CardNumber") + 1
      GRecord.WriteCounter("CardNumber", number)
      cardNumber = number.ToString()
      printOk = True
      Return True
    End Function
  End Class

  Public Class GCGlobal
    Public ReadOnly Property GC As New GGCard
  End Class

End Namespace
