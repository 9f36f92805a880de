-- The price list of the exhaust-system quote program (preise_rennelia_kiss.mdb), made into a SQLite
-- file by the build. Each part is offered at every diameter of each system that uses it; text flags
-- compare without regard to case, as in Jet.
CREATE TABLE preise (id INTEGER PRIMARY KEY AUTOINCREMENT, du INTEGER, systemcode TEXT, sort_nr INTEGER,
  preis REAL, Artikel_Nr TEXT, bezeichnung_1 TEXT, bezeichnung_2 TEXT, bezeichnung_3 TEXT,
  my_code TEXT COLLATE NOCASE, rabatt_code TEXT, Dichtung TEXT COLLATE NOCASE, Klemmband TEXT COLLATE NOCASE,
  Bild TEXT, uberdruck TEXT COLLATE NOCASE, unterdruck TEXT COLLATE NOCASE,
  schornstein TEXT COLLATE NOCASE, v_leitung TEXT COLLATE NOCASE);
CREATE TABLE versatz (id INTEGER PRIMARY KEY AUTOINCREMENT, System TEXT COLLATE NOCASE, versatz TEXT,
  du_130 INTEGER, du_150 INTEGER, du_180 INTEGER, du_200 INTEGER);

-- The systems and their diameters: dw = double-walled chimney, ew = single-walled liner.
CREATE TEMP TABLE sys (code TEXT, art TEXT, ueber TEXT, unter TEXT, du INTEGER);
INSERT INTO sys SELECT '03', 'dw', 'n', 'j', value FROM json_each('[130,150,180,200,250]');
INSERT INTO sys SELECT '04', 'dw', 'j', 'j', value FROM json_each('[80,100,115,130,150,160,180,200,225,250,300,350,400,450,500,600]');
INSERT INTO sys SELECT '05', 'dw', 'n', 'j', value FROM json_each('[120,140,160,180,200]');
INSERT INTO sys SELECT '01', 'ew', 'n', 'j', value FROM json_each('[80,100,115,130,150,160,180,200,225,250]');
INSERT INTO sys SELECT '02', 'ew', 'j', 'n', value FROM json_each('[80,100,115,130,150,160,180,200,225,250]');

-- The parts: art dw, ew or both; druck 'alle' or 'ueber' (overpressure only); kamin j = chimney, n = connecting pipe.
CREATE TEMP TABLE teil (sort_nr INTEGER, my_code TEXT, text TEXT, rabatt TEXT, preis REAL, bild TEXT,
  dicht TEXT, klemm TEXT, art TEXT, druck TEXT, kamin TEXT);
