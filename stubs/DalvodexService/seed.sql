-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Seed data loaded at each start.

INSERT INTO cities (cit_id, cit_name) VALUES (1, 'Cali'), (2, 'Bogota');
INSERT INTO plants (plt_id, plt_name, plt_city_id) VALUES (11, 'Planta Cali', 1), (21, 'Planta Bogota', 2);
INSERT INTO depots (dpt_id, dpt_name, dpt_plant_id) VALUES (101, 'Deposito Cali', 11), (201, 'Deposito Bogota', 21);
INSERT INTO owners (own_id, own_name) VALUES (1001, 'Comercial Andina'), (2001, 'Distribuidora Pacifico');
-- Comercial Andina works in both depots, Distribuidora Pacifico only in Bogota.
INSERT INTO owner_depots (odp_owner_id, odp_depot_id) VALUES (1001, 101), (1001, 201), (2001, 201);

-- Passwords as ServiceRemote.SHA1Encode makes them: admin/admin, oper/1234.
INSERT INTO users (usr_id, usr_name, usr_password) VALUES
    (1, 'admin', 'SHA1:d033e22ae348aeb5660fc2140aec35850c4da997'),
    (2, 'oper',  'SHA1:7110eda4d09e062aa5e4a390b0a572ac0d2c0220');

INSERT INTO uoms (uom_id, uom_code, uom_description) VALUES
    (1, 'UND', 'Unidad'), (2, 'CJA', 'Caja'), (3, 'KG', 'Kilogramo');
INSERT INTO item_types (itt_id, itt_description) VALUES (1, 'General'), (2, 'Perecedero');

INSERT INTO items (mai_id, mai_owner_id, mai_sku, mai_sku2, mai_description, mai_itemtype_id,
                   mai_uom_handling_id, mai_uom_packing_id, mai_packaging, mai_tolerance,
                   mai_lot, mai_created_date, mai_expiry_date, mai_serial_number, mai_qa_state_default, mai_ean_handling) VALUES
    (5001, 1001, 'CA-100', NULL,     'Cuaderno rayado 100 hojas', 1, 1, 2, 24, 0,  'N', 'N', 'N', 'N', NULL, '7701234500011'),
    (5002, 1001, 'CA-200', 'CA200B', 'Cafe molido 500 g',         2, 1, 2, 12, 0,  'Y', 'Y', 'Y', 'N', NULL, '7701234500028'),
    (5003, 1001, 'CA-300', NULL,     'Azucar a granel',           2, 3, NULL, 1, 5, 'Y', 'N', 'Y', 'N', NULL, NULL),
    (6001, 2001, 'DP-10',  NULL,     'Telefono movil',            1, 1, 2, 10, 0,  'N', 'N', 'N', 'Y', NULL, '7709876500017'),
    (6002, 2001, 'DP-20',  NULL,     'Cable USB 1 m',             1, 1, 2, 50, 0,  'N', 'N', 'N', 'N', NULL, '7709876500024'),
    (6003, 2001, 'DP-30',  NULL,     'Bateria externa',           1, 1, 2, 20, 0,  'Y', 'N', 'N', 'Y', NULL, NULL);

-- Core warehouse rows. Areas add theirs in seed.<area>.sql with ids in their own range.
INSERT INTO quality_states (qst_id, qst_owner_id, qst_name) VALUES
    (1, 1001, 'Disponible'), (2, 1001, 'Cuarentena'), (3, 1001, 'Averiado'),
    (4, 2001, 'Disponible'), (5, 2001, 'Cuarentena');
UPDATE items SET mai_qa_state_default = 1 WHERE mai_owner_id = 1001;
UPDATE items SET mai_qa_state_default = 4 WHERE mai_owner_id = 2001;

INSERT INTO locations (loc_id, loc_depot_id, loc_type, loc_code, loc_description) VALUES
    (1, 101, 'U', 'A1-1-1', 'Estanteria A1 nivel 1 altura 1'),
    (2, 101, 'U', 'A1-1-2', 'Estanteria A1 nivel 1 altura 2'),
    (3, 101, 'U', 'A1-2-1', 'Estanteria A1 nivel 2 altura 1'),
    (4, 101, 'U', 'A1-2-2', 'Estanteria A1 nivel 2 altura 2'),
    (5, 101, 'U', 'B2-1-1', 'Estanteria B2 nivel 1 altura 1'),
    (6, 101, 'U', 'B2-1-1-2', 'Estanteria B2 nivel 1 altura 1 bloque 2'),
    (7, 101, 'P', 'MR-01', 'Muelle de recepcion 1'),
    (8, 101, 'P', 'MR-02', 'Muelle de recepcion 2'),
    (9, 101, 'P', 'MD-01', 'Muelle de despacho 1'),
    (10, 101, 'T', 'ZT-01', 'Zona de transito'),
    (21, 201, 'U', 'A1-1-1', 'Estanteria A1 nivel 1 altura 1'),
    (22, 201, 'U', 'A1-1-2', 'Estanteria A1 nivel 1 altura 2'),
    (27, 201, 'P', 'MR-01', 'Muelle de recepcion 1');

INSERT INTO lpn_states (lps_id, lps_description) VALUES (1, 'Abierto'), (2, 'Cerrado'), (3, 'Despachado');
INSERT INTO lpn_sequences (lsq_depot_id, lsq_last) VALUES (101, 1000), (201, 1000);
INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id, lpn_interface) VALUES
    (1, 'LPN0000001', 1001, 101, 2, 1, NULL),
    (2, 'LPN0000002', 1001, 101, 2, 2, NULL),
    (3, 'LPN0000003', 1001, 101, 2, 3, 'CI'),
    (4, 'LPN0000004', 1001, 101, 1, NULL, NULL),
    (5, 'LPN0000005', 2001, 201, 2, 21, NULL);
INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) VALUES
    (1, 1, 5001, 48, 1, NULL, NULL, NULL, NULL, NULL),
    (2, 1, 5002, 24, 1, 'L2301', '2026-01-10', '2027-01-10', NULL, NULL),
    (3, 2, 5002, 36, 1, 'L2302', '2026-02-15', '2027-02-15', NULL, NULL),
    (4, 3, 5003, 120.5, 1, 'G01', NULL, '2027-06-30', NULL, 120.5),
    (5, 5, 6001, 3, 4, NULL, NULL, NULL, 'SN-1001,SN-1002,SN-1003', NULL);

INSERT INTO task_types (ttt_id, ttt_code, ttt_name) VALUES
    (1, 'IB', 'Recepcion'), (2, 'PW', 'Almacenamiento'), (3, 'PK', 'Alistamiento'), (4, 'PZ', 'Alistamiento por zona'),
    (5, 'OB', 'Despacho'), (6, 'PC', 'Movimiento de pallet'), (7, 'PA', 'Empaque'), (8, 'WC', 'Conteo de inventario'),
    (9, 'WR', 'Reconteo'), (10, 'RP', 'Reabastecimiento'), (11, 'CC', 'Conteo ciclico');
