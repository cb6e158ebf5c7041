' Auftragseditor und Schnellverkauf: Nummernkreis, Summen mit Rabatt und Steuer,
' Abrechnen ins Kassenbuch, Schnellverkauf und die Ablehnung falscher Eingaben.
Public Class AuftragseditorTests
    Inherits HauptfensterTests

    ''' <summary>
    ''' Kennung is Shared and built once from the clock time, so every article, goods group and
    ''' customer this fixture creates gets a suffix unlikely to match records left by earlier runs,
    ''' e.g. "AET140307123" at 14:03:07.123.
    ''' </summary>
    Private Shared ReadOnly Kennung As String = "AET" & Now.ToString("HHmmssfff")
    Private ReadOnly Artikel1 As String = Kennung & "A1"   ' 100,00 netto, 20 %, Lagerartikel
    Private ReadOnly Artikel2 As String = Kennung & "A2"   ' 50,00 netto, 10 %
    ''' <summary>
    ''' A separate EAN for the second article lets a search find it by that code instead of its
    ''' number, as the invoice test does.
    ''' </summary>
    Private ReadOnly EAN2 As String = Kennung & "EAN2"
    Private ReadOnly Kunde As String = Kennung & "K"

    ''' <summary>
    ''' Runs once before all tests, so both articles and the customer are stored in the database
    ''' that every test below reads; the tests depend on this data but not on each other's orders.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub Vorbereiten()
        LegeArtikelAn(Artikel1, "Bohrmaschine " & Kennung, 100, 20, "", 1)
        LegeArtikelAn(Artikel2, "Bohrer " & Kennung, 50, 10, EAN2, 2)
        ' ReDim discards whatever customer was loaded before, so only the fields set here are
        ' saved; the record lives in slot 1, not 0.
        ReDim AktuellerKunde(1)
        With AktuellerKunde(1)
            .Kundennummer = Kunde : .Firma = "Firma " & Kennung : .Nachname = "Muster" : .Strasse = "Hauptstraße 1"
            .Postleitzahl = "1010" : .Ort = "Wien" : .Land = "Österreich" : .SteuerbareUmsaetze = True : .Zahlart = "Auf Rechnung"
        End With
        SpeichereAktuellenKunden(Kunde)
    End Sub

    <OneTimeTearDown>
    Public Sub Aufraeumen()
        ' The open-order flag is global, so it is cleared after the fixture so that it does not
        ' report an open order to anything run afterwards.
        AuftragistOffen = False
    End Sub

    ''' <summary>
    ''' Builds a fresh article in slot 1 and saves it; the purchase price is half the sale price
    ''' (100 gives 50), stock starts at 10 with stock keeping on, and the last argument lands in the
    ''' quick-sale field.
    ''' </summary>
    Private Shared Sub LegeArtikelAn(Nummer As String, Bezeichnung As String, VK As Double, Steuer As Double, EAN As String, Farbe As Integer)
        ReDim AktuellerArtikel(1)
        With AktuellerArtikel(1)
            .Artikelnummer = Nummer : .Bezeichnung = Bezeichnung : .VK.Einzelpreis = VK : .EK = VK / 2 : .Steuersatz = Steuer
            .Einheit = "Stk" : .EAN = EAN : .Warengruppe = "WG" & Kennung : .Lagerartikel = 1 : .Bestand = 10 : .Schnellverkauf = Farbe
            .GarantieMonate = 24 : .Gewicht = 1.5
        End With
        SpeichereAktuellenArtikel()
    End Sub

    ''' <summary>
    ''' Follows the user's order of actions: the search fills the new-position fields first, then
    ''' the quantity is typed and the position accepted.
    ''' </summary>
    Private Sub NimmArtikel(Suche As String, Menge As String)
        F.TextBox_ArtikelnummerImAuftrag.Text = Suche
        Testumgebung.Klicke(F.btn_ArtikelSucheImAuftrag)
        F.Txt_ArtNeuMenge.Text = Menge
        Testumgebung.Klicke(F.btn_ArtNeuUebernehmen)
    End Sub

    ''' <summary>
    ''' Bestätigt das Barbeleg-Fenster mit dem Betrag, sobald es offen ist (Nothing: abbrechen).
    ''' </summary>
    Private Shared Sub BeantworteBarbeleg(Betrag As String)
        ' Must be started before the click that opens the receipt window; Tick runs on the UI
        ' thread every 100 ms and answers the window once it appears.
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 ' ToList takes a snapshot because pressing a button can change
                                 ' OpenForms during the loop; the timer is stopped on the first
                                 ' window found so each call answers only once.
                                 For Each Fenster In Application.OpenForms.OfType(Of frm_Barbeleg)().ToList()
                                     Uhr.Stop()
                                     If Betrag Is Nothing Then
                                         Fenster.btn_zahlungabbrechem.PerformClick()
                                     Else
                                         Fenster.TextBox_Abschlagsbetrag.Text = Betrag
                                         Fenster.btn_zahlungdurchfuehren.PerformClick()
                                     End If
                                 Next
                             End Sub
        Uhr.Start()
    End Sub

    ''' <summary>
    ''' Reloads the whole cash book ordered by receipt number and filters in memory, so the entries
    ''' of one order come back in booking order, which the payment test relies on.
    ''' </summary>
    Private Shared Function Kassenbucheintraege(Auftragsnummer As String) As List(Of KassenbuchStruct)
        LadeKassenbuch("SELECT * FROM kassenbuch ORDER BY Belegnummer")
        Return Kassenbuch.Where(Function(k) k.Auftragsnummer = Auftragsnummer).ToList()
    End Function

    <Test>
    Public Sub NeuerBeleg_JedeBelegartNimmtDieNaechsteNummerIhresKreises_SpeichernErhoehtNicht()
        ' The menu entries must stand in the same order as AuftragsTypen, because the loop index
        ' serves as the index into both lists and as the expected Art.
        Dim Menue = {F.ToolStripMenuItem20, F.RechnungToolStripMenuItem, F.LieferscheinToolStripMenuItem1, F.GutschriftToolStripMenuItem, F.LieferscheinToolStripMenuItem, F.BestellungToolStripMenuItem, F.ReparaturToolStripMenuItem}
        For Art As Integer = 0 To 6
            ' The expected number is read before opening; afterwards the next number must differ,
            ' proving the number is reserved when the document is opened, not when it is saved.
            Dim Erwartet As String = GetNextBelegnummer(AuftragsTypen(Art).Bezeichnung)
            Menue(Art).PerformClick()
            Assert.AreEqual(Art, AktuellerAuftrag(1).Art)
            Assert.AreEqual(Erwartet, AktuellerAuftrag(1).Auftragsnummer, AuftragsTypen(Art).Bezeichnung)
            Assert.AreEqual(Erwartet, F.TextBox_Auftragsnummer.Text)
            Assert.AreEqual(AuftragsTypen(Art).Bezeichnung, F.lbl_neuerauftragTitel.Text)
            Assert.AreNotEqual(Erwartet, GetNextBelegnummer(AuftragsTypen(Art).Bezeichnung), "Nummer beim Öffnen vergeben")
        Next
        ' The document left open after the loop came from the last menu entry; saving it must
        ' leave the Reparatur counter where it stood.
        Dim Naechste As String = GetNextBelegnummer("Reparatur")
        Testumgebung.Klicke(F.btn_AuftragSpeichern)
        Assert.AreEqual(Naechste, GetNextBelegnummer("Reparatur"), "Speichern vergibt keine zweite Nummer")
        Assert.AreEqual("gespeichert", F.lbl_AuftragStatus.Text)
    End Sub

    <Test>
    Public Sub Rechnung_MitKundeZweiArtikelnTextRabattUndSteuer_WirdMitGleichenSummenWiedergefunden()
        Testumgebung.Klicke(F.btn_neuRechnung)
        Dim Nummer As String = AktuellerAuftrag(1).Auftragsnummer
        F.Textbox_KundennummerImAuftrag.Text = Kunde
        Testumgebung.Klicke(F.btn_KundeSuchen)
        Assert.AreEqual("Firma " & Kennung, AktuellerAuftrag(1).Firma)
        StringAssert.Contains("Hauptstraße 1", F.RichTextBox_RechnungsadresseImAuftrag.Text)

        NimmArtikel(Artikel1, "2")
        NimmArtikel(EAN2, "1")   ' über die EAN gefunden
        ' Position type index 2 with only a description adds a text line; it is stored with the
        ' article number "TEXT", as the reload check expects.
        F.ComboBox_PositionArt.SelectedIndex = 2
        F.Txt_ArtNeuArtikelbezeichnung.Text = "Montage inklusive"
        Testumgebung.Klicke(F.btn_ArtNeuUebernehmen)
        Assert.AreEqual(3, F.ListView_AuftragsPosInAuftrag.Items.Count)

        ' 10 % auf alles: netto (2 x 100 + 50) x 0,9 = 225; brutto 180 x 1,2 + 45 x 1,1 = 265,50
        F.TextBox_Rabatt.Text = "10"
        Testumgebung.Klicke(F.btn_RabattAufalles)
        Assert.AreEqual(225.0, AktuellerAuftrag(1).Nettobetrag, 0.001)
        Assert.AreEqual(265.5, AktuellerAuftrag(1).Bruttobetrag, 0.001)
        ' Rabatt holds the net discount amount, not the percentage: 250 − 225 = 25.
        Assert.AreEqual(25.0, AktuellerAuftrag(1).Rabatt, 0.001)
        ' The settle button's caption shows the gross total in German number format.
        StringAssert.Contains("265,50", F.btn_AuftragAbrechnenInAuftrag.Text)

        Testumgebung.Klicke(F.btn_AuftragSpeichern)
        LadeAuftragUndPositionen(Nummer)
        Assert.AreEqual(265.5, AktuellerAuftrag(1).Bruttobetrag, 0.001)
        Assert.AreEqual(225.0, AktuellerAuftrag(1).Nettobetrag, 0.001)
        Assert.AreEqual(Kunde, AktuellerAuftrag(1).Kundennummer)
        ' Entries with an empty article number are dropped, so only the three real positions are
        ' compared, in their saved order.
        Dim Positionen = AuftragsPositionen.Where(Function(p) p.Artikelnummer <> "").ToList()
        Assert.AreEqual({Artikel1, Artikel2, "TEXT"}, Positionen.Select(Function(p) p.Artikelnummer).ToArray())
        ' EAN und Warengruppe kommen mit (hauptform.md 3.11b)
        Assert.AreEqual(EAN2, Positionen(1).EAN)
        Assert.AreEqual("WG" & Kennung, Positionen(0).Warengruppe)
        ' The stored unit price already includes the discount: 100 × 0.9 = 90.
        Assert.AreEqual(90.0, Positionen(0).Preis, 0.001)
    End Sub

    <Test>
    Public Sub Speichern_ApostrophInLieferartUndEinheit_AuftragBleibtErhalten()
        Testumgebung.Klicke(F.btn_neuRechnung)
        Dim Nummer As String = AktuellerAuftrag(1).Auftragsnummer
        NimmArtikel(Artikel1, "1")
        Testumgebung.Klicke(F.btn_AuftragSpeichern)
        ' Das zweite Speichern ersetzt den gespeicherten Auftrag samt Positionen.
        F.ComboBox_Lieferart.Text = "Bote 'Express'"
        F.TextBox_ArtikelnummerImAuftrag.Text = Artikel2
        Testumgebung.Klicke(F.btn_ArtikelSucheImAuftrag)
        F.Txt_ArtNeuMenge.Text = "1"
        F.Txt_ArtNeuEinheit.Text = "Pck'"
        Testumgebung.Klicke(F.btn_ArtNeuUebernehmen)
        Testumgebung.Klicke(F.btn_AuftragSpeichern)

        LadeAuftragUndPositionen(Nummer)
        Assert.AreEqual("Bote 'Express'", AktuellerAuftrag(1).Lieferart)
        Assert.AreEqual({"Stk", "Pck'"}, AuftragsPositionen.Where(Function(p) p.Artikelnummer <> "").Select(Function(p) p.Einheit).ToArray())
    End Sub

    <Test>
    Public Sub Rechnung_ZahlCode_TraegtAuftragUndDatumAlsVerwendungszweck()
        ' These are the shared test settings, so the Finally block clears them again and later
        ' invoices print no payment code.
        Dim Einstellungen = Testumgebung.Einstellungen
        Einstellungen.ZahlCodeIBAN = "AT611904300234573201" : Einstellungen.ZahlCodeBIC = "BKAUATWW" : Einstellungen.ZahlCodeEmpfaenger = "Firma AET"
        Try
            Testumgebung.Klicke(F.btn_neuRechnung)
            NimmArtikel(Artikel1, "1")
            ErstelleAuftragsPDF()
            Dim Pdf = Path.Combine(Testumgebung.Datenordner, Kennung & "_zahlcode.pdf")
            VPEReport.WriteDoc(Pdf)
            ' Pulls every text run of the form "(...) Tj" out of the PDF; reading as ISO-8859-1
            ' maps each byte to one character, and the lazy match stops at the first ") Tj".
            Dim Texte = System.Text.RegularExpressions.Regex.Matches(File.ReadAllText(Pdf, Text.Encoding.GetEncoding(28591)), "\((.*?)\) Tj").Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value).ToList()
            ' "EUR120.00" is the gross of one Artikel1 (100 × 1.2); the two strings after it must
            ' be empty and the third must begin with the order number.
            Dim Betrag As Integer = Texte.IndexOf("EUR120.00")
            ' Zweck und strukturierte Referenz bleiben leer, der Text steht als unstrukturierter Verwendungszweck.
            Assert.AreEqual({"", ""}, Texte.Skip(Betrag + 1).Take(2).ToArray())
            StringAssert.StartsWith(AktuellerAuftrag(1).Auftragsnummer, Texte(Betrag + 3))
        Finally
            Einstellungen.ZahlCodeIBAN = "" : Einstellungen.ZahlCodeBIC = "" : Einstellungen.ZahlCodeEmpfaenger = ""
        End Try
    End Sub

    <Test>
    Public Sub Abrechnen_BarzahlungBuchtKassenbuchUndLagerUndSchliesstDenAuftrag()
        Testumgebung.Klicke(F.btn_neuRechnung)
        Dim Nummer As String = AktuellerAuftrag(1).Auftragsnummer
        NimmArtikel(Artikel1, "1")
        LadeEinzelArtikelInfo(Artikel1, "")
        Dim BestandVorher As Double = AktuellerArtikel(1).Bestand
        ' Saldo and stock are read before settling, so the checks below compare differences rather
        ' than absolute values.
        Dim SaldoVorher As Double = LeseLetztesKassenbuchsaldo()

        ' Abbruch im Barbeleg bucht nichts; eine Teilzahlung lässt den Auftrag offen, der Rest schließt ihn.
        BeantworteBarbeleg(Nothing)
        Testumgebung.Klicke(F.btn_AuftragAbrechnenInAuftrag)
        Assert.AreEqual(0, Kassenbucheintraege(Nummer).Count)
        BeantworteBarbeleg("20")
        Testumgebung.Klicke(F.btn_AuftragAbrechnenInAuftrag)
        ' After paying 20 of 120, the order stays open (aktiv 0) with 20 recorded as paid.
        Assert.AreEqual(0, AktuellerAuftrag(1).aktiv)
        Assert.AreEqual(20.0, AktuellerAuftrag(1).Abschlag, 0.001)
        BeantworteBarbeleg("100")
        Testumgebung.Klicke(F.btn_AuftragAbrechnenInAuftrag)

        Dim Eintraege = Kassenbucheintraege(Nummer)
        Assert.AreEqual({20.0, 100.0}, Eintraege.Select(Function(k) k.Zugang).ToArray())
        ' The cash balance rises by exactly the two payments, 20 + 100 = 120.
        Assert.AreEqual(SaldoVorher + 120, LeseLetztesKassenbuchsaldo(), 0.001)
        LadeAuftragUndPositionen(Nummer)
        Assert.AreEqual(1, AktuellerAuftrag(1).aktiv)
        Assert.AreEqual(120.0, AktuellerAuftrag(1).Abschlag, 0.001)
        Assert.AreEqual("Barzahlung", AktuellerAuftrag(1).Zahlart)
        LadeEinzelArtikelInfo(Artikel1, "")
        ' Settling in full books the one unit sold out of stock.
        Assert.AreEqual(BestandVorher - 1, AktuellerArtikel(1).Bestand, 0.001)

        ' Ein abgeschlossener Auftrag wird nicht noch einmal abgerechnet.
        Testumgebung.Klicke(F.btn_AuftragAbrechnenInAuftrag)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Auftrag abgeschlossen")
        ' The refused attempt adds no third cash-book entry.
        Assert.AreEqual(2, Kassenbucheintraege(Nummer).Count)
    End Sub

    <Test>
    Public Sub Abrechnen_NachLagerbuchungBeendetSpeichernDenAuftrag()
        Testumgebung.Klicke(F.btn_neuRechnung)
        NimmArtikel(Artikel2, "1")
        ' 55 is the full gross of one Artikel2, 50 × 1.1, so this payment settles the order and
        ' books the stock.
        BeantworteBarbeleg("55")
        Testumgebung.Klicke(F.btn_AuftragAbrechnenInAuftrag)
        Testumgebung.Meldungen.Clear()
        ' Messages are cleared first, so the check below sees only what the cancel click reported.
        Testumgebung.Klicke(F.btn_auftragabbrechen)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Abbruch nicht möglich")
        Assert.IsTrue(AuftragistOffen)

        Testumgebung.Klicke(F.btn_AuftragSpeichern)
        Assert.IsFalse(AuftragistOffen, "Speichern beendet den Auftrag")
        Assert.IsFalse(F.Panel_NeuerAuftrag.Visible)
    End Sub

    <Test>
    Public Sub Mahnstufe_FolgtGetipptenUndUngueltigenMahndaten()
        Testumgebung.Klicke(F.btn_neuRechnung)
        Dim Nummer As String = AktuellerAuftrag(1).Auftragsnummer
        Testumgebung.Klicke(F.btn_SetMahnDatum1)
        F.TextBox_Mahndatum2.Text = "02.03.2026"
        ' Setting Text raises no focus events in the test, so OnLostFocus is invoked directly; two
        ' dunning dates give level 2.
        Testumgebung.Aufruf(F.TextBox_Mahndatum2, "OnLostFocus", EventArgs.Empty)
        Assert.AreEqual(2, AktuellerAuftrag(1).Mahnstatus)

        ' Ein ungültiges Datum wird als leer gespeichert und senkt die Stufe.
        F.TextBox_Mahndatum2.Text = "31.02.2026"
        Testumgebung.Aufruf(F.TextBox_Mahndatum2, "OnLostFocus", EventArgs.Empty)
        Testumgebung.Klicke(F.btn_AuftragSpeichern)
        LadeAuftragUndPositionen(Nummer)
        Assert.AreEqual(1, AktuellerAuftrag(1).Mahnstatus)
    End Sub

    <Test>
    Public Sub Abrechnen_MitEFSTA_RegistriertDenBarbelegUndVermerktIhnImKassenbuch()
        ' Ein Register auf 127.0.0.1:5618 (fester Port in SendEFSTA_V2), das einen Beleg annimmt.
        Dim Register As New System.Net.HttpListener
        ' The port is fixed, so the test is ignored rather than failed when another process holds
        ' it.
        Register.Prefixes.Add("http://127.0.0.1:5618/")
        Try
            Register.Start()
        Catch ex As System.Net.HttpListenerException
            Assert.Ignore("Port 5618 ist belegt")
        End Try
        Dim Empfangen As String = ""
        Dim Code As String = "_R1-AT0_K9_" & Kennung
        ' The continuation records the request body and answers with a fixed XML reply carrying an
        ' OK result and the registration code, which the program should store with the receipt.
        Dim Antwort = Register.GetContextAsync().ContinueWith(Sub(t)
                                                                  Empfangen = New StreamReader(t.Result.Request.InputStream).ReadToEnd()
                                                                  Dim Daten = System.Text.Encoding.UTF8.GetBytes("<TraC><Result RC=""OK""/><Fis><Code>" & Code & "</Code><Tag>Beleg registriert</Tag></Fis></TraC>")
                                                                  t.Result.Response.OutputStream.Write(Daten, 0, Daten.Length)
                                                                  t.Result.Response.Close()
                                                              End Sub)
        Dim Einstellungen = Testumgebung.Einstellungen
        ' Snapshot of the open windows, so the Finally block closes only those this test opened.
        Dim FensterVorher = Application.OpenForms.Cast(Of Form).ToList()
        Einstellungen.EFSTA_Aktiv = True : Einstellungen.EFSTA_IP = "127.0.0.1" : Einstellungen.EFSTA_Kassennummer = "K9" : Einstellungen.UseInternPDFViewer = False
        ' Nur die Barzahlung trägt das Kennzeichen EFSTA.
        LadeZahlarten() : Zahlarten(1).Fiscal = True : SchreibeZahlarten()
        Try
            Testumgebung.Klicke(F.btn_neuRechnung)
            Dim Nummer As String = AktuellerAuftrag(1).Auftragsnummer
            NimmArtikel(Artikel2, "1")
            ' A bank transfer of 5 must not reach the register, so the listener has received
            ' nothing yet.
            F.RechneAuftragAb("Banküberweisung", 5)
            Assert.IsFalse(Antwort.IsCompleted, "Banküberweisung ohne Register")
            ' Cash of 50 brings the paid total to 55, the full gross of Artikel2; Wait gives the
            ' listener up to five seconds.
            F.RechneAuftragAb("Barzahlung", 50)
            Assert.IsTrue(Antwort.Wait(5000))
            StringAssert.StartsWith("<Tra><ESR D='", Empfangen)
            StringAssert.Contains("TT='K9'", Empfangen)

            LadeFiscalBelege(Nummer)
            Assert.AreEqual(Code, FiscalBelege(1).EFSTA_Code)
            Assert.AreEqual(50.0, FiscalBelege(1).Betrag, 0.001)
            ' The second slot carries receipt number 0, so no second numbered receipt was recorded
            ' for the order.
            Assert.AreEqual(0, FiscalBelege(2).BarBelegNummer)
            ' Single requires exactly one cash-book entry: the bank transfer books none, and the
            ' cash entry names the receipt number.
            Assert.AreEqual("Barbeleg " & FiscalBelege(1).BarBelegNummer.ToString, Kassenbucheintraege(Nummer).Single().Buchungstext_Zusatz)
            Assert.AreEqual("", EFSTA_TRAC_Code, "für den nächsten Beleg geleert")
            ' Der Barbeleg ist geschrieben; dass Mono ihn nicht öffnen kann, hält die Zahlung nicht auf.
            CollectionAssert.Contains(Testumgebung.Meldungen, "Aufruf nicht möglich")
            Assert.AreEqual(55.0, AktuellerAuftrag(1).Abschlag, 0.001)
        Finally
            ' Restores the EFSTA flag and the fiscal flag of the payment type, then stops the
            ' listener, even when an assertion failed.
            Einstellungen.EFSTA_Aktiv = False
            LadeZahlarten() : Zahlarten(1).Fiscal = False : SchreibeZahlarten()
            Register.Stop()
            ' Belegvorschau und EFSTA-Ausgabefenster schließen
            For Each Fenster In Application.OpenForms.Cast(Of Form).Except(FensterVorher).ToList()
                Fenster.Close()
            Next
        End Try
    End Sub

    <Test>
    Public Sub Schnellverkauf_ZweiTastenMitPayPal_SpeichertDenVerkaufOhneKassenbuchUndOeffnetDenNaechsten()
        ' Die Zahltasten zeigen die Zahlarten mit Schnellverkauf: EC-Karte nicht mehr, PayPal dazu.
        LadeZahlarten() : Zahlarten(2).Schnellverkauf = False : Zahlarten(6).Schnellverkauf = True : SchreibeZahlarten()
        Testumgebung.Klicke(F.btn_neuRechnung)
        Dim Nummer As String = AktuellerAuftrag(1).Auftragsnummer
        Testumgebung.Klicke(F.btn_schnellverkauf)
        Try
            Assert.IsTrue(F.Panel_Schnellverkauf.Visible)
            ' The positions frame must end 35 pixels above the separator while the quick-sale
            ' panel is shown.
            Assert.AreEqual(F.Panel_TrennerAuftrag3.Top - 35, F.Panel_RundUmAuftragsPositionen.Bottom, "Positionsrahmen über dem Schnellverkauf")
            Assert.AreEqual({"Barzahlung", "Kreditkarte", "PayPal"}, {F.btn_SVZahlung1.Text, F.btn_SVZahlung2.Text, F.btn_SVZahlung3.Text})
            ' Quick-sale keys are found by name prefix and told apart by caption, the article
            ' description made unique by Kennung.
            Dim Tasten = F.Panel_Schnellverkauf.Controls.OfType(Of Button)().Where(Function(b) b.Name.StartsWith("Schnelltaste_")).ToList()
            Testumgebung.Klicke(Tasten.First(Function(b) b.Text = "Bohrmaschine " & Kennung))
            Testumgebung.Klicke(Tasten.First(Function(b) b.Text = "Bohrer " & Kennung))
            Assert.AreEqual(2, F.ListView_AuftragsPosInAuftrag.Items.Count)

            ' The third payment button is PayPal, per the caption check above.
            Testumgebung.Klicke(F.btn_SVZahlung3)
            Assert.AreEqual(0, Kassenbucheintraege(Nummer).Count, "PayPal bucht nicht ins Kassenbuch")
            ' Paying saves the sale and opens a new empty order with a new number at once, while
            ' the panel stays open.
            Assert.AreNotEqual(Nummer, AktuellerAuftrag(1).Auftragsnummer, "nächster Verkauf offen")
            Assert.AreEqual(0, F.ListView_AuftragsPosInAuftrag.Items.Count)
            Assert.IsTrue(F.Panel_Schnellverkauf.Visible)

            LadeAuftragUndPositionen(Nummer)
            Assert.AreEqual(175.0, AktuellerAuftrag(1).Bruttobetrag, 0.001)   ' 100 x 1,2 + 50 x 1,1
            Assert.AreEqual("PayPal", AktuellerAuftrag(1).Zahlart)
            Assert.AreEqual(1, AktuellerAuftrag(1).aktiv)
        Finally
            ' Ends quick sale and restores the two payment types even after a failure; the hidden
            ' panel is checked afterwards.
            Testumgebung.Klicke(F.btn_Schnellverkaufbeenden)
            LadeZahlarten() : Zahlarten(2).Schnellverkauf = True : Zahlarten(6).Schnellverkauf = False : SchreibeZahlarten()
        End Try
        Assert.IsFalse(F.Panel_Schnellverkauf.Visible)
    End Sub

    <Test>
    Public Sub Position_UnbekannteArtikelnummerUndLeereMengeWerdenAbgelehnt()
        Testumgebung.Klicke(F.btn_neuRechnung)
        F.TextBox_ArtikelnummerImAuftrag.Text = Kennung & "GIBTESNICHT"
        Testumgebung.Klicke(F.btn_ArtikelSucheImAuftrag)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Artikel nicht gefunden")
        ' After a failed search the placeholder stays empty, so no article can be taken over.
        Assert.AreEqual("", F.lbl_ArtNrPlatzhalter.Text)

        NimmArtikel(Artikel1, "")
        CollectionAssert.Contains(Testumgebung.Meldungen, "Menge kontrollieren")
        Assert.AreEqual(0, F.ListView_AuftragsPosInAuftrag.Items.Count)
        F.Txt_ArtNeuMenge.Text = "1"
        ' With a quantity given but the weight emptied, the position is still refused and the list
        ' stays empty.
        F.txt_ArtNeuGewicht.Text = ""
        Testumgebung.Klicke(F.btn_ArtNeuUebernehmen)
        Assert.AreEqual(0, F.ListView_AuftragsPosInAuftrag.Items.Count)

        ' Verwerfen leert auch die verborgenen Felder, damit eine Textposition keine EAN erbt.
        Testumgebung.Klicke(F.btn_ArtNeuVerwerfen)
        Assert.AreEqual("", F.txt_ArtNeuEAN.Text)
        Assert.AreEqual("", F.txt_ArtNeuWG.Text)
    End Sub

    <Test>
    Public Sub Preisrechner_NettoAusBrutto_GeleertesBruttoWirdNichtUebernommen()
        ' Uses the default form instance, so the text changes below drive its change handlers
        ' directly.
        Dim R = Global.TelreNo.My.MyProject.Forms.FRM_PreisRechner
        R.TextBox_Steuersatz.Text = "20,00"
        R.TextBox_Bruttopreis.Text = "120"
        ' 120 gross at 20 % gives 120 / 1.2 = 100 net, shown with four decimals.
        Assert.AreEqual("100,0000", R.TextBox_nettopreis.Text)
        R.TextBox_Bruttopreis.Text = ""
        ' The global is reset to 0 before the click, so any value taken over from the emptied
        ' gross field would show up.
        PreisBerechnung_Netto = 0
        Testumgebung.Klicke(R.btn_AuftragSpeichern)
        Assert.AreEqual(0, PreisBerechnung_Netto)
    End Sub

    <Test>
    Public Sub Position_BearbeitenVerschiebenLoeschen_ArbeitetAmGewaehltenPlatz()
        Testumgebung.Klicke(F.btn_neuRechnung)
        NimmArtikel(Artikel1, "1")
        NimmArtikel(Artikel2, "1")
        ' Moving the second row up puts Artikel2 first; AuftragsPositionen starts at slot 1, so
        ' Artikel2 is now in slot 1 with dbPosition 1.
        F.ListView_AuftragsPosInAuftrag.Items(1).Selected = True
        Testumgebung.Klicke(F.btn_posup)
        Assert.IsTrue(F.ListView_AuftragsPosInAuftrag.Items(0).Selected, "die Auswahl wandert mit")
        Assert.AreEqual(Artikel2, AuftragsPositionen(1).Artikelnummer)
        Assert.AreEqual(1, AuftragsPositionen(1).dbPosition)

        ' The selection is cleared first, so editing acts on row 1 alone.
        F.ListView_AuftragsPosInAuftrag.SelectedItems.Clear()
        F.ListView_AuftragsPosInAuftrag.Items(1).Selected = True
        Testumgebung.Klicke(F.btn_PosBearbeiten)
        F.Txt_ArtNeuMenge.Text = "3"
        Testumgebung.Klicke(F.btn_ArtNeuUebernehmen)
        Assert.AreEqual(2, F.ListView_AuftragsPosInAuftrag.Items.Count, "in place, keine neue Zeile")
        ' Row 1 now holds Artikel1, kept in slot 2; editing replaces its quantity instead of
        ' adding a line.
        Assert.AreEqual(3.0, AuftragsPositionen(2).Menge, 0.001)

        F.ListView_AuftragsPosInAuftrag.Items(0).Selected = True
        Testumgebung.Klicke(F.btn_PosLoeschen)
        ' Deleting the Artikel2 row leaves only the edited Artikel1 line at quantity 3.
        Assert.AreEqual(1, F.ListView_AuftragsPosInAuftrag.Items.Count)
        Assert.AreEqual(360.0, AktuellerAuftrag(1).Bruttobetrag, 0.001)   ' 3 x 100 x 1,2
    End Sub
End Class
