'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("B2CCustomerDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class B2CCustomerDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableGridReport As GridReportDataTable
    
    Private tableFilters As FiltersDataTable
    
    Private tableB2CCustomer As B2CCustomerDataTable
    
    Private tableCompany As CompanyDataTable
    
    Private tableCardHistory As CardHistoryDataTable
    
    Private tableB2CCustomerBody As B2CCustomerBodyDataTable
    
    Private tableRideHistory As RideHistoryDataTable
    
    Private tableBadge As BadgeDataTable
    
    Private tableSaleHistory As SaleHistoryDataTable
    
    Private tableOrder As OrderDataTable
    
    Private tablePermission As PermissionDataTable
    
    Private tablePictures As PicturesDataTable
    
    Private tableGridReportFamily As GridReportFamilyDataTable
    
    Private tableMilesHistory As MilesHistoryDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("GridReport")) Is Nothing) Then
                MyBase.Tables.Add(New GridReportDataTable(ds.Tables("GridReport")))
            End If
            If (Not (ds.Tables("Filters")) Is Nothing) Then
                MyBase.Tables.Add(New FiltersDataTable(ds.Tables("Filters")))
            End If
            If (Not (ds.Tables("B2CCustomer")) Is Nothing) Then
                MyBase.Tables.Add(New B2CCustomerDataTable(ds.Tables("B2CCustomer")))
            End If
            If (Not (ds.Tables("Company")) Is Nothing) Then
                MyBase.Tables.Add(New CompanyDataTable(ds.Tables("Company")))
            End If
            If (Not (ds.Tables("CardHistory")) Is Nothing) Then
                MyBase.Tables.Add(New CardHistoryDataTable(ds.Tables("CardHistory")))
            End If
            If (Not (ds.Tables("B2CCustomerBody")) Is Nothing) Then
                MyBase.Tables.Add(New B2CCustomerBodyDataTable(ds.Tables("B2CCustomerBody")))
            End If
            If (Not (ds.Tables("RideHistory")) Is Nothing) Then
                MyBase.Tables.Add(New RideHistoryDataTable(ds.Tables("RideHistory")))
            End If
            If (Not (ds.Tables("Badge")) Is Nothing) Then
                MyBase.Tables.Add(New BadgeDataTable(ds.Tables("Badge")))
            End If
            If (Not (ds.Tables("SaleHistory")) Is Nothing) Then
                MyBase.Tables.Add(New SaleHistoryDataTable(ds.Tables("SaleHistory")))
            End If
            If (Not (ds.Tables("Order")) Is Nothing) Then
                MyBase.Tables.Add(New OrderDataTable(ds.Tables("Order")))
            End If
            If (Not (ds.Tables("Permission")) Is Nothing) Then
                MyBase.Tables.Add(New PermissionDataTable(ds.Tables("Permission")))
            End If
            If (Not (ds.Tables("Pictures")) Is Nothing) Then
                MyBase.Tables.Add(New PicturesDataTable(ds.Tables("Pictures")))
            End If
            If (Not (ds.Tables("GridReportFamily")) Is Nothing) Then
                MyBase.Tables.Add(New GridReportFamilyDataTable(ds.Tables("GridReportFamily")))
            End If
            If (Not (ds.Tables("MilesHistory")) Is Nothing) Then
                MyBase.Tables.Add(New MilesHistoryDataTable(ds.Tables("MilesHistory")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GridReport() As GridReportDataTable
        Get
            Return Me.tableGridReport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Filters() As FiltersDataTable
        Get
            Return Me.tableFilters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property B2CCustomer() As B2CCustomerDataTable
        Get
            Return Me.tableB2CCustomer
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Company() As CompanyDataTable
        Get
            Return Me.tableCompany
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CardHistory() As CardHistoryDataTable
        Get
            Return Me.tableCardHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property B2CCustomerBody() As B2CCustomerBodyDataTable
        Get
            Return Me.tableB2CCustomerBody
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RideHistory() As RideHistoryDataTable
        Get
            Return Me.tableRideHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Badge() As BadgeDataTable
        Get
            Return Me.tableBadge
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SaleHistory() As SaleHistoryDataTable
        Get
            Return Me.tableSaleHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Order() As OrderDataTable
        Get
            Return Me.tableOrder
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Permission() As PermissionDataTable
        Get
            Return Me.tablePermission
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Pictures() As PicturesDataTable
        Get
            Return Me.tablePictures
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GridReportFamily() As GridReportFamilyDataTable
        Get
            Return Me.tableGridReportFamily
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MilesHistory() As MilesHistoryDataTable
        Get
            Return Me.tableMilesHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As B2CCustomerDataSet = CType(MyBase.Clone,B2CCustomerDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("GridReport")) Is Nothing) Then
                MyBase.Tables.Add(New GridReportDataTable(ds.Tables("GridReport")))
            End If
            If (Not (ds.Tables("Filters")) Is Nothing) Then
                MyBase.Tables.Add(New FiltersDataTable(ds.Tables("Filters")))
            End If
            If (Not (ds.Tables("B2CCustomer")) Is Nothing) Then
                MyBase.Tables.Add(New B2CCustomerDataTable(ds.Tables("B2CCustomer")))
            End If
            If (Not (ds.Tables("Company")) Is Nothing) Then
                MyBase.Tables.Add(New CompanyDataTable(ds.Tables("Company")))
            End If
            If (Not (ds.Tables("CardHistory")) Is Nothing) Then
                MyBase.Tables.Add(New CardHistoryDataTable(ds.Tables("CardHistory")))
            End If
            If (Not (ds.Tables("B2CCustomerBody")) Is Nothing) Then
                MyBase.Tables.Add(New B2CCustomerBodyDataTable(ds.Tables("B2CCustomerBody")))
            End If
            If (Not (ds.Tables("RideHistory")) Is Nothing) Then
                MyBase.Tables.Add(New RideHistoryDataTable(ds.Tables("RideHistory")))
            End If
            If (Not (ds.Tables("Badge")) Is Nothing) Then
                MyBase.Tables.Add(New BadgeDataTable(ds.Tables("Badge")))
            End If
            If (Not (ds.Tables("SaleHistory")) Is Nothing) Then
                MyBase.Tables.Add(New SaleHistoryDataTable(ds.Tables("SaleHistory")))
            End If
            If (Not (ds.Tables("Order")) Is Nothing) Then
                MyBase.Tables.Add(New OrderDataTable(ds.Tables("Order")))
            End If
            If (Not (ds.Tables("Permission")) Is Nothing) Then
                MyBase.Tables.Add(New PermissionDataTable(ds.Tables("Permission")))
            End If
            If (Not (ds.Tables("Pictures")) Is Nothing) Then
                MyBase.Tables.Add(New PicturesDataTable(ds.Tables("Pictures")))
            End If
            If (Not (ds.Tables("GridReportFamily")) Is Nothing) Then
                MyBase.Tables.Add(New GridReportFamilyDataTable(ds.Tables("GridReportFamily")))
            End If
            If (Not (ds.Tables("MilesHistory")) Is Nothing) Then
                MyBase.Tables.Add(New MilesHistoryDataTable(ds.Tables("MilesHistory")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableGridReport = CType(MyBase.Tables("GridReport"),GridReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGridReport) Is Nothing) Then
                Me.tableGridReport.InitVars
            End If
        End If
        Me.tableFilters = CType(MyBase.Tables("Filters"),FiltersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFilters) Is Nothing) Then
                Me.tableFilters.InitVars
            End If
        End If
        Me.tableB2CCustomer = CType(MyBase.Tables("B2CCustomer"),B2CCustomerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableB2CCustomer) Is Nothing) Then
                Me.tableB2CCustomer.InitVars
            End If
        End If
        Me.tableCompany = CType(MyBase.Tables("Company"),CompanyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompany) Is Nothing) Then
                Me.tableCompany.InitVars
            End If
        End If
        Me.tableCardHistory = CType(MyBase.Tables("CardHistory"),CardHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCardHistory) Is Nothing) Then
                Me.tableCardHistory.InitVars
            End If
        End If
        Me.tableB2CCustomerBody = CType(MyBase.Tables("B2CCustomerBody"),B2CCustomerBodyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableB2CCustomerBody) Is Nothing) Then
                Me.tableB2CCustomerBody.InitVars
            End If
        End If
        Me.tableRideHistory = CType(MyBase.Tables("RideHistory"),RideHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRideHistory) Is Nothing) Then
                Me.tableRideHistory.InitVars
            End If
        End If
        Me.tableBadge = CType(MyBase.Tables("Badge"),BadgeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBadge) Is Nothing) Then
                Me.tableBadge.InitVars
            End If
        End If
        Me.tableSaleHistory = CType(MyBase.Tables("SaleHistory"),SaleHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSaleHistory) Is Nothing) Then
                Me.tableSaleHistory.InitVars
            End If
        End If
        Me.tableOrder = CType(MyBase.Tables("Order"),OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrder) Is Nothing) Then
                Me.tableOrder.InitVars
            End If
        End If
        Me.tablePermission = CType(MyBase.Tables("Permission"),PermissionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePermission) Is Nothing) Then
                Me.tablePermission.InitVars
            End If
        End If
        Me.tablePictures = CType(MyBase.Tables("Pictures"),PicturesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePictures) Is Nothing) Then
                Me.tablePictures.InitVars
            End If
        End If
        Me.tableGridReportFamily = CType(MyBase.Tables("GridReportFamily"),GridReportFamilyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGridReportFamily) Is Nothing) Then
                Me.tableGridReportFamily.InitVars
            End If
        End If
        Me.tableMilesHistory = CType(MyBase.Tables("MilesHistory"),MilesHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMilesHistory) Is Nothing) Then
                Me.tableMilesHistory.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "B2CCustomerDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/B2CCustomerDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableGridReport = New GridReportDataTable()
        MyBase.Tables.Add(Me.tableGridReport)
        Me.tableFilters = New FiltersDataTable()
        MyBase.Tables.Add(Me.tableFilters)
        Me.tableB2CCustomer = New B2CCustomerDataTable()
        MyBase.Tables.Add(Me.tableB2CCustomer)
        Me.tableCompany = New CompanyDataTable()
        MyBase.Tables.Add(Me.tableCompany)
        Me.tableCardHistory = New CardHistoryDataTable()
        MyBase.Tables.Add(Me.tableCardHistory)
        Me.tableB2CCustomerBody = New B2CCustomerBodyDataTable()
        MyBase.Tables.Add(Me.tableB2CCustomerBody)
        Me.tableRideHistory = New RideHistoryDataTable()
        MyBase.Tables.Add(Me.tableRideHistory)
        Me.tableBadge = New BadgeDataTable()
        MyBase.Tables.Add(Me.tableBadge)
        Me.tableSaleHistory = New SaleHistoryDataTable()
        MyBase.Tables.Add(Me.tableSaleHistory)
        Me.tableOrder = New OrderDataTable()
        MyBase.Tables.Add(Me.tableOrder)
        Me.tablePermission = New PermissionDataTable()
        MyBase.Tables.Add(Me.tablePermission)
        Me.tablePictures = New PicturesDataTable()
        MyBase.Tables.Add(Me.tablePictures)
        Me.tableGridReportFamily = New GridReportFamilyDataTable()
        MyBase.Tables.Add(Me.tableGridReportFamily)
        Me.tableMilesHistory = New MilesHistoryDataTable()
        MyBase.Tables.Add(Me.tableMilesHistory)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGridReport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFilters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeB2CCustomer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCompany() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCardHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeB2CCustomerBody() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRideHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBadge() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSaleHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOrder() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePermission() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePictures() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGridReportFamily() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMilesHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
