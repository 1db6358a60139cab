''' <summary>
''' Numeric keypad dialog that edits a whole amount one digit at a time. The caller sets Valor to
''' the starting digits and MaxText to the length limit, may call SetTitulo, shows the form, and
''' reads Valor after it closes. Valor then holds either the amount as plain digits or the text
''' "CANCELAR". Every button press and typed digit passes through cmd_Click, which keeps the raw
''' digits in sPantalla, their numeric value in Monto, and a grouped copy on the screen label.
''' </summary>
Public Class frmTeclado
    Public sTexto As String = "Prueba"
    Dim sPantalla As String = ""
    Dim Monto As Double = 0
    Public Property Clave As Integer
    Public Property Valor As String
    Public Property MaxText As Integer
    Public Sub SetTitulo(pTitulo As String)
        lblTexto.Text = pTitulo
    End Sub
    Private Sub Inicializar()
        lblPantalla.Text = 0
        Monto = 0
    End Sub

    Private Sub cmd_Click(sender As Object, e As EventArgs) Handles cmd1.Click,
                cmd0.Click, cmd000.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click, cmdLimpiar.Click, cmdBorrar.Click
        ' The button's Name picks the action, so renaming a button breaks the Select Case.
        Dim bt As Button = sender


        ' A key that would take the entry past MaxText digits is refused; "000" adds three.
        If (sPantalla.Length + IIf(bt.Name = "cmd000", 3, 1) > MaxText And bt.Name <> "cmdBorrar" And bt.Name <> "cmdLimpiar") Then
            Exit Sub
        End If

        Select Case bt.Name
            Case "cmd1"
                sPantalla = sPantalla & "1"
            Case "cmd2"
                sPantalla = sPantalla & "2"
            Case "cmd3"
                sPantalla = sPantalla & "3"
            Case "cmd4"
                sPantalla = sPantalla & "4"
            Case "cmd5"
                sPantalla = sPantalla & "5"
            Case "cmd6"
                sPantalla = sPantalla & "6"
            Case "cmd7"
                sPantalla = sPantalla & "7"
            Case "cmd8"
                sPantalla = sPantalla & "8"
            Case "cmd9"
                sPantalla = sPantalla & "9"
            Case "cmd0"
                sPantalla = sPantalla & "0"
            Case "cmd000"
                sPantalla = sPantalla & "000"
            Case "cmdBorrar"
                ' Removes the last digit and leaves an empty string once one digit or none is
                ' left.
                If Len(sPantalla) > 1 Then
                    sPantalla = sPantalla.Substring(0, Len(sPantalla) - 1)
                Else
                    sPantalla = ""
                End If
            Case "cmdLimpiar"
                sPantalla = ""
        End Select

        ' Focus returns to OK so that Enter confirms instead of pressing the last key again.
        cmdOk.Focus()
        ' An empty entry counts as 0. Otherwise "1000" becomes 1000 and shows as "1,000" in the
        ' current culture's grouping.
        Monto = IIf(sPantalla = "", 0, sPantalla)

        lblPantalla.Text = Format(Monto, "##,##0")
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' This marker lets the caller tell a cancel apart from an entered amount.
        Valor = "CANCELAR"
        Me.Close()
    End Sub

    Private Sub frmTeclado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = sVersion
        ' Valor must hold digits or "" before loading. New keys extend these starting digits.
        Monto = IIf(Valor = "", 0, Valor)
        sPantalla = Valor
        lblPantalla.Text = sPantalla
        cmdOk.Focus()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        ' The amount is returned without grouping, e.g. "1000".
        Valor = Monto.ToString
        Me.Close()
    End Sub

    Private Sub frmTeclado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Keys.D0 to D9 have codes 48 to 57, so each converts to the digit characters '0' to '9'.
        ' Routing them through the buttons applies the same length limit.
        Select Case e.KeyChar
            Case Convert.ToChar(Keys.D0)
                cmd0.PerformClick()
            Case Convert.ToChar(Keys.D1)
                cmd1.PerformClick()
            Case Convert.ToChar(Keys.D2)
                cmd2.PerformClick()
            Case Convert.ToChar(Keys.D3)
                cmd3.PerformClick()
            Case Convert.ToChar(Keys.D4)
                cmd4.PerformClick()
            Case Convert.ToChar(Keys.D5)
                cmd5.PerformClick()
            Case Convert.ToChar(Keys.D6)
                cmd6.PerformClick()
            Case Convert.ToChar(Keys.D7)
                cmd7.PerformClick()
            Case Convert.ToChar(Keys.D8)
                cmd8.PerformClick()
            Case Convert.ToChar(Keys.D9)
                cmd9.PerformClick()
        End Select
    End Sub
    Private Sub frmTeclado_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' Enter is handled on key release and confirms the amount.
        If (e.KeyCode <> Keys.Enter) Then Exit Sub
        cmdOk.PerformClick()
    End Sub

End Class
