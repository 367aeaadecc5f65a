' Holds the report-data part of a B2C customer service and the Crystal Reports classes for miles
' and order history. Every piece of per-grid state lives in a dictionary keyed by GridTypeEnum.
' InitializeInternalValues resets one grid's entries. InitializeB2CCustomersGridDataSet reads only
' the entries for _actualGridType, fills a B2CCustomerDataSet through GGlobal.MyGClient and
' appends one readable row per active filter. Each report class returns fixed resource names and
' exposes report sections and parameters by position, and each cached class builds a new instance
' of its report on request.
Imports System.ComponentModel
Imports Skidata.CRMServices
Imports Skidata.Services

Imports GBasic.GGBasic
Imports SkiData.Resources

Imports System.Data.SqlClient
Imports Skidata.CRMServices.CardSerialService
Imports Skidata.CRMServices.B2CCustomerTypes
Imports GBasic
Imports GBasic.GDeclaration
Imports Skidata.Services.GMessageTypes
Imports Skidata.Services.Instance
Imports GData
Imports GBasic.GBBasicTypes.GError
Imports SkiData.Resources.CashDeskServices
Imports Skidata.CRMServices.FamilyMemberTypes
Imports GBasic.GGBasicTypes.Constants
Imports SkiData.Resources.ReportUtilities
Imports Skidata.CRMServices.FamilyTypes
Imports Skidata.Services.Instance.Managers
Imports CrystalDecisions.CrystalReports.Engine
Imports GSDControl
Imports System.Drawing.Printing
Imports GDevice
Imports GBasic.GBBasicTypes.Specific

Partial Public Class GB2CCustomerService
    Inherits Skidata.CRMServices.B2CCustomerService

