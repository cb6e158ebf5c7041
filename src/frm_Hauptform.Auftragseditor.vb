Partial Public Class frm_Hauptform

    ''' <summary>
    ''' True while ZeigeAuftragInForm fills the editor; the field handlers then copy nothing back.
    ''' </summary>
    Private AuftragWirdAngezeigt As Boolean

    ''' <summary>
    ''' Sets up a new, empty order of type Art (0 Angebot … 6 Reparatur) in AktuellerAuftrag(1);
    ''' the callers show it with ZeigeAuftragInForm. The number is taken from the number range
    ''' when the order is opened and the range is raised in Global_DB at once, so no second order
    ''' can get the same number; a cancelled order leaves its number unused.
    ''' </summary>
    Private Sub OeffneEinenNeuneAuftrag(ByVal Art As Integer)
        ReDim AuftragsPositionen(MaxAuftragsPosAnzeige)
        ReDim AktuellerAuftrag(1)
        AuftragsPosInBearbeitung = 0
        AuftragsAbbruchWegenLagerBuchungNichtMehrMoeglich = False
        KundenIndex = 0
        KundenbearbeitungAusAuftragHeraus = False

        NeueTempAuftragsNummer = GetNextBelegnummer(AuftragsTypen(Art).Bezeichnung, True)

        With AktuellerAuftrag(1)
            .Auftragsnummer = NeueTempAuftragsNummer
            .Art = Art
            .Bearbeiter = Mitarbeiter(AktuellerBenutzer).Name
            ' All dates start today, so every date picker of the form can show them.
            .Auftragsdatum = Now
            .Lieferdatum = Now
            .Faelligkeitsdatum = Now
            .Zahldatum = Now
            ' Taxable until a customer without taxable sales is chosen (checkbox default checked).
            .steuerbar = 1
            .aktiv = 0
        End With

        AuftragistOffen = True
        AuftragIstNeu = True
    End Sub

    ''' <summary>
    ''' Shows AktuellerAuftrag(1) and its positions in Panel_NeuerAuftrag. The quick-sale panel is
    ''' not shown here; btn_schnellverkauf_Click lays it out.
    ''' </summary>
    Private Sub ZeigeAuftragInForm()
        Me.SuspendLayout()
        ' While the fields are filled, their change events must not copy half-filled values back.
        AuftragWirdAngezeigt = True
        VersteckeAllePanels()
        Panel_AuftragsDatenLinks.Visible = False
        Panel_LieferAdresseAuftragsbezogen.Visible = False

        BefuelleComboMitMitarbeitern(ComboBox_Bearbeiter)
        BefuelleComboMitZahlarten(ComboBox_Zahlart)
        BefuelleComboMitZahlungsbedingungen(ComboBox_Zahlungsbedingungen)
        BefuelleComboMitVersandarten(ComboBox_Lieferart)
        BefuelleComboMitPreisgruppen(ComboBox_PreisgruppeAuftrag)
        BefuelleComboMitNebenleistungen(ComboBox_Nebenleistungen)
        BefuelleComboMitZahlarten(ComboBox_ZahlartAbschluss)
        ComboBox_ZahlartAbschluss.Text = "Barzahlung"
        ComboBox_Schlusstexte.Items.Clear()
        For x As Integer = 1 To 100
            If Textbausteine(x).Bezeichnung <> "" Then ComboBox_Schlusstexte.Items.Add(Textbausteine(x).Bezeichnung)
        Next
        ComboBox_IGTexte.Items.Clear()
        If My.Settings.IGStandardText <> "" Then ComboBox_IGTexte.Items.Add(My.Settings.IGStandardText)
        CheckBox_MahnungLangtextDrucken.Checked = My.Settings.MahnungLangtextDrucken

        With AktuellerAuftrag(1)
            lbl_neuerauftragTitel.Text = AuftragsTypen(.Art).Bezeichnung
            If AuftragIstNeu = True Then
                lbl_AuftragStatus.Text = "neu, ungespeichert"
            ElseIf .aktiv = 1 Then
                lbl_AuftragStatus.Text = "abgeschlossen"
            Else
                lbl_AuftragStatus.Text = "gespeichert"
            End If

            TextBox_Auftragsnummer.Text = .Auftragsnummer
            ' The items of ComboBox_Auftragsart are not in Art order, so the type is set by its name.
            ComboBox_Auftragsart.Text = AuftragsTypen(.Art).Bezeichnung
            DateTimePicker_Auftragsdatum.Value = .Auftragsdatum
            DateTimePicker_Lieferdatum.Value = .Lieferdatum
            DateTimePicker_Faelligkeit.Value = .Faelligkeitsdatum
            DateTimePicker_Bezahldatum.Value = .Zahldatum
            ComboBox_Bearbeiter.Text = .Bearbeiter
            ComboBox_Bestellreferenz.Text = .Bestellreferenz

            'Kunde: Adressen in der Form des Belegdrucks (mdl_vpe)
            Textbox_KundennummerImAuftrag.Text = .Kundennummer
            Dim Adresse As String = ""
            If .Firma <> "" Then Adresse &= .Firma & vbNewLine
            If Trim(.Vorname & " " & .Nachname) <> "" Then Adresse &= Trim(.Anrede & " " & .Vorname & " " & .Nachname) & vbNewLine
            If .Zusatz <> "" Then Adresse &= .Zusatz & vbNewLine
            Adresse &= .Strasse & vbNewLine & .PostLeitZahl & " " & .Ort & vbNewLine & .Land
            RichTextBox_RechnungsadresseImAuftrag.Text = Adresse.Trim()

            Adresse = ""
            If .Lieferfirma <> "" Then Adresse &= .Lieferfirma & vbNewLine
            If Trim(.Liefervorname & " " & .Liefernachname) <> "" Then Adresse &= Trim(.Liefervorname & " " & .Liefernachname) & vbNewLine
            If .Lieferzusatz <> "" Then Adresse &= .Lieferzusatz & vbNewLine
            Adresse &= .Lieferstrasse & vbNewLine & .Lieferpostleitzahl & " " & .Lieferort & vbNewLine & .Lieferland
            RichTextBox_LieferadresseImAuftrag.Text = Adresse.Trim()

            TextBox_UIDImAuftrag.Text = .UId
            TextBox_EmailImAuftrag.Text = .Email
            TextBox_TelefonImAuftrag.Text = .Telefon
            TextBox_AnsprechpartnerImAuftrag.Text = .Ansprechpartner

            'Konditionen
            ' Preisgruppe 0 to 3 matches the item order of BefuelleComboMitPreisgruppen.
            ComboBox_PreisgruppeAuftrag.SelectedIndex = .Preisgruppe
            lbl_RabattAuftrag.Text = FormatNumber(.Kundenrabatt, 2) & " %"
            CheckBox_SteuerbareUmsaetzeAuftrag.Checked = (.steuerbar = 1)
            ComboBox_Zahlungsbedingungen.Text = .Zahlungsbedingungen
            ComboBox_Zahlart.Text = .Zahlart
            ComboBox_Lieferart.Text = .Lieferart
            ComboBox_IGTexte.Text = .IGText
            TextBox_AuftragFooter.Text = .Footer
            TextBox_AuftragFreifeld1.Text = .Freifeld1
            RichTextBox_AuftragZusatzText.Text = .Beleghistory

            'Status
            CheckBox_Auftraggedruckt.Checked = (.Gedruckt = 1)
            CheckBox_AuftragGemailt.Checked = (.Geemailt = 1)
            CheckBox_AuftragArchiviert.Checked = (.aktiv = 1)
            CheckBox_ArchiviertManuell.Checked = (.aktiv = 1)
            ' A dunning date that was never set is the empty Date and shows as an empty box.
            If .Mahndatum1 = Nothing Then TextBox_Mahndatum1.Text = "" Else TextBox_Mahndatum1.Text = .Mahndatum1.ToShortDateString
            If .Mahndatum2 = Nothing Then TextBox_Mahndatum2.Text = "" Else TextBox_Mahndatum2.Text = .Mahndatum2.ToShortDateString
            If .Mahndatum3 = Nothing Then TextBox_Mahndatum3.Text = "" Else TextBox_Mahndatum3.Text = .Mahndatum3.ToShortDateString
            TextBox_AbschlagsZahlung.Text = FormatNumber(.Abschlag, 2)
            ' An unpaid invoice past its due date makes the dunning tab title blink.
            TimerMahnung.Enabled = (.Art = 1 And .aktiv <> 1 And .Faelligkeitsdatum.Date < Now.Date)
            If TimerMahnung.Enabled = False Then TabPage4.Text = "Mahnwesen"
        End With
        AuftragWirdAngezeigt = False

        ZeigeAuftragsPositionenImAuftrag()
        ZeigeGesamtpreis()

        Panel_NeuerAuftrag.BringToFront()
        Panel_NeuerAuftrag.Refresh()
        Panel_NeuerAuftrag.Visible = True
        Me.ResumeLayout()
        TextBox_ArtikelnummerImAuftrag.Focus()
    End Sub

    ''' <summary>
    ''' Lists the used slots of AuftragsPositionen(1..MaxAuftragsPosAnzeige) (Artikelnummer not
    ''' empty) in ListView_AuftragsPosInAuftrag. Each item keeps its array index in Tag, which the
    ''' position edit, move and delete actions need for AuftragsPosInBearbeitung.
    ''' </summary>
    Private Sub ZeigeAuftragsPositionenImAuftrag()
        ListView_AuftragsPosInAuftrag.BeginUpdate()
        With ListView_AuftragsPosInAuftrag
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Pos", 40, HorizontalAlignment.Right)
            .Columns.Add("Artikelnummer", 100, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 220, HorizontalAlignment.Left)
            .Columns.Add("Menge", 60, HorizontalAlignment.Right)
            .Columns.Add("Einheit", 50, HorizontalAlignment.Left)
            .Columns.Add("Preis", 80, HorizontalAlignment.Right)
            .Columns.Add("Rabatt %", 60, HorizontalAlignment.Right)
            .Columns.Add("MwSt %", 55, HorizontalAlignment.Right)
            .Columns.Add("Gesamt", 90, HorizontalAlignment.Right)
        End With

        Dim Pos As Integer = 0
        For i As Integer = 1 To MaxAuftragsPosAnzeige
            If AuftragsPositionen(i).Artikelnummer <> "" Then
                Pos += 1
                Dim l As ListViewItem = ListView_AuftragsPosInAuftrag.Items.Add(Pos.ToString)
                l.Tag = i
                With AuftragsPositionen(i)
                    l.SubItems.Add(.Artikelnummer)
                    l.SubItems.Add(.Artikelbezeichnung)
                    l.SubItems.Add(FormatNumber(.Menge, 2))
                    l.SubItems.Add(.Einheit)
                    l.SubItems.Add(FormatNumber(.Preis, 2))
                    ' Same discount formula as FuegeEinzelArtikelZumAuftragHinzu; no list price, no discount.
                    If .Normalpreis <> 0 Then l.SubItems.Add(FormatNumber(100 - (100 / .Normalpreis * .Preis), 2)) Else l.SubItems.Add("")
                    l.SubItems.Add(FormatNumber(.Steuer, 2))
                    l.SubItems.Add(FormatNumber(.Preis * .Menge, 2))
                End With
            End If
        Next
        ListView_AuftragsPosInAuftrag.EndUpdate()
    End Sub

    ''' <summary>
    ''' Builds one key per quick-sale article (LadeSchnellTastenInhalt, SchnellArtikelListe) in
    ''' Panel_Schnellverkauf, right of the payment buttons, row by row to the panel width. The
    ''' keys made before are removed first; the designer buttons stay. Colour flags 1 to 4 are the
    ''' colours of ContextMenuSchnelltasten (rot, grün, blau, gelb), anything else is white.
    ''' </summary>
    Private Sub ErstelleSchnelltasten()
        For i As Integer = Panel_Schnellverkauf.Controls.Count - 1 To 0 Step -1
            ' Dispose also takes the key out of the panel.
            If Panel_Schnellverkauf.Controls(i).Name.StartsWith("Schnelltaste_") Then Panel_Schnellverkauf.Controls(i).Dispose()
        Next

        LadeSchnellTastenInhalt()
        btn_Schnelltastenautombefuellen.Visible = (MaxSchnelltastenGeladen = 0)

        ' The payment buttons show the first three active payment types marked for quick sale.
        Dim Zahltasten() As Button = {btn_SVZahlung1, btn_SVZahlung2, btn_SVZahlung3}
        Dim n As Integer = 0
        For x As Integer = 1 To 20
            If n < 3 And Zahlarten(x).Aktiv = True And Zahlarten(x).Schnellverkauf = True And Zahlarten(x).Bezeichnung <> "" Then
                Zahltasten(n).Text = Zahlarten(x).Bezeichnung
                n += 1
            End If
        Next
        For x As Integer = 0 To 2
            Zahltasten(x).Visible = (x < n)
        Next

        Dim Breite As Integer = 120
        Dim Hoehe As Integer = 46
        ' Right of the payment buttons, which the form may have scaled.
        Dim Links As Integer = btn_SVZahlung1.Right + 14
        Dim Oben As Integer = 12
        For i As Integer = 1 To MaxSchnelltastenGeladen
            Dim Taste As New Button
            Taste.Name = "Schnelltaste_" & i.ToString
            Taste.Tag = i
            Taste.Text = SchnellArtikelListe(i).Bezeichnung
            Taste.FlatStyle = FlatStyle.Popup
            Taste.ForeColor = Color.FromArgb(64, 64, 64)
            Select Case SchnellArtikelListe(i).Schnellverkauf
                Case 1
                    Taste.BackColor = Color.Tomato
                Case 2
                    Taste.BackColor = Color.LightGreen
                Case 3
                    Taste.BackColor = Color.LightBlue
                Case 4
                    Taste.BackColor = Color.Yellow
                Case Else
                    Taste.BackColor = Color.White
            End Select
            Taste.SetBounds(Links, Oben, Breite, Hoehe)
            Taste.TabStop = False
            Taste.ContextMenuStrip = ContextMenuSchnelltasten
            AddHandler Taste.Click, AddressOf Schnelltaste_Click
            Panel_Schnellverkauf.Controls.Add(Taste)

            ' Next key to the right; a new row when it would reach the close button.
            Links += Breite + 4
            If Links + Breite > Panel_Schnellverkauf.Width - 30 Then
                Links = btn_SVZahlung1.Right + 14
                Oben += Hoehe + 4
            End If
        Next
    End Sub

    ''' <summary>
    ''' A quick-sale key adds its article to the open order as a new master-article line with
    ''' quantity 1, through the same path as a typed article.
    ''' </summary>
    Private Sub Schnelltaste_Click(sender As Object, e As EventArgs)
        AktuellerArtikel(1) = SchnellArtikelListe(CInt(CType(sender, Button).Tag))
        ' Always a new line, never the position that may be open for editing.
        AuftragsPosInBearbeitung = 0
        ComboBox_PositionArt.SelectedIndex = 0
        FuegeEinzelArtikelZumAuftragHinzu()
        btn_ArtNeuUebernehmen_Click(sender, e)
    End Sub

