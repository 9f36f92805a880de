-- The customer database of the quote programs (kunden_db.mdb), made into a SQLite file by the build.
-- Text compares without regard to case, as in Jet.
CREATE TABLE kunden (
  auto_nr INTEGER PRIMARY KEY AUTOINCREMENT,
  name_1 TEXT COLLATE NOCASE, name_2 TEXT COLLATE NOCASE, strasse TEXT COLLATE NOCASE,
  plz TEXT COLLATE NOCASE, ort TEXT COLLATE NOCASE, telefon TEXT COLLATE NOCASE,
  fax TEXT COLLATE NOCASE, mobil TEXT COLLATE NOCASE, email TEXT COLLATE NOCASE);
INSERT INTO kunden (name_1, name_2, strasse, plz, ort, telefon, fax, mobil, email) VALUES
  ('Bauer', 'Anna', 'Lindenstr. 4', '10115', 'Berlin', '030 111111', '', '0170 1111111', 'anna.bauer@example.org'),
  ('Schmidt', 'Peter', 'Am Markt 12', '50667', 'Köln', '0221 222222', '0221 222223', '', 'p.schmidt@example.org'),
  ('Weber', 'Klaus', 'Hauptstr. 7', '80331', 'München', '089 333333', '', '0171 3333333', 'weber@example.org');
