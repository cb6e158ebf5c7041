Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index into Nummernkreise of the row picked in ListView_Nummernkreise; 0 means no row is
    ''' picked, and btn_NMKSpeichern_Click then does nothing. It is reset to 0 when the Zahlarten
    ''' area opens and after each save.
    ''' </summary>
    Private AktuellerNummernkreisIndex As Integer = 0

    ''' <summary>
    ''' Lädt die Einstellungen, die Load selbst nicht in die Steuerelemente schreibt.
    ''' </summary>
    Private Sub LadeEinstellungenTeilA()
        ' Setting Checked from code does not raise Click, so CheckBox_ErrorLog_Click and the other
        ' Click handlers do not write these values straight back into My.Settings while the form
        ' loads.
        CheckBox_ErrorLog.Checked = My.Settings.ErrorLOG
        ' This box is only checked again in ListView_Benutzer_SelectedIndexChanged, once a user is
        ' picked whose name matches LokalerStandardUser. If AktuellerUserInBearbeitung is 0 here,
        ' the CheckedChanged handler returns at once.
        checkbox_UserNameImmerAngemeldet.Checked = False

        CheckBox_EigeneKundennummer.Checked = My.Settings.EigeneKundennummernAktiv
        TextBox_Kundennummer.Text = My.Settings.EigeneKundennummer.ToString
        ' The customer number can only be typed in while own customer numbers are switched on;
        ' CheckBox_EigeneKundennummer_CheckedChanged keeps this in step later.
        TextBox_Kundennummer.Enabled = My.Settings.EigeneKundennummernAktiv
        CheckBox_ProformaRechnung.Checked = My.Settings.Proforma
        TextBox_Trackinglink.Text = My.Settings.TrackingLink

        CheckBox_Datenpfad.Checked = My.Settings.DatenpfadIstProgrammpfad
        CheckBox_BildgroesseEinschraenken.Checked = My.Settings.BildgroesseEinschraenken
        ' A TrackBar throws when Value is set outside Minimum..Maximum, so a stored value out of
        ' range is ignored and the bar keeps its designer value.
        If My.Settings.JPEGKomprimierung >= TrackBar_JPEGKomprimierung.Minimum And My.Settings.JPEGKomprimierung <= TrackBar_JPEGKomprimierung.Maximum Then TrackBar_JPEGKomprimierung.Value = My.Settings.JPEGKomprimierung

        ' The remaining settings and the mail accounts are filled in by these two helpers, after
        ' the values above.
        LadeWeitereEinstellungenInForm()
        LadeEmailKontenInForm()
    End Sub

