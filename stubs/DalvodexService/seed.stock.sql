-- Stand-in for the back-end SOAP service DalvodexAMService: stock area rows (ids 80000-89999).
-- Several tests each use their own LPNs (noted below), so that the order they run in doesn't matter.

INSERT INTO items (mai_id, mai_owner_id, mai_sku, mai_sku2, mai_description, mai_itemtype_id,
                   mai_uom_handling_id, mai_uom_packing_id, mai_packaging, mai_tolerance,
                   mai_lot, mai_created_date, mai_expiry_date, mai_serial_number, mai_qa_state_default, mai_ean_handling) VALUES
    (80001, 1001, 'SK-500', NULL,    'Tornillo 5 mm',        1, 1, 2, 100, 0, 'N', 'N', 'N', 'N', 1, '7701234580011'),
    (80002, 1001, 'SK-510', 'SK510T','Tuerca 5 mm',          1, 1, 2, 100, 0, 'Y', 'N', 'N', 'N', 1, '7701234580028'),
    (80003, 1001, 'SK-520', NULL,    'Arandela 5 mm',        1, 1, 2, 200, 0, 'Y', 'N', 'Y', 'N', 1, NULL),
    (80004, 1001, 'SK-900', NULL,    'Lector de codigos',    1, 1, NULL, 1, 0, 'N', 'N', 'N', 'Y', 1, '7701234580097'),
    (80005, 1001, 'SK-530', NULL,    'Clavo 2 pulgadas',     1, 1, 2, 500, 0, 'Y', 'N', 'N', 'N', 1, NULL),
    (80011, 2001, 'SKP-10', NULL,    'Tablet 10 pulgadas',   1, 1, 2, 5, 0,   'N', 'N', 'N', 'Y', 4, NULL);

-- Rack positions shelf-level-height[-block], docks SR- (reception) and SD- (dispatch).
INSERT INTO locations (loc_id, loc_depot_id, loc_type, loc_code, loc_description) VALUES
    (80001, 101, 'U', 'S1-1-1',   'Estanteria S1 nivel 1 altura 1'),
    (80002, 101, 'U', 'S1-1-2',   'Estanteria S1 nivel 1 altura 2'),
    (80003, 101, 'U', 'S1-2-1',   'Estanteria S1 nivel 2 altura 1'),
    (80004, 101, 'U', 'S1-2-2',   'Estanteria S1 nivel 2 altura 2'),
    (80005, 101, 'U', 'S2-1-1',   'Estanteria S2 nivel 1 altura 1'),
    (80006, 101, 'U', 'S2-1-1-2', 'Estanteria S2 nivel 1 altura 1 bloque 2'),
    (80007, 101, 'U', 'S2-3-4',   'Estanteria S2 nivel 3 altura 4'),
    (80008, 101, 'P', 'SR-01',    'Muelle de recepcion S1'),
    (80009, 101, 'P', 'SD-01',    'Muelle de despacho S1'),
    (80010, 101, 'U', 'S3-1-1',   'Estanteria S3 nivel 1 altura 1'),
    (80021, 201, 'U', 'S1-1-1',   'Estanteria S1 nivel 1 altura 1'),
    (80022, 201, 'U', 'S1-1-2',   'Estanteria S1 nivel 1 altura 2');

INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id, lpn_interface) VALUES
    (80001, 'LPN0080001', 1001, 101, 2, 80001, NULL),    -- stock queries (S1-1-1), several items
    (80002, 'LPN0080002', 1001, 101, 2, 80001, 'CI'),    -- stock queries (S1-1-1), closed interface
    (80003, 'LPN0080003', 1001, 101, 2, 80002, NULL),
    (80004, 'LPN0080004', 1001, 101, 2, 80008, NULL),    -- on the reception dock
    (80005, 'LPN0080005', 1001, 101, 2, 80008, 'CI'),    -- PW task 80001, closed interface
    (80006, 'LPN0080006', 1001, 101, 2, 80008, NULL),    -- manual putaway
    (80007, 'LPN0080007', 1001, 101, 2, 80003, NULL),    -- relocate
    (80008, 'LPN0080008', 1001, 101, 2, 80004, NULL),    -- transfer source
    (80009, 'LPN0080009', 1001, 101, 2, 80005, 'CI'),    -- transfer destination, and the LPN query
    (80010, 'LPN0080010', 1001, 101, 1, NULL, NULL),     -- new, not placed (transfer and locate)
    (80011, 'LPN0080011', 1001, 101, 2, 80006, NULL),    -- relocate selected lines
    (80012, 'LPN0080012', 1001, 101, 2, 80006, NULL),    -- transfer selected lines
    (80013, 'LPN0080013', 1001, 101, 1, 80007, NULL),    -- transfer selected lines destination
    (80014, 'LPN0080014', 1001, 101, 2, 80008, NULL),    -- PW task 80002, no destination yet
    (80015, 'LPN0080015', 1001, 101, 2, 80008, NULL),    -- PW task 80003 (by hand)
    (80016, 'LPN0080016', 1001, 101, 2, 80008, NULL),    -- manual putaway (by hand)
    (80017, 'LPN0080017', 1001, 101, 2, 80002, NULL),    -- serial query
    (80018, 'LPN0080018', 1001, 101, 2, 80010, NULL),    -- 22 lines, for paging (S3-1-1)
    (80021, 'LPN0080021', 2001, 201, 2, 80021, NULL),
    (80022, 'LPN0080022', 1001, 201, 2, 80022, NULL);

INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qty_booked, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) VALUES
    (80001, 80001, 80001, 500, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80002, 80001, 80002, 300, 50, 1, 'T-01', NULL, NULL, NULL, NULL),
    (80003, 80001, 80003, 1000, 0, 1, 'A-01', NULL, '2027-03-31', NULL, NULL),
    (80004, 80002, 80001, 250, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80005, 80002, 80004, 2, 0, 1, NULL, NULL, NULL, 'SER-8001,SER-8002', NULL),
    (80006, 80003, 80002, 120, 0, 2, 'T-02', NULL, NULL, NULL, NULL),
    (80007, 80004, 80001, 100, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80008, 80005, 80001, 200, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80009, 80005, 80002, 60, 0, 1, 'T-03', NULL, NULL, NULL, NULL),
    (80010, 80006, 80003, 400, 0, 1, 'A-02', NULL, '2027-05-31', NULL, NULL),
    (80011, 80007, 80001, 150, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80012, 80008, 80001, 90, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80013, 80008, 80002, 40, 0, 1, 'T-04', NULL, NULL, NULL, NULL),
    (80014, 80009, 80003, 10, 0, 1, 'A-03', NULL, '2027-06-30', NULL, NULL),
    (80015, 80011, 80003, 70, 0, 1, 'A-04', NULL, '2027-07-31', NULL, NULL),
    (80016, 80012, 80003, 80, 0, 1, 'A-05', NULL, '2027-08-31', NULL, NULL),
    (80017, 80014, 80002, 30, 0, 1, 'T-05', NULL, NULL, NULL, NULL),
    (80018, 80015, 80003, 45, 0, 1, 'A-06', NULL, '2027-09-30', NULL, NULL),
    (80019, 80016, 80001, 75, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80020, 80017, 80004, 3, 0, 1, NULL, NULL, NULL, 'SER-8101,SER-8102,SER-8103', NULL),
    (80021, 80021, 80011, 4, 0, 4, NULL, NULL, NULL, 'TAB-01,TAB-02,TAB-03,TAB-04', NULL),
    (80022, 80022, 80001, 60, 0, 1, NULL, NULL, NULL, NULL, NULL),
    (80023, 80003, 80001, 35, 0, 1, NULL, NULL, NULL, NULL, NULL);

-- PW tasks: the description's second word is the LPN code, tsk_notes the destination code.
INSERT INTO tasks (tsk_id, tsk_owner_id, tsk_depot_id, tsk_task_type, tsk_name, tsk_priority, tsk_state, tsk_description, tsk_notes, tsk_order_id, tsk_user_id) VALUES
    (80001, 1001, 101, 'PW', 'Almacenamiento 80001', 2, 'Activa', 'Ubicar LPN0080005 en S1-2-1', 'S1-2-1', 80001, NULL),
    (80002, 1001, 101, 'PW', 'Almacenamiento 80002', 1, 'Activa', 'Ubicar LPN0080014 en ', NULL, 80002, NULL),
    (80003, 1001, 101, 'PW', 'Almacenamiento 80003', 1, 'Activa', 'Ubicar LPN0080015 en S1-1-2', 'S1-1-2', 80003, NULL),
    (80011, 1001, 201, 'PW', 'Almacenamiento 80011', 1, 'Activa', 'Ubicar LPN0080022 en S1-1-1', 'S1-1-1', 80011, NULL);
INSERT INTO putaway_tasks (pwt_id, pwt_task_id, pwt_lpn_id, pwt_location_type, pwt_location_id, pwt_created_by) VALUES
    (80001, 80001, 80005, 'U', 80003, 'admin'),
    (80002, 80002, 80014, NULL, NULL, 'admin'),
    (80003, 80003, 80015, 'U', 80002, 'admin'),
    (80011, 80011, 80022, 'U', 80021, 'admin');
-- LPN0080018: 22 lines of SK-530, lots P-01 .. P-22, 5 units more each.
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 22)
INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot)
SELECT 80100 + i, 80018, 80005, 5 * i, 1, printf('P-%02d', i) FROM n;

UPDATE items SET mai_price = CASE mai_id WHEN 80001 THEN 150 WHEN 80002 THEN 90 WHEN 80003 THEN 40
    WHEN 80004 THEN 420000 WHEN 80005 THEN 60 WHEN 80011 THEN 850000 END WHERE mai_id BETWEEN 80000 AND 89999;
