Partial Public Class frm_Hauptform

    ''' <summary>
    ''' Shows the cash book of the day, month or year of DateTimePicker_Kassenbuch, as chosen by
    ''' RadioButton_KB_Tag/Monat/Jahr, and the current cash balance. Belegdatum is stored as German
    ''' date text ("21.01.2025 14:33:00"), so the period is matched with LIKE on that text.
    ''' </summary>
    Private Sub ZeigeKassenbuchImListview()
        ' The picked date is the only input for the period; the radio buttons decide whether its
        ' day, month or year part is used.
        Dim Datum As Date = DateTimePicker_Kassenbuch.Value
        Dim Zeitraum As String

        ' The pattern is a piece of the stored date text. For 21.01.2025 the day view gives
        ' "21.01.2025", the month view ".01.2025" and the year view ".2025", and each is found
        ' inside "21.01.2025 14:33:00". The Else branch serves the month view and also the case
        ' where no radio button is checked.
        If RadioButton_KB_Tag.Checked = True Then
            Zeitraum = Datum.ToString("dd.MM.yyyy")
            ' lbl_datum also names the period in the print header and in the CSV file name, so it
            ' is set here, before either of them can use it.
            lbl_datum.Text = Datum.ToString("d. MMMM yyyy")
        ElseIf RadioButton_KB_Jahr.Checked = True Then
            Zeitraum = Datum.ToString(".yyyy")
            lbl_datum.Text = Datum.ToString("yyyy")
        Else
            Zeitraum = Datum.ToString(".MM.yyyy")
            lbl_datum.Text = Datum.ToString("MMMM yyyy")
        End If

        ' The pattern is wrapped in % so it may sit anywhere in the text. LadeKassenbuch fills
        ' Kassenbuch() and MaxKassenBuchEintraegeGeladen, which the loop below reads, and the rows
        ' come in receipt number order.
        LadeKassenbuch("SELECT * FROM kassenbuch WHERE Belegdatum LIKE '%" & Zeitraum & "%' ORDER BY Belegnummer")

        With listview_kassenbuch
            ' BeginUpdate here and EndUpdate after the loop keep the list from repainting once for
            ' every added row.
            .BeginUpdate()
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Beleg", 60, HorizontalAlignment.Left)
            .Columns.Add("Datum", 120, HorizontalAlignment.Left)
            .Columns.Add("Auftrag", 100, HorizontalAlignment.Left)
            .Columns.Add("Buchungstext", 220, HorizontalAlignment.Left)
            .Columns.Add("Zusatz", 180, HorizontalAlignment.Left)
            .Columns.Add("Eingang", 90, HorizontalAlignment.Right)
            .Columns.Add("Ausgang", 90, HorizontalAlignment.Right)
            .Columns.Add("Saldo", 90, HorizontalAlignment.Right)
            .Columns.Add("Benutzer", 100, HorizontalAlignment.Left)
        End With

        ' LadeKassenbuch leaves the counter one above the last row it filled.
        For i As Integer = 1 To MaxKassenBuchEintraegeGeladen - 1
            ' Row i shows Kassenbuch(i), and the array index goes into the item's Tag so a
            ' selected row can be traced back to its entry.
            Dim l As ListViewItem = listview_kassenbuch.Items.Add(Kassenbuch(i).Belegnummer.ToString)
            l.Tag = i
            ' Seconds are left out of the shown time, so "21.01.2025 14:33:00" appears as
            ' 21.01.2025 14:33.
            l.SubItems.Add(Kassenbuch(i).Belegdatum.ToString("dd.MM.yyyy HH:mm"))
            l.SubItems.Add(Kassenbuch(i).Auftragsnummer)
            l.SubItems.Add(Kassenbuch(i).Buchungstext)
            l.SubItems.Add(Kassenbuch(i).Buchungstext_Zusatz)
            ' Amounts are shown with two decimals; Zugang fills the Eingang column and Abgang
            ' fills the Ausgang column.
            l.SubItems.Add(FormatNumber(Kassenbuch(i).Zugang, 2))
            l.SubItems.Add(FormatNumber(Kassenbuch(i).Abgang, 2))
            ' Saldo is the balance stored with each row; nothing is added up here.
            l.SubItems.Add(FormatNumber(Kassenbuch(i).Saldo, 2))
            l.SubItems.Add(Kassenbuch(i).Benutzer)
        Next
        listview_kassenbuch.EndUpdate()

        ' The balance label comes from a separate call, LeseLetztesKassenbuchsaldo, and not from
        ' the last listed row.
        lbl_KB_Kassenstand.Text = FormatNumber(LeseLetztesKassenbuchsaldo(), 2)
    End Sub

    ''' <summary>
    ''' Computes the monthly figures from ComboBox_FUE_Jahr back over ComboBox_FUE_AnzahlJahre years
    ''' and draws them in Chart1, one series per year (Series1 is the latest year). The list below
    ''' shows the months, or for "Artikelumsätze"/"Kundenumsätze" the top articles or customers of
    ''' the chosen year.
    ''' </summary>
    Private Sub ChartsAktualisieren()
        ' Changing the year list below raises the ComboBoxes' own events, which call back here.
        If ChartsWerdenAktualisiert = True Then Exit Sub
        ' The flag is cleared only at the very end, so each event raised while the combo boxes are
        ' refilled or changed below returns at the first line.
        ChartsWerdenAktualisiert = True

        ' The designer lists the years 2018 back to 2016; the list is brought to the current year
        ' the same way, keeping the chosen year once it starts with the current one.
        If ComboBox_FUE_Jahr.Items.Count = 0 OrElse ComboBox_FUE_Jahr.Items(0).ToString <> Now.Year.ToString Then
            ' The list is refilled from the current year downwards, so in 2025 the items are 2025,
            ' 2024 and 2023.
            ComboBox_FUE_Jahr.Items.Clear()
            For j As Integer = Now.Year To Now.Year - 2 Step -1
                ComboBox_FUE_Jahr.Items.Add(j.ToString)
            Next
            ComboBox_FUE_Jahr.Text = Now.Year.ToString
        End If

        ' The wait cursor stays until both the chart and the list are filled.
        Me.Cursor = Cursors.WaitCursor

        ' CInt reads the combo texts, so both must hold whole numbers.
        Dim Startjahr As Integer = CInt(ComboBox_FUE_Jahr.Text)
        Dim AnzahlJahre As Integer = CInt(ComboBox_FUE_AnzahlJahre.Text)
        Dim Art As String = ComboBox_FUE_Art.Text
        ' These are the x-axis labels; month m uses Monate(m - 1).
        Dim Monate() As String = {"Jan", "Feb", "Mär", "Apr", "Mai", "Jun", "Jul", "Aug", "Sep", "Okt", "Nov", "Dez"}

        ' Fills Umsatzstatistik for the chosen years and kind; both the chart and the month list
        ' below read it.
        BerechneFirmenUebersichtUmsaetze(Startjahr, AnzahlJahre, Art)

        ' Umsatzstatistik holds 12 months per year, the start year first: index (Jahr - 1) * 12 + Monat.
        Do While Chart1.Series.Count > 1
            Chart1.Series.RemoveAt(1)
        Loop
        ' Series j shows the year Startjahr - j + 1. With Startjahr 2025 and three years, the
        ' series Series1, Jahr2 and Jahr3 carry the legends 2025, 2024 and 2023.
        For j As Integer = 1 To AnzahlJahre
            Dim Serie As DataVisualization.Charting.Series
            If j = 1 Then
                Serie = Chart1.Series("Series1")
                Serie.Points.Clear()
            Else
                Serie = Chart1.Series.Add("Jahr" & j.ToString)
            End If
            Serie.LegendText = (Startjahr - j + 1).ToString
            Serie.IsValueShownAsLabel = Not CheckBox_BeschriftungAusblenden.Checked
            For m As Integer = 1 To 12
                ' Only "Erlös" plots the Erloes field; every other kind, including the article and
                ' customer views, plots Umsatz. For example, j = 2 and m = 3 read entry 15, which
                ' is March of the year before.
                If Art = "Erlös" Then
                    Serie.Points.AddXY(Monate(m - 1), Umsatzstatistik((j - 1) * 12 + m).Erloes)
                Else
                    Serie.Points.AddXY(Monate(m - 1), Umsatzstatistik((j - 1) * 12 + m).Umsatz)
                End If
            Next
        Next

        ' Monthly average of the year before the start year, as a line.
        If CheckBox_Vorjahresschnitt.Checked = True Then
            ' Entries 13 to 24 form the second year block, which is the year before Startjahr.
            Dim Summe As Double = 0
            For m As Integer = 13 To 24
                If Art = "Erlös" Then Summe += Umsatzstatistik(m).Erloes Else Summe += Umsatzstatistik(m).Umsatz
            Next
            ' This series is added after the year series, so the removal loop above takes it away
            ' again on the next call.
            Dim Schnitt As DataVisualization.Charting.Series = Chart1.Series.Add("Vorjahresschnitt")
            Schnitt.ChartType = DataVisualization.Charting.SeriesChartType.Line
            Schnitt.LegendText = "Schnitt " & (Startjahr - 1).ToString
            For m As Integer = 1 To 12
                ' All twelve points get the same value, which draws a flat line; a year total of
                ' 120000 gives 10000 per month.
                Schnitt.Points.AddXY(Monate(m - 1), Math.Round(Summe / 12, 2))
            Next
        End If

        Chart1.Visible = True
        Chart1.Refresh()

        ' Clear drops the columns as well, so each case below adds its own set.
        With ListView_Umsatzstatistik
            .BeginUpdate()
            .Clear()
        End With

        Select Case Art
            Case "Artikelumsätze"
                ' Only the start year is evaluated here, whatever number of years is chosen.
                LadeUndBerechneArtikelUmsaetze(Startjahr)
                lbl_UmsatzstatistikTitel.Text = "Artikelumsätze " & Startjahr.ToString
                With ListView_Umsatzstatistik
                    .Columns.Add("Artikelnummer", 120, HorizontalAlignment.Left)
                    .Columns.Add("Bezeichnung", 300, HorizontalAlignment.Left)
                    .Columns.Add("Menge", 80, HorizontalAlignment.Right)
                    .Columns.Add("Umsatz", 100, HorizontalAlignment.Right)
                    .Columns.Add("Rohertrag", 100, HorizontalAlignment.Right)
                End With
                Dim Zeilen As Integer = 0
                ' This array is read from index 0, while the customer list below starts at 1. The
                ' counter grows only for shown rows, so skipped empty entries don't count against
                ' the limit of 100.
                For i As Integer = 0 To MaxPOSA
                    If AuftragPosAuswertung(i).Artikelnummer = "" Then Continue For
                    Dim l As ListViewItem = ListView_Umsatzstatistik.Items.Add(AuftragPosAuswertung(i).Artikelnummer)
                    l.SubItems.Add(AuftragPosAuswertung(i).Artikelbezeichnung)
                    l.SubItems.Add(FormatNumber(AuftragPosAuswertung(i).Menge, 2))
                    l.SubItems.Add(FormatNumber(AuftragPosAuswertung(i).Preis, 2))
                    ' Rohertrag is Preis minus Einkaufspreis; for example, 500 - 320 gives 180.
                    l.SubItems.Add(FormatNumber(AuftragPosAuswertung(i).Preis - AuftragPosAuswertung(i).Einkaufspreis, 2))
                    Zeilen += 1
                    If Zeilen = 100 Then Exit For
                Next

            Case "Kundenumsätze"
                ' The results come back in Auftragsliste and are read from 1 to
                ' MaxAuftraegeGeladen.
                LadeUndBerechneKundenumsaetze(Startjahr)
                ' The calculation above overwrites Auftragsliste, so the order list loads again
                ' on its next visit.
                AuftraegeGeladen = False
                lbl_UmsatzstatistikTitel.Text = "Kundenumsätze " & Startjahr.ToString
                With ListView_Umsatzstatistik
                    .Columns.Add("Kundennummer", 100, HorizontalAlignment.Left)
                    .Columns.Add("Kunde", 300, HorizontalAlignment.Left)
                    .Columns.Add("Ort", 180, HorizontalAlignment.Left)
                    .Columns.Add("Umsatz netto", 100, HorizontalAlignment.Right)
                    .Columns.Add("Erlös", 100, HorizontalAlignment.Right)
                End With
                Dim Zeilen As Integer = 0
                For i As Integer = 1 To MaxAuftraegeGeladen
                    ' Orders merged into an earlier row of the same customer have an empty number.
                    If Auftragsliste(i).Kundennummer = "" Then Continue For
                    Dim l As ListViewItem = ListView_Umsatzstatistik.Items.Add(Auftragsliste(i).Kundennummer)
                    If Auftragsliste(i).Firma <> "" Then
                        l.SubItems.Add(Auftragsliste(i).Firma)
                    Else
                        ' Without a company, the row shows first and last name, and Trim removes
                        ' the space when one of them is empty.
                        l.SubItems.Add(Trim(Auftragsliste(i).Vorname & " " & Auftragsliste(i).Nachname))
                    End If
                    l.SubItems.Add(Trim(Auftragsliste(i).PostLeitZahl & " " & Auftragsliste(i).Ort))
                    l.SubItems.Add(FormatNumber(Auftragsliste(i).Nettobetrag, 2))
                    l.SubItems.Add(FormatNumber(Auftragsliste(i).Erloes, 2))
                    Zeilen += 1
                    If Zeilen = 100 Then Exit For
                Next

            Case Else
                lbl_UmsatzstatistikTitel.Text = "Umsatzstatistik"
                With ListView_Umsatzstatistik
                    .Columns.Add("Monat", 100, HorizontalAlignment.Left)
                    .Columns.Add("Umsatz netto", 110, HorizontalAlignment.Right)
                    .Columns.Add("Erlös", 110, HorizontalAlignment.Right)
                    .Columns.Add("Rohertrag %", 90, HorizontalAlignment.Right)
                End With
                For j As Integer = 1 To AnzahlJahre
                    For m As Integer = 1 To 12
                        Dim u As UmsatzAuswertungsStruct = Umsatzstatistik((j - 1) * 12 + m)
                        ' Rows run year by year from the start year backwards, with months
                        ' ascending. With Startjahr 2025, j = 2 and m = 3, the row is labelled
                        ' "03.2024".
                        Dim l As ListViewItem = ListView_Umsatzstatistik.Items.Add(Format(m, "00") & "." & (Startjahr - j + 1).ToString)
                        l.SubItems.Add(FormatNumber(u.Umsatz, 2))
                        l.SubItems.Add(FormatNumber(u.Erloes, 2))
                        l.SubItems.Add(FormatNumber(u.RohertragInProzent, 2))
                    Next
                Next
        End Select

        ' Closes the BeginUpdate above for every kind; only after this is the guard flag cleared.
        ListView_Umsatzstatistik.EndUpdate()
        Me.Cursor = Cursors.Default
        ChartsWerdenAktualisiert = False
    End Sub

    ''' <summary>
    ''' Guard for ChartsAktualisieren, True while that method runs.
    ''' </summary>
    Private ChartsWerdenAktualisiert As Boolean = False
    ''' <summary>
    ''' Set by the Eingang and Ausgang buttons. False, the start value, books cash in.
    ''' </summary>
    Private KassenbuchAusgang As Boolean = False

    Private Sub btn_KB_Eingang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KB_Eingang.Click
        KassenbuchAusgang = False
        lbl_KB_einausgang.Text = "Kasseneingang"
        lbl_artdeseinganges.Text = "Art des Einganges:"
        btn_KB_Buchen.Text = "Eingang buchen"
        ' The designer list holds the incoming texts, an empty line, then the outgoing texts.
        ComboBox_KB_Buchungstext.Items.Clear()
        ' In this mode only the incoming texts are offered.
        ComboBox_KB_Buchungstext.Items.AddRange(New Object() {"Tageslosung", "von Bank", "Privateinlage"})
        ' Emptied so that a text picked in the other mode is not booked here.
        ComboBox_KB_Buchungstext.Text = ""
        textbox_KB_summe.Focus()
    End Sub

    Private Sub btn_KB_Ausgang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KB_Ausgang.Click
        KassenbuchAusgang = True
        lbl_KB_einausgang.Text = "Kassenausgang"
        lbl_artdeseinganges.Text = "Art des Ausganges:"
        btn_KB_Buchen.Text = "Ausgang buchen"
        ComboBox_KB_Buchungstext.Items.Clear()
        ComboBox_KB_Buchungstext.Items.AddRange(New Object() {"Lieferantenrechnung", "an Bank", "Privatentnahme", "Lohnauszahlung"})
        ComboBox_KB_Buchungstext.Text = ""
        textbox_KB_summe.Focus()
    End Sub

    ''' <summary>
    ''' Books the sum as cash in or, in Ausgang mode, as cash out (a negative sum). The booking text
    ''' and the additional text go into Buchungstext, where SchreibeKassenBuchEintrag stores its text
    ''' (Belegnummer 0: no receipt).
    ''' </summary>
    Private Sub btn_KB_Buchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KB_Buchen.Click
        ' OrElse keeps CDbl from running on non-numeric text. Zero and negative sums are refused,
        ' because the sign comes from the mode alone.
        If IsNumeric(textbox_KB_summe.Text) = False OrElse CDbl(textbox_KB_summe.Text) <= 0 Then
            MessageBox.Show("Bitte geben Sie eine gültige Summe ein!", "Summe fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If Trim(ComboBox_KB_Buchungstext.Text) = "" Then
            MessageBox.Show("Bitte wählen Sie einen Buchungstext!", "Buchungstext fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim Summe As Double = CDbl(textbox_KB_summe.Text)
        ' For example, 50 entered in Ausgang mode is booked as -50.
        If KassenbuchAusgang = True Then Summe = -Summe
        Dim Buchungstext As String = Trim(ComboBox_KB_Buchungstext.Text)
        ' For example, "an Bank" with the additional text "Einzahlung" becomes "an Bank -
        ' Einzahlung".
        If Trim(TextBox_KB_Zusatztext.Text) <> "" Then Buchungstext &= " - " & Trim(TextBox_KB_Zusatztext.Text)

        SchreibeKassenBuchEintrag(Summe, Buchungstext, 0)

        ' The booking text is kept, so the same kind can be booked again right away.
        textbox_KB_summe.Text = ""
        TextBox_KB_Zusatztext.Text = ""
        ' Reloads the shown period and the balance so the new entry appears.
        ZeigeKassenbuchImListview()
    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons, and the list is rebuilt for whichever one is
    ''' checked.
    ''' </summary>
    Private Sub RadioButton_KB_Tag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KB_Tag.Click, RadioButton_KB_Monat.Click, RadioButton_KB_Jahr.Click
        ZeigeKassenbuchImListview()
    End Sub

    Private Sub btn_KB_links_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KB_links.Click
        BlaettereKassenbuch(-1)
    End Sub

    Private Sub btn_KB_rechts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KB_rechts.Click
        BlaettereKassenbuch(1)
    End Sub

    ''' <summary>
    ''' Moves the shown period one day, month or year back (-1) or forward (1).
    ''' </summary>
    Private Sub BlaettereKassenbuch(ByVal Richtung As Integer)
        If RadioButton_KB_Tag.Checked = True Then
            ' AddMonths and AddYears keep the day in range. 31.01. plus one month gives 28.02. or
            ' 29.02., and going back again gives the 28th or 29th of January, not the 31st.
            DateTimePicker_Kassenbuch.Value = DateTimePicker_Kassenbuch.Value.AddDays(Richtung)
        ElseIf RadioButton_KB_Jahr.Checked = True Then
            DateTimePicker_Kassenbuch.Value = DateTimePicker_Kassenbuch.Value.AddYears(Richtung)
        Else
            DateTimePicker_Kassenbuch.Value = DateTimePicker_Kassenbuch.Value.AddMonths(Richtung)
        End If
        ZeigeKassenbuchImListview()
    End Sub

    Private Sub btn_KB_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KB_reset.Click
        ' Setting Checked in code does not raise the Click handler above, so the list is rebuilt
        ' explicitly.
        DateTimePicker_Kassenbuch.Value = Now
        RadioButton_KB_Monat.Checked = True
        ZeigeKassenbuchImListview()
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        ' Kassenbuch drucken
        DruckeListeA4(listview_kassenbuch, "Kassenbuch", lbl_datum.Text)
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        ' Kassenbuch als CSV speichern
        SpeichereListeAlsCSV(listview_kassenbuch, "Kassenbuch " & lbl_datum.Text)
    End Sub

    ''' <summary>
    ''' Writes a list as "Titel.csv" to the desktop, where the shop exports go too.
    ''' </summary>
    Private Sub SpeichereListeAlsCSV(ByVal Liste As ListView, ByVal Titel As String)
        ' The file name is the title plus ".csv", placed in the user's Desktop folder.
        Dim Datei As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), Titel & ".csv")
        ' The True or False result of ExportListViewToCSV picks the message, and the full path is
        ' shown either way.
        If ExportListViewToCSV(Datei, Liste) = True Then
            MessageBox.Show("Die Liste wurde auf dem Desktop gespeichert!" & vbNewLine & vbNewLine & Datei, "Gespeichert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            MessageBox.Show("Die Liste konnte nicht gespeichert werden!" & vbNewLine & vbNewLine & Datei, "Fehler beim Speichern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#Region "Firmenübersicht"

    ''' <summary>
    ''' One handler serves the refresh button and the five controls that change the chart.
    ''' </summary>
    Private Sub btn_ChartsAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ChartsAktualisieren.Click, ComboBox_FUE_Jahr.SelectedIndexChanged, ComboBox_FUE_AnzahlJahre.SelectedIndexChanged, ComboBox_FUE_Art.SelectedIndexChanged, CheckBox_Vorjahresschnitt.CheckedChanged, CheckBox_BeschriftungAusblenden.CheckedChanged
        ' The designer sets the ComboBoxes' texts while the form is being made.
        If Panel_Firmenuebersicht.Visible = False Then Exit Sub
        ChartsAktualisieren()
    End Sub

    Private Sub CheckBox_BeschriftungAusblenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_BeschriftungAusblenden.Click
        ' Only the setting is stored here; the chart is redrawn by the shared handler above, which
        ' also handles CheckedChanged.
        My.Settings.BeschriftungAusblenden = CheckBox_BeschriftungAusblenden.Checked
    End Sub

    Private Sub CheckBox_Vorjahresschnitt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Vorjahresschnitt.Click
        My.Settings.VorJahresSchnitt = CheckBox_Vorjahresschnitt.Checked
    End Sub

    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click
        ' Liste als CSV speichern
        SpeichereListeAlsCSV(ListView_Umsatzstatistik, lbl_UmsatzstatistikTitel.Text)
    End Sub

    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem35.Click
        ' Liste drucken
        DruckeListeA4(ListView_Umsatzstatistik, lbl_UmsatzstatistikTitel.Text)
    End Sub

#End Region

End Class
