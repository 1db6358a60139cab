''' <summary>
''' Plain data holder describing one player at a game table: card, identity, points, sales, entry
''' time.
''' </summary>
Public Class Jugador
    Public Property idMesaJuego As Integer
    Public Property INDICE As Integer

    Public Property TARJETA_NUEMRO As String
    Public Property NOMBRE As String
    Public Property CEDULA As String
    Public Property PUNTOS As String
    Public Property VENTA As Double
    Public Property ENTRADA As DateTime
    Public Property ITEM As Integer
End Class
