''' <summary>
''' LINQ to SQL entity for the dbo.Juego table, keyed by Codigo, with three child collections of
''' Planilla, MesaJuego and Octavia_Transaccion rows joined on that key. Each column setter raises
''' PropertyChanging, writes the field and then raises PropertyChanged with the column name, and
''' does so only when the value really differs; these events are how a DataContext learns of edits.
''' The constructor gives each EntitySet attach and detach callbacks, so adding a child to a set or
''' removing it also sets or clears the child's reference back to this game.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Juego")>  _
Public Class Juego
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' One shared args object with an empty property name serves every PropertyChanging event, so
	''' listeners learn that something will change but not which column.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _Codigo As Integer

	Private _Descripcion As String

	Private _Estado As System.Nullable(Of Integer)

	Private _id_banca As System.Nullable(Of Integer)

	Private _fecha_ult As System.Nullable(Of Date)

	Private _add_usuario As System.Nullable(Of Integer)

	Private _Planilla As Global.System.Data.Linq.EntitySet(Of Planilla)

	Private _MesaJuego As Global.System.Data.Linq.EntitySet(Of MesaJuego)

	Private _Octavia_Transaccion As Global.System.Data.Linq.EntitySet(Of Octavia_Transaccion)

	''' <summary>
	''' Handing this entity's callbacks to each EntitySet keeps both ends of an association in step:
	''' adding a child runs the attach handler, and removing it runs the detach handler.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._Planilla = New Global.System.Data.Linq.EntitySet(Of Planilla)(AddressOf Me.attach_Planilla, AddressOf Me.detach_Planilla)
		Me._MesaJuego = New Global.System.Data.Linq.EntitySet(Of MesaJuego)(AddressOf Me.attach_MesaJuego, AddressOf Me.detach_MesaJuego)
		Me._Octavia_Transaccion = New Global.System.Data.Linq.EntitySet(Of Octavia_Transaccion)(AddressOf Me.attach_Octavia_Transaccion, AddressOf Me.detach_Octavia_Transaccion)
	End Sub

	''' <summary>
	''' Primary key; each of the three associations below matches it (ThisKey Codigo) against a
	''' column of the child table.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Codigo", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property Codigo() As Integer
		Get
			Return Me._Codigo
		End Get
		Set
			' PropertyChanging comes before the write, so listeners can still read the old value;
			' assigning 5 over 5 raises nothing.
			If ((Me._Codigo = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Codigo = value
				Me.SendPropertyChanged("Codigo")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(20)")>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			' String.Equals treats two Nothing values as equal but Nothing and an empty string as
			' different, and it is case-sensitive, so "abc" over "ABC" counts as a change.
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me.SendPropertyChanging
				Me._Descripcion = value
				Me.SendPropertyChanged("Descripcion")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estado", DbType:="Int")>  _
	Public Property Estado() As System.Nullable(Of Integer)
		Get
			Return Me._Estado
		End Get
		Set
			' Nullable Equals means Nothing over Nothing raises nothing, while 0 over Nothing
			' counts as a change.
			If (Me._Estado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Estado = value
				Me.SendPropertyChanged("Estado")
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

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Juego_Planilla", Storage:="_Planilla", ThisKey:="Codigo", OtherKey:="Juego")>  _
	Public Property Planilla() As Global.System.Data.Linq.EntitySet(Of Planilla)
		Get
			Return Me._Planilla
		End Get
		Set
			' Assign refills the existing set from value instead of replacing the field, so the
			' callbacks wired in the constructor stay in place.
			Me._Planilla.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Juego_MesaJuego", Storage:="_MesaJuego", ThisKey:="Codigo", OtherKey:="id_juego")>  _
	Public Property MesaJuego() As Global.System.Data.Linq.EntitySet(Of MesaJuego)
		Get
			Return Me._MesaJuego
		End Get
		Set
			Me._MesaJuego.Assign(value)
		End Set
	End Property

	''' <summary>
	''' For this child the column is id_Juego, and the handlers below set its Juego property rather
	''' than Juego1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Juego_Octavia_Transaccion", Storage:="_Octavia_Transaccion", ThisKey:="Codigo", OtherKey:="id_Juego")>  _
	Public Property Octavia_Transaccion() As Global.System.Data.Linq.EntitySet(Of Octavia_Transaccion)
		Get
			Return Me._Octavia_Transaccion
		End Get
		Set
			Me._Octavia_Transaccion.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' PropertyChangingEvent is the delegate field VB generates for the event; it is Nothing until
	''' a handler is attached, and in that case nothing is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Unlike SendPropertyChanging, this builds new args that carry the property name, so listeners
	''' learn which column changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Runs when a Planilla joins this game's set: it raises this game's PropertyChanging, then
	''' points the child's Juego1 back at this game.
	''' </summary>
	Private Sub attach_Planilla(ByVal entity As Planilla)
		Me.SendPropertyChanging
		entity.Juego1 = Me
	End Sub

	''' <summary>
	''' Mirror of attach: it clears the child's Juego1 when the child leaves the set.
	''' </summary>
	Private Sub detach_Planilla(ByVal entity As Planilla)
		Me.SendPropertyChanging
		entity.Juego1 = Nothing
	End Sub

	Private Sub attach_MesaJuego(ByVal entity As MesaJuego)
		Me.SendPropertyChanging
		entity.Juego1 = Me
	End Sub

	Private Sub detach_MesaJuego(ByVal entity As MesaJuego)
		Me.SendPropertyChanging
		entity.Juego1 = Nothing
	End Sub

	Private Sub attach_Octavia_Transaccion(ByVal entity As Octavia_Transaccion)
		Me.SendPropertyChanging
		entity.Juego = Me
	End Sub

	Private Sub detach_Octavia_Transaccion(ByVal entity As Octavia_Transaccion)
		Me.SendPropertyChanging
		entity.Juego = Nothing
	End Sub
End Class
