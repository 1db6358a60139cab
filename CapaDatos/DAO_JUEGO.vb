''' <summary>
''' Persistence for Juego rows behind the iDAO interface, plus read helpers for MesaJuego rows and
''' related stored queries. Nuevo, Actualizar and Borrar take Object, cast it to Juego and call
''' Validar before touching the database. Rows are located by Codigo. As in DAO_ARION, every method
''' uses a fresh SalaDataContext, materializes its results before the context is disposed, and logs
''' and rethrows any exception.
''' </summary>
Public Class DAO_JUEGO
    Implements iDAO
    Public Sub Nuevo(p_obj As Object) Implements iDAO.Nuevo
        ' The cast runs outside the Try block, so a value that is not a Juego throws
        ' InvalidCastException without being logged.
        Dim o_Jue As Juego = CType(p_obj, Juego)

        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' Validar runs inside the Try block, so any exception it raises is logged like a
                ' database error.
                Validar(o_Jue)
                bcd.Juego.InsertOnSubmit(o_Jue)
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Actualizar(p_obj As Object) Implements iDAO.Actualizar
        Dim o_Jue As Juego = CType(p_obj, Juego)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                Validar(o_Jue)
                ' The stored row is reloaded by Codigo, and only the five fields below are copied
                ' to it. If no row has that Codigo, o_Upd is Nothing and the first assignment
                ' throws, which the Catch logs and rethrows.
                Dim o_Upd As Juego = (From A In bcd.Juego
                                      Where A.Codigo = o_Jue.Codigo
                                      Select A).SingleOrDefault
                o_Upd.Descripcion = o_Jue.Descripcion
                o_Upd.Estado = o_Jue.Estado
                o_Upd.id_banca = o_Jue.id_banca
                o_Upd.fecha_ult = o_Jue.fecha_ult
                o_Upd.add_usuario = o_Jue.add_usuario
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Borrar(p_obj As Object) Implements iDAO.Borrar
        Dim o_Jue As Juego = CType(p_obj, Juego)

        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                Validar(o_Jue)
                ' The row to delete is fetched by Codigo rather than attaching p_obj, so only its
                ' Codigo is used.
                Dim o_Del As Juego = (From A In bcd.Juego Where A.Codigo = o_Jue.Codigo Select A).SingleOrDefault
                bcd.Juego.DeleteOnSubmit(o_Del)
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Function GetJuegolts(p_Estado As String) As List(Of Juego)
        Dim a_Juego As New List(Of Juego)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' "A" selects Estado 1 and "I" selects Estado 0. Any other value, including
                ' Nothing or lower case, returns every Juego.
                Select Case p_Estado
                    Case "A"
                        a_Juego = (From A In bcd.Juego
                                   Where A.Estado = 1
                                   Select A).ToList
                    Case "I"
                        a_Juego = (From A In bcd.Juego
                                   Where A.Estado = 0
                                   Select A).ToList
                    Case Else
                        a_Juego = (From A In bcd.Juego
                                   Select A).ToList
                End Select
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return a_Juego
    End Function
    ''' <summary>
    ''' Returns an empty list when the juego has no MesaJuego rows.
    ''' </summary>
    Public Function GetMesaJuegolts(p_id_juego As Integer) As List(Of MesaJuego)
        Dim a_Juego As New List(Of MesaJuego)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                a_Juego = (From A In bcd.MesaJuego
                           Where A.id_juego = p_id_juego
                           Select A).ToList
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return a_Juego
    End Function
    ''' <summary>
    ''' Returns the rows of cboMesaJuegoTable for one juego, materialized before the context closes.
    ''' </summary>
    Public Function GetMesaJuegoCbo(p_id_juego As Integer) As List(Of cboMesaJuegoTableResult)
        Dim lst As New List(Of cboMesaJuegoTableResult)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                lst = bcd.cboMesaJuegoTable(p_id_juego).ToList
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return lst
    End Function

    ''' <summary>
    ''' The result is typed as Object and is Nothing when no Juego has this Codigo, so callers must
    ''' cast it and check for Nothing.
    ''' </summary>
    Public Function GetJuego(p_codigo As Integer) As Object
        Dim o_Jue As New Juego
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                o_Jue = (From A In bcd.Juego
                         Where A.Codigo = p_codigo
                         Select A).SingleOrDefault
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return o_Jue
    End Function

    Public Function GetId_Banca(id_juego As Integer, nro_mesa As Integer) As Integer
        Dim id_banca As Integer
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' Reads Value from Obtener_Juego_Mesa_id_banca, called with the juego id and table
                ' number.
                id_banca = bcd.Obtener_Juego_Mesa_id_banca(id_juego, nro_mesa).Value
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return id_banca
    End Function

    ''' <summary>
    ''' The body is empty, so the calls from Nuevo, Actualizar and Borrar accept any Juego.
    ''' </summary>
    Public Sub Validar(p_obj As Object) Implements iDAO.Validar
    End Sub

    ''' <summary>
    ''' Always returns Nothing, whatever filter is passed.
    ''' </summary>
    Public Function GetDataTable(p_filtro As String) As DataTable Implements iDAO.GetDataTable
        Return Nothing
    End Function
End Class
