Partial Public Class frm_Hauptform

    ''' <summary>
    ''' Fills ListView_Artikel from Artikelliste(1..MaxArtikelGeladen) as loaded; the array index is
    ''' kept in each item's Tag. Stock is shown for stock articles only (Lagerartikel = 1). In
    ''' presentation mode the purchase price column is left out.
    ''' </summary>
    Private Sub BefuelleArtikelListe()
        ' BeginUpdate stops the list from repainting while all columns and rows are rebuilt. The
        ' EndUpdate after the loop must run, or the list does not draw again.
        ListView_Artikel.BeginUpdate()
        With ListView_Artikel
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            ' The column order here must match the order of the SubItems.Add calls below. In
            ' presentation mode the EK column is left out both here and in every row, so the
            ' column count and the subitem count stay equal.
            .Columns.Add("Artikelnummer", 110, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 280, HorizontalAlignment.Left)
            .Columns.Add("Warengruppe", 100, HorizontalAlignment.Left)
            .Columns.Add("Einheit", 60, HorizontalAlignment.Left)
            .Columns.Add("VK netto", 90, HorizontalAlignment.Right)
            .Columns.Add("MwSt %", 60, HorizontalAlignment.Right)
            .Columns.Add("Bestand", 70, HorizontalAlignment.Right)
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("EK", 90, HorizontalAlignment.Right)
        End With

        ' MaxArtikelGeladen is -1 when the database could not be opened, so the loop does not run.
        For i As Integer = 1 To MaxArtikelGeladen
            ' Rows are read from index 1 up. Index 0 of Artikelliste is never shown by this loop.
            With Artikelliste(i)
                Dim l As ListViewItem = ListView_Artikel.Items.Add(.Artikelnummer)
                ' Other handlers read this Tag back as an Artikelliste index. For example, label
                ' printing uses CInt(Eintrag.Tag) for each selected row.
                l.Tag = i
                l.SubItems.Add(.Bezeichnung)
                l.SubItems.Add(.Warengruppe)
                l.SubItems.Add(.Einheit)
                ' FormatNumber with 2 decimals follows the current culture. For example, 1234.5
                ' becomes "1.234,50" under German settings. The price shown is the net single
                ' price.
                l.SubItems.Add(FormatNumber(.VK.Einzelpreis, 2))
                l.SubItems.Add(FormatNumber(.Steuersatz, 2))
                ' Non-stock articles still get an empty subitem. That keeps the following EK value
                ' in the EK column and not under Bestand.
                If .Lagerartikel = 1 Then l.SubItems.Add(FormatNumber(.Bestand, 2)) Else l.SubItems.Add("")
                If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.EK, 2))
            End With
        Next
        ListView_Artikel.EndUpdate()

        ZeigeAnzahlDatensaetze()
    End Sub

    ' Artikeleditor: True während die Felder aus AktuellerArtikel(1) befüllt werden, damit die
    ' TextChanged-Ereignisse dabei nichts zurückschreiben.
    Private NAFuellen As Boolean = False
    ''' <summary>
    ''' True when the editor was opened by the new-article button. It decides the editor title,
    ''' whether the duplicate-number check always runs, and whether saving may delete the record
    ''' under the old number.
    ''' </summary>
    Private ArtikelIstNeu As Boolean = False
    ' Nummer beim Öffnen des Editors; wird sie beim Bearbeiten geändert, wird der alte Satz ersetzt.
    Private ArtikelnummerVorBearbeitung As String = ""
    ' True: die Preisfelder zeigen Bruttopreise (Steuersatz über WG1).
    Private NABruttoAnzeige As Boolean = False
    ' Datei des Produktfotos, das in Panel_Bildbearbeitung bearbeitet wird.
    Private BildbearbeitungDatei As String = ""

