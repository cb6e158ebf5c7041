-- Vorlage Global_DB.erp2: Nummernkreise, Mitarbeiter (Globaldaten), Nebenleistungen, Textbausteine, Zahlungsbedingungen.
CREATE TABLE Nummernkreise (
 bezeichnung TEXT COLLATE NOCASE, prefix TEXT COLLATE NOCASE, nummer INTEGER, suffix TEXT COLLATE NOCASE,
 type INTEGER, kopftext TEXT COLLATE NOCASE, fusstext TEXT COLLATE NOCASE
);
CREATE TABLE Globaldaten (Mitarbeiter TEXT COLLATE NOCASE, Rechte INTEGER, Code TEXT COLLATE NOCASE);
CREATE TABLE Nebenleistungen (
 bezeichnung TEXT COLLATE NOCASE, kuerzel TEXT COLLATE NOCASE, preis DOUBLE, steuer DOUBLE, flag INTEGER,
 bisgewicht DOUBLE, land TEXT COLLATE NOCASE
);
CREATE TABLE Textbausteine (bezeichnung TEXT COLLATE NOCASE, text TEXT COLLATE NOCASE, langtext TEXT COLLATE NOCASE);
CREATE TABLE Zahlungsbedingungen (bezeichnung TEXT COLLATE NOCASE, text TEXT COLLATE NOCASE, langtext TEXT COLLATE NOCASE);

-- Ein Nummernkreis je Belegart (type = Art 0..6, Bezeichnung wie AuftragsTypen in mdl_hauptmodul.vb);
-- GetNextBelegnummer sucht nach der Bezeichnung. Startnummern und Präfixe sind frei gewählt.
INSERT INTO Nummernkreise (bezeichnung, prefix, nummer, suffix, type, kopftext, fusstext) VALUES
 ('Angebot', 'AN', 1000, '', 0, '', ''),
 ('Rechnung', 'RE', 1000, '', 1, '', ''),
 ('Lieferschein', 'LI', 1000, '', 2, '', ''),
 ('Gutschrift', 'GU', 1000, '', 3, '', ''),
 ('Auftragsbestätigung', 'AB', 1000, '', 4, '', ''),
 ('Bestellung', 'BE', 1000, '', 5, '', ''),
 ('Reparatur', 'RP', 1000, '', 6, '', '');
