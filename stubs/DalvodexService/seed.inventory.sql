-- Stand-in for the back-end SOAP service DalvodexAMService: inventory area rows (ids 110000-119999).
-- The tests use their own tasks (noted below), so that the order they run in doesn't matter.

INSERT INTO items (mai_id, mai_owner_id, mai_sku, mai_sku2, mai_description, mai_itemtype_id,
                   mai_uom_handling_id, mai_uom_packing_id, mai_packaging, mai_tolerance,
                   mai_lot, mai_created_date, mai_expiry_date, mai_serial_number, mai_qa_state_default, mai_ean_handling) VALUES
    (110001, 1001, 'VI-100', NULL, 'Pila AA alcalina',   1, 1, 2, 10, 0, 'N', 'N', 'N', 'N', 1, '7701234110016'),
    (110002, 1001, 'VI-200', NULL, 'Linterna LED',       1, 1, NULL, 1, 0, 'N', 'N', 'N', 'Y', 1, NULL),
    (110003, 1001, 'VI-300', NULL, 'Leche en polvo 1 kg', 2, 1, 2, 6, 0, 'Y', 'Y', 'Y', 'N', 1, NULL);

INSERT INTO locations (loc_id, loc_depot_id, loc_type, loc_code, loc_description) VALUES
    (110001, 101, 'U', 'V1-1-1', 'Estanteria V1 nivel 1 altura 1'),
    (110002, 101, 'U', 'V1-1-2', 'Estanteria V1 nivel 1 altura 2'),
    (110003, 101, 'U', 'V1-2-1', 'Estanteria V1 nivel 2 altura 1'),
    (110004, 101, 'U', 'V1-2-2', 'Estanteria V1 nivel 2 altura 2'),
    (110005, 101, 'U', 'V2-1-1', 'Estanteria V2 nivel 1 altura 1'),
    (110006, 101, 'U', 'V2-1-2', 'Estanteria V2 nivel 1 altura 2'),
    (110007, 101, 'U', 'V3-1-1', 'Estanteria V3 nivel 1 altura 1'),
    (110008, 101, 'U', 'V3-1-2', 'Estanteria V3 nivel 1 altura 2'),
    (110021, 201, 'U', 'V1-1-1', 'Estanteria V1 nivel 1 altura 1');

INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id, lpn_interface) VALUES
    (110001, 'LPN0110001', 1001, 101, 2, 110001, NULL),
    (110002, 'LPN0110002', 1001, 101, 2, 110002, NULL),
    (110003, 'LPN0110003', 1001, 101, 2, 110003, NULL),
    (110004, 'LPN0110004', 1001, 101, 2, 110005, NULL),
    (110005, 'LPN0110005', 1001, 101, 2, 110006, NULL),
    (110006, 'LPN0110006', 1001, 101, 2, 110007, NULL),
    (110007, 'LPN0110007', 1001, 101, 2, 110008, NULL),
    (110008, 'LPN0110008', 1001, 101, 2, 110007, NULL),
    (110009, 'LPN0110009', 1001, 101, 2, 110008, NULL),
    (110010, 'LPN0110010', 2001, 201, 2, 110021, NULL);
INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) VALUES
    (110001, 110001, 5001,   48, 1, NULL, NULL, NULL, NULL, NULL),
    (110002, 110001, 110003, 24, 1, 'LV01', '2026-03-01', '2027-03-01', NULL, NULL),
    (110003, 110002, 110001, 30, 1, NULL, NULL, NULL, NULL, NULL),
    (110004, 110002, 110002, 2, 1, NULL, NULL, NULL, 'LT-001,LT-002', NULL),
    (110005, 110003, 5003,   80.5, 1, 'G02', NULL, '2027-08-31', NULL, 80.5),
    (110006, 110004, 110001, 40, 1, NULL, NULL, NULL, NULL, NULL),
    (110007, 110004, 110003, 12, 1, 'LV02', '2026-04-01', '2027-04-01', NULL, NULL),
    (110008, 110005, 5001,   60, 1, NULL, NULL, NULL, NULL, NULL),
    (110009, 110005, 110001, 25, 1, NULL, NULL, NULL, NULL, NULL),
    (110010, 110006, 110001, 200, 1, NULL, NULL, NULL, NULL, NULL),
    (110011, 110007, 110001, 5, 1, NULL, NULL, NULL, NULL, NULL),
    (110012, 110008, 110003, 60, 1, 'LV03', '2026-05-01', '2027-05-01', NULL, NULL),
    (110013, 110010, 6002,   100, 4, NULL, NULL, NULL, NULL, NULL);

