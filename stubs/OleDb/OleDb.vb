' Stand-in for the Jet OLE DB provider behind System.Data.OleDb (Microsoft.Jet.OLEDB.4.0).
' A small stand-in written from the program's own calls, not the vendor's code: the .mdb files are
' SQLite databases reached through Mono.Data.Sqlite, and the few Jet forms the program's SQL uses
' are rewritten on the way ([@Name] parameters, SELECT @@IDENTITY, + joining text, saved queries).
' Values come back with Jet's types: whole numbers as Int32, Yes/No as Boolean, dates as DateTime.
' Dates are stored as text "yyyy-MM-dd HH:mm:ss", so they compare and sort in date order.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Date] = 7
        [Boolean] = 11
        DBDate = 133
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Private mConnectionString As String = ""
        Private mInner As SqliteConnection

        Public Overrides Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(value As String)
                ' Any value is stored at once here, even while the connection is open; the real
                ' OleDbConnection refuses a new connection string while open and rejects one it
                ' cannot parse.
                mConnectionString = If(value, "")
            End Set
        End Property

        ' The file named by "Data Source=", other keys (Provider, Jet OLEDB:Database Password) are
        ' read past. Backslashes are path separators.
        Public Overrides ReadOnly Property DataSource As String
            Get
                For Each sPart As String In mConnectionString.Split(";"c)
                    Dim i As Integer = sPart.IndexOf("="c)
                    If i > 0 AndAlso String.Equals(sPart.Substring(0, i).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Return sPart.Substring(i + 1).Trim().Replace("\"c, "/"c)
                    End If
                Next
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' Always empty here, open or closed; the real OleDbConnection throws
                ' InvalidOperationException while closed and gives the provider's version once
                ' open.
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(mInner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return mInner
            End Get
        End Property

        ' Jet never creates a database on Open: a missing file is an error.
        Public Overrides Sub Open()
            If mInner IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim sFile As String = DataSource
            ' A missing file raises FileNotFoundException here; the real Jet provider reports it
            ' as an OleDbException with this same message, so a Catch for OleDbException does not
            ' see it.
            If Not File.Exists(sFile) Then Throw New FileNotFoundException("Could not find file '" & sFile & "'.", sFile)
            Dim cn As New SqliteConnection("Data Source=" & sFile)
            cn.Open()
            mInner = cn
        End Sub

        Public Overrides Sub Close()
            If mInner Is Nothing Then Return
            mInner.Dispose()
            mInner = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are not available in this stub; the real
            ' OleDbConnection.BeginTransaction starts a Jet transaction.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ' Text of a saved query kept in the database file (table SavedQuery: Name, SQLText).
        Friend Function SavedQuery(sName As String) As String
            Using cmd As SqliteCommand = mInner.CreateCommand()
                cmd.CommandText = "SELECT SQLText FROM SavedQuery WHERE Name = ?"
                cmd.Parameters.Add(New SqliteParameter With {.Value = sName})
                Dim v As Object = cmd.ExecuteScalar()
                ' The real Jet provider raises this as an OleDbException, not an
                ' InvalidOperationException.
                If v Is Nothing OrElse IsDBNull(v) Then Throw New InvalidOperationException("The database engine cannot find the input table or query '" & sName & "'.")
                Return CStr(v)
            End Using
        End Function
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly mParameters As New OleDbParameterCollection
        Private mConnection As OleDbConnection

        ' Tokens the rewrite looks at: text literals (kept as they are), [@Name], @@IDENTITY and +.
        Private Shared ReadOnly JetTokens As New Regex("'(?:[^']|'')*'|\[@\w+\]|@@IDENTITY|\+", RegexOptions.IgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(sCommandText As String, oConnection As OleDbConnection)
            CommandText = sCommandText
            mConnection = oConnection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        ''' <summary>
        ''' The default is None here; the real OleDbCommand starts with Both.
        ''' </summary>
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return mConnection
            End Get
            Set(value As OleDbConnection)
                mConnection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return mConnection
            End Get
            Set(value As DbConnection)
                mConnection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        ' Jet SQL as SQLite reads it: [@Name] -> ?, @@IDENTITY -> the last ID inserted on this
        ' connection, and + next to a text literal -> ||. Everything else is left as written.
        Friend Shared Function JetToSqlite(sSql As String) As String
            Return JetTokens.Replace(sSql,
                Function(m As Match) As String
                    Select Case m.Value(0)
                        Case "'"c : Return m.Value
                        Case "["c : Return "?"
                        Case "@"c : Return "last_insert_rowid()"
                    End Select
                    If sSql.Substring(0, m.Index).TrimEnd().EndsWith("'") OrElse sSql.Substring(m.Index + 1).TrimStart().StartsWith("'") Then Return "||"
                    Return "+"
                End Function)
        End Function

        ' Parameters bind by position to the ? markers, whatever their names.
        Private Function NewSqliteCommand() As SqliteCommand
            If mConnection Is Nothing OrElse mConnection.Inner Is Nothing Then Throw New InvalidOperationException("The command requires an open and available Connection.")
            Dim sSql As String = CommandText
            If CommandType = CommandType.StoredProcedure Then sSql = mConnection.SavedQuery(sSql)
            Dim cmd As SqliteCommand = mConnection.Inner.CreateCommand()
            cmd.CommandText = JetToSqlite(sSql)
            For Each p As OleDbParameter In mParameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.StoredValue()})
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = NewSqliteCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using dr As OleDbDataReader = ExecuteReader()
                If dr.Read() Then Return dr.GetValue(0)
            End Using
            Return Nothing
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            ' The behavior argument is ignored here; the real OleDbCommand honors it, so
            ' CloseConnection, for example, closes the connection when the reader is closed.
            Dim cmd As SqliteCommand = NewSqliteCommand()
            Return New OleDbDataReader(cmd, cmd.ExecuteReader())
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Cancel and Prepare do nothing here; the real OleDbCommand tries to stop a running
        ''' command, and its Prepare prepares the statement on the provider and needs an open
        ''' connection.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(sName As String, oType As OleDbType, iSize As Integer, sSourceColumn As String)
            ParameterName = sName
            OleDbType = oType
            Size = iSize
            SourceColumn = sSourceColumn
        End Sub

        ' Precision and scale are accepted and not used.
        Public Sub New(sName As String, oType As OleDbType, iSize As Integer, eDirection As ParameterDirection, bIsNullable As Boolean,
                       bPrecision As Byte, bScale As Byte, sSourceColumn As String, eSourceVersion As DataRowVersion, oValue As Object)
            Me.New(sName, oType, iSize, sSourceColumn)
            Direction = eDirection
            IsNullable = bIsNullable
            SourceVersion = eSourceVersion
            Value = oValue
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are set independently here, and ResetDbType changes neither; in the
        ''' real OleDbParameter, setting one updates the other and ResetDbType restores the
        ''' defaults.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
        End Sub

        ' The value as the database keeps it: dates as sortable text (DBDate keeps the day only),
        ' Yes/No as 1/0, Nothing as NULL.
        Friend Function StoredValue() As Object
            If Value Is Nothing Then Return DBNull.Value
            If TypeOf Value Is Date Then
                Dim d As Date = CDate(Value)
                If OleDbType = OleDbType.DBDate Then d = d.Date
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            If TypeOf Value Is Boolean Then Return If(CBool(Value), 1, 0)
            Return Value
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly mItems As New List(Of OleDbParameter)

        Public Overloads Function Add(p As OleDbParameter) As OleDbParameter
            ' Nothing is checked on the way in, here or in the other Add, AddRange and Insert; the
            ' real collection throws ArgumentNullException for Nothing and ArgumentException for a
            ' parameter already held by another collection.
            mItems.Add(p)
            Return p
        End Function

        Public Function AddWithValue(sName As String, oValue As Object) As OleDbParameter
            Return Add(New OleDbParameter With {.ParameterName = sName, .Value = oValue})
        End Function

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return mItems(index)
            End Get
            Set(value As OleDbParameter)
                mItems(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(sName As String) As OleDbParameter
            Get
                Return CType(GetParameter(sName), OleDbParameter)
            End Get
            Set(value As OleDbParameter)
                SetParameter(sName, value)
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return mItems
            End Get
        End Property

        Public Overrides Function Add(value As Object) As Integer
            mItems.Add(CType(value, OleDbParameter))
            Return mItems.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each p As OleDbParameter In values
                mItems.Add(p)
            Next
        End Sub

        Public Overrides Sub Clear()
            mItems.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(mItems, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return mItems.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return mItems.IndexOf(TryCast(value, OleDbParameter))
        End Function

        ' Names match without regard to case.
        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return mItems.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            mItems.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            mItems.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            mItems.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            mItems.RemoveAt(NameIndex(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return mItems(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return mItems(NameIndex(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            mItems(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            mItems(NameIndex(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Private Function NameIndex(parameterName As String) As Integer
            Dim i As Integer = IndexOf(parameterName)
            If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
            Return i
        End Function
    End Class

    ' Reads SQLite rows with Jet's types: 64-bit integers (the autonumber IDs, last_insert_rowid)
    ' come back as Int32, as Jet has no wider whole numbers.
    Public Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly mCommand As SqliteCommand
        Private ReadOnly mReader As SqliteDataReader

        Friend Sub New(cmd As SqliteCommand, dr As SqliteDataReader)
            mCommand = cmd
            mReader = dr
        End Sub

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Dim t As Type = mReader.GetFieldType(ordinal)
            Return If(t Is GetType(Long), GetType(Integer), t)
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Dim v As Object = mReader.GetValue(ordinal)
            Return If(TypeOf v Is Long, CObj(CInt(v)), v)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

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

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mReader.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mReader.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mReader.RecordsAffected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return mReader.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return mReader.NextResult()
        End Function

        Public Overrides Sub Close()
            mReader.Close()
            mCommand.Dispose()
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return mReader.GetSchemaTable()
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return mReader.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return mReader.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            ' Gives SQLite's declared type names; the real OleDbDataReader gives OLE DB names such
            ' as DBTYPE_I4.
            Return mReader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return mReader.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>
        ''' From here the typed getters go through Convert, so a column can be read as any type
        ''' Convert reaches from its value; the real OleDbDataReader does no conversion and throws
        ''' InvalidCastException when the column's type differs.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return mReader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return mReader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
    End Class

    Public Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    ' Fill and Update are System.Data.Common's own; the commands are the ones above.
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdated(sender As Object, e As OleDbRowUpdatedEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(sSelectCommandText As String, oConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(sSelectCommandText, oConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Function CreateRowUpdatedEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Sub OnRowUpdated(value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, CType(value, OleDbRowUpdatedEventArgs))
        End Sub
    End Class

End Namespace