#Region "Auftragskopf, Kunde und Konditionen"

    ''' <summary>
    ''' Copies the editor fields into AktuellerAuftrag(1). Runs when a field is left or changed and
    ''' before save, print and settle; does nothing while ZeigeAuftragInForm fills the fields or
    ''' when no order is open (a field losing its focus after the order was cancelled).
    ''' </summary>
    Private Sub UebernehmeAuftragsfelder()
        If AuftragWirdAngezeigt = True Or AuftragistOffen = False Then Exit Sub
        With AktuellerAuftrag(1)
            ' The type is found by its name, as ZeigeAuftragInForm sets it.
            For x As Integer = 0 To 6
                If AuftragsTypen(x).Bezeichnung = ComboBox_Auftragsart.Text Then .Art = x
            Next
            .Auftragsdatum = DateTimePicker_Auftragsdatum.Value
            .Lieferdatum = DateTimePicker_Lieferdatum.Value
            .Faelligkeitsdatum = DateTimePicker_Faelligkeit.Value
            .Zahldatum = DateTimePicker_Bezahldatum.Value
            .Bearbeiter = ComboBox_Bearbeiter.Text
            .Bestellreferenz = ComboBox_Bestellreferenz.Text
            .Zahlungsbedingungen = ComboBox_Zahlungsbedingungen.Text
            .Zahlart = ComboBox_Zahlart.Text
            .Lieferart = ComboBox_Lieferart.Text
            .IGText = ComboBox_IGTexte.Text
            .Footer = TextBox_AuftragFooter.Text
            .Freifeld1 = TextBox_AuftragFreifeld1.Text
            .Beleghistory = RichTextBox_AuftragZusatzText.Text
            .Email = TextBox_EmailImAuftrag.Text
            .Telefon = TextBox_TelefonImAuftrag.Text
            .Ansprechpartner = TextBox_AnsprechpartnerImAuftrag.Text
            ' An empty box is the empty Date, which ZeigeAuftragInForm shows as an empty box.
            If IsDate(TextBox_Mahndatum1.Text) Then .Mahndatum1 = CDate(TextBox_Mahndatum1.Text) Else .Mahndatum1 = Nothing
            If IsDate(TextBox_Mahndatum2.Text) Then .Mahndatum2 = CDate(TextBox_Mahndatum2.Text) Else .Mahndatum2 = Nothing
            If IsDate(TextBox_Mahndatum3.Text) Then .Mahndatum3 = CDate(TextBox_Mahndatum3.Text) Else .Mahndatum3 = Nothing
            ' The dunning level is the highest date that is set, however the dates were entered.
            .Mahnstatus = 0
            If .Mahndatum1 <> Nothing Then .Mahnstatus = 1
            If .Mahndatum2 <> Nothing Then .Mahnstatus = 2
            If .Mahndatum3 <> Nothing Then .Mahnstatus = 3
            If CheckBox_Auftraggedruckt.Checked Then .Gedruckt = 1 Else .Gedruckt = 0
            If CheckBox_AuftragGemailt.Checked Then .Geemailt = 1 Else .Geemailt = 0
            lbl_neuerauftragTitel.Text = AuftragsTypen(.Art).Bezeichnung
        End With
    End Sub

    Private Sub Auftragsfeld_Geaendert(sender As Object, e As EventArgs) Handles ComboBox_Auftragsart.LostFocus, ComboBox_Auftragsart.SelectedIndexChanged, ComboBox_Bearbeiter.LostFocus, ComboBox_Bestellreferenz.KeyUp, ComboBox_Bestellreferenz.LostFocus, ComboBox_Bestellreferenz.SelectedIndexChanged, ComboBox_IGTexte.LostFocus, ComboBox_Lieferart.LostFocus, ComboBox_Zahlart.KeyUp, ComboBox_Zahlart.LostFocus, ComboBox_Zahlart.SelectedIndexChanged, ComboBox_Zahlungsbedingungen.LostFocus, ComboBox_Zahlungsbedingungen.SelectedIndexChanged, DateTimePicker_Auftragsdatum.LostFocus, DateTimePicker_Bezahldatum.LostFocus, DateTimePicker_Faelligkeit.LostFocus, DateTimePicker_Lieferdatum.LostFocus, RichTextBox_AuftragZusatzText.LostFocus, TextBox_AnsprechpartnerImAuftrag.LostFocus, TextBox_AuftragFooter.LostFocus, TextBox_AuftragFreifeld1.LostFocus, TextBox_AuftragFreifeld1.TextChanged, TextBox_EmailImAuftrag.LostFocus, TextBox_TelefonImAuftrag.LostFocus, TextBox_Mahndatum1.LostFocus, TextBox_Mahndatum2.LostFocus, TextBox_Mahndatum3.LostFocus, CheckBox_Auftraggedruckt.Click, CheckBox_AuftragGemailt.Click
        If AuftragWirdAngezeigt = True Or AuftragistOffen = False Then Exit Sub
        UebernehmeAuftragsfelder()
        ' The settle button shows type, number and amount.
        ZeigeGesamtpreis()
    End Sub

    ''' <summary>
    ''' Both archive boxes set aktiv = 1; unticking returns the order to open (0). Other aktiv values
    ''' are colours of open orders (AendereAuftragFarbe) and stay while the order is not archived.
    ''' </summary>
    Private Sub CheckBox_AuftragArchiviert_Click(sender As Object, e As EventArgs) Handles CheckBox_AuftragArchiviert.Click, CheckBox_ArchiviertManuell.Click, CheckBox_ArchiviertManuell.CheckedChanged
        If AuftragWirdAngezeigt = True Then Exit Sub
        Dim Archiviert As Boolean = CType(sender, CheckBox).Checked
        If Archiviert = True Then
            AktuellerAuftrag(1).aktiv = 1
        ElseIf AktuellerAuftrag(1).aktiv = 1 Then
            AktuellerAuftrag(1).aktiv = 0
        End If
        CheckBox_AuftragArchiviert.Checked = Archiviert
        CheckBox_ArchiviertManuell.Checked = Archiviert
    End Sub

    ''' <summary>
    ''' Loads the customer with the number in Textbox_KundennummerImAuftrag into the order; an
    ''' unknown number is refused.
    ''' </summary>
    Private Sub SucheKundeFuerAuftrag()
        UebernehmeAuftragsfelder()
        LadeEinzelKundenInfo(Trim(Textbox_KundennummerImAuftrag.Text))
        If AktuellerKunde(1).Kundennummer = "" Then
            MessageBox.Show("Kundennummer '" & Textbox_KundennummerImAuftrag.Text & "' nicht gefunden!", "Kunde nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        UebernehmeKundenInAuftrag()
        ZeigeAuftragInForm()
    End Sub

    Private Sub Textbox_KundennummerImAuftrag_KeyUp(sender As Object, e As KeyEventArgs) Handles Textbox_KundennummerImAuftrag.KeyUp
        If e.KeyCode = Keys.Enter Then SucheKundeFuerAuftrag()
    End Sub

    ''' <summary>
    ''' With a number typed the customer is taken directly; without one the customer list opens,
    ''' from where the customer is taken into the open order.
    ''' </summary>
    Private Sub btn_KundeSuchen_Click(sender As Object, e As EventArgs) Handles btn_KundeSuchen.Click
        If Trim(Textbox_KundennummerImAuftrag.Text) <> "" Then
            SucheKundeFuerAuftrag()
        Else
            UebernehmeAuftragsfelder()
            btn_Kunden_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Opens the order's customer in the customer editor; KundenbearbeitungAusAuftragHeraus makes
    ''' the editor take the customer back into the order when it is closed.
    ''' </summary>
    Private Sub btn_KundeAendernAusAuftrag_Click(sender As Object, e As EventArgs) Handles btn_KundeAendernAusAuftrag.Click
        If AktuellerAuftrag(1).Kundennummer = "" Then Exit Sub
        UebernehmeAuftragsfelder()
        LadeEinzelKundenInfo(AktuellerAuftrag(1).Kundennummer)
        KundeIstNeu = False
        KundenbearbeitungAusAuftragHeraus = True
        ZeigeKundeInForm()
    End Sub

    ''' <summary>
    ''' Steps through the customer's three contact persons; the first has the customer's own phone
    ''' and email.
    ''' </summary>
    Private Sub btn_AnsprechpartnerAendern_Click(sender As Object, e As EventArgs) Handles btn_AnsprechpartnerAendern.Click
        If AktuellerAuftrag(1).Kundennummer = "" Then Exit Sub
        If AktuellerKunde(1).Kundennummer <> AktuellerAuftrag(1).Kundennummer Then LadeEinzelKundenInfo(AktuellerAuftrag(1).Kundennummer)
        KundenIndex += 1
        If KundenIndex > 3 Then KundenIndex = 1
        Select Case KundenIndex
            Case 1
                TextBox_AnsprechpartnerImAuftrag.Text = AktuellerKunde(1).Ansprechpartner
                TextBox_TelefonImAuftrag.Text = AktuellerKunde(1).Telefon
                TextBox_EmailImAuftrag.Text = AktuellerKunde(1).Email
            Case 2
                TextBox_AnsprechpartnerImAuftrag.Text = AktuellerKunde(1).Ansprechpartner2
                TextBox_TelefonImAuftrag.Text = AktuellerKunde(1).AnsprechpartnerTelefon2
                TextBox_EmailImAuftrag.Text = AktuellerKunde(1).AnsprechpartnerEmail2
            Case 3
                TextBox_AnsprechpartnerImAuftrag.Text = AktuellerKunde(1).Ansprechpartner3
                TextBox_TelefonImAuftrag.Text = AktuellerKunde(1).AnsprechpartnerTelefon3
                TextBox_EmailImAuftrag.Text = AktuellerKunde(1).AnsprechpartnerEmail3
        End Select
        UebernehmeAuftragsfelder()
    End Sub

    Private Sub btn_UIDpruefungImAuftrag_Click(sender As Object, e As EventArgs) Handles btn_UIDpruefungImAuftrag.Click
        If Trim(TextBox_UIDImAuftrag.Text) = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim Ergebnis As String = PruefeUID(TextBox_UIDImAuftrag.Text)
        Me.Cursor = Cursors.Default
        If Ergebnis = "FALSCH" Then
            MessageBox.Show("Die UID-Nummer " & TextBox_UIDImAuftrag.Text & " ist nicht gültig!", "UID-Prüfung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show(Ergebnis & vbNewLine & vbNewLine & GepruefteUID_Meldung, "UID-Prüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btn_EdiktSucheImAuftrag_Click(sender As Object, e As EventArgs) Handles btn_EdiktSucheImAuftrag.Click
        ' The company, or for private customers the surname, is searched.
        If AktuellerAuftrag(1).Firma <> "" Then EdiktSuche(AktuellerAuftrag(1).Firma) Else EdiktSuche(AktuellerAuftrag(1).Nachname)
    End Sub

    Private Sub PictureBox_GoogleMapsA_Click(sender As Object, e As EventArgs) Handles PictureBox_GoogleMapsA.Click
        With AktuellerAuftrag(1)
            If .Lieferstrasse <> "" Then GoogleMapsSuche(.Lieferstrasse, .Lieferpostleitzahl, .Lieferort) Else GoogleMapsSuche(.Strasse, .PostLeitZahl, .Ort)
        End With
    End Sub

    Private Sub btn_IGTextStandard_Click(sender As Object, e As EventArgs) Handles btn_IGTextStandard.Click
        ComboBox_IGTexte.Text = My.Settings.IGStandardText
        UebernehmeAuftragsfelder()
    End Sub

    Private Sub ComboBox_Schlusstexte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Schlusstexte.SelectedIndexChanged
        For x As Integer = 1 To 100
            If Textbausteine(x).Bezeichnung <> "" And Textbausteine(x).Bezeichnung = ComboBox_Schlusstexte.Text Then
                TextBox_AuftragFooter.Text = Textbausteine(x).Text
                Exit For
            End If
        Next
        UebernehmeAuftragsfelder()
    End Sub

    Private Sub btn_alsLieferdatum_Click(sender As Object, e As EventArgs) Handles btn_alsLieferdatum.Click
        DateTimePicker_Lieferdatum.Value = DateTimePicker_Intern.Value
        UebernehmeAuftragsfelder()
    End Sub

    ''' <summary>
    ''' Clicking "Zahlart:" refills the payment types, after they were changed in the settings.
    ''' </summary>
    Private Sub Label67_Click(sender As Object, e As EventArgs) Handles Label67.Click
        Dim Zahlart As String = ComboBox_Zahlart.Text
        BefuelleComboMitZahlarten(ComboBox_Zahlart)
        ComboBox_Zahlart.Text = Zahlart
    End Sub

    ''' <summary>
    ''' Clicking "Abrechnung" shows the hidden box for archiving by hand.
    ''' </summary>
    Private Sub Label133_Click(sender As Object, e As EventArgs) Handles Label133.Click
        CheckBox_ArchiviertManuell.Visible = True
    End Sub

    Private Sub Panel_NeuerAuftrag_Click(sender As Object, e As EventArgs) Handles Panel_NeuerAuftrag.Click
        TextBox_ArtikelnummerImAuftrag.Focus()
    End Sub

    Private Sub btn_ZuAbrechnung_Click(sender As Object, e As EventArgs) Handles btn_ZuAbrechnung.Click
        TabControl_Auftrag.SelectedTab = TabPage3
    End Sub

    Private Sub TabControl_Auftrag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl_Auftrag.SelectedIndexChanged
        ' Totals and the paid sum are brought up to date whenever a tab is chosen.
        UebernehmeAuftragsfelder()
        ZeigeGesamtpreis()
        TextBox_AbschlagsZahlung.Text = FormatNumber(AktuellerAuftrag(1).Abschlag, 2)
    End Sub

    ''' <summary>
    ''' Gives every master-article position the discount in TextBox_Rabatt, in percent of its list
    ''' price as Txt_ArtNeuRabatt_KeyUp computes it; extra charges and text lines keep theirs.
    ''' </summary>
    Private Sub btn_RabattAufalles_Click(sender As Object, e As EventArgs) Handles btn_RabattAufalles.Click
        If IsNumeric(TextBox_Rabatt.Text) = False Then Exit Sub
        If AktuellerAuftrag(1).aktiv = 1 Then Exit Sub
        Dim Rabatt As Double = CDbl(TextBox_Rabatt.Text)
        For i As Integer = 1 To MaxAuftragsPosAnzeige
            If AuftragsPositionen(i).Artikelnummer <> "" And AuftragsPositionen(i).Art = 0 Then
                AuftragsPositionen(i).Preis = AuftragsPositionen(i).Normalpreis / 100 * (100 - Rabatt)
            End If
        Next
        ZeigeAuftragsPositionenImAuftrag()
        ZeigeGesamtpreis()
    End Sub

#End Region

#Region "Lieferadresse zum Auftrag"

    Private Sub btn_auftragLieferadresseBearbeiten_Click(sender As Object, e As EventArgs) Handles btn_auftragLieferadresseBearbeiten.Click
        With AktuellerAuftrag(1)
            TextBox_LAFirma.Text = .Lieferfirma
            TextBox_LAVorname.Text = .Liefervorname
            TextBox_LAName.Text = .Liefernachname
            TextBox_LAZusatz.Text = .Lieferzusatz
            TextBox_LAStrasse.Text = .Lieferstrasse
            TextBox_LAPLZ.Text = .Lieferpostleitzahl
            TextBox_LAORT.Text = .Lieferort
            TextBox_LALand.Text = .Lieferland
        End With
        Panel_LieferAdresseAuftragsbezogen.BringToFront()
        Panel_LieferAdresseAuftragsbezogen.Visible = True
        TextBox_LAFirma.Focus()
    End Sub

    Private Sub btn_AuftragsbezLieferAdresseSpeichern_Click(sender As Object, e As EventArgs) Handles btn_AuftragsbezLieferAdresseSpeichern.Click
        UebernehmeAuftragsfelder()
        With AktuellerAuftrag(1)
            .Lieferfirma = TextBox_LAFirma.Text
            .Liefervorname = TextBox_LAVorname.Text
            .Liefernachname = TextBox_LAName.Text
            .Lieferzusatz = TextBox_LAZusatz.Text
            .Lieferstrasse = TextBox_LAStrasse.Text
            .Lieferpostleitzahl = TextBox_LAPLZ.Text
            .Lieferort = TextBox_LAORT.Text
            .Lieferland = TextBox_LALand.Text
        End With
        ZeigeAuftragInForm()
    End Sub

    ''' <summary>
    ''' Removes the order's own delivery address; the order then goes to the invoice address.
    ''' </summary>
    Private Sub btn_AuftragsbezLieferAdresseLoeschen_Click(sender As Object, e As EventArgs) Handles btn_AuftragsbezLieferAdresseLoeschen.Click
        UebernehmeAuftragsfelder()
        With AktuellerAuftrag(1)
            .Lieferfirma = ""
            .Liefervorname = ""
            .Liefernachname = ""
            .Lieferansprechpartner = ""
            .Lieferzusatz = ""
            .Lieferstrasse = ""
            .Lieferpostleitzahl = ""
            .Lieferort = ""
            .Lieferland = ""
        End With
        ZeigeAuftragInForm()
    End Sub

