' Main-window navigation and order handling. Each menu button hides every panel through
' VersteckeAllePanels, highlights itself and brings its own panel to the front. Expensive data is
' loaded only on the first visit, guarded by flags such as MailboxGeladen,
' FirmenuebersichtGeladen, WiederVorlagenGeladen and MaxKassenBuchEintraegeGeladen. On the start
' page, collapsible panels switch between a 60-pixel collapsed height and their open height, and
' PositioniereStartPanels restacks them. The order fields declared here are toggled by the
' quick-sale button and reset together by the cancel button. In presentation mode the
' company-overview and report buttons only flash a denial.
Partial Public Class frm_Hauptform
    Inherits System.Windows.Forms.Form

#Region "Variablendeklaration (lokal für dieses Formular)"

    ''' <summary>
    ''' When True, btn_auftragabbrechen_Click refuses to cancel and asks the user to save instead.
    ''' The cancel handler never clears this flag itself.
    ''' </summary>
    Dim AuftragsAbbruchWegenLagerBuchungNichtMehrMoeglich As Boolean
    ''' <summary>
    ''' Flipped on every quick-sale click and forced to False on cancel; it decides whether
    ''' Panel_Schnellverkauf is shown beneath the order panel.
    ''' </summary>
    Dim SchnellverkaufAktiv As Boolean

    ''' <summary>
    ''' Note height chosen in btn_spezial_Click: 300 when the GrosseNotizen setting is on, otherwise
    ''' 200.
    ''' </summary>
    Dim NotitzHoehe As Integer
    Private KundenIndex As Integer
    ''' <summary>
    ''' Position of the order line currently being edited; a cancelled order resets it to 0.
    ''' </summary>
    Public AuftragsPosInBearbeitung As Integer
    Private NeueTempAuftragsNummer As String
    Private KundenbearbeitungAusAuftragHeraus As Boolean

#End Region

#Region "Allgemeine SUBs & Funktionen"

    ''' <summary>
    ''' The wait cursor plus DoEvents lets the cursor change paint before the possibly slow mail
    ''' load starts.
    ''' </summary>
    Private Sub btn_mailbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_mailbox.Click
        ' Mailbox Button
        Me.SuspendLayout()
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        AktuellerEmailOrdner = "Gesendete"

        VersteckeAllePanels()
        LoescheEmailAnzeigevonPanel()

        ' The title always shows the first entry of EmailKonten, so at least one account must be
        ' configured before this panel can open.
        lbl_MailboxZweitTitel.Text = EmailKonten(0).EmailKlartextName & " [" & EmailKonten(0).EmailAdresse & "]"

        btn_mailbox.Image = Nothing
        btn_mailbox.BackColor = Farbe_ButtonsHell
        btn_mailbox.ForeColor = Farbe_ButtonTextGruen

        Panel_Mailbox.BringToFront()
        Panel_Mailbox.Refresh()
        Panel_Mailbox.Visible = True

        ' Headers are fetched without bodies only on the first visit; later clicks just re-show
        ' the list already built.
        If MailboxGeladen = False Then ' Mailbox ist nach Programmstart noch nicht geladen
            Application.DoEvents()

            LadeAlleEmailsOhneBody("")

            ZeigeEmailsInListview(False)

            Application.DoEvents()
            MailboxGeladen = True
        End If
        Me.ResumeLayout()
        Me.Cursor = Cursors.Default
        txt_Suche.Focus()
    End Sub

    Private Sub btn_schnellverkauf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_schnellverkauf.Click
        ' Schnellverkauf Button
        ' Bei aktivem Schnellverkauf Button wird im Panel Neuer_Auftrag ein zweites Paneel Schnellverkauf mit Schnelltasten angezeigt

        InstantLieferschein = False

        ' Wenn kein Auftrag offen: leeren Auftrag öffnen
        ' Dieser wird sofort (so lautet zumindest meine Annahme) mit der Kassenbebuchung auch gespeichert


        If SchnellverkaufAktiv = True Then SchnellverkaufAktiv = False Else SchnellverkaufAktiv = True

        ' Quick sale needs an order, so a new one is opened with the same argument
        ' btn_neuRechnung_Click uses.
        If AuftragistOffen = False Then OeffneEinenNeuneAuftrag(1)

        Me.SuspendLayout()


        ' The split layout only applies while the order panel is showing; otherwise the order is
        ' just displayed. Example with Panel_NeuerAuftrag.Top = 100 and a client height of 900:
        ' the quick-sale panel gets Top 100 + 480 + 4 = 584 and Height 900 − 584 − 40 = 276.
        If Panel_NeuerAuftrag.Visible = True Then ' Wenn Panel_NeuerAuftrag offen, dann wird das zweite Panel (Panel_Schnellverkauf) darunter angezeigt
            If SchnellverkaufAktiv = True Then
                Panel_NeuerAuftrag.Height = 480

                btn_schnellverkauf.Image = My.Resources.ein_gruen

                With Panel_Schnellverkauf
                    .Left = 210
                    .Top = Panel_NeuerAuftrag.Height + Panel_NeuerAuftrag.Top + 4
                    .Width = Me.ClientSize.Width - .Left - 20
                    .Height = Me.ClientSize.Height - .Top - 40

                    .BringToFront()
                    .Refresh()
                    .Visible = True
                    ' Places the close button 23 pixels from the quick-sale panel's right edge and
                    ' brings it above the panel's contents.
                    btn_Schnellverkaufbeenden.Left = .Width - 23
                    btn_Schnellverkaufbeenden.Top = 2
                    btn_Schnellverkaufbeenden.BringToFront()
                End With

                ErstelleSchnelltasten()

            Else
                ' Turning quick sale off stretches the order panel back down to 40 pixels above
                ' the window bottom.
                Panel_NeuerAuftrag.Height = Me.ClientSize.Height - Panel_NeuerAuftrag.Top - 40

                btn_schnellverkauf.Image = Nothing

                Panel_Schnellverkauf.Visible = False
            End If
        Else
            ZeigeAuftragInForm()
        End If

        ' Calls the resize handler directly so the form's size-dependent layout is recalculated
        ' for the new panel heights.
        frm_Hauptform_SizeChanged(sender, e)
        Me.ResumeLayout()
    End Sub
    Private Sub btn_onlineshop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_onlineshop.Click
        ' Online-Shop Button
        txt_Suche.Text = ""

        VersteckeAllePanels()
        btn_onlineshop.BackColor = Farbe_ButtonsHell
        btn_onlineshop.ForeColor = Farbe_ButtonTextGruen

        Panel_Onlineshop.BringToFront()
        Panel_Onlineshop.Refresh()
        Panel_Onlineshop.Visible = True

        ' Provider setting 1 relabels the upload button as a CSV export; any other value keeps the
        ' update wording.
        If My.Settings.Onlineshop_Anbieter = 1 Then
            btn_OSDBUpload.Text = "WIX CSV-Export"
        Else
            btn_OSDBUpload.Text = "Shopartikel aktualisieren"
        End If

        lbl_OSURL.Text = "Shop-URL: " & My.Settings.OSURL

        ' The shop page is only loaded while the browser has no document yet, so returning to this
        ' panel keeps whatever page the user browsed to.
        If WebBrowser_Shop.Document = Nothing Then WebBrowser_Shop.Navigate(My.Settings.OSURL)

        txt_Suche.Focus()
    End Sub
    Private Sub btn_firmenuebersicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_firmenuebersicht.Click
        ' Firmenübersicht Button

        If My.Settings.Praesentationsmodus = True Then
            ' In presentation mode the button turns red with a denial text for Warte(1), then its
            ' normal colours and label are restored; the panel never opens.
            btn_firmenuebersicht.BackColor = Color.OrangeRed
            btn_firmenuebersicht.ForeColor = Color.White
            btn_firmenuebersicht.Text = "   KEINE BERECHTIGUNG"

            Warte(1)

            btn_firmenuebersicht.BackColor = Farbe_ButtonsDunkel
            btn_firmenuebersicht.ForeColor = Farbe_ButtonTextSchwarz
            btn_firmenuebersicht.Text = "   FIRMENÜBERSICHT"

        Else
            Me.SuspendLayout()
            VersteckeAllePanels()
            btn_firmenuebersicht.BackColor = Farbe_ButtonsHell
            btn_firmenuebersicht.ForeColor = Farbe_ButtonTextGruen

            Panel_Firmenuebersicht.BringToFront()
            Panel_Firmenuebersicht.Visible = True
            Panel_Firmenuebersicht.Refresh()

            ' Checkboxes are filled from the saved settings before the first chart build; later
            ' visits keep the existing charts.
            If FirmenuebersichtGeladen = False Then
                CheckBox_BeschriftungAusblenden.Checked = My.Settings.BeschriftungAusblenden
                CheckBox_Vorjahresschnitt.Checked = My.Settings.VorJahresSchnitt
                ChartsAktualisieren()
                FirmenuebersichtGeladen = True
            End If
            Me.ResumeLayout()
            txt_Suche.Focus()
        End If
    End Sub
    Private Sub btn_wiedervorlage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_wiedervorlage.Click
        ' Wiedervorlage Button

        VersteckeAllePanels()
        btn_wiedervorlage.BackColor = Farbe_ButtonsHell
        btn_wiedervorlage.ForeColor = Farbe_ButtonTextGruen
        btn_wiedervorlage.Image = Nothing

        Panel_Wiedervorlage.BringToFront()
        Panel_Wiedervorlage.Refresh()
        Panel_Wiedervorlage.Visible = True

        WiederVorlageSortierungAnzeigen()

        ' The first visit runs the "today" filter as if its button had been clicked.
        If WiederVorlagenGeladen = False Then
            btn_WVheute_Click(sender, e)
            WiederVorlagenGeladen = True
        End If

        txt_Suche.Focus()
    End Sub
    ''' <summary>
    ''' Maps the sort setting 1, 2 or 3 to exactly one checked box; any other value leaves all three
    ''' unchecked.
    ''' </summary>
    Public Sub WiederVorlageSortierungAnzeigen()
        CheckBox_WVFaellig.Checked = False
        CheckBox_WVKategorie.Checked = False
        CheckBox_WVMitarbeiter.Checked = False

        Select Case My.Settings.WiederVorlageSortierung
            Case 1
                CheckBox_WVFaellig.Checked = True
            Case 2
                CheckBox_WVKategorie.Checked = True
            Case 3
                CheckBox_WVMitarbeiter.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Height 60 marks the collapsed state, so any other height counts as expanded and a click
    ''' collapses the panel.
    ''' </summary>
    Private Sub lbl_OpenClosePanel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_OpenClosePanel1.Click, lbl_OpenClosePanel1.DoubleClick
        If Panel1.Height <> 60 Then
            lbl_Panel1Untertitel.Visible = False
            Panel1.Height = 60

            lbl_OpenClosePanel1.Text = "▼"
            Panel1.Refresh()
        Else
            lbl_Panel1Untertitel.Visible = True
            Panel1.Height = 119

            lbl_OpenClosePanel1.Text = "▲"
            Panel1.Refresh()
        End If
        PositioniereStartPanels()
    End Sub
    ''' <summary>
    ''' Stacks the start panels downward from Top 101 with 20-pixel gaps. Example: with Panel1
    ''' collapsed to 60, Panel3.Top = 101 + 60 + 20 = 181; with Panel3 open at 122, Panel4.Top = 181
    ''' + 122 + 20 = 323.
    ''' </summary>
    Public Sub PositioniereStartPanels()
        ' Positionierung der Startpanels bei Panel-Veränderung ( öffnen / schliessen )
        Panel1.Top = 101
        Panel3.Top = Panel1.Top + Panel1.Height + 20
        Panel4.Top = Panel3.Top + Panel3.Height + 20
        Panel5.Top = Panel4.Top + Panel4.Height + 20
    End Sub
    Private Sub lbl_OpenClosePanel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_OpenClosePanel3.Click, lbl_OpenClosePanel3.DoubleClick
        If Panel3.Height <> 60 Then
            lbl_Panel3Untertitel.Visible = False

            Panel3.Height = 60
            lbl_OpenClosePanel3.Text = "▼"
            Panel3.Refresh()
        Else
            lbl_Panel3Untertitel.Visible = True
            Panel3.Height = 122

            lbl_OpenClosePanel3.Text = "▲"
            Panel3.Refresh()
        End If
        PositioniereStartPanels()
    End Sub
    ''' <summary>
    ''' Collapsing also hides the start-task button; expanding refills the follow-up list each time,
    ''' so the list is current whenever it opens.
    ''' </summary>
    Private Sub lbl_OpenClosePanel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_OpenClosePanel4.Click, lbl_OpenClosePanel4.DoubleClick
        If Panel4.Height <> 60 Then
            lbl_Panel4Untertitel.Visible = False

            Panel4.Height = 60
            lbl_OpenClosePanel4.Text = "▼"
            btn_panel4AufgabeStarten.Visible = False
            btn_panel4AufgabeStarten.Visible = False
            Panel4.Refresh()
        Else
            lbl_Panel4Untertitel.Visible = True
            Panel4.Height = 159

            lbl_OpenClosePanel4.Text = "▲"
            btn_panel4AufgabeStarten.Visible = True
            Panel4.Refresh()

            ' Wiedervorlagenliste in Start-Panel 4 (Aufgaben) befüllen
            BefuelleWiedervorlagenListeStartpanel()
        End If
        PositioniereStartPanels()
    End Sub
    Private Sub ListView_Panel4Aufgaben_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Panel4Aufgaben.DoubleClick
        btn_wiedervorlage_Click(sender, e)
    End Sub

