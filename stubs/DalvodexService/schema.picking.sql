-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Picking (PK/PZ), pallet move (PC) and dispatch (OB) tasks. A task row in tasks points here:
-- PK/PZ tsk_order_id = tpk_id, PC tsk_id = tpc_task_id, OB tsk_order_id = tob_id.

-- Units of measure of an item with their factor to the handling unit and their bar code.
CREATE TABLE item_uoms (
    itu_id         INTEGER PRIMARY KEY,
    itu_item_id    INTEGER NOT NULL REFERENCES items (mai_id),
    itu_uom_id     INTEGER NOT NULL REFERENCES uoms (uom_id),
    itu_each_value NUMERIC NOT NULL,
    itu_ean_code   TEXT,
    itu_default    TEXT NOT NULL DEFAULT 'N'
);

-- Picking tasks. tpk_current_line_id is the task's line cursor (NULL: not started).
CREATE TABLE picking_tasks (
    tpk_id                INTEGER PRIMARY KEY,
    tpk_task_id           INTEGER NOT NULL REFERENCES tasks (tsk_id),
    tpk_pallet_complete   TEXT NOT NULL DEFAULT 'N',
    tpk_validate_lpn      TEXT NOT NULL DEFAULT 'N',
    tpk_validate_sku      TEXT NOT NULL DEFAULT 'N',
    tpk_validate_location TEXT NOT NULL DEFAULT 'N',
    tpk_locationdst_id    INTEGER REFERENCES locations (loc_id),
    tpk_current_line_id   INTEGER
);
-- Its lines: an LPN item to pick from and the quantity. tpl_picked: a pick was saved on it.
CREATE TABLE picking_task_lines (
    tpl_id              INTEGER PRIMARY KEY,
    tpl_pickingtask_id  INTEGER NOT NULL REFERENCES picking_tasks (tpk_id),
    tpl_sequence        INTEGER NOT NULL,
    tpl_lpnitem_id      INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    tpl_qty             NUMERIC NOT NULL,
    tpl_qty_selected    NUMERIC,
    tpl_picked          INTEGER NOT NULL DEFAULT 0
);
-- Each saved pick (createPickingOrderLineWS): quantity in handling units, destination LPN, serials.
CREATE TABLE picking_picks (
    ppk_id        INTEGER PRIMARY KEY AUTOINCREMENT,
    ppk_line_id   INTEGER NOT NULL REFERENCES picking_task_lines (tpl_id),
    ppk_lpn_dst   INTEGER,
    ppk_qty       NUMERIC NOT NULL,
    ppk_serials   TEXT,
    ppk_user      TEXT,
    ppk_date      TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
-- Pallet move tasks: the LPN goes to the destination (confirmPalletTask).
CREATE TABLE pallet_tasks (
    tpc_id              INTEGER PRIMARY KEY,
    tpc_task_id         INTEGER NOT NULL REFERENCES tasks (tsk_id),
    tpc_lpn_id          INTEGER NOT NULL REFERENCES lpns (lpn_id),
    tpc_locationdst_id  INTEGER REFERENCES locations (loc_id),   -- NULL: any location
    tpc_process_date    TEXT,
    tpc_processed_by    TEXT
);

-- Dispatch tasks. tob_ref 1: by LPN, 2: by box count (tob_boxes / tob_boxes_saldos expected).
CREATE TABLE outbound_tasks (
    tob_id            INTEGER PRIMARY KEY,
    tob_task_id       INTEGER NOT NULL REFERENCES tasks (tsk_id),
    tob_orders        INTEGER NOT NULL DEFAULT 1,
    tob_boxes         INTEGER NOT NULL DEFAULT 0,
    tob_boxes_saldos  INTEGER NOT NULL DEFAULT 0,
    tob_processed_by  TEXT,
    tob_process_date  TEXT
);
-- What the task dispatches: items and quantities in handling units.
CREATE TABLE outbound_task_items (
    oti_id        INTEGER PRIMARY KEY,
    oti_tob_id    INTEGER NOT NULL REFERENCES outbound_tasks (tob_id),
    oti_item_id   INTEGER NOT NULL REFERENCES items (mai_id),
    oti_qty       NUMERIC NOT NULL
);
-- Units dispatched from an LPN item (createOuboundOrderLine2, processOutboundTask).
CREATE TABLE outbound_dispatches (
    obd_id        INTEGER PRIMARY KEY AUTOINCREMENT,
    obd_tob_id    INTEGER NOT NULL REFERENCES outbound_tasks (tob_id),
    obd_lpi_id    INTEGER REFERENCES lpn_items (lpi_id),
    obd_item_id   INTEGER NOT NULL REFERENCES items (mai_id),
    obd_qty       NUMERIC NOT NULL,
    obd_user      TEXT,
    obd_date      TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
-- Faulty material swapped on a dispatch (swapFaultyMaterial) or a picking line (pickSwapLpnItems).
CREATE TABLE material_swaps (
    msw_id        INTEGER PRIMARY KEY AUTOINCREMENT,
    msw_source    INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    msw_target    INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    msw_qty       NUMERIC NOT NULL,
    msw_tob_id    INTEGER,
    msw_tpl_id    INTEGER,
    msw_user      TEXT,
    msw_date      TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
