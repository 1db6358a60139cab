-- STAND-IN for the player-card system: starting data (see 01_apifloor.sql).
-- Card '1' is the one pkg_octa_reception.Prueba credits (terminal 1, type 1, amount 1).

INSERT INTO apicentral.v_octa_players
    (player_id, first_name, middle_name, last_name, birthday, sex_id, marital_status_id, nationality,
     idencard_type, idencard_number, phone, country, city)
VALUES
    (1001, 'JUAN', 'CARLOS', 'BENITEZ', '1975-03-12', 1, 2, 'PARAGUAYA', 'CI', '3456789', '0981111111', 'PARAGUAY', 'ASUNCION'),
    (1002, 'MARIA', 'JOSE', 'LOPEZ', '1982-07-25', 2, 1, 'PARAGUAYA', 'CI', '2345678', '0982222222', 'PARAGUAY', 'LUQUE'),
    (1003, 'PEDRO', NULL, 'RAMIREZ', '1969-11-02', 1, 1, 'ARGENTINA', 'CI', '1234567', '0983333333', 'ARGENTINA', 'POSADAS'),
    (1004, 'TARJETA', NULL, 'PRUEBA', '2000-01-01', 1, 1, 'PARAGUAYA', 'CI', '1', NULL, 'PARAGUAY', 'ASUNCION');

INSERT INTO apicentral.v_octa_cards
    (card_number, card_status, player_id, points, cashable, promotional)
VALUES
    ('6001000001', 'Active', 1001, 15000, 250000, 50000),
    ('6001000002', 'Inactive', 1002, 3000, 0, 0),
    ('6001000003', 'Blocked', 1003, 800, 10000, 0),
    ('1', 'Active', 1004, 0, 0, 0);

INSERT INTO apicentral.octa_prizes (prize_code, description, points) VALUES
    (1, 'BEBIDA', 500),
    (2, 'CENA PARA DOS', 5000),
    (3, 'FIN DE SEMANA', 50000);
