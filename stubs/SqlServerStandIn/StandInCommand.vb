' STAND-IN for SQL Server on PostgreSQL: the command. It turns the T-SQL that LINQ to SQL writes into
' PostgreSQL and runs it through Npgsql:
'   [name] -> "name"; SELECT TOP (n) ... -> SELECT ... LIMIT n; CONVERT(type, expr) -> CAST(expr AS type);
'   SCOPE_IDENTITY() -> lastval(); statements split by a blank line -> separated by ";";
'   EXEC @RETURN_VALUE = [dbo].[Proc] @a = @p0, @ID = @p1 OUTPUT
'     -> SELECT * FROM "dbo"."Proc"(@p0, @p1) AS "RETURN_VALUE", whose result columns fill the OUTPUT
'        parameters by the names the EXEC pairs them with, and @RETURN_VALUE (0 when none).
' A function that typed parameters do not resolve (42883) is called again with untyped text parameters
' (inside a transaction, after rolling back to a savepoint taken before the call).
Imports System.Text.RegularExpressions

Public Class StandInCommand
    Inherits DbCommand

    Private ReadOnly params As New StandInParameterCollection
    Private conn As StandInConnection
    ' Function result column (an EXEC argument name) -> parameter it fills.
    Private outputs As Dictionary(Of String, String)
    Private isExec As Boolean

    Public Overrides Property CommandText As String
    Public Overrides Property CommandTimeout As Integer = 30
    Public Overrides Property CommandType As CommandType = CommandType.Text
    Public Overrides Property DesignTimeVisible As Boolean
    Public Overrides Property UpdatedRowSource As UpdateRowSource
    Protected Overrides Property DbTransaction As DbTransaction

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return conn
        End Get
        Set(value As DbConnection)
            conn = CType(value, StandInConnection)
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return params
        End Get
    End Property

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return New StandInParameter
    End Function

    Public Overrides Sub Cancel()
    End Sub

    Public Overrides Sub Prepare()
    End Sub

    Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
        Dim reader = Run()
        If isExec Then SetReturnValue(0)
        Return New StandInDataReader(reader)
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Using reader = Run()
            If Not isExec Then
                reader.Close()
                Return reader.RecordsAffected
            End If
            Dim ret As Object = Nothing
            If reader.Read() Then
                For i = 0 To reader.FieldCount - 1
                    If reader.GetName(i) = "RETURN_VALUE" Then
                        ret = reader.GetValue(i)
                    ElseIf outputs.ContainsKey(reader.GetName(i)) Then
                        params(outputs(reader.GetName(i))).Value = reader.GetValue(i)
                    End If
                Next
            End If
            SetReturnValue(If(ret Is Nothing OrElse ret Is DBNull.Value, 0, Convert.ToInt32(ret)))
            Return -1
        End Using
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Using reader = ExecuteDbDataReader(CommandBehavior.Default)
            Return If(reader.Read(), reader.GetValue(0), Nothing)
        End Using
    End Function

    Private Sub SetReturnValue(value As Integer)
        Dim i = params.IndexOf("@RETURN_VALUE")
        If i >= 0 Then params(i).Value = value
    End Sub

    Private Function Run() As NpgsqlDataReader
        Dim sql = ToPostgres(CommandText)
        Dim savepoint = conn.InTransaction AndAlso Regex.IsMatch(sql, "(?<!INTO )""\w+""\.""\w+""\(")
        If savepoint Then Exec("SAVEPOINT standin")
        Try
            Return Build(sql, False).ExecuteReader()
        Catch ex As PostgresException When ex.SqlState = "42883" AndAlso params.Count > 0
            If savepoint Then Exec("ROLLBACK TO SAVEPOINT standin")
            Return Build(sql, True).ExecuteReader()
        End Try
    End Function

    Private Sub Exec(sql As String)
        Using cmd As New NpgsqlCommand(sql, conn.Npg)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Build(sql As String, untyped As Boolean) As NpgsqlCommand
        Dim cmd As New NpgsqlCommand(sql, conn.Npg) With {.CommandTimeout = CommandTimeout}
        For Each p As StandInParameter In params
            If p.Direction <> ParameterDirection.Output AndAlso p.Direction <> ParameterDirection.ReturnValue Then
                cmd.Parameters.Add(p.ToNpgsql(untyped))
            End If
        Next
        Return cmd
    End Function

    Private Function ToPostgres(sql As String) As String
        sql = Regex.Replace(sql, "\[([^\]]*)\]", """$1""")
        sql = Regex.Replace(sql, "SCOPE_IDENTITY\(\)", "lastval()", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\r?\n[ \t]*\r?\n", ";" & vbLf)
        sql = ToCasts(sql)
        sql = ToLimits(sql)
        Dim m = Regex.Match(sql, "^\s*EXEC\s+(?:@RETURN_VALUE\s*=\s*)?(""[^""]+""(?:\.""[^""]+"")*)(.*)$", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
        isExec = m.Success
        If Not isExec Then Return sql
        outputs = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim args As New List(Of String)
        For Each a As Match In Regex.Matches(m.Groups(2).Value, "@(\w+)\s*=\s*([^,\s]+)(\s+OUTPUT)?", RegexOptions.IgnoreCase)
            args.Add(a.Groups(2).Value)
            If a.Groups(3).Success Then outputs(a.Groups(1).Value) = a.Groups(2).Value
        Next
        Return "SELECT * FROM " & m.Groups(1).Value & "(" & String.Join(", ", args) & ") AS ""RETURN_VALUE"""
    End Function

    ' CONVERT(type, expr) -> CAST(expr AS type), with the PostgreSQL name of the type.
    Private Shared Function ToCasts(sql As String) As String
        Dim m = Regex.Match(sql, "\bCONVERT\(", RegexOptions.IgnoreCase)
        While m.Success
            Dim start = m.Index + m.Length
            Dim comma = ScanTo(sql, start, ","c)
            Dim close = ScanTo(sql, comma + 1, ")"c)
            Dim expr = sql.Substring(comma + 1, close - comma - 1)
            Dim style = ScanTo(expr, 0, ","c)
            If style < expr.Length Then expr = expr.Substring(0, style)
            sql = sql.Substring(0, m.Index) & "CAST(" & expr.Trim() & " AS " & PgType(sql.Substring(start, comma - start)) & ")" & sql.Substring(close + 1)
            m = Regex.Match(sql, "\bCONVERT\(", RegexOptions.IgnoreCase)
        End While
        Return sql
    End Function

    ' SELECT TOP (n) ... -> SELECT ... LIMIT n at the end of that select (its closing parenthesis or ";").
    Private Shared Function ToLimits(sql As String) As String
        Dim m = Regex.Match(sql, "\bTOP\s*\(([^)]*)\)\s*", RegexOptions.IgnoreCase)
        While m.Success
            Dim rest = sql.Substring(m.Index + m.Length)
            Dim stopAt = Math.Min(ScanTo(rest, 0, ")"c), ScanTo(rest, 0, ";"c))
            sql = sql.Substring(0, m.Index) & rest.Substring(0, stopAt).TrimEnd() & " LIMIT " & m.Groups(1).Value & rest.Substring(stopAt)
            m = Regex.Match(sql, "\bTOP\s*\(([^)]*)\)\s*", RegexOptions.IgnoreCase)
        End While
        Return sql
    End Function

    ' Position of the first c at parenthesis depth 0 from start (the text's length when none).
    Private Shared Function ScanTo(s As String, start As Integer, c As Char) As Integer
        Dim depth = 0
        For i = start To s.Length - 1
            If s(i) = c AndAlso depth = 0 Then Return i
            If s(i) = "("c Then depth += 1
            If s(i) = ")"c Then depth -= 1
        Next
        Return s.Length
    End Function

    Private Shared Function PgType(sqlType As String) As String
        Dim m = Regex.Match(sqlType.Trim(), "^(\w+)\s*(\(.*\))?$")
        Dim size = m.Groups(2).Value
        Select Case m.Groups(1).Value.ToLowerInvariant()
            Case "int", "bit" : Return "integer"
            Case "bigint" : Return "bigint"
            Case "smallint", "tinyint" : Return "smallint"
            Case "decimal", "numeric" : Return "numeric" & size
            Case "money", "smallmoney" : Return "numeric"
            Case "nvarchar", "varchar" : Return If(size.ToUpperInvariant().Contains("MAX"), "text", "varchar" & size)
            Case "nchar", "char" : Return "char" & size
            Case "text", "ntext" : Return "text"
            Case "datetime", "datetime2", "smalldatetime" : Return "timestamp"
            Case "date" : Return "date"
            Case "float" : Return "double precision"
            Case "real" : Return "real"
            Case Else : Return sqlType
        End Select
    End Function
End Class
