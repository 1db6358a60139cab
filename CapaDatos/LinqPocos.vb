' Defines plain result classes that LINQ to SQL fills with rows from database queries, one class
' per result shape. Each class has a public parameterless constructor and a private backing field
' per column. The ColumnAttribute on each property names that field in Storage, so the mapper
' writes the field directly when it builds a row, and the setter runs only when application code
' assigns. The DbType strings record each SQL column type and whether it can be NULL, and that
' decides whether a property uses a plain .NET value type or System.Nullable. None of the classes
' carries a TableAttribute, so the DataContext does not treat them as entities to track or submit
' changes for.
Imports System.Data.Linq.Mapping
''' <summary>
''' One row of eight columns, all of which can be empty on the .NET side: the strings stay Nothing
''' and the two Decimal? fields have no value when the column is NULL. Test HasValue on LegPagador1
''' and LegSupervisor before reading .Value, because reading Value on an empty Nullable throws
''' InvalidOperationException.
''' </summary>
Public Class InicioSesion_2022Result
    Private _Turno As String

    Private _LegPagador1 As System.Nullable(Of Decimal)

    Private _LegSupervisor As System.Nullable(Of Decimal)

    Private _NombPagador1 As String

    Private _NombSupervisor As String

    Private _Bloquear As String

    Private _CambioTurno As String

    Private _EstadoMesa As String

    ''' <summary>
    ''' The public constructor with no arguments lets LINQ to SQL create the instance before it
    ''' writes the column fields through Storage.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage points at _Turno, so rows loaded from the database bypass this setter. VarChar(30)
    ''' limits what the column can return to 30 characters, but nothing here stops code from
    ''' assigning a longer string.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Turno", DbType:="VarChar(30)")>
    Public Property Turno() As String
        Get
            Return Me._Turno
        End Get
        Set
            ' The shared String.Equals compares ordinally and accepts Nothing on either side.
            ' Nothing against Nothing counts as equal and skips the assignment, while Nothing
            ' against "" is unequal and stores the empty string. No notification follows, so the
            ' check only avoids rewriting the same reference.
            If (String.Equals(Me._Turno, value) = False) Then
                Me._Turno = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,0) has a scale of zero, so the database sends whole numbers, although the Decimal
    ''' type still accepts fractions if code assigns them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegPagador1", DbType:="Decimal(18,0)")>
    Public Property LegPagador1() As System.Nullable(Of Decimal)
        Get
            Return Me._LegPagador1
        End Get
        Set
            ' Nullable.Equals compares both the empty state and the value. Empty against empty is
            ' equal, and empty against 5 is unequal. 5 against 5.0 is also equal, because Decimal
            ' equality ignores trailing zeros, so assigning 5.0 over a stored 5 keeps the stored
            ' value with its own scale.
            If (Me._LegPagador1.Equals(value) = False) Then
                Me._LegPagador1 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegSupervisor", DbType:="Decimal(18,0)")>
    Public Property LegSupervisor() As System.Nullable(Of Decimal)
        Get
            Return Me._LegSupervisor
        End Get
        Set
            If (Me._LegSupervisor.Equals(value) = False) Then
                Me._LegSupervisor = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(80) is fixed length, so SQL Server pads a shorter name with trailing spaces up to 80
    ''' characters. A 10-letter name reads back as an 80-character string unless the caller trims
    ''' it, and NombSupervisor below behaves the same way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombPagador1", DbType:="NChar(80)")>
    Public Property NombPagador1() As String
        Get
            Return Me._NombPagador1
        End Get
        Set
            If (String.Equals(Me._NombPagador1, value) = False) Then
                Me._NombPagador1 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombSupervisor", DbType:="NChar(80)")>
    Public Property NombSupervisor() As String
        Get
            Return Me._NombSupervisor
        End Get
        Set
            If (String.Equals(Me._NombSupervisor, value) = False) Then
                Me._NombSupervisor = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(2) limits the database value to two characters, but the setter stores whatever
    ''' string it is given and checks nothing. CambioTurno below has the same column width.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Bloquear", DbType:="VarChar(2)")>
    Public Property Bloquear() As String
        Get
            Return Me._Bloquear
        End Get
        Set
            If (String.Equals(Me._Bloquear, value) = False) Then
                Me._Bloquear = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CambioTurno", DbType:="VarChar(2)")>
    Public Property CambioTurno() As String
        Get
            Return Me._CambioTurno
        End Get
        Set
            If (String.Equals(Me._CambioTurno, value) = False) Then
                Me._CambioTurno = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(1) holds at most one character per row, and a NULL arrives as Nothing rather than as
    ''' an empty string.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoMesa", DbType:="VarChar(1)")>
    Public Property EstadoMesa() As String
        Get
            Return Me._EstadoMesa
        End Get
        Set
            If (String.Equals(Me._EstadoMesa, value) = False) Then
                Me._EstadoMesa = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' A three-column row in which only COD is declared NOT NULL, so COD maps to a plain Integer.
