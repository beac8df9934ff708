' Stand-in for System.Data.OleDb (System.Data.dll) as used with the local MS Access file RPOSDLL.
' The Access engine (ACE OLE DB) cannot run here, so these classes, compiled into the program under the
' same names, hand the work on to SQLite through Mono.Data.Sqlite. The SQL the program sends is translated
' in OleDbSql.vb; values come back typed by the columns' declared types (see OleDbSql.TypeOfDecl).
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        Empty = 0 : SmallInt = 2 : [Integer] = 3 : [Single] = 4 : [Double] = 5 : Currency = 6 : [Date] = 7
        BSTR = 8 : [Boolean] = 11 : [Variant] = 12 : [Decimal] = 14 : TinyInt = 16 : UnsignedTinyInt = 17
        BigInt = 20 : Guid = 72 : Binary = 128 : [Char] = 129 : WChar = 130 : Numeric = 131
        DBDate = 133 : DBTime = 134 : DBTimeStamp = 135 : VarChar = 200 : LongVarChar = 201
        VarWChar = 202 : LongVarWChar = 203 : VarBinary = 204 : LongVarBinary = 205
    End Enum

    ''' <summary>Thrown for SQL errors and for a missing database file; wraps the SqliteException.</summary>
    <Serializable>
    Public Class OleDbException
        Inherits DbException
        ''' <summary>
        ''' Only the message and inner exception are kept, so there is no Errors collection of
        ''' OleDbError entries like the one System.Data.OleDb fills.
        ''' </summary>
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection
        Friend Db As SqliteConnection

        Shared Sub New()
            OleDbSql.RegisterFunctions()          ' SQLite functions must be registered before a connection opens
        End Sub
        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String = ""
        Public Overrides ReadOnly Property Database As String = ""

        ''' <summary>The "Data Source" key, with "\" turned into "/". Provider and other keys are ignored.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim m = Regex.Match(If(ConnectionString, ""), "(?:^|;)\s*Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
                Return If(m.Success, m.Groups(1).Value.Trim().Trim(""""c).Replace("\"c, "/"c), "")
            End Get
        End Property
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A closed connection gives an empty string here, where System.Data.OleDb throws
                ' InvalidOperationException.
                Return If(Db Is Nothing, "", Db.ServerVersion)
            End Get
        End Property
        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Db IsNot Nothing AndAlso Db.State = ConnectionState.Open, ConnectionState.Open, ConnectionState.Closed)
            End Get
        End Property

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim path = DataSource
            If path = "" OrElse Not File.Exists(path) Then Throw New OleDbException("Could not find file '" & path & "'.")
            Db = New SqliteConnection("Data Source=" & path & ";Version=3;")
            Try
                Db.Open()
            Catch ex As SqliteException
                Db = Nothing
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            If Db IsNot Nothing Then Db.Dispose() : Db = Nothing
        End Sub

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function
        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function
        ''' <summary>
        ''' Every call to BeginTransaction ends here with NotSupportedException, while
        ''' System.Data.OleDb starts a real transaction on an open connection.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException("Transactions are not used with the local database.")
        End Function
        Public Overrides Sub ChangeDatabase(databaseName As String)
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand
        Private mConn As OleDbConnection
        Private ReadOnly mParams As New OleDbParameterCollection
        Private Shared ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("OLEDB_TRACE") IsNot Nothing  ' SQL to stderr

        Public Sub New()
        End Sub
        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub
        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText : mConn = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandTimeout and CommandType are stored, but Run reads neither. No timeout applies,
        ''' and TableDirect or StoredProcedure commands are sent as plain SQL text, unlike in
        ''' System.Data.OleDb.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return mConn
            End Get
            Set(value As OleDbConnection)
                mConn = value
            End Set
        End Property
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return mConn
            End Get
            Set(value As DbConnection)
                mConn = DirectCast(value, OleDbConnection)
            End Set
        End Property
        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return mParams
            End Get
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return mParams
            End Get
        End Property

        ''' <summary>
        ''' Cancel and Prepare do nothing here, while the library's Prepare creates a prepared
        ''' statement and throws InvalidOperationException when the connection is not open.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Run().RecordsAffected
        End Function
        Public Overrides Function ExecuteScalar() As Object
            Dim r = Run()
            Return If(r.FieldCount > 0 AndAlso r.Read(), r.GetValue(0), Nothing)
        End Function
        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return Run()
        End Function
        ''' <summary>
        ''' The behavior flags are ignored here. CloseConnection does not close the connection when
        ''' the reader closes, and SchemaOnly, KeyInfo or SingleRow still run the whole text and
        ''' read every row, unlike System.Data.OleDb.
        ''' </summary>
        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Return Run()
        End Function
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return Run()
        End Function

        ''' <summary>Runs every statement of the text in turn. The result is the last statement that returned
        ''' columns (read completely into memory, so no SQLite statement stays open); RecordsAffected is the
        ''' sum of the rows changed by the others (-1 if none of them changed data).</summary>
        Private Function Run() As OleDbDataReader
            If mConn Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            If mConn.State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is Closed.")
            Dim t = OleDbSql.Translate(CommandText)
            Dim values = OleDbSql.BindValues(mParams, t.Names)
            If Trace Then Console.Error.WriteLine("OleDb: " & String.Join(" ; ", t.Statements.Select(Function(x) x.Sql)) & " <= " & String.Join(", ", values))
            Dim result As OleDbDataReader = Nothing, affected = -1
            Try
                For Each s In t.Statements
                    Using sc = mConn.Db.CreateCommand()
                        sc.CommandText = s.Sql
                        For Each n In s.Markers
                            sc.Parameters.Add(New SqliteParameter("@p" & n, values(n)))
                        Next
                        Using r = sc.ExecuteReader()
                            If r.FieldCount > 0 Then
                                ' The rows are copied into memory, so the returned reader keeps
                                ' working after its connection is closed, whereas a
                                ' System.Data.OleDb reader needs the connection open while it
                                ' reads.
                                result = OleDbSql.Materialize(r, s.Sql)
                            ElseIf r.RecordsAffected >= 0 Then
                                affected = Math.Max(affected, 0) + r.RecordsAffected
                            End If
                        End Using
                    End Using
                Next
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message.Replace("SQLite error" & vbLf, ""), ex)
            End Try
            If result Is Nothing Then result = New OleDbDataReader({}, {}, New List(Of Object()))
            result.Affected = affected
            Return result
        End Function
    End Class

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader
        Private ReadOnly mNames As String(), mTypes As Type(), mRows As List(Of Object())
        Private mPos As Integer = -1, mClosed As Boolean
        Friend Affected As Integer = -1

        Friend Sub New(names As String(), types As Type(), rows As List(Of Object()))
            mNames = names : mTypes = types : mRows = rows
        End Sub

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mNames.Length
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mRows.Count > 0
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Affected
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer = 0
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            If mClosed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If mPos < mRows.Count Then mPos += 1
            Return mPos < mRows.Count
        End Function
        Public Overrides Function NextResult() As Boolean
            mPos = mRows.Count
            Return False
        End Function
        Public Overrides Sub Close()
            mClosed = True
        End Sub

        Public Overrides Function GetValue(ordinal As Integer) As Object
            If mPos < 0 OrElse mPos >= mRows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return mRows(mPos)(ordinal)
        End Function
        Public Overrides Function GetValues(values As Object()) As Integer
            Dim n = Math.Min(values.Length, FieldCount)
            For i = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Dim i = Array.IndexOf(mNames, name)
            If i < 0 Then i = Array.FindIndex(mNames, Function(x) String.Equals(x, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function
        Public Overrides Function GetName(ordinal As Integer) As String
            Return mNames(ordinal)
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return mTypes(ordinal)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return mTypes(ordinal).Name
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function
        ''' <summary>
        ''' Each typed getter converts with Convert and the invariant culture. A Double 2.5 read by
        ''' GetInt32 gives 2, and a numeric string is parsed, where System.Data.OleDb does no
        ''' conversion and throws InvalidCastException.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return New Guid(GetString(ordinal))
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Dim b = DirectCast(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Dim s = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
        ''' <summary>For DataTable.Load.</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            ' The schema table has only five columns, with ColumnSize -1 and AllowDBNull True for
            ' every column. System.Data.OleDb also fills key, precision, scale and base-table
            ' columns such as IsKey and BaseTableName.
            Dim t As New DataTable("SchemaTable")
            t.Columns.Add("ColumnName", GetType(String)) : t.Columns.Add("ColumnOrdinal", GetType(Integer))
            t.Columns.Add("ColumnSize", GetType(Integer)) : t.Columns.Add("DataType", GetType(Type))
            t.Columns.Add("AllowDBNull", GetType(Boolean))
            For i = 0 To FieldCount - 1
                t.Rows.Add(mNames(i), i, -1, mTypes(i), True)
            Next
            Return t
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter
        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            ParameterName = name : Me.Value = value
        End Sub
        Public Sub New(name As String, dataType As OleDbType, Optional size As Integer = 0, Optional srcColumn As String = "")
            ParameterName = name : OleDbType = dataType : Me.Size = size : SourceColumn = srcColumn
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are stored apart, so setting one leaves the other unchanged and
        ''' setting Value infers neither, unlike System.Data.OleDb, which keeps the two types in
        ''' step.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection
        Private ReadOnly mList As New List(Of OleDbParameter)

        ''' <summary>
        ''' Nothing is checked here: a null parameter or one already held by another collection is
        ''' accepted, where System.Data.OleDb throws ArgumentNullException or ArgumentException.
        ''' </summary>
        Public Overloads Function Add(p As OleDbParameter) As OleDbParameter
            mList.Add(p)
            Return p
        End Function
        Public Overloads Function Add(name As String, dataType As OleDbType, Optional size As Integer = 0, Optional srcColumn As String = "") As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size, srcColumn))
        End Function
        Public Overloads Overrides Function Add(value As Object) As Integer
            Add(DirectCast(value, OleDbParameter))
            Return mList.Count - 1
        End Function
        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
        Default Public Shadows ReadOnly Property Item(index As Integer) As OleDbParameter
            Get
                Return mList(index)
            End Get
        End Property
        Default Public Shadows ReadOnly Property Item(name As String) As OleDbParameter
            Get
                Dim i = IndexOf(name)
                If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & name & "' is not contained by this OleDbParameterCollection.")
                Return mList(i)
            End Get
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return mList
            End Get
        End Property
        Public Overrides Sub AddRange(values As Array)
            For Each v In values : Add(v) : Next
        End Sub
        Public Overrides Sub Clear()
            mList.Clear()
        End Sub
        Public Overrides Function Contains(value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(mList, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return mList.GetEnumerator()
        End Function
        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return mList(index)
        End Function
        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function
        Public Overrides Function IndexOf(value As Object) As Integer
            Return mList.IndexOf(TryCast(value, OleDbParameter))
        End Function
        Public Overrides Function IndexOf(parameterName As String) As Integer
            Dim i = mList.FindIndex(Function(p) p.ParameterName = parameterName)
            Return If(i >= 0, i, mList.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase)))
        End Function
        Public Overrides Sub Insert(index As Integer, value As Object)
            mList.Insert(index, DirectCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub Remove(value As Object)
            ' A parameter not in the list is silently ignored here, where System.Data.OleDb throws
            ' ArgumentException.
            mList.Remove(DirectCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub RemoveAt(index As Integer)
            mList.RemoveAt(index)
        End Sub
        Public Overrides Sub RemoveAt(parameterName As String)
            ' A name that is not found gives -1 from IndexOf, so List.RemoveAt throws
            ' ArgumentOutOfRangeException rather than the IndexOutOfRangeException that
            ' System.Data.OleDb raises. SetParameter by name behaves the same way.
            mList.RemoveAt(IndexOf(parameterName))
        End Sub
        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            mList(index) = DirectCast(value, OleDbParameter)
        End Sub
        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            mList(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter
        Friend Builder As OleDbCommandBuilder

        Public Sub New()
        End Sub
        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub
        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        ''' <summary>Raised before and after each row's command, as OleDbDataAdapter does; a RowUpdating handler's
        ''' changes to the row go into that row's command.</summary>
        Public Event RowUpdating As OleDbRowUpdatingEventHandler
        Public Event RowUpdated As OleDbRowUpdatedEventHandler
        Protected Overrides Function CreateRowUpdatingEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatingEventArgs
            Return New OleDbRowUpdatingEventArgs(dataRow, command, statementType, tableMapping)
        End Function
        Protected Overrides Function CreateRowUpdatedEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        ''' <summary>A row with no command of its kind gets the command builder's (as OleDbCommandBuilder does),
        ''' with the row's values. A builder INSERT leaves out the row's empty columns, so that the table's
        ''' defaults apply (Access stores an empty Yes/No as No; the schema declares such columns NOT NULL).</summary>
        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, DirectCast(value, OleDbRowUpdatingEventArgs))
            If Builder IsNot Nothing AndAlso value.Status = UpdateStatus.Continue Then
                Dim cmd As OleDbCommand = Nothing
                Select Case value.StatementType
                    Case StatementType.Insert
                        If value.Command Is Nothing OrElse value.Command Is Builder.InsertCommand Then cmd = Builder.InsertFor(value.Row)
                    Case StatementType.Update
                        If value.Command Is Nothing Then cmd = Builder.GetUpdateCommand()
                    Case StatementType.Delete
                        If value.Command Is Nothing Then cmd = Builder.GetDeleteCommand()
                End Select
                If cmd IsNot Nothing Then
                    For Each p As OleDbParameter In cmd.Parameters
                        p.Value = value.Row(p.SourceColumn, p.SourceVersion)
                    Next
                    value.Command = cmd
                End If
            End If
            MyBase.OnRowUpdating(value)
        End Sub
        ''' <summary>After a builder insert, a new row whose counter key is empty gets the key SQLite gave it,
        ''' so the same grid row can be edited or deleted again before the next Fill.</summary>
        Protected Overrides Sub OnRowUpdated(value As RowUpdatedEventArgs)
            If Builder IsNot Nothing AndAlso value.StatementType = StatementType.Insert AndAlso value.Errors Is Nothing _
               AndAlso value.RecordsAffected > 0 AndAlso Builder.CounterColumn IsNot Nothing Then
                Dim col = value.Row.Table.Columns(Builder.CounterColumn)
                If col IsNot Nothing AndAlso Not col.ReadOnly AndAlso value.Row.IsNull(col) Then
                    value.Row(col) = New OleDbCommand("SELECT @@IDENTITY", SelectCommand.Connection).ExecuteScalar()
                End If
            End If
            MyBase.OnRowUpdated(value)
            RaiseEvent RowUpdated(Me, DirectCast(value, OleDbRowUpdatedEventArgs))
        End Sub
    End Class

    Public Delegate Sub OleDbRowUpdatingEventHandler(sender As Object, e As OleDbRowUpdatingEventArgs)
    Public Delegate Sub OleDbRowUpdatedEventHandler(sender As Object, e As OleDbRowUpdatedEventArgs)
    Public NotInheritable Class OleDbRowUpdatingEventArgs
        Inherits RowUpdatingEventArgs
        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class
    Public NotInheritable Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs
        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    ''' <summary>Derives INSERT/UPDATE/DELETE from the adapter's single-table SELECT and the table's primary key
    ''' (from PRAGMA table_info). UPDATE and DELETE find the row by its original key values.</summary>
    Public NotInheritable Class OleDbCommandBuilder
        Inherits Component
        Private mAdapter As OleDbDataAdapter
        Private mUpdate, mDelete As OleDbCommand
        Friend InsertCommand As OleDbCommand               ' the one GetInsertCommand handed out
        Private mTable As String, mCols, mKeys As List(Of String)
        Private mDefaults As Dictionary(Of String, String)   ' NOT NULL columns' declared defaults
        Friend CounterColumn As String

        Public Sub New()
        End Sub
        Public Sub New(adapter As OleDbDataAdapter)
            DataAdapter = adapter
        End Sub
        Public Property DataAdapter As OleDbDataAdapter
            Get
                Return mAdapter
            End Get
            Set(value As OleDbDataAdapter)
                If mAdapter IsNot Nothing Then mAdapter.Builder = Nothing
                mAdapter = value : mTable = Nothing
                If value IsNot Nothing Then value.Builder = Me
            End Set
        End Property

        Public Function GetInsertCommand() As OleDbCommand
            Build()
            If InsertCommand Is Nothing Then
                InsertCommand = NewCommand("INSERT INTO [" & mTable & "] ([" & String.Join("], [", mCols) & "]) VALUES (" &
                                     String.Join(", ", mCols.Select(Function(c) "?")) & ")")
                For Each c In mCols : AddParam(InsertCommand, c, DataRowVersion.Current) : Next
            End If
            Return InsertCommand
        End Function
        ''' <summary>The INSERT for one row: only its non-empty columns.</summary>
        Friend Function InsertFor(row As DataRow) As OleDbCommand
            Build()
            Dim cols = mCols.Where(Function(c) Not row.IsNull(c)).ToList()
            Dim cmd = NewCommand("INSERT INTO [" & mTable & "] " & If(cols.Count = 0, "DEFAULT VALUES",
                                 "([" & String.Join("], [", cols) & "]) VALUES (" & String.Join(", ", cols.Select(Function(c) "?")) & ")"))
            For Each c In cols : AddParam(cmd, c, DataRowVersion.Current) : Next
            Return cmd
        End Function
        Public Function GetUpdateCommand() As OleDbCommand
            Build()
            If mUpdate Is Nothing Then
                Dim sets = mCols.Where(Function(c) Not mKeys.Contains(c)).ToList()
                ' An empty value of a NOT NULL column with a default stores the default, as the insert does.
                mUpdate = NewCommand("UPDATE [" & mTable & "] SET " & String.Join(", ", sets.Select(Function(c) "[" & c & "] = " & If(mDefaults.ContainsKey(c), "COALESCE(?, " & mDefaults(c) & ")", "?"))) & KeyWhere("UpdateCommand"))
                For Each c In sets : AddParam(mUpdate, c, DataRowVersion.Current) : Next
                For Each c In mKeys : AddParam(mUpdate, c, DataRowVersion.Original) : Next
            End If
            Return mUpdate
        End Function
        Public Function GetDeleteCommand() As OleDbCommand
            Build()
            If mDelete Is Nothing Then
                mDelete = NewCommand("DELETE FROM [" & mTable & "]" & KeyWhere("DeleteCommand"))
                For Each c In mKeys : AddParam(mDelete, c, DataRowVersion.Original) : Next
            End If
            Return mDelete
        End Function

        Private Function KeyWhere(what As String) As String
            If mKeys.Count = 0 Then Throw New InvalidOperationException("Dynamic SQL generation for the " & what & " is not supported against a SelectCommand that does not return any key column information.")
            ' Only key columns are compared, so a row changed elsewhere since Fill is overwritten
            ' or deleted without a DBConcurrencyException. By default, the library's builder also
            ' compares the other selected columns' original values.
            Return " WHERE " & String.Join(" AND ", mKeys.Select(Function(c) "[" & c & "] = ?"))
        End Function
        Private Function NewCommand(sql As String) As OleDbCommand
            Return New OleDbCommand(sql, mAdapter.SelectCommand.Connection) With {.UpdatedRowSource = UpdateRowSource.None}
        End Function
        Private Shared Sub AddParam(cmd As OleDbCommand, column As String, version As DataRowVersion)
            cmd.Parameters.Add(New OleDbParameter("@" & column, Nothing) With {.SourceColumn = column, .SourceVersion = version})
        End Sub

        Private Sub Build()
            If mTable IsNot Nothing Then Return
            Dim sel = mAdapter?.SelectCommand
            If sel Is Nothing Then Throw New InvalidOperationException("The DataAdapter.SelectCommand property needs to be initialized.")
            Dim m = Regex.Match(sel.CommandText, "^\s*select\s.+?\sfrom\s+(\[[^\]]+\]|\w+)(\s+(as\s+)?\w+)?\s*(where\b.*|order\b.*|;)?\s*$",
                                RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success OrElse Regex.IsMatch(m.Groups(2).Value, "^\s*(where|order|group|join|inner|left|right)$", RegexOptions.IgnoreCase) Then
                Throw New InvalidOperationException("Dynamic SQL generation is not supported against multiple base tables.")
            End If
            Dim table = m.Groups(1).Value.Trim("["c, "]"c)
            ' The select's columns, then the table's columns and key from SQLite.
            Dim shown As New List(Of String)
            Using r = sel.ExecuteReader()
                For i = 0 To r.FieldCount - 1 : shown.Add(r.GetName(i)) : Next
            End Using
            mCols = New List(Of String) : mKeys = New List(Of String) : CounterColumn = Nothing : mDefaults = New Dictionary(Of String, String)
            Dim keyCount = 0
            Using info = New OleDbCommand("PRAGMA table_info([" & table & "])", sel.Connection).ExecuteReader()
                While info.Read()
                    Dim name = CStr(info("name")), isKey = CInt(info("pk")) > 0
                    If isKey Then keyCount += 1
                    Dim shownName = shown.FirstOrDefault(Function(s) String.Equals(s, name, StringComparison.OrdinalIgnoreCase))
                    If shownName Is Nothing Then Continue While
                    mCols.Add(shownName)
                    If CInt(info("notnull")) = 1 AndAlso Not IsDBNull(info("dflt_value")) Then mDefaults(shownName) = CStr(info("dflt_value"))
                    If isKey Then mKeys.Add(shownName)
                    If isKey AndAlso String.Equals(CStr(info("type")), "INTEGER", StringComparison.OrdinalIgnoreCase) Then CounterColumn = shownName
                End While
            End Using
            If mCols.Count = 0 Then Throw New InvalidOperationException("Dynamic SQL generation failed. No table '" & table & "' with the selected columns.")
            If keyCount <> 1 Then CounterColumn = Nothing
            If mKeys.Count <> keyCount Then mKeys.Clear()
            mTable = table
        End Sub
    End Class

End Namespace
