' Looks up a swiped or typed card number and, when the card is found, not already listed in
' lstJugadores and active, fills jugaAdd, stores it through DAO_MESAJUEGO and closes. The Enter
' key and the accept button both strip ';' and '?' before calling Obtener_Datos_Tarjeta.
Imports CapaDatos

Public Class frmLeerTarjetaMagnetica
    ''' <summary>
    ''' Callers read jugaAdd after the form closes; cancel, every rejection and every error leave
    ''' its fields empty.
    ''' </summary>
    Public jugaAdd As New Jugador
    ''' <summary>
    ''' Must be assigned before a card is read, because the lookup queries it to reject cards
    ''' already loaded.
    ''' </summary>
    Public lstJugadores As List(Of Jugador)

    ''' <summary>
    ''' Also puts focus back in txtTarjeta, so the next swipe goes into the text box.
    ''' </summary>
    Private Sub LIMPIAR()
        jugaAdd.TARJETA_NUEMRO = ""
        jugaAdd.NOMBRE = ""
        jugaAdd.CEDULA = ""
        jugaAdd.PUNTOS = ""
        txtTarjeta.Text = ""
        txtTarjeta.Focus()
    End Sub

    Private Sub Obtener_Datos_Tarjeta(ByVal sTarjeta As String)
        Dim sTrack2 = sTarjeta

        ' Blank or whitespace-only input returns without clearing anything or showing a message.
        If Trim(sTrack2) = "" Then
            Exit Sub
        End If

        Dim paquete As New pkg_octa_loyalty
        Dim DAO_JugadorLY As DAO_V_Octa_cards
        DAO_JugadorLY = New DAO_V_Octa_cards

        Dim dBalence As Integer = 0

        Try
            Dim jugadorLY As ClienteOcta
            jugadorLY = DAO_JugadorLY.GetClienteTarjeta(sTrack2)
            'Aqui creo un jugador teniendo en cuenta la tarjeta que paso
            If jugadorLY IsNot Nothing Then
                Dim jugador As Jugador
                ' SingleOrDefault throws if the list holds this card twice; the Catch then clears
                ' and shows the error.
                jugador = lstJugadores.Where(Function(j) j.TARJETA_NUEMRO = sTrack2).SingleOrDefault()
                If jugador Is Nothing Then
                    jugaAdd.NOMBRE = jugadorLY.first_name & " " & jugadorLY.middle_name & ", " & jugadorLY.last_name
                    jugaAdd.CEDULA = jugadorLY.idencard_number

                    If jugaAdd.NOMBRE <> "" Then
                        jugaAdd.TARJETA_NUEMRO = sTrack2

                        dBalence = paquete.get_card_balance(sTrack2)
                        ' For example, a balance of 1234567 gives "1,234,567", with the group
                        ' separator taken from the current culture.
                        jugaAdd.PUNTOS = Format(dBalence, "##,##0")
                    End If

                    ' The fields are already filled at this point, so the inactive branch must
                    ' call LIMPIAR to empty them again.
                    If jugadorLY.card_Status = "Active" Then
                        Dim daoMesa As DAO_MESAJUEGO
                        daoMesa = New DAO_MESAJUEGO()
                        daoMesa.AddJugador(jugaAdd)
                        Me.Close()
                    Else
                        LIMPIAR()
                        MessageBox.Show("TARJETA RECATEGORIZADO, INACTIVA O BLOQUEADA", sVersion)
                        Exit Sub
                    End If
                Else
                    LIMPIAR()
                    MessageBox.Show("ESTA TARJETA YA SE ENCUENTRA CARGADO EN ESTA MESA", sVersion)
                End If
            Else
                LIMPIAR()
                MessageBox.Show("TARJETA RECATEGORIZADO, INACTIVA O BLOQUEADA", sVersion)
            End If
        Catch ex As Exception
            LIMPIAR()
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Call LIMPIAR()
        Me.Close()
    End Sub

    Private Sub txtTarjeta_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTarjeta.KeyUp
        ' Each key release clears the card number, so it is set again only by a lookup.
        jugaAdd.TARJETA_NUEMRO = ""
        If e.KeyCode = Keys.Enter Then
            ' Removes the track 2 start and end sentinels, so ";123456?" becomes "123456".
            Call Obtener_Datos_Tarjeta(Replace(Replace(txtTarjeta.Text, ";", ""), "?", ""))
        End If
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Only the raw text is checked here; input of just ";?" becomes empty and is then dropped
        ' by the Trim check.
        If txtTarjeta.Text = "" Then
            Exit Sub
        End If

        Call Obtener_Datos_Tarjeta(Replace(Replace(txtTarjeta.Text, ";", ""), "?", ""))
    End Sub

    Private Sub frmLeerTarjetaMagnetica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = sVersion
    End Sub
End Class
