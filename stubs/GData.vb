' Replacement for the vendor's GData platform library: company, cashiers, cash desks, currencies, info lists,
' contract customers, price groups, tickets and print supports, read from the SQLite store (GBasic.GStore).
Imports GBasic

Namespace GData

  Namespace GDeclaration
    ''' <summary>Card types; the names are id parts and the numbers are the CardType column.</summary>
    Public Enum ECardType
      None = 0
      HighwayCardRoadToll = 1
      Token = 2
    End Enum

    ''' <summary>System info lists (column InfoList.SystemType).</summary>
    Public Enum EInfoListType
      ClientType = 1
    End Enum
  End Namespace

  Public Enum EBadge
    Undefined = 0
  End Enum

  Public Class GGData
    Public Function Init() As Boolean
      Try
        Return GStore.Open()
      Catch ex As Exception
        GGBasic.SetError("The data store cannot be opened.", ex.Message)
        Return False
      End Try
    End Function

    ''' <summary>The workstation's company (CompanyCode line of G7.ini).</summary>
    Public ReadOnly Property CompanyCode As GBString
      Get
        Return New GBString(GGBasic.Setting("CompanyCode"))
      End Get
    End Property

    ''' <summary>Checks the cashier's password and fills cashier (created when Nothing).</summary>
    Public Function Connect(companyCode As GBString, userCode As GBString, password As GBString, flag As Boolean,
                            ByRef cashier As GCashier, cashDesk As GCashDesk) As Boolean
      Dim r As DataRow = GStore.Row("SELECT * FROM Cashier WHERE CompanyCode=@p0 AND Code=@p1", companyCode, userCode)
      If r Is Nothing Then
        GGBasic.SetError("Unknown cashier.", GGBasic.FormatId(companyCode, userCode))
        Return False
      End If
      If GStore.Text(r, "Password") <> If(password Is Nothing, String.Empty, password.Value) Then
        GGBasic.SetError("Wrong password.", GGBasic.FormatId(companyCode, userCode))
        Return False
      End If
      If cashier Is Nothing Then
        cashier = New GCashier()
      End If
      cashier.Load(r)
      Return True
    End Function

    Public Function FindCashDeskWithLockKey(companyCode As GBString, lockKey As GBString, cashDesk As GCashDesk) As Boolean
      Dim r As DataRow = GStore.Row("SELECT * FROM CashDesk WHERE CompanyCode=@p0 AND LockKey=@p1", companyCode, lockKey)
      If r Is Nothing Then
        GGBasic.SetError("No cash desk has this lock key.", lockKey.Value)
        Return False
      End If
      cashDesk.Load(r)
      Return True
    End Function

    Public ReadOnly Property GDConfig As GDataConfig
      Get
        Dim config As New GDataConfig()
        Dim r As DataRow = GStore.Row("SELECT EndDate FROM DataConfig")
        If r IsNot Nothing Then
          config.EndDate.Value = GStore.DateOf(r, "EndDate")
        End If
        Return config
      End Get
    End Property

    ''' <summary>The workstation company's main currency.</summary>
    Public ReadOnly Property MainCurrency As GCurrency
      Get
        Dim r As DataRow = GStore.Row("SELECT * FROM Currency WHERE CompanyCode=@p0 AND IsMain=1", CompanyCode)
        If r Is Nothing Then
          GGBasic.SetError("The company has no main currency.", CompanyCode.Value)
          Return Nothing
        End If
        Return New GCurrency(r)
      End Get
    End Property

    ''' <summary>The info list that stands for a system list; empty codes when there is none.</summary>
    Public Function GetSystemInfoList(t As GDeclaration.EInfoListType) As GInfoList
      Dim list As New GInfoList()
      Dim r As DataRow = GStore.Row("SELECT * FROM InfoList WHERE CompanyCode=@p0 AND SystemType=@p1", CompanyCode, t)
      If r Is Nothing Then
        GGBasic.SetError("No info list is set for " & t.ToString() & ".")
      Else
        list.CompanyCode = GStore.Text(r, "CompanyCode")
        list.Code = GStore.Text(r, "Code")
        list.Label = GStore.Text(r, "Label")
      End If
      Return list
    End Function

    Public Function FindInfoListItem(listCompanyCode As GBString, listCode As GBString, itemCode As GBString, item As GInfoListItem) As Boolean
      Dim r As DataRow = GStore.Row("SELECT * FROM InfoListItem WHERE CompanyCode=@p0 AND ListCode=@p1 AND Code=@p2", listCompanyCode, listCode, itemCode)
      If r Is Nothing Then
        GGBasic.SetError("Info list item not found.", listCompanyCode.Value & "|" & listCode.Value & "|" & itemCode.Value)
        Return False
      End If
      item.Load(r)
      Return True
    End Function

    ''' <summary>Adds every item of the list, in code order.</summary>
    Public Function FindInfoListItems(listCompanyCode As GBString, listCode As GBString, items As List(Of GInfoListItem)) As Boolean
      If GStore.Row("SELECT Code FROM InfoList WHERE CompanyCode=@p0 AND Code=@p1", listCompanyCode, listCode) Is Nothing Then
        GGBasic.SetError("Info list not found.", GGBasic.FormatId(listCompanyCode, listCode))
        Return False
      End If
      For Each r As DataRow In GStore.Query("SELECT * FROM InfoListItem WHERE CompanyCode=@p0 AND ListCode=@p1 ORDER BY Code", listCompanyCode, listCode).Rows
        Dim item As New GInfoListItem()
        item.Load(r)
        items.Add(item)
      Next
      Return True
    End Function

    Public Function GetLabel(item As GInfoListItem) As String
      Return item.Label.Value
    End Function

    Public Function GetLabel(customer As GContractCustomer) As String
      Return customer.Label.Value
    End Function

    Public Function GetLabel(currency As GCurrency) As String
      Return currency.Label.Value
    End Function

    ''' <summary>The label of the ticket for that usage.</summary>
    Public Function GetLabel(ticket As GTicket, usage As Integer) As String
      Dim label As Object = GStore.Scalar("SELECT Label FROM Ticket WHERE CompanyCode=@p0 AND Code=@p1 AND Usage=@p2", ticket.CompanyCode, ticket.Code, usage)
      Return If(label Is Nothing OrElse label Is DBNull.Value, ticket.Label.Value, label.ToString())
    End Function

    Public Function FindTicketWithoutKey(companyCode As GBString, code As GBString, usage As Integer, ticket As GTicket) As Boolean
      Dim r As DataRow = GStore.Row("SELECT * FROM Ticket WHERE CompanyCode=@p0 AND Code=@p1 AND Usage=@p2", companyCode, code, usage)
      If r Is Nothing Then
        GGBasic.SetError("Ticket not found.", GGBasic.FormatId(companyCode, code) & " " & usage)
        Return False
      End If
      ticket.Load(r)
      Return True
    End Function

    ''' <summary>Adds every contract customer of the company, in code order.</summary>
    Public Function FindAllContractCustomer(companyCode As GBString, list As List(Of GContractCustomer)) As Boolean
      For Each r As DataRow In GStore.Query("SELECT * FROM ContractCustomer WHERE CompanyCode=@p0 ORDER BY Code", companyCode).Rows
        list.Add(New GContractCustomer(r))
      Next
      Return True
    End Function
  End Class

  Public Class GDGlobal
    Public ReadOnly Property GD As New GGData()
  End Class

  Public Class GDataConfig
    Public Property EndDate As New GBDate()
  End Class

  Public Class GInfoList
    Public Property CompanyCode As String = String.Empty
    Public Property Code As String = String.Empty
    Public Property Label As String = String.Empty
  End Class

  ''' <summary>Records read by key; Nothing (and the error set) when there is none.</summary>
  Public NotInheritable Class GDataProxy
    Private Sub New()
    End Sub

    ''' <summary>The cashier of a user id (company|code).</summary>
    Public Shared Function GetCashier(userId As String) As GCashier
      Return GetCashier(GGBasic.GetCompanyCodeFromId(userId), GGBasic.GetCodeFromId(userId))
    End Function

    Public Shared Function GetCashier(companyCode As GBString, code As GBString) As GCashier
      Dim r As DataRow = GStore.Row("SELECT * FROM Cashier WHERE CompanyCode=@p0 AND Code=@p1", companyCode, code)
      If r Is Nothing Then
        GGBasic.SetError("Unknown cashier.", GGBasic.FormatId(companyCode, code))
        Return Nothing
      End If
      Dim cashier As New GCashier()
      cashier.Load(r)
      Return cashier
    End Function

    ''' <summary>The company of an id or code (a company's id is its bare code).</summary>
    Public Shared Function GetCompany(idOrCode As String) As GCompany
      Dim code As GBString = GGBasic.GetCompanyCodeFromId(idOrCode)
      Dim r As DataRow = GStore.Row("SELECT * FROM Company WHERE Code=@p0", code)
      If r Is Nothing Then
        GGBasic.SetError("Unknown company.", code.Value)
        Return Nothing
      End If
      Return New GCompany(r)
    End Function

    Public Shared Function GetContractCustomer(companyCode As GBString, code As GBString) As GContractCustomer
      Dim r As DataRow = GStore.Row("SELECT * FROM ContractCustomer WHERE CompanyCode=@p0 AND Code=@p1", companyCode, code)
      If r Is Nothing Then
        GGBasic.SetError("Unknown contract customer.", GGBasic.FormatId(companyCode, code))
        Return Nothing
      End If
      Return New GContractCustomer(r)
    End Function

    ''' <summary>The currency of an id (company|code).</summary>
    Public Shared Function GetCurrency(currencyId As String) As GCurrency
      Dim r As DataRow = GStore.Row("SELECT * FROM Currency WHERE CompanyCode=@p0 AND Code=@p1",
                                    GGBasic.GetCompanyCodeFromId(currencyId), GGBasic.GetCodeFromId(currencyId))
      If r Is Nothing Then
        GGBasic.SetError("Unknown currency.", currencyId)
        Return Nothing
      End If
      Return New GCurrency(r)
    End Function

    Public Shared Function GetPriceGroup(companyCode As GBString, code As GBString) As GPriceGroup
      Dim r As DataRow = GStore.Row("SELECT * FROM PriceGroup WHERE CompanyCode=@p0 AND Code=@p1", companyCode, code)
      If r Is Nothing Then
        GGBasic.SetError("Unknown price group.", GGBasic.FormatId(companyCode, code))
        Return Nothing
      End If
      Return New GPriceGroup(r)
    End Function
  End Class

  Public Class GCompany
    Public Property Code As New GBString()
    Public Property Name As New GBString()
    Public Property Logo As Byte()

    Friend Sub New(r As DataRow)
      Code.Value = GStore.Text(r, "Code")
      Name.Value = GStore.Text(r, "Name")
      Logo = If(r.IsNull("Logo"), Nothing, CType(r("Logo"), Byte()))
    End Sub

    ''' <summary>True when the company has the option (table CompanyOption).</summary>
    Public Function Allow([option] As String) As Boolean
      If GStore.Row("SELECT OptionCode FROM CompanyOption WHERE CompanyCode=@p0 AND OptionCode=@p1", Code, [option]) Is Nothing Then
        GGBasic.SetError("The company does not have the option " & [option] & ".", Code.Value)
        Return False
      End If
      Return True
    End Function
  End Class

  Public Class GCashier
    Public Property CompanyCode As New GBString()
    Public Property Code As New GBString()
    Public Property Name As New GBString()

    Friend Sub Load(r As DataRow)
      GRecord.Load(Me, r)
    End Sub

    ''' <summary>True when the cashier has the right (table CashierRight).</summary>
    Public Function Allow(right As String) As Boolean
      If GStore.Row("SELECT RightCode FROM CashierRight WHERE CompanyCode=@p0 AND CashierCode=@p1 AND RightCode=@p2", CompanyCode, Code, right) Is Nothing Then
        GGBasic.SetError("The cashier does not have the right " & right & ".", GGBasic.FormatId(CompanyCode, Code))
        Return False
      End If
      Return True
    End Function
  End Class

  Public Class GCashDesk
    Public Property CompanyCode As New GBString()
    Public Property Code As New GBInteger()
    Public Property Label As New GBString()
    ''' <summary>The desk may manage orders.</summary>
    Public Property Order As New GBBoolean()

    Friend Sub Load(r As DataRow)
      CompanyCode.Value = GStore.Text(r, "CompanyCode")
      Code.Value = CInt(r("Code"))
      Label.Value = GStore.Text(r, "Label")
      Order.Value = GStore.Flag(r, "AllowOrder")
    End Sub
  End Class

  Public Class GCurrency
    Public Property CompanyCode As New GBString()
    Public Property Code As New GBString()
    Public Property Label As New GBString()
    ''' <summary>The number format, e.g. #,##0.00.</summary>
    Public Property CFormat As New GBString()
    Public Property CodeAlpha As New GBString()
    Public Property WithBlank As New GBBoolean()
    Public Property SymbolFirst As New GBBoolean()

    Friend Sub New(r As DataRow)
      GRecord.Load(Me, r)
    End Sub

    ''' <summary>The amount in CFormat (invariant culture) with CodeAlpha before or after it, spaced when WithBlank.</summary>
    Public Function FormatCurr(amount As Double) As String
      Dim number As String = amount.ToString(CFormat.Value, Globalization.CultureInfo.InvariantCulture)
      Dim blank As String = If(WithBlank.Value, " ", String.Empty)
      Return If(SymbolFirst.Value, CodeAlpha.Value & blank & number, number & blank & CodeAlpha.Value)
    End Function

    ''' <summary>Converts through the stored rate (or its inverse); False when the pair has none.</summary>
    Public Function Convert(amount As Double, target As GCurrency, ByRef result As Double) As Boolean
      If CompanyCode.Value = target.CompanyCode.Value AndAlso Code.Value = target.Code.Value Then
        result = amount
        Return True
      End If
      Dim rate As Object = GStore.Scalar("SELECT Rate FROM CurrencyRate WHERE CompanyCode=@p0 AND FromCode=@p1 AND ToCode=@p2", CompanyCode, Code, target.Code)
      If rate IsNot Nothing AndAlso rate IsNot DBNull.Value Then
        result = amount * CDbl(rate)
        Return True
      End If
      rate = GStore.Scalar("SELECT Rate FROM CurrencyRate WHERE CompanyCode=@p0 AND FromCode=@p1 AND ToCode=@p2", CompanyCode, target.Code, Code)
      If rate IsNot Nothing AndAlso rate IsNot DBNull.Value Then
        result = amount / CDbl(rate)
        Return True
      End If
      GGBasic.SetError("No exchange rate from " & Code.Value & " to " & target.Code.Value & ".", CompanyCode.Value)
      Return False
    End Function
  End Class

  Public Class GInfoListItem
    Public Property CompanyCode As New GBString()
    Public Property ListCode As New GBString()
    Public Property Code As New GBString()
    Public Property Label As New GBString()

    Friend Sub Load(r As DataRow)
      GRecord.Load(Me, r)
    End Sub
  End Class

  Public Class GContractCustomer
    Public Property CompanyCode As New GBString()
    Public Property Code As New GBString()
    Public Property Label As New GBString()

    Friend Sub New(r As DataRow)
      GRecord.Load(Me, r)
    End Sub
  End Class

  Public Class GPriceGroup
    Public Property CompanyCode As New GBString()
    Public Property Code As New GBString()
    Public Property Label As New GBString()

    Friend Sub New(r As DataRow)
      GRecord.Load(Me, r)
    End Sub
  End Class

  Public Class GTicket
    Public Property CompanyCode As New GBString()
    Public Property Code As New GBString()
    Public Property Label As New GBString()

    Friend Sub Load(r As DataRow)
      GRecord.Load(Me, r)
    End Sub
  End Class

  ''' <summary>A print medium (table PrintSupport).</summary>
  Public Class GPrintSupport
    Public Property CompanyCode As New GBString()
    Public Property Code As New GBString()
    Public Property Label As New GBString()
    ''' <summary>A GDevice.GDeclaration.EPaperSource value.</summary>
    Public Property PrinterSource As New GBInteger()

    Private Sub New(r As DataRow)
      GRecord.Load(Me, r)
    End Sub

    ''' <summary>The valid support of that company, code and type, or Nothing.</summary>
    Public Shared Function FindValidPrintSupport(companyCode As String, viewSupportCode As String, t As GDevice.GDeclaration.SupportTypeEnum) As GPrintSupport
      Dim r As DataRow = GStore.Row("SELECT * FROM PrintSupport WHERE CompanyCode=@p0 AND Code=@p1 AND SupportType=@p2 AND Valid=1", companyCode, viewSupportCode, t)
      If r Is Nothing Then
        GGBasic.SetError("No valid print support.", companyCode & "|" & viewSupportCode)
        Return Nothing
      End If
      Return New GPrintSupport(r)
    End Function

    ''' <summary>Every valid support of that type, in code order.</summary>
    Public Shared Function GetSupports(t As GDevice.GDeclaration.SupportTypeEnum) As GPrintSupport()
      Return GStore.Query("SELECT * FROM PrintSupport WHERE SupportType=@p0 AND Valid=1 ORDER BY CompanyCode, Code", t).Rows.
        Cast(Of DataRow)().Select(Function(r) New GPrintSupport(r)).ToArray()
    End Function
  End Class

End Namespace
