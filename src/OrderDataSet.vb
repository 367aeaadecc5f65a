' Typed row classes over the ADO.NET DataRow give the order, order payment, order product and
' mass-order error tables named, typed properties, so callers need not index by column and cast.
' Each row keeps a reference to its owning typed table, cast once in the constructor. Every
' accessor reaches its column through that table's column object and the DataRow indexer. Getters
' convert the stored Object to the property's type. When the value is DBNull the conversion fails,
' and the getter turns that failure into a StrongTypingException naming the column and table.
' Callers empty a column with the matching SetXNull method and test it with IsXNull before reading
' it.
Option Strict Off
Option Explicit On

Partial Public Class OrderDataSet
    Inherits Global.System.Data.DataSet
    
    Public Partial Class OrderRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Stores DBNull in the Town column, which is how this row empties it; afterwards IsNull on
        ''' that column returns True and a typed read of it would throw. The DebuggerNonUserCode
        ''' attribute makes a debugger with Just My Code enabled step over these accessors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTownNull()
            Me(Me.tableOrder.TownColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True when the Country column holds DBNull. Checking this first lets callers
        ''' avoid the exception a typed read of DBNull raises; an empty string is a value, not null,
        ''' so it returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableOrder.CountryColumn)
        End Function
        
        ''' <summary>
        ''' Convert.DBNull is the same object as DBNull.Value, so this writes the database null
        ''' marker through the indexer. A column whose AllowDBNull is False rejects it with an
        ''' exception instead of storing it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountryNull()
            Me(Me.tableOrder.CountryColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' Row type for the OrderPayment table: fifteen columns exposed as properties, each with an
    ''' IsXNull and SetXNull pair. Four columns are read as Date, two as Decimal and the rest as
    ''' String.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OrderPaymentRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owner table, set once in the constructor; every property and null helper takes its
        ''' column objects from it, so it must be the table that created the row.
        ''' </summary>
        Private tableOrderPayment As OrderPaymentDataTable
        
        ''' <summary>
        ''' Friend, and it takes a DataRowBuilder, so code outside the assembly cannot create these
        ''' rows with New. The base constructor binds the row to the builder's table before this
        ''' constructor reads Me.Table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Casting once here, not in each accessor, means a row bound to a table that is not an
            ' OrderPaymentDataTable fails at construction with InvalidCastException rather than at
            ' its first property use.
            Me.tableOrderPayment = CType(Me.Table,OrderPaymentDataTable)
        End Sub
        
        ''' <summary>
        ''' Every property follows one pattern: read the column through the indexer, convert to the
        ''' declared type, and on failure rethrow as StrongTypingException with the original as
        ''' InnerException. For example, a new row whose CompanyId was never assigned holds the
        ''' column default, which is DBNull unless a default is set. Reading CompanyId then throws,
        ''' while IsCompanyIdNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyId() As String
            Get
                ' The indexer returns Object. Converting DBNull to String raises
                ' InvalidCastException, the only exception this Try handles; other failures, such
                ' as reading a deleted row, pass through unchanged.
                Try 
                    Return CType(Me(Me.tableOrderPayment.CompanyIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyId' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assignment goes through the DataRow indexer, which converts to the column's
                ' DataType, checks constraints and raises the table's column-change events. A
                ' value it cannot convert is rejected with an exception rather than stored.
                Me(Me.tableOrderPayment.CompanyIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    ' Same conversion as CompanyId; an empty Code is returned as an empty string,
                    ' and only DBNull reaches the Catch.
                    Return CType(Me(Me.tableOrderPayment.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2CCustomer() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.B2CCustomerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B2CCustomer' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.B2CCustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2BCustomer() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.B2BCustomerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B2BCustomer' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.B2BCustomerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The row enforces no list of allowed Status values; any string the column accepts is
        ''' stored as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.StatusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Date property cannot return Nothing, so a null RegistrationDate shows only through
        ''' IsRegistrationDateNull. Reading it while null throws StrongTypingException rather than
        ''' yielding a default date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegistrationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.RegistrationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegistrationDate' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning Nothing here passes DateTime.MinValue, which is stored as a real value
                ' and leaves IsRegistrationDateNull False; SetRegistrationDateNull is the way to
                ' empty the column.
                Me(Me.tableOrderPayment.RegistrationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderPaymentDate() As Date
            Get
                Try 
                    ' Same unboxing rule as RegistrationDate: a value of another type that the
                    ' Visual Basic conversion cannot turn into a Date also lands in the Catch and
                    ' is reported with the DBNull message.
                    Return CType(Me(Me.tableOrderPayment.OrderPaymentDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderPaymentDate' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.OrderPaymentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExternalReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.ExternalReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExternalReference' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.ExternalReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.CommentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The row does not compare this with any other date column, so any ordering between
        ''' ValidityEndDate, RegistrationDate and EncashmentDate is kept by callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValidityEndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.ValidityEndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValidityEndDate' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.ValidityEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EncashmentDate() As Date
            Get
                Try 
                    ' Reading this on a row where it was never set throws, so a report over many
                    ' payments should test IsEncashmentDateNull per row rather than catch the
                    ' exception.
                    Return CType(Me(Me.tableOrderPayment.EncashmentDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EncashmentDate' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.EncashmentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.PaymentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentType' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.PaymentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Currency() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.CurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Currency' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.CurrencyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps amounts exact in base ten: 0.1 plus 0.2 is exactly 0.3, unlike Double. As
        ''' with the dates, assigning Nothing stores 0, not DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrencyAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.CurrencyAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrencyAmount' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.CurrencyAmountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept in its own column; the row does not derive it from CurrencyAmount or Currency, so
        ''' callers set each one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainCurrencyAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrderPayment.MainCurrencyAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MainCurrencyAmount' in table 'OrderPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderPayment.MainCurrencyAmountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each IsXNull calls DataRow.IsNull with the column object. It does not throw on DBNull,
        ''' so it is the guard to call before the matching property getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyIdNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.CompanyIdColumn)
        End Function
        
        ''' <summary>
        ''' After this call the getter throws and IsCompanyIdNull returns True until a value is
        ''' assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyIdNull()
            Me(Me.tableOrderPayment.CompanyIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableOrderPayment.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsB2CCustomerNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.B2CCustomerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetB2CCustomerNull()
            Me(Me.tableOrderPayment.B2CCustomerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsB2BCustomerNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.B2BCustomerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetB2BCustomerNull()
            Me(Me.tableOrderPayment.B2BCustomerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableOrderPayment.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' For Date and Decimal columns this is the only way to tell an empty column from a stored
        ''' value, since the properties cannot return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegistrationDateNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.RegistrationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegistrationDateNull()
            Me(Me.tableOrderPayment.RegistrationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderPaymentDateNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.OrderPaymentDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderPaymentDateNull()
            Me(Me.tableOrderPayment.OrderPaymentDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExternalReferenceNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.ExternalReferenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExternalReferenceNull()
            Me(Me.tableOrderPayment.ExternalReferenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.CommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            Me(Me.tableOrderPayment.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValidityEndDateNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.ValidityEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValidityEndDateNull()
            ' Empties the column; assigning a far-future date instead would keep
            ' IsValidityEndDateNull False.
            Me(Me.tableOrderPayment.ValidityEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEncashmentDateNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.EncashmentDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEncashmentDateNull()
            Me(Me.tableOrderPayment.EncashmentDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentTypeNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.PaymentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentTypeNull()
            Me(Me.tableOrderPayment.PaymentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrencyNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.CurrencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrencyNull()
            Me(Me.tableOrderPayment.CurrencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrencyAmountNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.CurrencyAmountColumn)
        End Function
        
        ''' <summary>
        ''' Separates "no amount" from zero: after this call IsCurrencyAmountNull returns True,
        ''' whereas assigning 0 leaves it False and the getter returns 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrencyAmountNull()
            Me(Me.tableOrderPayment.CurrencyAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMainCurrencyAmountNull() As Boolean
            Return Me.IsNull(Me.tableOrderPayment.MainCurrencyAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMainCurrencyAmountNull()
            ' Like the other SetXNull methods, this goes through the indexer, so column-change
            ' events fire and AllowDBNull is enforced.
            Me(Me.tableOrderPayment.MainCurrencyAmountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' Row type for the OrderProducts table: nine columns, read as Double, String, Boolean or
    ''' Decimal, each with an IsXNull and SetXNull pair.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OrderProductsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owner table cast once in the constructor and used by every accessor below for its column
        ''' objects.
        ''' </summary>
        Private tableOrderProducts As OrderProductsDataTable
        
        ''' <summary>
        ''' Reached only through a DataRowBuilder, so rows of this type come from their table, not
        ''' from outside callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' A builder for a table of any other type makes this cast throw InvalidCastException
            ' during construction.
            Me.tableOrderProducts = CType(Me.Table,OrderProductsDataTable)
        End Sub
        
        ''' <summary>
        ''' Id is a Double, so above 2^53 (9,007,199,254,740,992) not every whole number can be held
        ''' exactly, and two close values may compare equal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrderProducts.IdColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The row exposes no parent-row accessor; its link to an order is only this string value,
        ''' which callers match themselves.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderId() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderProducts.OrderIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderId' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.OrderIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean cannot hold a third state, so an unset Printed flag is not read as False: the
        ''' getter throws and IsPrintedNull returns True. Assigning Nothing stores False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Printed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrderProducts.PrintedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Printed' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.PrintedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Issuing() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderProducts.IssuingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Issuing' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.IssuingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainProduct() As Boolean
            Get
                Try 
                    ' Same rule as Printed. The row does not stop several products of one order
                    ' from having MainProduct True.
                    Return CType(Me(Me.tableOrderProducts.MainProductColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MainProduct' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.MainProductColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderProducts.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The row does not compute Amount from UnitPrice or TaxRate; each is stored and read as
        ''' given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrderProducts.UnitPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPrice' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.UnitPriceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TaxRate is held as text, so any arithmetic needs the caller to parse it; the getter
        ''' returns the string unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaxRate() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderProducts.TaxRateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxRate' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.TaxRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    ' Decimal, so a product whose Amount is 0 is a stored value; only
                    ' SetAmountNull makes IsAmountNull return True.
                    Return CType(Me(Me.tableOrderProducts.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'OrderProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderProducts.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdNull() As Boolean
            ' Use before reading Id, since the Double getter throws rather than returning 0 for a
            ' null column.
            Return Me.IsNull(Me.tableOrderProducts.IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdNull()
            Me(Me.tableOrderProducts.IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderIdNull() As Boolean
            Return Me.IsNull(Me.tableOrderProducts.OrderIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderIdNull()
            Me(Me.tableOrderProducts.OrderIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintedNull() As Boolean
            ' Returns True only for DBNull; a stored False returns False here.
            Return Me.IsNull(Me.tableOrderProducts.PrintedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintedNull()
            Me(Me.tableOrderProducts.PrintedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIssuingNull() As Boolean
            Return Me.IsNull(Me.tableOrderProducts.IssuingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIssuingNull()
            Me(Me.tableOrderProducts.IssuingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMainProductNull() As Boolean
            Return Me.IsNull(Me.tableOrderProducts.MainProductColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMainProductNull()
            Me(Me.tableOrderProducts.MainProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableOrderProducts.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableOrderProducts.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitPriceNull() As Boolean
            Return Me.IsNull(Me.tableOrderProducts.UnitPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitPriceNull()
            Me(Me.tableOrderProducts.UnitPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxRateNull() As Boolean
            Return Me.IsNull(Me.tableOrderProducts.TaxRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxRateNull()
            Me(Me.tableOrderProducts.TaxRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableOrderProducts.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            ' Writes DBNull through the indexer, and AllowDBNull on the column decides whether
            ' that is accepted.
            Me(Me.tableOrderProducts.AmountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class MassOrdersErrorsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Takes a DataRowBuilder like the other row types, so error rows come from their table
        ''' rather than from New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table for the three accessors below; a row bound to a table of
            ' another type fails here with InvalidCastException.
            Me.tableMassOrdersErrors = CType(Me.Table,MassOrdersErrorsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderId() As String
            Get
                Try 
                    ' Reading OrderId while it holds DBNull throws StrongTypingException; the row
                    ' links an error to an order only by this value.
                    Return CType(Me(Me.tableMassOrdersErrors.OrderIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderId' in table 'MassOrdersErrors' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMassOrdersErrors.OrderIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2CCustomer() As String
            Get
                Try 
                    ' Same pattern: converted from Object to String, with a DBNull value reported
                    ' as StrongTypingException naming this column.
                    Return CType(Me(Me.tableMassOrdersErrors.B2CCustomerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B2CCustomer' in table 'MassOrdersErrors' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMassOrdersErrors.B2CCustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ErrorMessage() As String
            Get
                Try 
                    ' The getter throws on DBNull, so callers can test the column with
                    ' DataRow.IsNull first to avoid catching StrongTypingException.
                    Return CType(Me(Me.tableMassOrdersErrors.ErrorMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ErrorMessage' in table 'MassOrdersErrors' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stored through the indexer, so a message the column cannot accept, such as one
                ' longer than a MaxLength set on it, is rejected with an exception.
                Me(Me.tableMassOrdersErrors.ErrorMessageColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
