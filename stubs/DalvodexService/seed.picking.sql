-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Picking area rows (ids 90000-99999, location codes starting with K).

-- A pallet-complete picking task, once completed, leaves its pallets at its destination.
CREATE TRIGGER picking_pallet_complete AFTER UPDATE OF tsk_state ON tasks
WHEN NEW.tsk_state = 'Completada' AND OLD.tsk_state <> 'Completada' AND NEW.tsk_task_type IN ('PK', 'PZ')
BEGIN
    UPDATE lpns SET lpn_location_id = (SELECT tpk_locationdst_id FROM picking_tasks WHERE tpk_id = NEW.tsk_order_id)
    WHERE lpn_id IN (SELECT lpi_lpn_id FROM picking_task_lines JOIN lpn_items ON lpi_id = tpl_lpnitem_id
                     JOIN picking_tasks ON tpk_id = tpl_pickingtask_id
                     WHERE tpl_pickingtask_id = NEW.tsk_order_id AND tpk_pallet_complete = 'Y' AND tpk_locationdst_id IS NOT NULL);
END;

INSERT INTO locations (loc_id, loc_depot_id, loc_type, loc_code, loc_description) VALUES
    (90001, 101, 'U', 'K1-1-1', 'Estanteria K1 nivel 1 altura 1'),
    (90002, 101, 'U', 'K1-1-2', 'Estanteria K1 nivel 1 altura 2'),
    (90003, 101, 'U', 'K1-2-1', 'Estanteria K1 nivel 2 altura 1'),
    (90004, 101, 'U', 'K2-1-1', 'Estanteria K2 nivel 1 altura 1'),
    (90005, 101, 'P', 'KD-01', 'Muelle de despacho K1'),
    (90006, 101, 'P', 'KD-02', 'Muelle de despacho K2'),
    (90007, 101, 'T', 'KT-01', 'Zona de alistamiento K'),
    (90011, 201, 'U', 'K1-1-1', 'Estanteria K1 nivel 1 altura 1'),
    (90012, 201, 'P', 'KD-01', 'Muelle de despacho K1');

INSERT INTO item_uoms (itu_id, itu_item_id, itu_uom_id, itu_each_value, itu_ean_code, itu_default) VALUES
    (90001, 5001, 1, 1, '7701234500011', 'Y'), (90002, 5001, 2, 24, '17701234500018', 'N'),
    (90003, 5002, 1, 1, '7701234500028', 'Y'), (90004, 5002, 2, 12, '17701234500025', 'N'),
    (90005, 5003, 3, 1, NULL, 'Y'),
    (90006, 6001, 1, 1, '7709876500017', 'Y'), (90007, 6001, 2, 10, '17709876500014', 'N');

-- LPNs: 90001-90003 line picking, 90004-90005 pallet picking, 90006-90007 pallet moves,
-- 90008-90009 and 90012 at the dispatch dock, 90010-90011 replacement stock; 9002x tests.
INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id, lpn_interface) VALUES
    (90001, 'LPN0090001', 1001, 101, 2, 90001, NULL),
    (90002, 'LPN0090002', 1001, 101, 2, 90002, NULL),
    (90003, 'LPN0090003', 1001, 101, 2, 90003, NULL),
    (90004, 'LPN0090004', 1001, 101, 2, 90004, NULL),
    (90005, 'LPN0090005', 1001, 101, 2, 90001, NULL),
    (90006, 'LPN0090006', 1001, 101, 2, 90004, NULL),
    (90007, 'LPN0090007', 1001, 101, 2, 90003, NULL),
    (90008, 'LPN0090008', 1001, 101, 2, 90005, NULL),
    (90009, 'LPN0090009', 1001, 101, 2, 90005, NULL),
    (90010, 'LPN0090010', 1001, 101, 2, 90002, NULL),
    (90011, 'LPN0090011', 1001, 101, 2, 90003, NULL),
    (90012, 'LPN0090012', 1001, 101, 2, 90006, NULL),
    (90020, 'LPN0090020', 2001, 201, 2, 90011, NULL),
    (90021, 'LPN0090021', 1001, 101, 2, 90001, NULL),
    (90022, 'LPN0090022', 1001, 101, 2, 90002, NULL),
    (90023, 'LPN0090023', 1001, 101, 2, 90004, NULL),
    (90024, 'LPN0090024', 1001, 101, 2, 90003, NULL),
    (90025, 'LPN0090025', 1001, 101, 2, 90005, NULL),
    (90026, 'LPN0090026', 1001, 101, 2, 90006, NULL),
    (90027, 'LPN0090027', 1001, 101, 2, 90002, NULL),
    (90028, 'LPN0090028', 1001, 101, 2, 90003, NULL),
    (90029, 'LPN0090029', 1001, 101, 2, 90001, NULL);
INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) VALUES
    (90001, 90001, 5001, 96, 1, NULL, NULL, NULL, NULL, NULL),
    (90002, 90001, 5002, 24, 1, 'L-K01', '2026-03-01', '2027-03-01', NULL, NULL),
    (90003, 90002, 5001, 48, 1, NULL, NULL, NULL, NULL, NULL),
    (90004, 90003, 5002, 36, 1, 'L-K02', '2026-04-01', '2027-04-01', NULL, NULL),
    (90005, 90004, 5001, 120, 1, NULL, NULL, NULL, NULL, NULL),
    (90006, 90005, 5002, 60, 1, 'L-K03', '2026-05-01', '2027-05-01', NULL, NULL),
    (90007, 90006, 5001, 48, 1, NULL, NULL, NULL, NULL, NULL),
    (90008, 90007, 5002, 24, 1, 'L-K04', '2026-05-10', '2027-05-10', NULL, NULL),
    (90009, 90008, 5001, 30, 1, NULL, NULL, NULL, NULL, NULL),
    (90010, 90008, 5002, 12, 1, 'L-K05', '2026-06-01', '2027-06-01', NULL, NULL),
    (90011, 90009, 5001, 20, 1, NULL, NULL, NULL, NULL, NULL),
    (90012, 90010, 5001, 40, 1, NULL, NULL, NULL, NULL, NULL),
    (90013, 90011, 5001, 25, 1, NULL, NULL, NULL, NULL, NULL),
    (90014, 90012, 5001, 10, 1, NULL, NULL, NULL, NULL, NULL),
    (90020, 90020, 6001, 5, 4, NULL, NULL, NULL, 'SN-K1,SN-K2,SN-K3,SN-K4,SN-K5', NULL),
    (90021, 90021, 5001, 50, 1, NULL, NULL, NULL, NULL, NULL),
    (90022, 90022, 5002, 30, 1, 'L-K06', '2026-06-10', '2027-06-10', NULL, NULL),
    (90023, 90023, 5001, 72, 1, NULL, NULL, NULL, NULL, NULL),
    (90024, 90024, 5001, 36, 1, NULL, NULL, NULL, NULL, NULL),
    (90025, 90025, 5001, 15, 1, NULL, NULL, NULL, NULL, NULL),
    (90026, 90026, 5001, 8, 1, NULL, NULL, NULL, NULL, NULL),
    (90027, 90027, 5001, 30, 1, NULL, NULL, NULL, NULL, NULL),
    (90028, 90028, 5002, 18, 1, 'L-K07', '2026-07-01', '2027-07-01', NULL, NULL),
    (90029, 90029, 5001, 3, 1, NULL, NULL, NULL, 'SN-K10,SN-K11,SN-K12', NULL);

-- Tasks: 90001-90002 pallet picking, 90003-90004 line picking, 90005-90006 pallet moves,
-- 90007-90008 dispatch by LPN, 90009-90010 dispatch by box count; 9002x are used by the tests.
INSERT INTO tasks (tsk_id, tsk_owner_id, tsk_depot_id, tsk_task_type, tsk_name, tsk_priority, tsk_description, tsk_notes, tsk_order_id, tsk_ref_id) VALUES
    (90001, 1001, 101, 'PK', 'Alistamiento K-101', 2, 'Pallet completo LPN0090004 a KD-01', 'KD-01', 90001, NULL),
    (90002, 1001, 101, 'PK', 'Alistamiento K-102', 2, 'Pallet completo LPN0090005 a KD-02', 'KD-02', 90002, NULL),
    (90003, 1001, 101, 'PK', 'Alistamiento K-103', 1, 'Pedido K-103, 3 lineas', 'KD-01', 90003, NULL),
    (90004, 1001, 101, 'PZ', 'Alistamiento zona K-104', 1, 'Zona K2, 2 lineas', 'KD-02', 90004, NULL),
    (90005, 1001, 101, 'PC', 'Movimiento pallet K-105', 3, 'Mover LPN0090006 a KD-01', 'KD-01', 90005, NULL),
    (90006, 1001, 101, 'PC', 'Movimiento pallet K-106', 3, 'Mover LPN0090007 a cualquier ubicacion', 'Libre', 90006, NULL),
    (90007, 1001, 101, 'OB', 'Despacho K-107', 1, 'Despacho por LPN pedido K-107', 'KD-01', 90007, 1),
    (90008, 1001, 101, 'OB', 'Despacho K-108', 1, 'Despacho por LPN pedido K-108', 'KD-02', 90008, 1),
    (90009, 1001, 101, 'OB', 'Despacho K-109', 1, 'Despacho por cajas K-109', 'KD-01', 90009, 2),
    (90010, 1001, 101, 'OB', 'Despacho K-110', 1, 'Despacho por cajas K-110', 'KD-02', 90010, 2),
    (90011, 2001, 201, 'PK', 'Alistamiento K-111', 1, 'Pedido K-111 Bogota', 'KD-01', 90011, NULL),
    (90021, 1001, 101, 'PK', 'Prueba K-121', 1, 'Pallet completo LPN0090023', 'KD-01', 90021, NULL),
    (90022, 1001, 101, 'PK', 'Prueba K-122', 1, 'Pedido K-122', 'KD-01', 90022, NULL),
    (90023, 1001, 101, 'PC', 'Prueba K-123', 1, 'Mover LPN0090024 a KD-02', 'KD-02', 90023, NULL),
    (90024, 1001, 101, 'OB', 'Prueba K-124', 1, 'Despacho por LPN K-124', 'KD-01', 90024, 1),
    (90025, 1001, 101, 'OB', 'Prueba K-125', 1, 'Despacho por cajas K-125', 'KD-01', 90025, 2),
    (90026, 1001, 101, 'PK', 'Prueba K-126', 1, 'Pedido K-126', 'KD-01', 90026, NULL),
    (90027, 1001, 101, 'PK', 'Prueba K-127', 1, 'Pallet completo LPN0090028', 'KD-02', 90027, NULL),
    (90028, 1001, 101, 'OB', 'Prueba K-128', 1, 'Despacho por LPN K-128', 'KD-02', 90028, 1),
    (90029, 1001, 101, 'PK', 'Prueba K-129', 1, 'Pedido K-129 con seriales', 'KD-01', 90029, NULL);