#Region "Declarations"

    ''' <summary>
    ''' Column names in the order sorting is applied for each grid.
    ''' InitializeB2CCustomersGridDataSet looks up every name here in _sortDirections, so a name
    ''' with no direction entry makes the dictionary indexer throw.
    ''' </summary>
    Private ReadOnly _sortOrders As Dictionary(Of GridTypeEnum, List(Of String))

    ''' <summary>
    ''' Sort direction per column name, per grid. Only names also listed in _sortOrders are passed
    ''' on when the dataset is built.
    ''' </summary>
    Private ReadOnly _sortDirections As Dictionary(Of GridTypeEnum, Dictionary(Of String, ESortDirection))

    ''' <summary>
    ''' Filters per grid, keyed by column name. When filter rows are written, a column is checked
    ''' first in the info-list map, then the time-period map, then this string map, so a column
    ''' present in several maps is described only once, by the first match.
    ''' </summary>
    Private ReadOnly _filtersFromString As Dictionary(Of GridTypeEnum, Dictionary(Of String, GBString))
    ''' <summary>
    ''' Values here are compared against the code part of each filter item's Id to find a display
    ''' text. An empty value is shown as the localized "none" message.
    ''' </summary>
    Private ReadOnly _filtersFromInfoList As Dictionary(Of GridTypeEnum, Dictionary(Of String, GBString))
    ''' <summary>
    ''' Each period is rendered as its formatted start date, a hyphen and its formatted end date.
    ''' </summary>
    Private ReadOnly _filtersFromTimePeriod As Dictionary(Of GridTypeEnum, Dictionary(Of String, GBTimePeriod))

    ''' <summary>
    ''' Set to True by InitializeInternalValues for a freshly reset grid.
    ''' </summary>
    Private _dataTableUpdateIsNeeded As Dictionary(Of GridTypeEnum, Boolean)

    ''' <summary>
    ''' Reset to a new empty DataTable whenever the grid's state is initialized.
    ''' </summary>
    Private _dataTable As Dictionary(Of GridTypeEnum, DataTable)
    ''' <summary>
    ''' Starts at 0 and is paired with _totalObjectsNumberUpdateIsNeeded, which starts at True.
    ''' </summary>
    Private _totalObjectsNumber As Dictionary(Of GridTypeEnum, Integer)
    Private _totalObjectsNumberUpdateIsNeeded As Dictionary(Of GridTypeEnum, Boolean)
    ''' <summary>
    ''' Starts at 0 on reset, as does _currentPageNumber.
    ''' </summary>
    Private _filteredObjectsNumber As Dictionary(Of GridTypeEnum, Integer)
    Private _currentPageNumber As Dictionary(Of GridTypeEnum, Integer)
    ''' <summary>
    ''' Filter item arrays per grid, keyed by column name. Reset to an empty map for the grid.
    ''' </summary>
    Private _filterItems As Dictionary(Of GridTypeEnum, Dictionary(Of String, ShortView()))

    ''' <summary>
    ''' Keyed by customer Id. A key here makes GetStringRepresentation return the localized
    ''' new-customer text instead of the name.
    ''' </summary>
    Private _addNewB2CCustomer As Dictionary(Of String, B2CCustomerView)

    ''' <summary>
    ''' Selects which entry of every per-grid dictionary InitializeB2CCustomersGridDataSet reads.
    ''' Each of those dictionaries must already hold this key, for example through
    ''' InitializeInternalValues.
    ''' </summary>
    Private _actualGridType As GridTypeEnum

    ''' <summary>
    ''' When set, its Id is split into code and company code and passed to the table queries. When
    ''' Nothing, Nothing is passed instead.
    ''' </summary>
    Private _selectedB2CCustomerFamily As FamilyView

    ' the flag that defines if limitation of maximum one miles card for miles account was already considered.
    Private _isMilesAccountLimitation As Boolean

#End Region

#Region "Private methods"

    ''' <summary>
    ''' Fills dataSet for the active grid type. GridReport gets the main table, and one extra table
    ''' is filled when type asks for it. The Filters table then gets a caption and value row for
    ''' each returned column that has a filter. The login supplies the company id and is passed on
    ''' when filter items are fetched.
    ''' </summary>
    Private Sub InitializeB2CCustomersGridDataSet(ByVal login As LoginView, ByVal type As ReportGridTypeEnum, ByRef dataSet As B2CCustomerDataSet)
        ' Builds the sort map from the ordered name list, pairing each name with its stored
        ' direction. The same map is reused for every query below.
        Dim b2CsSortOrders As Dictionary(Of String, ESortDirection) = New Dictionary(Of String, ESortDirection)()

        For Each sortOrder As String In _sortOrders(_actualGridType)
            b2CsSortOrders(sortOrder) = _sortDirections(_actualGridType)(sortOrder)
        Next

        ' The company id stays a new GBString with its Value untouched when the login carries no
        ' company id.
        Dim b2CCompanyId As New GBString
        If login.CompanyId IsNot Nothing Then
            b2CCompanyId.Value = login.CompanyId
        End If

        Dim b2CFamilyCodeAndCompany As GCodeAndCompany
        If _selectedB2CCustomerFamily IsNot Nothing Then
            ' The family Id is decomposed twice, once for the code and once for the company code,
            ' and the two are combined into one GCodeAndCompany.
            b2CFamilyCodeAndCompany = New GCodeAndCompany(GBasic.GGBasic.GetCodeFromId(_selectedB2CCustomerFamily.Id).Value, GBasic.GGBasic.GetCompanyCodeFromId(_selectedB2CCustomerFamily.Id).Value)
        Else
            b2CFamilyCodeAndCompany = Nothing
        End If

        ' A new table is filled by the client call and only then merged. GridReport is therefore
        ' never handed directly to the client.
        Dim data As DataTable = New DataTable()
        GGlobal.MyGClient.UpdateClientsPadTable(b2CCompanyId, _filtersFromString(_actualGridType), _filtersFromInfoList(_actualGridType), _filtersFromTimePeriod(_actualGridType), b2CsSortOrders, -1, data, 0, b2CFamilyCodeAndCompany, _isMilesAccountLimitation)

        ' Merge with preserveChanges True keeps pending changes already in GridReport.
        ' MissingSchemaAction.Ignore drops any column of data that GridReport's schema does not
        ' define, rather than adding it.
        dataSet.GridReport.Merge(data, True, MissingSchemaAction.Ignore)

        ' Grid fills nothing beyond GridReport. Cards adds rows to CardHistory, and Families adds
        ' rows to GridReportFamily, using the same filters, sort map and family key.
        Select Case type
            Case ReportGridTypeEnum.Cards
                GGlobal.MyGClient.UpdateFavouriteBadgesTable(b2CCompanyId, _filtersFromString(_actualGridType), _filtersFromInfoList(_actualGridType), _filtersFromTimePeriod(_actualGridType), b2CsSortOrders, b2CFamilyCodeAndCompany, _isMilesAccountLimitation, dataSet.CardHistory)
            Case ReportGridTypeEnum.Families
                GGlobal.MyGClient.UpdateB2CCustomerFamiliesTable(b2CCompanyId, _filtersFromString(_actualGridType), _filtersFromInfoList(_actualGridType), _filtersFromTimePeriod(_actualGridType), b2CsSortOrders, b2CFamilyCodeAndCompany, dataSet.GridReportFamily)
        End Select

        ' The columns of the returned table decide which filters appear. A filter whose key
        ' matches no returned column name is not listed.
        For Each dataColumn As DataColumn In data.Columns
            If _filtersFromInfoList(_actualGridType).ContainsKey(dataColumn.ColumnName) Then
                Dim stringRepresentation As String = Nothing

                ' Filter items are fetched through the manager singleton cast to
                ' ObjectPadServiceManager. An item matches when the code part of its Id equals the
                ' stored filter value, and the first match supplies the text.
                Dim filterItems As ShortView() = DirectCast(B2CCustomerServiceManager.MyInstance, ObjectPadServiceManager).GetFilterItems(login, dataColumn.ColumnName)
                If filterItems IsNot Nothing Then
                    For Each selectedFilterItem As ShortView In filterItems
                        ' Nothing entries in the array are skipped. Exit For stops at the first
                        ' match, so later items with the same code are ignored.
                        If selectedFilterItem IsNot Nothing AndAlso GBasic.GGBasic.GetCodeFromId(selectedFilterItem.Id).Value = _filtersFromInfoList(_actualGridType)(dataColumn.ColumnName).Value Then

                            stringRepresentation = selectedFilterItem.StringRepresentation
                            Exit For
                        End If
                    Next
                End If

                ' Fallback order: if no item matched or its text was empty, the raw filter value
                ' is shown. If that is empty too, the localized "none" message is shown. For
                ' example, a value "A7" with no matching item yields the row (caption, "A7").
                If String.IsNullOrEmpty(stringRepresentation) Then
                    stringRepresentation = _filtersFromInfoList(_actualGridType)(dataColumn.ColumnName).Value
                    If String.IsNullOrEmpty(_filtersFromInfoList(_actualGridType)(dataColumn.ColumnName).Value) Then
                        stringRepresentation = FindMessage(LocalizationEnum.NoneMessageInFilterItem)
                    End If
                End If

                dataSet.Filters.Rows.Add(dataColumn.Caption, stringRepresentation)

            ElseIf _filtersFromTimePeriod(_actualGridType).ContainsKey(dataColumn.ColumnName) Then
                ' Both dates are formatted with DateFormatString and joined by a hyphen into one
                ' cell.
                dataSet.Filters.Rows.Add(dataColumn.Caption, _filtersFromTimePeriod(_actualGridType)(dataColumn.ColumnName).StartDate.DateFormatString() + "-" + _filtersFromTimePeriod(_actualGridType)(dataColumn.ColumnName).EndDate.DateFormatString())
            ElseIf _filtersFromString(_actualGridType).ContainsKey(dataColumn.ColumnName) Then
                ' String filters are shown exactly as stored.
                dataSet.Filters.Rows.Add(dataColumn.Caption, _filtersFromString(_actualGridType)(dataColumn.ColumnName).Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts fresh state for one grid type into every per-grid dictionary. The indexer adds the key
    ''' or overwrites it, so calling this again for a grid discards its filters, sort settings and
    ''' cached table.
    ''' </summary>
    Private Sub InitializeInternalValues(ByVal gridType As GridTypeEnum)
        _sortOrders(gridType) = New List(Of String)()
        _sortDirections(gridType) = New Dictionary(Of String, ESortDirection)()
        _filtersFromString(gridType) = New Dictionary(Of String, GBString)()
        _filtersFromInfoList(gridType) = New Dictionary(Of String, GBString)
        _filtersFromTimePeriod(gridType) = New Dictionary(Of String, GBTimePeriod)()
        _dataTableUpdateIsNeeded(gridType) = True
        _dataTable(gridType) = New DataTable()
        _totalObjectsNumber(gridType) = 0
        _totalObjectsNumberUpdateIsNeeded(gridType) = True
        _filteredObjectsNumber(gridType) = 0
        _currentPageNumber(gridType) = 0
        _filterItems(gridType) = New Dictionary(Of String, ShortView())()
    End Sub

    ''' <summary>
    ''' Builds the display text for a customer in the form last name, first name, then the internal
    ''' reference in parentheses. A separating space is added only when text already exists and the
    ''' next part is non-empty. For example, LastName "Lee", FirstName "Ann" and reference "42" give
    ''' "Lee Ann (42)". An empty FirstName gives "Lee (42)", and only a reference gives "(42)".
    ''' </summary>
    Private Function GetStringRepresentation(ByVal b2c As B2CCustomerView) As String
        Dim b2CStringRepresentation As String
        ' A Nothing customer yields String.Empty rather than an exception.
        If b2c Is Nothing Then
            b2CStringRepresentation = String.Empty
        ElseIf _addNewB2CCustomer.ContainsKey(b2c.Id) Then
            b2CStringRepresentation = FindMessage(LocalizationEnum.NewB2CCustomerStringRepresentation)
        Else
            ' & treats a Nothing LastName as an empty string, so the concatenations below still
            ' work when names are missing.
            b2CStringRepresentation = b2c.LastName
            If Not String.IsNullOrEmpty(b2CStringRepresentation) AndAlso Not String.IsNullOrEmpty(b2c.FirstName) Then
                b2CStringRepresentation = b2CStringRepresentation & " "
            End If
            b2CStringRepresentation = b2CStringRepresentation & b2c.FirstName

            If Not String.IsNullOrEmpty(b2CStringRepresentation) AndAlso Not String.IsNullOrEmpty(b2c.InternalReference) Then
                b2CStringRepresentation = b2CStringRepresentation & " "
            End If
            If Not String.IsNullOrEmpty(b2c.InternalReference) Then
                b2CStringRepresentation = b2CStringRepresentation & "(" & b2c.InternalReference & ")"
            End If
        End If
        Return b2CStringRepresentation
    End Function

