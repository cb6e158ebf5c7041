Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Dns
Imports System.Threading
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Color
Imports System.Net.Mail
Imports System.Text
Imports System.Environment

Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

''' <summary>
''' Holds the program-wide state as public module fields and fixed-size arrays of record structures,
''' and runs the startup sequence from main. main sets the German culture and allows only one
''' running instance. It then picks the client and data folder, creates missing folders and database
''' files, fills lookup tables and logs the user in. It decides demo mode through PruefeDongle and
''' then shows the main form modally. PruefeDongle checks the serial number's checksum, finds the
''' matching USB license module and reads or writes a first-activation date on it through
''' LeseDatenVonDongle and SchreibeDatenAufDongle. PruefeVersion keeps a version file and an
''' executable copy in the shared data folder so that older installations replace themselves.
''' </summary>
Module mdl_hauptmodul

    ''' <summary>
    ''' Shared client built from WebClientWithTimeout, created once when the module is first used,
    ''' so every request made through it gets that class's timeout.
    ''' </summary>
    Public NWC As New mdl_hauptmodul.WebClientWithTimeout

    ''' <summary>
    ''' PruefeVersion parses the last 10 characters of this text as a date, compares it with the
    ''' version file in the data folder and writes it back there. The text must therefore keep
    ''' ending in a day.month.year date of exactly 10 characters.
    ''' </summary>
    Public VariableProduktVersion As String = "Version 21.01.2025"
    Public DatenbankPasswort As String = "DATENBANK_PASSWORT_PLATZHALTER"

    ''' <summary>
    ''' PruefeDongle compares the current time with this date; once it has passed, a notice and the
    ''' update dialog appear on every start, but startup still continues.
    ''' </summary>
    Public AblaufDatum As Date = Date.Parse("31.12.2030")
    Public VolltextSucheStandardBeschriftung As String = "Volltextsuche in Aufträgen, Kunden, Artikeln, Emails, Wiedervorlagen, Notizen und Seriennummern"

    'Farben
    Public ErsterStartErledigt As Boolean = False

    ''' <summary>
    ''' Initial theme colors kept as public fields, so any code may reassign them at run time and
    ''' every later reader sees the new value.
    ''' </summary>
    Public Farbe_Hintergrund As Color = Color.FromArgb(234, 234, 234)
    Public Farbe_PanelHintergrund As Color = Color.White
    Public Farbe_PanelRahmen As Color = Color.FromArgb(224, 224, 224)
    Public Farbe_ButtonsHell As Color = Color.White
    Public Farbe_ButtonsDunkel As Color = Color.WhiteSmoke
    Public Farbe_ButtonsGruen As Color = Color.LimeGreen
    Public Farbe_ButtonsRot As Color = Color.OrangeRed
    Public Farbe_ButtonsSchwarz As Color = Color.FromArgb(64, 64, 64)
    Public Farbe_ButtonTextGruen As Color = Color.LimeGreen
    Public Farbe_ButtonTextSchwarz As Color = Color.Gray
    Public Farbe_TextSchwarz As Color = Color.Black
    Public Farbe_TextDunkel As Color = Color.FromArgb(64, 64, 64)
    Public Farbe_TextHell As Color = Color.Gray

    Public ZahlungsErinnerungsBezeichnung As String = ""
    Public ZahlungsErinnerungsLangtext As String = ""

    <Serializable()>
    Public Structure WiedervorlagenStruct
        Dim Nummer As Long
        Dim Faelligkeit As String
        Dim Kategorie As String
        Dim Referenz As String
        Dim Titel As String
        Dim Inhalt As String
        Dim Bearbeiter As String
        Dim erstelltam As Date
        Dim flag As Integer
        Dim erledigt As Boolean
        Dim FaelligkeitAlsDatum As Date
    End Structure

    Public ProgrammBeenden As Boolean = False
    Public AuftragistOffen As Boolean = False
    Public ZeigeNurOffeneAuftraege As Boolean = True
    Public AuftraegeGeladen As Boolean = False
    Public KundenGeladen As Boolean = False
    Public ArtikelGeladen As Boolean = False
    Public MailboxGeladen As Boolean = False
    Public WiederVorlagenGeladen As Boolean = False
    Public FirmenuebersichtGeladen As Boolean = False
    Public AuftragIstNeu As Boolean




    ''' <summary>
    ''' Each Max...Anzeige value sizes its matching array further down when the module initializes.
    ''' Field initializers run in declaration order, so the value must stay declared before its
    ''' array. Changing it at run time does not resize an array that already exists.
    ''' </summary>
    Public MaxAuftragsAnzeige As Integer = 20000
    Public MaxAuftraegeGeladen As Integer
    Public MaxArtikelAnzeige As Integer = 10000
    Public MaxArtikelGeladen As Integer

    Public MaxKundenAnzeige As Integer = 10000
    Public MaxKundenGeladen As Integer

    Public MaxAuftragsPosAnzeige As Integer = 2000
    Public MaxAuftragsPositionenGeladen As Integer

    Public MaxSchnelltastenGeladen As Integer
    Public MaxWarenGruppenAnzeige As Integer = 200
    Public MaxWarenGruppenGeladen As Integer
    Public MaxWiedervorlagenGeladen As Integer

    Public LadeKundenAuftragsPositionenTemporaer As Boolean = False


    Public GlobalRegistUrl As String
    Public PreisBerechnung_Steuer As Double
    Public PreisBerechnung_Netto As Double

    'UID Prüfungsdaten
    Public GepruefteUID_UID As String
    Public GepruefteUID_Name As String
    Public GepruefteUID_Anschrift As String
    Public GepruefteUID_SessionID As String
    Public GepruefteUID_Zeitpunkt As DateTime
    Public GepruefteUID_Meldung As String
    Public GepruefteUID_IstGueltig As Boolean

    Public GlobalGoogleMapsURL As String = ""


    ' für das Aktualisierungsfenster
    Public GlobalProgressValueMax As Integer
    Public GlobalProgressValue As Integer
    Public GlobalDateiGroesse As Long

    Public GlobalSuchString As String = ""

    Public AnzahlBestellungenGeladen As Integer

    Public Etikettenanzahl_Druck As Integer
    Public EtikettenFormular_Druck As String

    Public MaxKassenBuchEintraegeGeladen As Integer

    'OFFLINEDATEN Start
    Public TelreNo_DatenOrdner As String
    ''' <summary>
    ''' Always the OfflineDaten subfolder of the program folder; main creates that folder at startup
    ''' if it is missing.
    ''' </summary>
    Public TelreNo_OfflinePfad As String

    'Terminalserver und Wartungsdaten Start
    Public IstTerminalserver As Boolean = False
    Public RemoteKennung As String = ""
    ''' <summary>
    ''' True means the program runs as a demo. main assigns the result of PruefeDongle here, and
    ''' that function returns True for every failed or skipped license check.
    ''' </summary>
    Public DemoModus As Boolean = False

    ''' <summary>
    ''' gibt an, ob ein Online-Upgrade versucht wurde
    ''' </summary>
    ''' <remarks></remarks>
    Public OnlineVerlaengert As Boolean = False
    ''' <summary>
    ''' gibt an, ob eine Online-Aktivierung funktioniert hat
    ''' </summary>
    ''' <remarks></remarks>
    Public OnlineAktiviert As Boolean = False

    ''' <summary>
    ''' Years added by an online renewal. PruefeDongle moves the stored first-activation date
    ''' forward by this many times 365 days, so 2 years add 730 days.
    ''' </summary>
    Public OnlineVerlaengertWievielJahre As Integer = 0

#Region "Gesamte Programmdaten für Einstellungen"

    ''' <summary>
    ''' Passed to ImportSettings by main while it still holds this initial value, since nothing
    ''' earlier in main assigns it.
    ''' </summary>
    Public Anwendungspfad As String = ""

#End Region

#Region "Benutzerverwaltung"
    ''' <summary>
    ''' Index into Mitarbeiter. main sets it from the login dialog, or from the LokalerStandardUser
    ''' setting when no login is required.
    ''' </summary>
    Public AktuellerBenutzer As Integer = 1

    Public BenutzerRechte(3) As String
