''' <summary>
''' Shows the chip rows that the data layer returns for the current game and table under
''' "REPOSICION", with a subtotal per row and a running total in dMontoTotal. Double-clicking a row
''' opens a keypad dialog that replaces that row's quantity and adjusts the total by the difference.
''' Accept turns every grid row into a detail item, closes the table through Cierre_Mesa and sets
''' bProcesado, which callers can read after the form closes.
''' </summary>
Public Class frmCierre

    Private dMontoTotal As Double
    Public Property bProcesado As Boolean = False
    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim NegocioMesaJuego As CapaDatos.DAO_MESAJUEGO = New CapaDatos.DAO_MESAJUEGO

        dMontoTotal = 0.0

        ' Each row adds quantity times denomination to the total. For example, 3 chips of 5000
        ' show 15,000 and add 15000.
        For Each Fila As CapaDatos.CARGAR_GRILLA_FICHAResult In NegocioMesaJuego.GrillaFicha(ModuloPrincipal.pJuego.Codigo, ModuloPrincipal.pMesa.Nro, "REPOSICION").ToList
            grdFicha.Rows.Add(Fila.COD.ToString, Format(Fila.DENOMINACION, "##,##0"), Format(Fila.CANTIDAD, "##,##0"), Format(Fila.CANTIDAD * Fila.DENOMINACION, "##,##0"))
            dMontoTotal += (Fila.CANTIDAD * Fila.DENOMINACION)
        Next
        lblTotal.Text = Format(dMontoTotal, "##,##0")
        ' Accept stays disabled while the total is zero.
        btnAceptar.Enabled = dMontoTotal > 0

    End Sub

    Private Sub grdFicha_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFicha.CellDoubleClick
        Dim nValor As Double, dTotal As Double = 0.0, dAntesTotal As Double = 0.0
        ' Clicks on headers report an index of -1 and are ignored.
        If e.RowIndex > -1 And e.ColumnIndex > -1 Then
            Dim frm As New frmTeclado
            frm.Clave = grdFicha.Rows(e.RowIndex).Cells(0).Value.ToString()

            frm.lblTexto.Text = "CARGAR CANTIDAD DE FICHA Gs. " & grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString()
            nValor = grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString

            frm.Valor = grdFicha.Rows(e.RowIndex).Cells(2).Value.ToString

            ' The old subtotal is read back from its formatted text with "." removed, so it can be
            ' subtracted below.
            dAntesTotal = Format(Double.Parse(grdFicha.Rows(e.RowIndex).Cells(3).Value.ToString().Replace(".", "")))
            frm.MaxText = 4

            frm.ShowDialog()
            frm.Dispose()


            ' The dialog signals cancel through the text "CANCELAR", which leaves the row and the
            ' total unchanged.
            If frm.Valor = "CANCELAR" Then Return

            dTotal = frm.Valor * nValor

            grdFicha.Rows(e.RowIndex).Cells(2).Value = frm.Valor
            grdFicha.Rows(e.RowIndex).Cells(3).Value = Format(dTotal, "##,##0")

            ' The total changes only by the difference. If a row goes from 3 to 5 chips of 5000,
            ' the total rises by 10000.
            dMontoTotal = dMontoTotal - dAntesTotal + dTotal

            lblTotal.Text = Format(dMontoTotal, "##,##0")
        End If
        If dMontoTotal > 0 Then
            btnAceptar.Enabled = True
        Else
            btnAceptar.Enabled = False
        End If
    End Sub

    Private Sub cmdAcpetar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            Dim NegocioMesaJuego As New CapaDatos.DAO_MESAJUEGO
            Dim sEstado As String = "T"
            Dim itmDetalle As New CapaDatos.tmpDetalle_Mov_Banca
            Dim lstDetalle As New List(Of CapaDatos.tmpDetalle_Mov_Banca)

            ' Rows with a zero quantity are sent as well. A new item is created after each Add, so
            ' every list entry is a separate object.
            For Each Fila As DataGridViewRow In grdFicha.Rows
                itmDetalle.ID = pPlanilla.Id
                itmDetalle.Ficha = Integer.Parse(Fila.Cells(0).Value)
                ' AllowThousands accepts quantities that still carry group separators.
                itmDetalle.cantidad = Integer.Parse(Fila.Cells(2).Value, Globalization.NumberStyles.AllowThousands)
                lstDetalle.Add(itmDetalle)
                itmDetalle = New CapaDatos.tmpDetalle_Mov_Banca
            Next
            pPlanilla = NegocioMesaJuego.Cierre_Mesa(pJuego.Codigo, pMesa.Nro, sEstado, lstDetalle)
            bProcesado = True
            Me.Close()

        Catch ex As Exception
            ' On failure the error is logged and shown, and the form stays open.
            CapaDatos.CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString(), ModuloPrincipal.sVersion)
            bProcesado = False

        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        bProcesado = False
        Me.Close()
    End Sub
End Class
