-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Booking area rows (ids 100000-108999; run-time rows take 109001-109999).

INSERT INTO locations (loc_id, loc_depot_id, loc_type, loc_code, loc_description) VALUES
    (100001, 101, 'U', 'B5-1-1', 'Estanteria B5 nivel 1 altura 1'),
    (100002, 101, 'U', 'B5-1-2', 'Estanteria B5 nivel 1 altura 2'),
    (100003, 101, 'U', 'B5-2-1', 'Estanteria B5 nivel 2 altura 1'),
    (100004, 101, 'U', 'B6-1-1', 'Estanteria B6 nivel 1 altura 1'),
    (100005, 101, 'P', 'BD-01', 'Muelle de despacho B1'),
    (100011, 201, 'U', 'B5-1-1', 'Estanteria B5 nivel 1 altura 1');

-- Stock to book and pick.
INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id, lpn_interface) VALUES
    (100001, 'LPN0100001', 1001, 101, 2, 100001, NULL),
    (100002, 'LPN0100002', 1001, 101, 2, 100002, NULL),
    (100003, 'LPN0100003', 1001, 101, 2, 100003, NULL),
    (100004, 'LPN0100004', 1001, 101, 2, 100004, NULL),
    (100005, 'LPN0100005', 1001, 101, 2, 100003, NULL),
    (100006, 'LPN0100006', 1001, 101, 2, 100004, NULL),
    (100011, 'LPN0100011', 2001, 201, 2, 100011, NULL),
    (100012, 'LPN0100012', 2001, 201, 2, 100011, NULL);
INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) VALUES
    (100001, 100001, 5001, 60, 1, NULL, '2026-01-05', NULL, NULL, NULL),
    (100002, 100002, 5001, 40, 1, NULL, '2026-02-10', NULL, NULL, NULL),
    (100003, 100003, 5002, 30, 1, 'LB-01', '2026-03-01', '2027-03-01', NULL, NULL),
    (100004, 100004, 5002, 20, 1, 'LB-02', '2025-12-31', '2026-12-31', NULL, NULL),
    (100005, 100005, 5003, 200, 1, 'GB-1', NULL, '2027-05-01', NULL, 200),
    (100006, 100006, 5001, 24, 2, NULL, '2025-11-20', NULL, NULL, NULL),
    (100011, 100011, 6001, 5, 4, NULL, NULL, NULL, 'SB-201,SB-202,SB-203,SB-204,SB-205', NULL),
    (100012, 100012, 6002, 100, 4, NULL, NULL, NULL, NULL, NULL);

INSERT INTO strategies (str_id, str_owner_id, str_depot_id, str_name, str_default, str_rule) VALUES
    (100001, 1001, 101, 'Primero en vencer', 'Y', 'FEFO'),
    (100002, 1001, 101, 'Primero en entrar', 'N', 'FIFO'),
    (100003, 1001, 101, 'Por ubicacion', 'N', 'LOC'),
    (100011, 2001, 201, 'Primero en vencer', 'Y', 'FEFO');

INSERT INTO outbound_orders (obo_id, obo_owner_id, obo_depot_id, obo_order, obo_order_date, obo_store_name, obo_city_id) VALUES
    (100001, 1001, 101, 'PV-1001', '2026-12-01', 'Tienda Centro', 1),
    (100002, 1001, 101, 'PV-1002', '2026-12-02', 'Tienda Norte', 1),
    (100003, 1001, 101, 'PV-1003', '2026-12-03', 'Tienda Chapinero', 2),
    (100004, 1001, 101, 'PV-1004', '2026-12-04', 'Almacen Unicentro', 1),
    (100101, 2001, 201, 'DP-2001', '2026-12-05', 'Tienda Usaquen', 2);
INSERT INTO outbound_orderlines (ool_id, ool_order_id, ool_item_id, ool_qty, ool_lot, ool_expiry_date, ool_serial) VALUES
    (100001, 100001, 5001, 50, NULL, NULL, NULL),
    (100002, 100001, 5002, 25, NULL, NULL, NULL),
    (100003, 100002, 5001, 30, NULL, NULL, NULL),
    (100004, 100002, 5003, 80, 'GB-1', NULL, NULL),
    (100005, 100003, 5001, 5, NULL, NULL, NULL),
    (100006, 100003, 5002, 10, 'LB-01', '2027-03-01', NULL),
    (100007, 100004, 5001, 10, NULL, NULL, NULL),
    (100101, 100101, 6001, 2, NULL, NULL, NULL),
    (100102, 100101, 6002, 10, NULL, NULL, NULL);
-- Twenty more small orders (PV-1005 ... PV-1024), so that the order list has a second page.
WITH RECURSIVE n (i) AS (SELECT 5 UNION ALL SELECT i + 1 FROM n WHERE i < 24)
INSERT INTO outbound_orders (obo_id, obo_owner_id, obo_depot_id, obo_order, obo_order_date, obo_store_name, obo_city_id)
SELECT 100000 + i, 1001, 101, 'PV-' || (1000 + i), date('2026-12-01', '+' || i || ' days'), 'Tienda ' || i, 1 FROM n;
WITH RECURSIVE n (i) AS (SELECT 5 UNION ALL SELECT i + 1 FROM n WHERE i < 24)
INSERT INTO outbound_orderlines (ool_id, ool_order_id, ool_item_id, ool_qty)
SELECT 100003 + i, 100000 + i, 5003, i FROM n;