#Region "Bereiche"

    ''' <summary>
    ''' Zeigt einen Bereich wie btn_allgemeineeinstellungen_Click: alles verstecken, Knopf hervorheben, Panel an 210,70.
    ''' </summary>
    Private Sub ZeigeBereich(Knopf As Button, Bereich As Panel)
        ' Every area panel is hidden first, so only one area is visible after the call.
        VersteckeAllePanels()
        ' The image is removed and the colours are set so that the button of the open area stands
        ' out.
        Knopf.Image = Nothing
        Knopf.BackColor = Farbe_ButtonsHell
        Knopf.ForeColor = Farbe_ButtonTextGruen
        With Bereich
            ' All area panels share this fixed place and size to the right of the button column,
            ' so each area must fit 1034 by 650 pixels.
            .Left = 210
            .Top = 70
            .Width = 1034
            .Height = 650
            ' BringToFront and Refresh run before Visible is set, so the panel is already on top
            ' and painted when it appears.
            .BringToFront()
            .Refresh()
            .Visible = True
        End With
        ' Moving the focus raises LostFocus on the control that had it, so pending inputs such as
        ' the customer number, the tracking link or the JPEG slider are stored before the area
        ' changes.
        TextBox_Parkbox.Focus()
    End Sub

    Private Sub btn_warengruppen_Click(sender As Object, e As EventArgs) Handles btn_warengruppen.Click
        ' Only the Warengruppen panel is shown; the group lists themselves are not reloaded here.
        ZeigeBereich(btn_warengruppen, Panel_Warengruppen)
    End Sub

    Private Sub btn_zahlarten_Click(sender As Object, e As EventArgs) Handles btn_zahlarten.Click
        ' Zahlarten werden beim Start nicht geladen, Nummernkreise ändern sich durch jeden Beleg
        LadeZahlarten()
        ' Both lists are filled before the panel is shown, so it never appears with stale rows.
        ZeigeZahlartenInListView()
        ZeigeNummernkreiseInListView()
        ' Index 0 means no Nummernkreis row is picked, so btn_NMKSpeichern_Click stays inactive
        ' until the user picks a row from the freshly filled list.
        AktuellerNummernkreisIndex = 0
        ZeigeBereich(btn_zahlarten, Panel_Zahlarten)
    End Sub

    Private Sub btn_etiketten_Click(sender As Object, e As EventArgs) Handles btn_etiketten.Click
        ZeigeBereich(btn_etiketten, Panel_etikettensetup)
    End Sub

    Private Sub btn_formulardesigner_Click(sender As Object, e As EventArgs) Handles btn_formulardesigner.Click
        ZeigeBereich(btn_formulardesigner, Panel_formulardesigner)
    End Sub

    Private Sub btn_emailsetup_Click(sender As Object, e As EventArgs) Handles btn_emailsetup.Click
        ZeigeBereich(btn_emailsetup, panel_emailsetup)
    End Sub

    Private Sub btn_onlineshop_Click(sender As Object, e As EventArgs) Handles btn_onlineshop.Click
        ZeigeBereich(btn_onlineshop, Panel_onlineshopsetup)
        ' VersteckeAllePanels blendet die Shopauswahl aus, nur dieser Bereich zeigt sie wieder
        label_Onlineshopauswahl.Visible = True
        ComboBox_Onlineshopauswahl.Visible = True
        ' Setting SelectedIndex outside 0..Items.Count-1 throws, so a stored value out of range
        ' leaves the combo box as it is. A valid value raises SelectedIndexChanged, which writes
        ' the same number back.
        If My.Settings.Onlineshop_Anbieter >= 0 And My.Settings.Onlineshop_Anbieter < ComboBox_Onlineshopauswahl.Items.Count Then ComboBox_Onlineshopauswahl.SelectedIndex = My.Settings.Onlineshop_Anbieter
    End Sub

    Private Sub ComboBox_Onlineshopauswahl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Onlineshopauswahl.SelectedIndexChanged
        ' SelectedIndex is -1 when the selection is cleared; storing that would break the range
        ' check in btn_onlineshop_Click.
        If ComboBox_Onlineshopauswahl.SelectedIndex < 0 Then Exit Sub
        ' The provider is stored as its position in the combo box, so the order of the items must
        ' not change.
        My.Settings.Onlineshop_Anbieter = ComboBox_Onlineshopauswahl.SelectedIndex
    End Sub

    Private Sub btn_Fiscalmodul_Click(sender As Object, e As EventArgs) Handles btn_Fiscalmodul.Click
        ZeigeBereich(btn_Fiscalmodul, Panel_fiscalmodul)
    End Sub

    Private Sub btn_sonstiges_Click(sender As Object, e As EventArgs) Handles btn_sonstiges.Click
        ZeigeBereich(btn_sonstiges, Panel_Grundeinstellungen)
    End Sub

#End Region

#Region "Allgemeine Einstellungen"

    ''' <summary>
    ''' Die sechs Kästchen wirken wie Optionsfelder: der Klick legt fest, welche Daten beim Start angezeigt werden.
    ''' </summary>
    Private Sub CheckBox_SAAnzeigen_Click(sender As Object, e As EventArgs) Handles CheckBox_SADashboardAnzeigen.Click, CheckBox_SAAuftraegeAnzeigen.Click, CheckBox_SAKundenAnzeigen.Click, CheckBox_SAArtikelAnzeigen.Click, CheckBox_SAMailboxAnzeigen.Click, CheckBox_SAWiedervorlagenAnzeigen.Click
        ' Select Case True runs the first Case whose condition holds, which here means the box
        ' that raised the event. For example, a click on CheckBox_SAKundenAnzeigen stores 2.
        Select Case True
            Case sender Is CheckBox_SADashboardAnzeigen
                My.Settings.StartAufgabeZeigeAnWelcheDaten = 0
            Case sender Is CheckBox_SAAuftraegeAnzeigen
                My.Settings.StartAufgabeZeigeAnWelcheDaten = 1
            Case sender Is CheckBox_SAKundenAnzeigen
                My.Settings.StartAufgabeZeigeAnWelcheDaten = 2
            Case sender Is CheckBox_SAArtikelAnzeigen
                My.Settings.StartAufgabeZeigeAnWelcheDaten = 3
            Case sender Is CheckBox_SAMailboxAnzeigen
                My.Settings.StartAufgabeZeigeAnWelcheDaten = 4
            Case sender Is CheckBox_SAWiedervorlagenAnzeigen
                My.Settings.StartAufgabeZeigeAnWelcheDaten = 5
        End Select
        ' Called after the setting has been written, so it works with the newly chosen value.
        WelcheDashBoardStartaufgaben()
    End Sub

    Private Sub CheckBox_SAWiedervorlagenAnzeigen_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_SAWiedervorlagenAnzeigen.CheckedChanged
        ' CheckedChanged also fires when Checked is set from code, so checking this box in any way
        ' stores 5, the same value its Click handler writes.
        If CheckBox_SAWiedervorlagenAnzeigen.Checked = True Then My.Settings.StartAufgabeZeigeAnWelcheDaten = 5
    End Sub

    Private Sub CheckBox_ExpandPanel5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_ExpandPanel5.CheckedChanged
        My.Settings.ExpandPanel5 = CheckBox_ExpandPanel5.Checked
    End Sub

    ''' <summary>
    ''' Click on a CheckBox fires after Checked has already been toggled, so the handler stores the
    ''' new state.
    ''' </summary>
    Private Sub CheckBox_ErrorLog_Click(sender As Object, e As EventArgs) Handles CheckBox_ErrorLog.Click
        My.Settings.ErrorLOG = CheckBox_ErrorLog.Checked
    End Sub

    ''' <summary>
    ''' The box for a user who is always logged in is hidden while login is required and shown again
    ''' when the requirement is switched off.
    ''' </summary>
    Private Sub CheckBox_AnmeldungErforderlich_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AnmeldungErforderlich.CheckedChanged
        ' Mit Anmeldung gibt es keinen Standardbenutzer auf diesem Computer
        checkbox_UserNameImmerAngemeldet.Visible = Not CheckBox_AnmeldungErforderlich.Checked
    End Sub

    Private Sub TextBox_GoogleAusgangspunkt_TextChanged(sender As Object, e As EventArgs) Handles TextBox_GoogleAusgangspunkt.TextChanged
        ' TextChanged fires on every keystroke, so the trimmed address is written to the settings
        ' continuously while the user types.
        My.Settings.LokalePostAdresse = Trim(TextBox_GoogleAusgangspunkt.Text)
    End Sub

    Private Sub PictureBox_GoogleMapsE_Click(sender As Object, e As EventArgs) Handles PictureBox_GoogleMapsE.Click
        ' Nothing is opened for an empty or blank address.
        If Trim(TextBox_GoogleAusgangspunkt.Text) = "" Then Exit Sub
        ' Spaces become plus signs in the place search, for example "Markt 1 Bonn" turns into
        ' "Markt+1+Bonn".
        OeffneLink("https://www.google.com/maps/place/" & Replace(Trim(TextBox_GoogleAusgangspunkt.Text), " ", "+"))
    End Sub

