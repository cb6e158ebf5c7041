' Einstellungsfenster Teil A über seine eigenen Handler: speichern und über die Laderoutinen des Programms neu lesen.
Public Class EinstellungenTests

    ''' <summary>
    ''' The settings form used by every test in the class. NeuLaden replaces it with a new instance,
    ''' so tests must read controls through this field again after each reload.
    ''' </summary>
    Private E As frm_Einstellungen

    <OneTimeSetUp>
    Public Sub Vorbereiten()
        ' The dialog watcher is started before the form is shown, so dialogs raised while the form
        ' loads are already covered by it.
        Testumgebung.StarteDialogWaechter()
        ' This is the My.Forms default instance, the same instance the program's own code reaches
        ' through My.MyProject.Forms.
        E = Global.TelreNo.My.MyProject.Forms.frm_Einstellungen
        E.Show()
    End Sub

    <OneTimeTearDown>
    Public Sub Schliessen()
        ' This closes whichever instance E holds at the end, which after any NeuLaden is the most
        ' recently reopened one.
        E.Close()
    End Sub

    <SetUp>
    Public Sub JedesMal()
        ' Every test starts with Yes as the prepared dialog answer and an empty message list, so
        ' Meldungen assertions only see messages raised by the current test.
        Testumgebung.Antwort = DialogResult.Yes
        Testumgebung.Meldungen.Clear()
    End Sub

    Private Function Eindeutig() As String
        ' The result is "EST " plus the first 8 hex digits of a new GUID, 12 characters in all.
        ' Records created by repeated runs therefore get distinct names.
        Return "EST " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Selects the row whose text in column Spalte equals Text. If no row matches, the test fails
    ''' with every value of that column joined by "|" in the message.
    ''' </summary>
    Private Sub Waehle(Liste As ListView, Spalte As Integer, Text As String)
        ' The old selection is cleared first so that only the wanted row is selected when the
        ' form's handlers act on the selection.
        Liste.SelectedItems.Clear()
        Dim Zeile = Liste.Items.Cast(Of ListViewItem).FirstOrDefault(Function(l) l.SubItems(Spalte).Text = Text)
        Assert.IsNotNull(Zeile, Text & " fehlt in " & String.Join("|", Liste.Items.Cast(Of ListViewItem).Select(Function(l) l.SubItems(Spalte).Text)))
        Zeile.Selected = True
    End Sub

    ''' <summary>
    ''' Wie ein Neustart: globale Daten aus der Datenbank lesen und das Fenster neu öffnen.
    ''' </summary>
    Private Sub NeuLaden()
        ' The form is closed before LadeGlobaleDaten, and the default instance is taken again, so
        ' the new form is built from freshly loaded globals. A check after this proves the change
        ' reached the database, not just the open form.
        E.Close()
        LadeGlobaleDaten()
        E = Global.TelreNo.My.MyProject.Forms.frm_Einstellungen
        E.Show()
    End Sub

    Private Function NummerInDatenbank(Bezeichnung As String) As Long
        ' First throws if no number range has this Bezeichnung. The prefix length is then cut off
        ' the next document number, so a prefix "RE" and "RE1005" give 1005.
        Dim Prefix As String = Nummernkreise.First(Function(n) n.Bezeichnung = Bezeichnung).Prefix
        ' Called without the second argument, this reads the next number without using it up. The
        ' call with True in the Lieferschein test advances the number by one.
        Return CLng(GetNextBelegnummer(Bezeichnung).Substring(Prefix.Length))
    End Function

    <Test>
    Public Sub Bereiche_ZeigenJeweilsNurIhrPanel()
        ' Maps each navigation button to the one panel it must show. For every click, exactly that
        ' panel must be visible and the other ten hidden.
        Dim Bereiche As New Dictionary(Of Button, Panel) From {{E.btn_sonstiges, E.Panel_Grundeinstellungen}, {E.btn_warengruppen, E.Panel_Warengruppen}, {E.btn_zahlarten, E.Panel_Zahlarten},
            {E.btn_Lizenzierung, E.Panel_Lizenzierung}, {E.btn_individuell, E.Panel_Individuell}, {E.btn_formulardesigner, E.Panel_formulardesigner}, {E.btn_emailsetup, E.panel_emailsetup},
            {E.btn_onlineshop, E.Panel_onlineshopsetup}, {E.btn_Fiscalmodul, E.Panel_fiscalmodul}, {E.btn_etiketten, E.Panel_etikettensetup}, {E.btn_allgemeineeinstellungen, E.Panel_allgemein}}
        For Each Bereich In Bereiche
            Testumgebung.Klicke(Bereich.Key)
            For Each Anderer In Bereiche.Values
                Assert.AreEqual(Anderer Is Bereich.Value, Anderer.Visible, Bereich.Key.Name & " / " & Anderer.Name)
            Next
            ' The shop selection combo box must be visible only while the online shop area is
            ' chosen.
            Assert.AreEqual(Bereich.Key Is E.btn_onlineshop, E.ComboBox_Onlineshopauswahl.Visible, Bereich.Key.Name)
        Next
    End Sub

    <Test>
    Public Sub Benutzer_NeuAendernLoeschen_NachNeuladen()
        Dim Name As String = Eindeutig()
        Testumgebung.Klicke(E.btn_NeuUserName)
        ' The new user is added at the end with a generated name starting "Neuer Benutzer", so it
        ' is found by position and then selected by that name.
        Dim Neu As String = E.ListView_Benutzer.Items.Cast(Of ListViewItem).Last().SubItems(1).Text
        StringAssert.StartsWith("Neuer Benutzer", Neu)
        Waehle(E.ListView_Benutzer, 1, Neu)
        E.Textbox_UserNameConfig.Text = Name
        E.Textbox_UserCodeConfig.Text = "4711"
        ' Rights index 0 must be stored as Rechte 1, as the check after the reload shows.
        E.ComboBox_UserRechteConfig.SelectedIndex = 0
        Testumgebung.Klicke(E.btn_SpeichereUserName)
        NeuLaden()
        Dim Gespeichert = Mitarbeiter.First(Function(m) m.Name = Name)
        Assert.AreEqual(1, Gespeichert.Rechte)
        Assert.AreEqual("4711", Gespeichert.Code)

        ' The reload rebuilt the list, so the user is selected again under the saved name before
        ' deleting.
        Waehle(E.ListView_Benutzer, 1, Name)
        Testumgebung.Klicke(E.btn_LoescheUserName)
        NeuLaden()
        Assert.IsFalse(Mitarbeiter.Any(Function(m) m.Name = Name))
    End Sub

    <Test>
    Public Sub Benutzer_AngemeldeterWirdNichtGeloescht_StandardbenutzerWirdGeschrieben()
        Dim Angemeldet As String = Mitarbeiter(AktuellerBenutzer).Name
        Waehle(E.ListView_Benutzer, 1, Angemeldet)
        ' The checkbox is set to unchecked before clicking. The first click then turns it on and
        ' stores the selected user as the local default user, and the second click clears that
        ' setting to "".
        E.checkbox_UserNameImmerAngemeldet.Checked = False
        Testumgebung.Klicke(E.checkbox_UserNameImmerAngemeldet)
        Assert.AreEqual(Angemeldet, Testumgebung.Einstellungen.LokalerStandardUser)
        Testumgebung.Klicke(E.checkbox_UserNameImmerAngemeldet)
        Assert.AreEqual("", Testumgebung.Einstellungen.LokalerStandardUser)

        ' Deleting the logged-in user must be refused with the "Benutzer löschen" message even
        ' though the prepared answer is Yes. The user must still exist after a reload.
        Testumgebung.Klicke(E.btn_LoescheUserName)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Benutzer löschen")
        NeuLaden()
        Assert.IsTrue(Mitarbeiter.Any(Function(m) m.Name = Angemeldet))
    End Sub

    <Test>
    Public Sub ListenAuswahl_GibtSpeichernUndLoeschenFrei()
        ' A freshly opened form has no selection left from earlier tests, so every save and delete
        ' button starts disabled.
        NeuLaden()
        ' Unter Mono meldet eine Liste ihre Auswahl erst, wenn ihr Bereich einmal gezeigt war
        Testumgebung.Klicke(E.btn_individuell)
        Testumgebung.Klicke(E.btn_sonstiges)
        ' One payment term and one text block are created so both lists have a row for Items(0).
        ' The delete clicks at the end act on the rows selected in the loop.
        E.TextBox_ZahlungsbedingungKurz.Text = Eindeutig()
        Testumgebung.Klicke(E.btn_ZahlungsbedingungNeu)
        E.TextBox_TextbausteineKurztext.Text = Eindeutig()
        Testumgebung.Klicke(E.btn_TextbausteineNeu)
        ' Each list maps to its save and delete buttons. These must all be disabled without a
        ' selection and all enabled once a row is selected.
        Dim Listen As New Dictionary(Of ListView, Button()) From {{E.ListView_Benutzer, {E.btn_SpeichereUserName, E.btn_LoescheUserName}},
            {E.ListView_Zahlungsbedingungen, {E.btn_ZahlungsbedingungSpeichern, E.btn_ZahlungsbedingungLoeschen}},
            {E.ListView_Textbausteine, {E.btn_TextbausteineSpeichern, E.btn_textbausteineLoeschen}}, {E.ListView_Quicklinks, {E.btn_QuicklinkSpeichern, E.btn_QuicklinkLoeschen}}}
        For Each Liste In Listen
            Assert.IsFalse(Liste.Value.Any(Function(b) b.Enabled), Liste.Key.Name)
            ' The row is selected in code, not clicked, so the list's own selection handling alone
            ' must enable the buttons.
            Liste.Key.Items(0).Selected = True
            Assert.IsTrue(Liste.Value.All(Function(b) b.Enabled), Liste.Key.Name)
        Next
        Testumgebung.Klicke(E.btn_ZahlungsbedingungLoeschen)
        Testumgebung.Klicke(E.btn_textbausteineLoeschen)
    End Sub

    <Test>
    Public Sub Zahlungsbedingung_NeuAendernLoeschen_NachNeuladen()
        Dim Name As String = Eindeutig()
        ' Payment terms and text blocks sit in the panel that btn_sonstiges shows.
        Testumgebung.Klicke(E.btn_sonstiges)
        E.TextBox_ZahlungsbedingungKurz.Text = Name
        E.TextBox_ZahlungsbedingungLang.Text = "30 Tage netto"
        Testumgebung.Klicke(E.btn_ZahlungsbedingungNeu)
        Waehle(E.ListView_Zahlungsbedingungen, 1, Name)
        ' Only the long text changes after selecting the new row. Saving must update that record,
        ' which is then found again by its short name.
        E.TextBox_ZahlungsbedingungLang.Text = "14 Tage 2 % Skonto"
        Testumgebung.Klicke(E.btn_ZahlungsbedingungSpeichern)
        NeuLaden()
        Assert.AreEqual("14 Tage 2 % Skonto", Zahlungsbedingungen.First(Function(z) z.Bezeichnung = Name).Text)

        ' NeuLaden opened a new form, so the panel is shown again before the list is used.
        Testumgebung.Klicke(E.btn_sonstiges)
        Waehle(E.ListView_Zahlungsbedingungen, 1, Name)
        Testumgebung.Klicke(E.btn_ZahlungsbedingungLoeschen)
        NeuLaden()
        Assert.IsFalse(Zahlungsbedingungen.Any(Function(z) z.Bezeichnung = Name))
    End Sub

    <Test>
    Public Sub Textbaustein_NeuAendernLoeschen_NachNeuladen()
        Dim Name As String = Eindeutig()
        Testumgebung.Klicke(E.btn_sonstiges)
        E.TextBox_TextbausteineKurztext.Text = Name
        E.TextBox_TextbausteineLangtext.Text = "Vielen Dank für Ihren Auftrag"
        Testumgebung.Klicke(E.btn_TextbausteineNeu)
        Waehle(E.ListView_Textbausteine, 1, Name)
        ' This long text contains single quotes and a comma. The reload compares it exactly, so
        ' the save must store those characters unchanged.
        E.TextBox_TextbausteineLangtext.Text = "Lieferung ab Lager, 'frei Haus'"
        Testumgebung.Klicke(E.btn_TextbausteineSpeichern)
        NeuLaden()
        Assert.AreEqual("Lieferung ab Lager, 'frei Haus'", Textbausteine.First(Function(t) t.Bezeichnung = Name).Text)

        Testumgebung.Klicke(E.btn_sonstiges)
        Waehle(E.ListView_Textbausteine, 1, Name)
        Testumgebung.Klicke(E.btn_textbausteineLoeschen)
        NeuLaden()
        Assert.IsFalse(Textbausteine.Any(Function(t) t.Bezeichnung = Name))
    End Sub

    <Test>
    Public Sub Zahlart_NeuAendernLoeschen_NachNeuladen()
        Dim Name As String = Eindeutig()
        Testumgebung.Klicke(E.btn_zahlarten)
        Testumgebung.Klicke(E.Button_ZANeu)
        ' Like users, the new payment method is appended last, with a generated name starting
        ' "Neue Zahlart".
        Dim Neu As String = E.ListView_Zahlarten.Items.Cast(Of ListViewItem).Last().SubItems(1).Text
        StringAssert.StartsWith("Neue Zahlart", Neu)
        Waehle(E.ListView_Zahlarten, 1, Neu)
        E.TextBox_ZABezeichnung.Text = Name
        E.CheckBox_ZAKassenbuch.Checked = True
        ' The number of copies is entered as the text "3" and must be stored as the number 3.
        E.ComboBox_ZAKopien.Text = "3"
        Testumgebung.Klicke(E.Button_ZASpeichern)
        ' Only the payment methods are reloaded here. The open form and its list stay in place for
        ' the selection that follows.
        LadeZahlarten()
        Dim Gespeichert = Zahlarten.First(Function(z) z.Bezeichnung = Name)
        Assert.IsTrue(Gespeichert.Kassenbuch)
        Assert.AreEqual(3, Gespeichert.Kopien)

        Waehle(E.ListView_Zahlarten, 1, Name)
        Testumgebung.Klicke(E.Button_ZA_Loeschen)
        LadeZahlarten()
        Assert.IsFalse(Zahlarten.Any(Function(z) z.Bezeichnung = Name))
        ' Deleting the new entry must leave entry 1 of the 1-based array as "Barzahlung".
        Assert.AreEqual("Barzahlung", Zahlarten(1).Bezeichnung)
    End Sub

    <Test>
    Public Sub Nebenleistung_NeuOhnePreisWirdAbgelehnt_Loeschen()
        Testumgebung.Klicke(E.btn_warengruppen)
        Testumgebung.Klicke(E.btn_NLNeu)
        ' The new entry is found by its generated "NEU " prefix with First, not by its position in
        ' the list.
        Dim Neu As String = E.ListView_Nebenleistungen.Items.Cast(Of ListViewItem).First(Function(l) l.SubItems(1).Text.StartsWith("NEU ")).SubItems(1).Text
        Waehle(E.ListView_Nebenleistungen, 1, Neu)
        E.TextBox_NLBezeichnung.Text = Eindeutig()
        ' With an empty price, saving is refused with "Angaben fehlerhaft", and the entry keeps
        ' its generated name.
        E.TextBox_NLPreis.Text = ""
        Testumgebung.Klicke(E.btn_NLSpeichern)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Angaben fehlerhaft")
        Assert.IsTrue(Nebenleistungen.Any(Function(n) n.Bezeichnung = Neu))

        Waehle(E.ListView_Nebenleistungen, 1, Neu)
        Testumgebung.Klicke(E.btn_NLLoeschen)
        ' The delete is checked against the in-memory Nebenleistungen list, without a reload.
        Assert.IsFalse(Nebenleistungen.Any(Function(n) n.Bezeichnung = Neu))
    End Sub

    <Test>
    Public Sub Nummernkreis_SpeichernSetztNichtZurueckWasBelegeInzwischenVergaben()
        Testumgebung.Klicke(E.btn_zahlarten)
        ' The Lieferschein number is read before another number is used up while the form stays
        ' open. Saving a different range must not write back the older value the form still shows.
        Dim Lieferschein As Long = NummerInDatenbank("Lieferschein")
        ' ein Beleg wird vergeben, während das Fenster offen ist
        GetNextBelegnummer("Lieferschein", True)
        ' Setting the value 100 above the current next number ensures it differs from what is
        ' stored.
        Dim Angebot As Long = NummerInDatenbank("Angebot") + 100
        Waehle(E.ListView_Nummernkreise, 1, "Angebot")
        E.txt_NMKNummer.Text = Angebot.ToString
        Testumgebung.Klicke(E.btn_NMKSpeichern)
        Assert.AreEqual(Angebot, NummerInDatenbank("Angebot"))
        Assert.AreEqual(Lieferschein + 1, NummerInDatenbank("Lieferschein"))
        ' Column 3 of the range list must show the newly saved number straight after saving.
        Assert.AreEqual(Angebot.ToString, E.ListView_Nummernkreise.Items.Cast(Of ListViewItem).First(Function(l) l.SubItems(1).Text = "Angebot").SubItems(3).Text)

        Waehle(E.ListView_Nummernkreise, 1, "Angebot")
        ' A non-numeric value is rejected with "Angaben fehlen", and the number saved before stays
        ' stored.
        E.txt_NMKNummer.Text = "tausend"
        Testumgebung.Klicke(E.btn_NMKSpeichern)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Angaben fehlen")
        Assert.AreEqual(Angebot, NummerInDatenbank("Angebot"))
    End Sub

    <Test>
    Public Sub Nummernkreis_UeberlappungMitVorhandenerRechnungWirdGemeldet_NaechsteRechnungNimmtNeueNummer()
        Testumgebung.Klicke(E.btn_zahlarten)
        Dim Vorher As Long = NummerInDatenbank("Rechnung")
        Dim Prefix As String = Nummernkreise.First(Function(n) n.Bezeichnung = "Rechnung").Prefix
        ' A random number from 900000 to 989999 makes a clash with invoices from earlier runs
        ' unlikely.
        Dim Vorhanden As Long = 900000 + New Random().Next(90000)
        ' An invoice (Art 1) with exactly this number is stored, so the start number entered below
        ' overlaps an existing document.
        Testumgebung.SpeichereAuftrag(New AuftragsStructure With {.Auftragsnummer = Prefix & Vorhanden.ToString, .Art = 1, .Auftragsdatum = Now, .Zahldatum = Now, .Faelligkeitsdatum = Now, .Lieferdatum = Now, .Kundennummer = "EST", .Firma = "EST"})
        ' ReDim without Preserve gives a fresh two-element AktuellerAuftrag array, dropping the
        ' order that was just saved from the global state.
        ReDim AktuellerAuftrag(1)

        Waehle(E.ListView_Nummernkreise, 1, "Rechnung")
        E.txt_NMKNummer.Text = Vorhanden.ToString
        Testumgebung.Klicke(E.btn_NMKSpeichern)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Nummernkreise überlappend!")

        ' Auch eine schon zweimal vergebene Nummer wird gemeldet.
        Testumgebung.SpeichereAuftrag(New AuftragsStructure With {.Auftragsnummer = Prefix & Vorhanden.ToString, .Art = 1, .Auftragsdatum = Now, .Zahldatum = Now, .Faelligkeitsdatum = Now, .Lieferdatum = Now, .Kundennummer = "EST", .Firma = "EST"})
        ReDim AktuellerAuftrag(1)
        Testumgebung.Meldungen.Clear()
        Waehle(E.ListView_Nummernkreise, 1, "Rechnung")
        E.txt_NMKNummer.Text = Vorhanden.ToString
        Testumgebung.Klicke(E.btn_NMKSpeichern)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Nummernkreise überlappend!")

        Testumgebung.Meldungen.Clear()
        Waehle(E.ListView_Nummernkreise, 1, "Rechnung")
        ' One above the existing invoice does not overlap. No message appears, and the next
        ' invoice number taken is the prefix plus Vorhanden + 1; for example, 934567 leads to
        ' "RE934568" with prefix "RE".
        E.txt_NMKNummer.Text = (Vorhanden + 1).ToString
        Testumgebung.Klicke(E.btn_NMKSpeichern)
        CollectionAssert.DoesNotContain(Testumgebung.Meldungen, "Nummernkreise überlappend!")
        Assert.AreEqual(Prefix & (Vorhanden + 1).ToString, GetNextBelegnummer("Rechnung", True))

        Waehle(E.ListView_Nummernkreise, 1, "Rechnung")
        ' This restores the number read at the start. The result of this save is not checked.
        E.txt_NMKNummer.Text = Vorher.ToString
        Testumgebung.Klicke(E.btn_NMKSpeichern)
    End Sub

    <Test>
    Public Sub Lizenz_SeriennummerWirdGespeichert_OhneLizenzmodulBleibtDemo()
        Try
            Testumgebung.Klicke(E.btn_Lizenzierung)
            ' Part 2 has only seven digits here, so activation must report an incomplete serial
            ' number and store nothing.
            E.TextBox_SNTeil1.Text = "12345"
            E.TextBox_SNTeil2.Text = "1234567"
            E.TextBox_SNTeil3.Text = "78"
            Testumgebung.Klicke(E.btn_LizenzAktivieren)
            CollectionAssert.Contains(Testumgebung.Meldungen, "Seriennummer unvollständig")
            Assert.AreEqual("", Testumgebung.Einstellungen.Programmseriennummer)

            ' Prüfsumme: 12345678 Mod 12345 = 678
            E.TextBox_SNTeil2.Text = "12345678"
            Testumgebung.Klicke(E.btn_LizenzAktivieren)
            ' The stored serial number joins the three parts with hyphens.
            Assert.AreEqual("12345-12345678-78", Testumgebung.Einstellungen.Programmseriennummer)

            Testumgebung.Meldungen.Clear()
            ' Without a USB module, PruefeDongle returns True and shows the "not found" message.
            Assert.IsTrue(PruefeDongle())
            CollectionAssert.Contains(Testumgebung.Meldungen, "USB Lizenzmodul nicht gefunden!")

            E.TextBox_MandantAktivierungscode.Text = "12345-PSSN"
            ' Pressing Enter in the activation code box runs the check. An invalid code leaves the
            ' mandant panel and its apply button disabled.
            Testumgebung.TasteLos(E.TextBox_MandantAktivierungscode, Keys.Enter)
            CollectionAssert.Contains(Testumgebung.Meldungen, "Aktivierungscode ungültig")
            Assert.IsFalse(E.Panel_Mandant.Enabled)
            Assert.IsFalse(E.btn_Mandantenanwenden.Enabled)
        Finally
            ' The serial number is cleared in Finally, so later tests start without one even if an
            ' assertion failed.
            Testumgebung.Einstellungen.Programmseriennummer = ""
        End Try
    End Sub

    <Test>
    Public Sub Einstellungen_WerdenVonIhrenSteuerelementenGeschrieben()
        Dim S = Testumgebung.Einstellungen
        Dim Proforma As Boolean = S.Proforma
        Try
            Testumgebung.Klicke(E.CheckBox_SAKundenAnzeigen)
            ' Clicking the customer option stores 2 and unchecks the dashboard option.
            Assert.AreEqual(2, S.StartAufgabeZeigeAnWelcheDaten)
            Assert.IsTrue(E.CheckBox_SAKundenAnzeigen.Checked)
            Assert.IsFalse(E.CheckBox_SADashboardAnzeigen.Checked)
            ' ein zweiter Klick nimmt die Wahl nicht weg
            Testumgebung.Klicke(E.CheckBox_SAKundenAnzeigen)
            Assert.IsTrue(E.CheckBox_SAKundenAnzeigen.Checked)

            Testumgebung.Klicke(E.btn_zahlarten)
            ' The checkbox is first matched to the stored setting, so the click flips it to the
            ' opposite value. That flip must also rename order type 4.
            E.CheckBox_ProformaRechnung.Checked = Proforma
            Testumgebung.Klicke(E.CheckBox_ProformaRechnung)
            Assert.AreEqual(Not Proforma, S.Proforma)
            Assert.AreEqual(If(S.Proforma, "Proforma-Rechnung", "Auftragsbestätigung"), AuftragsTypen(4).Bezeichnung)
        Finally
            ' Restores both settings and the name of order type 4, so later tests do not depend on
            ' how this one ended.
            S.StartAufgabeZeigeAnWelcheDaten = 0
            S.Proforma = Proforma
            AuftragsTypen(4).Bezeichnung = If(Proforma, "Proforma-Rechnung", "Auftragsbestätigung")
        End Try
    End Sub

    <Test>
    Public Sub Emailkonto_SpeichernUndAdresseAendern_NachNeuladen()
        ' A random address makes the account easy to pick out among existing accounts.
        Dim Adresse As String = Guid.NewGuid().ToString("N").Substring(0, 8) & "@h15.test"
        Testumgebung.Klicke(E.btn_emailsetup)
        ' This selects the last entry of the mailbox list, and the connection test on saving is
        ' turned off.
        E.combobox_MailboxAuswaehlen.SelectedIndex = E.combobox_MailboxAuswaehlen.Items.Count - 1
        E.CheckBox_EmailTestBeimSpeichern.Checked = False
        E.textbox_EmailAdresse.Text = Adresse
        ' Provider index 1 must fill in the POP3 server and port checked below. Encryption index 2
        ' must be stored as SSLProtocol 192.
        E.ComboBox_EmailProvider.SelectedIndex = 1
        E.ComboBox_EmailVerschluesselung.SelectedIndex = 2
        Testumgebung.Klicke(E.btn_KontoSpeichern)
        LadeEmailKonten()
        Dim Konto = EmailKonten.First(Function(k) k.EmailAdresse = Adresse)
        Assert.AreEqual("pop.gmx.net", Konto.pop3Server)
        Assert.AreEqual(995, Konto.pop3Port)
        Assert.AreEqual(192, Konto.SSLProtocol)

        ' Saving again with a changed address must leave no account under the old address and one
        ' account under the new address.
        E.textbox_EmailAdresse.Text = "neu." & Adresse
        Testumgebung.Klicke(E.btn_KontoSpeichern)
        LadeEmailKonten()
        Assert.IsFalse(EmailKonten.Any(Function(k) k.EmailAdresse = Adresse), "alte Adresse")
        Assert.IsTrue(EmailKonten.Any(Function(k) k.EmailAdresse = "neu." & Adresse), "neue Adresse")
    End Sub

    <Test>
    Public Sub Schliessen_SpeichertShopEinstellungenMit()
        ' A separate instance, not the default one held in E, so closing it leaves the other
        ' tests' form alone.
        Dim Fenster As New frm_Einstellungen
        Fenster.Show()
        Fenster.TextBox_OSURL.Text = "http://127.0.0.1/h15shop"
        ' Only Close is called here, with no save button. Reload then rereads the stored settings,
        ' so the check sees what closing the form persisted.
        Fenster.Close()
        Testumgebung.Einstellungen.Reload()
        Assert.AreEqual("http://127.0.0.1/h15shop", Testumgebung.Einstellungen.OSURL)
    End Sub

End Class
