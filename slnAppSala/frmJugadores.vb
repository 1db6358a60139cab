' Drives an eight-seat player panel for one gaming table, with all table, game and shift data
' taken from shared globals. On load it fills the headers and, only when pEstadoInicio.Bloquear is
' "NO", reads the table's players from DAO_MESAJUEGO into lstJugadores and shows each one at its
' seat. Every per-seat button takes its seat number from the last character of its own name. Its
' handlers then add a player by card read, remove one from the database, load loyalty points, or
' open a redemption dialog. lstJugadores is the shared state: the add, delete and lookup paths all
' read or change it, so it must stay in step with what the seats show.
Imports CapaDatos


Public Class frmJugadores
    ''' <summary>
    ''' Players now seated, looked up by INDICE. It is replaced whole on load, appended after a card
    ''' read and shrunk after a delete, and the same list object is handed to the card-reading
    ''' dialog.
    ''' </summary>
    Private lstJugadores As New List(Of Jugador)
    Public Enum Accion
        Borrar = 0
        Agregar = 1
    End Enum

    ''' <summary>
    ''' Fills the window title, game and table labels from the globals on every load. With Bloquear
    ''' other than "NO", the shift labels and seats keep their designer values and lstJugadores
    ''' stays empty, so every per-seat action exits at its ObtenerJugador check.
    ''' </summary>
    Private Sub InicializarTitulos()
        Dim ObjMesa As New DAO_MESAJUEGO

        Me.Text = sVersion
        lblJuego.Text = pJuego.Descripcion
        lblMesa.Text = pMesa.Nro.Value


        If pEstadoInicio.Bloquear = "NO" Then
            lblPagador.Text = pPlanilla.NombPagador1
            lblSupervisor.Text = pPlanilla.NombSupervisor
            ' "T" gives "TARDE"; any other shift code, such as "N", gives "NOCHE".
            lblTurno.Text = IIf(pPlanilla.Turno.Value = "T", "TARDE", "NOCHE")

            ' Replaces the list rather than merging, so it holds exactly the players the DAO
            ' returns for pMesa.ID.
            lstJugadores = ObjMesa.lstJugadores(pMesa.ID)

            For Each jug As CapaDatos.Jugador In lstJugadores
                CargarJugadores(jug)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Maps INDICE "1" to "8" onto that seat's label, document label and button, and hides the seat
    ''' button so the seat cannot be filled twice; any other INDICE changes nothing. The name
    ''' label's Tag keeps the card number and the button's Tag keeps the index.
    ''' </summary>
    Public Sub CargarJugadores(p_jugador As Jugador)
        Select Case p_jugador.INDICE
            Case "1"
                btnJug1.Tag = p_jugador.INDICE
                lblJugador1.Text = p_jugador.NOMBRE
                lblJugador1.Tag = p_jugador.TARJETA_NUEMRO
                ' CEDULA must be an Int32 in text form, or Integer.Parse throws. For example
                ' "1234567" shows as "1,234,567" where the culture's group separator is a comma.
                lblDoc1.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug1.Visible = False
            Case "2"
                btnJug2.Tag = p_jugador.INDICE
                lblJugador2.Text = p_jugador.NOMBRE
                lblJugador2.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc2.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug2.Visible = False
            Case "3"
                btnJug3.Tag = p_jugador.INDICE
                lblJugador3.Text = p_jugador.NOMBRE
                lblJugador3.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc3.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug3.Visible = False
            Case "4"
                btnJug4.Tag = p_jugador.INDICE
                lblJugador4.Text = p_jugador.NOMBRE
                lblJugador4.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc4.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug4.Visible = False
            Case "5"
                btnJug5.Tag = p_jugador.INDICE
                lblJugador5.Text = p_jugador.NOMBRE
                lblJugador5.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc5.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug5.Visible = False
            Case "6"
                btnJug6.Tag = p_jugador.INDICE
                lblJugador6.Text = p_jugador.NOMBRE
                lblJugador6.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc6.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug6.Visible = False
            Case "7"
                btnJug7.Tag = p_jugador.INDICE
                lblJugador7.Text = p_jugador.NOMBRE
                lblJugador7.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc7.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug7.Visible = False
            Case "8"
                btnJug8.Tag = p_jugador.INDICE
                lblJugador8.Text = p_jugador.NOMBRE
                lblJugador8.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc8.Text = Format(Integer.Parse(p_jugador.CEDULA), "##,##0")
                btnJug8.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Reverses CargarJugadores for one seat. It blanks the name, document and both Tags, then
    ''' shows the seat button again so a new card can be read there.
    ''' </summary>
    Public Sub LimpiarJugadores(p_jugador As Jugador)
        Select Case p_jugador.INDICE
            Case "1"
                btnJug1.Tag = ""
                lblJugador1.Text = ""
                lblJugador1.Tag = ""
                lblDoc1.Text = ""
                btnJug1.Visible = True
            Case "2"
                btnJug2.Tag = ""
                lblJugador2.Text = ""
                lblJugador2.Tag = ""
                lblDoc2.Text = ""
                btnJug2.Visible = True
            Case "3"
                btnJug3.Tag = ""
                lblJugador3.Text = ""
                lblJugador3.Tag = ""
                lblDoc3.Text = ""
                btnJug3.Visible = True
            Case "4"
                btnJug4.Tag = ""
                lblJugador4.Text = ""
                lblJugador4.Tag = ""
                lblDoc4.Text = ""
                btnJug4.Visible = True
            Case "5"
                btnJug5.Tag = ""
                lblJugador5.Text = ""
                lblJugador5.Tag = ""
                lblDoc5.Text = ""
                btnJug5.Visible = True
            Case "6"
                btnJug6.Tag = ""
                lblJugador6.Text = ""
                lblJugador6.Tag = ""
                lblDoc6.Text = ""
                btnJug6.Visible = True
            Case "7"
                btnJug7.Tag = ""
                lblJugador7.Text = ""
                lblJugador7.Tag = ""
                lblDoc7.Text = ""
                btnJug7.Visible = True
            Case "8"
                btnJug8.Tag = ""
                lblJugador8.Text = ""
                lblJugador8.Tag = ""
                lblDoc8.Text = ""
                btnJug8.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' Nothing when no player holds the index, so BORRAR, PUNTOS and VENTA do nothing on an empty
    ''' seat; SingleOrDefault throws when more than one does.
    ''' </summary>
    Public Function ObtenerJugador(indice As String) As Jugador
        ' Matches INDICE as text, so "3" finds only a player whose INDICE is exactly "3".
        Return (From A In lstJugadores
                                      Where A.INDICE = indice
                                      Select A).SingleOrDefault()

    End Function
    ''' <summary>
    ''' Same seat mapping as CargarJugadores, but it leaves the seat button visible. Only seat 1
    ''' passes CEDULA through Format; the other seats show it as stored.
    ''' </summary>
    Public Sub AddJugadores(p_jugador As Jugador)
        Select Case p_jugador.INDICE
            Case "1"
                btnJug1.Tag = p_jugador.INDICE
                lblJugador1.Text = p_jugador.NOMBRE
                lblJugador1.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc1.Text = Format(p_jugador.CEDULA, "##,##0")
            Case "2"
                btnJug2.Tag = p_jugador.INDICE
                lblJugador2.Text = p_jugador.NOMBRE
                lblJugador2.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc2.Text = p_jugador.CEDULA
            Case "3"
                btnJug3.Tag = p_jugador.INDICE
                lblJugador3.Text = p_jugador.NOMBRE
                lblJugador3.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc3.Text = p_jugador.CEDULA

            Case "4"
                btnJug4.Tag = p_jugador.INDICE
                lblJugador4.Text = p_jugador.NOMBRE
                lblJugador4.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc4.Text = p_jugador.CEDULA

            Case "5"
                btnJug5.Tag = p_jugador.INDICE
                lblJugador5.Text = p_jugador.NOMBRE
                lblJugador5.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc5.Text = p_jugador.CEDULA

            Case "6"
                btnJug6.Tag = p_jugador.INDICE
                lblJugador6.Text = p_jugador.NOMBRE
                lblJugador6.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc6.Text = p_jugador.CEDULA

            Case "7"
                btnJug7.Tag = p_jugador.INDICE
                lblJugador7.Text = p_jugador.NOMBRE
                lblJugador7.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc7.Text = p_jugador.CEDULA

            Case "8"
                btnJug8.Tag = p_jugador.INDICE
                lblJugador8.Text = p_jugador.NOMBRE
                lblJugador8.Tag = p_jugador.TARJETA_NUEMRO
                lblDoc8.Text = p_jugador.CEDULA

        End Select
    End Sub
    ''' <summary>
    ''' Adds a player at the clicked seat through the card-reading dialog, which gets the table id,
    ''' the seat index and the shared list before it opens.
    ''' </summary>
    Private Sub btnJug_Click(sender As Object, e As EventArgs) Handles btnJug1.Click, btnJug2.Click, btnJug3.Click, btnJug4.Click, btnJug5.Click, btnJug7.Click, btnJug6.Click, btnJug8.Click
        Dim boton As Button
        Dim indiceJug As String

        boton = CType(sender, Button)
        Dim frmIngCarta As New frmLeerTarjetaMagnetica
        ' The seat comes from the button name's last character: btnJug3 gives "3". This works only
        ' while seats are numbered 1 to 9.
        indiceJug = Strings.Right(boton.Name.ToString, 1)

        frmIngCarta.jugaAdd.idMesaJuego = pMesa.ID
        frmIngCarta.jugaAdd.INDICE = indiceJug
        frmIngCarta.lstJugadores = Me.lstJugadores
        frmIngCarta.ShowDialog()
        frmIngCarta.Dispose()


        ' A non-empty NOMBRE is taken as a successful read. Only then is the player shown and
        ' appended to the list; otherwise the seat stays free.
        If frmIngCarta.jugaAdd.NOMBRE <> "" Then
            CargarJugadores(frmIngCarta.jugaAdd)
            lstJugadores.Add(frmIngCarta.jugaAdd)
            boton.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Removes the player at the clicked seat. An empty seat exits before any database call.
    ''' </summary>
    Private Sub btnAccion1_Click(sender As Object, e As EventArgs) Handles btnAccion1.Click, btnAccion2.Click, btnAccion3.Click, btnAccion4.Click, btnAccion5.Click, btnAccion6.Click, btnAccion7.Click, btnAccion8.Click
        Dim boton As Button
        Dim indiceJug As String

        boton = CType(sender, Button)
        indiceJug = Strings.Right(boton.Name.ToString, 1)

        Dim jugaEliminar As New Jugador

        jugaEliminar = ObtenerJugador(indiceJug)
        If jugaEliminar Is Nothing Then Exit Sub
        Try
            Dim daoMesa As New DAO_MESAJUEGO

            ' The database delete runs first. If DeleteJugador throws, the player stays in the
            ' list and on the screen, and the error is shown.
            daoMesa.DeleteJugador(jugaEliminar)
            lstJugadores.Remove(jugaEliminar)
            ' Runs after Remove, so the list and the screen change together, and only after the
            ' delete has succeeded.
            LimpiarJugadores(jugaEliminar)

            boton.Visible = True
        Catch ex As Exception
            ' Failures are written to the log and shown, and the handler does not rethrow.
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try


    End Sub
    ''' <summary>
    ''' Loads loyalty points for the seated player in these steps: amount entry, confirmation, local
    ''' record, loyalty adjustment, then a record update with the returned transaction id.
    ''' </summary>
    Private Sub btnAgregar1_Click(sender As Object, e As EventArgs) Handles btnAgregar1.Click, btnAgregar2.Click, btnAgregar3.Click, btnAgregar4.Click, btnAgregar5.Click, btnAgregar6.Click, btnAgregar7.Click, btnAgregar8.Click
        Dim boton As Button
        Dim indiceJug As String

        boton = CType(sender, Button)
        indiceJug = Strings.Right(boton.Name.ToString, 1)


        Dim frmKeybod As New frmTeclado


        Dim ObjMesa As New DAO_MESAJUEGO
        Dim jugCarga As Jugador



        jugCarga = ObtenerJugador(indiceJug)
        If jugCarga Is Nothing Then Exit Sub

        ' Allows up to 20 characters, but the amount must later fit an Int32 (at most
        ' 2,147,483,647) or the parse inside the Try fails.
        frmKeybod.MaxText = 20
        frmKeybod.Valor = 0
        frmKeybod.lblPantalla.Text = 0
        frmKeybod.lblTexto.Text = "Ingresar Cantidad  Puntos"
        frmKeybod.ShowDialog()
        frmKeybod.Dispose()

        ' "CANCELAR" is the keypad's cancel result. An empty value also falls through to the empty
        ' Else and does nothing.
        If frmKeybod.Valor = "CANCELAR" Then
            Exit Sub
        End If
        '=========================================================
        If frmKeybod.Valor <> "" Then
            Dim frmMensaje As New frmMensajes
            ' The confirmation shows the amount grouped: "15000" reads as "15,000 PUNTOS".
            frmMensaje.sMensaje = "DESEA CONFIRMAR LA CARGA DE " & vbCrLf & vbCrLf & Format(CDbl(frmKeybod.Valor), "##,##0") & " PUNTOS. "
            frmMensaje.ShowDialog()
            frmMensaje.Dispose()
            If frmMensaje.bConfirmar = True Then


                Dim objOctaLoyalty As New pkg_octa_loyalty
                Dim idTransPuntos As Long = 0
                Dim octaTran As New Octavia_Transaccion

                Try
                    octaTran.id_Juego = pJuego.Codigo
                    octaTran.mesa = pMesa.Nro
                    octaTran.id_Planilla = Convert.ToInt32(pPlanilla.Id)
                    octaTran.terminal_id = pMesa.ID
                    octaTran.terminal_type = Terminal_type
                    octaTran.card_numero = jugCarga.TARJETA_NUEMRO
                    octaTran.nomb_apellido = jugCarga.NOMBRE
                    octaTran.doc_nro = jugCarga.CEDULA
                    ' Parsing happens before anything is saved. A failure here goes to the Catch
                    ' with id_Registro still unset, so no record is written or updated.
                    octaTran.amount = Integer.Parse(frmKeybod.Valor)
                    ' Gives text like "SALA : <game> MESA NRO. 5; Puntos 1500", which is both
                    ' stored and sent to the loyalty call.
                    octaTran.comment = "SALA : " & pJuego.Descripcion & " MESA NRO. " & pMesa.Nro.ToString & "; Puntos " & frmKeybod.Valor


                    'Consumo Numeros
                    ObjMesa.AddRegistoOctavia(octaTran)

                    '********* Carga de puntos ************
                    idTransPuntos = objOctaLoyalty.adjust_loyalty_account(pMesa.ID, Terminal_type, octaTran.card_numero,
                                    octaTran.amount.Value, octaTran.comment)

                    ' Links the local record to the loyalty transaction. If adjust_loyalty_account
                    ' throws, this update never runs and the Catch marks the record with the error
                    ' instead.
                    octaTran.transaction_id = idTransPuntos
                    ObjMesa.ActualizarRegistoOctavia(octaTran)

                    Dim frmMensajePunto As New frmMensajes
                    frmMensajePunto.sMensaje = "PROCESADO CORRECTAMENTE!!!!!"
                    frmMensajePunto.ShowDialog()
                    frmMensajePunto.Dispose()


                    ' Closes the player panel when the success dialog returns bConfirmar = False;
                    ' otherwise the panel stays open for more loads.
                    If frmMensajePunto.bConfirmar = False Then
                        Me.Close()
                    End If


                Catch ex As Exception
                    ' logError is set first so that the update below stores the message.
                    octaTran.logError = ex.Message
                    ' Only a record already saved is marked with the error.
                    If octaTran.id_Registro > 0 Then ObjMesa.ActualizarRegistoOctavia(octaTran)
                    CLogging.Log(ex.Message & " ; ")
                    MessageBox.Show(ex.Message.ToString, sVersion)
                End Try

            End If

        Else

        End If

    End Sub
    ''' <summary>
    ''' Headers and seats are built only at load; nothing refreshes them later from the database.
    ''' </summary>
    Private Sub frmJugadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializarTitulos()
    End Sub
    Private Sub Inicializar()

    End Sub

    ''' <summary>
    ''' Closes the panel without saving anything, because every change has already been written by
    ''' its own handler.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the redemption dialog for the seated player at the clicked seat. An empty seat does
    ''' nothing, and neither the list nor the seat display changes afterwards.
    ''' </summary>
    Private Sub btnVenta1_Click(sender As Object, e As EventArgs) Handles btnVenta2.Click, btnVenta1.Click, btnVenta3.Click, btnVenta4.Click, btnVenta5.Click, btnVenta6.Click, btnVenta7.Click, btnVenta8.Click
        Dim boton As Button
        Dim indiceJug As String

        boton = CType(sender, Button)
        indiceJug = Strings.Right(boton.Name.ToString, 1)

        Dim jugaCanje As Jugador = ObtenerJugador(indiceJug)
        If jugaCanje Is Nothing Then Exit Sub
        Dim frmJugCanje As New frmCanje

        frmJugCanje.Jug = jugaCanje
        frmJugCanje.ShowDialog()
        frmJugCanje.Dispose()

    End Sub
End Class
