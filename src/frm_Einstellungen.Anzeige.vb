Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Legt die Liste 1 Pixel innerhalb ihres Rahmens an, leert sie samt Spalten und gibt ihr die
    ''' unsichtbare erste Spalte mit dem Index; den EndUpdate zum BeginUpdate hier macht der Aufrufer.
    ''' </summary>
    Private Sub BereiteListeImRahmenVor(Liste As ListView, Rahmen As Panel)
        ' BeginUpdate stops the list from redrawing while its columns and rows are rebuilt. Each
        ' caller in this form adds its own columns and rows and then calls EndUpdate on the same
        ' list, so a new caller that leaves out EndUpdate leaves the list frozen.
        Liste.BeginUpdate()
        ' The list sits one pixel in and is two pixels smaller, so a one-pixel strip of the panel
        ' shows on every side. For example, a 600 x 300 panel gives a 598 x 298 list at (1,1).
        Liste.Left = 1
        Liste.Top = 1
        Liste.Width = Rahmen.Width - 2
        Liste.Height = Rahmen.Height - 2
        ' Clear removes both the items and the column headers, so calling this again rebuilds the
        ' list from scratch instead of adding duplicate columns.
        Liste.Clear()
        ' A width of 0 hides this column. Each caller puts the array index into it as the item
        ' text, and later handlers read it back to find the record behind a row.
        Liste.Columns.Add("Id", 0, HorizontalAlignment.Left)
    End Sub

    ''' <summary>
    ''' Slots 1 to 100 of Mitarbeiter are scanned, so the array needs at least 101 elements. Slot 0
    ''' is never shown, and a slot with an empty Name counts as unused.
    ''' </summary>
    Private Sub ZeigeMitarbeiterListview()
        ' Die unsichtbare erste Spalte enthält den Index in Mitarbeiter()
        BereiteListeImRahmenVor(ListView_Benutzer, Panel_rundumBenutzer)
        With ListView_Benutzer
            .Columns.Add("Benutzername", 300, HorizontalAlignment.Left)
            .Columns.Add("Rechte", 200, HorizontalAlignment.Left)
        End With
        For f = 1 To 100
            If Mitarbeiter(f).Name <> "" Then
                ' The item text is the array index, for example "7" for Mitarbeiter(7), which
                ' lands in the hidden first column.
                Dim l As ListViewItem = Me.ListView_Benutzer.Items.Add(f.ToString)
                ' Turning this off lets each subitem keep its own font and colours instead of
                ' taking the row's style.
                l.UseItemStyleForSubItems = False
                l.SubItems.Add(Mitarbeiter(f).Name)
                ' The stored rights value is shown through BenutzerRechte rather than as its raw
                ' value.
                l.SubItems.Add(BenutzerRechte(Mitarbeiter(f).Rechte))
            End If
        Next
        Me.ListView_Benutzer.EndUpdate()
        ' Zero means no user is being edited, which matches the cleared fields below, so a row
        ' must be selected again before editing.
        Me.AktuellerUserInBearbeitung = 0

        Me.Textbox_UserNameConfig.Text = ""
        Me.Textbox_UserCodeConfig.Text = ""
        ' A SelectedIndex of -1 leaves the rights box blank instead of preselecting an entry.
        Me.ComboBox_UserRechteConfig.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' This uses the same pattern as the user list: slots 1 to 100, an empty Bezeichnung marks an
    ''' unused slot, and the index goes into the hidden column.
    ''' </summary>
    Private Sub ZeigeZahlungsBedingungenListview()
        BereiteListeImRahmenVor(ListView_Zahlungsbedingungen, Panel_rundumZahlungsbedingungen)
        With ListView_Zahlungsbedingungen
            .Columns.Add("Bezeichnung", 150, HorizontalAlignment.Left)
            .Columns.Add("Zahlungsbedingung", 440, HorizontalAlignment.Left)
        End With
        For f = 1 To 100
            If Zahlungsbedingungen(f).Bezeichnung <> "" Then
                Dim l As ListViewItem = Me.ListView_Zahlungsbedingungen.Items.Add(f.ToString)
                l.UseItemStyleForSubItems = False
                l.SubItems.Add(Zahlungsbedingungen(f).Bezeichnung)
                l.SubItems.Add(Zahlungsbedingungen(f).Text)
            End If
        Next
        Me.ListView_Zahlungsbedingungen.EndUpdate()
    End Sub

    ''' <summary>
    ''' Text modules use the same 1 to 100 scan, and a slot with an empty Bezeichnung is skipped
    ''' even when its Text is filled.
    ''' </summary>
    Private Sub ZeigeTextBausteineListview()
        BereiteListeImRahmenVor(ListView_Textbausteine, Panel_Rundumtextbausteine)
        With ListView_Textbausteine
            .Columns.Add("Kurztext", 150, HorizontalAlignment.Left)
            .Columns.Add("Langtext", 440, HorizontalAlignment.Left)
        End With
        For f = 1 To 100
            If Textbausteine(f).Bezeichnung <> "" Then
                Dim l As ListViewItem = Me.ListView_Textbausteine.Items.Add(f.ToString)
                l.UseItemStyleForSubItems = False
                l.SubItems.Add(Textbausteine(f).Bezeichnung)
                l.SubItems.Add(Textbausteine(f).Text)
            End If
        Next
        Me.ListView_Textbausteine.EndUpdate()
    End Sub

    Private Sub ZeigeNummernkreiseInListView()
        ' Belege erhöhen die Nummern direkt in der Datenbank (GetNextBelegnummer), daher vor der
        ' Anzeige neu lesen, sonst würde ein Speichern alte Nummernstände zurückschreiben.
        LadeNummernkreiseAusDatenbank()

        BereiteListeImRahmenVor(ListView_Nummernkreise, Panel_RundumNummernkreise)
        With ListView_Nummernkreise
            .Columns.Add("Beleg", 140, HorizontalAlignment.Left)
            .Columns.Add("Prefix", 90, HorizontalAlignment.Left)
            .Columns.Add("nächste Nummer", 100, HorizontalAlignment.Center)
            .Columns.Add("Suffix", 90, HorizontalAlignment.Left)
            .Columns.Add("Typ", 50, HorizontalAlignment.Center)
            .Columns.Add("Kopftext", 250, HorizontalAlignment.Left)
            .Columns.Add("Fusstext", 250, HorizontalAlignment.Left)
        End With
        ' Unlike the other lists, this one scans from 0 to the array's upper bound. After the
        ' reload above, slot 0 keeps its default empty Bezeichnung and is skipped.
        For f = 0 To UBound(Nummernkreise)
            If Nummernkreise(f).Bezeichnung <> "" Then
                Dim l As ListViewItem = Me.ListView_Nummernkreise.Items.Add(f.ToString)
                l.UseItemStyleForSubItems = False
                l.SubItems.Add(Nummernkreise(f).Bezeichnung)
                l.SubItems.Add(Nummernkreise(f).Prefix)
                ' Nummer and Type are numeric and are turned into text for display.
                l.SubItems.Add(Nummernkreise(f).Nummer.ToString)
                l.SubItems.Add(Nummernkreise(f).Suffix)
                l.SubItems.Add(Nummernkreise(f).Type.ToString)
                l.SubItems.Add(Nummernkreise(f).Kopftext)
                l.SubItems.Add(Nummernkreise(f).Fusstext)
            End If
        Next
        Me.ListView_Nummernkreise.EndUpdate()

        ' The edit fields are cleared and the preview is reset to "...", so nothing from the
        ' previously selected number range stays visible after the rebuild.
        Me.txt_NMKPrefix.Text = ""
        Me.txt_NMKNummer.Text = ""
        Me.txt_NMKSuffix.Text = ""
        Me.txt_NMKKopftext.Text = ""
        Me.txt_NMKFusstext.Text = ""
        Me.lbl_NummernkreisVorschau.Text = "..."
    End Sub

    ''' <summary>
    ''' Liest nur die Nummernkreise aus Global_DB neu, wie LadeGlobaleDaten (Plätze ab 1, nach Typ).
    ''' </summary>
    Private Sub LadeNummernkreiseAusDatenbank()
        ' The global database is opened in read mode with the password held in DatenbankPasswort;
        ' the file is found in TelreNo_DatenOrdner.
        Dim myDB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim myCommand As New System.Data.OleDb.OleDbCommand
        myDB.Open()
        myCommand.Connection = myDB

        ' ReDim without Preserve throws away every earlier entry, so ranges removed from the
        ' database do not linger. The array then has slots 0 to 100.
        ReDim Nummernkreise(100)
        myCommand.CommandText = "SELECT * FROM Nummernkreise ORDER BY type"
        Dim reader As System.Data.OleDb.OleDbDataReader = myCommand.ExecuteReader()
        ' Filling starts at slot 1 and stops before 100, so at most 99 rows are taken, slots 0 and
        ' 100 stay empty, and the rows keep the order of their type column.
        Dim i = 1
        While reader.Read And i < 100
            Nummernkreise(i).Bezeichnung = reader("bezeichnung").ToString
            Nummernkreise(i).Prefix = reader("prefix").ToString
            Nummernkreise(i).Nummer = reader("nummer")
            Nummernkreise(i).Suffix = reader("suffix").ToString
            Nummernkreise(i).Type = reader("type")
            Nummernkreise(i).Kopftext = reader("kopftext").ToString
            Nummernkreise(i).Fusstext = reader("fusstext").ToString
            i = i + 1
        End While
        ' The reader is closed before its connection, and the command is released last.
        reader.Close()
        myDB.Close()
        myCommand.Dispose()
    End Sub

    ''' <summary>
    ''' Only the first entry of Rechnungsformular is loaded into the designer, and each checkbox
    ''' mirrors one Boolean of that entry.
    ''' </summary>
    Private Sub LadeFormularDesignerDatenInForm()
        With Rechnungsformular(1)
            Checkbox_RLBriefkopfzentrieren.Checked = .Kopfzentrieren
            textbox_RL_Zeile1.Text = .Kopfzeile1
            textbox_RL_Zeile2.Text = .Kopfzeile2
            textbox_RL_Zeile3.Text = .Kopfzeile3
            textbox_RL_Absender.Text = .Absender
            textbox_RL_Fusszeile1.Text = .Fusszeile1
            textbox_RL_Fusszeile2.Text = .Fusszeile2
            textbox_RL_Fusszeile3.Text = .Fusszeile3

            textbox_RL_Logooben.Text = .Logooben
            ' A picture is loaded only when its path exists; otherwise the box is set to Nothing.
            ' This way an empty or outdated path clears an image left from an earlier load.
            ' Image.FromFile keeps the file open for as long as the image lives.
            If IO.File.Exists(.Logooben) Then PictureBox_RL_Logooben.Image = Image.FromFile(.Logooben) Else PictureBox_RL_Logooben.Image = Nothing
            textbox_RL_Logorechts.Text = .Logorechts
            If IO.File.Exists(.Logorechts) Then PictureBox_RL_Logorechts.Image = Image.FromFile(.Logorechts) Else PictureBox_RL_Logorechts.Image = Nothing
            textbox_RL_Unterschrift.Text = .Unterschrift
            If IO.File.Exists(.Unterschrift) Then PictureBox_Unterschrift.Image = Image.FromFile(.Unterschrift) Else PictureBox_Unterschrift.Image = Nothing

            CheckBox_RL_KundeUID.Checked = .KundeUID
            CheckBox_RL_KundeTelefon.Checked = .KundeTelefon
            CheckBox_RL_KundeEmail.Checked = .KundeEmail
            CheckBox_RL_Bestellreferenz.Checked = .Bestellreferenz
            CheckBox_RL_Bearbeiter.Checked = .Bearbeiter
            CheckBox_RL_Kundennummer.Checked = .Kundennummer
            CheckBox_RL_FIS.Checked = .FIS
            CheckBox_RL_Garantie.Checked = .Garantie
            CheckBox_RL_Artikelzusatztext.Checked = .Artikelzusatztext
            CheckBox_RL_Gewicht.Checked = .Gewicht
            CheckBox_RL_Seriennummer.Checked = .Seriennummer
            CheckBox_RL_Artikelfoto.Checked = .Artikelfoto
            CheckBox_RL_Bruttopreise.Checked = .Bruttopreise
            CheckBox_RL_Artikelnummer.Checked = .Artikelnummer
            CheckBox_RL_NureinElementInFusszeile.Checked = .NureinElementInFusszeile
            CheckBox_RL_EAN.Checked = .EANCodezeigen
            CheckBox_RL_EANTextform.Checked = .EANCodeinTextform
            CheckBox_RL_RabattierungbeiProdukten.Checked = .RabattierungenBeiEinzelProdukten
            CheckBox_RL_Gesamtrabatt.Checked = .Gesamtrabattanzeigen
            CheckBox_RL_ANLI.Checked = .NurAufAngebotUndLieferschein
            CheckBox_RL_Preiseauflieferschein.Checked = .PreiseAufLieferschein
            Checkbox_RLLogoOberhalb.Checked = .LogoOberhalb

            ' LogoBreite 0 bedeutet Standardbreite (mdl_vpe)
            If .LogoBreite > 0 Then
                ' A positive width is shown with two decimals, for example 35 becomes 35.00 (the
                ' decimal separator follows the current culture). Zero or less clears the checkbox
                ' and the text box.
                Checkbox_RLEigeneBreite.Checked = True
                textbox_RLEigeneBreite.Text = FormatNumber(.LogoBreite, 2)
            Else
                Checkbox_RLEigeneBreite.Checked = False
                textbox_RLEigeneBreite.Text = ""
            End If
            ' The width box is visible only when the own-width option is checked, so both branches
            ' above end in a consistent state.
            textbox_RLEigeneBreite.Visible = Checkbox_RLEigeneBreite.Checked
        End With
    End Sub

    Private Sub btn_individuell_Click(sender As Object, e As EventArgs) Handles btn_individuell.Click
        ZeigeBereich(btn_individuell, Panel_Individuell)
    End Sub

    ''' <summary>
    ''' The title is chosen in priority order: demo mode first, then a positive general licence
    ''' duration (which adds the extra licence info), otherwise plain full version.
    ''' </summary>
    Private Sub btn_Lizenzierung_Click(sender As Object, e As EventArgs) Handles btn_Lizenzierung.Click
        ' Nur Anzeige des Zustands aus PruefeDongle, hier wird nichts geprüft oder geändert.
        If DemoModus = True Then
            lbl_SN_Titel.Text = "Lizenzstatus: Demoversion"
        ElseIf Programmseriennummer.GenerelleLizenzdauerInTagen > 0 Then
            lbl_SN_Titel.Text = "Lizenzstatus: Vollversion (" & Programmseriennummer.ZusatzinfoUeberLizenz & ")"
        Else
            lbl_SN_Titel.Text = "Lizenzstatus: Vollversion"
        End If

        If Programmseriennummer.Seriennummer <> "" Then
            lbl_SNSN.Text = Programmseriennummer.Seriennummer
        Else
            lbl_SNSN.Text = "keine Seriennummer eingegeben"
        End If

        ' A first activation later than Date.MinValue counts as set and is printed as
        ' day.month.year. Without it, a nonzero remaining-days count is shown on its own, and zero
        ' reads as unknown.
        If Programmseriennummer.Erstaktivierung > Date.MinValue Then
            lbl_SNGueltigkeitsdauer.Text = "noch " & Programmseriennummer.AnzahlVerbleibenderTage.ToString & " Tage (Erstaktivierung: " & Programmseriennummer.Erstaktivierung.ToString("dd.MM.yyyy") & ")"
        ElseIf Programmseriennummer.AnzahlVerbleibenderTage <> 0 Then
            lbl_SNGueltigkeitsdauer.Text = "noch " & Programmseriennummer.AnzahlVerbleibenderTage.ToString & " Tage"
        Else
            lbl_SNGueltigkeitsdauer.Text = "unbekannt"
        End If

        lbl_SNVersionsnummer.Text = VariableProduktVersion

        ' A hardware serial of 0 is taken to mean that no licence module was found.
        If Programmseriennummer.DongleSeriennummerAusHardware <> 0 Then
            lbl_DongleNummer.Text = "Lizenzmodul: " & Programmseriennummer.DongleSeriennummerAusHardware.ToString
        Else
            lbl_DongleNummer.Text = "Kein Lizenzmodul gefunden"
        End If

        ' Die eingegebene Seriennummer hat die Form PPPPP-DDDDDDDD-CC (siehe PruefeDongle)
        Dim Seriennummer As String = My.Settings.Programmseriennummer
        ' Only a 17-character value is split: characters 1 to 5, 7 to 14 and 16 to 17, skipping
        ' positions 6 and 15. Any other length leaves the three boxes as they are.
        If Len(Seriennummer) = 17 Then
            TextBox_SNTeil1.Text = Microsoft.VisualBasic.Left(Seriennummer, 5)
            TextBox_SNTeil2.Text = Mid(Seriennummer, 7, 8)
            TextBox_SNTeil3.Text = Mid(Seriennummer, 16, 2)
        End If

        ' ZeigeBereich runs last, so the panel appears with every label already filled.
        ZeigeBereich(btn_Lizenzierung, Panel_Lizenzierung)
    End Sub

End Class
