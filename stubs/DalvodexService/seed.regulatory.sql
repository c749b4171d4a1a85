-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Regulatory work rows (ids 120000-129999, location codes beginning with G). The work tasks
-- point at the inbound area's receiving they came from (tsk_order_id = its order, tsk_ref_id = its
-- inbound task), where RegulatoryCodeFrm looks the item codes up.
INSERT INTO task_types (ttt_id, ttt_code, ttt_name) VALUES (120001, 'TR', 'Trabajos regulatorios');

INSERT INTO locations (loc_id, loc_depot_id, loc_type, loc_code, loc_description) VALUES
    (120001, 101, 'U', 'G1-1-1', 'Estanteria G1 nivel 1 altura 1 (trabajos)'),
    (120002, 101, 'P', 'GM-01', 'Muelle de trabajos 1'),
    (120003, 201, 'U', 'G1-1-1', 'Estanteria G1 nivel 1 altura 1 (trabajos)');

INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id, lpn_interface) VALUES
    (120001, 'LPN0120001', 1001, 101, 2, 120001, NULL),
    (120002, 'LPN0120002', 1001, 101, 2, 120002, NULL),
    (120003, 'LPN0120003', 2001, 201, 2, 120003, NULL);
INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) VALUES
    (120001, 120001, 5001, 24, 1, NULL, NULL, NULL, NULL, NULL),
    (120002, 120001, 5002, 12, 1, 'LG01', '2026-03-01', '2027-03-01', NULL, NULL),
    (120003, 120002, 5002, 36, 1, 'LG02', '2026-04-01', '2027-04-01', NULL, NULL),
    (120004, 120002, 70001, 20, 1, NULL, NULL, NULL, NULL, NULL),
    (120005, 120003, 70101, 10, 4, NULL, NULL, NULL, NULL, NULL);

INSERT INTO tasks (tsk_id, tsk_owner_id, tsk_depot_id, tsk_task_type, tsk_name, tsk_priority, tsk_state, tsk_description, tsk_notes, tsk_order_id, tsk_ref_id) VALUES
    (120001, 1001, 101, 'TR', 'Trabajos LPN0120001', 1, 'Activa', 'Trabajos regulatorios LPN0120001', 'G1-1-1', 70001, 70001),
    (120002, 1001, 101, 'TR', 'Trabajos LPN0120002', 1, 'Activa', 'Trabajos regulatorios LPN0120002', 'GM-01', 70001, 70001),
    (120003, 2001, 201, 'TR', 'Trabajos LPN0120003', 1, 'Activa', 'Trabajos regulatorios LPN0120003', 'G1-1-1', 70021, 70021);

INSERT INTO inboundwork_tasklines (iwl_id, iwl_task_id, iwl_lpn_id, iwl_lpi_id, iwl_work_name, iwl_worked) VALUES
    (120001, 120001, 120001, 120001, 'Etiquetado en espanol', 'N'),
    (120002, 120001, 120001, 120001, 'Registro sanitario', 'Y'),
    (120003, 120001, 120001, 120002, 'Etiquetado en espanol', 'N'),
    (120004, 120001, 120001, 120002, 'Registro INVIMA', 'N'),
    (120005, 120001, 120001, 120002, 'Lote y vencimiento visibles', 'N'),
    (120006, 120002, 120002, 120003, 'Etiquetado en espanol', 'N'),
    (120007, 120002, 120002, 120003, 'Registro INVIMA', 'N'),
    (120008, 120002, 120002, 120004, 'Etiqueta de composicion textil', 'N'),
    (120009, 120003, 120003, 120005, 'Homologacion CRC', 'N'),
    (120010, 120003, 120003, 120005, 'Etiquetado en espanol', 'Y');
