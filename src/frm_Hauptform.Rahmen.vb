Partial Public Class frm_Hauptform

#Region "Hauptfenster: Start und Ende"

    Private Sub frm_Hauptform_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Fensterposition und -größe wie beim letzten Beenden
        Me.StartPosition = FormStartPosition.Manual
        Me.Left = My.Settings.FensterPositionX
        Me.Top = My.Settings.FensterPositionY
        Me.Width = My.Settings.FensterBreite
        Me.Height = My.Settings.FensterHoehe
        If My.Settings.maximiert = 1 Then Me.WindowState = FormWindowState.Maximized

        lbl_willkommendashboard.Text = GetBegruessung()
        lbl_Mandant.Text = Mandant(Aktivermandant).Bezeichnung
        lbl_Datenordner.Text = TelreNo_DatenOrdner
        lbl_Programmversion.Text = VariableProduktVersion
        lbl_LizenzSeriennummer.Text = My.Settings.Programmseriennummer
        ' In der Demoversion kann die Lizenz aus dem Start-Panel aktiviert oder gekauft werden
        btn_Lizenzaktivieren.Visible = DemoModus
        btn_kaufen.Visible = DemoModus
        ' im Designer verborgen; sonst öffnet nichts die Einstellungen
        btn_einstellungen.Visible = True
        ' Monos eigenes Kontextmenü jeder TextBox käme vor ContextMenuPreis (Preisrechner)
        Txt_ArtNeuNormalpreis.ContextMenu = Nothing

        CheckBox_Präsentationsmodus.Checked = My.Settings.Praesentationsmodus
        CheckBox_Detailsuche.Checked = My.Settings.DetailsucheInDenPositionen
        BefuelleComboMitEmailkonten(ComboBox_EmailSendeKonto)
        RechteFuerEmailVorlagen()

        ' Start-Panels ein- oder ausgeklappt wie in den Einstellungen. Die Klick-Handler klappen
        ' um: Höhe 60 wird ausgeklappt, jede andere Höhe eingeklappt.
        Panel1.Height = If(My.Settings.ExpandPanel1, 60, 0)
        lbl_OpenClosePanel1_Click(sender, e)
        Panel3.Height = If(My.Settings.ExpandPanel3, 60, 0)
        lbl_OpenClosePanel3_Click(sender, e)
        Panel4.Height = If(My.Settings.ExpandPanel4, 60, 0)
        lbl_OpenClosePanel4_Click(sender, e)
        Panel5.Height = If(My.Settings.ExpandPanel5, 60, 0)
        lbl_OpenClosePanel5_Click(sender, e)

        'Startaufgaben: diese Listen werden schon beim Start geladen
        If My.Settings.StartAufgabeLadeAuftraege = True Then
            LadeAuftragsDatenbankFuerAuftragsliste("", ComboBox_Auftragsjahr.Text, ComboBox_AuftragsTyp.Text, ComboBox_SortierungAuftrag.Text)
            BefuelleAuftragsListe()
            AuftraegeGeladen = True
        End If
        If My.Settings.StartAufgabeLadeKunden = True Then
            LadeKundenDatenbankFuerKundenliste("", CheckBox_nurLieferanten.Checked, ComboBox_SortierungKunden.Text)
            BefuelleKundenListe()
            KundenGeladen = True
        End If
        If My.Settings.StartAufgabeLadeArtikel = True Then
            ' wie beim ersten Besuch der Artikel (btn_Artikel_Click) samt Warengruppenauswahl
            BefuelleComboMitWarengruppen(ComboBox_Warengruppe)
            LadeArtikelDatenbankFuerArtikelliste("", ComboBox_ArtikelSortierung.Text)
            BefuelleArtikelListe()
            ArtikelGeladen = True
        End If
        If My.Settings.StartAufgabeLadeMailbox = True Then
            ' btn_mailbox_Click zeigt den Ordner "Gesendete" und lädt nur, solange MailboxGeladen False ist
            AktuellerEmailOrdner = "Gesendete"
            LadeAlleEmailsOhneBody("")
            ZeigeEmailsInListview(False)
            MailboxGeladen = True
        End If
        If My.Settings.StartAufgabeLadeFirmenübersicht = True Then
            ChartsAktualisieren()
            FirmenuebersichtGeladen = True
        End If
        If My.Settings.StartAufgabeLadeWiedervorlagen = True Then
            ZeigeWiedervorlagen("heute")
            WiederVorlagenGeladen = True
        End If

        btn_startseite_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Closes the splash window, then shows the area chosen in the settings (0 stays on the start
    ''' page). PerformClick needs the visible window, so this runs on Shown, not on Load.
    ''' </summary>
    Private Sub frm_Hauptform_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Dispose, nicht Close: Mono überhört Close eines Fensters, solange dieses modale offen ist
        frm_startfenster.Dispose()

        Select Case My.Settings.StartAufgabeZeigeAnWelcheDaten
            Case 1
                btn_Auftrag.PerformClick()
            Case 2
                btn_Kunden.PerformClick()
            Case 3
                btn_Artikel.PerformClick()
            Case 4
                btn_mailbox.PerformClick()
            Case 5
                btn_wiedervorlage.PerformClick()
        End Select
        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Stores the window's place and size and saves the settings; with the custom Sub Main
    ''' nothing else saves them on exit. Programmistgestartet = False tells the next start that
    ''' this one ended properly.
    ''' </summary>
    Private Sub frm_Hauptform_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.maximiert = 1
        Else
            My.Settings.maximiert = 0
            ' Ein minimiertes Fenster behält die zuletzt gespeicherte Position
            If Me.WindowState = FormWindowState.Normal Then
                My.Settings.FensterPositionX = Me.Left
                My.Settings.FensterPositionY = Me.Top
                My.Settings.FensterBreite = Me.Width
                My.Settings.FensterHoehe = Me.Height
            End If
        End If
        My.Settings.Programmistgestartet = False
        My.Settings.Save()
    End Sub

#End Region

#Region "Einstellungen, Schnellzugriff, Präsentationsmodus"

    Private Sub btn_einstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_einstellungen.Click
        frm_Einstellungen.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills the quick-access menu from Quicklinks() (entries without a name are skipped) and
    ''' opens it beside the button.
    ''' </summary>
    Private Sub btn_Quicklinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Quicklinks.Click
        ContextMenuQuicklinks.Items.Clear()
        For i As Integer = 1 To 200
            If Quicklinks(i).Bezeichnung <> "" Then
                Dim Eintrag As ToolStripItem = ContextMenuQuicklinks.Items.Add(Quicklinks(i).Bezeichnung)
                Eintrag.Tag = Quicklinks(i).URL
                AddHandler Eintrag.Click, AddressOf Quicklink_Click
            End If
        Next
        ContextMenuQuicklinks.Show(btn_Quicklinks, New Point(btn_Quicklinks.Width, 0))
    End Sub

    ''' <summary>
    ''' The target "Settings" opens the settings on the section holding the quicklinks; every other
    ''' target (web address or program) is started.
    ''' </summary>
    Private Sub Quicklink_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Ziel As String = CType(sender, ToolStripItem).Tag.ToString
        If Ziel = "Settings" Then
            SpringeZuWeitereEinstellungen = True
            frm_Einstellungen.ShowDialog()
        Else
            OeffneLink(Ziel)
        End If
    End Sub

    ''' <summary>
    ''' Presentation mode hides internal figures: the forecast panel and the earnings, sales and
    ''' purchase price columns of the lists. Users with rights 2 cannot leave it.
    ''' </summary>
    Private Sub CheckBox_Präsentationsmodus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Präsentationsmodus.Click
        If Mitarbeiter(AktuellerBenutzer).Rechte = 2 Then
            CheckBox_Präsentationsmodus.Checked = True
        End If
        My.Settings.Praesentationsmodus = CheckBox_Präsentationsmodus.Checked

        Dashboardanpassung_Praesentationsmodus()
        PositioniereStartPanels()
        ' Beim Verlassen des Präsentationsmodus die Prognose neu berechnen
        If Panel5.Visible = True And Panel5.Height <> 60 Then btn_Panel5Aktualisieren_Click(sender, e)

        ' Die Listen erhalten ihre Spalten je nach Modus neu
        BefuelleAuftragsListe()
        BefuelleKundenListe()
        BefuelleArtikelListe()
    End Sub

#End Region

#Region "Volltextsuche"

    ''' <summary>
    ''' Hands the search text to the loaders of every area chosen in the settings (Suche*), fills
    ''' their lists and reports the hits in the status bar. From the start page the first area with
    ''' hits is opened, or, with none, the hits of the external CSV lists; an open area keeps
    ''' showing, now with its hits. An empty text lifts the search and loads the full lists again.
    ''' </summary>
    Private Sub Volltextsuche(ByVal Suchbegriff As String)
        Me.Cursor = Cursors.WaitCursor
        GlobalSuchString = Suchbegriff
        Dim Treffer As String = ""
        Dim ErsterTreffer As Button = Nothing

        If My.Settings.SucheAuftraege = True Then
            LadeAuftragsDatenbankFuerAuftragsliste(GlobalSuchString, ComboBox_Auftragsjahr.Text, ComboBox_AuftragsTyp.Text, ComboBox_SortierungAuftrag.Text)
            BefuelleAuftragsListe()
            AuftraegeGeladen = True
            Treffer &= MaxAuftraegeGeladen.ToString & " Aufträge, "
            If MaxAuftraegeGeladen > 0 And ErsterTreffer Is Nothing Then ErsterTreffer = btn_Auftrag
        End If
        If My.Settings.SucheKunden = True Then
            LadeKundenDatenbankFuerKundenliste(GlobalSuchString, CheckBox_nurLieferanten.Checked, ComboBox_SortierungKunden.Text)
            BefuelleKundenListe()
            KundenGeladen = True
            Treffer &= MaxKundenGeladen.ToString & " Kunden, "
            If MaxKundenGeladen > 0 And ErsterTreffer Is Nothing Then ErsterTreffer = btn_Kunden
        End If
        If My.Settings.SucheArtikel = True Then
            ' Die Suche gilt allen Warengruppen; die Auswahl wird dazu neu befüllt (leer)
            BefuelleComboMitWarengruppen(ComboBox_Warengruppe)
            LadeArtikelDatenbankFuerArtikelliste(GlobalSuchString, ComboBox_ArtikelSortierung.Text)
            BefuelleArtikelListe()
            ArtikelGeladen = True
            Treffer &= MaxArtikelGeladen.ToString & " Artikel, "
            If MaxArtikelGeladen > 0 And ErsterTreffer Is Nothing Then ErsterTreffer = btn_Artikel
        End If
        If My.Settings.SucheMailbox = True Then
            ' Suchtreffer kommen aus allen Ordnern
            LadeAlleEmailsOhneBody(GlobalSuchString)
            ZeigeEmailsInListview(GlobalSuchString <> "")
            MailboxGeladen = True
            Treffer &= ListView_Emails.Items.Count.ToString & " Emails, "
            If ListView_Emails.Items.Count > 0 And ErsterTreffer Is Nothing Then ErsterTreffer = btn_mailbox
        End If
        If My.Settings.SucheWiedervorlagen = True Then
            If GlobalSuchString <> "" Then ZeigeWiedervorlagen("suche") Else ZeigeWiedervorlagen("heute")
            WiederVorlagenGeladen = True
            Treffer &= MaxWiedervorlagenGeladen.ToString & " Wiedervorlagen, "
            If MaxWiedervorlagenGeladen > 0 And ErsterTreffer Is Nothing Then ErsterTreffer = btn_wiedervorlage
        End If

        If GlobalSuchString <> "" Then
            lbl_globaleProgramminfos.Text = "Treffer: " & Treffer.TrimEnd(","c, " "c)
            If Panel1.Visible = True Then
                If Not ErsterTreffer Is Nothing Then
                    ErsterTreffer.PerformClick()
                ElseIf DurchsucheExterneListen(GlobalSuchString) > 0 Then
                    ' Ohne Treffer in den Bereichen: die Treffer der externen CSV-Listen zeigen
                    ZeigeExterneSuche(GlobalSuchString)
                End If
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' ENTER starts the search with at least 3 characters (tooltip of txt_Suche); ENTER on an
    ''' empty box lifts it.
    ''' </summary>
    Private Sub txt_Suche_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_Suche.KeyUp
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim Suchbegriff As String = Trim(txt_Suche.Text)
        If Suchbegriff = VolltextSucheStandardBeschriftung Then Suchbegriff = ""
        If Suchbegriff <> "" And Len(Suchbegriff) < 3 Then Exit Sub
        Volltextsuche(Suchbegriff)
    End Sub

    ''' <summary>
    ''' A key typed into the grey hint text leaves only what was typed (inserted at the caret, or
    ''' replacing the selected hint); a deleted character empties the box. The detail search
    ''' option shows while a search text is entered.
    ''' </summary>
    Private Sub txt_Suche_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_Suche.TextChanged
        If txt_Suche.ForeColor = Color.Silver And txt_Suche.Text <> VolltextSucheStandardBeschriftung Then
            txt_Suche.ForeColor = Farbe_TextDunkel
            Dim Mehr As Integer = Len(txt_Suche.Text) - Len(VolltextSucheStandardBeschriftung)
            If Mehr > 0 Then
                txt_Suche.Text = txt_Suche.Text.Substring(Math.Max(txt_Suche.SelectionStart - Mehr, 0), Mehr)
                txt_Suche.SelectionStart = Mehr
            ElseIf Mehr >= -1 Then
                txt_Suche.Text = ""
            End If
        End If
        If txt_Suche.Text = VolltextSucheStandardBeschriftung Then
            txt_Suche.ForeColor = Color.Silver
            CheckBox_Detailsuche.Visible = False
        Else
            txt_Suche.ForeColor = Farbe_TextDunkel
            CheckBox_Detailsuche.Visible = txt_Suche.Text <> ""
        End If
    End Sub

    Private Sub txt_Suche_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_Suche.LostFocus
        If Trim(txt_Suche.Text) = "" Then txt_Suche.Text = VolltextSucheStandardBeschriftung
    End Sub

    ''' <summary>
    ''' "Suche zurücksetzen": back to the hint text, and the lists lose an active search.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        txt_Suche.Text = VolltextSucheStandardBeschriftung
        If GlobalSuchString <> "" Then Volltextsuche("")
    End Sub

    ''' <summary>
    ''' Searches the order positions too (article texts, serial numbers); an active search is
    ''' repeated with the new setting.
    ''' </summary>
    Private Sub CheckBox_Detailsuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Detailsuche.Click
        My.Settings.DetailsucheInDenPositionen = CheckBox_Detailsuche.Checked
        If GlobalSuchString <> "" Then Volltextsuche(GlobalSuchString)
    End Sub

    Private Sub btn_ExterneSucheSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ExterneSucheSchliessen.Click
        btn_startseite_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the double-clicked hit of the external lists to the clipboard, its columns
    ''' separated by semicolons.
    ''' </summary>
    Private Sub ListView_ExterneSuche_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_ExterneSuche.DoubleClick
        If ListView_ExterneSuche.SelectedItems.Count = 0 Then Exit Sub
        Dim Zeile As String = ""
        For Each Spalte As ListViewItem.ListViewSubItem In ListView_ExterneSuche.SelectedItems(0).SubItems
            Zeile &= Spalte.Text & ";"
        Next
        Clipboard.SetText(Zeile.TrimEnd(";"c))
        lbl_globaleProgramminfos.Text = "in die Zwischenablage kopiert: " & Zeile.TrimEnd(";"c)
    End Sub