#End Region

    ''' <summary>
    ''' Zero loaded entries means first visit: the date is set to today, the month range is
    ''' selected, and the cash book is filled once.
    ''' </summary>
    Private Sub btn_kassenbuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_kassenbuch.Click
        VersteckeAllePanels()
        btn_kassenbuch.BackColor = Farbe_ButtonsHell
        btn_kassenbuch.ForeColor = Farbe_ButtonTextGruen

        Panel_Kassenbuch.BringToFront()
        Panel_Kassenbuch.Refresh()
        Panel_Kassenbuch.Visible = True

        If MaxKassenBuchEintraegeGeladen = 0 Then
            DateTimePicker_Kassenbuch.Value = Now
            RadioButton_KB_Monat.Checked = True

            ZeigeKassenbuchImListview()
        End If

        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Same presentation-mode denial as the company overview; otherwise the report date is reset to
    ''' today on every visit.
    ''' </summary>
    Private Sub btn_berichte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_berichte.Click
        If My.Settings.Praesentationsmodus = True Then
            btn_berichte.BackColor = Color.OrangeRed
            btn_berichte.ForeColor = Color.White
            btn_berichte.Text = "   KEINE BERECHTIGUNG"

            Warte(1)

            btn_berichte.BackColor = Farbe_ButtonsDunkel
            btn_berichte.ForeColor = Farbe_ButtonTextSchwarz
            btn_berichte.Text = "   BERICHTE"
        Else
            VersteckeAllePanels()
            btn_berichte.BackColor = Farbe_ButtonsHell
            btn_berichte.ForeColor = Farbe_ButtonTextGruen

            Panel_Berichte.BringToFront()
            Panel_Berichte.Refresh()
            Panel_Berichte.Visible = True

            DateTimePicker_Berichte.Value = Now
            Checkbox_Berichtdetails.Checked = My.Settings.KeineBerichtsDetails

            txt_Suche.Focus()
        End If
    End Sub

    Private Sub btn_lager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_lager.Click
        VersteckeAllePanels()
        btn_lager.BackColor = Farbe_ButtonsHell
        btn_lager.ForeColor = Farbe_ButtonTextGruen

        Panel_Lager.BringToFront()
        Panel_Lager.Refresh()
        Panel_Lager.Visible = True

        txt_Suche.Focus()

        ' The stock-value label is hidden again on every visit to the stock panel.
        LBL_Lagerwert.Visible = False
    End Sub
    Private Sub btn_spezial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_spezial.Click
        VersteckeAllePanels()
        btn_spezial.BackColor = Farbe_ButtonsHell
        btn_spezial.ForeColor = Farbe_ButtonTextGruen
        btn_spezial.Image = Nothing

        Panel_Spezial.BringToFront()
        Panel_Spezial.Refresh()
        Panel_Spezial.Visible = True

        TextBox_KundenspezifischFreischaltung.Text = My.Settings.KundenSpezifischeFunktion
        CheckBox_grosseNotizen.Checked = My.Settings.GrosseNotizen

        ' Keeps NotitzHoehe in step with the large-notes setting each time the special panel
        ' opens.
        If My.Settings.GrosseNotizen = True Then NotitzHoehe = 300 Else NotitzHoehe = 200
        CheckBox_automanordnen.Checked = My.Settings.NotizAutomatischAnordnen

        ' Notes are reloaded and redrawn on every visit unless the customer-function or
        ' external-CSV panel is currently showing inside this panel.
        If Panel_KundenFunktion1.Visible = False And Panel_ExterneCSVListen.Visible = False Then
            LadeNotizen()
            ZeigeNotizen()
        End If

        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Expanding also runs the refresh button's handler, so the panel's contents are renewed each
    ''' time it opens.
    ''' </summary>
    Private Sub lbl_OpenClosePanel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_OpenClosePanel5.Click
        If Panel5.Height <> 60 Then
            lbl_Panel5Untertitel.Visible = False

            Panel5.Height = 60
            lbl_OpenClosePanel5.Text = "▼"
            Panel5.Refresh()
        Else
            lbl_Panel5Untertitel.Visible = True
            Panel5.Height = 150

            lbl_OpenClosePanel5.Text = "▲"
            Panel5.Refresh()
            btn_Panel5Aktualisieren_Click(sender, e)
        End If
        PositioniereStartPanels()
    End Sub

    ''' <summary>
    ''' Opens a fresh order and shows it at once in the order panel.
    ''' </summary>
    Private Sub btn_neuRechnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_neuRechnung.Click
        OeffneEinenNeuneAuftrag(1)
        ZeigeAuftragInForm()
    End Sub

    Private Sub btn_auftragabbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_auftragabbrechen.Click
        ' The reminder description is cleared even when the cancel is then refused.
        ZahlungsErinnerungsBezeichnung = ""

        If AuftragsAbbruchWegenLagerBuchungNichtMehrMoeglich = True Then
            MessageBox.Show("Wegen bereits getätigter Lagerbuchung ist ein Abbruch nicht möglich - bitte Speichern!", "Abbruch nicht möglich", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.Cursor = Cursors.WaitCursor

            ' Any article being edited is discarded first, before the order state is reset.
            btn_ArtNeuVerwerfen_Click(sender, e)

            SchnellverkaufAktiv = False

            AuftragistOffen = False
            AuftragsPosInBearbeitung = 0
            NeueTempAuftragsNummer = ""
            KundenIndex = 0
            KundenbearbeitungAusAuftragHeraus = False

            btn_schnellverkauf.Image = Nothing

            ' The position and order arrays are reallocated empty, dropping every unsaved line of
            ' the cancelled order.
            ReDim AuftragsPositionen(MaxAuftragsPosAnzeige)
            ReDim AktuellerAuftrag(1)

            Me.Cursor = Cursors.Default

            AuftragIstNeu = False

            ' Before the first order load, the start page is shown so it has been selected once
            ' before the order panel is ever displayed.
            If AuftraegeGeladen = False Then
                ' Start-Seite wird mit dem ersten Start angezeigt
                ' Es muss Sichergestellt werden, dass vor dem Auftrags-Panel bereits die Start-Seite angewählt wurde
                btn_startseite_Click(sender, e)
            Else
                ' Start-Seite abschalten, Auftrags-Panel anzeigen
                AuftraegeGeladen = False
                ' The loaded flag is cleared first so that the order panel's click handler reloads
                ' the orders.
                btn_Auftrag_Click(sender, e)
            End If
        End If
    End Sub
End Class
