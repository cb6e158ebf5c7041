Partial Public Class frm_Hauptform

    ' The purchase order chosen in Panel_Lagerzugang; its positions are in BestellPositionen.
    Private LagerzugangBestellung As AuftragsStructure
    ''' <summary>
    ''' Index into BestellPositionen of the position opened in Panel_LagerZugangDetail. Only the
    ''' double-click on a position sets it, and btn_LagerzugangOk writes the entered quantity and
    ''' serial numbers back to that index.
    ''' </summary>
    Private LagerzugangPosition As Integer = 0

    ''' <summary>
    ''' Shows one of the stock sub-panels (lists, goods received, delivery note search) and hides
    ''' the others with their pop-up panels.
    ''' </summary>
    Private Sub ZeigeLagerPanel(ByVal Unterpanel As Panel)
        ' Hides all five panels, including the two pop-ups (position detail and scan preview), so
        ' a pop-up opened in one sub-panel does not stay on top of another.
        For Each p As Panel In New Panel() {Panel_Lagerlisten, Panel_Lagerzugang, Panel_Lieferscheinsuche, Panel_LagerZugangDetail, Panel_Scanvorschau}
            p.Visible = False
        Next
        ' Only ZeigeLagerliste shows the totals label again, so it stays hidden in the other
        ' sub-panels.
        LBL_Lagerwert.Visible = False
        ' Bringing the panel to the front before showing it puts it above the others that share
        ' the same area.
        Unterpanel.BringToFront()
        Unterpanel.Visible = True
    End Sub

    Private Sub btn_LBestellungerfassen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LBestellungerfassen.Click
        ' A purchase order is an order of type 5 (Bestellung), written in the order editor.
        If AuftragNochOffen() = True Then Exit Sub
        ' Order type 5 is the same type that ZeigeOffeneBestellungen filters on through
        ' AuftragsTypen(5). ZeigeAuftragInForm runs after OeffneEinenNeuneAuftrag so that the form
        ' shows the order just opened.
        OeffneEinenNeuneAuftrag(5)
        ZeigeAuftragInForm()
    End Sub

#Region "Lagerlisten"

    Private Sub btn_LBestellvorschlag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LBestellvorschlag.Click
        ' False builds the order proposal list with minimum stock, proposal and supplier columns.
        ZeigeLagerliste(False)
    End Sub

    Private Sub btn_LInventur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LInventur.Click
        ' True builds the inventory list, whose Gezählt column is left empty for writing in the
        ' counted quantities.
        ZeigeLagerliste(True)
    End Sub

    ''' <summary>
    ''' Lists the stock articles (Lagerartikel = 1): with Inventur an inventory list with an empty
    ''' column for the counted quantity, otherwise stock, minimum stock, order proposal and value,
    ''' with the totals in LBL_Lagerwert. The order proposal fills the stock up to the minimum,
    ''' at least the supplier's order quantity.
    ''' </summary>
    Private Sub ZeigeLagerliste(ByVal Inventur As Boolean)
        Me.Cursor = Cursors.WaitCursor
        ZeigeLagerPanel(Panel_Lagerlisten)

        ' Called with an empty search text and sorted by Artikelnummer. It fills Artikelliste,
        ' which the loop below reads from index 1 to MaxArtikelGeladen.
        LadeArtikelDatenbankFuerArtikelliste("", "Artikelnummer", "")
        ' Artikelliste is shared with the article area, which must load its list again.
        ArtikelGeladen = False

        Dim Stueckzahl As Double = 0
        Dim Lagerwert As Double = 0
        ' The columns are rebuilt on every call because the two modes have different column sets.
        ' ListView.Clear removes both the items and the columns.
        With ListView_LagerListen
            .BeginUpdate()
            .Clear()
            .Columns.Add("Artikelnummer", 120, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 300, HorizontalAlignment.Left)
            .Columns.Add("Einheit", 60, HorizontalAlignment.Left)
            .Columns.Add("Bestand", 80, HorizontalAlignment.Right)
            If Inventur = True Then
                .Columns.Add("Gezählt", 100, HorizontalAlignment.Right)
            Else
                .Columns.Add("Mindestbestand", 100, HorizontalAlignment.Right)
                .Columns.Add("Bestellvorschlag", 110, HorizontalAlignment.Right)
                .Columns.Add("Lieferant", 180, HorizontalAlignment.Left)
            End If
            .Columns.Add("EK", 80, HorizontalAlignment.Right)
            .Columns.Add("Lagerwert", 100, HorizontalAlignment.Right)
        End With

        ' Artikelliste is read from index 1 up. Articles that are not stock articles are skipped,
        ' so they count neither in the list nor in the totals.
        For i As Integer = 1 To MaxArtikelGeladen
            If Artikelliste(i).Lagerartikel <> 1 Then Continue For
            Dim l As ListViewItem = ListView_LagerListen.Items.Add(Artikelliste(i).Artikelnummer)
            l.SubItems.Add(Artikelliste(i).Bezeichnung)
            l.SubItems.Add(Artikelliste(i).Einheit)
            l.SubItems.Add(FormatNumber(Artikelliste(i).Bestand, 2))
            If Inventur = True Then
                l.SubItems.Add("")
            Else
                ' The proposal stays 0 and the row keeps its colour when the stock is at or above
                ' the minimum, including exactly equal.
                Dim Vorschlag As Double = 0
                If Artikelliste(i).Bestand < Artikelliste(i).Mindestbestand Then
                    ' Worked example: Bestand 3, Mindestbestand 10 and LieferantBestellmenge 12
                    ' give Max(7, 12) = 12. With an order quantity of 5 the same article gets
                    ' Max(7, 5) = 7.
                    Vorschlag = Math.Max(Artikelliste(i).Mindestbestand - Artikelliste(i).Bestand, Artikelliste(i).LieferantBestellmenge)
                    l.ForeColor = Color.OrangeRed
                End If
                l.SubItems.Add(FormatNumber(Artikelliste(i).Mindestbestand, 2))
                l.SubItems.Add(FormatNumber(Vorschlag, 2))
                l.SubItems.Add(Artikelliste(i).LieferantenName)
            End If
            l.SubItems.Add(FormatNumber(Artikelliste(i).EK, 2))
            ' Each row's value is Bestand × EK, for example 4 × 2.50 = 10.00. A negative stock
            ' gives a negative value, which also lowers the total.
            l.SubItems.Add(FormatNumber(Artikelliste(i).Bestand * Artikelliste(i).EK, 2))
            ' The quantity total adds up Bestand over all stock articles whatever their Einheit,
            ' so pieces and other units end up in one sum.
            Stueckzahl += Artikelliste(i).Bestand
            Lagerwert += Artikelliste(i).Bestand * Artikelliste(i).EK
        Next
        ListView_LagerListen.EndUpdate()

        ' The label is filled only after the loop, so it shows the totals of exactly the rows that
        ' were listed.
        LBL_Lagerwert.Text = "Stückzahl: " & FormatNumber(Stueckzahl, 2) & "   Lagerwert: " & FormatNumber(Lagerwert, 2)
        LBL_Lagerwert.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ListeDruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeDruckenToolStripMenuItem.Click
        ' Prints the list in whichever mode it was last built, inventory or order proposal,
        ' passing today's date.
        DruckeListeA4(ListView_LagerListen, "Lagerliste", Now.ToShortDateString)
    End Sub

    Private Sub ListeAlsCSVSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeAlsCSVSpeichernToolStripMenuItem.Click
        ' The suggested file name is "Lagerliste" followed by today's short date.
        SpeichereListeAlsCSV(ListView_LagerListen, "Lagerliste " & Now.ToShortDateString)
    End Sub

#End Region

#Region "Lagerzugang"

    Private Sub btn_Lagerzugang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Lagerzugang.Click
        ' The panel is shown first; ZeigeOffeneBestellungen then resets the chosen order and fills
        ' the order list.
        ZeigeLagerPanel(Panel_Lagerzugang)
        ZeigeOffeneBestellungen()
    End Sub

    ''' <summary>
    ''' Lists the purchase orders not yet archived (aktiv &lt;&gt; 1) and clears the chosen one.
    ''' </summary>
    Private Sub ZeigeOffeneBestellungen()
        ' A fresh structure leaves Auftragsnummer unset. VB compares Nothing as equal to "", so
        ' btn_LagerZubuchen and btn_BestellungArchivieren treat this as no order chosen.
        LagerzugangBestellung = New AuftragsStructure
        ' Leaves two empty elements (0 and 1). The position loops start at 1, and element 1 has no
        ' Artikelbezeichnung, so it is skipped and the positions list stays empty.
        ReDim BestellPositionen(1)
        ListView_LagerzugangPositionen.Items.Clear()
        TextBox_LagerzugangLieferscheinnummer.Text = ""
        ' The delivery note date starts at the current date and time until the user changes it.
        DateTimePicker_Lieferscheindatum.Value = Now

        ' Open orders only, whatever the order list shows at the moment.
        Dim NurOffene As Boolean = ZeigeNurOffeneAuftraege
        ' The previous filter value is saved in NurOffene and restored right after the load. This
        ' way the order area keeps its own filter setting.
        ZeigeNurOffeneAuftraege = True
        ' VonLagerZugang is True only for the duration of this one load call.
        VonLagerZugang = True
        ' Loads only orders of type 5, sorted by auftragsdatum, into Auftragsliste. The loop below
        ' reads them from index 1 to MaxAuftraegeGeladen.
        LadeAuftragsDatenbankFuerAuftragsliste("", "", AuftragsTypen(5).Bezeichnung, "auftragsdatum")
        VonLagerZugang = False
        ZeigeNurOffeneAuftraege = NurOffene
        ' Auftragsliste is shared with the order area, which must load its list again.
        AuftraegeGeladen = False

        With ListView_Bestellungen
            .BeginUpdate()
            .Clear()
            .Columns.Add("Bestellnummer", 120, HorizontalAlignment.Left)
            .Columns.Add("Datum", 90, HorizontalAlignment.Left)
            .Columns.Add("Lieferant", 300, HorizontalAlignment.Left)
            .Columns.Add("Netto", 100, HorizontalAlignment.Right)
        End With
        For i As Integer = 1 To MaxAuftraegeGeladen
            Dim l As ListViewItem = ListView_Bestellungen.Items.Add(Auftragsliste(i).Auftragsnummer)
            ' The Tag carries the order number that ListView_Bestellungen_SelectedIndexChanged
            ' passes to LadeAuftragUndPositionen.
            l.Tag = Auftragsliste(i).Auftragsnummer
            l.SubItems.Add(Auftragsliste(i).Auftragsdatum.ToShortDateString)
            ' Trim only removes the outer spaces left by empty name parts. For example, an empty
            ' Firma with Vorname "A" and Nachname "B" gives "A B". A gap inside the name keeps its
            ' two spaces.
            l.SubItems.Add(Trim(Auftragsliste(i).Firma & " " & Auftragsliste(i).Vorname & " " & Auftragsliste(i).Nachname))
            l.SubItems.Add(FormatNumber(Auftragsliste(i).Nettobetrag, 2))
        Next
        ListView_Bestellungen.EndUpdate()
    End Sub

    ''' <summary>
    ''' Loads the chosen purchase order into BestellPositionen and shows its article positions
    ''' with what earlier deliveries (Bestellungen_DB) already booked.
    ''' </summary>
    Private Sub ListView_Bestellungen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Bestellungen.SelectedIndexChanged
        ' The event also fires when the selection is cleared, and then there is nothing to load.
        If ListView_Bestellungen.SelectedItems.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        ' LadeAuftragUndPositionen fills the order editor's arrays; an order open there is kept.
        Dim OffenerAuftrag() As AuftragsStructure = AktuellerAuftrag
        Dim OffenePositionen() As AuftragPosStructure = AuftragsPositionen
        Dim OffenerAuftragIstNeu As Boolean = AuftragIstNeu
        ' After this call, AktuellerAuftrag(1) and AuftragsPositionen hold the purchase order.
        ' They must be read out before the saved editor state is put back on the next lines.
        LadeAuftragUndPositionen(ListView_Bestellungen.SelectedItems(0).Tag.ToString)
        LagerzugangBestellung = AktuellerAuftrag(1)
        BestellPositionen = AuftragsPositionen
        AktuellerAuftrag = OffenerAuftrag
        AuftragsPositionen = OffenePositionen
        AuftragIstNeu = OffenerAuftragIstNeu

        ' Loads the earlier receipts for this order number. The loop still checks Bestellnummer
        ' because the same search also matches delivery note and serial numbers.
        LadeBestellungen(LagerzugangBestellung.Auftragsnummer)
        ' Receipts are added onto Lagerzugang_Verbucht per article. For example, 10 ordered with
        ' earlier receipts of 4 and 3 gives Verbucht 7. Positions without an Artikelnummer are
        ' excluded so they cannot match receipts that have an empty article number.
        For i As Integer = 1 To MaxAuftragsPosAnzeige
            For b As Integer = 1 To AnzahlBestellungenGeladen
                If Bestellungen(b).Bestellnummer = LagerzugangBestellung.Auftragsnummer And Bestellungen(b).Artikelnummer = BestellPositionen(i).Artikelnummer And BestellPositionen(i).Artikelnummer <> "" Then
                    BestellPositionen(i).Lagerzugang_Verbucht += Bestellungen(b).Menge
                End If
            Next
        Next

        ' The list is rebuilt only after all earlier receipts have been added up, so the Verbucht
        ' and Offen columns are complete.
        ZeigeLagerzugangPositionen()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the columns and rows from BestellPositionen. It runs after an order is chosen and
    ''' again after each quantity entry, so the Offen column and the colours stay current.
    ''' </summary>
    Private Sub ZeigeLagerzugangPositionen()
        With ListView_LagerzugangPositionen
            .BeginUpdate()
            .Clear()
            .Columns.Add("Bestellt", 70, HorizontalAlignment.Right)
            .Columns.Add("Artikelnummer", 120, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 300, HorizontalAlignment.Left)
            .Columns.Add("Verbucht", 70, HorizontalAlignment.Right)
            .Columns.Add("Zugang", 70, HorizontalAlignment.Right)
            .Columns.Add("Offen", 70, HorizontalAlignment.Right)
            .Columns.Add("Seriennummern", 250, HorizontalAlignment.Left)
        End With
        ' Element 0 of BestellPositionen is never read; positions start at index 1.
        For i As Integer = 1 To BestellPositionen.Length - 1
            ' Only article positions (Art 0) go into stock, as on the receipt slip.
            If BestellPositionen(i).Artikelbezeichnung = "" Or BestellPositionen(i).Art <> 0 Then Continue For
            Dim l As ListViewItem = ListView_LagerzugangPositionen.Items.Add(BestellPositionen(i).Menge.ToString)
            ' The Tag keeps the index into BestellPositionen. Skipped positions make the row
            ' number differ from that index, so the double-click handler relies on the Tag.
            l.Tag = i
            l.SubItems.Add(BestellPositionen(i).Artikelnummer)
            l.SubItems.Add(BestellPositionen(i).Artikelbezeichnung)
            l.SubItems.Add(BestellPositionen(i).Lagerzugang_Verbucht.ToString)
            l.SubItems.Add(BestellPositionen(i).Lagerzugang_Zugang.ToString)
            ' Offen = ordered − already booked − entered now. For example, 10 − 7 − 2 = 1. An
            ' over-delivery shows a negative value.
            l.SubItems.Add((BestellPositionen(i).Menge - BestellPositionen(i).Lagerzugang_Verbucht - BestellPositionen(i).Lagerzugang_Zugang).ToString)
            ' Serial numbers are kept one per line and shown here comma-separated.
            l.SubItems.Add(Replace(BestellPositionen(i).Seriennummer, vbNewLine, ", "))
            ' Green marks positions with a quantity entered that is not yet booked into stock.
            If BestellPositionen(i).Lagerzugang_Zugang <> 0 Then l.ForeColor = Color.Green
        Next
        ListView_LagerzugangPositionen.EndUpdate()
    End Sub

    ''' <summary>
    ''' This also fires when ZeigeOffeneBestellungen clears the text, which disables the positions
    ''' list again after each booking or reset.
    ''' </summary>
    Private Sub TextBox_LagerzugangLieferscheinnummer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_LagerzugangLieferscheinnummer.TextChanged
        ' Positions can be booked only against a delivery note number.
        ListView_LagerzugangPositionen.Enabled = (Trim(TextBox_LagerzugangLieferscheinnummer.Text) <> "")
    End Sub

    Private Sub TextBox_LagerzugangLieferscheinnummer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_LagerzugangLieferscheinnummer.KeyUp
        ' Enter moves focus to the positions only when the list is enabled, that is, when the
        ' delivery note number is not blank.
        If e.KeyCode = Keys.Enter And ListView_LagerzugangPositionen.Enabled = True Then ListView_LagerzugangPositionen.Focus()
    End Sub

    ''' <summary>
    ''' Warns when goods were already received against this delivery note number.
    ''' </summary>
    Private Sub TextBox_LagerzugangLieferscheinnummer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_LagerzugangLieferscheinnummer.LostFocus
        Dim Lieferscheinnummer As String = Trim(TextBox_LagerzugangLieferscheinnummer.Text)
        If Lieferscheinnummer = "" Then Exit Sub
        ' The search also matches order and serial numbers, so the loop below looks for an exact
        ' Lieferscheinnummer match. Only the first match is reported. The warning does not block
        ' booking.
        LadeBestellungen(Lieferscheinnummer)
        For b As Integer = 1 To AnzahlBestellungenGeladen
            If Bestellungen(b).Lieferscheinnummer = Lieferscheinnummer Then
                MessageBox.Show("Zum Lieferschein " & Lieferscheinnummer & " wurde bereits am " & Bestellungen(b).Lieferscheindatum.ToShortDateString & " ein Lagerzugang gebucht (Bestellung " & Bestellungen(b).Bestellnummer & ")!", "Lieferschein bereits gebucht", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit For
            End If
        Next
    End Sub

    Private Sub ListView_LagerzugangPositionen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_LagerzugangPositionen.DoubleClick
        If ListView_LagerzugangPositionen.SelectedItems.Count = 0 Then Exit Sub
        ' The Tag is the BestellPositionen index set in ZeigeLagerzugangPositionen, kept for
        ' btn_LagerzugangOk.
        LagerzugangPosition = CInt(ListView_LagerzugangPositionen.SelectedItems(0).Tag)
        With BestellPositionen(LagerzugangPosition)
            lbl_LagerZugangArtikel.Text = .Menge.ToString & "x " & .Artikelbezeichnung
            ' Proposes what is still open.
            TextBox_LagerZugangMenge.Text = If(.Lagerzugang_Zugang <> 0, .Lagerzugang_Zugang, .Menge - .Lagerzugang_Verbucht).ToString
            ' The stored serial numbers come back into the text box with their line breaks.
            TextBox_LagerZugangSN.Text = .Seriennummer
        End With
        Panel_LagerZugangDetail.BringToFront()
        Panel_LagerZugangDetail.Visible = True
        TextBox_LagerZugangMenge.Focus()
    End Sub

    Private Sub btn_LagerzugangOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LagerzugangOk.Click
        ' Any numeric text passes, including 0 and negative values. A quantity of 0 leaves the
        ' position out of the booking, because btn_LagerZubuchen only books non-zero quantities.
        If IsNumeric(TextBox_LagerZugangMenge.Text) = False Then
            MessageBox.Show("Bitte geben Sie eine gültige Menge ein!", "Menge fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        BestellPositionen(LagerzugangPosition).Lagerzugang_Zugang = CDbl(TextBox_LagerZugangMenge.Text)
        ' Trim removes only leading and trailing white space. Line breaks between serial numbers
        ' stay as separators.
        BestellPositionen(LagerzugangPosition).Seriennummer = Trim(TextBox_LagerZugangSN.Text)
        Panel_LagerZugangDetail.Visible = False
        ' Redrawing updates the Offen column and turns the row green when a quantity was entered.
        ZeigeLagerzugangPositionen()
    End Sub

    Private Sub btn_LagerzugangAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LagerzugangAbbrechen.Click
        ' Closes the pop-up without writing back, so the position keeps whatever values it had
        ' before.
        Panel_LagerZugangDetail.Visible = False
    End Sub

    ''' <summary>
    ''' Books the received quantities into stock, records them against the delivery note in
    ''' Bestellungen_DB and prints the receipt slip. A purchase order whose positions are all
    ''' fully received is archived.
    ''' </summary>
    Private Sub btn_LagerZubuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LagerZubuchen.Click
        ' A reset LagerzugangBestellung has no order number, which this comparison treats as equal
        ' to "".
        If LagerzugangBestellung.Auftragsnummer = "" Then
            MessageBox.Show("Bitte wählen Sie zuerst eine Bestellung!", "Keine Bestellung gewählt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim Lieferscheinnummer As String = Trim(TextBox_LagerzugangLieferscheinnummer.Text)
        If Lieferscheinnummer = "" Then
            MessageBox.Show("Bitte geben Sie die Lieferscheinnummer ein!", "Lieferscheinnummer fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Komplett starts True, and any article position still short after this delivery sets it
        ' to False. Positions that are not articles never affect it.
        Dim Komplett As Boolean = True
        Dim Gebucht As Boolean = False
        For i As Integer = 1 To BestellPositionen.Length - 1
            If BestellPositionen(i).Artikelbezeichnung = "" Or BestellPositionen(i).Art <> 0 Then Continue For
            If BestellPositionen(i).Lagerzugang_Zugang <> 0 Then
                ' Each article position with a non-zero entered quantity is booked into stock
                ' separately. Gebucht records that at least one booking was made.
                Lagerbuchung(BestellPositionen(i).Artikelnummer, BestellPositionen(i).Lagerzugang_Zugang)
                Gebucht = True
            End If
            ' Example: ordered 10, booked 7, entered 3 gives 10, which is not less than 10, so the
            ' position is complete. Entering 2 instead gives 9 and keeps the order open.
            If BestellPositionen(i).Lagerzugang_Verbucht + BestellPositionen(i).Lagerzugang_Zugang < BestellPositionen(i).Menge Then Komplett = False
        Next
        If Gebucht = False Then
            Me.Cursor = Cursors.Default
            MessageBox.Show("Es wurde noch keine Zugangsmenge erfasst (Doppelklick auf die Position)!", "Nichts zu buchen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim Lieferant As String = Trim(LagerzugangBestellung.Firma & " " & LagerzugangBestellung.Vorname & " " & LagerzugangBestellung.Nachname)
        ' The receipt is recorded only after the stock bookings, and only when at least one of
        ' them took place. The supplier text is built the same way as in the order list.
        SchreibeBestellungen(LagerzugangBestellung.Auftragsnummer, LagerzugangBestellung.Auftragsdatum, Lieferscheinnummer, DateTimePicker_Lieferscheindatum.Value, Lieferant, Mitarbeiter(AktuellerBenutzer).Name)
        ' Only a fully received order is archived. A partial delivery stays in the open list for
        ' the next delivery note.
        If Komplett = True Then ArchiviereAuftrag(LagerzugangBestellung.Auftragsnummer)
        Me.Cursor = Cursors.Default

        ' The receipt slip gets the same order, delivery note, supplier and user values that were
        ' just recorded.
        LagerZugangDruck(LagerzugangBestellung.Auftragsnummer, LagerzugangBestellung.Auftragsdatum, Lieferscheinnummer, DateTimePicker_Lieferscheindatum.Value, Lieferant, Mitarbeiter(AktuellerBenutzer).Name)

        ' Resets the panel: the entered quantities are cleared and the open orders are reloaded,
        ' so an archived order no longer appears.
        ZeigeOffeneBestellungen()
    End Sub

    Private Sub btn_BestellungArchivieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BestellungArchivieren.Click
        If LagerzugangBestellung.Auftragsnummer = "" Then
            MessageBox.Show("Bitte wählen Sie zuerst eine Bestellung!", "Keine Bestellung gewählt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Only a Yes archives the order, and it does so without any stock booking. Answering No
        ' leaves the panel as it is.
        If MessageBox.Show("Soll die Bestellung " & LagerzugangBestellung.Auftragsnummer & " ohne Zubuchung archiviert werden?", "Bestellung archivieren", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ArchiviereAuftrag(LagerzugangBestellung.Auftragsnummer)
            ZeigeOffeneBestellungen()
        End If
    End Sub

    Private Sub btn_ZubuchungAbbrechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ZubuchungAbbrechnen.Click
        ' Drops the entered quantities; nothing has been booked yet.
        ZeigeOffeneBestellungen()
    End Sub

    ''' <summary>
    ''' Scans the delivery note through the Windows scanner interface (WIA) into Dokumentenscans,
    ''' named after the delivery note number.
    ''' </summary>
    Private Sub btn_LieferscheinScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LieferscheinScan.Click
        Dim Lieferscheinnummer As String = Trim(TextBox_LagerzugangLieferscheinnummer.Text)
        If Lieferscheinnummer = "" Then
            MessageBox.Show("Bitte geben Sie zuerst die Lieferscheinnummer ein!", "Lieferscheinnummer fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Characters not allowed in file names become "_", so "LS/42" is saved as "LS_42". The
        ' search list applies the same replacement before looking up the scans.
        For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
            Lieferscheinnummer = Lieferscheinnummer.Replace(c, "_"c)
        Next
        ' Without a scanner or WIA (no COM under Mono) CreateObject or the dialog throws.
        Try
            ' The scanner object is late-bound, so its methods are resolved only at run time.
            Dim ScanDialog As Object = CreateObject("WIA.CommonDialog")
            ' Scanner, colour, best quality, JPEG
            Dim Scan As Object = ScanDialog.ShowAcquireImage(1, 1, 131072, "{B96B3CAE-0728-11D3-9D7B-0000F81EF32E}")
            ' When no image comes back, the method returns without saving a file or showing a
            ' message.
            If Scan Is Nothing Then Exit Sub
            ' The file name is the delivery note number, "_", and a timestamp to the second.
            ' Repeated scans of the same note therefore get separate files, which the search lists
            ' by the prefix "number_".
            Scan.SaveFile(System.IO.Path.Combine(TelreNo_DatenOrdner, "Dokumentenscans", Lieferscheinnummer & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".jpg"))
            MessageBox.Show("Der Lieferschein wurde gescannt und gespeichert!", "Gescannt", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            MessageBox.Show("Es konnte kein Scanner angesprochen werden!" & vbNewLine & vbNewLine & ex.Message, "Scanner nicht bereit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

#Region "Lieferscheinsuche"

    Private Sub btn_LLieferscheinsuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LLieferscheinsuche.Click
        ZeigeLagerPanel(Panel_Lieferscheinsuche)
        ' Focus goes to the search box so a number can be typed and started with Enter right away.
        TextBox_Lieferscheinsuche.Focus()
    End Sub

    Private Sub TextBox_Lieferscheinsuche_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Lieferscheinsuche.KeyUp
        ' Enter starts the same search as the button.
        If e.KeyCode = Keys.Enter Then btn_LieferscheinSucheStarten_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Searches the received goods (Bestellungen_DB) by serial number, order number or delivery
    ''' note number; an empty text lists the latest ones.
    ''' </summary>
    Private Sub btn_LieferscheinSucheStarten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LieferscheinSucheStarten.Click
        Me.Cursor = Cursors.WaitCursor
        ' The trimmed search text is used as typed. LadeBestellungen fills Bestellungen, which is
        ' read from index 1 to AnzahlBestellungenGeladen.
        LadeBestellungen(Trim(TextBox_Lieferscheinsuche.Text))

        With ListView_Lieferscheinsuche
            .BeginUpdate()
            .Clear()
            .Columns.Add("Lieferschein", 110, HorizontalAlignment.Left)
            .Columns.Add("LS-Datum", 85, HorizontalAlignment.Left)
            .Columns.Add("Bestellung", 110, HorizontalAlignment.Left)
            .Columns.Add("Bestelldatum", 85, HorizontalAlignment.Left)
            .Columns.Add("Menge", 60, HorizontalAlignment.Right)
            .Columns.Add("Artikelnummer", 110, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 250, HorizontalAlignment.Left)
            .Columns.Add("EK", 70, HorizontalAlignment.Right)
            .Columns.Add("Lieferant", 180, HorizontalAlignment.Left)
            .Columns.Add("Bearbeiter", 100, HorizontalAlignment.Left)
        End With
        For b As Integer = 1 To AnzahlBestellungenGeladen
            Dim l As ListViewItem = ListView_Lieferscheinsuche.Items.Add(Bestellungen(b).Lieferscheinnummer)
            ' The row keeps its own copy: LadeBestellungen also runs for goods received.
            l.Tag = Bestellungen(b)
            l.SubItems.Add(Bestellungen(b).Lieferscheindatum.ToShortDateString)
            l.SubItems.Add(Bestellungen(b).Bestellnummer)
            l.SubItems.Add(Bestellungen(b).Bestelldatum.ToShortDateString)
            l.SubItems.Add(Bestellungen(b).Menge.ToString)
            l.SubItems.Add(Bestellungen(b).Artikelnummer)
            l.SubItems.Add(Bestellungen(b).Artikelbezeichnung)
            l.SubItems.Add(FormatNumber(Bestellungen(b).EK, 2))
            l.SubItems.Add(Bestellungen(b).Lieferantenname)
            l.SubItems.Add(Bestellungen(b).Bearbeiter)
        Next
        ListView_Lieferscheinsuche.EndUpdate()

        ' The count is the number of receipt rows (positions), not the number of distinct delivery
        ' notes.
        lbl_LieferscheinGefundenAnzahl.Text = AnzahlBestellungenGeladen.ToString & " Lagerzugangspositionen gefunden."
        lbl_LieferscheinGefundenAnzahl.Visible = True
        ' The serial numbers and scan list from the previous selection are cleared, because the
        ' new result has nothing selected.
        RichTextBox_LSSN.Text = ""
        ListBox_Lieferscheine.Items.Clear()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the serial numbers of the chosen receipt and the scans of its delivery note.
    ''' </summary>
    Private Sub ListView_Lieferscheinsuche_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Lieferscheinsuche.SelectedIndexChanged
        If ListView_Lieferscheinsuche.SelectedItems.Count = 0 Then Exit Sub
        ' The Tag holds the BestellungenStruct stored with the row, so a later LadeBestellungen
        ' call does not change what is shown here.
        Dim Zugang As BestellungenStruct = CType(ListView_Lieferscheinsuche.SelectedItems(0).Tag, BestellungenStruct)
        RichTextBox_LSSN.Text = Zugang.Seriennummern
        ListBox_Lieferscheine.Items.Clear()
        Dim Lieferscheinnummer As String = Zugang.Lieferscheinnummer
        For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
            Lieferscheinnummer = Lieferscheinnummer.Replace(c, "_"c)
        Next
        ' Checked after the replacement: an empty number would turn the file pattern into "_*".
        If Lieferscheinnummer = "" Then Exit Sub
        ' Finds the scans saved by btn_LieferscheinScan_Click, which start with the cleaned-up
        ' number followed by "_".
        For Each Datei As String In System.IO.Directory.GetFiles(System.IO.Path.Combine(TelreNo_DatenOrdner, "Dokumentenscans"), Lieferscheinnummer & "_*")
            ListBox_Lieferscheine.Items.Add(System.IO.Path.GetFileName(Datei))
        Next
    End Sub

    Private Sub ListView_Lieferscheinsuche_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Lieferscheinsuche.DoubleClick
        ' Opens the purchase order of the receipt in the order editor.
        If ListView_Lieferscheinsuche.SelectedItems.Count = 0 Then Exit Sub
        If AuftragNochOffen() = True Then Exit Sub
        ' The order is loaded by the row's Bestellnummer and then opened in the editor. This
        ' happens only after AuftragNochOffen returns False.
        LadeAuftragUndPositionen(CType(ListView_Lieferscheinsuche.SelectedItems(0).Tag, BestellungenStruct).Bestellnummer)
        OeffneGeladenenAuftrag()
    End Sub

    Private Sub ListBox_Lieferscheine_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_Lieferscheine.DoubleClick
        If ListBox_Lieferscheine.SelectedItem Is Nothing Then Exit Sub
        Dim Datei As String = System.IO.Path.Combine(TelreNo_DatenOrdner, "Dokumentenscans", ListBox_Lieferscheine.SelectedItem.ToString)
        ' The file name from the list is combined with the same Dokumentenscans folder the scans
        ' were saved to.
        PictureBox_Scanvorschau.Image = LadeBildOhneSperre(Datei)
        ' Shows the size in kilobytes and the pixel size. For example, 153600 bytes / 1024 gives
        ' "150 kb", followed by width x height.
        lbl_ScanvorschauInfo.Text = FormatNumber(New System.IO.FileInfo(Datei).Length / 1024, 0) & " kb " & PictureBox_Scanvorschau.Image.Width.ToString & "x" & PictureBox_Scanvorschau.Image.Height.ToString
        Panel_Scanvorschau.BringToFront()
        Panel_Scanvorschau.Visible = True
    End Sub

    Private Sub btn_Scanvorschauschliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Scanvorschauschliessen.Click
        Panel_Scanvorschau.Visible = False
        ' Clearing the image frees the picture box for the next preview.
        PictureBox_Scanvorschau.Image = Nothing
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        ' Liste drucken; the menu belongs to the search list and to both lists of the receipt panel.
        Dim Liste As ListView = If(CType(ContextMenuStripLieferscheinsuche.SourceControl, ListView), ListView_Lieferscheinsuche)
        DruckeListeA4(Liste, "Lagerzugang", Now.ToShortDateString)
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        ' Liste als CSV speichern
        Dim Liste As ListView = If(CType(ContextMenuStripLieferscheinsuche.SourceControl, ListView), ListView_Lieferscheinsuche)
        ' Saves whichever list the menu was opened on, with "Lagerzugang" and today's date as the
        ' suggested name.
        SpeichereListeAlsCSV(Liste, "Lagerzugang " & Now.ToShortDateString)
    End Sub

#End Region

End Class
