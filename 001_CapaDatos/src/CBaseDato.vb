Imports System.Configuration
Imports System.Data.Common

Public Class CBaseDato
    ''' <summary>
    ''' A new SalaDataContext on a connection made by the provider that the connection string's
    ''' providerName names, with that connection string (the setting's default when the config has none).
    ''' </summary>
    Public Shared Function getConexionDirecta() As SalaDataContext
        Dim oSetting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("CapaDatos.My.MySettings.ParcialSalaConnectionString")
        Dim sProveedor As String = If(oSetting Is Nothing OrElse String.IsNullOrEmpty(oSetting.ProviderName), "System.Data.SqlClient", oSetting.ProviderName)
        Dim oConexion As DbConnection = DbProviderFactories.GetFactory(sProveedor).CreateConnection()
        oConexion.ConnectionString = If(oSetting Is Nothing, My.Settings.ParcialSalaConnectionString, oSetting.ConnectionString)
        Return New SalaDataContext(oConexion)
    End Function
End Class
