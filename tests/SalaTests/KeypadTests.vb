Imports slnAppSala

Public Class KeypadTests
    Private Function Teclado(valor As String, maximo As Integer) As frmTeclado
        Dim frm As New frmTeclado With {.Valor = valor, .MaxText = maximo}
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub Digits_Clear_Delete_And_Ok_Return_The_Plain_Number()
        Dim frm = Teclado("", 10)
        frm.cmd1.PerformClick()
        frm.cmd2.PerformClick()
        frm.cmd000.PerformClick()
        Assert.Equal(Format(12000, "##,##0"), frm.lblPantalla.Text)
        frm.cmdBorrar.PerformClick()
        frm.cmd5.PerformClick()
        frm.cmdOk.PerformClick()
        Assert.Equal("12005", frm.Valor)
    End Sub

    <Fact>
    Public Sub The_Length_Limit_Stops_Digits()
        Dim frm = Teclado("", 3)
        frm.cmd9.PerformClick()
        frm.cmd000.PerformClick()
        frm.cmd7.PerformClick()
        frm.cmdOk.PerformClick()
        Assert.Equal("9000", frm.Valor)
    End Sub

    <Fact>
    Public Sub Clear_Empties_The_Entry_And_Cancel_Answers_CANCELAR()
        Dim frm = Teclado("50", 10)
        frm.cmd1.PerformClick()
        frm.cmdLimpiar.PerformClick()
        frm.cmd3.PerformClick()
        Assert.Equal("3", frm.lblPantalla.Text)
        frm.cmdCancel.PerformClick()
        Assert.Equal("CANCELAR", frm.Valor)
    End Sub
End Class
