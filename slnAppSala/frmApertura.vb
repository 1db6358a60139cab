' Opens a table session for the game and table held in pJuego and pMesa. Clicking either
' badge-number box opens the frmTeclado keypad, looks up that person's name and keeps the number
' in the name label's Tag. The Accept button is enabled only once both the paying and the
' supervising staff names are filled. Accepting sends both Tags and the shift to AperturaBanca,
' loads the returned planilla into pPlanilla, and replaces this form with frmMenu.
Imports CapaDatos
Public Class frmApertura

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub frmApertura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = sVersion
        lblJuego.Text = pJuego.Descripcion
        lblMesa.Text = pMesa.Nro.Value


        ' Starting with empty names means the Accept check in txtLeg_Click sees neither person
        ' chosen.
        lblPagNombre.Text = ""
        lblSupNombre.Text = ""
    End Sub

    Private Sub cmdAcpetar_Click(sender As Object, e As EventArgs) Handles cmdAcpetar.Click
        Try
            Dim MDAO As New DAO_MESAJUEGO
            Dim res As Integer
            Dim turno As String

            ' Any state other than optTarde checked gives shift "N".
            If optTarde.Checked = True Then
                turno = "T"
            Else
                turno = "N"
            End If

            ' The label Tags, not the text boxes, carry the numbers. The returned value is then
            ' used as the key for GetPlanilla.
            res = MDAO.AperturaBanca(pMesa.id_juego.Value, pMesa.Nro.Value, lblPagNombre.Tag, lblSupNombre.Tag, turno)

            Dim PLA As Planilla = MDAO.GetPlanilla(res)

            ' On Nothing the form stays open, so the user can retry after the error.
            If Not PLA Is Nothing Then
                pPlanilla = PLA
                Dim M As New frmMenu
                M.Show()
                Me.Close()
            Else
                CLogging.Log("LA PLANILLA VINO VACIO")
                MessageBox.Show("SE HA PRODUCIDO UN ERROR", sVersion)
            End If

        Catch ex As Exception
            CLogging.Log(ex.Message + " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub txtLeg_Click(sender As Object, e As EventArgs) Handles txtLegPagador.Click, txtLegSupervisor.Click
        Try
            Dim txt As TextBox = sender
            Dim DAOM As New DAO_MESAJUEGO
            Dim T As New frmTeclado
            T.MaxText = 6

            ' Both boxes share this handler, and the sender's name picks the branch. The KeyUp
            ' handler also routes here with the supervisor box.
            If txt.Name = "txtLegSupervisor" Then
                T.lblTexto.Text = "Ingresar Legajo del Supervisor"
                T.lblPantalla.Text = txtLegSupervisor.Text
                T.Tag = txtLegSupervisor.Text
                T.Valor = txtLegSupervisor.Text
                T.ShowDialog()
                T.Dispose()

                ' The keypad's "CANCELAR" result leaves the earlier values and the Accept state
                ' untouched.
                If T.Valor = "CANCELAR" Then Exit Sub

                ' An empty or "0" entry clears the box and its label, which disables Accept below.
                If T.Valor <> "" And T.Valor <> "0" Then
                    txtLegSupervisor.Tag = T.Valor
                    txtLegSupervisor.Text = T.Valor
                    lblSupNombre.Text = DAOM.Obtener_NombreApellido(txtLegSupervisor.Text)
                    lblSupNombre.Tag = txtLegSupervisor.Text
                Else
                    txtLegSupervisor.Tag = ""
                    txtLegSupervisor.Text = ""
                    lblSupNombre.Text = ""
                    lblSupNombre.Tag = ""
                End If
            Else

                T.lblTexto.Text = "Ingresar Legajo del Pagador"
                T.lblPantalla.Text = txtLegPagador.Text
                T.Valor = txtLegPagador.Text
                T.ShowDialog()
                T.Dispose()

                If T.Valor = "CANCELAR" Then Exit Sub

                If T.Valor <> "" And T.Valor <> "0" Then
                    txtLegPagador.Tag = T.Valor
                    txtLegPagador.Text = T.Valor
                    lblPagNombre.Text = DAOM.Obtener_NombreApellido(txtLegPagador.Text)
                    lblPagNombre.Tag = txtLegPagador.Text
                Else
                    txtLegPagador.Tag = ""
                    txtLegPagador.Text = ""
                    lblPagNombre.Text = ""
                    lblPagNombre.Tag = ""
                End If
            End If

            ' A name lookup that returns an empty string also keeps Accept disabled.
            If lblSupNombre.Text <> "" And lblPagNombre.Text <> "" Then
                cmdAcpetar.Enabled = True
            Else
                cmdAcpetar.Enabled = False
            End If
        Catch ex As Exception
            CLogging.Log(ex.Message + " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub txtLegSupervisor_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLegSupervisor.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtLeg_Click(sender, e)
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub
End Class
