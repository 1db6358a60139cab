-- Sala database: starting data.

INSERT INTO dbo."Juego" ("Codigo", "Descripcion", "Estado", "id_banca", "fecha_ult", "add_usuario") VALUES
    (1, 'RULETA', 1, 10, localtimestamp, 1),
    (2, 'BLACKJACK', 1, 20, localtimestamp, 1),
    (3, 'PUNTO BANCA', 0, 30, localtimestamp, 1);

-- Tables (ID from the identity): RULETA 1-3 (3 locked, estado 0), BLACKJACK 1-2.
INSERT INTO dbo."MesaJuego" ("Descricpion", "Nro", "id_juego", "estado", "id_banca", "fecha_ult", "add_usuario", "Juego") VALUES
    ('RULETA SALON PRINCIPAL', 1, 1, 1, 101, localtimestamp, 1, 1),
    ('RULETA SALON PRINCIPAL', 2, 1, 1, 102, localtimestamp, 1, 1),
    ('RULETA SALON VIP', 3, 1, 0, 103, localtimestamp, 1, 1),
    ('BLACKJACK SALON PRINCIPAL', 1, 2, 1, 201, localtimestamp, 1, 2),
    ('BLACKJACK SALON VIP', 2, 2, 1, 202, localtimestamp, 1, 2);

INSERT INTO dbo."Ficha" ("Codigo", "Valor", "estado") VALUES
    (1, 500, 1), (2, 1000, 1), (3, 2000, 1), (4, 2500, 1), (5, 5000, 1),
    (6, 10000, 1), (7, 20000, 1), (8, 50000, 1), (9, 100000, 1), (10, 500000, 1);

-- Payers 1001-1004, supervisors 2001-2002.
INSERT INTO dbo."Empleado" ("Legajo", "Nombre", "Apellido") VALUES
    (1001, 'JUAN', 'PEREZ'),
    (1002, 'MARIA', 'GONZALEZ'),
    (1003, 'CARLOS', 'BENITEZ'),
    (1004, 'ROSA', 'VILLALBA'),
    (2001, 'ANA', 'FERNANDEZ'),
    (2002, 'LUIS', 'MARTINEZ');

INSERT INTO dbo."Usuario_New" ("id_usuario", "log_usuario", "contrasenha", "nombre", "apellido", "email", "celular", "estado", "fecha_utl_mod", "add_usuario") VALUES
    (1, 'admin', 'admin', 'ADMINISTRADOR', 'SALA', NULL, NULL, 1, localtimestamp, NULL);

INSERT INTO dbo."Menu" ("MenuId", "menu_descripcion", "Url") VALUES
    (1, 'MESAS DE JUEGO', 'frmMesaJuego');

INSERT INTO dbo."Permiso" ("id_permiso", "per_descripcion", "MenuId", "Consultar", "Insertar", "Eliminar", "Modificar", "estado") VALUES
    (1, 'ADMINISTRAR MESAS', 1, 1, 1, 1, 1, 1);

INSERT INTO dbo."Usuario_Permiso" ("id_usuario", "id_permiso", "estado") VALUES (1, 1, 1);

INSERT INTO dbo."Tipo_Producto" ("ID", "descripcion") VALUES
    (1, 'BEBIDAS'),
    (2, 'COMIDAS');

INSERT INTO dbo."Sub_Tipo_Producto" ("ID", "id_tipo_producto", "descripcion") VALUES
    (1, 1, 'GASEOSAS'),
    (2, 1, 'CAFETERIA'),
    (3, 2, 'SANDWICHES');

INSERT INTO dbo."Producto" ("ID", "id_sub_tipo_producto", "descripcion", "precio", "id_sector_comanda") VALUES
    (1, 1, 'GASEOSA 500 ML', 10000, 1),
    (2, 1, 'AGUA MINERAL 500 ML', 8000, 1),
    (3, 2, 'CAFE EXPRESO', 12000, 1),
    (4, 2, 'CAFE CON LECHE', 15000, 1),
    (5, 3, 'SANDWICH DE MIGA', 15000, 2),
    (6, 3, 'HAMBURGUESA', 30000, 2);
