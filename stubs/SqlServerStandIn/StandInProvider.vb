' STAND-IN for SQL Server on PostgreSQL: the provider factory, connection, transaction, parameters
' and data reader that LINQ to SQL uses, over Npgsql. The connection string is an Npgsql one; the
' server version reported makes LINQ to SQL write SQL Server 2008 T-SQL, which StandInCommand turns
' into PostgreSQL. Bit values are integers 0/1 in the database.
Imports System.Globalization
Imports NpgsqlTypes

''' <summary>
''' Only connections are created here. CreateCommand, CreateParameter and the other factory methods
''' keep the DbProviderFactory default of Nothing, whereas SqlClientFactory returns its own command,
''' parameter and other objects.
''' </summary>
Public NotInheritable Class StandInFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New StandInFactory

    Public Overrides Function CreateConnection() As DbConnection
        Return New StandInConnection
    End Function
End Class

Public Class StandInConnection
    Inherits DbConnection

    Friend ReadOnly Npg As New NpgsqlConnection
    Friend LocalTransaction As StandInTransaction

    Public Overrides Property ConnectionString As String
        Get
            Return Npg.ConnectionString
        End Get
        Set(value As String)
            Npg.ConnectionString = value
        End Set
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return Npg.Database
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return Npg.DataSource
        End Get
    End Property

    ' LINQ to SQL picks its SQL Server 2008 mode from a version that is not 2000 or 2005.
    Public Overrides ReadOnly Property ServerVersion As String
        Get
            ' This value is fixed whatever server Npg reaches, and it is returned even while the
            ' connection is closed. SqlConnection instead reports the version of the server it is
            ' connected to and throws while closed.
            Return "10.00.1600"
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return Npg.State
        End Get
    End Property

    ' Npgsql enlists in the ambient TransactionScope on Open.
    Public Overrides Sub Open()
        Npg.Open()
    End Sub

    ' LINQ to SQL enlists its connection in the ambient transaction itself.
    Public Overrides Sub EnlistTransaction(transaction As System.Transactions.Transaction)
        Npg.EnlistTransaction(transaction)
    End Sub

    Public Overrides Sub Close()
        LocalTransaction = Nothing
        Npg.Close()
    End Sub

    Public Overrides Sub ChangeDatabase(databaseName As String)
        Npg.ChangeDatabase(databaseName)
    End Sub

    Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
        LocalTransaction = New StandInTransaction(Me, Npg.BeginTransaction(isolationLevel))
        Return LocalTransaction
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New StandInCommand With {.Connection = Me}
    End Function

    Friend ReadOnly Property InTransaction As Boolean
        Get
            Return LocalTransaction IsNot Nothing OrElse System.Transactions.Transaction.Current IsNot Nothing
        End Get
    End Property

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Npg.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

Public Class StandInTransaction
    Inherits DbTransaction

    Private ReadOnly owner As StandInConnection
    Friend ReadOnly Npg As NpgsqlTransaction

    Friend Sub New(owner As StandInConnection, npg As NpgsqlTransaction)
        Me.owner = owner
        Me.Npg = npg
    End Sub

    Protected Overrides ReadOnly Property DbConnection As DbConnection
        Get
            Return owner
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
        Get
            Return Npg.IsolationLevel
        End Get
    End Property

    Public Overrides Sub Commit()
        Npg.Commit()
        owner.LocalTransaction = Nothing
    End Sub

    Public Overrides Sub Rollback()
        Npg.Rollback()
        owner.LocalTransaction = Nothing
    End Sub
End Class

Public Class StandInParameter
    Inherits DbParameter

    Private Shared ReadOnly PgTypes As New Dictionary(Of SqlDbType, NpgsqlDbType) From {
        {SqlDbType.Int, NpgsqlDbType.Integer}, {SqlDbType.BigInt, NpgsqlDbType.Bigint},
        {SqlDbType.SmallInt, NpgsqlDbType.Smallint}, {SqlDbType.TinyInt, NpgsqlDbType.Smallint},
        {SqlDbType.Bit, NpgsqlDbType.Integer}, {SqlDbType.Decimal, NpgsqlDbType.Numeric},
        {SqlDbType.Money, NpgsqlDbType.Numeric}, {SqlDbType.SmallMoney, NpgsqlDbType.Numeric},
        {SqlDbType.NVarChar, NpgsqlDbType.Varchar}, {SqlDbType.VarChar, NpgsqlDbType.Varchar},
        {SqlDbType.NChar, NpgsqlDbType.Char}, {SqlDbType.Char, NpgsqlDbType.Char},
        {SqlDbType.Text, NpgsqlDbType.Text}, {SqlDbType.NText, NpgsqlDbType.Text},
        {SqlDbType.DateTime, NpgsqlDbType.Timestamp}, {SqlDbType.DateTime2, NpgsqlDbType.Timestamp},
        {SqlDbType.SmallDateTime, NpgsqlDbType.Timestamp}, {SqlDbType.Date, NpgsqlDbType.Date},
        {SqlDbType.Float, NpgsqlDbType.Double}, {SqlDbType.Real, NpgsqlDbType.Real}}

    Private sqlType As SqlDbType?

    ' Set by LINQ to SQL (through reflection) from the column or parameter's declared type.
    Public Property SqlDbType As SqlDbType
        Get
            ' An unset type reads as Variant in this stub. SqlParameter with no type and no value
            ' reports NVarChar instead.
            Return sqlType.GetValueOrDefault(SqlDbType.Variant)
        End Get
        Set(value As SqlDbType)
            sqlType = value
        End Set
    End Property

    Public Overrides Property DbType As DbType
    Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
    Public Overrides Property IsNullable As Boolean
    Public Overrides Property ParameterName As String
    Public Overrides Property Size As Integer
    Public Overrides Property SourceColumn As String
    Public Overrides Property SourceColumnNullMapping As Boolean
    Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
    Public Overrides Property Value As Object

    Public Overrides Sub ResetDbType()
        sqlType = Nothing
    End Sub

    ' Typed from the declared SQL Server type; untyped text lets PostgreSQL take a function's own types.
    Friend Function ToNpgsql(untyped As Boolean) As NpgsqlParameter
        Dim v As Object = If(Value, DBNull.Value)
        If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
        If TypeOf v Is Char Then v = v.ToString()
        If TypeOf v Is Byte Then v = CShort(v)
        Dim np As New NpgsqlParameter With {.ParameterName = ParameterName}
        If untyped Then
            np.NpgsqlDbType = NpgsqlDbType.Unknown
            If TypeOf v Is Date Then
                v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss.ffffff", CultureInfo.InvariantCulture)
            ElseIf v IsNot DBNull.Value Then
                v = Convert.ToString(v, CultureInfo.InvariantCulture)
            End If
        ElseIf sqlType.HasValue AndAlso PgTypes.ContainsKey(sqlType.Value) Then
            np.NpgsqlDbType = PgTypes(sqlType.Value)
        End If
        np.Value = v
        Return np
    End Function
End Class

Public Class StandInParameterCollection
    Inherits DbParameterCollection

    Private ReadOnly items As New List(Of StandInParameter)

    Public Overrides ReadOnly Property Count As Integer
        Get
            Return items.Count
        End Get
    End Property

    Public Overrides ReadOnly Property SyncRoot As Object
        Get
            Return items
        End Get
    End Property

    Public Overrides Function Add(value As Object) As Integer
        items.Add(CType(value, StandInParameter))
        Return items.Count - 1
    End Function

    Public Overrides Sub AddRange(values As Array)
        For Each v In values
            Add(v)
        Next
    End Sub

    Public Overrides Sub Clear()
        items.Clear()
    End Sub

    Public Overrides Function Contains(value As Object) As Boolean
        Return items.Contains(TryCast(value, StandInParameter))
    End Function

    Public Overrides Function Contains(value As String) As Boolean
        Return IndexOf(value) >= 0
    End Function

    Public Overrides Sub CopyTo(array As Array, index As Integer)
        CType(items, ICollection).CopyTo(array, index)
    End Sub

    Public Overrides Function GetEnumerator() As IEnumerator
        Return items.GetEnumerator()
    End Function

    Protected Overrides Function GetParameter(index As Integer) As DbParameter
        Return items(index)
    End Function

    Protected Overrides Function GetParameter(parameterName As String) As DbParameter
        Return items(IndexOf(parameterName))
    End Function

    Public Overrides Function IndexOf(value As Object) As Integer
        Return items.IndexOf(TryCast(value, StandInParameter))
    End Function

    Public Overrides Function IndexOf(parameterName As String) As Integer
        Return items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Overrides Sub Insert(index As Integer, value As Object)
        items.Insert(index, CType(value, StandInParameter))
    End Sub

    Public Overrides Sub Remove(value As Object)
        items.Remove(TryCast(value, StandInParameter))
    End Sub

    Public Overrides Sub RemoveAt(index As Integer)
        items.RemoveAt(index)
    End Sub

    Public Overrides Sub RemoveAt(parameterName As String)
        items.RemoveAt(IndexOf(parameterName))
    End Sub

    Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
        items(index) = CType(value, StandInParameter)
    End Sub

    Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
        items(IndexOf(parameterName)) = CType(value, StandInParameter)
    End Sub
End Class

' Typed getters convert what PostgreSQL returns, so GetBoolean answers from a 0/1 integer.
Public Class StandInDataReader
    Inherits DbDataReader

    Private ReadOnly reader As NpgsqlDataReader

    Friend Sub New(reader As NpgsqlDataReader)
        Me.reader = reader
    End Sub

    Public Overrides ReadOnly Property Depth As Integer
        Get
            Return reader.Depth
        End Get
    End Property

    Public Overrides ReadOnly Property FieldCount As Integer
        Get
            Return reader.FieldCount
        End Get
    End Property

    Public Overrides ReadOnly Property HasRows As Boolean
        Get
            Return reader.HasRows
        End Get
    End Property

    Public Overrides ReadOnly Property IsClosed As Boolean
        Get
            Return reader.IsClosed
        End Get
    End Property

    Public Overrides ReadOnly Property RecordsAffected As Integer
        Get
            Return reader.RecordsAffected
        End Get
    End Property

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

    Public Overrides Sub Close()
        reader.Close()
    End Sub

    Public Overrides Function GetSchemaTable() As DataTable
        Return reader.GetSchemaTable()
    End Function

    Public Overrides Function Read() As Boolean
        Return reader.Read()
    End Function

    Public Overrides Function NextResult() As Boolean
        Return reader.NextResult()
    End Function

    Public Overrides Function GetName(ordinal As Integer) As String
        Return reader.GetName(ordinal)
    End Function

    Public Overrides Function GetOrdinal(name As String) As Integer
        Return reader.GetOrdinal(name)
    End Function

    Public Overrides Function GetDataTypeName(ordinal As Integer) As String
        Return reader.GetDataTypeName(ordinal)
    End Function

    Public Overrides Function GetFieldType(ordinal As Integer) As Type
        Return reader.GetFieldType(ordinal)
    End Function

    Public Overrides Function GetValue(ordinal As Integer) As Object
        Return reader.GetValue(ordinal)
    End Function

    Public Overrides Function GetValues(values() As Object) As Integer
        Return reader.GetValues(values)
    End Function

    Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
        Return reader.IsDBNull(ordinal)
    End Function

    Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
        Return Convert.ToBoolean(GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function GetByte(ordinal As Integer) As Byte
        Return Convert.ToByte(GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function GetChar(ordinal As Integer) As Char
        Return Convert.ToChar(GetValue(ordinal), CultureInfo.InvariantCulture)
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

    Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
        Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function GetDouble(ordinal As Integer) As Double
        Return Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function GetFloat(ordinal As Integer) As Single
        Return Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function GetDateTime(ordinal As Integer) As Date
        Return Convert.ToDateTime(GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function GetString(ordinal As Integer) As String
        ' A NULL column gives an empty string here, because Convert.ToString turns DBNull into
        ' one, and a column of any other type is turned into text. SqlDataReader.GetString throws
        ' in both cases.
        Return Convert.ToString(GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function GetGuid(ordinal As Integer) As Guid
        Return reader.GetGuid(ordinal)
    End Function

    Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
        Return reader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
        Return reader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetEnumerator() As IEnumerator
        Return CType(reader, IEnumerable).GetEnumerator()
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then reader.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