INSERT INTO teil VALUES
  (10, 'l-100', 'Längenelement 1000 mm', 'dw', 62.50, '001', 'j', 'j', 'beide', 'alle', 'j'),
  (20, 'l-50', 'Längenelement 500 mm', 'dw', 41.20, '002', 'j', 'j', 'beide', 'alle', 'j'),
  (30, 'l-25', 'Längenelement 250 mm', 'dw', 29.80, '003', 'j', 'j', 'beide', 'alle', 'j'),
  (40, 're', 'Reinigungselement', 'dw', 78.00, '004', 'j', 'j', 'beide', 'alle', 'j'),
  (50, 'rt', 'Reinigungstür', 'dw', 54.30, '005', '', '', 'dw', 'alle', 'j'),
  (60, 'ma', 'Mündungsabschluss', 'dw', 49.90, '006', '', '', 'beide', 'alle', 'j'),
  (70, 't-90', 'T-Stück 90°', 'dw', 88.40, '007', 'j', 'j', 'beide', 'alle', 'j'),
  (80, 'bogen-fuss', 'Fußbogen 87° mit Stützfuß', 'dw', 96.10, '008', 'j', 'j', 'dw', 'alle', 'j'),
  (90, 'tonne', 'Kondensatschale', 'dw', 35.60, '009', '', '', 'dw', 'alle', 'j'),
  (100, 'wand-1', 'Wandhalter 50-150 mm', 'wand', 21.40, '010', '', '', 'dw', 'alle', 'j'),
  (101, 'wand-2', 'Wandhalter 150-300 mm', 'wand', 27.90, '011', '', '', 'dw', 'alle', 'j'),
  (102, 'wand-3', 'Wandhalter 300-500 mm', 'wand', 34.50, '012', '', '', 'dw', 'alle', 'j'),
  (110, 'konsole-1', 'Wandkonsole 50-150 mm', 'wand', 58.00, '013', '', '', 'dw', 'alle', 'j'),
  (111, 'konsole-2', 'Wandkonsole 150-300 mm', 'wand', 66.00, '014', '', '', 'dw', 'alle', 'j'),
  (112, 'konsole-750', 'Wandkonsole 300-750 mm', 'wand', 79.00, '015', '', '', 'dw', 'alle', 'j'),
  (113, 'konsole-500', 'Montagekonsole 500 mm', 'wand', 71.00, '016', '', '', 'dw', 'alle', 'j'),
  (120, 'platte-zu', 'Bodenplatte geschlossen', 'dw', 38.00, '017', '', '', 'dw', 'alle', 'j'),
  (121, 'platte-offen', 'Bodenplatte offen', 'dw', 38.00, '018', '', '', 'dw', 'alle', 'j'),
  (130, 'b-87', 'Bogen 87°', 'dw', 57.20, '019', 'j', 'j', 'dw', 'alle', 'j'),
  (131, 'b-30', 'Bogen 30°', 'dw', 52.60, '020', 'j', 'j', 'dw', 'alle', 'j'),
  (140, 'dach-0', 'Dachdurchführung Flachdach', 'dw', 110.00, '021', '', '', 'dw', 'alle', 'j'),
  (141, 'dach-5', 'Dachdurchführung 5-15°', 'dw', 118.00, '022', '', '', 'dw', 'alle', 'j'),
  (142, 'dach-16', 'Dachdurchführung 16-25°', 'dw', 118.00, '023', '', '', 'dw', 'alle', 'j'),
  (143, 'dach-26', 'Dachdurchführung 26-35°', 'dw', 124.00, '024', '', '', 'dw', 'alle', 'j'),
  (144, 'dach-36', 'Dachdurchführung 36-45°', 'dw', 124.00, '025', '', '', 'dw', 'alle', 'j'),
  (150, 'blende-1', 'Wandblende', 'dw', 24.00, '026', '', '', 'dw', 'alle', 'j'),
  (151, 'blende-2', 'Deckenblende', 'dw', 24.00, '027', '', '', 'dw', 'alle', 'j'),
  (160, 'hülse', 'Distanzhülse', 'dw', 9.50, '028', '', '', 'dw', 'alle', 'j'),
  (170, 'abspann-1', 'Abspannung bis 1,5 m', 'dw', 85.00, '029', '', '', 'dw', 'alle', 'j'),
  (171, 'abspann-2', 'Abspannung bis 2,0 m', 'dw', 92.00, '030', '', '', 'dw', 'alle', 'j'),
  (172, 'abspann-3', 'Abspannung bis 2,5 m', 'dw', 99.00, '031', '', '', 'dw', 'alle', 'j'),
  (173, 'abspann-4', 'Abspannung bis 3,0 m', 'dw', 106.00, '032', '', '', 'dw', 'alle', 'j'),
  (174, 'abspann-5', 'Abspannung bis 3,5 m', 'dw', 113.00, '033', '', '', 'dw', 'alle', 'j'),
  (180, 'wand-500', 'Wanddurchführung 500 mm', 'dw', 67.00, '034', '', '', 'beide', 'alle', 'j'),
  (181, 'übergang_ew_dw', 'Übergang einwandig auf doppelwandig', 'dw', 45.00, '035', '', '', 'beide', 'alle', 'j'),
  (200, 'ka', 'Kopfabdeckung', 'ew', 39.00, '040', '', '', 'ew', 'alle', 'j'),
  (201, 'ls-100', 'Längenelement 1000 mm mit Lüftungsschlitz', 'ew', 44.00, '041', 'j', 'j', 'ew', 'alle', 'j'),
  (202, 'wf', 'Stützfuß', 'ew', 31.00, '042', '', '', 'ew', 'alle', 'j'),
  (203, 'b-87-t', 'Tragbogen 87°', 'ew', 48.00, '043', 'j', 'j', 'ew', 'alle', 'j'),
  (204, 'dh', 'Distanzhalter', 'ew', 6.20, '044', '', '', 'ew', 'alle', 'j'),
  (210, 'kb', 'Klemmband', 'dw', 7.40, '045', '', '', 'beide', 'ueber', 'j'),
  (211, 'dichtung', 'Lippendichtung', 'dw', 3.90, '046', '', '', 'beide', 'ueber', 'j'),
  (300, 'v-l-100', 'Verbindungsleitung Rohr 1000 mm', 'dw', 39.00, '050', 'j', 'j', 'beide', 'alle', 'n'),
  (301, 'v-l-50', 'Verbindungsleitung Rohr 500 mm', 'dw', 27.00, '051', 'j', 'j', 'beide', 'alle', 'n'),
  (302, 'v-b-87', 'Verbindungsleitung Bogen 87°', 'dw', 31.00, '052', 'j', 'j', 'beide', 'alle', 'n'),
  (303, 'v-b-45', 'Verbindungsleitung Bogen 45°', 'dw', 29.00, '053', 'j', 'j', 'beide', 'alle', 'n'),
  (304, 'v-re', 'Verbindungsleitung Reinigungsbogen', 'dw', 46.00, '054', 'j', 'j', 'beide', 'alle', 'n'),
  (310, 'kb', 'Klemmband', 'dw', 7.40, '045', '', '', 'beide', 'alle', 'n'),
  (311, 'dichtung', 'Lippendichtung', 'dw', 3.90, '046', '', '', 'beide', 'alle', 'n');

