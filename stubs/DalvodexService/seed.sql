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
