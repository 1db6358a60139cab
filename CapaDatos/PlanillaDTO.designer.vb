Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Planilla")>  _
Partial Public Class Planilla
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _Id As Decimal
	
	Private _FechaCasino As System.Nullable(Of Date)
	
	Private _Mesa As String
	
	Private _Turno As System.Nullable(Of Char)
	
	Private _HoraInicio As System.Nullable(Of Date)
	
	Private _HoraSalida As System.Nullable(Of Date)
	
	Private _LegPagador1 As System.Nullable(Of Decimal)
	
	Private _LegPagador2 As System.Nullable(Of Decimal)
	
	Private _LegSupervisor As System.Nullable(Of Decimal)
	
	Private _Juego As System.Nullable(Of Integer)
	
	Private _Partida As System.Nullable(Of Integer)
	
	Private _NombPagador1 As String
	
	Private _NombPagador2 As String
	
	Private _NombSupervisor As String
	
	Private _Pago As System.Nullable(Of Decimal)
	
	Private _CumpleProcedimiento As System.Nullable(Of Char)
	
	Private _Apertura As System.Nullable(Of Decimal)
	
	Private _Cierre As System.Nullable(Of Decimal)
	
	Private _Venta As System.Nullable(Of Decimal)
	
	Private _Reposicion As System.Nullable(Of Decimal)
	
	Private _Retiro As System.Nullable(Of Decimal)
	
	Private _id_juego As System.Nullable(Of Integer)
	
	Private _DetallePlanilla As EntitySet(Of DetallePlanilla)
	
	Private _Movimiento_Banca As EntitySet(Of Movimiento_Banca)
	
	Private _Juego1 As EntityRef(Of Juego)
	
	Public Sub New()
		MyBase.New
		Me._DetallePlanilla = New EntitySet(Of DetallePlanilla)(AddressOf Me.attach_DetallePlanilla, AddressOf Me.detach_DetallePlanilla)
		Me._Movimiento_Banca = New EntitySet(Of Movimiento_Banca)(AddressOf Me.attach_Movimiento_Banca, AddressOf Me.detach_Movimiento_Banca)
		Me._Juego1 = CType(Nothing,EntityRef(Of Juego))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="Decimal(18,0) NOT NULL", IsPrimaryKey:=true)>  _
	Public Property Id() As Decimal
		Get
			Return Me._Id
		End Get
		Set
			If ((Me._Id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Id = value
				Me.SendPropertyChanged("Id")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaCasino", DbType:="DateTime")>  _
	Public Property FechaCasino() As System.Nullable(Of Date)
		Get
			Return Me._FechaCasino
		End Get
		Set
			If (Me._FechaCasino.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FechaCasino = value
				Me.SendPropertyChanged("FechaCasino")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mesa", DbType:="NChar(2)")>  _
	Public Property Mesa() As String
		Get
			Return Me._Mesa
		End Get
		Set
			If (String.Equals(Me._Mesa, value) = false) Then
				Me.SendPropertyChanging
				Me._Mesa = value
				Me.SendPropertyChanged("Mesa")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Turno", DbType:="NChar(1)")>  _
	Public Property Turno() As System.Nullable(Of Char)
		Get
			Return Me._Turno
		End Get
		Set
			If (Me._Turno.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Turno = value
				Me.SendPropertyChanged("Turno")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HoraInicio", DbType:="DateTime")>  _
	Public Property HoraInicio() As System.Nullable(Of Date)
		Get
			Return Me._HoraInicio
		End Get
		Set
			If (Me._HoraInicio.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._HoraInicio = value
				Me.SendPropertyChanged("HoraInicio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HoraSalida", DbType:="DateTime")>  _
	Public Property HoraSalida() As System.Nullable(Of Date)
		Get
			Return Me._HoraSalida
		End Get
		Set
			If (Me._HoraSalida.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._HoraSalida = value
				Me.SendPropertyChanged("HoraSalida")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegPagador1", DbType:="Decimal(18,0)")>  _
	Public Property LegPagador1() As System.Nullable(Of Decimal)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegPagador2", DbType:="Decimal(18,0)")>  _
	Public Property LegPagador2() As System.Nullable(Of Decimal)
		Get
			Return Me._LegPagador2
		End Get
		Set
			If (Me._LegPagador2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LegPagador2 = value
				Me.SendPropertyChanged("LegPagador2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegSupervisor", DbType:="Decimal(18,0)")>  _
	Public Property LegSupervisor() As System.Nullable(Of Decimal)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Juego", DbType:="Int")>  _
	Public Property Juego() As System.Nullable(Of Integer)
		Get
			Return Me._Juego
		End Get
		Set
			If (Me._Juego.Equals(value) = false) Then
				If Me._Juego1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._Juego = value
				Me.SendPropertyChanged("Juego")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Partida", DbType:="Int")>  _
	Public Property Partida() As System.Nullable(Of Integer)
		Get
			Return Me._Partida
		End Get
		Set
			If (Me._Partida.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Partida = value
				Me.SendPropertyChanged("Partida")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombPagador1", DbType:="NChar(80)")>  _
	Public Property NombPagador1() As String
		Get
			Return Me._NombPagador1
		End Get
		Set
			If (String.Equals(Me._NombPagador1, value) = false) Then
				Me.SendPropertyChanging
				Me._NombPagador1 = value
				Me.SendPropertyChanged("NombPagador1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombPagador2", DbType:="NChar(80)")>  _
	Public Property NombPagador2() As String
		Get
			Return Me._NombPagador2
		End Get
		Set
			If (String.Equals(Me._NombPagador2, value) = false) Then
				Me.SendPropertyChanging
				Me._NombPagador2 = value
				Me.SendPropertyChanged("NombPagador2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombSupervisor", DbType:="NChar(80)")>  _
	Public Property NombSupervisor() As String
		Get
			Return Me._NombSupervisor
		End Get
		Set
			If (String.Equals(Me._NombSupervisor, value) = false) Then
				Me.SendPropertyChanging
				Me._NombSupervisor = value
				Me.SendPropertyChanged("NombSupervisor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pago", DbType:="Decimal(18,0)")>  _
	Public Property Pago() As System.Nullable(Of Decimal)
		Get
			Return Me._Pago
		End Get
		Set
			If (Me._Pago.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Pago = value
				Me.SendPropertyChanged("Pago")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CumpleProcedimiento", DbType:="NChar(1)")>  _
	Public Property CumpleProcedimiento() As System.Nullable(Of Char)
		Get
			Return Me._CumpleProcedimiento
		End Get
		Set
			If (Me._CumpleProcedimiento.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CumpleProcedimiento = value
				Me.SendPropertyChanged("CumpleProcedimiento")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apertura", DbType:="Money")>  _
	Public Property Apertura() As System.Nullable(Of Decimal)
		Get
			Return Me._Apertura
		End Get
		Set
			If (Me._Apertura.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Apertura = value
				Me.SendPropertyChanged("Apertura")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cierre", DbType:="Money")>  _
	Public Property Cierre() As System.Nullable(Of Decimal)
		Get
			Return Me._Cierre
		End Get
		Set
			If (Me._Cierre.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Cierre = value
				Me.SendPropertyChanged("Cierre")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Venta", DbType:="Money")>  _
	Public Property Venta() As System.Nullable(Of Decimal)
		Get
			Return Me._Venta
		End Get
		Set
			If (Me._Venta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Venta = value
				Me.SendPropertyChanged("Venta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reposicion", DbType:="Money")>  _
	Public Property Reposicion() As System.Nullable(Of Decimal)
		Get
			Return Me._Reposicion
		End Get
		Set
			If (Me._Reposicion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Reposicion = value
				Me.SendPropertyChanged("Reposicion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Retiro", DbType:="Money")>  _
	Public Property Retiro() As System.Nullable(Of Decimal)
		Get
			Return Me._Retiro
		End Get
		Set
			If (Me._Retiro.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Retiro = value
				Me.SendPropertyChanged("Retiro")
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
				Me.SendPropertyChanging
				Me._id_juego = value
				Me.SendPropertyChanged("id_juego")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Planilla_DetallePlanilla", Storage:="_DetallePlanilla", ThisKey:="Id", OtherKey:="Id")>  _
	Public Property DetallePlanilla() As EntitySet(Of DetallePlanilla)
		Get
			Return Me._DetallePlanilla
		End Get
		Set
			Me._DetallePlanilla.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Planilla_Movimiento_Banca", Storage:="_Movimiento_Banca", ThisKey:="Id", OtherKey:="IdPlanilla")>  _
	Public Property Movimiento_Banca() As EntitySet(Of Movimiento_Banca)
		Get
			Return Me._Movimiento_Banca
		End Get
		Set
			Me._Movimiento_Banca.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Juego_Planilla", Storage:="_Juego1", ThisKey:="Juego", OtherKey:="Codigo", IsForeignKey:=true)>  _
	Public Property Juego1() As Juego
		Get
			Return Me._Juego1.Entity
		End Get
		Set
			Dim previousValue As Juego = Me._Juego1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Juego1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Juego1.Entity = Nothing
					previousValue.Planilla.Remove(Me)
				End If
				Me._Juego1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Planilla.Add(Me)
					Me._Juego = value.Codigo
				Else
					Me._Juego = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("Juego1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, Planilla.emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_DetallePlanilla(ByVal entity As DetallePlanilla)
		Me.SendPropertyChanging
		entity.Planilla = Me
	End Sub
	
	Private Sub detach_DetallePlanilla(ByVal entity As DetallePlanilla)
		Me.SendPropertyChanging
		entity.Planilla = Nothing
	End Sub
	
	Private Sub attach_Movimiento_Banca(ByVal entity As Movimiento_Banca)
		Me.SendPropertyChanging
		entity.Planilla = Me
	End Sub
	
	Private Sub detach_Movimiento_Banca(ByVal entity As Movimiento_Banca)
		Me.SendPropertyChanging
		entity.Planilla = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tmpDetalle_Mov_Banca")>  _
Partial Public Class tmpDetalle_Mov_Banca
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _Ficha As Integer
	
	Private _cantidad As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Decimal(18,0) NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, Global.CapaDatos.tmpDetalle_Mov_Banca.emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewRol")>  _
Partial Public Class viewRol
	
	Private _id_usuario As Integer
	
	Private _log_usuario As String
	
	Private _id_permiso As Integer
	
	Private _per_descripcion As String
	
	Private _MenuId As Integer
	
	Private _menu_descripcion As String
	
	Private _Consultar As System.Nullable(Of Boolean)
	
	Private _Insertar As System.Nullable(Of Boolean)
	
	Private _Eliminar As System.Nullable(Of Boolean)
	
	Private _Modificar As System.Nullable(Of Boolean)
	
	Private _estado_usuario As Boolean
	
	Private _estado_usuario_permiso As System.Nullable(Of Boolean)
	
	Private _estado_permiso As System.Nullable(Of Boolean)
	
	Private _Habilitado As System.Nullable(Of Long)
	
	Private _Url As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id_usuario", DbType:="Int NOT NULL")>  _
	Public Property id_usuario() As Integer
		Get
			Return Me._id_usuario
		End Get
		Set
			If ((Me._id_usuario = value)  _
						= false) Then
				Me._id_usuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_log_usuario", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false)>  _
	Public Property log_usuario() As String
		Get
			Return Me._log_usuario
		End Get
		Set
			If (String.Equals(Me._log_usuario, value) = false) Then
				Me._log_usuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id_permiso", DbType:="Int NOT NULL")>  _
	Public Property id_permiso() As Integer
		Get
			Return Me._id_permiso
		End Get
		Set
			If ((Me._id_permiso = value)  _
						= false) Then
				Me._id_permiso = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_per_descripcion", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property per_descripcion() As String
		Get
			Return Me._per_descripcion
		End Get
		Set
			If (String.Equals(Me._per_descripcion, value) = false) Then
				Me._per_descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MenuId", DbType:="Int NOT NULL")>  _
	Public Property MenuId() As Integer
		Get
			Return Me._MenuId
		End Get
		Set
			If ((Me._MenuId = value)  _
						= false) Then
				Me._MenuId = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_menu_descripcion", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property menu_descripcion() As String
		Get
			Return Me._menu_descripcion
		End Get
		Set
			If (String.Equals(Me._menu_descripcion, value) = false) Then
				Me._menu_descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Consultar", DbType:="Bit")>  _
	Public Property Consultar() As System.Nullable(Of Boolean)
		Get
			Return Me._Consultar
		End Get
		Set
			If (Me._Consultar.Equals(value) = false) Then
				Me._Consultar = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Insertar", DbType:="Bit")>  _
	Public Property Insertar() As System.Nullable(Of Boolean)
		Get
			Return Me._Insertar
		End Get
		Set
			If (Me._Insertar.Equals(value) = false) Then
				Me._Insertar = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Eliminar", DbType:="Bit")>  _
	Public Property Eliminar() As System.Nullable(Of Boolean)
		Get
			Return Me._Eliminar
		End Get
		Set
			If (Me._Eliminar.Equals(value) = false) Then
				Me._Eliminar = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modificar", DbType:="Bit")>  _
	Public Property Modificar() As System.Nullable(Of Boolean)
		Get
			Return Me._Modificar
		End Get
		Set
			If (Me._Modificar.Equals(value) = false) Then
				Me._Modificar = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado_usuario", DbType:="Bit NOT NULL")>  _
	Public Property estado_usuario() As Boolean
		Get
			Return Me._estado_usuario
		End Get
		Set
			If ((Me._estado_usuario = value)  _
						= false) Then
				Me._estado_usuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado_usuario_permiso", DbType:="Bit")>  _
	Public Property estado_usuario_permiso() As System.Nullable(Of Boolean)
		Get
			Return Me._estado_usuario_permiso
		End Get
		Set
			If (Me._estado_usuario_permiso.Equals(value) = false) Then
				Me._estado_usuario_permiso = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado_permiso", DbType:="Bit")>  _
	Public Property estado_permiso() As System.Nullable(Of Boolean)
		Get
			Return Me._estado_permiso
		End Get
		Set
			If (Me._estado_permiso.Equals(value) = false) Then
				Me._estado_permiso = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Habilitado", DbType:="BigInt")>  _
	Public Property Habilitado() As System.Nullable(Of Long)
		Get
			Return Me._Habilitado
		End Get
		Set
			If (Me._Habilitado.Equals(value) = false) Then
				Me._Habilitado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Url", DbType:="VarChar(100)")>  _
	Public Property Url() As String
		Get
			Return Me._Url
		End Get
		Set
			If (String.Equals(Me._Url, value) = false) Then
				Me._Url = value
			End If
		End Set
	End Property
End Class