#End Region

    ''' <summary>
    ''' One handler draws the same 1-pixel frame for every listed panel, as in frm_Einstellungen.
    ''' Unlike there, the panel's BorderStyle is left as the designer set it: under Mono a changed
    ''' BorderStyle makes a new window for the panel, which then lies above the navigation buttons.
    ''' </summary>
    Private Sub PanelGenerell_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel_ExterneCSVListen.Paint, Panel_KundenFunktion1.Paint, Panel_Spezial.Paint, Panel_TSE.Paint, Panel_LieferAdresseAuftragsbezogen.Paint, Panel_NeuerAuftrag.Paint, Panel_RundUmAuftragsPositionen.Paint, Panel_RundUmLieferadresse.Paint, Panel_RundUmRechnungsadresse.Paint, Panel_Firmenuebersicht.Paint, Panel_UmUmsatzstatistiklistview.Paint, Panel_Volltextsuche.Paint, Panel_PDFAnsicht.Paint, Panel_PDFRahmen.Paint, Panel_NArundumArtikeltext.Paint, Panel_NeuerArtikel.Paint, Panel_KundeMaps.Paint, Panel_NK_rundumRechnungsadresse.Paint, Panel_NeuerKunde.Paint, Panel_ganzunten.Paint, Panel_RundumWiederVorlageListview.Paint, Panel_Wiedervorlage.Paint, Panel_AdresseVomKunden.Paint, Panel_Kunden.Paint, Panel_rundUmKundenListview.Paint, Panel_rundumKundenUmsatzVorschau.Paint, Panel_Berichte.Paint, Panel_BerichteUmVPE.Paint, Panel_Mailbox.Paint, Panel_RundUmEmailInhalt.Paint, Panel_rundUmEmailListe.Paint, Panel_rundumneueEmailText.Paint, Panel_Artikel.Paint, Panel_Artikelhistory.Paint, Panel_rundUmArtikelListview.Paint, Panel_rundumArtikelInfos.Paint, Panel_Lager.Paint, Panel_LagerZugangDetail.Paint, Panel_Lagerlisten.Paint, Panel_Lagerzugang.Paint, Panel_Lieferscheinsuche.Paint, Panel_Scanvorschau.Paint, Panel_AdresseVomAuftrag.Paint, Panel_Auftrag.Paint, Panel_rundUmAuftragsListview.Paint, Panel_rundumAuftragPositionenVorschau.Paint, Panel_ExterneSuche.Paint, Panel_RundUmExterneSucheListbox.Paint, Panel1.Paint, Panel3.Paint, Panel4.Paint, Panel_RundUmListviewInPanel4.Paint, Panel5.Paint, Panel_Kassenbuch.Paint, Panel_RundumKassenbuch.Paint, Panel_LinksOben.Paint, Panel_Onlineshop.Paint, Panel_Webseite.Paint, Panel_Schnellverkauf.Paint
        Dim AktPanel As Panel = CType(sender, Panel)
        Dim Rect As New Rectangle(0, 0, AktPanel.Width - 1, AktPanel.Height - 1)
        Using RahmenStift As New Pen(Farbe_PanelRahmen, 1)
            e.Graphics.DrawRectangle(RahmenStift, Rect)
        End Using
    End Sub

End Class
