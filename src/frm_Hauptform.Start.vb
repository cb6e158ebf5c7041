Partial Public Class frm_Hauptform

    ''' <summary>
    ''' Hides every work area (the top-level panels right of the navigation column) and resets the
    ''' navigation buttons to their idle colours. Panel_LinksOben, Panel_Volltextsuche and
    ''' Panel_ganzunten stay visible. Each caller then highlights its own button and shows its panel.
    ''' </summary>
    Private Sub VersteckeAllePanels()
        Panel1.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel_Auftrag.Visible = False
        Panel_Kunden.Visible = False
        Panel_Artikel.Visible = False
        Panel_NeuerAuftrag.Visible = False
        Panel_Schnellverkauf.Visible = False
        Panel_NeuerKunde.Visible = False
        Panel_NeuerArtikel.Visible = False
        Panel_Mailbox.Visible = False
        Panel_Wiedervorlage.Visible = False
        Panel_Firmenuebersicht.Visible = False
        Panel_Onlineshop.Visible = False
        Panel_Kassenbuch.Visible = False
        Panel_Berichte.Visible = False
        Panel_Lager.Visible = False
        Panel_Spezial.Visible = False
        Panel_PDFAnsicht.Visible = False
        Panel_ExterneSuche.Visible = False

        For Each Navigationsbutton As Button In {btn_startseite, btn_Auftrag, btn_Kunden, btn_Artikel, btn_mailbox, btn_schnellverkauf, btn_onlineshop, btn_firmenuebersicht, btn_wiedervorlage, btn_kassenbuch, btn_berichte, btn_lager, btn_spezial, btn_Quicklinks}
            Navigationsbutton.BackColor = Farbe_ButtonsDunkel
            Navigationsbutton.ForeColor = Farbe_ButtonTextSchwarz
        Next
    End Sub

    ''' <summary>
    ''' Hides every work area and brings Bereich to the front, with its navigation button Knopf
    ''' highlighted.
    ''' </summary>
    Private Sub ZeigeBereich(ByVal Knopf As Button, ByVal Bereich As Panel)
        VersteckeAllePanels()
        Knopf.BackColor = Farbe_ButtonsHell
        Knopf.ForeColor = Farbe_ButtonTextGruen
        Bereich.BringToFront()
        Bereich.Refresh()
        Bereich.Visible = True
    End Sub

    ''' <summary>
    ''' The array index kept in the Tag of the list's first selected item, 0 when none is selected.
    ''' </summary>
    Private Function GewaehlterEintrag(ByVal Liste As ListView) As Integer
        If Liste.SelectedItems.Count = 0 Then Return 0
        Return CInt(Liste.SelectedItems(0).Tag)
    End Function

    Private Sub btn_startseite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_startseite.Click
        ' Startseite (Dashboard) Button
        Me.SuspendLayout()
        VersteckeAllePanels()
        btn_startseite.BackColor = Farbe_ButtonsHell
        btn_startseite.ForeColor = Farbe_ButtonTextGruen

        Panel1.Visible = True
        Panel3.Visible = True
        Panel4.Visible = True
        Panel5.Visible = True
        ' Hides Panel5 again in presentation mode.
        Dashboardanpassung_Praesentationsmodus()
        PositioniereStartPanels()
        Me.ResumeLayout()

        ' The forecast is recomputed on each visit while Panel5 is shown and expanded (height 60
        ' means collapsed).
        If My.Settings.Praesentationsmodus = False And Panel5.Height <> 60 Then
            btn_Panel5Aktualisieren_Click(sender, e)
        End If

        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Presentation mode shows no revenue figures: Panel5 (the revenue forecast) is hidden. Out of
    ''' presentation mode Panel5 follows the other start panels, so it only reappears while the
    ''' start page is shown. Call PositioniereStartPanels afterwards.
    ''' </summary>
    Private Sub Dashboardanpassung_Praesentationsmodus()
        If My.Settings.Praesentationsmodus = True Then
            Panel5.Visible = False
        Else
            Panel5.Visible = Panel1.Visible
        End If
    End Sub

    ''' <summary>
    ''' Start panel 5: open invoices and credit notes (Art 1 and 3, aktiv &lt;&gt; 1, the same types
    ''' the revenue statistics count), and the projection of this year's revenue and earnings from
    ''' the figures so far against the whole previous year. The longer bar of each pair gets the
    ''' full 262 px width.
    ''' </summary>
    Private Sub btn_Panel5Aktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Panel5Aktualisieren.Click
        Me.Cursor = Cursors.WaitCursor

        '### offene Aufträge
        Dim OffenNetto As Double = 0
        Dim OffenErloes As Double = 0
        Dim Verbindung As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim Befehl As New OleDb.OleDbCommand("SELECT SUM(nettobetrag) AS SummeNetto, SUM(erloes) AS SummeErloes FROM auftrag WHERE aktiv<>1 AND (art=1 OR art=3)", Verbindung)
        Verbindung.Open()
        Dim Leser As OleDb.OleDbDataReader = Befehl.ExecuteReader()
        If Leser.Read() Then
            If Not IsDBNull(Leser.Item("SummeNetto")) Then OffenNetto = Leser.Item("SummeNetto")
            If Not IsDBNull(Leser.Item("SummeErloes")) Then OffenErloes = Leser.Item("SummeErloes")
        End If
        Leser.Close()
        Verbindung.Close()
        Befehl.Dispose()

        lbl_aktuellerUmsatz.Text = FormatNumber(OffenNetto, 2)
        lbl_SummeErloese.Text = FormatNumber(OffenErloes, 2)
        ' Rohertrag in percent of the open net amount, as in Umsatzstatistik.RohertragInProzent.
        If OffenNetto <> 0 Then
            lbl_AktuellerRohertrag.Text = FormatNumber(100 / OffenNetto * OffenErloes, 1) & " %"
        Else
            lbl_AktuellerRohertrag.Text = "0,0 %"
        End If

        '### Hochrechnung: Umsatzstatistik(1..12) = Monate dieses Jahres, (13..24) = Vorjahr
        Dim Jahr As Integer = Year(Now)
        BerechneFirmenUebersichtUmsaetze(Jahr, 2, "Umsatz")
        Dim UmsatzHeuer, ErloesHeuer, UmsatzVorjahr, ErloesVorjahr As Double
        For m As Integer = 1 To 12
            UmsatzHeuer += Umsatzstatistik(m).Umsatz
            ErloesHeuer += Umsatzstatistik(m).Erloes
            UmsatzVorjahr += Umsatzstatistik(m + 12).Umsatz
            ErloesVorjahr += Umsatzstatistik(m + 12).Erloes
        Next
        ' Example: 50.000 by day 73 of 365 gives 50.000 / 73 * 365 = 250.000.
        Dim TageImJahr As Integer = If(Date.IsLeapYear(Jahr), 366, 365)
        UmsatzHeuer = UmsatzHeuer / Now.DayOfYear * TageImJahr
        ErloesHeuer = ErloesHeuer / Now.DayOfYear * TageImJahr

        lbl_heuer.Text = Jahr.ToString
        lbl_vorjahr.Text = (Jahr - 1).ToString
        lbl_AEheuer.Text = FormatNumber(UmsatzHeuer, 2)
        lbl_AEVorjahr.Text = FormatNumber(UmsatzVorjahr, 2)
        lbl_ErloesHeuer.Text = FormatNumber(ErloesHeuer, 2)
        lbl_ErloesVorjahr.Text = FormatNumber(ErloesVorjahr, 2)

        Dim MaxUmsatz As Double = Math.Max(UmsatzHeuer, UmsatzVorjahr)
        Dim MaxErloes As Double = Math.Max(ErloesHeuer, ErloesVorjahr)
        If MaxUmsatz > 0 Then
            Panel_AEHeuer.Width = CInt(262 * Math.Max(UmsatzHeuer, 0) / MaxUmsatz)
            Panel_AEVorjahr.Width = CInt(262 * Math.Max(UmsatzVorjahr, 0) / MaxUmsatz)
        Else
            Panel_AEHeuer.Width = 0
            Panel_AEVorjahr.Width = 0
        End If
        If MaxErloes > 0 Then
            Panel_ErloesHeuer.Width = CInt(262 * Math.Max(ErloesHeuer, 0) / MaxErloes)
            Panel_ErloesVorjahr.Width = CInt(262 * Math.Max(ErloesVorjahr, 0) / MaxErloes)
        Else
            Panel_ErloesHeuer.Width = 0
            Panel_ErloesVorjahr.Width = 0
        End If

        Panel5.Refresh()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the numbers of loaded orders, customers and articles in the status bar. The backup
    ''' worker calls it when it completes, to replace its progress text in the same label.
    ''' </summary>
    Public Sub ZeigeAnzahlDatensaetze()
        lbl_globaleProgramminfos.Text = MaxAuftraegeGeladen.ToString & " Aufträge, " & MaxKundenGeladen.ToString & " Kunden, " & MaxArtikelGeladen.ToString & " Artikel"
    End Sub

    ' Start-Panel 1 und das Menü "neuer Auftrag": neuer Auftrag der jeweiligen Art (Rechnung vom Start-Panel: btn_neuRechnung_Click)
    Private Sub btn_neuBeleg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_neuAngebot.Click, btn_neuLieferschein.Click, btn_neuGutschrift.Click, btn_neuAuftragsbestaetigung.Click, btn_neuBestellung.Click, btn_neuReparatur.Click, ToolStripMenuItem20.Click, RechnungToolStripMenuItem.Click, LieferscheinToolStripMenuItem1.Click, GutschriftToolStripMenuItem.Click, LieferscheinToolStripMenuItem.Click, BestellungToolStripMenuItem.Click, ReparaturToolStripMenuItem.Click
        Dim Art As Integer = 1
        ' The menu items' names do not follow their texts: LieferscheinToolStripMenuItem is the
        ' Auftragsbestätigung.
        Select Case True
            Case sender Is btn_neuAngebot, sender Is ToolStripMenuItem20 : Art = 0
            Case sender Is btn_neuLieferschein, sender Is LieferscheinToolStripMenuItem1 : Art = 2
            Case sender Is btn_neuGutschrift, sender Is GutschriftToolStripMenuItem : Art = 3
            Case sender Is btn_neuAuftragsbestaetigung, sender Is LieferscheinToolStripMenuItem : Art = 4
            Case sender Is btn_neuBestellung, sender Is BestellungToolStripMenuItem : Art = 5
            Case sender Is btn_neuReparatur, sender Is ReparaturToolStripMenuItem : Art = 6
        End Select
        OeffneEinenNeuneAuftrag(Art)
        ZeigeAuftragInForm()
    End Sub

    ''' <summary>
    ''' Start panel 4: opens the reminder area and starts a new reminder there.
    ''' </summary>
    Private Sub btn_panel4AufgabeStarten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_panel4AufgabeStarten.Click
        btn_wiedervorlage_Click(sender, e)
        btn_WVneu.PerformClick()
    End Sub

    '### Start-Panel 3: Information und Unterstützung

    Private Sub btn_handbuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_handbuch.Click
        OeffneLink("https://www.torlevia.example/handbuch.asp?handbuch=erp2")
    End Sub

    ''' <summary>
    ''' The remote maintenance tool travels inside the program as resource fernwartung1; it is
    ''' written to the temp folder and started from there.
    ''' </summary>
    Private Sub btn_fernwartung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fernwartung.Click
        Dim Fernwartung As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "TelreNo_Fernwartung.exe")
        IO.File.WriteAllBytes(Fernwartung, My.Resources.fernwartung1)
        OeffneLink(Fernwartung)
    End Sub

    Private Sub btn_neueFunktionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_neueFunktionen.Click
        ' frm_update lädt das Setup, startet es und beendet das Programm
        If MessageBox.Show("Soll das kostenlose Programmupdate jetzt heruntergeladen und installiert werden? TelreNo wird dazu beendet.", "Programmupdate", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            frm_update.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Both licence buttons (shown in the demo version) open the settings on the licence section.
    ''' </summary>
    Private Sub btn_Lizenzaktivieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Lizenzaktivieren.Click, btn_kaufen.Click
        SpringeGleichZuLizenz = True
        frm_Einstellungen.ShowDialog()
    End Sub

    ''' <summary>
    ''' A single click renews the greeting for the time of day; the double click switches the user.
    ''' </summary>
    Private Sub lbl_willkommendashboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_willkommendashboard.Click
        lbl_willkommendashboard.Text = GetBegruessung()
    End Sub

End Class
