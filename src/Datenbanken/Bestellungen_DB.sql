-- Vorlage Bestellungen_DB.erp2: Wareneingänge aus Bestellungen.
CREATE TABLE Bestellung (
 bestellnummer TEXT COLLATE NOCASE, bestelldatum DATETIME, menge DOUBLE, ek DOUBLE,
 artikelnummer TEXT COLLATE NOCASE, artikelbezeichnung TEXT COLLATE NOCASE, seriennummern TEXT COLLATE NOCASE,
 bearbeiter TEXT COLLATE NOCASE, lieferantennummer TEXT COLLATE NOCASE, lieferantenname TEXT COLLATE NOCASE,
 lieferscheinnummer TEXT COLLATE NOCASE, lieferscheindatum DATETIME
);
