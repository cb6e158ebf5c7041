-- Vorlage Auftraege_DB.erp2: Auftragsköpfe (Auftrag) und Auftragspositionen (Artikel).
CREATE TABLE Auftrag (
 auftragsnummer TEXT COLLATE NOCASE, art INTEGER, bearbeiter TEXT COLLATE NOCASE,
 auftragsdatum DATETIME, zahldatum DATETIME, faelligkeitsdatum DATETIME,
 mahndatum1 DATETIME, mahndatum2 DATETIME, mahndatum3 DATETIME, lieferdatum DATETIME,
 gedruckt INTEGER, geemailt INTEGER, mahnstatus INTEGER,
 bruttobetrag DOUBLE, nettobetrag DOUBLE, erloes DOUBLE, abschlag DOUBLE, rabatt DOUBLE,
 bestellreferenz TEXT COLLATE NOCASE, footer TEXT COLLATE NOCASE, freifeld1 TEXT COLLATE NOCASE,
 zahlungsbedingungen TEXT COLLATE NOCASE, lieferart TEXT COLLATE NOCASE, zahlart TEXT COLLATE NOCASE,
 kundennummer TEXT COLLATE NOCASE, vorname TEXT COLLATE NOCASE, nachname TEXT COLLATE NOCASE,
 firma TEXT COLLATE NOCASE, zusatz TEXT COLLATE NOCASE, ansprechpartner TEXT COLLATE NOCASE,
 strasse TEXT COLLATE NOCASE, postleitzahl TEXT COLLATE NOCASE, ort TEXT COLLATE NOCASE, land TEXT COLLATE NOCASE,
 Liefervorname TEXT COLLATE NOCASE, Liefernachname TEXT COLLATE NOCASE, Lieferfirma TEXT COLLATE NOCASE,
 Lieferansprechpartner TEXT COLLATE NOCASE, Lieferzusatz TEXT COLLATE NOCASE, Lieferstrasse TEXT COLLATE NOCASE,
 Lieferpostleitzahl TEXT COLLATE NOCASE, Lieferort TEXT COLLATE NOCASE, Lieferland TEXT COLLATE NOCASE,
 uid TEXT COLLATE NOCASE, steuerbar INTEGER, aktiv INTEGER, beleghistory TEXT COLLATE NOCASE,
 preisgruppe INTEGER, kundenrabatt DOUBLE, email TEXT COLLATE NOCASE, telefon TEXT COLLATE NOCASE,
 IGText TEXT COLLATE NOCASE, Anrede TEXT COLLATE NOCASE
);

CREATE TABLE Artikel (
 auftragsnummer TEXT COLLATE NOCASE, dbPosition INTEGER, Menge DOUBLE, Einheit TEXT COLLATE NOCASE,
 Preis DOUBLE, Normalpreis DOUBLE, Einkaufspreis DOUBLE, Steuer DOUBLE, Art INTEGER,
 Artikelnummer TEXT COLLATE NOCASE, Artikelbezeichnung TEXT COLLATE NOCASE, Artikeltext TEXT COLLATE NOCASE,
 Seriennummer TEXT COLLATE NOCASE, Auftragsdatum DATETIME, Aktiv INTEGER, Auftragsart INTEGER,
 GarantieInMonaten INTEGER, EAN TEXT COLLATE NOCASE, Gewicht DOUBLE, Warengruppe TEXT COLLATE NOCASE
);
