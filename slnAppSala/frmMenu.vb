' Shows the current game, table and shift-sheet details, and routes each menu button to a modal
' child form. Labels and button states come from the shared values pJuego, pMesa, pPlanilla and
' pEstadoInicio. A single click handler picks the child form by the button's Name. After a
' successful payer or supervisor change the labels are refreshed, and a successful close disables
' the operation buttons. Errors are logged and shown in a message box titled with sVersion.
Imports CapaDatos.CLogging

Public Class frmMenu
    ''' <summary>
    ''' Called at load and again after a successful payer or supervisor change, so the header always
    ''' reflects the current sheet data.
    ''' </summary>
    Private Sub InicializarTitulos()
        Me.Text = sVersion
        Me.lblJuego.Text = pJuego.Descripcion
        Me.lblMesa.Text = pMesa.Nro.Value

        ' Only the exact value "NO" unlocks the menu. Any other value leaves the sheet labels
        ' untouched and disables the operation buttons.
        If pEstadoInicio.Bloquear = "NO" Then
            Me.lblPagador.Text = pPlanilla.NombPagador1
            Me.lblSupervisor.Text = pPlanilla.NombSupervisor
            Me.lblFechaHora.Text = pPlanilla.HoraInicio.Value
            ' Turn code "T" shows TARDE. Every other code, including an empty one, shows NOCHE.
            Me.lblTurno.Text = IIf(pPlanilla.Turno.Value = "T", "TARDE", "NOCHE")
            Call Activar_Boton(True)
        Else
            Call Activar_Boton(False)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the eight operation buttons together. btnRetiroStaker and btnSalir are not in the
    ''' list, so they stay usable when the menu is locked or after a close.
    ''' </summary>
    Private Sub Activar_Boton(ByVal btn As Boolean)
        btnCambioPagador.Enabled = btn
        btnCambioSupervisor.Enabled = btn
        btnOperacionBanca.Enabled = btn
        btnCanje.Enabled = btn
        btnCierre.Enabled = btn
        btnSolicitarInvitacion.Enabled = btn
        btnCargaPunto.Enabled = btn
        btnInvitacion.Enabled = btn
    End Sub

    Private Sub frmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            InicializarTitulos()
        Catch ex As Exception
            Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Routing relies on each button's Name matching a Case label exactly. A button whose Name
    ''' matches no label falls through the Select and opens nothing.
    ''' </summary>
    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnCambioPagador.Click, btnCambioSupervisor.Click, btnOperacionBanca.Click, btnRetiroStaker.Click, btnSalir.Click, btnCierre.Click, btnCanje.Click, btnSolicitarInvitacion.Click, btnCargaPunto.Click, btnInvitacion.Click
        Dim btn As Button = CType(sender, Button)
        Dim frmHijo As Form = Nothing
        Try
            Select Case btn.Name
                Case "btnCanje"
                    frmHijo = New frmCanje()
                    frmHijo.ShowDialog()
                Case "btnCambioPagador"
                    Dim objCambiarPagador As New frmCambioPagador()
                    objCambiarPagador.ShowDialog()
                    objCambiarPagador.Dispose()
                    If objCambiarPagador.bProcesado Then
                        Call InicializarTitulos()
                    End If
                Case "btnCambioSupervisor"
                    Dim objCambiarSupervisor As New frmCambioSupervisor()
                    objCambiarSupervisor.ShowDialog()
                    objCambiarSupervisor.Dispose()
                    ' The supervisor form reports success with the string "SI", while the payer
                    ' and close forms use a Boolean flag.
                    If objCambiarSupervisor.Procesado = "SI" Then
                        Call InicializarTitulos()
                    End If
                Case "btnCierre"
                    Dim objCierre As New frmCierre()
                    objCierre.ShowDialog()
                    objCierre.Dispose()
                    ' A successful close disables the operations without reloading the labels. The
                    ' menu stays locked until it is opened again.
                    If objCierre.bProcesado Then
                        Call Activar_Boton(False)
                    End If
                Case "btnOperacionBanca"
                    Dim objMenuBanca As New frmMenuBanca()
                    objMenuBanca.ShowDialog()
                    objMenuBanca.Dispose()
                Case "btnRetiroStaker"
                    Dim objRetiroSambullo As New frmRetiroSambullo()
                    objRetiroSambullo.ShowDialog()
                    objRetiroSambullo.Dispose()
                Case "btnSalir"
                    frmHijo = New frmCanje()
                Case "btnSolicitarInvitacion"
                    frmHijo = New frmJugadores()
                    frmHijo.ShowDialog()
                Case "btnCargaPunto"
                    frmHijo = New frmCargaPunto()
                    frmHijo.ShowDialog()
                Case "btnInvitacion"
                    frmHijo = New frmInvitacionLista()
                    frmHijo.ShowDialog()
            End Select
            ' The exit button's frmCanje is never shown; it is released here with the others.
            If frmHijo IsNot Nothing Then frmHijo.Dispose()

        Catch ex As Exception
            ' A failure in any child form is logged and shown here, and the menu stays open.
            Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    ''' <summary>
    ''' The picture opens the table-state form modally, outside the shared handler, and releases it
    ''' when it closes.
    ''' </summary>
    Private Sub pictureBox1_Click(sender As Object, e As EventArgs) Handles pictureBox1.Click
        Dim ofrmEstado As New frmMesaEstado()
        ofrmEstado.ShowDialog()
        ofrmEstado.Dispose()
    End Sub
End Class
