-- Vorlage Artikel_DB.erp2: Artikelstamm und Warengruppen.
-- Typen wie in Jet: TEXT (Text/Memo, ohne Groß/Klein), DOUBLE, INTEGER (Long), DATETIME, BOOLEAN (Ja/Nein = -1).
CREATE TABLE Artikel (
 Artikelnummer TEXT COLLATE NOCASE, Bezeichnung TEXT COLLATE NOCASE, Zusatztext TEXT COLLATE NOCASE,
 VK DOUBLE, VK1 DOUBLE, VK2 DOUBLE, VK3 DOUBLE,
 hek DOUBLE, hek1 DOUBLE, hek2 DOUBLE, hek3 DOUBLE,
 ghek DOUBLE, ghek1 DOUBLE, ghek2 DOUBLE, ghek3 DOUBLE,
 sek DOUBLE, sek1 DOUBLE, sek2 DOUBLE, sek3 DOUBLE,
 EK DOUBLE, Warengruppe TEXT COLLATE NOCASE, Warengruppe2 TEXT COLLATE NOCASE, Steuersatz DOUBLE,
 Einheit TEXT COLLATE NOCASE, Gewicht DOUBLE, Lagerartikel INTEGER, Bestand DOUBLE, Mindestbestand DOUBLE,
 WebBestand DOUBLE, WebText TEXT COLLATE NOCASE, WebKurzText TEXT COLLATE NOCASE, WebWert INTEGER,
 WebFlag TEXT COLLATE NOCASE, Web INTEGER, Lieferant TEXT COLLATE NOCASE, LieferantenName TEXT COLLATE NOCASE,
 lieferantartikelnummer TEXT COLLATE NOCASE, EAN TEXT COLLATE NOCASE, Stueckliste TEXT COLLATE NOCASE,
 LieferantBestellmenge DOUBLE, Lieferzeit INTEGER, staffelmengen TEXT COLLATE NOCASE, gesperrt INTEGER,
 Herstellerbezeichnung TEXT COLLATE NOCASE, keinRabatt INTEGER, GarantieMonate INTEGER, Schnellverkauf INTEGER
);

CREATE TABLE Warengruppen (
 Kuerzel TEXT COLLATE NOCASE, Bezeichnung TEXT COLLATE NOCASE, MWST DOUBLE, flag INTEGER
);
