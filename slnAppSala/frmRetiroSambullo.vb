Imports CapaDatos

''' <summary>
''' Previews the amount and date range of pending sambullo for the session's table, and processes
''' the withdrawal only after the user confirms it in frmMensajes. The preview call fills dMonto and
''' the two dates, which are read after it returns. Procesar_Retiro_Sambullo receives only the game
''' and table, not the previewed amount or dates.
''' </summary>
Public Class frmRetiroSambullo
    Dim dMonto As Double

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dFechaIni As Date
        Dim dFechaFin As Date
        Try
            Me.Text = sVersion
            lblJuego.Text = pJuego.Descripcion
            lblMesa.Text = pMesa.Nro.Value

            Dim daoMESA As New DAO_MESAJUEGO
            daoMESA.Obtener_Vista_Previa_Sambullo(pJuego.Codigo, pMesa.Nro, dMonto, dFechaIni, dFechaFin)
            lblMonto.Text = Format(dMonto, "##,##0")
            ' With no sales pending the dates come back empty (Date.MinValue) and are not shown.
            If dMonto > 0 Then
                lblFechaIni.Text = dFechaIni
                lblFechaFin.Text = dFechaFin
                btnProcesar.Enabled = True
            End If
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnProcesar_Click(sender As Object, e As EventArgs) Handles btnProcesar.Click
        Try
            Dim frmMsg As New frmMensajes
            ' The message quotes the label, so it shows the amount already formatted at load.
            frmMsg.sMensaje = "CONFIRMAR EL RETIRO DE SAMBULLO DE GS. " & lblMonto.Text & " ???"
            frmMsg.ShowDialog()
            frmMsg.Dispose()
            ' bConfirmar is an ordinary field, so it can still be read after Dispose.
            If frmMsg.bConfirmar Then
                Dim daoMESA As New DAO_MESAJUEGO
                daoMESA.Procesar_Retiro_Sambullo(pJuego.Codigo, pMesa.Nro)
                Me.Close()
            End If
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
