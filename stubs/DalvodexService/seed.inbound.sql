-- Stand-in for the back-end SOAP service DalvodexAMService: rows of the task-list and inbound area
-- (ids 70000-79999, new location codes begin with 'I').

-- Receiving docks and a traffic area.
INSERT INTO locations (loc_id, loc_depot_id, loc_type, loc_code, loc_description) VALUES
    (70001, 101, 'P', 'IR-01', 'Muelle de recepcion I1'),
    (70002, 101, 'P', 'IR-02', 'Muelle de recepcion I2'),
    (70003, 101, 'P', 'IR-03', 'Muelle de recepcion I3'),
    (70004, 101, 'T', 'IT-01', 'Zona de transito I'),
    (70011, 201, 'P', 'IR-01', 'Muelle de recepcion I1');

-- Items of this area: with attributes, serial-tracked, with regulatory works, weighed.
INSERT INTO items (mai_id, mai_owner_id, mai_sku, mai_sku2, mai_description, mai_itemtype_id,
                   mai_uom_handling_id, mai_uom_packing_id, mai_packaging, mai_tolerance,
                   mai_lot, mai_created_date, mai_expiry_date, mai_serial_number, mai_qa_state_default, mai_ean_handling) VALUES
    (70001, 1001, 'IN-100', 'IN100B', 'Camiseta algodon',        1, 1, 2, 10, 0, 'N', 'N', 'N', 'N', 1, '7701234570011'),
    (70002, 1001, 'IN-200', NULL,     'Tableta 10 pulgadas',     1, 1, 2, 5,  0, 'N', 'N', 'N', 'Y', 1, '7701234570028'),
    (70003, 1001, 'IN-300', NULL,     'Alcohol antiseptico 1 L', 2, 1, 2, 12, 0, 'Y', 'Y', 'Y', 'N', 1, '7701234570035'),
    (70004, 1001, 'IN-400', NULL,     'Harina de trigo a granel', 2, 3, NULL, 1, 5, 'Y', 'N', 'N', 'N', 1, NULL),
    (70101, 2001, 'IP-10',  NULL,     'Audifonos inalambricos',  1, 1, 2, 20, 0, 'N', 'N', 'N', 'N', 4, '7709876570015');

INSERT INTO item_lists (ilt_id, ilt_name) VALUES (70001, 'Colores'), (70002, 'Tallas');
INSERT INTO item_list_values (ilv_id, ilv_list_id, ilv_code, ilv_description, ilv_sequence) VALUES
    (70001, 70001, 'RO', 'Rojo', 1), (70002, 70001, 'AZ', 'Azul', 2), (70003, 70001, 'NE', 'Negro', 3),
    (70011, 70002, 'S', 'Pequena', 1), (70012, 70002, 'M', 'Mediana', 2), (70013, 70002, 'L', 'Grande', 3);
INSERT INTO item_attributes (iat_id, iat_item_id, iat_name, iat_list_id, iat_default_value, iat_read_only, iat_required, iat_sequence) VALUES
    (70001, 70001, 'Color', 70001, NULL, 'N', 'Y', 1),
    (70002, 70001, 'Talla', 70002, 70012, 'N', 'N', 2);

INSERT INTO item_inbound_works (iwk_id, iwk_item_id, iwk_owner_id, iwk_depot_id, iwk_name) VALUES
    (70001, 70003, 1001, 101, 'Verificar registro sanitario INVIMA'),
    (70002, 70003, 1001, 101, 'Etiquetar con rotulo de producto inflamable');

INSERT INTO inbound_types (ibt_id, ibt_owner_id, ibt_depot_id, ibt_code, ibt_description) VALUES
    (70001, 1001, 101, 'CN', 'Compra nacional'), (70002, 1001, 101, 'IM', 'Importacion'),
    (70003, 1001, 101, 'DV', 'Devolucion de cliente'), (70011, 2001, 201, 'CN', 'Compra nacional');
INSERT INTO providers (prv_id, prv_owner_id, prv_uid, prv_name, prv_state, prv_city_id) VALUES
    (70001, 1001, '800100200-1', 'Textiles del Valle', 'A', 1),
    (70002, 1001, '800300400-2', 'Electronica Andina', 'A', 2),
    (70003, 1001, '800500600-3', 'Quimicos del Pacifico', 'A', 1),
    (70004, 1001, '800700800-4', 'Molinos Unidos', 'A', 2),
    (70005, 1001, '800900100-5', 'Papeleria Central', 'I', 1),
    (70011, 2001, '900100200-1', 'Importadora Pacifico', 'A', 2);
INSERT INTO inbound_order_states (ios_code, ios_description) VALUES
    ('PE', 'Pendiente'), ('PR', 'En recepcion'), ('CE', 'Cerrado');

