' Builds and totals the line items of the current order. FuegeEinzelArtikelZumAuftragHinzu fills
' the entry fields from AktuellerArtikel(1), and the two KeyUp handlers keep price and discount
' percent in step while the user edits. btn_ArtNeuUebernehmen_Click writes the entry into the
' shared AuftragsPositionen array, either at the first free slot or at AuftragsPosInBearbeitung.
' It then calls btn_ArtNeuVerwerfen_Click, which clears the fields and calls ZeigeGesamtpreis to
' sum the slots per tax rate and store the totals in AktuellerAuftrag(1). The login double-click
' handler reapplies rights-dependent controls and reloads the lists for whoever logged in.
Partial Public Class frm_Hauptform
    Inherits Form

    ''' <summary>
    ''' Copies AktuellerArtikel(1) into the entry fields with quantity 1 and an empty serial number;
    ''' nothing is stored in AuftragsPositionen until the user confirms with btn_ArtNeuUebernehmen.
    ''' </summary>
    Sub FuegeEinzelArtikelZumAuftragHinzu()
        TextBox_ArtikelnummerImAuftrag.Text = AktuellerArtikel(1).Artikelnummer
        lbl_ArtNrPlatzhalter.Text = AktuellerArtikel(1).Artikelnummer
        Txt_ArtNeuMenge.Text = "1"
        Txt_ArtNeuEinheit.Text = AktuellerArtikel(1).Einheit
        txt_ArtNeuGewicht.Text = AktuellerArtikel(1).Gewicht.ToString
        txt_ArtNeuGarantie.Text = AktuellerArtikel(1).GarantieMonate.ToString
        txt_ArtNeuEAN.Text = AktuellerArtikel(1).EAN
        txt_ArtNeuWG.Text = AktuellerArtikel(1).Warengruppe
        ' ZeigeGesamtpreis only counts a position whose Steuer exactly equals an entry of
        ' Steuersaetze, so this text must parse back to one of those rates.
        Txt_ArtNeuSteuer.Text = FormatNumber(AktuellerArtikel(1).Steuersatz, 2) 'Steuersatz in Tabelle Artikel
        Txt_ArtNeuNormalpreis.Text = FormatNumber(AktuellerArtikel(1).VK.Einzelpreis, 3)
        'Preis ermitteln
        If AktuellerAuftrag(1).Kundenrabatt <> 0 Then
            ' A nonzero customer discount takes precedence over the price group; an article with
            ' keinRabatt = 1 keeps its normal price even then.
            If AktuellerArtikel(1).keinRabatt = 1 Then
                Txt_ArtNeuPreis.Text = FormatNumber(AktuellerArtikel(1).VK.Einzelpreis, 3)
            Else
                ' Example: Einzelpreis 50 and Kundenrabatt 10 give 50 / 100 * 90 = 45,000.
                Txt_ArtNeuPreis.Text = FormatNumber(AktuellerArtikel(1).VK.Einzelpreis / 100 * (100 - AktuellerAuftrag(1).Kundenrabatt), 3)
            End If
        Else
            ' Price groups apply only without a customer discount; a Preisgruppe outside 0 to 3
            ' leaves Txt_ArtNeuPreis with whatever text it already held.
            Select Case AktuellerAuftrag(1).Preisgruppe
                Case 0
                    Txt_ArtNeuPreis.Text = FormatNumber(AktuellerArtikel(1).VK.Einzelpreis, 3)
                Case 1
                    Txt_ArtNeuPreis.Text = FormatNumber(AktuellerArtikel(1).VK_Preisgruppe1.Einzelpreis, 3)
                Case 2
                    Txt_ArtNeuPreis.Text = FormatNumber(AktuellerArtikel(1).VK_Preisgruppe2.Einzelpreis, 3)
                Case 3
                    Txt_ArtNeuPreis.Text = FormatNumber(AktuellerArtikel(1).VK_Preisgruppe3.Einzelpreis, 3)
            End Select
        End If
        Txt_ArtNeuEK.Text = FormatNumber(AktuellerArtikel(1).EK, 3)
        Txt_ArtNeuSeriennummer.Text = ""
        Txt_ArtNeuArtikelbezeichnung.Text = AktuellerArtikel(1).Bezeichnung
        Txt_ArtNeuArtikeltext.Text = AktuellerArtikel(1).Zusatztext
        ' For orders of Art 5 the supplier purchase price and supplier article number are appended
        ' to the article text, each only when it is nonzero or non-empty.
        If AktuellerAuftrag(1).Art = 5 Then
            If AktuellerArtikel(1).EK <> 0 Then
                Txt_ArtNeuArtikeltext.Text &= vbNewLine & "Lieferanten-EK: " & FormatNumber(AktuellerArtikel(1).EK, 3)
            End If
            If AktuellerArtikel(1).lieferantartikelnummer <> "" Then
                Txt_ArtNeuArtikeltext.Text &= vbNewLine & "Lieferanten-ArtNr.: " & AktuellerArtikel(1).lieferantartikelnummer
            End If
        End If
        lbl_ArtNeuInfos.Text = "Normalpreis: " & FormatNumber(AktuellerArtikel(1).VK.Einzelpreis, 3)
        Txt_ArtNeuRabatt.Text = "0,000"
        'Rabatt Berechnung
        If IsNumeric(Txt_ArtNeuNormalpreis.Text) = False Then
            Txt_ArtNeuNormalpreis.Text = "0,00"
        End If
        ' The zero check avoids dividing by the normal price; otherwise the discount percent is
        ' derived from the normal and the actual price.
        If CDbl(Txt_ArtNeuNormalpreis.Text) = 0 Then
            Txt_ArtNeuRabatt.Text = "0,00"
        Else
            Dim Rabatt As Double
            ' Example: normal price 50 and price 45 give 100 - 100 / 50 * 45 = 10, shown as
            ' "10,00".
            Rabatt = 100 - (100 / CDbl(Txt_ArtNeuNormalpreis.Text) * CDbl(Txt_ArtNeuPreis.Text))
            Txt_ArtNeuRabatt.Text = FormatNumber(Rabatt, 2)
        End If
    End Sub

    ''' <summary>
    ''' Reopens the login dialog, then rebuilds the greeting, presentation mode, panel layout, lists
    ''' and e-mail rights for the user now in AktuellerBenutzer.
    ''' </summary>
    Private Sub lbl_willkommendashboard_DoubleClick(sender As Object, e As EventArgs) Handles lbl_willkommendashboard.DoubleClick
        frm_Benutzeranmeldung.ShowDialog()
        lbl_willkommendashboard.Text = GetBegruessung()

        'Prüfen, ob Benutzer die Rechte 2 hat, und dann Standard-Praesentationsmodus aktivieren
        If Mitarbeiter(AktuellerBenutzer).Rechte = 2 Then
            ' Rights 2 forces presentation mode on; for other users the checkbox keeps its current
            ' state.
            CheckBox_Präsentationsmodus.Checked = True
        End If
        ' The setting is stored before the dashboard adjustment and panel positioning run.
        My.Settings.Praesentationsmodus = CheckBox_Präsentationsmodus.Checked

        Dashboardanpassung_Praesentationsmodus()
        PositioniereStartPanels()

        BefuelleAuftragsListe() 'Auftragsliste aktualisieren
        BefuelleKundenListe()   'Kundenliste aktualisieren 
        BefuelleArtikelListe()  'Artikelliste aktualisieren
        BefuelleComboMitEmailkonten(ComboBox_EmailSendeKonto) 'Combobox mit konfigurierten Email-Konten befüllen
        RechteFuerEmailVorlagen()

    End Sub

    Sub RechteFuerEmailVorlagen()
        ' Rights 2 hides the e-mail template editing controls and locks the sending account. Any
        ' other value shows and enables them, so the method can be rerun after every login.
        If Mitarbeiter(AktuellerBenutzer).Rechte = 2 Then
            lgl_EmailGrafikOben.Visible = False
            btn_NeueEmailBildeinfuegen.Visible = False
            btn_EmailVorlageSpeichern.Visible = False
            btn_EmailVorlageStandard.Visible = False
            btn_EmailVorlageLoeschen.Visible = False
            ComboBox_EmailSendeKonto.Enabled = False
            ComboBox_NeueEmailPlatzhalter.Visible = False
            btn_InsertPlatzhalter.Visible = False
        Else
            lgl_EmailGrafikOben.Visible = True
            btn_NeueEmailBildeinfuegen.Visible = True
            btn_EmailVorlageSpeichern.Visible = True
            btn_EmailVorlageStandard.Visible = True
            btn_EmailVorlageLoeschen.Visible = True
            ComboBox_EmailSendeKonto.Enabled = True
            ComboBox_NeueEmailPlatzhalter.Visible = True
            btn_InsertPlatzhalter.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Clears every entry field and ends editing of an existing slot. It then recomputes the totals
    ''' and redraws the position list, which is why btn_ArtNeuUebernehmen_Click calls it after
    ''' storing a position.
    ''' </summary>
    Private Sub btn_ArtNeuVerwerfen_Click(sender As Object, e As EventArgs) Handles btn_ArtNeuVerwerfen.Click
        TextBox_ArtikelnummerImAuftrag.Text = ""
        lbl_ArtNrPlatzhalter.Text = ""
        Txt_ArtNeuMenge.Text = ""
        Txt_ArtNeuEinheit.Text = ""
        Txt_ArtNeuPreis.Text = ""
        Txt_ArtNeuNormalpreis.Text = ""
        Txt_ArtNeuRabatt.Text = "0,000"
        Txt_ArtNeuEK.Text = ""
        txt_ArtNeuWG.Text = ""
        txt_ArtNeuEAN.Text = ""
        Txt_ArtNeuSeriennummer.Text = ""
        Txt_ArtNeuArtikelbezeichnung.Text = ""
        Txt_ArtNeuArtikeltext.Text = ""
        lbl_ArtNeuInfos.Text = ""
        Txt_ArtNeuRabatt.Text = ""
        Txt_ArtNeuSteuer.Text = ""
        TextBox_Versandpreis.Text = ""
        AuftragsPosInBearbeitung = 0
        ZeigeGesamtpreis()
        ZeigeAuftragsPositionenImAuftrag()
        ' Focus is only requested when the field is visible.
        If TextBox_ArtikelnummerImAuftrag.Visible = True Then
            TextBox_ArtikelnummerImAuftrag.Focus()
        End If
        ' Resets the position type to the first combo entry.
        ComboBox_PositionArt.SelectedIndex = 0
    End Sub


    Private Sub btn_ArtNeuUebernehmen_Click(sender As Object, e As EventArgs) Handles btn_ArtNeuUebernehmen.Click
        ' For an order with aktiv = 1, the entry is discarded instead of stored.
        If AktuellerAuftrag(1).aktiv = 1 Then
            btn_ArtNeuVerwerfen_Click(sender, e)
            Exit Sub
        End If

        ' An empty description aborts silently for every position type, before any slot is chosen.
        If Txt_ArtNeuArtikelbezeichnung.Text = "" Then Exit Sub

        ' Only Stammartikel requires a quantity; non-numeric and zero values are both rejected
        ' with a message.
        If ComboBox_PositionArt.Text = "Stammartikel" Then
            If IsNumeric(Txt_ArtNeuMenge.Text) = False Then
                MessageBox.Show("Menge kontrollieren!", "Menge kontrollieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If CDbl(Txt_ArtNeuMenge.Text) = 0 Then
                MessageBox.Show("Menge kontrollieren!", "Menge kontrollieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If


        'neue Position an erster freier Stelle des Arrays
        Dim AuftragsPosition As Integer = 0
        ' Slots are 1 to MaxAuftragsPosAnzeige, and a slot is free when its Artikelnummer is
        ' empty. AuftragsPosition stays 0 when none is free.
        For i As Integer = 1 To MaxAuftragsPosAnzeige
            If AuftragsPositionen(i).Artikelnummer = "" Then
                AuftragsPosition = i
                Exit For
            End If
        Next

        ' When an existing slot is being edited, it overrides the free slot, so edits still work
        ' when the array is full.
        If AuftragsPosInBearbeitung <> 0 Then AuftragsPosition = AuftragsPosInBearbeitung
        If AuftragsPosition = 0 Then
            MessageBox.Show("Maximale Anzahl Positionen erreicht!", "Positionen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Dispatches on the combo text; any other text stores nothing, though the button caption
        ' is still reset below.
        Select Case ComboBox_PositionArt.Text
            Case "Stammartikel"
                ' All numeric fields are checked before anything is written. A failed check leaves
                ' the slot untouched and the fields filled, without a message.
                If IsNumeric(Txt_ArtNeuMenge.Text) = False Then Exit Sub
                If IsNumeric(Txt_ArtNeuPreis.Text) = False Then Exit Sub
                If IsNumeric(Txt_ArtNeuNormalpreis.Text) = False Then Exit Sub
                If IsNumeric(Txt_ArtNeuEK.Text) = False Then Exit Sub
                If IsNumeric(Txt_ArtNeuSteuer.Text) = False Then Exit Sub
                If IsNumeric(txt_ArtNeuGewicht.Text) = False Then Exit Sub
                If IsNumeric(txt_ArtNeuGarantie.Text) = False Then Exit Sub

                If Trim(lbl_ArtNrPlatzhalter.Text) = "" Then Exit Sub
                If Trim(Txt_ArtNeuArtikelbezeichnung.Text) = "" Then Exit Sub

                ' dbPosition is set to the array index, so it follows the slot number.
                AuftragsPositionen(AuftragsPosition).dbPosition = AuftragsPosition
                AuftragsPositionen(AuftragsPosition).Artikelnummer = lbl_ArtNrPlatzhalter.Text
                AuftragsPositionen(AuftragsPosition).Menge = CDbl(Txt_ArtNeuMenge.Text)
                AuftragsPositionen(AuftragsPosition).Einheit = Txt_ArtNeuEinheit.Text
                AuftragsPositionen(AuftragsPosition).Preis = CDbl(Txt_ArtNeuPreis.Text)
                AuftragsPositionen(AuftragsPosition).Normalpreis = CDbl(Txt_ArtNeuNormalpreis.Text)
                AuftragsPositionen(AuftragsPosition).Einkaufspreis = CDbl(Txt_ArtNeuEK.Text)
                AuftragsPositionen(AuftragsPosition).Gewicht = CDbl(txt_ArtNeuGewicht.Text)
                AuftragsPositionen(AuftragsPosition).EAN = txt_ArtNeuEAN.Text
                AuftragsPositionen(AuftragsPosition).GarantieInMonaten = CInt(txt_ArtNeuGarantie.Text)
                AuftragsPositionen(AuftragsPosition).Warengruppe = txt_ArtNeuWG.Text
                AuftragsPositionen(AuftragsPosition).Seriennummer = Txt_ArtNeuSeriennummer.Text
                AuftragsPositionen(AuftragsPosition).Artikelbezeichnung = Txt_ArtNeuArtikelbezeichnung.Text
                AuftragsPositionen(AuftragsPosition).Artikeltext = Txt_ArtNeuArtikeltext.Text
                AuftragsPositionen(AuftragsPosition).Steuer = CDbl(Txt_ArtNeuSteuer.Text)
                ' Art stores the combo's SelectedIndex, so the order of combo entries decides the
                ' stored code.
                AuftragsPositionen(AuftragsPosition).Art = ComboBox_PositionArt.SelectedIndex
                AuftragsPosInBearbeitung = 0
                ' Clearing after the write makes ZeigeGesamtpreis include the new or changed slot.
                btn_ArtNeuVerwerfen_Click(sender, e)
            Case "Nebenleistung"
                ' A Nebenleistung takes its price from TextBox_Versandpreis and sets normal price
                ' and purchase price to the same value. It therefore adds no discount and no
                ' Erloes.
                If IsNumeric(TextBox_Versandpreis.Text) = False Then Exit Sub
                Txt_ArtNeuNormalpreis.Text = TextBox_Versandpreis.Text
                Txt_ArtNeuEK.Text = TextBox_Versandpreis.Text

                AuftragsPositionen(AuftragsPosition).dbPosition = AuftragsPosition
                ' The fixed article number marks the slot as occupied for the free-slot search.
                AuftragsPositionen(AuftragsPosition).Artikelnummer = "SPED"
                AuftragsPositionen(AuftragsPosition).Menge = 1
                AuftragsPositionen(AuftragsPosition).Einheit = ""
                AuftragsPositionen(AuftragsPosition).Preis = CDbl(TextBox_Versandpreis.Text)
                AuftragsPositionen(AuftragsPosition).Normalpreis = CDbl(Txt_ArtNeuNormalpreis.Text)
                AuftragsPositionen(AuftragsPosition).Einkaufspreis = CDbl(Txt_ArtNeuEK.Text)
                AuftragsPositionen(AuftragsPosition).Seriennummer = ""
                AuftragsPositionen(AuftragsPosition).Artikelbezeichnung = Txt_ArtNeuArtikelbezeichnung.Text
                AuftragsPositionen(AuftragsPosition).Artikeltext = Txt_ArtNeuArtikeltext.Text
                ' An empty tax field becomes "0,00"; the position is counted in the totals only if
                ' 0 is among Steuersaetze.
                If Txt_ArtNeuSteuer.Text = "" Then Txt_ArtNeuSteuer.Text = "0,00"
                AuftragsPositionen(AuftragsPosition).Steuer = CDbl(Txt_ArtNeuSteuer.Text)
                AuftragsPositionen(AuftragsPosition).Art = ComboBox_PositionArt.SelectedIndex
                AuftragsPosInBearbeitung = 0
                btn_ArtNeuVerwerfen_Click(sender, e)
            ' A text position has zero price and zero tax, and "TEXT" marks its slot as occupied.
            Case "Textposition"
                AuftragsPositionen(AuftragsPosition).dbPosition = AuftragsPosition
                AuftragsPositionen(AuftragsPosition).Artikelnummer = "TEXT"
                AuftragsPositionen(AuftragsPosition).Menge = 1
                AuftragsPositionen(AuftragsPosition).Einheit = ""
                AuftragsPositionen(AuftragsPosition).Preis = 0
                AuftragsPositionen(AuftragsPosition).Normalpreis = 0
                AuftragsPositionen(AuftragsPosition).Einkaufspreis = 0
                AuftragsPositionen(AuftragsPosition).Seriennummer = ""
                AuftragsPositionen(AuftragsPosition).Artikelbezeichnung = Txt_ArtNeuArtikelbezeichnung.Text
                AuftragsPositionen(AuftragsPosition).Artikeltext = Txt_ArtNeuArtikeltext.Text
                AuftragsPositionen(AuftragsPosition).Steuer = 0
                AuftragsPositionen(AuftragsPosition).Art = ComboBox_PositionArt.SelectedIndex
                AuftragsPosInBearbeitung = 0
                btn_ArtNeuVerwerfen_Click(sender, e)
        End Select
        ' Restores the button caption on every path that reaches this line.
        btn_ArtNeuUebernehmen.Text = "übernehmen"
    End Sub


    ''' <summary>
    ''' Recomputes the net, discount, tax and gross totals from the occupied slots, shows them, and
    ''' stores them in AktuellerAuftrag(1).
    ''' </summary>
    Sub ZeigeGesamtpreis()
        'Nettosumme, Bruttosumme, Rabatt und Umsatzsteuer nach Sätzen errechnen
        Dim NormalpreisNetto As Double = 0
        Dim PreisNetto As Double = 0
        Dim EinkaufNetto As Double = 0
        ' Indices 1 to 18 are used, in parallel with Steuersaetze.
        Dim NettoJeSteuersatz(18) As Double
        Dim Umsatzsteuer As Double
        Dim Rabatt As Double
        Dim RechnungsbetragBrutto As Double = 0

        For iPosArt As Integer = 1 To MaxAuftragsPosAnzeige
            ' Slots with an empty description are skipped, whatever their article number.
            If AuftragsPositionen(iPosArt).Artikelbezeichnung <> "" Then
                For iPosSteuer As Integer = 1 To 18
                    ' The rate match uses exact Double equality. A position whose rate is not in
                    ' the table adds to none of the sums, including the normal and purchase
                    ' totals.
                    If AuftragsPositionen(iPosArt).Steuer = Steuersaetze(iPosSteuer) Then
                        ' Despite its name, NettoJeSteuersatz collects net amounts per rate, indexed
                        ' like Steuersaetze.
                        NettoJeSteuersatz(iPosSteuer) += AuftragsPositionen(iPosArt).Preis * AuftragsPositionen(iPosArt).Menge
                        NormalpreisNetto += AuftragsPositionen(iPosArt).Normalpreis * AuftragsPositionen(iPosArt).Menge
                        EinkaufNetto += AuftragsPositionen(iPosArt).Einkaufspreis * AuftragsPositionen(iPosArt).Menge
                        Exit For
                    End If
                Next
            End If
        Next

        'alle Positionen in Nettosumme zusammenfassen, Rabatt und Mwst. nach Sätzen errechnen
        For iSteuer As Integer = 1 To 18
            PreisNetto += NettoJeSteuersatz(iSteuer)
        Next
        ' The discount is the normal net total minus the net total actually charged.
        Rabatt = NormalpreisNetto - PreisNetto
        For iSteuer2 As Integer = 1 To 18
            If NettoJeSteuersatz(iSteuer2) <> 0 Then
                ' Tax is applied per rate. Example: net 100 at 19 and net 50 at 7 give 119 + 53,5
                ' = 172,5 gross, so Umsatzsteuer is 172,5 - 150 = 22,5.
                RechnungsbetragBrutto += (NettoJeSteuersatz(iSteuer2) / 100 * (100 + Steuersaetze(iSteuer2)))
            End If
        Next
        Umsatzsteuer = RechnungsbetragBrutto - PreisNetto

        ' For orders that are not taxable, the net sum is displayed and also stored as
        ' Bruttobetrag.
        If AktuellerAuftrag(1).steuerbar = 1 Then
            lbl_LLAuftragsgesamt.Text = FormatNumber(RechnungsbetragBrutto, 2)
            lbl_AuftragBruttoNettoLinks.Text = "Auftrag brutto:"
        Else
            lbl_LLAuftragsgesamt.Text = FormatNumber(PreisNetto, 2)
            lbl_AuftragBruttoNettoLinks.Text = "Auftrag netto:"
        End If

        ' Padding with 100 spaces and keeping the last 15 characters right-aligns the amount;
        ' longer texts lose their leftmost characters.
        lbl_SummenbildungAuftrag.Text = "Netto Artikelpositionen  " & Strings.Right(Space(100) & FormatNumber(NormalpreisNetto, 3), 15)
        ' The discount is printed negated, as a deduction.
        lbl_SummenbildungAuftrag.Text &= vbNewLine & "Positionsrabatt          " & Strings.Right(Space(100) & FormatNumber((Rabatt) * -1, 3), 15)
        If AktuellerAuftrag(1).steuerbar = 1 Then
            lbl_SummenbildungAuftrag.Text &= vbNewLine & "Umsatzsteuer             " & Strings.Right(Space(100) & FormatNumber(Umsatzsteuer, 3), 15)
            lbl_SummenbildungAuftrag.Text &= vbNewLine & "Rechnungsbetrag brutto   " & Strings.Right(Space(100) & FormatNumber(RechnungsbetragBrutto, 3), 15)
            AktuellerAuftrag(1).Bruttobetrag = RechnungsbetragBrutto
        Else
            lbl_SummenbildungAuftrag.Text &= vbNewLine & "umsatzsteuerfrei                       -"
            lbl_SummenbildungAuftrag.Text &= vbNewLine & "Rechnungsbetrag netto    " & Strings.Right(Space(100) & FormatNumber(PreisNetto, 3), 15)
            AktuellerAuftrag(1).Bruttobetrag = PreisNetto
        End If
        AktuellerAuftrag(1).Nettobetrag = PreisNetto
        ' Erloes is the net total minus the purchase total.
        AktuellerAuftrag(1).Erloes = PreisNetto - EinkaufNetto
        AktuellerAuftrag(1).Rabatt = Rabatt

        ' For Art 3 the stored amounts are negated after the labels are drawn. The summary label
        ' therefore shows positive values, while the stored amounts and the button caption below
        ' are negative.
        If AktuellerAuftrag(1).Art = 3 Then   'Rechnungskorrektur
            AktuellerAuftrag(1).Nettobetrag = AktuellerAuftrag(1).Nettobetrag * -1
            AktuellerAuftrag(1).Erloes = AktuellerAuftrag(1).Erloes * -1
            AktuellerAuftrag(1).Rabatt = AktuellerAuftrag(1).Rabatt * -1
            AktuellerAuftrag(1).Bruttobetrag = AktuellerAuftrag(1).Bruttobetrag * -1
        End If
        ' The caption reads the order type name from AuftragsTypen, indexed by Art.
        btn_AuftragAbrechnenInAuftrag.Text = AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung & " " & AktuellerAuftrag(1).Auftragsnummer & " Betrag: " & FormatNumber(AktuellerAuftrag(1).Bruttobetrag, 2)
    End Sub


    Private Sub CheckBox_SteuerbareUmsaetzeAuftrag_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_SteuerbareUmsaetzeAuftrag.CheckedChanged
        Dim checking As Boolean
    End Sub


    ''' <summary>
    ''' Sets the window to 1280 x 800 and rebuilds the quick keys when the quick-sale panel is
    ''' visible.
    ''' </summary>
    Private Sub PictureBox1_ScreenResize_Click(sender As Object, e As EventArgs) Handles PictureBox1_ScreenResize.Click
        Me.Width = 1280
        Me.Height = 800
        If Panel_Schnellverkauf.Visible = True Then
            ErstelleSchnelltasten()
        End If

    End Sub


    ''' <summary>
    ''' Recomputes the discount percent from the typed price; while the price is not numeric, the
    ''' discount field keeps its old value.
    ''' </summary>
    Private Sub Txt_ArtNeuPreis_KeyUp(sender As Object, e As KeyEventArgs) Handles Txt_ArtNeuPreis.KeyUp
        If IsNumeric(Txt_ArtNeuPreis.Text) = False Then
            Exit Sub
        End If
        If IsNumeric(Txt_ArtNeuNormalpreis.Text) = False Then
            Txt_ArtNeuNormalpreis.Text = "0,00"
        End If

        'Prüfen Normalpreis = 0?
        If CDbl(Txt_ArtNeuNormalpreis.Text) = 0 Then
            Txt_ArtNeuRabatt.Text = "0,00"
        Else
            Dim Rabatt As Double
            Rabatt = 100 - (100 / CDbl(Txt_ArtNeuNormalpreis.Text) * CDbl(Txt_ArtNeuPreis.Text))
            Txt_ArtNeuRabatt.Text = FormatNumber((Rabatt), 2)
            ' A light green background marks any nonzero discount.
            If Rabatt <> 0 Then Txt_ArtNeuRabatt.BackColor = Color.LightGreen Else Txt_ArtNeuRabatt.BackColor = Color.White
        End If


    End Sub

    ''' <summary>
    ''' Inverse of the price handler: it derives the price from the typed discount percent and the
    ''' normal price.
    ''' </summary>
    Private Sub Txt_ArtNeuRabatt_KeyUp(sender As Object, e As KeyEventArgs) Handles Txt_ArtNeuRabatt.KeyUp
        If IsNumeric(Txt_ArtNeuRabatt.Text) = False Then
            Exit Sub
        End If

        If IsNumeric(Txt_ArtNeuNormalpreis.Text) = False Then
            Txt_ArtNeuNormalpreis.Text = "0,00"
        End If
        Dim Preis As Double
        ' Example: normal price 50 and discount 10 give 50 / 100 * 90 = 45.
        Preis = (CDbl(Txt_ArtNeuNormalpreis.Text) / 100) * (100 - CDbl(Txt_ArtNeuRabatt.Text))
        ' ToString is unformatted here, unlike the FormatNumber calls elsewhere, so the price can
        ' show many decimals.
        Txt_ArtNeuPreis.Text = Preis.ToString
    End Sub

End Class