#End Region

    ''' <summary>
    ''' True mit Meldung, wenn im Pflichtfeld nichts (oder nur Leerzeichen) steht.
    ''' </summary>
    Private Function PflichtfeldFehlt(Feld As TextBox, Meldung As String) As Boolean
        ' Trim makes a field with only spaces count as empty, so "   " shows the message and
        ' returns True.
        If Trim(Feld.Text) <> "" Then Return False
        MessageBox.Show(Meldung, "Angaben fehlen", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return True
    End Function

#Region "Benutzer und Rechte"

    Private Sub ListView_Benutzer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Benutzer.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is removed, and then there is no item
        ' to read.
        If ListView_Benutzer.SelectedItems.Count = 0 Then Exit Sub
        ' The first column of each row holds the position of the user in the Mitarbeiter array;
        ' the text is converted to a number here.
        AktuellerUserInBearbeitung = ListView_Benutzer.SelectedItems(0).SubItems(0).Text
        Textbox_UserNameConfig.Text = Mitarbeiter(AktuellerUserInBearbeitung).Name
        Textbox_UserCodeConfig.Text = Mitarbeiter(AktuellerUserInBearbeitung).Code
        ' Rechte counts from 1 and the combo box from 0, so rights 2 show as entry 1.
        ComboBox_UserRechteConfig.SelectedIndex = Mitarbeiter(AktuellerUserInBearbeitung).Rechte - 1
        ' This must follow the assignment of AktuellerUserInBearbeitung, because setting Checked
        ' raises the CheckedChanged handler, which reads that index and may update
        ' LokalerStandardUser.
        checkbox_UserNameImmerAngemeldet.Checked = (Mitarbeiter(AktuellerUserInBearbeitung).Name = My.Settings.LokalerStandardUser)
        btn_SpeichereUserName.Enabled = True
        btn_LoescheUserName.Enabled = True
    End Sub

    Private Sub btn_NeuUserName_Click(sender As Object, e As EventArgs) Handles btn_NeuUserName.Click
        ' Slots 1 to 100 are searched for the first empty name; slot 0 is not used, since 0 stands
        ' for "no user picked". If every slot is taken nothing is added, but the list is still
        ' saved and redrawn.
        For f = 1 To 100
            If Mitarbeiter(f).Name = "" Then
                Mitarbeiter(f).Name = "Neuer Benutzer " & f.ToString
                Mitarbeiter(f).Code = ""
                ' New users get rights 2, shown as combo entry 1.
                Mitarbeiter(f).Rechte = 2
                Exit For
            End If
        Next
        Cursor = Cursors.WaitCursor
        ' Saving happens first and the list is redrawn afterwards, so the list shows the stored
        ' state with the new user in it.
        SpeichereMitarbeiter()
        ZeigeMitarbeiterListview()
        Cursor = Cursors.Default
    End Sub

    Private Sub btn_SpeichereUserName_Click(sender As Object, e As EventArgs) Handles btn_SpeichereUserName.Click
        ' 0 means no user has been picked in the list yet.
        If AktuellerUserInBearbeitung = 0 Then Exit Sub
        If PflichtfeldFehlt(Textbox_UserNameConfig, "Der Benutzername muss angegeben werden!") Then Exit Sub
        ' Der Standardbenutzer wird über den Namen gefunden und zieht beim Umbenennen mit
        If Mitarbeiter(AktuellerUserInBearbeitung).Name = My.Settings.LokalerStandardUser And My.Settings.LokalerStandardUser <> "" Then My.Settings.LokalerStandardUser = Trim(Textbox_UserNameConfig.Text)
        ' The name is trimmed here but the code is stored exactly as typed, spaces included.
        Mitarbeiter(AktuellerUserInBearbeitung).Name = Trim(Textbox_UserNameConfig.Text)
        Mitarbeiter(AktuellerUserInBearbeitung).Code = Textbox_UserCodeConfig.Text
        ' With no rights chosen (SelectedIndex -1) the user keeps the rights stored before.
        If ComboBox_UserRechteConfig.SelectedIndex >= 0 Then Mitarbeiter(AktuellerUserInBearbeitung).Rechte = ComboBox_UserRechteConfig.SelectedIndex + 1
        Cursor = Cursors.WaitCursor
        SpeichereMitarbeiter()
        ZeigeMitarbeiterListview()
        Cursor = Cursors.Default
    End Sub

    Private Sub btn_LoescheUserName_Click(sender As Object, e As EventArgs) Handles btn_LoescheUserName.Click
        If AktuellerUserInBearbeitung = 0 Then Exit Sub
        ' The logged-in user cannot be deleted, so at least that user always remains.
        If AktuellerUserInBearbeitung = AktuellerBenutzer Then
            MessageBox.Show("Der angemeldete Benutzer kann nicht gelöscht werden!", "Benutzer löschen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A deleted user cannot stay the standard user on this computer, so the name is cleared
        ' first, while it can still be compared.
        If Mitarbeiter(AktuellerUserInBearbeitung).Name = My.Settings.LokalerStandardUser Then My.Settings.LokalerStandardUser = ""
        ' An empty name marks the slot as free, so btn_NeuUserName_Click can reuse it.
        Mitarbeiter(AktuellerUserInBearbeitung).Name = ""
        Mitarbeiter(AktuellerUserInBearbeitung).Code = ""
        Mitarbeiter(AktuellerUserInBearbeitung).Rechte = 0
        Cursor = Cursors.WaitCursor
        SpeichereMitarbeiter()
        ZeigeMitarbeiterListview()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Der gewählte Benutzer wird ohne Anmeldung auf diesem Computer angemeldet (main liest LokalerStandardUser).
    ''' </summary>
    Private Sub checkbox_UserNameImmerAngemeldet_Click(sender As Object, e As EventArgs) Handles checkbox_UserNameImmerAngemeldet.Click, checkbox_UserNameImmerAngemeldet.CheckedChanged
        ' Without a picked user there is no name to store; this also covers CheckedChanged raised
        ' while the form loads.
        If AktuellerUserInBearbeitung = 0 Then Exit Sub
        If checkbox_UserNameImmerAngemeldet.Checked = True Then
            My.Settings.LokalerStandardUser = Mitarbeiter(AktuellerUserInBearbeitung).Name
        ElseIf Mitarbeiter(AktuellerUserInBearbeitung).Name = My.Settings.LokalerStandardUser Then
            My.Settings.LokalerStandardUser = ""
        End If
    End Sub

