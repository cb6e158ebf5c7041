-- Vorlage Wiedervorlagen_DB.erp2: Wiedervorlagen; Nummer ist ein AutoWert (das INSERT lässt ihn aus).
-- Faelligkeit ist Text (dd.MM.yyyy ...), FaelligkeitAlsDatum dasselbe als Datum.
CREATE TABLE wiedervorlagen (
 Nummer INTEGER PRIMARY KEY AUTOINCREMENT, Faelligkeit TEXT COLLATE NOCASE, Kategorie TEXT COLLATE NOCASE,
 Referenz TEXT COLLATE NOCASE, Titel TEXT COLLATE NOCASE, Inhalt TEXT COLLATE NOCASE,
 Bearbeiter TEXT COLLATE NOCASE, erstelltam DATETIME, flag INTEGER, erledigt BOOLEAN,
 FaelligkeitAlsDatum DATETIME
);
