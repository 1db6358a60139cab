''' <summary>
''' Looks up a loyalty card and adds a keyed-in number of points to it. The form load fills the
''' header labels and clears the card fields. Pressing Enter in txtTarjeta runs the lookup, which
''' shows the holder and balance and reveals the award button only for an "Active" card. The award
''' handler then asks for an amount, confirms it, and saves a local record. Next it calls
''' adjust_loyalty_account, stores the returned transaction id on the record and refreshes the
''' balance. sTarjetaBanda carries the looked-up card number from the lookup to the award, and every
''' reset, keystroke or finished award clears it.
''' </summary>
Public Class frmCargaPunto

    ''' <summary>
    ''' Set by Obtener_Datos_Tarjeta after the balance is read. Cleared by InicializarControl, by
    ''' each KeyUp in txtTarjeta and after a successful award.
    ''' </summary>
    Dim sTarjetaBanda As String

    Private Sub InicializarTitulos()
        Me.Text = sVersion
        lblJuego.Text = pJuego.Descripcion
        lblMesa.Text = pMesa.Nro.Value
        ' The session labels are filled only when the start state is not blocked ("NO").
        If pEstadoInicio.Bloquear = "NO" Then

            lblPagador.Text = pPlanilla.NombPagador1
            lblSupervisor.Text = pPlanilla.NombSupervisor
            lblFechaHora.Text = pPlanilla.HoraInicio.Value
            ' A Turno of "T" shows TARDE; any other value shows NOCHE.
            lblTurno.Text = IIf(pPlanilla.Turno.Value = "T", "TARDE", "NOCHE")
            Activar_Boton(True)
        Else
            Activar_Boton(False)
        End If
    End Sub

    Private Sub Activar_Boton(btn As Boolean)
    End Sub
    Private Sub Obtener_Datos_Tarjeta(sTarjeta As String)
        Dim sTarjeta1 As String = Trim(sTarjeta)
        ' Blank or whitespace-only input returns here without changing any label or button.
        If sTarjeta1 = "" Then Return
        Dim objOctaLoyalty As New CapaDatos.pkg_octa_loyalty
        Dim oInterfaz As New CapaDatos.DAO_V_Octa_cards
        ' Both buttons are hidden before the lookup, so they stay hidden if the lookup throws or
        ' the card is not active.
        btnAgregarPuntos.Visible = False
        btnLimpiar.Visible = False
        Dim puntos As Integer = 0
        Try
            Dim oJugador As CapaDatos.ClienteOcta
            oJugador = oInterfaz.GetClienteTarjeta(sTarjeta1)
            If oJugador IsNot Nothing Then
                lblNombre.Text = oJugador.first_name & " " & oJugador.middle_name & ", " & oJugador.last_name
                lblCedula.Text = oJugador.idencard_number
                If lblNombre.Text <> "" Then
                    puntos = objOctaLoyalty.get_card_balance(sTarjeta1)
                    lblPuntos.Text = Format(puntos, "##,##0")
                    sTarjetaBanda = sTarjeta1
                End If

                ' Only the exact status "Active" re-enables the award and clear buttons.
                If oJugador.card_Status = "Active" Then
                    btnAgregarPuntos.Visible = True
                    btnLimpiar.Visible = True
                Else
                    MessageBox.Show("TARJETA RECATEGORIZADO, INACTIVA O BLOQUEADA", sVersion)
                    ' This resets the fields, which also empties the sTarjetaBanda just set above.
                    InicializarControl()
                End If
            Else
                InicializarControl()
                MessageBox.Show("TARJETA RECATEGORIZADO, INACTIVA O BLOQUEADA", sVersion)
            End If
        Catch ex As Exception
            ' On any lookup failure the points label shows 0, the buttons stay hidden and the
            ' error is logged and shown.
            lblPuntos.Text = 0
            CapaDatos.CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Public Sub InicializarControl()
        lblNombre.Text = ""
        lblCedula.Text = ""
        lblPuntos.Text = ""
        ' The Integer 0 is converted to the text "0", so a cleared form shows 0 points rather than
        ' blank.
        lblPuntos.Text = 0
        sTarjetaBanda = ""
        txtTarjeta.Text = ""
        btnAgregarPuntos.Visible = False
        btnLimpiar.Visible = False
        txtTarjeta.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnAgregarPuntos.Click
        Dim oTeclado As New frmTeclado
        Dim ObjMesa As New CapaDatos.DAO_MESAJUEGO
        oTeclado.MaxText = 20
        oTeclado.Valor = 0
        oTeclado.lblPantalla.Text = 0
        oTeclado.lblTexto.Text = "Ingresar Cantidad  Puntos"
        oTeclado.ShowDialog()
        oTeclado.Dispose()
        ' The keypad returns "CANCELAR" on cancel, and an empty value also leads to no award.
        If oTeclado.Valor = "CANCELAR" Then Return
        If oTeclado.Valor <> "" Then
            Dim oFrmMsg As New frmMensajes
            ' The amount is formatted for the prompt, so "1500" is shown as "1,500".
            oFrmMsg.sMensaje = "DESEA CONFIRMAR LA CARGA DE " & ControlChars.NewLine & ControlChars.NewLine & Format(CDbl(oTeclado.Valor), "##,##0") & " PUNTOS. "
            oFrmMsg.ShowDialog()
            oFrmMsg.Dispose()
            If oFrmMsg.bConfirmar Then
                Dim objOctaLoyalty As New CapaDatos.pkg_octa_loyalty
                btnAgregarPuntos.Visible = False
                btnLimpiar.Visible = False
                Dim idTransPuntos As Long = 0
                Dim oJonavia As New CapaDatos.Octavia_Transaccion

                Try
                    oJonavia.id_Juego = pJuego.Codigo
                    oJonavia.mesa = pMesa.Nro
                    oJonavia.id_Planilla = pPlanilla.Id
                    oJonavia.terminal_id = pMesa.ID
                    oJonavia.terminal_type = Terminal_type
                    oJonavia.card_numero = sTarjetaBanda
                    oJonavia.nomb_apellido = lblNombre.Text
                    oJonavia.doc_nro = lblCedula.Text
                    oJonavia.amount = CInt(oTeclado.Valor)
                    oJonavia.comment = "SALA : " & pJuego.Descripcion & " MESA NRO. " & pMesa.Nro.ToString & "; Puntos " & oTeclado.Valor
                    ' The record is saved before the loyalty call, so a failure in that call can
                    ' still be written against it in the Catch block.
                    ObjMesa.AddRegistoOctavia(oJonavia)

                    ' The loyalty call returns a transaction id, which is stored on the record by
                    ' the update that follows.
                    idTransPuntos = objOctaLoyalty.adjust_loyalty_account(pMesa.ID, Terminal_type,
                           sTarjetaBanda, oJonavia.amount.Value, oJonavia.comment)

                    oJonavia.transaction_id = idTransPuntos
                    ObjMesa.ActualizarRegistoOctavia(oJonavia)
                    Dim objOctaSaldo As New CapaDatos.pkg_octa_loyalty
                    Dim pt As Integer = objOctaSaldo.get_card_balance(sTarjetaBanda)
                    lblPuntos.Text = Format(pt, "##,##0")
                    ' Clearing the card number means another award needs a new Enter lookup.
                    sTarjetaBanda = ""

                    Dim ofMNsj As New frmMensajes
                    ofMNsj.sMensaje = "PROCESADO CORRECTAMENTE *** DESEA SEGUIR CARGANDO PUNTOS. "
                    ofMNsj.ShowDialog()
                    ofMNsj.Dispose()
                    ' Answering no closes the form; answering yes resets it for the next card.
                    If ofMNsj.bConfirmar = False Then
                        Me.Close()
                    Else
                        InicializarControl()
                    End If

                Catch ex As Exception
                    oJonavia.logError = ex.Message
                    ' The error is written back to the record only when id_Registro is positive.
                    ' Otherwise it goes only to the log and the message box.
                    If oJonavia.id_Registro > 0 Then ObjMesa.ActualizarRegistoOctavia(oJonavia)
                    CapaDatos.CLogging.Log(ex.Message & " ; ")
                    MessageBox.Show(ex.Message.ToString, sVersion)
                End Try
            End If

        Else


        End If


    End Sub

    Private Sub frmCargaPunto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializarTitulos()
        InicializarControl()
    End Sub

    Private Sub txtTarjeta_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTarjeta.KeyUp
        ' Any key clears the looked-up card and hides the award button, so an award only goes to
        ' a number confirmed by a completed Enter lookup.
        sTarjetaBanda = ""
        btnAgregarPuntos.Visible = False
        If e.KeyCode = Keys.Enter Then
            ' The ';' and '?' characters, which are the start and end sentinels a magnetic stripe
            ' reader sends, are removed before the lookup.
            Dim cTarjeta As String = Replace(Replace(txtTarjeta.Text, ";", ""), "?", "")
            Obtener_Datos_Tarjeta(cTarjeta)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnLimpiar.Click
        InicializarControl()
    End Sub

    ''' <summary>
    ''' Closes the form without changing any card data.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
