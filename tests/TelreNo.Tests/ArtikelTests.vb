' Artikel: Editor, Liste, Stückliste, Historie und Produktfotos über die Handler des Hauptfensters.
Public Class ArtikelTests
    Inherits HauptfensterTests

    ''' <summary>
    ''' Legt über "neuer Artikel" einen Artikel an und speichert ihn.
    ''' </summary>
    Private Sub LegeArtikelAn(Nummer As String, Bezeichnung As String, Optional Warengruppe As String = "")
        Testumgebung.Klicke(F.btn_neuerArtikel)
        F.TextBox_NAArtikelnummer.Text = Nummer
        F.TextBox_NABezeichnung.Text = Bezeichnung
        F.ComboBox_NAWG1.Text = Warengruppe
        ' The helper does not check whether saving worked. The duplicate-number test relies on
        ' this to provoke the rejection and then inspect the messages and the open editor itself.
        Testumgebung.Klicke(F.btn_NASpeichern)
    End Sub

    ''' <summary>
    ''' Lädt die ganze Liste neu und markiert den Artikel mit dieser Nummer.
    ''' </summary>
    Private Sub WaehleArtikel(Nummer As String)
        ' Clearing the group filter first makes the refresh load every group. Otherwise First
        ' below throws an InvalidOperationException when the article belongs to a group other than
        ' the one left in the box.
        F.ComboBox_Warengruppe.Text = ""
        Testumgebung.Klicke(F.btn_Artikelaktualisieren)
        ' Without this the new selection would be added to earlier ones, and handlers that act on
        ' the selected items could work on the wrong article.
        F.ListView_Artikel.SelectedItems.Clear()
        Dim Eintrag = F.ListView_Artikel.Items.Cast(Of ListViewItem).First(Function(l) l.Text = Nummer)
        Eintrag.Selected = True
    End Sub

    ''' <summary>
    ''' Klickt auf ein Steuerelement, das einen eigenen Dialog öffnet; Ausfuellen bedient den Dialog.
    ''' </summary>
    Private Sub KlickeMitDialog(Steuerelement As Control, Ausfuellen As Action(Of Form))
        ' A WinForms timer ticks on the UI thread. While Klicke is blocked in the dialog's modal
        ' loop, that loop still dispatches the timer messages. So Tick polls every 100 ms until a
        ' visible modal form other than a message box appears.
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 Dim Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f.GetType().Name <> "MessageBoxForm")
                                 If Dialog Is Nothing Then Exit Sub
                                 ' Stopping before Ausfuellen runs means a tick that arrives while
                                 ' the callback is still working (for example during PerformClick)
                                 ' cannot hand a second dialog to it.
                                 Uhr.Stop()
                                 Ausfuellen(Dialog)
                             End Sub
        Uhr.Start()
        Try
            Testumgebung.Klicke(Steuerelement)
        Finally
            ' If no dialog opened or the click threw, this stops the timer. Otherwise it would
            ' survive the test and fill in some later test's dialog.
            Uhr.Stop()
        End Try
    End Sub

    Private Function ArtikelAusDatenbank(Nummer As String) As ArtikelStructure
        ' This reads the saved record through the program's own loader, which leaves it in
        ' AktuellerArtikel(1). Each call therefore also replaces whatever article was current.
        LadeEinzelArtikelInfo(Nummer, "")
        Return AktuellerArtikel(1)
    End Function

    <Test>
    Public Sub Speichern_OhneErreichbareDatenbank_WirdGemeldet()
        ' ReDim guarantees that index 1 exists before the number is set.
        ReDim AktuellerArtikel(1)
        AktuellerArtikel(1).Artikelnummer = Testumgebung.NeueKennung("ART-")
        Dim Vorher As String = TelreNo_DatenOrdner
        ' The data folder now points at a subfolder that does not exist, so saving cannot reach
        ' the database. Finally restores the real folder so later tests are not affected.
        TelreNo_DatenOrdner = Path.Combine(Vorher, "fehlt")
        Try
            SpeichereAktuellenArtikel()
        Finally
            TelreNo_DatenOrdner = Vorher
        End Try
        CollectionAssert.Contains(Testumgebung.Meldungen, "Artikel nicht gespeichert")
    End Sub

    <Test>
    Public Sub Preise_und_Staffeln_werden_gespeichert_und_wieder_geladen()
        Dim Nummer = Testumgebung.NeueKennung("ART-")
        ' Eine Warengruppe mit 20 % nur für diesen Test, damit die Bruttoanzeige etwas umrechnet.
        Dim AlteAnzahl = MaxWarenGruppenGeladen
        ' The test group is appended after the last loaded one, and the count is raised. Code that
        ' walks Warengruppen up to MaxWarenGruppenGeladen then finds it.
        Warengruppen(AlteAnzahl + 1) = New WarengruppenStructure With {.Kuerzel = "ART", .Bezeichnung = "ART Testgruppe", .MWST = 20}
        MaxWarenGruppenGeladen = AlteAnzahl + 1
        Try
            Testumgebung.Klicke(F.btn_neuerArtikel)
            Assert.IsTrue(F.Panel_NeuerArtikel.Visible)
            F.TextBox_NAArtikelnummer.Text = Nummer
            F.TextBox_NABezeichnung.Text = "Staffelartikel"
            F.ComboBox_NAWG1.Text = "ART Testgruppe"
            F.TextBox_NAStaffel1.Text = "5"
            F.TextBox_NAStaffel2.Text = "10"
            F.TextBox_NAStaffel3.Text = "50"
            ' The prices use a comma as the decimal separator, as the editor expects. Staffelpreis
            ' 13 is left empty on purpose.
            F.TextBox_NAPreis11.Text = "10,01"
            F.TextBox_NAPreis12.Text = "9,5"
            F.TextBox_NAPreis14.Text = "8,25"
            F.TextBox_NAPreis21.Text = "7"
            F.TextBox_NAPreis23.Text = "6,4"
            F.TextBox_NAEinkaufspreis.Text = "5"
            ' Bruttoanzeige ein und wieder aus: die Nettopreise dürfen sich dabei nicht runden.
            ' Ein Klick schaltet die Checkbox um (AutoCheck).
            Testumgebung.Klicke(F.CheckBox_NABruttoPreiseZeigen)
            ' The net price 10.01 at 20 % gives 12.012, shown with two decimals as 12,01.
            Assert.AreEqual("12,01", F.TextBox_NAPreis11.Text)
            ' The article is saved while the gross prices are displayed. Reading 12,01 back would
            ' give 12.01 / 1.2 = 10.00833, which fails the 0.000001 tolerance below. So the stored
            ' 10.01 proves the net value survived unrounded.
            Testumgebung.Klicke(F.btn_NASpeichern)
            Testumgebung.Klicke(F.CheckBox_NABruttoPreiseZeigen)
        Finally
            ' The group count is restored and the slot cleared even if the editor steps fail.
            ' Later tests then do not see the ART test group.
            MaxWarenGruppenGeladen = AlteAnzahl
            Warengruppen(AlteAnzahl + 1) = Nothing
        End Try

        Assert.IsTrue(F.Panel_Artikel.Visible)
        Dim A = ArtikelAusDatenbank(Nummer)
        Assert.AreEqual("Staffelartikel", A.Bezeichnung)
        Assert.AreEqual("ART", A.Warengruppe)
        Assert.AreEqual(20, A.Steuersatz)
        Assert.AreEqual(10.01, A.VK.Einzelpreis, 0.000001)
        Assert.AreEqual(9.5, A.VK.Staffelpreis1, 0.000001)
        ' Staffelpreis2 of the retail price stays 0 because its field was never filled.
        Assert.AreEqual(0, A.VK.Staffelpreis2)
        Assert.AreEqual(8.25, A.VK.staffelpreis3, 0.000001)
        Assert.AreEqual(7, A.VK_Preisgruppe1.Einzelpreis, 0.000001)
        Assert.AreEqual(6.4, A.VK_Preisgruppe1.Staffelpreis2, 0.000001)
        Assert.AreEqual(5, A.EK, 0.000001)
        ' The three quantity tiers are stored as one text, joined by semicolons.
        Assert.AreEqual("5;10;50", A.staffelmengen)

        ' Bearbeiten zeigt die gespeicherten Werte wieder in den Feldern.
        WaehleArtikel(Nummer)
        Testumgebung.Klicke(F.btn_ArtikelBearbeiten)
        Assert.AreEqual("10,01", F.TextBox_NAPreis11.Text)
        ' Editing shows prices with two decimals, so the saved 6.4 comes back as "6,40".
        Assert.AreEqual("6,40", F.TextBox_NAPreis23.Text)
        Assert.AreEqual("50", F.TextBox_NAStaffel3.Text)
        F.TextBox_NAPreis11.Text = "11"
        Testumgebung.Klicke(F.btn_NASpeichern)
        Assert.AreEqual(11, ArtikelAusDatenbank(Nummer).VK.Einzelpreis, 0.000001)
        ' Changing only the single price leaves the tier prices as they were saved.
        Assert.AreEqual(9.5, ArtikelAusDatenbank(Nummer).VK.Staffelpreis1, 0.000001)
    End Sub

    <Test>
    Public Sub Vergebene_Artikelnummer_wird_abgelehnt()
        Dim Nummer = Testumgebung.NeueKennung("ART-")
        LegeArtikelAn(Nummer, "Erster")
        ' The lookup returns how many articles carry the number; 1 means the first save worked.
        Assert.AreEqual(1, ExistiertDieseArtikelnummerBereits(Nummer))

        ' Ein neuer Artikel mit derselben Nummer wird nicht gespeichert.
        LegeArtikelAn(Nummer, "Zweiter")
        CollectionAssert.Contains(Testumgebung.Meldungen, "Artikelnummer vergeben")
        ' The rejected editor stays open with its input. The first article keeps its description,
        ' and cancelling closes the editor for the steps below.
        Assert.IsTrue(F.Panel_NeuerArtikel.Visible)
        Assert.AreEqual(1, ExistiertDieseArtikelnummerBereits(Nummer))
        Assert.AreEqual("Erster", ArtikelAusDatenbank(Nummer).Bezeichnung)
        Testumgebung.Klicke(F.btn_NAAbbrechen)

        ' Der eigene Artikel darf mit seiner Nummer gespeichert werden; eine neue Nummer ersetzt die alte.
        Testumgebung.Meldungen.Clear()
        WaehleArtikel(Nummer)
        Testumgebung.Klicke(F.btn_ArtikelBearbeiten)
        F.TextBox_NABezeichnung.Text = "Erster, geändert"
        Testumgebung.Klicke(F.btn_NASpeichern)
        Assert.IsEmpty(Testumgebung.Meldungen)
        Assert.AreEqual("Erster, geändert", ArtikelAusDatenbank(Nummer).Bezeichnung)

        Dim NeueNr = Testumgebung.NeueKennung("ART-")
        WaehleArtikel(Nummer)
        Testumgebung.Klicke(F.btn_ArtikelBearbeiten)
        F.TextBox_NAArtikelnummer.Text = NeueNr
        Testumgebung.Klicke(F.btn_NASpeichern)
        ' Saving under a new number replaces the record: the old number counts 0 and the new one
        ' 1.
        Assert.AreEqual(0, ExistiertDieseArtikelnummerBereits(Nummer))
        Assert.AreEqual(1, ExistiertDieseArtikelnummerBereits(NeueNr))
    End Sub

    <Test>
    Public Sub Stueckliste_wird_codiert_und_decodiert()
        ReDim AktuellerArtikel(1)
        ReDim Stueckliste(100)
        Stueckliste(1) = New StuecklisteStructure With {.Artikelnummer = "T-1", .bezeichnung = "Gehäuse", .Menge = 2.5, .ek = 1234.56, .steuersatz = 20, .Einheit = "Stück", .gewicht = 0.75}
        ' Position 2 ist leer (Menge 0) und wird übersprungen.
        Stueckliste(3) = New StuecklisteStructure With {.Artikelnummer = "T-3", .bezeichnung = "Schraube", .Menge = 12, .ek = 0.05, .steuersatz = 7, .Einheit = "kg", .gewicht = 1}
        StueckListeCodieren()
        ' Each filled position encodes to 252 characters. With positions 1 and 3 filled and
        ' position 2 empty, that gives 2 × 252 = 504.
        Assert.AreEqual(2 * 252, AktuellerArtikel(1).Stueckliste.Length)

        StueckListeDeCodieren()
        Assert.AreEqual("T-1", Stueckliste(1).Artikelnummer)
        Assert.AreEqual("Gehäuse", Stueckliste(1).bezeichnung)
        Assert.AreEqual(2.5, Stueckliste(1).Menge)
        Assert.AreEqual(1234.56, Stueckliste(1).ek, 0.000001)
        Assert.AreEqual(20, Stueckliste(1).steuersatz)
        Assert.AreEqual("Stück", Stueckliste(1).Einheit)
        Assert.AreEqual(0.75, Stueckliste(1).gewicht)
        ' Decoding compacts the list, so the former position 3 comes back as position 2 and
        ' position 3 is empty.
        Assert.AreEqual("T-3", Stueckliste(2).Artikelnummer)
        Assert.AreEqual(12, Stueckliste(2).Menge)
        Assert.AreEqual(7, Stueckliste(2).steuersatz)
        Assert.AreEqual(1, Stueckliste(2).gewicht)
        Assert.AreEqual(0, Stueckliste(3).Menge)

        ' An empty encoded text decodes to no positions at all.
        AktuellerArtikel(1).Stueckliste = ""
        StueckListeDeCodieren()
        Assert.AreEqual(0, Stueckliste(1).Menge)
    End Sub

    <Test>
    Public Sub Stueckliste_im_Editor_wird_mit_dem_Artikel_gespeichert_und_montiert()
        Dim Teil = Testumgebung.NeueKennung("ART-")
        Dim Satz = Testumgebung.NeueKennung("ART-")
        LegeArtikelAn(Teil, "Teil 'A'")
        WaehleArtikel(Teil)
        Testumgebung.Klicke(F.btn_ArtikelBearbeiten)
        ' The part becomes a stock item with 7 in stock, so the assembly below has stock to use.
        F.CheckBox_NALagerartikel.Checked = True
        F.TextBox_NALagerstand.Text = "7"
        Testumgebung.Klicke(F.btn_NASpeichern)

        Testumgebung.Klicke(F.btn_neuerArtikel)
        F.TextBox_NAArtikelnummer.Text = Satz
        F.TextBox_NABezeichnung.Text = "Satz"
        F.CheckBox_NALagerartikel.Checked = True
        Testumgebung.Klicke(F.btn_NAStuecklisteBearbeiten)
        ' Neue Position: die Artikelnummer des Teils in die Eingabe; der Artikel im Editor bleibt.
        KlickeMitDialog(F.btn_SLNeuePosition, Sub(Eingabe)
                                                  Eingabe.Controls.OfType(Of TextBox).First().Text = Teil
                                                  Eingabe.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                              End Sub)
        ' Looking up the part for the new position must not load the part into the editor in place
        ' of the set being edited.
        Assert.AreEqual(Satz, AktuellerArtikel(1).Artikelnummer)
        Assert.AreEqual(1, F.ListView_Stueckliste.Items.Count)
        Assert.AreEqual("Teil 'A'", F.ListView_Stueckliste.Items(0).SubItems(1).Text)
        F.ListView_Stueckliste.Items(0).Selected = True
        Testumgebung.Klicke(F.btn_SLPlus)
        ' The new position starts at quantity 1; Plus raises it to 2, shown as "2,00".
        Assert.AreEqual("2,00", F.ListView_Stueckliste.Items(0).SubItems(2).Text)
        Testumgebung.Klicke(F.btn_NASpeichern)
        ' Ein Satz braucht 2 Teile: bei 7 Teilen werden 3 montiert.
        WaehleArtikel(Satz)
        Testumgebung.Klicke(F.btn_ArtikelBearbeiten)
        Testumgebung.Klicke(F.btn_SLallemontieren)
        ' One set needs 2 parts: 7 \ 2 = 3 sets can be assembled, using 6 parts. That leaves 1
        ' part and 3 sets in stock.
        Assert.AreEqual("3", F.TextBox_NALagerstand.Text)
        Assert.AreEqual(1, ArtikelAusDatenbank(Teil).Bestand)
        Assert.AreEqual(3, ArtikelAusDatenbank(Satz).Bestand)
        ' Die Stückliste kommt mit dem Artikel aus der Datenbank, auch mit Hochkomma im Text.
        StueckListeDeCodieren()
        Assert.AreEqual(2, Stueckliste(1).Menge)
        Assert.AreEqual("Teil 'A'", Stueckliste(1).bezeichnung)
    End Sub

    <Test>
    Public Sub Artikel_kommt_in_den_Auftrag_und_in_die_Historie()
        Dim Nummer = Testumgebung.NeueKennung("ART-")
        LegeArtikelAn(Nummer, "Historienartikel")
        WaehleArtikel(Nummer)
        ' Ohne Verkäufe ist die Historie leer.
        F.ArtikelhistoryToolStripMenuItem.PerformClick()
        Assert.IsTrue(F.Panel_Artikelhistory.Visible)
        Assert.AreEqual(0, F.ListView_Artikelhistory.Items.Count)
        Testumgebung.Klicke(F.btn_ArtikelhistorySchließen)
        Assert.IsFalse(F.Panel_Artikelhistory.Visible)

        ' Ohne offenen Auftrag gibt es "in Auftrag übernehmen" nicht.
        AuftragistOffen = False
        Testumgebung.Klicke(F.btn_Artikel)
        WaehleArtikel(Nummer)
        Assert.IsFalse(F.btn_ArtikelInAuftragUebernehmen.Visible)
        Assert.IsFalse(F.menue_Artikel_zuAuftragHinzu.Enabled)
        Try
            ' Neue Rechnung über die Startseite, dann den Artikel aus der Liste übernehmen.
            Testumgebung.Klicke(F.btn_neuRechnung)
            Testumgebung.Klicke(F.btn_Artikel)
            WaehleArtikel(Nummer)
            Assert.IsTrue(F.btn_ArtikelInAuftragUebernehmen.Visible)
            Assert.IsTrue(F.menue_Artikel_zuAuftragHinzu.Enabled)
            F.menue_Artikel_zuAuftragHinzu.PerformClick()
            Assert.IsTrue(F.Panel_NeuerAuftrag.Visible)
            Dim Position = AuftragsPositionen.First(Function(p) p.Artikelnummer = Nummer)
            Assert.AreEqual("Historienartikel", Position.Artikelbezeichnung)
            Assert.AreEqual(1, Position.Menge)
            Dim Beleg As String = AktuellerAuftrag(1).Auftragsnummer
            ' The order is saved so that the history, which reads saved documents, can list it.
            SpeichereAuftragUndPositionen(Beleg)

            Testumgebung.Klicke(F.btn_Artikel)
            WaehleArtikel(Nummer)
            F.ArtikelhistoryToolStripMenuItem.PerformClick()
            Assert.AreEqual(1, F.ListView_Artikelhistory.Items.Count)
            Assert.AreEqual(Beleg, F.ListView_Artikelhistory.Items(0).SubItems(1).Text)
            Assert.AreEqual("Rechnung", F.ListView_Artikelhistory.Items(0).SubItems(2).Text)
        Finally
            ' The open order and its positions are reset and the history panel closed, even after
            ' a failed assertion. Later tests then start without an order.
            AuftragistOffen = False
            ReDim AuftragsPositionen(MaxAuftragsPosAnzeige)
            Testumgebung.Klicke(F.btn_ArtikelhistorySchließen)
        End Try
    End Sub

    <Test>
    Public Sub Warengruppenfilter_Suche_Schnellverkauf_und_Loeschen()
        Dim NrA = Testumgebung.NeueKennung("ART-")
        Dim NrB = Testumgebung.NeueKennung("ART-")
        LegeArtikelAn(NrA, "Filterartikel A", "ARTFA")
        LegeArtikelAn(NrB, "Filterartikel B", "ARTFB")

        F.ComboBox_Warengruppe.Text = "ARTFA"
        Testumgebung.Klicke(F.btn_Artikelaktualisieren)
        Dim Nummern = F.ListView_Artikel.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).ToList()
        CollectionAssert.Contains(Nummern, NrA)
        CollectionAssert.DoesNotContain(Nummern, NrB)

        ' Suche über die Volltextsuche; "Suche löschen" zeigt wieder alle.
        F.ComboBox_Warengruppe.Text = ""
        F.txt_Suche.Text = NrB
        Testumgebung.Klicke(F.btn_Artikelaktualisieren)
        Assert.AreEqual(1, F.ListView_Artikel.Items.Count)
        Assert.AreEqual(NrB, F.ListView_Artikel.Items(0).Text)
        Testumgebung.Klicke(F.btn_ArtikelsucheLoeschen)
        Assert.AreEqual("", F.txt_Suche.Text)
        Assert.Greater(F.ListView_Artikel.Items.Count, 1)

        WaehleArtikel(NrA)
        F.menue_Artikel_zuSchnellverkaufhinzu.PerformClick()
        Assert.AreEqual(1, ArtikelAusDatenbank(NrA).Schnellverkauf)
        ' Die Taste wieder entfernen, damit andere Tests ihre Schnelltasten ungestört zählen.
        ZuSchnellVerkaufHinzufuegen(NrA, 0)

        ' Löschen fragt nach: Nein lässt den Artikel, Ja entfernt ihn.
        WaehleArtikel(NrB)
        ' Testumgebung.Antwort supplies the answer to the delete confirmation. No must keep the
        ' article; Yes must remove it from the database and the list.
        Testumgebung.Antwort = DialogResult.No
        Testumgebung.Klicke(F.btn_ArtikelLoeschen)
        Assert.AreEqual(1, ExistiertDieseArtikelnummerBereits(NrB))
        Testumgebung.Antwort = DialogResult.Yes
        Testumgebung.Klicke(F.btn_ArtikelLoeschen)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Artikel löschen")
        Assert.AreEqual(0, ExistiertDieseArtikelnummerBereits(NrB))
        Assert.IsFalse(F.ListView_Artikel.Items.Cast(Of ListViewItem).Any(Function(l) l.Text = NrB))
    End Sub

    <Test>
    Public Sub Etikett_wird_ueber_frm_Etikettendruck_gedruckt()
        Dim Nummer = Testumgebung.NeueKennung("ART-")
        LegeArtikelAn(Nummer, "Etikett " & Nummer)
        WaehleArtikel(Nummer)
        Dim Druckordner = Path.Combine(Path.GetTempPath(), "TelreNo_Druck")
        ' The number of files in the print folder is counted before printing. The VPE stub's
        ' PrintDoc writes a PDF there, so the count must grow.
        Dim Vorher = If(Directory.Exists(Druckordner), Directory.GetFiles(Druckordner).Length, 0)
        ' Wie nach der Installation das voreingestellte Layout lassen, im Dialog 3 Stück wählen und "Etiketten drucken" drücken.
        Testumgebung.Einstellungen.EtikettenLayout = CStr(Testumgebung.Einstellungen.Properties("EtikettenLayout").DefaultValue)
        KlickeMitDialog(F.btn_etikettendrucken, Sub(Dialog)
                                                    Dim Etiketten = CType(Dialog, frm_Etikettendruck)
                                                    Etiketten.NumericUpDown1.Value = 3
                                                    Etiketten.btn_drucken.PerformClick()
                                                End Sub)
        Assert.AreEqual(3, Etikettenanzahl_Druck)
        Assert.AreEqual("1 Barcode, Preis, Text, 30 * 60 mm", EtikettenFormular_Druck)
        Assert.Greater(Directory.GetFiles(Druckordner).Length, Vorher)
        Dim Pdf = Path.Combine(Testumgebung.Datenordner, Nummer & ".pdf")
        ' The current report is written again to a known file to inspect its text. Reading as
        ' ISO-8859-1 maps each byte to one character. Each output text line appears in parentheses
        ' before Tj, so "(…)" matches a whole line.
        VPEReport.WriteDoc(Pdf)
        Dim Inhalt = File.ReadAllText(Pdf, Text.Encoding.GetEncoding(28591))
        ' Barcode (ohne EAN die Artikelnummer), Preis und Text aus Nummer und Bezeichnung
        StringAssert.Contains("(" & Nummer & ")", Inhalt)
        StringAssert.Contains("(0,00)", Inhalt)
        ' The parentheses require exactly this text as one output line of the label.
        StringAssert.Contains("(" & Nummer & " Etikett)", Inhalt)
    End Sub

    <Test>
    Public Sub Produktfoto_wird_verkleinert_beschnitten_und_wiederhergestellt()
        Dim Nummer = Testumgebung.NeueKennung("ART-")
        LegeArtikelAn(Nummer, "Fotoartikel")
        Dim Datei = Path.Combine(Testumgebung.Datenordner, "Produktfotos", Nummer & "_1.jpg")
        ' A 1200 × 600 image is saved as the article's first product photo, so the photo list
        ' shows exactly one entry.
        Using Bild As New System.Drawing.Bitmap(1200, 600)
            Bild.Save(Datei, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        WaehleArtikel(Nummer)
        Testumgebung.Klicke(F.btn_ArtikelBearbeiten)
        Testumgebung.Klicke(F.btn_NAShopbilderBearbeiten)
        Assert.AreEqual(1, F.ListView_Shopbilder.Items.Count)
        F.ListView_Shopbilder.Items(0).Selected = True
        Testumgebung.Klicke(F.btn_Bildbearbeiten)
        Assert.IsTrue(F.Panel_Bildbearbeitung.Visible)
        ' Opening the photo for editing scales the 1200 × 600 image to a width of 800 (height
        ' 400).
        Assert.AreEqual(800, F.PictureBox_Foto2.Image.Width)
        Testumgebung.Klicke(F.btn_beschneiden2)
        ' Cropping gives a height of 400. The saved file is 400 × 400, so the crop makes a
        ' 400-wide square.
        Assert.AreEqual(400, F.PictureBox_Foto2.Image.Height)
        Testumgebung.Klicke(F.btn_Bildverwenden3)
        Using Bild = System.Drawing.Image.FromFile(Datei)
            Assert.AreEqual(400, Bild.Width)
            Assert.AreEqual(400, Bild.Height)
        End Using

        F.ListView_Shopbilder.Items(0).Selected = True
        Testumgebung.Klicke(F.btn_Bildbearbeiten)
        ' The restore button appears because an original was kept when the edited photo was saved.
        ' Restoring brings back the 1200-wide file.
        Assert.IsTrue(F.btn_OriginalBildWiederherstellen.Visible)
        Testumgebung.Klicke(F.btn_OriginalBildWiederherstellen)
        Using Bild = System.Drawing.Image.FromFile(Datei)
            Assert.AreEqual(1200, Bild.Width)
        End Using

        ' Ohne Kamera meldet der Webcam-Knopf das Fehlen des Geräts.
        Testumgebung.Klicke(F.btn_Capture)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Webcam nicht gefunden!")
        Testumgebung.Klicke(F.btn_Bildbearbeitungabbrechen)
        Testumgebung.Klicke(F.btn_NAAbbrechen)
    End Sub

    ' Auf die Fotoliste gezogene Dateien kommen unter der nächsten freien Nummer nach Produktfotos und in den Shopexport.
    <Test>
    Public Sub Gezogenes_Foto_kommt_in_Liste_Ordner_und_Shopexport()
        Dim Nummer = Testumgebung.NeueKennung("ART-")
        Testumgebung.Klicke(F.btn_neuerArtikel)
        F.TextBox_NAArtikelnummer.Text = Nummer
        ' Web-active is set so the article is included in the shop export at the end.
        F.checkbox_NAWebaktiv.Checked = True
        Testumgebung.Klicke(F.btn_NASpeichern)
        WaehleArtikel(Nummer)
        Testumgebung.Klicke(F.btn_ArtikelBearbeiten)
        Testumgebung.Klicke(F.btn_NAShopbilderBearbeiten)
        ' The photo's extension is upper-case JPEG. The list below expects "_1.jpg", so the
        ' extension is normalized, and the PDF is numbered next as "_2.pdf".
        Dim Foto = Path.Combine(Testumgebung.Datenordner, "Kamera.JPEG"), Blatt = Path.Combine(Testumgebung.Datenordner, "Datenblatt.pdf")
        Using Bild As New System.Drawing.Bitmap(40, 30)
            Bild.Save(Foto, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        File.WriteAllText(Blatt, "%PDF-1.4")
        Dim Daten As New DataObject(DataFormats.FileDrop, New String() {Foto, Blatt})
        ' OnDragDrop is called directly with a FileDrop payload, just as a drop of two files onto
        ' the list would deliver it.
        Testumgebung.Aufruf(F.ListView_Shopbilder, "OnDragDrop", New DragEventArgs(Daten, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        ' The names are sorted before comparing so the list's display order does not matter.
        Assert.AreEqual({Nummer & "_1.jpg", Nummer & "_2.pdf"}, F.ListView_Shopbilder.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).OrderBy(Function(t) t).ToArray())
        Assert.IsTrue(File.Exists(Path.Combine(Testumgebung.Datenordner, "Produktfotos", Nummer & "_1.jpg")))
        Testumgebung.Klicke(F.btn_NAAbbrechen)

        Dim Desktop = Path.Combine(Testumgebung.Datenordner, "Desktop")
        Directory.CreateDirectory(Desktop)
        ' Provider 1 with a shop URL selects the export whose file is read below. The desktop
        ' variable points at the test folder so the export file is written where the test looks
        ' for it.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
        Testumgebung.Einstellungen.Onlineshop_Anbieter = 1
        Testumgebung.Einstellungen.WIX_URL = "https://shop.test"
        Try
            Testumgebung.Klicke(F.btn_OSDBUpload)
        Finally
            ' The variable and shop settings are reset even if the export throws, so other tests
            ' do not write exports.
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
            Testumgebung.Einstellungen.Onlineshop_Anbieter = 0
            Testumgebung.Einstellungen.WIX_URL = ""
        End Try
        Dim Zeile = File.ReadAllLines(Path.Combine(Desktop, "TelreNo_WIX_Artikelexport.csv")).Single(Function(z) z.StartsWith("""" & Nummer & """"))
        ' The photo link is the shop URL, then /Produktfotos/ and the file name, followed by the
        ' semicolon field separator.
        StringAssert.Contains("https://shop.test/Produktfotos/" & Nummer & "_1.jpg;", Zeile)
    End Sub

End Class
