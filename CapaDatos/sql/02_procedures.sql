-- Sala database: one function per SalaDataContext method (same name, same parameter order, ByRef
-- parameters INOUT), plus a few aux_ helpers they share. A procedure LINQ to SQL reads a return
-- value from returns integer; a result-set procedure returns a table with its Result class's
-- columns. Functions that name parameters like columns use "#variable_conflict use_variable" and
-- always qualify columns with a table alias.

-- ---------------------------------------------------------------------------------------------
-- Lookups (composable functions)
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."Obtener_Juego_Mesa_id_banca"(id_juego integer, mesa_nro integer)
RETURNS integer LANGUAGE sql STABLE AS $$
    SELECT m."id_banca" FROM dbo."MesaJuego" m WHERE m."id_juego" = $1 AND m."Nro" = $2
$$;

CREATE FUNCTION dbo."Obtener_ID_Mesa"(juego integer, mesa integer)
RETURNS integer LANGUAGE sql STABLE AS $$
    SELECT m."ID" FROM dbo."MesaJuego" m WHERE m."id_juego" = $1 AND m."Nro" = $2
$$;

-- The open sheet of a table: its Planilla with HoraSalida NULL; NULL when none.
CREATE FUNCTION dbo."Obtener_Nro_id_planilla_2022"(id_juego integer, nro_mesa integer)
RETURNS numeric LANGUAGE sql STABLE AS $$
    SELECT max(p."Id") FROM dbo."Planilla" p
    WHERE p."id_juego" = $1 AND trim(p."Mesa") = $2::text AND p."HoraSalida" IS NULL
$$;

CREATE FUNCTION dbo."Obtener_NombreApellido"("Legajo" varchar(20))
RETURNS varchar LANGUAGE sql STABLE AS $$
    SELECT (e."Nombre" || ' ' || e."Apellido")::varchar FROM dbo."Empleado" e
    WHERE e."Legajo"::text = trim($1)
$$;

-- ---------------------------------------------------------------------------------------------
-- Helpers
-- ---------------------------------------------------------------------------------------------

-- The open sheet's Id, or an error the user can read.
CREATE FUNCTION dbo.aux_planilla_abierta(p_juego integer, p_mesa integer)
RETURNS numeric LANGUAGE plpgsql AS $$
DECLARE v numeric := dbo."Obtener_Nro_id_planilla_2022"(p_juego, p_mesa);
BEGIN
    IF v IS NULL THEN
        RAISE EXCEPTION 'La mesa % no tiene una planilla abierta.', p_mesa;
    END IF;
    RETURN v;
END $$;

