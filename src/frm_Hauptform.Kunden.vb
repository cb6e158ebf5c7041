Partial Public Class frm_Hauptform

    ''' <summary>
    ''' True: large sales preview (399 px) under a short customer list. Read from
    ''' My.Settings.KundenDividerStatus in frm_Hauptform_SizeChanged.
    ''' </summary>
    Private KundenDividerStatus As Boolean

    ' Kundeneditor: True während die Felder aus AktuellerKunde(1) befüllt werden, damit die
    ' TextChanged-Ereignisse dabei nichts zurückschreiben.
    Private NKFuellen As Boolean = False
    ''' <summary>
    ''' True from btn_kundeneu until the first save. A new customer's number is always checked for
    ''' duplicates and saved under itself; an existing customer's number is checked only when it was
    ''' changed.
    ''' </summary>
    Private KundeIstNeu As Boolean = False
    ' Nummer beim Öffnen des Editors; wird sie beim Bearbeiten geändert, wird der alte Satz ersetzt.
    Private KundennummerVorBearbeitung As String = ""
    ' Postleitzahlsuche: "R" Rechnungs-, "L" Lieferanschrift; Treffer = Indizes in Postleitzahl().
    Private PLZOrtSeite As String = "R"
    ''' <summary>
    ''' Row k of ListBox_PLZOrt shows Postleitzahl(PLZOrtTreffer(k)), so the list box and this index
    ''' list are always filled together.
    ''' </summary>
    Private PLZOrtTreffer As New List(Of Integer)

    ''' <summary>
    ''' Fills ListView_Kunden from Kundenliste(1..MaxKundenGeladen) as loaded; the array index is
    ''' kept in each item's Tag. In presentation mode the sales column is left out.
    ''' </summary>
    Private Sub BefuelleKundenListe()
        ' BeginUpdate stops repainting while rows are added; the matching EndUpdate follows the
        ' loop.
        ListView_Kunden.BeginUpdate()
        With ListView_Kunden
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("KdNr", 80, HorizontalAlignment.Left)
            .Columns.Add("Firma", 200, HorizontalAlignment.Left)
            .Columns.Add("Name", 180, HorizontalAlignment.Left)
            .Columns.Add("Strasse", 160, HorizontalAlignment.Left)
            .Columns.Add("PLZ", 60, HorizontalAlignment.Left)
            .Columns.Add("Ort", 130, HorizontalAlignment.Left)
            .Columns.Add("Land", 80, HorizontalAlignment.Left)
            .Columns.Add("Telefon", 120, HorizontalAlignment.Left)
            .Columns.Add("Email", 180, HorizontalAlignment.Left)
            ' This column and its value in the loop use the same setting test, so columns and
            ' sub-items stay aligned.
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("Umsatz", 90, HorizontalAlignment.Right)
        End With

        ' Kundenliste is read from 1. Each item's Tag holds i, and the handlers below treat a
        ' GewaehlterEintrag result of 0 as no selection.
        For i As Integer = 1 To MaxKundenGeladen
            With Kundenliste(i)
                Dim l As ListViewItem = ListView_Kunden.Items.Add(.Kundennummer)
                l.Tag = i
                l.SubItems.Add(.Firma)
                ' Trim drops the space when first or last name is empty.
                l.SubItems.Add(Trim(.Vorname & " " & .Nachname))
                l.SubItems.Add(.Strasse)
                l.SubItems.Add(.Postleitzahl)
                l.SubItems.Add(.Ort)
                l.SubItems.Add(.Land)
                l.SubItems.Add(.Telefon)
                l.SubItems.Add(.Email)
                If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.Gesamtumsatz, 2))
            End With
        Next
        ListView_Kunden.EndUpdate()

        ' The title follows the supplier filter the list was loaded with.
        If CheckBox_nurLieferanten.Checked = True Then lbl_KundenVerwaltungTitel.Text = "Lieferanten" Else lbl_KundenVerwaltungTitel.Text = "Alle Kunden"
        ' Die Vorschau gehört zum vorher markierten Kunden.
        RichTextBox_KundeAdresse.Text = ""
        lbl_TelefonNummerGross.Text = ""
        ListView_Kundenumsaetze.Clear()
        ZeigeAnzahlDatensaetze()
    End Sub

#Region "Kundenliste"

    Private Sub btn_Kunden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Kunden.Click
        ' Kunden Button
        Me.SuspendLayout()
        ZeigeBereich(btn_Kunden, Panel_Kunden)
        ' Übernehmen in einen Auftrag geht nur, solange einer offen ist.
        btn_KundenInAuftragUebernehmen.Visible = AuftragistOffen
        ' The arrow shows the divider state, with ▼ for the large sales preview.
        If KundenDividerStatus = True Then Lbl_KundenDivider.Text = "▼" Else Lbl_KundenDivider.Text = "▲"

        ' Beim ersten Besuch wird die Liste geladen, danach bleibt die letzte Liste.
        If KundenGeladen = False Then LadeKundenliste()

        Me.ResumeLayout()
        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Lädt die Kunden mit dem Suchtext, dem Lieferantenfilter und der Sortierung und zeigt sie.
    ''' </summary>
    Private Sub LadeKundenliste()
        Me.Cursor = Cursors.WaitCursor
        ' The search text, the supplier filter and the sort text from the combo go to the query,
        ' and BefuelleKundenListe then reads what it loaded.
        LadeKundenDatenbankFuerKundenliste(txt_Suche.Text, CheckBox_nurLieferanten.Checked, ComboBox_SortierungKunden.Text)
        BefuelleKundenListe()
        ' Marks the list as loaded so later visits keep it; saving a customer sets this back to
        ' False.
        KundenGeladen = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btn_KundensucheAktualisieren_Click(sender As Object, e As EventArgs) Handles btn_KundensucheAktualisieren.Click, CheckBox_nurLieferanten.Click
        ' The supplier check box uses this handler too, so ticking it reloads with the filter at
        ' once.
        LadeKundenliste()
    End Sub

    Private Sub ComboBox_SortierungKunden_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_SortierungKunden.SelectedIndexChanged
        ' Der Designer setzt die Sortierung schon beim Aufbau des Fensters.
        If Me.Visible = False Then Exit Sub
        LadeKundenliste()
    End Sub

    Private Sub btn_KundenSucheLoeschen_Click(sender As Object, e As EventArgs) Handles btn_KundenSucheLoeschen.Click
        ' Emptying the search reloads the full list.
        txt_Suche.Text = ""
        LadeKundenliste()
    End Sub

    ''' <summary>
    ''' Anschrift in der Form des Belegdrucks (wie ZeigeAuftragInForm).
    ''' </summary>
    Private Function AdresseDesKunden(ByVal Kunde As KundenStructure) As String
        ' Lines are built top to bottom: company, salutation with name, additional line, street,
        ' postcode with place, and country.
        Dim Adresse As String = ""
        With Kunde
            If .Firma <> "" Then Adresse &= .Firma & vbNewLine
            ' Only first and last name decide whether the name line appears, so a salutation on
            ' its own adds no line.
            If Trim(.Vorname & " " & .Nachname) <> "" Then Adresse &= Trim(.Anrede & " " & .Vorname & " " & .Nachname) & vbNewLine
            If .Zusatz <> "" Then Adresse &= .Zusatz & vbNewLine
            ' Street, postcode, place and country are always added, even when empty.
            Adresse &= .Strasse & vbNewLine & .Postleitzahl & " " & .Ort & vbNewLine & .Land
        End With
        ' Trim removes spaces and line breaks left at either end, such as the trailing break when
        ' Land is empty.
        Return Adresse.Trim()
    End Function

    Private Sub ListView_Kunden_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Kunden.SelectedIndexChanged
        ' A result of 0 means no row is selected, and the preview then stays as it was.
        Dim i As Integer = GewaehlterEintrag(ListView_Kunden)
        If i = 0 Then Exit Sub
        RichTextBox_KundeAdresse.Text = AdresseDesKunden(Kundenliste(i))
        ' The large label shows the phone number, or the email address when there is no phone
        ' number.
        If Kundenliste(i).Telefon <> "" Then lbl_TelefonNummerGross.Text = Kundenliste(i).Telefon Else lbl_TelefonNummerGross.Text = Kundenliste(i).Email
        ' Loads this customer's documents and shows them in the lower list.
        ZeigeUmsaetzeDesKunden(Kundenliste(i).Kundennummer)
    End Sub

    ''' <summary>
    ''' Die Belege des Kunden (LadeAuftraegeEinesKunden) in ListView_Kundenumsaetze; ohne Erlös im
    ''' Präsentationsmodus.
    ''' </summary>
    Private Sub ZeigeUmsaetzeDesKunden(ByVal Kundennummer As String)
        ' Fills AuftragslisteFuerKundenVorschau from 1 to MaxPosInVorschau; the loop below reads
        ' it, and so does lbl_NK_Umsatz_Click.
        LadeAuftraegeEinesKunden(Kundennummer)
        With ListView_Kundenumsaetze
            .BeginUpdate()
            .Clear()
            .Columns.Add("Nummer", 100, HorizontalAlignment.Left)
            .Columns.Add("Art", 110, HorizontalAlignment.Left)
            .Columns.Add("Datum", 80, HorizontalAlignment.Center)
            .Columns.Add("Netto", 90, HorizontalAlignment.Right)
            .Columns.Add("Brutto", 90, HorizontalAlignment.Right)
            .Columns.Add("Rabatt", 70, HorizontalAlignment.Right)
            ' Uses the same presentation-mode test as the sub-item in the loop, so the column and
            ' its values are left out together.
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("Erlös", 90, HorizontalAlignment.Right)
            For x As Integer = 1 To MaxPosInVorschau
                With AuftragslisteFuerKundenVorschau(x)
                    Dim l As ListViewItem = ListView_Kundenumsaetze.Items.Add(.Auftragsnummer)
                    ' The Tag holds the array index, while the double-click handler opens the
                    ' document by the row text, which is the document number.
                    l.Tag = x
                    ' Art is an index into AuftragsTypen, which supplies the shown name.
                    l.SubItems.Add(AuftragsTypen(.Art).Bezeichnung)
                    l.SubItems.Add(.Auftragsdatum.ToShortDateString)
                    l.SubItems.Add(FormatNumber(.Nettobetrag, 2))
                    l.SubItems.Add(FormatNumber(.Bruttobetrag, 2))
                    l.SubItems.Add(FormatNumber(.Rabatt, 2))
                    If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.Erloes, 2))
                End With
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub ListView_Kunden_DoubleClick(sender As Object, e As EventArgs) Handles ListView_Kunden.DoubleClick
        ' Aus dem offenen Auftrag heraus übernimmt der Doppelklick den Kunden, sonst wird er bearbeitet.
        If btn_KundenInAuftragUebernehmen.Visible = True Then
            btn_KundenInAuftragUebernehmen_Click(sender, e)
        Else
            btn_Kundebearbeiten_Click(sender, e)
        End If
    End Sub

    Private Sub ListView_Kunden_KeyUp(sender As Object, e As KeyEventArgs) Handles ListView_Kunden.KeyUp
        ' Enter acts like a double click, and Delete goes through the delete handler with its
        ' confirmation.
        If e.KeyCode = Keys.Enter Then ListView_Kunden_DoubleClick(sender, e)
        If e.KeyCode = Keys.Delete Then btn_kundeloeschen_Click(sender, e)
    End Sub

    Private Sub Lbl_KundenDivider_Click(sender As Object, e As EventArgs) Handles Lbl_KundenDivider.Click
        ' Toggles the split between the customer list and the sales preview.
        KundenDividerStatus = Not KundenDividerStatus
        ' frm_Hauptform_SizeChanged liest den Status aus den Einstellungen.
        My.Settings.KundenDividerStatus = KundenDividerStatus
        ' Written at once, before the layout is recomputed below.
        My.Settings.Save()
        If KundenDividerStatus = True Then Lbl_KundenDivider.Text = "▼" Else Lbl_KundenDivider.Text = "▲"
        ' Runs the form's resize code again to apply the new split.
        frm_Hauptform_SizeChanged(sender, e)
    End Sub

    Private Sub btn_kundeneu_Click(sender As Object, e As EventArgs) Handles btn_kundeneu.Click, NeuerKundeToolStripMenuItem.Click
        ' ReDim discards the previously edited customer; index 1 is the record the editor works
        ' on.
        ReDim AktuellerKunde(1)
        With AktuellerKunde(1)
            ' The number is only proposed here. The user may change it, and it is checked for
            ' duplicates on leaving the field and again on saving.
            .Kundennummer = GeneriereNeueKundennummer()
            ' Defaults for a new customer are taxable sales and the first contact as standard.
            .SteuerbareUmsaetze = True
            .StandardAnsprechPartner = 1
        End With
        KundeIstNeu = True
        ' Save and cancel then return to the customer list instead of an order.
        KundenbearbeitungAusAuftragHeraus = False
        ZeigeKundeInForm()
    End Sub

    Private Sub btn_Kundebearbeiten_Click(sender As Object, e As EventArgs) Handles btn_Kundebearbeiten.Click, BearbeitenToolStripMenuItem.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Kunden)
        If i = 0 Then Exit Sub
        ' The list row holds only the list columns, so the full record is loaded by number before
        ' the editor shows AktuellerKunde(1).
        LadeEinzelKundenInfo(Kundenliste(i).Kundennummer)
        KundeIstNeu = False
        KundenbearbeitungAusAuftragHeraus = False
        ZeigeKundeInForm()
    End Sub

    Private Sub btn_kundeloeschen_Click(sender As Object, e As EventArgs) Handles btn_kundeloeschen.Click, LöschenToolStripMenuItem1.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Kunden)
        If i = 0 Then Exit Sub
        ' The question names the number and the trimmed company and name.
        If MessageBox.Show("Soll der Kunde " & Kundenliste(i).Kundennummer & " (" & Trim(Kundenliste(i).Firma & " " & Kundenliste(i).Vorname & " " & Kundenliste(i).Nachname) & ") wirklich gelöscht werden?", "Kunde löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            LoescheKundenAusDerDatenbank(Kundenliste(i).Kundennummer)
            ' Reloads from the database; BefuelleKundenListe also empties the preview.
            LadeKundenliste()
        End If
    End Sub

    ''' <summary>
    ''' Kunde aus AktuellerKunde(1) in AktuellerAuftrag(1): Anschriften, Kontakt (der
    ''' Standardansprechpartner) und Konditionen.
    ''' </summary>
    Private Sub UebernehmeKundenInAuftrag()
        ' Every value comes from AktuellerKunde(1), so each caller loads or edits that record
        ' before calling this.
        With AktuellerAuftrag(1)
            .Kundennummer = AktuellerKunde(1).Kundennummer
            .Anrede = AktuellerKunde(1).Anrede
            .Vorname = AktuellerKunde(1).Vorname
            .Nachname = AktuellerKunde(1).Nachname
            .Firma = AktuellerKunde(1).Firma
            .Zusatz = AktuellerKunde(1).Zusatz
            .Strasse = AktuellerKunde(1).Strasse
            .PostLeitZahl = AktuellerKunde(1).Postleitzahl
            .Ort = AktuellerKunde(1).Ort
            .Land = AktuellerKunde(1).Land
            .Liefervorname = AktuellerKunde(1).LieferVorname
            .Liefernachname = AktuellerKunde(1).LieferNachname
            .Lieferfirma = AktuellerKunde(1).Lieferfirma
            ' The delivery contact person is copied as stored, since the editor does not show this
            ' field.
            .Lieferansprechpartner = AktuellerKunde(1).LieferAnsprechpartner
            .Lieferzusatz = AktuellerKunde(1).LieferZusatz
            .Lieferstrasse = AktuellerKunde(1).LieferStrasse
            .Lieferpostleitzahl = AktuellerKunde(1).LieferPostleitzahl
            .Lieferort = AktuellerKunde(1).LieferOrt
            .Lieferland = AktuellerKunde(1).LieferLand
            ' Values 2 and 3 pick the second or third contact's name, phone and email. Any other
            ' value, 1 or an unset 0, uses the first contact with the main phone and email.
            Select Case AktuellerKunde(1).StandardAnsprechPartner
                Case 2
                    .Ansprechpartner = AktuellerKunde(1).Ansprechpartner2
                    .Telefon = AktuellerKunde(1).AnsprechpartnerTelefon2
                    .Email = AktuellerKunde(1).AnsprechpartnerEmail2
                Case 3
                    .Ansprechpartner = AktuellerKunde(1).Ansprechpartner3
                    .Telefon = AktuellerKunde(1).AnsprechpartnerTelefon3
                    .Email = AktuellerKunde(1).AnsprechpartnerEmail3
                Case Else
                    .Ansprechpartner = AktuellerKunde(1).Ansprechpartner
                    .Telefon = AktuellerKunde(1).Telefon
                    .Email = AktuellerKunde(1).Email
            End Select
            .UId = AktuellerKunde(1).UID
            .Preisgruppe = AktuellerKunde(1).Preisgruppe
            .Kundenrabatt = AktuellerKunde(1).Rabatt
            ' The order keeps the tax flag as 1 or 0.
            If AktuellerKunde(1).SteuerbareUmsaetze = True Then .steuerbar = 1 Else .steuerbar = 0
            .Zahlungsbedingungen = AktuellerKunde(1).ZahlungsBedingungen
            .Zahlart = AktuellerKunde(1).Zahlart
            ' The customer's Versandart becomes the order's Lieferart.
            .Lieferart = AktuellerKunde(1).Versandart
        End With
    End Sub

    ''' <summary>
    ''' Neuer Beleg der Art (0 Angebot … 6 Reparatur) für den markierten Kunden.
    ''' </summary>
    Private Sub NeuerAuftragFuerKunden(ByVal Art As Integer)
        ' Calls run in order: the customer is loaded into AktuellerKunde(1), a new document of the
        ' kind is opened, the customer is copied into it, and the order form is shown.
        Dim i As Integer = GewaehlterEintrag(ListView_Kunden)
        If i = 0 Then Exit Sub
        LadeEinzelKundenInfo(Kundenliste(i).Kundennummer)
        OeffneEinenNeuneAuftrag(Art)
        UebernehmeKundenInAuftrag()
        ZeigeAuftragInForm()
    End Sub

    Private Sub btn_KundeAuftrag_Click(sender As Object, e As EventArgs) Handles btn_KundeAuftrag.Click, ToolStripMenuItem10.Click, ToolStripMenuItem28.Click
        ' Die anderen Belegarten über das Kontextmenü des Knopfes.
        NeuerAuftragFuerKunden(1)
    End Sub

    Private Sub KundeBelegartMenue_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click, ToolStripMenuItem29.Click, ToolStripMenuItem30.Click, ToolStripMenuItem31.Click, ToolStripMenuItem32.Click, ToolStripMenuItem33.Click
        Dim Art As Integer
        ' Select Case True takes the first Case whose test is true, which is the menu item that
        ' raised the event.
        Select Case True
            Case sender Is ToolStripMenuItem27 : Art = 0 ' Angebot
            Case sender Is ToolStripMenuItem29 : Art = 4 ' Auftragsbestätigung
            Case sender Is ToolStripMenuItem30 : Art = 2 ' Lieferschein
            Case sender Is ToolStripMenuItem31 : Art = 3 ' Gutschrift
            Case sender Is ToolStripMenuItem32 : Art = 5 ' Bestellung
            Case sender Is ToolStripMenuItem33 : Art = 6 ' Reparatur
        End Select
        NeuerAuftragFuerKunden(Art)
    End Sub

    Private Sub btn_KundeSchnellverkauf_Click(sender As Object, e As EventArgs) Handles btn_KundeSchnellverkauf.Click, ToolStripMenuItem9.Click
        ' Checked first so the fast-sale toggle below runs only when an order is actually opened.
        If GewaehlterEintrag(ListView_Kunden) = 0 Then Exit Sub
        NeuerAuftragFuerKunden(1)
        ' btn_schnellverkauf_Click schaltet um; bei sichtbarem Auftrag zeigt es die Schnelltasten.
        SchnellverkaufAktiv = False
        ' The flag is forced to False just before, so this toggle always ends in the on state,
        ' whatever the state was before.
        btn_schnellverkauf_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Übernimmt den markierten Kunden in den offenen Auftrag; ist keiner offen, wird wie beim
    ''' Schnellverkauf eine neue Rechnung geöffnet.
    ''' </summary>
    Private Sub btn_KundenInAuftragUebernehmen_Click(sender As Object, e As EventArgs) Handles btn_KundenInAuftragUebernehmen.Click, ToolStripMenuItem8.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Kunden)
        If i = 0 Then Exit Sub
        LadeEinzelKundenInfo(Kundenliste(i).Kundennummer)
        ' With an order already open, its customer fields are overwritten by the copy below;
        ' otherwise an invoice (Art 1) is opened first.
        If AuftragistOffen = False Then OeffneEinenNeuneAuftrag(1)
        UebernehmeKundenInAuftrag()
        ZeigeAuftragInForm()
    End Sub

    ''' <summary>
    ''' Öffnet den Beleg der Zeile im Auftragseditor.
    ''' </summary>
    Private Sub ListView_Kundenumsaetze_DoubleClick(sender As Object, e As EventArgs) Handles ListView_Kundenumsaetze.DoubleClick
        If ListView_Kundenumsaetze.SelectedItems.Count = 0 Then Exit Sub
        ' When AuftragNochOffen returns True, nothing is loaded.
        If AuftragNochOffen() = True Then Exit Sub
        ' The row text is the document number set in ZeigeUmsaetzeDesKunden.
        LadeAuftragUndPositionen(ListView_Kundenumsaetze.SelectedItems(0).Text)
        OeffneGeladenenAuftrag()
    End Sub

    Private Sub KundenverkaufshistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KundenverkaufshistoryToolStripMenuItem.Click
        ' Große Umsatzvorschau für den markierten Kunden.
        If KundenDividerStatus = False Then Lbl_KundenDivider_Click(sender, e)
        ' Refills the preview for the selected customer.
        ListView_Kunden_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub AuftragslisteAlsCSVSpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AuftragslisteAlsCSVSpeichernToolStripMenuItem.Click
        SpeichereListeAlsCSV(ListView_Kunden, "Kundenliste")
    End Sub

    Private Sub KundenlisteDruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KundenlisteDruckenToolStripMenuItem.Click
        DruckeListeA4(ListView_Kunden, lbl_KundenVerwaltungTitel.Text)
    End Sub

    Private Sub PositionenAlsCSVSpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PositionenAlsCSVSpeichernToolStripMenuItem.Click
        SpeichereListeAlsCSV(ListView_Kundenumsaetze, "Kundenumsaetze")
    End Sub

    Private Sub PositionenDruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PositionenDruckenToolStripMenuItem.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Kunden)
        If i = 0 Then Exit Sub
        ' Without a selected customer nothing is printed, because the subtitle needs that
        ' customer's number and name.
        DruckeListeA4(ListView_Kundenumsaetze, "Kundenumsätze", Kundenliste(i).Kundennummer & " " & Trim(Kundenliste(i).Firma & " " & Kundenliste(i).Vorname & " " & Kundenliste(i).Nachname))
    End Sub

#End Region

#Region "Kundeneditor"

    ''' <summary>
    ''' Zeigt AktuellerKunde(1) in Panel_NeuerKunde; KundeIstNeu ist vorher gesetzt.
    ''' </summary>
    Private Sub ZeigeKundeInForm()
        ' NKFuellen stays True until every field is set, so the TextChanged and
        ' SelectedIndexChanged handlers don't copy half-filled fields back into AktuellerKunde(1).
        NKFuellen = True
        Me.SuspendLayout()
        ' Hides the other panels; the editor panel is brought to the front at the end.
        VersteckeAllePanels()
        ' Keeps the Kunden button marked as the active area.
        btn_Kunden.BackColor = Farbe_ButtonsHell
        btn_Kunden.ForeColor = Farbe_ButtonTextGruen

        ' The combos are filled before their texts and the price group index are set below.
        BefuelleComboMitPreisgruppen(ComboBox_NKPreisgruppe)
        BefuelleComboMitZahlungsbedingungen(ComboBox_NKZahlungsbedingungen)
        BefuelleComboMitZahlarten(ComboBox_NKZahlart)
        BefuelleComboMitVersandarten(ComboBox_NKVersandart)

        With AktuellerKunde(1)
            If KundeIstNeu = True Then lbl_KundeBearbeitenTitel.Text = "Neuer Kunde" Else lbl_KundeBearbeitenTitel.Text = "Kunde bearbeiten"
            ' Remembered for the duplicate check and so that a changed number is saved over the
            ' old record.
            KundennummerVorBearbeitung = .Kundennummer
            textbox_NK_Kundennummer.Text = .Kundennummer

            ComboBox_NKAnredeR.Text = .Anrede
            TextBox_NKVornameR.Text = .Vorname
            TextBox_NKNachnameR.Text = .Nachname
            TextBox_NKFirmaR.Text = .Firma
            TextBox_NKZusatzR.Text = .Zusatz
            TextBox_NKStrasseR.Text = .Strasse
            TextBox_NKPLZR.Text = .Postleitzahl
            TextBox_NKOrtR.Text = .Ort
            TextBox_NKLandR.Text = .Land

            TextBox_NKVornameL.Text = .LieferVorname
            TextBox_NKNachnameL.Text = .LieferNachname
            TextBox_NKFirmaL.Text = .Lieferfirma
            TextBox_NKZusatzL.Text = .LieferZusatz
            TextBox_NKStrasseL.Text = .LieferStrasse
            TextBox_NKPLZL.Text = .LieferPostleitzahl
            TextBox_NKOrtL.Text = .LieferOrt
            TextBox_NKLandL.Text = .LieferLand

            TextBox_NKAnsprechpartner1.Text = .Ansprechpartner
            TextBox_NKAnsprechpartnerT1.Text = .Telefon
            TextBox_NKAnsprechpartnerE1.Text = .Email
            TextBox_NKAnsprechpartner2.Text = .Ansprechpartner2
            TextBox_NKAnsprechpartnerT2.Text = .AnsprechpartnerTelefon2
            TextBox_NKAnsprechpartnerE2.Text = .AnsprechpartnerEmail2
            TextBox_NKAnsprechpartner3.Text = .Ansprechpartner3
            TextBox_NKAnsprechpartnerT3.Text = .AnsprechpartnerTelefon3
            TextBox_NKAnsprechpartnerE3.Text = .AnsprechpartnerEmail3
            ' Only the matching box is checked. A value outside 1 to 3 leaves all three empty, and
            ' UebernehmeKundenFelder then keeps the stored value.
            Checkbox_Ansprechpartner1.Checked = (.StandardAnsprechPartner = 1)
            Checkbox_Ansprechpartner2.Checked = (.StandardAnsprechPartner = 2)
            Checkbox_Ansprechpartner3.Checked = (.StandardAnsprechPartner = 3)

            TextBox_NK_UID.Text = .UID
            CheckBox_NKSteuerbar.Checked = .SteuerbareUmsaetze
            ' Preisgruppe 0 bis 3 ist die Reihenfolge von BefuelleComboMitPreisgruppen.
            If .Preisgruppe >= 0 And .Preisgruppe < ComboBox_NKPreisgruppe.Items.Count Then ComboBox_NKPreisgruppe.SelectedIndex = .Preisgruppe
            ' Shown with two decimals in the current number format.
            TextBox_NKRabatt.Text = FormatNumber(.Rabatt, 2)
            TextBox_NKIBAN.Text = .IBAN
            TextBox_NKBIC.Text = .BIC
            ' These fields are integer flags: 1 ticks the box and any other value leaves it empty.
            CheckBox_NKEinzugsermaechtigung.Checked = (.Einzugsermaechtigung = 1)
            ComboBox_NKZahlungsbedingungen.Text = .ZahlungsBedingungen
            ComboBox_NKZahlart.Text = .Zahlart
            ComboBox_NKVersandart.Text = .Versandart

            CheckBox_NKIstLieferant.Checked = (.IstLieferant = 1)
            CheckBox_NKGesperrt.Checked = (.gesperrt = 1)
            TextBox_NKFreifeld1.Text = .Freifeld1
            TextBox_NKFreifeld2.Text = .Freifeld2
            TextBox_NKFreifeld3.Text = .Freifeld3
            TextBox_NKFreifeld4.Text = .Freifeld4

            lbl_NK_Umsatz.Text = FormatNumber(.Gesamtumsatz, 2)
            ' Presentation mode hides the revenue and its caption.
            lbl_NK_Umsatz.Visible = (My.Settings.Praesentationsmodus = False)
            lbl_NK_TitelUmsatz.Visible = (My.Settings.Praesentationsmodus = False)
        End With
        ' The result of an earlier UID check is hidden, and so is the postcode list.
        lbl_NK_UIDKundendaten.Visible = False
        ListBox_PLZOrt.Visible = False
        RichTextBox_NKAdressvorschau.Text = AdresseDesKunden(AktuellerKunde(1))

        Panel_NeuerKunde.BringToFront()
        Panel_NeuerKunde.Visible = True
        Me.ResumeLayout()
        ' Cleared only after all fields and the preview are set, so the handlers work again for
        ' the user's own edits.
        NKFuellen = False
        TextBox_NKFirmaR.Focus()
    End Sub

    ''' <summary>
    ''' Schreibt alle Felder des Editors nach AktuellerKunde(1); was der Editor nicht zeigt
    ''' (Lieferansprechpartner, Gesamtumsatz), bleibt wie geladen.
    ''' </summary>
    Private Sub UebernehmeKundenFelder()
        ' Does nothing while the editor is being filled.
        If NKFuellen = True Then Exit Sub
        With AktuellerKunde(1)
            ' Number, postcodes, emails, UID, IBAN and BIC are trimmed; the other texts are taken
            ' as typed.
            .Kundennummer = Trim(textbox_NK_Kundennummer.Text)
            .Anrede = ComboBox_NKAnredeR.Text
            .Vorname = TextBox_NKVornameR.Text
            .Nachname = TextBox_NKNachnameR.Text
            .Firma = TextBox_NKFirmaR.Text
            .Zusatz = TextBox_NKZusatzR.Text
            .Strasse = TextBox_NKStrasseR.Text
            .Postleitzahl = Trim(TextBox_NKPLZR.Text)
            .Ort = TextBox_NKOrtR.Text
            .Land = TextBox_NKLandR.Text

            .LieferVorname = TextBox_NKVornameL.Text
            .LieferNachname = TextBox_NKNachnameL.Text
            .Lieferfirma = TextBox_NKFirmaL.Text
            .LieferZusatz = TextBox_NKZusatzL.Text
            .LieferStrasse = TextBox_NKStrasseL.Text
            .LieferPostleitzahl = Trim(TextBox_NKPLZL.Text)
            .LieferOrt = TextBox_NKOrtL.Text
            .LieferLand = TextBox_NKLandL.Text

            .Ansprechpartner = TextBox_NKAnsprechpartner1.Text
            .Telefon = TextBox_NKAnsprechpartnerT1.Text
            .Email = Trim(TextBox_NKAnsprechpartnerE1.Text)
            .Ansprechpartner2 = TextBox_NKAnsprechpartner2.Text
            .AnsprechpartnerTelefon2 = TextBox_NKAnsprechpartnerT2.Text
            .AnsprechpartnerEmail2 = Trim(TextBox_NKAnsprechpartnerE2.Text)
            .Ansprechpartner3 = TextBox_NKAnsprechpartner3.Text
            .AnsprechpartnerTelefon3 = TextBox_NKAnsprechpartnerT3.Text
            .AnsprechpartnerEmail3 = Trim(TextBox_NKAnsprechpartnerE3.Text)
            ' With no box checked, the stored value is kept; with several, the last test wins,
            ' though the click handler keeps exactly one checked.
            If Checkbox_Ansprechpartner1.Checked Then .StandardAnsprechPartner = 1
            If Checkbox_Ansprechpartner2.Checked Then .StandardAnsprechPartner = 2
            If Checkbox_Ansprechpartner3.Checked Then .StandardAnsprechPartner = 3

            .UID = Trim(TextBox_NK_UID.Text)
            .SteuerbareUmsaetze = CheckBox_NKSteuerbar.Checked
            ' A SelectedIndex of -1, meaning no group is chosen, keeps the stored group.
            If ComboBox_NKPreisgruppe.SelectedIndex >= 0 Then .Preisgruppe = ComboBox_NKPreisgruppe.SelectedIndex
            .Rabatt = NAZahl(TextBox_NKRabatt.Text)
            .IBAN = Trim(TextBox_NKIBAN.Text)
            .BIC = Trim(TextBox_NKBIC.Text)
            ' Check boxes are stored as 1 or 0.
            If CheckBox_NKEinzugsermaechtigung.Checked Then .Einzugsermaechtigung = 1 Else .Einzugsermaechtigung = 0
            .ZahlungsBedingungen = ComboBox_NKZahlungsbedingungen.Text
            .Zahlart = ComboBox_NKZahlart.Text
            .Versandart = ComboBox_NKVersandart.Text

            If CheckBox_NKIstLieferant.Checked Then .IstLieferant = 1 Else .IstLieferant = 0
            If CheckBox_NKGesperrt.Checked Then .gesperrt = 1 Else .gesperrt = 0
            .Freifeld1 = TextBox_NKFreifeld1.Text
            .Freifeld2 = TextBox_NKFreifeld2.Text
            .Freifeld3 = TextBox_NKFreifeld3.Text
            .Freifeld4 = TextBox_NKFreifeld4.Text
        End With
    End Sub

    ''' <summary>
    ''' Gemeinsamer Handler der Editorfelder: Inhalt nach AktuellerKunde(1) übernehmen und die
    ''' Adressfeldvorschau neu zeigen.
    ''' </summary>
    Private Sub NKFeld_Geaendert(sender As Object, e As EventArgs) Handles TextBox_NKFirmaR.LostFocus, TextBox_NKFirmaR.TextChanged, TextBox_NKVornameR.LostFocus, TextBox_NKNachnameR.LostFocus,
            TextBox_NKZusatzR.LostFocus, TextBox_NKStrasseR.LostFocus, TextBox_NKPLZR.LostFocus, TextBox_NKOrtR.LostFocus, TextBox_NKLandR.LostFocus,
            TextBox_NKFirmaL.LostFocus, TextBox_NKVornameL.LostFocus, TextBox_NKNachnameL.LostFocus, TextBox_NKZusatzL.LostFocus, TextBox_NKStrasseL.LostFocus,
            TextBox_NKPLZL.LostFocus, TextBox_NKOrtL.LostFocus, TextBox_NKLandL.LostFocus, ComboBox_NKAnredeR.LostFocus,
            TextBox_NKAnsprechpartner1.LostFocus, TextBox_NKAnsprechpartner2.LostFocus, TextBox_NKAnsprechpartner3.LostFocus,
            TextBox_NKAnsprechpartnerT1.LostFocus, TextBox_NKAnsprechpartnerT2.LostFocus, TextBox_NKAnsprechpartnerT3.LostFocus,
            TextBox_NKAnsprechpartnerE1.LostFocus, TextBox_NKAnsprechpartnerE2.LostFocus, TextBox_NKAnsprechpartnerE3.LostFocus,
            TextBox_NK_UID.LostFocus, TextBox_NKIBAN.LostFocus, TextBox_NKBIC.LostFocus, TextBox_NKRabatt.TextChanged,
            ComboBox_NKPreisgruppe.LostFocus, ComboBox_NKZahlart.LostFocus, ComboBox_NKVersandart.LostFocus, ComboBox_NKZahlungsbedingungen.LostFocus, ComboBox_NKZahlungsbedingungen.SelectedIndexChanged,
            TextBox_NKFreifeld1.LostFocus, TextBox_NKFreifeld2.LostFocus, TextBox_NKFreifeld3.LostFocus, TextBox_NKFreifeld4.LostFocus, TextBox_NKFreifeld4.TextChanged,
            textbox_NK_Kundennummer.TextChanged, CheckBox_NKSteuerbar.Click, CheckBox_NKIstLieferant.Click, CheckBox_NKGesperrt.Click, CheckBox_NKEinzugsermaechtigung.Click
        ' Most fields copy on LostFocus. Company, discount, Freifeld4 and the number also copy on
        ' TextChanged, so those are taken over with each keystroke.
        If NKFuellen = True Then Exit Sub
        UebernehmeKundenFelder()
        ' The preview is built from the record, not from the text boxes, so it shows only what has
        ' been copied.
        RichTextBox_NKAdressvorschau.Text = AdresseDesKunden(AktuellerKunde(1))
    End Sub

    ''' <summary>
    ''' Rabattfeld: übernehmen und einheitlich formatiert neu zeigen.
    ''' </summary>
    Private Sub TextBox_NKRabatt_LostFocus(sender As Object, e As EventArgs) Handles TextBox_NKRabatt.LostFocus
        If NKFuellen = True Then Exit Sub
        UebernehmeKundenFelder()
        ' NKFuellen is set while the text is rewritten, so this field's TextChanged handler does
        ' not copy it again; a typed 5 comes back with two decimals.
        NKFuellen = True
        TextBox_NKRabatt.Text = FormatNumber(AktuellerKunde(1).Rabatt, 2)
        NKFuellen = False
    End Sub

    ''' <summary>
    ''' Eine schon vergebene Kundennummer wird abgelehnt und die vorige wieder eingesetzt.
    ''' </summary>
    Private Sub textbox_NK_Kundennummer_LostFocus(sender As Object, e As EventArgs) Handles textbox_NK_Kundennummer.LostFocus
        If NKFuellen = True Then Exit Sub
        Dim Nummer As String = Trim(textbox_NK_Kundennummer.Text)
        ' New customers are always checked. An existing customer is checked only when the number
        ' differs from the one it was opened with, because its own record would otherwise count as
        ' taken.
        If (KundeIstNeu Or Nummer <> KundennummerVorBearbeitung) And ExistiertDieseKundennummerBereits(Nummer) > 0 Then
            MessageBox.Show("Die Kundennummer " & Nummer & " ist bereits vergeben!", "Kundennummer vergeben", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Putting the old number back raises TextChanged, which copies it into
            ' AktuellerKunde(1) again.
            textbox_NK_Kundennummer.Text = KundennummerVorBearbeitung
        End If
    End Sub

    ''' <summary>
    ''' Die drei Häkchen wählen den Standardansprechpartner; es ist immer genau eines gesetzt.
    ''' </summary>
    Private Sub Checkbox_Ansprechpartner_Click(sender As Object, e As EventArgs) Handles Checkbox_Ansprechpartner1.Click, Checkbox_Ansprechpartner2.Click, Checkbox_Ansprechpartner3.Click
        ' Clicking the box that is already checked first unchecks it; these lines check it again,
        ' so one box stays set.
        Checkbox_Ansprechpartner1.Checked = (sender Is Checkbox_Ansprechpartner1)
        Checkbox_Ansprechpartner2.Checked = (sender Is Checkbox_Ansprechpartner2)
        Checkbox_Ansprechpartner3.Checked = (sender Is Checkbox_Ansprechpartner3)
        ' Copies the new choice into StandardAnsprechPartner.
        UebernehmeKundenFelder()
    End Sub

    Private Sub btn_KundeSpeichern_Click(sender As Object, e As EventArgs) Handles btn_KundeSpeichern.Click
        ' Copies every field first so the saved record matches the editor.
        UebernehmeKundenFelder()
        Dim Nummer As String = AktuellerKunde(1).Kundennummer
        ' An empty number is refused; because the number was trimmed, blanks alone count as empty.
        If Nummer = "" Then
            MessageBox.Show("Bitte eine Kundennummer eingeben!", "Kundennummer fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Applies the same rule as on leaving the number field, checked once more right before
        ' writing.
        If (KundeIstNeu Or Nummer <> KundennummerVorBearbeitung) And ExistiertDieseKundennummerBereits(Nummer) > 0 Then
            MessageBox.Show("Die Kundennummer " & Nummer & " ist bereits vergeben!", "Kundennummer vergeben", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' SpeichereAktuellenKunden ersetzt den Satz unter der übergebenen Nummer: bei geänderter
        ' Nummer ist das die alte.
        If KundeIstNeu = True Then SpeichereAktuellenKunden(Nummer) Else SpeichereAktuellenKunden(KundennummerVorBearbeitung)
        ' Once saved, the record exists under Nummer, so a further save in this editor replaces it
        ' and no longer counts as new.
        KundeIstNeu = False
        KundennummerVorBearbeitung = Nummer
        ' Lieferanten für die Artikel neu lesen.
        LadeLieferanten()
        ' Makes btn_Kunden_Click reload the list with the saved data.
        KundenGeladen = False
        ' When opened from an order, the saved customer is copied into it and the order is shown
        ' again; otherwise the editor returns to the reloaded list.
        If KundenbearbeitungAusAuftragHeraus = True Then
            KundenbearbeitungAusAuftragHeraus = False
            UebernehmeKundenInAuftrag()
            ZeigeAuftragInForm()
        Else
            btn_Kunden_Click(sender, e)
        End If
    End Sub

    Private Sub btn_KundeAbbrechen_Click(sender As Object, e As EventArgs) Handles btn_KundeAbbrechen.Click
        ' Nothing is written, AktuellerKunde(1) is left as it is, and the customer list is not
        ' reloaded.
        If KundenbearbeitungAusAuftragHeraus = True Then
            KundenbearbeitungAusAuftragHeraus = False
            ZeigeAuftragInForm()
        Else
            btn_Kunden_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Neue Wiedervorlage zum Kunden im Editor (Kategorie Kunde, Referenz Kundennummer); der
    ''' Editor wird dabei verlassen.
    ''' </summary>
    Private Sub btn_WiedervorlageKunde_Click(sender As Object, e As EventArgs) Handles btn_WiedervorlageKunde.Click
        ' Copies the fields first so the number and name passed on match the editor.
        UebernehmeKundenFelder()
        btn_wiedervorlage_Click(sender, e)
        ' The text passed on is company, first name and last name, joined and trimmed; the last
        ' argument is empty.
        NeueWiedervorlage("Kunde", AktuellerKunde(1).Kundennummer, Trim(AktuellerKunde(1).Firma & " " & AktuellerKunde(1).Vorname & " " & AktuellerKunde(1).Nachname), "")
    End Sub

    Private Sub btn_Lieferanschriftkopieren_Click(sender As Object, e As EventArgs) Handles btn_Lieferanschriftkopieren.Click
        TextBox_NKFirmaL.Text = TextBox_NKFirmaR.Text
        TextBox_NKVornameL.Text = TextBox_NKVornameR.Text
        TextBox_NKNachnameL.Text = TextBox_NKNachnameR.Text
        TextBox_NKZusatzL.Text = TextBox_NKZusatzR.Text
        TextBox_NKStrasseL.Text = TextBox_NKStrasseR.Text
        TextBox_NKPLZL.Text = TextBox_NKPLZR.Text
        TextBox_NKOrtL.Text = TextBox_NKOrtR.Text
        TextBox_NKLandL.Text = TextBox_NKLandR.Text
        ' The delivery fields react only to LostFocus, so setting their texts copies nothing; this
        ' call does the copying.
        UebernehmeKundenFelder()
    End Sub

    Private Sub PictureBox_LieferAdrLoeschen_Click(sender As Object, e As EventArgs) Handles PictureBox_LieferAdrLoeschen.Click
        ' Empties all eight delivery address fields.
        For Each Feld As TextBox In {TextBox_NKFirmaL, TextBox_NKVornameL, TextBox_NKNachnameL, TextBox_NKZusatzL, TextBox_NKStrasseL, TextBox_NKPLZL, TextBox_NKOrtL, TextBox_NKLandL}
            Feld.Text = ""
        Next
        ' The delivery contact is not shown in the editor, so it is cleared in the record
        ' directly.
        AktuellerKunde(1).LieferAnsprechpartner = ""
        UebernehmeKundenFelder()
    End Sub

#End Region

#Region "Postleitzahl, Karten, UID"

    Private Sub TextBox_NKPLZR_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_NKPLZR.KeyUp
        ' Tab is skipped because tabbing into the field would otherwise start a search with its
        ' old content. The postcode is searched alone, with an empty place.
        If e.KeyCode <> Keys.Tab Then SuchePLZOrt("R", Trim(TextBox_NKPLZR.Text), "")
    End Sub

    Private Sub TextBox_NKPLZL_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_NKPLZL.KeyUp
        If e.KeyCode <> Keys.Tab Then SuchePLZOrt("L", Trim(TextBox_NKPLZL.Text), "")
    End Sub

    Private Sub TextBox_NKOrtR_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_NKOrtR.KeyUp
        ' A place search passes an empty postcode.
        If e.KeyCode <> Keys.Tab Then SuchePLZOrt("R", "", Trim(TextBox_NKOrtR.Text))
    End Sub

    Private Sub TextBox_NKOrtL_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_NKOrtL.KeyUp
        If e.KeyCode <> Keys.Tab Then SuchePLZOrt("L", "", Trim(TextBox_NKOrtL.Text))
    End Sub

    ''' <summary>
    ''' Sucht in Postleitzahl() nach der Postleitzahl oder dem Ortsanfang (ab 3 Zeichen). Genau eine
    ''' passende Postleitzahl setzt den Ort (und ein leeres Land) sofort; sonst stehen die Treffer
    ''' in ListBox_PLZOrt unter dem Feld zur Wahl.
    ''' </summary>
    Private Sub SuchePLZOrt(ByVal Seite As String, ByVal PLZ As String, ByVal Ort As String)
        ' Remembered so UebernehmePLZOrt writes to the invoice or the delivery fields.
        PLZOrtSeite = Seite
        PLZOrtTreffer.Clear()
        ' A postcode must match an entry in full, so a partial postcode finds only an entry equal
        ' to it. A place needs at least three characters.
        If PLZ <> "" Or Len(Ort) >= 3 Then
            For i As Integer = 0 To Postleitzahl.Length - 1
                ' Die geladenen Einträge stehen ab 0 lückenlos.
                If Postleitzahl(i).PLZ = "" Then Exit For
                ' Matches an equal postcode, or a place starting with the text regardless of case;
                ' for example, "wie" matches any place beginning with "Wie".
                If (PLZ <> "" And Postleitzahl(i).PLZ = PLZ) Or (Ort <> "" And Postleitzahl(i).Ort.StartsWith(Ort, StringComparison.CurrentCultureIgnoreCase)) Then PLZOrtTreffer.Add(i)
            Next
        End If

        ' Only a postcode search with exactly one hit fills in directly; a place search leaves the
        ' choice to the list even with a single hit.
        If PLZ <> "" And PLZOrtTreffer.Count = 1 Then
            UebernehmePLZOrt(PLZOrtTreffer(0))
            Exit Sub
        End If
        ListBox_PLZOrt.Items.Clear()
        For Each i As Integer In PLZOrtTreffer
            ListBox_PLZOrt.Items.Add(Postleitzahl(i).PLZ & " " & Postleitzahl(i).Ort & " (" & Postleitzahl(i).Land & ")")
        Next
        ' No hits, including a search too short to run, hide the list.
        If PLZOrtTreffer.Count = 0 Then
            ListBox_PLZOrt.Visible = False
            Exit Sub
        End If
        ' The list goes under the postcode field of the searched side, also for a place search, by
        ' adding the field's position to its parent's.
        Dim Feld As TextBox = If(Seite = "R", TextBox_NKPLZR, TextBox_NKPLZL)
        ListBox_PLZOrt.Left = Feld.Parent.Left + Feld.Left
        ListBox_PLZOrt.Top = Feld.Parent.Top + Feld.Top + Feld.Height
        ListBox_PLZOrt.BringToFront()
        ListBox_PLZOrt.Visible = True
    End Sub

    Private Sub UebernehmePLZOrt(ByVal i As Integer)
        If PLZOrtSeite = "R" Then
            TextBox_NKPLZR.Text = Postleitzahl(i).PLZ
            TextBox_NKOrtR.Text = Postleitzahl(i).Ort
            ' Land is filled only when empty, so a country typed by the user stays.
            If Trim(TextBox_NKLandR.Text) = "" Then TextBox_NKLandR.Text = Postleitzahl(i).Land
        Else
            TextBox_NKPLZL.Text = Postleitzahl(i).PLZ
            TextBox_NKOrtL.Text = Postleitzahl(i).Ort
            If Trim(TextBox_NKLandL.Text) = "" Then TextBox_NKLandL.Text = Postleitzahl(i).Land
        End If
        ListBox_PLZOrt.Visible = False
        ' Setting the texts raises no LostFocus, so the record and the preview are updated here.
        UebernehmeKundenFelder()
        RichTextBox_NKAdressvorschau.Text = AdresseDesKunden(AktuellerKunde(1))
    End Sub

    Private Sub ListBox_PLZOrt_Click(sender As Object, e As EventArgs) Handles ListBox_PLZOrt.Click
        If ListBox_PLZOrt.SelectedIndex < 0 Then Exit Sub
        ' Maps the clicked row to its index in Postleitzahl().
        UebernehmePLZOrt(PLZOrtTreffer(ListBox_PLZOrt.SelectedIndex))
    End Sub

    Private Sub PictureBox_GoogleMapsR_Click(sender As Object, e As EventArgs) Handles PictureBox_GoogleMapsR.Click
        ' The invoice address's street, postcode and place go to the map search; the handler below
        ' uses the delivery address.
        GoogleMapsSuche(TextBox_NKStrasseR.Text, TextBox_NKPLZR.Text, TextBox_NKOrtR.Text)
    End Sub

    Private Sub PictureBox_GoogleMapsL_Click(sender As Object, e As EventArgs) Handles PictureBox_GoogleMapsL.Click
        GoogleMapsSuche(TextBox_NKStrasseL.Text, TextBox_NKPLZL.Text, TextBox_NKOrtL.Text)
    End Sub

    Private Sub btn_EdiktSuche_Click(sender As Object, e As EventArgs) Handles btn_EdiktSuche.Click
        ' Ediktsdatei der Justiz: Suche nach der Firma, sonst nach dem Nachnamen.
        Dim Suchbegriff As String = Trim(TextBox_NKFirmaR.Text)
        If Suchbegriff = "" Then Suchbegriff = Trim(TextBox_NKNachnameR.Text)
        EdiktSuche(Suchbegriff)
    End Sub

    ''' <summary>
    ''' Prüft die UID über FinanzOnline (PruefeUID) und zeigt das Ergebnis unter dem Feld; ein Klick
    ''' darauf druckt die Bestätigung einer gültigen UID.
    ''' </summary>
    Private Sub btn_uidpruefenkunde_Click(sender As Object, e As EventArgs) Handles btn_uidpruefenkunde.Click
        Me.Cursor = Cursors.WaitCursor
        ' The returned text decides the message, together with the GepruefteUID_ values read right
        ' after the call.
        Dim Ergebnis As String = PruefeUID(TextBox_NK_UID.Text)
        Me.Cursor = Cursors.Default
        ' "FALSCH" marks an invalid number. A valid one puts the returned text under the headline,
        ' and anything else is shown as returned.
        If Ergebnis = "FALSCH" Then
            lbl_NK_UIDKundendaten.Text = "UID " & GepruefteUID_UID & " ist nicht gültig!"
        ElseIf GepruefteUID_IstGueltig = True Then
            lbl_NK_UIDKundendaten.Text = Trim("UID " & GepruefteUID_UID & " ist gültig" & vbCrLf & Ergebnis)
        Else
            lbl_NK_UIDKundendaten.Text = Ergebnis
        End If
        lbl_NK_UIDKundendaten.Visible = True
    End Sub

    ''' <summary>
    ''' Prüft die UID und übernimmt bei gültiger UID die Daten von FinanzOnline: die UID ohne
    ''' Leerzeichen, den Namen als Firma und die erste Anschriftzeile als Strasse.
    ''' </summary>
    Private Sub btn_NK_UIDPruefenUndHinzufuegen_Click(sender As Object, e As EventArgs) Handles btn_NK_UIDPruefenUndHinzufuegen.Click
        ' Runs the check first; only a valid UID changes the fields.
        btn_uidpruefenkunde_Click(sender, e)
        If GepruefteUID_IstGueltig = False Then Exit Sub
        TextBox_NK_UID.Text = GepruefteUID_UID
        If Trim(GepruefteUID_Name) <> "" Then TextBox_NKFirmaR.Text = Trim(GepruefteUID_Name)
        ' Split returns at least one element, so Zeilen(0) exists even for an empty address. Only
        ' that first line is taken; postcode and place are not.
        Dim Zeilen() As String = Split(Trim(GepruefteUID_Anschrift), vbCrLf)
        If Trim(Zeilen(0)) <> "" Then TextBox_NKStrasseR.Text = Trim(Zeilen(0))
        ' Setting texts in code raises no LostFocus for most of these fields, so the record and
        ' the preview are updated here.
        UebernehmeKundenFelder()
        RichTextBox_NKAdressvorschau.Text = AdresseDesKunden(AktuellerKunde(1))
    End Sub

    Private Sub lbl_NK_UIDKundendaten_Click(sender As Object, e As EventArgs) Handles lbl_NK_UIDKundendaten.Click
        ' Only a valid check can be printed.
        If GepruefteUID_IstGueltig = True Then UIDPruefungDruck()
    End Sub

    ''' <summary>
    ''' Rechnet den Umsatz des Kunden aus seinen Rechnungen und Gutschriften (Art 1 und 3, wie die
    ''' Umsatzstatistik) neu; gespeichert wird er mit dem Kunden.
    ''' </summary>
    Private Sub lbl_NK_Umsatz_Click(sender As Object, e As EventArgs) Handles lbl_NK_Umsatz.Click
        ' Uses the same document list as the sales preview.
        LadeAuftraegeEinesKunden(AktuellerKunde(1).Kundennummer)
        Dim Umsatz As Double = 0
        For x As Integer = 1 To MaxPosInVorschau
            ' Only Art 1 and 3 are added, by their net amounts; offers, delivery notes and the
            ' other kinds are left out.
            If AuftragslisteFuerKundenVorschau(x).Art = 1 Or AuftragslisteFuerKundenVorschau(x).Art = 3 Then Umsatz += AuftragslisteFuerKundenVorschau(x).Nettobetrag
        Next
        ' Only the record in the editor and its label change here.
        AktuellerKunde(1).Gesamtumsatz = Umsatz
        lbl_NK_Umsatz.Text = FormatNumber(Umsatz, 2)
    End Sub

#End Region

End Class
