''' <summary>
''' A table's day as the screens run it (frmLogin, frmApertura, frmMesaEstado, frmCambioPagador,
''' frmCambioSupervisor, frmCierre, fills, chip withdrawals, frmCanje, frmRetiroSambullo), through
''' DAO_JUEGO and DAO_MESAJUEGO. Each test works on a RULETA table of its own; Dispose removes
''' what the test left on it, because Planilla.Mesa (NChar(2)) holds table numbers up to 99 only.
''' </summary>
Public Class TableDayTests
    Implements IDisposable

    ''' <summary>
    ''' Game code 1, the one the first test finds described as RULETA.
    ''' </summary>
    Private Const Ruleta As Integer = 1
    Private Shared ReadOnly azar As New Random()
    Private ReadOnly dao As New DAO_MESAJUEGO
    ''' <summary>
    ''' Every table number that NuevaMesa creates is recorded here so that Dispose can delete it and
    ''' everything attached to it.
    ''' </summary>
    Private ReadOnly mesas As New List(Of Integer)

    ''' <summary>A new active RULETA table whose number no table or sheet of the game uses.</summary>
    Private Function NuevaMesa() As Integer
        Dim usados As New HashSet(Of Integer)
        Using dtx = CBaseDato.getConexionDirecta
            ' Numbers in use come from both the tables and the sheets, because a sheet can outlive
            ' its table row. Sheet numbers are text, and any that do not parse are skipped.
            For Each n In (From m In dtx.MesaJuego Where m.id_juego = Ruleta Select m.Nro).ToList
                If n.HasValue Then usados.Add(n.Value)
            Next
            For Each s In (From p In dtx.Planilla Where p.id_juego = Ruleta Select p.Mesa).ToList
                Dim n As Integer
                If Integer.TryParse(s, n) Then usados.Add(n)
            Next
        End Using
        ' The random start spreads concurrent or repeated runs over 10 to 99. The modulo walks all
        ' 90 numbers once; for example, inicio 85 and i 10 give 10 + 95 Mod 90 = 15.
        Dim inicio = azar.Next(90)
        For i = 0 To 89
            Dim nro = 10 + (inicio + i) Mod 90
            If usados.Contains(nro) Then Continue For
            ' The table is created active (estado 1) with bank id 100 + nro. It is recorded in
            ' mesas before the number is returned, so cleanup happens even if the test fails right
            ' after.
            dao.Nuevo(New MesaJuego With {.Descricpion = "PRUEBA JORNADA", .Nro = nro, .id_juego = Ruleta, .Juego = Ruleta,
                                         .estado = 1, .id_banca = 100 + nro, .fecha_ult = Now, .add_usuario = 1})
            mesas.Add(nro)
            Return nro
        Next
        Throw New InvalidOperationException("No RULETA table number 10-99 is free.")
    End Function

    ''' <summary>A new table opened as frmApertura opens it: payer 1001, supervisor 2001, afternoon.</summary>
    Private Function MesaAbierta() As Integer
        Dim nro = NuevaMesa()
        ' "T" is the shift letter the screen passes; the opening test reads it back as the sheet's
        ' Turno.
        dao.AperturaBanca(Ruleta, nro, "1001", "2001", "T")
        Return nro
    End Function

    ''' <summary>
    ''' The chip rows as the screens send them: one per grid line, ID = the open sheet's Id, the
    ''' count keyed in where given, else the one the grid showed.
    ''' </summary>
    Private Shared Function Filas(idPlanilla As Decimal, grilla As IEnumerable(Of CARGAR_GRILLA_FICHAResult), tecleado As Dictionary(Of Integer, Integer)) As List(Of tmpDetalle_Mov_Banca)
        Dim lst As New List(Of tmpDetalle_Mov_Banca)
        For Each f In grilla
            ' A count keyed in for a chip code replaces the grid's count. Chips with nothing keyed
            ' in keep the grid's count, converted to Integer.
            lst.Add(New tmpDetalle_Mov_Banca With {.ID = idPlanilla, .Ficha = f.COD,
                    .cantidad = If(tecleado.ContainsKey(f.COD), tecleado(f.COD), CInt(f.CANTIDAD))})
        Next
        Return lst
    End Function

    ''' <summary>The table's bank as frmMesaEstado reads it: chip code -> current count.</summary>
    Private Function Cuenta(nro As Integer) As Dictionary(Of Integer, Decimal)
        ' Codigo must be unique in the bank state, or ToDictionary throws. A row with no Cantidad
        ' throws on .Value.
        Return dao.EstadoActualBanca(Ruleta, nro).ToDictionary(Function(b) b.Codigo, Function(b) b.Cantidad.Value)
    End Function

    ''' <summary>The module state frmLogin leaves for a table: its game, the table and its open sheet.</summary>
    Private Sub Entrar(nro As Integer)
        ' The forms read these module-level fields instead of taking arguments, so they must be
        ' set before any screen is shown. pPlanilla is Nothing when the table has no open sheet.
        pJuego = New DAO_JUEGO().GetJuego(Ruleta)
        pMesa = dao.GetMesaJuego(CInt(dao.Obtener_ID_mesa(Ruleta, nro)))
        pPlanilla = dao.GetPlanilla(Ruleta, nro)
    End Sub

    ''' <summary>A confirm screen (frmReposicionConfirmar, frmRetiroFichaConfirmar) shown on the table, one button pressed.</summary>
    Private Sub Confirmar(Of T As {Form, New})(nro As Integer, boton As String)
        ' Entrar runs first so that the confirm form loads this table's pending request when it
        ' opens. T needs a parameterless constructor.
        Entrar(nro)
        Dim frm As New T
        frm.Show()
        KeypadTests.Pulsar(frm, boton)
    End Sub

    ''' <summary>A manual fill keyed in on frmReposicionManual (a fresh grid of every chip).</summary>
    Private Function Reponer(nro As Integer, tecleado As Dictionary(Of Integer, Integer)) As Boolean
        ' The sheet Id comes from the currently open sheet, so this throws through
        ' GetPlanilla(...).Id when none is open.
        Return dao.Reposicion_Manual(Ruleta, nro, Filas(dao.GetPlanilla(Ruleta, nro).Id, dao.GrillaFicha(Ruleta, nro, "CAMBIO_PAGADOR"), tecleado))
    End Function

    <Fact>
    Public Sub Entering_Lists_Active_Games_And_Tables_And_Tells_The_Table_State()
        Dim juegos = New DAO_JUEGO().GetJuegolts("A")
        ' GetJuegolts("A") must return only games with Estado 1: games 1 and 2 are in the list and
        ' game 3 is not.
        Assert.All(juegos, Sub(j) Assert.Equal(1, j.Estado.Value))
        Assert.Contains(juegos, Function(j) j.Codigo = 1 AndAlso j.Descripcion = "RULETA")
        Assert.Contains(juegos, Function(j) j.Codigo = 2)
        Assert.DoesNotContain(juegos, Function(j) j.Codigo = 3)

        Dim nro = NuevaMesa()
        Dim cbo = New DAO_JUEGO().GetMesaJuegoCbo(Ruleta)
        ' The combo list starts with a placeholder row with ID 0. The other rows read "MESA n -
        ' description" and must be in ascending table number, which is the second word parsed
        ' below.
        Assert.Equal(0, cbo(0).ID.Value)
        Assert.Equal("SELECCIONE UNA MESA", cbo(0).Descripcion)
        Dim idMesa = CInt(dao.Obtener_ID_mesa(Ruleta, nro))
        Assert.Equal("MESA " & nro & " - PRUEBA JORNADA", cbo.Single(Function(c) c.ID = idMesa).Descripcion)
        Dim orden = cbo.Skip(1).Select(Function(c) CInt(c.Descripcion.Split(" "c)(1))).ToList
        Assert.Equal(orden.OrderBy(Function(n) n), orden)

        Dim mesa = dao.GetMesaJuego(idMesa)
        ' InicioSesion reports P for a table with no sheet and A once it is opened. Table 3 in the
        ' fixed data answers SI to Bloquear.
        Dim inicio = dao.InicioSesion(mesa.id_juego, mesa.Nro)
        Assert.Equal("P", inicio.EstadoMesa)
        Assert.Equal("NO", inicio.Bloquear)

        dao.AperturaBanca(Ruleta, nro, "1001", "2001", "N")
        inicio = dao.InicioSesion(mesa.id_juego, mesa.Nro)
        Assert.Equal("A", inicio.EstadoMesa)
        Assert.Equal("NO", inicio.Bloquear)
        Assert.Equal("NO", inicio.CambioTurno)
        Assert.Equal("N", inicio.Turno)
        Assert.Equal(1001D, inicio.LegPagador1.Value)
        Assert.Equal("JUAN PEREZ", inicio.NombPagador1.Trim)
        Assert.Equal("ANA FERNANDEZ", inicio.NombSupervisor.Trim)
        ' frmLogin's path for an open table: its sheet and its last sales (none yet).
        Dim planilla = dao.GetPlanilla(mesa.id_juego, mesa.Nro)
        ' With no sales on the sheet, the last-sales text is an empty string, not Nothing.
        Assert.Equal("", dao.Obtener_Ultimas_Ventas(planilla.id_juego, planilla.Mesa))

        Dim bloqueada = New DAO_JUEGO().GetMesaJuegolts(Ruleta).Single(Function(m) m.Nro = 3)
        Assert.Equal("SI", dao.InicioSesion(bloqueada.id_juego, bloqueada.Nro).Bloquear)
    End Sub

    <Fact>
    Public Sub Opening_Starts_A_Sheet_With_Its_Staff_And_Every_Chip_At_Zero()
        Dim nro = NuevaMesa()
        ' AperturaBanca returns the new sheet's Id. The sheet starts as Partida 1 with an opening
        ' of 0 and no HoraSalida.
        Dim id = dao.AperturaBanca(Ruleta, nro, "1001", "2001", "T")

        Dim pla = dao.GetPlanilla(id)
        Assert.Equal(id, pla.Id)
        Assert.Equal(nro.ToString, pla.Mesa.Trim)
        Assert.Equal(Ruleta, pla.id_juego.Value)
        Assert.Equal("T"c, pla.Turno.Value)
        Assert.Equal(1, pla.Partida.Value)
        Assert.Equal(1001D, pla.LegPagador1.Value)
        Assert.Equal(2001D, pla.LegSupervisor.Value)
        Assert.Equal("JUAN PEREZ", pla.NombPagador1.Trim)
        Assert.Equal("ANA FERNANDEZ", pla.NombSupervisor.Trim)
        Assert.Null(pla.HoraSalida)
        Assert.Equal(0D, pla.Apertura.Value)
        Assert.Equal(id, dao.GetPlanilla(Ruleta, nro).Id)
        ' Every chip with estado 1 gets a bank row for the table, and each row starts at zero.
        Dim fichas = New DAO_MESAJUEGO().lstFicha.Where(Function(f) f.estado = 1).Select(Function(f) f.Codigo).OrderBy(Function(c) c)
        Assert.Equal(fichas, Cuenta(nro).Keys.OrderBy(Function(c) c))
        Assert.All(Cuenta(nro).Values, Sub(c) Assert.Equal(0D, c))

        Dim mesa = dao.GetMesaJuego(CInt(dao.Obtener_ID_mesa(Ruleta, nro)))
        Assert.Equal(1001, mesa.Leg_Pagador_Actual.Value)
        Assert.Equal(2001, mesa.Leg_Supervisor.Value)
        Assert.Equal("T", mesa.TurnoActual)
        Assert.NotNull(mesa.fecha_Apertura)
    End Sub

    <Fact>
    Public Sub Opening_Refuses_A_Second_Sheet_And_Unknown_Badges()
        ' frmApertura keeps ACEPTAR off until both badges have a name.
        Assert.Equal("JUAN PEREZ", dao.Obtener_NombreApellido("1001"))
        Assert.Null(dao.Obtener_NombreApellido("9999"))

        Dim nro = NuevaMesa()
        ' An unknown payer or supervisor badge makes the opening throw with that badge in the
        ' message, and the table stays P.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() dao.AperturaBanca(Ruleta, nro, "9999", "2001", "T"))
        Assert.Contains("9999", ex.Message)
        ex = Assert.ThrowsAny(Of Exception)(Sub() dao.AperturaBanca(Ruleta, nro, "1001", "9998", "T"))
        Assert.Contains("9998", ex.Message)
        Assert.Equal("P", dao.InicioSesion(Ruleta, nro).EstadoMesa)

        Dim id = dao.AperturaBanca(Ruleta, nro, "1001", "2001", "T")
        ' A second opening throws while a sheet is open, and the first sheet keeps its Id and
        ' payer.
        ex = Assert.ThrowsAny(Of Exception)(Sub() dao.AperturaBanca(Ruleta, nro, "1002", "2002", "N"))
        Assert.Contains("ya tiene una planilla abierta", ex.Message)
        Dim pla = dao.GetPlanilla(Ruleta, nro)
        Assert.Equal(id, pla.Id)
        Assert.Equal(1001D, pla.LegPagador1.Value)
    End Sub

    <Fact>
    Public Sub Bank_State_Gives_Each_Chip_By_Value_With_Its_Count_And_Total()
        Dim nro = MesaAbierta()
        Reponer(nro, New Dictionary(Of Integer, Integer) From {{5, 10}, {7, 4}})
        ' A manual fill changes the bank only once it is confirmed; GetGrillaReposicion lists the
        ' pending fills, and index 0 is the oldest.
        dao.Confirmar_Reposicion(dao.GetGrillaReposicion(Ruleta, nro)(0).id_Reposicion)

        Dim estado = dao.EstadoActualBanca(Ruleta, nro)
        ' EstadoActualBanca must return rows ordered by chip value.
        Assert.Equal(estado.OrderBy(Function(b) b.Valor).Select(Function(b) b.Codigo), estado.Select(Function(b) b.Codigo))
        Dim cinco = estado.Single(Function(b) b.Codigo = 5)
        Assert.Equal(5000D, cinco.Valor.Value)
        Assert.Equal(10D, cinco.Cantidad.Value)
        Assert.Equal(50000D, cinco.Total.Value)
        Assert.Equal(4D, estado.Single(Function(b) b.Codigo = 7).Cantidad.Value)
        ' 10 × 5000 for chip 5 plus 4 chips of 20000 for chip 7 gives 50000 + 80000 = 130000.
        Assert.Equal(130000D, estado.Sum(Function(b) b.Total.Value))
        Assert.Equal(0D, estado.Single(Function(b) b.Codigo = 1).Cantidad.Value)
    End Sub

    <Fact>
    Public Sub Changing_Payer_Closes_The_Sheet_With_The_Count_And_Opens_The_Next_With_It()
        Dim nro = MesaAbierta()
        Dim anterior = dao.GetPlanilla(Ruleta, nro)
        Dim grilla = dao.GrillaFicha(Ruleta, nro, "REPOSICION")
        Dim contado = Filas(anterior.Id, grilla, New Dictionary(Of Integer, Integer) From {{5, 10}, {7, 4}})

        ' The counted rows carry the old sheet's Id; Cambio_Pagador closes that sheet and returns
        ' the new one.
        Dim nueva = dao.Cambio_Pagador(Ruleta, nro, "1002", "MARIA GONZALEZ", "N", contado)

        Assert.NotEqual(anterior.Id, nueva.Id)
        Assert.Equal(1002D, nueva.LegPagador1.Value)
        Assert.Equal("MARIA GONZALEZ", nueva.NombPagador1.Trim)
        Assert.Equal(2001D, nueva.LegSupervisor.Value)
        Assert.Equal("N"c, nueva.Turno.Value)
        ' The new sheet's Partida goes from 1 to 2. Its Apertura is the count handed over
        ' (130000), which is also the old sheet's Cierre, and the count is carried into its chip
        ' grid.
        Assert.Equal(2, nueva.Partida.Value)
        Assert.Equal(130000D, nueva.Apertura.Value)
        Assert.Null(nueva.HoraSalida)
        Assert.Equal(nueva.Id, dao.GetPlanilla(Ruleta, nro).Id)
        Dim grillaNueva = dao.GrillaFicha(Ruleta, nro, "REPOSICION")
        Assert.Equal(10D, grillaNueva.Single(Function(f) f.COD = 5).CANTIDAD.Value)
        Assert.Equal(4D, grillaNueva.Single(Function(f) f.COD = 7).CANTIDAD.Value)

        Dim cerrada = dao.GetPlanilla(anterior.Id)
        Assert.NotNull(cerrada.HoraSalida)
        Assert.Equal(130000D, cerrada.Cierre.Value)
        ' The closed sheet records the incoming payer as LegPagador2.
        Assert.Equal(1002D, cerrada.LegPagador2.Value)
        Assert.Equal(1002D, dao.InicioSesion(Ruleta, nro).LegPagador1.Value)
        Using dtx = CBaseDato.getConexionDirecta
            ' The counted rows saved under the old sheet's Id must be gone once the change is
            ' done.
            Assert.False(dtx.tmpDetalle_Mov_Banca.Any(Function(t) t.ID = anterior.Id))
        End Using
    End Sub

    <Fact>
    Public Sub Changing_Supervisor_Updates_The_Open_Sheet()
        Dim nro = MesaAbierta()
        Dim id = dao.GetPlanilla(Ruleta, nro).Id

        Dim pla = dao.CambioSupervisor(Ruleta, nro, "2002", "LUIS MARTINEZ")

        Assert.Equal(id, pla.Id)
        Assert.Equal(2002D, pla.LegSupervisor.Value)
        Dim guardada = dao.GetPlanilla(Ruleta, nro)
        Assert.Equal(id, guardada.Id)
        Assert.Equal(2002D, guardada.LegSupervisor.Value)
        Assert.Equal("LUIS MARTINEZ", guardada.NombSupervisor.Trim)
        Assert.Equal(1001D, guardada.LegPagador1.Value)
    End Sub

    <Fact>
    Public Sub frmCambioPagador_And_frmCierre_Save_Untouched_Counts_Of_A_Thousand_Or_More()
        Dim nro = MesaAbierta()
        ' 1200 chips of code 1 at 500 each give the 600,000 total that both screens show.
        Reponer(nro, New Dictionary(Of Integer, Integer) From {{1, 1200}})
        dao.Confirmar_Reposicion(dao.GetGrillaReposicion(Ruleta, nro)(0).id_Reposicion)
        Entrar(nro)

        Dim cambio As New frmCambioPagador
        cambio.Show()
        Assert.Equal(Format(600000, "##,##0"), cambio.Controls.Find("lblTotal", True)(0).Text)
        ' The incoming payer as the keypad and the name lookup leave him.
        cambio.Controls.Find("txtLegPagador", True)(0).Text = "1002"
        cambio.Controls.Find("lblPagNombre", True)(0).Text = "MARIA GONZALEZ"
        ' The test sets by hand what the keypad and the badge lookup would leave, and enables the
        ' button itself.
        cambio.Controls.Find("btnAceptar", True)(0).Enabled = True
        ' No message box may appear; any box that does is closed after a second and counted, which
        ' fails this assertion.
        Assert.Equal(0, KeypadTests.PulsarSinEsperar(cambio, "btnAceptar"))
        Assert.True(cambio.bProcesado)
        Assert.Equal(1002D, dao.GetPlanilla(Ruleta, nro).LegPagador1.Value)
        ' The counts were not edited on screen, and the saved count must still be 1200.
        Assert.Equal(1200D, Cuenta(nro)(1))

        ' frmCierre opens with the bank's total and can be accepted as it stands.
        Dim cierre As New frmCierre
        cierre.Show()
        Assert.Equal(Format(600000, "##,##0"), cierre.Controls.Find("lblTotal", True)(0).Text)
        Assert.Equal(0, KeypadTests.PulsarSinEsperar(cierre, "btnAceptar"))
        Assert.True(cierre.bProcesado)
        ' pPlanilla is read for the sheet frmCierre closed. After closing, GetPlanilla for the
        ' table returns Nothing.
        Assert.Equal(600000D, dao.GetPlanilla(pPlanilla.Id).Cierre.Value)
        Assert.Null(dao.GetPlanilla(Ruleta, nro))
    End Sub

    <Fact>
    Public Sub Closing_Frees_The_Table_And_The_Next_Opening_Starts_From_The_Closing_Count()
        Dim nro = MesaAbierta()
        Dim abierta = dao.GetPlanilla(Ruleta, nro)
        Dim contado = Filas(abierta.Id, dao.GrillaFicha(Ruleta, nro, "REPOSICION"), New Dictionary(Of Integer, Integer) From {{2, 6}, {9, 3}})

        ' Cierre_Mesa keeps the same sheet Id, stamps HoraSalida and sets the table back to P.
        Dim cerrada = dao.Cierre_Mesa(Ruleta, nro, "T"c, contado)

        Assert.Equal(abierta.Id, cerrada.Id)
        Assert.NotNull(cerrada.HoraSalida)
        ' 6 chips of code 2 and 3 of code 9 are valued at 306000. That value becomes the next
        ' sheet's Apertura, and only those 9 chips are in the bank afterwards.
        Assert.Equal(306000D, cerrada.Cierre.Value)
        Assert.Equal("P", dao.InicioSesion(Ruleta, nro).EstadoMesa)
        Assert.Null(dao.GetPlanilla(Ruleta, nro))

        Dim id = dao.AperturaBanca(Ruleta, nro, "1003", "2002", "N")
        Assert.NotEqual(abierta.Id, id)
        Assert.Equal(306000D, dao.GetPlanilla(id).Apertura.Value)
        Dim enBanca = Cuenta(nro)
        Assert.Equal(6D, enBanca(2))
        Assert.Equal(3D, enBanca(9))
        Assert.Equal(9D, enBanca.Values.Sum)
    End Sub

    <Fact>
    Public Sub A_Manual_Fill_Waits_Pending_Oldest_First_Until_Rejected_Or_Accepted()
        Dim nro = MesaAbierta()
        Assert.Empty(dao.GetGrillaReposicion(Ruleta, nro))
        ' Reposicion_Manual returns True and queues the fill without touching the bank.
        Assert.True(Reponer(nro, New Dictionary(Of Integer, Integer) From {{6, 2}}))
        Assert.True(Reponer(nro, New Dictionary(Of Integer, Integer) From {{5, 10}, {8, 1}}))

        ' frmReposicionConfirmar shows the oldest pending fill: only its chips above zero.
        Dim primera = dao.GetGrillaReposicion(Ruleta, nro)
        ' The oldest fill comes first and lists only chips above zero: 2 of chip 6 make 20000.
        Assert.Equal(20000D, Assert.Single(primera).TOTAL.Value)
        Assert.All(Cuenta(nro).Values, Sub(c) Assert.Equal(0D, c))

        ' Rejecting drops the oldest fill. The next one (10 of chip 5 and 1 of chip 8, 100000
        ' together) then shows, and the bank is still all zero.
        Confirmar(Of frmReposicionConfirmar)(nro, "btnRechazar")
        Dim segunda = dao.GetGrillaReposicion(Ruleta, nro)
        Assert.Equal({5, 8}, segunda.Select(Function(f) f.CODIGO))
        Assert.Equal({10, 1}, segunda.Select(Function(f) f.CANTIDAD.Value))
        Assert.Equal(100000D, segunda.Sum(Function(f) f.TOTAL.Value))
        Assert.All(Cuenta(nro).Values, Sub(c) Assert.Equal(0D, c))

        Confirmar(Of frmReposicionConfirmar)(nro, "btnAceptar")
        ' Accepting leaves pPlanilla on the open sheet with Reposicion 100000. The rejected 20000
        ' is never added, and chip 6 stays at 0.
        Assert.Equal(dao.GetPlanilla(Ruleta, nro).Id, pPlanilla.Id)
        Assert.Equal(100000D, pPlanilla.Reposicion.Value)
        Assert.Empty(dao.GetGrillaReposicion(Ruleta, nro))
        Dim enBanca = Cuenta(nro)
        Assert.Equal(10D, enBanca(5))
        Assert.Equal(1D, enBanca(8))
        Assert.Equal(0D, enBanca(6))
        ' A fill that has already been accepted cannot be confirmed again; the attempt throws "ya
        ' fue procesada".
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() dao.Confirmar_Reposicion(segunda(0).id_Reposicion))
        Assert.Contains("ya fue procesada", ex.Message)
    End Sub

    <Fact>
    Public Sub A_Chip_Withdrawal_Is_Held_To_The_Stock_And_Takes_Chips_Out_Only_When_Accepted()
        Dim nro = MesaAbierta()
        Reponer(nro, New Dictionary(Of Integer, Integer) From {{5, 10}})
        dao.Confirmar_Reposicion(dao.GetGrillaReposicion(Ruleta, nro)(0).id_Reposicion)

        ' frmRetiroFichaManual: a grid of the bank's chips at zero.
        Dim lstBanca = dao.EstadoActualBanca(Ruleta, nro)
        ' The withdrawal screen's grid is the bank's chip codes, each at zero, so only the counts
        ' keyed in are withdrawn.
        Dim grilla = lstBanca.Select(Function(b) New CARGAR_GRILLA_FICHAResult With {.COD = b.Codigo, .CANTIDAD = 0}).ToList
        Dim id = dao.GetPlanilla(Ruleta, nro).Id

        Assert.True(dao.RetiroFicha_Manual(Ruleta, nro, Filas(id, grilla, New Dictionary(Of Integer, Integer) From {{5, 2}})))
        ' A rejected withdrawal leaves nothing pending, and the bank keeps its 10 chips of code 5.
        Confirmar(Of frmRetiroFichaConfirmar)(nro, "btnRechazar")
        Assert.Empty(dao.GetGrillaRetiroFicha(Ruleta, nro))
        Assert.Equal(10D, Cuenta(nro)(5))

        Assert.True(dao.RetiroFicha_Manual(Ruleta, nro, Filas(id, grilla, New Dictionary(Of Integer, Integer) From {{5, 3}})))
        Dim linea = Assert.Single(dao.GetGrillaRetiroFicha(Ruleta, nro))
        Assert.Equal(5, linea.CODIGO)
        Assert.Equal(3, linea.CANTIDAD.Value)
        Assert.Equal(15000D, linea.TOTAL.Value)
        ' While a withdrawal is pending, the bank is unchanged. Accepting it records 3 × 5000 =
        ' 15000 as Retiro and takes the bank from 10 to 7.
        Assert.Equal(10D, Cuenta(nro)(5))
        Confirmar(Of frmRetiroFichaConfirmar)(nro, "btnAceptar")
        Assert.Equal(15000D, pPlanilla.Retiro.Value)
        Assert.Equal(7D, Cuenta(nro)(5))
        Assert.Empty(dao.GetGrillaRetiroFicha(Ruleta, nro))
    End Sub

    <Fact>
    Public Sub A_Sale_Adds_To_The_Sheet_And_The_Last_Three_Show_Newest_First()
        Dim nro = MesaAbierta()
        Dim ids As New List(Of Decimal)
        ' Each sale returns its cash-movement id by reference; the ids must rise and all four must
        ' differ.
        For Each monto In {2000D, 1500000D, 20000D, 5000D}
            Dim nIdMovBanca As Decimal, nIdMovEfectivo As Decimal
            dao.Registrar_Venta(Ruleta, nro, monto, "VE", nIdMovBanca, nIdMovEfectivo, Nothing)
            ids.Add(nIdMovEfectivo)
        Next

        Assert.True(ids(0) > 0)
        Assert.Equal(ids.OrderBy(Function(i) i), ids)
        Assert.Equal(4, ids.Distinct.Count)
        ' Only the last three sales show, newest first, grouped with dots. All four go into Venta:
        ' 2000 + 1500000 + 20000 + 5000 = 1527000.
        Assert.Equal("5.000 - 20.000 - 1.500.000", dao.Obtener_Ultimas_Ventas(Ruleta, nro))
        Assert.Equal(1527000D, dao.GetPlanilla(Ruleta, nro).Venta.Value)
    End Sub

    <Fact>
    Public Sub The_Drop_Box_Holds_The_Cash_Sales_Not_Yet_Withdrawn()
        Dim nro = MesaAbierta()
        Dim inicio = dao.GetPlanilla(Ruleta, nro).HoraInicio.Value
        Dim id As Decimal
        dao.Registrar_Venta(Ruleta, nro, 50000, "VE", 0, id, Nothing)
        ' A VT sale is not counted in the drop box, so the preview holds only the VE sales: 50000
        ' + 25000 = 75000.
        dao.Registrar_Venta(Ruleta, nro, 10000, "VT", 0, id, Nothing)
        dao.Registrar_Venta(Ruleta, nro, 25000, "VE", 0, id, Nothing)

        Dim monto As Double, desde As Date, hasta As Date
        dao.Obtener_Vista_Previa_Sambullo(Ruleta, nro, monto, desde, hasta)
        Assert.Equal(75000.0, monto)
        ' desde must lie between the sheet's start and hasta, and hasta within a minute of that
        ' start, since the sales were just made.
        Assert.InRange(desde, inicio, hasta.AddTicks(-1))
        Assert.InRange(hasta, desde, inicio.AddMinutes(1))

        ' After the withdrawal, the preview reports 0 and Date.MinValue for both dates. The next
        ' cash sale starts a new amount of 2000.
        dao.Procesar_Retiro_Sambullo(Ruleta, nro)
        dao.Obtener_Vista_Previa_Sambullo(Ruleta, nro, monto, desde, hasta)
        Assert.Equal(0.0, monto)
        Assert.Equal(Date.MinValue, desde)
        Assert.Equal(Date.MinValue, hasta)

        dao.Registrar_Venta(Ruleta, nro, 2000, "VE", 0, id, Nothing)
        dao.Obtener_Vista_Previa_Sambullo(Ruleta, nro, monto, desde, hasta)
        Assert.Equal(2000.0, monto)
    End Sub

    <Fact>
    Public Sub Procedures_On_A_Table_With_No_Open_Sheet_Raise_A_Readable_Error()
        Dim nro = NuevaMesa()
        Assert.Null(dao.GetPlanilla(Ruleta, nro))
        ' No sheet is open, so the rows carry Id 0.
        Dim contado = Filas(0, dao.GrillaFicha(Ruleta, nro, "CAMBIO_PAGADOR"), New Dictionary(Of Integer, Integer) From {{5, 1}})
        Dim id As Decimal
        ' The bank state returns an empty list here, while every call below throws "no tiene una
        ' planilla abierta".
        Assert.Empty(dao.EstadoActualBanca(Ruleta, nro))
        Dim llamadas As New List(Of Action) From {
            Sub() dao.GrillaFicha(Ruleta, nro, "REPOSICION"),
            Sub() dao.Reposicion_Manual(Ruleta, nro, contado),
            Sub() dao.RetiroFicha_Manual(Ruleta, nro, contado),
            Sub() dao.Cierre_Mesa(Ruleta, nro, "T"c, contado),
            Sub() dao.Registrar_Venta(Ruleta, nro, 5000, "VE", 0, id, Nothing),
            Sub() dao.Obtener_Ultimas_Ventas(Ruleta, nro)}
        For Each llamada In llamadas
            Dim ex = Assert.ThrowsAny(Of Exception)(llamada)
            Assert.Contains("no tiene una planilla abierta", ex.Message)
        Next
        Using dtx = CBaseDato.getConexionDirecta
            ' None of the failed calls may have left rows under Id 0.
            Assert.False(dtx.tmpDetalle_Mov_Banca.Any(Function(t) t.ID = 0))
        End Using
    End Sub

    ''' <summary>Removes the test's tables with their sheets, requests and sales.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Rows are deleted children first: cash movements, request details and requests, then
        ' sheet details, counted rows, sheets, and finally the table.
        Using dtx = CBaseDato.getConexionDirecta
            For Each nro In mesas
                ' Sheets are matched on the trimmed Mesa text ({1}) because the NChar column pads
                ' the number. Requests and the table are matched on the integer number ({2}).
                Dim planillas = "(SELECT p.""Id"" FROM dbo.""Planilla"" p WHERE p.""id_juego"" = {0} AND trim(p.""Mesa"") = {1})"
                Dim pedidos = "(SELECT m.""ID"" FROM dbo.""Movimiento_Banca"" m WHERE m.""Juego"" = {0} AND m.""Mesa"" = {2})"
                For Each comando In {"DELETE FROM dbo.""Movimiento_Efectivo"" WHERE ""IdPlanilla"" IN " & planillas,
                                 "DELETE FROM dbo.""Detalle_Mov_Banca"" WHERE ""ID"" IN " & pedidos,
                                 "DELETE FROM dbo.""Movimiento_Banca"" WHERE ""ID"" IN " & pedidos,
                                 "DELETE FROM dbo.""DetallePlanilla"" WHERE ""Id"" IN " & planillas,
                                 "DELETE FROM dbo.""tmpDetalle_Mov_Banca"" WHERE ""ID"" IN " & planillas,
                                 "DELETE FROM dbo.""Planilla"" WHERE ""Id"" IN " & planillas,
                                 "DELETE FROM dbo.""MesaJuego"" WHERE ""id_juego"" = {0} AND ""Nro"" = {2}"}
                    ' ExecuteCommand turns {0}, {1} and {2} into query parameters: game, table
                    ' number as text, and table number as an integer.
                    dtx.ExecuteCommand(comando, Ruleta, nro.ToString, nro)
                Next
            Next
        End Using
    End Sub
End Class