INSERT INTO inbound_orders (ibo_id, ibo_owner_id, ibo_depot_id, ibo_order, ibo_order2, ibo_purchase_order, ibo_invoice,
                            ibo_order_date, ibo_service_date, ibo_provider_id, ibo_inboundtype_id, ibo_state, ibo_note, ibo_created_by, ibo_created_on) VALUES
    (70001, 1001, 101, 'OC-IN-0001', 'REF-1', 'PO-5501', 'FV-1001', '2026-12-01', '2026-12-15', 70001, 70001, 'PE', 'Camisetas y cuadernos', 'admin', '2026-12-01 08:00:00'),
    (70002, 1001, 101, 'OC-IN-0002', 'REF-2', 'PO-5502', 'FV-1002', '2026-12-02', '2026-12-15', 70002, 70002, 'PE', 'Tabletas', 'admin', '2026-12-02 08:00:00'),
    (70003, 1001, 101, 'OC-IN-0003', 'REF-3', 'PO-5503', 'FV-1003', '2026-12-03', '2026-12-16', 70003, 70001, 'PE', 'Alcohol', 'admin', '2026-12-03 08:00:00'),
    (70004, 1001, 101, 'OC-IN-0004', 'REF-4', 'PO-5504', 'FV-1004', '2026-12-04', '2026-12-16', 70004, 70001, 'PR', 'Harina', 'admin', '2026-12-04 08:00:00'),
    (70005, 1001, 101, 'OC-IN-0005', NULL,    'PO-5505', NULL,      '2026-12-05', '2026-12-17', 70001, 70003, 'PR', NULL,      'admin', '2026-12-05 08:00:00'),
    (70006, 1001, 101, 'OC-IN-0006', NULL,    'PO-5506', NULL,      '2026-12-06', '2026-12-17', 70002, 70001, 'PE', NULL,      'admin', '2026-12-06 08:00:00'),
    (70007, 1001, 101, 'OC-IN-0007', NULL,    'PO-5507', NULL,      '2026-12-07', '2026-12-18', 70003, 70001, 'PE', NULL,      'admin', '2026-12-07 08:00:00'),
    (70008, 1001, 101, 'OC-IN-0008', NULL,    'PO-5508', NULL,      '2026-12-08', '2026-12-18', 70004, 70002, 'PE', NULL,      'admin', '2026-12-08 08:00:00'),
    (70009, 1001, 101, 'OC-IN-0009', NULL,    'PO-5509', NULL,      '2026-12-09', '2026-12-19', 70001, 70001, 'PE', NULL,      'admin', '2026-12-09 08:00:00'),
    (70010, 1001, 101, 'OC-IN-0010', NULL,    'PO-5510', NULL,      '2026-12-10', '2026-12-19', 70002, 70001, 'PE', NULL,      'admin', '2026-12-10 08:00:00'),
    (70011, 1001, 101, 'OC-IN-0011', NULL,    'PO-5511', NULL,      '2026-12-11', '2026-12-20', 70003, 70001, 'PE', NULL,      'admin', '2026-12-11 08:00:00'),
    (70012, 1001, 101, 'OC-IN-0012', NULL,    'PO-5512', NULL,      '2026-12-12', '2026-12-20', 70004, 70001, 'PE', NULL,      'admin', '2026-12-12 08:00:00'),
    (70021, 2001, 201, 'OC-IP-0021', NULL,    'PO-9021', NULL,      '2026-12-05', '2026-12-21', 70011, 70011, 'PE', NULL,      'admin', '2026-12-05 08:00:00');

INSERT INTO inbound_order_lines (iol_id, iol_order_id, iol_item_id, iol_qty, iol_qty_received, iol_qa_state_id, iol_lot, iol_created_date, iol_expiry_date, iol_lpn_code) VALUES
    (70001, 70001, 70001, 50, 0, 1, NULL, NULL, NULL, NULL),
    (70002, 70001, 5001, 48, 0, 1, NULL, NULL, NULL, NULL),
    (70003, 70001, 5002, 24, 0, 1, 'L2310', '2026-11-01', '2027-11-01', NULL),
    (70004, 70002, 70002, 3, 0, 1, NULL, NULL, NULL, NULL),
    (70005, 70002, 70001, 20, 0, 1, NULL, NULL, NULL, NULL),
    (70006, 70003, 70003, 36, 0, 1, 'AL-77', '2026-10-01', '2028-10-01', NULL),
    (70007, 70004, 70004, 500, 100, 1, 'H-01', NULL, NULL, NULL),
    (70008, 70005, 70001, 30, 10, 1, NULL, NULL, NULL, NULL),
    (70009, 70006, 5001, 96, 0, 1, NULL, NULL, NULL, NULL),
    (70010, 70007, 70003, 12, 0, 1, 'AL-78', '2026-10-15', '2028-10-15', NULL),
    (70011, 70008, 5002, 12, 0, 1, 'L2311', '2026-11-15', '2027-11-15', NULL),
    (70012, 70009, 70001, 40, 0, 1, NULL, NULL, NULL, NULL),
    (70013, 70010, 70002, 2, 0, 1, NULL, NULL, NULL, NULL),
    (70014, 70011, 5001, 24, 0, 1, NULL, NULL, NULL, NULL),
    (70015, 70012, 70001, 10, 0, 1, NULL, NULL, NULL, NULL),
    (70021, 70021, 70101, 60, 0, 4, NULL, NULL, NULL, NULL);

