' Stand-in for SQL Server Compact 3.5's ADO.NET provider (System.Data.SqlServerCe), which LINQ to SQL
' loads through the invariant name "System.Data.SqlServerCe.3.5" when a connection string's Data
' Source ends in ".sdf". Each class wraps its Mono.Data.Sqlite counterpart and hands every call to it,
' so the host's database is an SQLite file here (see stubs/syvoza.sql).
Public Class SqlCeProviderFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New SqlCeProviderFactory()

    ''' <summary>
    ''' Only CreateConnection is overridden, so the factory's other Create methods keep
    ''' DbProviderFactory's behaviour and give null, whereas the SQL Server Compact factory returns
    ''' its own command, parameter, builder and adapter objects.
    ''' </summary>
    Public Overrides Function CreateConnection() As DbConnection
        Return New SqlCeConnection()
    End Function
End Class

Public Class SqlCeConnection
    Inherits DbConnection

    Friend ReadOnly Inner As New SqliteConnection()

    Public Overrides Property ConnectionString As String
        Get
            Return Inner.ConnectionString
        End Get
        Set(ByVal value As String)
            Inner.ConnectionString = value
        End Set
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return Inner.Database
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return Inner.DataSource
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return Inner.ServerVersion
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
        Inner.ChangeDatabase(databaseName)
    End Sub

    Public Overrides Sub Close()
        Inner.Close()
    End Sub

    Public Overrides Sub Open()
        Inner.Open()
    End Sub

    Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
        ' The transaction returned is Mono.Data.Sqlite's own, not wrapped, unlike the real
        ' provider, which returns an SqlCeTransaction; SqlCeCommand's DbTransaction setter passes
        ' it back to SQLite unchanged.
        Return Inner.BeginTransaction(isolationLevel)
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New SqlCeCommand(Inner.CreateCommand())
    End Function
End Class

Public Class SqlCeCommand
    Inherits DbCommand

    Private ReadOnly Inner As SqliteCommand

    Friend Sub New(ByVal inner As SqliteCommand)
        Me.Inner = inner
    End Sub

    Public Overrides Property CommandText As String
        Get
            Return Inner.CommandText
        End Get
        Set(ByVal value As String)
            Inner.CommandText = value
        End Set
    End Property

    Public Overrides Property CommandTimeout As Integer
        Get
            Return Inner.CommandTimeout
        End Get
        Set(ByVal value As Integer)
            Inner.CommandTimeout = value
        End Set
    End Property

    Public Overrides Property CommandType As CommandType
        Get
            Return Inner.CommandType
        End Get
        Set(ByVal value As CommandType)
            Inner.CommandType = value
        End Set
    End Property

    Public Overrides Property DesignTimeVisible As Boolean
        Get
            Return Inner.DesignTimeVisible
        End Get
        Set(ByVal value As Boolean)
            Inner.DesignTimeVisible = value
        End Set
    End Property

    Public Overrides Property UpdatedRowSource As UpdateRowSource
        Get
            Return Inner.UpdatedRowSource
        End Get
        Set(ByVal value As UpdateRowSource)
            Inner.UpdatedRowSource = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            ' Returns the wrapped SqliteConnection rather than the SqlCeConnection that was set,
            ' unlike the real SqlCeCommand, which gives back its SqlCeConnection.
            Return Inner.Connection
        End Get
        Set(ByVal value As DbConnection)
            Inner.Connection = DirectCast(value, SqlCeConnection).Inner
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return Inner.Parameters
        End Get
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return Inner.Transaction
        End Get
        Set(ByVal value As DbTransaction)
            Inner.Transaction = value
        End Set
    End Property

    Public Overrides Sub Cancel()
        Inner.Cancel()
    End Sub

    Public Overrides Sub Prepare()
        Inner.Prepare()
    End Sub

    Public Overrides Function ExecuteNonQuery() As Integer
        Return Inner.ExecuteNonQuery()
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Return Inner.ExecuteScalar()
    End Function

    Protected Overrides Function CreateDbParameter() As DbParameter
        ' The parameters made here and those in DbParameterCollection are SQLite's, where the real
        ' command uses SqlCeParameter.
        Return Inner.CreateParameter()
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return New SqlCeDataReader(Inner.ExecuteReader(behavior))
    End Function
End Class

''' <summary>
''' LINQ to SQL reads its rows through this type's own methods, so every reader the commands return
''' is one of these.
''' </summary>
Public Class SqlCeDataReader
    Inherits DbDataReader

    Private ReadOnly Inner As SqliteDataReader

    Friend Sub New(ByVal inner As SqliteDataReader)
        Me.Inner = inner
    End Sub

    Public Overrides ReadOnly Property Depth As Integer
        Get
            Return Inner.Depth
        End Get
    End Property

    Public Overrides ReadOnly Property FieldCount As Integer
        Get
            Return Inner.FieldCount
        End Get
    End Property

    Public Overrides ReadOnly Property HasRows As Boolean
        Get
            Return Inner.HasRows
        End Get
    End Property

    Public Overrides ReadOnly Property IsClosed As Boolean
        Get
            Return Inner.IsClosed
        End Get
    End Property

    Public Overrides ReadOnly Property RecordsAffected As Integer
        Get
            Return Inner.RecordsAffected
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
        Get
            Return Inner(ordinal)
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return Inner(name)
        End Get
    End Property

    Public Overrides Sub Close()
        Inner.Close()
    End Sub

    Public Overrides Function Read() As Boolean
        Return Inner.Read()
    End Function

    Public Overrides Function NextResult() As Boolean
        Return Inner.NextResult()
    End Function

    Public Overrides Function GetSchemaTable() As DataTable
        Return Inner.GetSchemaTable()
    End Function

    Public Overrides Function GetEnumerator() As IEnumerator
        Return Inner.GetEnumerator()
    End Function

    Public Overrides Function GetName(ByVal ordinal As Integer) As String
        Return Inner.GetName(ordinal)
    End Function

    Public Overrides Function GetOrdinal(ByVal name As String) As Integer
        Return Inner.GetOrdinal(name)
    End Function

    Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
        Return Inner.GetDataTypeName(ordinal)
    End Function

    Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
        Return Inner.GetFieldType(ordinal)
    End Function

    Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
        Return Inner.IsDBNull(ordinal)
    End Function

    Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
        Return Inner.GetValue(ordinal)
    End Function

    Public Overrides Function GetValues(ByVal values As Object()) As Integer
        Return Inner.GetValues(values)
    End Function

    Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
        Return Inner.GetBoolean(ordinal)
    End Function

    Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
        Return Inner.GetByte(ordinal)
    End Function

    Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Return Inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
        Return Inner.GetChar(ordinal)
    End Function

    Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Return Inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
        Return Inner.GetDateTime(ordinal)
    End Function

    Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
        Return Inner.GetDecimal(ordinal)
    End Function

    Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
        Return Inner.GetDouble(ordinal)
    End Function

    Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
        Return Inner.GetFloat(ordinal)
    End Function

    Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
        Return Inner.GetGuid(ordinal)
    End Function

    Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
        Return Inner.GetInt16(ordinal)
    End Function

    Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
        Return Inner.GetInt32(ordinal)
    End Function

    Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
        Return Inner.GetInt64(ordinal)
    End Function

    Public Overrides Function GetString(ByVal ordinal As Integer) As String
        Return Inner.GetString(ordinal)
    End Function
End Class
