''' <summary>
''' Main menu for a gaming table's bank: on load it fills its header labels from shared state (game,
''' table, shift sheet, start status) and enables the four chip withdrawal and replenishment buttons
''' only when the start status is not locked. One handler routes every action button to its modal
''' dialog by control name, and the manual actions first ask for confirmation through a message
''' form. After any action button the menu itself closes, while the picture box opens a table status
''' dialog and leaves the menu open.
''' </summary>
Public Class frmMenuBanca

#Region "FUNCIONES-PROCEDIMIENTOS"

#End Region

#Region "EVENTOS DE CONTROLES"

    Private Sub InicializarTitulos()

        Me.Text = sVersion

        lblJuego.Text = pJuego.Descripcion
        lblMesa.Text = pMesa.Nro.Value

        ' Only the exact value "NO" unlocks the form; for any other value the staff, time and
        ' shift labels are left unset.
        If pEstadoInicio.Bloquear = "NO" Then
            lblPagador.Text = pPlanilla.NombPagador1
            lblSupervisor.Text = pPlanilla.NombSupervisor

            lblFechaHora.Text = pPlanilla.HoraInicio.Value
            ' A shift code of "T" shows TARDE and every other code shows NOCHE.
            lblTurno.Text = IIf(pPlanilla.Turno.Value = "T", "TARDE", "NOCHE")
            Activar_Boton(True)
        Else
            Activar_Boton(False)
        End If

    End Sub

    ''' <summary>
    ''' The four action buttons are always switched together, so none can be used alone while the
    ''' form is locked.
    ''' </summary>
    Private Sub Activar_Boton(ByVal btn As Boolean)

        btnRetirarFicha.Enabled = btn
        btnConfirmarRetiro.Enabled = btn
        btnConfirmarReposicion.Enabled = btn
        btnReposicion.Enabled = btn

    End Sub

    ''' <summary>
    ''' An error while filling the titles is logged and shown, but the form still opens.
    ''' </summary>
    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try

            InicializarTitulos()

        Catch ex As Exception
            CapaDatos.CLogging.Log(ex.Message + " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try

    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSalir.Click

        Me.Close()

    End Sub

    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnRetirarFicha.Click, btnReposicion.Click, btnSalir.Click, btnConfirmarReposicion.Click, btnConfirmarRetiro.Click

        Dim btn = CType(sender, Button)

        Try

            ' Cases match the controls' Name strings, so renaming a button in the designer
            ' silently drops its action.
            Select Case btn.Name

                Case "btnConfirmarReposicion"

                    Dim frmRepoFichaConfirmar As New frmReposicionConfirmar
                    frmRepoFichaConfirmar.ShowDialog()
                    frmRepoFichaConfirmar.Dispose()



                    Exit Select

                Case "btnReposicion"

                    Dim frmMsg As New frmMensajes
                    frmMsg.sMensaje = "CONFIRMAR QUE DESEAR CARGAR UNA REPOSICION MANUAL ???"
                    frmMsg.ShowDialog()
                    frmMsg.Dispose()

                    ' The manual entry form opens only if the user confirmed in the message form.
                    If frmMsg.bConfirmar = True Then
                        Dim frmRepoFicha As New frmReposicionManual
                        frmRepoFicha.ShowDialog()
                        frmRepoFicha.Dispose()
                    End If

                    Exit Select

                Case "btnConfirmarRetiro"


                    Dim frmRetFichaConfirmar As New frmRetiroFichaConfirmar
                    frmRetFichaConfirmar.ShowDialog()
                    frmRetFichaConfirmar.Dispose()
                    Exit Select
                Case "btnRetirarFicha"

                    Dim frmMsg As New frmMensajes
                    frmMsg.sMensaje = "CONFIRMAR QUE DESEAR CARGAR UN RETIRO DE FICHA MANUAL ???"
                    frmMsg.ShowDialog()
                    frmMsg.Dispose()

                    If frmMsg.bConfirmar = True Then

                        Dim frmRetFichaManual As New frmRetiroFichaManual
                        frmRetFichaManual.ShowDialog()
                        frmRetFichaManual.Dispose()

                    End If


                    Exit Select

                Case "btnSalir"

                    Me.Close()
            End Select

            ' Once the chosen dialog returns, the menu closes whatever button was pressed.
            Me.Close()



        Catch ex As Exception
            CapaDatos.CLogging.Log(ex.Message + " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' This dialog is modal and the menu stays open afterwards.
    ''' </summary>
    Private Sub pictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pictureBox1.Click
        Dim frm As New frmMesaEstado

        frm.ShowDialog()
        frm.Dispose()

    End Sub
#End Region


End Class
