Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="ParcialSala")>  _
Public Class SalaDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.ParcialSalaConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property DetallePlanilla() As System.Data.Linq.Table(Of DetallePlanilla)
		Get
			Return Me.GetTable(Of DetallePlanilla)
		End Get
	End Property
	
	Public ReadOnly Property Movimiento_Banca() As System.Data.Linq.Table(Of Movimiento_Banca)
		Get
			Return Me.GetTable(Of Movimiento_Banca)
		End Get
	End Property
	
	Public ReadOnly Property Detalle_Mov_Banca() As System.Data.Linq.Table(Of Detalle_Mov_Banca)
		Get
			Return Me.GetTable(Of Detalle_Mov_Banca)
		End Get
	End Property
	
	Public ReadOnly Property Planilla() As System.Data.Linq.Table(Of Planilla)
		Get
			Return Me.GetTable(Of Planilla)
		End Get
	End Property
	
	Public ReadOnly Property tmpDetalle_Mov_Banca() As System.Data.Linq.Table(Of tmpDetalle_Mov_Banca)
		Get
			Return Me.GetTable(Of tmpDetalle_Mov_Banca)
		End Get
	End Property
	
	Public ReadOnly Property viewRol() As System.Data.Linq.Table(Of viewRol)
		Get
			Return Me.GetTable(Of viewRol)
		End Get
	End Property
	
	Public ReadOnly Property Usuario_New() As System.Data.Linq.Table(Of Usuario_New)
		Get
			Return Me.GetTable(Of Usuario_New)
		End Get
	End Property
	
	Public ReadOnly Property Juego() As System.Data.Linq.Table(Of Juego)
		Get
			Return Me.GetTable(Of Juego)
		End Get
	End Property
	
	Public ReadOnly Property MesaJuego() As System.Data.Linq.Table(Of MesaJuego)
		Get
			Return Me.GetTable(Of MesaJuego)
		End Get
	End Property
	
	Public ReadOnly Property Ficha() As System.Data.Linq.Table(Of Ficha)
		Get
			Return Me.GetTable(Of Ficha)
		End Get
	End Property
	
	Public ReadOnly Property Item_Comanda() As System.Data.Linq.Table(Of Item_Comanda)
		Get
			Return Me.GetTable(Of Item_Comanda)
		End Get
	End Property
	
	Public ReadOnly Property Temp_Item_Comanda() As System.Data.Linq.Table(Of Temp_Item_Comanda)
		Get
			Return Me.GetTable(Of Temp_Item_Comanda)
		End Get
	End Property
	
	Public ReadOnly Property viewProductoArion() As System.Data.Linq.Table(Of viewProductoArion)
		Get
			Return Me.GetTable(Of viewProductoArion)
		End Get
	End Property
	
	Public ReadOnly Property Octavia_Transaccion() As System.Data.Linq.Table(Of Octavia_Transaccion)
		Get
			Return Me.GetTable(Of Octavia_Transaccion)
		End Get
	End Property
	
	Public ReadOnly Property JugadorMesaJuego() As System.Data.Linq.Table(Of JugadorMesaJuego)
		Get
			Return Me.GetTable(Of JugadorMesaJuego)
		End Get
	End Property
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Obtener_Juego_Mesa_id_banca", IsComposable:=true)>  _
	Public Function Obtener_Juego_Mesa_id_banca(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal mesa_nro As System.Nullable(Of Integer)) As System.Nullable(Of Integer)
		Return CType(Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, mesa_nro).ReturnValue,System.Nullable(Of Integer))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Cargar_Planilla_Detalle")>  _
	Public Function Cargar_Planilla_Detalle(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ID", DbType:="Decimal(18,0)")> ByRef iD As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NChar(1)")> ByVal turno As System.Nullable(Of Char), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Partida", DbType:="NChar(1)")> ByVal partida As System.Nullable(Of Char)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa, iD, turno, partida)
		iD = CType(result.GetParameterValue(2),System.Nullable(Of Decimal))
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.usp_DetallePlanilla_CargarPlanilla")>  _
	Public Function usp_DetallePlanilla_CargarPlanilla(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Id", DbType:="Decimal(18,0)")> ByVal id As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal ficha As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Cantidad", DbType:="Decimal(18,0)")> ByVal cantidad As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Operacion", DbType:="NVarChar(10)")> ByVal operacion As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id, ficha, cantidad, operacion)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Generar_PlanillaInsert_New")>  _
	Public Function Generar_PlanillaInsert_New(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Id", DbType:="Decimal(18,0)")> ByRef id As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Turno", DbType:="NChar(1)")> ByVal turno As System.Nullable(Of Char), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Decimal(18,0)")> ByVal id_anterior As System.Nullable(Of Decimal)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id, id_juego, nro_mesa, turno, id_anterior)
		id = CType(result.GetParameterValue(0),System.Nullable(Of Decimal))
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Detalle_Mov_BancaInsert")>  _
	Public Function Detalle_Mov_BancaInsert(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ID", DbType:="Decimal(18,0)")> ByVal iD As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Ficha", DbType:="Int")> ByVal ficha As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal cantidad As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), iD, ficha, cantidad)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.cboMesaJuegoTable")>  _
	Public Function cboMesaJuegoTable(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer)) As ISingleResult(Of cboMesaJuegoTableResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego)
		Return CType(result.ReturnValue,ISingleResult(Of cboMesaJuegoTableResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.InicioSesion_2022")>  _
	Public Function InicioSesion_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer)) As ISingleResult(Of InicioSesion_2022Result)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa)
		Return CType(result.ReturnValue,ISingleResult(Of InicioSesion_2022Result))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Obtener_NombreApellido", IsComposable:=true)>  _
	Public Function Obtener_NombreApellido(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Legajo", DbType:="VarChar(20)")> ByVal legajo As String) As String
		Return CType(Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), legajo).ReturnValue,String)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Obtener_Nro_id_planilla_2022", IsComposable:=true)>  _
	Public Function Obtener_Nro_id_planilla_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer)) As System.Nullable(Of Decimal)
		Return CType(Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa).ReturnValue,System.Nullable(Of Decimal))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Apertura_Banca_2022")>  _
	Public Function Apertura_Banca_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LegPagador", DbType:="Int")> ByVal legPagador As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LegSupervisor", DbType:="Int")> ByVal legSupervisor As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NChar(1)")> ByVal turno As System.Nullable(Of Char)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa, legPagador, legSupervisor, turno)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.proc_Movimiento_EfectivoInsert_2022")>  _
	Public Function proc_Movimiento_EfectivoInsert_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Monto", DbType:="Decimal(18,0)")> ByVal monto As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Tipo", DbType:="NChar(2)")> ByVal tipo As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Decimal(18,0)")> ByVal id_mov_banca As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ID_MOVIMIENTO", DbType:="Decimal(18,0)")> ByRef iD_MOVIMIENTO As System.Nullable(Of Decimal)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa, monto, tipo, id_mov_banca, iD_MOVIMIENTO)
		iD_MOVIMIENTO = CType(result.GetParameterValue(5),System.Nullable(Of Decimal))
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.PROC_REGISTRAR_ERROR")>  _
	Public Function PROC_REGISTRAR_ERROR(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="MensajeError", DbType:="Text")> ByVal mensajeError As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="PC", DbType:="VarChar(200)")> ByVal pC As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(20)")> ByVal usuario As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), mensajeError, pC, usuario)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.CARGAR_GRILLA_FICHA")>  _
	Public Function CARGAR_GRILLA_FICHA(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(20)")> ByVal tipo_grilla As String) As ISingleResult(Of CARGAR_GRILLA_FICHAResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa, tipo_grilla)
		Return CType(result.ReturnValue,ISingleResult(Of CARGAR_GRILLA_FICHAResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.CambioPagador_2022")>  _
	Public Function CambioPagador_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_planilla_act As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal legajo As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Turno", DbType:="VarChar(1)")> ByVal turno As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_planilla_act, legajo, turno)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.TABLET_VISTA_REPOSICION_2022")>  _
	Public Function TABLET_VISTA_REPOSICION_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer)) As ISingleResult(Of TABLET_VISTA_REPOSICION_2022Result)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa)
		Return CType(result.ReturnValue,ISingleResult(Of TABLET_VISTA_REPOSICION_2022Result))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Tablet_RECHAZAR_Conv_Reposicion_2022")>  _
	Public Function Tablet_RECHAZAR_Conv_Reposicion_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Decimal(18,0)")> ByVal id_Reposicion As System.Nullable(Of Decimal)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_Reposicion)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Tablet_Aceptar_Conv_Reposicion_2022")>  _
	Public Function Tablet_Aceptar_Conv_Reposicion_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Decimal(18,0)")> ByVal id_Reposicion As System.Nullable(Of Decimal)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_Reposicion)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Reposicion_Banca_2022")>  _
	Public Function Reposicion_Banca_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.ESTADO_ACUAL_BANCA_2022")>  _
	Public Function ESTADO_ACUAL_BANCA_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ID", DbType:="Int")> ByVal iD As System.Nullable(Of Integer)) As ISingleResult(Of ESTADO_ACUAL_BANCA_2022Result)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), iD)
		Return CType(result.ReturnValue,ISingleResult(Of ESTADO_ACUAL_BANCA_2022Result))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Cierre_Banca_2022")>  _
	Public Function Cierre_Banca_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NChar(1)")> ByVal partida As System.Nullable(Of Char)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa, partida)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Cambiar_Password")>  _
	Public Function Cambiar_Password(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_usuario As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NVarChar(50)")> ByVal pass_ant As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NVarChar(50)")> ByVal pass_new As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_usuario, pass_ant, pass_new)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.usp_Usuario_NewDelete")>  _
	Public Function usp_Usuario_NewDelete(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_usuario As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal add_usuario As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_usuario, add_usuario)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.usp_rol")>  _
	Public Function usp_rol(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_usuario As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NVarChar(100)")> ByVal url As String) As ISingleResult(Of usp_rolResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_usuario, url)
		Return CType(result.ReturnValue,ISingleResult(Of usp_rolResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.TABLET_VISTA_RETIRO_FICHA_2022")>  _
	Public Function TABLET_VISTA_RETIRO_FICHA_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer)) As ISingleResult(Of TABLET_VISTA_RETIRO_FICHA_2022Result)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa)
		Return CType(result.ReturnValue,ISingleResult(Of TABLET_VISTA_RETIRO_FICHA_2022Result))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.RetiroFicha_Banca_2022")>  _
	Public Function RetiroFicha_Banca_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal nro_mesa As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, nro_mesa)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Tablet_RECHAZAR_Conv_Retiro_2022")>  _
	Public Function Tablet_RECHAZAR_Conv_Retiro_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Decimal(18,0)")> ByVal id_Reposicion As System.Nullable(Of Decimal)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_Reposicion)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Tablet_Aceptar_Conv_Retiro_Ficha_2022")>  _
	Public Function Tablet_Aceptar_Conv_Retiro_Ficha_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Decimal(18,0)")> ByVal id_Reposicion As System.Nullable(Of Decimal)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_Reposicion)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.LISTVIEW_PRODUCTO_ARION")>  _
	Public Function LISTVIEW_PRODUCTO_ARION(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ID", DbType:="Int")> ByVal iD As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="TABLA", DbType:="VarChar(20)")> ByVal tABLA As String) As ISingleResult(Of LISTVIEW_PRODUCTO_ARIONResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), iD, tABLA)
		Return CType(result.ReturnValue,ISingleResult(Of LISTVIEW_PRODUCTO_ARIONResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.CONSULTAR_ULTIMAS_VENTAS_2022")>  _
	Public Function CONSULTAR_ULTIMAS_VENTAS_2022(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal mesa As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(200)")> ByRef msje As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), juego, mesa, msje)
		msje = CType(result.GetParameterValue(2),String)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.VISTA_PREVIA_RETIRO_SAMBULLO")>  _
	Public Function VISTA_PREVIA_RETIRO_SAMBULLO(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Mesa", DbType:="Int")> ByVal mesa As System.Nullable(Of Integer)) As ISingleResult(Of VISTA_PREVIA_RETIRO_SAMBULLOResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, mesa)
		Return CType(result.ReturnValue,ISingleResult(Of VISTA_PREVIA_RETIRO_SAMBULLOResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.PROCESAR_RETIRO_SAMBULLO")>  _
	Public Function PROCESAR_RETIRO_SAMBULLO(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Mesa", DbType:="Int")> ByVal mesa As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_juego, mesa)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Obtener_ID_Mesa", IsComposable:=true)>  _
	Public Function Obtener_ID_Mesa(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal juego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal mesa As System.Nullable(Of Integer)) As System.Nullable(Of Integer)
		Return CType(Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), juego, mesa).ReturnValue,System.Nullable(Of Integer))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.ConsultaJugadoresMesa")>  _
	Public Function ConsultaJugadoresMesa(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Id_MesaJuego", DbType:="Int")> ByVal id_MesaJuego As System.Nullable(Of Integer)) As ISingleResult(Of ConsultaJugadoresMesaResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_MesaJuego)
		Return CType(result.ReturnValue,ISingleResult(Of ConsultaJugadoresMesaResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.LimpiarJugadoresMesa")>  _
	Public Function LimpiarJugadoresMesa(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Id_MesaJuego", DbType:="Int")> ByVal id_MesaJuego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal indice As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_MesaJuego, indice)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.LimpiarTodosJugadoresMesa")>  _
	Public Function LimpiarTodosJugadoresMesa(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Id_MesaJuego", DbType:="Int")> ByVal id_MesaJuego As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_MesaJuego)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.ACTUALIZAR_OCTAVIA_TRANSACCION")>  _
	Public Function ACTUALIZAR_OCTAVIA_TRANSACCION(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal id_Registro As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="BigInt")> ByVal transaction_id As System.Nullable(Of Long), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(200)")> ByVal logError As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_Registro, transaction_id, logError)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.ACTUALIZAR_OCTAVIA_JUGADORES_VENTA")>  _
	Public Function ACTUALIZAR_OCTAVIA_JUGADORES_VENTA(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Id_MesaJuego", DbType:="Int")> ByVal id_MesaJuego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Item", DbType:="Int")> ByVal item As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Money")> ByVal monto As System.Nullable(Of Decimal)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_MesaJuego, item, monto)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Jugador_AddMesaJuego")>  _
	Public Function Jugador_AddMesaJuego(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Id_MesaJuego", DbType:="Int")> ByVal id_MesaJuego As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(60)")> ByVal card_number As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="NombApellido", DbType:="VarChar(200)")> ByVal nombApellido As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(50)")> ByVal doc_nro As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal ubicacion As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef item As System.Nullable(Of Integer)) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id_MesaJuego, card_number, nombApellido, doc_nro, ubicacion, item)
		item = CType(result.GetParameterValue(5),System.Nullable(Of Integer))
		Return CType(result.ReturnValue,Integer)
	End Function
End Class
