-- The postcode data that evnefen.Address reads (postcode.vdb3, built from this script by evnefen.vbproj).
-- Postcodes are stored without a space; a key of 0 means none. premises: "organisations|premises" groups of ";" lists.
-- AB106AA is the sample postcode that Address.checkmode looks for.
CREATE TABLE thoroughfare (thoroughfare_key INTEGER PRIMARY KEY, thoroughfare_name TEXT NOT NULL);
CREATE TABLE thoroughfare_descriptor (thoroughfare_descriptor_key INTEGER PRIMARY KEY, thoroughfare_descriptor TEXT NOT NULL);
CREATE TABLE locality (locality_key INTEGER PRIMARY KEY, post_town TEXT NOT NULL, dependent_locality TEXT NOT NULL DEFAULT '', double_dependent_locality TEXT NOT NULL DEFAULT '');
CREATE TABLE county (Sector TEXT NOT NULL, "From" INTEGER NOT NULL, "To" INTEGER NOT NULL, county TEXT NOT NULL, required INTEGER NOT NULL);
CREATE TABLE address (postcode TEXT NOT NULL, thoroughfare_key INTEGER NOT NULL, thoroughfare_descriptor_key INTEGER NOT NULL, locality_key INTEGER NOT NULL,
  double_thoroughfare_key INTEGER NOT NULL, double_thoroughfare_descriptor_key INTEGER NOT NULL, premises TEXT NOT NULL DEFAULT '');
CREATE INDEX address_postcode ON address (postcode);
CREATE INDEX address_locality ON address (locality_key);

INSERT INTO thoroughfare VALUES (1, 'Broomhill'), (2, 'North Deeside'), (3, 'High'), (4, 'Deansgate'), (5, 'Station'), (6, 'Church');
INSERT INTO thoroughfare_descriptor VALUES (1, 'Road'), (2, 'Street'), (3, 'Lane'), (4, 'Avenue');
INSERT INTO locality VALUES (1, 'ABERDEEN', '', ''), (2, 'ABERDEEN', 'Cults', ''), (3, 'MANCHESTER', '', ''), (4, 'LEEDS', 'Horsforth', ''), (5, 'LEEDS', 'Horsforth', 'Low Lane');
INSERT INTO county VALUES ('AB', 10, 16, 'Aberdeenshire', 0), ('M', 1, 99, 'Lancashire', 0), ('LS', 1, 29, 'West Yorkshire', 0);
INSERT INTO address VALUES
  ('AB106AA', 1, 1, 1, 0, 0, 'Broomhill Dental Practice;|2;4;6;8;'),
  ('AB106AB', 1, 1, 1, 0, 0, '|1;3;5;7;9;'),
  ('AB159TA', 2, 1, 2, 0, 0, 'Cults Pharmacy;|Flat 1/12;Flat 2/12;14;'),
  ('M34AB', 4, 0, 3, 0, 0, 'Deansgate Books;Corner Cafe;|101;103;105;'),
  ('LS185AA', 5, 1, 4, 0, 0, '|1;2;3;4;'),
  ('LS185AB', 6, 3, 5, 5, 1, '|Rose Cottage;The Old Forge;7;');
