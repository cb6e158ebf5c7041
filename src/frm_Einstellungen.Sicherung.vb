Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 1 = Kundenimport, 2 = Artikelimport; 0 solange keine Datei eingelesen ist.
    ''' </summary>
    Private CSVImportArt As Integer = 0
    ''' <summary>
    ''' -1 means no list row is selected for editing. Otherwise it holds the index of the list row
    ''' being edited, which is also the CSV column index.
    ''' </summary>
    Private AktuelleCSVSpalte As Integer = -1
    ''' <summary>
    ''' Erst nach dem Laden schreiben Text- und Auswahländerungen in die Einstellungen; der Designer setzt
    ''' Texte schon in InitializeComponent.
    ''' </summary>
    Private EinstellungenTeilBGeladen As Boolean = False

    ''' <summary>
    ''' The leading "" entry lets a column be left unmapped. The other names must match the Case
    ''' labels in SetzeKundenFeld exactly, because mapping text is compared as-is.
    ''' </summary>
    Private ReadOnly KundenImportFelder As String() = {"", "Kundennummer", "Anrede", "Vorname", "Nachname", "Firma", "Ansprechpartner", "Zusatz", "Strasse", "Postleitzahl", "Ort", "Land", "Telefon", "Email", "UID", "IBAN", "BIC", "Freifeld1", "Freifeld2", "Freifeld3", "Freifeld4"}
    ''' <summary>
    ''' As with the customer list, "" means unmapped, and each name must equal a Case label in
    ''' SetzeArtikelFeld.
    ''' </summary>
    Private ReadOnly ArtikelImportFelder As String() = {"", "Artikelnummer", "Bezeichnung", "Zusatztext", "VK", "EK", "Steuersatz", "Einheit", "Warengruppe", "EAN", "Bestand", "Mindestbestand", "Gewicht", "Herstellerbezeichnung", "Lieferantartikelnummer", "Web"}

    ''' <summary>
    ''' Lädt die Einstellungen der Bereiche Onlineshop, Fiscalmodul und Etiketten in die Steuerelemente.
    ''' </summary>
    Private Sub LadeEinstellungenTeilB()
        LadeOnlineshopEinstellungenInForm()
        LadeFiscalEinstellungenInForm()
        LadeEtikettenEinstellungenInForm()
        ' The flag is set only after all three loaders have filled their controls, so change
        ' events raised during loading still find it False.
        EinstellungenTeilBGeladen = True
    End Sub

