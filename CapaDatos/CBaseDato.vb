Imports System.Configuration
Imports System.Data.Common

Public Class CBaseDato
    ''' <summary>
    ''' A new SalaDataContext on a connection made by the provider that the connection string's
    ''' providerName names, with that connection string.
    ''' </summary>
    Public Shared Function getConexionDirecta() As SalaDataContext
        Dim oSetting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("CapaDatos.My.MySettings.ParcialSalaConnectionString")
        Dim oConexion As DbConnection = DbProviderFactories.GetFactory(oSetting.ProviderName).CreateConnection()
        oConexion.ConnectionString = oSetting.ConnectionString
        Return New SalaDataContext(oConexion)
    End Function
End Class