INSERT INTO preise (du, systemcode, sort_nr, preis, Artikel_Nr, bezeichnung_1, bezeichnung_2, bezeichnung_3,
    my_code, rabatt_code, Dichtung, Klemmband, Bild, uberdruck, unterdruck, schornstein, v_leitung)
  SELECT s.du, s.code, t.sort_nr, round(t.preis * (1 + s.du / 250.0), 2),
    s.code || '-' || upper(t.my_code) || '-' || s.du, t.text, 'DN ' || s.du, '',
    t.my_code, CASE WHEN s.art = 'ew' AND t.rabatt = 'dw' THEN 'ew' ELSE t.rabatt END,
    t.dicht, t.klemm, t.bild, s.ueber, CASE WHEN t.druck = 'ueber' THEN 'n' ELSE s.unter END,
    t.kamin, CASE WHEN t.kamin = 'j' THEN 'n' ELSE 'j' END
  FROM sys s JOIN teil t ON t.art IN (s.art, 'beide') AND (t.druck = 'alle' OR s.ueber = 'j')
    AND (t.kamin = 'j' OR s.code <> '05');

-- A cleaning branch (stutzen) and the widening or narrowing to the next diameter (erse), per diameter.
INSERT INTO preise (du, systemcode, sort_nr, preis, Artikel_Nr, bezeichnung_1, bezeichnung_2, bezeichnung_3,
    my_code, rabatt_code, Dichtung, Klemmband, Bild, uberdruck, unterdruck, schornstein, v_leitung)
  SELECT s.du, s.code, 190, 58.00, s.code || '-STUTZEN-' || s.du, 'Anschlussstutzen', 'DN ' || s.du, '',
    'stutzen-' || substr('00' || s.du, -3), s.art, '', '', '036', s.ueber, s.unter, 'j', 'n' FROM sys s;
INSERT INTO preise (du, systemcode, sort_nr, preis, Artikel_Nr, bezeichnung_1, bezeichnung_2, bezeichnung_3,
    my_code, rabatt_code, Dichtung, Klemmband, Bild, uberdruck, unterdruck, schornstein, v_leitung)
  SELECT s.du, s.code, 191, 64.00, s.code || '-ERSE-' || s.du || '-' || n.du, 'Erweiterung/Reduzierung',
    'DN ' || s.du || ' auf DN ' || n.du, '', 'erse-' || substr('00' || s.du, -3) || '-' || substr('00' || n.du, -3),
    s.art, '', '', '037', s.ueber, s.unter, 'j', 'n'
  FROM sys s JOIN sys n ON n.code = s.code AND n.du = (SELECT min(du) FROM sys WHERE code = s.code AND du > s.du);

INSERT INTO versatz (System, versatz, du_130, du_150, du_180, du_200) VALUES
  ('dw', 'versatz-200', 240, 250, 265, 280),
  ('dw', 'versatz-320', 380, 395, 410, 430),
  ('dw', 'versatz-400', 480, 495, 515, 535),
  ('dw', 'versatz-500', 600, 620, 640, 665);
