' Maps one row of dbo.Temp_Item_Comanda for LINQ to SQL, keyed by id_planilla and id_item_comanda
' together, with product id, description, quantity and a one-character enviado column. It has no
' associations. Each setter compares the new value, raises PropertyChanging, stores it and raises
' PropertyChanged, so a tracking DataContext records originals before any edit.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.Temp_Item_Comanda")>
Public Class Temp_Item_Comanda
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared argument object is reused for every PropertyChanging event because no
    ''' property name is sent.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _id_planilla As Decimal

    Private _id_item_comanda As Decimal

    Private _id_producto As Integer

    Private _descripcion As String

    Private _cantidad As System.Nullable(Of Integer)

    Private _enviado As String

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Decimal(18,0) holds whole numbers only; with id_item_comanda it forms the identity LINQ to
    ''' SQL uses to match this object to its row.
    ''' </summary>
    <Column(Storage:="_id_planilla", DbType:="Decimal(18,0) NOT NULL", IsPrimaryKey:=true)>
    Public Property id_planilla As Decimal
        Get
            Return Me._id_planilla
        End Get
        Set(ByVal value As Decimal)
            ' Decimal equality ignores scale, so 5 and 5.0 count as equal and raise no events.
            If (Me._id_planilla <> value) Then
                Me.SendPropertyChanging
                Me._id_planilla = value
                Me.SendPropertyChanged("id_planilla")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This is a narrower Decimal(10,0) column, allowing up to ten whole digits.
    ''' </summary>
    <Column(Storage:="_id_item_comanda", DbType:="Decimal(10,0) NOT NULL", IsPrimaryKey:=true)>
    Public Property id_item_comanda As Decimal
        Get
            Return Me._id_item_comanda
        End Get
        Set(ByVal value As Decimal)
            If (Me._id_item_comanda <> value) Then
                Me.SendPropertyChanging
                Me._id_item_comanda = value
                Me.SendPropertyChanged("id_item_comanda")
            End If

        End Set
    End Property

    <Column(Storage:="_id_producto", DbType:="Int NOT NULL")>
    Public Property id_producto As Integer
        Get
            Return Me._id_producto
        End Get
        Set(ByVal value As Integer)
            If ((Me._id_producto = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id_producto = value
                Me.SendPropertyChanged("id_producto")
            End If

        End Set
    End Property

    <Column(Storage:="_descripcion", DbType:="NVarChar(80)")>
    Public Property descripcion As String
        Get
            Return Me._descripcion
        End Get
        Set(ByVal value As String)
            ' This is an NVarChar column, so it stores Unicode text; the comparison is
            ' case-sensitive and accepts Nothing on either side.
            If (String.Equals(Me._descripcion, value) = false) Then
                Me.SendPropertyChanging
                Me._descripcion = value
                Me.SendPropertyChanged("descripcion")
            End If

        End Set
    End Property

    <Column(Storage:="_cantidad", DbType:="Int")>
    Public Property cantidad As System.Nullable(Of Integer)
        Get
            Return Me._cantidad
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats Nothing and Nothing as equal, while Nothing and 0 differ and
            ' raise events.
            If (Me._cantidad.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cantidad = value
                Me.SendPropertyChanged("cantidad")
            End If

        End Set
    End Property

    <Column(Storage:="_enviado", DbType:="VarChar(1)")>
    Public Property enviado As String
        Get
            Return Me._enviado
        End Get
        Set(ByVal value As String)
            ' The VarChar(1) column holds at most one character, or Nothing for NULL.
            If (String.Equals(Me._enviado, value) = false) Then
                Me.SendPropertyChanging
                Me._enviado = value
                Me.SendPropertyChanged("enviado")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Fired ahead of each field write so a tracking listener can copy the old values; skipped
    ''' without subscribers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, Temp_Item_Comanda.emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
