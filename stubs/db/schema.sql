-- Stand-in for the host's SQL Server database: the tables and columns that the plug-in's SQL
-- (src/DBLayer.vb, src/cDatenLoad.vb, src/ucLiegUebersicht_SelviVo.vb) and the host stand-in
-- (stubs/) name, and no more. Loaded after tsql.sql, before sample.sql.
-- Not a product file: part of the database replacement (see DESIGN.md, "The database replacement").
--
-- Conventions:
-- * names unquoted (lower case in PostgreSQL); the code reads DataRow columns case-insensitively.
-- * ids are text: property (liegid) 6 characters '100001'; object rkvid '100001-001';
--   floor '100001-001-01'; room '100001-001-01-001'. PNRs 7-digit text, PNR lists ';'-separated
--   with a trailing ';' ('0001001;0001002;').
-- * an unqualified column in one of the given joins exists in exactly one of the joined tables
--   (e.g. rkvid/rkv/id only in ixdoc, liegid only in t_em_ebb, verfahrensart only in t_pm_vertrag).
-- * text dates: date_to of t_miet_* 14 digits (yyyyMMddHHmmss); datumvon/datumbis of
--   t_em_zuw_bezgr_ebb and datum_* of t_liegenschaft 12 digits (yyyyMMddHHmm).
-- To add a table for a report, append a CREATE TABLE in the section it belongs to.

------------------------------------------------------------------------------------------------
-- Properties, objects, parcels
------------------------------------------------------------------------------------------------

CREATE TABLE t_liegenschaft (
    liegid              text PRIMARY KEY,
    wirtschaftskoerper  text,
    strasse             text,
    hausnr              text,
    plz                 text,
    ort                 text,
    objekttyp           text,
    eigentuemer         text,
    liegwidmung         text,
    besonderes          text,
    strasse_1           text,
    hausnr_1            text,
    anmerkung           text,
    verkehrswert        numeric,
    sachwertschaetzung  numeric,
    grundwert           numeric,
    datum_verk          text,       -- yyyyMMddHHmm
    datum_sach          text,       -- yyyyMMddHHmm
    datum_grund         text,       -- yyyyMMddHHmm
    sapnr               text
);

CREATE TABLE t_objekt (
    liegid                        text,
    objid                         text,     -- '001'; rkvid of the object = liegid || '-' || objid
    bez                           text,
    strasse                       text,
    hausnr                        text,
    denkmalgeschuetzt             integer,  -- 1 listed building
    sicherheitsbeauftragter       text,
    errichtungsjahr               integer,
    nutz                          text,
    eigentuemer                   text,     -- 'AUFGELASSEN' for given-up objects
    eigentumtext                  text,
    verwaltung                    text,
    verwaltungtext                text,
    instandhaltung                text,
    instandhaltungtext            text,
    management_int                text,     -- PNR list
    management_ext                text,     -- PNR list
    betr_hochbau                  text,     -- PNR list
    medtechn                      text,     -- PNR list
    betr_haustech                 text,     -- PNR list
    betreuung_int                 text,     -- PNR list
    betreuung_ext                 text,     -- PNR list
    schnee_firma                  text,
    schnee_ansprech               text,
    behindertengerecht            text,     -- ungeprüft / nein / teilweise / voll / nicht möglich
    behindertengerecht_bemerkung  text,
    aufgelassendatum              timestamp,
    PRIMARY KEY (liegid, objid)
);

CREATE TABLE t_objekt_bt (
    liegid   text,
    objid    text,
    baujahr  integer
);

-- Tree nodes of the host project (ClassId 4 = floor level).
CREATE TABLE fmsproject (
    classid  integer,
    rkv_key  text
);

-- Additional responsible persons per object (rkvid '100001-001'), by category.
CREATE TABLE t_objekt_verantwortliche (
    rkvid         text,
    kategorie     text,
    beschreibung  text,
    pnr           text      -- PNR list
);

