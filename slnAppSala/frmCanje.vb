' A cash-exchange screen where the operator builds an amount by adding fixed denominations or
' typing it on a keypad, then confirms a sale that DAO_MESAJUEGO records for the current game and
' table. sMonto holds the running amount shared by every handler, and txtPantalla shows it. A
' confirmed sale resets the amount and refreshes the last-sales text, and closes the form when a
' player was supplied.
Imports CapaDatos

Public Class frmCanje

#Region "PROPIEDADES"

    ''' <summary>
    ''' Optional player passed to Registrar_Venta; when set, the form closes after one confirmed
    ''' sale.
    ''' </summary>
    Public Property Jug As Jugador

#End Region

#Region "ATRIBUTOS"

    ''' <summary>
    ''' Starts at 0 and is reset by btnLimpiar and after each saved sale.
    ''' </summary>
    Private sMonto As Double = 0

#End Region

#Region "METODOS PRIVADOS"

    ''' <summary>
    ''' Dispatches on the button Name, so renaming a button stops it working; e.g. btn5000 then
    ''' btn20000 gives 25000.
    ''' </summary>
    Private Sub btnValores_Click(sender As Object, e As EventArgs) Handles btn10000.Click, btn100000.Click, btn1000000.Click, btn2000.Click, btn20000.Click, btn500000.Click, btn50000.Click, btn5000.Click, btnLimpiar.Click, btnSalir.Click
        Dim b As Button = CType(sender, Button)

        Select Case b.Name
            Case "btn2000"
                sMonto += 2000
            Case "btn5000"
                sMonto += 5000
            Case "btn10000"
                sMonto += 10000
            Case "btn20000"
                sMonto += 20000
            Case "btn50000"
                sMonto += 50000
            Case "btn100000"
                sMonto += 100000
            Case "btn500000"
                sMonto += 500000
            Case "btn1000000"
                sMonto += 1000000
            Case "btnLimpiar"
                sMonto = 0
            Case "btnSalir"
                Me.Close()
        End Select

        ' The display is skipped for btnSalir because the form is closing.
        If (b.Name <> "btnSalir") Then
            txtPantalla.Text = Format(sMonto, "##,##0")
        End If

    End Sub

    Private Sub InicializarTitulos()
        Me.Text = sVersion & "  /  " & pJuego.Descripcion & " MESA NRO : " & pMesa.Nro
        lblUltimaVenta.Text = sUltimaVenta
        ' Shown unformatted here, unlike the other handlers.
        txtPantalla.Text = sMonto
    End Sub
#End Region

#Region "FUNCIONES PRIVADOS"

    Private Sub frmCanje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializarTitulos()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Dim sMensaje As String
        Dim nIdMovEfectivo As Decimal
        Dim nIdMovBanca As Decimal

        Dim oFrmMensaje As New frmMensajes()

        Try

            sMensaje = "DESEA CONFIRMAR LA VENTA DE GS. " & txtPantalla.Text
            oFrmMensaje.sMensaje = sMensaje
            oFrmMensaje.ShowDialog()
            oFrmMensaje.Dispose()

            If (oFrmMensaje.bConfirmar) Then
                Dim oMesaJuego As New DAO_MESAJUEGO
                ' The type is "VE" when cash is checked, otherwise "VT"; both movement ids go in
                ' at their default of 0.
                oMesaJuego.Registrar_Venta(pJuego.Codigo, pMesa.Nro,
                                           sMonto,
                                           IIf(optEfectivo.Checked, "VE", "VT"),
                                           nIdMovBanca,
                                           nIdMovEfectivo, Jug)
                sMonto = 0
                txtPantalla.Text = sMonto
                sUltimaVenta = oMesaJuego.Obtener_Ultimas_Ventas(pJuego.Codigo, pMesa.Nro)
                lblUltimaVenta.Text = sUltimaVenta

                If (Not Me.Jug Is Nothing) Then
                    Me.Close()
                End If


            End If
        Catch exc As Exception
            ' A failed sale leaves sMonto untouched, so the operator can retry.
            MessageBox.Show(exc.Message.ToString(), sVersion)
        End Try

    End Sub

    Private Sub txtPantalla_Click(sender As Object, e As EventArgs) Handles txtPantalla.Click
        Dim oTeclado As New frmTeclado()

        oTeclado.MaxText = 20
        oTeclado.Valor = txtPantalla.Text
        oTeclado.lblPantalla.Text = txtPantalla.Text
        oTeclado.lblTexto.Text = "Ingresar Monto de Canje"
        oTeclado.ShowDialog()
        oTeclado.Dispose()

        ' On cancel the current amount is kept; an empty value clears it to 0.
        If (oTeclado.Valor = "CANCELAR") Then Exit Sub

        If (oTeclado.Valor <> "") Then
            sMonto = CDbl(oTeclado.Valor)
            txtPantalla.Text = Format(sMonto, "##,##0")
        Else
            sMonto = 0
            txtPantalla.Text = ""
        End If

    End Sub

#End Region

End Class
