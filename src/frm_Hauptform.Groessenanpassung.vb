' Re-lays out the main window whenever its size changes, recomputing each control's position and
' size from the form's ClientSize inside a single SizeChanged handler. Many content panels share
' one frame: left 210, top 70, right edge 20 px and bottom edge 40 px short of the client area, so
' a 1280 x 800 client area gives them 1050 x 690. Inside each one, a framing panel is sized from
' the outer panel, and the list view inside it is inset by one pixel. Because children read the
' parent's new Width and Height, each outer panel is sized before its contents, and button rows
' are placed after the list above them. The flags KundenDividerStatus (reloaded from My.Settings),
' EmailIstOffen, SchnellverkaufAktiv, VPEReport.IsOpen and several Visible properties choose
' between alternative layouts.
Partial Public Class frm_Hauptform

    ''' <summary>
    ''' Returns at once when the window is minimized, so the layout computed for the last normal
    ''' size stays in place, and the next size change after restoring lays everything out again. The
    ''' remaining steps run top to bottom, and several later blocks read sizes that earlier blocks
    ''' have just set.
    ''' </summary>
    Private Sub frm_Hauptform_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        'sobald irgedneine Größenveränderung stattfindet
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        'die Position der Titelbox oberen rechten muss immer angepasst werden. 
        'Wenn die Panels zusammengeklappt sind dann sieht man mehr vom PDF Report
        lbl_Mandant.Left = Me.ClientSize.Width - lbl_Mandant.Width - 20

        ' The search bar runs from its own left edge to the client area's right edge, so a 1280 px
        ' client area and a left of 200 give a width of 1080. The controls inside it are measured
        ' from that new width: the settings button sits 20 px from the right, the checkbox 30 px
        ' left of that button, the progress bar is 2 px narrower, and the search box ends 45 px
        ' short of the right edge.
        Panel_Volltextsuche.Width = Me.ClientSize.Width - Panel_Volltextsuche.Left
        Panel_Volltextsuche.Refresh()
        btn_einstellungen.Left = Panel_Volltextsuche.Width - btn_einstellungen.Width - 20
        CheckBox_Detailsuche.Left = btn_einstellungen.Left - CheckBox_Detailsuche.Width - 30
        ProgressBar_LadeAlles.Width = Panel_Volltextsuche.Width - 2
        txt_Suche.Width = Panel_Volltextsuche.Width - 45 - txt_Suche.Left

        'Das Panel links oben
        Panel_LinksOben.Height = Me.ClientSize.Height

        ' Refresh repaints the left panel straight away, now that it spans the full client height.
        Panel_LinksOben.Refresh()

        'Das Panel ganz unten  
        Panel_ganzunten.Width = Me.ClientSize.Width
        ' The bottom bar is pinned to the bottom of the client area, so with a client height of
        ' 800 and a bar height of 30 its Top becomes 770. The resize picture box sits 2 px inside
        ' the bar's right edge.
        Panel_ganzunten.Top = Me.ClientSize.Height - Panel_ganzunten.Height
        PictureBox1_ScreenResize.Left = Panel_ganzunten.Width - PictureBox1_ScreenResize.Width - 2
        Panel_ganzunten.Refresh()

        ' These four panels use the same left edge of 210 as the content panels below, and the
        ' open/close labels and list controls near the end of this method are placed from their
        ' widths.
        Panel1.Left = 210
        Panel3.Left = 210
        Panel4.Left = 210
        Panel5.Left = 210

        ' The width is ClientSize.Width - 230, so the panel ends 20 px short of the right edge:
        ' 1280 gives 1050.
        Panel1.Width = Me.ClientSize.Width - Panel1.Left - 20
        Panel1.Refresh()
        Panel4.Width = Me.ClientSize.Width - Panel4.Left - 20
        Panel4.Refresh()
        Panel3.Width = Me.ClientSize.Width - Panel3.Left - 20
        Panel3.Refresh()
        Panel4.Width = Me.ClientSize.Width - Panel4.Left - 20
        Panel4.Refresh()

        Panel5.Width = Me.ClientSize.Width - Panel5.Left - 20
        Panel5.Refresh()

        ' Same frame as the other content panels: with a client area of 1280 x 800 this gives Left
        ' 210, Top 70, Width 1050 and Height 690.
        With Panel_ExterneSuche
            'das Panel ExterneSuche
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40


            ' The list frame starts at 22, 88. Width - 42 leaves 20 px on the right, and Height -
            ' 100 leaves 12 px below it.
            Panel_RundUmExterneSucheListbox.Left = 22
            Panel_RundUmExterneSucheListbox.Top = 88
            Panel_RundUmExterneSucheListbox.Width = .Width - 42
            Panel_RundUmExterneSucheListbox.Height = .Height - 100

            ' The list view fills its frame with a one-pixel border on every side, so the frame's
            ' own edge stays visible around it.
            ListView_ExterneSuche.Left = 1
            ListView_ExterneSuche.Top = 1
            ListView_ExterneSuche.Width = Panel_RundUmExterneSucheListbox.Width - 2
            ListView_ExterneSuche.Height = Panel_RundUmExterneSucheListbox.Height - 2

            ' The separator line spans the whole width of the panel.
            Panel_TrennstrichExterneSuche.Left = 0
            Panel_TrennstrichExterneSuche.Width = .Width

            ' The close button is kept 20 px from the panel's right edge.
            btn_ExterneSucheSchliessen.Left = .Width - btn_ExterneSucheSchliessen.Width - 20
        End With

        With Panel_Wiedervorlage
            'das Panel_Wiedervorlage
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40

            Panel_RundumWiederVorlageListview.Left = 22
            Panel_RundumWiederVorlageListview.Top = 88
            Panel_RundumWiederVorlageListview.Width = .Width - 42
            Panel_RundumWiederVorlageListview.Height = .Height - 88 - 23 - Panel_WiederVorlageUnten.Height

            ListView_Wiedervorlage.Left = 1
            ListView_Wiedervorlage.Top = 1
            ListView_Wiedervorlage.Width = Panel_RundumWiederVorlageListview.Width - 2
            ListView_Wiedervorlage.Height = Panel_RundumWiederVorlageListview.Height - 2


            Panel_WiederVorlageUnten.Left = 22
            ' The bottom panel sits 20 px above the outer panel's bottom and uses the same 22 px
            ' side margins as the list frame.
            Panel_WiederVorlageUnten.Top = .Height - Panel_WiederVorlageUnten.Height - 20
            Panel_WiederVorlageUnten.Width = .Width - 42

            ' Both text boxes keep their own left edge and stretch to the right edge of the bottom
            ' panel.
            TextBox_WVTitel.Width = Panel_WiederVorlageUnten.Width - TextBox_WVTitel.Left
            TextBox_WVText.Width = Panel_WiederVorlageUnten.Width - TextBox_WVText.Left

            ' The three buttons are all aligned flush with the bottom panel's right edge.
            btn_WVneu.Left = Panel_WiederVorlageUnten.Width - btn_WVneu.Width
            btn_WVabbrechen.Left = Panel_WiederVorlageUnten.Width - btn_WVabbrechen.Width
            btn_WVSpeichern.Left = Panel_WiederVorlageUnten.Width - btn_WVSpeichern.Width

            .Refresh()

        End With
        ' The PDF view panel uses the shared frame; the tools column and the preview frame inside
        ' it are then split horizontally.
        With Panel_PDFAnsicht

            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40

            'die Panels oben rechte position
            Panel_PDFWerkzeuge.Left = .Width - Panel_PDFWerkzeuge.Width - 20
            ' The tools column hangs 20 px from the right edge, starts at 53, and Height - 73
            ' leaves 20 px below it.
            Panel_PDFWerkzeuge.Top = 53
            Panel_PDFWerkzeuge.Height = .Height - 73


            'PDFVorschau
            Panel_PDFRahmen.Left = 22
            Panel_PDFRahmen.Top = 53
            ' The preview frame fills the space left of the tools column, and its right edge comes
            ' out 10 px before the tools column. With Width 1050 and a tools column 200 wide, the
            ' frame is 798 wide and ends at 820, while the tools column starts at 830.
            Panel_PDFRahmen.Width = .Width - 42 - Panel_PDFWerkzeuge.Width - 10
            Panel_PDFRahmen.Height = .Height - 73
            ' The report control is only resized while this panel is shown and a report is open.
            ' The Panel_Berichte block further down runs later and, when its frame is visible,
            ' sets the report size again from that frame.
            If Panel_PDFAnsicht.Visible = True And VPEReport.IsOpen = True Then
                VPEReport.Width = Panel_PDFRahmen.Width - 2
                VPEReport.Height = Panel_PDFRahmen.Height - 2
            End If
        End With
        ' The order list shares the standard frame. The list frame's Left and Top are not set here
        ' and keep their current values.
        With Panel_Auftrag
            '.Panel_Auftrag
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            ' Width - 44 and Height - 258 leave room under the list for the button row and the two
            ' preview panels. With Height 690 the frame is 432 high.
            Panel_rundUmAuftragsListview.Width = .Width - 44
            Panel_rundUmAuftragsListview.Height = .Height - 258
            listview_Auftraege.Left = 1
            listview_Auftraege.Top = 1
            listview_Auftraege.Width = Panel_rundUmAuftragsListview.Width - 2
            listview_Auftraege.Height = Panel_rundUmAuftragsListview.Height - 2


            ' The positions preview and the address panel both start 121 px above the panel
            ' bottom, so they share one row.
            Panel_rundumAuftragPositionenVorschau.Top = .Height - 121
            Panel_rundumAuftragPositionenVorschau.Width = .Width - Panel_rundumAuftragPositionenVorschau.Left - 22
            ListView_AuftragsPositionen.Left = 1
            ListView_AuftragsPositionen.Top = 1
            ListView_AuftragsPositionen.Width = Panel_rundumAuftragPositionenVorschau.Width - 2
            ListView_AuftragsPositionen.Height = Panel_rundumAuftragPositionenVorschau.Height - 2

            ' Every button in the row sits 4 px below the list frame's bottom. A frame at Top T
            ' with height 432 puts them at T + 436.
            btn_neuerauftrag.Top = Panel_rundUmAuftragsListview.Top + Panel_rundUmAuftragsListview.Height + 4
            btn_auftragbearbeiten.Top = Panel_rundUmAuftragsListview.Top + Panel_rundUmAuftragsListview.Height + 4
            btn_AuftragDrucken.Top = Panel_rundUmAuftragsListview.Top + Panel_rundUmAuftragsListview.Height + 4
            btn_instantlieferschein.Top = Panel_rundUmAuftragsListview.Top + Panel_rundUmAuftragsListview.Height + 4
            btn_archivieren.Top = Panel_rundUmAuftragsListview.Top + Panel_rundUmAuftragsListview.Height + 4
            btn_ZeigeAufragsPos.Top = Panel_rundUmAuftragsListview.Top + Panel_rundUmAuftragsListview.Height + 4
            ' This button's right edge lines up with the list frame's right edge.
            btn_ZeigeAufragsPos.Left = Panel_rundUmAuftragsListview.Width + Panel_rundUmAuftragsListview.Left - btn_ZeigeAufragsPos.Width

            Panel_AdresseVomAuftrag.Top = .Height - 121
            ' The sort panel stays 22 px from the right edge.
            Panel_AuftragSortierungen.Left = .Width - Panel_AuftragSortierungen.Width - 22
            .Refresh()

        End With
        ' KundenDividerStatus is reloaded from the settings on every resize. When it is True, the
        ' lower area (turnover preview and address) is 300 px taller and the customer list 300 px
        ' shorter.
        With Panel_Kunden
            '.Panel_Kunden-----------------------------------------------------------------------------
            KundenDividerStatus = My.Settings.KundenDividerStatus
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            Panel_rundUmKundenListview.Width = .Width - 44
            ' The two heights differ by exactly 300 px: with Height 690 the frame is 462 high, or
            ' 162 with the divider on.
            If KundenDividerStatus = False Then
                Panel_rundUmKundenListview.Height = .Height - 228
            Else
                Panel_rundUmKundenListview.Height = .Height - 528
            End If
            ListView_Kunden.Left = 1
            ListView_Kunden.Top = 1
            ListView_Kunden.Width = Panel_rundUmKundenListview.Width - 2
            ListView_Kunden.Height = Panel_rundUmKundenListview.Height - 2

            ' Both states end the preview 22 px above the panel bottom. With Height 690 it spans
            ' 569 to 668 in the normal state and 269 to 668 with the divider on.
            If KundenDividerStatus = False Then
                Panel_rundumKundenUmsatzVorschau.Top = .Height - 121
                Panel_rundumKundenUmsatzVorschau.Height = 99
            Else
                Panel_rundumKundenUmsatzVorschau.Top = .Height - 421
                Panel_rundumKundenUmsatzVorschau.Height = 399
            End If

            Panel_rundumKundenUmsatzVorschau.Width = .Width - Panel_rundumKundenUmsatzVorschau.Left - 22
            ListView_Kundenumsaetze.Left = 1
            ListView_Kundenumsaetze.Top = 1
            ListView_Kundenumsaetze.Width = Panel_rundumKundenUmsatzVorschau.Width - 2
            ListView_Kundenumsaetze.Height = Panel_rundumKundenUmsatzVorschau.Height - 2
            ' The button row and the divider label follow the list frame's bottom, so they move up
            ' by 300 px when the divider is on.
            btn_kundeneu.Top = Panel_rundUmKundenListview.Top + Panel_rundUmKundenListview.Height + 4
            btn_Kundebearbeiten.Top = Panel_rundUmKundenListview.Top + Panel_rundUmKundenListview.Height + 4
            btn_kundeloeschen.Top = Panel_rundUmKundenListview.Top + Panel_rundUmKundenListview.Height + 4
            btn_KundeAuftrag.Top = Panel_rundUmKundenListview.Top + Panel_rundUmKundenListview.Height + 4
            btn_KundeSchnellverkauf.Top = Panel_rundUmKundenListview.Top + Panel_rundUmKundenListview.Height + 4
            btn_KundenInAuftragUebernehmen.Top = Panel_rundUmKundenListview.Top + Panel_rundUmKundenListview.Height + 4
            Lbl_KundenDivider.Top = Panel_rundUmKundenListview.Top + Panel_rundUmKundenListview.Height + 4
            ' The divider label is kept 50 px from the panel's right edge.
            Lbl_KundenDivider.Left = .Width - 50
            If KundenDividerStatus = False Then
                ' The address panel's Top matches the turnover preview's Top in both states, so
                ' the two stay side by side.
                Panel_AdresseVomKunden.Top = .Height - 121
            Else
                Panel_AdresseVomKunden.Top = .Height - 421
            End If
            Panel_KundenSortierungen.Left = .Width - Panel_KundenSortierungen.Width - 22
            ' The address text box keeps a 6 px margin at the top left inside the address panel,
            ' whose own height is not set in this method.
            RichTextBox_KundeAdresse.Left = 6
            RichTextBox_KundeAdresse.Top = 6
            RichTextBox_KundeAdresse.Height = Panel_AdresseVomKunden.Height - 33
            RichTextBox_KundeAdresse.Width = Panel_AdresseVomKunden.Width - 13

            .Refresh()
        End With
        '.Panel_Artikel**************************************************************************
        With Panel_Artikel
            ' The article list shares the standard frame.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            .Refresh()
            ' The list frame uses the same Height - 228 as the customer list's normal state, and
            ' the buttons below follow its bottom edge.
            Panel_rundUmArtikelListview.Width = .Width - 44
            Panel_rundUmArtikelListview.Height = .Height - 228
            ListView_Artikel.Left = 1
            ListView_Artikel.Top = 1
            ListView_Artikel.Width = Panel_rundUmArtikelListview.Width - 2
            ListView_Artikel.Height = Panel_rundUmArtikelListview.Height - 2
            btn_neuerArtikel.Top = Panel_rundUmArtikelListview.Top + Panel_rundUmArtikelListview.Height + 4

            btn_ArtikelBearbeiten.Top = Panel_rundUmArtikelListview.Top + Panel_rundUmArtikelListview.Height + 4
            btn_ArtikelLoeschen.Top = Panel_rundUmArtikelListview.Top + Panel_rundUmArtikelListview.Height + 4
            btn_etikettendrucken.Top = Panel_rundUmArtikelListview.Top + Panel_rundUmArtikelListview.Height + 4
            btn_ArtikelInAuftragUebernehmen.Top = Panel_rundUmArtikelListview.Top + Panel_rundUmArtikelListview.Height + 4

            ' The info panel starts 121 px above the bottom, like the order and customer previews.
            Panel_rundumArtikelInfos.Top = .Height - 121
            Panel_rundumArtikelInfos.Width = .Width - Panel_rundumArtikelInfos.Left - 22
            Panel_ArtikelSortierungen.Left = .Width - Panel_ArtikelSortierungen.Width - 22
            ' The price preview is hidden when the panel is narrower than 980 px. Because of the
            ' 230 px of frame margins, that means any client width below 1210.
            If .Width < 980 Then
                Panel_ArtikelPreisVorschau.Visible = False
            Else
                Panel_ArtikelPreisVorschau.Visible = True
            End If
            .Refresh()

        End With
        '.Panel_Artikelhistory******************************************************************
        If Panel_Artikelhistory.Visible = True Then
            ' The history panel covers the article list frame exactly, reading Panel_Artikel's new
            ' height from the block above, and reaches down to 20 px above that panel's bottom. It
            ' is only laid out while it is visible.
            With Panel_Artikelhistory
                .Left = Panel_rundUmArtikelListview.Left
                .Top = Panel_rundUmArtikelListview.Top
                .Width = Panel_rundUmArtikelListview.Width
                .Height = Panel_Artikel.Height - Panel_rundUmArtikelListview.Top - 20
                ListView_Artikelhistory.Width = .Width - 2
                ListView_Artikelhistory.Height = .Height - 2
            End With
        End If

        With Panel_Mailbox
            '******************************************************************************
            'Panel_Mailbox
            '*****************************************************************************
            .Left = 210
            ' The mailbox uses the standard frame. The mail list frame has a fixed Top of 106 and
            ' a fixed height of 236, so it ends at 342 whatever the window size.
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            .Refresh()
            Panel_rundUmEmailListe.Left = 22
            Panel_rundUmEmailListe.Top = 106
            Panel_rundUmEmailListe.Width = .Width - 22 - 20
            Panel_rundUmEmailListe.Height = 236
            Panel_rundUmEmailListe.Refresh()
            ListView_Emails.Left = 1
            ListView_Emails.Top = 1
            ListView_Emails.Width = Panel_rundUmEmailListe.Width - 2
            ListView_Emails.Height = Panel_rundUmEmailListe.Height - 2

            ' The secondary title and the compose button are both kept 20 px from the right edge.
            lbl_MailboxZweitTitel.Left = .Width - 20 - lbl_MailboxZweitTitel.Width
            btn_NeueEmailverfassen.Left = .Width - 20 - btn_NeueEmailverfassen.Width
            Panel_MailboxQuer1.Width = .Width

            ListBox_EmailAnhang.Width = .Width - 20 - ListBox_EmailAnhang.Left

            ' The mail content panel is shown only while EmailIstOffen is False and is hidden
            ' while it is True; its bounds are set in either case.
            If EmailIstOffen = False Then
                Panel_RundUmEmailInhalt.Visible = True
            Else
                Panel_RundUmEmailInhalt.Visible = False

            End If

            ' The content panel starts at a fixed 452 and reaches 20 px above the panel bottom, so
            ' with Height 690 it is 218 high.
            Panel_RundUmEmailInhalt.Left = 22
            Panel_RundUmEmailInhalt.Top = 452
            Panel_RundUmEmailInhalt.Width = .Width - 22 - 20
            Panel_RundUmEmailInhalt.Height = .Height - 452 - 20

            ' The mail text sits 3 px inside its frame on every side.
            RichTextBox_EmailText.Left = 3
            RichTextBox_EmailText.Top = 3
            RichTextBox_EmailText.Width = Panel_RundUmEmailInhalt.Width - 6
            RichTextBox_EmailText.Height = Panel_RundUmEmailInhalt.Height - 6

            ' The Top of the compose panel is not set here; its height stretches from wherever it
            ' currently sits to 17 px above the mailbox bottom.
            Panel_Emailversand.Left = 22
            Panel_Emailversand.Width = .Width - 22 - 20
            Panel_Emailversand.Height = .Height - Panel_Emailversand.Top - 17
            ' The discard button is flush with the compose panel's right edge, and the send button
            ' sits 2 px left of it.
            btn_Emailverwerfen.Left = Panel_Emailversand.Width - btn_Emailverwerfen.Width
            btn_Emailsenden.Left = btn_Emailverwerfen.Left - btn_Emailsenden.Width - 2
            textbox_NeuEmailBetreff.Width = Panel_Emailversand.Width - textbox_NeuEmailBetreff.Left
            ' The frame around the new mail text starts at 41, 104 inside the compose panel and
            ' fills the rest of it.
            Panel_rundumneueEmailText.Left = 41
            Panel_rundumneueEmailText.Top = 104
            Panel_rundumneueEmailText.Width = Panel_Emailversand.Width - Panel_rundumneueEmailText.Left
            Panel_rundumneueEmailText.Height = Panel_Emailversand.Height - Panel_rundumneueEmailText.Top

            RichTextBox_NeueEmail.Left = 3
            RichTextBox_NeueEmail.Top = 3
            RichTextBox_NeueEmail.Width = Panel_rundumneueEmailText.Width - 6
            RichTextBox_NeueEmail.Height = Panel_rundumneueEmailText.Height - 6
            Panel_Emailversand.Refresh()
        End With
        '* .Panel_Onlineshop****************************************************************************************
        With Panel_Onlineshop
            ' The shop page uses the standard frame.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            ' The page frame keeps 22 px on the left, 20 px on the right and 20 px below. The
            ' browser is inset 2 px inside it.
            Panel_Webseite.Left = 22
            Panel_Webseite.Top = 95
            Panel_Webseite.Width = .Width - 42
            Panel_Webseite.Height = .Height - 115
            WebBrowser_Shop.Left = 2
            WebBrowser_Shop.Top = 2
            WebBrowser_Shop.Width = Panel_Webseite.Width - 4
            WebBrowser_Shop.Height = Panel_Webseite.Height - 4
            .Refresh()

        End With
        '.Panel_Firmenuebersicht**************************************************************************
        With Chart1
            ' The chart is placed before the overview panel because the statistics frame below
            ' reads Chart1.Top and Chart1.Height.
            .Left = 1
            .Top = 80
            .Height = 340
            ' The chart grows by half of every pixel of the outer window height above 800, so a
            ' height of 1000 gives 440. CInt rounds halves to even, so 801 adds 0 and 803 adds 2.
            If Me.Height > 800 Then
                .Height = 340 + CInt((Me.Height - 800) / 2)
            End If
            .Refresh()

        End With
        ' The company overview uses the standard frame. The chart spans its width minus 4.
        With Panel_Firmenuebersicht
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            Chart1.Width = .Width - 4
            Panel_UmUmsatzstatistiklistview.Left = 20
            ' The statistics frame starts 50 px below the chart's bottom and reaches 20 px above
            ' the panel bottom. A chart at 80 with height 440 puts it at 570.
            Panel_UmUmsatzstatistiklistview.Top = Chart1.Top + 50 + Chart1.Height
            Panel_UmUmsatzstatistiklistview.Width = .Width - 40
            Panel_UmUmsatzstatistiklistview.Height = .Height - Panel_UmUmsatzstatistiklistview.Top - 20
            btn_ChartsAktualisieren.Left = .Width - 20 - btn_ChartsAktualisieren.Width

            .Refresh()

        End With
        ' The list fills the statistics frame with a 1 px inset. The title and subtitle move with
        ' the frame's top, 52 and 19 px above it.
        With ListView_Umsatzstatistik
            .Left = 1
            .Top = 1
            .Width = Panel_UmUmsatzstatistiklistview.Width - 2
            .Height = Panel_UmUmsatzstatistiklistview.Height - 2
            lbl_UmsatzstatistikTitel.Top = Panel_UmUmsatzstatistiklistview.Top - 52
            lbl_UmsatzstatistikUnterTitel.Top = Panel_UmUmsatzstatistiklistview.Top - 19
        End With
        ' Both separators are 6 px high and span the overview panel's width, which was set just
        ' above. The first sits at 77, and the second 14 px above the chart's bottom.
        With Panel_TrennerFirmenuebersicht1
            .Left = 0
            .Width = Panel_Firmenuebersicht.Width
            .Height = 6
            .Top = 77
        End With
        With Panel_TrennerFirmenuebersicht2
            .Left = 0
            .Width = Panel_Firmenuebersicht.Width
            .Height = 6
            .Top = Chart1.Top + Chart1.Height - 14
        End With
        '.Panel_Kassenbuch*******************************************************************
        With Panel_Kassenbuch
            ' The cash book frame is Width - 42 and Height - 240, and the tools panel sits 10 px
            ' below the frame's bottom.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            Panel_RundumKassenbuch.Width = .Width - 42
            Panel_RundumKassenbuch.Height = .Height - 240

            listview_kassenbuch.Left = 1
            listview_kassenbuch.Top = 1
            listview_kassenbuch.Width = Panel_RundumKassenbuch.Width - 2
            listview_kassenbuch.Height = Panel_RundumKassenbuch.Height - 2

            Panel_Kassenbuchtools.Top = Panel_RundumKassenbuch.Height + Panel_RundumKassenbuch.Top + 10

            .Refresh()

        End With
        '.Panel_Berichte********************************************************************
        With Panel_Berichte
            ' The reports frame starts at 22, 124, and Width - 44 and Height - 146 leave 22 px on
            ' the right and below.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            Panel_BerichteUmVPE.Left = 22
            Panel_BerichteUmVPE.Top = 124
            Panel_BerichteUmVPE.Width = .Width - 44
            Panel_BerichteUmVPE.Height = .Height - 146
            ' The report control fills this frame with a 1 px inset while the frame is visible.
            ' This runs after the PDF view block, so these sizes are the ones that stay in place.
            If Panel_BerichteUmVPE.Visible = True Then
                VPEReport.Width = Panel_BerichteUmVPE.Width - 2
                VPEReport.Height = Panel_BerichteUmVPE.Height - 2
            End If

            .Refresh()
        End With

        '.Panel_Lager************************************************************************
        With Panel_Lager
            ' The warehouse panel uses the standard frame.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            .Refresh()
            ' The lists, stock receipt and delivery note search panels all get identical bounds
            ' (20, 112, Width - 40, Height - 132), so they occupy the same area.
            Panel_Lagerlisten.Left = 20
            Panel_Lagerlisten.Top = 112
            Panel_Lagerlisten.Width = .Width - 40
            Panel_Lagerlisten.Height = .Height - 132
            ListView_LagerListen.Left = 1
            ListView_LagerListen.Top = 1
            ListView_LagerListen.Width = Panel_Lagerlisten.Width - 2
            ListView_LagerListen.Height = Panel_Lagerlisten.Height - 2

            Panel_Lagerzugang.Left = 20
            Panel_Lagerzugang.Top = 112
            Panel_Lagerzugang.Width = .Width - 40
            Panel_Lagerzugang.Height = .Height - 132

            Panel_Lieferscheinsuche.Left = 20
            Panel_Lieferscheinsuche.Top = 112
            Panel_Lieferscheinsuche.Width = .Width - 40
            Panel_Lieferscheinsuche.Height = .Height - 132

            ' The search list keeps 11 px on each side. Its height leaves 150 px plus margins at
            ' the bottom for the note list and the serial number box.
            ListView_Lieferscheinsuche.Left = 11
            ListView_Lieferscheinsuche.Top = 64
            ListView_Lieferscheinsuche.Width = Panel_Lieferscheinsuche.Width - 11 - 11
            ListView_Lieferscheinsuche.Height = Panel_Lieferscheinsuche.Height - 64 - 22 - 150


            ' The list box and the serial number box are bottom-aligned 11 px above the panel's
            ' bottom, and both labels sit 20 px above the serial number box.
            ListBox_Lieferscheine.Top = Panel_Lieferscheinsuche.Height - ListBox_Lieferscheine.Height - 11
            RichTextBox_LSSN.Top = Panel_Lieferscheinsuche.Height - RichTextBox_LSSN.Height - 11
            RichTextBox_LSSN.Width = Panel_Lieferscheinsuche.Width - RichTextBox_LSSN.Left - 11
            lbl_LSLS.Top = RichTextBox_LSSN.Top - 20
            lbl_LSSN.Top = RichTextBox_LSSN.Top - 20

            ' The receipt lists are 22 px narrower than their panel, the positions list reaches 40
            ' px above the panel's bottom, and the button row sits 35 px above it with the
            ' rightmost buttons 11 px from the right.
            ListView_Bestellungen.Width = Panel_Lagerzugang.Width - 22
            ListView_LagerzugangPositionen.Width = Panel_Lagerzugang.Width - 22
            ListView_LagerzugangPositionen.Height = Panel_Lagerzugang.Height - ListView_LagerzugangPositionen.Top - 40
            btn_BestellungArchivieren.Top = Panel_Lagerzugang.Height - 35
            btn_ZubuchungAbbrechnen.Top = Panel_Lagerzugang.Height - 35
            btn_LagerZubuchen.Top = Panel_Lagerzugang.Height - 35
            btn_LagerZubuchen.Left = Panel_Lagerzugang.Width - btn_LagerZubuchen.Width - 11
            btn_LieferscheinScan.Left = Panel_Lagerzugang.Width - btn_LieferscheinScan.Width - 11

        End With
        With Panel_Spezial
            '*****************************************************************************
            'Panel_Spezial im Panel Rechts unten
            '***************************************************************************** 
            .Left = 210
            ' Inside the special panel, the notes bar spans the full width, the new-note button
            ' stays 22 px from the right, and the function panel is 76 px shorter than the panel.
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            Panel16_LeisteNotitzen.Width = .Width
            btn_NeueNotiz.Left = .Width - 22 - btn_NeueNotiz.Width
            Panel_KundenFunktion1.Height = .Height - 76
            .Refresh()
        End With
        '******************************************************************************************
        'Panel 1 3 4 und 5
        '******************************************************************************************
        lbl_OpenClosePanel1.Left = Panel1.Width - 40
        ' The open/close labels sit 40 px inside the right edge of the panels sized at the top of
        ' this method.
        lbl_OpenClosePanel3.Left = Panel3.Width - 40
        lbl_OpenClosePanel4.Left = Panel4.Width - 40
        btn_panel4AufgabeStarten.Left = Panel4.Width - btn_panel4AufgabeStarten.Width - 20

        ' Only the width of the Panel4 list frame is set here, so the list view's height follows
        ' whatever height the frame already has.
        Panel_RundUmListviewInPanel4.Width = Panel4.Width - 44

        ListView_Panel4Aufgaben.Left = 1
        ListView_Panel4Aufgaben.Top = 1
        ListView_Panel4Aufgaben.Width = Panel_RundUmListviewInPanel4.Width - 2
        ListView_Panel4Aufgaben.Height = Panel_RundUmListviewInPanel4.Height - 2

        lbl_OpenClosePanel5.Left = Panel5.Width - 40
        ' Panel5 is ClientSize.Width - 230 wide, so the wider sums panel appears once the client
        ' area is wider than 1176.
        If Panel5.Width > 946 Then
            Panel_UmsatzSummenInPanel5.Width = 310
        Else
            Panel_UmsatzSummenInPanel5.Width = 154
        End If




        '******************************************************************************************
        '*Panel_NeuerAuftrag
        '******************************************************************************************

        With Panel_NeuerAuftrag
            ' In quick-sale mode the order panel is fixed at 480 high, which leaves room for the
            ' quick-sale panel below it. Otherwise it uses the standard height.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            If SchnellverkaufAktiv Then
                .Height = 480
            Else
                .Height = Me.ClientSize.Height - .Top - 40
            End If

            .Refresh()

            Panel_TrennerAuftrag3.Width = .Width
            ' Above 1420 px, the positions frame keeps a fixed width of 844 and moves right as the
            ' panel widens. Below that, it starts at 561 and its width is Width - 577, so a width
            ' of 1420 gives 843 and 1421 gives 844.
            If .Width > 1420 Then
                Panel_RundUmAuftragsPositionen.Left = .Width - 860
            Else
                Panel_RundUmAuftragsPositionen.Left = 561
            End If


            Panel_RundUmAuftragsPositionen.Width = .Width - Panel_RundUmAuftragsPositionen.Left - 16


            ' Quick-sale mode uses fixed vertical positions that fit the 480 px panel height: the
            ' separator at 479, the tab control at 493, and the position buttons at 448.
            If SchnellverkaufAktiv Then


                'Die genre Positionierung anpassen
                Panel_TrennerAuftrag3.Top = 479
                ' The positions frame ends 35 px above the separator in both modes.
                Panel_RundUmAuftragsPositionen.Height = Panel_TrennerAuftrag3.Top - Panel_RundUmAuftragsPositionen.Top - 35
                TabControl_Auftrag.Top = 493
                'Die Buttons oben rechts anpassen
                btn_auftragabbrechen.Top = TabControl_Auftrag.Top + 4
                ' The order buttons are stacked downwards 4 px apart, starting 4 px below the tab
                ' control's top, and each one is right-aligned 16 px from the panel edge.
                btn_AuftragDruckenImAuftrag.Top = btn_auftragabbrechen.Top + btn_auftragabbrechen.Height + 4
                btn_MailenImAuftrag.Top = btn_AuftragDruckenImAuftrag.Top + btn_AuftragDruckenImAuftrag.Height + 4
                btn_AuftragSpeichern.Top = btn_MailenImAuftrag.Top + btn_MailenImAuftrag.Height + 4
                btn_auftragabbrechen.Left = .Width - btn_auftragabbrechen.Width - 16
                btn_AuftragDruckenImAuftrag.Left = .Width - btn_AuftragDruckenImAuftrag.Width - 16
                btn_MailenImAuftrag.Left = .Width - btn_MailenImAuftrag.Width - 16
                btn_AuftragSpeichern.Left = .Width - btn_AuftragSpeichern.Width - 16
                ' The article text box reaches down to the separator's Top minus the separator's
                ' height.
                Txt_ArtNeuArtikeltext.Height = Panel_TrennerAuftrag3.Top - Panel_TrennerAuftrag3.Height - Txt_ArtNeuArtikeltext.Top

                'die Position von den Aufträgen- Positionsbuttons
                btn_posup.Left = Panel_RundUmAuftragsPositionen.Left
                ' Each position button's Left is derived from the button before it plus a 6 px
                ' gap, starting at the positions frame's left edge.
                btn_posdown.Left = btn_posup.Left + btn_posup.Width + 6
                btn_PosBearbeiten.Left = btn_posdown.Left + btn_posdown.Width + 6
                btn_PosLoeschen.Left = btn_PosBearbeiten.Left + btn_PosBearbeiten.Width + 6
                btn_addseriennummer.Left = btn_PosBearbeiten.Left + btn_PosBearbeiten.Width + 6
                btn_posup.Top = 448
                btn_posdown.Top = 448
                btn_PosBearbeiten.Top = 448
                btn_PosLoeschen.Top = 448
                btn_addseriennummer.Top = 448

            Else

                'die Position der Trennstriche und des Tabcontrol
                Panel_TrennerAuftrag3.Top = .Height - TabControl_Auftrag.Height - 24
                ' Normal mode anchors the tab control 10 px above the panel bottom and the
                ' separator 14 px above the tab control. With Height 690 and a tab control 200
                ' high, the tab control starts at 480, the separator at 466, and the frame ends at
                ' 431.
                Panel_RundUmAuftragsPositionen.Height = Panel_TrennerAuftrag3.Top - Panel_RundUmAuftragsPositionen.Top - 35
                TabControl_Auftrag.Top = .Height - TabControl_Auftrag.Height - 10

                'Die Buttons oben rechts anpassen
                btn_auftragabbrechen.Top = TabControl_Auftrag.Top + 4

                btn_AuftragDruckenImAuftrag.Top = btn_auftragabbrechen.Top + btn_auftragabbrechen.Height + 4
                btn_MailenImAuftrag.Top = btn_AuftragDruckenImAuftrag.Top + btn_AuftragDruckenImAuftrag.Height + 4
                btn_AuftragSpeichern.Top = btn_MailenImAuftrag.Top + btn_MailenImAuftrag.Height + 4


                btn_auftragabbrechen.Left = .Width - btn_auftragabbrechen.Width - 16
                btn_AuftragDruckenImAuftrag.Left = .Width - btn_AuftragDruckenImAuftrag.Width - 16
                btn_MailenImAuftrag.Left = .Width - btn_MailenImAuftrag.Width - 16
                btn_AuftragSpeichern.Left = .Width - btn_AuftragSpeichern.Width - 16

                Txt_ArtNeuArtikeltext.Height = Panel_TrennerAuftrag3.Top - Panel_TrennerAuftrag3.Height - Txt_ArtNeuArtikeltext.Top


                '**************************************************************************************************************
                'hier die Position von den Aufträgen-Positionsbuttons
                '*************************************************************************************************************
                btn_posup.Left = Panel_RundUmAuftragsPositionen.Left
                btn_posdown.Left = btn_posup.Left + btn_posup.Width + 6
                btn_PosBearbeiten.Left = btn_posdown.Left + btn_posdown.Width + 6
                btn_PosLoeschen.Left = btn_PosBearbeiten.Left + btn_PosBearbeiten.Width + 6
                btn_addseriennummer.Left = btn_PosBearbeiten.Left + btn_PosBearbeiten.Width + 6

                ' The position buttons sit 4 px below the frame's bottom, which in the example
                ' above is 435.
                btn_posup.Top = Panel_RundUmAuftragsPositionen.Top + Panel_RundUmAuftragsPositionen.Height + 4
                btn_posdown.Top = Panel_RundUmAuftragsPositionen.Top + Panel_RundUmAuftragsPositionen.Height + 4
                btn_PosBearbeiten.Top = Panel_RundUmAuftragsPositionen.Top + Panel_RundUmAuftragsPositionen.Height + 4
                btn_PosLoeschen.Top = Panel_RundUmAuftragsPositionen.Top + Panel_RundUmAuftragsPositionen.Height + 4
                btn_addseriennummer.Top = Panel_RundUmAuftragsPositionen.Top + Panel_RundUmAuftragsPositionen.Height + 4

                '********************************************************************************************************************
            End If
            '********************************************************************************************************************
            Panel_TrennerAuftrag1.Width = .Width
            ' Both separators span the full panel width, and the top panel stays 10 px from the
            ' right edge.
            Panel_TrennerAuftrag2.Width = .Width

            Panel_NeuerAuftragOben.Left = .Width - Panel_NeuerAuftragOben.Width - 10

            ' The delivery address frame stretches to 16 px from the right. The invoice address
            ' frame is not resized here, and both text boxes sit 3 px inside their frames.
            Panel_RundUmLieferadresse.Width = .Width - Panel_RundUmLieferadresse.Left - 16
            RichTextBox_RechnungsadresseImAuftrag.Left = 3
            RichTextBox_RechnungsadresseImAuftrag.Top = 3
            RichTextBox_RechnungsadresseImAuftrag.Width = Panel_RundUmRechnungsadresse.Width - 6
            RichTextBox_RechnungsadresseImAuftrag.Height = Panel_RundUmRechnungsadresse.Height - 6
            RichTextBox_LieferadresseImAuftrag.Left = 3
            RichTextBox_LieferadresseImAuftrag.Top = 3
            RichTextBox_LieferadresseImAuftrag.Width = Panel_RundUmLieferadresse.Width - 6
            RichTextBox_LieferadresseImAuftrag.Height = Panel_RundUmLieferadresse.Height - 6

            '***********************************************************************************************************************

            btn_ArtikelSucheImAuftrag.Left = Panel_RundUmAuftragsPositionen.Left - btn_ArtikelSucheImAuftrag.Width - 6
            ' The search, discard and accept buttons are right-aligned 6 px left of the positions
            ' frame.
            btn_ArtNeuVerwerfen.Left = Panel_RundUmAuftragsPositionen.Left - btn_ArtNeuVerwerfen.Width - 6
            btn_ArtNeuUebernehmen.Left = Panel_RundUmAuftragsPositionen.Left - btn_ArtNeuUebernehmen.Width - 6

            ' These text boxes end 12 px plus the discard button's width before the positions
            ' frame, which is 6 px left of the button column.
            Txt_ArtNeuArtikeltext.Width = Panel_RundUmAuftragsPositionen.Left - btn_ArtNeuVerwerfen.Width - 12 - Txt_ArtNeuArtikeltext.Left
            Txt_ArtNeuArtikelbezeichnung.Width = Panel_RundUmAuftragsPositionen.Left - btn_ArtNeuVerwerfen.Width - 12 - Txt_ArtNeuArtikelbezeichnung.Left

            ' The details panel ends 2 px before the positions frame, and the article number box
            ' ends 2 px before the search button.
            Panel_AddArtikelDetails.Width = Panel_RundUmAuftragsPositionen.Left - Panel_AddArtikelDetails.Left - 2
            Txt_ArtNeuSeriennummer.Width = Panel_RundUmAuftragsPositionen.Left - 18 - Txt_ArtNeuSeriennummer.Left
            TextBox_ArtikelnummerImAuftrag.Width = Panel_RundUmAuftragsPositionen.Left - btn_ArtikelSucheImAuftrag.Width - 8 - TextBox_ArtikelnummerImAuftrag.Left

            ComboBox_Nebenleistungen.Width = Panel_RundUmAuftragsPositionen.Left - 6 - TextBox_ArtikelnummerImAuftrag.Left
            lbl_ArtNeuInfos.Left = Panel_RundUmAuftragsPositionen.Left - lbl_ArtNeuInfos.Width - 18

            ' The positions list fills its frame with a 1 px inset.
            ListView_AuftragsPosInAuftrag.Left = 1
            ListView_AuftragsPosInAuftrag.Top = 1
            ListView_AuftragsPosInAuftrag.Width = Panel_RundUmAuftragsPositionen.Width - 2
            ListView_AuftragsPosInAuftrag.Height = Panel_RundUmAuftragsPositionen.Height - 2
        End With

        '******************************************************************************************
        '*Panel_Schnellverkauf
        '******************************************************************************************
        If SchnellverkaufAktiv Then
            ' The quick-sale panel hangs 4 px below the order panel, so it has to follow that
            ' block: 70 + 480 + 4 gives 554, and a client height of 800 leaves it 206 high.
            With Panel_Schnellverkauf
                .Left = 210
                .Top = Panel_NeuerAuftrag.Height + Panel_NeuerAuftrag.Top + 4
                .Width = Me.ClientSize.Width - .Left - 20
                .Height = Me.ClientSize.Height - .Top - 40
                .Refresh()
                ' The close button sits 23 px from the panel's right edge, and BringToFront keeps
                ' it above sibling controls that overlap it.
                btn_Schnellverkaufbeenden.Left = .Width - 23
                btn_Schnellverkaufbeenden.Top = 2
                btn_Schnellverkaufbeenden.BringToFront()
            End With
        End If

        '******************************************************************************************
        '*Panel_NeuerKunde
        '******************************************************************************************
        With Panel_NeuerKunde
            ' The new customer panel uses the standard frame, and its three grey bars span its
            ' full width.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            Panel_NKGrau1.Width = .Width
            Panel_NKGrau2.Width = .Width
            Panel_NKGrau3.Width = .Width

            'die Karte unten nur anzeigen, wenn genug Platz ist
            Panel_KundeMaps.Left = 14
            ' The map starts at a fixed 645 and gets the rest of the height minus 14. It is shown
            ' only if more than 100 px remain, that is for a panel height above 759 or a client
            ' height above 869; when hidden, its height is left unchanged.
            Panel_KundeMaps.Top = 645
            Panel_KundeMaps.Width = .Width - 30
            Dim KartenHoehe As Integer = .Height - 645 - 14
            If KartenHoehe > 100 Then
                Panel_KundeMaps.Height = KartenHoehe
                Panel_KundeMaps.Visible = True
            Else
                Panel_KundeMaps.Visible = False
            End If
        End With

        '******************************************************************************************
        '*Panel_NeuerArtikel
        '******************************************************************************************
        With Panel_NeuerArtikel
            ' The new article panel uses the standard frame, and its grey bars span its full
            ' width.
            .Left = 210
            .Top = 70
            .Width = Me.ClientSize.Width - .Left - 20
            .Height = Me.ClientSize.Height - .Top - 40
            Panel_NAgrau1.Width = .Width
            Panel_NAgrau3.Width = .Width

            ' The image, price and parts list sections sit 250 px above the bottom, and the grey
            ' separator 10 px above them. The article text frame reaches down to 10 px above that
            ' separator.
            Panel_NAShopbilder.Top = .Height - 250
            Panel_NAPreise.Top = .Height - 250
            panel_NAStueckliste.Top = .Height - 250
            Panel_NAgrau2.Top = .Height - 260

            Panel_NArundumArtikeltext.Height = Panel_NAgrau2.Top - Panel_NArundumArtikeltext.Top - 10
            ' All three text editors get the frame's height minus 8. The plain text box is 32 px
            ' narrower than the frame and the two web text boxes are 38 px narrower.
            TextBox_Artikeltext.Left = 1
            TextBox_Artikeltext.Top = 4
            TextBox_Artikeltext.Width = Panel_NArundumArtikeltext.Width - 32
            TextBox_Artikeltext.Height = Panel_NArundumArtikeltext.Height - 8
            RichTextBox_webtext.Left = 4
            RichTextBox_webtext.Top = 4
            RichTextBox_webtext.Width = Panel_NArundumArtikeltext.Width - 38
            RichTextBox_webtext.Height = Panel_NArundumArtikeltext.Height - 8
            RichTextBox_webkurztext.Left = 4
            RichTextBox_webkurztext.Top = 4
            RichTextBox_webkurztext.Width = Panel_NArundumArtikeltext.Width - 38
            RichTextBox_webkurztext.Height = Panel_NArundumArtikeltext.Height - 8

            ' The lower separator sits 70 px above the bottom, Panel11 stretches down to it, and
            ' the bottom bar starts 60 px above the bottom.
            Panel_NAgrau3.Top = .Height - 70
            Panel11.Height = .Height - 70 - Panel11.Top
            Panel_ArtikelUntereLeiste.Top = .Height - 60
        End With
    End Sub


End Class