INSERT INTO inbound_tasks (tib_id, tib_order_id, tib_dock_id) VALUES
    (70001, 70001, 70001), (70002, 70002, 70001), (70003, 70003, 70002), (70004, 70004, 70002),
    (70005, 70005, 70003), (70006, 70006, 70003), (70007, 70007, 70001), (70008, 70008, 70002),
    (70009, 70009, 70003), (70010, 70010, 70001), (70011, 70011, 70002), (70012, 70012, 70003),
    (70021, 70021, 70011);

-- IB tasks: tsk_order_id = inbound order, tsk_ref_id = inbound task (tib_id), notes = dock.
INSERT INTO tasks (tsk_id, tsk_owner_id, tsk_depot_id, tsk_task_type, tsk_name, tsk_priority, tsk_state, tsk_description,
                   tsk_notes, tsk_order_id, tsk_ref_id, tsk_user_id, tsk_enabled_date, tsk_started_date) VALUES
    (70001, 1001, 101, 'IB', 'Recepcion OC-IN-0001', 1, 'Activa',     'Recibir OC-IN-0001 de Textiles del Valle',    'IR-01', 70001, 70001, NULL, '2026-12-01 08:00:00', NULL),
    (70002, 1001, 101, 'IB', 'Recepcion OC-IN-0002', 1, 'Activa',     'Recibir OC-IN-0002 de Electronica Andina',    'IR-01', 70002, 70002, NULL, '2026-12-02 08:00:00', NULL),
    (70003, 1001, 101, 'IB', 'Recepcion OC-IN-0003', 2, 'Activa',     'Recibir OC-IN-0003 de Quimicos del Pacifico', 'IR-02', 70003, 70003, NULL, '2026-12-03 08:00:00', NULL),
    (70004, 1001, 101, 'IB', 'Recepcion OC-IN-0004', 2, 'En proceso', 'Recibir OC-IN-0004 de Molinos Unidos',        'IR-02', 70004, 70004, 1,    '2026-12-04 08:00:00', '2026-12-04 09:00:00'),
    (70005, 1001, 101, 'IB', 'Recepcion OC-IN-0005', 3, 'Pausada',    'Recibir OC-IN-0005 de Textiles del Valle',    'IR-03', 70005, 70005, 1,    '2026-12-05 08:00:00', '2026-12-05 09:00:00'),
    (70006, 1001, 101, 'IB', 'Recepcion OC-IN-0006', 1, 'Activa',     'Recibir OC-IN-0006 de Electronica Andina',    'IR-03', 70006, 70006, NULL, '2026-12-06 08:00:00', NULL),
    (70007, 1001, 101, 'IB', 'Recepcion OC-IN-0007', 1, 'Activa',     'Recibir OC-IN-0007 de Quimicos del Pacifico', 'IR-01', 70007, 70007, NULL, '2026-12-07 08:00:00', NULL),
    (70008, 1001, 101, 'IB', 'Recepcion OC-IN-0008', 1, 'Activa',     'Recibir OC-IN-0008 de Molinos Unidos',        'IR-02', 70008, 70008, NULL, '2026-12-08 08:00:00', NULL),
    (70009, 1001, 101, 'IB', 'Recepcion OC-IN-0009', 1, 'Activa',     'Recibir OC-IN-0009 de Textiles del Valle',    'IR-03', 70009, 70009, NULL, '2026-12-09 08:00:00', NULL),
    (70010, 1001, 101, 'IB', 'Recepcion OC-IN-0010', 1, 'Activa',     'Recibir OC-IN-0010 de Electronica Andina',    'IR-01', 70010, 70010, NULL, '2026-12-10 08:00:00', NULL),
    (70011, 1001, 101, 'IB', 'Recepcion OC-IN-0011', 1, 'Activa',     'Recibir OC-IN-0011 de Quimicos del Pacifico', 'IR-02', 70011, 70011, 2,    '2026-12-11 08:00:00', NULL),
    (70012, 1001, 101, 'IB', 'Recepcion OC-IN-0012', 1, 'Activa',     'Recibir OC-IN-0012 de Molinos Unidos',        'IR-03', 70012, 70012, NULL, '2026-12-12 08:00:00', NULL),
    (70021, 2001, 201, 'IB', 'Recepcion OC-IP-0021', 1, 'Activa',     'Recibir OC-IP-0021 de Importadora Pacifico',  'IR-01', 70021, 70021, NULL, '2026-12-05 08:00:00', NULL);

-- Stock received earlier: a closed LPN in the traffic area (its lot's dates feed sp_batch_info).
INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id, lpn_interface) VALUES
    (70001, 'LPN0070001', 1001, 101, 2, 70004, NULL);
INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) VALUES
    (70001, 70001, 70003, 24, 1, 'AL-77', '2026-10-01', '2028-10-01', NULL, NULL),
    (70002, 70001, 70001, 30, 1, NULL, NULL, NULL, NULL, NULL);
INSERT INTO lpn_item_attributes (lia_lpi_id, lia_attribute_id, lia_value_id) VALUES (70002, 70001, 70003), (70002, 70002, 70011);
