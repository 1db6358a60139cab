Imports Oracle.ManagedDataAccess.Client

''' <summary>
''' Connections and package calls on the card system: eTname.local is the floor database
''' (APIFLOOR), eTname.central the central one (APICENTRAL).
''' </summary>
Public Class OraclePackageHelper
    Public Function sConexionString_local() As String
        Return My.Settings.OctaLocalConnectionString
    End Function

    Private Function sConexionString(ByVal p_tname As eTname) As String
        If p_tname = eTname.local Then Return sConexionString_local()
        Return My.Settings.OctaCentralConnectionString
    End Function

    Public Function DevuelveDatos(ByVal sinsql As String, ByVal p_tname As eTname) As DataTable
        Dim dt As New DataTable
        Using Ora As New OracleConnection(sConexionString(p_tname))
            Ora.Open()
            Dim da As New OracleDataAdapter(New OracleCommand(sinsql, Ora))
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Opens a connection, runs SP_Name as a stored procedure with arrPrm in order, and closes it.
    ''' </summary>
    Public Sub ExecuteProcedureNew(ByVal OraCommand As OracleCommand, ByVal SP_Name As String, ByVal arrPrm() As OracleParameter, ByVal p_tname As eTname)
        Using Ora As New OracleConnection(sConexionString(p_tname))
            Ora.Open()
            OraCommand.Connection = Ora
            OraCommand.CommandText = SP_Name
            OraCommand.CommandType = CommandType.StoredProcedure
            OraCommand.Parameters.AddRange(arrPrm)
            OraCommand.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Runs the command as the caller prepared it, on its own open connection, and closes that.
    ''' </summary>
    Public Sub ExecuteProcedureNew2(ByVal OraCommand As OracleCommand, ByVal SP_Name As String, ByVal p_tname As eTname)
        Try
            OraCommand.ExecuteNonQuery()
        Finally
            OraCommand.Connection.Close()
        End Try
    End Sub
End Class
