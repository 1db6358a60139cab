Imports CapaDatos

''' <summary>
''' Shows the pending chip restock for the session's game and table as a grid with its total, and
''' lets the user accept or reject it. Loading keeps only the id_Reposicion of the last row, and
''' accept and reject both act on that one id. Accept also replaces the session's pPlanilla with the
''' sheet returned by Confirmar_Reposicion.
''' </summary>
Public Class frmReposicionConfirmar
    ''' <summary>
    ''' Stays 0 when the list is empty, but the buttons that use it are enabled only when rows
    ''' exist.
    ''' </summary>
    Dim id_Reposicion As Integer

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dMontoTotal As Double = 0
        Try
            Me.Text = sVersion
            lblJuego.Text = pJuego.Descripcion
            lblMesa.Text = pMesa.Nro.Value

            Dim daoMESA As New DAO_MESAJUEGO
            Dim lst As List(Of TABLET_VISTA_REPOSICION_2022Result) = daoMESA.GetGrillaReposicion(pJuego.Codigo, pMesa.Nro)
            For Each fila As TABLET_VISTA_REPOSICION_2022Result In lst
                grdFicha.Rows.Add(fila.CODIGO.ToString, Format(fila.FICHA, "##,##0"), Format(fila.CANTIDAD, "##,##0"), Format(fila.TOTAL, "##,##0"))
                ' The total adds the raw TOTAL values before formatting; for example, rows of
                ' 50000 and 25000 show as "75,000" under an English culture.
                dMontoTotal += fila.TOTAL
                ' Each row overwrites this id, so after the loop it holds the last row's id.
                id_Reposicion = fila.id_Reposicion
            Next
            lblTotal.Text = Format(dMontoTotal, "##,##0")

            If lst.Count = 0 Then
                lblMensaje.Text = "NO HAY REPOSICION PENDIENTE"
            Else
                ' These are the only lines that enable the buttons, so if loading fails or returns
                ' no rows, the user can only leave.
                btnAceptar.Enabled = True
                btnRechazar.Enabled = True
            End If
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            Dim daoMESA As New DAO_MESAJUEGO
            ' Every other screen reads pPlanilla, so from here on they all work with the sheet
            ' returned for this restock.
            pPlanilla = daoMESA.Confirmar_Reposicion(id_Reposicion)
            Me.Close()
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnRechazar_Click(sender As Object, e As EventArgs) Handles btnRechazar.Click
        Try
            Dim daoMESA As New DAO_MESAJUEGO
            daoMESA.Rechazar_Reposicion(id_Reposicion)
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
