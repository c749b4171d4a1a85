-- Stand-in for the back-end SOAP service DalvodexAMService: stock area tables.

-- Putaway (PW) tasks: one LPN to take to a location. The task row in tasks points here with
-- tsk_order_id = pwt_id; tsk_notes holds the destination code. pwt_state 'P' pending, 'C' confirmed.
CREATE TABLE putaway_tasks (
    pwt_id            INTEGER PRIMARY KEY,
    pwt_task_id       INTEGER REFERENCES tasks (tsk_id),
    pwt_lpn_id        INTEGER NOT NULL REFERENCES lpns (lpn_id),
    pwt_location_type TEXT,                                   -- NULL: no destination yet
    pwt_location_id   INTEGER REFERENCES locations (loc_id),
    pwt_state         TEXT NOT NULL DEFAULT 'P',
    pwt_created_by    TEXT NOT NULL,
    pwt_created_on    TEXT NOT NULL DEFAULT (datetime('now', 'localtime')),
    pwt_modified_by   TEXT,
    pwt_modified_on   TEXT
);
-- Stock movements made by relocations, transfers and putaways (one row per LPN or item moved).
CREATE TABLE stock_movements (
    stm_id          INTEGER PRIMARY KEY AUTOINCREMENT,
    stm_kind        TEXT NOT NULL,          -- 'PUTAWAY', 'RELOCATE', 'TRANSFER'
    stm_lpn_id      INTEGER NOT NULL REFERENCES lpns (lpn_id),
    stm_lpi_id      INTEGER REFERENCES lpn_items (lpi_id),
    stm_dst_lpn_id  INTEGER REFERENCES lpns (lpn_id),
    stm_location_id INTEGER REFERENCES locations (loc_id),
    stm_qty         NUMERIC,
    stm_user        TEXT NOT NULL,
    stm_date        TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
-- Label print jobs sent by printLpnLabels (one label per LPN item, the stand-in prints nothing).
CREATE TABLE label_prints (
    lbp_id     INTEGER PRIMARY KEY AUTOINCREMENT,
    lbp_lpn_id INTEGER NOT NULL REFERENCES lpns (lpn_id),
    lbp_labels INTEGER NOT NULL,
    lbp_user   TEXT NOT NULL,
    lbp_date   TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);

-- Unit price of an item (QueryViewDetailSkuFrm shows it).
ALTER TABLE items ADD COLUMN mai_price NUMERIC NOT NULL DEFAULT 0;
