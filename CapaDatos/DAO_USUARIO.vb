Imports System.Security.Authentication

''' <summary>
''' Each method opens its own SalaDataContext from CBaseDato.getConexionDirecta inside a Using
''' block, so no context or change tracking is shared between calls, and any entity returned is
''' detached once the method ends.
''' </summary>
Public Class DAO_USUARIO

    Public Sub Actualizar(pObj As Usuario_New)
        Using contexto As SalaDataContext =
             CBaseDato.getConexionDirecta()
            Try
                ' SingleOrDefault gives Nothing when the id is absent, so the assignments below
                ' raise an exception that is logged and rethrown; two rows with the same id also
                ' throw here.
                Dim Sub_Tabla As Usuario_New =
                    (From A In contexto.Usuario_New
                     Where A.id_usuario = pObj.id_usuario
                     Select A).SingleOrDefault

                ' Copying every column onto the tracked row lets the context detect what changed,
                ' so SubmitChanges only updates modified columns.
                Sub_Tabla.id_usuario = pObj.id_usuario
                Sub_Tabla.log_usuario = pObj.log_usuario
                Sub_Tabla.contrasenha = pObj.contrasenha
                Sub_Tabla.nombre = pObj.nombre
                Sub_Tabla.apellido = pObj.apellido
                Sub_Tabla.email = pObj.email
                Sub_Tabla.celular = pObj.celular
                Sub_Tabla.estado = pObj.estado
                Sub_Tabla.add_usuario = pObj.add_usuario
                contexto.SubmitChanges()
                contexto.Dispose()
            Catch ex As Exception
                ' Only the message text is logged before the same exception propagates to the
                ' caller.
                CLogging.Log(ex.Message)
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Insertar(pObj As Usuario_New)
        Using contexto As SalaDataContext =
            CBaseDato.getConexionDirecta()
            Try

                ' InsertOnSubmit only queues the row; nothing reaches the database until
                ' SubmitChanges on the next line.
                contexto.Usuario_New.InsertOnSubmit(pObj)

                contexto.SubmitChanges()

            Catch ex As Exception
                CLogging.Log(ex.Message)
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Borrar(pObj As Usuario_New)
        Using contexto As SalaDataContext =
            CBaseDato.getConexionDirecta()
            Try
                ' Only id_usuario and add_usuario are read from the object; the stored procedure
                ' receives both.
                contexto.usp_Usuario_NewDelete(pObj.id_usuario, pObj.add_usuario)
            Catch ex As Exception
                CLogging.Log(ex.Message)
                Throw ex
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Overload for callers holding just the two keys; same stored procedure and error handling as
    ''' the object version.
    ''' </summary>
    Public Sub Borrar(p_id_usuario As Integer, p_add_usuario As Integer)

        Using contexto As SalaDataContext =
         CBaseDato.getConexionDirecta()
            Try
                contexto.usp_Usuario_NewDelete(p_id_usuario, p_add_usuario)
            Catch ex As Exception
                CLogging.Log(ex.Message)
                Throw ex
            End Try
        End Using
    End Sub

    Public Function getUsuario(p_id_usuario As Integer) As Usuario_New
        Using contexto As SalaDataContext =
                    CBaseDato.getConexionDirecta()

            ' Returns Nothing when no user has this id, and throws if more than one does.
            Dim Respuesta As Usuario_New =
                (From A In contexto.Usuario_New
                 Where A.id_usuario = p_id_usuario
                 Select A).SingleOrDefault
            Return Respuesta
        End Using
    End Function

    Public Function ListAllUsuario() As List(Of Usuario_New)
        Using contexto As SalaDataContext =
                    CBaseDato.getConexionDirecta()
            ' ToList materializes the whole table before the context is disposed.
            Dim ListReturn = (From A In contexto.Usuario_New
                              Select A).ToList
            Return ListReturn
        End Using
    End Function

    Public Function Validar_Usuario(p_log_usuario As String, p_contrasebha As String) As Integer
        Dim RESP As Integer
        RESP = 0
        Using contexto As SalaDataContext = CBaseDato.getConexionDirecta()

            ' Both login and password must match exactly; no match leaves usuario as Nothing.
            Dim usuario As Usuario_New = (From A In contexto.Usuario_New Where A.log_usuario = p_log_usuario AndAlso A.contrasenha = p_contrasebha Select A).SingleOrDefault

            Try
                ' Reading id_usuario from Nothing throws, which is turned into an
                ' AuthenticationException with a generic message so the caller cannot tell which
                ' field was wrong.
                RESP = usuario.id_usuario
            Catch ex As Exception
                Dim MSG_ As String = "Usuario o password incorrecto"
                Throw New AuthenticationException(MSG_)
            End Try

            Return RESP
        End Using
    End Function

    Public Function ListValidar_Usuario(p_id_usuario As Integer, p_pagina As String) As List(Of usp_rolResult)

        Dim ListReturn As New List(Of usp_rolResult)
        Using contexto As SalaDataContext = CBaseDato.getConexionDirecta()
            Try

                ' ToList runs the usp_rol procedure for this user and page and copies its rows
                ' while the context is still open.
                ListReturn = (From A In contexto.usp_rol(p_id_usuario, p_pagina) Select A).ToList

            Catch ex As Exception
                ' Loguea el Error 
                Dim MSG_ As String = "No existe Registro"
                ' The original message is logged before being replaced by a generic
                ' AuthenticationException.
                CLogging.Log(ex.Message & " ; ")
                Throw New AuthenticationException(MSG_)
            End Try

            Return ListReturn
        End Using
    End Function

    Public Function Validar_Usuario_Pagina(p_id_usuario As Integer, p_pagina As String) As viewRol

        Using contexto As SalaDataContext = CBaseDato.getConexionDirecta()
            Dim dependencia As viewRol
            Try

                ' Only permissions whose estado_usuario_permiso is True count; Nothing means no
                ' active permission for that Url, while duplicate matches throw and surface as
                ' AuthenticationException.
                dependencia = (From A In contexto.viewRol Where A.id_usuario = p_id_usuario AndAlso A.Url = p_pagina AndAlso A.estado_usuario_permiso = True Select A).SingleOrDefault

                Return dependencia
            Catch ex As Exception
                Dim MSG_ As String = "No existe Registro"
                Throw New AuthenticationException(MSG_)
            End Try

            Return dependencia
        End Using
    End Function

    Public Function Validar_Usuario_Pagina_usp(p_id_usuario As Integer, p_pagina As String) As usp_rolResult

        Using contexto As SalaDataContext = CBaseDato.getConexionDirecta()
            Dim RESP As New usp_rolResult

            Try

                ' Replaces the preallocated instance: Nothing when the procedure returns no rows,
                ' an AuthenticationException when it returns more than one.
                RESP = (From A In contexto.usp_rol(p_id_usuario, p_pagina) Select A).SingleOrDefault

                Return RESP
            Catch ex As Exception
                Dim MSG_ As String = "No existe Registro"
                Throw New AuthenticationException(MSG_)
            End Try

            Return RESP
        End Using
    End Function

    Public Sub Cambiar_Password(p_id_usuario As Integer, p_pass_ant As String, p_pass_new As String)

        Using contexto As SalaDataContext =
         CBaseDato.getConexionDirecta()
            Try
                ' Passes the id with the old and new passwords to the context's Cambiar_Password;
                ' SubmitChanges then flushes any changes the context tracked.
                contexto.Cambiar_Password(p_id_usuario, p_pass_ant, p_pass_new)
                contexto.SubmitChanges()
                contexto.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message)

                Throw ex
            End Try
        End Using
    End Sub
End Class
