Imports CapaDatos

''' <summary>
''' State of the session shared by every screen: the game and table entered, the open sheet and
''' the table's state at login.
''' </summary>
Module ModuloPrincipal
    Public sVersion As String = "SALA DE JUEGOS - " & My.Application.Info.Version.ToString
    Public pJuego As Juego
    Public pMesa As MesaJuego
    Public pPlanilla As Planilla
    Public pEstadoInicio As InicioSesion_2022Result
    Public sUltimaVenta As String
    Public id_Terminal As Integer
    ''' <summary>
    ''' Terminal type the card system knows table tablets by.
    ''' </summary>
    Public Terminal_type As Integer = 1
End Module
