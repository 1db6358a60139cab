Public Class KeypadTests
    Private Function Teclado(valor As String, maximo As Integer) As frmTeclado
        Dim frm As New frmTeclado With {.Valor = valor, .MaxText = maximo}
        frm.Show()
        Return frm
    End Function

    Friend Shared Sub Pulsar(frm As Form, boton As String)
        CType(frm.Controls.Find(boton, True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub Digits_Clear_Delete_And_Ok_Return_The_Plain_Number()
        Dim frm = Teclado("", 10)
        Pulsar(frm, "cmd1")
        Pulsar(frm, "cmd2")
        Pulsar(frm, "cmd000")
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
        Pulsar(frm, "cmd000")
        Pulsar(frm, "cmd7")
        Pulsar(frm, "cmdOk")
        Assert.Equal("9000", frm.Valor)
    End Sub

    <Fact>
    Public Sub Clear_Empties_The_Entry_And_Cancel_Answers_CANCELAR()
        Dim frm = Teclado("50", 10)
        Pulsar(frm, "cmd1")
        Pulsar(frm, "cmdLimpiar")
        Pulsar(frm, "cmd3")
        Assert.Equal("3", frm.Controls.Find("lblPantalla", True)(0).Text)
        Pulsar(frm, "cmdCancel")
        Assert.Equal("CANCELAR", frm.Valor)
    End Sub
End Class
