' Lets the user change the supervisor of the current game and table held in ModuloPrincipal. The
' user enters a file number on the frmTeclado keypad, and a DAO_MESAJUEGO lookup fills in the
' name. Accept is enabled only after that lookup gives non-empty text. Accepting saves the change
' and replaces the shared pPlanilla. Procesado tells the caller which button closed the form.
Imports CapaDatos

Public Class frmCambioSupervisor
    ''' <summary>
    ''' Holds "SI" after a successful accept and "NO" after cancel; it stays Nothing if the form is
    ''' closed any other way.
    ''' </summary>
    Private _Procesado As String
    Public Property Procesado As String
        Get
            Return _Procesado
        End Get
        Set(value As String)
            _Procesado = value
        End Set
    End Property

    Private Sub InicializarTitulos()
        Me.Text = ModuloPrincipal.sVersion
        Me.lblJuego.Text = ModuloPrincipal.pJuego.Descripcion
        Me.lblMesa.Text = ModuloPrincipal.pMesa.Nro.Value
        Me.lblSupNombre.Text = ""

    End Sub
    Private Sub txtLegSupervisor_Click(sender As Object, e As EventArgs) Handles txtLegSupervisor.Click
        Try
            Dim cMesaJuego As New DAO_MESAJUEGO
            Dim frm As New frmTeclado

            frm.MaxText = 6
            frm.lblTexto.Text = "Ingresar Legajo del Supervisor"
            frm.lblPantalla.Text = txtLegSupervisor.Text
            frm.Tag = txtLegSupervisor.Text
            frm.Valor = txtLegSupervisor.Text
            frm.ShowDialog()
            frm.Dispose()

            ' Cancelling on the keypad returns without touching the field, the label or the button
            ' state.
            If frm.Valor = "CANCELAR" Then Exit Sub
            ' An empty entry or "0" clears both controls and their Tags, so the check below
            ' disables accept.
            If frm.Valor <> "" And frm.Valor <> "0" Then
                txtLegSupervisor.Tag = frm.Valor
                txtLegSupervisor.Text = frm.Valor
                lblSupNombre.Text = cMesaJuego.Obtener_NombreApellido(txtLegSupervisor.Text)
                lblSupNombre.Tag = txtLegSupervisor.Text
            Else
                txtLegSupervisor.Tag = ""
                txtLegSupervisor.Text = ""
                lblSupNombre.Text = ""
                lblSupNombre.Tag = ""
            End If
            If lblSupNombre.Text <> "" Then
                Me.btnAceptar.Enabled = True
            Else
                Me.btnAceptar.Enabled = False
            End If

        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, ModuloPrincipal.sVersion)
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            Dim cMesaJuego As New DAO_MESAJUEGO
            ' If this call throws, Procesado stays unset and the form remains open for another
            ' try.
            ModuloPrincipal.pPlanilla = cMesaJuego.CambioSupervisor(ModuloPrincipal.pJuego.Codigo, ModuloPrincipal.pMesa.Nro.Value, txtLegSupervisor.Text, lblSupNombre.Text)

            Me.Procesado = "SI"
            Me.Close()

        Catch ex As Exception
            CLogging.Log(ex.Message & " ; ")
            MessageBox.Show(ex.Message.ToString, ModuloPrincipal.sVersion)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Procesado = "NO"
        Me.Close()
    End Sub

    Private Sub frmCambioSupervisor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.InicializarTitulos()

    End Sub
End Class
