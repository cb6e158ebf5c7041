-- Vorlage Fiscal_DB.erp2: Kommunikation mit der Registrierkasse (EFSTA), Barbelegnummer als letzte Spalte.
CREATE TABLE Kommunikation (
 auftragsnummer TEXT COLLATE NOCASE, datum DATETIME, zahlart TEXT COLLATE NOCASE, betrag DOUBLE,
 EFSTA_Code TEXT COLLATE NOCASE, EFSTA_Label TEXT COLLATE NOCASE, Barbelegnummer INTEGER
);
