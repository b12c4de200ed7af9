-- Sample data for the database replacement (stand-in for a customer's facility-management data).
-- Loaded after tsql.sql and schema.sql. Not a product file.
--
-- Properties:
--   100001  'Amtshaus Hauptplatz': objects 001, 002 (+ 003 given up, 'AUFGELASSEN'), 8 rooms, 3 floors,
--           3 parcels in 2 cadastral communities, contracts, rental areas, energy, pictures,
--           fire-safety plan document, conversion warning (current item of gewerk 182).
--   100002  'Kulturzentrum': objects 001, 002, 6 rooms, 3 floors, 2 parcels, contracts, rental areas,
--           energy, pictures; no fire-safety plan document, no conversion warning.
--   100003  'Grünfläche Feldweg': only the t_liegenschaft row, nothing assigned.
-- Dates that must stay current are relative to now().

------------------------------------------------------------------------------------------------
-- Properties, objects, parcels
------------------------------------------------------------------------------------------------

INSERT INTO t_liegenschaft (liegid, wirtschaftskoerper, strasse, hausnr, plz, ort, objekttyp, eigentuemer,
    liegwidmung, besonderes, strasse_1, hausnr_1, anmerkung, verkehrswert, sachwertschaetzung, grundwert,
    datum_verk, datum_sach, datum_grund, sapnr) VALUES
('100001', 'Amtshaus Hauptplatz', 'Hauptplatz', '1', '4020', 'Musterstadt', 'Verwaltungsgebäude', 'Stadt Musterstadt',
    'Kerngebiet', 'Dienstbarkeit Fernwärmeleitung', 'Rathausgasse', '2', 'Denkmalgeschützter Altbau mit Zubau',
    2500000.00, 2100000.00, 850000.00, '202301150000', '202203010000', '202106300000', 'SAP-100001'),
('100002', 'Kulturzentrum', 'Kulturweg', '7', '4030', 'Musterstadt', 'Kulturgebäude', 'Stadt Musterstadt',
    'Sondergebiet Kultur', 'Wegerecht zugunsten Gst. 503', 'Parkstraße', '9', 'Saalbau mit Werkstätten',
    1800000.00, 1650000.00, 420000.00, '202309010000', '202309010000', '202009150000', 'SAP-100002'),
('100003', 'Grünfläche Feldweg', 'Feldweg', '3', '4050', 'Musterstadt', 'Grünfläche', 'Stadt Musterstadt',
    'Grünland', NULL, NULL, NULL, NULL,
    NULL, NULL, NULL, NULL, NULL, NULL, 'SAP-100003');

INSERT INTO t_objekt (liegid, objid, bez, strasse, hausnr, denkmalgeschuetzt, sicherheitsbeauftragter, errichtungsjahr,
    nutz, eigentuemer, eigentumtext, verwaltung, verwaltungtext, instandhaltung, instandhaltungtext,
    management_int, management_ext, betr_hochbau, medtechn, betr_haustech, betreuung_int, betreuung_ext,
    schnee_firma, schnee_ansprech, behindertengerecht, behindertengerecht_bemerkung, aufgelassendatum) VALUES
('100001', '001', 'Amtshaus Hauptgebäude', 'Hauptplatz', '1', 1, 'Gruber Eva', 1912,
    'Verwaltung', 'Eigentum', 'Alleineigentum der Stadt', 'Eigenverwaltung', 'Verwaltung durch das Gebäudemanagement',
    'Stadt', 'Instandhaltung durch den Bauhof',
    '0001001;', '0001002;', '0001003;0001004;', '0001004;', '0001003;', '0001005;0001006;', '0001002;',
    'Winterdienst Weiß GmbH', 'Herr Weiß', 'voll', 'Lift und Rampe vorhanden', NULL),
('100001', '002', 'Amtshaus Nebengebäude', 'Hauptplatz', '1a', 0, 'Gruber Eva', 1975,
    'Lager', 'Eigentum', 'Alleineigentum der Stadt', 'Eigenverwaltung', NULL,
    'Stadt', NULL,
    '0001001;', NULL, '0001003;', NULL, '0001004;', '0001005;0001006;', '0001007;',
    'Winterdienst Weiß GmbH', 'Herr Weiß', 'teilweise', 'Zugang nur über Hof', NULL),
('100001', '003', 'Alte Remise', 'Hauptplatz', '1b', 0, NULL, 1890,
    'Abgebrochen', 'AUFGELASSEN', NULL, NULL, NULL,
    NULL, NULL,
    '0001001;', NULL, NULL, NULL, NULL, '0001001;', NULL,
    NULL, NULL, 'ungeprüft', NULL, now() - interval '2 years'),
('100002', '001', 'Kulturhaus Saalbau', 'Kulturweg', '7', 0, 'Steiner Maria', 1998,
    'Veranstaltung', 'Eigentum', 'Alleineigentum der Stadt', 'Fremdverwaltung', 'Verwaltung durch Immobilien Süd GmbH',
    'Mieter', 'Instandhaltung durch den Mieter',
    '0001002;', '0001001;', '0001004;', '0001003;', '0001004;0001006;', '0001007;', '0001005;',
    'Schneeräumung Berg OG', 'Frau Berg', 'nicht möglich', 'Bühne nur über Stufen', NULL),
('100002', '002', 'Kulturhaus Werkstätten', 'Kulturweg', '7a', 0, 'Steiner Maria', 2005,
    'Werkstatt', 'Baurecht', 'Baurecht bis 2075', 'Fremdverwaltung', NULL,
    'Stadt', NULL,
    '0001002;', NULL, '0001004;', NULL, '0001006;', '0001007;', NULL,
    'Schneeräumung Berg OG', 'Frau Berg', 'nein', NULL, NULL);

INSERT INTO t_objekt_bt (liegid, objid, baujahr) VALUES
('100001', '001', 1985), ('100001', '001', 2010), ('100001', '002', 1999),
('100002', '001', 2015), ('100002', '001', 2020), ('100002', '002', 2012);

-- Floors (ClassId 4) of the tree; keys ending in -DD<x> are not counted.
INSERT INTO fmsproject (classid, rkv_key) VALUES
(3, '100001-001'), (4, '100001-001-01'), (4, '100001-001-02'), (4, '100001-001-DD1'), (4, '100001-002-01'),
(3, '100002-001'), (4, '100002-001-00'), (4, '100002-001-01'), (4, '100002-002-00');

INSERT INTO t_objekt_verantwortliche (rkvid, kategorie, beschreibung, pnr) VALUES
('100001-001', 'Hausverwaltung', 'Hausverwaltung Hauptgebäude', '0002001;'),
('100001-001', 'Schätzer', 'Gutachten Verkehrswert', '0002002;'),
('100001-001', 'GE-Wartung', 'Wartung Gebäudeeinrichtung', '0001004;'),
('100001-001', 'GE-Hülle', 'Gebäudehülle', '0001003;'),
('100001-001', 'T-Reinigung', 'Reinigung Technik', '0001006;'),
('100001-002', 'Hausverwaltung', 'Hausverwaltung Nebengebäude', '0002001;'),
('100001-002', 'GE-Wartung', 'Wartung Gebäudeeinrichtung', '0001003;'),
('100001-002', 'T-Reinigung', 'Reinigung Technik', '0001007;'),
('100001-003', 'GE-Wartung', 'aufgelassenes Objekt', '0001001;'),
('100002-001', 'Hausverwaltung', 'Hausverwaltung Saalbau', '0002003;'),
('100002-001', 'Schätzer', 'Gutachten Verkehrswert', '0002002;'),
('100002-001', 'GE-Hülle', 'Gebäudehülle', '0001001;'),
('100002-001', 'GE-Wartung', 'Wartung Gebäudeeinrichtung', '0001002;'),
('100002-002', 'T-Reinigung', 'Reinigung Technik', '0001006;'),
('100002-002', 'GE-Wartung', 'Wartung Gebäudeeinrichtung', '0001002;');

INSERT INTO t_lieg_zuw_grst (liegid, kgnr, eznr, gstnr, inverkauf) VALUES
('100001', '45001', '150', '120/1', 0),
('100001', '45001', '150', '120/2', 0),
('100001', '45002', '37', '88', 0),
('100002', '45003', '1900', '1501', 0),
('100002', '45003', '900', '501', 1);

INSERT INTO ldb_tblkg (kgnr, kgbez, bdlnr, beznr, gemnr) VALUES
('45001', 'Altstadt', 4, 401, 40101),
('45002', 'Neustift', 4, 401, 40101),
('45003', 'Bergheim', 4, 402, 40201);

INSERT INTO ldb_tabez (bdlnr, beznr, bezname) VALUES
(4, 401, 'Musterstadt (Stadt)'),
(4, 402, 'Musterland');

INSERT INTO ldb_tagem (bdlnr, beznr, gemnr, gemname) VALUES
(4, 401, 40101, 'Musterstadt'),
(4, 402, 40201, 'Bergheim');

-- Usage sections; a NULL area counts as 0. Parcel 45003/900/501 has none.
INSERT INTO ldb_tblbenuetzabschn (kgnr, eznr, gstnr, flaeche) VALUES
('45001', '150', '120/1', 350.5),
('45001', '150', '120/1', 120),
('45001', '150', '120/2', 200),
('45002', '37', '88', 500),
('45002', '37', '88', NULL),
('45003', '1900', '1501', 800),
('45003', '1900', '1501', 250);

INSERT INTO t_liegenschaft_bezugsgroessen (autoid, bezugsgroesse) VALUES
(1, 'Nutzfläche'), (2, 'Arbeitsplätze'), (3, 'Besucher pro Jahr');

INSERT INTO t_liegenschaft_bezugsgroessen_eingabe (liegid, objid, bezugsrefid, eingabewert, datefrom, dateto, anmerkung) VALUES
('100001', '001', 1, 211.00, now() - interval '1 year', NULL, 'laut Plan'),
('100001', '001', 2, 25, now() - interval '2 years', NULL, 'Stand Personalplan'),
('100001', '002', 2, 20, now() - interval '3 years', now() - interval '1 year', 'abgeschlossen'),
('100001', '002', 3, 12000, now() - interval '1 year', NULL, 'Zählung Eingang'),
('100002', '001', 1, 313.00, now() - interval '1 year', NULL, 'laut Plan'),
('100002', '001', 3, 30000, now() - interval '6 months', NULL, 'Kartenverkauf');

------------------------------------------------------------------------------------------------
-- Rooms, floors, occupancies
------------------------------------------------------------------------------------------------

INSERT INTO qrr_raum (rkv_id, flaeche, r_vst, luftraum, nof, beheizt) VALUES
('100001-001-01-001', 25.50, NULL, 0, 1, 1),
('100001-001-01-002', 30.00, NULL, 0, 1, 1),
('100001-001-01-003', 40.00, 'VF', 0, 0, 1),
('100001-001-02-001', 20.00, NULL, 0, 1, 2),
('100001-001-02-002', 15.00, NULL, 1, 0, 0),
('100001-001-02-003', 12.50, 'VF', 0, 0, 1),
('100001-002-01-001', 50.00, NULL, 0, 1, NULL),
('100001-002-01-002', 18.00, '  ', 0, 0, 2),
('100002-001-00-001', 35.00, 'VF', 0, 0, 1),
('100002-001-00-002', 120.00, NULL, 0, 1, 1),
('100002-001-01-001', 30.00, NULL, 1, 0, 0),
('100002-001-01-002', 22.75, NULL, 0, 1, 2),
('100002-002-00-001', 60.00, NULL, 0, 0, 0),
('100002-002-00-002', 45.25, NULL, 0, 1, 1);

INSERT INTO qrr_geschoss (rkv_id, bgf) VALUES
('100001-001-01', 120.00), ('100001-001-02', 110.00), ('100001-002-01', 80.50),
('100002-001-00', 180.00), ('100002-001-01', 60.00), ('100002-002-00', 120.00);

-- Versions: 1 and 3 current, 2 and 4 old (bestand 0).
INSERT INTO t_fm_version (id, rkv_id, bestand) VALUES
(1, '100001', 1), (2, '100001', 0), (3, '100002', 1), (4, '100002', 0);

-- Person occupancies.
INSERT INTO t_fm_belegpers_raum (rkv_id, version_id) VALUES
('100001-001-01-001', 1), ('100001-001-01-001', 2), ('100001-001-01-002', 1), ('100001-001-02-001', 1),
('100002-001-00-002', 3), ('100002-001-01-002', 3), ('100002-002-00-002', 3);

-- Area occupancies (ber_id 1) and area assignments (ber_id 3, beleg_id -1 = none).
INSERT INTO t_fm_belegflaeche (rkv_id, ber_id, beleg_id, vers_id) VALUES
('100001-002-01-001', 1, 1, 1),
('100001-001-01-001', 3, 10, 1),
('100001-001-01-002', 3, 11, 1),
('100001-001-02-001', 3, 12, 1),
('100001-001-01-003', 3, -1, 1),
('100001-002-01-002', 3, 13, 2),
('100002-002-00-001', 1, 2, 3),
('100002-001-00-001', 1, 3, 4),
('100002-001-00-002', 3, 20, 3),
('100002-002-00-001', 3, 21, 3),
('100002-002-00-002', 3, 22, 1);

-- Cost centres.
INSERT INTO t_fm_belegkosten (rkv_id, vers_id) VALUES
('100001-001-01-001', 1), ('100001-001-01-001', 1), ('100001-001-01-002', 1), ('100001-002-01-001', 1),
('100001-002-01-002', 2),
('100002-001-00-002', 3), ('100002-001-01-002', 3);

-- Cleaning (reinber_id 0 = none).
INSERT INTO t_fm_reinigung (rkv_id, vers_id, reinber_id) VALUES
('100001-001-01-001', 1, 1), ('100001-001-01-002', 1, 2), ('100001-001-01-003', 1, 0), ('100001-001-02-001', 1, 1),
('100001-002-01-001', 2, 1), ('100001-F01', 1, 1),
('100002-001-00-001', 3, 1), ('100002-001-00-002', 3, 1), ('100002-001-01-002', 3, 1), ('100002-002-00-002', 3, 2),
('100002-002-00-001', 3, 0);

-- Parking places (occupied: pfrei 0, pnum > 0, counted by distinct pnum).
INSERT INTO t_fm_parkplatz (rkv_id, version_id, pnum, pfrei) VALUES
('100001-001-00-901', 1, 1, 0), ('100001-001-00-901', 1, 1, 0), ('100001-001-00-902', 1, 2, 0),
('100001-001-00-903', 1, 3, 1), ('100001-001-00-904', 1, 0, 0), ('100001-001-00-905', 2, 4, 0),
('100002-001-00-901', 3, 1, 0), ('100002-001-00-902', 3, 2, 0), ('100002-001-00-903', 3, 3, 0);

-- Area items: parking places 120/188, doors 47, conversion 182 (end_date NULL = current).
INSERT INTO t_items_area (id, rkv_id, gewerk_id, end_date) VALUES
(1, '100001-001-00-901', 120, NULL),
(2, '100001-001-00-902', 120, NULL),
(3, '100001-001-00-903', 188, NULL),
(4, '100001-001-00-904', 120, now() - interval '1 year'),
(5, '100001-001-01-001', 47, NULL),
(6, '100001-001-01-002', 47, NULL),
(7, '100001-001-01-003', 47, NULL),
(8, '100001-002-01-001', 47, NULL),
(9, '100001-002-01-002', 47, now() - interval '6 months'),
(10, '100001-001-02-001', 182, NULL),
(11, '100002-001-00-901', 188, NULL),
(12, '100002-001-00-902', 188, NULL),
(13, '100002-001-00-903', 188, NULL),
(14, '100002-001-00-904', 120, NULL),
(15, '100002-001-00-905', 120, NULL),
(16, '100002-001-00-001', 47, NULL),
(17, '100002-001-00-002', 47, NULL),
(18, '100002-002-00-001', 47, NULL),
(19, '100002-002-00-002', 182, now() - interval '1 year');

-- Lock cylinders of doors.
INSERT INTO t_schlm_zuweisung_tuer_sonst (tuer_id) VALUES
('100001-001-01-001'), ('100001-001-01-001'), ('100001-001-01-002'), ('100001-001-01-003'), ('100001-002-01-001'),
('100002-001-00-001'), ('100002-001-00-002'), ('100002-002-00-001');

-- Lifts: point items (gewerk 70) and assigned lifts.
INSERT INTO t_items_point (rkv_id, gewerk_id, end_date) VALUES
('100001-001-01-L01', 70, NULL), ('100001-001-01-L01', 70, NULL), ('100001-001-01-L02', 70, NULL),
('100001-002-01-L01', 70, now() - interval '2 years'),
('100002-001-00-L01', 70, NULL);

INSERT INTO t_aufzug (lieg_id, lift_id) VALUES
('100001', 'AZ-1001'), ('100001', 'AZ-1002'), ('100002', 'AZ-2001');

-- Fire-safety records.
INSERT INTO t_brandschutz (liegid) VALUES ('100001'), ('100001'), ('100002');

------------------------------------------------------------------------------------------------
-- Persons and companies
------------------------------------------------------------------------------------------------

INSERT INTO t_fms_person (pnr, ident, fnam, vnam) VALUES
('0001001', 'Mayr Anna', 'Mayr', 'Anna'),
('0001002', 'Huber Karl', 'Huber', 'Karl'),
('0001003', 'Gruber Eva', 'Gruber', 'Eva'),
('0001004', 'Wagner Paul', 'Wagner', 'Paul'),
('0001005', 'Bauer Lisa', 'Bauer', 'Lisa'),
('0001006', 'Pichler Franz', 'Pichler', 'Franz'),
('0001007', 'Steiner Maria', 'Steiner', 'Maria'),
('0002001', 'Hausverwaltung Nord GmbH', 'Hausverwaltung Nord GmbH', NULL),
('0002002', 'Sachverständigenbüro Berger', 'Sachverständigenbüro Berger', NULL),
('0002003', 'Immobilien Süd GmbH', 'Immobilien Süd GmbH', NULL);

INSERT INTO t_telvz_vwmitarbeitererw (id, email, klappe) VALUES
('0001001', 'anna.mayr@musterstadt.example', '2101'),
('0001002', 'karl.huber@musterstadt.example', '2102'),
('0001005', 'lisa.bauer@musterstadt.example', '2105'),
('0001006', 'franz.pichler@musterstadt.example', '2106'),
('0001007', 'maria.steiner@musterstadt.example', '2107');

INSERT INTO t_firmenverwaltung (autoid, firma, adresse, plz, ort, tel, email) VALUES
(1, 'Stadtwerke Musterstadt GmbH', 'Werkstraße 5', '4020', 'Musterstadt', '+43 732 100 500', 'office@stadtwerke.example'),
(2, 'Hausverwaltung Nord GmbH', 'Nordring 12', '4040', 'Musterstadt', '+43 732 200 120', 'nord@hausverwaltung.example'),
(3, 'Sachverständigenbüro Berger', 'Gutachtergasse 3', '4060', 'Bergheim', '+43 732 300 300', 'berger@gutachten.example'),
(4, 'Immobilien Süd GmbH', 'Südtiroler Straße 8', '4030', 'Musterstadt', '+43 732 400 800', 'sued@immobilien.example'),
(5, 'Kulturverein Musterstadt', 'Kulturweg 7', '4030', 'Musterstadt', '+43 732 500 700', 'verein@kultur.example');

INSERT INTO t_firmenverwaltung_ansprechpartner (firmenid, ansprechperson) VALUES
(1, 'Ing. Kurz'), (1, 'Mag. Lang'), (2, 'Frau Nord'), (5, 'Dr. Fink');

------------------------------------------------------------------------------------------------
-- Contracts and rent
------------------------------------------------------------------------------------------------

INSERT INTO t_pm_doc (autoid, rkvid, typ, bezeichnung, laufzeitvon, laufzeitbis, auftragnehmerid) VALUES
(1, '100001-001', 'Vermietung', 'Mietvertrag Erdgeschoss', now() - interval '2 years', now() + interval '3 years', 1),
(2, '100001-001', 'Anmietung', 'Anmietung Archivräume', now() - interval '1 year', now() + interval '1 year', 1),
(3, '100001-002', 'Wartung', 'Wartungsvertrag Lift', now() - interval '3 years', NULL, 1),
(4, '100001', '_MV Parkplätze', 'Parkplatzvermietung', now() - interval '1 year', now() + interval '2 years', 2),
(5, '100001-001', 'Vermietung', 'Mietvertrag (abgelaufen)', now() - interval '10 years', now() - interval '1 year', 1),
(6, '100002-001', 'Vermietung', 'Mietvertrag Saal', now() - interval '1 year', now() + interval '5 years', 5),
(7, '100002-002', 'Anmietung', 'Anmietung Werkstatt', now() - interval '6 months', now() + interval '18 months', 5),
(8, '100002-001', 'Vermietung', 'Mietvertrag Büro (unbefristet)', now() - interval '2 years', NULL, 5);

INSERT INTO t_pm_vertrag (vertragsid, verfahrensart) VALUES
(1, 'Direktvergabe'), (2, 'Verhandlungsverfahren'), (3, 'Rahmenvertrag'), (5, 'Direktvergabe'),
(6, 'Offenes Verfahren'), (7, 'Direktvergabe'), (8, 'Direktvergabe');

INSERT INTO t_pm_doc_miete (vertragsid, bkakonto, mietflaechemv, kuendigungsfrist, kuendigungsfristzum) VALUES
(1, 250.00, 120.50, '3 Monate', 'Quartalsende'),
(2, 80.00, 45.00, '6 Monate', 'Jahresende'),
(6, 400.00, 300.00, '3 Monate', 'Monatsende'),
(7, 120.00, 60.25, '1 Monat', 'Monatsende'),
(8, 90.00, 40.00, '3 Monate', 'Quartalsende');

INSERT INTO t_pm_vertrag_preishistorie (vertragrefid, preisvon, preisbis, preis) VALUES
(1, now() - interval '2 years', now() - interval '1 year', 1000.00),
(1, now() - interval '1 year', NULL, 1100.00),
(2, now() - interval '1 year', now() + interval '1 year', 300.00),
(6, now() - interval '1 year', now() + interval '1 year', 2500.00),
(6, now() + interval '1 year', NULL, 2600.00),
(7, now() - interval '6 months', now() + interval '6 months', 800.00);

INSERT INTO t_miet_areal (areal_id, rkv_id, name, "desc", status, date_to) VALUES
('1001', '100001-001-01-001', 'Büro EG links', 'Vermietete Bürofläche', NULL, NULL),
('1002', '100001-001-01-002', 'Büro EG rechts', 'Bürofläche mit Teeküche', NULL, to_char(now() + interval '2 years', 'YYYYMMDDHH24MISS')),
('1003', '100001-001-02-001', 'Büro OG', 'stillgelegt', 'inaktiv', NULL),
('1004', '100001-002-01-001', 'Lager', 'Lagerfläche (ausgelaufen)', NULL, to_char(now() - interval '1 year', 'YYYYMMDDHH24MISS')),
('2001', '100002-001-00-002', 'Saal', 'Veranstaltungssaal', NULL, NULL),
('2002', '100002-002-00-002', 'Werkstatt', 'Bühnenwerkstatt', NULL, to_char(now() + interval '3 years', 'YYYYMMDDHH24MISS'));

INSERT INTO t_miet_mieter_zuw (areal_id, date_to) VALUES
('1001', to_char(now() - interval '1 year', 'YYYYMMDDHH24MISS')),
('1001', to_char(now() + interval '1 year', 'YYYYMMDDHH24MISS')),
('1002', to_char(now() - interval '30 days', 'YYYYMMDDHH24MISS')),
('1004', to_char(now() - interval '1 year', 'YYYYMMDDHH24MISS')),
('2001', to_char(now() + interval '3 years', 'YYYYMMDDHH24MISS')),
('2002', to_char(now() - interval '2 years', 'YYYYMMDDHH24MISS')),
('2002', to_char(now() + interval '6 months', 'YYYYMMDDHH24MISS'));

------------------------------------------------------------------------------------------------
-- Energy reference quantities
------------------------------------------------------------------------------------------------

INSERT INTO t_em_ebb (ebb_id, liegid) VALUES (1, '100001'), (2, '100001'), (3, '100002');

INSERT INTO t_em_bezgr (bezgr_id, bezgrname) VALUES
(1, 'Beheizte Fläche'), (2, 'Mitarbeiter'), (3, 'Öffnungsstunden');

INSERT INTO t_em_zuw_bezgr_ebb (ebb_id, bezgr_id, datumvon, datumbis, menge, kommentar) VALUES
(1, 1, to_char(now() - interval '1 year', 'YYYYMMDDHH24MI'), NULL, 108.00, 'Heizung Hauptgebäude'),
(1, 2, to_char(now() - interval '2 years', 'YYYYMMDDHH24MI'), to_char(now() + interval '1 year', 'YYYYMMDDHH24MI'), 25, 'Personal'),
(2, 1, to_char(now() - interval '3 years', 'YYYYMMDDHH24MI'), to_char(now() - interval '1 year', 'YYYYMMDDHH24MI'), 90, 'abgelaufen'),
(2, 3, to_char(now() + interval '1 month', 'YYYYMMDDHH24MI'), NULL, 40, 'zukünftig'),
(3, 1, to_char(now() - interval '1 year', 'YYYYMMDDHH24MI'), NULL, 200.25, 'Heizung Saal'),
(3, 2, to_char(now() - interval '6 months', 'YYYYMMDDHH24MI'), to_char(now() + interval '6 months', 'YYYYMMDDHH24MI'), 8, 'Personal');

------------------------------------------------------------------------------------------------
-- Documents
------------------------------------------------------------------------------------------------

INSERT INTO t_doc_cat (categoryid, category, shortname, providedname) VALUES
(701, 'Brandschutz', 'BRANDSCHUTZ', 'Brandschutz'),
(800, 'Objektmanagement', 'OBJEKTMANAGEMENT', 'Objektmanagement'),
(1755, 'LiegenschaftUebersicht', 'LIEGENSCHAFTSUEBERSICHT', 'LiegenschaftUebersicht');

INSERT INTO t_doc_wordtocat (categoryid, wid, word) VALUES
(701, 440, 'Brandschutzplan'),
(800, 1, 'Mietvertrag'),
(800, 2, 'Übergabeprotokoll'),
(800, 3, 'Hausordnung'),
(1755, 10, 'LIEGENSCHAFTSUEBERSICHT');

-- Pictures of the overview (category 1755, az 00 = main picture), Objektmanagement documents
-- (category 800, rkv 'RKV'; doc 14 has rkv 'ALT' and is not listed), fire-safety plan (701/440).
INSERT INTO ixdoc (id, rkvid, rkv, name, label, ext, path, tooltip, data) VALUES
(1, '100001', 'RKV', 'ansicht_nord', 'ansicht_nord', 'png', NULL, 'Ansicht von Norden', decode('iVBORw0KGgoAAAANSUhEUgAAADAAAAAgCAMAAABjCgsuAAAAHlBMVEVSldpfnd1mod51q+KJt+aLWiuZwumvz+7F3fLN4vQ9PcJPAAAA90lEQVQ4y81PUZbEIAhDYS29/4VHCHako/s6+7URkQSiLdF/RlmWn3op19FXiar8poMEcv1mo6JaakdB7tv1IKWzu071BspKuevElfth2xKzcS/Aa7SZMc9mmIFeVhKIvwSJHxI0s1steEFQyLVlSCwyO8SDvC3T5kgyqUGsJEn4WSFN/N3Q+pK2MbQ2hoQaIFg7g8RQa8MAtn6hzaDEnhsOXzvDMUbMcBg6hWVp8LZNWyZcbmHYvOCXIvBCCBvDMcMNOpg+NNio7j/JL1TLPUgVRN20NKClmCFUIWw+SeNWO8nyqcDmH3SeeRtOiweGM2FpSBNfG175ahhkMWP56wAAAABJRU5ErkJggg==', 'base64')),
(2, '100001', 'RKV', 'haupteingang', 'haupteingang', 'jpg', NULL, 'Haupteingang', decode('/9j/4AAQSkZJRgABAQAAAQABAAD/2wBDABQODxIPDRQSEBIXFRQYHjIhHhwcHj0sLiQySUBMS0dARkVQWnNiUFVtVkVGZIhlbXd7gYKBTmCNl4x9lnN+gXz/2wBDARUXFx4aHjshITt8U0ZTfHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHz/wAARCAAgADADASIAAhEBAxEB/8QAGgAAAwEAAwAAAAAAAAAAAAAAAAUGAwECBP/EACoQAAEDAQUGBwAAAAAAAAAAAAABAgQDERVTotESEzRzgbEhIjEzQmFy/8QAFwEBAQEBAAAAAAAAAAAAAAAAAgEDBP/EABwRAAMAAgMBAAAAAAAAAAAAAAABAgMREhMxQf/aAAwDAQACEQMRAD8AfgAgvKXi5U0OZvQoh34PwEF5S8XKmgXlLxcqaE5D6KH4CC8peLlTQdx3K+PSc5bXOYiqvQqewXjcemhKlUSpKNcH0yrVt1s+W237OKMjevVuzZ4W+pnN+HU6w/dX8jUrhsTt9mj2FLF4Sjy29iaKWLwlHlt7AkmfxH//2Q==', 'base64')),
(3, '100001', 'RKV', 'innenhof', 'innenhof', 'png', NULL, 'Innenhof', decode('iVBORw0KGgoAAAANSUhEUgAAADAAAAAgCAMAAABjCgsuAAAADFBMVEXn38fT0qygsWprjiPFXKaIAAAAaklEQVQ4y+2TUQqAMAxDl+b+d9YxBB2lS2Q/gmGfLzShXWu/3gpBMkLFOz0kWcC7XJ7EysBZcn6tB0hvRGZAVSMSQ5mJNDPtMWztAHNAmqnk7U37t+Rf6+RY848eIfHt+tMq3Q3nM/Cv6QDuAQQHc7EbegAAAABJRU5ErkJggg==', 'base64')),
(4, '100002', 'RKV', 'saalbau', 'saalbau', 'png', NULL, 'Saalbau', decode('iVBORw0KGgoAAAANSUhEUgAAADAAAAAgCAMAAABjCgsuAAAAG1BMVEXwwGDmtVnaplHOmEm8hD3///+tcjOfYiqUVCKq//6HAAAAyklEQVQ4y7WPjQ7DIAiE8XDo+z/xAH9qk26BJTsp2uO+2BKlVcrRra7Ts1PMKFO0282n00xqAvA6Gra/jvOVAGwCuAbbNxsoa5HHgGGeWn7B7UBI6gRYlxWOzufYEsTarDw9H7YZY03mPibEH4WRvlvfgGc5UPkVUR6oukibVgioA9Au8RuqAqYQ0OxjMoAISyXRuAQBDeon2SbBnxa7QeMSA8RE3rNAbwmgGdDDQFPAVgywJDVXCPDkv4HeqJtigEcHEFLLAv034A2llRhaq3oW2QAAAABJRU5ErkJggg==', 'base64')),
(5, '100002', 'RKV', 'werkstaetten', 'werkstaetten', 'jpg', NULL, 'Werkstätten', decode('/9j/4AAQSkZJRgABAQAAAQABAAD/2wBDABQODxIPDRQSEBIXFRQYHjIhHhwcHj0sLiQySUBMS0dARkVQWnNiUFVtVkVGZIhlbXd7gYKBTmCNl4x9lnN+gXz/2wBDARUXFx4aHjshITt8U0ZTfHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHx8fHz/wAARCAAgADADASIAAhEBAxEB/8QAGAABAQEBAQAAAAAAAAAAAAAABQMGAAT/xAAgEAABAgUFAAAAAAAAAAAAAAAAAQUCAzRzsQRDgYLB/8QAFgEBAQEAAAAAAAAAAAAAAAAAAAIB/8QAGhEBAQACAwAAAAAAAAAAAAAAAAECMRESQf/aAAwDAQACEQMRAD8AUOCXzY7eBJcnLGsOMxpKuTchyWdK+bxhB1GhOMmIMtXHbXKC4iz5sdvAkWfNjt4ElTQrpKuTchyWdK+bxhCOkq5NyHJZ0r5vGEHo8ggy1cdtcoHiDLVx21yguh//2Q==', 'base64')),
(11, '100001-001', 'RKV', 'Mietvertrag EG', 'mietvertrag_eg', 'txt', NULL, 'Mietvertrag Erdgeschoss', convert_to('Mietvertrag Erdgeschoss (Beispiel)', 'UTF8')),
(12, '100001-001', 'RKV', 'Übergabeprotokoll EG', 'uebergabe_eg', 'txt', NULL, 'Übergabe an den Mieter', convert_to('Übergabeprotokoll (Beispiel)', 'UTF8')),
(13, '100001-002', 'RKV', 'Hausordnung Nebengebäude', 'hausordnung_ng', 'txt', NULL, 'Hausordnung', convert_to('Hausordnung (Beispiel)', 'UTF8')),
(14, '100001-001', 'ALT', 'Entwurf Mietvertrag', 'entwurf', 'txt', NULL, 'Entwurf', convert_to('Entwurf (Beispiel)', 'UTF8')),
(15, '100002-001', 'RKV', 'Mietvertrag Saal', 'mietvertrag_saal', 'txt', NULL, 'Mietvertrag Veranstaltungssaal', convert_to('Mietvertrag Saal (Beispiel)', 'UTF8')),
(16, '100002-002', 'RKV', 'Hausordnung Werkstätten', 'hausordnung_ws', 'txt', NULL, 'Hausordnung', convert_to('Hausordnung Werkstätten (Beispiel)', 'UTF8')),
(21, '100001-001', 'RKV', 'Brandschutzplan EG', 'brandschutzplan_eg', 'txt', NULL, 'Brandschutzplan Erdgeschoss', convert_to('Brandschutzplan (Beispiel)', 'UTF8'));

SELECT setval(pg_get_serial_sequence('ixdoc', 'id'), (SELECT max(id) FROM ixdoc));

INSERT INTO t_doc_ext (docid, categoryid, wid, rkv_id, az, bezeichnung) VALUES
(1, 1755, 10, '100001', '00', 'Ansicht von Norden'),
(2, 1755, 10, '100001', '01', 'Haupteingang'),
(3, 1755, 10, '100001', '02', 'Innenhof'),
(4, 1755, 10, '100002', '00', 'Saalbau'),
(5, 1755, 10, '100002', '01', 'Werkstätten'),
(11, 800, 1, '100001-001', '01', 'Mietvertrag EG'),
(12, 800, 2, '100001-001', '02', 'Übergabeprotokoll EG'),
(13, 800, 3, '100001-002', '03', 'Hausordnung Nebengebäude'),
(14, 800, 1, '100001-001', '04', 'Entwurf Mietvertrag'),
(15, 800, 1, '100002-001', '01', 'Mietvertrag Saal'),
(16, 800, 3, '100002-002', '02', 'Hausordnung Werkstätten'),
(21, 701, 440, '100001-001', '01', 'Brandschutzplan EG');

------------------------------------------------------------------------------------------------
-- Report columns (see the end of schema.sql)
------------------------------------------------------------------------------------------------

UPDATE t_liegenschaft SET cafm_betr = '0001005;0001006;', brand_beauf = '0001003;',
    bsw = 'BSW1-EG-Mayr Anna,BSW2-OG-Huber Karl' WHERE liegid = '100001';
UPDATE t_liegenschaft SET cafm_betr = '0001007;', brand_beauf = '0001006;',
    bsw = 'BSW1-EG-Steiner Maria' WHERE liegid = '100002';

-- PNRs short ('1003' is '0001003'), unknown ('9999'), empty or missing; dates empty or missing.
INSERT INTO t_brandschutz_begehung (liegid, bs_bewertersb, bs_bewertungsbdate, bs_bewerterbfw, bs_bewertungbfwdate,
    bs_bewerterom, bs_bewertungomdate) VALUES
('100001', '1003', '20240315', '0001004', '20240402', '9999', NULL),
('100001', '0001001', '20250120', NULL, '', '', NULL),
('100002', '0001007', '20240910', '0001006', '20240915', '0001002', '20241001');