CREATE TABLE t_lieg_zuw_grst (
    liegid     text,
    kgnr       text,
    eznr       text,
    gstnr      text,
    inverkauf  integer
);

-- Land register: cadastral communities, districts, municipalities, usage sections.
CREATE TABLE ldb_tblkg (
    kgnr   text PRIMARY KEY,
    kgbez  text,
    bdlnr  integer,
    beznr  integer,
    gemnr  integer
);

CREATE TABLE ldb_tabez (
    bdlnr    integer,
    beznr    integer,
    bezname  text
);

CREATE TABLE ldb_tagem (
    bdlnr    integer,
    beznr    integer,
    gemnr    integer,
    gemname  text
);

CREATE TABLE ldb_tblbenuetzabschn (
    kgnr     text,
    eznr     text,
    gstnr    text,
    flaeche  numeric
);

CREATE TABLE t_liegenschaft_bezugsgroessen (
    autoid         integer PRIMARY KEY,
    bezugsgroesse  text
);

CREATE TABLE t_liegenschaft_bezugsgroessen_eingabe (
    liegid       text,
    objid        text,
    bezugsrefid  integer,
    eingabewert  numeric,
    datefrom     timestamp,
    dateto       timestamp,
    anmerkung    text
);

------------------------------------------------------------------------------------------------
-- Rooms, floors, occupancies (qrr_*, t_fm_*)
------------------------------------------------------------------------------------------------

CREATE TABLE qrr_raum (
    rkv_id    text PRIMARY KEY,
    flaeche   numeric,
    r_vst     text,       -- non-blank: traffic area
    luftraum  integer,    -- 1 air-space room
    nof       integer,    -- 1 room counted as NOF
    beheizt   integer     -- 1 heated, 2 cooled, else 0/NULL
);

CREATE TABLE qrr_geschoss (
    rkv_id  text PRIMARY KEY,
    bgf     numeric
);

CREATE TABLE t_fm_version (
    id       integer PRIMARY KEY,
    rkv_id   text,        -- the property the version belongs to
    bestand  integer      -- 0 = not current
);

CREATE TABLE t_fm_belegflaeche (
    rkv_id    text,
    ber_id    integer,
    beleg_id  integer,
    vers_id   integer
);

CREATE TABLE t_fm_belegpers_raum (
    rkv_id      text,
    version_id  integer
);

CREATE TABLE t_fm_belegkosten (
    rkv_id   text,
    vers_id  integer
);

CREATE TABLE t_fm_reinigung (
    rkv_id      text,
    vers_id     integer,
    reinber_id  integer
);

CREATE TABLE t_fm_parkplatz (
    rkv_id      text,
    version_id  integer,
    pnum        integer,
    pfrei       integer
);

------------------------------------------------------------------------------------------------
-- Items: parking places (gewerk 120/188), doors (47), conversion (182), lifts (points, 70)
------------------------------------------------------------------------------------------------

CREATE TABLE t_items_area (
    id         integer PRIMARY KEY,
    rkv_id     text,
    gewerk_id  integer,
    end_date   timestamp
);

CREATE TABLE t_items_point (
    rkv_id     text,
    gewerk_id  integer,
    end_date   timestamp
);

CREATE TABLE t_schlm_zuweisung_tuer_sonst (
    tuer_id  text
);

CREATE TABLE t_aufzug (
    lieg_id  text,
    lift_id  text
);

CREATE TABLE t_brandschutz (
    liegid  text
);

------------------------------------------------------------------------------------------------
-- Persons and companies
------------------------------------------------------------------------------------------------

CREATE TABLE t_fms_person (
    pnr    text,
    ident  text,
    fnam   text,
    vnam   text
);

CREATE TABLE t_telvz_vwmitarbeitererw (
    id      text,   -- = pnr
    email   text,
    klappe  text
);

CREATE TABLE t_firmenverwaltung (
    autoid   integer PRIMARY KEY,
    firma    text,
    adresse  text,
    plz      text,
    ort      text,
    tel      text,
    email    text
);