#End Region

#Region "Localization"

    ''' <summary>
    ''' Keys for every per-grid dictionary above. Each grid keeps its own filters, sorting and
    ''' counters.
    ''' </summary>
    Private Enum GridTypeEnum
        Normal
        Family
        Account
    End Enum

    ''' <summary>
    ''' Chooses which extra table InitializeB2CCustomersGridDataSet fills. Grid adds none.
    ''' </summary>
    Private Enum ReportGridTypeEnum
        Grid
        Cards
        Families
    End Enum

    ''' <summary>
    ''' Keys passed to FindMessage to fetch localized texts. Members without an explicit value
    ''' number on from the previous member, so their numeric values depend on their position.
    ''' </summary>
    Private Enum LocalizationEnum
        Female
        Male
        NullLoginIsNotAllowed
        NullB2CCustomerIsNotAllowed
        ReportSheetTitle
        PrivateData
        Name
        Firstname
        BirthDate
        Nationality
        Kind
        ContactData
        Phone
        MobilePhone
        Fax
        EMail
        MailingData
        Allowed
        NotAllowed
        Heading
        GeneralData
        B2BCustomer
        B2CCustomerType
        DepositData
        DocumentType
        Document
        Address
        ZipCode
        Town
        Country
        BadAddress
        InternalRef
        ExternalRef
        CardHistory
        NumBadge
        CreationDate
        DeliveryDate
        EndValidityDate
        CauseDate
        CauseListCode
        ContractType
        ReportGridTitle
        ''' <summary>
        ''' Pinned to 44 after ReportGridTitle, which counts to 41, so 42 and 43 have no member.
        ''' Members below count on from 45, and adding more than two members above this one would
        ''' give two members the value 44.
        ''' </summary>
        IdentificationB2C = 44
        Identification
        AccountingDate
        OperationDate
        PriceGroupCode
        Label
        TicketQuantity
        TicketPrice
        RateTax
        AmountCol
        AmountHT
        AmountTax
        Amount
        ReportSaleHistoryTitle
        Sales
        AccessControl
        NotUsed
        ReportRideHistoryTitle
        Badge
        SerialNumber
        PermissionNumber
        BeginDate
        EndDate
        HistorySource
        Location
        DateRide
        Operation
        DebitCredit
        Remaining
        ReportOrderHistoryTitle
        Orders
        Status
        ''' <summary>
        ''' Brackets let the keywords Date and Type be used as member names.
        ''' </summary>
        [Date]
        [Type]
        Identifier
        Debit
        Credit
        Total
        Balance
        BalancePrinted
        NullB2CCustomerNameIsNotAllowed
        DatabaseIsDisconnected
        NoneMessageInFilterItem
        Family
        FMemberStatus
        FFamilyHead
        ''' <summary>
        ''' Pinned to 91 after FFamilyHead, which counts to 89, so 90 is unused. Members below count
        ''' on from 92, and adding more than one member between FFamilyHead and this line would
        ''' duplicate 91.
        ''' </summary>
        FiliationBond = 91
        FDE_FamilyDataNotSaved
        FDE_NoHead_B2CBecomesHead
        FDE_B2CWasHead_CannotModifyFamily
        FamilyMemberManagementIsNotAllowed
        FDE_B2CWasHead_CannotDeleteB2CCustomer
        OneCardAllowed
        SeveralCardsAllowed
        CDE_OwnSeveralCards_AllowsSeveralCards
        ReportCardsGrid
        FavouriteCardNumber
        Comment
        ReportFamiliesGrid
        FamilyName
        FamilyCode
        ReportMilesHistoryTitle
        Miles
        MilesAccountOwnerManagementIsNotAllowed
        NoMilesAccount
        MilesAccount
        MilesAccountAmount
        LinkedMilesCards
        NotB2CCustomerObject
        ObjectManagementFunctionNotAllowed
        NewB2CCustomerStringRepresentation
        Cashier
        NotAllCard
        MandatoryFieldsNotFilled
        MailingName
        CommercialMailingName
        ThirdPartMailingName
    End Enum

