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

-- Core warehouse tables shared by every job area. An area adds its own tables, and columns to
-- these (ALTER TABLE ... ADD COLUMN), in schema.<area>.sql, and its rows in seed.<area>.sql.

-- Quality states of an owner's stock.
CREATE TABLE quality_states (
    qst_id       INTEGER PRIMARY KEY,
    qst_owner_id INTEGER NOT NULL REFERENCES owners (own_id),
    qst_name     TEXT NOT NULL
);
-- Locations of a depot. loc_type: 'U' rack position, 'P' platform (dock), 'T' traffic area.
-- Rack codes are shelf-level-height[-block], as InputBoxLocationFrm builds them from the labels.
CREATE TABLE locations (
    loc_id          INTEGER PRIMARY KEY,
    loc_depot_id    INTEGER NOT NULL REFERENCES depots (dpt_id),
    loc_type        TEXT NOT NULL,
    loc_code        TEXT NOT NULL,
    loc_description TEXT,
    UNIQUE (loc_depot_id, loc_code)
);
-- LPNs (license plates) and the stock on them.
CREATE TABLE lpn_states (
    lps_id          INTEGER PRIMARY KEY,
    lps_description TEXT NOT NULL
);
CREATE TABLE lpns (
    lpn_id          INTEGER PRIMARY KEY,
    lpn_code        TEXT NOT NULL UNIQUE,
    lpn_owner_id    INTEGER NOT NULL REFERENCES owners (own_id),
    lpn_depot_id    INTEGER NOT NULL REFERENCES depots (dpt_id),
    lpn_state_id    INTEGER NOT NULL REFERENCES lpn_states (lps_id),
    lpn_location_id INTEGER REFERENCES locations (loc_id),   -- NULL: not placed yet
    lpn_interface   TEXT,                                   -- 'CI' closed interface, else NULL
    lpn_parent_id   INTEGER REFERENCES lpns (lpn_id)
);
CREATE TABLE lpn_items (
    lpi_id           INTEGER PRIMARY KEY,
    lpi_lpn_id       INTEGER NOT NULL REFERENCES lpns (lpn_id),
    lpi_item_id      INTEGER NOT NULL REFERENCES items (mai_id),
    lpi_qty          NUMERIC NOT NULL,          -- in the item's handling unit
    lpi_qty_booked   NUMERIC NOT NULL DEFAULT 0,
    lpi_qa_state_id  INTEGER REFERENCES quality_states (qst_id),
    lpi_lot          TEXT,
    lpi_created_date TEXT,                      -- dates as yyyy-MM-dd
    lpi_expiry_date  TEXT,
    lpi_serial       TEXT,                      -- serial numbers, ','-joined
    lpi_weight       NUMERIC,
    lpi_created_on   TEXT NOT NULL DEFAULT (datetime('now', 'localtime')),
    lpi_modified_on  TEXT
);
-- The last number given by getLpnNextCode, per depot (codes are 'LPN' + 7 digits).
CREATE TABLE lpn_sequences (
    lsq_depot_id INTEGER PRIMARY KEY REFERENCES depots (dpt_id),
    lsq_last     INTEGER NOT NULL
);

-- Tasks. tsk_state holds the client's texts: 'Activa', 'En proceso', 'Pausada', 'Completada'.
-- tsk_order_id / tsk_ref_id point into the area's own tables as VmtTasksVo1SDO describes.
CREATE TABLE task_types (
    ttt_id   INTEGER PRIMARY KEY,
    ttt_code TEXT NOT NULL UNIQUE,
    ttt_name TEXT NOT NULL
);
CREATE TABLE tasks (
    tsk_id             INTEGER PRIMARY KEY,
    tsk_owner_id       INTEGER NOT NULL REFERENCES owners (own_id),
    tsk_depot_id       INTEGER NOT NULL REFERENCES depots (dpt_id),
    tsk_task_type      TEXT NOT NULL REFERENCES task_types (ttt_code),
    tsk_name           TEXT NOT NULL,
    tsk_priority       INTEGER NOT NULL DEFAULT 1,
    tsk_state          TEXT NOT NULL DEFAULT 'Activa',
    tsk_description    TEXT,
    tsk_notes          TEXT,
    tsk_order_id       INTEGER,
    tsk_ref_id         INTEGER,
    tsk_user_id        INTEGER REFERENCES users (usr_id),    -- NULL: any user
    tsk_enabled_date   TEXT NOT NULL DEFAULT (datetime('now', 'localtime')),
    tsk_started_date   TEXT,
    tsk_completed_date TEXT
);