''' DENOMINACION and CANTIDAD are Decimal? with a scale of zero.
''' </summary>
Public Class CARGAR_GRILLA_FICHAResult

    Private _COD As Integer

    Private _DENOMINACION As System.Nullable(Of Decimal)

    Private _CANTIDAD As System.Nullable(Of Decimal)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The .NET type is a non-nullable Integer, so a NULL in this column cannot be materialized and
    ''' LINQ to SQL raises an error instead of producing the row. An instance built in code starts
    ''' at 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_COD", DbType:="Int NOT NULL")>
    Public Property COD() As Integer
        Get
            Return Me._COD
        End Get
        Set
            ' For value types the guard is a plain equality, and the split "= False" form means
            ' the same as "<>". Assigning 7 when 7 is stored does nothing, while assigning 8
            ' replaces it.
            If ((Me._COD = value) _
                        = False) Then
                Me._COD = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(10,0) limits database values to ten whole digits, up to 9,999,999,999, which
    ''' System.Decimal holds without loss.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DENOMINACION", DbType:="Decimal(10,0)")>
    Public Property DENOMINACION() As System.Nullable(Of Decimal)
        Get
            Return Me._DENOMINACION
        End Get
        Set
            If (Me._DENOMINACION.Equals(value) = False) Then
                Me._DENOMINACION = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CANTIDAD", DbType:="Decimal(10,0)")>
    Public Property CANTIDAD() As System.Nullable(Of Decimal)
        Get
            Return Me._CANTIDAD
        End Get
        Set
            If (Me._CANTIDAD.Equals(value) = False) Then
                Me._CANTIDAD = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Same five-column shape as TABLET_VISTA_RETIRO_FICHA_2022Result, with the same names, types and
''' DbType strings. They are still separate classes, so a row of one cannot be assigned to a
''' variable of the other without copying field by field.
''' </summary>
Public Class TABLET_VISTA_REPOSICION_2022Result
    Private _CODIGO As Integer

    Private _FICHA As System.Nullable(Of Decimal)

    Private _CANTIDAD As System.Nullable(Of Integer)

    Private _TOTAL As System.Nullable(Of Decimal)

    ''' <summary>
    ''' NOT NULL makes this a plain Decimal even though the SQL scale is zero, so a default instance
    ''' holds 0D rather than an empty value.
    ''' </summary>
    Private _id_Reposicion As Decimal

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CODIGO", DbType:="Int NOT NULL")>
    Public Property CODIGO() As Integer
        Get
            Return Me._CODIGO
        End Get
        Set
            If ((Me._CODIGO = value) _
                        = False) Then
                Me._CODIGO = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FICHA", DbType:="Decimal(18,0)")>
    Public Property FICHA() As System.Nullable(Of Decimal)
        Get
            Return Me._FICHA
        End Get
        Set
            If (Me._FICHA.Equals(value) = False) Then
                Me._FICHA = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This CANTIDAD is Integer? from an Int column, unlike the Decimal? CANTIDAD of
    ''' CARGAR_GRILLA_FICHAResult, so code that handles both rows needs a conversion between them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CANTIDAD", DbType:="Int")>
    Public Property CANTIDAD() As System.Nullable(Of Integer)
        Get
            Return Me._CANTIDAD
        End Get
        Set
            If (Me._CANTIDAD.Equals(value) = False) Then
                Me._CANTIDAD = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(29,0) allows up to 29 whole digits, but System.Decimal only reaches about 7.9 ×
    ''' 10^28. A 29-digit value above that bound cannot be read into this property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TOTAL", DbType:="Decimal(29,0)")>
    Public Property TOTAL() As System.Nullable(Of Decimal)
        Get
            Return Me._TOTAL
        End Get
        Set
            If (Me._TOTAL.Equals(value) = False) Then
                Me._TOTAL = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id_Reposicion", DbType:="Decimal(18,0) NOT NULL")>
    Public Property id_Reposicion() As Decimal
        Get
            Return Me._id_Reposicion
        End Get
        Set
            ' Same equality guard as CODIGO, applied to Decimal: 10 and 10.00 compare equal, so
            ' the stored value keeps its original scale.
            If ((Me._id_Reposicion = value) _
                        = False) Then
                Me._id_Reposicion = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Four columns keyed by a non-null Codigo. Valor is Decimal(18,0), while Cantidad and Total are