#End Region

#Region "Zahlungsbedingungen und Textbausteine"

    Private Sub ListView_Zahlungsbedingungen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Zahlungsbedingungen.SelectedIndexChanged
        If ListView_Zahlungsbedingungen.SelectedItems.Count = 0 Then Exit Sub
        ' The first column holds the position in the Zahlungsbedingungen array, used here as the
        ' index.
        Dim Index As Integer = ListView_Zahlungsbedingungen.SelectedItems(0).SubItems(0).Text
        TextBox_ZahlungsbedingungKurz.Text = Zahlungsbedingungen(Index).Bezeichnung
        TextBox_ZahlungsbedingungLang.Text = Zahlungsbedingungen(Index).Text
        btn_ZahlungsbedingungSpeichern.Enabled = True
        btn_ZahlungsbedingungLoeschen.Enabled = True
    End Sub

    Private Sub btn_ZahlungsbedingungNeu_Click(sender As Object, e As EventArgs) Handles btn_ZahlungsbedingungNeu.Click
        If PflichtfeldFehlt(TextBox_ZahlungsbedingungKurz, "Die Bezeichnung der Zahlungsbedingung muss angegeben werden!") Then Exit Sub
        ' The new entry goes into the first slot from 1 to 100 whose Bezeichnung is empty; with no
        ' free slot nothing is added, but the list is still saved and redrawn.
        For f = 1 To 100
            If Zahlungsbedingungen(f).Bezeichnung = "" Then
                Zahlungsbedingungen(f).Bezeichnung = Trim(TextBox_ZahlungsbedingungKurz.Text)
                Zahlungsbedingungen(f).Text = TextBox_ZahlungsbedingungLang.Text
                Exit For
            End If
        Next
        SpeichereZahlungsbedingungen()
        ZeigeZahlungsBedingungenListview()
    End Sub

    Private Sub btn_ZahlungsbedingungSpeichern_Click(sender As Object, e As EventArgs) Handles btn_ZahlungsbedingungSpeichern.Click
        If ListView_Zahlungsbedingungen.SelectedItems.Count = 0 Then Exit Sub
        ' Saving needs a picked row and a non-blank short name; otherwise the entry is left
        ' unchanged.
        If PflichtfeldFehlt(TextBox_ZahlungsbedingungKurz, "Die Bezeichnung der Zahlungsbedingung muss angegeben werden!") Then Exit Sub
        Dim Index As Integer = ListView_Zahlungsbedingungen.SelectedItems(0).SubItems(0).Text
        Zahlungsbedingungen(Index).Bezeichnung = Trim(TextBox_ZahlungsbedingungKurz.Text)
        Zahlungsbedingungen(Index).Text = TextBox_ZahlungsbedingungLang.Text
        SpeichereZahlungsbedingungen()
        ZeigeZahlungsBedingungenListview()
    End Sub

    Private Sub btn_ZahlungsbedingungLoeschen_Click(sender As Object, e As EventArgs) Handles btn_ZahlungsbedingungLoeschen.Click
        If ListView_Zahlungsbedingungen.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer = ListView_Zahlungsbedingungen.SelectedItems(0).SubItems(0).Text
        ' Blank fields mark the slot as free for btn_ZahlungsbedingungNeu_Click; the entry is not
        ' removed from the array.
        Zahlungsbedingungen(Index).Bezeichnung = ""
        Zahlungsbedingungen(Index).Text = ""
        SpeichereZahlungsbedingungen()
        ZeigeZahlungsBedingungenListview()
        ' The edit fields are cleared so the deleted text cannot be saved again by accident.
        TextBox_ZahlungsbedingungKurz.Text = ""
        TextBox_ZahlungsbedingungLang.Text = ""
    End Sub

    Private Sub ListView_Textbausteine_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Textbausteine.SelectedIndexChanged
        If ListView_Textbausteine.SelectedItems.Count = 0 Then Exit Sub
        ' As with the payment terms, the first column holds the array position of the text block.
        Dim Index As Integer = ListView_Textbausteine.SelectedItems(0).SubItems(0).Text
        TextBox_TextbausteineKurztext.Text = Textbausteine(Index).Bezeichnung
        TextBox_TextbausteineLangtext.Text = Textbausteine(Index).Text
        btn_TextbausteineSpeichern.Enabled = True
        btn_textbausteineLoeschen.Enabled = True
    End Sub

    Private Sub btn_TextbausteineNeu_Click(sender As Object, e As EventArgs) Handles btn_TextbausteineNeu.Click
        If PflichtfeldFehlt(TextBox_TextbausteineKurztext, "Der Kurztext des Textbausteins muss angegeben werden!") Then Exit Sub
        ' Same rule as for payment terms: the first empty Bezeichnung among slots 1 to 100 takes
        ' the new text block.
        For f = 1 To 100
            If Textbausteine(f).Bezeichnung = "" Then
                Textbausteine(f).Bezeichnung = Trim(TextBox_TextbausteineKurztext.Text)
                Textbausteine(f).Text = TextBox_TextbausteineLangtext.Text
                Exit For
            End If
        Next
        SpeichereTextbausteine()
        ZeigeTextBausteineListview()
    End Sub

    Private Sub btn_TextbausteineSpeichern_Click(sender As Object, e As EventArgs) Handles btn_TextbausteineSpeichern.Click
        If ListView_Textbausteine.SelectedItems.Count = 0 Then Exit Sub
        If PflichtfeldFehlt(TextBox_TextbausteineKurztext, "Der Kurztext des Textbausteins muss angegeben werden!") Then Exit Sub
        Dim Index As Integer = ListView_Textbausteine.SelectedItems(0).SubItems(0).Text
        Textbausteine(Index).Bezeichnung = Trim(TextBox_TextbausteineKurztext.Text)
        Textbausteine(Index).Text = TextBox_TextbausteineLangtext.Text
        SpeichereTextbausteine()
        ZeigeTextBausteineListview()
    End Sub

    Private Sub btn_textbausteineLoeschen_Click(sender As Object, e As EventArgs) Handles btn_textbausteineLoeschen.Click
        If ListView_Textbausteine.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer = ListView_Textbausteine.SelectedItems(0).SubItems(0).Text
        ' Blanking the fields frees the slot for later reuse by btn_TextbausteineNeu_Click.
        Textbausteine(Index).Bezeichnung = ""
        Textbausteine(Index).Text = ""
        SpeichereTextbausteine()
        ZeigeTextBausteineListview()
        TextBox_TextbausteineKurztext.Text = ""
        TextBox_TextbausteineLangtext.Text = ""
    End Sub

