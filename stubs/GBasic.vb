' Replacement for the vendor's GBasic platform library: value wrappers, ids, errors, messages and the
' SQLite store (<G7Path>\Data\GData.db) that the other replacement libraries read and write.
Imports System.Reflection
Imports Mono.Data.Sqlite

Namespace GBasic

  Public Class GBString
    Public Property Value As String = String.Empty

    Public Sub New()
    End Sub

    Public Sub New(value As String)
      Me.Value = If(value, String.Empty)
    End Sub

    Public Overrides Function ToString() As String
      Return Value
    End Function

    ''' <summary>The SQL equality fragment, operator included: ='value'.</summary>
    Public Function VBtoSQLEgal() As String
      Return "='" & Value.Replace("'", "''") & "'"
    End Function

    ''' <summary>The value as a report parameter takes it: no quotes are added.</summary>
    Public Function VBtoCR() As String
      Return Value
    End Function
  End Class

  Public Class GBBoolean
    Public Property Value As Boolean
  End Class

  Public Class GBInteger
    Public Property Value As Integer
  End Class

  Public Class GBDouble
    Public Property Value As Double
  End Class

  Public Class GBDate
    ''' <summary>The null sentinel for dates and date-times; a stored null reads back as this.</summary>
    Public Shared ReadOnly NullDate As Date = #1/1/1900#

    Public Property Value As Date = NullDate

    Public Sub New()
    End Sub

    Public Sub New(value As Date)
      Me.Value = value
    End Sub

    Public Function DateIsNull() As Boolean
      Return Value <= NullDate
    End Function

    Public Function DateTimeIsNull() As Boolean
      Return Value <= NullDate
    End Function

    Public Sub SetDateNull()
      Value = NullDate
    End Sub

    Public Sub SetDateTimeNull()
      Value = NullDate
    End Sub

    Public Function DateFormatString() As String
      Return Value.ToString("dd/MM/yyyy")
    End Function

    Public Function DateTimeFormatString() As String
      Return Value.ToString("dd/MM/yyyy HH:mm")
    End Function
  End Class

  ''' <summary>
  ''' The SQLite store shared by the replacement libraries. Values always go in as parameters @p0, @p1, ...
  ''' </summary>
  Friend Module GStore
    Private _connection As SqliteConnection
    Private _transaction As SqliteTransaction

    Friend ReadOnly Property DatabasePath As String
      Get
        Return Path.Combine(Path.Combine(GGBasic.G7Path, "Data"), "GData.db")
      End Get
    End Property

    ''' <summary>Opens the store, creating it from the schema-and-seed script when it is missing.</summary>
    Friend Function Open() As Boolean
      If _connection IsNot Nothing Then
        Return True
      End If
      Dim isNew As Boolean = Not File.Exists(DatabasePath)
      Directory.CreateDirectory(Path.GetDirectoryName(DatabasePath))
      Dim connection As New SqliteConnection("Data Source=" & DatabasePath & ";Version=3")
      connection.Open()
      _connection = connection
      If isNew Then
        Dim script As String = File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(GStore).Assembly.Location), "GData.sql"))
        Execute(script)
      End If
      Return True
    End Function

    ''' <summary>Closes the store; the next Open reads the file again.</summary>
    Friend Sub Close()
      If _connection IsNot Nothing Then
        _connection.Dispose()
        _connection = Nothing
        _transaction = Nothing
      End If
    End Sub

    Private Function Command(sql As String, values() As Object) As SqliteCommand
      Open()
      Dim cmd As SqliteCommand = _connection.CreateCommand()
      cmd.CommandText = sql
      cmd.Transaction = _transaction
      For i As Integer = 0 To values.Length - 1
        cmd.Parameters.AddWithValue("@p" & i, ToDb(values(i)))
      Next
      Return cmd
    End Function

    Private Function ToDb(value As Object) As Object
      If value Is Nothing Then
        Return DBNull.Value
      ElseIf TypeOf value Is GBString Then
        Return CType(value, GBString).Value
      ElseIf TypeOf value Is GBDate Then
        Return CType(value, GBDate).Value
      ElseIf TypeOf value Is GBBoolean Then
        Return CType(value, GBBoolean).Value
      ElseIf TypeOf value Is GBInteger Then
        Return CType(value, GBInteger).Value
      ElseIf TypeOf value Is GBDouble Then
        Return CType(value, GBDouble).Value
      ElseIf TypeOf value Is [Enum] Then
        Return CInt(value)
      End If
      Return value
    End Function

    ''' <summary>Runs a statement; returns the number of rows changed.</summary>
    Friend Function Execute(sql As String, ParamArray values() As Object) As Integer
      Using cmd As SqliteCommand = Command(sql, values)
        Return cmd.ExecuteNonQuery()
      End Using
    End Function

    ''' <summary>
    ''' The rows of a query. REAL columns read back as Double (the provider would give Single); a repeated
    ''' column name gets a number appended.
    ''' </summary>
    Friend Function Query(sql As String, ParamArray values() As Object) As DataTable
      Using cmd As SqliteCommand = Command(sql, values)
        Using reader As SqliteDataReader = cmd.ExecuteReader()
          Dim table As New DataTable()
          For i As Integer = 0 To reader.FieldCount - 1
            Dim name As String = reader.GetName(i)
            Dim n As Integer = 1
            While table.Columns.Contains(name)
              name = reader.GetName(i) & n
              n += 1
            End While
            table.Columns.Add(name, If(reader.GetFieldType(i) Is GetType(Single), GetType(Double), reader.GetFieldType(i)))
          Next
          While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            For i As Integer = 0 To reader.FieldCount - 1
              row(i) = FieldValue(reader, i)
            Next
            table.Rows.Add(row)
          End While
          Return table
        End Using
      End Using
    End Function

    Private Function FieldValue(reader As SqliteDataReader, i As Integer) As Object
      If reader.IsDBNull(i) Then
        Return DBNull.Value
      ElseIf reader.GetFieldType(i) Is GetType(Single) Then
        Return reader.GetDouble(i)
      End If
      Return reader.GetValue(i)
    End Function

    ''' <summary>The first row of a query, or Nothing.</summary>
    Friend Function Row(sql As String, ParamArray values() As Object) As DataRow
      Dim table As DataTable = Query(sql, values)
      Return If(table.Rows.Count > 0, table.Rows(0), Nothing)
    End Function

    ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
    Friend Function Scalar(sql As String, ParamArray values() As Object) As Object
      Using cmd As SqliteCommand = Command(sql, values)
        Using reader As SqliteDataReader = cmd.ExecuteReader()
          Return If(reader.Read(), FieldValue(reader, 0), Nothing)
        End Using
      End Using
    End Function

    Friend Function BeginTransaction() As Boolean
      Open()
      _transaction = _connection.BeginTransaction()
      Return True
    End Function

    Friend Function EndTransaction(commit As Boolean) As Boolean
      If _transaction Is Nothing Then
        Return False
      End If
      If commit Then
        _transaction.Commit()
      Else
        _transaction.Rollback()
      End If
      _transaction = Nothing
      Return True
    End Function

    ''' <summary>Reads a text column; a null reads as an empty string.</summary>
    Friend Function Text(r As DataRow, column As String) As String
      Return If(r.IsNull(column), String.Empty, r(column).ToString())
    End Function

    ''' <summary>Reads a date column; a null reads as the null date.</summary>
    Friend Function DateOf(r As DataRow, column As String) As Date
      Return If(r.IsNull(column), GBDate.NullDate, CDate(r(column)))
    End Function

    Friend Function Flag(r As DataRow, column As String) As Boolean
      Return Not r.IsNull(column) AndAlso CLng(r(column)) <> 0
    End Function
  End Module

  ''' <summary>
  ''' Maps record objects to store rows: each column has a property of the same name (GBString, GBBoolean, GBDate,
  ''' GBDouble, Integer or enum). Writes are by key and report failures through GGBasic.SetError.
  ''' </summary>
  Friend Module GRecord

    Friend Sub Load(target As Object, r As DataRow)
      For Each column As DataColumn In r.Table.Columns
        Dim p As PropertyInfo = target.GetType().GetProperty(column.ColumnName)
        If p Is Nothing Then
          Continue For
        End If
        Dim v As Object = p.GetValue(target, Nothing)
        If TypeOf v Is GBString Then
          CType(v, GBString).Value = GStore.Text(r, column.ColumnName)
        ElseIf TypeOf v Is GBBoolean Then
          CType(v, GBBoolean).Value = GStore.Flag(r, column.ColumnName)
        ElseIf TypeOf v Is GBDate Then
          CType(v, GBDate).Value = GStore.DateOf(r, column.ColumnName)
        ElseIf TypeOf v Is GBInteger Then
          CType(v, GBInteger).Value = If(r.IsNull(column), 0, CInt(r(column)))
        ElseIf TypeOf v Is GBDouble Then
          CType(v, GBDouble).Value = If(r.IsNull(column), 0, CDbl(r(column)))
        ElseIf p.PropertyType.IsEnum Then
          p.SetValue(target, [Enum].ToObject(p.PropertyType, If(r.IsNull(column), 0, CInt(r(column)))), Nothing)
        ElseIf p.PropertyType Is GetType(Integer) Then
          p.SetValue(target, If(r.IsNull(column), 0, CInt(r(column))), Nothing)
        End If
      Next
    End Sub

    ''' <summary>The values of the named properties; a null date is stored as NULL.</summary>
    Private Function Values(target As Object, columns() As String) As List(Of Object)
      Dim result As New List(Of Object)
      For Each name As String In columns
        Dim v As Object = target.GetType().GetProperty(name).GetValue(target, Nothing)
        If TypeOf v Is GBDate AndAlso CType(v, GBDate).DateIsNull() Then
          v = Nothing
        End If
        result.Add(v)
      Next
      Return result
    End Function

    Friend Function Insert(table As String, target As Object, columns() As String) As Boolean
      Dim names As New List(Of String)
      For i As Integer = 0 To columns.Length - 1
        names.Add("@p" & i)
      Next
      Return Write("INSERT INTO " & table & " (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", names) & ")",
                   Values(target, columns), table)
    End Function

    Friend Function Update(table As String, target As Object, columns() As String, keys() As String) As Boolean
      Dim sets As New List(Of String)
      For i As Integer = 0 To columns.Length - 1
        sets.Add(columns(i) & "=@p" & i)
      Next
      Dim all As List(Of Object) = Values(target, columns)
      all.AddRange(Values(target, keys))
      Return Write("UPDATE " & table & " SET " & String.Join(", ", sets) & Where(keys, columns.Length), all, table)
    End Function

    Friend Function Delete(table As String, target As Object, keys() As String) As Boolean
      Return Write("DELETE FROM " & table & Where(keys, 0), Values(target, keys), table)
    End Function

    Private Function Where(keys() As String, first As Integer) As String
      Dim parts As New List(Of String)
      For i As Integer = 0 To keys.Length - 1
        parts.Add(keys(i) & "=@p" & (first + i))
      Next
      Return " WHERE " & String.Join(" AND ", parts)
    End Function

    Private Function Write(sql As String, values As List(Of Object), table As String) As Boolean
      Try
        If GStore.Execute(sql, values.ToArray()) = 0 Then
          GGBasic.SetError(table & " record not found.")
          Return False
        End If
        Return True
      Catch ex As Exception
        GGBasic.SetError(table & " record not written.", ex.Message)
        Return False
      End Try
    End Function

    ''' <summary>Reads a stored counter (table Counter).</summary>
    Friend Function ReadCounter(name As String) As Integer
      Dim v As Object = GStore.Scalar("SELECT Value FROM Counter WHERE Name=@p0", name)
      Return If(v Is Nothing OrElse IsDBNull(v), 0, CInt(v))
    End Function

    Friend Sub WriteCounter(name As String, value As Integer)
      If GStore.Execute("UPDATE Counter SET Value=@p0 WHERE Name=@p1", value, name) = 0 Then
        GStore.Execute("INSERT INTO Counter (Name, Value) VALUES (@p0, @p1)", name, value)
      End If
    End Sub

    Friend Function NotFound(what As String) As Boolean
      GGBasic.SetError(what & " not found.")
      Return False
    End Function
  End Module

  ''' <summary>A date range (filter value): StartDate to EndDate.</summary>
  Public Class GBTimePeriod
    Public Property StartDate As New GBDate()
    Public Property EndDate As New GBDate()
  End Class

  ''' <summary>A query result read row by row: rdoColumns(name).Value of the current row until EOF.</summary>
  Public Class GMDBResultSet
    Private ReadOnly _table As DataTable
    Private _position As Integer

    Friend Sub New(table As DataTable)
      _table = table
    End Sub

    Public ReadOnly Property EOF As Boolean
      Get
        Return _table Is Nothing OrElse _position >= _table.Rows.Count
      End Get
    End Property

    Public Sub MoveNext()
      _position += 1
    End Sub

    Public Function rdoColumns(name As String) As GMDBColumn
      Return New GMDBColumn(_table.Rows(_position)(name))
    End Function

    Public Sub Close()
      _position = Integer.MaxValue
    End Sub
  End Class

  Public Class GMDBColumn
    Public ReadOnly Property Value As Object

    Friend Sub New(value As Object)
      Me.Value = If(value Is DBNull.Value, Nothing, value)
    End Sub
  End Class

  ''' <summary>A record key: code and company code.</summary>
  Public Class GCodeAndCompany
    Public Property Code As String = String.Empty
    Public Property CompanyCode As String = String.Empty

    Public Sub New()
    End Sub

    Public Sub New(code As String, companyCode As String)
      Me.Code = code
      Me.CompanyCode = companyCode
    End Sub
  End Class

  Namespace GDeclaration
    Public Enum ESortDirection
      Ascending
      Descending
    End Enum
  End Namespace

  ''' <summary>The last failure of a replacement call.</summary>
  Public Class GError
    Public ReadOnly Property message As New GErrorMessage()
    Public Property Info As String = String.Empty
  End Class

  Public Class GErrorMessage
    Public Property Message As String = String.Empty
  End Class

  Public Class GGBasic
    Private Const _separator As String = "|"
    Private Shared ReadOnly _error As New GError()

    ''' <summary>The platform's root folder: G7PATH when set, else the running program's folder.</summary>
    Public Shared ReadOnly Property G7Path As String
      Get
        Dim fromEnvironment As String = Environment.GetEnvironmentVariable("G7PATH")
        If Not String.IsNullOrEmpty(fromEnvironment) Then
          Return fromEnvironment
        End If
        Return AppDomain.CurrentDomain.BaseDirectory
      End Get
    End Property

    Public Shared Function FormatId(companyCode As GBString, code As GBString) As String
      Return If(companyCode Is Nothing, String.Empty, companyCode.Value) & _separator & If(code Is Nothing, String.Empty, code.Value)
    End Function

    Public Shared Function GetCompanyCodeFromId(id As String) As GBString
      If String.IsNullOrEmpty(id) Then
        Return New GBString()
      End If
      Dim i As Integer = id.IndexOf(_separator)
      Return New GBString(If(i < 0, id, id.Substring(0, i)))
    End Function

    Public Shared Function GetCodeFromId(id As String) As GBString
      If String.IsNullOrEmpty(id) Then
        Return New GBString()
      End If
      Dim i As Integer = id.IndexOf(_separator)
      Return New GBString(If(i < 0, id, id.Substring(i + 1)))
    End Function

    ''' <summary>The last segment of an id.</summary>
    Public Shared Function GetChildCodeFromId(id As String) As GBString
      If String.IsNullOrEmpty(id) Then
        Return New GBString()
      End If
      Return New GBString(id.Substring(id.LastIndexOf(_separator) + 1))
    End Function

    ''' <summary>A host view's StringRepresentation, or a record's Label or Name; "" for Nothing.</summary>
    Public Shared Function GetLabelForReport(item As Object) As String
      If item Is Nothing Then
        Return String.Empty
      End If
      For Each name As String In {"StringRepresentation", "Label", "Name"}
        Dim p As Reflection.PropertyInfo = item.GetType().GetProperty(name)
        Dim f As Reflection.FieldInfo = item.GetType().GetField(name)
        Dim value As Object
        If p IsNot Nothing Then
          value = p.GetValue(item, Nothing)
        ElseIf f IsNot Nothing Then
          value = f.GetValue(item)
        Else
          Continue For
        End If
        Return If(value Is Nothing, String.Empty, value.ToString())
      Next
      Return String.Empty
    End Function

    ''' <summary>Stores the last failure, read back through [Error].</summary>
    Friend Shared Sub SetError(message As String, Optional info As String = "")
      _error.message.Message = message
      _error.Info = info
    End Sub

    Public ReadOnly Property [Error] As GError
      Get
        Return _error
      End Get
    End Property

    ''' <summary>The value of a Name=Value line of G7Path\G7.ini, or Nothing.</summary>
    Friend Shared Function Setting(name As String) As String
      Dim file As String = Path.Combine(G7Path, "G7.ini")
      If Not IO.File.Exists(file) Then
        Return Nothing
      End If
      For Each line As String In IO.File.ReadAllLines(file)
        Dim i As Integer = line.IndexOf("="c)
        If i > 0 AndAlso String.Equals(line.Substring(0, i).Trim(), name, StringComparison.OrdinalIgnoreCase) Then
          Return line.Substring(i + 1).Trim()
        End If
      Next
      Return Nothing
    End Function

    Public Function Init(flag As Boolean) As Boolean
      If Not Directory.Exists(G7Path) Then
        SetError("The platform folder does not exist.", G7Path)
        Return False
      End If
      Return True
    End Function

    ''' <summary>Fills key with the workstation's lock key from G7.ini.</summary>
    Public Function LockKey(key As GBString) As Boolean
      Dim value As String = Setting("LockKey")
      If String.IsNullOrEmpty(value) Then
        SetError("No lock key is set for this workstation.", Path.Combine(G7Path, "G7.ini"))
        Return False
      End If
      key.Value = value
      Return True
    End Function

    ''' <summary>The label of the workstation company's active season.</summary>
    Public ReadOnly Property ActiveSeasonLabel As String
      Get
        Dim label As Object = GStore.Scalar("SELECT Label FROM Season WHERE CompanyCode=@p0 AND Active=1", Setting("CompanyCode"))
        Return If(label Is Nothing OrElse label Is DBNull.Value, String.Empty, label.ToString())
      End Get
    End Property

    Public Function MakeDirectory(folder As String) As Boolean
      Try
        Directory.CreateDirectory(folder)
        Return True
      Catch ex As Exception
        SetError("The folder cannot be created.", folder & " " & ex.Message)
        Return False
      End Try
    End Function
  End Class

  ''' <summary>The message catalogue: one domain TAB number TAB text line a message.</summary>
  Public Class GMMessage
    Private ReadOnly _messages As New Dictionary(Of String, String)

    Public Function Init(catalogue As String) As Boolean
      If Not File.Exists(catalogue) Then
        GGBasic.SetError("The message catalogue is missing.", catalogue)
        Return False
      End If
      _messages.Clear()
      For Each line As String In File.ReadAllLines(catalogue)
        Dim parts() As String = line.Split(ControlChars.Tab)
        If parts.Length >= 3 Then
          _messages(parts(0).Trim() & "|" & parts(1).Trim()) = parts(2)
        End If
      Next
      Return True
    End Function

    ''' <summary>The text of a message, or "" when the catalogue has none.</summary>
    Public Function FindMessage(domain As Integer, number As Integer) As String
      Dim text As String = Nothing
      If _messages.TryGetValue(domain & "|" & number, text) Then
        Return text
      End If
      Return String.Empty
    End Function
  End Class

  Public Class GConfig
    Public Property bUseOpenFile As Boolean
  End Class

  Public Class GBGlobal
    Public ReadOnly Property GB As New GGBasic()
  End Class

End Namespace
