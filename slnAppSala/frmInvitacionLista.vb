' Lets the user drill down through product types and subtypes shown as large icons in a ListView,
' and opens a quantity dialog once a product is reached. Load fills a shared ImageList from the
' Imagenes folder and shows the top level. Double-clicking an item reloads the view with that
' item's ID and table, and the back button returns to the previous level. Each level shown is
' recorded in a history list that Cargar_Listview appends to and bntAtras_Click trims.
Imports CapaDatos
Public Class frmInvitacionLista
    ''' <summary>
    ''' History of levels shown, newest last; its last entry is the level currently on screen.
    ''' </summary>
    Private indice_listview As New List(Of IndicaLV)
    Private ind As New IndicaLV
    Private id_Actual As Integer
    Private misImagen As New ImageList
    Private idPlanilla As Integer

    ''' <summary>
    ''' Maps a row's table name to an icon index. Any other name keeps the Integer default 0, so
    ''' such rows get the first image. Indices follow the order in which Load added the files.
    ''' </summary>
    Public Function indiceImagen(ByVal p_tabla As String) As Integer
        Dim ind As Integer
        Select Case p_tabla
            Case "Tipo_Producto"
                ind = 0
            Case "Sub_Tipo_Producto"
                ind = 1
            Case "Producto"
                ind = 2
        End Select
        Return ind
    End Function

    ''' <summary>
    ''' Reverse of indiceImagen; any other index returns an empty string.
    ''' </summary>
    Public Function indiceTabla(p_ind As Integer) As String
        Dim p_tabla As String = ""
        Select Case p_ind
            Case 0
                p_tabla = "Tipo_Producto"
            Case 1
                p_tabla = "Sub_Tipo_Producto"
            Case 2
                p_tabla = "Producto"
        End Select
        Return p_tabla
    End Function


    Private Sub frmInvitacionLista_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim listaArchivos() As String
        id_Actual = 0
        ' Every image is scaled to 100 by 100 in the ListView.
        misImagen.ImageSize = New Size(100, 100)
        idPlanilla = 1
        listaArchivos = IO.Directory.GetFiles("Imagenes")
        Try
            For Each archivo As String In listaArchivos
                ' A file that fails to load ends the loop, so no later files are added.
                ' Read from memory, so the file is not held open while the image lives.
                misImagen.Images.Add(Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(archivo))))
            Next
        Catch ex As Exception
            MessageBox.Show("XXXXXXXXXXXXXXXXX")
        End Try
        Cargar_Listview(0, "Tipo_Producto")
    End Sub
    ''' <summary>
    ''' For a type or subtype, replaces the list with that level's children and pushes the level
    ''' onto the history. For a product, it leaves the list and history untouched and opens the
    ''' add-product dialog with a quantity of 1.
    ''' </summary>
    Private Sub Cargar_Listview(ByVal p_id As Integer, ByVal p_tabla As String)
        Dim objp As DAO_ARION
        objp = New DAO_ARION
        Dim ListaDatos As List(Of LISTVIEW_PRODUCTO_ARIONResult)
        If p_tabla <> "Producto" Then
            ListaDatos = objp.GetListProducto(p_id, p_tabla)
            lvwProducto.LargeImageList = misImagen
            lvwProducto.Items.Clear()
            Dim img As Integer

            For Each Listad As LISTVIEW_PRODUCTO_ARIONResult In ListaDatos
                img = indiceImagen(Listad.Tabla)
                ' Subitem 1 holds the ID and subitem 2 the table; the double-click handler reads
                ' them back by these positions.
                Dim iDato As ListViewItem = lvwProducto.Items.Add(Listad.descripcion, img)
                iDato.SubItems.Add(Listad.ID.ToString)
                iDato.SubItems.Add(Listad.Tabla.ToString)
                iDato.SubItems.Add(Listad.ID.ToString)
                iDato = Nothing
            Next
            ' A fresh object per entry lets bntAtras_Click remove one specific entry by reference.
            ind = New IndicaLV
            ind.id = p_id
            ind.tabla = p_tabla
            indice_listview.Add(ind)
        Else
            'traer Datos de vista Productos
            Dim Producto As viewProductoArion
            Producto = objp.GetProducto(p_id)
            If Producto IsNot Nothing Then

                Dim frmcante As New frmAgregarProducto
                frmcante.Text_Producto = Producto.descripcion
                frmcante.Codigo_Producto = p_id
                frmcante.Cantidad = 1
                frmcante.Valor = ""
                frmcante.ShowDialog()
                frmcante.Dispose()
                If frmcante.Valor = "CANCELAR" Then
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub lvwProducto_DoubleClick(sender As Object, e As EventArgs) Handles lvwProducto.DoubleClick
        '        consulta que permita indicar cual es el que hizo doble click
        If lvwProducto.SelectedItems.Count > 0 Then
            Dim lvwListSelect As ListViewItem = lvwProducto.SelectedItems(0)
            Cargar_Listview(CInt(lvwListSelect.SubItems(1).Text), lvwListSelect.SubItems(2).Text)
        End If
    End Sub

    ''' <summary>
    ''' Needs at least two entries, because the last one is the level on screen. Example: with
    ''' history [(0, Tipo_Producto), (5, Sub_Tipo_Producto)], the second entry is dropped and the
    ''' first is reloaded, which appends a new copy. Removing the old object then leaves one entry
    ''' for the level now shown.
    ''' </summary>
    Private Sub bntAtras_Click(sender As Object, e As EventArgs) Handles bntAtras.Click
        If indice_listview.Count > 0 Then
            Dim i As Integer
            i = indice_listview.Count - 1
            If i > 0 Then
                ind = New IndicaLV
                ind = indice_listview.Item(i)
                indice_listview.Remove(ind)

                ind = New IndicaLV
                i = indice_listview.Count - 1
                ind = indice_listview.Item(i)
                Cargar_Listview(ind.id, ind.tabla)
                ' Must run after the reload, which has appended its own entry. IndicaLV does not
                ' override Equals, so Remove matches this exact object and not the new copy.
                indice_listview.Remove(ind)
            End If
        End If
    End Sub
End Class
Public Class IndicaLV
    Public Property id As Integer
    Public Property tabla As String
End Class