INSERT INTO picking_tasks (tpk_id, tpk_task_id, tpk_pallet_complete, tpk_validate_lpn, tpk_validate_sku, tpk_validate_location, tpk_locationdst_id) VALUES
    (90001, 90001, 'Y', 'Y', 'N', 'Y', 90005),
    (90002, 90002, 'Y', 'Y', 'Y', 'N', 90006),
    (90003, 90003, 'N', 'Y', 'Y', 'Y', 90005),
    (90004, 90004, 'N', 'N', 'Y', 'N', 90006),
    (90011, 90011, 'N', 'N', 'N', 'N', 90012),
    (90021, 90021, 'Y', 'Y', 'N', 'N', 90005),
    (90022, 90022, 'N', 'Y', 'Y', 'N', 90005),
    (90026, 90026, 'N', 'Y', 'Y', 'N', 90005),
    (90027, 90027, 'Y', 'Y', 'Y', 'N', 90006),
    (90029, 90029, 'N', 'N', 'N', 'N', 90005);
INSERT INTO picking_task_lines (tpl_id, tpl_pickingtask_id, tpl_sequence, tpl_lpnitem_id, tpl_qty) VALUES
    (90001, 90001, 1, 90005, 120),
    (90002, 90002, 1, 90006, 60),
    (90003, 90003, 1, 90001, 30),
    (90004, 90003, 2, 90004, 12),
    (90005, 90003, 3, 90003, 24),
    (90006, 90004, 1, 90002, 10),
    (90007, 90004, 2, 90001, 6),
    (90011, 90011, 1, 90020, 2),
    (90021, 90021, 1, 90023, 72),
    (90022, 90022, 1, 90021, 20),
    (90023, 90022, 2, 90022, 12),
    (90026, 90026, 1, 90027, 10),
    (90027, 90027, 1, 90028, 18),
    (90029, 90029, 1, 90029, 2);

INSERT INTO pallet_tasks (tpc_id, tpc_task_id, tpc_lpn_id, tpc_locationdst_id) VALUES
    (90005, 90005, 90006, 90005),
    (90006, 90006, 90007, NULL),
    (90023, 90023, 90024, 90006);

INSERT INTO outbound_tasks (tob_id, tob_task_id, tob_orders, tob_boxes, tob_boxes_saldos) VALUES
    (90007, 90007, 1, 0, 0),
    (90008, 90008, 1, 0, 0),
    (90009, 90009, 2, 3, 1),
    (90010, 90010, 1, 2, 0),
    (90024, 90024, 1, 0, 0),
    (90025, 90025, 3, 4, 2),
    (90028, 90028, 1, 0, 0);
INSERT INTO outbound_task_items (oti_id, oti_tob_id, oti_item_id, oti_qty) VALUES
    (90007, 90007, 5001, 50), (90008, 90007, 5002, 12),
    (90009, 90008, 5001, 10),
    (90010, 90009, 5001, 84), (90011, 90009, 5002, 12),
    (90012, 90010, 5001, 48),
    (90024, 90024, 5001, 20),
    (90025, 90025, 5001, 100), (90026, 90025, 5002, 30),
    (90028, 90028, 5001, 10);