CREATE TABLE t_firmenverwaltung_ansprechpartner (
    firmenid        integer,
    ansprechperson  text
);

------------------------------------------------------------------------------------------------
-- Contracts and rent
------------------------------------------------------------------------------------------------

CREATE TABLE t_pm_doc (
    autoid           integer PRIMARY KEY,
    rkvid            text,
    typ              text,
    bezeichnung      text,
    laufzeitvon      timestamp,
    laufzeitbis      timestamp,
    auftragnehmerid  integer     -- t_firmenverwaltung.autoid
);

CREATE TABLE t_pm_vertrag (
    vertragsid     integer,      -- t_pm_doc.autoid
    verfahrensart  text
);

CREATE TABLE t_pm_doc_miete (
    vertragsid           integer,   -- t_pm_doc.autoid
    bkakonto             numeric,
    mietflaechemv        numeric,
    kuendigungsfrist     text,
    kuendigungsfristzum  text
);

CREATE TABLE t_pm_vertrag_preishistorie (
    vertragrefid  integer,          -- t_pm_doc.autoid
    preisvon      timestamp,
    preisbis      timestamp,
    preis         numeric
);

CREATE TABLE t_miet_areal (
    areal_id  text PRIMARY KEY,
    rkv_id    text,
    name      text,
    "desc"    text,
    status    text,                 -- NULL = active
    date_to   text                  -- yyyyMMddHHmmss
);

CREATE TABLE t_miet_mieter_zuw (
    areal_id  text,
    date_to   text                  -- yyyyMMddHHmmss
);

------------------------------------------------------------------------------------------------
-- Energy reference quantities
------------------------------------------------------------------------------------------------

CREATE TABLE t_em_ebb (
    ebb_id  integer PRIMARY KEY,
    liegid  text
);

CREATE TABLE t_em_bezgr (
    bezgr_id   integer PRIMARY KEY,
    bezgrname  text
);

CREATE TABLE t_em_zuw_bezgr_ebb (
    ebb_id     integer,
    bezgr_id   integer,
    datumvon   text,                -- yyyyMMddHHmm
    datumbis   text,                -- yyyyMMddHHmm
    menge      numeric,
    kommentar  text
);

------------------------------------------------------------------------------------------------
-- Documents
------------------------------------------------------------------------------------------------

CREATE TABLE t_doc_cat (
    categoryid    integer PRIMARY KEY,
    category      text,
    shortname     text,
    providedname  text
);

CREATE TABLE t_doc_wordtocat (
    categoryid  integer,
    wid         integer,
    word        text
);

-- The document: content in data, or the file path/name.ext.
CREATE TABLE ixdoc (
    id       serial PRIMARY KEY,
    rkvid    text,
    rkv      text,
    name     text,
    label    text,
    ext      text,
    path     text,
    tooltip  text,
    data     bytea
);

CREATE TABLE t_doc_ext (
    docid        integer,           -- ixdoc.id
    categoryid   integer,
    wid          integer,
    rkv_id       text,
    az           text,
    bezeichnung  text
);

------------------------------------------------------------------------------------------------
-- Report columns: what the SelviVo reports (example/reports) read and no other table has
------------------------------------------------------------------------------------------------

-- PNR lists of the property's operation (cafm_betr) and fire-safety officer (brand_beauf); the
-- fire-safety wardens (bsw) as ','-separated "area-floor-name" entries.
ALTER TABLE t_liegenschaft ADD COLUMN cafm_betr text, ADD COLUMN brand_beauf text, ADD COLUMN bsw text;

-- Fire-safety walks: the assessors' PNRs and the dates of their assessments (yyyyMMdd).
CREATE TABLE t_brandschutz_begehung (
    liegid               text,
    bs_bewertersb        text,
    bs_bewertungsbdate   text,
    bs_bewerterbfw       text,
    bs_bewertungbfwdate  text,
    bs_bewerterom        text,
    bs_bewertungomdate   text
);
