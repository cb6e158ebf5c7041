-- Vorlage Kassenbuch_DB.erp2: Kassenbuch; Belegnummer ist ein AutoWert (das INSERT lässt ihn aus).
CREATE TABLE kassenbuch (
 Belegnummer INTEGER PRIMARY KEY AUTOINCREMENT, Auftragsnummer TEXT COLLATE NOCASE, Belegdatum DATETIME,
 Zugang DOUBLE, Abgang DOUBLE, Saldo DOUBLE, Buchungstext TEXT COLLATE NOCASE,
 Buchungstext_Zusatz TEXT COLLATE NOCASE, Benutzer TEXT COLLATE NOCASE
);