''' Decimal(10,0), so Total here is narrower than TOTAL in the TABLET classes.
''' </summary>
Public Class ESTADO_ACUAL_BANCA_2022Result

    Private _Codigo As Integer

    Private _Valor As System.Nullable(Of Decimal)

    Private _Cantidad As System.Nullable(Of Decimal)

    Private _Total As System.Nullable(Of Decimal)

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Codigo", DbType:="Int NOT NULL")>
    Public Property Codigo() As Integer
        Get
            Return Me._Codigo
        End Get
        Set
            If ((Me._Codigo = value) _
                        = False) Then
                Me._Codigo = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Valor", DbType:="Decimal(18,0)")>
    Public Property Valor() As System.Nullable(Of Decimal)
        Get
            Return Me._Valor
        End Get
        Set
            If (Me._Valor.Equals(value) = False) Then
                Me._Valor = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cantidad", DbType:="Decimal(10,0)")>
    Public Property Cantidad() As System.Nullable(Of Decimal)
        Get
            Return Me._Cantidad
        End Get
        Set
            If (Me._Cantidad.Equals(value) = False) Then
                Me._Cantidad = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds at most ten whole digits. The class does not compute Total from Valor and Cantidad; it
    ''' only carries what the query returns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Total", DbType:="Decimal(10,0)")>
    Public Property Total() As System.Nullable(Of Decimal)
        Get
            Return Me._Total
        End Get
        Set
            If (Me._Total.Equals(value) = False) Then
                Me._Total = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Ten columns: two strings and eight Integer? fields. Any of the integers can be NULL, and an
''' empty Nullable is not the same as 0. In VB an expression such as Consultar = 1 yields Nothing
''' when Consultar is empty, and an If statement treats that Nothing as False.
''' </summary>
Public Class usp_rolResult

    Private _menu_descripcion As String

    Private _Consultar As System.Nullable(Of Integer)

    Private _Insertar As System.Nullable(Of Integer)

    Private _Eliminar As System.Nullable(Of Integer)

    Private _Modificar As System.Nullable(Of Integer)

    Private _estado_usuario As System.Nullable(Of Integer)

    Private _estado_usuario_permiso As System.Nullable(Of Integer)

    Private _estado_permiso As System.Nullable(Of Integer)

    Private _Habilitado As System.Nullable(Of Integer)

    Private _Url As String

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_menu_descripcion", DbType:="VarChar(80)")>
    Public Property menu_descripcion() As String
        Get
            Return Me._menu_descripcion
        End Get
        Set
            If (String.Equals(Me._menu_descripcion, value) = False) Then
                Me._menu_descripcion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Integer).Equals treats two empty values as equal and 0 against empty as unequal,
    ''' so assigning 0 over Nothing stores 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Consultar", DbType:="Int")>
    Public Property Consultar() As System.Nullable(Of Integer)
        Get
            Return Me._Consultar
        End Get
        Set
            If (Me._Consultar.Equals(value) = False) Then
                Me._Consultar = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Insertar", DbType:="Int")>
    Public Property Insertar() As System.Nullable(Of Integer)
        Get
            Return Me._Insertar
        End Get
        Set
            If (Me._Insertar.Equals(value) = False) Then
                Me._Insertar = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Eliminar", DbType:="Int")>
    Public Property Eliminar() As System.Nullable(Of Integer)
        Get
            Return Me._Eliminar
        End Get
        Set
            If (Me._Eliminar.Equals(value) = False) Then
                Me._Eliminar = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modificar", DbType:="Int")>
    Public Property Modificar() As System.Nullable(Of Integer)
        Get
            Return Me._Modificar
        End Get
        Set
            If (Me._Modificar.Equals(value) = False) Then
                Me._Modificar = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado_usuario", DbType:="Int")>
    Public Property estado_usuario() As System.Nullable(Of Integer)
        Get
            Return Me._estado_usuario
        End Get
        Set
            If (Me._estado_usuario.Equals(value) = False) Then
                Me._estado_usuario = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado_usuario_permiso", DbType:="Int")>
    Public Property estado_usuario_permiso() As System.Nullable(Of Integer)
        Get
            Return Me._estado_usuario_permiso
        End Get
        Set
            If (Me._estado_usuario_permiso.Equals(value) = False) Then
                Me._estado_usuario_permiso = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado_permiso", DbType:="Int")>
    Public Property estado_permiso() As System.Nullable(Of Integer)
        Get
            Return Me._estado_permiso
        End Get
        Set
            If (Me._estado_permiso.Equals(value) = False) Then
                Me._estado_permiso = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Habilitado", DbType:="Int")>
    Public Property Habilitado() As System.Nullable(Of Integer)
        Get
            Return Me._Habilitado
        End Get
        Set
            If (Me._Habilitado.Equals(value) = False) Then
                Me._Habilitado = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(300) limits the string the database can return, but the setter accepts any string,
    ''' including a longer one or Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Url", DbType:="VarChar(300)")>
    Public Property Url() As String
        Get
            Return Me._Url
        End Get
        Set
            If (String.Equals(Me._Url, value) = False) Then
                Me._Url = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Field-for-field copy of TABLET_VISTA_REPOSICION_2022Result, including the NOT NULL Decimal
