' STAND-IN for Oracle.ManagedDataAccess (Oracle's managed client, which no registry serves).
' Only the members CapaDatos calls, running on PostgreSQL through Npgsql: ":name" placeholders
' become Npgsql parameters, and a stored procedure call "schema.package.proc" runs as
' SELECT * FROM schema.package.proc(inputs), whose result row fills the output parameters by name.
' Inputs are bound as untyped text, so PostgreSQL converts them to each function's own types. A
' parameter with a declared OracleDbType is first converted to that type, inputs and outputs alike,
' as the client does: whole-number types round or overflow, and LONG (a character type) is text.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Oracle.ManagedDataAccess.Client

    Public Enum OracleDbType
        [Date]
        [Decimal]
        Int16
        Int32
        Int64
        [Long]
        Varchar2
    End Enum

    Public Class OracleConnection
        Implements IDisposable

        Friend ReadOnly Npg As NpgsqlConnection

        Public Sub New(connectionString As String)
            Npg = New NpgsqlConnection(connectionString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Npg.State
            End Get
        End Property

        Public Sub Open()
            Npg.Open()
        End Sub

        Public Sub Close()
            Npg.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Npg.Dispose()
        End Sub
    End Class

    Public Class OracleParameter
        Public Property ParameterName As String
        Public Property OracleDbType As OracleDbType?
        Public Property Direction As ParameterDirection = ParameterDirection.Input
        Public Property Value As Object
        Public Property Size As Integer

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OracleParameterCollection
        Inherits System.Collections.ObjectModel.Collection(Of OracleParameter)

        Public Overloads Function Add(name As String, type As OracleDbType) As OracleParameter
            Dim p As New OracleParameter With {.ParameterName = name, .OracleDbType = type}
            Add(p)
            Return p
        End Function

        Public Overloads Function Add(name As String, value As Object) As OracleParameter
            Dim p As New OracleParameter(name, value)
            Add(p)
            Return p
        End Function

        Public Sub AddRange(parameters As OracleParameter())
            For Each p In parameters
                Add(p)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As OracleParameter
            Get
                Return Me.First(Function(p) String.Equals(p.ParameterName, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class OracleCommand
        Implements IDisposable

        Public Property Connection As OracleConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OracleConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ' A value converted to the parameter's declared type; as it is when none was declared.
        Private Shared Function Typed(p As OracleParameter, value As Object) As Object
            If value Is Nothing OrElse value Is DBNull.Value OrElse Not p.OracleDbType.HasValue Then Return value
            Select Case p.OracleDbType.Value
                Case OracleDbType.Int16 : Return Convert.ToInt16(value, CultureInfo.InvariantCulture)
                Case OracleDbType.Int32 : Return Convert.ToInt32(value, CultureInfo.InvariantCulture)
                Case OracleDbType.Int64 : Return Convert.ToInt64(value, CultureInfo.InvariantCulture)
                Case OracleDbType.Decimal : Return Convert.ToDecimal(value, CultureInfo.InvariantCulture)
                Case OracleDbType.Long, OracleDbType.Varchar2 : Return Convert.ToString(value, CultureInfo.InvariantCulture)
            End Select
            Return value
        End Function

        ' Untyped text binding lets PostgreSQL pick each function's parameter type, as Oracle converts binds.
        Private Shared Function Bind(p As OracleParameter, name As String) As NpgsqlParameter
            Dim np As New NpgsqlParameter(name, NpgsqlTypes.NpgsqlDbType.Unknown)
            Dim value = Typed(p, p.Value)
            If value Is Nothing OrElse value Is DBNull.Value Then
                np.Value = DBNull.Value
            ElseIf TypeOf value Is Date Then
                np.Value = CDate(value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            Else
                np.Value = Convert.ToString(value, CultureInfo.InvariantCulture)
            End If
            Return np
        End Function

        Friend Function ToNpgsql() As NpgsqlCommand
            Dim cmd As New NpgsqlCommand With {.Connection = Connection.Npg}
            If CommandType = CommandType.StoredProcedure Then
                Dim args As New List(Of String)
                For Each p In Parameters.Where(Function(x) x.Direction = ParameterDirection.Input OrElse x.Direction = ParameterDirection.InputOutput)
                    args.Add("@p" & args.Count)
                    cmd.Parameters.Add(Bind(p, "p" & (args.Count - 1)))
                Next
                cmd.CommandText = "SELECT * FROM " & CommandText & "(" & String.Join(", ", args) & ")"
            Else
                cmd.CommandText = Regex.Replace(CommandText, "(?<![:\w]):(\w+)", "@$1")
                For Each p In Parameters
                    cmd.Parameters.Add(Bind(p, p.ParameterName))
                Next
            End If
            Return cmd
        End Function

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(ToNpgsql().ExecuteReader())
        End Function

        ' Runs the procedure; its result row fills its output parameters by name.
        Public Function ExecuteNonQuery() As Integer
            Using reader = ToNpgsql().ExecuteReader()
                If reader.Read() Then
                    For Each p In Parameters.Where(Function(x) x.Direction <> ParameterDirection.Input)
                        For i = 0 To reader.FieldCount - 1
                            If String.Equals(reader.GetName(i), p.ParameterName, StringComparison.OrdinalIgnoreCase) Then p.Value = Typed(p, reader.GetValue(i))
                        Next
                    Next
                End If
                ' This stub always returns -1, while the client returns the number of rows
                ' affected by an INSERT, UPDATE or DELETE.
                Return -1
            End Using
        End Function

        ''' <summary>
        ''' The body is empty in this stub, while the client's command releases its resources on
        ''' Dispose.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OracleDataReader
        Implements IDisposable

        Private ReadOnly reader As NpgsqlDataReader

        Friend Sub New(reader As NpgsqlDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Public Function GetValue(i As Integer) As Object
            Return reader.GetValue(i)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            reader.Dispose()
        End Sub
    End Class

    Public Class OracleDataAdapter
        Public Property SelectCommand As OracleCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OracleCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ''' <summary>
        ''' This stub needs the connection to be open already and returns the table's total row
        ''' count. The client's adapter, a DbDataAdapter, opens and closes a closed connection
        ''' itself and returns the number of rows it added.
        ''' </summary>
        Public Function Fill(table As DataTable) As Integer
            Using reader = SelectCommand.ToNpgsql().ExecuteReader()
                table.Load(reader)
            End Using
            Return table.Rows.Count
        End Function
    End Class

End Namespace
