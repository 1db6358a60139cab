-- STAND-IN for the casino's player-card system (the Oracle packages APIFLOOR / APICENTRAL, which
-- cannot be had here). PostgreSQL database "apifloor": cards, players, points, cashable and
-- promotional balances, transactions and prizes, and one function per package procedure that
-- CapaDatos calls. Three-part names such as APIFLOOR.PKG_OCTA_CASHLESS.get_cashable_balance resolve
-- as database.schema.function. Starting data is in 02_datos.sql.

CREATE SCHEMA apicentral;
CREATE SCHEMA pkg_octa_loyalty;
CREATE SCHEMA pkg_octa_cashless;
CREATE SCHEMA pkg_octa_reception;

-- Oracle's one-row table, reached through the search path (public).
CREATE TABLE public.dual (dummy varchar(1));
INSERT INTO public.dual VALUES ('X');

CREATE TABLE apicentral.v_octa_players (
    player_id          bigint PRIMARY KEY,
    first_name         varchar(100),
    middle_name        varchar(100),
    last_name          varchar(100),
    birthday           date,
    prefix             varchar(20),
    sex_id             smallint,
    marital_status_id  smallint,
    nationality        varchar(50),
    idencard_type      varchar(20),
    idencard_number    varchar(30),
    tax_id             varchar(30),
    phone              varchar(50),
    e_mail             varchar(100),
    country            varchar(50),
    state              varchar(50),
    city               varchar(50),
    street             varchar(100),
    house              varchar(20),
    building           varchar(50),
    flat               varchar(20),
    postal_code        varchar(20)
);

-- One row per card, with its balances. card_status: Active, Inactive, Blocked.
CREATE TABLE apicentral.v_octa_cards (
    card_number        varchar(100) PRIMARY KEY,
    card_status        varchar(20) NOT NULL,
    player_id          bigint NOT NULL REFERENCES apicentral.v_octa_players,
    points             numeric(14,2) NOT NULL DEFAULT 0,
    cashable           numeric(14,2) NOT NULL DEFAULT 0,
    promotional        numeric(14,2) NOT NULL DEFAULT 0
);

-- kind: POINTS (applied at once) or CASHABLE (pending until commit). status: P pending,
-- C committed, R rolled back. Ids go on from a system in use, past what 16 bits hold.
CREATE TABLE apicentral.octa_transactions (
    transaction_id     bigint GENERATED ALWAYS AS IDENTITY (START WITH 100001) PRIMARY KEY,
    card_number        varchar(100) NOT NULL REFERENCES apicentral.v_octa_cards,
    terminal_id        integer,
    terminal_type      integer,
    kind               varchar(10) NOT NULL,
    currency_code      integer,
    amount             numeric(14,2) NOT NULL,
    comment            varchar(200),
    status             char(1) NOT NULL,
    created            timestamp NOT NULL DEFAULT now()
);

CREATE TABLE apicentral.octa_prizes (
    prize_code         integer PRIMARY KEY,
    description        varchar(100) NOT NULL,
    points             numeric(14,2) NOT NULL
);

CREATE TABLE apicentral.octa_prize_history (
    prize_history_id   bigint GENERATED ALWAYS AS IDENTITY PRIMARY KEY,
    card_number        varchar(100) NOT NULL REFERENCES apicentral.v_octa_cards,
    terminal_id        integer,
    terminal_type      integer,
    prize_code         integer NOT NULL REFERENCES apicentral.octa_prizes,
    quantity           numeric(14,2) NOT NULL,
    points             numeric(14,2) NOT NULL,
    created            timestamp NOT NULL DEFAULT now()
);

-- The card row, locked; raises when the card is unknown.
CREATE FUNCTION apicentral.card(p_card_number varchar) RETURNS apicentral.v_octa_cards
LANGUAGE plpgsql AS $$
DECLARE
    v apicentral.v_octa_cards;
BEGIN
    SELECT * INTO v FROM apicentral.v_octa_cards WHERE card_number = p_card_number FOR UPDATE;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'TARJETA % INEXISTENTE', p_card_number;
    END IF;
    RETURN v;
END $$;

-- pkg_octa_loyalty ---------------------------------------------------------------------------

CREATE FUNCTION pkg_octa_loyalty.get_card_balance(p_card_number varchar) RETURNS numeric
LANGUAGE sql AS $$ SELECT (apicentral.card(p_card_number)).points $$;

CREATE FUNCTION pkg_octa_loyalty.adjust_loyalty_account(
    p_terminal_id integer, p_terminal_type integer, p_card_number varchar, p_amount numeric,
    p_comment varchar, OUT p_transaction_id bigint)
LANGUAGE plpgsql AS $$
BEGIN
    PERFORM apicentral.card(p_card_number);
    UPDATE apicentral.v_octa_cards SET points = points + p_amount WHERE card_number = p_card_number;
    INSERT INTO apicentral.octa_transactions (card_number, terminal_id, terminal_type, kind, amount, comment, status)
    VALUES (p_card_number, p_terminal_id, p_terminal_type, 'POINTS', p_amount, p_comment, 'C')
    RETURNING transaction_id INTO p_transaction_id;
END $$;

CREATE FUNCTION pkg_octa_loyalty.deliver_prize(
    p_terminal_id integer, p_terminal_type integer, p_card_number varchar, p_prize_code integer,
    p_quantity numeric, OUT p_prize_history_id bigint)