-- Closes a sheet: Columna3 = the counted chips in tmpDetalle_Mov_Banca (ID = the sheet's Id),
-- the current count where none was counted; HoraSalida now; Cierre = sum of count x value.
CREATE FUNCTION dbo.aux_cerrar_planilla(p_id numeric)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo."DetallePlanilla" d
    SET "Columna3" = coalesce((SELECT t."cantidad" FROM dbo."tmpDetalle_Mov_Banca" t
                               WHERE t."ID" = d."Id" AND t."Ficha" = d."ficha"), d."Columna2")
    WHERE d."Id" = p_id;
    UPDATE dbo."Planilla" p
    SET "HoraSalida" = localtimestamp,
        "Cierre" = (SELECT coalesce(sum(d."Columna3" * f."Valor"), 0)
                    FROM dbo."DetallePlanilla" d JOIN dbo."Ficha" f ON f."Codigo" = d."ficha"
                    WHERE d."Id" = p_id)
    WHERE p."Id" = p_id;
END $$;

-- Opens the sheet that follows a closed one: same table, day and supervisor, the given payer and
-- turn, opening chips = the closing count of the previous one.
CREATE FUNCTION dbo.aux_abrir_siguiente(p_ant numeric, p_leg numeric, p_nomb varchar, p_turno char)
RETURNS numeric LANGUAGE plpgsql AS $$
DECLARE v numeric;
BEGIN
    INSERT INTO dbo."Planilla" ("FechaCasino", "Mesa", "Turno", "HoraInicio", "LegPagador1",
        "LegSupervisor", "Juego", "Partida", "NombPagador1", "NombSupervisor", "Apertura",
        "Venta", "Reposicion", "Retiro", "id_juego")
    SELECT p."FechaCasino", p."Mesa", p_turno, localtimestamp, p_leg, p."LegSupervisor",
        p."Juego", coalesce(p."Partida", 0) + 1, p_nomb, p."NombSupervisor", p."Cierre", 0, 0, 0,
        p."id_juego"
    FROM dbo."Planilla" p WHERE p."Id" = p_ant
    RETURNING "Id" INTO v;
    INSERT INTO dbo."DetallePlanilla" ("Id", "ficha", "Columna1", "Columna2")
    SELECT v, d."ficha", d."Columna3", d."Columna3" FROM dbo."DetallePlanilla" d WHERE d."Id" = p_ant;
    UPDATE dbo."MesaJuego" m SET "Leg_Pagador_Actual" = p_leg, "TurnoActual" = p_turno
    FROM dbo."Planilla" p
    WHERE p."Id" = v AND m."id_juego" = p."id_juego" AND m."Nro"::text = trim(p."Mesa");
    RETURN v;
END $$;

-- A pending fill (R) or chip withdrawal (E) on the open sheet, with the counted rows above zero.
CREATE FUNCTION dbo.aux_movimiento_banca(p_juego integer, p_mesa integer, p_tipo char)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE
    v_pla numeric := dbo.aux_planilla_abierta(p_juego, p_mesa);
    v numeric;
BEGIN
    INSERT INTO dbo."Movimiento_Banca" ("FechaCasino", "Juego", "Mesa", "Fecha", "Tipo",
        "LegPagador1", "LegSupervisor", "monto", "turno", "IdPlanilla", "estado")
    SELECT p."FechaCasino", p_juego, p_mesa, localtimestamp, p_tipo, p."LegPagador1",
        p."LegSupervisor",
        (SELECT coalesce(sum(t."cantidad" * f."Valor"), 0)
         FROM dbo."tmpDetalle_Mov_Banca" t JOIN dbo."Ficha" f ON f."Codigo" = t."Ficha"
         WHERE t."ID" = v_pla AND t."cantidad" > 0),
        p."Turno", p."Id", 'P'
    FROM dbo."Planilla" p WHERE p."Id" = v_pla
    RETURNING "ID" INTO v;
    INSERT INTO dbo."Detalle_Mov_Banca" ("ID", "Ficha", "cantidad")
    SELECT v, t."Ficha", t."cantidad" FROM dbo."tmpDetalle_Mov_Banca" t
    WHERE t."ID" = v_pla AND t."cantidad" > 0;
    RETURN v;
END $$;

-- Lines of the table's oldest pending request of a type.
CREATE FUNCTION dbo.aux_vista_movimiento(p_juego integer, p_mesa integer, p_tipo char)
RETURNS TABLE ("CODIGO" integer, "FICHA" numeric(18,0), "CANTIDAD" integer,
               "TOTAL" numeric(29,0), "id_Reposicion" numeric(18,0))
LANGUAGE sql STABLE AS $$
    SELECT d."Ficha", f."Valor", d."cantidad", f."Valor" * d."cantidad", d."ID"
    FROM dbo."Detalle_Mov_Banca" d JOIN dbo."Ficha" f ON f."Codigo" = d."Ficha"
    WHERE d."ID" = (SELECT min(m."ID") FROM dbo."Movimiento_Banca" m
                    WHERE m."Juego" = p_juego AND m."Mesa" = p_mesa
                      AND m."Tipo" = p_tipo AND m."estado" = 'P')
    ORDER BY f."Valor"
$$;

-- Accepts a pending request: its lines added to (R) or taken from (E) the current counts of the
-- table's open sheet, its amount added to Reposicion or Retiro. Returns the sheet's Id.
CREATE FUNCTION dbo.aux_aceptar_movimiento(p_id numeric, p_tipo char)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE
    r dbo."Movimiento_Banca";
    v_pla numeric;
    v_signo integer := CASE p_tipo WHEN 'R' THEN 1 ELSE -1 END;
BEGIN
    SELECT * INTO r FROM dbo."Movimiento_Banca" m
    WHERE m."ID" = p_id AND m."Tipo" = p_tipo AND m."estado" = 'P';
    IF NOT FOUND THEN
        RAISE EXCEPTION 'La solicitud % no existe o ya fue procesada.', p_id;
    END IF;
    v_pla := dbo.aux_planilla_abierta(r."Juego", r."Mesa");
    INSERT INTO dbo."DetallePlanilla" ("Id", "ficha", "Columna1", "Columna2")
    SELECT v_pla, d."Ficha", 0, v_signo * d."cantidad" FROM dbo."Detalle_Mov_Banca" d
    WHERE d."ID" = p_id
    ON CONFLICT ("Id", "ficha") DO UPDATE
    SET "Columna2" = coalesce(dbo."DetallePlanilla"."Columna2", 0) + EXCLUDED."Columna2";
    UPDATE dbo."Planilla" p
    SET "Reposicion" = coalesce(p."Reposicion", 0) + CASE p_tipo WHEN 'R' THEN r."monto" ELSE 0 END,
        "Retiro" = coalesce(p."Retiro", 0) + CASE p_tipo WHEN 'E' THEN r."monto" ELSE 0 END
    WHERE p."Id" = v_pla;
    UPDATE dbo."Movimiento_Banca" m SET "estado" = 'A', "IdPlanilla" = v_pla WHERE m."ID" = p_id;
    RETURN v_pla;
END $$;

CREATE FUNCTION dbo.aux_rechazar_movimiento(p_id numeric, p_tipo char)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v numeric;
BEGIN
    UPDATE dbo."Movimiento_Banca" m SET "estado" = 'R'
    WHERE m."ID" = p_id AND m."Tipo" = p_tipo AND m."estado" = 'P'
    RETURNING m."IdPlanilla" INTO v;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'La solicitud % no existe o ya fue procesada.', p_id;
    END IF;
    RETURN v;
END $$;

-- ---------------------------------------------------------------------------------------------
-- Entering a table
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."cboMesaJuegoTable"(id_juego integer)
RETURNS TABLE ("ID" integer, "Descripcion" varchar(67)) LANGUAGE sql STABLE AS $$
    SELECT x.id, x.descr FROM (
        SELECT 0 AS id, 'SELECCIONE UNA MESA'::varchar AS descr, NULL::integer AS nro
        UNION ALL
        SELECT m."ID", ('MESA ' || m."Nro" || ' - ' || coalesce(m."Descricpion", ''))::varchar, m."Nro"
        FROM dbo."MesaJuego" m WHERE m."id_juego" = $1
    ) x
    ORDER BY x.nro NULLS FIRST, x.id
$$;

CREATE FUNCTION dbo."InicioSesion_2022"(id_juego integer, nro_mesa integer)
RETURNS TABLE ("Turno" varchar(30), "LegPagador1" numeric(18,0), "LegSupervisor" numeric(18,0),
               "NombPagador1" char(80), "NombSupervisor" char(80), "Bloquear" varchar(2),
               "CambioTurno" varchar(2), "EstadoMesa" varchar(1))
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT p."Turno"::varchar, p."LegPagador1", p."LegSupervisor", p."NombPagador1",
        p."NombSupervisor", (CASE WHEN m."estado" = 0 THEN 'SI' ELSE 'NO' END)::varchar,
        'NO'::varchar, (CASE WHEN p."Id" IS NULL THEN 'P' ELSE 'A' END)::varchar
    FROM dbo."MesaJuego" m
    LEFT JOIN dbo."Planilla" p ON p."Id" = dbo."Obtener_Nro_id_planilla_2022"(id_juego, nro_mesa)
    WHERE m."id_juego" = id_juego AND m."Nro" = nro_mesa
    LIMIT 1;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'La mesa % no existe.', nro_mesa;
    END IF;
END $$;

-- ---------------------------------------------------------------------------------------------
-- The sheet: opening, state, payer change, close
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."Apertura_Banca_2022"(id_juego integer, nro_mesa integer, "LegPagador" integer,
                                          "LegSupervisor" integer, turno char(1))
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE
    v_pag varchar := dbo."Obtener_NombreApellido"("LegPagador"::varchar);
    v_sup varchar := dbo."Obtener_NombreApellido"("LegSupervisor"::varchar);
    v_ant numeric;
    v numeric;
BEGIN
    IF NOT EXISTS (SELECT 1 FROM dbo."MesaJuego" m WHERE m."id_juego" = id_juego AND m."Nro" = nro_mesa) THEN
        RAISE EXCEPTION 'La mesa % no existe.', nro_mesa;
    END IF;
    IF dbo."Obtener_Nro_id_planilla_2022"(id_juego, nro_mesa) IS NOT NULL THEN
        RAISE EXCEPTION 'La mesa % ya tiene una planilla abierta.', nro_mesa;
    END IF;
    IF v_pag IS NULL THEN
        RAISE EXCEPTION 'El legajo % (pagador) no existe.', "LegPagador";
    END IF;
    IF v_sup IS NULL THEN
        RAISE EXCEPTION 'El legajo % (supervisor) no existe.', "LegSupervisor";
    END IF;
    SELECT max(p."Id") INTO v_ant FROM dbo."Planilla" p
    WHERE p."id_juego" = id_juego AND trim(p."Mesa") = nro_mesa::text AND p."HoraSalida" IS NOT NULL;

    INSERT INTO dbo."Planilla" ("FechaCasino", "Mesa", "Turno", "HoraInicio", "LegPagador1",
        "LegSupervisor", "Juego", "Partida", "NombPagador1", "NombSupervisor", "Venta",
        "Reposicion", "Retiro", "id_juego")
    VALUES (current_date, nro_mesa::text, turno, localtimestamp, "LegPagador", "LegSupervisor",
        id_juego, 1, v_pag, v_sup, 0, 0, 0, id_juego)
    RETURNING "Id" INTO v;
    -- Opening chips: the last closed sheet's closing count, 0 where there is none.
    INSERT INTO dbo."DetallePlanilla" ("Id", "ficha", "Columna1", "Columna2")
    SELECT v, f."Codigo", coalesce(d."Columna3", 0), coalesce(d."Columna3", 0)
    FROM dbo."Ficha" f
    LEFT JOIN dbo."DetallePlanilla" d ON d."Id" = v_ant AND d."ficha" = f."Codigo"
    WHERE f."estado" = 1;
    UPDATE dbo."Planilla" p
    SET "Apertura" = (SELECT coalesce(sum(d."Columna1" * f."Valor"), 0)
                      FROM dbo."DetallePlanilla" d JOIN dbo."Ficha" f ON f."Codigo" = d."ficha"
                      WHERE d."Id" = v)
    WHERE p."Id" = v;
    UPDATE dbo."MesaJuego" m
    SET "Leg_Pagador_Actual" = "LegPagador", "Leg_Supervisor" = "LegSupervisor",
        "TurnoActual" = turno, "fecha_Apertura" = localtimestamp
    WHERE m."id_juego" = id_juego AND m."Nro" = nro_mesa;
    RETURN v;
END $$;

CREATE FUNCTION dbo."ESTADO_ACUAL_BANCA_2022"("ID" integer)
RETURNS TABLE ("Codigo" integer, "Valor" numeric(18,0), "Cantidad" numeric(10,0), "Total" numeric(10,0))
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT f."Codigo", f."Valor", d."Columna2", f."Valor" * d."Columna2"
    FROM dbo."DetallePlanilla" d JOIN dbo."Ficha" f ON f."Codigo" = d."ficha"
    WHERE d."Id" = "ID"
    ORDER BY f."Valor";
END $$;

-- CANTIDAD: the open sheet's current count for 'REPOSICION', 0 for any other grid.
CREATE FUNCTION dbo."CARGAR_GRILLA_FICHA"(id_juego integer, nro_mesa integer, tipo_grilla varchar(20))
RETURNS TABLE ("COD" integer, "DENOMINACION" numeric(10,0), "CANTIDAD" numeric(10,0))
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE v numeric;
BEGIN
    IF tipo_grilla = 'REPOSICION' THEN
        v := dbo.aux_planilla_abierta(id_juego, nro_mesa);
    END IF;
    RETURN QUERY
    SELECT f."Codigo", f."Valor",
        coalesce((SELECT d."Columna2" FROM dbo."DetallePlanilla" d
                  WHERE d."Id" = v AND d."ficha" = f."Codigo"), 0)
    FROM dbo."Ficha" f WHERE f."estado" = 1
    ORDER BY f."Valor";
END $$;

-- Closes the sheet with the counted chips and opens the next one for the incoming payer.
CREATE FUNCTION dbo."CambioPagador_2022"(id_planilla_act integer, legajo integer, "Turno" varchar(1))
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE v_nomb varchar := dbo."Obtener_NombreApellido"(legajo::varchar);
BEGIN
    IF NOT EXISTS (SELECT 1 FROM dbo."Planilla" p
                   WHERE p."Id" = id_planilla_act AND p."HoraSalida" IS NULL) THEN
        RAISE EXCEPTION 'La planilla % no existe o ya está cerrada.', id_planilla_act;
    END IF;
    IF v_nomb IS NULL THEN
        RAISE EXCEPTION 'El legajo % no existe.', legajo;
    END IF;
    PERFORM dbo.aux_cerrar_planilla(id_planilla_act);
    UPDATE dbo."Planilla" p SET "LegPagador2" = legajo, "NombPagador2" = v_nomb
    WHERE p."Id" = id_planilla_act;
    RETURN dbo.aux_abrir_siguiente(id_planilla_act, legajo, v_nomb, "Turno");
END $$;

CREATE FUNCTION dbo."Cierre_Banca_2022"(id_juego integer, nro_mesa integer, partida char(1))
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE v numeric := dbo.aux_planilla_abierta(id_juego, nro_mesa);
BEGIN
    PERFORM dbo.aux_cerrar_planilla(v);
    UPDATE dbo."MesaJuego" m SET "fecha_Cierre" = localtimestamp
    WHERE m."id_juego" = id_juego AND m."Nro" = nro_mesa;
    RETURN v;
END $$;

-- ---------------------------------------------------------------------------------------------
-- Sheet loading (SetCargarPlanilla, SetCargarReposicion, SetCargarCierre)
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."Cargar_Planilla_Detalle"(id_juego integer, nro_mesa integer, INOUT "ID" numeric,
                                              turno char(1), "Partida" char(1))
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    "ID" := dbo.aux_planilla_abierta(id_juego, nro_mesa);
    UPDATE dbo."Planilla" p
    SET "Turno" = coalesce(turno, p."Turno"), "Partida" = coalesce("Partida"::integer, p."Partida")
    WHERE p."Id" = "ID";
END $$;

-- 'CERRAR' sets the closing count (Columna3), any other operation the current count (Columna2).
CREATE FUNCTION dbo."usp_DetallePlanilla_CargarPlanilla"("Id" numeric, ficha integer,
                                                         "Cantidad" numeric, "Operacion" varchar(10))
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    IF NOT EXISTS (SELECT 1 FROM dbo."Planilla" p WHERE p."Id" = "Id") THEN
        RAISE EXCEPTION 'La planilla % no existe.', "Id";
    END IF;
    IF "Operacion" = 'CERRAR' THEN
        INSERT INTO dbo."DetallePlanilla" ("Id", "ficha", "Columna3") VALUES ("Id", ficha, "Cantidad")
        ON CONFLICT ON CONSTRAINT "DetallePlanilla_pkey" DO UPDATE SET "Columna3" = EXCLUDED."Columna3";
    ELSE
        INSERT INTO dbo."DetallePlanilla" ("Id", "ficha", "Columna2") VALUES ("Id", ficha, "Cantidad")
        ON CONFLICT ON CONSTRAINT "DetallePlanilla_pkey" DO UPDATE SET "Columna2" = EXCLUDED."Columna2";
    END IF;
    RETURN 0;
END $$;

-- Closes id_anterior at its current counts and opens the next sheet with its staff; Id := new.
CREATE FUNCTION dbo."Generar_PlanillaInsert_New"(INOUT "Id" numeric, id_juego integer, nro_mesa integer,
                                                 "Turno" char(1), id_anterior numeric)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE r dbo."Planilla";
BEGIN
    SELECT * INTO r FROM dbo."Planilla" p WHERE p."Id" = id_anterior AND p."HoraSalida" IS NULL;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'La planilla % no existe o ya está cerrada.', id_anterior;
    END IF;
    PERFORM dbo.aux_cerrar_planilla(id_anterior);
    "Id" := dbo.aux_abrir_siguiente(id_anterior, r."LegPagador1", r."NombPagador1", "Turno");
END $$;

-- Adds a line to a fill/withdrawal request; ID 0 means the newest request.
CREATE FUNCTION dbo."Detalle_Mov_BancaInsert"("ID" numeric, "Ficha" integer, cantidad integer)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE v numeric := CASE WHEN "ID" = 0 THEN (SELECT max(m."ID") FROM dbo."Movimiento_Banca" m) ELSE "ID" END;
BEGIN
    IF NOT EXISTS (SELECT 1 FROM dbo."Movimiento_Banca" m WHERE m."ID" = v) THEN
        RAISE EXCEPTION 'La solicitud % no existe.', "ID";
    END IF;
    INSERT INTO dbo."Detalle_Mov_Banca" ("ID", "Ficha", "cantidad") VALUES (v, "Ficha", cantidad)
    ON CONFLICT ON CONSTRAINT "Detalle_Mov_Banca_pkey" DO UPDATE
    SET "cantidad" = coalesce(dbo."Detalle_Mov_Banca"."cantidad", 0) + EXCLUDED."cantidad";
    UPDATE dbo."Movimiento_Banca" m
    SET "monto" = coalesce(m."monto", 0)
                  + cantidad * (SELECT f."Valor" FROM dbo."Ficha" f WHERE f."Codigo" = "Ficha")
    WHERE m."ID" = v;
    RETURN 0;
END $$;

-- ---------------------------------------------------------------------------------------------
-- Fills and chip withdrawals
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."Reposicion_Banca_2022"(id_juego integer, nro_mesa integer)
RETURNS integer LANGUAGE sql AS $$
    SELECT dbo.aux_movimiento_banca($1, $2, 'R')
$$;

CREATE FUNCTION dbo."RetiroFicha_Banca_2022"(id_juego integer, nro_mesa integer)
RETURNS integer LANGUAGE sql AS $$
    SELECT dbo.aux_movimiento_banca($1, $2, 'E')
$$;

CREATE FUNCTION dbo."TABLET_VISTA_REPOSICION_2022"(id_juego integer, nro_mesa integer)
RETURNS TABLE ("CODIGO" integer, "FICHA" numeric(18,0), "CANTIDAD" integer,
               "TOTAL" numeric(29,0), "id_Reposicion" numeric(18,0))
LANGUAGE sql STABLE AS $$
    SELECT * FROM dbo.aux_vista_movimiento($1, $2, 'R')
$$;

CREATE FUNCTION dbo."TABLET_VISTA_RETIRO_FICHA_2022"(id_juego integer, nro_mesa integer)
RETURNS TABLE ("CODIGO" integer, "FICHA" numeric(18,0), "CANTIDAD" integer,
               "TOTAL" numeric(29,0), "id_Reposicion" numeric(18,0))
LANGUAGE sql STABLE AS $$
    SELECT * FROM dbo.aux_vista_movimiento($1, $2, 'E')
$$;

CREATE FUNCTION dbo."Tablet_Aceptar_Conv_Reposicion_2022"(id_Reposicion numeric)
RETURNS integer LANGUAGE sql AS $$
    SELECT dbo.aux_aceptar_movimiento($1, 'R')
$$;

CREATE FUNCTION dbo."Tablet_Aceptar_Conv_Retiro_Ficha_2022"(id_Reposicion numeric)
RETURNS integer LANGUAGE sql AS $$
    SELECT dbo.aux_aceptar_movimiento($1, 'E')
$$;

CREATE FUNCTION dbo."Tablet_RECHAZAR_Conv_Reposicion_2022"(id_Reposicion numeric)
RETURNS integer LANGUAGE sql AS $$
    SELECT dbo.aux_rechazar_movimiento($1, 'R')
$$;

CREATE FUNCTION dbo."Tablet_RECHAZAR_Conv_Retiro_2022"(id_Reposicion numeric)
RETURNS integer LANGUAGE sql AS $$
    SELECT dbo.aux_rechazar_movimiento($1, 'E')
$$;

-- ---------------------------------------------------------------------------------------------
-- Sales and the drop box
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."proc_Movimiento_EfectivoInsert_2022"(id_juego integer, nro_mesa integer,
        "Monto" numeric, "Tipo" char(2), id_mov_banca numeric, INOUT "ID_MOVIMIENTO" numeric)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE v numeric := dbo.aux_planilla_abierta(id_juego, nro_mesa);
BEGIN
    INSERT INTO dbo."Movimiento_Efectivo" ("IdPlanilla", "id_juego", "Mesa", "Monto", "Tipo", "id_mov_banca")
    VALUES (v, id_juego, nro_mesa, "Monto", "Tipo", id_mov_banca)
    RETURNING "ID" INTO "ID_MOVIMIENTO";
    UPDATE dbo."Planilla" p SET "Venta" = coalesce(p."Venta", 0) + "Monto" WHERE p."Id" = v;
END $$;

-- The open sheet's last three sales, newest first, e.g. '150.000 - 20.000 - 5.000'.
CREATE FUNCTION dbo."CONSULTAR_ULTIMAS_VENTAS_2022"(juego integer, mesa integer, INOUT msje varchar(200))
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE v numeric := dbo.aux_planilla_abierta(juego, mesa);
BEGIN
    SELECT coalesce(string_agg(replace(to_char(x."Monto", 'FM999,999,999,999,990'), ',', '.'),
                               ' - ' ORDER BY x."ID" DESC), '')
    INTO msje
    FROM (SELECT e."ID", e."Monto" FROM dbo."Movimiento_Efectivo" e
          WHERE e."IdPlanilla" = v ORDER BY e."ID" DESC LIMIT 3) x;
END $$;

-- Cash sales of the table not yet taken from the drop box.
CREATE FUNCTION dbo."VISTA_PREVIA_RETIRO_SAMBULLO"(id_juego integer, "Mesa" integer)
RETURNS TABLE ("VENTA_TOTAL" numeric(38,0), "FECHA_MIN" timestamp, "FECHA_MAX" timestamp)
LANGUAGE sql STABLE AS $$
    SELECT sum(e."Monto"), min(e."Fecha"), max(e."Fecha") FROM dbo."Movimiento_Efectivo" e
    WHERE e."id_juego" = $1 AND e."Mesa" = $2 AND e."Tipo" = 'VE' AND e."FechaRetiro" IS NULL
$$;

CREATE FUNCTION dbo."PROCESAR_RETIRO_SAMBULLO"(id_juego integer, "Mesa" integer)
RETURNS integer LANGUAGE sql AS $$
    UPDATE dbo."Movimiento_Efectivo" e SET "FechaRetiro" = localtimestamp
    WHERE e."id_juego" = $1 AND e."Mesa" = $2 AND e."Tipo" = 'VE' AND e."FechaRetiro" IS NULL;
    SELECT 0;
$$;

-- ---------------------------------------------------------------------------------------------
-- Players seated at a table
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."ConsultaJugadoresMesa"(id_mesajuego integer)
RETURNS TABLE ("fechaCasino" date, "Id_MesaJuego" integer, "item" integer, "ubicacion" integer,
               "card_number" varchar(60), "NombApellido" varchar(200), "doc_nro" varchar(50),
               "venta" numeric(19,4), "puntos" integer, "entrada" timestamp, "salida" timestamp)
LANGUAGE sql STABLE AS $$
    SELECT j."fechaCasino", j."Id_MesaJuego", j."item", j."ubicacion", j."card_number",
        j."NombApellido", j."doc_nro", j."venta", j."puntos", j."entrada", j."salida"
    FROM dbo."JugadorMesaJuego" j
    WHERE j."Id_MesaJuego" = $1 AND j."salida" IS NULL
    ORDER BY j."ubicacion"
$$;

CREATE FUNCTION dbo."Jugador_AddMesaJuego"("Id_MesaJuego" integer, card_number varchar(60),
        "NombApellido" varchar(200), doc_nro varchar(50), ubicacion integer, INOUT item integer)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    IF NOT EXISTS (SELECT 1 FROM dbo."MesaJuego" m WHERE m."ID" = "Id_MesaJuego") THEN
        RAISE EXCEPTION 'La mesa % no existe.', "Id_MesaJuego";
    END IF;
    SELECT coalesce(max(j."item"), 0) + 1 INTO item FROM dbo."JugadorMesaJuego" j
    WHERE j."Id_MesaJuego" = "Id_MesaJuego" AND j."fechaCasino" = current_date;
    INSERT INTO dbo."JugadorMesaJuego" ("fechaCasino", "Id_MesaJuego", "item", "ubicacion",
        "card_number", "NombApellido", "doc_nro", "venta", "puntos", "entrada")
    VALUES (current_date, "Id_MesaJuego", item, ubicacion, card_number, "NombApellido", doc_nro,
        0, 0, localtimestamp);
END $$;

CREATE FUNCTION dbo."LimpiarJugadoresMesa"(id_mesajuego integer, indice integer)
RETURNS integer LANGUAGE sql AS $$
    UPDATE dbo."JugadorMesaJuego" j SET "salida" = localtimestamp
    WHERE j."Id_MesaJuego" = $1 AND j."ubicacion" = $2 AND j."salida" IS NULL;
    SELECT 0;
$$;

CREATE FUNCTION dbo."LimpiarTodosJugadoresMesa"(id_mesajuego integer)
RETURNS integer LANGUAGE sql AS $$
    UPDATE dbo."JugadorMesaJuego" j SET "salida" = localtimestamp
    WHERE j."Id_MesaJuego" = $1 AND j."salida" IS NULL;
    SELECT 0;
$$;

-- Adds a sale to a seated player (the newest seating with that item number at the table).
CREATE FUNCTION dbo."ACTUALIZAR_OCTAVIA_JUGADORES_VENTA"(id_mesajuego integer, item integer, monto numeric)
RETURNS integer LANGUAGE sql AS $$
    UPDATE dbo."JugadorMesaJuego" j SET "venta" = coalesce(j."venta", 0) + $3
    WHERE j."Id_MesaJuego" = $1 AND j."item" = $2
      AND j."fechaCasino" = (SELECT max(x."fechaCasino") FROM dbo."JugadorMesaJuego" x
                             WHERE x."Id_MesaJuego" = $1 AND x."item" = $2);
    SELECT 0;
$$;

CREATE FUNCTION dbo."ACTUALIZAR_OCTAVIA_TRANSACCION"(id_registro integer, transaction_id bigint,
                                                     "logError" varchar(200))
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo."Octavia_Transaccion" o SET "transaction_id" = $2, "logError" = $3
    WHERE o."id_Registro" = $1;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'El registro % no existe.', $1;
    END IF;
    RETURN 0;
END $$;

-- ---------------------------------------------------------------------------------------------
-- Users, errors, products
-- ---------------------------------------------------------------------------------------------

CREATE FUNCTION dbo."usp_rol"(id_usuario integer, url varchar(100))
RETURNS TABLE ("menu_descripcion" varchar(80), "Consultar" integer, "Insertar" integer,
               "Eliminar" integer, "Modificar" integer, "estado_usuario" integer,
               "estado_usuario_permiso" integer, "estado_permiso" integer, "Habilitado" integer,
               "Url" varchar(300))
LANGUAGE sql STABLE AS $$
    SELECT v."menu_descripcion", v."Consultar", v."Insertar", v."Eliminar", v."Modificar",
        v."estado_usuario", v."estado_usuario_permiso", v."estado_permiso", v."Habilitado"::integer,
        v."Url"
    FROM dbo."viewRol" v WHERE v."id_usuario" = $1 AND v."Url" = $2
$$;

-- Changes the password only when the old one matches.
CREATE FUNCTION dbo."Cambiar_Password"(id_usuario integer, pass_ant varchar(50), pass_new varchar(50))
RETURNS integer LANGUAGE sql AS $$
    UPDATE dbo."Usuario_New" u SET "contrasenha" = $3, "fecha_utl_mod" = localtimestamp
    WHERE u."id_usuario" = $1 AND u."contrasenha" = $2;
    SELECT 0;
$$;

CREATE FUNCTION dbo."usp_Usuario_NewDelete"(id_usuario integer, add_usuario integer)
RETURNS integer LANGUAGE sql AS $$
    DELETE FROM dbo."Usuario_Permiso" up WHERE up."id_usuario" = $1;
    DELETE FROM dbo."Usuario_New" u WHERE u."id_usuario" = $1;
    SELECT 0;
$$;

CREATE FUNCTION dbo."PROC_REGISTRAR_ERROR"("MensajeError" text, "PC" varchar(200), usuario varchar(20))
RETURNS integer LANGUAGE sql AS $$
    INSERT INTO dbo."Registro_Error" ("MensajeError", "PC", "usuario") VALUES ($1, $2, $3);
    SELECT 0;
$$;

-- ID 0: product types; a type with 'Tipo_Producto': its sub-types; a sub-type with
-- 'Sub_Tipo_Producto': its products. idAgrupa is the parent's ID (0 for types).
CREATE FUNCTION dbo."LISTVIEW_PRODUCTO_ARION"(p_id integer, p_tabla varchar(20))
RETURNS TABLE ("ID" integer, "descripcion" varchar(100), "idAgrupa" integer,
               "NombreIcono" varchar(4), "precio" integer, "Tabla" varchar(17))
LANGUAGE sql STABLE AS $$
    SELECT t."ID", t."descripcion", $1, NULL::varchar, 0, 'Tipo_Producto'::varchar
    FROM dbo."Tipo_Producto" t WHERE $1 = 0
    UNION ALL
    SELECT s."ID", s."descripcion", $1, NULL, 0, 'Sub_Tipo_Producto'
    FROM dbo."Sub_Tipo_Producto" s WHERE $2 = 'Tipo_Producto' AND s."id_tipo_producto" = $1
    UNION ALL
    SELECT p."ID", p."descripcion", $1, NULL, p."precio", 'Producto'
    FROM dbo."Producto" p WHERE $2 = 'Sub_Tipo_Producto' AND p."id_sub_tipo_producto" = $1
    ORDER BY 1
$$;
