''' <summary>
''' Yes/no dialog: the caller sets sMensaje, shows the form modally and reads bConfirmar afterwards.
''' Load resets bConfirmar, so it is True only when btnSi was clicked and False for btnNo or any
''' other way of closing.
''' </summary>
Public Class frmMensajes
    Public sMensaje As String
    Public bConfirmar As Boolean = False

    Private Sub frmMensajes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = sVersion
        lblMensaje.Text = sMensaje
        bConfirmar = False
    End Sub

    Private Sub btnSi_Click(sender As Object, e As EventArgs) Handles btnSi.Click
        bConfirmar = True
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        bConfirmar = False
        Me.Close()
    End Sub
End Class
