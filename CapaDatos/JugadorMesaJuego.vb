' Maps one row of dbo.JugadorMesaJuego for LINQ to SQL. The row is keyed by fechaCasino,
' Id_MesaJuego and item together, and links to its parent MesaJuego through Id_MesaJuego. Every
' mapped setter follows the same path: compare with the stored value, raise PropertyChanging,
' store the value, then raise PropertyChanged with the property name. This lets a tracking
' DataContext learn of a change before it happens and record the original value. The key field and
' the MesaJuego reference share state: once the reference is loaded or assigned, the key can only
' change through the MesaJuego property, which also keeps the parent's JugadorMesaJuego collection
' in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.JugadorMesaJuego")>
Public Class JugadorMesaJuego
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object serves every PropertyChanging event, since no property name is
    ''' passed, so no new argument is allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fechaCasino As Date

    Private _Id_MesaJuego As Integer

    Private _item As Integer

    Private _ubicacion As System.Nullable(Of Integer)

    Private _card_number As String

    Private _NombApellido As String

    Private _doc_nro As String

    Private _venta As System.Nullable(Of Decimal)

    Private _puntos As System.Nullable(Of Integer)

    Private _entrada As System.Nullable(Of Date)

    Private _salida As System.Nullable(Of Date)

    ''' <summary>
    ''' Holds the parent MesaJuego as loaded or assigned; its HasLoadedOrAssignedValue decides
    ''' whether Id_MesaJuego may still be set directly.
    ''' </summary>
    Private _MesaJuego As EntityRef(Of MesaJuego)

    Public Sub New()
        MyBase.New
        ' The reference must exist before any property is used, because both the Id_MesaJuego and
        ' MesaJuego setters query it.
        Me._MesaJuego = New EntityRef(Of MesaJuego)()
    End Sub

    ''' <summary>
    ''' The column is of SQL type Date, so only the day part is stored; together with Id_MesaJuego
    ''' and item it forms the row's identity.
    ''' </summary>
    <Column(Storage:="_fechaCasino", DbType:="Date NOT NULL", IsPrimaryKey:=true)>
    Public Property fechaCasino As Date
        Get
            Return Me._fechaCasino
        End Get
        Set(ByVal value As Date)
            ' Equal values return without raising events, so assigning the same date again marks
            ' nothing as changed.
            If (Me._fechaCasino <> value) Then
                Me.SendPropertyChanging
                Me._fechaCasino = value
                Me.SendPropertyChanged("fechaCasino")
            End If

        End Set
    End Property

    <Column(Storage:="_Id_MesaJuego", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Id_MesaJuego As Integer
        Get
            Return Me._Id_MesaJuego
        End Get
        Set(ByVal value As Integer)
            If ((Me._Id_MesaJuego = value)  _
                        = false) Then
                ' Once MesaJuego is loaded or assigned, changing the key alone would point at a
                ' different row than the reference, so the setter refuses and the change must go
                ' through the MesaJuego property.
                If Me._MesaJuego.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging
                Me._Id_MesaJuego = value
                Me.SendPropertyChanged("Id_MesaJuego")
            End If

        End Set
    End Property

    <Column(Storage:="_item", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property item As Integer
        Get
            Return Me._item
        End Get
        Set(ByVal value As Integer)
            If (Me._item <> value) Then
                Me.SendPropertyChanging
                Me._item = value
                Me.SendPropertyChanged("item")
            End If

        End Set
    End Property

    <Column(Storage:="_ubicacion", DbType:="Int")>
    Public Property ubicacion As System.Nullable(Of Integer)
        Get
            Return Me._ubicacion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
            ' raises no events, while setting Nothing over 3 does.
            If (Me._ubicacion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ubicacion = value
                Me.SendPropertyChanged("ubicacion")
            End If

        End Set
    End Property

    <Column(Storage:="_card_number", DbType:="VarChar(60)")>
    Public Property card_number As String
        Get
            Return Me._card_number
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares
            ' case-sensitively, so changing "abc" to "ABC" counts as a change.
            If (String.Equals(Me._card_number, value) = false) Then
                Me.SendPropertyChanging
                Me._card_number = value
                Me.SendPropertyChanged("card_number")
            End If

        End Set
    End Property

    <Column(Storage:="_NombApellido", DbType:="VarChar(200)")>
    Public Property NombApellido As String
        Get
            Return Me._NombApellido
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NombApellido, value) = false) Then
                Me.SendPropertyChanging
                Me._NombApellido = value
                Me.SendPropertyChanged("NombApellido")
            End If

        End Set
    End Property

    <Column(Storage:="_doc_nro", DbType:="VarChar(50)")>
    Public Property doc_nro As String
        Get
            Return Me._doc_nro
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._doc_nro, value) = false) Then
                Me.SendPropertyChanging
                Me._doc_nro = value
                Me.SendPropertyChanged("doc_nro")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The Money column is carried as a Decimal; Nothing maps to a database NULL.
    ''' </summary>
    <Column(Storage:="_venta", DbType:="Money")>
    Public Property venta As System.Nullable(Of Decimal)
        Get
            Return Me._venta
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._venta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._venta = value
                Me.SendPropertyChanged("venta")
            End If

        End Set
    End Property

    <Column(Storage:="_puntos", DbType:="Int")>
    Public Property puntos As System.Nullable(Of Integer)
        Get
            Return Me._puntos
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._puntos.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._puntos = value
                Me.SendPropertyChanged("puntos")
            End If

        End Set
    End Property

    <Column(Storage:="_entrada", DbType:="DateTime")>
    Public Property entrada As System.Nullable(Of Date)
        Get
            Return Me._entrada
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._entrada.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._entrada = value
                Me.SendPropertyChanged("entrada")
            End If

        End Set
    End Property

    <Column(Storage:="_salida", DbType:="DateTime")>
    Public Property salida As System.Nullable(Of Date)
        Get
            Return Me._salida
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._salida.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._salida = value
                Me.SendPropertyChanged("salida")
            End If

        End Set
    End Property

    <Association(Name:="MesaJuego_JugadorMesaJuego", Storage:="_MesaJuego", ThisKey:="Id_MesaJuego", OtherKey:="ID", IsForeignKey:=true)>
    Public Property MesaJuego As MesaJuego
        Get
            Return Me._MesaJuego.Entity
        End Get
        Set(ByVal value As MesaJuego)
            Dim previousValue As MesaJuego = Me._MesaJuego.Entity
            ' The body runs when the new parent differs, or when the reference has never been
            ' loaded or assigned, so even assigning Nothing the first time marks the reference as
            ' assigned.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                            OrElse (Me._MesaJuego.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old parent is detached first: the reference is cleared, and this row is
                ' removed from that parent's collection before the new parent is attached.
                If (Not (previousValue) Is Nothing) Then
                    Me._MesaJuego.Entity = Nothing
                    previousValue.JugadorMesaJuego.Remove(Me)
                End If

                Me._MesaJuego.Entity = value
                If (Not (value) Is Nothing) Then
                    value.JugadorMesaJuego.Add(Me)
                    ' The key field is written directly, not through Id_MesaJuego, which would
                    ' throw now that the reference holds a value; assigning a MesaJuego whose ID
                    ' is 7 leaves Id_MesaJuego at 7.
                    Me._Id_MesaJuego = value.ID
                Else
                    ' Nothing for an Integer is 0, so clearing the parent sets the key to 0.
                    Me._Id_MesaJuego = Nothing
                End If

                Me.SendPropertyChanged("MesaJuego")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before every field write so a listener can capture the old state; skipped when nobody
    ''' has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, JugadorMesaJuego.emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
