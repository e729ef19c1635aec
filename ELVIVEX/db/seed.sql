-- Seed data: the least the program needs to start and to do each of its jobs. Loaded by create_db.sh after
-- schema.sql; create_db.sh then enters the OS user that runs the program as sysname of user 1.

-- T_Parameter: every PrgValue the code reads or frmParameter saves (it only updates).
-- Vers is the program's version (ELVIVEX.vbproj); DBWa is the next maintenance date (a German date).
-- KmPa (mileage rate) is read with CDbl, so it is written as German users type it.
-- TOrt (local area code) is needed for dialling: frmParameter saves an empty box as NULL, which dialling cannot take.
INSERT INTO t_parameter (prgvalue, value) VALUES
  ('Vers', '1.0.0'), ('DBWa', '31.12.2099'), ('Setp', ''),
  ('MwSt', '19'), ('Curr', 'EUR'), ('Wrhs', 'Main'), ('QuoL', '''Main'''), ('InvN', '0'), ('KmPa', '0,30'),
  ('FNam', ''), ('FStr', ''), ('FPlz', ''), ('FOrt', ''), ('FUst', ''), ('FIba', ''), ('FBic', ''), ('StNr', ''),
  ('Deli', ''), ('Invo', ''), ('SVen', 'Service'), ('RVen', 'Service'), ('VOrt', ''), ('XEmp', ''), ('FakX', ''),
  ('TLan', '+49'), ('TOrt', '030'), ('TSLa', ''), ('TSOr', ''),
  ('MSer', 'localhost'), ('MUse', ''), ('MPas', ''), ('LSvr', ''), ('LUsr', ''), ('LPwd', ''), ('LDB', ''),
  ('RPub', 'localhost'), ('RPDB', 'elvivex'), ('RPca', 'ELVIVEX'), ('RDis', 'localhost'),
  ('WRec', ''), ('WSer', ''), ('WAng', ''), ('WSQL', ''), ('WSQp', ''), ('EmLa', ''), ('EmSe', '');

-- Master types (PrgType the code asks for, GType shown); Ken1-Ken5 are criteria types under Kenz.
INSERT INTO t_mastertype (prgtype, gtype, sort) VALUES
  ('Kenz', 'Kennzeichen', '0'), ('KenE', 'Kennzeichen E-Mail', '0'),
  ('Ken6', 'Kennzeichen 6', '6'), ('Ke10', 'Kennzeichen 10', '10'), ('Ke11', 'Kennzeichen 11', '11'),
  ('Anre', 'Anrede', ''), ('Coun', 'Land', ''), ('ActC', 'Activity', ''), ('Acti', 'Action', ''),
  ('CatP', 'Price list category', ''), ('CurT', 'Quote shipping', ''), ('DelT', 'Delivery time', ''),
  ('Even', 'Event', ''), ('FSta', 'Forecast status', ''), ('ITPa', 'Intrastat type (parts)', ''),
  ('ITXL', 'Intrastat type (exchange/loaner)', ''), ('IntV', 'Ship with', ''), ('LoaS', 'Loaner status', ''),
  ('MSta', 'Machine status', ''), ('OrdT', 'Order type', ''), ('PArt', 'Projektart', ''),
  ('PMAr', 'Projektmitarbeiterart', ''), ('PayT', 'Payment', ''), ('PerC', 'Chance', ''),
  ('PerF', 'Forecast', ''), ('PriT', 'Price type', ''), ('Prio', 'Priority', ''),
  ('SOSt', 'Service order status', ''), ('SaLo', 'Sample location', ''), ('SaTy', 'Sample type', ''),
  ('Ship', 'Shipping', ''), ('SysL', 'System level', ''), ('UIng', 'Engineer', ''), ('USal', 'Sales', ''),
  ('ValT', 'Validity', ''), ('WPag', 'Links', ''), ('Warr', 'Warranty', ''), ('StTy', 'Stundenart', ''),
  ('StOt', 'Sonstige Stunden', '');
INSERT INTO t_mastertype (prgtype, gtype, sort, main_id)
  SELECT v.p, v.g, v.s, k.id FROM (VALUES ('Ken1', 'Kennzeichen 1', '1'), ('Ken2', 'Kennzeichen 2', '2'),
    ('Ken3', 'Kennzeichen 3', '3'), ('Ken4', 'Kennzeichen 4', '4'), ('Ken5', 'Kennzeichen 5', '5')) v(p, g, s)
  CROSS JOIN t_mastertype k WHERE k.prgtype = 'Kenz';