#End Region

#Region "Zahlarten und Nummernkreise"

    ''' <summary>
    ''' Adds a payment type with default values in the first free slot; the user then edits it with
    ''' Button_ZASpeichern.
    ''' </summary>
    Private Sub Button_ZANeu_Click(sender As Object, e As EventArgs) Handles Button_ZANeu.Click
        ' Die Plätze 1 bis 4 sind feste Zahlarten
        For f = 5 To 20
            ' A slot counts as free when its Bezeichnung is empty; if slots 5 to 20 are all taken
            ' nothing is added.
            If Zahlarten(f).Bezeichnung = "" Then
                Zahlarten(f).Bezeichnung = "Neue Zahlart " & f.ToString
                Zahlarten(f).Aktiv = True
                Zahlarten(f).Fiscal = False
                Zahlarten(f).Kassenbuch = False
                Zahlarten(f).Schnellverkauf = False
                Zahlarten(f).Drucker = ""
                ' New payment types print one copy and are not yet assigned to the cash book, the
                ' fiscal flag or quick sale.
                Zahlarten(f).Kopien = 1
                Exit For
            End If
        Next
        SchreibeZahlarten()
        ZeigeZahlartenInListView()
    End Sub

    Private Sub Button_ZASpeichern_Click(sender As Object, e As EventArgs) Handles Button_ZASpeichern.Click
        If ListView_Zahlarten.SelectedItems.Count = 0 Then Exit Sub
        ' The index is read from the first column before the name is checked, but nothing is
        ' written if the name is blank.
        Dim Index As Integer = ListView_Zahlarten.SelectedItems(0).SubItems(0).Text
        If PflichtfeldFehlt(TextBox_ZABezeichnung, "Die Bezeichnung der Zahlart muss angegeben werden!") Then Exit Sub
        Zahlarten(Index).Bezeichnung = Trim(TextBox_ZABezeichnung.Text)
        Zahlarten(Index).Aktiv = CheckBox_ZAAktiv.Checked
        Zahlarten(Index).Fiscal = CheckBox_ZAEfsta.Checked
        Zahlarten(Index).Kassenbuch = CheckBox_ZAKassenbuch.Checked
        Zahlarten(Index).Schnellverkauf = CheckBox_ZASchnellverkauf.Checked
        Zahlarten(Index).Drucker = ComboBox_ZADrucker.Text
        ' A copy count that is not a number keeps the stored count, for example "zwei" leaves
        ' Kopien unchanged.
        If IsNumeric(ComboBox_ZAKopien.Text) Then Zahlarten(Index).Kopien = CInt(ComboBox_ZAKopien.Text)
        SchreibeZahlarten()
        ZeigeZahlartenInListView()
    End Sub

    Private Sub Button_ZA_Loeschen_Click(sender As Object, e As EventArgs) Handles Button_ZA_Loeschen.Click
        If ListView_Zahlarten.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer = ListView_Zahlarten.SelectedItems(0).SubItems(0).Text
        ' Slots 1 to 4 hold the fixed payment types and cannot be deleted.
        If Index < 5 Then Exit Sub
        ' The entry is replaced by a new ZahlartenStruct instead of having its fields cleared one
        ' by one.
        Zahlarten(Index) = New ZahlartenStruct
        SchreibeZahlarten()
        ZeigeZahlartenInListView()
        TextBox_ZABezeichnung.Text = ""
    End Sub

    Private Sub ListView_Nummernkreise_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Nummernkreise.SelectedIndexChanged
        If ListView_Nummernkreise.SelectedItems.Count = 0 Then Exit Sub
        ' The first column holds the position in the Nummernkreise array; this index is used later
        ' by btn_NMKSpeichern_Click.
        AktuellerNummernkreisIndex = ListView_Nummernkreise.SelectedItems(0).SubItems(0).Text
        With Nummernkreise(AktuellerNummernkreisIndex)
            txt_NMKPrefix.Text = .Prefix
            txt_NMKNummer.Text = .Nummer.ToString
            txt_NMKSuffix.Text = .Suffix
            txt_NMKKopftext.Text = .Kopftext
            txt_NMKFusstext.Text = .Fusstext
            ' The preview joins prefix, number and suffix, for example "RE-", 1000 and "/A" give
            ' "RE-1000/A".
            lbl_NummernkreisVorschau.Text = .Prefix & .Nummer.ToString & .Suffix
        End With
    End Sub

    ''' <summary>
    ''' Belege erhöhen die Nummern direkt in der Datenbank, daher werden alle Nummernkreise vor dem
    ''' Speichern neu gelesen und nur der gewählte (über seine Bezeichnung) geändert.
    ''' </summary>
    Private Sub btn_NMKSpeichern_Click(sender As Object, e As EventArgs) Handles btn_NMKSpeichern.Click
        ' Without a picked row there is nothing to save; the index is 0 after opening the area and
        ' after each save.
        If AktuellerNummernkreisIndex = 0 Then Exit Sub
        ' IsNumeric accepts decimals too, and CLng below rounds them to the nearest even number on
        ' a tie, so "12,5" with a German comma would be stored as 12.
        If Not IsNumeric(txt_NMKNummer.Text) Then
            MessageBox.Show("Die Startnummer muss eine Zahl sein!", "Angaben fehlen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The Bezeichnung is taken before the reload, because the reload replaces the array
        ' contents and the old index may no longer point to the same Nummernkreis.
        Dim Bezeichnung As String = Nummernkreise(AktuellerNummernkreisIndex).Bezeichnung
        LadeNummernkreiseAusDatenbank()
        ' The matching entry is found by its Bezeichnung; if none matches, no entry is changed but
        ' the freshly read state is still saved.
        For f = 0 To UBound(Nummernkreise)
            If Nummernkreise(f).Bezeichnung = Bezeichnung Then
                Nummernkreise(f).Prefix = txt_NMKPrefix.Text
                Nummernkreise(f).Nummer = CLng(txt_NMKNummer.Text)
                Nummernkreise(f).Suffix = txt_NMKSuffix.Text
                Nummernkreise(f).Kopftext = txt_NMKKopftext.Text
                Nummernkreise(f).Fusstext = txt_NMKFusstext.Text
                Exit For
            End If
        Next
        Cursor = Cursors.WaitCursor
        ' Only the chosen entry carries the typed values; all others keep the numbers just read
        ' from the database.
        SpeichereNummernkreise()
        Cursor = Cursors.Default
        ExistierenNummernKreisUeberlappungen()
        ZeigeNummernkreiseInListView()
        ' The index goes back to 0, so a second click only saves after a row has been picked again
        ' in the redrawn list.
        AktuellerNummernkreisIndex = 0
    End Sub

    Private Sub CheckBox_EigeneKundennummer_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_EigeneKundennummer.CheckedChanged
        My.Settings.EigeneKundennummernAktiv = CheckBox_EigeneKundennummer.Checked
        ' The field follows the box, so a number can only be entered while own customer numbers
        ' are switched on.
        TextBox_Kundennummer.Enabled = CheckBox_EigeneKundennummer.Checked
    End Sub

    Private Sub TextBox_Kundennummer_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Kundennummer.LostFocus
        ' A number is stored as Long; any other text is replaced by the stored number, so the
        ' field never keeps an invalid value.
        If IsNumeric(TextBox_Kundennummer.Text) Then
            My.Settings.EigeneKundennummer = CLng(TextBox_Kundennummer.Text)
        Else
            TextBox_Kundennummer.Text = My.Settings.EigeneKundennummer.ToString
        End If
    End Sub

    Private Sub CheckBox_ProformaRechnung_Click(sender As Object, e As EventArgs) Handles CheckBox_ProformaRechnung.Click
        ' Click fires after the box has toggled, so Checked is already the new state.
        My.Settings.Proforma = CheckBox_ProformaRechnung.Checked
        ' wie in main beim Start
        If My.Settings.Proforma = True Then
            ' Entry 4 of AuftragsTypen is relabelled at once, so the change applies without a
            ' restart.
            AuftragsTypen(4).Bezeichnung = "Proforma-Rechnung"
        Else
            AuftragsTypen(4).Bezeichnung = "Auftragsbestätigung"
        End If
    End Sub

#End Region

#Region "Warengruppen: Preisanpassung und Sendungsverfolgung"

    ''' <summary>
    ''' Typing an amount resets the percentage to 0, so normally only one kind of adjustment is
    ''' entered; btn_Preisanpassen_Click still applies both if both are set.
    ''' </summary>
    Private Sub TextBox_PreisanpassungEuro_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_PreisanpassungEuro.KeyUp
        ' Es wird entweder um einen Betrag oder um Prozent angepasst
        TextBox_PreisanpassungProzent.Text = "0,00"
    End Sub

    Private Sub TextBox_PreisanpassungProzent_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_PreisanpassungProzent.KeyUp
        TextBox_PreisanpassungEuro.Text = "0,00"
    End Sub

    ''' <summary>
    ''' Passt die Verkaufspreise (VK, VK1 bis VK3) aller Artikel der gewählten Warengruppe an. Preise 0 bleiben 0.
    ''' </summary>
    Private Sub btn_Preisanpassen_Click(sender As Object, e As EventArgs) Handles btn_Preisanpassen.Click
        ' 0 means no product group is selected.
        If AktuellerWarenGruppenIndex = 0 Then Exit Sub
        If Not IsNumeric(TextBox_PreisanpassungEuro.Text) Or Not IsNumeric(TextBox_PreisanpassungProzent.Text) Then
            MessageBox.Show("Betrag und Prozentsatz müssen Zahlen sein!", "Angaben fehlen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Euro As Double = CDbl(TextBox_PreisanpassungEuro.Text)
        Dim Prozent As Double = CDbl(TextBox_PreisanpassungProzent.Text)
        ' With both values 0 the prices would not change, so nothing is asked or written.
        If Euro = 0 And Prozent = 0 Then Exit Sub
        Dim Warengruppe As String = Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung
        ' The group name is used as the filter in the query, so articles are matched by name and
        ' not by index.
        If MessageBox.Show("Sollen die Verkaufspreise aller Artikel der Warengruppe '" & Warengruppe & "' angepasst werden?", "Preise anpassen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub

        Cursor = Cursors.WaitCursor
        ' The article database is opened with the Jet OLE DB provider from the data folder, using
        ' the database password.
        Dim myDB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        myDB.Open()
        ' All rows are read into this list first, because the reader has to be closed before the
        ' UPDATE commands can run on the same connection.
        Dim Preise As New List(Of Object())
        Dim CMD As New System.Data.OleDb.OleDbCommand("SELECT Artikelnummer, VK, VK1, VK2, VK3 FROM Artikel WHERE Warengruppe=?", myDB)
        ' OLE DB matches parameters by their position, not their names, so each "?" gets the next
        ' value added.
        CMD.Parameters.AddWithValue("?", Warengruppe)
        Dim reader As System.Data.OleDb.OleDbDataReader = CMD.ExecuteReader()
        While reader.Read
            Preise.Add(New Object() {reader("Artikelnummer"), reader("VK"), reader("VK1"), reader("VK2"), reader("VK3")})
        End While
        reader.Close()
        CMD.Dispose()

        For Each Zeile As Object() In Preise
            Dim Neu(3) As Double
            For p = 0 To 3
                ' Column 0 is the article number, so the prices sit at positions 1 to 4; a NULL
                ' price counts as 0.
                If IsDBNull(Zeile(p + 1)) Then Neu(p) = 0 Else Neu(p) = CDbl(Zeile(p + 1))
                ' Prices of 0 are skipped and stay 0, so empty price levels are not filled in by
                ' the amount.
                If Neu(p) <> 0 Then
                    ' The percentage is applied first, then the amount: 10.00 with 5 % and 0.50
                    ' gives 10 × 1.05 + 0.50 = 11.00.
                    Neu(p) = Neu(p) * (1 + Prozent / 100) + Euro
                    ' Rounding applies to the result. 19.99 plus 10 % is 21.989, which becomes
                    ' 22.0 with one decimal place or 21.99 with two.
                    If CheckBox_PreisanpassungRunden.Checked = True Then Neu(p) = Math.Round(Neu(p), 1) Else Neu(p) = Math.Round(Neu(p), 2)
                End If
            Next
            ' A new command is built for each article; its parameters must be added in the order
            ' VK, VK1, VK2, VK3 and then the article number.
            CMD = New System.Data.OleDb.OleDbCommand("UPDATE Artikel SET VK=?, VK1=?, VK2=?, VK3=? WHERE Artikelnummer=?", myDB)
            For p = 0 To 3
                CMD.Parameters.AddWithValue("?", Neu(p))
            Next
            ' The article number is passed as text for the WHERE clause.
            CMD.Parameters.AddWithValue("?", Zeile(0).ToString)
            CMD.ExecuteNonQuery()
            CMD.Dispose()
        Next
        myDB.Close()
        Cursor = Cursors.Default
        ' The count includes every article read, also those whose prices were all 0 and stayed
        ' unchanged.
        MessageBox.Show("Die Preise von " & Preise.Count.ToString & " Artikeln wurden angepasst.", "Preise anpassen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Panel_Preiserhoehung.Visible = False
    End Sub

    Private Sub TextBox_Trackinglink_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Trackinglink.LostFocus
        ' Stored when the field loses focus, so the link is kept even if the button is never
        ' clicked.
        My.Settings.TrackingLink = Trim(TextBox_Trackinglink.Text)
    End Sub

    Private Sub btn_Sendungsverfolgung_Click(sender As Object, e As EventArgs) Handles btn_Sendungsverfolgung.Click
        My.Settings.TrackingLink = Trim(TextBox_Trackinglink.Text)
        ' An empty link is stored but not opened.
        If My.Settings.TrackingLink = "" Then Exit Sub
        OeffneLink(My.Settings.TrackingLink)
    End Sub

#End Region

#Region "Grundeinstellungen"

    Private Sub btn_NetzwerkpfadAendern_Click(sender As Object, e As EventArgs) Handles btn_NetzwerkpfadAendern.Click
        ' The folder dialog starts at the data folder currently in use.
        FolderBrowserDialog1.SelectedPath = TelreNo_DatenOrdner
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Only the setting changes; the open databases keep using the old folder until the program
        ' is restarted.
        My.Settings.TelreNoDatenordner = FolderBrowserDialog1.SelectedPath
        TextBox_NetzwerkPfad.Text = FolderBrowserDialog1.SelectedPath
        ' Saving right away keeps the new path even if the program ends before the settings would
        ' otherwise be written.
        My.Settings.Save()
        MessageBox.Show("Der Datenpfad wurde geändert. Bitte starten Sie TelreNo Business-Software neu, um die Änderung anzuwenden!", "Datenpfad geändert", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CheckBox_Datenpfad_Click(sender As Object, e As EventArgs) Handles CheckBox_Datenpfad.Click
        ' The choice is saved at once and only takes effect after a restart, as the message says.
        My.Settings.DatenpfadIstProgrammpfad = CheckBox_Datenpfad.Checked
        My.Settings.Save()
        MessageBox.Show("Bitte starten Sie TelreNo Business-Software neu, um die Änderung anzuwenden!", "Datenpfad geändert", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Einschalten kopiert die Datenbanken in den lokalen Ordner OfflineDaten (main verwendet ihn beim
    ''' nächsten Start), Ausschalten kopiert sie in den Datenordner zurück.
    ''' </summary>
    Private Sub btn_offlinemodus_Click(sender As Object, e As EventArgs) Handles btn_offlinemodus.Click
        Dim Quelle As String
        Dim Ziel As String
        ' The current state decides the direction: online copies the data folder to the offline
        ' folder, offline copies back to the data folder stored in the settings.
        If My.Settings.OfflineModusAktiv = False Then
            If MessageBox.Show("Offline Modus einschalten? Die Daten werden auf diesen Computer kopiert.", "Offline Modus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Quelle = TelreNo_DatenOrdner
            Ziel = TelreNo_OfflinePfad
        Else
            If MessageBox.Show("Offline Modus ausschalten? Die Offline-Daten werden in den Datenordner zurückkopiert.", "Offline Modus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Quelle = TelreNo_OfflinePfad
            Ziel = My.Settings.TelreNoDatenordner
        End If
        Cursor = Cursors.WaitCursor
        ' CreateDirectory does nothing if the folder already exists, so the copy always has a
        ' target.
        IO.Directory.CreateDirectory(Ziel)
        ' Only .erp2 files directly in the source folder are copied; subfolders and other files
        ' stay behind.
        Dim Dateien As String() = IO.Directory.GetFiles(Quelle, "*.erp2")
        ' The maximum is one more than the file count, so the bar stops one step short of full
        ' after the last file.
        ProgressBar_offlinemodus.Maximum = Dateien.Length + 1
        ProgressBar_offlinemodus.Value = 0
        ProgressBar_offlinemodus.Visible = True
        For Each Datei As String In Dateien
            ' Existing files of the same name in the target are overwritten.
            IO.File.Copy(Datei, IO.Path.Combine(Ziel, IO.Path.GetFileName(Datei)), True)
            ProgressBar_offlinemodus.Value += 1
            ProgressBar_offlinemodus.Refresh()
        Next
        Cursor = Cursors.Default
        ' The mode is switched only after every file has been copied; if a copy throws, the
        ' setting stays as it was.
        My.Settings.OfflineModusAktiv = Not My.Settings.OfflineModusAktiv
        My.Settings.Save()
        If My.Settings.OfflineModusAktiv = True Then
            btn_offlinemodus.ForeColor = Color.LimeGreen
            btn_offlinemodus.Image = My.Resources.button_ein_gruen
        Else
            btn_offlinemodus.ForeColor = Color.Silver
            btn_offlinemodus.Image = My.Resources.button_aus_grau
        End If
        MessageBox.Show("Bitte starten Sie TelreNo Business-Software neu, um die Änderung anzuwenden!", "Offline Modus", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CheckBox_BildgroesseEinschraenken_Click(sender As Object, e As EventArgs) Handles CheckBox_BildgroesseEinschraenken.Click
        ' Click fires after the toggle, so the stored value is the new state.
        My.Settings.BildgroesseEinschraenken = CheckBox_BildgroesseEinschraenken.Checked
    End Sub

    Private Sub TrackBar_JPEGKomprimierung_LostFocus(sender As Object, e As EventArgs) Handles TrackBar_JPEGKomprimierung.LostFocus
        ' The slider value is stored when it loses focus, not on every move.
        My.Settings.JPEGKomprimierung = TrackBar_JPEGKomprimierung.Value
    End Sub

    ''' <summary>
    ''' Zeigt ein gewähltes Bild so, wie es mit Bildgröße und JPEG-Qualität gespeichert würde.
    ''' </summary>
    Private Sub btn_Scantest_Click(sender As Object, e As EventArgs) Handles btn_Scantest.Click
        ' The current slider value is stored first, so the preview and the setting agree.
        My.Settings.JPEGKomprimierung = TrackBar_JPEGKomprimierung.Value
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Bilder|*.jpg;*.jpeg;*.png;*.bmp;*.tif;*.tiff"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Bild As Image = Image.FromFile(OpenFileDialog1.FileName)
        Dim Breite As Integer = Bild.Width
        Dim Hoehe As Integer = Bild.Height
        ' Only larger images are shrunk, to fit 800 × 600 with the aspect ratio kept: 1600 × 900
        ' gives the factor min(0.5, 0.667) = 0.5 and so 800 × 450.
        If CheckBox_BildgroesseEinschraenken.Checked = True And (Breite > 800 Or Hoehe > 600) Then
            Dim Faktor As Double = Math.Min(800 / Breite, 600 / Hoehe)
            Breite = CInt(Breite * Faktor)
            Hoehe = CInt(Hoehe * Faktor)
        End If
        ' The Bitmap constructor draws a resized copy; the original is disposed afterwards, which
        ' releases the file that Image.FromFile keeps open.
        Dim Klein As New Bitmap(Bild, Breite, Hoehe)
        Bild.Dispose()
        ' The JPEG encoder is looked up by its format GUID; First throws if none is installed.
        Dim Encoder As Imaging.ImageCodecInfo = Imaging.ImageCodecInfo.GetImageEncoders().First(Function(c) c.FormatID = Imaging.ImageFormat.Jpeg.Guid)
        Dim Parameter As New Imaging.EncoderParameters(1)
        ' The quality is passed as Long, the type the JPEG quality parameter expects, in the
        ' slider range.
        Parameter.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, CLng(TrackBar_JPEGKomprimierung.Value))
        Dim Speicher As New IO.MemoryStream
        Klein.Save(Speicher, Encoder, Parameter)
        Klein.Dispose()
        ' The stream is rewound after saving, otherwise reading would start at its end.
        Speicher.Position = 0
        PictureBox_Scanvorschau.SizeMode = PictureBoxSizeMode.Zoom
        PictureBox_Scanvorschau.Image = Image.FromStream(Speicher)
        ' The size shown is the encoded JPEG size, for example 153600 bytes show as 150 kb,
        ' followed by the pixel size.
        lbl_ScanvorschauInfo.Text = FormatNumber(Speicher.Length / 1024, 0) & " kb " & Breite.ToString & "x" & Hoehe.ToString
        Panel_Scanvorschau.Visible = True
        Panel_Scanvorschau.BringToFront()
    End Sub

    Private Sub btn_Scanvorschauschliessen_Click(sender As Object, e As EventArgs) Handles btn_Scanvorschauschliessen.Click
        Panel_Scanvorschau.Visible = False
    End Sub

    ''' <summary>
    ''' Misst, wie lange das Schreiben einer großen Datei in den Datenordner dauert.
    ''' </summary>
    Private Sub btn_Speedtest_Click(sender As Object, e As EventArgs) Handles btn_Speedtest.Click
        ' The bar is set half full and the result shows "? ms" while the test runs.
        Cursor = Cursors.WaitCursor
        ProgressBar_Speedtest.Maximum = 2
        ProgressBar_Speedtest.Value = 1
        lbl_MessergebnisMS.Text = "? ms"
        ' The form is repainted before the blocking write, so the bar and label are visible during
        ' the test.
        Refresh()
        ' Only the writing of the file is timed; the deletion below is not.
        Dim Uhr As Stopwatch = Stopwatch.StartNew()
        SchreibeGroßeDatei("speedtest.erp2")
        Uhr.Stop()
        ' The test file is deleted again so it does not stay in the data folder.
        If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, "speedtest.erp2")) Then IO.File.Delete(IO.Path.Combine(TelreNo_DatenOrdner, "speedtest.erp2"))
        ' After the test SpeedTestDaten is cut back to two elements.
        ReDim SpeedTestDaten(1)
        ProgressBar_Speedtest.Value = 2
        ' The result is whole milliseconds of the write, for example "350 ms".
        lbl_MessergebnisMS.Text = Uhr.ElapsedMilliseconds.ToString & " ms"
        lbl_MessergebnisMS.Visible = True
        Cursor = Cursors.Default
    End Sub

#End Region

End Class