#End Region

    ''' <summary>
    ''' Parsed license data. PruefeDongle fills it from the stored serial number: characters 1 to 5
    ''' become Prefix5Stellig, 7 to 14 DongleSeriennummer, and 16 to 17 Pruefsumme.
    ''' </summary>
    <Serializable()>
    Public Structure SeriennumStruct
        Dim Seriennummer As String
        Dim Prefix5Stellig As Integer
        Dim DongleSeriennummer As Integer
        Dim Pruefsumme As Integer
        Dim Erstaktivierung As Date
        Dim AnzahlBenutzterTage As Integer
        Dim AnzahlVerbleibenderTage As Integer
        Dim DongleSeriennummerAusHardware As Integer
        Dim GenerelleLizenzdauerInTagen As Integer
        Dim ZusatzinfoUeberLizenz As String
    End Structure


    ''' <summary>
    ''' The single license record the program works with; both PruefeDongle and
    ''' PruefeAufTerminalServer read and write it.
    ''' </summary>
    Public Programmseriennummer As SeriennumStruct

    <Serializable()>
    Public Structure MandantStruct
        Dim Bezeichnung As String
        Dim Pfad As String
        Dim Aktiv As Boolean
        Dim LetzterAufruf As Date
        Dim LetzerUser As String
    End Structure


    <Serializable()>
    Public Structure NotizStruct
        Dim Notiz As String
        Dim Farbe As Color
        Dim Ersteller As String
        Dim Titel As String
        Dim links As Integer
        Dim oben As Integer
    End Structure

    <Serializable()>
    Public Structure NotizControlStruct
        Dim NotizPanel As Panel
        Dim TitelPanel As Panel
        Dim Control_TextboxTitel As TextBox
        Dim Control_TextboxNotiz As TextBox
    End Structure

    <Serializable()>
    Public Structure BestellungenStruct
        Dim Bestellnummer As String
        Dim Bestelldatum As Date
        Dim Menge As Double
        Dim EK As Double
        Dim Artikelnummer As String
        Dim Artikelbezeichnung As String
        Dim Seriennummern As String
        Dim Bearbeiter As String
        Dim Lieferantennummer As String
        Dim Lieferantenname As String
        Dim Lieferscheinnummer As String
        Dim Lieferscheindatum As Date
    End Structure

    <Serializable()>
    Public Structure Formularstruct
        Dim Kopfzentrieren As Boolean
        Dim Kopfzeile1 As String
        Dim Kopfzeile2 As String
        Dim Kopfzeile3 As String
        Dim Logooben As String
        Dim Absender As String
        Dim Logorechts As String
        Dim KundeUID As Boolean
        Dim KundeTelefon As Boolean
        Dim KundeEmail As Boolean
        Dim Bestellreferenz As Boolean
        Dim Bearbeiter As Boolean
        Dim Garantie As Boolean
        Dim Artikelzusatztext As Boolean
        Dim EANCodeinTextform As Boolean
        Dim EANCodezeigen As Boolean
        Dim Gewicht As Boolean
        Dim Seriennummer As Boolean
        Dim Artikelfoto As Boolean
        Dim Bruttopreise As Boolean
        Dim RabattierungenBeiEinzelProdukten As Boolean
        Dim Gesamtrabattanzeigen As Boolean
        Dim NureinElementInFusszeile As Boolean
        Dim Fusszeile1 As String
        Dim Fusszeile2 As String
        Dim Fusszeile3 As String
        Dim NurAufAngebotUndLieferschein As Boolean
        Dim FIS As Boolean
        Dim Kundennummer As Boolean
        Dim LogoBreite As Double
        Dim LogoOberhalb As Boolean
        Dim Unterschrift As String
        Dim Artikelnummer As Boolean
        Dim PreiseAufLieferschein As Boolean

    End Structure

    'Backoffice
    <Serializable()>
    Public Structure QuicklinksStruct
        Dim Bezeichnung As String
        Dim URL As String
    End Structure

    <Serializable()>
    Public Structure MahntexteStruct
        Dim Teil1 As String
    End Structure

    <Serializable()>
    Public Structure FiscalBelegeStruct
        Dim BarBelegNummer As Long
        Dim Auftragsnummer As String
        Dim Datum As Date
        Dim Zahlart As String
        Dim Betrag As Double 'Der Zahlbetrag
        Dim EFSTA_Code As String 'DU = Dummy, FV
        Dim EFSTA_Label As String


    End Structure


    Public VonLagerZugang As Boolean

#Region "Resourcen für das Programm"
    <Serializable()>
    Public Structure ZahlungsBedingungenStructure
        Dim Bezeichnung As String
        Dim Text As String
    End Structure

    <Serializable()>
    Public Structure MitarbeiterStructure
        Dim Name As String
        Dim Code As String
        Dim Rechte As Integer
    End Structure

    <Serializable()>
    Public Structure TextbausteineStructure
        Dim Bezeichnung As String
        Dim Text As String
    End Structure

    <Serializable()>
    Public Structure EmailvorlagenStructure
        Dim Bezeichnung As String
        Dim Betreff As String
        Dim Text As String
        Dim AlsStandard As Integer
        Dim HeaderImageFile As String
    End Structure

    <Serializable()>
    Public Structure NummernKreiseStructure
        Dim Bezeichnung As String
        Dim Suffix As String
        Dim Nummer As Long
        Dim Prefix As String
        Dim Type As Integer
        Dim Kopftext As String
        Dim Fusstext As String
    End Structure

    <Serializable()>
    Public Structure NebenleistungenStructure
        Dim Bezeichnung As String
        Dim Kuerzel As String
        Dim Preis As Double
        Dim Steuer As Double
        Dim Flag As Integer
        Dim BisGewicht As Double
        Dim Land As String
    End Structure

    ''' <summary>
    ''' VB array bounds are upper indexes, so each of these arrays holds one more entry than the
    ''' number shown. main scans Mitarbeiter from index 1 to 100 and never looks at index 0.
    ''' </summary>
    Public Mitarbeiter(100) As MitarbeiterStructure
    Public Textbausteine(100) As TextbausteineStructure
    Public Zahlungsbedingungen(100) As ZahlungsBedingungenStructure
    Public Nummernkreise(7) As NummernKreiseStructure
    Public Nebenleistungen(100) As NebenleistungenStructure
#End Region

#Region "Produktionsdaten"
    <Serializable()>
    Public Structure StuecklisteStructure
        Dim Position As Integer
        Dim Artikelnummer As String
        Dim bezeichnung As String
        Dim ek As Double
        Dim steuersatz As Double
        Dim Einheit As String
        Dim gewicht As Double
        Dim Menge As Double
    End Structure

    Public Stueckliste(100) As StuecklisteStructure
#End Region

#Region "Gesamte Programmeinstellungen"
    Public TelreNo_LokalerOrdner As String
    ''' <summary>
    ''' Index into Mandant; only values above 1 make main replace a non-empty data folder setting
    ''' with that client's Pfad.
    ''' </summary>
    Public Aktivermandant As Integer = 1
#End Region

#Region "Definition aller Farbcodes"
    ''' <summary>
    ''' Indexed by a color code. main sets entries 2 to 7; every other entry keeps the default
    ''' Color.Empty value.
    ''' </summary>
    Public FarbCodes(254) As Color
#End Region

#Region "Mandantensteuerung"
    ''' <summary>
    ''' Five slots, 0 to 4. main checks entries 2 to 4 for Aktiv to decide whether the client
    ''' selection dialog must be shown.
    ''' </summary>
    Public Mandant(4) As MandantStruct
#End Region

#Region "Mandantenübergeifende Einstellungen"

    <Serializable()>
    Public Structure AuftragsTypenStruct
        Dim Bezeichnung As String
        Dim Art As Integer '0 = Angebot, 1 = Rechnung, 2 = Lieferschein, 3 = Gutschrift,4 = Aufttragsbestätigung,5 = Bestellung, 6 = Reparatur
        Dim FortlaufendeNummer As Long
        Dim Prefix As String
    End Structure

    ''' <summary>
    ''' main fills indexes 0 to 6 with names and number prefixes in the same order as the Art codes
    ''' listed in the structure; index 7 is left unset here.
    ''' </summary>
    Public AuftragsTypen(7) As AuftragsTypenStruct

    <Serializable()>
    Public Structure ZahlartenStruct
        Dim Bezeichnung As String  'z.b. Bar, Visa, Mastercard, PayPal
        Dim Fiscal As Boolean   'If 0 = darf auf Fiscal-Drucker nicht angezeigt werden (Bsp.: PayPal, Bankomat), If 1 = darf auf FISDrucker angezeigt werden
        Dim Aktiv As Boolean
        Dim Kassenbuch As Boolean
        Dim Schnellverkauf As Boolean
        Dim Drucker As String
        Dim Kopien As Integer
    End Structure

    Public Zahlarten(20) As ZahlartenStruct

