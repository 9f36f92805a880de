-- The price list of the lightweight shaft (preise.mdb, table preise_schacht), made into a SQLite file
-- by the build: the liner parts (System ew) and the shaft parts (System schacht) per diameter.
CREATE TABLE preise_schacht (id INTEGER PRIMARY KEY AUTOINCREMENT, du INTEGER, sort_nr INTEGER, preis REAL,
  Art_Nr TEXT, bezeichnung TEXT, System TEXT, my_code TEXT, rabatt_code TEXT, hohe REAL,
  hohe_system TEXT, gewicht REAL, grundbauteile INTEGER);
CREATE TEMP TABLE teil (sort_nr INTEGER, system TEXT, my_code TEXT, text TEXT, preis REAL, hohe REAL,
  hohe_system TEXT, gewicht REAL, grund INTEGER);
INSERT INTO teil VALUES
  (10, 'ew', 're', 'Reinigungselement', 52.00, 250, 'ew', 1.2, 1),
  (20, 'ew', 'l-100', 'Längenelement 1000 mm', 38.00, 940, 'ew', 2.1, 0),
  (30, 'ew', 'l-50', 'Längenelement 500 mm', 26.00, 440, 'ew', 1.1, 0),
  (40, 'ew', 'l-25', 'Längenelement 250 mm', 19.00, 190, 'ew', 0.6, 0),
  (50, 'ew', 't-90', 'T-Stück 90°', 61.00, 250, 'ew', 1.4, 1),
  (60, 'ew', 'dh', 'Distanzhalter', 5.80, 0, '', 0.1, 0),
  (70, 'ew', 'iso', 'Isolierschale', 14.50, 0, '', 0.3, 0),
  (110, 'schacht', 'l-100', 'Schachtelement 1000 mm', 96.00, 1000, 'schacht', 24.0, 0),
  (120, 'schacht', 'l-50', 'Schachtelement 500 mm', 58.00, 500, 'schacht', 12.0, 0),
  (130, 'schacht', 'l-25', 'Schachtelement 250 mm', 39.00, 250, 'schacht', 6.0, 0),
  (140, 'schacht', 't-90', 'Schachtelement mit Anschlussöffnung', 88.00, 0, '', 12.0, 0),
  (150, 'schacht', 'kleber', 'Schachtkleber', 18.00, 0, '', 5.0, 1),
  (160, 'schacht', 'dach-0', 'Abdeckplatte Flachdach', 120.00, 0, '', 18.0, 0),
  (161, 'schacht', 'dach-5', 'Abdeckplatte 5-15°', 132.00, 0, '', 18.0, 0),
  (162, 'schacht', 'dach-16', 'Abdeckplatte 16-25°', 132.00, 0, '', 18.0, 0),
  (163, 'schacht', 'dach-26', 'Abdeckplatte 26-35°', 140.00, 0, '', 18.0, 0),
  (164, 'schacht', 'dach-36', 'Abdeckplatte 36-45°', 140.00, 0, '', 18.0, 0),
  (170, 'schacht', 'fuss', 'Sockelelement mit Kondensatablauf', 145.00, 400, 'schacht', 30.0, 1),
  (180, 'ew', 'ma', 'Mündungsabschluss', 44.00, 0, '', 1.0, 1);
INSERT INTO preise_schacht (du, sort_nr, preis, Art_Nr, bezeichnung, System, my_code, rabatt_code, hohe,
    hohe_system, gewicht, grundbauteile)
  SELECT d.value, t.sort_nr, round(t.preis * (1 + d.value / 300.0), 2), 'S-' || upper(t.my_code) || '-' || d.value,
    t.text || ' DN ' || d.value, t.system, t.my_code, t.system, t.hohe, t.hohe_system, t.gewicht, t.grund
  FROM json_each('[130,150,180,200]') d, teil t;
