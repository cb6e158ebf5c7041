-- Vorlage Mail_DB.erp2: E-Mails und E-Mail-Konten (einstellungen).
CREATE TABLE emails (
 UniqueID TEXT COLLATE NOCASE, AbsenderAdresse TEXT COLLATE NOCASE, AbsenderName TEXT COLLATE NOCASE,
 Empfaenger TEXT COLLATE NOCASE, CC TEXT COLLATE NOCASE, BCC TEXT COLLATE NOCASE, Betreff TEXT COLLATE NOCASE,
 Inhalt TEXT COLLATE NOCASE, Attachements INTEGER, MailGroesse INTEGER, ErhaltenAm DATETIME,
 MailOrdner TEXT COLLATE NOCASE, geloescht BOOLEAN, VerknuepfterAuftrag TEXT COLLATE NOCASE,
 VerknuepfterKunde TEXT COLLATE NOCASE, BestellungBearbeitet BOOLEAN, gelesen BOOLEAN
);
CREATE TABLE einstellungen (
 Kontoname TEXT COLLATE NOCASE, EmailAdresse TEXT COLLATE NOCASE, EmailKlartextName TEXT COLLATE NOCASE,
 pop3Server TEXT COLLATE NOCASE, smtpServer TEXT COLLATE NOCASE, dbLogin TEXT COLLATE NOCASE,
 dbPassword TEXT COLLATE NOCASE, SSLProtocol INTEGER, pop3Port INTEGER, smtpPort INTEGER,
 POP3SPAErforderlich BOOLEAN, SMTPSPAErforderlich BOOLEAN, AntwortAdresse TEXT COLLATE NOCASE,
 IstStandardAccount BOOLEAN, POP3SSLErforderlich BOOLEAN, SMTPSSLErforderlich BOOLEAN,
 Mitarbeiter TEXT COLLATE NOCASE
);
