' Backs the settings window: on load it copies stored user settings into checkboxes and text
' fields, fills the list views and opens either the licensing section or the general section, and
' on closing it writes shop settings and the form's values back and saves them. Switching sections
' always follows one pattern: hide every section panel and reset every section button, then place,
' raise and show the chosen panel and highlight its button. The shared flags SpringeGleichZuLizenz
' and SpringeZuWeitereEinstellungen are read and set back to False here, so the form can be opened
' straight at a given section. One paint handler frames many panels, and the import-folder handler
' enables one checkbox for each database file or folder it finds.
Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated fires every time the window regains focus, not only once, so the flag is cleared
    ''' right after the jump; without the reset, each return to the window would switch back to the
    ''' individual section. DoEvents first lets pending window messages run before the switch.
    ''' </summary>
    Private Sub frm_Einstellungen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Application.DoEvents()
        If SpringeZuWeitereEinstellungen = True Then
            btn_individuell_Click(sender, e)
            SpringeZuWeitereEinstellungen = False
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves and never cancels; shop settings are written before the form's own
    ''' values, and the save in SpeichereEinstellungenAusForm persists everything in My.Settings.
    ''' </summary>
    Private Sub frm_Einstellungen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The wait cursor is set and DoEvents runs so the cursor change is shown before the saving
        ' work blocks the UI thread.
        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ShopEinstellungenSpeichern()
        SpeichereEinstellungenAusForm()

        If ExistierenNummernKreisUeberlappungen() = True Then
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The fixed 1280x800 size fits the section panels, which are placed at left 210 and top 70
    ''' with size 1034x650: right edge 210+1034=1244 and bottom edge 70+650=720 both lie inside the
    ''' window.
    ''' </summary>
    Private Sub frm_Einstellungen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = 1280
        Height = 800

        CheckBox_ExpandPanel1.Checked = My.Settings.ExpandPanel1
        CheckBox_ExpandPanel3.Checked = My.Settings.ExpandPanel3
        CheckBox_ExpandPanel4.Checked = My.Settings.ExpandPanel4
        CheckBox_ExpandPanel5.Checked = My.Settings.ExpandPanel5
        CheckBox_SucheAuftraege.Checked = My.Settings.SucheAuftraege
        CheckBox_SucheArtikel.Checked = My.Settings.SucheArtikel
        CheckBox_SucheKunden.Checked = My.Settings.SucheKunden
        CheckBox_SucheMailbox.Checked = My.Settings.SucheMailbox
        CheckBox_SucheWiedervorlage.Checked = My.Settings.SucheWiedervorlagen
        CheckBox_PG2anzeigen.Checked = My.Settings.PG2Anzeigen

        CheckBox_SAAuftraege.Checked = My.Settings.StartAufgabeLadeAuftraege
        CheckBox_SAArtikel.Checked = My.Settings.StartAufgabeLadeArtikel
        CheckBox_SAKunden.Checked = My.Settings.StartAufgabeLadeKunden
        CheckBox_SAMailbox.Checked = My.Settings.StartAufgabeLadeMailbox
        CheckBox_SAFirmenuebersicht.Checked = My.Settings.StartAufgabeLadeFirmenübersicht
        CheckBox_SAWiedervorlagen.Checked = My.Settings.StartAufgabeLadeWiedervorlagen
        ' Ticks the single "show at start" checkbox from the stored index after the load-task
        ' checkboxes are set.
        WelcheDashBoardStartaufgaben()

        CheckBox_AnmeldungErforderlich.Checked = My.Settings.UserAnmeldungErforderlich
        CheckBox_AuftragsAutovorschau.Checked = My.Settings.AuftragAutoVorschau
        CheckBox_ArtikelAutovorschau.Checked = My.Settings.ArtikelAutoVorschau
        CheckBox_KundenAutovorschauAuftraege.Checked = My.Settings.KundenAutoVorschauAuftraege
        CheckBox_KundenAutovorschauNixBeiAuftrag.Checked = My.Settings.KundenAutovorschauNixBeiAuftrag
        checkbox_GewichtInPosZeigen.Checked = My.Settings.GewichtInPosZeigen
        TextBox_GoogleAusgangspunkt.Text = My.Settings.LokalePostAdresse

        If My.Settings.OfflineModusAktiv = True Then
            btn_offlinemodus.ForeColor = Color.LimeGreen
            btn_offlinemodus.Image = My.Resources.button_ein_gruen
        Else
            btn_offlinemodus.ForeColor = Color.Silver
            btn_offlinemodus.Image = My.Resources.button_aus_grau
        End If

        ' The licensing flag is cleared once used, so the next opening of the form starts at the
        ' general section again.
        If SpringeGleichZuLizenz = True Then
            btn_Lizenzierung_Click(sender, e)
            SpringeGleichZuLizenz = False
        Else
            btn_allgemeineeinstellungen_Click(sender, e)
        End If

        ZeigeMitarbeiterListview()
        CheckBox_AnmeldungErforderlich.Checked = My.Settings.UserAnmeldungErforderlich
        ' The option to stay logged in under a user name only appears when login is not required;
        ' visibility is decided here at load only, so toggling the checkbox later does not change
        ' it in this method.
        If CheckBox_AnmeldungErforderlich.Checked = True Then
            checkbox_UserNameImmerAngemeldet.Visible = False
        Else
            checkbox_UserNameImmerAngemeldet.Visible = True
        End If

        lbl_Mailboxgeloescht.Visible = False
        lbl_EmailPOPTest.Text = ""
        lbl_EmailSMTPTest.Text = ""

        ZeigeZahlungsBedingungenListview()
        TextBox_ZahlungsbedingungKurz.Text = ""
        TextBox_ZahlungsbedingungLang.Text = ""

        ZeigeTextBausteineListview()
        TextBox_TextbausteineKurztext.Text = ""
        TextBox_TextbausteineLangtext.Text = ""


        ' The data folder path is shown in the network path field.
        TextBox_NetzwerkPfad.Text = TelreNo_DatenOrdner
        ' Shop settings are loaded here and saved first in FormClosing, so both ends handle the
        ' same values.
        ShopEinstellungenLaden()

        ZeigeWarenGruppenInListview()
        ZeigeNebenLeistungenInListview()
        Panel_Preiserhoehung.Visible = False


        ZeigeZahlartenInListView()
        ZeigeNummernkreiseInListView()

        ' The printer combo box is filled before the settings parts A and B are loaded.
        BefuelleComboMitDruckern(ComboBox_ZADrucker)

        LadeFormularDesignerDatenInForm()
        LadeEinstellungenTeilA()
        LadeEinstellungenTeilB()
    End Sub

    ''' <summary>
    ''' Mirrors the Load handler: each checkbox is written back to the same setting it was read
    ''' from, so a new setting needs a line in both places to survive a restart. Save at the end
    ''' persists all the assignments in one step.
    ''' </summary>
    Private Sub SpeichereEinstellungenAusForm()
        ' Clears the shared email-editing flag whenever the form's values are saved.
        EmailKontoInBearbeitung = False

        'Beim Start einklappen oder ausklappen
        My.Settings.ExpandPanel1 = CheckBox_ExpandPanel1.Checked
        My.Settings.ExpandPanel3 = CheckBox_ExpandPanel3.Checked
        My.Settings.ExpandPanel4 = CheckBox_ExpandPanel4.Checked
        My.Settings.ExpandPanel5 = CheckBox_ExpandPanel5.Checked
        My.Settings.SucheAuftraege = CheckBox_SucheAuftraege.Checked
        My.Settings.SucheArtikel = CheckBox_SucheArtikel.Checked
        My.Settings.SucheKunden = CheckBox_SucheKunden.Checked
        My.Settings.SucheMailbox = CheckBox_SucheMailbox.Checked
        My.Settings.SucheWiedervorlagen = CheckBox_SucheWiedervorlage.Checked
        My.Settings.StartAufgabeLadeAuftraege = CheckBox_SAAuftraege.Checked
        My.Settings.StartAufgabeLadeArtikel = CheckBox_SAArtikel.Checked
        My.Settings.StartAufgabeLadeKunden = CheckBox_SAKunden.Checked
        My.Settings.StartAufgabeLadeMailbox = CheckBox_SAMailbox.Checked
        My.Settings.StartAufgabeLadeFirmenübersicht = CheckBox_SAFirmenuebersicht.Checked
        My.Settings.StartAufgabeLadeWiedervorlagen = CheckBox_SAWiedervorlagen.Checked
        ' Trim drops surrounding spaces, so "  abc  " is stored as "abc".
        My.Settings.LokalePostAdresse = Trim(TextBox_GoogleAusgangspunkt.Text)

        My.Settings.PG2Anzeigen = CheckBox_PG2anzeigen.Checked
        My.Settings.UserAnmeldungErforderlich = CheckBox_AnmeldungErforderlich.Checked

        My.Settings.AuftragAutoVorschau = CheckBox_AuftragsAutovorschau.Checked
        My.Settings.ArtikelAutoVorschau = CheckBox_ArtikelAutovorschau.Checked
        My.Settings.KundenAutoVorschauAuftraege = CheckBox_KundenAutovorschauAuftraege.Checked
        My.Settings.KundenAutovorschauNixBeiAuftrag = CheckBox_KundenAutovorschauNixBeiAuftrag.Checked
        My.Settings.GewichtInPosZeigen = checkbox_GewichtInPosZeigen.Checked

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Turns the stored index into exactly one ticked checkbox: all six are cleared first, then 0
    ''' ticks Dashboard, 1 Aufträge, 2 Kunden, 3 Artikel, 4 Mailbox and 5 Wiedervorlagen. Any value
    ''' outside 0 to 5 leaves all six unticked.
    ''' </summary>
    Private Sub WelcheDashBoardStartaufgaben()
        CheckBox_SAAuftraegeAnzeigen.Checked = False
        CheckBox_SAKundenAnzeigen.Checked = False
        CheckBox_SAArtikelAnzeigen.Checked = False
        CheckBox_SAMailboxAnzeigen.Checked = False
        CheckBox_SADashboardAnzeigen.Checked = False
        CheckBox_SAWiedervorlagenAnzeigen.Checked = False
        Select Case My.Settings.StartAufgabeZeigeAnWelcheDaten
            Case 0
                CheckBox_SADashboardAnzeigen.Checked = True
            Case 1
                CheckBox_SAAuftraegeAnzeigen.Checked = True
            Case 2
                CheckBox_SAKundenAnzeigen.Checked = True
            Case 3
                CheckBox_SAArtikelAnzeigen.Checked = True
            Case 4
                CheckBox_SAMailboxAnzeigen.Checked = True
            Case 5
                CheckBox_SAWiedervorlagenAnzeigen.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' One handler draws the same 1-pixel frame for every listed panel. The panel's BorderStyle is
    ''' left as the designer set it: under Mono a changed BorderStyle makes a new window for the
    ''' panel, which then lies above the section buttons (as in frm_Hauptform.Rahmen.vb).
    ''' </summary>
    Private Sub PanelGenerell_Paint(sender As Object, e As PaintEventArgs) Handles Panel_ganzunten.Paint, Panel_LinksOben.Paint, Panel_Volltextsuche.Paint, Panel_Warengruppen.Paint, Panel_Zahlarten.Paint, Panel_Lizenzierung.Paint, Panel_Individuell.Paint, Panel_etikettensetup.Paint, Panel_formulardesigner.Paint, panel_emailsetup.Paint, Panel_onlineshopsetup.Paint, Panel_fiscalmodul.Paint, Panel_importexport.Paint, PanelD1.Paint, PanelD2.Paint, PanelD4.Paint, Panel_rundumBenutzer.Paint, PanelD5.Paint, PanelD3.Paint, Panel_Netzwerkspeedtest.Paint, Panel_Dokumentenerfassung.Paint, Panel_StandardwerteAuftrag.Paint, panel_Offlinemodus.Paint, Panel_Scanvorschau.Paint, Panel_Zahlungsbedingungen.Paint, Panel_rundumZahlungsbedingungen.Paint, Panel_Datenpfad.Paint, Panel_Textbausteine.Paint, Panel_Rundumtextbausteine.Paint, Panel_RundUmNebenleistungenListview.Paint, Panel_RundUmWarengruppenListview.Paint, Panel_RundUmZahlartKonfig.Paint, Panel_RundumNummernkreise.Paint, Panel_RL_PDFRahmenVorschau.Paint, Panel_Etikettendrucker.Paint, Panel_RundUmFiscalBelegNachdruck.Paint, Panel_RundUmCSVImport.Paint, Panel_Preiserhoehung.Paint, Panel_QuickLinks.Paint
        ' Each event in the Handles list comes from a panel, so the cast holds; hooking a control
        ' that is not a Panel to this handler would throw an InvalidCastException.
        Dim AktPanel As Panel = CType(sender, Panel)

        ' One is subtracted because DrawRectangle with a 1-pixel pen covers width+1 pixels; for a
        ' 200x100 panel the frame runs over x 0 to 199 and y 0 to 99, the last visible pixels.
        Dim Rect As New Rectangle(0, 0, AktPanel.Width - 1, AktPanel.Height - 1)
        ' Using disposes the pen after each paint, so repeated repaints do not build up GDI
        ' handles.
        Using RahmenStift As New Pen(Farbe_PanelRahmen, 1)
            e.Graphics.DrawRectangle(RahmenStift, Rect)
        End Using

    End Sub

    Private Sub btn_zurueck_Click(sender As Object, e As EventArgs) Handles btn_zurueck.Click
        Close()
    End Sub

    ''' <summary>
    ''' Resets the window to a neutral state that each section handler builds on: every section
    ''' panel is hidden and every section button goes back to the dark colour with black text. The
    ''' online shop label and combo box are hidden as well, so only a section that shows them again
    ''' displays them.
    ''' </summary>
    Private Sub VersteckeAllePanels()
        Panel_allgemein.Visible = False
        Panel_Warengruppen.Visible = False
        Panel_Zahlarten.Visible = False
        Panel_Lizenzierung.Visible = False
        Panel_Individuell.Visible = False
        Panel_etikettensetup.Visible = False
        Panel_formulardesigner.Visible = False
        panel_emailsetup.Visible = False
        Panel_onlineshopsetup.Visible = False
        Panel_fiscalmodul.Visible = False
        Panel_importexport.Visible = False
        Panel_Grundeinstellungen.Visible = False
        label_Onlineshopauswahl.Visible = False
        ComboBox_Onlineshopauswahl.Visible = False

        btn_allgemeineeinstellungen.BackColor = Farbe_ButtonsDunkel
        btn_allgemeineeinstellungen.ForeColor = Farbe_ButtonTextSchwarz
        btn_warengruppen.BackColor = Farbe_ButtonsDunkel
        btn_warengruppen.ForeColor = Farbe_ButtonTextSchwarz
        btn_zahlarten.BackColor = Farbe_ButtonsDunkel
        btn_zahlarten.ForeColor = Farbe_ButtonTextSchwarz
        btn_Lizenzierung.BackColor = Farbe_ButtonsDunkel
        btn_Lizenzierung.ForeColor = Farbe_ButtonTextSchwarz
        btn_individuell.BackColor = Farbe_ButtonsDunkel
        btn_individuell.ForeColor = Farbe_ButtonTextSchwarz
        btn_etiketten.BackColor = Farbe_ButtonsDunkel
        btn_etiketten.ForeColor = Farbe_ButtonTextSchwarz
        btn_onlineshop.BackColor = Farbe_ButtonsDunkel
        btn_onlineshop.ForeColor = Farbe_ButtonTextSchwarz
        btn_formulardesigner.BackColor = Farbe_ButtonsDunkel
        btn_formulardesigner.ForeColor = Farbe_ButtonTextSchwarz
        btn_emailsetup.BackColor = Farbe_ButtonsDunkel
        btn_emailsetup.ForeColor = Farbe_ButtonTextSchwarz
        btn_onlineshop.BackColor = Farbe_ButtonsDunkel
        btn_onlineshop.ForeColor = Farbe_ButtonTextSchwarz
        btn_Fiscalmodul.BackColor = Farbe_ButtonsDunkel
        btn_Fiscalmodul.ForeColor = Farbe_ButtonTextSchwarz
        btn_importexport.BackColor = Farbe_ButtonsDunkel
        btn_importexport.ForeColor = Farbe_ButtonTextSchwarz
        btn_sonstiges.BackColor = Farbe_ButtonsDunkel
        btn_sonstiges.ForeColor = Farbe_ButtonTextSchwarz
    End Sub

    Private Sub btn_allgemeineeinstellungen_Click(sender As Object, e As EventArgs) Handles btn_allgemeineeinstellungen.Click
        VersteckeAllePanels()
        ' Only this button has its image removed when its section is opened.
        btn_allgemeineeinstellungen.Image = Nothing
        btn_allgemeineeinstellungen.BackColor = Farbe_ButtonsHell
        btn_allgemeineeinstellungen.ForeColor = Farbe_ButtonTextGruen
        ' Same bounds as the import/export section; BringToFront puts the panel above the other
        ' section panels before it is made visible.
        With Panel_allgemein
            .Left = 210
            .Top = 70
            .Width = 1034
            .Height = 650
            .BringToFront()
            .Refresh()
            .Visible = True
        End With
        ' Both section handlers end by moving focus to TextBox_Parkbox, so the clicked button no
        ' longer holds focus.
        TextBox_Parkbox.Focus()
    End Sub

    Private Sub btn_importexport_Click(sender As Object, e As EventArgs) Handles btn_importexport.Click
        VersteckeAllePanels()

        btn_importexport.BackColor = Farbe_ButtonsHell
        btn_importexport.ForeColor = Farbe_ButtonTextGruen
        ' The backup options are read again from My.Settings each time this section opens, so the
        ' panel shows the stored values.
        CheckBox_AutomatischeSicherung.Checked = My.Settings.AutomatischeSicherung
        Label_Sicherungspfad.Text = My.Settings.DatensicherungsPfad
        With Panel_importexport
            .Left = 210
            .Top = 70
            .Width = 1034
            .Height = 650
            .BringToFront()
            .Refresh()
            .Visible = True
        End With
        TextBox_Parkbox.Focus()
    End Sub

    ''' <summary>
    ''' Cancelling the dialog or getting an empty path leaves every checkbox and the import button
    ''' as they were.
    ''' </summary>
    Private Sub btn_BAOrdnerSuchen_Click(sender As Object, e As EventArgs) Handles btn_BAOrdnerSuchen.Click
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If FolderBrowserDialog1.SelectedPath = "" Then Exit Sub

        Dim gueltigesVerzeichnis As Boolean = False
        ' A file that is not present leaves its checkbox unticked and disabled.
        For Each Importauswahl As CheckBox In {checkbox_AIMPAuftraege, checkbox_AIMPFiscal, checkbox_AIMPBestellungen, checkbox_AIMPArtikel, checkbox_AIMPKunden, checkbox_AIMPGlobal, CheckBox_AIMPKassenbuch, checkbox_AIMPProduktbilder, CheckBox_AIMPscans}
            Importauswahl.Checked = False
            Importauswahl.Enabled = False
        Next
        ' Each expected database file that is found is ticked and enabled and marks the folder as
        ' usable. For example, a folder holding only Auftrag_Kunden.mdb and a "scans" subfolder
        ' ends with those two checkboxes ticked, the other seven unticked and disabled, and the
        ' import button enabled.
        If IO.File.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "Auftrag_Auftrag.mdb")) Then
            checkbox_AIMPAuftraege.Checked = True
            checkbox_AIMPAuftraege.Enabled = True
            gueltigesVerzeichnis = True
        End If


        If IO.File.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "Auftrag_Fiscal.mdb")) Then
            checkbox_AIMPFiscal.Checked = True
            checkbox_AIMPFiscal.Enabled = True
            gueltigesVerzeichnis = True
        End If

        If IO.File.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "Auftrag_Bestellung.mdb")) Then
            checkbox_AIMPBestellungen.Checked = True
            checkbox_AIMPBestellungen.Enabled = True
            gueltigesVerzeichnis = True
        End If

        If IO.File.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "Auftrag_Artikel.mdb")) Then
            checkbox_AIMPArtikel.Checked = True
            checkbox_AIMPArtikel.Enabled = True
            gueltigesVerzeichnis = True
        End If

        If IO.File.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "Auftrag_Kunden.mdb")) Then
            checkbox_AIMPKunden.Checked = True
            checkbox_AIMPKunden.Enabled = True
            gueltigesVerzeichnis = True
        End If

        If IO.File.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "Auftrag_Global.mdb")) Then
            checkbox_AIMPGlobal.Checked = True
            checkbox_AIMPGlobal.Enabled = True
            gueltigesVerzeichnis = True
        End If

        If IO.File.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "Auftrag_Kassenbuch.mdb")) Then
            CheckBox_AIMPKassenbuch.Checked = True
            CheckBox_AIMPKassenbuch.Enabled = True
            gueltigesVerzeichnis = True
        End If

        ' Product images and scans are checked as subfolders, not as files, so a file with one of
        ' these names does not count.
        If IO.Directory.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "web")) Then
            checkbox_AIMPProduktbilder.Checked = True
            checkbox_AIMPProduktbilder.Enabled = True
            gueltigesVerzeichnis = True
        End If

        If IO.Directory.Exists(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "scans")) Then
            CheckBox_AIMPscans.Checked = True
            CheckBox_AIMPscans.Enabled = True
            gueltigesVerzeichnis = True
        End If

        ' Import is enabled when at least one item was found. A folder with none of them disables
        ' the button.
        btn_BAimportstarten.Enabled = gueltigesVerzeichnis

    End Sub


End Class
