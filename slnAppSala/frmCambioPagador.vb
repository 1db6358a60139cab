' Dialog for changing the payer at the current table. On load it lists the table's chips from the
' "REPOSICION" grid query and keeps a running total. The operator can double-click a row to edit a
' chip count, and can pick a payer by legajo, which also looks up the payer's name. Accept sends
' the chip counts, the shift and the payer to Cambio_Pagador and replaces pPlanilla with the
' result. bProcesado records whether that call succeeded.
Imports CapaDatos

Public Class frmCambioPagador
    ''' <summary>
    ''' Running sum of the grid's subtotal column; the double-click handler adjusts it by the
    ''' difference for a single row.
    ''' </summary>
    Private dMontoTotal As Double
    ''' <summary>
    ''' Set True only after Cambio_Pagador returns without an exception; cancel and errors leave it
    ''' False.
    ''' </summary>
    Public Property bProcesado As Boolean = False
    Private Sub frmCambioPagador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim oDao As New DAO_MESAJUEGO

        Dim lGfichas As List(Of CARGAR_GRILLA_FICHAResult)


        dMontoTotal = 0
        ' A shift of "T" selects the afternoon option; any other value selects night.
        If pPlanilla.Turno.Value = "T" Then
            optTarde.Checked = True
        Else
            optNoche.Checked = True
        End If

        'grilla fichas
        lGfichas = oDao.GrillaFicha(pJuego.Codigo, pMesa.Nro, "REPOSICION").ToList

        For Each ficha In lGfichas
            ' Columns are code, denomination, quantity and subtotal, all shown with thousands
            ' separators.
            grdFicha.Rows.Add(ficha.COD.ToString, Format(ficha.DENOMINACION, "##,##0"), Format(ficha.CANTIDAD, "##,##0"), Format((ficha.CANTIDAD * ficha.DENOMINACION), "##,##0"))

            dMontoTotal = dMontoTotal + (ficha.CANTIDAD * ficha.DENOMINACION)
        Next
        lblTotal.Text = Format(dMontoTotal, "##,##0")
    End Sub
    Private Sub grdFicha_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFicha.CellDoubleClick
        Dim oFrm As frmTeclado
        Dim dFichaVal As Double
        Dim dMontoParcial As Double
        Dim dMontoAnterior As Double
        dMontoParcial = 0
        dMontoAnterior = 0

        ' Header clicks give an index of -1 and are ignored.
        If e.RowIndex > -1 And e.ColumnIndex > -1 Then
            oFrm = New frmTeclado
            oFrm.Clave = grdFicha.Rows(e.RowIndex).Cells(0).Value.ToString
            oFrm.lblTexto.Text = "CARGAR CANTIDAD DE FICHA Gs. " & grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString
            dFichaVal = grdFicha.Rows(e.RowIndex).Cells(1).Value.ToString
            oFrm.Valor = grdFicha.Rows(e.RowIndex).Cells(2).Value.ToString
            ' The displayed subtotal has its separators stripped, so that it can be subtracted
            ' from the total later.
            dMontoAnterior = Format(Double.Parse(grdFicha.Rows(e.RowIndex).Cells(3).Value.ToString.Replace(".", "")), "")
            oFrm.MaxText = 4
            oFrm.ShowDialog()
            oFrm.Dispose()
            ' The keypad reports "CANCELAR" when cancelled, so the row and the total stay
            ' unchanged.
            If oFrm.Valor = "CANCELAR" Then
                Exit Sub
            Else
                dMontoParcial = CDbl(oFrm.Valor) * dFichaVal
            End If
            grdFicha.Rows(e.RowIndex).Cells(2).Value = oFrm.Valor
            grdFicha.Rows(e.RowIndex).Cells(3).Value = Format(dMontoParcial, "##,##0")
            ' Only this row's change is applied to the total. For example, a 5,000 chip going from
            ' 3 to 4 removes 15,000 and adds 20,000, a net of +5,000.
            dMontoTotal = dMontoTotal - dMontoAnterior + dMontoParcial
            lblTotal.Text = Format(dMontoTotal, "##,##0")
        End If
    End Sub

    Private Sub cmdAcpetar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        Try
            Dim oDao As New DAO_MESAJUEGO
            Dim sTurno As String
            Dim oTemp As New tmpDetalle_Mov_Banca
            Dim lTemp As New List(Of tmpDetalle_Mov_Banca)

            'recuperamos las fichas
            For Each ficha As DataGridViewRow In grdFicha.Rows
                oTemp.ID = pPlanilla.Id
                oTemp.Ficha = Integer.Parse(ficha.Cells(0).Value)
                ' AllowThousands is needed because quantities may appear formatted as "##,##0".
                oTemp.cantidad = Integer.Parse(ficha.Cells(2).Value, Globalization.NumberStyles.AllowThousands)
                lTemp.Add(oTemp)
                ' A fresh object is created for each row so that list entries don't share one
                ' instance.
                oTemp = New tmpDetalle_Mov_Banca
            Next

            sTurno = "T"
            If optNoche.Checked Then
                sTurno = "N"
            End If
            ' Uses "N" when night is checked, otherwise "T".
            pPlanilla = oDao.Cambio_Pagador(pJuego.Codigo, pMesa.Nro, txtLegPagador.Text, lblPagNombre.Text, sTurno, lTemp)

            bProcesado = True
            Me.Close()

        Catch ex As Exception
            ' On failure the dialog stays open with bProcesado False.
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
            bProcesado = False
        End Try

    End Sub

    Private Sub txtLegPagador_Click(sender As Object, e As EventArgs) Handles txtLegPagador.Click

        Try
            Dim oDao As New DAO_MESAJUEGO
            Dim oFrmPass As New frmTeclado
            oFrmPass.MaxText = 6
            oFrmPass.lblTexto.Text = "Ingresar Legajo del Supervisor"
            oFrmPass.lblPantalla.Text = txtLegPagador.Text
            oFrmPass.Tag = txtLegPagador.Text
            oFrmPass.Valor = txtLegPagador.Text
            oFrmPass.ShowDialog()
            oFrmPass.Dispose()

            'control
            If oFrmPass.Valor = "CANCELAR" Then
                Exit Sub
            End If

            ' An empty or "0" legajo clears both the payer number and the name.
            If oFrmPass.Valor <> "" And oFrmPass.Valor <> "0" Then
                txtLegPagador.Tag = oFrmPass.Valor
                txtLegPagador.Text = oFrmPass.Valor
                lblPagNombre.Text = oDao.Obtener_NombreApellido(txtLegPagador.Text)
                lblPagNombre.Tag = txtLegPagador.Text
            Else
                txtLegPagador.Tag = ""
                txtLegPagador.Text = ""
                lblPagNombre.Text = ""
                lblPagNombre.Tag = ""
            End If

            ' Accept is enabled only when a name was found for the legajo.
            If lblPagNombre.Text <> "" Then
                btnAceptar.Enabled = True
            Else
                btnAceptar.Enabled = False
            End If


        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Marks the change as not done before closing.
        Me.bProcesado = False
        Me.Close()
    End Sub
End Class