#Region "Artikelliste"

    ''' <summary>
    ''' Save and cancel in the editor also call this handler to return to the list, so it must work
    ''' with any sender and EventArgs.
    ''' </summary>
    Private Sub btn_Artikel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Artikel.Click
        ' Artikel Button
        Me.SuspendLayout()
        ZeigeBereich(btn_Artikel, Panel_Artikel)
        ' "in Auftrag übernehmen" nur bei offenem Auftrag
        btn_ArtikelInAuftragUebernehmen.Visible = AuftragistOffen

        ' Beim ersten Besuch werden die Warengruppen und die Liste geladen, danach bleibt die letzte Liste.
        If ArtikelGeladen = False Then
            ' Groups are filled and the list is loaded only on the first visit. Later visits keep
            ' the last filtered list until something calls LadeArtikelliste.
            BefuelleComboMitWarengruppen(ComboBox_Warengruppe)
            LadeArtikelliste()
        End If

        ' ResumeLayout pairs the SuspendLayout at the top, so the panel switch is laid out once.
        Me.ResumeLayout()
        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Lädt die Artikel mit dem Suchtext, der Sortierung und dem Warengruppenfilter und zeigt sie.
    ''' </summary>
    Private Sub LadeArtikelliste()
        Me.Cursor = Cursors.WaitCursor
        ' The raw texts of the search box, sort combo and group combo are passed as they stand.
        ' BefuelleArtikelListe reads Artikelliste and MaxArtikelGeladen right after this call.
        LadeArtikelDatenbankFuerArtikelliste(txt_Suche.Text, ComboBox_ArtikelSortierung.Text, ComboBox_Warengruppe.Text)
        BefuelleArtikelListe()
        ' Setting this makes btn_Artikel_Click skip its reload on later visits.
        ArtikelGeladen = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The refresh button and a changed group selection share this handler, so picking a group
    ''' reloads the list at once.
    ''' </summary>
    Private Sub btn_Artikelaktualisieren_Click(sender As Object, e As EventArgs) Handles btn_Artikelaktualisieren.Click, ComboBox_Warengruppe.SelectedIndexChanged
        LadeArtikelliste()
    End Sub

    Private Sub ComboBox_Warengruppe_KeyUp(sender As Object, e As KeyEventArgs) Handles ComboBox_Warengruppe.KeyUp
        ' Enter reloads as well, which covers a group typed into the combo without a selection
        ' change.
        If e.KeyCode = Keys.Enter Then LadeArtikelliste()
    End Sub

    Private Sub btn_ArtikelsucheLoeschen_Click(sender As Object, e As EventArgs) Handles btn_ArtikelsucheLoeschen.Click
        txt_Suche.Text = ""
        ComboBox_Warengruppe.Text = ""
        LadeArtikelliste()
    End Sub

    Private Sub ListView_Artikel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Artikel.SelectedIndexChanged
        ' In this file a result of 0 is treated as no selected article, and any other value as an
        ' Artikelliste index.
        Dim i As Integer = GewaehlterEintrag(ListView_Artikel)
        ' Die im Designer gesperrten Menüpunkte gelten nur für einen markierten Artikel.
        menue_Artikel_bearbeiten.Enabled = (i <> 0)
        menue_Artikel_loeschen.Enabled = (i <> 0)
        ' Adding to an order needs both a selected article and an open order. Both sides of And
        ' are evaluated.
        menue_Artikel_zuAuftragHinzu.Enabled = (i <> 0 And AuftragistOffen)
        If i = 0 Then Exit Sub
        With Artikelliste(i)
            lbl_ArtikeltextVorschau.Text = .Bezeichnung
            RichTextBox_ArtikelVorschau.Text = .Zusatztext
            lbl_ArtikelNummerInVorschau.Text = .Artikelnummer
            lbl_ArtikelVorschauVK.Text = "€" & FormatNumber(.VK.Einzelpreis, 2)
            ' The preview shows stock with 0 decimals, so 12.6 becomes "13 Stück". Non-stock
            ' articles show "-".
            If .Lagerartikel = 1 Then lbl_ArtikelVorschauLager.Text = FormatNumber(.Bestand, 0) & " " & .Einheit Else lbl_ArtikelVorschauLager.Text = "-"
            lbl_ArtikelVorschauGarantie.Text = .GarantieMonate.ToString & " Monate"
            ' Produktfotos\<Artikelnummer>_1.jpg bis _4.jpg
            Dim Bilder() As PictureBox = {PictureBox_ArtikelVorschauBild1, PictureBox_ArtikelVorschauBild2, PictureBox_ArtikelVorschauBild3, PictureBox_ArtikelVorschauBild4}
            ' Slots without a file get their image cleared and are hidden. Otherwise a photo of
            ' the previously selected article would stay visible.
            For b As Integer = 0 To 3
                ' For article "A100" and b = 0 this is <data folder>\Produktfotos\A100_1.jpg. Only
                ' the .jpg extension is tried, which is why dropped .jpeg files are renamed to
                ' .jpg.
                Dim Datei As String = IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos", .Artikelnummer & "_" & (b + 1).ToString & ".jpg")
                If IO.File.Exists(Datei) Then
                    Bilder(b).Image = LadeBildOhneSperre(Datei)
                    Bilder(b).Visible = True
                Else
                    Bilder(b).Image = Nothing
                    Bilder(b).Visible = False
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Lädt ein Bild über eine Kopie im Speicher, damit die Datei nicht gesperrt bleibt.
    ''' </summary>
    Private Function LadeBildOhneSperre(Datei As String) As Image
        ' All bytes are read first, so the file handle is closed before the image exists. The file
        ' can then be overwritten or deleted by the photo editor. Image.FromStream needs its
        ' stream for the image's lifetime, so the MemoryStream is not disposed here.
        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Datei)))
    End Function

    Private Sub ListView_Artikel_KeyUp(sender As Object, e As KeyEventArgs) Handles ListView_Artikel.KeyUp
        ' Enter opens the editor and Delete asks to delete, reusing the button handlers. The
        ' KeyEventArgs is passed as their EventArgs.
        If e.KeyCode = Keys.Enter Then btn_ArtikelBearbeiten_Click(sender, e)
        If e.KeyCode = Keys.Delete Then btn_ArtikelLoeschen_Click(sender, e)
    End Sub

    Private Sub btn_neuerArtikel_Click(sender As Object, e As EventArgs) Handles btn_neuerArtikel.Click, menue_Artikel_neu.Click
        ' ReDim gives a fresh array with slots 0 and 1 and all fields at default values. A new
        ' article starts with zero prices, zero flags and empty texts apart from the fields set
        ' below.
        ReDim AktuellerArtikel(1)
        With AktuellerArtikel(1)
            .Artikelnummer = GeneriereNeueArtikelnummer()
            .Bezeichnung = ""
            .Stueckliste = ""
            .Einheit = "Stück"
        End With
        ' This must be set before ZeigeArtikelImEditor, which reads it for the title and the
        ' number label.
        ArtikelIstNeu = True
        ZeigeArtikelImEditor()
    End Sub

    Private Sub btn_ArtikelBearbeiten_Click(sender As Object, e As EventArgs) Handles btn_ArtikelBearbeiten.Click, menue_Artikel_bearbeiten.Click, ListView_Artikel.DoubleClick
        Dim i As Integer = GewaehlterEintrag(ListView_Artikel)
        If i = 0 Then Exit Sub
        ' This loads the full record into AktuellerArtikel(1) by article number, with an empty
        ' second argument. The parts list passes its input as both arguments so that an EAN is
        ' also accepted.
        LadeEinzelArtikelInfo(Artikelliste(i).Artikelnummer, "")
        ArtikelIstNeu = False
        ZeigeArtikelImEditor()
    End Sub

    Private Sub btn_ArtikelLoeschen_Click(sender As Object, e As EventArgs) Handles btn_ArtikelLoeschen.Click, menue_Artikel_loeschen.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Artikel)
        If i = 0 Then Exit Sub
        If MessageBox.Show("Soll der Artikel " & Artikelliste(i).Artikelnummer & " (" & Artikelliste(i).Bezeichnung & ") wirklich gelöscht werden?", "Artikel löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' After the delete the list is reloaded. The removed row disappears, and the Tags
            ' again match the new Artikelliste indexes.
            LoescheArtikelAusDerDatenbank(Artikelliste(i).Artikelnummer)
            LadeArtikelliste()
        End If
    End Sub

    ''' <summary>
    ''' Übernimmt den markierten Artikel als neue Position in den offenen Auftrag.
    ''' </summary>
    Private Sub btn_ArtikelInAuftragUebernehmen_Click(sender As Object, e As EventArgs) Handles btn_ArtikelInAuftragUebernehmen.Click, menue_Artikel_zuAuftragHinzu.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Artikel)
        If i = 0 Or AuftragistOffen = False Then Exit Sub
        ' The full record is loaded into AktuellerArtikel(1) first. This replaces whatever article
        ' the editor last held there.
        LadeEinzelArtikelInfo(Artikelliste(i).Artikelnummer, "")
        ' Both values are set before FuegeEinzelArtikelZumAuftragHinzu and the following button
        ' handler run, so they must stay ahead of those calls.
        AuftragsPosInBearbeitung = 0
        ComboBox_PositionArt.SelectedIndex = 0
        FuegeEinzelArtikelZumAuftragHinzu()
        btn_ArtNeuUebernehmen_Click(sender, e)
        ' The order view is redrawn last, after the position has been added.
        ZeigeAuftragInForm()
    End Sub

    Private Sub menue_Artikel_zuSchnellverkaufhinzu_Click(sender As Object, e As EventArgs) Handles menue_Artikel_zuSchnellverkaufhinzu.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Artikel)
        If i = 0 Then Exit Sub
        ' Farbflag 1 (rot); die Farbe wird an der Schnelltaste geändert.
        ZuSchnellVerkaufHinzufuegen(Artikelliste(i).Artikelnummer, 1)
        ' The loaded list entry is updated in memory, so it matches the database without a reload.
        Artikelliste(i).Schnellverkauf = 1
        ' Quick-sale buttons are rebuilt only while their panel is visible.
        If Panel_Schnellverkauf.Visible = True Then ErstelleSchnelltasten()
    End Sub

    ''' <summary>
    ''' Etiketten der markierten Artikel: Anzahl und Layout werden in frm_Etikettendruck gewählt.
    ''' </summary>
    Private Sub btn_etikettendrucken_Click(sender As Object, e As EventArgs) Handles btn_etikettendrucken.Click, ToolStripMenuItem1.Click
        If GewaehlterEintrag(ListView_Artikel) = 0 Then Exit Sub
        ' Defaults go into the shared values before the dialog: one label and the saved layout.
        ' The dialog may change both.
        Etikettenanzahl_Druck = 1
        EtikettenFormular_Druck = My.Settings.EtikettenLayout
        frm_Etikettendruck.ShowDialog()
        ' Anzahl 0 heißt abgebrochen.
        If Etikettenanzahl_Druck = 0 Then Exit Sub
        ' Every selected row is printed, not just the first, each with the same count and layout.
        ' Tag supplies the Artikelliste index.
        For Each Eintrag As ListViewItem In ListView_Artikel.SelectedItems
            EtikettenErstellen(My.Settings.Etikettendrucker, Artikelliste(CInt(Eintrag.Tag)).Bezeichnung, EtikettenFormular_Druck, Etikettenanzahl_Druck)
        Next
    End Sub

    Private Sub ArtikellisteAlsCSVSpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArtikellisteAlsCSVSpeichernToolStripMenuItem.Click
        ' The file name carries the current date in the culture's short date format.
        SpeichereListeAlsCSV(ListView_Artikel, "Artikelliste " & Now.ToShortDateString)
    End Sub

    Private Sub ArtikellisteDruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArtikellisteDruckenToolStripMenuItem.Click
        DruckeListeA4(ListView_Artikel, "Artikelliste")
    End Sub

#End Region

#Region "Artikelhistory"

    Private Sub ArtikelhistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArtikelhistoryToolStripMenuItem.Click
        Dim i As Integer = GewaehlterEintrag(ListView_Artikel)
        If i = 0 Then Exit Sub
        ' The loop below reads Artikelhistory(1..MaxPosInVorschau) after this call.
        LadeArtikelHistory(Artikelliste(i).Artikelnummer)
        With ListView_Artikelhistory
            .BeginUpdate()
            .Clear()
            .Columns.Add("Datum", 80, HorizontalAlignment.Center)
            .Columns.Add("Beleg", 100, HorizontalAlignment.Left)
            .Columns.Add("Art", 110, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 260, HorizontalAlignment.Left)
            .Columns.Add("Menge", 70, HorizontalAlignment.Right)
            .Columns.Add("VK", 90, HorizontalAlignment.Right)
            .Columns.Add("Normalpreis", 90, HorizontalAlignment.Right)
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("EK", 90, HorizontalAlignment.Right)
            ' Seriennummer comes after the optional EK column. The subitem order below follows the
            ' same rule, so the columns line up with or without presentation mode.
            .Columns.Add("Seriennummer", 150, HorizontalAlignment.Left)
            For x As Integer = 1 To MaxPosInVorschau
                With Artikelhistory(x)
                    Dim l As ListViewItem = ListView_Artikelhistory.Items.Add(.Datum.ToShortDateString)
                    l.SubItems.Add(.Beleg)
                    ' BelegArt is used as an index into AuftragsTypen to show the document type's
                    ' name.
                    l.SubItems.Add(AuftragsTypen(.BelegArt).Bezeichnung)
                    l.SubItems.Add(.Artikelbezeichnung)
                    l.SubItems.Add(FormatNumber(.Menge, 2))
                    l.SubItems.Add(FormatNumber(.VK, 2))
                    l.SubItems.Add(FormatNumber(.Normalpreis, 2))
                    If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.EK, 2))
                    l.SubItems.Add(.Seriennummer)
                End With
            Next
            .EndUpdate()
        End With
        ' This title is reused as the CSV file name and as the print subtitle, for example
        ' "Artikelhistory A100".
        lbl_ArtikelVerwaltungtitel.Text = "Artikelhistory " & Artikelliste(i).Artikelnummer
        Panel_Artikelhistory.Visible = True
        Panel_Artikelhistory.BringToFront()
        btn_ArtikelhistorySchließen.Visible = True
        frm_Hauptform_SizeChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub btn_ArtikelhistorySchließen_Click(sender As Object, e As EventArgs) Handles btn_ArtikelhistorySchließen.Click, ToolStripMenuItem15.Click
        Panel_Artikelhistory.Visible = False
        btn_ArtikelhistorySchließen.Visible = False
        ' Restores the title that the history view replaced.
        lbl_ArtikelVerwaltungtitel.Text = "Alle Artikel"
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        SpeichereListeAlsCSV(ListView_Artikelhistory, lbl_ArtikelVerwaltungtitel.Text)
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        DruckeListeA4(ListView_Artikelhistory, "Artikelhistory", lbl_ArtikelVerwaltungtitel.Text)
    End Sub

    ''' <summary>
    ''' Öffnet den Beleg der Zeile im Auftragseditor.
    ''' </summary>
    Private Sub ListView_Artikelhistory_DoubleClick(sender As Object, e As EventArgs) Handles ListView_Artikelhistory.DoubleClick
        If ListView_Artikelhistory.SelectedItems.Count = 0 Then Exit Sub
        ' Leaves when AuftragNochOffen returns True. Another order is loaded only when it returns
        ' False.
        If AuftragNochOffen() = True Then Exit Sub
        ' SubItems(1) is the Beleg column, and its text is passed as the order number to load.
        LadeAuftragUndPositionen(ListView_Artikelhistory.SelectedItems(0).SubItems(1).Text)
        OeffneGeladenenAuftrag()
    End Sub

#End Region

#Region "Artikeleditor"

    ''' <summary>
    ''' Zeigt AktuellerArtikel(1) in Panel_NeuerArtikel; ArtikelIstNeu ist vorher gesetzt.
    ''' </summary>
    Private Sub ZeigeArtikelImEditor()
        ' NAFuellen stays True for the whole fill. The field handlers exit early meanwhile, so
        ' text set by code does not write half-filled values back into AktuellerArtikel(1).
        NAFuellen = True
        Me.SuspendLayout()
        VersteckeAllePanels()
        btn_Artikel.BackColor = Farbe_ButtonsHell
        btn_Artikel.ForeColor = Farbe_ButtonTextGruen

        ' Both combos are refilled on each open, so groups and suppliers added since then appear.
        BefuelleComboMitWarengruppen(ComboBox_NAWG1)
        BefuelleComboMitLieferanten(ComboBox_NALieferant)

        With AktuellerArtikel(1)
            If ArtikelIstNeu = True Then
                lbl_ArtikelBearbeitenTitel.Text = "Neuer Artikel"
                lbl_NAArtikelnummer.Text = "neu, ungespeichert"
            Else
                lbl_ArtikelBearbeitenTitel.Text = "Artikel bearbeiten"
                lbl_NAArtikelnummer.Text = .Artikelnummer
            End If
            ' This is recorded for new and existing articles alike. The duplicate checks and the
            ' rename-on-save logic compare the current number against it.
            ArtikelnummerVorBearbeitung = .Artikelnummer

            TextBox_NAArtikelnummer.Text = .Artikelnummer
            TextBox_NABezeichnung.Text = .Bezeichnung
            TextBox_NAEAN.Text = .EAN
            ' Gespeichert ist das Kürzel, gezeigt die Bezeichnung der Warengruppe.
            ComboBox_NAWG1.Text = .Warengruppe
            ' If no group has this code, the combo keeps showing the stored code. For example,
            ' code "PC" of a group named "Computer" is shown as "Computer".
            For i As Integer = 1 To MaxWarenGruppenGeladen
                If Warengruppen(i).Kuerzel = .Warengruppe Then ComboBox_NAWG1.Text = Warengruppen(i).Bezeichnung
            Next
            TextBox_NAWG2.Text = .Warengruppe2
            TextBox_Artikeltext.Text = .Zusatztext
            ' WebText may be stored as RTF or as plain text, and the prefix test picks the
            ' matching property. Assigning non-RTF text to Rtf would raise an exception.
            If Microsoft.VisualBasic.Left(.WebText, 5) = "{\rtf" Then RichTextBox_webtext.Rtf = .WebText Else RichTextBox_webtext.Text = .WebText
            RichTextBox_webkurztext.Text = .WebKurzText

            TextBox_NAHerstellernummer.Text = .Herstellerbezeichnung
            TextBox_NAGarantie.Text = .GarantieMonate.ToString
            ComboBox_NAEinheit.Text = .Einheit
            TextBox_NAGewicht.Text = .Gewicht.ToString
            ' Numeric flags map to check marks: 1 means checked. Schnellverkauf counts as checked
            ' for any non-zero colour value.
            CheckBox_NALagerartikel.Checked = (.Lagerartikel = 1)
            TextBox_NALagerstand.Text = .Bestand.ToString
            TextBox_NAMindestlagerstand.Text = .Mindestbestand.ToString
            ComboBox_NALieferant.Text = .LieferantenName
            TextBox_NABestellnummer.Text = .lieferantartikelnummer
            TextBox_NAMindestbestellmenge.Text = .LieferantBestellmenge.ToString
            TextBox_NALieferzeit.Text = .Lieferzeit.ToString
            checkbox_NAWebaktiv.Checked = (.Web = 1)
            TextBox_NAOnlineLagerstand.Text = .WebBestand.ToString
            TextBox_NAOnlineReihung.Text = .WebWert.ToString
            TextBox_NAOnlineFlag.Text = .WebFlag
            checkbox_NAgesperrt.Checked = (.gesperrt = 1)
            CheckBox_NAKeinRabatt.Checked = (.keinRabatt = 1)
            CheckBox_NASchnellverkauf.Checked = (.Schnellverkauf <> 0)
        End With
        ' The gross or net display follows the checkbox as it currently stands, so the choice
        ' carries over between articles. It must be set before ZeigeArtikelPreise uses the factor.
        NABruttoAnzeige = CheckBox_NABruttoPreiseZeigen.Checked
        ZeigeArtikelPreise()
        ZeigeKalkulation()
        ' Runs while NAFuellen is still True, like all other filling steps.
        StueckListeDeCodieren()

        ' Preise zuerst; Stückliste, Fotos und Bildbearbeitung über ihre Knöpfe.
        Panel_NAPreise.Visible = True
        panel_NAStueckliste.Visible = False
        Panel_NAShopbilder.Visible = False
        Panel_Bildbearbeitung.Visible = False
        ListBox_WG2.Visible = False
        ListView_EKListe.Visible = False
        ' Calling the text switcher with btn_ShowArtikelText as sender always opens the editor on
        ' the article text.
        btn_ShowArtikelText_Click(btn_ShowArtikelText, EventArgs.Empty)

        Panel_NeuerArtikel.BringToFront()
        Panel_NeuerArtikel.Visible = True
        Me.ResumeLayout()
        ' This is reset only after the fill, so from here on user edits are written back.
        NAFuellen = False
        TextBox_NABezeichnung.Focus()
    End Sub

    ''' <summary>
    ''' Faktor der Preisfelder: 1 für netto, 1 + Steuersatz für brutto.
    ''' </summary>
    Private Function NAPreisFaktor() As Double
        ' With Steuersatz 20 the factor is 1.2, so a net 10 is shown as 12,00. The rate comes from
        ' AktuellerArtikel(1), which a change of WG1 can alter.
        If NABruttoAnzeige = True Then Return 1 + AktuellerArtikel(1).Steuersatz / 100
        Return 1
    End Function

    Private Function NAPreisFelder() As TextBox()
        ' The fields run row by row (VK, then groups 1 to 3), each row holding the single price
        ' and three tier prices. Index i must match index i of NAPreiswerte, because every loop
        ' pairs them.
        Return {TextBox_NAPreis11, TextBox_NAPreis12, TextBox_NAPreis13, TextBox_NAPreis14,
                TextBox_NAPreis21, TextBox_NAPreis22, TextBox_NAPreis23, TextBox_NAPreis24,
                TextBox_NAPreis31, TextBox_NAPreis32, TextBox_NAPreis33, TextBox_NAPreis34,
                TextBox_NAPreis41, TextBox_NAPreis42, TextBox_NAPreis43, TextBox_NAPreis44}
    End Function

    ''' <summary>
    ''' Die vier Preisgruppen (Zeilen: VK, Preisgruppe 1 bis 3) mit Einzelpreis und drei Staffelpreisen
    ''' (Spalten) als Werte in der Reihenfolge von NAPreisFelder.
    ''' </summary>
    Private Function NAPreiswerte() As Double()
        With AktuellerArtikel(1)
            ' UebernehmeArtikelFelder writes the values back in exactly this order, index 0 to 15.
            Return {.VK.Einzelpreis, .VK.Staffelpreis1, .VK.Staffelpreis2, .VK.staffelpreis3,
                    .VK_Preisgruppe1.Einzelpreis, .VK_Preisgruppe1.Staffelpreis1, .VK_Preisgruppe1.Staffelpreis2, .VK_Preisgruppe1.staffelpreis3,
                    .VK_Preisgruppe2.Einzelpreis, .VK_Preisgruppe2.Staffelpreis1, .VK_Preisgruppe2.Staffelpreis2, .VK_Preisgruppe2.staffelpreis3,
                    .VK_Preisgruppe3.Einzelpreis, .VK_Preisgruppe3.Staffelpreis1, .VK_Preisgruppe3.Staffelpreis2, .VK_Preisgruppe3.staffelpreis3}
        End With
    End Function

    Private Sub ZeigeArtikelPreise()
        Dim Felder() As TextBox = NAPreisFelder()
        Dim Werte() As Double = NAPreiswerte()
        For i As Integer = 0 To 15
            ' For gross display at 20 %, a stored 8.3333 is shown as 10,00.
            Felder(i).Text = FormatNumber(Werte(i) * NAPreisFaktor(), 2)
        Next
        ' The purchase price is always shown net, without the factor.
        TextBox_NAEinkaufspreis.Text = FormatNumber(AktuellerArtikel(1).EK, 2)
        ' staffelmengen: die drei Mengen "ab Stück", durch ; getrennt
        Dim Mengen() As String = Split(AktuellerArtikel(1).staffelmengen & ";;", ";")
        TextBox_NAStaffel1.Text = Mengen(0)
        TextBox_NAStaffel2.Text = Mengen(1)
        TextBox_NAStaffel3.Text = Mengen(2)
    End Sub

    Private Function NAZahl(Text As String) As Double
        ' IsNumeric and CDbl use the current culture, so "12,50" is 12.5 under German settings.
        ' Empty or non-numeric text becomes 0.
        If IsNumeric(Text) Then Return CDbl(Text)
        Return 0
    End Function

    ''' <summary>
    ''' Schreibt alle Felder des Editors nach AktuellerArtikel(1). Ein Preisfeld, das noch den
    ''' gezeigten Wert trägt, lässt den gespeicherten Preis unverändert (keine Rundung durch die Anzeige).
    ''' </summary>
    Private Sub UebernehmeArtikelFelder()
        ' Ignores calls made while the editor is being filled by code.
        If NAFuellen = True Then Exit Sub
        Dim Felder() As TextBox = NAPreisFelder()
        Dim Werte() As Double = NAPreiswerte()
        ' Erst die Preise, solange der Faktor noch zum gezeigten Steuersatz passt.
        For i As Integer = 0 To 15
            ' A field counts as untouched when its text equals the stored value formatted with the
            ' current factor. In that case the unrounded value, such as 8.3333, is kept. Changed
            ' text is divided by the factor, so 12 typed at 20 % stores 10.
            If Felder(i).Text <> FormatNumber(Werte(i) * NAPreisFaktor(), 2) Then Werte(i) = NAZahl(Felder(i).Text) / NAPreisFaktor()
        Next
        With AktuellerArtikel(1)
            ' The write-back follows the NAPreiswerte order, so Werte(0..3) is VK and
            ' Werte(12..15) is group 3.
            .VK.Einzelpreis = Werte(0) : .VK.Staffelpreis1 = Werte(1) : .VK.Staffelpreis2 = Werte(2) : .VK.staffelpreis3 = Werte(3)
            .VK_Preisgruppe1.Einzelpreis = Werte(4) : .VK_Preisgruppe1.Staffelpreis1 = Werte(5) : .VK_Preisgruppe1.Staffelpreis2 = Werte(6) : .VK_Preisgruppe1.staffelpreis3 = Werte(7)
            .VK_Preisgruppe2.Einzelpreis = Werte(8) : .VK_Preisgruppe2.Staffelpreis1 = Werte(9) : .VK_Preisgruppe2.Staffelpreis2 = Werte(10) : .VK_Preisgruppe2.staffelpreis3 = Werte(11)
            .VK_Preisgruppe3.Einzelpreis = Werte(12) : .VK_Preisgruppe3.Staffelpreis1 = Werte(13) : .VK_Preisgruppe3.Staffelpreis2 = Werte(14) : .VK_Preisgruppe3.staffelpreis3 = Werte(15)
            ' The purchase price follows the same untouched-text rule, without a factor.
            If TextBox_NAEinkaufspreis.Text <> FormatNumber(.EK, 2) Then .EK = NAZahl(TextBox_NAEinkaufspreis.Text)
            ' Stored as "a;b;c" with trimmed parts, which is the format that ZeigeArtikelPreise
            ' splits.
            .staffelmengen = Trim(TextBox_NAStaffel1.Text) & ";" & Trim(TextBox_NAStaffel2.Text) & ";" & Trim(TextBox_NAStaffel3.Text)

            ' The number is trimmed here. The save button rejects an empty result.
            .Artikelnummer = Trim(TextBox_NAArtikelnummer.Text)
            .Bezeichnung = TextBox_NABezeichnung.Text
            .EAN = Trim(TextBox_NAEAN.Text)
            ' WG1: Bezeichnung oder Kürzel einer Warengruppe; sie bringt den Steuersatz mit.
            .Warengruppe = ComboBox_NAWG1.Text
            For i As Integer = 1 To MaxWarenGruppenGeladen
                ' A match on either the name or the code counts, and the first match wins. Without
                ' a match the typed text is stored as the group and Steuersatz stays unchanged.
                If Warengruppen(i).Bezeichnung = ComboBox_NAWG1.Text Or Warengruppen(i).Kuerzel = ComboBox_NAWG1.Text Then
                    .Warengruppe = Warengruppen(i).Kuerzel
                    .Steuersatz = Warengruppen(i).MWST
                    Exit For
                End If
            Next
            .Warengruppe2 = TextBox_NAWG2.Text
            .Zusatztext = TextBox_Artikeltext.Text
            ' An empty box stores "". Any other content is stored as RTF, even plain text, which
            ' the editor later recognises by the "{\rtf" prefix.
            If RichTextBox_webtext.Text = "" Then .WebText = "" Else .WebText = RichTextBox_webtext.Rtf
            .WebKurzText = RichTextBox_webkurztext.Text
            .Herstellerbezeichnung = TextBox_NAHerstellernummer.Text
            .GarantieMonate = NAZahl(TextBox_NAGarantie.Text)
            .Einheit = ComboBox_NAEinheit.Text
            .Gewicht = NAZahl(TextBox_NAGewicht.Text)
            If CheckBox_NALagerartikel.Checked Then .Lagerartikel = 1 Else .Lagerartikel = 0
            .Bestand = NAZahl(TextBox_NALagerstand.Text)
            .Mindestbestand = NAZahl(TextBox_NAMindestlagerstand.Text)
            .LieferantenName = ComboBox_NALieferant.Text
            ' The supplier number is cleared and then set from the matching name, where the last
            ' match wins. An unknown name leaves it empty.
            .Lieferant = ""
            For i As Integer = 1 To Lieferantenzaehler
                If LieferantenNamen(i) = ComboBox_NALieferant.Text Then .Lieferant = LieferantenNummern(i)
            Next
            .lieferantartikelnummer = TextBox_NABestellnummer.Text
            .LieferantBestellmenge = NAZahl(TextBox_NAMindestbestellmenge.Text)
            .Lieferzeit = NAZahl(TextBox_NALieferzeit.Text)
            If checkbox_NAWebaktiv.Checked Then .Web = 1 Else .Web = 0
            .WebBestand = NAZahl(TextBox_NAOnlineLagerstand.Text)
            .WebWert = NAZahl(TextBox_NAOnlineReihung.Text)
            .WebFlag = TextBox_NAOnlineFlag.Text
            If checkbox_NAgesperrt.Checked Then .gesperrt = 1 Else .gesperrt = 0
            If CheckBox_NAKeinRabatt.Checked Then .keinRabatt = 1 Else .keinRabatt = 0
            ' Eine schon gewählte Tastenfarbe bleibt erhalten.
            If CheckBox_NASchnellverkauf.Checked = False Then
                .Schnellverkauf = 0
            ' Unchecked stores 0. Checked keeps an existing colour such as 3, and turns 0 into 1.
            ElseIf .Schnellverkauf = 0 Then
                .Schnellverkauf = 1
            End If
        End With
    End Sub

    Private Sub ZeigeKalkulation()
        With AktuellerArtikel(1)
            ' Net 10 at 20 % gives "Bruttopreis 12,00".
            Dim Text As String = "Bruttopreis " & FormatNumber(.VK.Einzelpreis * (1 + .Steuersatz / 100), 2) & vbNewLine
            Text &= "Steuersatz: " & FormatNumber(.Steuersatz, 2) & " %" & vbNewLine
            ' Markup on the purchase price: EK 8 and VK 10 give 100 / 8 × 2 = "25%". The line is
            ' skipped when EK is 0, so there is no division by zero.
            If .EK <> 0 Then Text &= "Aufschlag: " & FormatNumber(100 / .EK * (.VK.Einzelpreis - .EK), 0) & "% " & vbNewLine
            ' The net margin. With EK 0 it equals the net single price.
            Text &= "Erlös: " & FormatNumber(.VK.Einzelpreis - .EK, 2)
            lbl_NAKalkulation.Text = Text
            ' The warning label appears only for a tax rate of exactly 0.
            lbl_SteuersatzNull.Visible = (.Steuersatz = 0)
        End With
    End Sub

    ''' <summary>
    ''' Gemeinsamer Handler der Editorfelder: Inhalt nach AktuellerArtikel(1) übernehmen und die
    ''' Kalkulation neu zeigen.
    ''' </summary>
    Private Sub NAFeld_Geaendert(sender As Object, e As EventArgs) Handles TextBox_NABezeichnung.LostFocus, TextBox_NAEAN.LostFocus, TextBox_NAGarantie.LostFocus, TextBox_NAGewicht.LostFocus,
            TextBox_NAHerstellernummer.LostFocus, TextBox_NALagerstand.LostFocus, TextBox_NALieferzeit.LostFocus, TextBox_NAMindestbestellmenge.LostFocus, TextBox_NAMindestlagerstand.LostFocus,
            TextBox_NAOnlineFlag.LostFocus, TextBox_NAOnlineLagerstand.LostFocus, TextBox_NAOnlineReihung.LostFocus, TextBox_NABestellnummer.LostFocus, TextBox_NAWG2.LostFocus,
            ComboBox_NAEinheit.LostFocus, ComboBox_NALieferant.LostFocus, ComboBox_NAWG1.LostFocus, ComboBox_NAWG1.KeyUp,
            TextBox_Artikeltext.LostFocus, TextBox_Artikeltext.KeyUp, RichTextBox_webtext.LostFocus, RichTextBox_webtext.KeyUp, RichTextBox_webkurztext.LostFocus,
            TextBox_NAArtikelnummer.TextChanged, TextBox_NAEinkaufspreis.TextChanged, TextBox_NAMindestbestellmenge.TextChanged, TextBox_NAWG2.TextChanged,
            CheckBox_NAKeinRabatt.Click, CheckBox_NALagerartikel.Click, CheckBox_NASchnellverkauf.Click, checkbox_NAWebaktiv.Click, checkbox_NAgesperrt.Click
        ' This one handler serves LostFocus, KeyUp, TextChanged and Click events. TextChanged on
        ' the article number writes it back on every keystroke.
        If NAFuellen = True Then Exit Sub
        ' Fields are taken over first, so the calculation below sees the new values.
        UebernehmeArtikelFelder()
        ZeigeKalkulation()
    End Sub

    ''' <summary>
    ''' Preis- und Staffelfelder: übernehmen und einheitlich formatiert neu zeigen.
    ''' </summary>
    Private Sub NAPreisfeld_LostFocus(sender As Object, e As EventArgs) Handles TextBox_NAPreis11.LostFocus, TextBox_NAPreis12.LostFocus, TextBox_NAPreis13.LostFocus, TextBox_NAPreis14.LostFocus,
            TextBox_NAPreis21.LostFocus, TextBox_NAPreis22.LostFocus, TextBox_NAPreis23.LostFocus, TextBox_NAPreis24.LostFocus,
            TextBox_NAPreis31.LostFocus, TextBox_NAPreis32.LostFocus, TextBox_NAPreis33.LostFocus, TextBox_NAPreis34.LostFocus,
            TextBox_NAPreis41.LostFocus, TextBox_NAPreis42.LostFocus, TextBox_NAPreis43.LostFocus, TextBox_NAPreis44.LostFocus,
            TextBox_NAStaffel1.LostFocus, TextBox_NAStaffel2.LostFocus, TextBox_NAStaffel3.LostFocus, TextBox_NAEinkaufspreis.LostFocus
        If NAFuellen = True Then Exit Sub
        UebernehmeArtikelFelder()
        ' The guard around the redisplay matters because TextBox_NAEinkaufspreis.TextChanged is
        ' wired to NAFeld_Geaendert. Without it, reformatting would trigger another write-back.
        NAFuellen = True
        ZeigeArtikelPreise()
        ' The prices are now shown in a uniform format, and the guard is lifted before the
        ' calculation refreshes.
        NAFuellen = False
        ZeigeKalkulation()
    End Sub

    Private Sub CheckBox_NABruttoPreiseZeigen_Click(sender As Object, e As EventArgs) Handles CheckBox_NABruttoPreiseZeigen.Click
        ' Die Felder noch mit der bisherigen Anzeige lesen, dann umschalten.
        UebernehmeArtikelFelder()
        ' Switching only after the take-over means the fields were read with the old factor.
        NABruttoAnzeige = CheckBox_NABruttoPreiseZeigen.Checked
        NAFuellen = True
        ZeigeArtikelPreise()
        NAFuellen = False
    End Sub

    ''' <summary>
    ''' Eine schon vergebene Artikelnummer wird abgelehnt und die vorige wieder eingesetzt.
    ''' </summary>
    Private Sub TextBox_NAArtikelnummer_LostFocus(sender As Object, e As EventArgs) Handles TextBox_NAArtikelnummer.LostFocus
        If NAFuellen = True Then Exit Sub
        Dim Nummer As String = Trim(TextBox_NAArtikelnummer.Text)
        ' An unchanged number on an existing article is not checked, so it does not count as its
        ' own duplicate. Any result above 0 counts as taken.
        If (ArtikelIstNeu Or Nummer <> ArtikelnummerVorBearbeitung) And ExistiertDieseArtikelnummerBereits(Nummer) > 0 Then
            MessageBox.Show("Die Artikelnummer " & Nummer & " ist bereits vergeben!", "Artikelnummer vergeben", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Setting the text fires TextChanged, and NAFeld_Geaendert then writes the old number
            ' back into AktuellerArtikel(1).
            TextBox_NAArtikelnummer.Text = ArtikelnummerVorBearbeitung
        End If
    End Sub

    Private Sub CheckBox_NALagerartikel_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_NALagerartikel.CheckedChanged
        ' This also runs when ZeigeArtikelImEditor sets Checked, so the stock boxes match the
        ' loaded article.
        TextBox_NALagerstand.Enabled = CheckBox_NALagerartikel.Checked
        TextBox_NAMindestlagerstand.Enabled = CheckBox_NALagerartikel.Checked
    End Sub

    Private Sub checkbox_NAgesperrt_CheckedChanged(sender As Object, e As EventArgs) Handles checkbox_NAgesperrt.CheckedChanged
        If checkbox_NAgesperrt.Checked Then checkbox_NAgesperrt.ForeColor = Color.Red Else checkbox_NAgesperrt.ForeColor = Color.FromArgb(64, 64, 64)
    End Sub

    Private Sub btn_NASpeichern_Click(sender As Object, e As EventArgs) Handles btn_NASpeichern.Click
        ' All fields are collected first, so both checks below see the current entries.
        UebernehmeArtikelFelder()
        Dim Nummer As String = AktuellerArtikel(1).Artikelnummer
        If Nummer = "" Then
            MessageBox.Show("Bitte eine Artikelnummer eingeben!", "Artikelnummer fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Repeats the LostFocus rule, because TextChanged can store a number without that check
        ' having run.
        If (ArtikelIstNeu Or Nummer <> ArtikelnummerVorBearbeitung) And ExistiertDieseArtikelnummerBereits(Nummer) > 0 Then
            MessageBox.Show("Die Artikelnummer " & Nummer & " ist bereits vergeben!", "Artikelnummer vergeben", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        SpeichereAktuellenArtikel()
        ' Geänderte Nummer: der Satz unter der alten Nummer wird ersetzt.
        If ArtikelIstNeu = False And Nummer <> ArtikelnummerVorBearbeitung Then LoescheArtikelAusDerDatenbank(ArtikelnummerVorBearbeitung)
        ArtikelIstNeu = False
        ' After saving, the editor treats the article as an existing one with its new number.
        ArtikelnummerVorBearbeitung = Nummer
        btn_Artikel_Click(sender, e)
        ' The explicit reload is needed because btn_Artikel_Click reloads only on the first visit.
        LadeArtikelliste()
    End Sub

    Private Sub btn_NAAbbrechen_Click(sender As Object, e As EventArgs) Handles btn_NAAbbrechen.Click
        ' Cancel returns to the list without saving. Edits remain only in AktuellerArtikel(1).
        btn_Artikel_Click(sender, e)
    End Sub

    Private Sub Panel_NeuerArtikel_Click(sender As Object, e As EventArgs) Handles Panel_NeuerArtikel.Click
        ' A click on the panel background closes both pop-up lists.
        ListBox_WG2.Visible = False
        ListView_EKListe.Visible = False
    End Sub

    Private Sub btn_NApreise_Click(sender As Object, e As EventArgs) Handles btn_NApreise.Click
        Panel_NAPreise.Visible = True
        panel_NAStueckliste.Visible = False
        Panel_NAShopbilder.Visible = False
    End Sub

    ''' <summary>
    ''' Einkaufspreise aus den Bestellungen dieses Artikels; ein Klick übernimmt den EK.
    ''' </summary>
    Private Sub btn_ErmittleEK_Click(sender As Object, e As EventArgs) Handles btn_ErmittleEK.Click
        ' The loop below reads Bestellungen(1..AnzahlBestellungenGeladen). Entries with an empty
        ' article number are skipped.
        LadeArtikelEKAusBestellungen(AktuellerArtikel(1).Artikelnummer)
        With ListView_EKListe
            .Clear()
            .Columns.Add("Datum", 80, HorizontalAlignment.Center)
            .Columns.Add("Menge", 60, HorizontalAlignment.Right)
            .Columns.Add("EK", 80, HorizontalAlignment.Right)
            For i As Integer = 1 To AnzahlBestellungenGeladen
                If Bestellungen(i).Artikelnummer <> "" Then
                    Dim l As ListViewItem = .Items.Add(Bestellungen(i).Bestelldatum.ToShortDateString)
                    l.SubItems.Add(FormatNumber(Bestellungen(i).Menge, 2))
                    l.SubItems.Add(FormatNumber(Bestellungen(i).EK, 2))
                End If
            Next
            .Visible = True
            .BringToFront()
        End With
    End Sub

    Private Sub ListView_EKListe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_EKListe.SelectedIndexChanged
        If ListView_EKListe.SelectedItems.Count = 0 Then Exit Sub
        ' SubItems(2) is the formatted EK text. Setting it fires TextChanged, and calling
        ' NAPreisfeld_LostFocus then takes it over and reformats it.
        TextBox_NAEinkaufspreis.Text = ListView_EKListe.SelectedItems(0).SubItems(2).Text
        ListView_EKListe.Visible = False
        NAPreisfeld_LostFocus(sender, e)
    End Sub

    ''' <summary>
    ''' WG 2: Doppelklick zeigt die Warengruppen, die gewählte wird mit ihrem Kürzel angefügt.
    ''' </summary>
    Private Sub TextBox_NAWG2_DoubleClick(sender As Object, e As EventArgs) Handles TextBox_NAWG2.DoubleClick
        ListBox_WG2.Items.Clear()
        For i As Integer = 1 To MaxWarenGruppenGeladen
            ' Groups with an empty name are not offered.
            If Warengruppen(i).Bezeichnung <> "" Then ListBox_WG2.Items.Add(Warengruppen(i).Bezeichnung)
        Next
        ListBox_WG2.Visible = True
        ListBox_WG2.BringToFront()
    End Sub

    Private Sub ListBox_WG2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_WG2.SelectedIndexChanged
        If ListBox_WG2.SelectedIndex < 0 Then Exit Sub
        For i As Integer = 1 To MaxWarenGruppenGeladen
            If Warengruppen(i).Bezeichnung = ListBox_WG2.SelectedItem.ToString Then
                ' With "PC" already present, picking a group with code "NB" gives "PC;NB".
                ' TextChanged then stores Warengruppe2.
                If TextBox_NAWG2.Text = "" Then TextBox_NAWG2.Text = Warengruppen(i).Kuerzel Else TextBox_NAWG2.Text &= ";" & Warengruppen(i).Kuerzel
                Exit For
            End If
        Next
        ListBox_WG2.Visible = False
    End Sub

    ''' <summary>
    ''' Zeigt einen der drei Texte: Artikeltext, Webshop-Kurztext oder Webshop-Langtext (RTF).
    ''' </summary>
    Private Sub btn_ShowArtikelText_Click(sender As Object, e As EventArgs) Handles btn_ShowArtikelText.Click, btn_ShowWebkurztext.Click, btn_ShowWebtext.Click
        ' Exactly one box is shown, chosen by which button the sender is. Any other sender would
        ' hide all three.
        TextBox_Artikeltext.Visible = (sender Is btn_ShowArtikelText)
        RichTextBox_webkurztext.Visible = (sender Is btn_ShowWebkurztext)
        RichTextBox_webtext.Visible = (sender Is btn_ShowWebtext)
        If sender Is btn_ShowArtikelText Then Label_NAArtikeltext.Text = "Artikeltext:"
        If sender Is btn_ShowWebkurztext Then Label_NAArtikeltext.Text = "Webkurztext:"
        If sender Is btn_ShowWebtext Then Label_NAArtikeltext.Text = "Webtext:"
    End Sub

    ''' <summary>
    ''' Fett, kursiv, unterstrichen schalten die Schrift der Auswahl im Webshop-Langtext um.
    ''' </summary>
    Private Sub btn_NABold_Click(sender As Object, e As EventArgs) Handles btn_NABold.Click, btn_NAitalic.Click, btn_NAUnderline.Click
        Dim Stil As FontStyle = FontStyle.Bold
        If sender Is btn_NAitalic Then Stil = FontStyle.Italic
        If sender Is btn_NAUnderline Then Stil = FontStyle.Underline
        ' The web text is brought to the front so the formatting change is visible.
        btn_ShowArtikelText_Click(btn_ShowWebtext, e)
        With RichTextBox_webtext
            ' Bei gemischter Auswahl ist SelectionFont Nothing.
            Dim Schrift As Font = .SelectionFont
            If Schrift Is Nothing Then Schrift = .Font
            ' Xor toggles only the chosen style and keeps the others. For example, Bold+Italic Xor
            ' Bold leaves Italic.
            .SelectionFont = New Font(Schrift, Schrift.Style Xor Stil)
            .Focus()
        End With
        ' Stores the new RTF into WebText.
        UebernehmeArtikelFelder()
    End Sub

    Private Sub btn_NAFarbeAendern_Click(sender As Object, e As EventArgs) Handles btn_NAFarbeAendern.Click
        Dim Farbwahl As New ColorDialog
        Farbwahl.Color = Panel_NAFarbe.BackColor
        ' Cancelling the dialog changes nothing.
        If Farbwahl.ShowDialog() <> DialogResult.OK Then Exit Sub
        Panel_NAFarbe.BackColor = Farbwahl.Color
        btn_ShowArtikelText_Click(btn_ShowWebtext, e)
        ' The colour applies to the current selection only.
        RichTextBox_webtext.SelectionColor = Farbwahl.Color
        UebernehmeArtikelFelder()
    End Sub

    Private Sub btn_NARTFloeschen_Click(sender As Object, e As EventArgs) Handles btn_NARTFloeschen.Click
        Dim Text As String = RichTextBox_webtext.Text
        RichTextBox_webtext.Clear()
        ' Taking the plain text, clearing and setting it again drops all RTF formatting.
        RichTextBox_webtext.Text = Text
        UebernehmeArtikelFelder()
    End Sub

    ''' <summary>
    ''' Legt eine Wiedervorlage in 7 Tagen mit der Artikelnummer als Referenz an.
    ''' </summary>
    Private Sub btn_WiedervorlageArtikel_Click(sender As Object, e As EventArgs) Handles btn_WiedervorlageArtikel.Click
        ' Platz 0 wird von LadeWiedervorlagen nicht belegt.
        With Wiedervorlagen(0)
            .Nummer = 0
            ' The text form uses the fixed "dd.MM.yyyy" pattern, whatever the culture. The date
            ' form is stored separately.
            .Faelligkeit = Now.AddDays(7).ToString("dd.MM.yyyy")
            .FaelligkeitAlsDatum = Now.AddDays(7).Date
            .Kategorie = "Artikel"
            .Referenz = AktuellerArtikel(1).Artikelnummer
            .Titel = "Artikel " & AktuellerArtikel(1).Artikelnummer & " " & AktuellerArtikel(1).Bezeichnung
            .Inhalt = ""
            .Bearbeiter = Mitarbeiter(AktuellerBenutzer).Name
            .erstelltam = Now
            .flag = 0
            .erledigt = False
        End With
        SpeichereWiedervorlage(0)
        ' The flag is reset after saving, so code that checks it sees the reminders as not loaded.
        WiederVorlagenGeladen = False
        MessageBox.Show("Wiedervorlage für den " & Now.AddDays(7).ToShortDateString & " angelegt.", "Wiedervorlage", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Stückliste"

    Private Sub btn_NAStuecklisteBearbeiten_Click(sender As Object, e As EventArgs) Handles btn_NAStuecklisteBearbeiten.Click
        panel_NAStueckliste.Visible = True
        panel_NAStueckliste.BringToFront()
        Panel_NAPreise.Visible = False
        Panel_NAShopbilder.Visible = False
        ' Shows the parts list, hiding the prices and photos panels.
        ZeigeStueckliste()
    End Sub

    ''' <summary>
    ''' Zeigt Stueckliste(1..100) (Positionen mit Menge 0 sind leer); der Index steht im Tag.
    ''' </summary>
    Private Sub ZeigeStueckliste()
        With ListView_Stueckliste
            .BeginUpdate()
            .Clear()
            .Columns.Add("Artikelnummer", 110, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 250, HorizontalAlignment.Left)
            .Columns.Add("Menge", 60, HorizontalAlignment.Right)
            .Columns.Add("Einheit", 60, HorizontalAlignment.Left)
            .Columns.Add("EK", 80, HorizontalAlignment.Right)
            .Columns.Add("MwSt %", 60, HorizontalAlignment.Right)
            .Columns.Add("Gewicht", 60, HorizontalAlignment.Right)
            ' The list has a fixed 100 slots, and a slot with Menge 0 is free. The Tag holds the
            ' slot index, which StuecklisteGeaendert uses to restore the selection.
            For x As Integer = 1 To 100
                If Stueckliste(x).Menge <> 0 Then
                    Dim l As ListViewItem = .Items.Add(Stueckliste(x).Artikelnummer)
                    l.Tag = x
                    l.SubItems.Add(Stueckliste(x).bezeichnung)
                    l.SubItems.Add(FormatNumber(Stueckliste(x).Menge, 2))
                    l.SubItems.Add(Stueckliste(x).Einheit)
                    l.SubItems.Add(FormatNumber(Stueckliste(x).ek, 2))
                    l.SubItems.Add(FormatNumber(Stueckliste(x).steuersatz, 2))
                    l.SubItems.Add(FormatNumber(Stueckliste(x).gewicht, 2))
                End If
            Next
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Nach jeder Änderung: in AktuellerArtikel(1).Stueckliste codieren und neu zeigen; die
    ''' gewählte Position bleibt markiert.
    ''' </summary>
    Private Sub StuecklisteGeaendert(Optional Position As Integer = 0)
        ' The list is encoded before it is redrawn, so AktuellerArtikel(1).Stueckliste already
        ' holds the change.
        StueckListeCodieren()
        ZeigeStueckliste()
        For Each l As ListViewItem In ListView_Stueckliste.Items
            ' The default Position 0 matches no Tag (1..100), so after a delete nothing is
            ' selected.
            If CInt(l.Tag) = Position Then l.Selected = True
        Next
    End Sub

    Private Sub btn_SLNeuePosition_Click(sender As Object, e As EventArgs) Handles btn_SLNeuePosition.Click
        Dim Nummer As String = InputBox("Artikelnummer oder EAN des Teils:", "neue Position")
        ' InputBox also returns "" on Cancel.
        If Nummer = "" Then Exit Sub
        ' LadeEinzelArtikelInfo lädt nach AktuellerArtikel(1): der Artikel im Editor wird gemerkt.
        Dim ArtikelImEditor As ArtikelStructure = AktuellerArtikel(1)
        LadeEinzelArtikelInfo(Nummer, Nummer)
        Dim Teil As ArtikelStructure = AktuellerArtikel(1)
        AktuellerArtikel(1) = ArtikelImEditor
        ' The code treats the name "n/a" as article not found.
        If Teil.Bezeichnung = "n/a" Then
            MessageBox.Show("Der Artikel " & Nummer & " wurde nicht gefunden!", "Artikel nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        For x As Integer = 1 To 100
            ' The part goes into the first free slot. When all 100 are in use, the loop ends
            ' without adding anything.
            If Stueckliste(x).Menge = 0 Then
                Stueckliste(x).Artikelnummer = Teil.Artikelnummer
                Stueckliste(x).bezeichnung = Teil.Bezeichnung
                ' A new part starts at quantity 1. Its price, tax, unit and weight are copied as
                ' they are now and are not refreshed later.
                Stueckliste(x).Menge = 1
                Stueckliste(x).ek = Teil.EK
                Stueckliste(x).steuersatz = Teil.Steuersatz
                Stueckliste(x).Einheit = Teil.Einheit
                Stueckliste(x).gewicht = Teil.Gewicht
                StuecklisteGeaendert(x)
                Exit For
            End If
        Next
    End Sub

    Private Sub btn_SLPosLoeschen_Click(sender As Object, e As EventArgs) Handles btn_SLPosLoeschen.Click
        Dim x As Integer = GewaehlterEintrag(ListView_Stueckliste)
        If x = 0 Then Exit Sub
        ' Menge 0 frees the slot. Its other fields stay but are ignored.
        Stueckliste(x).Menge = 0
        StuecklisteGeaendert()
    End Sub

    Private Sub btn_SLPlus_Click(sender As Object, e As EventArgs) Handles btn_SLPlus.Click, btn_SLMinus.Click
        Dim x As Integer = GewaehlterEintrag(ListView_Stueckliste)
        If x = 0 Then Exit Sub
        If sender Is btn_SLPlus Then
            Stueckliste(x).Menge += 1
        ElseIf Stueckliste(x).Menge > 1 Then
            Stueckliste(x).Menge -= 1
        End If
        StuecklisteGeaendert(x)
    End Sub

    ''' <summary>
    ''' Montieren bucht den Artikel Anzahl-mal zu und seine Teile ab; Zerlegen (negative Anzahl)
    ''' umgekehrt. Gebucht wird nur bei Lagerartikeln (Lagerbuchung).
    ''' </summary>
    Private Sub MontiereArtikel(Anzahl As Double)
        ' Fields are taken over first, so the number and the stock flag are current.
        UebernehmeArtikelFelder()
        For x As Integer = 1 To 100
            ' A part with quantity 2, assembled 3 times, is booked −6. Taking one apart (Anzahl
            ' −1) books +2.
            If Stueckliste(x).Menge <> 0 Then Lagerbuchung(Stueckliste(x).Artikelnummer, -Stueckliste(x).Menge * Anzahl)
        Next
        ' The article itself is booked +Anzahl after its parts.
        Lagerbuchung(AktuellerArtikel(1).Artikelnummer, Anzahl)
        If AktuellerArtikel(1).Lagerartikel = 1 Then
            AktuellerArtikel(1).Bestand += Anzahl
            ' The guard wraps the code-set stock text, like the editor's other code-set values.
            NAFuellen = True
            TextBox_NALagerstand.Text = AktuellerArtikel(1).Bestand.ToString
            NAFuellen = False
        End If
    End Sub

    Private Sub btn_SLeinsmontieren_Click(sender As Object, e As EventArgs) Handles btn_SLeinsmontieren.Click
        MontiereArtikel(1)
    End Sub

    Private Sub btn_SLeinszerlegen_Click(sender As Object, e As EventArgs) Handles btn_SLeinszerlegen.Click
        MontiereArtikel(-1)
    End Sub

    ''' <summary>
    ''' Montiert so oft, wie der Lagerstand aller Teile reicht.
    ''' </summary>
    Private Sub btn_SLallemontieren_Click(sender As Object, e As EventArgs) Handles btn_SLallemontieren.Click
        ' The editor article is kept aside because each LadeEinzelArtikelInfo call below
        ' overwrites AktuellerArtikel(1).
        Dim ArtikelImEditor As ArtikelStructure = AktuellerArtikel(1)
        ' −1 means no part has been seen yet.
        Dim Anzahl As Double = -1
        For x As Integer = 1 To 100
            If Stueckliste(x).Menge > 0 Then
                LadeEinzelArtikelInfo(Stueckliste(x).Artikelnummer, "")
                ' Int rounds down: stock 7 with quantity 2 allows 3. Across parts the smallest
                ' count wins, so parts allowing 3 and 5 give 3.
                Dim Moeglich As Double = Int(AktuellerArtikel(1).Bestand / Stueckliste(x).Menge)
                If Anzahl = -1 Or Moeglich < Anzahl Then Anzahl = Moeglich
            End If
        Next
        ' It is restored before MontiereArtikel, which reads AktuellerArtikel(1).
        AktuellerArtikel(1) = ArtikelImEditor
        If Anzahl > 0 Then MontiereArtikel(Anzahl)
        ' For no parts (−1) or 0 nothing is booked, and the message shows 0.
        MessageBox.Show(Math.Max(Anzahl, 0).ToString & " Stück montiert.", "alle montieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Produktfotos"

    Private Sub btn_NAShopbilderBearbeiten_Click(sender As Object, e As EventArgs) Handles btn_NAShopbilderBearbeiten.Click
        Panel_NAShopbilder.Visible = True
        Panel_NAShopbilder.BringToFront()
        Panel_NAPreise.Visible = False
        panel_NAStueckliste.Visible = False
        ZeigeShopbilder()
    End Sub

    ''' <summary>
    ''' Listet Produktfotos\&lt;Artikelnummer&gt;_*.* (Fotos und PDF); der Pfad steht im Tag.
    ''' </summary>
    Private Sub ZeigeShopbilder()
        ' The preview and edit button are cleared until a file is selected.
        PictureBox_NABildvorschau.Image = Nothing
        btn_Bildbearbeiten.Visible = False
        With ListView_Shopbilder
            .BeginUpdate()
            .Clear()
            .Columns.Add("Datei", 200, HorizontalAlignment.Left)
            .Columns.Add("Größe", 80, HorizontalAlignment.Right)
            For Each Datei As String In IO.Directory.GetFiles(IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos"), AktuellerArtikel(1).Artikelnummer & "_*.*")
                Dim l As ListViewItem = .Items.Add(IO.Path.GetFileName(Datei))
                l.Tag = Datei
                ' The size is shown in KB with 0 decimals, so 153,600 bytes show as 150 KB.
                l.SubItems.Add(FormatNumber(New IO.FileInfo(Datei).Length / 1024, 0) & " KB")
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub ListView_Shopbilder_DragEnter(sender As Object, e As DragEventArgs) Handles ListView_Shopbilder.DragEnter
        ' Only file drops get the Copy effect, so other data cannot be dropped.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Gezogene JPEG- und PDF-Dateien kommen als Produktfotos\&lt;Artikelnummer&gt;_n unter der
    ''' nächsten freien Nummer n dazu (JPEG als .jpg, wie Etiketten und Vorschau es suchen).
    ''' </summary>
    Private Sub ListView_Shopbilder_DragDrop(sender As Object, e As DragEventArgs) Handles ListView_Shopbilder.DragDrop
        Dim Ordner As String = IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos")
        For Each Datei As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' "Foto.JPEG" gives ".jpg", so the vorschau finds it under the name it looks for.
            Dim Endung As String = IO.Path.GetExtension(Datei).ToLower.Replace(".jpeg", ".jpg")
            If Endung <> ".jpg" And Endung <> ".pdf" Then Continue For
            Dim n As Integer = 1
            ' This finds the smallest n free for any extension. With _1.jpg and _2.pdf present, n
            ' is 3. It is checked per file, so several dropped files get consecutive numbers.
            Do While IO.Directory.GetFiles(Ordner, AktuellerArtikel(1).Artikelnummer & "_" & n.ToString & ".*").Length > 0
                n += 1
            Loop
            IO.File.Copy(Datei, IO.Path.Combine(Ordner, AktuellerArtikel(1).Artikelnummer & "_" & n.ToString & Endung))
        Next
        ZeigeShopbilder()
    End Sub

    Private Function GewaehltesShopbild() As String
        If ListView_Shopbilder.SelectedItems.Count = 0 Then Return ""
        ' The Tag holds the full path set by ZeigeShopbilder.
        Return ListView_Shopbilder.SelectedItems(0).Tag.ToString
    End Function

    Private Function IstBilddatei(Datei As String) As Boolean
        ' The extension is compared in upper case. PDF is not an image here.
        Return {".JPG", ".JPEG", ".PNG", ".BMP", ".GIF"}.Contains(IO.Path.GetExtension(Datei).ToUpper)
    End Function

    Private Sub ListView_Shopbilder_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Shopbilder.SelectedIndexChanged
        Dim Datei As String = GewaehltesShopbild()
        If Datei <> "" AndAlso IstBilddatei(Datei) Then
            PictureBox_NABildvorschau.Image = LadeBildOhneSperre(Datei)
            btn_Bildbearbeiten.Visible = True
        Else
            PictureBox_NABildvorschau.Image = Nothing
            btn_Bildbearbeiten.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Doppelklick: Fotos in die Bildbearbeitung, andere Dateien (PDF) mit ihrem Programm öffnen.
    ''' </summary>
    Private Sub ListView_Shopbilder_DoubleClick(sender As Object, e As EventArgs) Handles ListView_Shopbilder.DoubleClick
        Dim Datei As String = GewaehltesShopbild()
        If Datei = "" Then Exit Sub
        ' Non-image files, such as PDFs, go to OeffneLink.
        If IstBilddatei(Datei) Then btn_Bildbearbeiten_Click(sender, e) Else OeffneLink(Datei)
    End Sub

    Private Sub btn_NA_Bildloeschen_Click(sender As Object, e As EventArgs) Handles btn_NA_Bildloeschen.Click
        Dim Datei As String = GewaehltesShopbild()
        If Datei = "" Then Exit Sub
        If MessageBox.Show("Soll die Datei " & IO.Path.GetFileName(Datei) & " gelöscht werden?", "Datei löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The list is refreshed after deletion so it matches the folder.
            IO.File.Delete(Datei)
            ZeigeShopbilder()
        End If
    End Sub

    ' Kamera und Scanner sind Geräte; ohne sie wird kein Foto aufgenommen.
    Private Sub btn_Capture_Click(sender As Object, e As EventArgs) Handles btn_Capture.Click, PictureBox_WebCam.Click
        MessageBox.Show("Webcam wurde nicht gefunden. Es kann kein Foto aufgenommen werden!", "Webcam nicht gefunden!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btn_FotoScannen_Click(sender As Object, e As EventArgs) Handles btn_FotoScannen.Click
        MessageBox.Show("Scanner wurde nicht gefunden. Es kann kein Foto gescannt werden!", "Scanner nicht gefunden!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Lädt die Dateien des Artikels nach Produktfotos auf den FTP-Server des Onlineshops: erst
    ''' werden seine alten Dateien dort gelöscht (ListRemoteFiles), dann die lokalen hochgeladen.
    ''' </summary>
    Private Sub btn_NABilderhochladen_Click(sender As Object, e As EventArgs) Handles btn_NABilderhochladen.Click
        Dim Liste As New List(Of KeyValuePair(Of String, String))
        For Each Eintrag As ListViewItem In ListView_Shopbilder.Items
            Liste.Add(New KeyValuePair(Of String, String)(Eintrag.Tag.ToString, "Produktfotos/" & Eintrag.Text))
        Next
        Me.Cursor = Cursors.WaitCursor
        ' The stored password is passed through VernamCode before use, and the article number is
        ' given as the filter.
        ListRemoteFiles(FTPAdresse() & "Produktfotos", My.Settings.OSFTPLogin, VernamCode(My.Settings.OSFTPPasswort, "YOUR_VERNAM_KEY"), AktuellerArtikel(1).Artikelnummer)
        Me.Cursor = Cursors.Default
        ' The upload starts only after the remote step has returned.
        StarteUpload(Liste)
    End Sub

#End Region

#Region "Bildbearbeitung"

    ''' <summary>
    ''' Originalbild links oben; Bild 1 mit Helligkeit und Kontrast der Regler, Bild 2 und 3 in
    ''' 800 und 400 Pixel Breite.
    ''' </summary>
    Private Sub btn_Bildbearbeiten_Click(sender As Object, e As EventArgs) Handles btn_Bildbearbeiten.Click
        ' The path is kept in a field, which BildSicherung and the save buttons use.
        BildbearbeitungDatei = GewaehltesShopbild()
        If BildbearbeitungDatei = "" Then Exit Sub
        PictureBox_FotoOriginal.Image = LadeBildOhneSperre(BildbearbeitungDatei)
        BerechneBildVarianten()
        btn_BildNeuBerechnen.Visible = True
        ' Wiederherstellen gibt es, sobald eine frühere Fassung gesichert ist.
        btn_OriginalBildWiederherstellen.Visible = IO.File.Exists(BildSicherung())
        Panel_Bildbearbeitung.Visible = True
        Panel_Bildbearbeitung.BringToFront()
    End Sub

    Private Function BildSicherung() As String
        ' The backup name uses only the file name: Produktfotos\A100_1.jpg is backed up as
        ' Temp\A100_1.jpg.
        Return IO.Path.Combine(TelreNo_DatenOrdner, "Temp", IO.Path.GetFileName(BildbearbeitungDatei))
    End Function

    Private Sub BerechneBildVarianten()
        ' Slider values are read as percent: brightness 5 gives 0.05 and contrast 10 gives 1.1.
        ' Bild 1 gets the slider values, while Bild 2 and 3 get the fixed 0 and 1.
        ModifyPicture(TrackBar_Helligkeit.Value / 100, 1 + TrackBar_Contrast.Value / 100, PictureBox_FotoOriginal, PictureBox_Foto1, 1000)
        ModifyPicture(0, 1, PictureBox_FotoOriginal, PictureBox_Foto2, 800)
        ModifyPicture(0, 1, PictureBox_FotoOriginal, PictureBox_Foto3, 400)
    End Sub

    Private Sub btn_BildNeuBerechnen_Click(sender As Object, e As EventArgs) Handles btn_BildNeuBerechnen.Click
        ' Only Bild 1 is recomputed, since only it uses the sliders.
        ModifyPicture(TrackBar_Helligkeit.Value / 100, 1 + TrackBar_Contrast.Value / 100, PictureBox_FotoOriginal, PictureBox_Foto1, 1000)
    End Sub

    Private Sub btn_quick1_Click(sender As Object, e As EventArgs) Handles btn_quick1.Click, btn_quick2.Click
        ' Voreinstellungen der Regler: auto 1 leicht, auto 2 stärker aufgehellt.
        If sender Is btn_quick1 Then
            ' auto 1 gives 0.05 and 1.1, and auto 2 gives 0.1 and 1.2, once recomputed.
            TrackBar_Helligkeit.Value = 5
            TrackBar_Contrast.Value = 10
        Else
            TrackBar_Helligkeit.Value = 10
            TrackBar_Contrast.Value = 20
        End If
        btn_BildNeuBerechnen_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Beschneidet das Bild auf das mittige Quadrat.
    ''' </summary>
    Private Sub btn_beschneiden1_Click(sender As Object, e As EventArgs) Handles btn_beschneiden1.Click, btn_beschneiden2.Click, btn_beschneiden3.Click
        Dim Ziel As PictureBox = PictureBox_Foto1
        If sender Is btn_beschneiden2 Then Ziel = PictureBox_Foto2
        If sender Is btn_beschneiden3 Then Ziel = PictureBox_Foto3
        If Ziel.Image Is Nothing Then Exit Sub
        Dim Bild As Image = Ziel.Image
        ' For 1000×750 the edge is 750 and the source starts at x 125, y 0.
        Dim Kante As Integer = Math.Min(Bild.Width, Bild.Height)
        Dim Neu As New Bitmap(Kante, Kante)
        Dim g As Graphics = Graphics.FromImage(Neu)
        g.DrawImage(Bild, New Rectangle(0, 0, Kante, Kante), New Rectangle((Bild.Width - Kante) \ 2, (Bild.Height - Kante) \ 2, Kante, Kante), GraphicsUnit.Pixel)
        g.Dispose()
        ' Only the shown image changes. The file is written by one of the use buttons.
        Ziel.Image = Neu
    End Sub

    ''' <summary>
    ''' Speichert das gewählte Bild als JPEG unter dem Dateinamen des Fotos; die erste Fassung wird
    ''' vorher in Temp gesichert.
    ''' </summary>
    Private Sub btn_BildverwendenOriginal_Click(sender As Object, e As EventArgs) Handles btn_BildverwendenOriginal.Click, btn_Bildverwenden2.Click, btn_Bildverwenden3.Click, btn_Bildverwenden4.Click
        ' Button mapping: the original button uses the original, 2 uses Foto1, 3 uses Foto2 and 4
        ' uses Foto3.
        Dim Quelle As PictureBox = PictureBox_FotoOriginal
        If sender Is btn_Bildverwenden2 Then Quelle = PictureBox_Foto1
        If sender Is btn_Bildverwenden3 Then Quelle = PictureBox_Foto2
        If sender Is btn_Bildverwenden4 Then Quelle = PictureBox_Foto3
        If Quelle.Image Is Nothing Or BildbearbeitungDatei = "" Then Exit Sub
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(BildSicherung()))
        ' The backup is made only if none exists, so the first version survives several saves.
        If Not IO.File.Exists(BildSicherung()) Then IO.File.Copy(BildbearbeitungDatei, BildSicherung())
        ' A new Bitmap copy is saved, always encoded as JPEG whatever the file's extension.
        Dim Bild As New Bitmap(Quelle.Image)
        Bild.Save(BildbearbeitungDatei, System.Drawing.Imaging.ImageFormat.Jpeg)
        Bild.Dispose()
        Panel_Bildbearbeitung.Visible = False
        ZeigeShopbilder()
    End Sub

    Private Sub btn_OriginalBildWiederherstellen_Click(sender As Object, e As EventArgs) Handles btn_OriginalBildWiederherstellen.Click
        If Not IO.File.Exists(BildSicherung()) Then Exit Sub
        ' The original overwrites the edited file, and then the backup is removed so the next save
        ' backs up again.
        IO.File.Copy(BildSicherung(), BildbearbeitungDatei, True)
        IO.File.Delete(BildSicherung())
        PictureBox_FotoOriginal.Image = LadeBildOhneSperre(BildbearbeitungDatei)
        BerechneBildVarianten()
        btn_OriginalBildWiederherstellen.Visible = False
    End Sub

    Private Sub btn_Bildbearbeitungabbrechen_Click(sender As Object, e As EventArgs) Handles btn_Bildbearbeitungabbrechen.Click
        ' Closing the panel leaves the file unchanged.
        Panel_Bildbearbeitung.Visible = False
    End Sub

#End Region

End Class
