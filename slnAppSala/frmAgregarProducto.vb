Imports CapaDatos

''' <summary>
''' Dialog that shows one chosen product for the session's game and table, lets the quantity be
''' typed on the keypad and, on accept, saves it as a new unsent line of the open sheet's order. The
''' caller sets Text_Producto, Codigo_Producto and Cantidad before showing the form and reads Valor
''' afterwards. Valor holds the quantity as text after a successful save and "CANCELAR" after
''' cancel. If saving fails, the form stays open with the message and Valor is left unchanged.
''' </summary>
Public Class frmAgregarProducto
    Public Property Text_Producto As String
    Public Property Codigo_Producto As Integer
    Public Property Cantidad As Integer
    Public Property Valor As String

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = sVersion
            lblJuego.Text = pJuego.Descripcion
            lblMesa.Text = pMesa.Nro.Value
            lblProducto.Text = Text_Producto
            lblCantidad.Text = Cantidad
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub lblCantidad_Click(sender As Object, e As EventArgs) Handles lblCantidad.Click
        Dim oTeclado As New frmTeclado
        oTeclado.MaxText = 3
        oTeclado.Valor = Cantidad
        oTeclado.lblPantalla.Text = Cantidad
        oTeclado.lblTexto.Text = "INGRESAR CANTIDAD"
        oTeclado.ShowDialog()
        oTeclado.Dispose()
        ' The keypad reports cancel as the text "CANCELAR"; the quantity stays as it was.
        If oTeclado.Valor = "CANCELAR" Then Exit Sub
        ' CInt throws on text that is not a number; this handler has no Try, so the exception is
        ' not caught here.
        Cantidad = CInt(oTeclado.Valor)
        lblCantidad.Text = Cantidad
        ' A quantity of 0 disables accept, so no zero-quantity line can be saved from this path.
        btnAceptar.Enabled = Cantidad > 0
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            Dim daoARION As New DAO_ARION
            Dim oItem As New Temp_Item_Comanda
            ' If pPlanilla is Nothing, this line throws, and the Catch below shows the error
            ' without saving anything.
            oItem.id_planilla = pPlanilla.Id
            oItem.id_producto = Codigo_Producto
            oItem.descripcion = Text_Producto
            oItem.cantidad = Cantidad
            oItem.enviado = "N"
            ' Nuevo_ numbers the line within the sheet's order.
            daoARION.Nuevo_(oItem)
            ' This is reached only after Nuevo_ succeeds, so Valor is never set for a line that
            ' was not stored.
            Valor = Cantidad.ToString
            Me.Close()
        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, sVersion)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Valor = "CANCELAR"
        Me.Close()
    End Sub
End Class
