-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Booking area: outbound orders (pedidos de salida) and their lines, the strategies that propose
-- stock for a line, the bookings (reservas) of LPN items for a line and the picks (alistamiento)
-- that move units of an LPN item into a destination LPN for a line.

-- An order of an owner in a depot, for a store (tienda) in a city.
CREATE TABLE outbound_orders (
    obo_id         INTEGER PRIMARY KEY,
    obo_owner_id   INTEGER NOT NULL REFERENCES owners (own_id),
    obo_depot_id   INTEGER NOT NULL REFERENCES depots (dpt_id),
    obo_order      TEXT NOT NULL,              -- document number
    obo_order_date TEXT NOT NULL,              -- yyyy-MM-dd
    obo_store_name TEXT NOT NULL,
    obo_city_id    INTEGER REFERENCES cities (cit_id)
);
-- Ordered quantities are in the item's handling unit; booked and picked quantities are the sums
-- of the line's bookings and picks. Lot, expiry date and serial are what the order asks for.
CREATE TABLE outbound_orderlines (
    ool_id          INTEGER PRIMARY KEY,
    ool_order_id    INTEGER NOT NULL REFERENCES outbound_orders (obo_id),
    ool_item_id     INTEGER NOT NULL REFERENCES items (mai_id),
    ool_qty         NUMERIC NOT NULL,
    ool_lot         TEXT,
    ool_expiry_date TEXT,
    ool_serial      TEXT
);
-- str_rule orders the stock proposed for a line: 'FEFO' first expiry, 'FIFO' first created,
-- 'LOC' by location code. One default strategy ('Y') per owner and depot.
CREATE TABLE strategies (
    str_id       INTEGER PRIMARY KEY,
    str_owner_id INTEGER NOT NULL REFERENCES owners (own_id),
    str_depot_id INTEGER NOT NULL REFERENCES depots (dpt_id),
    str_name     TEXT NOT NULL,
    str_default  TEXT NOT NULL DEFAULT 'N',
    str_rule     TEXT NOT NULL CHECK (str_rule IN ('FEFO', 'FIFO', 'LOC'))
);
-- A booking holds lbk_qty units of an LPN item for a line (lpn_items.lpi_qty_booked is their sum
-- per LPN item); lbk_serial holds the serials it took, ','-joined.
CREATE TABLE bookings (
    lbk_id          INTEGER PRIMARY KEY AUTOINCREMENT,
    lbk_ool_id      INTEGER NOT NULL REFERENCES outbound_orderlines (ool_id),
    lbk_lpi_id      INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    lbk_strategy_id INTEGER REFERENCES strategies (str_id),
    lbk_qty         NUMERIC NOT NULL,
    lbk_serial      TEXT,
    lbk_created_by  TEXT,
    lbk_created_on  TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
-- A pick moves pko_qty units from the source LPN item into the destination LPN item, which is
-- the source itself when no destination LPN is given (the units stay, picked, where they are).
-- A destination LPN item of another item's pick is a picking container, no stock to propose.
CREATE TABLE picks (
    pko_id         INTEGER PRIMARY KEY AUTOINCREMENT,
    pko_order_id   INTEGER NOT NULL REFERENCES outbound_orders (obo_id),
    pko_ool_id     INTEGER NOT NULL REFERENCES outbound_orderlines (ool_id),
    pko_src_lpi_id INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    pko_dst_lpi_id INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    pko_qty        NUMERIC NOT NULL,
    pko_created_by TEXT,
    pko_created_on TEXT NOT NULL DEFAULT (datetime('now', 'localtime'))
);
-- Rows made at run time take ids 109001-109999 of this area's range.
INSERT INTO sqlite_sequence (name, seq) VALUES ('bookings', 109000), ('picks', 109000);
