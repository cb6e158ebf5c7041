Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

#Region "Lizenz"

    ' Mit der fünften bzw. achten Ziffer springt die Eingabe ins nächste Feld
    Private Sub TextBox_SNTeil1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_SNTeil1.KeyUp
        ' This compares the caret position with MaxLength, so moving the caret to the end with the
        ' arrow keys also moves focus on.
        If TextBox_SNTeil1.SelectionStart >= TextBox_SNTeil1.MaxLength Then TextBox_SNTeil2.Focus()
    End Sub

    Private Sub TextBox_SNTeil2_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_SNTeil2.KeyUp
        If TextBox_SNTeil2.SelectionStart >= TextBox_SNTeil2.MaxLength Then TextBox_SNTeil3.Focus()
    End Sub

    ''' <summary>
    ''' Speichert die Seriennummer (PPPPP-DDDDDDDD-CC). Geprüft wird sie von PruefeDongle beim nächsten Start.
    ''' </summary>
    Private Sub btn_LizenzAktivieren_Click(sender As Object, e As EventArgs) Handles btn_LizenzAktivieren.Click
        ' Each part is trimmed and joined with dashes. The check needs 17 characters in total and
        ' only digits once the dashes are removed.
        Dim Seriennummer As String = Trim(TextBox_SNTeil1.Text) & "-" & Trim(TextBox_SNTeil2.Text) & "-" & Trim(TextBox_SNTeil3.Text)
        If Seriennummer.Length <> 17 Or Not IsNumeric(Replace(Seriennummer, "-", "")) Then
            MessageBox.Show("Bitte geben Sie die Seriennummer vollständig ein (5, 8 und 2 Ziffern)!", "Seriennummer unvollständig", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The value is saved to disk at once, but only the stored text changes. The running
        ' licence state stays as it is until PruefeDongle runs on the next start.
        My.Settings.Programmseriennummer = Seriennummer
        My.Settings.Save()
        MessageBox.Show("Die Seriennummer wurde gespeichert." & vbNewLine & vbNewLine & "Bitte starten Sie TelreNo Business-Software mit eingestecktem USB Lizenzmodul neu, um die Lizenz zu aktivieren!", "Lizenz aktivieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btn_Demoverwenden_Click(sender As Object, e As EventArgs) Handles btn_Demoverwenden.Click
        If MessageBox.Show("Soll die Seriennummer entfernt und die Demoversion verwendet werden?", "Demoversion verwenden", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        My.Settings.Programmseriennummer = ""
        My.Settings.Save()
        ' The licence data is replaced by an empty struct and demo mode is set, so the status
        ' labels show the demo state immediately. Calling the licence handler then refills the
        ' labels and shows the panel.
        Programmseriennummer = New SeriennumStruct
        DemoModus = True
        TextBox_SNTeil1.Text = ""
        TextBox_SNTeil2.Text = ""
        TextBox_SNTeil3.Text = ""
        btn_Lizenzierung_Click(sender, e)
    End Sub

    Private Sub btn_DongleAktualisieren_Click(sender As Object, e As EventArgs) Handles btn_DongleAktualisieren.Click
        Cursor = Cursors.WaitCursor
        ' The result of PruefeDongle becomes the new demo flag, and the status panel is then
        ' redrawn.
        DemoModus = PruefeDongle()
        Cursor = Cursors.Default
        btn_Lizenzierung_Click(sender, e)
    End Sub

    Private Sub btn_Lizenzverlaengern_Click(sender As Object, e As EventArgs) Handles btn_Lizenzverlaengern.Click
        ' The flag is reset before the dialog, so the message appears only if confirmation
        ' happened during this dialog.
        OnlineVerlaengert = False
        frm_LizenzverlaengerungOnline.ShowDialog()
        ' Auf das Lizenzmodul schreibt nur PruefeDongle beim Start
        If OnlineVerlaengert = True Then
            MessageBox.Show("Die Lizenzverlängerung wurde bestätigt. Bitte starten Sie TelreNo Business-Software mit eingestecktem USB Lizenzmodul neu!", "Lizenz verlängern", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btn_Updatedurchfuehren_Click(sender As Object, e As EventArgs) Handles btn_Updatedurchfuehren.Click
        If MessageBox.Show("Das Update wird heruntergeladen und installiert, TelreNo Business-Software wird dabei beendet. Fortfahren?", "Update durchführen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' The form's settings are saved before the updater runs, because the program is closed
        ' during the update.
        SpeichereEinstellungenAusForm()
        frm_update.ShowDialog()
    End Sub

#End Region

#Region "Mandanten"

    Private Sub LadeMandantenInForm()
        ' The main tenant falls back to "Hauptmandant" and the data folder when its values are
        ' empty. Tenants 2 to 4 are shown exactly as stored.
        TextBox_Mandant1Name.Text = If(Mandant(1).Bezeichnung = "", "Hauptmandant", Mandant(1).Bezeichnung)
        TextBox_Mandant1Pfad.Text = If(Mandant(1).Pfad = "", TelreNo_DatenOrdner, Mandant(1).Pfad)
        TextBox_Mandant2Name.Text = Mandant(2).Bezeichnung
        TextBox_Mandant2Pfad.Text = Mandant(2).Pfad
        CheckBox_Mandant2Aktiv.Checked = Mandant(2).Aktiv
        TextBox_Mandant3Name.Text = Mandant(3).Bezeichnung
        TextBox_Mandant3Pfad.Text = Mandant(3).Pfad
        CheckBox_Mandant3Aktiv.Checked = Mandant(3).Aktiv
        TextBox_Mandant4Name.Text = Mandant(4).Bezeichnung
        TextBox_Mandant4Pfad.Text = Mandant(4).Pfad
        CheckBox_Mandant4Aktiv.Checked = Mandant(4).Aktiv
    End Sub

    Private Sub ButtonMandantPfadaendern_Click(sender As Object, e As EventArgs) Handles ButtonMandant2Pfadaendern.Click, ButtonMandant3Pfadaendern.Click, ButtonMandant4Pfadaendern.Click
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Select Case True picks the branch whose button raised the event, so one handler serves
        ' all three buttons.
        Select Case True
            Case sender Is ButtonMandant2Pfadaendern
                TextBox_Mandant2Pfad.Text = FolderBrowserDialog1.SelectedPath
            Case sender Is ButtonMandant3Pfadaendern
                TextBox_Mandant3Pfad.Text = FolderBrowserDialog1.SelectedPath
            Case sender Is ButtonMandant4Pfadaendern
                TextBox_Mandant4Pfad.Text = FolderBrowserDialog1.SelectedPath
        End Select
    End Sub

    Private Sub btn_Mandantenanwenden_Click(sender As Object, e As EventArgs) Handles btn_Mandantenanwenden.Click
        Mandant(1).Bezeichnung = TextBox_Mandant1Name.Text
        Mandant(1).Pfad = TextBox_Mandant1Pfad.Text
        ' The main tenant is always set active on apply; no control decides this.
        Mandant(1).Aktiv = True
        Mandant(2).Bezeichnung = TextBox_Mandant2Name.Text
        Mandant(2).Pfad = TextBox_Mandant2Pfad.Text
        Mandant(2).Aktiv = CheckBox_Mandant2Aktiv.Checked
        Mandant(3).Bezeichnung = TextBox_Mandant3Name.Text
        Mandant(3).Pfad = TextBox_Mandant3Pfad.Text
        Mandant(3).Aktiv = CheckBox_Mandant3Aktiv.Checked
        Mandant(4).Bezeichnung = TextBox_Mandant4Name.Text
        Mandant(4).Pfad = TextBox_Mandant4Pfad.Text
        Mandant(4).Aktiv = CheckBox_Mandant4Aktiv.Checked
        ' SchreibeMandanten stores the four entries, and the message asks for a restart before
        ' they take effect.
        SchreibeMandanten()
        MessageBox.Show("Die Mandanten wurden gespeichert. Bitte starten Sie TelreNo Business-Software neu!", "Mandanten", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Den Aktivierungscode (PSSN) kann nur der Lizenzserver bestätigen; ohne Bestätigung bleibt die Mandantenfunktion gesperrt.
    ''' </summary>
    Private Sub TextBox_MandantAktivierungscode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_MandantAktivierungscode.KeyUp
        ' Only Enter with non-blank text leads to the message.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If Trim(TextBox_MandantAktivierungscode.Text) = "" Then Exit Sub
        MessageBox.Show("Der Aktivierungscode konnte vom Lizenzserver nicht bestätigt werden. Die Mandantenfunktion bleibt gesperrt.", "Aktivierungscode ungültig", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub TextBox_MandantAktivierungscode_TextChanged(sender As Object, e As EventArgs) Handles TextBox_MandantAktivierungscode.TextChanged
        ' Every change to the code box locks the tenant panel and the apply button.
        Panel_Mandant.Enabled = False
        btn_Mandantenanwenden.Enabled = False
    End Sub

#End Region

#Region "Datenwartung und Zurücksetzen"

    Private Sub btn_AuftraegeArchivieren_Click(sender As Object, e As EventArgs) Handles btn_AuftraegeArchivieren.Click
        ' The year box must hold a number before anything is deleted.
        If Not IsNumeric(ComboBox_ArchivierJahr.Text) Then
            MessageBox.Show("Bitte wählen Sie ein Jahr aus!", "Angaben fehlen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Alle Aufträge vor dem 01.01." & ComboBox_ArchivierJahr.Text & " werden endgültig gelöscht. Fortfahren?", "Alte Aufträge löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' The year is passed as text. The prompt above names 1 January of that year as the cutoff.
        LoescheAuftragAelterAls(ComboBox_ArchivierJahr.Text)
        Cursor = Cursors.Default
        MessageBox.Show("Die Aufträge vor " & ComboBox_ArchivierJahr.Text & " wurden gelöscht.", "Alte Aufträge löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Löscht Auftragspositionen, zu denen es keinen Auftrag mehr gibt.
    ''' </summary>
    Private Sub btn_VerwaisteDatenLoeschen_Click(sender As Object, e As EventArgs) Handles btn_VerwaisteDatenLoeschen.Click
        Cursor = Cursors.WaitCursor
        Dim myDB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        myDB.Open()
        ' This deletes every Artikel row whose Auftragsnummer has no match in Auftrag.
        ' ExecuteNonQuery returns the number of deleted rows, which the label shows.
        Dim CMD As New System.Data.OleDb.OleDbCommand("DELETE * FROM Artikel WHERE Auftragsnummer NOT IN (SELECT Auftragsnummer FROM Auftrag);", myDB)
        Dim Anzahl As Integer = CMD.ExecuteNonQuery()
        CMD.Dispose()
        myDB.Close()
        Cursor = Cursors.Default
        lbl_verwaistanzeige.Text = Anzahl.ToString & " verwaiste Positionen gelöscht"
        lbl_verwaistanzeige.Visible = True
    End Sub

    ''' <summary>
    ''' Auftrag and Artikel are emptied first, then kassenbuch in its own database, then the
    ''' customer turnover through LoescheAlleKundenUmsaetze. Each connection is closed before the
    ''' next one is opened.
    ''' </summary>
    Private Sub LoescheAlleBuchungen()
        Dim myDB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        myDB.Open()
        Dim CMD As New System.Data.OleDb.OleDbCommand("DELETE * FROM Auftrag;", myDB)
        CMD.ExecuteNonQuery()
        CMD.Dispose()
        CMD = New System.Data.OleDb.OleDbCommand("DELETE * FROM Artikel;", myDB)
        CMD.ExecuteNonQuery()
        CMD.Dispose()
        myDB.Close()

        myDB = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Kassenbuch_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        myDB.Open()
        CMD = New System.Data.OleDb.OleDbCommand("DELETE * FROM kassenbuch;", myDB)
        CMD.ExecuteNonQuery()
        CMD.Dispose()
        myDB.Close()

        LoescheAlleKundenUmsaetze()
    End Sub

    Private Sub btn_allebuchunenloeschen_Click(sender As Object, e As EventArgs) Handles btn_allebuchunenloeschen.Click
        If MessageBox.Show("Alle Aufträge, Kassenbuchungen und Kundenumsätze werden endgültig gelöscht. Fortfahren?", "Buchungen löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Exit Sub
        Cursor = Cursors.WaitCursor
        LoescheAlleBuchungen()
        Cursor = Cursors.Default
        MessageBox.Show("Alle Buchungen wurden gelöscht.", "Buchungen löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btn_alledatenloeschen_Click(sender As Object, e As EventArgs) Handles btn_alledatenloeschen.Click
        If MessageBox.Show("Alle Aufträge, Kassenbuchungen, Kunden, Artikel und Emails werden endgültig gelöscht. Fortfahren?", "Alle Daten löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' Bookings go first, followed by customers, articles and emails, each through its own
        ' routine.
        LoescheAlleBuchungen()
        LoescheAlleKundenAusDerDatenbank()
        LoescheAlleArtikelAusDerDatenbank()
        LoescheAlleEmailsAusDerDatenbank()
        Cursor = Cursors.Default
        MessageBox.Show("Alle Daten wurden gelöscht.", "Alle Daten löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Komprimiert alle Datenbanken im Datenordner.
    ''' </summary>
    Private Sub btn_Datenwartung_Click(sender As Object, e As EventArgs) Handles btn_Datenwartung.Click
        If MessageBox.Show("Die Datenbanken werden komprimiert. Auf anderen Computern darf TelreNo Business-Software dabei nicht laufen. Fortfahren?", "Datenbankwartung", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' The nine database files are compacted one after another. A file missing from the data
        ' folder is skipped instead of raising an error.
        For Each Datenbank As String In {"Artikel_DB.erp2", "Auftraege_DB.erp2", "Bestellungen_DB.erp2", "Fiscal_DB.erp2", "Global_DB.erp2", "Kassenbuch_DB.erp2", "Kunden_DB.erp2", "Mail_DB.erp2", "Wiedervorlagen_DB.erp2"}
            If IO.File.Exists(IO.Path.Combine(TelreNo_DatenOrdner, Datenbank)) Then CompactDatabase(IO.Path.Combine(TelreNo_DatenOrdner, Datenbank), DatenbankPasswort)
        Next
        Cursor = Cursors.Default
        MessageBox.Show("Die Datenbankwartung wurde abgeschlossen.", "Datenbankwartung", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
