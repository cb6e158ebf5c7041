Partial Public Class frm_Hauptform

    Private Sub btn_WVheute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_WVheute.Click
        ZeigeWiedervorlagen("heute")
    End Sub

    ''' <summary>
    ''' Loads the reminders of one period and lists them. Zeitraum is one of the texts the
    ''' loader knows ("heute", "diesen Monat", "nächsten Monat", "alle", "Archiv"); these are also
    ''' the texts of the period buttons, so the button with that text is shown as the active one.
    ''' The Tag of each row holds its index in Wiedervorlagen().
    ''' </summary>
    Private Sub ZeigeWiedervorlagen(ByVal Zeitraum As String)
        Me.Cursor = Cursors.WaitCursor
        AktuellerWVZeitraum = Zeitraum
        Dim ImEditor As WiedervorlagenStruct = Wiedervorlagen(WVInBearbeitung)
        btn_WVAlteLoeschen.Visible = (Zeitraum = "Archiv")

        For Each ZeitraumButton As Button In New Button() {btn_WVheute, btn_WVmonat, btn_WVNachestenMonat, btn_WValle, btn_WVArchiv}
            If ZeitraumButton.Text = Zeitraum Then
                ZeitraumButton.BackColor = Farbe_ButtonsGruen
                ZeitraumButton.ForeColor = Color.White
            Else
                ZeitraumButton.BackColor = Farbe_ButtonsHell
                ZeitraumButton.ForeColor = Farbe_ButtonsSchwarz
            End If
        Next

        LadeWiedervorlagen(GlobalSuchString, Zeitraum, My.Settings.WiederVorlageSortierung)

        With ListView_Wiedervorlage
            .BeginUpdate()
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Fällig", 110, HorizontalAlignment.Left)
            .Columns.Add("Titel", 250, HorizontalAlignment.Left)
            .Columns.Add("Kategorie", 120, HorizontalAlignment.Left)
            .Columns.Add("Referenz", 120, HorizontalAlignment.Left)
            .Columns.Add("Bearbeiter", 120, HorizontalAlignment.Left)
            .Columns.Add("Inhalt", 400, HorizontalAlignment.Left)
        End With

        For i As Integer = 1 To MaxWiedervorlagenGeladen
            Dim l As ListViewItem = ListView_Wiedervorlage.Items.Add(Wiedervorlagen(i).Faelligkeit)
            l.Tag = i
            l.SubItems.Add(Wiedervorlagen(i).Titel)
            l.SubItems.Add(Wiedervorlagen(i).Kategorie)
            l.SubItems.Add(Wiedervorlagen(i).Referenz)
            l.SubItems.Add(Wiedervorlagen(i).Bearbeiter)
            l.SubItems.Add(Wiedervorlagen(i).Inhalt)
            ' Done reminders stay in the list, greyed out.
            If Wiedervorlagen(i).erledigt = True Then l.ForeColor = Color.Gray
        Next
        ListView_Wiedervorlage.EndUpdate()

        ' The loaded list has new indices (and a saved reminder a new Nummer): the reminder of the
        ' editor is selected again when it is listed, otherwise the editor starts a new one, so that
        ' saving cannot hit another row.
        NeueWiedervorlage("", "", "", "")
        For Each l As ListViewItem In ListView_Wiedervorlage.Items
            Dim w As WiedervorlagenStruct = Wiedervorlagen(CInt(l.Tag))
            If ImEditor.erstelltam.Year > 1900 And w.Titel = ImEditor.Titel And w.erstelltam.ToString = ImEditor.erstelltam.ToString Then
                l.Selected = True
                l.EnsureVisible()
                Exit For
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the open reminders due today (and the three days before, as the loader's "heute"
    ''' period does) on the start page.
    ''' </summary>
    Private Sub BefuelleWiedervorlagenListeStartpanel()
        LadeWiedervorlagen("", "heute", My.Settings.WiederVorlageSortierung)
        ' The load above replaces the Wiedervorlagen array that the reminder area lists, so that
        ' area must load its own period again on its next visit.
        WiederVorlagenGeladen = False

        With ListView_Panel4Aufgaben
            .BeginUpdate()
            .Clear()
            .Columns.Add("Fällig", 110, HorizontalAlignment.Left)
            .Columns.Add("Titel", 300, HorizontalAlignment.Left)
            .Columns.Add("Bearbeiter", 150, HorizontalAlignment.Left)
        End With

        For i As Integer = 1 To MaxWiedervorlagenGeladen
            If Wiedervorlagen(i).erledigt = True Then Continue For
            Dim l As ListViewItem = ListView_Panel4Aufgaben.Items.Add(Wiedervorlagen(i).Faelligkeit)
            l.SubItems.Add(Wiedervorlagen(i).Titel)
            l.SubItems.Add(Wiedervorlagen(i).Bearbeiter)
        Next
        ListView_Panel4Aufgaben.EndUpdate()
    End Sub

    ''' <summary>
    ''' The period last listed, shown again after a change; "heute" until another is chosen.
    ''' </summary>
    Private AktuellerWVZeitraum As String = "heute"

    ''' <summary>
    ''' Index in Wiedervorlagen() of the reminder in the editor; 0 is a new one, not yet saved.
    ''' </summary>
    Private WVInBearbeitung As Integer

    ''' <summary>
    ''' The other period buttons; their texts are the loader's periods.
    ''' </summary>
    Private Sub btn_WVmonat_Click(sender As Object, e As EventArgs) Handles btn_WVmonat.Click, btn_WVNachestenMonat.Click, btn_WValle.Click, btn_WVArchiv.Click
        ZeigeWiedervorlagen(CType(sender, Button).Text)
    End Sub

    Private Sub CheckBox_WVFaellig_Click(sender As Object, e As EventArgs) Handles CheckBox_WVFaellig.Click, CheckBox_WVKategorie.Click, CheckBox_WVMitarbeiter.Click
        If sender Is CheckBox_WVFaellig Then My.Settings.WiederVorlageSortierung = 1
        If sender Is CheckBox_WVKategorie Then My.Settings.WiederVorlageSortierung = 2
        If sender Is CheckBox_WVMitarbeiter Then My.Settings.WiederVorlageSortierung = 3
        WiederVorlageSortierungAnzeigen()
        ZeigeWiedervorlagen(AktuellerWVZeitraum)
    End Sub

    Private Sub ListView_Wiedervorlage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Wiedervorlage.SelectedIndexChanged
        If ListView_Wiedervorlage.SelectedItems.Count = 0 Then Exit Sub
        WVInBearbeitung = CInt(ListView_Wiedervorlage.SelectedItems(0).Tag)
        ZeigeWiedervorlageImEditor()
    End Sub

    Private Sub ZeigeWiedervorlageImEditor()
        BefuelleComboMitMitarbeitern(ComboBox_WVErsteller)
        With Wiedervorlagen(WVInBearbeitung)
            TextBox_WVTitel.Text = .Titel
            TextBox_WVText.Text = .Inhalt
            ComboBox_WVThema.Text = .Kategorie
            TextBox_WVReferenz.Text = .Referenz
            ComboBox_WVErsteller.Text = .Bearbeiter
            If .FaelligkeitAlsDatum.Year > 1900 Then DateTimePicker_WVTermin.Value = .FaelligkeitAlsDatum Else DateTimePicker_WVTermin.Value = Now
            If .erstelltam.Year > 1900 Then lbl_wiedervorlageerstelltamvon.Text = "Erstellt am " & .erstelltam.ToString("dd.MM.yyyy HH:mm") & " von " & .Bearbeiter Else lbl_wiedervorlageerstelltamvon.Text = ""
        End With
    End Sub

    Private Sub btn_WVneu_Click(sender As Object, e As EventArgs) Handles btn_WVneu.Click
        NeueWiedervorlage("", "", "", "")
        TextBox_WVTitel.Focus()
    End Sub

    ''' <summary>
    ''' Puts a new reminder, due today, for the current user into the editor; it is stored by
    ''' speichern. Slot 0 of Wiedervorlagen() is never filled by the loader.
    ''' </summary>
    Private Sub NeueWiedervorlage(ByVal Kategorie As String, ByVal Referenz As String, ByVal Titel As String, ByVal Inhalt As String)
        Wiedervorlagen(0) = New WiedervorlagenStruct
        With Wiedervorlagen(0)
            .Kategorie = Kategorie
            .Referenz = Referenz
            .Titel = Titel
            .Inhalt = Inhalt
            .Bearbeiter = Mitarbeiter(AktuellerBenutzer).Name
            .FaelligkeitAlsDatum = Now.Date
        End With
        WVInBearbeitung = 0
        ListView_Wiedervorlage.SelectedItems.Clear()
        ZeigeWiedervorlageImEditor()
    End Sub

    ''' <summary>
    ''' Stores the editor's fields; the due date goes in as text (dd.MM.yyyy, which the periods
    ''' search) and as date.
    ''' </summary>
    Private Sub btn_WVSpeichern_Click(sender As Object, e As EventArgs) Handles btn_WVSpeichern.Click
        With Wiedervorlagen(WVInBearbeitung)
            .Titel = TextBox_WVTitel.Text
            .Inhalt = TextBox_WVText.Text
            .Kategorie = ComboBox_WVThema.Text
            .Referenz = TextBox_WVReferenz.Text
            .Bearbeiter = ComboBox_WVErsteller.Text
            .FaelligkeitAlsDatum = DateTimePicker_WVTermin.Value.Date
            .Faelligkeit = .FaelligkeitAlsDatum.ToString("dd.MM.yyyy")
            If .erstelltam.Year < 1900 Then .erstelltam = Now
        End With
        SpeichereWiedervorlage(WVInBearbeitung)
        ZeigeWiedervorlagen(AktuellerWVZeitraum)
    End Sub

    Private Sub btn_WVabbrechen_Click(sender As Object, e As EventArgs) Handles btn_WVabbrechen.Click
        If WVInBearbeitung = 0 Then Wiedervorlagen(0) = New WiedervorlagenStruct
        ZeigeWiedervorlageImEditor()
    End Sub

    ''' <summary>
    ''' Moves the due date to tomorrow ("auf morgen verschieben") and stores the reminder.
    ''' </summary>
    Private Sub btn_WVerledigt_Click(sender As Object, e As EventArgs) Handles btn_WVerledigt.Click
        If WVInBearbeitung = 0 Then Exit Sub
        DateTimePicker_WVTermin.Value = Now.Date.AddDays(1)
        btn_WVSpeichern_Click(sender, e)
    End Sub

    Private Sub btn_WVloeschen_Click(sender As Object, e As EventArgs) Handles btn_WVloeschen.Click
        If WVInBearbeitung = 0 Then Exit Sub
        If MessageBox.Show("Soll die Wiedervorlage """ & Wiedervorlagen(WVInBearbeitung).Titel & """ gelöscht werden?", "Wiedervorlage löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        LoescheWiedervorlage(WVInBearbeitung)
        ZeigeWiedervorlagen(AktuellerWVZeitraum)
    End Sub

    Private Sub btn_WVAlteLoeschen_Click(sender As Object, e As EventArgs) Handles btn_WVAlteLoeschen.Click
        If MessageBox.Show("Sollen alle Wiedervorlagen gelöscht werden, die vor mehr als drei Tagen fällig waren?", "Alte Einträge löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        LoescheWiedervorlageArchiv()
        ZeigeWiedervorlagen(AktuellerWVZeitraum)
    End Sub

    ''' <summary>
    ''' Moves the due date on by the button's step (+7T, +1M, +1J as labelled) and stores the
    ''' reminder.
    ''' </summary>
    Private Sub btn_WVPlus7T_Click(sender As Object, e As EventArgs) Handles btn_WVPlus7T.Click, btn_WVPlus1M.Click, btn_WVPlus1W.Click
        If sender Is btn_WVPlus7T Then DateTimePicker_WVTermin.Value = DateTimePicker_WVTermin.Value.AddDays(7)
        If sender Is btn_WVPlus1M Then DateTimePicker_WVTermin.Value = DateTimePicker_WVTermin.Value.AddMonths(1)
        If sender Is btn_WVPlus1W Then DateTimePicker_WVTermin.Value = DateTimePicker_WVTermin.Value.AddYears(1)
        btn_WVSpeichern_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens what the reference names, by the category: the order in the editor, the customer or
    ''' article in its editor, or the mail in the mailbox.
    ''' </summary>
    Private Sub btn_ReferenzAufrufen_Click(sender As Object, e As EventArgs) Handles btn_ReferenzAufrufen.Click, TextBox_WVReferenz.DoubleClick
        Dim Referenz As String = Trim(TextBox_WVReferenz.Text)
        If Referenz = "" Then Exit Sub
        Select Case ComboBox_WVThema.Text
            Case "Auftrag"
                If AuftragNochOffen() = True Then Exit Sub
                LadeAuftragUndPositionen(Referenz)
                If AktuellerAuftrag(1).Auftragsnummer = "" Then
                    MessageBox.Show("Der Auftrag " & Referenz & " wurde nicht gefunden!", "Referenz aufrufen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                OeffneGeladenenAuftrag()
            Case "Kunde"
                LadeEinzelKundenInfo(Referenz)
                If AktuellerKunde(1).Kundennummer = "" Then
                    MessageBox.Show("Der Kunde " & Referenz & " wurde nicht gefunden!", "Referenz aufrufen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                KundeIstNeu = False
                KundenbearbeitungAusAuftragHeraus = False
                ZeigeKundeInForm()
            Case "Artikel"
                LadeEinzelArtikelInfo(Referenz, "")
                If AktuellerArtikel(1).Artikelnummer = "" Then
                    MessageBox.Show("Der Artikel " & Referenz & " wurde nicht gefunden!", "Referenz aufrufen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ArtikelIstNeu = False
                ZeigeArtikelImEditor()
            Case "Email"
                ZeigeEmail(Referenz)
            Case Else
                MessageBox.Show("Eine Referenz kann nur bei den Kategorien Auftrag, Kunde, Artikel und Email aufgerufen werden.", "Referenz aufrufen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub

    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        SpeichereListeAlsCSV(ListView_Wiedervorlage, "Wiedervorlagen " & AktuellerWVZeitraum)
    End Sub

    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        DruckeListeA4(ListView_Wiedervorlage, "Wiedervorlagen", AktuellerWVZeitraum)
    End Sub

End Class
