-- Schema of the MySQL database that the program logs in to (SzerverLokal, AdatbazisLokal),
-- with the rows without which a screen cannot open. Load it into an empty database:
--   mysql solvalor < db/schema.sql
-- Text boxes are stored as text, so an empty box or a number in the culture's own format is
-- taken as it is; dates are kept as the text DateTimePicker.Value.ToString gives. The saved
-- copies of the working tables keep the ids copied from them, which need not be unique.

SET NAMES utf8mb4;

-- Projects of every screen (consulting, quote, cutting, order) share this table.
CREATE TABLE mentes (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  nev VARCHAR(255),
  ugyfel INT NOT NULL DEFAULT 0,
  epulet VARCHAR(255),
  cim VARCHAR(255),
  leiras TEXT,
  projektcelja TEXT,
  megjegyzes TEXT,
  uvegrendszer INT NOT NULL DEFAULT 0,
  belatasvedelem INT NOT NULL DEFAULT 0,
  fenyszures INT NOT NULL DEFAULT 0,
  energiavedelem INT NOT NULL DEFAULT 0,
  megjelenes INT NOT NULL DEFAULT 0,
  biztonsag INT NOT NULL DEFAULT 0,
  idotartam INT NOT NULL DEFAULT 0,
  hutoteljesitmeny VARCHAR(50),
  felvettenergia VARCHAR(50),
  aramara VARCHAR(50),
  osszes_felulet VARCHAR(50),
  afa VARCHAR(50),
  folia_eltavolitasa VARCHAR(50),
  folia_ragasztasa VARCHAR(50),
  elzaras VARCHAR(50),
  ejszakai_munkavegzes VARCHAR(50),
  felulet_tisztitas VARCHAR(50),
  alpintechnika VARCHAR(50),
  hetvegi_munkavegzes VARCHAR(50),
  egyeb_koltsegek VARCHAR(50),
  eszkozok VARCHAR(50),
  allvanyozas VARCHAR(50),
  kiszallasi_dij VARCHAR(50),
  elzaro_anyag VARCHAR(50),
  megrendelesid INT NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE ugyfelek (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  nev VARCHAR(255),
  cim VARCHAR(255),
  adoszam VARCHAR(255),
  cegjegyzek VARCHAR(255),
  kapcsolat VARCHAR(255),
  email VARCHAR(255),
  telefon VARCHAR(255),
  fax VARCHAR(255)
) DEFAULT CHARSET=utf8mb4;

-- Criteria lists, one set of rows per language (Nyelv). The screens map a list position to an id:
-- glazing system, appearance, safety and fitting count from 1, light filtering, privacy and
-- energy protection from 0.
CREATE TABLE nyelv_uvegrendszerek (id INT NOT NULL, nyelv VARCHAR(10) NOT NULL, nev VARCHAR(255), PRIMARY KEY (nyelv, id)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE nyelv_fenyszures (id INT NOT NULL, nyelv VARCHAR(10) NOT NULL, nev VARCHAR(255), PRIMARY KEY (nyelv, id)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE nyelv_megjelenes (id INT NOT NULL, nyelv VARCHAR(10) NOT NULL, nev VARCHAR(255), PRIMARY KEY (nyelv, id)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE nyelv_belatasvedelem (id INT NOT NULL, nyelv VARCHAR(10) NOT NULL, nev VARCHAR(255), PRIMARY KEY (nyelv, id)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE nyelv_energiavedelem (id INT NOT NULL, nyelv VARCHAR(10) NOT NULL, nev VARCHAR(255), PRIMARY KEY (nyelv, id)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE nyelv_biztonsag (id INT NOT NULL, nyelv VARCHAR(10) NOT NULL, nev VARCHAR(255), PRIMARY KEY (nyelv, id)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE nyelv_telepithetoseg (id INT NOT NULL, nyelv VARCHAR(10) NOT NULL, nev VARCHAR(255), PRIMARY KEY (nyelv, id)) DEFAULT CHARSET=utf8mb4;

-- Bare glass of each glazing system: besugarzas is the share of the solar energy it keeps out (%),
-- teli_benntartott the energy it keeps in over a winter (kWh/m²).
CREATE TABLE uvegrendszerek (uvegrendszerid INT NOT NULL PRIMARY KEY, besugarzas INT NOT NULL) DEFAULT CHARSET=utf8mb4;
CREATE TABLE uvegrendszerek_teli (id INT NOT NULL PRIMARY KEY, teli_benntartott INT NOT NULL) DEFAULT CHARSET=utf8mb4;

-- Films: energiaszures is the TSER (%), or "-" where it is not known.
CREATE TABLE foliak (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  foliaid INT NOT NULL,
  uvegrendszer INT NOT NULL,
  folia_neve VARCHAR(255),
  telepithetoseg INT NOT NULL,
  fenyszures INT NOT NULL,
  energiavedelem INT NOT NULL,
  megjelenes INT NOT NULL,
  belatasvedelem INT NOT NULL,
  biztonsag INT NOT NULL,
  energiaszures VARCHAR(10),
  vlt VARCHAR(10),
  vlr_in VARCHAR(10),
  vlr_ex VARCHAR(10),
  uwinter VARCHAR(10),
  teli_bent_tartott INT NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE foliak_leirasok (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  foliaid INT NOT NULL,
  leiras TEXT
) DEFAULT CHARSET=utf8mb4;

-- Working copy of foliak with the match count of the chosen criteria (consulting screen).
CREATE TABLE foliak_t (
  id INT NOT NULL PRIMARY KEY,
  uvegrendszer INT,
  folia_neve VARCHAR(255),
  telepithetoseg INT,
  fenyszures INT,
  energiavedelem INT,
  megjelenes INT,
  belatasvedelem INT,
  biztonsag INT,
  energiaszures VARCHAR(10),
  pontszam INT
) DEFAULT CHARSET=utf8mb4;

-- Consulting screen: chosen films and irradiated surfaces (working tables), and their saved copies.
CREATE TABLE foliak_kivalasztott (id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, foliaid INT) DEFAULT CHARSET=utf8mb4;
CREATE TABLE mentes_kivalasztott_foliak (id INT, mentes_id INT, foliaid INT, KEY (mentes_id)) DEFAULT CHARSET=utf8mb4;

CREATE TABLE besugarzott_feluletek (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  tajolas VARCHAR(5),
  dolesszog INT,
  felulet DOUBLE,
  energia DOUBLE
) DEFAULT CHARSET=utf8mb4;
CREATE TABLE besugarzott_feluletek_teli (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  tajolas VARCHAR(5),
  dolesszog INT,
  felulet DOUBLE,
  energia VARCHAR(50)
) DEFAULT CHARSET=utf8mb4;
CREATE TABLE mentes_besugarzott_feluletek (id INT, mentes_id INT, tajolas VARCHAR(5), dolesszog INT, felulet DOUBLE, energia DOUBLE, KEY (mentes_id)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE mentes_besugarzott_feluletek_teli (id INT, mentes_id INT, tajolas VARCHAR(5), dolesszog INT, felulet DOUBLE, energia DOUBLE, KEY (mentes_id)) DEFAULT CHARSET=utf8mb4;

-- Solar energy on one m² (kWh/m²) by period (0 summer, 1 year, 2 winter), tilt (degrees) and
-- orientation, for Hungary.
CREATE TABLE besugarzott_energiamennyisegek (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idotartam INT NOT NULL,
  fok INT NOT NULL,
  N INT, NE INT, E INT, SE INT, S INT, SW INT, W INT, NW INT
) DEFAULT CHARSET=utf8mb4;

-- Quote screen: price list, chosen films (working table), their prices, and the saved copy.
CREATE TABLE foliak_arak (id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, nev VARCHAR(255), ar VARCHAR(50)) DEFAULT CHARSET=utf8mb4;
CREATE TABLE folia_kivalasztott_t (id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, foliaid INT) DEFAULT CHARSET=utf8mb4;
CREATE TABLE foliak_arak_t (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  folia_kivalasztott_id INT,
  ar_netto VARCHAR(50),
  ar_brutto VARCHAR(50),
  kivitelezes_ara_netto VARCHAR(50),
  ar_m2_netto VARCHAR(50),
  kivitelezes_ara_brutto VARCHAR(50),
  ar_m2_brutto VARCHAR(50)
) DEFAULT CHARSET=utf8mb4;
CREATE TABLE foliak_arak_mentes (id INT, foliak_mentes_id INT, folia_id INT, KEY (foliak_mentes_id)) DEFAULT CHARSET=utf8mb4;

-- Cutting screen: the glass sizes of a project.
CREATE TABLE mentes_optimizalas (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  szelesseg VARCHAR(50),
  hosszusag VARCHAR(50),
  darabszam VARCHAR(50),
  info VARCHAR(255),
  mentesid INT,
  KEY (mentesid)
) DEFAULT CHARSET=utf8mb4;

-- Order screen: one order per project (mentes.megrendelesid).
CREATE TABLE megrendeles (
  megrendelesid INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  hivatkozas INT,
  foliaid INT,
  kezdes VARCHAR(50),
  befejezes VARCHAR(50),
  netto VARCHAR(50),
  afa VARCHAR(50),
  kifizetes INT,
  `mod` INT,
  reszlet1 VARCHAR(50),
  reszlet1d VARCHAR(50),
  reszlet2 VARCHAR(50),
  reszlet2d VARCHAR(50),
  reszlet3 VARCHAR(50),
  reszlet3d VARCHAR(50),
  megrendelo VARCHAR(255),
  vallakozo VARCHAR(255),
  atvetel INT,
  szavatossag VARCHAR(255),
  helyszin VARCHAR(255),
  datum VARCHAR(50)
) DEFAULT CHARSET=utf8mb4;

-- Initial rows (language code hu).
INSERT INTO nyelv_uvegrendszerek VALUES (1, 'hu', 'Egyrétegű üveg'), (2, 'hu', 'Kétrétegű hőszigetelt üveg');
INSERT INTO nyelv_fenyszures VALUES (0, 'hu', 'Nincs'), (1, 'hu', 'Enyhe'), (2, 'hu', 'Közepes'), (3, 'hu', 'Erős');
INSERT INTO nyelv_megjelenes VALUES (1, 'hu', 'Átlátszó'), (2, 'hu', 'Színezett'), (3, 'hu', 'Tükrös');
INSERT INTO nyelv_belatasvedelem VALUES (0, 'hu', 'Nincs'), (1, 'hu', 'Nappal'), (2, 'hu', 'Éjjel-nappal');
INSERT INTO nyelv_energiavedelem VALUES (0, 'hu', 'Nincs'), (1, 'hu', 'Közepes'), (2, 'hu', 'Magas');
INSERT INTO nyelv_biztonsag VALUES (1, 'hu', 'Nincs'), (2, 'hu', 'Szilánkvédő'), (3, 'hu', 'Betörésgátló');
INSERT INTO nyelv_telepithetoseg VALUES (1, 'hu', 'Belső'), (2, 'hu', 'Külső');

INSERT INTO uvegrendszerek VALUES (1, 14), (2, 27);
INSERT INTO uvegrendszerek_teli VALUES (1, 60), (2, 110);

INSERT INTO foliak (id, foliaid, uvegrendszer, folia_neve, telepithetoseg, fenyszures, energiavedelem, megjelenes, belatasvedelem, biztonsag, energiaszures, vlt, vlr_in, vlr_ex, uwinter, teli_bent_tartott) VALUES
  (1, 1, 1, 'Ezüst 20', 1, 3, 2, 3, 1, 1, '79', '18', '60', '58', '4.9', 45),
  (2, 2, 1, 'Ezüst 35 külső', 2, 2, 2, 3, 1, 1, '66', '33', '40', '44', '5.5', 55),
  (3, 3, 1, 'Bronz 35', 1, 2, 1, 2, 1, 1, '55', '35', '18', '20', '5.0', 50),
  (4, 4, 1, 'Semleges 70', 1, 1, 1, 1, 0, 1, '44', '70', '10', '11', '4.8', 52),
  (5, 5, 1, 'Spektrál 70', 1, 1, 2, 1, 0, 1, '58', '68', '9', '9', '5.1', 50),
  (6, 6, 1, 'Biztonsági 100', 1, 0, 0, 1, 0, 2, '16', '88', '9', '9', '5.7', 58),
  (7, 7, 1, 'Matt fehér', 1, 2, 0, 2, 2, 1, '30', '60', '20', '20', '5.6', 57),
  (8, 8, 2, 'Ezüst 20 HSZ', 1, 3, 2, 3, 1, 1, '72', '18', '58', '55', '2.6', 95),
  (9, 9, 2, 'Spektrál 70 HSZ', 1, 1, 2, 1, 0, 1, '50', '66', '10', '10', '2.7', 100),
  (10, 10, 2, 'Bronz 35 HSZ', 1, 2, 1, 2, 1, 1, '48', '33', '17', '19', '2.7', 98),
  (11, 11, 2, 'Biztonsági 175 HSZ', 1, 0, 0, 1, 0, 3, '29', '86', '10', '10', '2.8', 105);

INSERT INTO foliak_leirasok (foliaid, leiras) VALUES
  (1, 'Erősen tükröző ezüst napvédő fólia, a hőt és a vakító fényt is kint tartja.'),
  (2, 'Kültéri ezüst napvédő fólia, ahol belülről nem ragasztható az üveg.'),
  (3, 'Meleg tónusú bronz fólia, mérsékelt tükrözéssel.'),
  (4, 'Szinte láthatatlan fólia, az UV-sugárzást szűri.'),
  (5, 'Spektrálisan szelektív fólia: sok fényt enged át, a hő nagy részét kint tartja.'),
  (6, 'Átlátszó szilánkvédő fólia, törés esetén egyben tartja az üveget.'),
  (7, 'Matt fehér fólia, belátás ellen éjjel és nappal.'),
  (8, 'Ezüst napvédő fólia hőszigetelt üvegre.'),
  (9, 'Spektrálisan szelektív fólia hőszigetelt üvegre.'),
  (10, 'Bronz napvédő fólia hőszigetelt üvegre.'),
  (11, 'Vastag biztonsági fólia hőszigetelt üvegre, a betörést nehezíti.');

INSERT INTO besugarzott_energiamennyisegek (idotartam, fok, N, NE, E, SE, S, SW, W, NW) VALUES
  (0, 0, 900, 900, 900, 900, 900, 900, 900, 900),
  (0, 30, 680, 740, 850, 930, 960, 930, 850, 740),
  (0, 45, 560, 660, 800, 890, 930, 890, 800, 660),
  (0, 90, 320, 400, 560, 590, 560, 590, 560, 400),
  (1, 0, 1250, 1250, 1250, 1250, 1250, 1250, 1250, 1250),
  (1, 30, 880, 980, 1170, 1350, 1420, 1350, 1170, 980),
  (1, 45, 740, 870, 1110, 1330, 1430, 1330, 1110, 870),
  (1, 90, 420, 520, 760, 930, 1000, 930, 760, 520),
  (2, 0, 350, 350, 350, 350, 350, 350, 350, 350),
  (2, 30, 200, 240, 320, 420, 460, 420, 320, 240),
  (2, 45, 180, 210, 310, 440, 500, 440, 310, 210),
  (2, 90, 100, 120, 200, 340, 440, 340, 200, 120);

INSERT INTO foliak_arak (id, nev, ar) VALUES
  (1, 'Ezüst 20', '6500'), (2, 'Ezüst 35 külső', '8900'), (3, 'Bronz 35', '5900'),
  (4, 'Semleges 70', '7200'), (5, 'Spektrál 70', '12500'), (6, 'Biztonsági 100', '7800');
