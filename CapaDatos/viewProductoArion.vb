' Maps rows of the dbo.viewProductoArion view, giving each product's id, description and sector
' id. Without a primary key or change notification, LINQ to SQL can query it but not insert,
' update or delete through it. Setters simply store the value when it differs.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.viewProductoArion")>
Public Class viewProductoArion
    Inherits Object

    Private _id_producto As Integer

    Private _descripcion As String

    Private _id_sector_comanda As Integer

    Public Sub New()
        MyBase.New
    End Sub

    <Column(Storage:="_id_producto", DbType:="Int NOT NULL")>
    Public Property id_producto As Integer
        Get
            Return Me._id_producto
        End Get
        Set(ByVal value As Integer)
            ' This is a plain integer comparison; an equal value skips the store and no events are
            ' raised.
            If ((Me._id_producto = value)  _
                        = false) Then
                Me._id_producto = value
            End If

        End Set
    End Property

    <Column(Storage:="_descripcion", DbType:="VarChar(100)")>
    Public Property descripcion As String
        Get
            Return Me._descripcion
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._descripcion, value) = false) Then
                Me._descripcion = value
            End If

        End Set
    End Property

    <Column(Storage:="_id_sector_comanda", DbType:="Int NOT NULL")>
    Public Property id_sector_comanda As Integer
        Get
            Return Me._id_sector_comanda
        End Get
        Set(ByVal value As Integer)
            If ((Me._id_sector_comanda = value)  _
                        = false) Then
                Me._id_sector_comanda = value
            End If

        End Set
    End Property

End Class
