' Kassenbuch, Firmenübersicht, Berichte, Lager und Onlineshop über die Handler des Hauptfensters.
Public Class KassenbuchLagerTests
    Inherits HauptfensterTests

    ''' <summary>
    ''' Books one cash entry. It chooses incoming or outgoing, takes the first booking text, enters
    ''' the amount in German format with a decimal comma, and adds a suffix text that later
    ''' identifies the rows.
    ''' </summary>
    Private Sub Buche(Ausgang As Boolean, Summe As String, Zusatz As String)
        Testumgebung.Klicke(If(Ausgang, F.btn_KB_Ausgang, F.btn_KB_Eingang))
        F.ComboBox_KB_Buchungstext.Text = F.ComboBox_KB_Buchungstext.Items(0).ToString
        F.textbox_KB_summe.Text = Summe
        F.TextBox_KB_Zusatztext.Text = Zusatz
        Testumgebung.Klicke(F.btn_KB_Buchen)
    End Sub

    Private Function KassenbuchZeilen(Zusatz As String) As List(Of ListViewItem)
        ' Rows are matched by the suffix at the end of column 3, so entries from other tests and
        ' runs are ignored.
        Return F.listview_kassenbuch.Items.Cast(Of ListViewItem).Where(Function(l) l.SubItems(3).Text.EndsWith(Zusatz)).ToList()
    End Function

    Private Sub SpeichereAuftrag(Nummer As String, Art As Integer, Datum As Date, Netto As Double, Erloes As Double, Optional Position As AuftragPosStructure = Nothing, Optional Aktiv As Integer = 0, Optional Zahlart As String = "")
        ' All dates are set to Datum, and gross is net times 1.2, so 100 net becomes 120. The
        ' customer number is "K" plus the first 14 characters of Nummer, so Nummer must be at
        ' least 14 characters long or Substring throws.
        Testumgebung.SpeichereAuftrag(New AuftragsStructure With {.Auftragsnummer = Nummer, .Art = Art, .Auftragsdatum = Datum, .Zahldatum = Datum, .Faelligkeitsdatum = Datum, .Lieferdatum = Datum,
            .Nettobetrag = Netto, .Bruttobetrag = Netto * 1.2, .Erloes = Erloes, .Kundennummer = "K" & Nummer.Substring(0, 14), .Firma = "Firma " & Nummer, .steuerbar = 1, .aktiv = Aktiv, .Zahlart = Zahlart}, Position)
        ' Both global arrays are recreated empty, so the stored order does not stay loaded as the
        ' current order in the main window.
        ReDim AktuellerAuftrag(1)
        ReDim AuftragsPositionen(MaxAuftragsPosAnzeige)
    End Sub

    Private Sub SpeichereArtikel(Nummer As String, Web As Integer, Gesperrt As Integer, Optional Bestand As Double = 0)
        ' The article is a stock item with purchase price 2, sales price 12.5 and tax rate 20. Web
        ' and Gesperrt decide whether the shop export picks it up.
        AktuellerArtikel(1) = New ArtikelStructure With {.Artikelnummer = Nummer, .Bezeichnung = "Artikel " & Nummer, .Lagerartikel = 1, .Bestand = Bestand, .EK = 2,
            .Web = Web, .gesperrt = Gesperrt, .WebText = "{\rtf1 Webtext}", .Steuersatz = 20}
        AktuellerArtikel(1).VK.Einzelpreis = 12.5
        SpeichereAktuellenArtikel()
    End Sub

    Private Function Bestand(Nummer As String) As Double
        ' Loads the article again through the program's load routine, which overwrites
        ' AktuellerArtikel(1).
        LadeEinzelArtikelInfo(Nummer, "")
        Return AktuellerArtikel(1).Bestand
    End Function

    <Test>
    Public Sub Kassenbuch_Eingang_und_Ausgang_fuehren_den_Saldo_fort()
        Testumgebung.Klicke(F.btn_kassenbuch)
        ' Reset returns the cash book to the current period before this test books anything.
        Testumgebung.Klicke(F.btn_KB_reset)
        Dim Zusatz = Testumgebung.NeueKennung("KBL-")
        Dim Vorher = LeseLetztesKassenbuchsaldo()

        Buche(False, "120,50", Zusatz)
        Buche(True, "20,25", Zusatz)
        ' Keine Zahl: nichts wird gebucht.
        Buche(True, "zwanzig", Zusatz)

        ' Only the two numeric entries count: 120.50 in minus 20.25 out gives 100.25.
        Assert.AreEqual(Vorher + 100.25, LeseLetztesKassenbuchsaldo(), 0.001)
        Assert.AreEqual(FormatNumber(Vorher + 100.25, 2), F.lbl_KB_Kassenstand.Text)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Summe fehlt")
        Dim Zeilen = KassenbuchZeilen(Zusatz)
        Assert.AreEqual(2, Zeilen.Count)
        ' Column 5 holds incoming amounts, column 6 holds outgoing amounts as negatives, and
        ' column 7 holds the running balance after each row.
        Assert.AreEqual("120,50", Zeilen(0).SubItems(5).Text)
        Assert.AreEqual("-20,25", Zeilen(1).SubItems(6).Text)
        Assert.AreEqual(FormatNumber(Vorher + 100.25, 2), Zeilen(1).SubItems(7).Text)

        ' Liste drucken mit der Standardeinstellung: das PDF wird geschrieben, Mono kann es nicht öffnen.
        F.ToolStripMenuItem16.PerformClick()
        ' The PDF file name includes the period label currently shown in lbl_datum.
        Assert.IsTrue(File.Exists(Path.Combine(Testumgebung.Datenordner, "pdf", "Kassenbuch " & F.lbl_datum.Text & "_TelreNo.pdf")))
        CollectionAssert.Contains(Testumgebung.Meldungen, "Aufruf nicht möglich")
    End Sub

    <Test>
    Public Sub Kassenbuch_Tag_Monat_Jahr_zeigen_die_Buchungen_ihres_Zeitraums()
        Testumgebung.Klicke(F.btn_kassenbuch)
        Testumgebung.Klicke(F.btn_KB_reset)
        Dim Zusatz = Testumgebung.NeueKennung("KBL-")
        Buche(False, "5", Zusatz)

        Testumgebung.Klicke(F.RadioButton_KB_Tag)
        ' The daily view labels the period as day, month name and year, for example "5. März
        ' 2024".
        Assert.AreEqual(Today.ToString("d. MMMM yyyy"), F.lbl_datum.Text)
        Assert.AreEqual(1, KassenbuchZeilen(Zusatz).Count)
        ' Going one day back hides today's entry, and going one day forward shows it again.
        Testumgebung.Klicke(F.btn_KB_links)
        Assert.AreEqual(Today.AddDays(-1).ToString("d. MMMM yyyy"), F.lbl_datum.Text)
        Assert.AreEqual(0, KassenbuchZeilen(Zusatz).Count)
        Testumgebung.Klicke(F.btn_KB_rechts)
        Assert.AreEqual(1, KassenbuchZeilen(Zusatz).Count)

        Testumgebung.Klicke(F.RadioButton_KB_Monat)
        Testumgebung.Klicke(F.btn_KB_links)
        Assert.AreEqual(Today.AddMonths(-1).ToString("MMMM yyyy"), F.lbl_datum.Text)
        Assert.AreEqual(0, KassenbuchZeilen(Zusatz).Count)

        Testumgebung.Klicke(F.btn_KB_reset)
        ' Reset keeps the monthly view but goes back to the current month.
        Assert.IsTrue(F.RadioButton_KB_Monat.Checked)
        Assert.AreEqual(1, KassenbuchZeilen(Zusatz).Count)
        Testumgebung.Klicke(F.RadioButton_KB_Jahr)
        Assert.AreEqual(Today.ToString("yyyy"), F.lbl_datum.Text)
        Assert.AreEqual(1, KassenbuchZeilen(Zusatz).Count)
        Testumgebung.Klicke(F.btn_KB_links)
        Assert.AreEqual(0, KassenbuchZeilen(Zusatz).Count)
        Testumgebung.Klicke(F.btn_KB_reset)

        ' Mehr Buchungen im Jahr, als die Liste fasst: gezeigt werden die ersten.
        Buche(False, "6", Zusatz)
        Dim Vorher As Integer = MaxKassenBuchEintraegeAnzeige
        ' The limit is set to 1 while at least two entries of this test fall in the current year.
        ' It is restored in Finally so a failure cannot leave the limit lowered.
        MaxKassenBuchEintraegeAnzeige = 1
        Try
            Testumgebung.Klicke(F.RadioButton_KB_Jahr)
        Finally
            MaxKassenBuchEintraegeAnzeige = Vorher
        End Try
        ' The list was filled while the limit was 1, so it holds one row even though the limit has
        ' since been restored.
        Assert.AreEqual(1, F.listview_kassenbuch.Items.Count)
        Testumgebung.Klicke(F.btn_KB_reset)
    End Sub

    <Test>
    Public Sub Firmenuebersicht_und_Monatsbericht_summieren_die_Rechnungen_eines_Monats()
        Dim Nummer = Testumgebung.NeueKennung("KBL-")
        ' The test uses three invoices (Art 1) and one offer (Art 0), dated in 1987, well away
        ' from current data. The invoices are March with net 100 and revenue 40, March with net 50
        ' and revenue 10, and July with net 20 and revenue 5.
        SpeichereAuftrag(Nummer & "a", 1, New Date(1987, 3, 5), 100, 40, New AuftragPosStructure With {.Artikelnummer = Nummer & "Z", .Menge = 1, .Preis = 5})
        ' Die zweite ist bezahlt (aktiv = 1) und zählt ebenso, auch im Bericht.
        SpeichereAuftrag(Nummer & "b", 1, New Date(1987, 3, 20), 50, 10, Aktiv:=1, Zahlart:="Barzahlung")
        SpeichereAuftrag(Nummer & "c", 1, New Date(1987, 7, 1), 20, 5, New AuftragPosStructure With {.Artikelnummer = Nummer & "A", .Menge = 1, .Preis = 50})
        ' Ein Angebot zählt nicht zum Umsatz.
        SpeichereAuftrag(Nummer & "d", 0, New Date(1987, 3, 6), 999, 999)

        Testumgebung.Klicke(F.btn_firmenuebersicht)
        F.ComboBox_FUE_Art.Text = "Umsatz"
        F.ComboBox_FUE_Jahr.Text = "1987"
        Testumgebung.Klicke(F.btn_ChartsAktualisieren)
        Dim Monat = Function(m As String) F.ListView_Umsatzstatistik.Items.Cast(Of ListViewItem).First(Function(l) l.Text = m)
        ' For March, net is 100 + 50 = 150 and revenue is 40 + 10 = 50. The last column is 50 /
        ' 150 × 100 = 33.33, and the offer's 999 is not counted.
        Assert.AreEqual({"03.1987", "150,00", "50,00", "33,33"}, Monat("03.1987").SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Assert.AreEqual("20,00", Monat("07.1987").SubItems(1).Text)
        ' The list also shows months of 1986, and March 1986 must be zero.
        Assert.AreEqual("0,00", Monat("03.1986").SubItems(1).Text)

        ' Die Kundenliste fasst die drei Rechnungen des Kunden zusammen.
        F.ComboBox_FUE_Art.Text = "Kundenumsätze"
        Testumgebung.Klicke(F.btn_ChartsAktualisieren)
        ' Column 3 holds the customer total: 100 + 50 + 20 = 170. The offer is not included.
        Assert.AreEqual("170,00", F.ListView_Umsatzstatistik.Items.Cast(Of ListViewItem).First(Function(l) l.Text = "K" & Nummer).SubItems(3).Text)

        ' Die Artikelliste beginnt mit dem höchsten Umsatz, auch vor der höchsten Artikelnummer.
        F.ComboBox_FUE_Art.Text = "Artikelumsätze"
        Testumgebung.Klicke(F.btn_ChartsAktualisieren)
        ' The whole list must be exactly these two articles. A has a price of 50 and Z a price of
        ' 5, so A comes first although Z is the higher number.
        Assert.AreEqual({Nummer & "A", Nummer & "Z"}, F.ListView_Umsatzstatistik.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).ToArray())

        Testumgebung.Klicke(F.btn_berichte)
        F.Checkbox_Berichtdetails.Checked = False
        ' Any date in March selects the March report, here without details.
        F.DateTimePicker_Berichte.Value = New Date(1987, 3, 15)
        Testumgebung.Klicke(F.btn_Monatsbericht)
        Dim Pdf = Path.Combine(Testumgebung.Datenordner, Nummer & ".pdf")
        ' The report is written to a PDF in the data folder so the test can search its text for
        ' order numbers and totals.
        mdl_vpe.VPEReport.WriteDoc(Pdf)
        ' The file is read with a single-byte code page, so each byte of the PDF becomes one
        ' character.
        Dim Inhalt = File.ReadAllText(Pdf, Text.Encoding.GetEncoding(28591))
        StringAssert.Contains(Nummer & "a", Inhalt)
        StringAssert.Contains(Nummer & "b", Inhalt)
        StringAssert.DoesNotContain(Nummer & "c", Inhalt)
        ' Summe netto der Auftragseingänge
        StringAssert.Contains(" 150,00)", Inhalt)
        ' Zahlarten netto: die offene ohne Zahlart und die bar bezahlte je mit eigener Summe
        StringAssert.Contains("(n/a)", Inhalt)
        StringAssert.Contains(" 50,00)", Inhalt)
        ' Resets the view to "Umsatz" for the tests that follow.
        F.ComboBox_FUE_Art.Text = "Umsatz"
    End Sub

    <Test>
    Public Sub Tagesbericht_MehrBezahlteAuftraegeAlsDieListeFasst()
        Dim Nummer = Testumgebung.NeueKennung("KBL-")
        ' Two paid orders on the same day with a display limit of 1 test what the daily report
        ' does when there are more entries than fit.
        SpeichereAuftrag(Nummer & "a", 1, New Date(1986, 5, 5), 10, 1, Aktiv:=1, Zahlart:="Barzahlung")
        SpeichereAuftrag(Nummer & "b", 1, New Date(1986, 5, 5), 20, 2, Aktiv:=1, Zahlart:="Barzahlung")
        Dim Vorher As Integer = MaxAuftragsAnzeige
        MaxAuftragsAnzeige = 1
        Try
            Testumgebung.Klicke(F.btn_berichte)
            F.DateTimePicker_Berichte.Value = New Date(1986, 5, 5)
            Testumgebung.Klicke(F.btn_Tagesbericht)
        Finally
            MaxAuftragsAnzeige = Vorher
        End Try
        ' The daily report must load only up to the limit, so exactly one order.
        Assert.AreEqual(1, MaxAuftraegeGeladen)
    End Sub

    <Test>
    Public Sub Lagerzugang_zur_Bestellung_erhoeht_den_Bestand_und_archiviert_die_erledigte_Bestellung()
        Dim Artikel = Testumgebung.NeueKennung("KBL-")
        Dim Bestellung = "BE-" & Artikel
        ' Stock starts at 5. An order for 10 arrives in two deliveries of 4 and 6, so stock ends
        ' at 5 + 4 + 6 = 15.
        SpeichereArtikel(Artikel, 0, 0, 5)
        SpeichereAuftrag(Bestellung, 5, Now, 20, 0, New AuftragPosStructure With {.Artikelnummer = Artikel, .Artikelbezeichnung = "Artikel " & Artikel, .Menge = 10, .Einkaufspreis = 2})
        ' Lists the forms open before booking, so preview windows opened by the booking can be
        ' closed in Finally.
        Dim Fenster = Application.OpenForms.Cast(Of Form).ToList()
        Try
            Testumgebung.Klicke(F.btn_lager)
            Testumgebung.Klicke(F.btn_Lagerzugang)
            For Each Lieferung In {"4", "6"}
                ' The suggested quantity is the open amount: 10 before the first delivery and 10 −
                ' 4 = 6 before the second.
                Dim Offen = If(Lieferung = "4", "10", "6")
                F.ListView_Bestellungen.Items.Cast(Of ListViewItem).First(Function(l) l.Text = Bestellung).Selected = True
                ' Ohne Lieferscheinnummer ist nichts zu buchen.
                Assert.IsFalse(F.ListView_LagerzugangPositionen.Enabled)
                F.TextBox_LagerzugangLieferscheinnummer.Text = "LS" & Lieferung & "-" & Artikel
                F.ListView_LagerzugangPositionen.Items(0).Selected = True
                Testumgebung.DoppelKlicke(F.ListView_LagerzugangPositionen)
                ' Vorgeschlagen wird die offene Menge.
                Assert.AreEqual(Offen, F.TextBox_LagerZugangMenge.Text)
                F.TextBox_LagerZugangMenge.Text = Lieferung
                F.TextBox_LagerZugangSN.Text = "SN" & Lieferung
                Testumgebung.Klicke(F.btn_LagerzugangOk)
                ' OK accepts the entered position, and Zubuchen then books the delivery.
                Testumgebung.Klicke(F.btn_LagerZubuchen)
            Next
        Finally
            For Each Vorschau In Application.OpenForms.Cast(Of Form).Except(Fenster).ToList()
                Vorschau.Close()
            Next
        End Try

        Assert.AreEqual(15, Bestand(Artikel), 0.001)
        ' Der Lagerzugangsbeleg ist geschrieben; dass Mono ihn nicht öffnen kann, hält die Buchung nicht auf.
        CollectionAssert.Contains(Testumgebung.Meldungen, "Aufruf nicht möglich")
        LadeBestellungen(Artikel)
        Assert.AreEqual(2, AnzahlBestellungenGeladen)
        ' Two delivery records with quantities 4 and 6 are compared after sorting, so their stored
        ' order does not matter.
        Assert.AreEqual({4.0, 6.0}, {Bestellungen(1).Menge, Bestellungen(2).Menge}.OrderBy(Function(m) m).ToArray())
        Assert.IsTrue(F.ListView_LagerzugangPositionen.Items.Count = 0)
        ' Archiviert fehlt sie auch, wenn die Auftragsliste gerade alle Aufträge zeigt.
        Dim NurOffene = ZeigeNurOffeneAuftraege
        ZeigeNurOffeneAuftraege = False
        Try
            ' Reopening the goods receipt with all orders shown proves the completed order was
            ' archived, not just filtered out.
            Testumgebung.Klicke(F.btn_Lagerzugang)
        Finally
            ZeigeNurOffeneAuftraege = NurOffene
        End Try
        Assert.IsFalse(F.ListView_Bestellungen.Items.Cast(Of ListViewItem).Any(Function(l) l.Text = Bestellung))

        ' Die Lieferscheinsuche findet den Zugang über die Lieferscheinnummer.
        Testumgebung.Klicke(F.btn_LLieferscheinsuche)
        F.TextBox_Lieferscheinsuche.Text = "LS4-" & Artikel
        Testumgebung.Klicke(F.btn_LieferscheinSucheStarten)
        Assert.AreEqual(1, F.ListView_Lieferscheinsuche.Items.Count)
        Assert.AreEqual(Bestellung, F.ListView_Lieferscheinsuche.Items(0).SubItems(2).Text)
        F.ListView_Lieferscheinsuche.Items(0).Selected = True
        ' Selecting the found delivery shows the serial number entered for it.
        Assert.AreEqual("SN4", F.RichTextBox_LSSN.Text)
    End Sub

    <Test>
    Public Sub Bestellung_erfassen_oeffnet_eine_neue_Bestellung_im_Auftragseditor()
        Testumgebung.Klicke(F.btn_lager)
        Testumgebung.Klicke(F.btn_LBestellungerfassen)
        Try
            Assert.IsTrue(F.Panel_NeuerAuftrag.Visible)
            ' A new order of Art 5 is opened, which is the type titled "Bestellung".
            Assert.AreEqual(5, AktuellerAuftrag(1).Art)
            Assert.AreEqual("Bestellung", F.lbl_neuerauftragTitel.Text)
        Finally
            ' Cancel runs in Finally so the main window is not left in the order editor.
            Testumgebung.Klicke(F.btn_auftragabbrechen)
        End Try
        Assert.IsFalse(AuftragistOffen)
    End Sub

    <Test>
    Public Sub Bestellvorschlag_fuellt_bis_zum_Mindestbestand_mindestens_die_Bestellmenge()
        Dim Nummer = Testumgebung.NeueKennung("KBL-")
        ' Minimum stock is 10 for all three. A has stock 3 and no order quantity, so it gets 7. B
        ' has stock 3, and since 7 is less than 12 it gets the order quantity 12. C has stock 20,
        ' above the minimum, so it gets 0.
        For Each Artikel In {New With {.Nr = "A", .Bestand = 3.0, .Bestellmenge = 0.0}, New With {.Nr = "B", .Bestand = 3.0, .Bestellmenge = 12.0}, New With {.Nr = "C", .Bestand = 20.0, .Bestellmenge = 12.0}}
            SpeichereArtikel(Nummer & Artikel.Nr, 0, 0, Artikel.Bestand)
            AktuellerArtikel(1).Mindestbestand = 10
            AktuellerArtikel(1).LieferantBestellmenge = Artikel.Bestellmenge
            SpeichereAktuellenArtikel()
        Next
        Testumgebung.Klicke(F.btn_lager)
        Testumgebung.Klicke(F.btn_LBestellvorschlag)
        Dim Vorschlag = Function(Nr As String) F.ListView_LagerListen.Items.Cast(Of ListViewItem).First(Function(l) l.Text = Nummer & Nr).SubItems(5).Text
        Assert.AreEqual({"7,00", "12,00", "0,00"}, {Vorschlag("A"), Vorschlag("B"), Vorschlag("C")})
        Assert.IsTrue(F.LBL_Lagerwert.Visible)
    End Sub

    <Test>
    Public Sub Zubuchen_ohne_erfasste_Menge_bucht_nichts()
        Dim Artikel = Testumgebung.NeueKennung("KBL-")
        Dim Bestellung = "BE-" & Artikel
        SpeichereArtikel(Artikel, 0, 0, 5)
        SpeichereAuftrag(Bestellung, 5, Now, 20, 0, New AuftragPosStructure With {.Artikelnummer = Artikel, .Artikelbezeichnung = "Artikel " & Artikel, .Menge = 10})
        Testumgebung.Klicke(F.btn_lager)
        Testumgebung.Klicke(F.btn_Lagerzugang)
        F.ListView_Bestellungen.Items.Cast(Of ListViewItem).First(Function(l) l.Text = Bestellung).Selected = True
        ' The first click, without a delivery note number, reports "Lieferscheinnummer fehlt". The
        ' second, with a number but no quantity entered, reports "Nichts zu buchen". The check
        ' expects exactly these two messages in this order.
        Testumgebung.Klicke(F.btn_LagerZubuchen)
        F.TextBox_LagerzugangLieferscheinnummer.Text = "LS-" & Artikel
        Testumgebung.Klicke(F.btn_LagerZubuchen)

        Assert.AreEqual({"Lieferscheinnummer fehlt", "Nichts zu buchen"}, Testumgebung.Meldungen.ToArray())
        Assert.AreEqual(5, Bestand(Artikel), 0.001)
        Assert.IsTrue(F.ListView_Bestellungen.Items.Cast(Of ListViewItem).Any(Function(l) l.Text = Bestellung))
    End Sub

    <Test>
    Public Sub CSV_Export_schreibt_nur_freigegebene_Webartikel()
        Dim Nummer = Testumgebung.NeueKennung("KBL-")
        ' W is a web article and not blocked, N is not a web article, and G is a web article but
        ' blocked. Only W may appear in either export.
        SpeichereArtikel(Nummer & "W", 1, 0)
        SpeichereArtikel(Nummer & "N", 0, 0)
        SpeichereArtikel(Nummer & "G", 1, 1)
        Dim Desktop = Path.Combine(Testumgebung.Datenordner, "Desktop")
        Directory.CreateDirectory(Desktop)
        ' XDG_DESKTOP_DIR points to a folder inside the data folder, and the export files are read
        ' from there.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
        Try
            For Each Anbieter In {1, 2}
                Testumgebung.Einstellungen.Onlineshop_Anbieter = Anbieter
                Testumgebung.Klicke(F.btn_OSDBUpload)
                Dim Datei = Path.Combine(Desktop, If(Anbieter = 1, "TelreNo_WIX_Artikelexport.csv", "TelreNo_WooCommerce_Artikelexport.csv"))
                Dim Zeilen = File.ReadAllLines(Datei).Where(Function(z) z.Contains(Nummer)).ToList()
                Assert.AreEqual(1, Zeilen.Count, Datei)
                StringAssert.Contains("""" & Nummer & "W""", Zeilen(0))
                ' The price 12.5 must appear with a decimal point and two places, independent of
                ' the German culture.
                StringAssert.Contains(",12.50,", Zeilen(0))
            Next
        Finally
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
            Testumgebung.Einstellungen.Onlineshop_Anbieter = 0
        End Try
        ' Each of the two providers must report "Gespeichert" once, with no other message.
        Assert.AreEqual({"Gespeichert", "Gespeichert"}, Testumgebung.Meldungen.ToArray())
    End Sub

    <Test>
    Public Sub Shopartikelupload_ohne_FTP_Server_meldet_den_Fehler()
        Dim Nummer = Testumgebung.NeueKennung("KBL-")
        SpeichereArtikel(Nummer & "W", 1, 0)
        SpeichereArtikel(Nummer & "N", 0, 0)
        Testumgebung.Einstellungen.Onlineshop_Anbieter = 0
        ' Port 1 on localhost, so the FTP connection fails.
        Testumgebung.Einstellungen.OSFTPServer = "127.0.0.1:1"
        Try
            Testumgebung.Klicke(F.btn_OSDBUpload)
            ' The upload runs on a timer. The test pumps messages for up to ten seconds until the
            ' timer stops.
            Dim Ende = Now.AddSeconds(10)
            While F.Timer_Upload.Enabled And Now < Ende
                Application.DoEvents()
                Thread.Sleep(20)
            End While
        Finally
            Testumgebung.Einstellungen.OSFTPServer = ""
        End Try
        Assert.AreEqual("Upload abgebrochen", F.lbl_UploadFortschritt.Text)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Upload fehlgeschlagen")

        ' Die Shopdatenbank enthält nur die Webartikel.
        Dim Gefunden As New List(Of String)
        Using Verbindung As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Onlineshop.erp2"))
            Verbindung.Open()
            ' The local shop database is filled before the transfer, so it can be checked although
            ' the upload failed.
            Using Befehl As New Mono.Data.Sqlite.SqliteCommand("SELECT artikelnummer FROM artikel WHERE artikelnummer LIKE '" & Nummer & "%'", Verbindung)
                Dim Leser = Befehl.ExecuteReader()
                While Leser.Read()
                    Gefunden.Add(Leser.GetString(0))
                End While
            End Using
        End Using
        Assert.AreEqual({Nummer & "W"}, Gefunden.ToArray())
    End Sub
End Class
