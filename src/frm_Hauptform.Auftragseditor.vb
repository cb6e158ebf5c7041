Partial Public Class frm_Hauptform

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
        VersteckeAllePanels()

        BefuelleComboMitMitarbeitern(ComboBox_Bearbeiter)
        BefuelleComboMitZahlarten(ComboBox_Zahlart)
        BefuelleComboMitZahlungsbedingungen(ComboBox_Zahlungsbedingungen)
        BefuelleComboMitVersandarten(ComboBox_Lieferart)
        BefuelleComboMitPreisgruppen(ComboBox_PreisgruppeAuftrag)
        BefuelleComboMitNebenleistungen(ComboBox_Nebenleistungen)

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
            ' A dunning date that was never set is the empty Date and shows as an empty box.
            If .Mahndatum1 = Nothing Then TextBox_Mahndatum1.Text = "" Else TextBox_Mahndatum1.Text = .Mahndatum1.ToShortDateString
            If .Mahndatum2 = Nothing Then TextBox_Mahndatum2.Text = "" Else TextBox_Mahndatum2.Text = .Mahndatum2.ToShortDateString
            If .Mahndatum3 = Nothing Then TextBox_Mahndatum3.Text = "" Else TextBox_Mahndatum3.Text = .Mahndatum3.ToShortDateString
            TextBox_AbschlagsZahlung.Text = FormatNumber(.Abschlag, 2)
        End With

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

        Dim Breite As Integer = 120
        Dim Hoehe As Integer = 46
        Dim Links As Integer = 170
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
                Links = 170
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

End Class
