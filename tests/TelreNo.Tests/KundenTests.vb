' Kunden: Liste, Editor und Belege für einen Kunden, über die Handler des Hauptfensters.
Public Class KundenTests

    ''' <summary>
    ''' Runs once before the first test of this class, so the dialog watcher from Testumgebung is
    ''' already running when any handler below is clicked.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub Vorbereiten()
        Testumgebung.StarteDialogWaechter()
    End Sub

    ' Zeigt die Kundenliste mit dem Suchtext und markiert den ersten Eintrag.
    Private Shared Function ZeigeUndMarkiere(Suchtext As String) As frm_Hauptform
        Dim F = Testumgebung.Hauptfenster()
        ' The list is read only after the refresh click, so its items reflect Suchtext and not an
        ' earlier search.
        Testumgebung.Klicke(F.btn_Kunden)
        F.txt_Suche.Text = Suchtext
        Testumgebung.Klicke(F.btn_KundensucheAktualisieren)
        ' If the result is empty, nothing gets selected but the form is still returned. The tests
        ' below rely on this selection for editing, deleting and the turnover list.
        If F.ListView_Kunden.Items.Count > 0 Then F.ListView_Kunden.Items(0).Selected = True
        Return F
    End Function

    ' Jedes Feld mit einem eigenen Wert; Texte mit Hochkomma, wo die Speicherung es maskiert.
    Private Shared Function KundeMitAllenFeldern(Nummer As String) As KundenStructure
        ' ValueType statt Object: VB kopiert eine Struktur in einer Object-Variablen bei jeder Übergabe.
        Dim Kasten As ValueType = New KundenStructure
        ' Every public String field gets its own name plus an apostrophe suffix, so Firma becomes
        ' "Firma d'Or". A field swapped with another one or stored wrongly because of the quote
        ' then fails the comparison by name.
        For Each Feld In GetType(KundenStructure).GetFields()
            If Feld.FieldType Is GetType(String) Then Feld.SetValue(Kasten, Feld.Name & " d'Or")
        Next
        ' Unboxing copies the filled values back into a plain structure variable. The With block
        ' edits that copy.
        Dim Kunde = CType(Kasten, KundenStructure)
        ' Fields holding codes, numbers or flags get concrete values instead of the generated
        ' text. Most numeric and flag fields are set to non-zero values, and Rabatt has decimals,
        ' so a field lost on saving differs from its default.
        With Kunde
            .Kundennummer = Nummer
            .Anrede = "Frau"
            .Postleitzahl = "8010"
            .Land = "Österreich"
            .LieferLand = "Deutschland"
            .LieferPostleitzahl = "01067"
            .Telefon = "+43 316 123"
            .UID = "ATU13585627"
            .ZahlungsBedingungen = "14 Tage netto"
            .Zahlart = "Banküberweisung"
            .Versandart = "DHL"
            .IBAN = "AT611904300234573201"
            .BIC = "BKAUATWW"
            .AnsprechpartnerTelefon2 = "0664 2"
            .AnsprechpartnerTelefon3 = "0664 3"
            .AnsprechpartnerEmail2 = "zwei@example.at"
            .AnsprechpartnerEmail3 = "drei@example.at"
            .Gesamtumsatz = 1234.5
            .Rabatt = 7.25
            .IstLieferant = 1
            .Preisgruppe = 2
            .Einzugsermaechtigung = 1
            .gesperrt = 1
            .StandardAnsprechPartner = 3
            .SteuerbareUmsaetze = False
        End With
        Return Kunde
    End Function

    ''' <summary>
    ''' Compares every public field through reflection and passes the field name as the message, so
    ''' a failure names the field. A field added to KundenStructure is covered without changing this
    ''' method.
    ''' </summary>
    Private Shared Sub VergleicheAlleFelder(Erwartet As KundenStructure, Gelesen As KundenStructure)
        For Each Feld In GetType(KundenStructure).GetFields()
            Assert.AreEqual(Feld.GetValue(Erwartet), Feld.GetValue(Gelesen), Feld.Name)
        Next
    End Sub

    <Test>
    Public Sub Speichern_UndLaden_AuchUeberDenEditor_BehaeltJedesFeld()
        Dim Kunde = KundeMitAllenFeldern("KDT-EDITOR")
        ' AktuellerKunde is the shared array that the program saves from and loads into. Index 1
        ' holds the current customer.
        AktuellerKunde(1) = Kunde
        SpeichereAktuellenKunden("KDT-EDITOR")
        ' ReDim clears the array, so the comparison only sees what LadeEinzelKundenInfo read back
        ' and not the values written just before.
        ReDim AktuellerKunde(1)
        LadeEinzelKundenInfo("KDT-EDITOR")
        VergleicheAlleFelder(Kunde, AktuellerKunde(1))

        ' Bearbeiten und Speichern im Editor ändert kein Feld.
        Dim F = ZeigeUndMarkiere("KDT-EDITOR")
        ' Editing opens the same panel as a new customer, with the edit title. Saving returns to
        ' the list view.
        Testumgebung.Klicke(F.btn_Kundebearbeiten)
        Assert.IsTrue(F.Panel_NeuerKunde.Visible)
        Assert.AreEqual("Kunde bearbeiten", F.lbl_KundeBearbeitenTitel.Text)
        Testumgebung.Klicke(F.btn_KundeSpeichern)
        Assert.IsTrue(F.Panel_Kunden.Visible)
        ' Cleared again so the second comparison only sees what was stored by the editor's save.
        ReDim AktuellerKunde(1)
        LadeEinzelKundenInfo("KDT-EDITOR")
        VergleicheAlleFelder(Kunde, AktuellerKunde(1))
    End Sub

    <Test>
    Public Sub NeuerKunde_BekommtDieNaechsteEigeneNummer()
        Dim F = Testumgebung.Hauptfenster()
        ' Both settings are captured so the Finally block restores them for later tests.
        Dim Aktiv = Testumgebung.Einstellungen.EigeneKundennummernAktiv
        Dim Start = Testumgebung.Einstellungen.EigeneKundennummer
        Try
            Testumgebung.Einstellungen.EigeneKundennummernAktiv = True
            ' With own numbers active and no saved customer at or above the start value, the
            ' proposal equals the start value itself.
            Testumgebung.Einstellungen.EigeneKundennummer = 9900000000000
            Testumgebung.Klicke(F.btn_kundeneu)
            Assert.AreEqual("9900000000000", F.textbox_NK_Kundennummer.Text)
            ' Cancel leaves the editor without saving, so the proposed number is not stored.
            Testumgebung.Klicke(F.btn_KundeAbbrechen)
            ' Textnummern zählen nicht, die höchste Zahl ab dem Start schon.
            Testumgebung.SpeichereKunden("9900000000004", "Hoch")
            Testumgebung.SpeichereKunden("KDT-TEXT", "Text")
            Testumgebung.Klicke(F.btn_kundeneu)
            Assert.AreEqual("9900000000005", F.textbox_NK_Kundennummer.Text)
            Testumgebung.Klicke(F.btn_KundeAbbrechen)
            ' Ohne eigene Nummern: Zeitstempel yyMMddHHmmss.
            Testumgebung.Einstellungen.EigeneKundennummernAktiv = False
            Testumgebung.Klicke(F.btn_kundeneu)
            ' Only the shape is checked: twelve digits, as yyMMddHHmmss produces. The actual time
            ' is not checked.
            StringAssert.IsMatch("^\d{12}$", F.textbox_NK_Kundennummer.Text)
            Testumgebung.Klicke(F.btn_KundeAbbrechen)
        Finally
            Testumgebung.Einstellungen.EigeneKundennummernAktiv = Aktiv
            Testumgebung.Einstellungen.EigeneKundennummer = Start
        End Try
    End Sub

    <Test>
    Public Sub VergebeneNummer_WirdAbgelehnt_EigeneUndUmbenennenNicht()
        ' This record must keep Firma "Erster" through the rejected save below.
        Testumgebung.SpeichereKunden("KDT-DOPPELT", "Erster")
        Dim F = Testumgebung.Hauptfenster()
        Testumgebung.Klicke(F.btn_kundeneu)
        F.textbox_NK_Kundennummer.Text = "KDT-DOPPELT"
        F.TextBox_NKFirmaR.Text = "Zweiter"
        ' Meldungen is cleared first so the assertion sees only the message raised by this save.
        Testumgebung.Meldungen.Clear()
        Testumgebung.Klicke(F.btn_KundeSpeichern)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Kundennummer vergeben")
        ' On rejection the editor stays open, and the stored record is checked afterwards to be
        ' unchanged.
        Assert.IsTrue(F.Panel_NeuerKunde.Visible)
        Testumgebung.Klicke(F.btn_KundeAbbrechen)
        LadeEinzelKundenInfo("KDT-DOPPELT")
        Assert.AreEqual("Erster", AktuellerKunde(1).Firma)

        ' Der eigene Satz unter seiner Nummer wird ersetzt, nicht abgelehnt.
        ZeigeUndMarkiere("KDT-DOPPELT")
        Testumgebung.Klicke(F.btn_Kundebearbeiten)
        F.TextBox_NKFirmaR.Text = "Geändert"
        Testumgebung.Meldungen.Clear()
        Testumgebung.Klicke(F.btn_KundeSpeichern)
        Assert.IsEmpty(Testumgebung.Meldungen)
        ' Exactly one record under the number shows that the edit replaced the row rather than
        ' adding a second one.
        Assert.AreEqual(1, ExistiertDieseKundennummerBereits("KDT-DOPPELT"))

        ' Eine geänderte, freie Nummer ersetzt den alten Satz.
        ZeigeUndMarkiere("KDT-DOPPELT")
        Testumgebung.Klicke(F.btn_Kundebearbeiten)
        F.textbox_NK_Kundennummer.Text = "KDT-UMBENANNT"
        Testumgebung.Klicke(F.btn_KundeSpeichern)
        ' No row remains under the old number, and the new number carries the edited Firma, so the
        ' row was moved, not copied.
        Assert.AreEqual(0, ExistiertDieseKundennummerBereits("KDT-DOPPELT"))
        LadeEinzelKundenInfo("KDT-UMBENANNT")
        Assert.AreEqual("Geändert", AktuellerKunde(1).Firma)
    End Sub

    <Test>
    Public Sub Suche_FindetNamenMitHochkomma_NurLieferantenFiltertDieListe()
        ' The apostrophe in both the stored name and the search text checks a quote inside the
        ' search term. Only this record matches.
        Testumgebung.SpeichereKunden("KDT-HOCH", "KDT d'Artagnan")
        Dim F = ZeigeUndMarkiere("d'Artagnan")
        Assert.AreEqual(1, F.ListView_Kunden.Items.Count)
        Assert.AreEqual("KDT-HOCH", F.ListView_Kunden.Items(0).Text)

        ' The third argument is 1 for KDT-LIEF and 0 for KDT-KUNDE. It is the only difference
        ' between two records that both match h10filter.
        Testumgebung.SpeichereKunden("KDT-LIEF", "Lieferant", 1, "h10filter")
        Testumgebung.SpeichereKunden("KDT-KUNDE", "Kunde", 0, "h10filter")
        ZeigeUndMarkiere("h10filter")
        ' Unchecking first means the click turns the filter on from a known state.
        F.CheckBox_nurLieferanten.Checked = False
        Testumgebung.Klicke(F.CheckBox_nurLieferanten)
        Assert.IsTrue(F.CheckBox_nurLieferanten.Checked)
        Assert.AreEqual({"KDT-LIEF"}, F.ListView_Kunden.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).ToArray())
        Assert.AreEqual("Lieferanten", F.lbl_KundenVerwaltungTitel.Text)
        ' A second click turns the filter off, and both records are listed again.
        Testumgebung.Klicke(F.CheckBox_nurLieferanten)
        Assert.AreEqual(2, F.ListView_Kunden.Items.Count)
    End Sub

    <Test>
    Public Sub ListeDrucken_AlleSpaltenEndenAmRechtenRandDesKopfes()
        ' The internal viewer is switched off before printing. The PDF is then read from the pdf
        ' subfolder, named after the list title.
        Testumgebung.Einstellungen.UseInternPDFViewer = False
        Dim F = ZeigeUndMarkiere("KDT")
        F.KundenlisteDruckenToolStripMenuItem.PerformClick()
        ' Code page 28591 (ISO-8859-1) maps each byte to one character, so binary parts don't
        ' break the read and the drawing commands can be matched as text.
        Dim Pdf As String = File.ReadAllText(Path.Combine(Testumgebung.Datenordner, "pdf", F.lbl_KundenVerwaltungTitel.Text & "  _TelreNo.pdf"), System.Text.Encoding.GetEncoding(28591))
        ' Die Linie unter den Spaltenköpfen endet mit der letzten Spalte: bei 27 cm (765,4 Punkte) oder davor.
        Dim Rand As Double = 27 * 72 / 2.54
        ' The first "m … l S" path is taken as the header line, and its end x must not pass the
        ' margin. Val always parses with a dot as the decimal point, whatever the culture.
        Assert.LessOrEqual(Val(Text.RegularExpressions.Regex.Match(Pdf, "m ([\d.]+) [\d.]+ l S").Groups(1).Value), Rand)
        ' Every text placement (Td) must start left of the same margin.
        Assert.IsTrue(Text.RegularExpressions.Regex.Matches(Pdf, "([\d.]+) [\d.]+ Td").Cast(Of Text.RegularExpressions.Match).All(Function(m) Val(m.Groups(1).Value) < Rand))
    End Sub

    <Test>
    Public Sub Postleitzahl_SetztOrt_OrtsanfangZeigtAuswahl()
        Dim F = Testumgebung.Hauptfenster()
        Testumgebung.Klicke(F.btn_kundeneu)
        F.TextBox_NKPLZR.Text = "8010"
        ' The lookup is driven by the key release that TasteLos sends after the text is set.
        Testumgebung.TasteLos(F.TextBox_NKPLZR, Keys.D0)
        Assert.AreEqual("Graz", F.TextBox_NKOrtR.Text)
        Assert.AreEqual("Österreich", F.TextBox_NKLandR.Text)
        ' Unbekannte Postleitzahl: der Ort bleibt.
        F.TextBox_NKPLZR.Text = "9999"
        Testumgebung.TasteLos(F.TextBox_NKPLZR, Keys.D0)
        Assert.AreEqual("Graz", F.TextBox_NKOrtR.Text)

        ' A town prefix in the delivery-address box (the L boxes) opens the choice list. One entry
        ' is expected for "Frank".
        F.TextBox_NKOrtL.Text = "Frank"
        Testumgebung.TasteLos(F.TextBox_NKOrtL, Keys.D0)
        Assert.IsTrue(F.ListBox_PLZOrt.Visible)
        Assert.AreEqual(1, F.ListBox_PLZOrt.Items.Count)
        ' Choosing the entry fills both postal code and town and hides the list again.
        F.ListBox_PLZOrt.SelectedIndex = 0
        Testumgebung.Klicke(F.ListBox_PLZOrt)
        Assert.AreEqual("60311", F.TextBox_NKPLZL.Text)
        Assert.AreEqual("Frankfurt am Main", F.TextBox_NKOrtL.Text)
        Assert.IsFalse(F.ListBox_PLZOrt.Visible)
        Testumgebung.Klicke(F.btn_KundeAbbrechen)
    End Sub

    <Test>
    Public Sub Lieferanschrift_KopierenUndLoeschen()
        Dim F = Testumgebung.Hauptfenster()
        Testumgebung.Klicke(F.btn_kundeneu)
        F.TextBox_NKFirmaR.Text = "Kopie GmbH"
        F.TextBox_NKStrasseR.Text = "Gasse 2"
        F.TextBox_NKPLZR.Text = "4020"
        ' Copying fills the delivery fields on the form and also in AktuellerKunde(1), as the
        ' LieferPostleitzahl check shows.
        Testumgebung.Klicke(F.btn_Lieferanschriftkopieren)
        Assert.AreEqual("Kopie GmbH", F.TextBox_NKFirmaL.Text)
        Assert.AreEqual("4020", AktuellerKunde(1).LieferPostleitzahl)
        ' Deleting the delivery address clears the L fields and Lieferfirma but leaves the billing
        ' Firma.
        Testumgebung.Klicke(F.PictureBox_LieferAdrLoeschen)
        Assert.AreEqual("", F.TextBox_NKStrasseL.Text)
        Assert.AreEqual("", AktuellerKunde(1).Lieferfirma)
        Assert.AreEqual("Kopie GmbH", AktuellerKunde(1).Firma)
        Testumgebung.Klicke(F.btn_KundeAbbrechen)
    End Sub

    <Test>
    Public Sub UID_PruefenZeigtErgebnis_UebernehmenNurGueltige()
        Dim F = Testumgebung.Hauptfenster()
        ' The three UID access settings are kept in an array and restored in Finally.
        Dim Vorher = {Testumgebung.Einstellungen.UID_TID, Testumgebung.Einstellungen.UID_Benutzer, Testumgebung.Einstellungen.UID_Pin}
        Try
            Testumgebung.Einstellungen.UID_TID = "h10tid"
            Testumgebung.Einstellungen.UID_Benutzer = "h10"
            Testumgebung.Einstellungen.UID_Pin = "h10pin"
            Testumgebung.Klicke(F.btn_kundeneu)
            ' A number reported as not valid stays in the box as typed, spaces included.
            F.TextBox_NK_UID.Text = "ATU 1234 5678"
            Testumgebung.Klicke(F.btn_NK_UIDPruefenUndHinzufuegen)
            StringAssert.Contains("nicht gültig", F.lbl_NK_UIDKundendaten.Text)
            Assert.AreEqual("ATU 1234 5678", F.TextBox_NK_UID.Text)
            ' A valid number is taken over without spaces, both into the box and into
            ' AktuellerKunde(1).
            F.TextBox_NK_UID.Text = "ATU 1358 5627"
            Testumgebung.Klicke(F.btn_NK_UIDPruefenUndHinzufuegen)
            StringAssert.Contains("ist gültig", F.lbl_NK_UIDKundendaten.Text)
            Assert.AreEqual("ATU13585627", F.TextBox_NK_UID.Text)
            Assert.AreEqual("ATU13585627", AktuellerKunde(1).UID)
            Testumgebung.Klicke(F.btn_KundeAbbrechen)
        Finally
            Testumgebung.Einstellungen.UID_TID = Vorher(0)
            Testumgebung.Einstellungen.UID_Benutzer = Vorher(1)
            Testumgebung.Einstellungen.UID_Pin = Vorher(2)
        End Try
    End Sub

    <Test>
    Public Sub NeueRechnung_TraegtDenKundenEin_UndErscheintInDenUmsaetzen()
        Testumgebung.SpeichereKunden("KDT-BELEG", "Beleg GmbH")
        Dim F = ZeigeUndMarkiere("KDT-BELEG")
        ' This menu entry starts a new order from the marked customer. Art 1 is the invoice type,
        ' as StartTests expects AuftragsTypen(1) to be "Rechnung".
        F.ToolStripMenuItem28.PerformClick()
        Assert.IsTrue(F.Panel_NeuerAuftrag.Visible)
        Assert.AreEqual(1, AktuellerAuftrag(1).Art)
        Assert.AreEqual("KDT-BELEG", AktuellerAuftrag(1).Kundennummer)
        StringAssert.Contains("Beleg GmbH", F.RichTextBox_RechnungsadresseImAuftrag.Text)
        Dim Nummer As String = AktuellerAuftrag(1).Auftragsnummer
        ' The order is stored under its proposed number before the editor is cancelled, which
        ' gives the turnover list one entry.
        SpeichereAuftragUndPositionen(Nummer)
        Testumgebung.Klicke(F.btn_auftragabbrechen)

        ' Marking the customer again reloads its turnover list, which must show exactly this
        ' order.
        ZeigeUndMarkiere("KDT-BELEG")
        Assert.AreEqual(1, F.ListView_Kundenumsaetze.Items.Count)
        Assert.AreEqual(Nummer, F.ListView_Kundenumsaetze.Items(0).Text)
    End Sub

    <Test>
    Public Sub Loeschen_NurNachJa()
        Testumgebung.SpeichereKunden("KDT-WEG", "Weg")
        Dim F = ZeigeUndMarkiere("KDT-WEG")
        Try
            ' Antwort is the answer given to the confirmation dialog. With No, the record stays.
            Testumgebung.Antwort = DialogResult.No
            Testumgebung.Klicke(F.btn_kundeloeschen)
            Assert.AreEqual(1, ExistiertDieseKundennummerBereits("KDT-WEG"))
            Testumgebung.Antwort = DialogResult.Yes
            ' The row is selected again so the second delete doesn't depend on what the refused
            ' one did to the selection.
            F.ListView_Kunden.Items(0).Selected = True
            Testumgebung.Klicke(F.btn_kundeloeschen)
            Assert.AreEqual(0, ExistiertDieseKundennummerBereits("KDT-WEG"))
        Finally
            ' Yes is put back for later tests that confirm dialogs.
            Testumgebung.Antwort = DialogResult.Yes
        End Try
    End Sub

    <Test>
    Public Sub Trenner_SchaltetDieGrosseUmsatzvorschau()
        Dim F = Testumgebung.Hauptfenster()
        Testumgebung.Klicke(F.btn_Kunden)
        ' The divider toggles a stored setting. The test checks the setting and the panel height,
        ' then toggles back to restore it.
        Dim Vorher As Boolean = Testumgebung.Einstellungen.KundenDividerStatus
        Testumgebung.Klicke(F.Lbl_KundenDivider)
        Assert.AreEqual(Not Vorher, Testumgebung.Einstellungen.KundenDividerStatus)
        ' If the setting was True before (now False) the height is 99. If it was False before (now
        ' True) the height is 399.
        Assert.AreEqual(If(Vorher, 99, 399), F.Panel_rundumKundenUmsatzVorschau.Height)
        ' Die Anschrift steht neben der Umsatzvorschau, auch wenn die Artikelliste danach ausgelegt wird.
        Assert.AreEqual(F.Panel_rundumKundenUmsatzVorschau.Top, F.Panel_AdresseVomKunden.Top)
        Testumgebung.Klicke(F.Lbl_KundenDivider)
        Assert.AreEqual(Vorher, Testumgebung.Einstellungen.KundenDividerStatus)
    End Sub

End Class