''' id_Reposicion. The notes there on CANTIDAD, TOTAL and the equality guards apply here too.
''' </summary>
Public Class TABLET_VISTA_RETIRO_FICHA_2022Result
    Private _CODIGO As Integer

    Private _FICHA As System.Nullable(Of Decimal)

    Private _CANTIDAD As System.Nullable(Of Integer)

    Private _TOTAL As System.Nullable(Of Decimal)

    Private _id_Reposicion As Decimal

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CODIGO", DbType:="Int NOT NULL")>
    Public Property CODIGO() As Integer
        Get
            Return Me._CODIGO
        End Get
        Set
            If ((Me._CODIGO = value) _
                        = False) Then
                Me._CODIGO = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FICHA", DbType:="Decimal(18,0)")>
    Public Property FICHA() As System.Nullable(Of Decimal)
        Get
            Return Me._FICHA
        End Get
        Set
            If (Me._FICHA.Equals(value) = False) Then
                Me._FICHA = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CANTIDAD", DbType:="Int")>
    Public Property CANTIDAD() As System.Nullable(Of Integer)
        Get
            Return Me._CANTIDAD
        End Get
        Set
            If (Me._CANTIDAD.Equals(value) = False) Then
                Me._CANTIDAD = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TOTAL", DbType:="Decimal(29,0)")>
    Public Property TOTAL() As System.Nullable(Of Decimal)
        Get
            Return Me._TOTAL
        End Get
        Set
            If (Me._TOTAL.Equals(value) = False) Then
                Me._TOTAL = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id_Reposicion", DbType:="Decimal(18,0) NOT NULL")>
    Public Property id_Reposicion() As Decimal
        Get
            Return Me._id_Reposicion
        End Get
        Set
            If ((Me._id_Reposicion = value) _
                        = False) Then
                Me._id_Reposicion = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Six columns, where ID and precio are NOT NULL Integers and Tabla is a required string. Because
