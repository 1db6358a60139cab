''' <summary>
''' Library jobs with no screen of their own (users, games and tables, sheet loading, product
''' order lines) and the players at a table as frmJugadores and frmLeerTarjetaMagnetica call them.
''' Every test that needs a table makes its own in game 1 with a table number no sheet has used,
''' and Dispose removes those tables with all they hold (Planilla.Mesa keeps numbers to 99 only).
''' </summary>
Public Class AdminAndPlayerTests
    Implements IDisposable
    ''' <summary>
    ''' Card number that every seating and card-reading test uses. Sentar reads the client's fields
    ''' with no null check, so the data must hold a client for this card. The frmCargaPunto test
    ''' also expects that client's name to start with "JUAN ".
    ''' </summary>
    Private Const Activa As String = "6001000001"
    ''' <summary>
    ''' Shared by all instances, so every NuevaMesa call draws its table number from one generator.
    ''' </summary>
    Private Shared ReadOnly Azar As New Random()
    Private ReadOnly dao As New DAO_MESAJUEGO
    ''' <summary>
    ''' Every table NuevaMesa inserted. Dispose walks this list to delete each table together with
    ''' all rows hung on its number or ID.
    ''' </summary>
    Private ReadOnly mesas As New List(Of MesaJuego)

    ''' <summary>A new RULETA table with a free number (Planilla.Mesa holds two digits); opened
    ''' with payer 1001 and supervisor 2001 when asked, as frmApertura does.</summary>
    Private Function NuevaMesa(Optional abrir As Boolean = False) As MesaJuego
        ' Collects every number already used in game 1, from tables and from sheets alike. This
        ' stops a new table from inheriting rows that another table with the same number left
        ' behind.
        Dim usados As New HashSet(Of Integer)
        Using dtx = CBaseDato.getConexionDirecta()
            For Each n In dtx.MesaJuego.Where(Function(m) m.id_juego = 1).Select(Function(m) m.Nro).ToList()
                ' A table with no number adds 0, which lies outside 10..99 and so blocks nothing.
                usados.Add(n.GetValueOrDefault())
            Next
            For Each s In dtx.Planilla.Where(Function(p) p.id_juego = 1).Select(Function(p) p.Mesa).ToList()
                ' Planilla.Mesa is text, so CInt throws if any game-1 sheet holds a non-numeric
                ' table value.
                usados.Add(CInt(s))
            Next
        End Using
        ' Range(10, 90) yields 10 through 99, so every number has two digits. If all of them are
        ' taken, libres is empty, Azar.Next(0) returns 0 and libres(0) throws.
        Dim libres = Enumerable.Range(10, 90).Where(Function(n) Not usados.Contains(n)).ToList()
        Dim mesa As New MesaJuego With {.Descricpion = "MESA DE PRUEBA", .Nro = libres(Azar.Next(libres.Count)),
            .id_juego = 1, .Juego = 1, .estado = 1, .id_banca = 900, .fecha_ult = Now, .add_usuario = 1}
        ' The tests that follow use mesa.ID, so they count on this insert filling it in.
        dao.Nuevo(mesa)
        ' The table is listed before it is opened, so Dispose still removes it if AperturaBanca
        ' throws.
        mesas.Add(mesa)
        ' Opening uses game 1, turn "N", payer 1001 and supervisor 2001. The sheet-loading test
        ' expects the payer and supervisor to be carried over to the next sheet.
        If abrir Then dao.AperturaBanca(1, mesa.Nro.Value, 1001, 2001, "N"c)
        Return mesa
    End Function

    Private Function Fila(idPlanilla As Decimal, ficha As Integer) As DetallePlanilla
        Using dtx = CBaseDato.getConexionDirecta()
            ' Single throws when the sheet has no line for that chip or has more than one.
            Return dtx.DetallePlanilla.Single(Function(d) d.Id = idPlanilla AndAlso d.ficha = ficha)
        End Using
    End Function

    ''' <summary>Seats the active card's player as frmLeerTarjetaMagnetica does.</summary>
    Private Function Sentar(idMesa As Integer, indice As String) As Jugador
        Dim cliente = New DAO_V_Octa_cards().GetClienteTarjeta(Activa)
        Dim jug As New Jugador With {.idMesaJuego = idMesa, .INDICE = indice}
        ' The name is stored as "first middle, last" from the card's client record.
        jug.NOMBRE = cliente.first_name & " " & cliente.middle_name & ", " & cliente.last_name
        jug.CEDULA = cliente.idencard_number
        jug.TARJETA_NUEMRO = Activa
        dao.AddJugador(jug)
        Return jug
    End Function

    ''' <summary>The module state frmLogin leaves for an open table.</summary>
    Private Sub EnLaMesa(mesa As MesaJuego)
        ' These module fields are what the forms read, so each test that shows frmJugadores,
        ' frmCargaPunto or frmAgregarProducto must call this first. GetPlanilla and InicioSesion
        ' are only asked for after the table has been opened.
        pJuego = New DAO_JUEGO().GetJuego(1)
        pMesa = mesa
        pPlanilla = dao.GetPlanilla(1, mesa.Nro.Value)
        pEstadoInicio = dao.InicioSesion(1, mesa.Nro.Value)
    End Sub

    Private Function Linea(ficha As Integer, cantidad As Integer) As Detalle_Mov_Banca
        Return New Detalle_Mov_Banca With {.Ficha = ficha, .cantidad = cantidad}
    End Function

    ' ---------------------------------------------------------------- users

    Private Function NuevoUsuario(usuarios As DAO_USUARIO) As Integer
        ' The next free id is the highest existing id plus 1. Max throws if there are no users at
        ' all.
        Dim id = usuarios.ListAllUsuario().Max(Function(u) u.id_usuario) + 1
        usuarios.Insertar(New Usuario_New With {.id_usuario = id, .log_usuario = "prueba" & id, .contrasenha = "clave1",
            .nombre = "PRUEBA", .apellido = "SALA", .estado = True, .fecha_utl_mod = Now, .add_usuario = 1})
        Return id
    End Function

    <Fact>
    Public Sub A_New_User_Logs_In_Changes_Password_And_Is_Deleted()
        Dim usuarios As New DAO_USUARIO
        Dim id = NuevoUsuario(usuarios)
        Assert.Equal(id, usuarios.Validar_Usuario("prueba" & id, "clave1"))
        usuarios.Cambiar_Password(id, "clave1", "clave2")
        Assert.Equal(id, usuarios.Validar_Usuario("prueba" & id, "clave2"))
        usuarios.Borrar(id, 1)
        Assert.Null(usuarios.getUsuario(id))
        Assert.Throws(Of System.Security.Authentication.AuthenticationException)(Function() usuarios.Validar_Usuario("prueba" & id, "clave2"))
    End Sub

    <Fact>
    Public Sub A_Wrong_Password_Neither_Logs_In_Nor_Changes_The_Password()
        Dim usuarios As New DAO_USUARIO
        Dim id = NuevoUsuario(usuarios)
        Try
            Assert.Throws(Of System.Security.Authentication.AuthenticationException)(Function() usuarios.Validar_Usuario("prueba" & id, "clave2"))
            ' The current password given here is wrong, so the next two asserts expect "clave1" to
            ' be kept and "clave3" to be refused.
            usuarios.Cambiar_Password(id, "clave2", "clave3")
            Assert.Equal(id, usuarios.Validar_Usuario("prueba" & id, "clave1"))
            Assert.Throws(Of System.Security.Authentication.AuthenticationException)(Function() usuarios.Validar_Usuario("prueba" & id, "clave3"))
        Finally
            ' The user is deleted even when an assert fails, so no test user is left behind.
            usuarios.Borrar(id, 1)
        End Try
    End Sub

    <Fact>
    Public Sub A_Page_Is_Allowed_Only_Where_The_User_Has_A_Permission()
        Dim usuarios As New DAO_USUARIO
        Dim permisos = usuarios.ListValidar_Usuario(1, "frmMesaJuego")
        ' User 1 has exactly one permission row for frmMesaJuego, and that row is enabled. A page
        ' with no row gives an empty list here and Nothing from the _usp call below.
        Assert.Equal(1, permisos.Single().Habilitado)
        Dim permiso = usuarios.Validar_Usuario_Pagina_usp(1, "frmMesaJuego")
        Assert.Equal(1, permiso.Consultar)
        Assert.Equal("frmMesaJuego", permiso.Url)
        Assert.Empty(usuarios.ListValidar_Usuario(1, "frmOtraPagina"))
        Assert.Null(usuarios.Validar_Usuario_Pagina_usp(1, "frmOtraPagina"))
    End Sub

    ' ---------------------------------------------------------------- games and tables

    <Fact>
    Public Sub A_Game_Is_Created_Updated_And_Really_Deleted()
        Dim juegos As New DAO_JUEGO
        ' The new code is one above the highest existing code, so the game cannot collide with one
        ' already there.
        Dim codigo = juegos.GetJuegolts(Nothing).Max(Function(j) j.Codigo) + 1
        juegos.Nuevo(New Juego With {.Codigo = codigo, .Descripcion = "POKER", .Estado = 1, .id_banca = 40, .fecha_ult = Now, .add_usuario = 1})
        Assert.Equal("POKER", CType(juegos.GetJuego(codigo), Juego).Descripcion)
        juegos.Actualizar(New Juego With {.Codigo = codigo, .Descripcion = "POKER VIP", .Estado = 0, .id_banca = 41, .fecha_ult = Now, .add_usuario = 1})
        Dim leido As Juego = juegos.GetJuego(codigo)
        Assert.Equal("POKER VIP", leido.Descripcion)
        Assert.Equal(0, leido.Estado)
        Assert.Equal(41, leido.id_banca)
        ' Only Codigo is set, which shows that the delete is done by code alone. The Nothing that
        ' GetJuego returns afterwards shows the row is truly gone rather than marked inactive.
        juegos.Borrar(New Juego With {.Codigo = codigo})
        Assert.Null(juegos.GetJuego(codigo))
    End Sub

    <Fact>
    Public Sub A_Table_Is_Created_Found_By_Number_Updated_And_Deleted()
        Dim mesa = NuevaMesa()
        Dim nro = mesa.Nro.Value
        ' The ID comes back as text, and after Borrar it becomes the empty string rather than
        ' Nothing.
        Assert.Equal(mesa.ID.ToString, dao.Obtener_ID_mesa(1, nro))
        Assert.Equal(900, New DAO_JUEGO().GetId_Banca(1, nro))

        mesa.Descricpion = "MESA CAMBIADA"
        mesa.estado = 0
        mesa.id_banca = 901
        dao.Actualizar(mesa)
        Dim leida = dao.GetMesaJuego(mesa.ID)
        Assert.Equal("MESA CAMBIADA", leida.Descricpion)
        Assert.Equal(0, leida.estado)
        Assert.Equal(901, New DAO_JUEGO().GetId_Banca(1, nro))

        dao.Borrar(mesa)
        Assert.Equal("", dao.Obtener_ID_mesa(1, nro))
        ' Once the table is deleted, both lookups by ID and by number are expected to throw rather
        ' than return Nothing.
        Assert.ThrowsAny(Of Exception)(Function() dao.GetMesaJuego(mesa.ID))
        Assert.ThrowsAny(Of Exception)(Function() New DAO_JUEGO().GetId_Banca(1, nro))
    End Sub

    ' ---------------------------------------------------------------- sheet loading

    <Fact>
    Public Sub Loading_A_Sheet_Sets_The_Counts_Closes_It_And_Opens_The_Next()
        Dim mesa = NuevaMesa(abrir:=True)
        Dim planilla = dao.GetPlanilla(1, mesa.Nro.Value)
        ' CARGAR loads chip 1 with a count of 10 and chip 5 with a count of 3. The old sheet
        ' closes with a Cierre of 20000, and the next sheet opens with that same 20000 as its
        ' Apertura.
        dao.SetCargarPlanilla(planilla, "T"c, New List(Of Detalle_Mov_Banca) From {Linea(1, 10), Linea(5, 3)}, "CARGAR")

        Dim anterior = dao.GetPlanilla(CInt(planilla.Id))
        Assert.NotNull(anterior.HoraSalida)
        Assert.Equal(20000D, anterior.Cierre.Value)
        ' On the closed sheet, a CARGAR count lands in both Columna2 and Columna3.
        Assert.Equal(10D, Fila(planilla.Id, 1).Columna2.Value)
        Assert.Equal(10D, Fila(planilla.Id, 1).Columna3.Value)

        Dim siguiente = dao.GetPlanilla(1, mesa.Nro.Value)
        Assert.NotEqual(planilla.Id, siguiente.Id)
        Assert.Equal("T"c, siguiente.Turno)
        Assert.Equal(1001D, siguiente.LegPagador1.Value)
        Assert.Equal(2001D, siguiente.LegSupervisor.Value)
        Assert.Equal(20000D, siguiente.Apertura.Value)
        ' On the new sheet, the same count appears in Columna1 and Columna2.
        Assert.Equal(3D, Fila(siguiente.Id, 5).Columna1.Value)
        Assert.Equal(3D, Fila(siguiente.Id, 5).Columna2.Value)
    End Sub

    <Fact>
    Public Sub Loading_With_CERRAR_Sets_The_Closing_Count_And_Keeps_The_Sheet_Open()
        Dim mesa = NuevaMesa(abrir:=True)
        Dim planilla = dao.GetPlanilla(1, mesa.Nro.Value)
        ' These changes are made only on the object in memory. The asserts at the end of the test
        ' expect SetCargarPlanilla to save them.
        planilla.Turno = "T"c
        planilla.Partida = 2
        ' CERRAR writes the count only to Columna3 and leaves Columna2 at 0. The sheet keeps its
        ' Id and has no HoraSalida.
        dao.SetCargarPlanilla(planilla, "T"c, New List(Of Detalle_Mov_Banca) From {Linea(2, 7)}, "CERRAR")

        Dim abierta = dao.GetPlanilla(1, mesa.Nro.Value)
        Assert.Equal(planilla.Id, abierta.Id)
        Assert.Null(abierta.HoraSalida)
        Assert.Equal("T"c, abierta.Turno)
        Assert.Equal(2, abierta.Partida)
        Assert.Equal(7D, Fila(planilla.Id, 2).Columna3.Value)
        Assert.Equal(0D, Fila(planilla.Id, 2).Columna2.Value)
    End Sub

    <Fact>
    Public Sub A_Fill_Loaded_With_Its_Lines_Is_Shown_Then_Confirmed_Once()
        Dim mesa = NuevaMesa(abrir:=True)
        Dim planilla = dao.GetPlanilla(1, mesa.Nro.Value)
        ' The fill loads chip 2 with a count of 4 and chip 6 with a count of 1. SetCargarCierre
        ' then adds 1 more of chip 2, so the pending fill shows 5 of chip 2.
        dao.SetCargarReposicion(planilla, New List(Of Detalle_Mov_Banca) From {Linea(2, 4), Linea(6, 1)}, "REPOSICION")
        dao.SetCargarCierre(planilla, New List(Of Detalle_Mov_Banca) From {Linea(2, 1)})

        Dim lineas = dao.GetReposicionConversion(planilla)
        Assert.Equal({2, 6}, lineas.Select(Function(l) l.CODIGO))
        Assert.Equal({5, 1}, lineas.Select(Function(l) l.CANTIDAD.Value))
        ' A TOTAL of 5000 for 5 of chip 2 means 1000 each. The sheet's Reposicion of 15000
        ' therefore leaves 10000 for the single chip 6.
        Assert.Equal(5000D, lineas(0).TOTAL.Value)
        Dim id = CInt(lineas(0).id_Reposicion)

        dao.ConfirmarReposicion(id)
        Assert.Equal(5D, Fila(planilla.Id, 2).Columna2.Value)
        Assert.Equal(1D, Fila(planilla.Id, 6).Columna2.Value)
        Assert.Equal(15000D, dao.GetPlanilla(CInt(planilla.Id)).Reposicion.Value)
        Assert.Empty(dao.GetReposicionConversion(planilla))
        ' A second confirmation of the same fill throws, and it must not add the counts again, so
        ' chip 2 still reads 5.
        Assert.ThrowsAny(Of Exception)(Sub() dao.ConfirmarReposicion(id))
        Assert.Equal(5D, Fila(planilla.Id, 2).Columna2.Value)
    End Sub

    <Fact>
    Public Sub A_Load_With_An_Unknown_Chip_Or_On_A_Table_Without_Sheet_Leaves_Nothing()
        Dim mesa = NuevaMesa(abrir:=True)
        Dim planilla = dao.GetPlanilla(1, mesa.Nro.Value)
        ' Chip 99 is unknown. The load is expected to write nothing at all, not even the valid
        ' chip 1 line that comes first, and to leave the sheet open.
        Dim malas As New List(Of Detalle_Mov_Banca) From {Linea(1, 10), Linea(99, 1)}
        Assert.ThrowsAny(Of Exception)(Sub() dao.SetCargarPlanilla(planilla, "T"c, malas, "CARGAR"))
        Assert.Equal(0D, Fila(planilla.Id, 1).Columna2.Value)
        Assert.Equal(planilla.Id, dao.GetPlanilla(1, mesa.Nro.Value).Id)

        Assert.ThrowsAny(Of Exception)(Sub() dao.SetCargarReposicion(planilla, malas, "REPOSICION"))
        Assert.Empty(dao.GetReposicionConversion(planilla))

        Dim cerrada = NuevaMesa()
        ' This sheet was never saved, and its table was never opened. The load must fail without
        ' creating a sheet for that table.
        Dim sinHoja As New Planilla With {.Juego = 1, .Mesa = cerrada.Nro.ToString, .Turno = "N"c, .Partida = 1}
        Assert.ThrowsAny(Of Exception)(Sub() dao.SetCargarPlanilla(sinHoja, "T"c, New List(Of Detalle_Mov_Banca) From {Linea(1, 1)}, "CARGAR"))
        Assert.Null(dao.GetPlanilla(1, cerrada.Nro.Value))
    End Sub

    ' ---------------------------------------------------------------- products and order lines

    <Fact>
    Public Sub The_Catalogue_Goes_From_Types_To_SubTypes_To_Products()
        Dim arion As New DAO_ARION
        ' Level 0 gives the product types. The Tabla of each row names the table the next level
        ' comes from: types lead to subtypes, and subtypes lead to products.
        Dim tipos = arion.GetListProducto(0, "Tipo_Producto")
        Assert.Equal({"BEBIDAS", "COMIDAS"}, tipos.Select(Function(t) t.descripcion))
        Assert.All(tipos, Sub(t) Assert.Equal("Tipo_Producto", t.Tabla))
        Dim subtipos = arion.GetListProducto(1, "Tipo_Producto")
        Assert.Equal({"GASEOSAS", "CAFETERIA"}, subtipos.Select(Function(s) s.descripcion))
        Assert.All(subtipos, Sub(s) Assert.Equal("Sub_Tipo_Producto", s.Tabla))
        Dim productos = arion.GetListProducto(2, "Sub_Tipo_Producto")
        Assert.Equal({3, 4}, productos.Select(Function(p) p.ID))
        Assert.Equal(12000, productos(0).precio)
        Assert.All(productos, Sub(p) Assert.Equal("Producto", p.Tabla))
        Assert.Equal("CAFE CON LECHE", arion.GetProducto(4).descripcion)
        ' An unknown product gives Nothing rather than throwing.
        Assert.Null(arion.GetProducto(999))
    End Sub

    <Fact>
    Public Sub ACEPTAR_On_frmAgregarProducto_Adds_The_Line_To_The_Open_Sheet()
        Dim arion As New DAO_ARION
        EnLaMesa(NuevaMesa(abrir:=True))
        For Each producto In {5, 1}
            ' As frmInvitacionLista opens it for a product.
            Dim frm As New frmAgregarProducto With {.Text_Producto = arion.GetProducto(producto).descripcion, .Codigo_Producto = producto, .Cantidad = 2, .Valor = ""}
            frm.Show()
            KeypadTests.Pulsar(frm, "btnAceptar")
            Assert.Equal("2", frm.Valor)
        Next
        Dim lineas = arion.GetTempItemComanda(CInt(pPlanilla.Id)).OrderBy(Function(l) l.id_item_comanda).ToList()
        ' Line ids start at 1 on each new sheet and follow the order of the adds: product 5 first,
        ' then product 1.
        Assert.Equal({1D, 2D}, lineas.Select(Function(l) l.id_item_comanda))
        Assert.Equal({"SANDWICH DE MIGA", "GASEOSA 500 ML"}, lineas.Select(Function(l) l.descripcion))
        Assert.Equal(2, lineas(0).cantidad)
        ' A line the form adds stays pending ("N") until the order is sent.
        Assert.All(lineas, Sub(l) Assert.Equal("N", l.enviado))

        lineas(0).cantidad = 4
        arion.Modificar(lineas(0))
        Assert.Equal(4, arion.GetTempItemComanda(CInt(pPlanilla.Id)).Single(Function(l) l.id_item_comanda = 1).cantidad)
    End Sub

    <Fact>
    Public Sub Sending_The_Order_Copies_Each_Pending_Line_Once()
        Dim arion As New DAO_ARION
        Dim planilla = dao.GetPlanilla(1, NuevaMesa(abrir:=True).Nro.Value)
        ' Each line's quantity is its product number plus 1, so products 5, 1, 3 and 6 give the
        ' quantities 6, 2, 4 and 7 that are checked below.
        Dim agregar = Sub(producto As Integer) arion.Nuevo_(New Temp_Item_Comanda With {.id_planilla = planilla.Id, .id_producto = producto,
                .descripcion = arion.GetProducto(producto).descripcion, .cantidad = producto + 1, .enviado = "N"})
        agregar(5)
        agregar(1)
        agregar(3)
        Assert.True(arion.Insertar_Comanda(CInt(planilla.Id)))
        agregar(6)
        ' The second send follows the add of product 6. The one-to-one match of ids below shows
        ' that only that new line was copied, and that none of the first three was copied again.
        Assert.True(arion.Insertar_Comanda(CInt(planilla.Id)))

        Dim pendientes = arion.GetTempItemComanda(CInt(planilla.Id)).OrderBy(Function(l) l.id_item_comanda).ToList()
        Using dtx = CBaseDato.getConexionDirecta()
            Dim enviadas = dtx.Item_Comanda.Where(Function(i) i.id_planilla = planilla.Id).OrderBy(Function(i) i.id_item_comanda).ToList()
            Assert.Equal(pendientes.Select(Function(l) l.id_item_comanda), enviadas.Select(Function(i) i.id_item_comanda))
            Assert.Equal({5, 1, 3, 6}, enviadas.Select(Function(i) i.id_producto))
            Assert.Equal(pendientes.Select(Function(l) l.descripcion), enviadas.Select(Function(i) i.descripcion))
            Assert.Equal({6, 2, 4, 7}, enviadas.Select(Function(i) i.cantidad.Value))
            Assert.All(enviadas, Sub(i) Assert.NotNull(i.Fecha_Envio))
        End Using
        ' After sending, every temporary line is marked "S" and carries a send date.
        Assert.All(pendientes, Sub(l) Assert.Equal("S", l.enviado))
    End Sub

    <Fact>
    Public Sub Deleting_An_Order_Line_Removes_It_From_The_Sheet()
        Dim arion As New DAO_ARION
        Dim planilla = dao.GetPlanilla(1, NuevaMesa(abrir:=True).Nro.Value)
        arion.Nuevo_(New Temp_Item_Comanda With {.id_planilla = planilla.Id, .id_producto = 6, .descripcion = "HAMBURGUESA", .cantidad = 1, .enviado = "N"})
        arion.Borrar(arion.GetTempItemComanda(CInt(planilla.Id)).Single())
        Assert.Empty(arion.GetTempItemComanda(CInt(planilla.Id)))
    End Sub

    ' ---------------------------------------------------------------- players at a table

    <Fact>
    Public Sub A_Player_Seated_By_Card_Shows_In_His_Seat_Until_Freed()
        Dim mesa = NuevaMesa(abrir:=True)
        ' The seat is passed as the text "3", but it is read back as the number 3. The first
        ' player at a new table gets ITEM 1.
        Dim jug = Sentar(mesa.ID, "3")
        Assert.Equal(1, jug.ITEM)
        Dim sentado = dao.lstJugadores(mesa.ID).Single()
        Assert.Equal(3, sentado.INDICE)
        Assert.Equal(jug.NOMBRE, sentado.NOMBRE)
        Assert.Equal(Activa, sentado.TARJETA_NUEMRO)
        Assert.Equal(jug.CEDULA, sentado.CEDULA)
        Assert.Equal(1, sentado.ITEM)

        dao.DeleteJugador(sentado)
        Assert.Empty(dao.lstJugadores(mesa.ID))
        ' After the first player has been freed, the next one to sit gets ITEM 2, so item numbers
        ' are not reused.
        Assert.Equal(2, Sentar(mesa.ID, "3").ITEM)
    End Sub

    <Fact>
    Public Sub A_Card_Whose_Seat_Cannot_Be_Stored_Comes_Back_Empty()
        ' The seat insert fails: the table is no longer there.
        Dim frm As New frmLeerTarjetaMagnetica With {.lstJugadores = New List(Of Jugador)}
        ' No table has ID -1, so the insert of the seat fails.
        frm.jugaAdd.idMesaJuego = -1
        frm.jugaAdd.INDICE = 1
        frm.Show()
        ' The card is typed as a magnetic-stripe read, with ";" before the number and "?" after
        ' it. When the insert fails, the form is expected to clear the name and card it read.
        frm.txtTarjeta.Text = ";" & Activa & "?"
        Assert.Equal(1, KeypadTests.PulsarSinEsperar(frm, "btnAceptar"))
        Assert.Equal("", frm.jugaAdd.NOMBRE)
        Assert.Equal("", frm.jugaAdd.TARJETA_NUEMRO)
    End Sub

    <Fact>
    Public Sub On_frmJugadores_An_Empty_Seat_Ignores_Its_Actions_And_BORRAR_Frees_A_Seated_One()
        Dim mesa = NuevaMesa(abrir:=True)
        Sentar(mesa.ID, "2")
        EnLaMesa(mesa)
        Dim frm As New frmJugadores
        frm.Show()
        ' Seat 1 is empty, so these buttons must do nothing and must not throw.
        For Each boton In {"btnAccion1", "btnAgregar1", "btnVenta1"}
            KeypadTests.Pulsar(frm, boton)
        Next
        ' Seat 2 is taken, and its btnJug2 stays hidden until btnAccion2 frees the seat. After
        ' that the button is shown, the label is cleared and the table has no players.
        Assert.False(frm.btnJug2.Visible)
        KeypadTests.Pulsar(frm, "btnAccion2")
        Assert.True(frm.btnJug2.Visible)
        Assert.Equal("", frm.lblJugador2.Text)
        Assert.Empty(dao.lstJugadores(mesa.ID))
    End Sub

    <Fact>
    Public Sub On_frmCargaPunto_A_Key_After_The_Card_Lookup_Takes_The_Award_Away()
        EnLaMesa(NuevaMesa(abrir:=True))
        Dim frm As New frmCargaPunto
        frm.Show()
        frm.txtTarjeta.Text = ";" & Activa & "?"
        ' Enter looks up the card and shows the award button. Any later key, such as D1, hides the
        ' button again, so a new lookup is needed before an award.
        KeypadTests.Tecla(frm.txtTarjeta, Keys.Enter)
        Assert.StartsWith("JUAN ", frm.Controls.Find("lblNombre", True)(0).Text)
        Assert.True(frm.btnAgregarPuntos.Visible)
        KeypadTests.Tecla(frm.txtTarjeta, Keys.D1)
        Assert.False(frm.btnAgregarPuntos.Visible)
    End Sub

    <Fact>
    Public Sub Clearing_A_Table_Frees_Every_Seat_There_And_None_Elsewhere()
        Dim mesa = NuevaMesa()
        Dim otra = NuevaMesa()
        Sentar(mesa.ID, "1")
        Sentar(mesa.ID, "4")
        Sentar(otra.ID, "1")
        ' Nobody sits in seat 4 of the other table, so this delete must match both the table and
        ' the seat and must free nobody.
        dao.DeleteJugador(New Jugador With {.idMesaJuego = otra.ID, .INDICE = 4})
        Assert.Equal(2, dao.lstJugadores(mesa.ID).Count)
        ' Only seats at this table are freed. The other table keeps its player in seat 1.
        dao.DeleteAllJugador(mesa.ID)
        Assert.Empty(dao.lstJugadores(mesa.ID))
        Assert.Equal(1, dao.lstJugadores(otra.ID).Single().INDICE)
    End Sub

    <Fact>
    Public Sub Points_Loaded_For_A_Seated_Player_Record_The_Card_Transaction()
        Dim mesa = NuevaMesa(abrir:=True)
        Dim planilla = dao.GetPlanilla(1, mesa.Nro.Value)
        Sentar(mesa.ID, "2")
        Dim jugCarga = dao.lstJugadores(mesa.ID).Single(Function(j) j.INDICE = 2)

        ' frmJugadores' path waits on its keypad and confirmations (modal), so its calls are made here.
        Dim octaTran As New Octavia_Transaccion With {.id_Juego = 1, .mesa = mesa.Nro, .id_Planilla = CInt(planilla.Id),
            .terminal_id = mesa.ID, .terminal_type = 1, .card_numero = jugCarga.TARJETA_NUEMRO, .amount = 1500, .comment = "PUNTOS"}
        ' The record is written before the loyalty call so that it has an id_Registro. The
        ' transaction id returned by the call is then saved back to this same row.
        dao.AddRegistoOctavia(octaTran)
        Assert.True(octaTran.id_Registro > 0)

        Dim idTransPuntos = New pkg_octa_loyalty().adjust_loyalty_account(mesa.ID, 1, octaTran.card_numero, octaTran.amount.Value, octaTran.comment)
        octaTran.transaction_id = idTransPuntos
        dao.ActualizarRegistoOctavia(octaTran)

        Using dtx = CBaseDato.getConexionDirecta()
            Dim fila = dtx.Octavia_Transaccion.Single(Function(o) o.id_Registro = octaTran.id_Registro)
            Assert.Equal(idTransPuntos, fila.transaction_id)
            Assert.Equal(Activa, fila.card_numero)
            Assert.Equal(1500, fila.amount)
            ' A successful adjustment leaves logError empty.
            Assert.Null(fila.logError)
        End Using
    End Sub

    <Fact>
    Public Sub A_Sale_For_A_Seated_Player_Raises_Only_His_Venta()
        Dim mesa = NuevaMesa(abrir:=True)
        Sentar(mesa.ID, "1")
        Sentar(mesa.ID, "6")
        Dim jug = dao.lstJugadores(mesa.ID).Single(Function(j) j.INDICE = 1)
        Dim nIdMovBanca As Decimal
        Dim nIdMovEfectivo As Decimal
        ' VE with a player raises only that player's VENTA. VT with Nothing touches only the
        ' sheet. The sheet's Venta of 25000 is 20000 from VE plus 5000 from VT.
        dao.Registrar_Venta(1, mesa.Nro.Value, 20000.0, "VE", nIdMovBanca, nIdMovEfectivo, jug)
        Assert.True(nIdMovEfectivo > 0)
        dao.Registrar_Venta(1, mesa.Nro.Value, 5000.0, "VT", nIdMovBanca, nIdMovEfectivo, Nothing)

        Dim jugadores = dao.lstJugadores(mesa.ID)
        Assert.Equal(20000.0, jugadores.Single(Function(j) j.INDICE = 1).VENTA)
        Assert.Equal(0.0, jugadores.Single(Function(j) j.INDICE = 6).VENTA)
        Assert.Equal(25000D, dao.GetPlanilla(1, mesa.Nro.Value).Venta.Value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' {0} is the table number as text, matched against the trimmed Planilla.Mesa. {1} is the
        ' numeric Mesa of Movimiento_Banca. {2} is the table ID. Every sheet of game 1 with that
        ' number goes, which is why NuevaMesa avoids numbers any sheet has used.
        Dim planillas = "(SELECT p.""Id"" FROM dbo.""Planilla"" p WHERE p.""id_juego"" = 1 AND trim(p.""Mesa"") = {0})"
        Dim pedidos = "(SELECT m.""ID"" FROM dbo.""Movimiento_Banca"" m WHERE m.""Juego"" = 1 AND m.""Mesa"" = {1})"
        Using dtx = CBaseDato.getConexionDirecta()
            For Each mesa In mesas
                ' The rows that point to a sheet, a bank movement or a table are deleted before
                ' the rows they point to.
                For Each comando In {"DELETE FROM dbo.""Movimiento_Efectivo"" WHERE ""IdPlanilla"" IN " & planillas,
                                     "DELETE FROM dbo.""Detalle_Mov_Banca"" WHERE ""ID"" IN " & pedidos,
                                     "DELETE FROM dbo.""Movimiento_Banca"" WHERE ""ID"" IN " & pedidos,
                                     "DELETE FROM dbo.""Temp_Item_Comanda"" WHERE ""id_planilla"" IN " & planillas,
                                     "DELETE FROM dbo.""Item_Comanda"" WHERE ""id_planilla"" IN " & planillas,
                                     "DELETE FROM dbo.""Octavia_Transaccion"" WHERE ""id_Planilla"" IN " & planillas,
                                     "DELETE FROM dbo.""DetallePlanilla"" WHERE ""Id"" IN " & planillas,
                                     "DELETE FROM dbo.""Planilla"" WHERE ""Id"" IN " & planillas,
                                     "DELETE FROM dbo.""JugadorMesaJuego"" WHERE ""Id_MesaJuego"" = {2}",
                                     "DELETE FROM dbo.""MesaJuego"" WHERE ""ID"" = {2}"}
                    ' The same three values go to every statement. Each statement uses only the
                    ' placeholders it contains, and ExecuteCommand passes them as parameters.
                    dtx.ExecuteCommand(comando, mesa.Nro.ToString, mesa.Nro.Value, mesa.ID)
                Next
            Next
        End Using
    End Sub
End Class
