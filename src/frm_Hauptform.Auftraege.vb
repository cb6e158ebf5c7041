Partial Public Class frm_Hauptform

    Private Sub btn_Auftrag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Auftrag.Click
        ' Aufträge Button
        Me.SuspendLayout()
        ZeigeBereich(btn_Auftrag, Panel_Auftrag)

        ' The list is loaded on the first visit, and again whenever AuftraegeGeladen has been
        ' cleared (e.g. by btn_auftragabbrechen_Click); otherwise the last list stays.
        If AuftraegeGeladen = False Then
            ' The designer lists the years up to 2021 only; the later ones up to this year are added.
            For Jahr As Integer = 2022 To Year(Now)
                If ComboBox_Auftragsjahr.Items.Contains(Jahr.ToString) = False Then ComboBox_Auftragsjahr.Items.Add(Jahr.ToString)
            Next
            LadeAuftragsDatenbankFuerAuftragsliste(txt_Suche.Text, ComboBox_Auftragsjahr.Text, ComboBox_AuftragsTyp.Text, ComboBox_SortierungAuftrag.Text)
            BefuelleAuftragsListe()
            AuftraegeGeladen = True
        End If

        Me.ResumeLayout()
        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Fills listview_Auftraege from Auftragsliste(1..MaxAuftraegeGeladen) as loaded; the array
    ''' index is kept in each item's Tag. The payment date is shown only for closed orders (aktiv =
    ''' 1), colour-marked orders get their FarbCodes colour. In presentation mode the earnings
    ''' column is left out.
    ''' </summary>
    Private Sub BefuelleAuftragsListe()
        listview_Auftraege.BeginUpdate()
        With listview_Auftraege
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Nummer", 100, HorizontalAlignment.Left)
            .Columns.Add("Art", 110, HorizontalAlignment.Left)
            .Columns.Add("Datum", 80, HorizontalAlignment.Center)
            .Columns.Add("KdNr", 70, HorizontalAlignment.Left)
            .Columns.Add("Kunde", 220, HorizontalAlignment.Left)
            .Columns.Add("PLZ / Ort", 160, HorizontalAlignment.Left)
            .Columns.Add("Brutto", 90, HorizontalAlignment.Right)
            .Columns.Add("bezahlt am", 80, HorizontalAlignment.Center)
            .Columns.Add("Mahnstufe", 70, HorizontalAlignment.Center)
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("Erlös", 90, HorizontalAlignment.Right)
        End With

        For i As Integer = 1 To MaxAuftraegeGeladen
            With Auftragsliste(i)
                Dim l As ListViewItem = listview_Auftraege.Items.Add(.Auftragsnummer)
                l.Tag = i
                ' aktiv 2 to 7 is a colour mark on an open order (AendereAuftragFarbe), drawn with FarbCodes.
                If .aktiv > 1 Then l.BackColor = FarbCodes(.aktiv)
                l.SubItems.Add(AuftragsTypen(.Art).Bezeichnung)
                l.SubItems.Add(.Auftragsdatum.ToShortDateString)
                l.SubItems.Add(.Kundennummer)
                If .Firma <> "" Then l.SubItems.Add(.Firma) Else l.SubItems.Add(Trim(.Vorname & " " & .Nachname))
                l.SubItems.Add(Trim(.PostLeitZahl & " " & .Ort))
                l.SubItems.Add(FormatNumber(.Bruttobetrag, 2))
                If .aktiv = 1 Then l.SubItems.Add(.Zahldatum.ToShortDateString) Else l.SubItems.Add("")
                If .Mahnstatus <> 0 Then l.SubItems.Add(.Mahnstatus.ToString) Else l.SubItems.Add("")
                If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.Erloes, 2))
            End With
        Next
        listview_Auftraege.EndUpdate()

        If ZeigeNurOffeneAuftraege = True Then lbl_Auftragtitel.Text = "Offene Aufträge" Else lbl_Auftragtitel.Text = "Alle Aufträge"
        ZeigeAnzahlDatensaetze()
    End Sub

    ''' <summary>
    ''' Reloads the list with the search text and the filters (year, type, sort order) as they stand.
    ''' </summary>
    Private Sub btn_AuftraegeAktualisieren_Click(sender As Object, e As EventArgs) Handles btn_AuftraegeAktualisieren.Click
        AuftraegeGeladen = False
        btn_Auftrag_Click(sender, e)
    End Sub

    Private Sub btn_AuftragssucheLoeschen_Click(sender As Object, e As EventArgs) Handles btn_AuftragssucheLoeschen.Click
        txt_Suche.Text = ""
        ComboBox_Auftragsjahr.Text = "alle Jahre"
        ComboBox_AuftragsTyp.Text = "alle Aufträge"
        btn_AuftraegeAktualisieren_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Open orders only, or all orders; the dot marks the chosen view.
    ''' </summary>
    Private Sub btn_offeneauftraege_Click(sender As Object, e As EventArgs) Handles btn_offeneauftraege.Click, btn_alleauftraege.Click
        ZeigeNurOffeneAuftraege = (sender Is btn_offeneauftraege)
        If ZeigeNurOffeneAuftraege = True Then
            btn_offeneauftraege.Text = "● offene Aufträge"
            btn_alleauftraege.Text = "alle Aufträge"
        Else
            btn_offeneauftraege.Text = "offene Aufträge"
            btn_alleauftraege.Text = "● alle Aufträge"
        End If
        btn_AuftraegeAktualisieren_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The order number of the first selected row; "" (with a message) when no row is selected.
    ''' </summary>
    Private Function GewaehlteAuftragsnummer() As String
        If listview_Auftraege.SelectedItems.Count = 0 Then
            MessageBox.Show("Bitte zuerst einen Auftrag in der Liste auswählen!", "Kein Auftrag ausgewählt", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return ""
        End If
        Return Auftragsliste(CInt(listview_Auftraege.SelectedItems(0).Tag)).Auftragsnummer
    End Function

    ''' <summary>
    ''' Loading another order would overwrite the one open in the editor; then the open order is
    ''' shown again and True returned.
    ''' </summary>
    Private Function AuftragNochOffen() As Boolean
        If AuftragistOffen = False Then Return False
        MessageBox.Show("Es ist noch ein Auftrag geöffnet - bitte zuerst speichern oder abbrechen!", "Auftrag geöffnet", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ZeigeAuftragInForm()
        Return True
    End Function

    ''' <summary>
    ''' Preview of the selected order: its address and its positions below the list.
    ''' </summary>
    Private Sub listview_Auftraege_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listview_Auftraege.SelectedIndexChanged, btn_ZeigeAufragsPos.Click
        If listview_Auftraege.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer = CInt(listview_Auftraege.SelectedItems(0).Tag)

        With Auftragsliste(i)
            Dim Adresse As String = ""
            If .Firma <> "" Then Adresse &= .Firma & vbNewLine
            If Trim(.Vorname & " " & .Nachname) <> "" Then Adresse &= Trim(.Anrede & " " & .Vorname & " " & .Nachname) & vbNewLine
            Adresse &= .Strasse & vbNewLine & .PostLeitZahl & " " & .Ort & vbNewLine & .Land & vbNewLine & .Email & vbNewLine & .Telefon
            RichTextBox_AuftragsAdresse.Text = Adresse.Trim()
        End With

        LadeAuftragsPositionenFuerVorschau(Auftragsliste(i).Auftragsnummer)
        ListView_AuftragsPositionen.BeginUpdate()
        With ListView_AuftragsPositionen
            .Clear()
            .Columns.Add("Artikelnummer", 100, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 300, HorizontalAlignment.Left)
            .Columns.Add("Menge", 60, HorizontalAlignment.Right)
            .Columns.Add("Einheit", 50, HorizontalAlignment.Left)
            .Columns.Add("Preis", 80, HorizontalAlignment.Right)
            .Columns.Add("Gesamt", 90, HorizontalAlignment.Right)
            .Columns.Add("Seriennummer", 120, HorizontalAlignment.Left)
        End With
        For p As Integer = 1 To MaxPosInVorschau
            With AuftragsPositionenKundenVorschau(p)
                Dim l As ListViewItem = ListView_AuftragsPositionen.Items.Add(.Artikelnummer)
                l.Tag = p
                l.SubItems.Add(.Artikelbezeichnung)
                l.SubItems.Add(FormatNumber(.Menge, 2))
                l.SubItems.Add(.Einheit)
                l.SubItems.Add(FormatNumber(.Preis, 2))
                l.SubItems.Add(FormatNumber(.Preis * .Menge, 2))
                l.SubItems.Add(.Seriennummer)
            End With
        Next
        ListView_AuftragsPositionen.EndUpdate()
    End Sub

    ''' <summary>
    ''' A position picked in the preview is shown in full in the status line.
    ''' </summary>
    Private Sub ListView_AuftragsPositionen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_AuftragsPositionen.SelectedIndexChanged
        If ListView_AuftragsPositionen.SelectedItems.Count = 0 Then Exit Sub
        With AuftragsPositionenKundenVorschau(CInt(ListView_AuftragsPositionen.SelectedItems(0).Tag))
            lbl_globaleProgramminfos.Text = .Artikelnummer & " " & .Artikelbezeichnung & If(.Warengruppe <> "", " (" & .Warengruppe & ")", "") & If(.Seriennummer <> "", " SN: " & .Seriennummer, "")
        End With
    End Sub

    Private Sub btn_neuerauftrag_Click(sender As Object, e As EventArgs) Handles btn_neuerauftrag.Click, MenueAuftragNeu.Click
        ' An order still open in the editor is shown instead of a new one.
        If AuftragistOffen = False Then OeffneEinenNeuneAuftrag(1)
        ZeigeAuftragInForm()
    End Sub

    ''' <summary>
    ''' Opens the selected order with its positions in the editor.
    ''' </summary>
    Private Sub btn_auftragbearbeiten_Click(sender As Object, e As EventArgs) Handles btn_auftragbearbeiten.Click, MenueAuftragBearbeiten.Click, listview_Auftraege.DoubleClick
        Dim Nummer As String = GewaehlteAuftragsnummer()
        If Nummer = "" Then Exit Sub
        If AuftragNochOffen() = True Then Exit Sub

        LadeAuftragUndPositionen(Nummer)
        OeffneGeladenenAuftrag()
    End Sub

    ''' <summary>
    ''' Marks the order in AktuellerAuftrag(1) as open in the editor and shows it there.
    ''' </summary>
    Private Sub OeffneGeladenenAuftrag()
        NeueTempAuftragsNummer = AktuellerAuftrag(1).Auftragsnummer
        AuftragsPosInBearbeitung = 0
        AuftragsAbbruchWegenLagerBuchungNichtMehrMoeglich = False
        KundenIndex = 0
        KundenbearbeitungAusAuftragHeraus = False
        InstantLieferschein = False
        AuftragistOffen = True
        ZeigeAuftragInForm()
    End Sub

    Private Sub listview_Auftraege_KeyUp(sender As Object, e As KeyEventArgs) Handles listview_Auftraege.KeyUp
        If e.KeyCode = Keys.Enter Then btn_auftragbearbeiten_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows the selected order in the document view (as an instant delivery note from those two
    ''' controls); the print and mail items go on from there.
    ''' </summary>
    Private Sub btn_AuftragDrucken_Click(sender As Object, e As EventArgs) Handles btn_AuftragDrucken.Click, MenueAuftragAnzeigen.Click, MenueAuftragDrucken.Click, MenueAuftragMailen.Click, btn_instantlieferschein.Click, MenueAuftragInstantLieferschein.Click
        Dim Nummer As String = GewaehlteAuftragsnummer()
        If Nummer = "" Then Exit Sub
        If AuftragNochOffen() = True Then Exit Sub

        LadeAuftragUndPositionen(Nummer)
        InstantLieferschein = (sender Is btn_instantlieferschein Or sender Is MenueAuftragInstantLieferschein)
        ZeigePDFAnsicht()

        If sender Is MenueAuftragDrucken Then btn_PDFAnsichtDrucken_Click(sender, e)
        If sender Is MenueAuftragMailen Then btn_PDFAnsichtMailen_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Status change of the selected orders: Yes marks them paid/archived (ArchiviereAuftrag), No
    ''' moves each open order on to its next colour mark (2 to 7, then back to none).
    ''' </summary>
    Private Sub btn_archivieren_Click(sender As Object, e As EventArgs) Handles btn_archivieren.Click, MenueAuftragStatus.Click
        If GewaehlteAuftragsnummer() = "" Then Exit Sub

        Dim Antwort As DialogResult = MessageBox.Show("Die ausgewählten Aufträge als bezahlt / archiviert markieren?" & vbCrLf & vbCrLf & "Ja = bezahlt / archiviert" & vbCrLf & "Nein = nächste Farbmarkierung", "Status ändern", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If Antwort = DialogResult.Cancel Then Exit Sub

        For Each Eintrag As ListViewItem In listview_Auftraege.SelectedItems
            With Auftragsliste(CInt(Eintrag.Tag))
                If Antwort = DialogResult.Yes Then
                    ArchiviereAuftrag(.Auftragsnummer)
                Else
                    Dim Farbe As Integer = .aktiv + 1
                    If Farbe < 2 Then Farbe = 2
                    If Farbe > 7 Then Farbe = 0
                    AendereAuftragFarbe(.Auftragsnummer, Farbe)
                End If
            End With
        Next
        btn_AuftraegeAktualisieren_Click(sender, e)
    End Sub

    Private Sub MenueAuftragDuplizieren_Click(sender As Object, e As EventArgs) Handles MenueAuftragDuplizieren.Click
        AuftragDuplizieren = True
        AuftragWeiterfuehrenIn = ""
        UebernehmeGewaehltenAuftragAlsNeuen(-1)
    End Sub

    ''' <summary>
    ''' Continues the selected document as another type (Angebot, Rechnung, Lieferschein,
    ''' Gutschrift, Auftragsbestätigung) with all its positions.
    ''' </summary>
    Private Sub InRechnungToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click, InRechnungToolStripMenuItem.Click, InLieferscheinToolStripMenuItem.Click, InGutschriftToolStripMenuItem.Click, InAuftragsbestätigungToolStripMenuItem.Click
        Dim Art As Integer = 0
        If sender Is InRechnungToolStripMenuItem Then Art = 1
        If sender Is InLieferscheinToolStripMenuItem Then Art = 2
        If sender Is InGutschriftToolStripMenuItem Then Art = 3
        If sender Is InAuftragsbestätigungToolStripMenuItem Then Art = 4
        AuftragDuplizieren = False
        AuftragWeiterfuehrenIn = AuftragsTypen(Art).Bezeichnung
        UebernehmeGewaehltenAuftragAlsNeuen(Art)
    End Sub

    ''' <summary>
    ''' Loads the selected order with its positions as a new, unsaved order of type Art (-1 keeps
    ''' the type) under the next number of that type, dated today and not yet printed, mailed,
    ''' dunned or archived, and opens it in the editor.
    ''' </summary>
    Private Sub UebernehmeGewaehltenAuftragAlsNeuen(ByVal Art As Integer)
        Dim Nummer As String = GewaehlteAuftragsnummer()
        If Nummer = "" Then Exit Sub
        If AuftragNochOffen() = True Then Exit Sub

        LadeAuftragUndPositionen(Nummer)
        Dim Herkunft As String = AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung & " " & Nummer
        If Art >= 0 Then AktuellerAuftrag(1).Art = Art

        Dim NeueNummer As String = GetNextBelegnummer(AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung, True)
        For p As Integer = 1 To MaxAuftragsPosAnzeige
            If AuftragsPositionen(p).Artikelnummer <> "" Then AuftragsPositionen(p).Auftragsnummer = NeueNummer
        Next
        With AktuellerAuftrag(1)
            .Auftragsnummer = NeueNummer
            .Bearbeiter = Mitarbeiter(AktuellerBenutzer).Name
            .Auftragsdatum = Now
            .Lieferdatum = Now
            .Faelligkeitsdatum = Now
            .Zahldatum = Now
            .Mahndatum1 = Nothing
            .Mahndatum2 = Nothing
            .Mahndatum3 = Nothing
            .Mahnstatus = 0
            .Gedruckt = 0
            .Geemailt = 0
            .aktiv = 0
            If AuftragWeiterfuehrenIn <> "" Then .Beleghistory = Trim(.Beleghistory & vbNewLine & "aus " & Herkunft)
        End With
        AuftragIstNeu = True
        OeffneGeladenenAuftrag()
    End Sub

    ''' <summary>
    ''' Merges the selected orders: the first one is opened in the editor with the positions of the
    ''' others appended; saving it keeps the first order's number.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        If listview_Auftraege.SelectedItems.Count < 2 Then
            MessageBox.Show("Bitte mindestens zwei Aufträge in der Liste auswählen!", "Aufträge zusammenführen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If AuftragNochOffen() = True Then Exit Sub

        LadeAuftragUndPositionen(Auftragsliste(CInt(listview_Auftraege.SelectedItems(0).Tag)).Auftragsnummer)
        For x As Integer = 1 To listview_Auftraege.SelectedItems.Count - 1
            LadeNurPositionenFuerZusammenfuehren(Auftragsliste(CInt(listview_Auftraege.SelectedItems(x).Tag)).Auftragsnummer)
        Next
        OeffneGeladenenAuftrag()
    End Sub

    ''' <summary>
    ''' Saves the list as shown as TelreNo_Auftragsliste.csv on the desktop.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        SpeichereListeAlsCSV(listview_Auftraege, "TelreNo_Auftragsliste")
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        DruckeListeA4(listview_Auftraege, lbl_Auftragtitel.Text, ComboBox_AuftragsTyp.Text & " " & ComboBox_Auftragsjahr.Text)
    End Sub

    ''' <summary>
    ''' A new mail in the mailbox to every customer address of the listed orders, in BCC.
    ''' </summary>
    Private Sub NewsletterVersandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewsletterVersandToolStripMenuItem.Click
        Dim Adressen As New List(Of String)
        For i As Integer = 1 To MaxAuftraegeGeladen
            If Auftragsliste(i).Email <> "" And Adressen.Contains(Auftragsliste(i).Email) = False Then Adressen.Add(Auftragsliste(i).Email)
        Next
        If Adressen.Count = 0 Then
            MessageBox.Show("Die Aufträge in der Liste haben keine Email-Adressen!", "Newsletter Versand", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        btn_mailbox_Click(sender, e)
        InvokeOnClick(btn_NeueEmailverfassen, e)
        textbox_NeuEmailbcc.Text = String.Join("; ", Adressen)
    End Sub

    ''' <summary>
    ''' Tracking of the shipment number (Sendungsnummer / Freifeld) at the chosen carrier. The link
    ''' is kept in My.Settings.TrackingLink, which the mail placeholder &lt;[TrackingLink]&gt; stands for.
    ''' </summary>
    Private Sub DPDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click, ToolStripMenuItem41.Click, DPDToolStripMenuItem.Click, UPSToolStripMenuItem.Click, GLSToolStripMenuItem.Click, HermesToolStripMenuItem.Click
        Dim Link As String = ""
        If sender Is ToolStripMenuItem40 Then Link = "https://www.post.at/s/sendungsdetails?snr="
        If sender Is ToolStripMenuItem41 Then Link = "https://www.dhl.de/de/privatkunden/pakete-empfangen/verfolgen.html?piececode="
        If sender Is DPDToolStripMenuItem Then Link = "https://tracking.dpd.de/status/de_DE/parcel/"
        If sender Is UPSToolStripMenuItem Then Link = "https://www.ups.com/track?tracknum="
        If sender Is GLSToolStripMenuItem Then Link = "https://gls-group.eu/AT/de/paketverfolgung?match="
        If sender Is HermesToolStripMenuItem Then Link = "https://www.myhermes.de/empfangen/sendungsverfolgung/sendungsinformation/#"
        Link &= Trim(TextBox_AuftragFreifeld1.Text)
        My.Settings.TrackingLink = Link
        OeffneLink(Link)
    End Sub

End Class
