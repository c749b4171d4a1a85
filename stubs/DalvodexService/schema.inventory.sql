-- Stand-in for the back-end SOAP service DalvodexAMService: inventory area tables (counts WC,
-- recounts WR, cycle counts CC, replenishment RP).

-- Inventory (count) tasks: a WC row in tasks points here with tsk_ref_id = int_id. int_state 'A' open,
-- 'C' closed.
CREATE TABLE inventory_tasks (
    int_id          INTEGER PRIMARY KEY,
    int_owner_id    INTEGER NOT NULL REFERENCES owners (own_id),
    int_depot_id    INTEGER NOT NULL REFERENCES depots (dpt_id),
    int_description TEXT NOT NULL,
    int_state       TEXT NOT NULL DEFAULT 'A'
);
-- The locations an inventory task counts, in order; intl_empty 'Y' when the operator marked it empty.
CREATE TABLE inventory_task_lines (
    intl_id          INTEGER PRIMARY KEY,
    intl_inv_task_id INTEGER NOT NULL REFERENCES inventory_tasks (int_id),
    intl_location_id INTEGER NOT NULL REFERENCES locations (loc_id),
    intl_sequence    INTEGER NOT NULL,
    intl_empty       TEXT NOT NULL DEFAULT 'N',
    intl_modified_by TEXT
);
-- The line each user stands on in each inventory task (invtask_currentline / next / previous / setcurrentline).
CREATE TABLE inventory_task_cursors (
    itc_inv_task_id INTEGER NOT NULL REFERENCES inventory_tasks (int_id),
    itc_user_name   TEXT NOT NULL,
    itc_line_id     INTEGER NOT NULL REFERENCES inventory_task_lines (intl_id),
    PRIMARY KEY (itc_inv_task_id, itc_user_name)
);
-- Counts made by createInventoryCount2. invc_lpi_id 0: a count of stock not expected there (no LPN item);
-- invc_lpn_id NULL: no LPN. Dates as the client sends them (dd/MM/yyyy).
CREATE TABLE inventory_counts (
    invc_id            INTEGER PRIMARY KEY AUTOINCREMENT,
    invc_inv_task_id   INTEGER NOT NULL REFERENCES inventory_tasks (int_id),
    invc_task_id       INTEGER NOT NULL REFERENCES tasks (tsk_id),
    invc_location_type TEXT NOT NULL,
    invc_location_id   INTEGER NOT NULL REFERENCES locations (loc_id),
    invc_lpn_id        INTEGER REFERENCES lpns (lpn_id),
    invc_lpi_id        INTEGER NOT NULL DEFAULT 0,
    invc_item_id       INTEGER NOT NULL REFERENCES items (mai_id),
    invc_qty           NUMERIC NOT NULL,
    invc_lot           TEXT,
    invc_created_date  TEXT,
    invc_expiry_date   TEXT,
    invc_weight        NUMERIC,
    invc_serial        TEXT,
    invc_qa_state_id   INTEGER,
    invc_fields        TEXT,
    invc_created_by    TEXT NOT NULL,
    invc_created_on    TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
-- Recounts (WR): one LPN item to count again; the WR row in tasks has itrc_task_id = tsk_id. State 'P' pending,
-- 'C' counted.
CREATE TABLE inventory_task_recounts (
    itrc_id          INTEGER PRIMARY KEY,
    itrc_task_id     INTEGER NOT NULL REFERENCES tasks (tsk_id),
    itrc_lpi_id      INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    itrc_qty_counted NUMERIC,
    itrc_state       TEXT NOT NULL DEFAULT 'P',
    itrc_counted_by  TEXT,
    itrc_counted_on  TEXT
);
-- Cycle counts (CC), the same shape: the CC row in tasks has cyct_task_id = tsk_id.
CREATE TABLE cycle_counting_tasks (
    cyct_id          INTEGER PRIMARY KEY,
    cyct_task_id     INTEGER NOT NULL REFERENCES tasks (tsk_id),
    cyct_lpi_id      INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    cyct_qty_counted NUMERIC,
    cyct_state       TEXT NOT NULL DEFAULT 'P',
    cyct_counted_by  TEXT,
    cyct_counted_on  TEXT
);
-- Replenishment (RP): move trp_qty_request of a source LPN item into a destination LPN; the RP row in tasks
-- has tsk_order_id = trp_id. State 'P' pending, 'C' confirmed.
CREATE TABLE replenish_tasks (
    trp_id            INTEGER PRIMARY KEY,
    trp_owner_id      INTEGER NOT NULL REFERENCES owners (own_id),
    trp_depot_id      INTEGER NOT NULL REFERENCES depots (dpt_id),
    trp_lpi_src_id    INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    trp_lpn_dst_id    INTEGER NOT NULL REFERENCES lpns (lpn_id),
    trp_qty_request   NUMERIC NOT NULL,
    trp_qty_confirmed NUMERIC,
    trp_state         TEXT NOT NULL DEFAULT 'P',
    trp_confirmed_by  TEXT,
    trp_confirmed_on  TEXT
);
