''' <summary>
''' Data access for Arion products and for the pending order items of a planilla, built on LINQ to
''' SQL. Each method opens its own SalaDataContext from CBaseDato.getConexionDirecta, runs one query
''' or change, and on error logs the message through CLogging and rethrows it. Temp_Item_Comanda
''' rows are keyed by id_planilla plus id_item_comanda. Nuevo_ numbers each new item within its
''' planilla, Modificar and Borrar act on existing items, and Insertar_Comanda moves every item
''' still marked enviado "N" into Item_Comanda.
''' </summary>
Public Class DAO_ARION
    ''' <summary>
    ''' Runs LISTVIEW_PRODUCTO_ARION with the id and table name; ToList materializes the rows while
    ''' the context is still open, since deferred results could not be enumerated after it is
    ''' disposed.
    ''' </summary>
    Public Function GetListProducto(p_id As Integer, p_tabla As String) As List(Of LISTVIEW_PRODUCTO_ARIONResult)
        Dim a_Arion As New List(Of LISTVIEW_PRODUCTO_ARIONResult)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                a_Arion = bcd.LISTVIEW_PRODUCTO_ARION(p_id, p_tabla).ToList
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return a_Arion
    End Function

    ''' <summary>
    ''' Returns Nothing when no row has this id_producto, because SingleOrDefault replaces the
    ''' preset New object; more than one match throws.
    ''' </summary>
    Public Function GetProducto(p_id As Integer) As viewProductoArion
        Dim o_Arion As New viewProductoArion
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                o_Arion = (From A In bcd.viewProductoArion
                           Where A.id_producto = p_id
                           Select A).SingleOrDefault
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return o_Arion
    End Function


    Public Function GetTempItemComanda(p_id_planilla As Integer) As List(Of Temp_Item_Comanda)
        Dim a_list As New List(Of Temp_Item_Comanda)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                a_list = (From A In bcd.Temp_Item_Comanda
                          Where A.id_planilla = p_id_planilla
                          Select A).ToList
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return a_list
    End Function

    Public Sub Nuevo_(p_Obj As Temp_Item_Comanda)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' Take(1).Count is 0 or 1 and only tells whether the planilla has any items yet,
                ' so First below is never called on an empty sequence, where it would throw.
                Dim id_Serv As Integer = (From t In bcd.Temp_Item_Comanda Where t.id_planilla = p_Obj.id_planilla Select t.id_item_comanda Order By id_item_comanda Descending).Take(1).Count
                If id_Serv > 0 Then
                    id_Serv = (From t In bcd.Temp_Item_Comanda Where t.id_planilla = p_Obj.id_planilla Select t.id_item_comanda Order By id_item_comanda Descending).Take(1).First
                Else
                    id_Serv = 0
                End If
                ' Numbering is per planilla and continues from the highest number: items 1, 2 and
                ' 5 give 6, and an empty planilla gives 1.
                id_Serv = id_Serv + 1
                p_Obj.id_item_comanda = id_Serv
                bcd.Temp_Item_Comanda.InsertOnSubmit(p_Obj)
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Modificar(p_Obj As Temp_Item_Comanda)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' Single throws when no item, or more than one, has this planilla and item number;
                ' only cantidad is copied from p_Obj, and its other fields are ignored.
                Dim o_Upd As Temp_Item_Comanda = (From A In bcd.Temp_Item_Comanda
                                                  Where A.id_planilla = p_Obj.id_planilla And A.id_item_comanda = p_Obj.id_item_comanda
                                                  Select A).Single
                o_Upd.cantidad = p_Obj.cantidad
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    Public Sub Borrar(p_Obj As Temp_Item_Comanda)
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' p_Obj does not belong to this new context, so it is attached first; the delete
                ' then targets the row with its key.
                bcd.Temp_Item_Comanda.Attach(p_Obj)
                bcd.Temp_Item_Comanda.DeleteOnSubmit(p_Obj)
                bcd.SubmitChanges()
                bcd.Dispose()
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Returns True only after SubmitChanges succeeds; a failure reaches the caller as the rethrown
    ''' exception, so False is never returned.
    ''' </summary>
    Public Function Insertar_Comanda(p_id_planilla As Integer) As Boolean
        Dim bEnviada = False
        Using bcd As SalaDataContext = CBaseDato.getConexionDirecta
            Try
                ' ToList reads every unsent item before the loop changes any of them.
                For Each oTemp In (From A In bcd.Temp_Item_Comanda
                                   Where A.id_planilla = p_id_planilla And A.enviado = "N"
                                   Select A).ToList
                    ' Each iteration reads Now again, so items sent in the same call can carry
                    ' slightly different Fecha_Envio values.
                    bcd.Item_Comanda.InsertOnSubmit(New Item_Comanda With {.id_planilla = oTemp.id_planilla, .id_item_comanda = oTemp.id_item_comanda,
                        .id_producto = oTemp.id_producto, .descripcion = oTemp.descripcion, .cantidad = oTemp.cantidad, .Fecha_Envio = Now})
                    ' Setting enviado to "S" is submitted together with the inserts, so a later
                    ' call does not copy these items again.
                    oTemp.enviado = "S"
                Next
                bcd.SubmitChanges()
                bcd.Dispose()
                bEnviada = True
            Catch ex As Exception
                CLogging.Log(ex.Message & " ; ")
                Throw ex
            End Try
        End Using
        Return bEnviada
    End Function


End Class