#End Region

#Region "Positionen"

    ''' <summary>
    ''' Finds a master article by number or EAN (LadeEinzelArtikelInfo) and puts it into the entry
    ''' fields. An unknown number is refused; LadeEinzelArtikelInfo leaves "n/a" as its name.
    ''' </summary>
    Private Sub SucheArtikelFuerAuftrag()
        Dim Suche As String = Trim(TextBox_ArtikelnummerImAuftrag.Text)
        If Suche = "" Then Exit Sub
        LadeEinzelArtikelInfo(Suche, Suche)
        If AktuellerArtikel(1).Bezeichnung = "n/a" Then
            MessageBox.Show("Artikelnummer / EAN '" & Suche & "' nicht gefunden!", "Artikel nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            lbl_ArtNrPlatzhalter.Text = ""
            Exit Sub
        End If
        ComboBox_PositionArt.SelectedIndex = 0
        FuegeEinzelArtikelZumAuftragHinzu()
        Txt_ArtNeuMenge.Focus()
        Txt_ArtNeuMenge.SelectAll()
    End Sub

    Private Sub TextBox_ArtikelnummerImAuftrag_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_ArtikelnummerImAuftrag.KeyUp
        If e.KeyCode = Keys.Enter Then SucheArtikelFuerAuftrag()
    End Sub

    ''' <summary>
    ''' A changed number no longer names the article in the entry fields; it must be searched again.
    ''' </summary>
    Private Sub TextBox_ArtikelnummerImAuftrag_TextChanged(sender As Object, e As EventArgs) Handles TextBox_ArtikelnummerImAuftrag.TextChanged
        If TextBox_ArtikelnummerImAuftrag.Text <> lbl_ArtNrPlatzhalter.Text Then lbl_ArtNrPlatzhalter.Text = ""
    End Sub

    ''' <summary>
    ''' With a number typed the article is searched; without one the article list opens, from
    ''' where an article is taken into the open order.
    ''' </summary>
    Private Sub btn_ArtikelSucheImAuftrag_Click(sender As Object, e As EventArgs) Handles btn_ArtikelSucheImAuftrag.Click
        If Trim(TextBox_ArtikelnummerImAuftrag.Text) <> "" Then
            SucheArtikelFuerAuftrag()
        Else
            UebernehmeAuftragsfelder()
            btn_Artikel_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter in the quantity or serial number field stores the position.
    ''' </summary>
    Private Sub Txt_ArtNeuMenge_KeyUp(sender As Object, e As KeyEventArgs) Handles Txt_ArtNeuMenge.KeyUp, Txt_ArtNeuSeriennummer.KeyUp
        If e.KeyCode = Keys.Enter Then btn_ArtNeuUebernehmen_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows the line total of the entry, net and gross, after the list price.
    ''' </summary>
    Private Sub Txt_ArtNeuMenge_TextChanged(sender As Object, e As EventArgs) Handles Txt_ArtNeuMenge.TextChanged, Txt_ArtNeuMenge.LostFocus, Txt_ArtNeuSteuer.TextChanged
        If IsNumeric(Txt_ArtNeuMenge.Text) = False Or IsNumeric(Txt_ArtNeuPreis.Text) = False Or IsNumeric(Txt_ArtNeuSteuer.Text) = False Then Exit Sub
        Dim Netto As Double = CDbl(Txt_ArtNeuMenge.Text) * CDbl(Txt_ArtNeuPreis.Text)
        lbl_ArtNeuInfos.Text = "Normalpreis: " & Txt_ArtNeuNormalpreis.Text & "   Zeile netto: " & FormatNumber(Netto, 2) & "   brutto: " & FormatNumber(Netto / 100 * (100 + CDbl(Txt_ArtNeuSteuer.Text)), 2)
    End Sub

    Private Sub Txt_ArtNeuSeriennummer_LostFocus(sender As Object, e As EventArgs) Handles Txt_ArtNeuSeriennummer.LostFocus
        Txt_ArtNeuSeriennummer.Text = Trim(Txt_ArtNeuSeriennummer.Text)
    End Sub

    ''' <summary>
    ''' Master articles use the article fields; an extra charge is chosen from its list with its
    ''' price; a text line needs only name and text.
    ''' </summary>
    Private Sub ComboBox_PositionArt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_PositionArt.SelectedIndexChanged
        Dim Artikel As Boolean = (ComboBox_PositionArt.Text = "Stammartikel")
        Dim Nebenleistung As Boolean = (ComboBox_PositionArt.Text = "Nebenleistung")
        Panel_AddArtikelDetails.Visible = Artikel
        TextBox_ArtikelnummerImAuftrag.Visible = Artikel
        btn_ArtikelSucheImAuftrag.Visible = Artikel
        ComboBox_Nebenleistungen.Visible = Nebenleistung
        TextBox_Versandpreis.Visible = Nebenleistung
        lbl_Versandpreis.Visible = Nebenleistung
    End Sub

    Private Sub ComboBox_Nebenleistungen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Nebenleistungen.SelectedIndexChanged
        For x As Integer = 1 To 100
            If Nebenleistungen(x).Bezeichnung <> "" And Nebenleistungen(x).Bezeichnung = ComboBox_Nebenleistungen.Text Then
                Txt_ArtNeuArtikelbezeichnung.Text = Nebenleistungen(x).Bezeichnung
                TextBox_Versandpreis.Text = FormatNumber(Nebenleistungen(x).Preis, 2)
                Txt_ArtNeuSteuer.Text = FormatNumber(Nebenleistungen(x).Steuer, 2)
                Exit For
            End If
        Next
    End Sub

    Private Sub ListView_AuftragsPosInAuftrag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_AuftragsPosInAuftrag.SelectedIndexChanged
        Dim Gewaehlt As Boolean = (GewaehlterEintrag(ListView_AuftragsPosInAuftrag) <> 0)
        btn_PosBearbeiten.Enabled = Gewaehlt
        btn_PosLoeschen.Enabled = Gewaehlt
        btn_posup.Enabled = Gewaehlt
        btn_posdown.Enabled = Gewaehlt
        btn_addseriennummer.Enabled = Gewaehlt
    End Sub

    ''' <summary>
    ''' Puts the selected position into the entry fields; übernehmen then overwrites it in place
    ''' (AuftragsPosInBearbeitung).
    ''' </summary>
    Private Sub btn_PosBearbeiten_Click(sender As Object, e As EventArgs) Handles btn_PosBearbeiten.Click, ListView_AuftragsPosInAuftrag.DoubleClick
        Dim i As Integer = GewaehlterEintrag(ListView_AuftragsPosInAuftrag)
        If i = 0 Then Exit Sub
        If AktuellerAuftrag(1).aktiv = 1 Then Exit Sub
        With AuftragsPositionen(i)
            ComboBox_PositionArt.SelectedIndex = .Art
            If .Art = 0 Then
                TextBox_ArtikelnummerImAuftrag.Text = .Artikelnummer
                lbl_ArtNrPlatzhalter.Text = .Artikelnummer
            End If
            Txt_ArtNeuMenge.Text = FormatNumber(.Menge, 2)
            Txt_ArtNeuEinheit.Text = .Einheit
            Txt_ArtNeuPreis.Text = FormatNumber(.Preis, 3)
            Txt_ArtNeuNormalpreis.Text = FormatNumber(.Normalpreis, 3)
            Txt_ArtNeuEK.Text = FormatNumber(.Einkaufspreis, 3)
            Txt_ArtNeuSteuer.Text = FormatNumber(.Steuer, 2)
            If .Normalpreis <> 0 Then Txt_ArtNeuRabatt.Text = FormatNumber(100 - (100 / .Normalpreis * .Preis), 2) Else Txt_ArtNeuRabatt.Text = "0,00"
            txt_ArtNeuGewicht.Text = .Gewicht.ToString
            txt_ArtNeuGarantie.Text = .GarantieInMonaten.ToString
            txt_ArtNeuEAN.Text = .EAN
            txt_ArtNeuWG.Text = .Warengruppe
            Txt_ArtNeuSeriennummer.Text = .Seriennummer
            Txt_ArtNeuArtikelbezeichnung.Text = .Artikelbezeichnung
            Txt_ArtNeuArtikeltext.Text = .Artikeltext
            If .Art = 1 Then TextBox_Versandpreis.Text = FormatNumber(.Preis, 2)
        End With
        AuftragsPosInBearbeitung = i
        btn_ArtNeuUebernehmen.Text = "ändern"
    End Sub

    Private Sub btn_PosLoeschen_Click(sender As Object, e As EventArgs) Handles btn_PosLoeschen.Click
        Dim i As Integer = GewaehlterEintrag(ListView_AuftragsPosInAuftrag)
        If i = 0 Then Exit Sub
        If AktuellerAuftrag(1).aktiv = 1 Then Exit Sub
        ' An empty Artikelnummer frees the slot.
        AuftragsPositionen(i) = New AuftragPosStructure
        btn_ArtNeuVerwerfen_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Swaps the selected position with the next used slot above (Richtung -1) or below (+1);
    ''' dbPosition follows the slot.
    ''' </summary>
    Private Sub VerschiebePosition(ByVal Richtung As Integer)
        Dim i As Integer = GewaehlterEintrag(ListView_AuftragsPosInAuftrag)
        If i = 0 Then Exit Sub
        Dim Ziel As Integer = i + Richtung
        Do While Ziel >= 1 And Ziel <= MaxAuftragsPosAnzeige
            If AuftragsPositionen(Ziel).Artikelnummer <> "" Then Exit Do
            Ziel += Richtung
        Loop
        If Ziel < 1 Or Ziel > MaxAuftragsPosAnzeige Then Exit Sub
        Dim Tausch As AuftragPosStructure = AuftragsPositionen(Ziel)
        AuftragsPositionen(Ziel) = AuftragsPositionen(i)
        AuftragsPositionen(i) = Tausch
        AuftragsPositionen(Ziel).dbPosition = Ziel
        AuftragsPositionen(i).dbPosition = i
        ZeigeAuftragsPositionenImAuftrag()
        For Each l As ListViewItem In ListView_AuftragsPosInAuftrag.Items
            If CInt(l.Tag) = Ziel Then
                l.Selected = True
                l.EnsureVisible()
            End If
        Next
    End Sub

    Private Sub btn_posup_Click(sender As Object, e As EventArgs) Handles btn_posup.Click
        VerschiebePosition(-1)
    End Sub

    Private Sub btn_posdown_Click(sender As Object, e As EventArgs) Handles btn_posdown.Click
        VerschiebePosition(1)
    End Sub

    Private Sub btn_addseriennummer_Click(sender As Object, e As EventArgs) Handles btn_addseriennummer.Click
        Dim i As Integer = GewaehlterEintrag(ListView_AuftragsPosInAuftrag)
        If i = 0 Then Exit Sub
        Dim Seriennummer As String = InputBox("Seriennummer für '" & AuftragsPositionen(i).Artikelbezeichnung & "':", "Seriennummer ändern", AuftragsPositionen(i).Seriennummer)
        ' Cancel gives an empty string and keeps the old number.
        If Seriennummer = "" Then Exit Sub
        AuftragsPositionen(i).Seriennummer = Seriennummer
        ZeigeAuftragsPositionenImAuftrag()
    End Sub

    ''' <summary>
    ''' The price calculator turns a gross price and rate into the net price of the entry.
    ''' </summary>
    Private Sub BruttopreisUndSteuerEingebenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BruttopreisUndSteuerEingebenToolStripMenuItem.Click
        PreisBerechnung_Netto = 0
        PreisBerechnung_Steuer = 0
        FRM_PreisRechner.ShowDialog()
        If PreisBerechnung_Netto = 0 Then Exit Sub
        Txt_ArtNeuNormalpreis.Text = FormatNumber(PreisBerechnung_Netto, 3)
        Txt_ArtNeuPreis.Text = FormatNumber(PreisBerechnung_Netto, 3)
        Txt_ArtNeuSteuer.Text = FormatNumber(PreisBerechnung_Steuer, 2)
        Txt_ArtNeuRabatt.Text = "0,00"
    End Sub

#End Region

#Region "Neue Belege, speichern, drucken und mailen"

    ''' <summary>
    ''' Stores the order with its positions under the number it got when it was opened.
    ''' </summary>
    Private Sub btn_AuftragSpeichern_Click(sender As Object, e As EventArgs) Handles btn_AuftragSpeichern.Click
        UebernehmeAuftragsfelder()
        ZeigeGesamtpreis()
        SpeichereAuftragUndPositionen(AktuellerAuftrag(1).Auftragsnummer)
        ' The order list must read the database again.
        AuftraegeGeladen = False
        If AktuellerAuftrag(1).aktiv = 1 Then lbl_AuftragStatus.Text = "abgeschlossen" Else lbl_AuftragStatus.Text = "gespeichert"
        ' After a stock booking the order can't be cancelled, only saved: saving ends it.
        If AuftragsAbbruchWegenLagerBuchungNichtMehrMoeglich = True Then
            AuftragsAbbruchWegenLagerBuchungNichtMehrMoeglich = False
            btn_auftragabbrechen_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Stores the order and shows its document in the PDF view (ZeigePDFAnsicht); the panel on the
    ''' left leads back into the editor.
    ''' </summary>
    Private Sub ZeigeAuftragsvorschau()
        UebernehmeAuftragsfelder()
        ZeigeGesamtpreis()
        SpeichereAuftragUndPositionen(AktuellerAuftrag(1).Auftragsnummer)
        AuftraegeGeladen = False
        InstantLieferschein = False
        Me.Cursor = Cursors.WaitCursor
        ZeigePDFAnsicht()
        lbl_LLAuftragsnummer.Text = AktuellerAuftrag(1).Auftragsnummer
        If AktuellerAuftrag(1).Kundennummer <> "" Then lbl_AuftragsInfoLinksKdNr.Text = "Kundennummer " & AktuellerAuftrag(1).Kundennummer Else lbl_AuftragsInfoLinksKdNr.Text = ""
        lbl_AuftragsInfoLinksAdresse.Text = RichTextBox_RechnungsadresseImAuftrag.Text
        Panel_AuftragsDatenLinks.BringToFront()
        Panel_AuftragsDatenLinks.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btn_AuftragDruckenImAuftrag_Click(sender As Object, e As EventArgs) Handles btn_AuftragDruckenImAuftrag.Click
        ZahlungsErinnerungsBezeichnung = ""
        ZahlungsErinnerungsLangtext = ""
        ZeigeAuftragsvorschau()
    End Sub

    ''' <summary>
    ''' Shows the document and mails it as the PDF view's mail button does.
    ''' </summary>
    Private Sub btn_MailenImAuftrag_Click(sender As Object, e As EventArgs) Handles btn_MailenImAuftrag.Click, btn_SchickeMailVonAuftragAus.Click
        ZahlungsErinnerungsBezeichnung = ""
        ZahlungsErinnerungsLangtext = ""
        ZeigeAuftragsvorschau()
        btn_PDFAnsichtMailen_Click(sender, e)
    End Sub

    Private Sub btn_AuftragAnsichtLinks_Click(sender As Object, e As EventArgs) Handles btn_AuftragAnsichtLinks.Click
        If AuftragistOffen = False Then Exit Sub
        ZeigeAuftragsvorschau()
    End Sub

    Private Sub btn_AuftragBearbeitenLinks_Click(sender As Object, e As EventArgs) Handles btn_AuftragBearbeitenLinks.Click
        If AuftragistOffen = False Then Exit Sub
        ZahlungsErinnerungsBezeichnung = ""
        ZahlungsErinnerungsLangtext = ""
        ZeigeAuftragInForm()
    End Sub

    ''' <summary>
    ''' A new reminder for this order (Referenz = order number) in the reminder editor; the order
    ''' stays open.
    ''' </summary>
    Private Sub btn_WiedervorlageAuftrag_Click(sender As Object, e As EventArgs) Handles btn_WiedervorlageAuftrag.Click
        UebernehmeAuftragsfelder()
        btn_wiedervorlage_Click(sender, e)
        With AktuellerAuftrag(1)
            NeueWiedervorlage("Auftrag", .Auftragsnummer, AuftragsTypen(.Art).Bezeichnung & " " & .Auftragsnummer, Trim(.Firma & " " & .Vorname & " " & .Nachname))
        End With
    End Sub

#End Region

#Region "Abrechnen"

    ''' <summary>
    ''' Settles Betrag of the open order with Zahlart. With EFSTA on and Zahlart marked EFSTA, the
    ''' cash receipt is registered, stored and printed; a cash-book payment type books the cash book
    ''' (with the receipt number). The paid sum grows by Betrag; once it covers the
    ''' gross amount the order is closed (aktiv = 1), and an invoice or credit note books its master
    ''' articles out of or back into stock. The order is stored and shown again.
    ''' </summary>
    Friend Sub RechneAuftragAb(ByVal Zahlart As String, ByVal Betrag As Double)
        UebernehmeAuftragsfelder()
        ZeigeGesamtpreis()
        Dim ZahlartIndex As Integer = 0
        For x As Integer = 1 To 20
            If Zahlarten(x).Bezeichnung = Zahlart Then
                ZahlartIndex = x
                Exit For
            End If
        Next

        Dim Barbelegnummer As Long = 0
        If My.Settings.EFSTA_Aktiv = True And Zahlarten(ZahlartIndex).Fiscal = True Then
            EFSTA_Belegnummer = GetEFSTADatenbankNeuenEintrag()
            Dim Belegdatum As DateTime = Now
            ' Same receipt form as ErstelleEFSTANullBeleg; TN is the receipt number.
            Dim Barbeleg As String = "<Tra><ESR D='" & Format(Belegdatum, "yyyy-MM-ddTHH:mm:ss") & "' TT='" & My.Settings.EFSTA_Kassennummer & "' TN='" & EFSTA_Belegnummer.ToString & "'></ESR></Tra>"
            If SendEFSTA_V2(Barbeleg) <> "ERROR" Then
                Barbelegnummer = EFSTA_Belegnummer
                SchreibeEFSTADatenbank(Barbelegnummer, AktuellerAuftrag(1).Auftragsnummer, Belegdatum, Zahlart, Betrag, EFSTA_TRAC_Code, EFSTA_TRAC_Label)
                DruckeBarbeleg(Barbelegnummer, AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung & " " & AktuellerAuftrag(1).Auftragsnummer, Belegdatum, Zahlart, Betrag, EFSTA_TRAC_Code, EFSTA_TRAC_Label)
            End If
            EFSTA_TRAC_ResultRC = ""
            EFSTA_TRAC_Link = ""
            EFSTA_TRAC_Code = ""
            EFSTA_TRAC_Label = ""
            EFSTA_TRAC_Warning = ""
            EFSTA_TRAC_UserMessage = ""
        End If
        If Zahlarten(ZahlartIndex).Kassenbuch = True Then SchreibeKassenBuchEintrag(Betrag, AktuellerAuftrag(1).Auftragsnummer, Barbelegnummer)

        With AktuellerAuftrag(1)
            .Abschlag += Betrag
            .Zahlart = Zahlart
            If Math.Round(.Abschlag, 2) >= Math.Round(.Bruttobetrag, 2) Then
                .aktiv = 1
                If .Art = 1 Or .Art = 3 Then
                    For i As Integer = 1 To MaxAuftragsPosAnzeige
                        If AuftragsPositionen(i).Artikelnummer <> "" And AuftragsPositionen(i).Art = 0 Then
                            If .Art = 1 Then Lagerbuchung(AuftragsPositionen(i).Artikelnummer, AuftragsPositionen(i).Menge * -1) Else Lagerbuchung(AuftragsPositionen(i).Artikelnummer, AuftragsPositionen(i).Menge)
                        End If
                    Next
                    AuftragsAbbruchWegenLagerBuchungNichtMehrMoeglich = True
                End If
            End If
        End With
        SpeichereAuftragUndPositionen(AktuellerAuftrag(1).Auftragsnummer)
        AuftraegeGeladen = False
        ZeigeAuftragInForm()
    End Sub

    ''' <summary>
    ''' Asks for the amount in the cash receipt form (the open rest is offered) and settles it with
    ''' the payment type chosen under "Status ändern" (Barzahlung unless another is chosen).
    ''' </summary>
    Private Sub btn_AuftragAbrechnenInAuftrag_Click(sender As Object, e As EventArgs) Handles btn_AuftragAbrechnenInAuftrag.Click
        If AktuellerAuftrag(1).aktiv = 1 Then
            MessageBox.Show("Der Auftrag ist bereits abgeschlossen!", "Auftrag abgeschlossen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        UebernehmeAuftragsfelder()
        ZeigeGesamtpreis()
        If ComboBox_ZahlartAbschluss.Text = "" Then ComboBox_ZahlartAbschluss.Text = "Barzahlung"
        ZahlSumme = Math.Round(AktuellerAuftrag(1).Bruttobetrag - AktuellerAuftrag(1).Abschlag, 2)
        ' Closing the form by its title bar leaves this True, which counts as cancelled.
        Zahlungabgebrochen = True
        frm_Barbeleg.ShowDialog()
        If Zahlungabgebrochen = True Then Exit Sub
        RechneAuftragAb(ComboBox_ZahlartAbschluss.Text, ZahlSumme)
    End Sub

    ''' <summary>
    ''' The payment type chosen for settling becomes the order's payment type.
    ''' </summary>
    Private Sub ComboBox_ZahlartAbschluss_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ZahlartAbschluss.SelectedIndexChanged, ComboBox_ZahlartAbschluss.KeyUp
        If AuftragWirdAngezeigt = True Then Exit Sub
        ComboBox_Zahlart.Text = ComboBox_ZahlartAbschluss.Text
        UebernehmeAuftragsfelder()
    End Sub

    ''' <summary>
    ''' Closes the order without a payment.
    ''' </summary>
    Private Sub btn_AuftragAbrechnenArchivieren_Click(sender As Object, e As EventArgs) Handles btn_AuftragAbrechnenArchivieren.Click
        UebernehmeAuftragsfelder()
        ZeigeGesamtpreis()
        AktuellerAuftrag(1).aktiv = 1
        SpeichereAuftragUndPositionen(AktuellerAuftrag(1).Auftragsnummer)
        AuftraegeGeladen = False
        ZeigeAuftragInForm()
    End Sub

#End Region

#Region "Mahnwesen"

    ''' <summary>
    ''' Sets (or clears) the dunning date of Stufe to today; UebernehmeAuftragsfelder works out the
    ''' dunning level.
    ''' </summary>
    Private Sub SetzeMahndatum(ByVal Stufe As Integer, ByVal Setzen As Boolean)
        Dim Datum As String = ""
        If Setzen = True Then Datum = Now.ToShortDateString
        Select Case Stufe
            Case 1
                TextBox_Mahndatum1.Text = Datum
            Case 2
                TextBox_Mahndatum2.Text = Datum
            Case 3
                TextBox_Mahndatum3.Text = Datum
        End Select
        UebernehmeAuftragsfelder()
    End Sub

    Private Sub btn_SetMahnDatum_Click(sender As Object, e As EventArgs) Handles btn_SetMahnDatum1.Click, btn_SetMahnDatum2.Click, btn_SetMahnDatum3.Click
        SetzeMahndatum(CInt(Strings.Right(CType(sender, Button).Name, 1)), True)
    End Sub

    Private Sub btn_delMahnDatum_Click(sender As Object, e As EventArgs) Handles btn_delMahnDatum1.Click, btn_delMahnDatum2.Click, btn_delMahnDatum3.Click
        SetzeMahndatum(CInt(Strings.Right(CType(sender, Button).Name, 1)), False)
    End Sub

    ''' <summary>
    ''' Shows the reminder of the chosen level in the PDF view, titled with its form name and, when
    ''' "Mahnung Langtext drucken" is ticked, with its long text; an unset date becomes today.
    ''' </summary>
    Private Sub btn_MahnungMailen_Click(sender As Object, e As EventArgs) Handles btn_MahnungMailen1.Click, btn_MahnungMailen2.Click, btn_MahnungMailen3.Click
        Dim Stufe As Integer = CInt(Strings.Right(CType(sender, Button).Name, 1))
        Dim Formular() As ComboBox = {Nothing, ComboBox_FormularMahnung1, ComboBox_FormularMahnung2, ComboBox_FormularMahnung3}
        Dim Mahndatum() As TextBox = {Nothing, TextBox_Mahndatum1, TextBox_Mahndatum2, TextBox_Mahndatum3}
        If Mahndatum(Stufe).Text = "" Then SetzeMahndatum(Stufe, True)
        ZahlungsErinnerungsBezeichnung = Formular(Stufe).Text
        If CheckBox_MahnungLangtextDrucken.Checked = True Then ZahlungsErinnerungsLangtext = Mahntexte(Stufe).Teil1 Else ZahlungsErinnerungsLangtext = ""
        ZeigeAuftragsvorschau()
    End Sub

    Private Sub btn_MahnLangtextaendern_Click(sender As Object, e As EventArgs) Handles btn_MahnLangtextaendern1.Click, btn_MahnLangtextaendern2.Click, btn_MahnLangtextaendern3.Click
        Dim Stufe As Integer = CInt(Strings.Right(CType(sender, Button).Name, 1))
        Dim Langtext As String = InputBox("Langtext der " & Stufe.ToString & ". Mahnung:", "Mahntext ändern", Mahntexte(Stufe).Teil1)
        ' Cancel gives an empty string and keeps the text.
        If Langtext = "" Then Exit Sub
        Mahntexte(Stufe).Teil1 = Langtext
        SchreibeMahntexte()
    End Sub

    Private Sub CheckBox_MahnungLangtextDrucken_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_MahnungLangtextDrucken.CheckedChanged, CheckBox_MahnungLangtextDrucken.Click
        My.Settings.MahnungLangtextDrucken = CheckBox_MahnungLangtextDrucken.Checked
    End Sub

    ''' <summary>
    ''' Runs while the open invoice is overdue: the title of the dunning tab blinks.
    ''' </summary>
    Private Sub TimerMahnung_Tick(sender As Object, e As EventArgs) Handles TimerMahnung.Tick
        If TabPage4.Text = "Mahnwesen" Then TabPage4.Text = "Mahnwesen !" Else TabPage4.Text = "Mahnwesen"
    End Sub

#End Region

End Class
