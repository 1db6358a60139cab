' Maps three SQL Server tables onto LINQ to SQL entity classes, so a DataContext can track edits.
' Each column is a property that raises PropertyChanging before and PropertyChanged after a value
' really changes. Each foreign-key link pairs an EntityRef on the child with an EntitySet on the
' parent. Setting the child's reference removes the child from the old parent's set, adds it to
' the new one and copies the parent's key into the child's key field. Movimiento_Banca gives its
' Detalle_Mov_Banca set attach and detach callbacks that write the child's back reference, so the
' link stays consistent whichever side is edited. Key properties backing a foreign key refuse
' changes once the reference is loaded or assigned, so set keys before setting the related object.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' Detail row of a table's sheet for one chip. The primary key is the pair (Id, ficha), where Id is
''' also the key of the owning Planilla and ficha matches Ficha.Codigo.
''' </summary>
<Table(Name:="dbo.DetallePlanilla")> _
Public Class DetallePlanilla
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance. It carries an empty property name, so PropertyChanging listeners
    ''' learn only that the object is about to change, and no new event-args object is allocated on
    ''' each set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Also written directly by the Planilla setter, bypassing the Id property so its foreign-key
    ''' guard does not throw.
    ''' </summary>
    Private _Id As Decimal

    Private _ficha As Integer

    Private _Columna1 As System.Nullable(Of Decimal)

    Private _Columna2 As System.Nullable(Of Decimal)

    Private _Columna3 As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Starts at the EntityRef default, with no loaded or assigned value, which is what lets Id be
    ''' set freely on a new object.
    ''' </summary>
    Private _Planilla As EntityRef(Of Planilla)

    Private _Ficha1 As EntityRef(Of Ficha)

    ''' <summary>
    ''' Both references are reset to the EntityRef default, so HasLoadedOrAssignedValue starts false
    ''' and the key guards in Id and ficha stay open until a related object is assigned or loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._Planilla = CType(Nothing, EntityRef(Of Planilla))
        Me._Ficha1 = CType(Nothing, EntityRef(Of Ficha))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="Decimal(18,0) NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Id() As Decimal
        Get
            Return Me._Id
        End Get
        Set
            ' When the new value equals the stored one, the setter raises no events and skips the
            ' guard. Setting a key to its current value therefore never throws.
            If ((Me._Id = value)  _
                        = false) Then
                ' Once Planilla has been loaded or assigned, Id mirrors that object's key, so a
                ' direct change here throws. Example: after Planilla = p with p.Id = 7, setting Id
                ' = 8 throws, while setting Id = 7 does nothing.
                If Me._Planilla.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._Id = value
                Me.SendPropertyChanged("Id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ficha", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ficha() As Integer
        Get
            Return Me._ficha
        End Get
        Set
            If ((Me._ficha = value)  _
                        = false) Then
                ' Applies the same rule as Id: once Ficha1 is loaded or assigned, ficha follows
                ' Ficha1.Codigo and cannot be set on its own.
                If Me._Ficha1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ficha = value
                Me.SendPropertyChanged("ficha")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Columna1", DbType:="Decimal(18,0)")>  _
    Public Property Columna1() As System.Nullable(Of Decimal)
        Get
            Return Me._Columna1
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, but treats Nothing and 0 as
            ' different. Changing 0 to Nothing therefore raises both events and is tracked as a
            ' change.
            If (Me._Columna1.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Columna1 = value
                Me.SendPropertyChanged("Columna1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Columna2", DbType:="Decimal(18,0)")>  _
    Public Property Columna2() As System.Nullable(Of Decimal)
        Get
            Return Me._Columna2
        End Get
        Set
            If (Me._Columna2.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Columna2 = value
                Me.SendPropertyChanged("Columna2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Columna3", DbType:="Decimal(18,0)")>  _
    Public Property Columna3() As System.Nullable(Of Decimal)
        Get
            Return Me._Columna3
        End Get
        Set
            If (Me._Columna3.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Columna3 = value
                Me.SendPropertyChanged("Columna3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Planilla_DetallePlanilla", Storage:="_Planilla", ThisKey:="Id", OtherKey:="Id", IsForeignKey:=true)>  _
    Public Property Planilla() As Planilla
        Get
            Return Me._Planilla.Entity
        End Get
        Set
            Dim previousValue As Planilla = Me._Planilla.Entity
            ' The OrElse part also lets the body run when both values are Nothing but the
            ' reference was never loaded or assigned. Assigning Nothing to a new row marks the
            ' reference as assigned and zeroes the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Planilla.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old parent's collection is touched, so
                    ' any call back into this setter during Remove finds Nothing already stored.
                    Me._Planilla.Entity = Nothing
                    previousValue.DetallePlanilla.Remove(Me)
                End If
                Me._Planilla.Entity = value
                If (Not (value) Is Nothing) Then
                    value.DetallePlanilla.Add(Me)
                    ' Writes the backing field, not the Id property, because the reference now
                    ' holds a value and the Id guard would throw. Example: assigning a Planilla
                    ' whose Id is 7 leaves Id = 7.
                    Me._Id = value.Id
                Else
                    ' Id is a NOT NULL key, so clearing the reference sets it to the Decimal
                    ' default 0 rather than to a null.
                    Me._Id = CType(Nothing, Decimal)
                End If
                Me.SendPropertyChanged("Planilla")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Ficha_DetallePlanilla", Storage:="_Ficha1", ThisKey:="ficha", OtherKey:="Codigo", IsForeignKey:=true)>  _
    Public Property Ficha1() As Ficha
        Get
            Return Me._Ficha1.Entity
        End Get
        Set
            Dim previousValue As Ficha = Me._Ficha1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Ficha1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._Ficha1.Entity = Nothing
                    previousValue.DetallePlanilla.Remove(Me)
                End If
                Me._Ficha1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.DetallePlanilla.Add(Me)
                    ' Codigo on the related Ficha is the value stored in ficha, matching OtherKey
                    ' in the association.
                    Me._ficha = value.Codigo
                Else
                    ' ficha is a NOT NULL key, so detaching the Ficha sets it to 0.
                    Me._ficha = CType(Nothing, Integer)
                End If
                Me.SendPropertyChanged("Ficha1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate behind the event. It is Nothing when no handler is
        ' subscribed, and then nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A new PropertyChangedEventArgs is built on each call, because this event names the
        ' property that changed.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Row of the Movimiento_Banca table, keyed by ID alone. It may point to a Planilla through the
''' nullable IdPlanilla, and it is the parent of Detalle_Mov_Banca rows that share its ID.
''' </summary>
<Table(Name:="dbo.Movimiento_Banca")> _
Public Class Movimiento_Banca
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _FechaCasino As Date

    Private _Juego As Integer

    Private _Mesa As Integer

    Private _Fecha As System.Nullable(Of Date)

    ''' <summary>
    ''' NChar(1) column held as a nullable Char, so one character or Nothing.
    ''' </summary>
    Private _Tipo As System.Nullable(Of Char)

    Private _LegPagador1 As System.Nullable(Of Integer)

    Private _LegSupervisor As System.Nullable(Of Integer)

    Private _monto As System.Nullable(Of Decimal)

    Private _turno As System.Nullable(Of Char)

    Private _IdPlanilla As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Collection of child detail rows. Its callbacks, passed in the constructor, keep each child's
    ''' back reference pointing at this row.
    ''' </summary>
    Private _Detalle_Mov_Banca As EntitySet(Of Detalle_Mov_Banca)

    Private _Planilla As EntityRef(Of Planilla)

    Public Sub New()
        MyBase.New()
        ' Adding a child to the set calls attach_Detalle_Mov_Banca and removing one calls
        ' detach_Detalle_Mov_Banca. Either side of the link can be edited and the other follows.
        Me._Detalle_Mov_Banca = New EntitySet(Of Detalle_Mov_Banca)(AddressOf Me.attach_Detalle_Mov_Banca, AddressOf Me.detach_Detalle_Mov_Banca)
        Me._Planilla = CType(Nothing, EntityRef(Of Planilla))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Decimal(18,0) NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' ID has no foreign-key guard because it is not the child side of any association
            ' here. Children copy this value into their own key when their Movimiento_Banca is
            ' assigned.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaCasino", DbType:="DateTime NOT NULL")>  _
    Public Property FechaCasino() As Date
        Get
            Return Me._FechaCasino
        End Get
        Set
            If ((Me._FechaCasino = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._FechaCasino = value
                Me.SendPropertyChanged("FechaCasino")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Juego", DbType:="Int NOT NULL")>  _
    Public Property Juego() As Integer
        Get
            Return Me._Juego
        End Get
        Set
            If ((Me._Juego = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Juego = value
                Me.SendPropertyChanged("Juego")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mesa", DbType:="Int NOT NULL")>  _
    Public Property Mesa() As Integer
        Get
            Return Me._Mesa
        End Get
        Set
            If ((Me._Mesa = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Mesa = value
                Me.SendPropertyChanged("Mesa")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fecha", DbType:="DateTime")>  _
    Public Property Fecha() As System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            If (Me._Fecha.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fecha = value
                Me.SendPropertyChanged("Fecha")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tipo", DbType:="NChar(1)")>  _
    Public Property Tipo() As System.Nullable(Of Char)
        Get
            Return Me._Tipo
        End Get
        Set
            If (Me._Tipo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tipo = value
                Me.SendPropertyChanged("Tipo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegPagador1", DbType:="Int")>  _
    Public Property LegPagador1() As System.Nullable(Of Integer)
        Get
            Return Me._LegPagador1
        End Get
        Set
            If (Me._LegPagador1.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LegPagador1 = value
                Me.SendPropertyChanged("LegPagador1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegSupervisor", DbType:="Int")>  _
    Public Property LegSupervisor() As System.Nullable(Of Integer)
        Get
            Return Me._LegSupervisor
        End Get
        Set
            If (Me._LegSupervisor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LegSupervisor = value
                Me.SendPropertyChanged("LegSupervisor")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_monto", DbType:="Decimal(18,0)")>  _
    Public Property monto() As System.Nullable(Of Decimal)
        Get
            Return Me._monto
        End Get
        Set
            If (Me._monto.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._monto = value
                Me.SendPropertyChanged("monto")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_turno", DbType:="NChar(1)")>  _
    Public Property turno() As System.Nullable(Of Char)
        Get
            Return Me._turno
        End Get
        Set
            If (Me._turno.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._turno = value
                Me.SendPropertyChanged("turno")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdPlanilla", DbType:="Decimal(18,0)")>  _
    Public Property IdPlanilla() As System.Nullable(Of Decimal)
        Get
            Return Me._IdPlanilla
        End Get
        Set
            If (Me._IdPlanilla.Equals(value) = false) Then
                ' IdPlanilla may be Nothing, meaning no Planilla. Once the Planilla reference is
                ' loaded or assigned, changing the key directly throws, as with Id in
                ' DetallePlanilla.
                If Me._Planilla.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._IdPlanilla = value
                Me.SendPropertyChanged("IdPlanilla")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Movimiento_Banca_Detalle_Mov_Banca", Storage:="_Detalle_Mov_Banca", ThisKey:="ID", OtherKey:="ID")>  _
    Public Property Detalle_Mov_Banca() As EntitySet(Of Detalle_Mov_Banca)
        Get
            Return Me._Detalle_Mov_Banca
        End Get
        Set
            ' Assign refills the existing EntitySet with the given items instead of replacing the
            ' object, so the attach and detach callbacks stay wired.
            Me._Detalle_Mov_Banca.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Planilla_Movimiento_Banca", Storage:="_Planilla", ThisKey:="IdPlanilla", OtherKey:="Id", IsForeignKey:=true)>  _
    Public Property Planilla() As Planilla
        Get
            Return Me._Planilla.Entity
        End Get
        Set
            Dim previousValue As Planilla = Me._Planilla.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Planilla.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._Planilla.Entity = Nothing
                    previousValue.Movimiento_Banca.Remove(Me)
                End If
                Me._Planilla.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Movimiento_Banca.Add(Me)
                    ' Copies the parent's key straight into the backing field, bypassing the
                    ' IdPlanilla guard, which would throw now that the reference is assigned.
                    Me._IdPlanilla = value.Id
                Else
                    ' The key here is nullable, so clearing the reference stores Nothing, which
                    ' becomes SQL NULL, rather than 0 as in the non-null keys.
                    Me._IdPlanilla = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("Planilla")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_Detalle_Mov_Banca(ByVal entity As Detalle_Mov_Banca)
        ' Signals that this parent is changing, then sets the child's reference. The child's
        ' setter adds the child to this set and copies ID into the child's own ID.
        Me.SendPropertyChanging
        entity.Movimiento_Banca = Me
    End Sub
    
    Private Sub detach_Detalle_Mov_Banca(ByVal entity As Detalle_Mov_Banca)
        ' Setting the child's reference to Nothing makes its setter reset the child's ID field to
        ' 0.
        Me.SendPropertyChanging
        entity.Movimiento_Banca = Nothing
    End Sub
End Class

''' <summary>
''' Row of the Detalle_Mov_Banca table. Its composite key is (ID, Ficha): ID is the owning
''' Movimiento_Banca's ID, and Ficha matches Ficha.Codigo through the Ficha1 association.
''' </summary>
<Table(Name:="dbo.Detalle_Mov_Banca")> _
Public Class Detalle_Mov_Banca
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _Ficha As Integer

    ''' <summary>
    ''' Nullable count for this chip on the owning movement. The setter treats Nothing and 0 as
    ''' different values.
    ''' </summary>
    Private _cantidad As System.Nullable(Of Integer)

    Private _Movimiento_Banca As EntityRef(Of Movimiento_Banca)

    Private _Ficha1 As EntityRef(Of Ficha)

    Public Sub New()
        MyBase.New()
        Me._Movimiento_Banca = CType(Nothing, EntityRef(Of Movimiento_Banca))
        Me._Ficha1 = CType(Nothing, EntityRef(Of Ficha))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Decimal(18,0) NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                ' Once Movimiento_Banca is loaded or assigned, ID follows that parent's ID and
                ' cannot be changed directly.
                If Me._Movimiento_Banca.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ficha", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Ficha() As Integer
        Get
            Return Me._Ficha
        End Get
        Set
            If ((Me._Ficha = value)  _
                        = false) Then
                ' Ficha follows Ficha1.Codigo once Ficha1 has a value, so a direct change throws.
                If Me._Ficha1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._Ficha = value
                Me.SendPropertyChanged("Ficha")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantidad", DbType:="Int")>  _
    Public Property cantidad() As System.Nullable(Of Integer)
        Get
            Return Me._cantidad
        End Get
        Set
            If (Me._cantidad.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cantidad = value
                Me.SendPropertyChanged("cantidad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Movimiento_Banca_Detalle_Mov_Banca", Storage:="_Movimiento_Banca", ThisKey:="ID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property Movimiento_Banca() As Movimiento_Banca
        Get
            Return Me._Movimiento_Banca.Entity
        End Get
        Set
            Dim previousValue As Movimiento_Banca = Me._Movimiento_Banca.Entity
            ' Example of moving a child d from m1 to m2. The reference is cleared, then m1's
            ' Remove calls detach, which sets d.Movimiento_Banca = Nothing; that call changes
            ' nothing because both values are Nothing and the reference counts as assigned. The
            ' reference is then set to m2, and m2's Add calls attach, which sets
            ' d.Movimiento_Banca = m2; that call changes nothing because the values are equal.
            ' Finally ID becomes m2.ID.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Movimiento_Banca.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the stored reference before Remove is what makes the nested call
                    ' from detach return without doing anything. Otherwise that call would try to
                    ' remove d from m1 again.
                    Me._Movimiento_Banca.Entity = Nothing
                    previousValue.Detalle_Mov_Banca.Remove(Me)
                End If
                Me._Movimiento_Banca.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Detalle_Mov_Banca.Add(Me)
                    ' Writes the backing field directly, because the ID property's guard would
                    ' throw now that the reference is assigned.
                    Me._ID = value.ID
                Else
                    ' ID is a NOT NULL key, so removing the parent sets it to 0.
                    Me._ID = CType(Nothing, Decimal)
                End If
                Me.SendPropertyChanged("Movimiento_Banca")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Ficha_Detalle_Mov_Banca", Storage:="_Ficha1", ThisKey:="Ficha", OtherKey:="Codigo", IsForeignKey:=true)>  _
    Public Property Ficha1() As Ficha
        Get
            Return Me._Ficha1.Entity
        End Get
        Set
            Dim previousValue As Ficha = Me._Ficha1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Ficha1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._Ficha1.Entity = Nothing
                    previousValue.Detalle_Mov_Banca.Remove(Me)
                End If
                Me._Ficha1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Detalle_Mov_Banca.Add(Me)
                    ' The child's Ficha key takes the related Ficha's Codigo, matching OtherKey in
                    ' the association.
                    Me._Ficha = value.Codigo
                Else
                    ' Clearing Ficha1 sets the NOT NULL Ficha key to 0.
                    Me._Ficha = CType(Nothing, Integer)
                End If
                Me.SendPropertyChanged("Ficha1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Uses the shared empty-name event args, as in the other two classes.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The property name is passed so listeners can tell which column changed.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
