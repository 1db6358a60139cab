' Shows the current bank state of the selected game table: it loads the records for the game code
' and table number, adds one grid row per record, sums their totals and closes on Accept.
Imports CapaDatos

Public Class frmMesaEstado

    Private Sub InicializarTitulos()

        Me.Text = sVersion
        Me.lblJuego.Text = pJuego.Descripcion
        Me.lblMesa.Text = pMesa.Nro
        Me.lblPagador.Text = pPlanilla.NombPagador1
        Me.lblSupervisor.Text = pPlanilla.NombSupervisor
        Me.lblFechaHora.Text = pPlanilla.HoraInicio
        ' Any shift code other than "T" is shown as NOCHE.
        Me.lblTurno.Text = IIf(pPlanilla.Turno = "T", "TARDE", "NOCHE")

    End Sub
    Private dMontoTotal As Double

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim _DAO_MESAJUEGO As New DAO_MESAJUEGO

        Dim lstStado As List(Of ESTADO_ACUAL_BANCA_2022Result) = _DAO_MESAJUEGO.EstadoActualBanca(pJuego.Codigo, pMesa.Nro)

        Me.InicializarTitulos()

        ' Reset before summing so the total holds only this load's rows.
        dMontoTotal = 0.0

        For Each obj As ESTADO_ACUAL_BANCA_2022Result In lstStado
            Me.grdFicha.Rows.Add(obj.Codigo.ToString, Format(obj.Valor, "##,##0"), Format(obj.Cantidad, "##,##0"), Format(obj.Total, "##,##0"))
            Me.dMontoTotal += obj.Total
        Next

        ' "##,##0" rounds to whole units with digit grouping, e.g. 12500.4 shows as 12,500.
        Me.lblTotal.Text = Format(Me.dMontoTotal, "##,##0")

    End Sub

    Private Sub cmdAcpetar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub


End Class