#End Region

    <Serializable()>
    Public Structure NeueEmailStruct
        Dim Betreff As String
        Dim Inhalt As String
        Dim CC As String
        Dim BCC As String
        Dim An As String
        Dim AbsenderKonto As String
        Dim AnlageAutomatisch As String
        Dim Anlage1 As String
        Dim Anlage2 As String
        Dim Groesse As Long
    End Structure
    Public NeueEmailDaten(1) As NeueEmailStruct

    <Serializable()>
    Public Structure SpeedTestStruct
        Dim LangerText As String
        Dim LangerText1 As String
        Dim LangerText2 As String
        Dim LangerText3 As String
        Dim GroßeZahl As Double
    End Structure
    Public SpeedTestDaten(1) As SpeedTestStruct


    <Serializable()>
    Public Structure EmailKontenStruct
        Dim Kontoname As String
        Dim EmailAdresse As String
        Dim EmailKlartextName As String
        Dim pop3Server As String
        Dim smtpServer As String
        Dim Login As String
        Dim Password As String
        Dim SSLProtocol As Integer
        Dim pop3Port As Integer
        Dim smtpPort As Integer
        Dim POP3SPAErforderlich As Boolean
        Dim SMTPSPAErforderlich As Boolean
        Dim AntwortAdresse As String
        Dim IstStandardAccount As Boolean
        Dim POP3SSLErforderlich As Boolean
        Dim SMTPSSLErforderlich As Boolean
        Dim Mitarbeiter As String
        Dim Loeschbit As Boolean
    End Structure

    Public EmailKonten(11) As EmailKontenStruct
    'neu start

    <Serializable()>
    Public Structure AutoCompleteStruct
        Dim Text As String
    End Structure

    <Serializable()>
    Public Structure ArtikelHistoryStruct
        Dim Datum As Date
        Dim Jahr As String
        Dim Beleg As String
        Dim BelegArt As Integer 'Verkauf, Einkauf Lieferschein, Rechnung
        Dim Artikelbezeichnung As String
        Dim EK As Double
        Dim VK As Double
        Dim Rabatt As Double
        Dim Normalpreis As Double
        Dim Menge As Double
        Dim Erloes As Double
        Dim Seriennummer As String
    End Structure

    <Serializable()>
    Public Structure KassenbuchStruct
        Dim Belegnummer As Long
        Dim Auftragsnummer As String
        Dim Belegdatum As Date
        Dim Zugang As Double
        Dim Abgang As Double
        Dim Saldo As Double
        Dim Buchungstext As String
        Dim Buchungstext_Zusatz As String
        Dim Benutzer As String
        Dim Reserve1 As String
    End Structure
    Public MaxKassenBuchEintraegeAnzeige As Integer = 10000
    ''' <summary>
    ''' Sized from MaxKassenBuchEintraegeAnzeige on the line above, giving entries 0 to 10000; a
    ''' later change to that field leaves this array as it is.
    ''' </summary>
    Public Kassenbuch(MaxKassenBuchEintraegeAnzeige) As KassenbuchStruct

#Region "Kalkulation Rechnung Normal"

    Public PreisGruppenBezeichner(5) As String

#End Region

#Region "PLZ"
    <Serializable()>
    Public Structure PLZStruct
        Dim PLZ As String
        Dim Ort As String
        Dim Land As String
    End Structure
    ''' <summary>
    ''' Fixed capacity of 17001 entries; no code in this module grows it.
    ''' </summary>
    Public Postleitzahl(17000) As PLZStruct
#End Region

    <Serializable()>
    Public Structure ArtikelPreisType
        Dim Einzelpreis As Double 'Grundpreis netto
        Dim Staffelpreis1 As Double 'Netto Preis 1
        Dim Staffelpreis2 As Double 'Netto Preis 2
        Dim staffelpreis3 As Double ' netto Preis 3
    End Structure


#Region "Artikel Allgemein"
    <Serializable()>
    Public Structure ArtikelStructure
        Dim Artikelnummer As String
        Dim Bezeichnung As String
        Dim Zusatztext As String
        Dim VK As ArtikelPreisType
        Dim VK_Preisgruppe1 As ArtikelPreisType
        Dim VK_Preisgruppe2 As ArtikelPreisType
        Dim VK_Preisgruppe3 As ArtikelPreisType
        Dim EK As Double
        Dim Warengruppe As String
        Dim Warengruppe2 As String
        Dim Steuersatz As Double
        Dim Einheit As String
        Dim Gewicht As Double
        Dim Lagerartikel As Integer 'If 1 = Lagerartikel
        Dim Bestand As Double
        Dim Mindestbestand As Double
        Dim WebBestand As Double
        Dim WebText As String
        Dim WebKurzText As String
        Dim WebWert As Integer
        Dim WebFlag As String
        Dim Web As Integer
        Dim Lieferant As String
        Dim LieferantenName As String
        Dim lieferantartikelnummer As String
        Dim EAN As String
        Dim Stueckliste As String
        Dim LieferantBestellmenge As Double
        Dim Lieferzeit As Integer
        Dim staffelmengen As String
        Dim gesperrt As Integer
        Dim Herstellerbezeichnung As String
        Dim keinRabatt As Integer
        Dim GarantieMonate As Integer
        Dim Schnellverkauf As Integer
        Dim ArtikelLangTextTXTforShop As String
    End Structure
    ''' <summary>
    ''' Sized from MaxArtikelAnzeige when the module initializes, so it holds entries 0 to 10000.
    ''' </summary>
    Public Artikelliste(MaxArtikelAnzeige) As ArtikelStructure

    ''' <summary>
    ''' Two-element arrays used as holders for a single current record, as with AktuellerKunde and
    ''' AktuellerAuftrag further down.
    ''' </summary>
    Public AktuellerArtikel(1) As ArtikelStructure
    Public SchnellArtikelListe(100) As ArtikelStructure

