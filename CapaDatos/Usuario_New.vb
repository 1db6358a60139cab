''' <summary>
''' LINQ to SQL entity for the dbo.Usuario_New table, keyed by id_usuario and with no associations
''' to other tables. Each column property uses one setter pattern: when the new value differs from
''' the stored one, it raises PropertyChanging, writes the field and then raises PropertyChanged
''' with the column's name, so a tracking DataContext sees each edit. Setting a property to its
''' current value raises no events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Usuario_New")> _
Public Class Usuario_New
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' A single shared args instance with an empty name serves every PropertyChanging event, so
	''' that event never says which column is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _id_usuario As Integer

	Private _log_usuario As String

	Private _contrasenha As String

	Private _nombre As String

	Private _apellido As String

	Private _email As String

	Private _celular As String

	Private _estado As Boolean

	Private _fecha_utl_mod As System.Nullable(Of Date)

	Private _add_usuario As System.Nullable(Of Integer)

	''' <summary>
	''' Only the base constructor runs, because there are no EntitySets to wire. Every field starts
	''' at its type's default: 0 for id_usuario, Nothing for the strings and dates, and False for
	''' estado.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' Primary key mapped as Int NOT NULL. It stays 0 until set, because the constructor leaves it
	''' at the default.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id_usuario", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property id_usuario() As Integer
		Get
			Return Me._id_usuario
		End Get
		Set
			' The events fire only on a real change, and PropertyChanging is raised before the
			' write so listeners can still read the old value.
			If ((Me._id_usuario = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id_usuario = value
				Me.SendPropertyChanged("id_usuario")
			End If
		End Set
	End Property

	''' <summary>
	''' The mapping marks this column as not nullable, but the setter itself accepts Nothing and
	''' does no check; the same holds for nombre and apellido.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_log_usuario", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false)>  _
	Public Property log_usuario() As String
		Get
			Return Me._log_usuario
		End Get
		Set
			' String.Equals counts Nothing and Nothing as equal, Nothing and an empty string as
			' different, and "Ana" and "ana" as different, because it compares case-sensitively.
			If (String.Equals(Me._log_usuario, value) = false) Then
				Me.SendPropertyChanging
				Me._log_usuario = value
				Me.SendPropertyChanged("log_usuario")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_contrasenha", DbType:="NVarChar(50)")>  _
	Public Property contrasenha() As String
		Get
			Return Me._contrasenha
		End Get
		Set
			If (String.Equals(Me._contrasenha, value) = false) Then
				Me.SendPropertyChanging
				Me._contrasenha = value
				Me.SendPropertyChanged("contrasenha")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nombre", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property nombre() As String
		Get
			Return Me._nombre
		End Get
		Set
			If (String.Equals(Me._nombre, value) = false) Then
				Me.SendPropertyChanging
				Me._nombre = value
				Me.SendPropertyChanged("nombre")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_apellido", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property apellido() As String
		Get
			Return Me._apellido
		End Get
		Set
			If (String.Equals(Me._apellido, value) = false) Then
				Me.SendPropertyChanging
				Me._apellido = value
				Me.SendPropertyChanged("apellido")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_email", DbType:="NVarChar(50)")>  _
	Public Property email() As String
		Get
			Return Me._email
		End Get
		Set
			If (String.Equals(Me._email, value) = false) Then
				Me.SendPropertyChanging
				Me._email = value
				Me.SendPropertyChanged("email")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_celular", DbType:="NVarChar(50)")>  _
	Public Property celular() As String
		Get
			Return Me._celular
		End Get
		Set
			If (String.Equals(Me._celular, value) = false) Then
				Me.SendPropertyChanging
				Me._celular = value
				Me.SendPropertyChanged("celular")
			End If
		End Set
	End Property

	''' <summary>
	''' A Boolean rather than a Nullable, matching Bit NOT NULL, so a new user has estado False
	''' until it is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado", DbType:="Bit NOT NULL")>  _
	Public Property estado() As Boolean
		Get
			Return Me._estado
		End Get
		Set
			If ((Me._estado = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._estado = value
				Me.SendPropertyChanged("estado")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha_utl_mod", DbType:="DateTime")>  _
	Public Property fecha_utl_mod() As System.Nullable(Of Date)
		Get
			Return Me._fecha_utl_mod
		End Get
		Set
			' Nullable Equals means Nothing over Nothing raises nothing, while any date over
			' Nothing counts as a change.
			If (Me._fecha_utl_mod.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fecha_utl_mod = value
				Me.SendPropertyChanged("fecha_utl_mod")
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

	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' PropertyChangingEvent is Nothing while no handler is attached, and then nothing is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' This builds fresh args naming the property on every change, unlike the shared empty-named
	''' args for PropertyChanging.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