INSERT INTO tasks (tsk_id, tsk_owner_id, tsk_depot_id, tsk_task_type, tsk_name, tsk_priority, tsk_description, tsk_notes, tsk_order_id, tsk_ref_id) VALUES
    (110001, 1001, 101, 'WC', 'Inventario V1',        2, 'Conteo de estanterias V1', 'V1-1-1 a V1-2-2', NULL, 110101),
    (110002, 1001, 101, 'WC', 'Inventario prueba V1', 3, 'Conteo de prueba',          'V1-1-1 a V1-2-2', NULL, 110102),
    (110003, 1001, 101, 'WC', 'Inventario prueba V2', 3, 'Conteo de prueba',          'V1-2-2 y V2-1-1', NULL, 110103),
    (110004, 1001, 101, 'WR', 'Reconteo V2-1-1',      2, 'Reconteo LPN0110004',       'V2-1-1', NULL, NULL),
    (110005, 1001, 101, 'WR', 'Reconteo prueba',      3, 'Reconteo LPN0110004',       'V2-1-1', NULL, NULL),
    (110006, 1001, 101, 'CC', 'Conteo ciclico V2-1-2', 2, 'Conteo ciclico LPN0110005', 'V2-1-2', NULL, NULL),
    (110007, 1001, 101, 'CC', 'Conteo ciclico prueba', 3, 'Conteo ciclico LPN0110005', 'V2-1-2', NULL, NULL),
    (110008, 1001, 101, 'RP', 'Reabastecer V3-1-2',   2, 'Reabastecimiento VI-100',   'V3-1-2', 110401, NULL),
    (110009, 1001, 101, 'RP', 'Reabastecer prueba',   3, 'Reabastecimiento VI-300',   'V3-1-2', 110402, NULL),
    (110010, 2001, 201, 'WC', 'Inventario Bogota',    2, 'Conteo Bogota',             'V1-1-1', NULL, 110104),
    (110011, 1001, 101, 'WC', 'Inventario prueba V3', 3, 'Conteo de prueba',          'V1-1-1', NULL, 110105);

-- Inventory tasks and their locations: 110101 (task 110001) for a user, 110102 (task 110002) for the count
-- test, 110103 (task 110003) for the unexpected-count test, 110104 (task 110010) in Bogota, 110105 (task 110011)
-- for the unit test.
INSERT INTO inventory_tasks (int_id, int_owner_id, int_depot_id, int_description) VALUES
    (110101, 1001, 101, 'Inventario estanterias V1'),
    (110102, 1001, 101, 'Inventario de prueba V1'),
    (110103, 1001, 101, 'Inventario de prueba V2'),
    (110104, 2001, 201, 'Inventario Bogota V1'),
    (110105, 1001, 101, 'Inventario de prueba V3');
INSERT INTO inventory_task_lines (intl_id, intl_inv_task_id, intl_location_id, intl_sequence) VALUES
    (110101, 110101, 110001, 1), (110102, 110101, 110002, 2), (110103, 110101, 110003, 3), (110104, 110101, 110004, 4),
    (110111, 110102, 110001, 1), (110112, 110102, 110002, 2), (110113, 110102, 110004, 3),
    (110121, 110103, 110004, 1), (110122, 110103, 110005, 2),
    (110131, 110104, 110021, 1),
    (110141, 110105, 110001, 1);

-- Recounts: 110201 (task 110004) for a user and the test that starts it twice, 110202 (task 110005) for the
-- recount test.
INSERT INTO inventory_task_recounts (itrc_id, itrc_task_id, itrc_lpi_id) VALUES (110201, 110004, 110006), (110202, 110005, 110007);
-- Cycle counts: 110301 (task 110006) for a user, 110302 (task 110007) for the cycle count test.
INSERT INTO cycle_counting_tasks (cyct_id, cyct_task_id, cyct_lpi_id) VALUES (110301, 110006, 110008), (110302, 110007, 110009);
-- Replenishments: 110401 (task 110008) for a user, 110402 (task 110009) for the replenishment test.
INSERT INTO replenish_tasks (trp_id, trp_owner_id, trp_depot_id, trp_lpi_src_id, trp_lpn_dst_id, trp_qty_request) VALUES
    (110401, 1001, 101, 110010, 110007, 20),
    (110402, 1001, 101, 110012, 110009, 15);
