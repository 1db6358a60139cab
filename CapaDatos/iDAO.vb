''' <summary>
''' Contract of four Object-taking operations plus a string-filtered DataTable query.
''' </summary>
Public Interface iDAO
    Sub Nuevo(p_obj As Object)
    Sub Actualizar(p_obj As Object)
    Sub Borrar(p_obj As Object)
    Sub Validar(p_obj As Object)
    Function GetDataTable(p_filtro As String) As DataTable
End Interface