-- Master data: the entries the combos list. Codes the code compares (activity, order type, status, ...)
-- are GShort and GLong alike. T_MasterData.PrgValue TT/LT marks travel/labour hours (Zusatz: their part's Part_n).
INSERT INTO t_masterdata (type_id, gshort, glong, zusatz, sort, prgvalue, aktiv)
  SELECT t.id, v.gs, v.gl, v.z, v.s, v.pv, 1 FROM (VALUES
    ('Anre', 'Herr', 'Herr', 'Sehr geehrter Herr <Titel> <Name>,', '1', NULL),
    ('Anre', 'Frau', 'Frau', 'Sehr geehrte Frau <Titel> <Name>,', '2', NULL),
    ('Anre', 'Firma', 'Firma', 'Sehr geehrte Damen und Herren,', '3', NULL),
    ('Coun', 'DE', 'Deutschland', NULL, '1', NULL),
    ('ActC', 'A', 'A', NULL, '1', NULL), ('ActC', 'C', 'C', NULL, '2', NULL), ('ActC', 'E', 'E', NULL, '3', NULL),
    ('ActC', 'P', 'P', NULL, '4', NULL), ('ActC', 'PA', 'PA', NULL, '5', NULL), ('ActC', 'PC', 'PC', NULL, '6', NULL),
    ('ActC', 'S', 'S', NULL, '7', NULL), ('ActC', 'T', 'T', NULL, '8', NULL), ('ActC', 'W', 'W', NULL, '9', NULL),
    ('OrdT', 'A', 'A', NULL, '1', NULL), ('OrdT', 'H', 'H', NULL, '2', NULL), ('OrdT', 'Q', 'Q', NULL, '3', NULL),
    ('OrdT', 'W', 'W', NULL, '4', NULL), ('OrdT', 'P', 'P', NULL, '5', NULL),
    ('SOSt', 'OPEN', 'OPEN', NULL, '1', NULL), ('SOSt', 'FSE ASSIGNED', 'FSE ASSIGNED', NULL, '2', NULL),
    ('SOSt', 'COMPLETED', 'COMPLETED', NULL, '3', NULL), ('SOSt', 'CLOSED', 'CLOSED', NULL, '4', NULL),
    ('Prio', '1', 'high', NULL, '1', NULL), ('Prio', '2', 'normal', NULL, '2', NULL),
    ('PriT', 'L', 'List price', NULL, '1', NULL), ('PriT', 'S', 'Special price', NULL, '2', NULL),
    ('PayT', '30', '30 Tage netto', NULL, '1', NULL), ('ValT', '30', '30 Tage', NULL, '1', NULL),
    ('Warr', '3', '3 Months/Monate', NULL, '1', NULL), ('Warr', '12', '12 Months/Monate', NULL, '2', NULL),
    ('DelT', 'L', 'ab Lager', NULL, '1', NULL), ('Ship', 'EXW', 'ex works', NULL, '1', NULL),
    ('CurT', 'EXW', 'ex works', NULL, '1', NULL), ('IntV', 'P', 'Post', NULL, '1', NULL),
    ('ITPa', 'P', 'P', '11', '1', NULL), ('ITXL', 'P', 'P', '11', '1', NULL),
    ('Acti', 'R', 'Repair', NULL, '1', NULL), ('Even', 'B', 'Breakdown', NULL, '1', NULL),
    ('LoaS', 'A', 'available', NULL, '1', NULL), ('MSta', 'R', 'running', NULL, '1', NULL),
    ('SysL', '1', 'Level 1', NULL, '1', NULL), ('CatP', 'P', 'Parts', NULL, '1', NULL),
    ('SaLo', 'L', 'Lager', NULL, '1', NULL), ('SaTy', 'S', 'Sample', NULL, '1', NULL),
    ('FSta', 'O', 'offen', NULL, '1', NULL), ('PArt', 'P', 'Projekt', NULL, '1', NULL),
    ('PMAr', 'M', 'Mitarbeiter', NULL, '1', NULL),
    ('PerC', '0', 'verloren', NULL, '00', NULL), ('PerC', '50', 'offen', NULL, '50', NULL),
    ('PerC', '100', 'gewonnen', NULL, '99', NULL),
    ('PerF', '0', 'storniert', NULL, '00', NULL), ('PerF', '50', 'offen', NULL, '50', NULL),
    ('PerF', '100', 'abgeschlossen', NULL, '99', NULL),
    ('UIng', 'AD', 'Administrator', NULL, '1', NULL), ('USal', 'AD', 'Administrator', NULL, '1', NULL),
    ('StTy', 'TT', 'Reisezeit', 'TT', '1', 'TT'), ('StTy', 'LT', 'Arbeitszeit', 'LT', '2', 'LT'),
    ('StOt', 'I', 'Intern', NULL, '1', NULL)
  ) v(pt, gs, gl, z, s, pv) JOIN t_mastertype t ON t.prgtype = v.pt;

INSERT INTO t_textbau_typ (prgtype) VALUES ('ReSe'), ('ReSa'), ('SCTe'), ('QuTe');
INSERT INTO t_currency (currency, exrate) VALUES ('EUR', 1);
-- Expense types (no form keeps them); kmAnzeigen opens the car fields (km times KmPa).
INSERT INTO t_spesentyp (kmanzeigen, typ) VALUES ('1', 'Kilometergeld'), ('0', 'Hotel'), ('0', 'Verpflegung');
INSERT INTO t_warehouse (warehouse, description) VALUES ('Main', 'Hauptlager');
-- The cost ranges of the list-price calculation (strGetCalcFactor reads Range 1-6; its factor list has no New).
INSERT INTO t_parampricecalc (range, factor, description) VALUES (1, 1, '0,01 - 99,99'), (2, 1, '100 - 499,99'),
  (3, 1, '500 - 999,99'), (4, 1, '1000 - 2999,99'), (5, 1, '3000 - 4999,99'), (6, 1, 'ab 5000');
-- The vendor that parameters SVen and RVen name (purchase and repair preselect it, with its address and the
-- warehouse its lines go to, which frmVendor asks of every vendor). Discount is a factor on its costs.
INSERT INTO t_adresse (name) VALUES ('Service');
INSERT INTO t_vendor (vendor_n, currency, discount, adre_id, wrhs_id)
  SELECT 'Service', 'EUR', 1, a.id, w.id FROM t_adresse a, t_warehouse w WHERE a.name = 'Service' AND w.warehouse = 'Main';
-- The parts that booked travel and labour hours become on an order (frmOrderDetWork asks for TT and LT).
INSERT INTO t_part (part_n, itemdesc, listprice, vend_id)
  SELECT v.p, v.d, v.l, t.id FROM (VALUES ('TT', 'Reisezeit', 80), ('LT', 'Arbeitszeit', 95)) v(p, d, l)
  CROSS JOIN t_vendor t WHERE t.vendor_n = 'Service';
-- The home country, which a machine needs.
INSERT INTO t_intrastat_land (country, land, "2-code", "3-code", intrjn) VALUES ('Germany', 'Deutschland', 'DE', 'DEU', 0);

-- Rights (Kurz) that blnGetRecht checks: R read, RW read and write, A/Ex/C may use.
INSERT INTO t_rechte (kurz, gruppe, beschreibung, inaktiv)
  SELECT k, g, CASE WHEN k LIKE '%RW' THEN 'lesen und schreiben' WHEN k LIKE '%R' THEN 'lesen' ELSE 'ausführen' END, 0
  FROM (VALUES ('KundR', 'Kunden'), ('KundRW', 'Kunden'), ('AnreRW', 'Stammdaten'), ('Ken1RW', 'Stammdaten'),
    ('Ken2RW', 'Stammdaten'), ('Ken3RW', 'Stammdaten'), ('Ken4RW', 'Stammdaten'), ('Ken5RW', 'Stammdaten'),
    ('Ken10RW', 'Stammdaten'), ('Ken11RW', 'Stammdaten'), ('KenERW', 'Stammdaten'), ('KenGRW', 'Stammdaten'),
    ('PArtRW', 'Stammdaten'), ('PMArtRW', 'Stammdaten'), ('EmStRW', 'Stammdaten'), ('WebLRW', 'Stammdaten'),
    ('AngSRW', 'Stammdaten'), ('ISysCRW', 'Stammdaten'), ('DoksRW', 'Dokumente'), ('MailRW', 'E-Mail'),
    ('MailEx', 'E-Mail'), ('WiedeR', 'Wiedervorlage'), ('ProjR', 'Projekte'), ('ProjRW', 'Projekte'),
    ('StunA', 'Stunden'), ('AuswEx', 'Auswertung'), ('MachineR', 'Machines'), ('MachineRW', 'Machines'),
    ('TPartR', 'Parts'), ('TPartRW', 'Parts'), ('PartInWaR', 'Warehouse'), ('PartInWaRW', 'Warehouse'),
    ('WarehousR', 'Warehouse'), ('WarehousRW', 'Warehouse'), ('InransitR', 'Warehouse'), ('InransitRW', 'Warehouse'),
    ('SampleR', 'Samples'), ('SampleRW', 'Samples'), ('LoanerR', 'Loaner'), ('LoanerRW', 'Loaner'),
    ('QuoteR', 'Quotes'), ('QuoteRW', 'Quotes'), ('OrderR', 'Orders'), ('OrderRW', 'Orders'),
    ('WOrderR', 'Orders'), ('SOrderR', 'Service orders'), ('SOrderRW', 'Service orders'),
    ('ShipmentR', 'Shipment'), ('ShipmentRW', 'Shipment'), ('RechRW', 'Invoices'),
    ('VendorR', 'Purchase'), ('VendorRW', 'Purchase'), ('PurchaseR', 'Purchase'), ('PurchaseRW', 'Purchase'),
    ('ReceiveR', 'Purchase'), ('ReceiveRW', 'Purchase'), ('ParaRW', 'System'), ('SyncRW', 'System'),
    ('ClientC', 'System'), ('UserA', 'System'), ('UserRW', 'System'), ('UsGrA', 'System'), ('EmplRW', 'System')
  ) v(k, g);

-- One user group that holds every right, and user 1 in it (sysname is set by create_db.sh).
INSERT INTO t_usergruppe (name, beschreibung) VALUES ('Administratoren', 'alle Rechte');
INSERT INTO t_gruppenrechte (usgr_id, rech_id) SELECT g.id, r.id FROM t_usergruppe g CROSS JOIN t_rechte r;
INSERT INTO t_user (sysname, userlong, usershort, usgr_id, inaktiv, xinvoice)
  SELECT NULL, 'Administrator', 'AD', id, 0, 0 FROM t_usergruppe;