#End Region

    <Serializable()>
    Public Structure KundenStructure
        Dim Kundennummer As String
        Dim Anrede As String
        Dim Vorname As String
        Dim Nachname As String
        Dim Firma As String
        Dim Ansprechpartner As String
        Dim Zusatz As String
        Dim Postleitzahl As String
        Dim Ort As String
        Dim Strasse As String
        Dim Land As String
        Dim Telefon As String
        Dim Email As String
        Dim Freifeld1 As String
        Dim Freifeld2 As String
        Dim Freifeld3 As String
        Dim Freifeld4 As String
        Dim Gesamtumsatz As Double
        Dim IstLieferant As Integer
        Dim LieferVorname As String
        Dim LieferNachname As String
        Dim Lieferfirma As String
        Dim LieferAnsprechpartner As String
        Dim LieferZusatz As String
        Dim LieferPostleitzahl As String
        Dim LieferOrt As String
        Dim LieferStrasse As String
        Dim LieferLand As String
        Dim Preisgruppe As Integer
        Dim UID As String
        Dim Rabatt As Double
        Dim SteuerbareUmsaetze As Boolean
        Dim ZahlungsBedingungen As String
        Dim Zahlart As String
        Dim IBAN As String
        Dim BIC As String
        Dim Einzugsermaechtigung As Integer
        Dim Versandart As String
        Dim gesperrt As Integer
        Dim Ansprechpartner2 As String
        Dim Ansprechpartner3 As String
        Dim AnsprechpartnerTelefon2 As String
        Dim AnsprechpartnerTelefon3 As String
        Dim AnsprechpartnerEmail2 As String
        Dim AnsprechpartnerEmail3 As String
        Dim StandardAnsprechPartner As Integer
    End Structure
    ''' <summary>
    ''' Sized from MaxKundenAnzeige, giving entries 0 to 10000.
    ''' </summary>
    Public Kundenliste(MaxKundenAnzeige) As KundenStructure
    Public AktuellerKunde(1) As KundenStructure
    Public KundenDatenAusOnlineShopBestellung(1) As KundenStructure


    <Serializable()>
    Public Structure AuftragsStructure
        Dim Auftragsnummer As String
        Dim Art As Integer
        Dim Bearbeiter As String
        Dim Auftragsdatum As Date
        Dim Zahldatum As Date
        Dim Faelligkeitsdatum As Date
        Dim Mahndatum1 As Date
        Dim Mahndatum2 As Date
        Dim Mahndatum3 As Date
        Dim Lieferdatum As Date
        Dim Gedruckt As Integer
        Dim Geemailt As Integer
        Dim Mahnstatus As Integer
        Dim Bruttobetrag As Double
        Dim Nettobetrag As Double
        Dim Erloes As Double  'So oft der Auftrag bezahlt worden ist - Gesamt Erloes
        Dim Abschlag As Double
        Dim Rabatt As Double
        Dim Bestellreferenz As String
        Dim Footer As String
        Dim Freifeld1 As String
        Dim Zahlungsbedingungen As String
        Dim Lieferart As String
        Dim Zahlart As String

        Dim Kundennummer As String

        '---------------------------------------------
        Dim Preisgruppe As Integer '0 = normal, 1-5 richtige Preisgruppe
        Dim Kundenrabatt As Double '0-100

        Dim UId As String
        Dim steuerbar As Integer 'Ja/Nein

        Dim aktiv As Integer
        Dim Beleghistory As String

        'Rechnungsdaten Start
        Dim Email As String
        Dim Anrede As String
        Dim Vorname As String
        Dim Nachname As String
        Dim Firma As String
        Dim Ansprechpartner As String
        Dim Zusatz As String
        Dim PostLeitZahl As String
        Dim Ort As String
        Dim Strasse As String
        Dim Land As String

        'Rechnungsdaten ENDE

        'Lieferdaten START
        Dim Liefervorname As String   'Auf dem Lieferschein der Vorname
        Dim Liefernachname As String  'Name des Empfängers
        Dim Lieferfirma As String
        Dim Lieferansprechpartner As String
        Dim Lieferzusatz As String
        Dim Lieferpostleitzahl As String
        Dim Lieferort As String
        Dim Lieferstrasse As String
        Dim Lieferland As String
        'Lieferdaten ENDE

        Dim Telefon As String
        Dim IGText As String

    End Structure
    ''' <summary>
    ''' Sized from MaxAuftragsAnzeige, giving entries 0 to 20000; the preview and current-order
    ''' holders beside it have only two slots each.
    ''' </summary>
    Public Auftragsliste(MaxAuftragsAnzeige) As AuftragsStructure
    Public AktuellerAuftrag(1) As AuftragsStructure
    Public AktuellerAuftragVorschau(1) As AuftragsStructure

    <Serializable()>
    Public Structure AuftragPosStructure
        Dim Auftragsnummer As String
        Dim dbPosition As Integer '-1 heisst ein neuer Artikel, ansonsten ist es ein Update.... Index, bzw- Position in der Datenbank
        Dim Menge As Double
        Dim Einheit As String
        '----- Netto Preise -------
        '-- Wenn im Eingabefenster der Bruttobetrag bekannt ist, wird diese Variable ausgefüllt und die beiden unteren nur anteilig errechnet!!!
        Dim Preis As Double
        Dim Normalpreis As Double
        Dim Einkaufspreis As Double
        Dim Steuer As Double
        Dim Art As Integer 'Artikel Text, Enter Taste
        'Eine Ziffer
        'Zwei Ziffer

        '-- Eine Ziffer = 1 = Artikel
        '-- Eine Ziffer = 2 = Sonderleistung
        '-- Eine Ziffer = 3 = Rabatt
        '-- Eine Ziffer = 4 = Versandkosten
        '-- Eine Ziffer = 5 = Text
        '-- Eine Ziffer = 6 = Lagerzugang
        '-- Eine Ziffer = 7 = AuftragsDaten (z.B.: Bearbeiter, Kundenreferenz, Versandart usw.)

        '-- Zwei Ziffer außer Text.... 99 Wenn es eine Produktkombination ist...! - Dann umrahmen

        Dim Artikelnummer As String
        Dim Artikelbezeichnung As String
        Dim Artikeltext As String
        Dim Seriennummer As String
        Dim Aktiv As Integer
        Dim Auftragsart As Integer ' z.B.: Angebot, Rechnung usw.
        Dim GarantieInMonaten As Integer
        Dim EAN As String
        Dim Gewicht As Double
        Dim Lagerzugang_Zugang As Double
        Dim Lagerzugang_Verbucht As Double
        Dim Warengruppe As String
    End Structure

    <Serializable()>
    Public Structure WarengruppenStructure
        Dim Kuerzel As String
        Dim Bezeichnung As String
        Dim MWST As Double
        Dim Flag As Integer
        Dim Hilfssumme As Double
    End Structure
    ''' <summary>
    ''' Sized from MaxWarenGruppenAnzeige, giving entries 0 to 200; WarengruppenBerichte below uses
    ''' the same size and structure.
    ''' </summary>
    Public Warengruppen(MaxWarenGruppenAnzeige) As WarengruppenStructure

    Public WarengruppenBerichte(MaxWarenGruppenAnzeige) As WarengruppenStructure

    ''' <summary>
    ''' The position arrays take their sizes from the Max fields when the module initializes.
    ''' AuftragPosAuswertung follows the article limit, not the position limit.
    ''' </summary>
    Public AuftragsPositionen(MaxAuftragsPosAnzeige) As AuftragPosStructure
    Public BestellPositionen(1) As mdl_hauptmodul.AuftragPosStructure
    Public AuftragsPositionenVorschau(MaxAuftragsPosAnzeige) As AuftragPosStructure
    Public AuftragPosAuswertung(MaxArtikelAnzeige) As AuftragPosStructure
    Public AuftragsPositionenKundenVorschau(3000) As AuftragPosStructure
    Public AuftragslisteFuerKundenVorschau(3000) As AuftragsStructure
    Public AuftragsPositionenOnlineShopBestellung(1) As AuftragPosStructure


    ''' <summary>
    ''' Nineteen slots. main fills indexes 1 to 18 with percentage rates and leaves index 0 at zero.
    ''' The index, not the value, identifies a rate, so the zeros at 4 and 18 are separate slots.
    ''' </summary>
    Public Steuersaetze(18) As Double


    ''' <summary>
    ''' Parallel arrays: the supplier number and name at the same index belong together, and
    ''' Lieferantenzaehler starts at 0.
    ''' </summary>
    Public LieferantenNummern(1000) As String
    Public LieferantenNamen(1000) As String
    Public Lieferantenzaehler As Integer = 0

    Public AktuellerEmailOrdner As String = "Posteingang"


    Public GlobalEmailError As String = ""


    Public UebergebeneEmailAnlage As String = ""

    Public LokalesEmailHeaderImageFile As String = ""
    Public LokaleDongleKennung As String = "00000000"

    Public ZeigeSofortPDFVorschau As Boolean = False


    Public GlobalDateiUploadFortschritt As Long = 0

    Public Ausgabedrucker As String = ""
    Public AusgabedruckerKopien As Integer = 1
    Public AusgabedruckerBon As Boolean = False

    Public InstantLieferschein As Boolean = False

    Public NullBelegFehlt As Boolean = False

    Public SpringeZuStatusAendern As Boolean = False

    Public MaxPosInVorschau As Integer = 0
    Public SpeedUpString As String = ""

    Public VersendeGeradeEinenAuftrag As Boolean = False
    Public AuftragDuplizieren As Boolean = False
    Public AuftragWeiterfuehrenIn As String = ""

    Public Serveradresse As String = ""

    Public SpringeGleichZuLizenz As Boolean = False
    Public SpringeZuWeitereEinstellungen As Boolean = False

    Public Zahlungabgebrochen As Boolean = False
    Public ZahlSumme As Double = 0

    Public EmailNewsletterEmpfaenger(10) As String

    'Array mit PopUp Erinnerungen für die mandantendatenbank Wiedervorlagen_DB.mdb
    Public MaxWiederVorlagenAnzahl As Integer = 2000
    ''' <summary>
    ''' Sized from MaxWiederVorlagenAnzahl just above, giving entries 0 to 2000.
    ''' </summary>
    Public Wiedervorlagen(MaxWiederVorlagenAnzahl) As WiedervorlagenStruct

    Public NotizControls(100) As NotizControlStruct
    Public Notiz(100) As NotizStruct
    Public Quicklinks(200) As QuicklinksStruct
    Public Mahntexte(3) As MahntexteStruct

    Public Rechnungsformular(1) As Formularstruct

    Public Bestellungen(1) As BestellungenStruct
    Public FiscalBelege(1) As FiscalBelegeStruct

    Public MaxEmailVorlagenAnzeige As Integer = 200
    Public EmailVorlagen(MaxEmailVorlagenAnzeige) As EmailvorlagenStructure

    Public MaxAutoCompleteAnzahl As Integer = 401
    ''' <summary>
    ''' Sized from MaxAutoCompleteAnzahl, giving entries 0 to 401.
    ''' </summary>
    Public EmailAutoComplete(MaxAutoCompleteAnzahl) As AutoCompleteStruct

    Public Artikelhistory(1) As ArtikelHistoryStruct


    ''' <summary>
    ''' Windows Forms and their modal dialogs need a single-threaded apartment, so the entry point
    ''' carries STAThread.
    ''' </summary>
    <STAThread()>
    Public Sub main()

        ' The culture is set first because later Date.Parse calls in PruefeVersion and
        ' PruefeDongle read day.month.year text. The ToShortDateString output written to the
        ' license module also depends on this culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        ' Mono schreibt beim Speichern nie zugewiesene Einstellungen leer (ihr Standardwert ginge verloren): jede einmal zuweisen
        For Each Eigenschaft As Configuration.SettingsProperty In My.Settings.Properties
            My.Settings(Eigenschaft.Name) = My.Settings(Eigenschaft.Name)
        Next

        ' Counts processes with this assembly's name. The current process is included, so a count
        ' above one means another copy is already running, and this one ends.
        If Process.GetProcessesByName(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name).Length > 1 Then
            MessageBox.Show("Anwendung läuft bereits!", "Anwendung läuft bereits!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If

        ' The client list file lives in the per-user application data folder. Without that file,
        ' clients are not loaded and the selection dialog is skipped.
        If IO.File.Exists(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "TelreNoMandanten.erp2")) Then
            LadeMandanten()
            ' The selection dialog appears only when at least one of clients 2 to 4 is active.
            If Mandant(2).Aktiv = True Or Mandant(3).Aktiv = True Or Mandant(4).Aktiv = True Then
                frm_Mandantenauswahl.ShowDialog()
            End If
        End If

        ImportSettings(Anwendungspfad)


        frm_startfenster.lbl_version.Text = "TelreNo " & VariableProduktVersion

        frm_startfenster.lbl_Status.Text = "System wird vorbereitet"

        ' The start window is shown non-modally, and each Application.DoEvents lets it repaint its
        ' status text. The rest of startup runs on this thread before any message loop exists.
        frm_startfenster.Show()
        Application.DoEvents()

        Application.EnableVisualStyles()


        ' Only color codes 2 to 7 get a color here; all other FarbCodes entries stay empty.
        FarbCodes(2) = Color.LightSkyBlue
        FarbCodes(3) = Color.LightGreen
        FarbCodes(4) = Color.Orange
        FarbCodes(5) = Color.LightGray
        FarbCodes(6) = Color.Yellow
        FarbCodes(7) = Color.Aqua


        'Auftragstyp Angebot definieren => leider nicht variabel machen für Mandanten
        AuftragsTypen(0).Bezeichnung = "Angebot"
        ' The index order matches the Art codes; the Proforma setting only renames index 4 and
        ' keeps its prefix.
        AuftragsTypen(1).Bezeichnung = "Rechnung"
        AuftragsTypen(2).Bezeichnung = "Lieferschein"
        AuftragsTypen(3).Bezeichnung = "Gutschrift"
        AuftragsTypen(4).Bezeichnung = "Auftragsbestätigung"
        If My.Settings.Proforma = True Then
            AuftragsTypen(4).Bezeichnung = "Proforma-Rechnung"
        End If
        AuftragsTypen(5).Bezeichnung = "Bestellung"
        AuftragsTypen(6).Bezeichnung = "Reparatur"

        ' Two-letter number prefixes per type; index 6 reuses the same prefix as index 1.
        AuftragsTypen(0).Prefix = "AN"
        AuftragsTypen(1).Prefix = "RE"
        AuftragsTypen(2).Prefix = "LI"
        AuftragsTypen(3).Prefix = "GU"
        AuftragsTypen(4).Prefix = "AB"
        AuftragsTypen(5).Prefix = "BE"
        AuftragsTypen(6).Prefix = "RE"

        ' The folder of the running executable; it serves as the local folder for Temp and
        ' OfflineDaten, and as the fallback data folder.
        TelreNo_LokalerOrdner = My.Application.Info.DirectoryPath


        ' InStr over the upper-cased path matches "DESKTOP" anywhere, so any folder whose path
        ' contains that word stops startup, not only the desktop itself.
        If InStr(UCase(TelreNo_LokalerOrdner), "DESKTOP") <> 0 Then
            MessageBox.Show("Sie sollen die TelreNo.exe nicht direkt vom Windows-Desktop starten! Kopieren Sie die TelreNo.exe in einen Ordner (z.B.: 'c:/TelreNo') und erstellen eine Verknüpfung auf den Desktop. Starten Sie dann die Verknüpfung." & vbCrLf & vbCrLf & "Verwenden Sie am Besten den mitgelieferten Installer um TelreNo Business-Software zu installieren.", "Bitte verwenden Sie den Installer!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
        End If

        frm_startfenster.lbl_Status.Text = "prüfe Programmkomponenten"
        Application.DoEvents()

        InstalliereLokaleDateien()

        ' The data folder is resolved in this order. A chosen client above 1 replaces a non-empty
        ' setting with that client's Pfad. An empty setting falls back to the program folder.
        ' DatenpfadIstProgrammpfad overrides both.
        If Aktivermandant > 1 And My.Settings.TelreNoDatenordner <> "" Then
            My.Settings.TelreNoDatenordner = Mandant(Aktivermandant).Pfad
        End If
        If My.Settings.TelreNoDatenordner = "" Then
            My.Settings.TelreNoDatenordner = TelreNo_LokalerOrdner
        End If
        If My.Settings.DatenpfadIstProgrammpfad = True Then
            My.Settings.TelreNoDatenordner = My.Application.Info.DirectoryPath
        End If

        ' The working folder is copied from the setting here, so offline mode can redirect it
        ' without changing the saved setting.
        TelreNo_DatenOrdner = My.Settings.TelreNoDatenordner

        TelreNo_OfflinePfad = IO.Path.Combine(TelreNo_LokalerOrdner, "OfflineDaten")

        'PRÜFEN ob Offline Daten vorhanden sind

        If My.Settings.OfflineModusAktiv = True Then
            ' If the offline folder is missing, the message is shown and the working folder keeps
            ' the normal path. The folder itself is created a few steps later, so it exists on the
            ' next start.
            If Directory.Exists(IO.Path.Combine(TelreNo_LokalerOrdner, ("OfflineDaten"))) = True Then
                TelreNo_DatenOrdner = (TelreNo_OfflinePfad)
            Else
                MessageBox.Show("Die Offline-Dateien wurde nicht gefunden. Es wird der normale Datenpfad wiederhergestellt!", "Offline-Dateien nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If
        End If

        frm_startfenster.lbl_Status.Text = "Ordner werden überprüft"
        Application.DoEvents()

        Serveradresse = GetCurrentIpV4AddressString()


        ' A missing data folder, for example an unreachable network path, ends the program before
        ' anything is created in it.
        If IO.Directory.Exists(TelreNo_DatenOrdner) = False Then
            MessageBox.Show("Datenordner '" + TelreNo_DatenOrdner + "' nicht erreichbar!", "Netzwerkfehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If

        ' Local and data subfolders are created on demand. Directory.CreateDirectory also succeeds
        ' on an existing folder, so the Exists checks only skip the call.
        If IO.Directory.Exists(IO.Path.Combine(TelreNo_LokalerOrdner, "OfflineDaten")) = False Then
            IO.Directory.CreateDirectory(IO.Path.Combine(TelreNo_LokalerOrdner, "OfflineDaten"))
        End If

        If IO.Directory.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Dokumentenscans")) = False Then
            IO.Directory.CreateDirectory(IO.Path.Combine(TelreNo_DatenOrdner, "Dokumentenscans"))
        End If

        If IO.Directory.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos")) = False Then
            IO.Directory.CreateDirectory(IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos"))
        End If

        If IO.Directory.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "MailAttachements")) = False Then
            IO.Directory.CreateDirectory(IO.Path.Combine(TelreNo_DatenOrdner, "MailAttachements"))
        End If

        If IO.Directory.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "pdf")) = False Then
            IO.Directory.CreateDirectory(IO.Path.Combine(TelreNo_DatenOrdner, "pdf"))
        End If

        If IO.Directory.Exists(IO.Path.Combine(TelreNo_LokalerOrdner, "Temp")) = False Then
            IO.Directory.CreateDirectory(IO.Path.Combine(TelreNo_LokalerOrdner, "Temp"))
        End If


        ' Each database file missing from the data folder is installed on its own, so a folder
        ' holding only some of the files is completed rather than replaced.
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2")) = False Then
            InstalliereDatenbank("Artikel_DB.erp2")
        End If
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2")) = False Then
            InstalliereDatenbank("Auftraege_DB.erp2")
        End If
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Bestellungen_DB.erp2")) = False Then
            InstalliereDatenbank("Bestellungen_DB.erp2")
        End If
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Fiscal_DB.erp2")) = False Then
            InstalliereDatenbank("Fiscal_DB.erp2")
        End If
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2")) = False Then
            InstalliereDatenbank("Global_DB.erp2")
        End If
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Kassenbuch_DB.erp2")) = False Then
            InstalliereDatenbank("Kassenbuch_DB.erp2")
        End If

        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2")) = False Then
            InstalliereDatenbank("Kunden_DB.erp2")
        End If

        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2")) = False Then
            InstalliereDatenbank("Mail_DB.erp2")
        End If

        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Onlineshop.erp2")) = False Then
            InstalliereDatenbank("Onlineshop.erp2")
        End If


        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "Wiedervorlagen_DB.erp2")) = False Then
            InstalliereDatenbank("Wiedervorlagen_DB.erp2")
        End If

        ' Reset on every start, so searching inside positions never carries over from the previous
        ' session.
        My.Settings.DetailsucheInDenPositionen = False
        frm_startfenster.lbl_Status.Text = "lade globale Daten"
        Application.DoEvents()

        ' All of these loaders run before the user check further down, which reads Mitarbeiter
        ' entries and their Rechte.
        LadeGlobaleDaten()


        frm_startfenster.lbl_Status.Text = "lade Email Vorlagen"
        Application.DoEvents()


        LadeEmailVorlagen()

        frm_startfenster.lbl_Status.Text = "lade Email Konten"
        Application.DoEvents()

        LadeEmailKonten()

        frm_startfenster.lbl_Status.Text = "lade Lieferanten"
        Application.DoEvents()

        LadeLieferanten()

        frm_startfenster.lbl_Status.Text = "lade PLZ Datenbank"
        Application.DoEvents()

        LadePLZDatenbank()

        frm_startfenster.lbl_Status.Text = "lade AutoComplete Liste"
        Application.DoEvents()

        LadeAutoCompleteListe()

        frm_startfenster.lbl_Status.Text = "Lade Rechnungsformular"
        Application.DoEvents()

        LadeRechnungsformular()

        frm_startfenster.lbl_Status.Text = "Lade Mahntexte"

        Application.DoEvents()
        LadeMahntexte()


        'Steuersaetze definieren
        Steuersaetze(1) = 20
        ' Rates are in percent.
        Steuersaetze(2) = 10
        Steuersaetze(3) = 13
        Steuersaetze(4) = 0
        Steuersaetze(5) = 19
        Steuersaetze(6) = 7
        Steuersaetze(7) = 16
        Steuersaetze(8) = 5
        Steuersaetze(9) = 21
        Steuersaetze(10) = 22
        Steuersaetze(11) = 23
        Steuersaetze(12) = 25
        Steuersaetze(13) = 17
        Steuersaetze(14) = 18
        Steuersaetze(15) = 24
        Steuersaetze(16) = 26
        Steuersaetze(17) = 27 'Ungarn
        Steuersaetze(18) = 0

        ' With a required login, the dialog decides the user. Otherwise user 1 is the default
        ' unless LokalerStandardUser names another employee.
        If My.Settings.UserAnmeldungErforderlich = True Then
            frm_Benutzeranmeldung.ShowDialog()
            ' After the login dialog, a value of 0 counts as a cancelled login, and the program
            ' ends.
            If AktuellerBenutzer = 0 Then
                End
            End If
        Else
            AktuellerBenutzer = 1
            For i As Integer = 1 To 100
                ' The first Mitarbeiter entry whose name equals the LokalerStandardUser setting
                ' wins. An empty setting never matches and keeps user 1.
                If My.Settings.LokalerStandardUser <> "" And Mitarbeiter(i).Name = My.Settings.LokalerStandardUser Then
                    AktuellerBenutzer = i
                    Exit For
                End If
            Next
        End If

        ' A user whose Rechte value is 2 forces Praesentationsmodus on; any other value leaves
        ' that setting unchanged.
        If Mitarbeiter(AktuellerBenutzer).Rechte = 2 Then
            My.Settings.Praesentationsmodus = True
        End If

        ' Runs after the data folder and the user are set, because PruefeDongle looks for a file
        ' in the data folder and may open dialogs. A True result means demo mode.
        DemoModus = PruefeDongle()

        ' A True value left over from the previous run is logged as an unclean shutdown, and the
        ' flag is then set again for this run. Nothing in main sets it back to False after the
        ' main form closes.
        If My.Settings.Programmistgestartet = True Then
            ErrorLog("Das Programm wurde beim letzten Mal nicht richtig beendet!")
        End If

        ErrorLog("Programmstart")

        My.Settings.Programmistgestartet = True

        frm_startfenster.lbl_Status.Text = "lade Warengruppen"
        Application.DoEvents()

        LadeWarengruppen()

        frm_startfenster.lbl_Status.Text = "lade Quicklinks"
        Application.DoEvents()

        LadeQuicklinks()


        ' These steps and the check further down run only when EFSTA_Aktiv is set; with the
        ' setting off, both are skipped.
        If My.Settings.EFSTA_Aktiv = True Then
            frm_startfenster.lbl_Status.Text = "EFSTA Webservice " & My.Settings.EFSTA_IP
            Application.DoEvents()

            GetEFSTA_STATE_V2()
        End If


        frm_startfenster.lbl_Status.Text = "Anwendung wird gestartet"
        Application.DoEvents()
        If ExistierenNummernKreisUeberlappungen() = True Then
        End If

        If My.Settings.EFSTA_Aktiv = True Then
            PruefeObNullbelegErstelltWurde()
        End If

        frm_startfenster.lbl_Status.Text = "Versionsprüfung"
        Application.DoEvents()
        ' Runs only after the data folder is final, because it reads and writes version.erp2 and
        ' updatefile.erp2 there. It may end the program to install a newer copy.
        PruefeVersion()

        frm_startfenster.lbl_Status.Text = "Lizenz wird verifiziert"
        Application.DoEvents()

        UebermittleLizenzdaten()

        frm_startfenster.lbl_Status.Text = "Gleiche Lizenzdaten ab ...."
        frm_startfenster.lbl_Status.Refresh()

        UebermittleAPILizenzdaten()

        ' ShowDialog blocks until the main form closes, so the lines after it form the shutdown
        ' sequence.
        frm_Hauptform.ShowDialog()

        ErrorLog("Programmende")

        PruefeObSoftwareSchonZuLangeLaeuft(120)

        ' The output window can still be open after the main form closes, so it is closed here
        ' explicitly.
        If frm_EFSTA_Ausgabefenster.Visible = True Then
            frm_EFSTA_Ausgabefenster.Close()
        End If

    End Sub

    ''' <summary>
    ''' Keeps installations that share one data folder on the same build. version.erp2 holds the
    ''' version text of the copy that ran last, and updatefile.erp2 holds an executable copy from a
    ''' newer build. An older copy replaces itself through a batch file, a newer copy refreshes the
    ''' stored executable, and every run that continues writes its own version text.
    ''' </summary>
    Public Sub PruefeVersion()
        Dim VersionsPfadDatei As String = IO.Path.Combine(TelreNo_DatenOrdner, "version.erp2")
        Dim VersionWert As String = ""

        Dim IstProgrammPfad As String
        Dim UpdatePfad As String

        Dim sw As StreamWriter


        ' Only the first line of the file is read. A missing file leaves VersionWert empty, which
        ' skips all comparisons and just creates the file at the end.
        If IO.File.Exists(VersionsPfadDatei) = True Then
            Dim sr As StreamReader
            sr = My.Computer.FileSystem.OpenTextFileReader(VersionsPfadDatei)

            VersionWert = sr.ReadLine
            sr.Close()

        End If

        IstProgrammPfad = IO.Path.Combine(TelreNo_LokalerOrdner, "TelreNo.exe")
        UpdatePfad = IO.Path.Combine(TelreNo_DatenOrdner, "updatefile.erp2")

        If VersionWert <> "" Then
            ' Only the trailing 10 characters of each text are compared, as dates. If the stored
            ' text ends in a later day than this build's text, another installation runs a newer
            ' build.
            If Date.Parse(Right(VersionWert, 10)) > Date.Parse(Right(VariableProduktVersion, 10)) Then
                MessageBox.Show("Sie verwenden eine ältere Version als ein anderer Benutzer im Netzwerk. Es wird die neue Programmdatei automatisch installiert.", "Veraltete Programmversion", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                If IO.File.Exists(UpdatePfad) = True Then
                    Dim f As Integer
                    f = FreeFile()
                    Try
                        ' The batch file is written to the current working directory under a
                        ' relative name, and Process.Start below uses the same name. The file
                        ' waits, copies updatefile.erp2 over this executable with overwrite, waits
                        ' again and then starts the executable.
                        FileOpen(f, "update.bat", OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
                        PrintLine(f, "TIMEOUT 2")
                        PrintLine(f, "xcopy " & """" & UpdatePfad & """" & " " & """" & IstProgrammPfad & """" & " /y")
                        PrintLine(f, "TIMEOUT 2")
                        PrintLine(f, "START """" " & """" & IstProgrammPfad & """")
                        PrintLine(f, "EXIT")
                        FileClose(f)
                    Catch
                    End Try

                    ' The program has to end right after starting the batch file, because Windows
                    ' keeps a running executable locked and the delayed copy would fail otherwise.
                    Process.Start("update.bat")

                    End
                End If
            Else
                ' A newer build replaces updatefile.erp2 with its own executable. The old file is
                ' deleted first because File.Copy without the overwrite flag fails on an existing
                ' target.
                If Date.Parse(Right(VersionWert, 10)) < (Date.Parse(Right(VariableProduktVersion, 10))) Then
                    If IO.File.Exists(UpdatePfad) Then
                        IO.File.Delete(UpdatePfad)
                    End If

                    IO.File.Copy(IstProgrammPfad, UpdatePfad)
                End If
            End If
        End If

        ' Opening with append set to False replaces the file's content with this build's version
        ' text on every run that reaches this point.
        sw = My.Computer.FileSystem.OpenTextFileWriter(VersionsPfadDatei, False)
        sw.WriteLine(VariableProduktVersion)
        sw.Close()

    End Sub

    ''' <summary>
    ''' SESSIONNAME values that contain "RDP" and do not end in "#0", such as "RDP-Tcp#2", count as
    ''' remote sessions. A local console session is left alone.
    ''' </summary>
    Public Sub PruefeAufTerminalServer()
        RemoteKennung = GetEnvironmentVariable("SESSIONNAME") 'Rückgabewert = Console (25.11.2014 Windows7 Heimcomputer)
        If InStr(RemoteKennung, "RDP") <> 0 And Right(RemoteKennung, 2) <> "#0" Then
            ' Three license prefixes only get a notice and keep normal operation. Every other
            ' prefix sets IstTerminalserver and DemoModus.
            If Programmseriennummer.Prefix5Stellig = 70049 Or Programmseriennummer.Prefix5Stellig = 70047 Or Programmseriennummer.Prefix5Stellig = 70052 Then
                'Hier für bestimmte Lizenzen den Terminalserver Modus freischalten
                MessageBox.Show("Windows Remotedesktop bzw. VPN", "Betriebsmodus 'Windows Remotedesktop bzw. VPN' ausnahmsweise für diese Lizenz erlaubt!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else

                IstTerminalserver = True
                DemoModus = True
                MessageBox.Show("ACHTUNG WARTUNGSMODUS - Produktivbetrieb nicht möglich!" & vbCrLf & vbCrLf & "Das USB-Lizenzmodul wird bei Zugriff über 'Remote Desktop' oder 'Terminalserver' aus Lizenzgründen nicht abgefragt!" & vbCrLf & vbCrLf & "Verwenden Sie für die Fernsteuerung Ihrer Kasse externe Programme wie z.B. 'Teamviewer', 'VNC' oder ähnliche!", "Betriebsmodus 'Windows Remotedesktop' verhindert Produktivbetrieb", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If



        End If
    End Sub

    ''' <summary>
    ''' Returns False for a licensed run and True for every failed check; main stores the result in
    ''' DemoModus. The checks run in order: expiry notice, built-in free period, remote session,
    ''' empty or blocked serial, checksum, file shortcut, module search, password, and finally the
    ''' activation date stored on the module.
    ''' </summary>
    Public Function PruefeDongle() As Boolean

        ' The expiry notice and the update dialog do not end the check; the license steps below
        ' still run afterwards.
        If Now() > AblaufDatum Then
            MessageBox.Show("Ihre Programmversion ist veraltet. " & vbCrLf & vbCrLf & "Bitte machen Sie ein kostenloses Update um von den neuesten Funktionen zu profitieren und weiterhin finanzkonform zu arbeiten.", "Versionsprüfung ergab: Out of Date", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            frm_update.ShowDialog()
        End If

        ' variables
        Dim fehlercode As Integer
        Dim licenseNumber As Integer
        Dim windowHandle As Integer
        Dim i As Integer
        ' Passed to every LC_open call in this function.
        Const LC_moduleNumber As Integer = 960901444

        ' default return value: For richtiges Datum return false on success.
        PruefeDongle = False

        ' Before the fixed cut-off date the program counts as free. The remaining days are the
        ' days left until then, rounded by CInt, and False is returned without any module access.
        If Now() < Date.Parse("20.05.2019") Then
            Programmseriennummer.Seriennummer = "Kostenlose Vollversion"
            Dim TagesDifferenz As TimeSpan = Date.Parse("20.05.2019").Subtract(Now())
            Programmseriennummer.AnzahlVerbleibenderTage = CInt(TagesDifferenz.TotalDays)
            Programmseriennummer.DongleSeriennummerAusHardware = 999999999
            Return PruefeDongle
        End If

        ' In a remote session PruefeAufTerminalServer sets IstTerminalserver, and then the license
        ' module is not queried at all.
        PruefeAufTerminalServer()
        If IstTerminalserver = True Then
            Return True
        End If

        Programmseriennummer.Seriennummer = My.Settings.Programmseriennummer

        ' No serial number in the settings means demo mode.
        If Programmseriennummer.Seriennummer = "" Then
            Return True
        End If

        Select Case Programmseriennummer.Seriennummer
            Case "xxx", "xxx", "xxx", "xxx"
                MsgBox("Diese Lizenznummer ist gesperrt!")
                End
        End Select

        ' These defaults hold until a module is read: the demo text and a hardware serial of 0.
        Programmseriennummer.ZusatzinfoUeberLizenz = "Demoversion"
        Programmseriennummer.DongleSeriennummerAusHardware = 0

        ' Splits the serial by fixed positions with implicit string-to-Integer conversion, so
        ' those parts must be numeric. The checksum is the last two digits of DongleSeriennummer
        ' Mod Prefix5Stellig. For 70050-12345678-78: 12345678 Mod 70050 = 16878, whose last two
        ' digits, 78, must equal characters 16 to 17.
        Programmseriennummer.Prefix5Stellig = Left(Programmseriennummer.Seriennummer, 5)
        Programmseriennummer.DongleSeriennummer = Mid(Programmseriennummer.Seriennummer, 7, 8)
        Programmseriennummer.Pruefsumme = Mid(Programmseriennummer.Seriennummer, 16, 2)
        i = Right(Programmseriennummer.DongleSeriennummer Mod Programmseriennummer.Prefix5Stellig, 2)

        ' A wrong checksum means demo mode before any hardware access.
        If i <> Programmseriennummer.Pruefsumme Then
            Return True
        End If

        ' If colorhelper.dll exists in the data folder, the check grants 365 remaining days and
        ' returns False without opening any module.
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "colorhelper.dll")) = True Then
            Programmseriennummer.AnzahlVerbleibenderTage = 365
            Programmseriennummer.DongleSeriennummerAusHardware = 999999999
            Return False
        Else

            i = 0
            licenseNumber = 0
            ' Tries module indexes 0 to 9 and remembers an index whose hardware serial equals
            ' DongleSeriennummer. Each opened handle is closed again, and the loop does not stop
            ' at a match, so the last match wins. licenseNumber stays 0 if nothing matches.
            For i = 0 To 9
                fehlercode = lc.LC_open(LC_moduleNumber, i, windowHandle)

                If fehlercode = 0 Then
                    Dim li As New lc.LC_hardware_info
                    fehlercode = lc.LC_get_hardware_info(windowHandle, li)

                    ' The hardware serial arrives as bytes and is turned into text with the
                    ' default encoding before CInt, so it must read as a number.
                    If Programmseriennummer.DongleSeriennummer = CInt(System.Text.Encoding.Default.GetString(li.serialNumber)) Then
                        licenseNumber = i
                        fehlercode = lc.LC_close(windowHandle)
                    Else
                        fehlercode = lc.LC_close(windowHandle)

                    End If
                End If
            Next

            Dim DongleVerifikation As Boolean = True

            windowHandle = 0
            ' Reopens the chosen index for the real check. With no match this is index 0, and the
            ' serial comparison further down then decides.
            fehlercode = lc.LC_open(LC_moduleNumber, licenseNumber, windowHandle)

            If fehlercode <> 0 Then
                ' The missing-module message is not shown for prefixes 0 and 11111; the result is
                ' demo mode either way.
                If Programmseriennummer.Prefix5Stellig <> 0 And Programmseriennummer.Prefix5Stellig <> 11111 Then

                    MessageBox.Show("USB Lizenzmodul wurde nicht gefunden. TelreNo Business-Software wird im Demomodus gestartet!", "USB Lizenzmodul nicht gefunden!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                Return True
            End If

            ' (optional) 
            Dim li_DongleDaten As New lc.LC_hardware_info
            fehlercode = lc.LC_get_hardware_info(windowHandle, li_DongleDaten)
            If fehlercode <> 0 Then
                Return True
            Else
                Programmseriennummer.DongleSeriennummerAusHardware = System.Text.Encoding.Default.GetString(li_DongleDaten.serialNumber)
                ' Only an exact match between the hardware serial and the middle part of the
                ' serial number clears DongleVerifikation. Otherwise the password step still runs,
                ' but the stored date is neither read nor written.
                If Programmseriennummer.DongleSeriennummer = Programmseriennummer.DongleSeriennummerAusHardware Then
                    DongleVerifikation = False
                End If
            End If

            ' Prefixes 70001 to 79999 are one-year licenses. This gives the 365-day duration used
            ' in the remaining-days calculation below.
            If Programmseriennummer.Prefix5Stellig > 70000 And Programmseriennummer.Prefix5Stellig < 80000 Then

                Programmseriennummer.GenerelleLizenzdauerInTagen = 365
                Programmseriennummer.ZusatzinfoUeberLizenz = "1 Jahres Lizenz"

            End If

            ' A zero result from this call lets the stored activation date be processed. Any other
            ' code shows that code and forces demo mode.
            fehlercode = lc.LC_passwd(windowHandle, 1, "DONGLE_PASSWORT_PLATZHALTER")

            ' ******************************************


            ' LICENSE SPECIFIC PART: use license : read information


            ' **************************************************************************************
            ' ********** PROTECTED AREA ************************************************************
            ' **************************************************************************************


            If fehlercode = 0 Then ' use license	
                If DongleVerifikation = False Then   'Nur wenn die Dongle Seriennummer übereinstimmt...

                    ' The user memory is read as text. An entry starting with "#FlexX" carries the
                    ' first-activation date in characters 7 to 16.
                    Dim UsbLiest As String = LeseDatenVonDongle(windowHandle)

                    If Left(UsbLiest, 6) = "#FlexX" Then
                        ' Example: with a 365-day duration and an activation 400 days ago, 365 -
                        ' 400 = -35 remaining days. That is below -30, so the license falls back
                        ' to demo. At -10 days the license stays active, and the message below
                        ' reports 30 + (-10) = 20 days left.
                        Programmseriennummer.Erstaktivierung = (Mid(UsbLiest, 7, 10))
                        Programmseriennummer.AnzahlBenutzterTage = DateDiff(DateInterval.Day, Programmseriennummer.Erstaktivierung, Now())
                        Programmseriennummer.AnzahlVerbleibenderTage = Programmseriennummer.GenerelleLizenzdauerInTagen - Programmseriennummer.AnzahlBenutzterTage

                        If Programmseriennummer.AnzahlVerbleibenderTage < -30 Then
                            DongleVerifikation = True 'Dann wird die Lizenz überprüft!
                        End If

                        ' The renewal dialog opens only while the remaining days are negative, the
                        ' module serial matches, and neither the main form nor the settings form
                        ' is visible. So it cannot appear while either of those forms is showing.
                        If Programmseriennummer.AnzahlVerbleibenderTage < 0 And Programmseriennummer.DongleSeriennummerAusHardware = Programmseriennummer.DongleSeriennummer And frm_Hauptform.Visible = False And frm_Einstellungen.Visible = False Then
                            frm_LizenzverlaengerungOnline.ShowDialog()

                            If OnlineVerlaengert = True Then
                                ' The new stored date is the old first-activation date plus 365
                                ' days per renewed year. The program then ends so that the next
                                ' start reads the new date.
                                Dim LizenzDatum As Date = Programmseriennummer.Erstaktivierung.AddDays(OnlineVerlaengertWievielJahre * 365)
                                SchreibeDatenAufDongle("#FlexX" & LizenzDatum.ToShortDateString, windowHandle)
                                If OnlineVerlaengertWievielJahre > 1 Then
                                    MsgBox("Die Lizenz Ihrer TelreNo Business-Software wurde online um " & OnlineVerlaengertWievielJahre.ToString & " Jahre verlängert. Bitte starten Sie TelreNo Business-Software neu um die Änderungen anzuwenden!", vbInformation, "Lizenz wurde erneuert")
                                Else
                                    MsgBox("Die Lizenz Ihre TelreNo Business-Software wurde online um 1 Jahr ab " & Programmseriennummer.Erstaktivierung.AddDays(365).ToShortDateString & " verlängert. Bitte starten Sie TelreNo Business-Software neu um die Änderungen anzuwenden!", vbInformation, "Lizenz wurde erneuert")
                                End If
                                End
                            Else
                                Dim AnzahlTageReserve As Integer = 30 + Programmseriennummer.AnzahlVerbleibenderTage
                                ' Within the 30-day grace period the license stays valid with a
                                ' warning. Past it, DongleVerifikation is set and demo mode
                                ' follows.
                                If Programmseriennummer.AnzahlVerbleibenderTage > -30 Then
                                    MessageBox.Show("Die Gültigkeitsdauer Ihrer Lizenz ist vor einigen Tagen abgelaufen." & Chr(13) + Chr(10) & "Erwerben Sie bitte bei Ihrem Händler eine Lizenzverlängerung!" & Chr(13) + Chr(10) & Chr(13) + Chr(10) & "Um einen unterbrechungsfreien Betrieb zu gewährleisten, haben wir das erste Monat der Verlängerung für Sie bereits aktiviert." & Chr(13) + Chr(10) & Chr(13) + Chr(10) & "Sie haben noch " & AnzahlTageReserve.ToString & " Tage Zeit die Lizenzverlängerung bei Ihrem Händler zu bestellen und zu aktivieren!", "Lizenz abgelaufen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Else
                                    DongleVerifikation = True
                                    MessageBox.Show("Die Gültigkeitsdauer Ihrer Lizenz und unsere 30 Tage Reserverlaufzeit sind bereits abgelaufen." & Chr(13) + Chr(10) & "Erwerben Sie bitte bei Ihrem Händler eine Lizenzverlängerung!" & Chr(13) + Chr(10) & "Sie können die Software nur noch als Demoversion verwenden!", "Lizenz abgelaufen", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If

                        End If

                    Else
                        ' A module without the "#FlexX" entry counts as first use, and today's
                        ' short date is written. Under the German culture that date has ten
                        ' characters, which Mid(UsbLiest, 7, 10) reads back on the next start.
                        SchreibeDatenAufDongle("#FlexX" & Now.ToShortDateString, windowHandle)
                    End If
                End If
            Else
                Call MsgBox("Dongle Userpasswort inkorrekt! ERROR CODE : " & Str(fehlercode))
                DongleVerifikation = True
            End If

            ' ******************************************

            ' close the license
            fehlercode = lc.LC_close(windowHandle)

            ' Each path that reaches this line has closed the handle first. False means the serial
            ' matched and no expiry forced demo mode.
            Return DongleVerifikation


        End If

    End Function

    ''' <summary>
    ''' Writes a text to the module's user memory from offset 0. TextStringToByteArray converts the
    ''' text, and its returned array replaces the 512-byte buffer declared here. The array's first
    ''' element is passed to LC_write. A nonzero result only shows a message; the caller gets no
    ''' result back.
    ''' </summary>
    Public Sub SchreibeDatenAufDongle(ByVal Daten As String, ByVal Handle As Integer)

        Dim fehlercode As Integer

        Dim userMemory(511) As Byte

        userMemory = TextStringToByteArray(Daten)


        ' LICENSE SPECIFIC PART: write user memory

        fehlercode = lc.LC_write(Handle, 0, userMemory(0))
        If fehlercode <> 0 Then
            Call MsgBox("USB Lizenzmodul konnte nicht beschrieben werden! ERROR CODE : " & Str(fehlercode))
        End If

    End Sub

    ''' <summary>
    ''' Reads the user memory from offset 0 into a 512-byte buffer and turns it into text with
    ''' ByteArrayToTextString. A nonzero result shows the error code and returns "ERROR", which does
    ''' not start with the "#FlexX" entry that PruefeDongle looks for.
    ''' </summary>
    Public Function LeseDatenVonDongle(ByVal Handle As Integer) As String
        ' read user memory of a module
        Dim fehlercode As Integer
        Dim userMemory(511) As Byte
        ' LICENSE SPECIFIC PART: read user memory

        fehlercode = lc.LC_read(Handle, 0, userMemory(0))
        If fehlercode = 0 Then

            Return ByteArrayToTextString(userMemory)
        Else
            Call MsgBox("Vom USB Lizenzmodul konnte nicht gelesen werden! ERROR CODE : " & Str(fehlercode))
            Return ("ERROR")
        End If
    End Function

    ''' <summary>
    ''' A WebClient that sets a fixed timeout on each request it creates. WebClient calls
    ''' GetWebRequest once per download or upload, so every call through NWC gets this limit.
    ''' </summary>
    Public Class WebClientWithTimeout
        Inherits System.Net.WebClient

        Protected Overrides Function GetWebRequest(ByVal address As Uri) As System.Net.WebRequest
            Dim objWebRequest As System.Net.WebRequest
            ' The base class builds the request for the address first, so the timeout is the only
            ' difference from a plain WebClient request.
            objWebRequest = MyBase.GetWebRequest(address)

            'Gibt den TimeOut-Wert in Millisekunden an 8 Sekunden
            objWebRequest.Timeout = 8000
            Return objWebRequest

        End Function

    End Class


End Module