#Region "Datensicherung"

    Private Sub Btn_SicherungspfadAendern_Click(sender As Object, e As EventArgs) Handles Btn_SicherungspfadAendern.Click
        ' The dialog opens at the current backup path.
        FolderBrowserDialog1.SelectedPath = My.Settings.DatensicherungsPfad
        ' On cancel the setting and the label keep their old value.
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        My.Settings.DatensicherungsPfad = FolderBrowserDialog1.SelectedPath
        Label_Sicherungspfad.Text = My.Settings.DatensicherungsPfad
    End Sub

    Private Sub CheckBox_AutomatischeSicherung_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AutomatischeSicherung.CheckedChanged, CheckBox_AutomatischeSicherung.Click
        My.Settings.AutomatischeSicherung = CheckBox_AutomatischeSicherung.Checked
    End Sub

    ''' <summary>
    ''' Startet BGW_Datensicherung; die Anzeige übernehmen dessen ProgressChanged und RunWorkerCompleted.
    ''' </summary>
    Private Sub btn_Datensicherung_Click(sender As Object, e As EventArgs) Handles btn_Datensicherung.Click
        If Not IO.Directory.Exists(My.Settings.DatensicherungsPfad) Then
            MessageBox.Show("Der Sicherungspfad '" & My.Settings.DatensicherungsPfad & "' existiert nicht. Bitte wählen Sie zuerst einen Sicherungspfad.", "Sicherungspfad fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' RunWorkerAsync on a worker that is still running throws InvalidOperationException, so a
        ' second click while a backup runs is ignored.
        If BGW_Datensicherung.IsBusy Then Exit Sub
        lbl_datensicherung.Text = "Datensicherung wird gestartet ..."
        BGW_Datensicherung.RunWorkerAsync()
    End Sub

#End Region

#Region "CSV Import"

    Private Sub btn_Kundenimport_Click(sender As Object, e As EventArgs) Handles btn_Kundenimport.Click
        WaehleCSVDatei(1)
    End Sub

    Private Sub btn_Artikelimport_Click(sender As Object, e As EventArgs) Handles btn_Artikelimport.Click
        WaehleCSVDatei(2)
    End Sub

    Private Sub WaehleCSVDatei(Art As Integer)
        ' Clearing the name keeps the previous file from being preselected.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "CSV-Dateien (*.csv;*.txt)|*.csv;*.txt|Alle Dateien (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        LeseCSVImportDatei(OpenFileDialog1.FileName, Art)
    End Sub

    ''' <summary>
    ''' Liest CSVImportFile nach ImportDaten (Zeile 0 = Spaltenköpfe) und listet je Spalte den Spaltenkopf,
    ''' einen Beispielwert und das zugeordnete interne Feld. Fehlt einer Zeile eine Spalte, bleibt ihr Feld leer.
    ''' </summary>
    Friend Sub LeseCSVImportDatei(Datei As String, Art As Integer)
        CSVImportFile = Datei
        CSVImportArt = Art
        Dim Zeilen As New List(Of String())
        ' "TAB", "auto" and an empty box are special values. Any other text is used literally as
        ' the delimiter.
        Dim Trennzeichen As String = ComboBox_Trennzeichen.Text
        If Trennzeichen = "TAB" Then Trennzeichen = vbTab
        If Trennzeichen = "auto" Or Trennzeichen = "" Then
            Dim Kopf As String = ""
            Using Leser As New IO.StreamReader(CSVImportFile, True)
                ' Only the header line is read here, and only to pick the delimiter. An empty file
                ' yields Nothing, which becomes "" and falls back to ";".
                Kopf = Leser.ReadLine()
            End Using
            If Kopf Is Nothing Then Kopf = ""
            Trennzeichen = ";"
            ' Comma wins only with strictly more fields. "a,b;c" splits into 2 either way, so ";"
            ' is kept.
            If Kopf.Split(","c).Length > Kopf.Split(";"c).Length Then Trennzeichen = ","
            ' "a<TAB>b<TAB>c" gives 3 tab fields against 1 for the current delimiter, so tab is
            ' chosen.
            If Kopf.Split(vbTab).Length > Kopf.Split(Trennzeichen).Length Then Trennzeichen = vbTab
        End If
        Using Parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(CSVImportFile, System.Text.Encoding.UTF8, True)
            Parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            Parser.SetDelimiters(Trennzeichen)
            ' Quoted fields may contain the delimiter, and surrounding spaces are trimmed from
            ' each field.
            Parser.HasFieldsEnclosedInQuotes = True
            Parser.TrimWhiteSpace = True
            While Not Parser.EndOfData
                Dim Zeile As String() = Parser.ReadFields()
                ' Rows for which ReadFields returns Nothing are not collected, so they do not
                ' count as records.
                If Zeile IsNot Nothing Then Zeilen.Add(Zeile)
            End While
        End Using
        If Zeilen.Count = 0 Then
            MessageBox.Show("Die Datei enthält keine Daten.", "CSV Import", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        GesamtImportZeilen = Zeilen.Count
        ' The header row fixes the column count. Later rows with more fields lose the extra ones
        ' through the Math.Min below; with 5 headers, fields 6 and 7 of a 7-field row are dropped.
        GesamtImportSpalten = Zeilen(0).Length
        ' VB array bounds are upper indices, hence the -1 on both dimensions.
        ImportDaten = New String(GesamtImportZeilen - 1, GesamtImportSpalten - 1) {}
        For z As Integer = 0 To GesamtImportZeilen - 1
            For s As Integer = 0 To Math.Min(Zeilen(z).Length, GesamtImportSpalten) - 1
                ImportDaten(z, s) = Zeilen(z)(s)
            Next
        Next

        ' Kind 1 selects the customer fields, and every other kind selects the article fields.
        Dim Felder As String() = If(CSVImportArt = 1, KundenImportFelder, ArtikelImportFelder)
        ComboBox_DatenfelderIntern.Items.Clear()
        ComboBox_DatenfelderIntern.Items.AddRange(Felder)
        ListView_CSVImport.BeginUpdate()
        With ListView_CSVImport
            .Clear()
            .Columns.Add("Fremddatensatz", 220, HorizontalAlignment.Left)
            .Columns.Add("Beispiel", 300, HorizontalAlignment.Left)
            .Columns.Add("interner Datensatz", 220, HorizontalAlignment.Left)
        End With
        For s As Integer = 0 To GesamtImportSpalten - 1
            ' One list row per CSV column, in column order. The row index is later used as the
            ' column index by the import and by AktuelleCSVSpalte.
            Dim l As ListViewItem = ListView_CSVImport.Items.Add(ImportDaten(0, s))
            ' The first data row serves as the example. A file with only a header shows a blank
            ' example.
            If GesamtImportZeilen > 1 Then l.SubItems.Add(ImportDaten(1, s)) Else l.SubItems.Add("")
            l.SubItems.Add(InternesFeldZuSpalte(ImportDaten(0, s), Felder))
        Next
        ListView_CSVImport.EndUpdate()
        ' Resetting to -1 before clearing the combo box stops UebernimmCSVZuordnung from writing
        ' stale text into the new list.
        AktuelleCSVSpalte = -1
        TextBox_DatenfelderExtern.Text = ""
        ComboBox_DatenfelderIntern.Text = ""
        ComboBox_DatenfelderIntern.Enabled = False
        CheckBox_AlteDatenLoeschen.Checked = False
        CheckBox_AlteDatenLoeschen.Enabled = True
        btn_DatenImportieren.Enabled = True
        ProgressBar_CSVImport.Value = 0
        ' The header is not counted, so a file with 11 lines reports 10 records.
        lbl_Importstatus.Text = "Datei: " & IO.Path.GetFileName(CSVImportFile) & "   Anzahl Datensätze: " & (GesamtImportZeilen - 1).ToString
    End Sub

    ''' <summary>
    ''' Ordnet einen Spaltenkopf dem gleichnamigen internen Feld zu (ohne Groß-/Kleinschreibung).
    ''' </summary>
    Private Function InternesFeldZuSpalte(Spaltenkopf As String, Felder As String()) As String
        ' Normalising makes " Straße " match "Strasse" and "E-Mail" match "Email". The ß is
        ' replaced after lower-casing.
        Dim Kopf As String = Trim(Spaltenkopf).ToLower.Replace("ß", "ss").Replace("-", "")
        ' "PLZ" becomes "postleitzahl" and then matches "Postleitzahl".
        If Kopf = "plz" Then Kopf = "postleitzahl"
        ' "Preis" maps to "VK", which exists only in the article list. For customers it stays
        ' unmapped.
        If Kopf = "preis" Then Kopf = "vk"
        For Each Feld As String In Felder
            ' The first match returns the field's own spelling, which is what the Select Case in
            ' the setters needs.
            If Feld <> "" And Feld.ToLower = Kopf Then Return Feld
        Next
        Return ""
    End Function

    Private Sub ListView_CSVImport_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_CSVImport.SelectedIndexChanged
        ' Die Auswahl im Feld-Kombinationsfeld gilt für die zuletzt gewählte Spalte
        UebernimmCSVZuordnung()
        ' When the selection moves, this handler can run with no selected item. The pending
        ' mapping has then been committed to the old row, and AktuelleCSVSpalte keeps pointing at
        ' it.
        If ListView_CSVImport.SelectedItems.Count = 0 Then Exit Sub
        AktuelleCSVSpalte = ListView_CSVImport.SelectedItems(0).Index
        TextBox_DatenfelderExtern.Text = ListView_CSVImport.SelectedItems(0).Text
        ' Subitem 2 is the internal-field column, so an automatic mapping shows up ready for
        ' editing.
        ComboBox_DatenfelderIntern.Text = ListView_CSVImport.SelectedItems(0).SubItems(2).Text
        ComboBox_DatenfelderIntern.Enabled = True
    End Sub

    Private Sub UebernimmCSVZuordnung()
        ' Guards against -1 after loading and against a row index from an earlier, longer file.
        If AktuelleCSVSpalte < 0 Or AktuelleCSVSpalte >= ListView_CSVImport.Items.Count Then Exit Sub
        ListView_CSVImport.Items(AktuelleCSVSpalte).SubItems(2).Text = ComboBox_DatenfelderIntern.Text
    End Sub

    ''' <summary>
    ''' Speichert jede Datenzeile als Kunde oder Artikel über SpeichereAktuellenKunden / SpeichereAktuellenArtikel.
    ''' Ohne zugeordnete Nummer bekommt der Datensatz eine neue.
    ''' </summary>
    Private Sub btn_DatenImportieren_Click(sender As Object, e As EventArgs) Handles btn_DatenImportieren.Click
        ' At least one data row besides the header is required.
        If CSVImportArt = 0 Or GesamtImportZeilen < 2 Then Exit Sub
        ' Commits a mapping edited in the combo box while its row is still selected, since no
        ' selection change has transferred it yet.
        UebernimmCSVZuordnung()
        ' Zuordnung(s) holds the field name for column s. An unmapped column holds "", which
        ' matches no Case in the setters.
        Dim Zuordnung(GesamtImportSpalten - 1) As String
        For s As Integer = 0 To GesamtImportSpalten - 1
            Zuordnung(s) = ListView_CSVImport.Items(s).SubItems(2).Text
        Next
        If CheckBox_AlteDatenLoeschen.Checked Then
            ' Answering No cancels the whole import, not just the deletion.
            If MessageBox.Show("Sollen wirklich alle vorhandenen " & If(CSVImportArt = 1, "Kunden", "Artikel") & " vor dem Import gelöscht werden?", "Alle Daten löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            ' All existing records are deleted before the first row is saved.
            If CSVImportArt = 1 Then LoescheAlleKundenAusDerDatenbank() Else LoescheAlleArtikelAusDerDatenbank()
        End If

        Cursor = Cursors.WaitCursor
        ProgressBar_CSVImport.Minimum = 0
        ' The bar runs over the data rows only, matching Value = z for z from 1 to
        ' GesamtImportZeilen - 1.
        ProgressBar_CSVImport.Maximum = GesamtImportZeilen - 1
        Dim Uhr As Stopwatch = Stopwatch.StartNew()
        Dim Anzahl As Integer = 0
        ' Row 0 holds the column headers and is skipped.
        For z As Integer = 1 To GesamtImportZeilen - 1
            If CSVImportArt = 1 Then
                ' ReDim gives a fresh record each row, so no values carry over. The two defaults
                ' cannot be overwritten from the file because SetzeKundenFeld has no case for
                ' them.
                ReDim AktuellerKunde(1)
                AktuellerKunde(1).SteuerbareUmsaetze = True
                AktuellerKunde(1).StandardAnsprechPartner = 1
                For s As Integer = 0 To GesamtImportSpalten - 1
                    ' Columns are applied in order, so if two columns map to the same field the
                    ' later column wins.
                    SetzeKundenFeld(Zuordnung(s), Trim(ImportDaten(z, s)))
                Next
                If AktuellerKunde(1).Kundennummer = "" Then
                    ' For example, row 7 appends "0007" when EigeneKundennummernAktiv is False.
                    AktuellerKunde(1).Kundennummer = GeneriereNeueKundennummer()
                    ' Die Zeitstempel-Nummer ist innerhalb einer Sekunde gleich
                    If My.Settings.EigeneKundennummernAktiv = False Then AktuellerKunde(1).Kundennummer &= Format(z, "0000")
                End If
                SpeichereAktuellenKunden(AktuellerKunde(1).Kundennummer)
            Else
                ReDim AktuellerArtikel(1)
                AktuellerArtikel(1).Bezeichnung = ""
                AktuellerArtikel(1).Stueckliste = ""
                ' "Stück" stays as the unit unless a mapped column supplies a non-empty value.
                AktuellerArtikel(1).Einheit = "Stück"
                For s As Integer = 0 To GesamtImportSpalten - 1
                    SetzeArtikelFeld(Zuordnung(s), Trim(ImportDaten(z, s)))
                Next
                ' Articles always get the row suffix, e.g. row 12 appends "0012", regardless of
                ' any numbering setting.
                If AktuellerArtikel(1).Artikelnummer = "" Then AktuellerArtikel(1).Artikelnummer = GeneriereNeueArtikelnummer() & Format(z, "0000")
                SpeichereAktuellenArtikel()
            End If
            Anzahl += 1
            ProgressBar_CSVImport.Value = z
            ' The remaining time is the average time per row times the rows left. After 20 s for
            ' 100 of 1000 data rows, 20 / 100 × 900 gives 180 seconds.
            lbl_nochImportMinuten.Text = "noch " & Math.Round(Uhr.Elapsed.TotalSeconds / z * (GesamtImportZeilen - 1 - z)).ToString & " Sekunden"
            ' DoEvents lets the progress bar and label repaint during the loop, and other form
            ' events are processed as well.
            Application.DoEvents()
        Next
        Cursor = Cursors.Default
        lbl_Importstatus.Text = "Datei: " & IO.Path.GetFileName(CSVImportFile) & "   Anzahl Datensätze: " & Anzahl.ToString & " importiert"
        MessageBox.Show(Anzahl.ToString & " Datensätze wurden importiert.", "CSV Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SetzeKundenFeld(Feld As String, Wert As String)
        With AktuellerKunde(1)
            ' Matching is exact and case-sensitive, so combo text that differs from the listed
            ' names is ignored.
            Select Case Feld
                Case "Kundennummer" : .Kundennummer = Wert
                Case "Anrede" : .Anrede = Wert
                Case "Vorname" : .Vorname = Wert
                Case "Nachname" : .Nachname = Wert
                Case "Firma" : .Firma = Wert
                Case "Ansprechpartner" : .Ansprechpartner = Wert
                Case "Zusatz" : .Zusatz = Wert
                Case "Strasse" : .Strasse = Wert
                Case "Postleitzahl" : .Postleitzahl = Wert
                Case "Ort" : .Ort = Wert
                Case "Land" : .Land = Wert
                Case "Telefon" : .Telefon = Wert
                Case "Email" : .Email = Wert
                Case "UID" : .UID = Wert
                Case "IBAN" : .IBAN = Wert
                Case "BIC" : .BIC = Wert
                Case "Freifeld1" : .Freifeld1 = Wert
                Case "Freifeld2" : .Freifeld2 = Wert
                Case "Freifeld3" : .Freifeld3 = Wert
                Case "Freifeld4" : .Freifeld4 = Wert
            End Select
        End With
    End Sub

    Private Sub SetzeArtikelFeld(Feld As String, Wert As String)
        With AktuellerArtikel(1)
            Select Case Feld
                Case "Artikelnummer" : .Artikelnummer = Wert
                Case "Bezeichnung" : .Bezeichnung = Wert
                Case "Zusatztext" : .Zusatztext = Wert
                ' The selling price goes into the VK structure's Einzelpreis, not into VK itself.
                Case "VK" : .VK.Einzelpreis = ZahlAusCSV(Wert)
                Case "EK" : .EK = ZahlAusCSV(Wert)
                Case "Steuersatz" : .Steuersatz = ZahlAusCSV(Wert)
                Case "Einheit" : If Wert <> "" Then .Einheit = Wert
                Case "Warengruppe" : .Warengruppe = Wert
                Case "EAN" : .EAN = Wert
                Case "Bestand" : .Bestand = ZahlAusCSV(Wert)
                Case "Mindestbestand" : .Mindestbestand = ZahlAusCSV(Wert)
                Case "Gewicht" : .Gewicht = ZahlAusCSV(Wert)
                Case "Herstellerbezeichnung" : .Herstellerbezeichnung = Wert
                Case "Lieferantartikelnummer" : .lieferantartikelnummer = Wert
                ' A non-numeric value gives 0, and CInt rounds a fractional value to a whole
                ' number.
                Case "Web" : .Web = CInt(ZahlAusCSV(Wert))
            End Select
        End With
    End Sub

    ''' <summary>
    ''' "12,50" und "1.234,50" wie im deutschen Format, "12.50" mit Punkt als Dezimalzeichen; anderes ergibt 0.
    ''' </summary>
    Private Function ZahlAusCSV(Wert As String) As Double
        Dim Zahl As Double = 0
        ' The presence of a comma decides the culture. "1.234,50" gives 1234.5 under de-DE, while
        ' "1.234" without a comma is read invariantly as 1.234.
        If Wert.Contains(",") Then
            ' TryParse sets Zahl to 0 when parsing fails, so invalid text imports as 0.
            Double.TryParse(Wert, Globalization.NumberStyles.Number, New Globalization.CultureInfo("de-DE"), Zahl)
        Else
            Double.TryParse(Wert, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Zahl)
        End If
        Return Zahl
    End Function

#End Region

#Region "Übernahme aus TorleVia Auftrag"

    ''' <summary>
    ''' Aufträge brauchen ihre Kunden: mit den Aufträgen werden die Kunden mit übernommen.
    ''' </summary>
    Private Sub checkbox_AIMPAuftraege_CheckedChanged(sender As Object, e As EventArgs) Handles checkbox_AIMPAuftraege.CheckedChanged, checkbox_AIMPAuftraege.Click
        ' Checking orders also checks customers, but only while that box is enabled. Unchecking
        ' orders leaves customers checked.
        If checkbox_AIMPAuftraege.Checked And checkbox_AIMPKunden.Enabled Then checkbox_AIMPKunden.Checked = True
    End Sub

    ''' <summary>
    ''' Übernimmt aus dem gewählten Ordner die Produktbilder und Dokumentenscans. Für die Datenbanken
    ''' (Auftrag_*.mdb) enthält das Programm keine Übernahme.
    ''' </summary>
    Private Sub btn_BAimportstarten_Click(sender As Object, e As EventArgs) Handles btn_BAimportstarten.Click
        ' No dialog is shown here. The source is the last path held by FolderBrowserDialog1, which
        ' Btn_SicherungspfadAendern_Click also sets.
        Dim Quelle As String = FolderBrowserDialog1.SelectedPath
        If Quelle = "" Then Exit Sub
        Dim Anzahl As Integer = 0
        Cursor = Cursors.WaitCursor
        ' Files from the source's "web" subfolder go into "Produktfotos" under
        ' TelreNo_DatenOrdner.
        If checkbox_AIMPProduktbilder.Checked And IO.Directory.Exists(IO.Path.Combine(Quelle, "web")) Then Anzahl += KopiereOrdner(IO.Path.Combine(Quelle, "web"), IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos"))
        If CheckBox_AIMPscans.Checked And IO.Directory.Exists(IO.Path.Combine(Quelle, "scans")) Then Anzahl += KopiereOrdner(IO.Path.Combine(Quelle, "scans"), IO.Path.Combine(TelreNo_DatenOrdner, "Dokumentenscans"))
        Cursor = Cursors.Default
        Dim Meldung As String = Anzahl.ToString & " Dateien wurden übernommen."
        ' The note is added when any database option is checked, even if files were copied.
        If checkbox_AIMPAuftraege.Checked Or checkbox_AIMPKunden.Checked Or checkbox_AIMPArtikel.Checked Or checkbox_AIMPBestellungen.Checked Or checkbox_AIMPFiscal.Checked Or checkbox_AIMPGlobal.Checked Or CheckBox_AIMPKassenbuch.Checked Then
            Meldung &= vbCrLf & vbCrLf & "Die Datenbanken aus TorleVia Auftrag (*.mdb) können nicht direkt übernommen werden. Exportieren Sie Kunden und Artikel als CSV-Datei und verwenden Sie den CSV Import."
        End If
        MessageBox.Show(Meldung, "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Function KopiereOrdner(Quelle As String, Ziel As String) As Integer
        Dim Anzahl As Integer = 0
        ' The target folder is created on first use.
        If Not IO.Directory.Exists(Ziel) Then IO.Directory.CreateDirectory(Ziel)
        ' Only files directly in the folder are copied. Subfolders are not descended into.
        For Each Datei As String In IO.Directory.GetFiles(Quelle)
            ' An existing file with the same name is overwritten, and each copied file adds one to
            ' the returned count.
            IO.File.Copy(Datei, IO.Path.Combine(Ziel, IO.Path.GetFileName(Datei)), True)
            Anzahl += 1
        Next
        Return Anzahl
    End Function

#End Region

End Class
