' Maps the dbo.MesaJuego table as a LINQ to SQL entity: each mapped column has a backing field and
' a property whose setter does nothing when the value is unchanged, and otherwise raises
' PropertyChanging, stores the value and raises PropertyChanged with the property name, so a
' change tracker can react before and after each edit. Two associations tie it to other entities:
' a child EntitySet of JugadorMesaJuego rows, kept consistent through attach and detach callbacks,
' and a parent reference to Juego, whose setter updates both sides and the id_juego key. Once that
' reference has been loaded or assigned, id_juego can only change through Juego1.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MesaJuego")>  _
Public Class MesaJuego
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance is reused for every PropertyChanging raise, so no allocation
    ''' happens per change; the args do not name which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Descricpion As String
    
    Private _Nro As System.Nullable(Of Integer)
    
    Private _id_juego As System.Nullable(Of Integer)
    
    Private _estado As System.Nullable(Of Integer)
    
    Private _id_banca As System.Nullable(Of Integer)
    
    Private _Leg_Supervisor As System.Nullable(Of Integer)
    
    Private _Leg_Pagador_Actual As System.Nullable(Of Integer)
    
    Private _Leg_Pagador_Entrante As System.Nullable(Of Integer)
    
    Private _TurnoActual As String
    
    Private _TurnoEntrante As String
    
    Private _fecha_ult As System.Nullable(Of Date)
    
    Private _add_usuario As System.Nullable(Of Integer)
    
    Private _fecha_Apertura As System.Nullable(Of Date)
    
    Private _fecha_Cierre As System.Nullable(Of Date)
    
    Private _Juego As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Holds the child rows linked by Id_MesaJuego; created in the constructor with callbacks so
    ''' membership changes update each child's back reference.
    ''' </summary>
    Private _JugadorMesaJuego As EntitySet(Of JugadorMesaJuego)
    
    ''' <summary>
    ''' Holds the parent Juego loaded or assigned through the id_juego foreign key; its
    ''' HasLoadedOrAssignedValue flag governs whether id_juego may still be set directly.
    ''' </summary>
    Private _Juego1 As EntityRef(Of Juego)
    
    Public Sub New()
        MyBase.New
        ' Wiring attach and detach here means adding a JugadorMesaJuego to this set points its
        ' MesaJuego at this row, and removing it clears that reference.
        Me._JugadorMesaJuego = New EntitySet(Of JugadorMesaJuego)(AddressOf Me.attach_JugadorMesaJuego, AddressOf Me.detach_JugadorMesaJuego)
        ' EntityRef is a structure, so assigning Nothing gives the default, unloaded state with no
        ' entity.
        Me._Juego1 = Nothing
    End Sub
    
    ''' <summary>
    ''' The database generates this identity value and AutoSync.OnInsert reads it back after an
    ''' insert, so any value set before insertion is replaced.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values skip both notifications, so reassigning the current ID does not mark
            ' the entity as changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descricpion", DbType:="NVarChar(50)")>  _
    Public Property Descricpion() As String
        Get
            Return Me._Descricpion
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing
            ' counts as unchanged while Nothing to an empty or other string counts as a change.
            If (String.Equals(Me._Descricpion, value) = false) Then
                Me.SendPropertyChanging
                Me._Descricpion = value
                Me.SendPropertyChanged("Descricpion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nro", DbType:="Int")>  _
    Public Property Nro() As System.Nullable(Of Integer)
        Get
            Return Me._Nro
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from any number, so changing Nothing to 5 or 5 to Nothing notifies.
            If (Me._Nro.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nro = value
                Me.SendPropertyChanged("Nro")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id_juego", DbType:="Int")>  _
    Public Property id_juego() As System.Nullable(Of Integer)
        Get
            Return Me._id_juego
        End Get
        Set
            If (Me._id_juego.Equals(value) = false) Then
                ' Changing the key while a Juego reference is loaded or assigned would leave key
                ' and reference disagreeing, so it throws; change the parent through Juego1
                ' instead.
                If Me._Juego1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._id_juego = value
                Me.SendPropertyChanged("id_juego")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado", DbType:="Int")>  _
    Public Property estado() As System.Nullable(Of Integer)
        Get
            Return Me._estado
        End Get
        Set
            If (Me._estado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._estado = value
                Me.SendPropertyChanged("estado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id_banca", DbType:="Int")>  _
    Public Property id_banca() As System.Nullable(Of Integer)
        Get
            Return Me._id_banca
        End Get
        Set
            If (Me._id_banca.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._id_banca = value
                Me.SendPropertyChanged("id_banca")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Leg_Supervisor", DbType:="Int")>  _
    Public Property Leg_Supervisor() As System.Nullable(Of Integer)
        Get
            Return Me._Leg_Supervisor
        End Get
        Set
            If (Me._Leg_Supervisor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Leg_Supervisor = value
                Me.SendPropertyChanged("Leg_Supervisor")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Leg_Pagador_Actual", DbType:="Int")>  _
    Public Property Leg_Pagador_Actual() As System.Nullable(Of Integer)
        Get
            Return Me._Leg_Pagador_Actual
        End Get
        Set
            If (Me._Leg_Pagador_Actual.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Leg_Pagador_Actual = value
                Me.SendPropertyChanged("Leg_Pagador_Actual")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Leg_Pagador_Entrante", DbType:="Int")>  _
    Public Property Leg_Pagador_Entrante() As System.Nullable(Of Integer)
        Get
            Return Me._Leg_Pagador_Entrante
        End Get
        Set
            If (Me._Leg_Pagador_Entrante.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Leg_Pagador_Entrante = value
                Me.SendPropertyChanged("Leg_Pagador_Entrante")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column holds one character, but this setter does not check length, so a longer string is
    ''' only rejected when it reaches the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TurnoActual", DbType:="NVarChar(1)")>  _
    Public Property TurnoActual() As String
        Get
            Return Me._TurnoActual
        End Get
        Set
            If (String.Equals(Me._TurnoActual, value) = false) Then
                Me.SendPropertyChanging
                Me._TurnoActual = value
                Me.SendPropertyChanged("TurnoActual")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TurnoEntrante", DbType:="NVarChar(1)")>  _
    Public Property TurnoEntrante() As String
        Get
            Return Me._TurnoEntrante
        End Get
        Set
            If (String.Equals(Me._TurnoEntrante, value) = false) Then
                Me.SendPropertyChanging
                Me._TurnoEntrante = value
                Me.SendPropertyChanged("TurnoEntrante")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha_ult", DbType:="DateTime")>  _
    Public Property fecha_ult() As System.Nullable(Of Date)
        Get
            Return Me._fecha_ult
        End Get
        Set
            If (Me._fecha_ult.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha_ult = value
                Me.SendPropertyChanged("fecha_ult")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_add_usuario", DbType:="Int")>  _
    Public Property add_usuario() As System.Nullable(Of Integer)
        Get
            Return Me._add_usuario
        End Get
        Set
            If (Me._add_usuario.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._add_usuario = value
                Me.SendPropertyChanged("add_usuario")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha_Apertura", DbType:="DateTime")>  _
    Public Property fecha_Apertura() As System.Nullable(Of Date)
        Get
            Return Me._fecha_Apertura
        End Get
        Set
            If (Me._fecha_Apertura.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha_Apertura = value
                Me.SendPropertyChanged("fecha_Apertura")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha_Cierre", DbType:="DateTime")>  _
    Public Property fecha_Cierre() As System.Nullable(Of Date)
        Get
            Return Me._fecha_Cierre
        End Get
        Set
            If (Me._fecha_Cierre.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha_Cierre = value
                Me.SendPropertyChanged("fecha_Cierre")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column is separate from the association, which uses id_juego, so setting Juego neither
    ''' changes Juego1 nor is affected by it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Juego", DbType:="Int")>  _
    Public Property Juego() As System.Nullable(Of Integer)
        Get
            Return Me._Juego
        End Get
        Set
            If (Me._Juego.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Juego = value
                Me.SendPropertyChanged("Juego")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links this row's ID to Id_MesaJuego on JugadorMesaJuego; the setter replaces the set's
    ''' contents rather than the set object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MesaJuego_JugadorMesaJuego", Storage:="_JugadorMesaJuego", ThisKey:="ID", OtherKey:="Id_MesaJuego")>  _
    Public Property JugadorMesaJuego() As EntitySet(Of JugadorMesaJuego)
        Get
            Return Me._JugadorMesaJuego
        End Get
        Set
            ' Assign swaps in the given items, running the detach callback for removed rows and
            ' the attach callback for added ones.
            Me._JugadorMesaJuego.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Foreign key side of the link: id_juego on this row must match Codigo on the parent Juego.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Juego_MesaJuego", Storage:="_Juego1", ThisKey:="id_juego", OtherKey:="Codigo", IsForeignKey:=true)>  _
    Public Property Juego1() As Juego
        Get
            Return Me._Juego1.Entity
        End Get
        Set
            Dim previousValue As Juego = Me._Juego1.Entity
            ' Proceeds on a real change, or when nothing has been loaded or assigned yet, so even
            ' assigning Nothing to a fresh entity marks the reference as assigned.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._Juego1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before leaving the old parent's collection, so if
                    ' that removal sets Juego1 back to Nothing, the guard above sees no change and
                    ' does not re-enter.
                    Me._Juego1.Entity = Nothing
                    previousValue.MesaJuego.Remove(Me)
                End If
                Me._Juego1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' If the parent's Add callback sets Juego1 to this same value, the entity
                    ' already matches and the guard stops the recursion.
                    value.MesaJuego.Add(Me)
                    ' The key is written to the field, not through id_juego, whose setter would
                    ' throw now that the reference is assigned; for example, assigning a Juego
                    ' whose Codigo is 7 sets id_juego to 7.
                    Me._id_juego = value.Codigo
                Else
                    ' A Nothing parent clears the key so no stale Codigo remains.
                    Me._id_juego = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("Juego1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field Visual Basic generates for the event;
        ' raising only when it holds handlers skips work when nobody listens.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' A new args object is built on each raise because each one carries the changed property's
        ' name.
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_JugadorMesaJuego(ByVal entity As JugadorMesaJuego)
        ' Adding a child changes this entity's graph, so listeners are told before the child's
        ' MesaJuego is pointed at this row.
        Me.SendPropertyChanging
        entity.MesaJuego = Me
    End Sub
    
    Private Sub detach_JugadorMesaJuego(ByVal entity As JugadorMesaJuego)
        ' Removal mirrors attach: notify first, then clear the child's reference so it no longer
        ' points at this row.
        Me.SendPropertyChanging
        entity.MesaJuego = Nothing
    End Sub
End Class
