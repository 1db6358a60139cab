' Data access for casino gaming tables: it reads and updates MesaJuego rows, the Planilla sheet
' linked to a game and table number, chip movements (opening, replenishment, chip withdrawal,
' closing, dealer and supervisor changes), cash sales and the players seated at a table. Each
' method opens its own SalaDataContext from CBaseDato.getConexionDirecta, does its work and closes
' it, so no state is shared between calls. Multi-step writes run inside a TransactionScope, and
' nothing commits until scope.Complete is reached. Several of them first submit the chip detail
' into tmpDetalle_Mov_Banca, then call a stored procedure, then delete those staged rows, all in
' one transaction. Most failures are written to CLogging.Log and rethrown to the caller.
Imports System.Transactions
Imports System.Data

''' <summary>
''' Implements iDAO for MesaJuego through Nuevo, Actualizar, Borrar, Validar and GetDataTable; the
''' remaining public methods are specific to this class and take typed arguments.
''' </summary>
Public Class DAO_MESAJUEGO
    Implements iDAO

    Public Sub Nuevo(p_obj As Object) Implements iDAO.Nuevo
        ' p_obj is typed Object by the interface, so the assignment converts it to MesaJuego at
        ' run time; passing any other type throws InvalidCastException before a connection is
        ' opened.
        Dim obj As MesaJuego = p_obj
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try

                ' Validation runs before the insert is queued, so an exception from Validar leaves
                ' the database untouched.
                Validar(obj)
                dtx.MesaJuego.InsertOnSubmit(obj)
                dtx.SubmitChanges()
                dtx.Dispose()

            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Copies the editable fields onto the tracked row with the same ID, so only changes to these
    ''' fields reach the database.
    ''' </summary>
    Public Sub Actualizar(p_obj As Object) Implements iDAO.Actualizar
        Dim obj As MesaJuego = p_obj
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try

                Validar(obj)
                ' The row is loaded in this context so that the context can track the field
                ' changes made below; if no row has obj.ID, old_obj is Nothing and the next
                ' assignment throws NullReferenceException, which is logged and rethrown.
                Dim old_obj As MesaJuego = (From A In dtx.MesaJuego Where A.ID = obj.ID Select A).SingleOrDefault
                old_obj.Descricpion = obj.Descricpion



                old_obj.estado = obj.estado
                old_obj.id_banca = obj.id_banca
                old_obj.fecha_ult = obj.fecha_ult
                old_obj.add_usuario = obj.add_usuario
                ' Writes only the fields set above; any other field on obj is ignored.
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Borrar(p_obj As Object) Implements iDAO.Borrar
        Dim obj As MesaJuego = p_obj
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' Deletes by ID using the row loaded here, not the passed instance, because
                ' DeleteOnSubmit needs an entity attached to this context.
                Dim old_obj As MesaJuego = (From A In dtx.MesaJuego Where A.ID = obj.ID Select A).SingleOrDefault
                dtx.MesaJuego.DeleteOnSubmit(old_obj)

                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Loads a planilla's chip detail and, unless the operation closes the table, generates the
    ''' next planilla linked to it, all in one transaction.
    ''' </summary>
    Public Sub SetCargarPlanilla(p_cabecera As Planilla, p_turno As Char, p_detalle As List(Of Detalle_Mov_Banca), p_operacion As String)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope()
                Try
                    ' detalle_id starts at 0 and is handed to Cargar_Planilla_Detalle; the value
                    ' it holds afterwards is the one each detail line is loaded against and later
                    ' becomes id_maestro.
                    Dim detalle_id As Integer = 0
                    Dim id_maestro As Integer = 0
                    ' Partida is converted with Char.Parse, which needs exactly one character: "A"
                    ' gives 'A', while "AB" throws FormatException and Nothing throws
                    ' ArgumentNullException, aborting the whole transaction.
                    dtx.Cargar_Planilla_Detalle(p_cabecera.Juego, p_cabecera.Mesa, detalle_id, p_cabecera.Turno, Char.Parse(p_cabecera.Partida))
                    For Each itemDetalle In p_detalle
                        ' Every chip line is sent with the same p_operacion, so the procedure sees
                        ' the operation name for each row.
                        dtx.usp_DetallePlanilla_CargarPlanilla(detalle_id, itemDetalle.Ficha, itemDetalle.cantidad, p_operacion)
                    Next
                    ' The detail id is kept as id_maestro and detalle_id is reset to 0 so the
                    ' generation call below starts from a clean value.
                    id_maestro = detalle_id
                    detalle_id = 0
                    ' For p_operacion "CERRAR" no new planilla is generated; every other operation
                    ' value creates one linked to id_maestro, using p_turno rather than the
                    ' header's turno.
                    If p_operacion <> "CERRAR" Then

                        dtx.Generar_PlanillaInsert_New(detalle_id, p_cabecera.Juego, p_cabecera.Mesa, p_turno, id_maestro)
                    End If

                    dtx.SubmitChanges()

                    dtx.Dispose()
                    ' Reached only if every call above succeeded; an exception skips it, and
                    ' disposing the scope then rolls back the detail load and the generation
                    ' together.
                    scope.Complete()

                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Registers a replenishment for the header's game and table and inserts its chip lines in the
    ''' same transaction.
    ''' </summary>
    Public Sub SetCargarReposicion(p_cabecera As Planilla, lst As List(Of Detalle_Mov_Banca), p_operacion As String)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope()
                Try
                    ' Reposicion_Banca_2022 does not receive detalle_id, so it enters the first
                    ' Detalle_Mov_BancaInsert as 0.
                    Dim detalle_id As Integer = 0
                    dtx.Reposicion_Banca_2022(p_cabecera.Juego, p_cabecera.Mesa)



                    For Each item In lst

                        dtx.Detalle_Mov_BancaInsert(detalle_id, item.Ficha, item.cantidad)
                    Next
                    dtx.SubmitChanges()
                    dtx.Dispose()
                    scope.Complete()

                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Accepts a replenishment by id with a single procedure call, outside any TransactionScope;
    ''' Confirmar_Reposicion makes the same call but also returns the planilla.
    ''' </summary>
    Public Sub ConfirmarReposicion(p_id_reposicion As Integer)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                dtx.Tablet_Aceptar_Conv_Reposicion_2022(p_id_reposicion)



            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Returns the replenishment view rows for the header's game and table.
    ''' </summary>
    Public Function GetReposicionConversion(p_cabecera As Planilla) As List(Of TABLET_VISTA_REPOSICION_2022Result)

        Dim lst As New List(Of TABLET_VISTA_REPOSICION_2022Result)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta

            ' ToList materialises the rows while the context is still open; enumerating the
            ' procedure result after the Using block would need the closed connection. This method
            ' has no Try, so errors reach the caller without being logged.
            lst = dtx.TABLET_VISTA_REPOSICION_2022(p_cabecera.Juego, p_cabecera.Mesa).ToList
            dtx.Dispose()
        End Using
        Return lst

    End Function

    ''' <summary>
    ''' The caller's instance is the one queued for insert, so any values the context writes back
    ''' into it on submit are visible to the caller.
    ''' </summary>
    Public Sub AddRegistoOctavia(ByRef p_Obj As Octavia_Transaccion)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                dtx.Octavia_Transaccion.InsertOnSubmit(p_Obj)
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Only id_Registro, transaction_id and logError are sent to the update procedure; other fields
    ''' of Obj are not written.
    ''' </summary>
    Public Sub ActualizarRegistoOctavia(Obj As Octavia_Transaccion)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                dtx.ACTUALIZAR_OCTAVIA_TRANSACCION(Obj.id_Registro, Obj.transaction_id, Obj.logError)
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Function GetMesaJuego(p_id As Integer) As MesaJuego
        Dim obj As New MesaJuego
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta

            ' Single throws InvalidOperationException when no row, or more than one, has p_id, so
            ' the caller never receives Nothing here.
            obj = (From A In dtx.MesaJuego Where A.ID = p_id Select A).Single

            dtx.Dispose()
        End Using
        Return obj
    End Function


    ''' <summary>
    ''' Inserts each chip line inside one transaction, with id_planilla entering the first insert as
    ''' 0; p_Cabecera is not read.
    ''' </summary>
    Public Sub SetCargarCierre(p_Cabecera As Planilla, lst As List(Of Detalle_Mov_Banca))
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope()
                Try
                    Dim id_planilla As Integer = 0


                    For Each item In lst
                        dtx.Detalle_Mov_BancaInsert(id_planilla, item.Ficha, item.cantidad)
                    Next


                    dtx.SubmitChanges()
                    dtx.Dispose()
                    scope.Complete()

                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
    End Sub

    Public Function InicioSesion(p_id_juego As Integer, p_id_nro As Integer) As InicioSesion_2022Result
        Dim resultado As New InicioSesion_2022Result
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta

            ' SingleOrDefault replaces the pre-built instance with Nothing when the procedure
            ' returns no row, so callers must check for Nothing.
            resultado = (dtx.InicioSesion_2022(p_id_juego, p_id_nro)).SingleOrDefault

        End Using
        Return resultado
    End Function
    ''' <summary>
    ''' Opens a bank for a game and table with the given dealer and supervisor ids and shift, and
    ''' returns the procedure's integer result.
    ''' </summary>
    Public Function AperturaBanca(p_id_juego As Integer, p_nro As Integer, p_legPag As Integer, p_legSup As Integer, p_turno As Char) As Integer
        Dim resultado As New Integer
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope
                Try

                    ' The procedure runs inside the scope; if anything throws before Complete the
                    ' opening is rolled back and the method throws instead of returning.
                    resultado = dtx.Apertura_Banca_2022(p_id_juego, p_nro, p_legPag, p_legSup, p_turno)

                    dtx.SubmitChanges()
                    dtx.Dispose()
                    scope.Complete()
                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
        Return resultado
    End Function


    ''' <summary>
    ''' Resolves the current planilla in two steps: the procedure maps game and table number to a
    ''' planilla id, and that id is then looked up in Planilla; the result is Nothing when no row
    ''' matches.
    ''' </summary>
    Public Function GetPlanilla(p_id_juego As Integer, p_nro_mesa As Integer) As Planilla
        Dim objReturn As New Planilla
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Dim id_planilla = dtx.Obtener_Nro_id_planilla_2022(p_id_juego, p_nro_mesa)
            objReturn = (From A In dtx.Planilla Where A.Id = id_planilla).SingleOrDefault

            dtx.Dispose()
        End Using
        Return objReturn


    End Function

    ''' <summary>
    ''' Loads a planilla directly by id; the result is Nothing when it does not exist.
    ''' </summary>
    Public Function GetPlanilla(p_id_planilla As Integer) As Planilla
        Dim resultado As New Planilla
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            resultado = (From A In dtx.Planilla Where A.Id = p_id_planilla).SingleOrDefault
        End Using
        Return resultado
    End Function

    Public Function Obtener_NombreApellido(p_legajo As String) As String
        Dim sNombApell As String
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            sNombApell = dtx.Obtener_NombreApellido(p_legajo)

        End Using
        Return sNombApell

    End Function

    ''' <summary>
    ''' Records a cash movement and, when a player is given, adds the same amount to that player's
    ''' sales at the table.
    ''' </summary>
    Public Sub Registrar_Venta(p_id_juego As Integer, p_mesa_nro As Integer, p_monto As Decimal, p_tipo As String, p_id_mov_banca As Decimal, ByRef id_mov_efectivo As Decimal, pJugador As Jugador)

        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try

                ' id_mov_efectivo is passed through to the procedure and is ByRef, so the caller
                ' gets back the value the procedure leaves in it.
                dtx.proc_Movimiento_EfectivoInsert_2022(p_id_juego, p_mesa_nro, p_monto, p_tipo, p_id_mov_banca, id_mov_efectivo)
                If Not pJugador Is Nothing Then
                    ' The player is identified by idMesaJuego and ITEM, the ITEM that AddJugador
                    ' fills in or lstJugadores reads back.
                    dtx.ACTUALIZAR_OCTAVIA_JUGADORES_VENTA(pJugador.idMesaJuego, pJugador.ITEM, p_monto)
                End If

                dtx.SubmitChanges()
                dtx.Dispose()

            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Validar(p_obj As Object) Implements iDAO.Validar
    End Sub

    Public Function GetDataTable(p_filtro As String) As DataTable Implements iDAO.GetDataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' Updates the supervisor id and name on the current planilla of a game and table and returns
    ''' the updated entity.
    ''' </summary>
    Public Function CambioSupervisor(p_id_juego As Integer, p_nro_mesa As Integer, p_leg_sup As Integer, p_leg_nombre As String) As Planilla
        Dim objReturn As New Planilla
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                Dim id_planilla = dtx.Obtener_Nro_id_planilla_2022(p_id_juego, p_nro_mesa)
                ' If the game and table have no planilla, objReturn is Nothing and the assignment
                ' below throws NullReferenceException, which is logged and rethrown.
                objReturn = (From A In dtx.Planilla Where A.Id = id_planilla).SingleOrDefault
                objReturn.LegSupervisor = p_leg_sup
                objReturn.NombSupervisor = p_leg_nombre

                ' The Planilla row is tracked by this context, so SubmitChanges writes the two
                ' changed fields.
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return objReturn

    End Function

    ''' <summary>
    ''' Accepts a replenishment and returns the planilla whose id the procedure returns; the result
    ''' is Nothing if no planilla has that id.
    ''' </summary>
    Public Function Confirmar_Reposicion(p_id_reposicion As Integer) As Planilla
        Dim objReturn As New Planilla
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                Dim id_planilla = dtx.Tablet_Aceptar_Conv_Reposicion_2022(p_id_reposicion)
                objReturn = (From A In dtx.Planilla Where A.Id = id_planilla).SingleOrDefault


                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return objReturn

    End Function

    ''' <summary>
    ''' Same flow as Confirmar_Reposicion but for a chip withdrawal request; p_id_reposicion carries
    ''' the withdrawal id.
    ''' </summary>
    Public Function Confirmar_Retiro_Ficha(p_id_reposicion As Integer) As Planilla
        Dim objReturn As New Planilla
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                Dim id_planilla = dtx.Tablet_Aceptar_Conv_Retiro_Ficha_2022(p_id_reposicion)
                objReturn = (From A In dtx.Planilla Where A.Id = id_planilla).SingleOrDefault


                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return objReturn

    End Function
    ''' <summary>
    ''' Rejects a chip withdrawal request by id.
    ''' </summary>
    Public Sub Rechazar_Retiro_Ficha(p_id_reposicion As Integer)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                dtx.Tablet_RECHAZAR_Conv_Retiro_2022(p_id_reposicion)

                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using

    End Sub
    ''' <summary>
    ''' Rejects a replenishment request by id.
    ''' </summary>
    Public Sub Rechazar_Reposicion(p_id_reposicion As Integer)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                dtx.Tablet_RECHAZAR_Conv_Reposicion_2022(p_id_reposicion)
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Returns every Ficha row, read fully into memory before the context closes.
    ''' </summary>
    Public Function lstFicha() As List(Of Ficha)
        Dim lst As New List(Of Ficha)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                lst = (From A In dtx.Ficha Select A).ToList
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return lst

    End Function

    ''' <summary>
    ''' Returns the chip grid for a game and table; p_tipo is passed to the procedure unchanged.
    ''' </summary>
    Public Function GrillaFicha(p_id_juego As Integer, p_nro_mesa As Integer, p_tipo As String) As List(Of CARGAR_GRILLA_FICHAResult)
        Dim lst As New List(Of CARGAR_GRILLA_FICHAResult)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                lst = dtx.CARGAR_GRILLA_FICHA(p_id_juego, p_nro_mesa, p_tipo).ToList
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return lst
    End Function

    ''' <summary>
    ''' Changes the dealer on the current planilla using the chip count in p_detalle_ficha and
    ''' returns the planilla whose id CambioPagador_2022 returns.
    ''' </summary>
    Public Function Cambio_Pagador(p_id_juego As Integer, p_nro_mesa As Integer, p_Legajo As Integer, p_nombre As String, sTurno As String, p_detalle_ficha As List(Of tmpDetalle_Mov_Banca)) As Planilla
        Dim objReturn As New Planilla
        ' This read uses its own connection and happens before the scope opens, so it is not part
        ' of the transaction below; if it returns Nothing, objPlanilla.Id throws inside the Try
        ' and everything staged is rolled back.
        Dim objPlanilla As Planilla = GetPlanilla(p_id_juego, p_nro_mesa)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope()
                Try

                    Dim id_planilla As Integer = 0
                    ' The chip lines are submitted first so the procedure call below runs after
                    ' they are written within the same transaction.
                    dtx.tmpDetalle_Mov_Banca.InsertAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()

                    id_planilla = dtx.CambioPagador_2022(objPlanilla.Id, p_Legajo, sTurno)

                    ' Single throws if no planilla has the returned id, which aborts the
                    ' transaction and also undoes the staged rows.
                    objReturn = (From A In dtx.Planilla Where A.Id = id_planilla).Single
                    ' The staged rows are removed before Complete, so on success the staged rows
                    ' do not remain in tmpDetalle_Mov_Banca; on failure the rollback removes them.
                    dtx.tmpDetalle_Mov_Banca.DeleteAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()

                    dtx.Dispose()
                    scope.Complete()

                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
        Return objReturn
    End Function
    ''' <summary>
    ''' Closes a table with the counted chips in the same stage, call and clean-up order as
    ''' Cambio_Pagador, and returns the planilla whose id Cierre_Banca_2022 returns.
    ''' </summary>
    Public Function Cierre_Mesa(p_id_juego As Integer, p_nro_mesa As Integer, p_partida As Char, p_detalle_ficha As List(Of tmpDetalle_Mov_Banca)) As Planilla
        Dim objPlanilla As Planilla = GetPlanilla(p_id_juego, p_nro_mesa)
        Dim objReturn As New Planilla
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope()
                Try
                    Dim id_planilla As Integer = 0
                    dtx.tmpDetalle_Mov_Banca.InsertAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()

                    ' The closing procedure receives game, table and partida; it does not receive
                    ' objPlanilla.
                    id_planilla = dtx.Cierre_Banca_2022(p_id_juego, p_nro_mesa, p_partida)

                    objReturn = (From A In dtx.Planilla Where A.Id = id_planilla).Single
                    dtx.tmpDetalle_Mov_Banca.DeleteAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()


                    dtx.Dispose()
                    scope.Complete()

                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
        Return objReturn
    End Function
    ''' <summary>
    ''' Returns the current bank state for the planilla currently linked to the game and table.
    ''' </summary>
    Public Function EstadoActualBanca(p_id_juego As Integer, p_nro_mesa As Integer) As List(Of ESTADO_ACUAL_BANCA_2022Result)
        Dim lst As New List(Of ESTADO_ACUAL_BANCA_2022Result)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' The planilla id is held as Nullable(Of Decimal) and passed as is to the state
                ' procedure.
                Dim id_planilla As Nullable(Of Decimal) = dtx.Obtener_Nro_id_planilla_2022(p_id_juego, p_nro_mesa)
                lst = dtx.ESTADO_ACUAL_BANCA_2022(id_planilla).ToList
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return lst
    End Function

    ''' <summary>
    ''' Same view as GetReposicionConversion, but taking game and table directly and logging errors
    ''' before rethrowing.
    ''' </summary>
    Public Function GetGrillaReposicion(p_id_juego As Integer, p_nro_mesa As Integer) As List(Of TABLET_VISTA_REPOSICION_2022Result)
        Dim lst As New List(Of TABLET_VISTA_REPOSICION_2022Result)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                lst = dtx.TABLET_VISTA_REPOSICION_2022(p_id_juego, p_nro_mesa).ToList
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return lst

    End Function

    ''' <summary>
    ''' Returns the pending chip withdrawals for a game and table, materialised before the context
    ''' closes.
    ''' </summary>
    Public Function GetGrillaRetiroFicha(p_id_juego As Integer, p_nro_mesa As Integer) As List(Of TABLET_VISTA_RETIRO_FICHA_2022Result)
        Dim lst As New List(Of TABLET_VISTA_RETIRO_FICHA_2022Result)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                lst = dtx.TABLET_VISTA_RETIRO_FICHA_2022(p_id_juego, p_nro_mesa).ToList
                dtx.SubmitChanges()
                dtx.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return lst
    End Function

    ''' <summary>
    ''' Replenishes a table from the chip lines given, using the stage, call and clean-up sequence
    ''' inside one transaction.
    ''' </summary>
    Public Function Reposicion_Manual(p_id_juego As Integer, p_nro_mesa As Integer, p_detalle_ficha As List(Of tmpDetalle_Mov_Banca)) As Boolean
        Dim flg As Boolean = False
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope()
                Try

                    dtx.tmpDetalle_Mov_Banca.InsertAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()

                    dtx.Reposicion_Banca_2022(p_id_juego, p_nro_mesa)

                    dtx.tmpDetalle_Mov_Banca.DeleteAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()


                    dtx.Dispose()
                    scope.Complete()
                    ' flg becomes True only after Complete; every failure path rethrows, so a
                    ' caller gets either True or an exception.
                    flg = True
                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
        Return flg
    End Function

    ''' <summary>
    ''' Chip withdrawal counterpart of Reposicion_Manual, with the same staging order and the same
    ''' True-or-exception result.
    ''' </summary>
    Public Function RetiroFicha_Manual(p_id_juego As Integer, p_nro_mesa As Integer, p_detalle_ficha As List(Of tmpDetalle_Mov_Banca)) As Boolean
        Dim flg As Boolean = False
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Using scope As New TransactionScope()
                Try

                    dtx.tmpDetalle_Mov_Banca.InsertAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()

                    dtx.RetiroFicha_Banca_2022(p_id_juego, p_nro_mesa)

                    dtx.tmpDetalle_Mov_Banca.DeleteAllOnSubmit(p_detalle_ficha)
                    dtx.SubmitChanges()


                    dtx.Dispose()
                    scope.Complete()
                    flg = True
                Catch t_ex As TransactionAbortedException
                    CLogging.Log(t_ex.Message & " ; ")
                    Throw t_ex


                Catch s_ex As SqlClient.SqlException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex


                Catch s_ex As Threading.ThreadAbortException
                    CLogging.Log(s_ex.Message & " ; ")
                    Throw s_ex

                Catch ex As Exception
                    CLogging.Log(ex.Message & " ; ")
                    Throw ex
                End Try
            End Using
        End Using
        Return flg
    End Function

    Public Function Obtener_Ultimas_Ventas(pJuego As Integer, p_nro_mesa As Integer) As String
        Dim resultado As String = ""
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            ' resultado is passed to the procedure so it can return the text; it stays "" if the
            ' procedure leaves it unchanged.
            dtx.CONSULTAR_ULTIMAS_VENTAS_2022(pJuego, p_nro_mesa, resultado)
        End Using
        Return resultado
    End Function
    Public Function Obtener_ID_mesa(pJuego As Integer, p_nro_mesa As Integer) As String
        Dim resultado As String = ""
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            ' A table id of 12 comes back as "12"; when the procedure yields no id, the Nullable
            ' is empty and the method returns an empty string rather than Nothing.
            Dim id_mesa As Nullable(Of Integer) = dtx.Obtener_ID_Mesa(pJuego, p_nro_mesa)
            resultado = id_mesa.ToString
        End Using
        Return resultado
    End Function

    ''' <summary>
    ''' Fills the caller's variables with the total sales and the first and last dates the preview
    ''' procedure reports for a game and table.
    ''' </summary>
    Public Sub Obtener_Vista_Previa_Sambullo(pJuego As Integer, p_nro_mesa As Integer, ByRef p_monto As Double, ByRef p_fecha_ini As Date, ByRef p_fecha_fin As Date)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            ' With no row, montos is Nothing and the next line throws NullReferenceException; this
            ' method has no Try, so it is not logged.
            Dim montos = (From r In dtx.VISTA_PREVIA_RETIRO_SAMBULLO(pJuego, p_nro_mesa) Select r).SingleOrDefault
            ' A null VENTA_TOTAL becomes 0.
            p_monto = IIf(montos.VENTA_TOTAL Is Nothing, 0, montos.VENTA_TOTAL)
            ' A null FECHA_MIN becomes Nothing, which converts to the default Date value when
            ' stored in a Date; FECHA_MAX is handled the same way below.
            Dim r_fecha_ini As Date = IIf(montos.FECHA_MIN Is Nothing, Nothing, montos.FECHA_MIN)
            p_fecha_ini = r_fecha_ini
            Dim r_fecha_fin As Date = IIf(montos.FECHA_MAX Is Nothing, Nothing, montos.FECHA_MAX)
            p_fecha_fin = r_fecha_fin
        End Using
    End Sub


    ''' <summary>
    ''' Runs the withdrawal procedure for a game and table; errors propagate without being logged.
    ''' </summary>
    Public Sub Procesar_Retiro_Sambullo(pJuego As Integer, p_nro_mesa As Integer)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            dtx.PROCESAR_RETIRO_SAMBULLO(pJuego, p_nro_mesa)

        End Using

    End Sub

    ''' <summary>
    ''' Seats a player at a table and stores the item number the procedure assigns back into the
    ''' player object.
    ''' </summary>
    Public Sub AddJugador(ByRef p_jugador As Jugador)

        Dim item As Int16
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' item is passed to the procedure to receive the new item number; the player is
                ' placed by idMesaJuego and INDICE.
                dtx.Jugador_AddMesaJuego(p_jugador.idMesaJuego, p_jugador.TARJETA_NUEMRO, p_jugador.NOMBRE, p_jugador.CEDULA, p_jugador.INDICE, item)
                dtx.SubmitChanges()
                dtx.Dispose()

                ' ITEM is set only after the submit succeeds, so on failure the player keeps its
                ' old ITEM.
                p_jugador.ITEM = item
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Removes the player at one seat, chosen by idMesaJuego and INDICE; other fields of the player
    ''' are ignored.
    ''' </summary>
    Public Sub DeleteJugador(p_jugador As Jugador)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            dtx.LimpiarJugadoresMesa(p_jugador.idMesaJuego, p_jugador.INDICE)
            dtx.SubmitChanges()
            dtx.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Removes every player registered for the given table.
    ''' </summary>
    Public Sub DeleteAllJugador(idMesaJuego As Integer)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            dtx.LimpiarTodosJugadoresMesa(idMesaJuego)
            dtx.SubmitChanges()
            dtx.Dispose()
        End Using
    End Sub
    Public Function lstJugadores(idMesaJuego As Integer) As List(Of Jugador)
        Dim lst As List(Of Jugador)
        Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
            ' Maps each procedure row onto a new Jugador: ubicacion becomes INDICE and item
            ' becomes ITEM, matching the fields AddJugador and Registrar_Venta use, and ToList
            ' runs before the context closes.
            lst = (From A In dtx.ConsultaJugadoresMesa(idMesaJuego) Select New Jugador With {.idMesaJuego = A.Id_MesaJuego, .INDICE = A.ubicacion, .NOMBRE = A.NombApellido, .TARJETA_NUEMRO = A.card_number, .CEDULA = A.doc_nro, .PUNTOS = A.puntos, .VENTA = A.venta, .ENTRADA = A.entrada, .ITEM = A.item}).ToList


        End Using
        Return lst
    End Function
End Class
