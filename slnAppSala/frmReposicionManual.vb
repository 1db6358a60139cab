' Lets the user set how many chips of each denomination go into a manual replenishment, then
' submits them. On load the grid is filled from GrillaFicha and dMontoTotal keeps the running
' total. Double-clicking a row opens a keypad and updates that row and the total. Accept sends one
' detail per grid row to Reposicion_Manual and sets bProcesado so the caller knows whether the
' save succeeded.
Imports CapaDatos

Public Class frmReposicionManual
    ''' <summary>
    ''' Sum of quantity times denomination over all rows; edits adjust it by the row's old and new
    ''' subtotals rather than re-summing, so it must stay in step with column 3.
    ''' </summary>
    Dim dMontoTotal As Double
    Public Property bProcesado As Boolean = False

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim daoASIS As New DAO_MESAJUEGO
        dMontoTotal = 0

        Dim lstF As List(Of CARGAR_GRILLA_FICHAResult) = daoASIS.GrillaFicha(1, 1, "CAMBIO_PAGADOR").ToList

        For Each ficha As CARGAR_GRILLA_FICHAResult In lstF
            grdFicha.Rows.Add(ficha.COD.ToString, Format(ficha.DENOMINACION, "##,##0"), Format(ficha.CANTIDAD, "##,##0"), Format(ficha.CANTIDAD * ficha.DENOMINACION, "##,##0"))
            dMontoTotal += (ficha.CANTIDAD * ficha.DENOMINACION)
        Next
        lblTotal.Text = Format(dMontoTotal, "##,##0")
        ' An empty grid or an all-zero stock leaves Accept disabled.
        btnAceptar.Enabled = dMontoTotal > 0

    End Sub
    Private Sub grdFicha_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFicha.CellDoubleClick
        Dim nValorFicha As Double
        Dim dSub As Double = 0
        Dim dSubAnt As Double = 0
        Dim Teclado As frmTeclado

        If e.RowIndex > -1 And e.ColumnIndex > -1 Then

            Teclado = New frmTeclado
            Teclado.Clave = grdFicha.Rows(e.RowIndex).Cells(0).Value.ToString
            Teclado.lblTexto.Text = "CARGAR CANTIDAD DE FICHA Gs. " & grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString

            nValorFicha = grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString

            Teclado.Valor = grdFicha.Rows(e.RowIndex).Cells(2).Value.ToString
            ' Dots are stripped before parsing, so a subtotal shown as 1.500.000 is read back as
            ' 1500000.
            dSubAnt = Format(Double.Parse(grdFicha.Rows(e.RowIndex).Cells(3).Value.ToString.Replace(".", "")), "")
            Teclado.MaxText = 4
            Teclado.ShowDialog()
            Teclado.Dispose()

            ' The keypad puts "CANCELAR" in Valor when cancelled, which leaves the row and the
            ' total unchanged.
            If Teclado.Valor = "CANCELAR" Then
                Exit Sub
            End If

            dSub = Teclado.Valor * nValorFicha

            grdFicha.Rows(e.RowIndex).Cells(2).Value = Teclado.Valor
            grdFicha.Rows(e.RowIndex).Cells(3).Value = Format(dSub, "##,##0")

            ' For example, a total of 200000, an old subtotal of 100000 and a new one of 150000
            ' give 250000.
            dMontoTotal = dMontoTotal - dSubAnt + dSub
            lblTotal.Text = Format(dMontoTotal, "##,##0")

            If dMontoTotal > 0 Then
                btnAceptar.Enabled = True
            Else
                btnAceptar.Enabled = False
            End If


        End If

    End Sub

    Private Sub cmdAcpetar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            Dim daoMESA As New DAO_MESAJUEGO
            Dim anticipoNew As New tmpDetalle_Mov_Banca
            Dim listaNew As New List(Of tmpDetalle_Mov_Banca)

            For Each fila As DataGridViewRow In grdFicha.Rows
                anticipoNew.ID = pPlanilla.Id
                anticipoNew.Ficha = Int32.Parse(fila.Cells(0).Value)
                anticipoNew.cantidad = Int32.Parse(fila.Cells(2).Value, Globalization.NumberStyles.AllowThousands)
                listaNew.Add(anticipoNew)
                ' A fresh instance is made after each Add so every list entry is a separate
                ' object.
                anticipoNew = New tmpDetalle_Mov_Banca
            Next

            daoMESA.Reposicion_Manual(pJuego.Codigo, pMesa.Nro.Value, listaNew)
            ' Set only after Reposicion_Manual returns without throwing; on failure the form stays
            ' open.
            Me.bProcesado = True
            Me.Close()
        Catch ex As Exception
            Call CLogging.Log(ex.Message & " ; ")
            MessageBox.Show((ex.Message.ToString), sVersion)
            Me.bProcesado = False
        End Try


    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.bProcesado = False
        Me.Close()
    End Sub
End Class
