' Replacement for the vendor's GGCLient client library: clients, families, members, badges, miles, sales, orders
' and the client configuration, read and written by key in the SQLite store (GBasic.GStore).
Imports System.Reflection
Imports GBasic
Imports GBasic.GDeclaration
Imports GData.GDeclaration

Namespace GGCLient.GDeclaration

  ''' <summary>How many cards a client may hold. one, _ANY and OnlyOne all mean a single card (1).</summary>
  Public Enum ECardQuantity
    one = 1
    _ANY = 1
    OnlyOne = 1
    several = 2
    _FAMILY = 2
  End Enum

  Public Enum EMileOperationType
    Credit = 0
    Debit = 1
  End Enum

End Namespace

Namespace GGCLient

  ''' <summary>The type labels of the order history report.</summary>
  Public Class GMOrder
    Public Enum TypeEnum
      Order = 0
      OrderPayment = 1
    End Enum

    Public Shared Function GetTypeLabel(type As TypeEnum) As String
      If type = TypeEnum.OrderPayment Then
        Return "Payment"
      End If
      Return "Order"
    End Function
  End Class

  ''' <summary>Mandatory fields of the client form.</summary>
  Public Class CMandatoryFields
    Public Address1 As Boolean
    Public Address2 As Boolean
    Public Address3 As Boolean
    Public Address4 As Boolean
    Public BirthDate As Boolean
    Public ClientType As Boolean
    Public Country As Boolean
    Public FaxNumber As Boolean
    Public Sex As Boolean
    Public Heading As Boolean
    Public Mail As Boolean
    Public MobilNumber As Boolean
    Public Name As Boolean
    Public Nationality As Boolean
    Public TelephonNumber As Boolean
    Public Picture As Boolean
    Public Surname As Boolean
    Public Town As Boolean
    Public PostCode As Boolean
  End Class

  ''' <summary>The company's client configuration (tables ClientConfig and MandatoryField).</summary>
  Public Class CConfig
    Public Property CompanyCode As New GBString
    Public Property WarnIfNotValid As New GBBoolean
    Public Property ILCause_CompanyCode As New GBString
    Public Property InfoListCause As New GBString
    Public Property ILCountry_CompanyCode As New GBString
    Public Property InfoListCountry As New GBString
    Public Property ILIdentity_CompanyCode As New GBString
    Public Property InfoListIdentity As New GBString
    Public Property FamilyType_CompanyCode As New GBString
    Public Property FamilyTypeList As New GBString
    Public Property FamilyLink_CompanyCode As New GBString
    Public Property FamilyLinkList As New GBString
    Public Property ILHeading_CompanyCode As New GBString
    Public Property InfoListHeading As New GBString
    Public Property ILNationality_CompanyCode As New GBString
    Public Property InfoListNationality As New GBString
    Public Property OStatus_CompanyCode As New GBString
    Public Property OrderStatusList As New GBString
    Public Property OSource_CompanyCode As New GBString
    Public Property OrderSourceList As New GBString
    Public Property MandatoryFields As New CMandatoryFields

    Public Function Find(companyCode As GBString) As Boolean
      Dim r As DataRow = GStore.Row("SELECT * FROM ClientConfig WHERE CompanyCode=@p0", companyCode)
      If r Is Nothing Then
        Return NotFound("Client configuration of " & companyCode.Value)
      End If
      GRecord.Load(Me, r)
      MandatoryFields = New CMandatoryFields
      For Each m As DataRow In GStore.Query("SELECT Field FROM MandatoryField WHERE CompanyCode=@p0", companyCode).Rows
        Dim f As FieldInfo = GetType(CMandatoryFields).GetField(GStore.Text(m, "Field"))
        If f IsNot Nothing Then
          f.SetValue(MandatoryFields, True)
        End If
      Next
      Return True
    End Function
  End Class

  Public Class GClient
    Friend Shared ReadOnly Keys() As String = {"CompanyCode", "Code"}
    Friend Shared ReadOnly Columns() As String = {
      "Name", "SurName", "Address1", "Address2", "Address3", "Address4", "PostCode", "Town", "CExternalRef", "Comment",
      "Mail", "FaxNumber", "MobilNumber", "TelephonNumber", "Sex", "IdentityNum", "Identity_ListCode", "ClientType",
      "Country_ListCode", "Heading_ListCode", "Nationality_ListCode", "ContractCustomer_Code",
      "ContractCustomer_CompanyCode", "NPAI", "Mailing", "CommercialMailing", "ThirdPartMailing", "BirthDate",
      "CardQuantity"}

    Public Property CompanyCode As New GBString
    Public Property Code As New GBString
    Public Property Name As New GBString
    Public Property SurName As New GBString
    Public Property Address1 As New GBString
    Public Property Address2 As New GBString
    Public Property Address3 As New GBString
    Public Property Address4 As New GBString
    Public Property PostCode As New GBString
    Public Property Town As New GBString
    Public Property CExternalRef As New GBString
    Public Property Comment As New GBString
    Public Property Mail As New GBString
    Public Property FaxNumber As New GBString
    Public Property MobilNumber As New GBString
    Public Property TelephonNumber As New GBString
    Public Property Sex As New GBString
    Public Property IdentityNum As New GBString
    Public Property Identity_ListCode As New GBString
    Public Property ClientType As New GBString
    Public Property Country_ListCode As New GBString
    Public Property Heading_ListCode As New GBString
    Public Property Nationality_ListCode As New GBString
    Public Property ContractCustomer_Code As New GBString
    Public Property ContractCustomer_CompanyCode As New GBString
    Public Property NPAI As New GBBoolean
    Public Property Mailing As New GBBoolean
    Public Property CommercialMailing As New GBBoolean
    Public Property ThirdPartMailing As New GBBoolean
    Public Property BirthDate As New GBDate
    Public Property CardQuantity As GGCLient.GDeclaration.ECardQuantity = GGCLient.GDeclaration.ECardQuantity._ANY

    Public Function AddNew(ownTransaction As Boolean) As Boolean
      Dim all As New List(Of String)(Keys)
      all.AddRange(Columns)
      Return GRecord.Insert("Client", Me, all.ToArray()) AndAlso GGGCLient.CopyLabels(CompanyCode.Value, Code.Value)
    End Function

    Public Function Update(ownTransaction As Boolean) As Boolean
      Return GRecord.Update("Client", Me, Columns, Keys) AndAlso GGGCLient.CopyLabels(CompanyCode.Value, Code.Value)
    End Function

    Public Function Delete(ownTransaction As Boolean) As Boolean
      Return GRecord.Delete("Client", Me, Keys)
    End Function

    Public Function IsPhotoExist() As Boolean
      Return File.Exists(Path.Combine(GGGCLient.PhotoPath, Code.Value & ".jpg"))
    End Function

    ''' <summary>The client holds a miles card (HighwayCardRoadToll) with no miles owner: the client owns the account.</summary>
    Public Function ExistAtLeastOneMileCardOwner() As Boolean
      Return OwnerBadge() IsNot Nothing
    End Function

    ''' <summary>The client holds a miles card whose miles owner is another client.</summary>
    Public Function ExistAtLeastOneMileCardLinked() As Boolean
      Return LinkedBadge() IsNot Nothing
    End Function

    Public Function ExistAtLeastOneMileHisto() As Boolean
      Return CInt(GStore.Scalar("SELECT COUNT(*) FROM MileHisto WHERE CompanyCode=@p0 AND ClientCode=@p1", CompanyCode, Code)) > 0
    End Function

    ''' <summary>The contract (company, code) of the miles card the client owns.</summary>
    Public Function GetOwnerMileCardContract(ByRef contractCompanyCode As String, ByRef contractCode As String) As Boolean
      Dim r As DataRow = OwnerBadge()
      If r Is Nothing Then
        Return NotFound("Miles card owned by " & Code.Value)
      End If
      contractCompanyCode = GStore.Text(r, "CompanyCode")
      contractCode = GStore.Text(r, "ContractCode")
      Return True
    End Function

    ''' <summary>The owner (company, code) and the contract (code, company) of the miles card the client is linked to.</summary>
    Public Function GetLinkedMileCardContract(ByRef ownerCompanyCode As String, ByRef ownerCode As String, ByRef contractCode As String, ByRef contractCompanyCode As String) As Boolean
      Dim r As DataRow = LinkedBadge()
      If r Is Nothing Then
        Return NotFound("Linked miles card of " & Code.Value)
      End If
      ownerCompanyCode = GStore.Text(r, "MilesOwner_CompanyCode")
      ownerCode = GStore.Text(r, "MilesOwner_Code")
      contractCode = GStore.Text(r, "ContractCode")
      contractCompanyCode = GStore.Text(r, "CompanyCode")
      Return True
    End Function

    Public Function GetAllMiles() As List(Of GMileHisto)
      Dim result As New List(Of GMileHisto)
      For Each r As DataRow In GStore.Query("SELECT * FROM MileHisto WHERE CompanyCode=@p0 AND ClientCode=@p1 ORDER BY OperationDate, Id", CompanyCode, Code).Rows
        Dim mile As New GMileHisto
        GRecord.Load(mile, r)
        result.Add(mile)
      Next
      Return result
    End Function

    Public Function GetMilesAmount() As Integer
      Dim v As Object = GStore.Scalar("SELECT SUM(Quantity) FROM MileHisto WHERE CompanyCode=@p0 AND ClientCode=@p1", CompanyCode, Code)
      Return If(v Is Nothing OrElse IsDBNull(v), 0, CInt(v))
    End Function

    ''' <summary>The miles cards of other clients linked to this owner.</summary>
    Public Function FindAllLinkedMilesBadgeHisto(ByRef list As List(Of GBadgeHisto)) As Boolean
      list = New List(Of GBadgeHisto)
      For Each r As DataRow In GStore.Query("SELECT * FROM BadgeHisto WHERE CardType=@p0 AND MilesOwner_CompanyCode=@p1 AND MilesOwner_Code=@p2 ORDER BY Client_Code, NumBadge",
                                            ECardType.HighwayCardRoadToll, CompanyCode, Code).Rows
        Dim badge As New GBadgeHisto
        GRecord.Load(badge, r)
        list.Add(badge)
      Next
      If list.Count = 0 Then
        Return NotFound("Linked miles card of " & Code.Value)
      End If
      Return True
    End Function

    Private Function OwnerBadge() As DataRow
      Return GStore.Row("SELECT * FROM BadgeHisto WHERE CompanyCode=@p0 AND Client_Code=@p1 AND CardType=@p2 AND COALESCE(MilesOwner_Code, '')='' ORDER BY CreationDate, NumBadge",
                        CompanyCode, Code, ECardType.HighwayCardRoadToll)
    End Function

    Private Function LinkedBadge() As DataRow
      Return GStore.Row("SELECT * FROM BadgeHisto WHERE CompanyCode=@p0 AND Client_Code=@p1 AND CardType=@p2 AND COALESCE(MilesOwner_Code, '')<>'' ORDER BY CreationDate, NumBadge",
                        CompanyCode, Code, ECardType.HighwayCardRoadToll)
    End Function
  End Class

  Public Class GFamily
    Public Property CompanyCode As New GBString
    Public Property Code As New GBString
    ''' <summary>The family name.</summary>
    Public Property Label As New GBString
    Public Property FamilyType_ListCode As New GBString
    Public Property Mailing As New GBBoolean
    Public Property FExternalRef As New GBString
  End Class

  ''' <summary>A client's membership of a family (of the same company); a client belongs to one family at most.</summary>
  Public Class GMember
    Private Shared ReadOnly Keys() As String = {"CompanyCode", "Client_Code"}
    Private Shared ReadOnly Columns() As String = {"Family_Code", "FamilyChef", "FamilyLink_ListCode"}

    Public Property CompanyCode As New GBString
    Public Property Client_Code As New GBString
    Public Property Family_Code As New GBString
    Public Property FamilyChef As New GBBoolean
    Public Property FamilyLink_ListCode As New GBString

    Public Function AddNew(ownTransaction As Boolean) As Boolean
      Return GRecord.Insert("Member", Me, {"CompanyCode", "Client_Code", "Family_Code", "FamilyChef", "FamilyLink_ListCode"})
    End Function

    Public Function Update(ownTransaction As Boolean, unused As Object) As Boolean
      Return GRecord.Update("Member", Me, Columns, Keys)
    End Function

    Public Function Delete(ownTransaction As Boolean) As Boolean
      Return GRecord.Delete("Member", Me, Keys)
    End Function
  End Class

  ''' <summary>A card (badge) of a client, keyed by company and card serial number.</summary>
  Public Class GBadgeHisto
    Private Shared ReadOnly Keys() As String = {"CompanyCode", "NumBadge"}
    Private Shared ReadOnly Columns() As String = {
      "Client_Code", "CardSystemCode", "CardType", "ContractCode", "MilesOwner_CompanyCode", "MilesOwner_Code",
      "Cause_ListCode", "CauseDate", "CreationDate", "DeliveryDate", "EndValidityDate", "Favourite", "Valid", "UnpaidCard"}

    Public Property CompanyCode As New GBString
    Public Property NumBadge As New GBString
    Public Property Client_Code As New GBString
    Public Property CardSystemCode As GGCardSystem.GDeclaration.ECardSystem = GGCardSystem.GDeclaration.ECardSystem.LoyaltyKeycard
    Public Property CardType As ECardType = ECardType.None
    Public Property ContractCode As New GBString
    Public Property MilesOwner_CompanyCode As New GBString
    Public Property MilesOwner_Code As New GBString
    Public Property Cause_ListCode As New GBString
    Public Property CauseDate As New GBDate
    Public Property CreationDate As New GBDate
    Public Property DeliveryDate As New GBDate
    Public Property EndValidityDate As New GBDate
    Public Property Favourite As New GBBoolean
    Public Property Valid As New GBBoolean
    Public Property UnpaidCard As New GBBoolean

    ''' <summary>Stores a new badge; its creation date is now when not set.</summary>
    Public Function AddNew(ownTransaction As Boolean) As Boolean
      If CreationDate.DateIsNull() Then
        CreationDate.Value = Date.Now
      End If
      Dim all As New List(Of String)(Keys)
      all.AddRange(Columns)
      Return GRecord.Insert("BadgeHisto", Me, all.ToArray())
    End Function

    Public Function Update(ownTransaction As Boolean) As Boolean
      If CreationDate.DateIsNull() Then
        Return GRecord.Update("BadgeHisto", Me, Columns.Where(Function(c) c <> "CreationDate").ToArray(), Keys)
      End If
      Return GRecord.Update("BadgeHisto", Me, Columns, Keys)
    End Function

    Public Function Delete(ownTransaction As Boolean) As Boolean
      Return GRecord.Delete("BadgeHisto", Me, Keys)
    End Function
  End Class

  ''' <summary>A miles operation of a client; Quantity is signed (credits positive, debits negative).</summary>
  Public Class GMileHisto
    Public Property CompanyCode As New GBString
    Public Property ClientCode As New GBString
    Public Property OperationType As GGCLient.GDeclaration.EMileOperationType
    Public Property Quantity As Integer
    Public Property Label As New GBString
    Public Property OperationDate As New GBDate
    Public Property CashDeskCode As New GBString
    Public Property CashDeskCompanyCode As New GBString
    Public Property UserCode As New GBString
    Public Property UserCompanyCode As New GBString

    ''' <summary>Stores the operation; its date is now when not set.</summary>
    Public Function Add(ownTransaction As Boolean) As Boolean
      If OperationDate.DateIsNull() Then
        OperationDate.Value = Date.Now
      End If
      Return GRecord.Insert("MileHisto", Me, {"CompanyCode", "ClientCode", "OperationType", "Quantity", "Label", "OperationDate",
                                             "CashDeskCode", "CashDeskCompanyCode", "UserCode", "UserCompanyCode"})
    End Function
  End Class

  Public Class GClientSaleOperation
    Public Property PriceGroupCompanyCode As New GBString
    Public Property PriceGroupCode As New GBString
    Public Property AccountingDate As New GBDate
    Public Property OperationDate As New GBDate
    Public Property TicketCode As New GBString
    Public Property TicketUsage As Integer
    Public Property TicketLabel As New GBString
    Public Property TicketQuantity As Integer
    Public Property TicketPrice As New GBDouble
    Public Property RateTax As New GBDouble
    Public Property TaxAmount As New GBDouble
    Public Property Amount As New GBDouble
  End Class

  ''' <summary>The client library: configuration, look-ups with their cursors, transactions and report tables.</summary>
  Public Class GGGCLient
    ''' <summary>Rows per page of the customer pad.</summary>
    Friend Const PadPageSize As Integer = 50

    Private _isConnected As Boolean
    Private _badges As DataTable
    Private _badgeIndex As Integer
    Private _members As DataTable
    Private _memberIndex As Integer

    Public Property CConfig As New CConfig

    Public Function Init(ownTransaction As Boolean, applicationName As String) As Boolean
      _isConnected = GStore.Open()
      Return _isConnected
    End Function

    Public ReadOnly Property IsConnected As Boolean
      Get
        Return _isConnected
      End Get
    End Property

    Friend Shared ReadOnly Property PhotoPath As String
      Get
        Return Path.Combine(GGBasic.G7Path, "Photo")
      End Get
    End Property

    Public ReadOnly Property GClientPhotoPath As String
      Get
        Return PhotoPath
      End Get
    End Property

    ''' <summary>The last client number handed out (counter LastClientCode).</summary>
    Public Property LastClientCode As Integer
      Get
        Return GRecord.ReadCounter("LastClientCode")
      End Get
      Set(value As Integer)
        GRecord.WriteCounter("LastClientCode", value)
      End Set
    End Property

    ''' <summary>Copies the labels of the configured info lists and contract customers into the company's clients.</summary>
    Public Function CopyInfoLabel(companyCode As GBString) As Boolean
      Return CopyLabels(companyCode.Value, Nothing)
    End Function

    ''' <summary>Refreshes the label columns of one client (or of every client of the company when code is Nothing).</summary>
    Friend Shared Function CopyLabels(companyCode As String, code As String) As Boolean
      Dim sql As String = "UPDATE Client SET " &
        "CountryLabel=COALESCE((SELECT i.Label FROM InfoListItem i JOIN ClientConfig g ON g.CompanyCode=Client.CompanyCode " &
        "WHERE i.CompanyCode=g.ILCountry_CompanyCode AND i.ListCode=g.InfoListCountry AND i.Code=Client.Country_ListCode), ''), " &
        "ClientTypeLabel=COALESCE((SELECT i.Label FROM InfoListItem i JOIN ClientConfig g ON g.CompanyCode=Client.CompanyCode " &
        "WHERE i.CompanyCode=g.ClientType_CompanyCode AND i.ListCode=g.ClientTypeList AND i.Code=Client.ClientType), ''), " &
        "ContractCustomerLabel=COALESCE((SELECT k.Label FROM ContractCustomer k " &
        "WHERE k.CompanyCode=Client.ContractCustomer_CompanyCode AND k.Code=Client.ContractCustomer_Code), '') " &
        "WHERE CompanyCode=@p0 AND (@p1 IS NULL OR Code=@p1)"
      Try
        GStore.Execute(sql, companyCode, code)
        Return True
      Catch ex As Exception
        GGBasic.SetError("Client labels not copied.", ex.Message)
        Return False
      End Try
    End Function

    ''' <summary>Deletes the company's families that have no member.</summary>
    Public Function ClearEmptyFamilies(companyCode As GBString) As Boolean
      GStore.Execute("DELETE FROM Family WHERE CompanyCode=@p0 AND NOT EXISTS (SELECT 1 FROM Member m WHERE m.CompanyCode=Family.CompanyCode AND m.Family_Code=Family.Code)", companyCode)
      Return True
    End Function

    Public Function BeginTransaction() As Boolean
      Return GStore.BeginTransaction()
    End Function

    Public Function EndTransaction(commit As Boolean) As Boolean
      If Not GStore.EndTransaction(commit) Then
        GGBasic.SetError("No transaction is open.")
        Return False
      End If
      Return True
    End Function

    Public Function InfoListItemIsEmpty(listCode As GBString) As Boolean
      Return listCode Is Nothing OrElse String.IsNullOrEmpty(listCode.Value)
    End Function

#Region "Clients and badges"

    Public Function FindClient(companyCode As GBString, code As GBString, client As GClient) As Boolean
      Return Fill(client, GStore.Row("SELECT * FROM Client WHERE CompanyCode=@p0 AND Code=@p1", companyCode, code), "Client " & code.Value)
    End Function

    ''' <summary>True when the card number is bound to a client; fills that client's code.</summary>
    Public Function FindClientFromSerialNumber(companyCode As GBString, serialNumber As GBString, clientCode As GBString, flag As Boolean) As Boolean
      Dim r As DataRow = GStore.Row("SELECT Client_Code FROM BadgeHisto WHERE CompanyCode=@p0 AND NumBadge=@p1", companyCode, serialNumber)
      If r Is Nothing Then
        Return NotFound("Card " & serialNumber.Value)
      End If
      clientCode.Value = GStore.Text(r, "Client_Code")
      Return True
    End Function

    ''' <summary>Fills the serial number of the client's valid (not blocked) card, the favourite first.</summary>
    Public Function FindSerialNumberFromClient(companyCode As GBString, clientCode As GBString, flag As Boolean, serialNumber As GBString) As Boolean
      Dim r As DataRow = GStore.Row("SELECT NumBadge FROM BadgeHisto WHERE CompanyCode=@p0 AND Client_Code=@p1 AND CauseDate IS NULL ORDER BY Favourite DESC, CreationDate DESC",
                                    companyCode, clientCode)
      If r Is Nothing Then
        Return NotFound("Valid card of client " & clientCode.Value)
      End If
      serialNumber.Value = GStore.Text(r, "NumBadge")
      Return True
    End Function

    ''' <summary>The card with this number; when clientCode is given, only if that client holds it.</summary>
    Public Function FindBadgeHistoFromClientAndSerialNumber(companyCode As GBString, serialNumber As GBString, clientCode As GBString, flag As Boolean, badge As GBadgeHisto) As Boolean
      Dim code As String = If(clientCode Is Nothing, Nothing, clientCode.Value)
      Return Fill(badge, GStore.Row("SELECT * FROM BadgeHisto WHERE CompanyCode=@p0 AND NumBadge=@p1 AND (@p2 IS NULL OR Client_Code=@p2)", companyCode, serialNumber, code),
                  "Card " & serialNumber.Value)
    End Function

    Public Function FindBadgeHistoFromSerialNumber(companyCode As GBString, serialNumber As GBString, flag As Boolean, badge As GBadgeHisto) As Boolean
      Return Fill(badge, GStore.Row("SELECT * FROM BadgeHisto WHERE CompanyCode=@p0 AND NumBadge=@p1", companyCode, serialNumber), "Card " & serialNumber.Value)
    End Function

    ''' <summary>Starts the client's badge cursor (oldest first) and fills the first badge.</summary>
    Public Function FindFirstBadgeHisto(companyCode As GBString, clientCode As GBString, badge As GBadgeHisto) As Boolean
      _badges = GStore.Query("SELECT * FROM BadgeHisto WHERE CompanyCode=@p0 AND Client_Code=@p1 ORDER BY CreationDate, NumBadge", companyCode, clientCode)
      _badgeIndex = 0
      Return Fill(badge, RowAt(_badges, _badgeIndex), "Card of client " & clientCode.Value)
    End Function

    Public Function FindNextBadgeHisto(badge As GBadgeHisto) As Boolean
      _badgeIndex += 1
      Return Fill(badge, RowAt(_badges, _badgeIndex), "Next card")
    End Function

#End Region

#Region "Families"

    Public Function FindFamily(companyCode As GBString, code As GBString, family As GFamily) As Boolean
      If code Is Nothing OrElse String.IsNullOrEmpty(code.Value) Then
        Return NotFound("Family")
      End If
      Return Fill(family, GStore.Row("SELECT * FROM Family WHERE CompanyCode=@p0 AND Code=@p1", companyCode, code), "Family " & code.Value)
    End Function

    Public Function FindFamilyFromClient(clientCompanyCode As GBString, clientCode As GBString, family As GFamily) As Boolean
      Return Fill(family, GStore.Row("SELECT f.* FROM Member m JOIN Family f ON f.CompanyCode=m.CompanyCode AND f.Code=m.Family_Code WHERE m.CompanyCode=@p0 AND m.Client_Code=@p1",
                                     clientCompanyCode, clientCode), "Family of client " & clientCode.Value)
    End Function

    Public Function FindFamilyChef(familyCompanyCode As GBString, familyCode As GBString, member As GMember) As Boolean
      Return Fill(member, GStore.Row("SELECT * FROM Member WHERE CompanyCode=@p0 AND Family_Code=@p1 AND FamilyChef<>0 ORDER BY Client_Code", familyCompanyCode, familyCode),
                  "Head of family " & familyCode.Value)
    End Function

    Public Function FindMember(familyCompanyCode As GBString, familyCode As GBString, clientCode As GBString, member As GMember) As Boolean
      Return Fill(member, GStore.Row("SELECT * FROM Member WHERE CompanyCode=@p0 AND Family_Code=@p1 AND Client_Code=@p2", familyCompanyCode, familyCode, clientCode),
                  "Member " & clientCode.Value)
    End Function

    Public Function FindFirstMember(familyCompanyCode As GBString, familyCode As GBString, member As GMember) As Boolean
      _members = GStore.Query("SELECT * FROM Member WHERE CompanyCode=@p0 AND Family_Code=@p1 ORDER BY Client_Code", familyCompanyCode, familyCode)
      _memberIndex = 0
      Return Fill(member, RowAt(_members, _memberIndex), "Member of family " & familyCode.Value)
    End Function

    Public Function FindNextMember(member As GMember) As Boolean
      _memberIndex += 1
      Return Fill(member, RowAt(_members, _memberIndex), "Next member")
    End Function

#End Region

#Region "Sales and orders"

    Public Function GetReportSListSaleOperations(companyCode As GBString, clientCode As GBString, list As List(Of GClientSaleOperation)) As Boolean
      For Each r As DataRow In GStore.Query("SELECT * FROM SaleOperation WHERE CompanyCode=@p0 AND ClientCode=@p1 ORDER BY OperationDate, Id", companyCode, clientCode).Rows
        Dim sale As New GClientSaleOperation
        GRecord.Load(sale, r)
        list.Add(sale)
      Next
      Return True
    End Function

    ''' <summary>The client's orders (Debit) and payments (Credit): Status (label), MyDate, Type (label), Identifier.</summary>
    Public Function UpdateOrdersTableForB2CCustomer(companyId As GBString, client As GClient, table As DataTable) As Boolean
      table.Columns.Add("Status", GetType(String))
      table.Columns.Add("MyDate", GetType(Date))
      table.Columns.Add("Type", GetType(String))
      table.Columns.Add("Identifier", GetType(String))
      table.Columns.Add("Debit", GetType(Double))
      table.Columns.Add("Credit", GetType(Double))
      Dim sql As String = "SELECT o.*, COALESCE((SELECT i.Label FROM InfoListItem i JOIN ClientConfig g ON g.CompanyCode=o.CompanyCode " &
        "WHERE i.CompanyCode=g.OStatus_CompanyCode AND i.ListCode=g.OrderStatusList AND i.Code=o.Status), o.Status) AS StatusLabel " &
        "FROM ClientOrder o WHERE o.CompanyCode=@p0 AND o.ClientCode=@p1 ORDER BY o.OrderDate, o.Code"
      For Each r As DataRow In GStore.Query(sql, client.CompanyCode, client.Code).Rows
        Dim type As GMOrder.TypeEnum = CType(CInt(r("Type")), GMOrder.TypeEnum)
        Dim amount As Double = CDbl(r("Amount"))
        table.Rows.Add(GStore.Text(r, "StatusLabel"), GStore.DateOf(r, "OrderDate"), GMOrder.GetTypeLabel(type), GStore.Text(r, "Code"),
                       If(type = GMOrder.TypeEnum.Order, amount, 0.0), If(type = GMOrder.TypeEnum.OrderPayment, amount, 0.0))
      Next
      Return True
    End Function

    ''' <summary>The amount of the client's printed (or not printed) orders.</summary>
    Public Function GetOrderTotal(client As GClient, printed As Boolean, total As GBDouble) As Boolean
      total.Value = OrderSum(client, GMOrder.TypeEnum.Order, printed)
      Return True
    End Function

    Public Function GetPaymentTotal(client As GClient, printed As Boolean, total As GBDouble) As Boolean
      total.Value = OrderSum(client, GMOrder.TypeEnum.OrderPayment, printed)
      Return True
    End Function

    Private Function OrderSum(client As GClient, type As GMOrder.TypeEnum, printed As Boolean) As Double
      Dim v As Object = GStore.Scalar("SELECT SUM(Amount) FROM ClientOrder WHERE CompanyCode=@p0 AND ClientCode=@p1 AND Type=@p2 AND Printed=@p3",
                                      client.CompanyCode, client.Code, type, If(printed, 1, 0))
      Return If(v Is Nothing OrElse IsDBNull(v), 0, CDbl(v))
    End Function

#End Region

#Region "Customer pad"

    ''' <summary>
    ''' Fills the customer pad (columns of the report's GridReport table, CompanyId left to the report). page -1 gives
    ''' every row; otherwise the page of rowsPerPage rows (PadPageSize when 0).
    ''' </summary>
    Public Function UpdateClientsPadTable(companyId As GBString, filtersFromString As Dictionary(Of String, GBString), filtersFromInfoList As Dictionary(Of String, GBString),
                                          filtersFromTimePeriod As Dictionary(Of String, GBTimePeriod), sortOrders As Dictionary(Of String, ESortDirection),
                                          page As Integer, table As DataTable, rowsPerPage As Integer, parentFamily As GCodeAndCompany, milesAccountLimitation As Boolean) As Boolean
      For Each column As String() In PadColumns
        table.Columns.Add(column(0), GetType(String)).Caption = column(1)
      Next
      Dim rows As List(Of DataRow) = PadRows(companyId, filtersFromString, filtersFromInfoList, filtersFromTimePeriod, sortOrders, parentFamily, milesAccountLimitation)
      Dim first As Integer = 0
      Dim count As Integer = rows.Count
      If page >= 0 Then
        Dim size As Integer = If(rowsPerPage > 0, rowsPerPage, PadPageSize)
        first = Math.Min(page * size, rows.Count)
        count = Math.Min(size, rows.Count - first)
      End If
      For Each r As DataRow In rows.GetRange(first, count)
        Dim birthDate As New GBDate(GStore.DateOf(r, "BirthDate"))
        table.Rows.Add(ClientId(r), GStore.Text(r, "Code"), GStore.Text(r, "Name"), GStore.Text(r, "SurName"),
                       If(birthDate.DateTimeIsNull(), String.Empty, birthDate.DateFormatString()), GStore.Text(r, "PostCode"), GStore.Text(r, "Town"),
                       GStore.Text(r, "CountryLabel"), GStore.Text(r, "ClientTypeLabel"), GStore.Text(r, "ContractCustomerLabel"), GStore.Text(r, "CExternalRef"))
      Next
      Return True
    End Function

    ''' <summary>
    ''' Adds to the CardHistory table the favourite card of each pad client: B2CCustomerId, NumBadge, UpdateDate,
    ''' DeliveryDate, EndValidityDate, CauseDate, CauseListCode (reason label), ContractType (label), ContractCode, Favourite.
    ''' </summary>
    Public Function UpdateFavouriteBadgesTable(companyId As GBString, filtersFromString As Dictionary(Of String, GBString), filtersFromInfoList As Dictionary(Of String, GBString),
                                               filtersFromTimePeriod As Dictionary(Of String, GBTimePeriod), sortOrders As Dictionary(Of String, ESortDirection),
                                               parentFamily As GCodeAndCompany, milesAccountLimitation As Boolean, table As DataTable) As Boolean
      Dim sql As String = "SELECT b.*, " &
        "COALESCE((SELECT i.Label FROM InfoListItem i JOIN ClientConfig g ON g.CompanyCode=b.CompanyCode " &
        "WHERE i.CompanyCode=g.ILCause_CompanyCode AND i.ListCode=g.InfoListCause AND i.Code=b.Cause_ListCode), '') AS CauseLabel, " &
        "COALESCE((SELECT m.Label FROM ManagementModel m WHERE m.CompanyCode=b.CompanyCode AND m.CardType=b.CardType AND m.Code=b.ContractCode), " &
        "(SELECT t.Label FROM CardSystemCardType t WHERE t.CompanyCode=b.CompanyCode AND t.CardSystemCode=b.CardSystemCode AND t.CardType=b.CardType), '') AS ContractLabel " &
        "FROM BadgeHisto b WHERE b.CompanyCode=@p0 AND b.Client_Code=@p1 AND b.Favourite<>0 ORDER BY b.CreationDate, b.NumBadge"
      For Each client As DataRow In PadRows(companyId, filtersFromString, filtersFromInfoList, filtersFromTimePeriod, sortOrders, parentFamily, milesAccountLimitation)
        For Each r As DataRow In GStore.Query(sql, GStore.Text(client, "CompanyCode"), GStore.Text(client, "Code")).Rows
          Dim badge As New GBadgeHisto
          GRecord.Load(badge, r)
          table.Rows.Add(ClientId(client), badge.NumBadge.Value, badge.CreationDate.DateTimeFormatString(),
                         If(badge.DeliveryDate.DateIsNull(), String.Empty, badge.DeliveryDate.DateFormatString()),
                         If(badge.EndValidityDate.DateIsNull(), String.Empty, badge.EndValidityDate.DateFormatString()),
                         If(badge.CauseDate.DateIsNull(), String.Empty, badge.CauseDate.DateTimeFormatString()),
                         GStore.Text(r, "CauseLabel"), GStore.Text(r, "ContractLabel"), badge.ContractCode.Value, badge.Favourite.Value)
        Next
      Next
      Return True
    End Function

    ''' <summary>Adds to the GridReportFamily table the family of each pad client: CompanyId, Id (family id), Name, B2CCustomerId.</summary>
    Public Function UpdateB2CCustomerFamiliesTable(companyId As GBString, filtersFromString As Dictionary(Of String, GBString), filtersFromInfoList As Dictionary(Of String, GBString),
                                                   filtersFromTimePeriod As Dictionary(Of String, GBTimePeriod), sortOrders As Dictionary(Of String, ESortDirection),
                                                   parentFamily As GCodeAndCompany, table As DataTable) As Boolean
      For Each client As DataRow In PadRows(companyId, filtersFromString, filtersFromInfoList, filtersFromTimePeriod, sortOrders, parentFamily, False)
        Dim family As New GFamily
        If FindFamilyFromClient(New GBString(GStore.Text(client, "CompanyCode")), New GBString(GStore.Text(client, "Code")), family) Then
          table.Rows.Add(family.CompanyCode.Value, GGBasic.FormatId(family.CompanyCode, family.Code), family.Label.Value, ClientId(client))
        End If
      Next
      Return True
    End Function

    ''' <summary>The pad page (from 0, PadPageSize rows a page) holding the client objectId under these filters and order; -1 when absent.</summary>
    Public Function GetClientsPadPage(companyCode As GBString, filtersFromString As Dictionary(Of String, GBString), filtersFromInfoList As Dictionary(Of String, GBString),
                                      filtersFromTimePeriod As Dictionary(Of String, GBTimePeriod), sortOrders As Dictionary(Of String, ESortDirection),
                                      parentFamily As GCodeAndCompany, milesAccountLimitation As Boolean, objectId As String) As Integer
      Dim rows As List(Of DataRow) = PadRows(companyCode, filtersFromString, filtersFromInfoList, filtersFromTimePeriod, sortOrders, parentFamily, milesAccountLimitation)
      Dim index As Integer = rows.FindIndex(Function(r) ClientId(r) = objectId)
      If index < 0 Then
        GGBasic.SetError("Client " & objectId & " is not in the pad.")
        Return -1
      End If
      Return index \ PadPageSize
    End Function

    ''' <summary>Pad columns: name and caption. Filter and sort keys are these names.</summary>
    Private Shared ReadOnly PadColumns()() As String = {
      New String() {"Id", "Id"}, New String() {"Code", "Code"}, New String() {"Name", "Name"}, New String() {"SurName", "First name"},
      New String() {"BirthDate", "Birth date"}, New String() {"PostCode", "Post code"}, New String() {"Town", "Town"},
      New String() {"CountryLabel", "Country"}, New String() {"ClientTypeLabel", "Client type"},
      New String() {"ContractCustomerLabel", "Contract customer"}, New String() {"CExternalRef", "External reference"}}

    ''' <summary>The stored column an info-list filter on a pad column compares with (the item code).</summary>
    Private Shared Function CodeColumn(padColumn As String) As String
      Select Case padColumn
        Case "CountryLabel"
          Return "Country_ListCode"
        Case "ClientTypeLabel"
          Return "ClientType"
        Case "ContractCustomerLabel"
          Return "ContractCustomer_Code"
      End Select
      Return padColumn
    End Function

    ''' <summary>
    ''' The company's clients in the family (when given) or owning a miles account (when limited), kept by the filters
    ''' (text: starts with, ignoring case; info list: equal code; period: within the dates) and sorted by sortOrders,
    ''' then by name, first name and code.
    ''' </summary>
    Private Function PadRows(companyId As GBString, filtersFromString As Dictionary(Of String, GBString), filtersFromInfoList As Dictionary(Of String, GBString),
                             filtersFromTimePeriod As Dictionary(Of String, GBTimePeriod), sortOrders As Dictionary(Of String, ESortDirection),
                             parentFamily As GCodeAndCompany, milesAccountLimitation As Boolean) As List(Of DataRow)
      Dim sql As String = "SELECT c.* FROM Client c WHERE c.CompanyCode=@p0"
      Dim familyCompanyCode As String = Nothing
      Dim familyCode As String = Nothing
      If parentFamily IsNot Nothing Then
        familyCompanyCode = parentFamily.CompanyCode
        familyCode = parentFamily.Code
        sql &= " AND EXISTS (SELECT 1 FROM Member m WHERE m.CompanyCode=c.CompanyCode AND m.Client_Code=c.Code AND m.CompanyCode=@p1 AND m.Family_Code=@p2)"
      End If
      If milesAccountLimitation Then
        sql &= " AND EXISTS (SELECT 1 FROM BadgeHisto b WHERE b.CompanyCode=c.CompanyCode AND b.Client_Code=c.Code AND b.CardType=@p3 AND COALESCE(b.MilesOwner_Code, '')='')"
      End If
      Dim rows As New List(Of DataRow)
      For Each r As DataRow In GStore.Query(sql, GGBasic.GetCompanyCodeFromId(companyId.Value), familyCompanyCode, familyCode, ECardType.HighwayCardRoadToll).Rows
        rows.Add(r)
      Next
      If filtersFromString IsNot Nothing Then
        For Each f As KeyValuePair(Of String, GBString) In filtersFromString
          Dim column As String = f.Key
          Dim text As String = f.Value.Value
          rows = rows.Where(Function(r) PadText(r, column).StartsWith(text, StringComparison.OrdinalIgnoreCase)).ToList()
        Next
      End If
      If filtersFromInfoList IsNot Nothing Then
        For Each f As KeyValuePair(Of String, GBString) In filtersFromInfoList
          Dim column As String = CodeColumn(f.Key)
          Dim code As String = f.Value.Value
          rows = rows.Where(Function(r) GStore.Text(r, column) = code).ToList()
        Next
      End If
      If filtersFromTimePeriod IsNot Nothing Then
        For Each f As KeyValuePair(Of String, GBTimePeriod) In filtersFromTimePeriod
          Dim column As String = f.Key
          Dim period As GBTimePeriod = f.Value
          rows = rows.Where(Function(r) InPeriod(GStore.DateOf(r, column), period)).ToList()
        Next
      End If
      Dim keys As New List(Of KeyValuePair(Of String, ESortDirection))
      If sortOrders IsNot Nothing Then
        keys.AddRange(sortOrders)
      End If
      rows.Sort(Function(a, b)
                  For Each k As KeyValuePair(Of String, ESortDirection) In keys
                    Dim c As Integer = ComparePad(a, b, k.Key)
                    If c <> 0 Then
                      Return If(k.Value = ESortDirection.Descending, -c, c)
                    End If
                  Next
                  For Each column As String In {"Name", "SurName", "Code"}
                    Dim c As Integer = ComparePad(a, b, column)
                    If c <> 0 Then
                      Return c
                    End If
                  Next
                  Return 0
                End Function)
      Return rows
    End Function

    Private Shared Function PadText(r As DataRow, column As String) As String
      If column = "Id" Then
        Return ClientId(r)
      End If
      Return If(r.Table.Columns.Contains(column), GStore.Text(r, column), String.Empty)
    End Function

    Private Shared Function ComparePad(a As DataRow, b As DataRow, column As String) As Integer
      If column = "BirthDate" Then
        Return Date.Compare(GStore.DateOf(a, column), GStore.DateOf(b, column))
      End If
      Return String.Compare(PadText(a, column), PadText(b, column), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function InPeriod(d As Date, period As GBTimePeriod) As Boolean
      If period Is Nothing Then
        Return True
      End If
      If period.StartDate IsNot Nothing AndAlso Not period.StartDate.DateIsNull() AndAlso d < period.StartDate.Value.Date Then
        Return False
      End If
      If period.EndDate IsNot Nothing AndAlso Not period.EndDate.DateIsNull() AndAlso d >= period.EndDate.Value.Date.AddDays(1) Then
        Return False
      End If
      Return True
    End Function

    Private Shared Function ClientId(r As DataRow) As String
      Return GGBasic.FormatId(New GBString(GStore.Text(r, "CompanyCode")), New GBString(GStore.Text(r, "Code")))
    End Function

#End Region

    Private Shared Function RowAt(table As DataTable, index As Integer) As DataRow
      If table Is Nothing OrElse index >= table.Rows.Count Then
        Return Nothing
      End If
      Return table.Rows(index)
    End Function

    ''' <summary>Loads the row into the object passed in; False (with the error set) when there is no row.</summary>
    Private Shared Function Fill(target As Object, r As DataRow, what As String) As Boolean
      If r Is Nothing Then
        Return NotFound(what)
      End If
      GRecord.Load(target, r)
      Return True
    End Function
  End Class

  Public Class GGCGlobal
    Public ReadOnly Property GGC As New GGGCLient
  End Class

End Namespace
