''' <summary>
''' Drives the numeric keypad form through its buttons and checks what it displays and what it hands
''' back. Teclado shows a form with a starting value and a digit limit. Pulsar finds a button by
''' name anywhere in the form's control tree and clicks it, and the tests then read the lblPantalla
''' label or the Valor property left by OK or Cancel. TableDayTests also calls Pulsar and
''' PulsarSinEsperar to press buttons on its own screens.
''' </summary>
Public Class KeypadTests
    Private Function Teclado(valor As String, maximo As Integer) As frmTeclado
        Dim frm As New frmTeclado With {.Valor = valor, .MaxText = maximo}
        frm.Show()
        Return frm
    End Function

    Friend Shared Sub Pulsar(frm As Form, boton As String)
        CType(frm.Controls.Find(boton, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Pulsar where the press may open a modal dialog (a message box): each one is closed after a
    ''' second instead of waiting for a user. Returns how many there were.
    ''' </summary>
    Friend Shared Function PulsarSinEsperar(frm As Form, boton As String) As Integer
        ' The forms already open are recorded so that the timer closes only the forms that
        ' appeared during the press. A modal dialog runs its own message loop, which is why the
        ' WinForms timer can still tick while the click is blocked.
        Dim abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim dialogos = 0
        Using reloj As New Timer With {.Interval = 1000}
            AddHandler reloj.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form).Except(abiertas).ToList
                                           f.Close()
                                           dialogos += 1
                                       Next
                                   End Sub
            reloj.Start()
            Pulsar(frm, boton)
        End Using
        Return dialogos
    End Function

    ''' <summary>A key released in a control, as the keyboard or a card reader sends it.</summary>
    Friend Shared Sub Tecla(ctl As Control, tecla As Keys)
        ' OnKeyUp is protected, so it is called through reflection to raise the control's KeyUp as
        ' a real key release would.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(tecla)})
    End Sub

    <Fact>
    Public Sub Digits_Clear_Delete_And_Ok_Return_The_Plain_Number()
        Dim frm = Teclado("", 10)
        Pulsar(frm, "cmd1")
        Pulsar(frm, "cmd2")
        Pulsar(frm, "cmd000")
        ' The display groups thousands: 1, 2 and 000 give 12000. Borrar then drops the last digit
        ' (1200), 5 makes 12005, and OK returns it without separators.
        Assert.Equal(Format(12000, "##,##0"), frm.Controls.Find("lblPantalla", True)(0).Text)
        Pulsar(frm, "cmdBorrar")
        Pulsar(frm, "cmd5")
        Pulsar(frm, "cmdOk")
        Assert.Equal("12005", frm.Valor)
    End Sub

    <Fact>
    Public Sub The_Length_Limit_Stops_Digits()
        Dim frm = Teclado("", 3)
        Pulsar(frm, "cmd9")
        ' With a limit of 3, the assertion below means 000 was refused whole after 9, and 5 was
        ' refused after 978.
        Pulsar(frm, "cmd000")
        Pulsar(frm, "cmd7")
        Pulsar(frm, "cmd8")
        Pulsar(frm, "cmd5")
        Pulsar(frm, "cmdOk")
        Assert.Equal("978", frm.Valor)
    End Sub

    <Fact>
    Public Sub Clear_Empties_The_Entry_And_Cancel_Answers_CANCELAR()
        Dim frm = Teclado("50", 10)
        Pulsar(frm, "cmd1")
        Pulsar(frm, "cmdLimpiar")
        Pulsar(frm, "cmd3")
        ' Limpiar throws away the typed entry, including the starting 50, so the next digit starts
        ' a new one.
        Assert.Equal("3", frm.Controls.Find("lblPantalla", True)(0).Text)
        Pulsar(frm, "cmdCancel")
        Assert.Equal("CANCELAR", frm.Valor)
    End Sub
End Class