#End Region
End Class

''' <summary>
''' Crystal Reports document for miles history. It is bound to a fixed embedded .rpt resource, and
''' its sections and parameter are reached by position.
''' </summary>
Public Class MilesHistoryReport
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Always returns the same file name. The setter discards any assigned value, so the resource
    ''' cannot be redirected through this property.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "MilesHistoryReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True, and assignments are ignored.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Resource path prefixed with GCRMService. It must match the embedded resource name of the
    ''' .rpt, or the report cannot be located.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GCRMService.MilesHistoryReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization, so the section is reached
    ''' only in code.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section properties map to ReportDefinition.Sections by fixed index 0 to 12. If
            ' sections are reordered, added or removed in the .rpt, each property returns a
            ' different section or throws.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' PageHeaderSection7 is index 7, while PageHeaderSection3 is index 3 and PageHeaderSection2 is
    ''' index 4, so the number in a name is not its position.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property

    ''' <summary>
    ''' Index 0 of the report's parameter fields. It depends on the parameter order defined in the
    ''' .rpt.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_PSuppressCompanyLogo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
End Class

''' <summary>
''' Cache-aware factory for MilesHistoryReport, used through the ICachedReport interface.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedMilesHistoryReport
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Always cacheable. The empty setter means assignments have no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False. The empty setter ignores assignments.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Returns the library's default timeout constant regardless of any assignment.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new report and copies this component's Site onto it, so the report shares
    ''' the same designer or container context.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As MilesHistoryReport = New MilesHistoryReport
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Returns Nothing, so no custom cache key is supplied for any request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class

