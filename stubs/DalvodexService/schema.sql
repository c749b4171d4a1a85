-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Store schema. Only the tables the current operations use; later work adds its own
-- (tasks, locations, LPNs ...) referring to these ids.

-- Organisation: city -> plant -> depot; owners work in depots (owner_depots).
CREATE TABLE cities (
    cit_id   INTEGER PRIMARY KEY,
    cit_name TEXT NOT NULL
);
CREATE TABLE plants (
    plt_id      INTEGER PRIMARY KEY,
    plt_name    TEXT NOT NULL,
    plt_city_id INTEGER NOT NULL REFERENCES cities (cit_id)
);
CREATE TABLE depots (
    dpt_id       INTEGER PRIMARY KEY,
    dpt_name     TEXT NOT NULL,
    dpt_plant_id INTEGER NOT NULL REFERENCES plants (plt_id)
);
CREATE TABLE owners (
    own_id   INTEGER PRIMARY KEY,
    own_name TEXT NOT NULL
);
CREATE TABLE owner_depots (
    odp_owner_id INTEGER NOT NULL REFERENCES owners (own_id),
    odp_depot_id INTEGER NOT NULL REFERENCES depots (dpt_id),
    PRIMARY KEY (odp_owner_id, odp_depot_id)
);

-- Users. usr_password holds the client's hash text: 'SHA1:' + 40 lowercase hex digits.
CREATE TABLE users (
    usr_id          INTEGER PRIMARY KEY,
    usr_name        TEXT NOT NULL UNIQUE,
    usr_password    TEXT NOT NULL
);
-- One row per sign-in; logout fills ses_logout_date.
CREATE TABLE sessions (
    ses_id           INTEGER PRIMARY KEY AUTOINCREMENT,
    ses_user_id      INTEGER NOT NULL REFERENCES users (usr_id),
    ses_depot_id     INTEGER NOT NULL REFERENCES depots (dpt_id),
    ses_owner_id     INTEGER NOT NULL REFERENCES owners (own_id),
    ses_terminal_uid TEXT,
    ses_app_version  TEXT,
    ses_login_date   TEXT NOT NULL,
    ses_logout_date  TEXT
);

-- Items (per owner) with their units of measure.
CREATE TABLE uoms (
    uom_id          INTEGER PRIMARY KEY,
    uom_code        TEXT NOT NULL UNIQUE,
    uom_description TEXT NOT NULL
);
CREATE TABLE item_types (
    itt_id          INTEGER PRIMARY KEY,
    itt_description TEXT NOT NULL
);
CREATE TABLE items (
    mai_id               INTEGER PRIMARY KEY,
    mai_owner_id         INTEGER NOT NULL REFERENCES owners (own_id),
    mai_sku              TEXT NOT NULL,
    mai_sku2             TEXT,
    mai_description      TEXT NOT NULL,
    mai_itemtype_id      INTEGER REFERENCES item_types (itt_id),
    mai_uom_handling_id  INTEGER NOT NULL REFERENCES uoms (uom_id),
    mai_uom_packing_id   INTEGER REFERENCES uoms (uom_id),
    mai_packaging        NUMERIC NOT NULL,   -- handling units per packing unit (1 without one)
    mai_tolerance        NUMERIC,
    mai_lot              TEXT NOT NULL DEFAULT 'N',   -- 'Y'/'N' flags
    mai_created_date     TEXT NOT NULL DEFAULT 'N',
    mai_expiry_date      TEXT NOT NULL DEFAULT 'N',
    mai_serial_number    TEXT NOT NULL DEFAULT 'N',
    mai_qa_state_default INTEGER,            -- quality state id (quality states come later)
    mai_ean_handling     TEXT,               -- EAN of the handling unit
    UNIQUE (mai_owner_id, mai_sku)
);
