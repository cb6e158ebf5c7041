-- Vorlage plz.dll (Programmordner): Postleitzahlen für die Ortssuche. plz ist Text (führende Nullen).
-- Nur einige echte Einträge, damit die Postleitzahlensuche ausprobiert werden kann.
CREATE TABLE plz (plz TEXT COLLATE NOCASE, ort TEXT COLLATE NOCASE, land TEXT COLLATE NOCASE);

INSERT INTO plz (plz, ort, land) VALUES
 ('1010', 'Wien', 'Österreich'),
 ('4020', 'Linz', 'Österreich'),
 ('5020', 'Salzburg', 'Österreich'),
 ('6020', 'Innsbruck', 'Österreich'),
 ('8010', 'Graz', 'Österreich'),
 ('9020', 'Klagenfurt am Wörthersee', 'Österreich'),
 ('01067', 'Dresden', 'Deutschland'),
 ('04109', 'Leipzig', 'Deutschland'),
 ('10115', 'Berlin', 'Deutschland'),
 ('20095', 'Hamburg', 'Deutschland'),
 ('50667', 'Köln', 'Deutschland'),
 ('60311', 'Frankfurt am Main', 'Deutschland'),
 ('70173', 'Stuttgart', 'Deutschland'),
 ('80331', 'München', 'Deutschland'),
 ('3011', 'Bern', 'Schweiz'),
 ('8001', 'Zürich', 'Schweiz');