''' <summary>
''' Crystal Reports document for order history. It has the same section layout as the miles report,
''' with five more parameters.
''' </summary>
Public Class OrderHistoryReport
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Fixed file name for the order history .rpt, and the setter ignores assignments.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "OrderHistoryReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True, and assignments are ignored.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Must match the embedded resource name of OrderHistoryReport.rpt under the GCRMService
    ''' prefix.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GCRMService.OrderHistoryReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and serialization, like the other section accessors.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are read by fixed index 0 to 12, matching the .rpt's section order.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property

    ''' <summary>
    ''' Parameters are read by index 0 to 5. Renaming is harmless, but reordering parameters in the
    ''' .rpt makes each property return a different field.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_PSuppressCompanyLogo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    ''' <summary>
    ''' Index 1, right after the logo parameter at index 0.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_PCurrencyFormat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_PCurrencyCodeAlpha() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    ''' <summary>
    ''' Index 3. The order-type and order-payment-type parameters sit side by side at 3 and 4.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_PTypeOrder() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_PTypeOrderPayment() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    ''' <summary>
    ''' Index 5, the last parameter exposed here.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_PCurrencyPlace() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property
End Class

''' <summary>
''' Cache-aware factory for OrderHistoryReport. It has the same fixed settings as the miles factory.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedOrderHistoryReport
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Always cacheable, and assignments are ignored.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False, and the empty setter ignores assignments.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Returns the library's default timeout constant.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Builds a new OrderHistoryReport on every call and passes on this component's Site.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As OrderHistoryReport = New OrderHistoryReport
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' No custom cache key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
