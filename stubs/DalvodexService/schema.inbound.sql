-- Stand-in for the back-end SOAP service DalvodexAMService: tables of the task-list and inbound area
-- (item attributes and their value lists, regulatory works of items, inbound orders, receiving).

-- Value lists of the item attributes (combos of the inbound screens).
CREATE TABLE item_lists (
    ilt_id   INTEGER PRIMARY KEY,
    ilt_name TEXT NOT NULL
);
CREATE TABLE item_list_values (
    ilv_id          INTEGER PRIMARY KEY,
    ilv_list_id     INTEGER NOT NULL REFERENCES item_lists (ilt_id),
    ilv_code        TEXT NOT NULL,
    ilv_description TEXT NOT NULL,
    ilv_sequence    INTEGER NOT NULL DEFAULT 0
);
-- Extra fields an item asks for on receipt; each takes its value from one list.
CREATE TABLE item_attributes (
    iat_id            INTEGER PRIMARY KEY,
    iat_item_id       INTEGER NOT NULL REFERENCES items (mai_id),
    iat_name          TEXT NOT NULL,
    iat_list_id       INTEGER NOT NULL REFERENCES item_lists (ilt_id),
    iat_default_value INTEGER REFERENCES item_list_values (ilv_id),
    iat_read_only     TEXT NOT NULL DEFAULT 'N',
    iat_required      TEXT NOT NULL DEFAULT 'N',
    iat_sequence      INTEGER NOT NULL DEFAULT 0
);
-- Attribute values received on an LPN item.
CREATE TABLE lpn_item_attributes (
    lia_lpi_id       INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    lia_attribute_id INTEGER NOT NULL REFERENCES item_attributes (iat_id),
    lia_value_id     INTEGER NOT NULL REFERENCES item_list_values (ilv_id),
    PRIMARY KEY (lia_lpi_id, lia_attribute_id)
);

-- Regulatory works an item needs when it is received (notices shown before receiving it).
CREATE TABLE item_inbound_works (
    iwk_id       INTEGER PRIMARY KEY,
    iwk_item_id  INTEGER NOT NULL REFERENCES items (mai_id),
    iwk_owner_id INTEGER NOT NULL REFERENCES owners (own_id),
    iwk_depot_id INTEGER NOT NULL REFERENCES depots (dpt_id),
    iwk_name     TEXT NOT NULL
);

-- Inbound orders: types, providers, states, header and lines.
CREATE TABLE inbound_types (
    ibt_id          INTEGER PRIMARY KEY,
    ibt_owner_id    INTEGER NOT NULL REFERENCES owners (own_id),
    ibt_depot_id    INTEGER NOT NULL REFERENCES depots (dpt_id),
    ibt_code        TEXT NOT NULL,
    ibt_description TEXT NOT NULL
);
CREATE TABLE providers (
    prv_id       INTEGER PRIMARY KEY,
    prv_owner_id INTEGER NOT NULL REFERENCES owners (own_id),
    prv_uid      TEXT NOT NULL,           -- tax id
    prv_name     TEXT NOT NULL,
    prv_state    TEXT NOT NULL DEFAULT 'A',
    prv_city_id  INTEGER REFERENCES cities (cit_id)
);
CREATE TABLE inbound_order_states (
    ios_code        TEXT PRIMARY KEY,     -- 'PE' pending, 'PR' receiving, 'CE' closed
    ios_description TEXT NOT NULL
);
CREATE TABLE inbound_orders (
    ibo_id             INTEGER PRIMARY KEY,
    ibo_owner_id       INTEGER NOT NULL REFERENCES owners (own_id),
    ibo_depot_id       INTEGER NOT NULL REFERENCES depots (dpt_id),
    ibo_order          TEXT NOT NULL,     -- document
    ibo_order2         TEXT,              -- customer reference
    ibo_purchase_order TEXT,
    ibo_invoice        TEXT,
    ibo_order_date     TEXT,              -- dates as yyyy-MM-dd
    ibo_service_date   TEXT,
    ibo_provider_id    INTEGER REFERENCES providers (prv_id),
    ibo_inboundtype_id INTEGER REFERENCES inbound_types (ibt_id),
    ibo_state          TEXT NOT NULL DEFAULT 'PE' REFERENCES inbound_order_states (ios_code),
    ibo_note           TEXT,
    ibo_created_by     TEXT NOT NULL,
    ibo_created_on     TEXT NOT NULL DEFAULT (datetime('now', 'localtime')),
    ibo_modified_by    TEXT,
    ibo_modified_on    TEXT
);
-- Quantities in the item's handling unit.
CREATE TABLE inbound_order_lines (
    iol_id           INTEGER PRIMARY KEY,
    iol_order_id     INTEGER NOT NULL REFERENCES inbound_orders (ibo_id),
    iol_item_id      INTEGER NOT NULL REFERENCES items (mai_id),
    iol_qty          NUMERIC NOT NULL,
    iol_qty_received NUMERIC NOT NULL DEFAULT 0,
    iol_qa_state_id  INTEGER REFERENCES quality_states (qst_id),
    iol_lot          TEXT,
    iol_created_date TEXT,
    iol_expiry_date  TEXT,
    iol_lpn_code     TEXT
);
-- The receiving of an order at a dock: an IB task has tsk_order_id = ibo_id, tsk_ref_id = tib_id.
CREATE TABLE inbound_tasks (
    tib_id       INTEGER PRIMARY KEY,
    tib_order_id INTEGER NOT NULL REFERENCES inbound_orders (ibo_id),
    tib_dock_id  INTEGER REFERENCES locations (loc_id)
);
-- Each line received (createInboundLine) and each LPN opened for a task.
CREATE TABLE inbound_receipts (
    ibr_id       INTEGER PRIMARY KEY,
    ibr_tib_id   INTEGER NOT NULL REFERENCES inbound_tasks (tib_id),
    ibr_line_id  INTEGER NOT NULL REFERENCES inbound_order_lines (iol_id),
    ibr_lpi_id   INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    ibr_qty      NUMERIC NOT NULL,
    ibr_username TEXT NOT NULL,
    ibr_date     TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
CREATE TABLE inbound_task_lpns (
    itl_task_id  INTEGER NOT NULL REFERENCES tasks (tsk_id),
    itl_lpn_id   INTEGER NOT NULL REFERENCES lpns (lpn_id),
    itl_username TEXT,
    PRIMARY KEY (itl_task_id, itl_lpn_id)
);
-- Labels sent to the printer (printInboundLabels).
CREATE TABLE inbound_label_prints (
    ilp_id       INTEGER PRIMARY KEY,
    ilp_task_id  INTEGER NOT NULL REFERENCES tasks (tsk_id),
    ilp_item_id  INTEGER NOT NULL REFERENCES items (mai_id),
    ilp_qty      INTEGER NOT NULL,
    ilp_username TEXT NOT NULL,
    ilp_date     TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
