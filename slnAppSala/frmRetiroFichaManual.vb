' Lets the operator record a manual chip withdrawal from the current game table. On load, the grid
' gets one row per chip code from the bank's current state. Double-clicking a row opens a numeric
' keypad for a quantity, capped at the bank's recorded quantity for that code, and updates the row
' subtotal and the running total. Accept sends each row's code and quantity to the data layer and
' sets bProcesado to True; Cancel or a failure leaves it False.
Imports CapaDatos

Public Class frmRetiroFichaManual
    ''' <summary>
    ''' Running sum of the column-3 subtotals, adjusted per edit rather than recomputed.
    ''' </summary>
    Dim dMontoTotal As Double
    Public Property bProcesado As Boolean=False
    Dim lstBanca As List(Of ESTADO_ACUAL_BANCA_2022Result)=New List(Of ESTADO_ACUAL_BANCA_2022Result)
    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objDao As DAO_MESAJUEGO = New DAO_MESAJUEGO
        lstBanca = objDao.EstadoActualBanca(pJuego.Codigo, pMesa.Nro.Value)
        dMontoTotal = 0
        For Each item In lstBanca
            ' Columns are code, formatted unit value, quantity and subtotal, both starting at 0.
            grdFicha.Rows.Add(item.Codigo.ToString, Format(item.Valor, "##,##0"), 0, 0)
        Next

        lblTotal.Text = Format(dMontoTotal, "##,##0")
    End Sub
    Private Sub grdFicha_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFicha.CellDoubleClick
        Dim iTotal As Double = 0.0
        Dim iTotal_OLD As Decimal = 0.0
        Dim iCant As Double = 0.0
        If e.RowIndex > -1 And e.ColumnIndex > -1 Then
            Dim frmNumerico As New frmTeclado
            ' Single throws unless exactly one bank entry has this code.
            iCant = (From A In lstBanca Where A.Codigo = CDbl(grdFicha.Rows(e.RowIndex).Cells(0).Value.ToString) Select A.Cantidad).Single.Value
            frmNumerico.Clave = CInt(grdFicha.Rows(e.RowIndex).Cells(0).Value.ToString)
            frmNumerico.lblTexto.Text = "CARGAR CANTIDAD DE FICHA Gs. " & grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString

            Dim Multiplicador = CDbl(grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString)
            frmNumerico.Valor = grdFicha.Rows(e.RowIndex).Cells(2).Value.ToString
            ' Strips "." so a subtotal shown as "15.000" parses as 15000.
            iTotal_OLD = CDec(Format(Double.Parse(grdFicha.Rows(e.RowIndex).Cells(3).Value.ToString.Replace(".", "")), ""))
            frmNumerico.MaxText = 4
            frmNumerico.ShowDialog()
            frmNumerico.Dispose()
            ' The keypad reports a cancel through the text "CANCELAR".
            If frmNumerico.Valor = "CANCELAR" Then
                Return
            End If

            If iCant < CDbl(frmNumerico.Valor) Then
                MessageBox.Show("LA CANTIDAD ES MAYOR AL UTIMO REGISTRO..", sVersion)
                Return
            End If

            iTotal = CDbl(frmNumerico.Valor) * Multiplicador
            grdFicha.Rows(e.RowIndex).Cells(2).Value = frmNumerico.Valor
            grdFicha.Rows(e.RowIndex).Cells(3).Value = Format(iTotal, "##,##0")
            ' Swaps the old subtotal for the new one: value 5,000 with quantity 3 gives 15,000,
            ' and if the row held 10,000 the total rises by 5,000.
            dMontoTotal = dMontoTotal - CDbl(iTotal_OLD) + iTotal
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

            Dim objDao As DAO_MESAJUEGO = New DAO_MESAJUEGO
            Dim itmDetalle As tmpDetalle_Mov_Banca = New tmpDetalle_Mov_Banca
            Dim DatosEntradaImpo As List(Of tmpDetalle_Mov_Banca) = New List(Of tmpDetalle_Mov_Banca)

            ' Every row is sent, including those left at quantity 0.
            For Each rows As DataGridViewRow In grdFicha.Rows

                itmDetalle.ID = pPlanilla.Id
                itmDetalle.Ficha = Integer.Parse(CStr(rows.Cells(0).Value))
                itmDetalle.cantidad = Integer.Parse(CStr(rows.Cells(2).Value))
                DatosEntradaImpo.Add(itmDetalle)
                ' A fresh instance keeps each list entry distinct.
                itmDetalle = New tmpDetalle_Mov_Banca
            Next

            objDao.RetiroFicha_Manual(pJuego.Codigo, pMesa.Nro.Value, DatosEntradaImpo)
            bProcesado = True
            Me.Close()
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
            bProcesado = False
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        bProcesado = False
        Me.Close()
    End Sub
End Class