LANGUAGE plpgsql AS $$
DECLARE
    v_card apicentral.v_octa_cards;
    v_points numeric;
BEGIN
    v_card := apicentral.card(p_card_number);
    SELECT points * p_quantity INTO v_points FROM apicentral.octa_prizes WHERE prize_code = p_prize_code;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'PREMIO % INEXISTENTE', p_prize_code;
    END IF;
    IF v_card.points < v_points THEN
        RAISE EXCEPTION 'PUNTOS INSUFICIENTES: LA TARJETA % TIENE % Y EL PREMIO REQUIERE %', p_card_number, v_card.points, v_points;
    END IF;
    UPDATE apicentral.v_octa_cards SET points = points - v_points WHERE card_number = p_card_number;
    INSERT INTO apicentral.octa_prize_history (card_number, terminal_id, terminal_type, prize_code, quantity, points)
    VALUES (p_card_number, p_terminal_id, p_terminal_type, p_prize_code, p_quantity, v_points)
    RETURNING prize_history_id INTO p_prize_history_id;
END $$;

-- pkg_octa_cashless --------------------------------------------------------------------------

CREATE FUNCTION pkg_octa_cashless.get_cashable_balance(p_card_number varchar, p_terminal_id integer, p_terminal_type integer)
RETURNS numeric LANGUAGE sql AS $$ SELECT (apicentral.card(p_card_number)).cashable $$;

CREATE FUNCTION pkg_octa_cashless.get_promotional_balance(p_card_number varchar, p_terminal_id integer, p_terminal_type integer)
RETURNS numeric LANGUAGE sql AS $$ SELECT (apicentral.card(p_card_number)).promotional $$;

-- A pending credit; commit_transaction applies it, rollback_transaction cancels it.
CREATE FUNCTION pkg_octa_cashless.cashable_to_card(
    p_terminal_id integer, p_terminal_type integer, p_currency_code integer, p_amount numeric,
    p_card_number varchar, OUT p_transaction_id bigint)
LANGUAGE plpgsql AS $$
BEGIN
    PERFORM apicentral.card(p_card_number);
    INSERT INTO apicentral.octa_transactions (card_number, terminal_id, terminal_type, kind, currency_code, amount, status)
    VALUES (p_card_number, p_terminal_id, p_terminal_type, 'CASHABLE', p_currency_code, p_amount, 'P')
    RETURNING transaction_id INTO p_transaction_id;
END $$;

-- The pending cashable transaction, locked; raises when there is none with that id.
CREATE FUNCTION apicentral.pending(p_transaction_id bigint) RETURNS apicentral.octa_transactions
LANGUAGE plpgsql AS $$
DECLARE
    v apicentral.octa_transactions;
BEGIN
    SELECT * INTO v FROM apicentral.octa_transactions
    WHERE transaction_id = p_transaction_id AND kind = 'CASHABLE' AND status = 'P' FOR UPDATE;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'TRANSACCION % INEXISTENTE O NO PENDIENTE', p_transaction_id;
    END IF;
    RETURN v;
END $$;

CREATE FUNCTION pkg_octa_cashless.commit_transaction(p_terminal_id integer, p_terminal_type integer, p_transaction_id bigint)
RETURNS void LANGUAGE plpgsql AS $$
DECLARE
    v apicentral.octa_transactions;
BEGIN
    v := apicentral.pending(p_transaction_id);
    UPDATE apicentral.v_octa_cards SET cashable = cashable + v.amount WHERE card_number = v.card_number;
    UPDATE apicentral.octa_transactions SET status = 'C' WHERE transaction_id = p_transaction_id;
END $$;

CREATE FUNCTION pkg_octa_cashless.rollback_transaction(p_terminal_id integer, p_terminal_type integer, p_transaction_id bigint)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    PERFORM apicentral.pending(p_transaction_id);
    UPDATE apicentral.octa_transactions SET status = 'R' WHERE transaction_id = p_transaction_id;
END $$;

-- pkg_octa_reception -------------------------------------------------------------------------

CREATE FUNCTION pkg_octa_reception.edit_player(
    p_player_id bigint, p_first_name varchar, p_last_name varchar, p_birthday date,
    p_middle_name varchar, p_prefix varchar, p_sex_id smallint, p_marital_status_id smallint,
    p_nationality varchar, p_idencard_type varchar, p_idencard_number varchar, p_tax_id varchar,
    p_phone varchar, p_e_mail varchar, p_country varchar, p_state varchar, p_city varchar,
    p_street varchar, p_house varchar, p_building varchar, p_flat varchar, p_postal_code varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE apicentral.v_octa_players SET
        first_name = p_first_name, last_name = p_last_name, birthday = p_birthday,
        middle_name = p_middle_name, prefix = p_prefix, sex_id = p_sex_id,
        marital_status_id = p_marital_status_id, nationality = p_nationality,
        idencard_type = p_idencard_type, idencard_number = p_idencard_number, tax_id = p_tax_id,
        phone = p_phone, e_mail = p_e_mail, country = p_country, state = p_state, city = p_city,
        street = p_street, house = p_house, building = p_building, flat = p_flat,
        postal_code = p_postal_code
    WHERE player_id = p_player_id;
    IF NOT FOUND THEN
        RAISE EXCEPTION 'JUGADOR % INEXISTENTE', p_player_id;
    END IF;
END $$;
