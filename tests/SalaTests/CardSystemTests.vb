''' <summary>
''' The player-card system's calls as the screens make them, against the apifloor stand-in.
''' </summary>
Public Class CardSystemTests
    ''' <summary>
    ''' Two card numbers from the test data: the first test reads the first as Active and the second
    ''' as Inactive, and the balance tests all work on the first.
    ''' </summary>
    Private Const Activa As String = "6001000001"
    Private Const Inactiva As String = "6001000002"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so these package objects are not shared between
    ''' tests. The balances they change live in the data, so each test reads its starting balance
    ''' and asserts only the difference.
    ''' </summary>
    Private ReadOnly loyalty As New pkg_octa_loyalty
    Private ReadOnly cashless As New pkg_octa_cashless
    Private ReadOnly reception As New pkg_octa_reception

    <Fact>
    Public Sub Card_Lookup_By_Number_And_By_Document()
        Dim cards As New DAO_V_Octa_cards
        Dim cliente = cards.GetClienteTarjeta(Activa)
        Assert.Equal("JUAN", cliente.first_name)
        Assert.Equal("Active", cliente.card_Status)
        Assert.Equal("Inactive", cards.GetClienteTarjeta(Inactiva).card_Status)
        ' The two lookups treat a miss differently: an unknown card number gives Nothing, while an
        ' unknown document still returns an object whose card_number is Nothing.
        Assert.Null(cards.GetClienteTarjeta("999999"))
        Assert.Equal(Activa, cards.GetClienteDocumento("3456789", "CI").card_number)
        Assert.Null(cards.GetClienteDocumento("999999", "CI").card_number)
    End Sub

    <Fact>
    Public Sub Adjusting_Points_Grows_The_Balance_And_Gives_A_Transaction()
        ' The balance is read first because the other tests also move points on the same card;
        ' 1200 here plus 300 below must raise it by exactly 1500.
        Dim antes = loyalty.get_card_balance(Activa)
        Dim transaccion = loyalty.adjust_loyalty_account(7, 1, Activa, 1200, "SALA : RULETA MESA NRO. 1; Puntos 1200")
        Assert.True(transaccion > 0)
        Dim otra As Integer
        ' The second variant also returns a transaction id, and it must be greater than the first
        ' one's, so ids grow with each adjustment.
        Assert.True(loyalty.adjust_loyalty_account2(7, 1, Activa, 300, "PUNTOS", otra) > transaccion)
        Assert.Equal(antes + 1500, loyalty.get_card_balance(Activa))
    End Sub

    <Fact>
    Public Sub A_Prize_Takes_Its_Points()
        Dim id As Integer
        Dim antes = loyalty.get_card_balance(Activa)
        ' deliver_prize answers -1 when it succeeds and hands the new id back through its last
        ' ByRef argument; with these arguments the card loses 1000 points.
        Assert.Equal(-1, loyalty.deliver_prize(7, 1, Activa, 1, 2, id))
        Assert.True(id > 0)
        Assert.Equal(antes - 1000, loyalty.get_card_balance(Activa))
    End Sub

    <Fact>
    Public Sub A_Cashable_Credit_Counts_Only_Once_Committed()
        Dim antes = cashless.get_cashable_balance(Activa, 7, 1)
        Assert.Equal(50000, cashless.get_promotional_balance(Activa, 7, 1))
        Dim id As Integer
        Dim primera = cashless.cashable_to_card(7, 1, 1, 1000, Activa, id)
        Assert.True(primera > 0)
        ' Like deliver_prize, cashable_to_card2 answers -1 and returns its id by reference, and
        ' that id must be greater than the one cashable_to_card returned.
        Assert.Equal(-1, cashless.cashable_to_card2(7, 1, 1, 2000, Activa, id))
        Assert.True(id > primera)
        ' Transaction ids here are past 32767, as on a system in use.
        Dim transaccion = reception.cashable_to_card(7, 1, 1, 5000, Activa)
        ' A credit made through reception stays out of the cashable balance until
        ' commit_transaction is called with its id. The second credit shows that fractions are
        ' kept: 5000 + 12.5 gives antes + 5012.5.
        Assert.Equal(antes, cashless.get_cashable_balance(Activa, 7, 1))
        reception.commit_transaction(7, 1, transaccion)
        Assert.Equal(antes + 5000, cashless.get_cashable_balance(Activa, 7, 1))
        reception.commit_transaction(7, 1, reception.cashable_to_card(7, 1, 1, 12.5, Activa))
        Assert.Equal(antes + 5012.5, cashless.get_cashable_balance(Activa, 7, 1))
    End Sub

    <Fact>
    Public Sub Prueba_Credits_And_Rolls_Back()
        ' Prueba works on card "1", and the balance must be the same afterwards.
        Dim antes = cashless.get_cashable_balance("1", 1, 1)
        reception.Prueba()
        Assert.Equal(antes, cashless.get_cashable_balance("1", 1, 1))
    End Sub

    <Fact>
    Public Sub Editing_A_Player_Changes_What_The_Card_Shows()
        Dim jugador As New Player With {.p_player_id = 1003, .p_first_name = "PEDRO", .p_middle_name = "LUIS", .p_last_name = "RAMIREZ",
            .p_birthday = New Date(1969, 11, 2), .p_sex_id = 1, .p_marital_status_id = 1, .p_idencard_type = "CI", .p_idencard_number = "1234567"}
        ' Edit_player returns True, and the new middle name must show at once in a lookup by the
        ' player's document.
        Assert.True(reception.Edit_player(jugador))
        Assert.Equal("LUIS", New DAO_V_Octa_cards().GetClienteDocumento("1234567", "CI").middle_name)
    End Sub
End Class
