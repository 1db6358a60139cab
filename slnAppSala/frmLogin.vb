' Login form where the user picks a game and one of its tables, then starts a session for that
' table. Loading the form fills the game list, and each game selection refills the table list.
' Entering stores the game, table and session result in shared variables for later forms. It then
' opens frmApertura or frmMenu depending on the returned state. Any exception is logged and shown,
' and the form stays open.
Imports CapaDatos

Public Class frmLogin
    Dim lstMesaJuego As New List(Of MesaJuego)
    Private Sub InicializarTitulos()
        'TITULO DE VENTANA
        Me.Text = sVersion

        Try

            Dim dao_juego As New DAO_JUEGO
            Dim lst = dao_juego.GetJuegolts("A")
            ' Members are set before DataSource so the change event raised while binding already
            ' reads Codigo as SelectedValue.
            cboJuego.DisplayMember = "Descripcion"
            cboJuego.ValueMember = "Codigo"
            cboJuego.DataSource = lst
            ' This fires the game change handler, loading the first game's tables; an empty game
            ' list throws here and is caught below.
            cboJuego.SelectedIndex = 0
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub CboCargarMesa(p_idjuego As Integer)
        Try
            Dim dao_juego As New DAO_JUEGO
            Dim lst = dao_juego.GetMesaJuegoCbo(p_idjuego)
            cboMesa.DisplayMember = "Descripcion"
            cboMesa.ValueMember = "ID"
            cboMesa.DataSource = lst
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializarTitulos()
    End Sub

    Private Sub cboJuego_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJuego.SelectedIndexChanged
        CboCargarMesa(Integer.Parse(cboJuego.SelectedValue))
    End Sub

    Private Sub cboMesa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMesa.SelectedIndexChanged
        ' A table ID of 0 keeps the enter button disabled; any other ID enables it.
        If Integer.Parse(cboMesa.SelectedValue) = 0 Then
            btnIngresar.Enabled = False
            Exit Sub
        End If
        btnIngresar.Enabled = True
    End Sub

    Private Sub btnIngresar_Click(sender As Object, e As EventArgs) Handles btnIngresar.Click
        Dim dao_juego As New DAO_JUEGO
        Dim dao_mesajuego As New DAO_MESAJUEGO
        Try

            pJuego = dao_juego.GetJuego(Integer.Parse(cboJuego.SelectedValue))
            pMesa = dao_mesajuego.GetMesaJuego(Integer.Parse(cboMesa.SelectedValue))
            id_Terminal = pMesa.ID
            Dim objRetorno As InicioSesion_2022Result = dao_mesajuego.InicioSesion(pMesa.id_juego, pMesa.Nro)
            pEstadoInicio = objRetorno
            ' An unblocked table in state P goes to frmApertura and returns early, so no planilla
            ' is loaded.
            If objRetorno.Bloquear = "NO" And objRetorno.EstadoMesa = "P" Then
                Dim _frmApertura = New frmApertura
                _frmApertura.Show()
                Me.Close()
                Exit Sub
            End If
            ' Only state A loads the planilla and last sales; every other combination, blocked
            ' ones included, still reaches frmMenu without them.
            If objRetorno.Bloquear = "NO" And objRetorno.EstadoMesa = "A" Then

                Dim objPlanilla As Planilla
                objPlanilla = dao_mesajuego.GetPlanilla(pMesa.id_juego, pMesa.Nro)
                pPlanilla = objPlanilla
                sUltimaVenta = dao_mesajuego.Obtener_Ultimas_Ventas(objPlanilla.id_juego, objPlanilla.Mesa)
            End If

            Dim frmnew = New frmMenu
            frmnew.Show()
            Me.Close()

        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try


    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
