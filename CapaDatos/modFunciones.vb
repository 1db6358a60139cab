' Runs SQL Server commands for callers and returns results as DataTables. DevuelveDatos and
' Ejecuta_ABM take raw SQL plus the name of a connection string from the application
' configuration. Each opens a fresh SqlConnection for the single call and closes it in a Finally
' block. LinqToDataTable instead runs a LINQ to SQL query on the DataContext's own connection.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Linq

Module modFunciones
    Public Function DevuelveDatos(ByVal sinsql As String, ByVal sConn As String) As DataTable
        Dim sConnString As String
        Dim cfgCadenasDeConexion As ConnectionStringSettingsCollection = ConfigurationManager.ConnectionStrings
        ' Item returns Nothing for an unknown name, so ToString then throws a
        ' NullReferenceException.
        sConnString = cfgCadenasDeConexion.Item(sConn).ToString
        Dim db As SqlConnection = New SqlConnection(sConnString)
        Dim Cmd = New SqlCommand(sinsql, db)
        ' A CommandTimeout of 0 lets the query run with no time limit.
        Cmd.CommandTimeout = 0
        Dim Da As New SqlDataAdapter
        Da.SelectCommand = Cmd
        db.Open()
        Dim Dt As New DataTable
        Try
            Da.Fill(Dt)
        Finally
            db.Close()
        End Try
        Return Dt

    End Function

    Public Sub Ejecuta_ABM(ByVal sinsql As String, ByVal sConn As String)
        Dim sConnString As String
        Dim cfgCadenasDeConexion As ConnectionStringSettingsCollection = ConfigurationManager.ConnectionStrings
        sConnString = cfgCadenasDeConexion.Item(sConn).ToString
        Dim db As SqlConnection = New SqlConnection(sConnString)
        Dim Cmd = New SqlCommand(sinsql, db)
        Cmd.CommandTimeout = 0
        db.Open()
        Try
            Cmd.ExecuteNonQuery()
        Finally
            db.Close()
        End Try
    End Sub
    Public Function LinqToDataTable(ByVal ctx As System.Data.Linq.DataContext, ByVal query As Object) As DataTable
        If query Is Nothing Then
            Throw New ArgumentNullException("query")
        End If
        Dim cmd As IDbCommand = ctx.GetCommand(TryCast(query, System.Linq.IQueryable))
        Dim da As New SqlClient.SqlDataAdapter()
        da.SelectCommand = CType(cmd, SqlClient.SqlCommand)
        Dim dt As New DataTable("sd")
        Try
            cmd.Connection.Open()
            ' FillSchema first copies column types and keys from the source, so Fill then loads
            ' rows into a typed table.
            da.FillSchema(dt, SchemaType.Source)
            da.Fill(dt)
        Finally
            cmd.Connection.Close()
        End Try
        Return dt
    End Function
End Module