''' precio is an Int column mapped to Integer, it holds whole numbers only and cannot represent
''' fractional amounts.
''' </summary>
Public Class LISTVIEW_PRODUCTO_ARIONResult

    Private _ID As Integer

    Private _descripcion As String

    Private _idAgrupa As System.Nullable(Of Integer)

    Private _NombreIcono As String

    Private _precio As Integer

    Private _Tabla As String

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL")>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value) _
                        = False) Then
                Me._ID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_descripcion", DbType:="VarChar(100)")>
    Public Property descripcion() As String
        Get
            Return Me._descripcion
        End Get
        Set
            If (String.Equals(Me._descripcion, value) = False) Then
                Me._descripcion = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAgrupa", DbType:="Int")>
    Public Property idAgrupa() As System.Nullable(Of Integer)
        Get
            Return Me._idAgrupa
        End Get
        Set
            If (Me._idAgrupa.Equals(value) = False) Then
                Me._idAgrupa = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(4) means the database value is at most four characters long.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombreIcono", DbType:="VarChar(4)")>
    Public Property NombreIcono() As String
        Get
            Return Me._NombreIcono
        End Get
        Set
            If (String.Equals(Me._NombreIcono, value) = False) Then
                Me._NombreIcono = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precio", DbType:="Int NOT NULL")>
    Public Property precio() As Integer
        Get
            Return Me._precio
        End Get
        Set
            If ((Me._precio = value) _
                        = False) Then
                Me._precio = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False declares to LINQ to SQL that this column does not yield NULL, and
    ''' VarChar(17) limits it to 17 characters. Code can still assign Nothing, because the setter
    ''' does not check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabla", DbType:="VarChar(17) NOT NULL", CanBeNull:=False)>
    Public Property Tabla() As String
        Get
            Return Me._Tabla
        End Get
        Set
            If (String.Equals(Me._Tabla, value) = False) Then
                Me._Tabla = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Three nullable columns: a Decimal total and two timestamps. Test HasValue on each before reading
''' its Value.
''' </summary>
Public Class VISTA_PREVIA_RETIRO_SAMBULLOResult

    Private _VENTA_TOTAL As System.Nullable(Of Decimal)

    Private _FECHA_MIN As System.Nullable(Of Date)

    Private _FECHA_MAX As System.Nullable(Of Date)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Decimal(38,0) can hold 38 digits, but System.Decimal only reaches about 7.9 × 10^28. A
    ''' larger database value makes the conversion fail with an overflow instead of being truncated.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VENTA_TOTAL", DbType:="Decimal(38,0)")>
    Public Property VENTA_TOTAL() As System.Nullable(Of Decimal)
        Get
            Return Me._VENTA_TOTAL
        End Get
        Set
            If (Me._VENTA_TOTAL.Equals(value) = False) Then
                Me._VENTA_TOTAL = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' DateTime maps to Date? without time-zone information. Comparing FECHA_MIN with FECHA_MAX
    ''' needs both to have a value, because a lifted comparison with an empty side gives Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FECHA_MIN", DbType:="DateTime")>
    Public Property FECHA_MIN() As System.Nullable(Of Date)
        Get
            Return Me._FECHA_MIN
        End Get
        Set
            If (Me._FECHA_MIN.Equals(value) = False) Then
                Me._FECHA_MIN = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FECHA_MAX", DbType:="DateTime")>
    Public Property FECHA_MAX() As System.Nullable(Of Date)
        Get
            Return Me._FECHA_MAX
        End Get
        Set
            If (Me._FECHA_MAX.Equals(value) = False) Then
                Me._FECHA_MAX = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Eleven columns, of which fechaCasino, Id_MesaJuego and item are NOT NULL and map to plain value
''' types, and the rest can be empty. venta is a Money column, and entrada and salida are DateTime
''' columns.
''' </summary>
Public Class ConsultaJugadoresMesaResult

    ''' <summary>
    ''' A SQL Date carries only a calendar day, so when _fechaCasino is read from the database its
    ''' time part is midnight.
    ''' </summary>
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

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCasino", DbType:="Date NOT NULL")>
    Public Property fechaCasino() As Date
        Get
            Return Me._fechaCasino
        End Get
        Set
            ' Date equality compares ticks, so 00:00 and 12:00 on the same day are unequal, and
            ' assigning the second replaces the first.
            If ((Me._fechaCasino = value) _
                        = False) Then
                Me._fechaCasino = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id_MesaJuego", DbType:="Int NOT NULL")>
    Public Property Id_MesaJuego() As Integer
        Get
            Return Me._Id_MesaJuego
        End Get
        Set
            If ((Me._Id_MesaJuego = value) _
                        = False) Then
                Me._Id_MesaJuego = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_item", DbType:="Int NOT NULL")>
    Public Property item() As Integer
        Get
            Return Me._item
        End Get
        Set
            If ((Me._item = value) _
                        = False) Then
                Me._item = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ubicacion", DbType:="Int")>
    Public Property ubicacion() As System.Nullable(Of Integer)
        Get
            Return Me._ubicacion
        End Get
        Set
            If (Me._ubicacion.Equals(value) = False) Then
                Me._ubicacion = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_card_number", DbType:="VarChar(60)")>
    Public Property card_number() As String
        Get
            Return Me._card_number
        End Get
        Set
            If (String.Equals(Me._card_number, value) = False) Then
                Me._card_number = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombApellido", DbType:="VarChar(200)")>
    Public Property NombApellido() As String
        Get
            Return Me._NombApellido
        End Get
        Set
            If (String.Equals(Me._NombApellido, value) = False) Then
                Me._NombApellido = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_doc_nro", DbType:="VarChar(50)")>
    Public Property doc_nro() As String
        Get
            Return Me._doc_nro
        End Get
        Set
            If (String.Equals(Me._doc_nro, value) = False) Then
                Me._doc_nro = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money stores four decimal places, so a value like 12.3456 arrives exactly. System.Decimal
    ''' can keep more places if code assigns them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_venta", DbType:="Money")>
    Public Property venta() As System.Nullable(Of Decimal)
        Get
            Return Me._venta
        End Get
        Set
            If (Me._venta.Equals(value) = False) Then
                Me._venta = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_puntos", DbType:="Int")>
    Public Property puntos() As System.Nullable(Of Integer)
        Get
            Return Me._puntos
        End Get
        Set
            If (Me._puntos.Equals(value) = False) Then
                Me._puntos = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_entrada", DbType:="DateTime")>
    Public Property entrada() As System.Nullable(Of Date)
        Get
            Return Me._entrada
        End Get
        Set
            If (Me._entrada.Equals(value) = False) Then
                Me._entrada = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' salida can be empty while entrada has a value, and VB's lifted arithmetic then makes a
    ''' difference such as salida - entrada Nothing rather than zero.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_salida", DbType:="DateTime")>
    Public Property salida() As System.Nullable(Of Date)
        Get
            Return Me._salida
        End Get
        Set
            If (Me._salida.Equals(value) = False) Then
                Me._salida = value
            End If
        End Set
    End Property
End Class
