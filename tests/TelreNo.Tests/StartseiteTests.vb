' Rahmen und Startseite des Hauptfensters: Volltextsuche, Präsentationsmodus, Prognose, Fenster.
Public Class StartseiteTests

    ''' <summary>
    ''' Runs once before this class's tests, so the dialog watcher is active for every handler
    ''' clicked here.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub Vorbereiten()
        Testumgebung.StarteDialogWaechter()
    End Sub

    ''' <summary>
    ''' Clicking the start page button gives each test the same starting view. The search opens the
    ''' first area with hits only from there.
    ''' </summary>
    Private Shared Function Startseite() As frm_Hauptform
        Dim F = Testumgebung.Hauptfenster()
        Testumgebung.Klicke(F.btn_startseite)
        Return F
    End Function

    Private Shared Sub SpeichereArtikel(Nummer As String, Bezeichnung As String)
        ' ReDim resets AktuellerArtikel so no field of an earlier article is saved along with the
        ' new number and name.
        ReDim AktuellerArtikel(1)
        AktuellerArtikel(1).Artikelnummer = Nummer
        AktuellerArtikel(1).Bezeichnung = Bezeichnung
        SpeichereAktuellenArtikel()
    End Sub

    ' Eine offene Rechnung mit Netto- und Erlösbetrag, gespeichert wie aus dem Auftragseditor.
    Private Shared Sub SpeichereRechnung(Nummer As String, Nachname As String, Netto As Double, Erloes As Double)
        ' Art 1 is an invoice, and every date is now, so it falls into the current year. Gross is
        ' net times 1.2, for example 10 gives 12.
        Testumgebung.SpeichereAuftrag(New AuftragsStructure With {.Auftragsnummer = Nummer, .Art = 1, .Nachname = Nachname, .Auftragsdatum = Now, .Zahldatum = Now, .Faelligkeitsdatum = Now, .Lieferdatum = Now,
            .Nettobetrag = Netto, .Bruttobetrag = Netto * 1.2, .Erloes = Erloes, .aktiv = 0})
    End Sub

    ' Sucht nur in den gewählten Bereichen; liefert die alten Bereiche für SucheBeenden.
    Private Shared Function SetzeSuchbereiche(Auftraege As Boolean, Kunden As Boolean, Artikel As Boolean) As Boolean()
        Dim E = Testumgebung.Einstellungen
        ' The five old flags are returned in the order SucheBeenden reads them back: Auftraege,
        ' Kunden, Artikel, Mailbox, Wiedervorlagen.
        Dim Alt = {E.SucheAuftraege, E.SucheKunden, E.SucheArtikel, E.SucheMailbox, E.SucheWiedervorlagen}
        E.SucheAuftraege = Auftraege
        E.SucheKunden = Kunden
        E.SucheArtikel = Artikel
        ' Mailbox and Wiedervorlagen are switched off in every case, so only the three chosen
        ' areas can give hits.
        E.SucheMailbox = False
        E.SucheWiedervorlagen = False
        Return Alt
    End Function

    Private Shared Sub SucheBeenden(Alt As Boolean())
        ' Eine stehende Suche filterte auch die Listen anderer Tests (GlobalSuchString).
        Testumgebung.Klicke(Global.TelreNo.My.MyProject.Forms.frm_Hauptform.PictureBox4)
        Dim E = Testumgebung.Einstellungen
        E.SucheAuftraege = Alt(0)
        E.SucheKunden = Alt(1)
        E.SucheArtikel = Alt(2)
        E.SucheMailbox = Alt(3)
        E.SucheWiedervorlagen = Alt(4)
    End Sub

    Private Shared Function Spalten(Liste As ListView) As List(Of String)
        ' Header texts, used to check which columns presentation mode removes.
        Return Liste.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToList()
    End Function

    Private Shared Function Nummern(Liste As ListView) As List(Of String)
        ' Item texts, which are the numbers in the first column, in list order.
        Return Liste.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).ToList()
    End Function

    <Test>
    Public Sub Volltextsuche_FindetNamenInAuftraegenKundenUndArtikeln()
        Dim Alt = SetzeSuchbereiche(True, True, True)
        Try
            Testumgebung.SpeichereKunden("SE-K1", Nachname:="Zwirbelhuber")
            Testumgebung.SpeichereKunden("SE-K2", Nachname:="Andersmann")
            SpeichereArtikel("SE-A1", "Zwirbelhuber-Ventil")
            SpeichereRechnung("SE-RE1", "Zwirbelhuber", 10, 4)

            Dim F = Startseite()
            ' All years, all order types and no supplier filter, so only the search term narrows
            ' the lists.
            F.ComboBox_Auftragsjahr.Text = "alle Jahre"
            F.ComboBox_AuftragsTyp.Text = "alle Aufträge"
            F.CheckBox_nurLieferanten.Checked = False
            ' The term is typed in lower case while the stored names are capitalized, so the hits
            ' show the search ignores case. GlobalSuchString keeps the text as typed.
            F.txt_Suche.Text = "zwirbelhuber"
            Testumgebung.TasteLos(F.txt_Suche, Keys.Enter)

            Assert.AreEqual("zwirbelhuber", GlobalSuchString)
            CollectionAssert.AreEqual({"SE-RE1"}, Nummern(F.listview_Auftraege))
            CollectionAssert.AreEqual({"SE-K1"}, Nummern(F.ListView_Kunden))
            CollectionAssert.AreEqual({"SE-A1"}, Nummern(F.ListView_Artikel))
            ' The status line counts the hits per area: one order, one customer and one article
            ' here.
            StringAssert.Contains("1 Aufträge, 1 Kunden, 1 Artikel", F.lbl_globaleProgramminfos.Text)
            ' Von der Startseite aus öffnet die Suche den ersten Bereich mit Treffern.
            Assert.IsTrue(F.Panel_Auftrag.Visible)
            Assert.IsFalse(F.Panel1.Visible)
        Finally
            SucheBeenden(Alt)
        End Try
    End Sub

    <Test>
    Public Sub Volltextsuche_NurGewaehlteBereicheAbDreiZeichenUndZuruecksetzen()
        ' Only customers are searched in this test.
        Dim Alt = SetzeSuchbereiche(False, True, False)
        Try
            Testumgebung.SpeichereKunden("SE-K3", Nachname:="Quendlinger")
            Testumgebung.SpeichereKunden("SE-K4", Nachname:="Mosbichler")
            SpeichereArtikel("SE-A3", "Quendlinger-Schraube")

            Dim F = Startseite()
            F.CheckBox_nurLieferanten.Checked = False
            F.txt_Suche.Text = "Quendlinger"
            Testumgebung.TasteLos(F.txt_Suche, Keys.Enter)
            CollectionAssert.AreEqual({"SE-K3"}, Nummern(F.ListView_Kunden))
            ' Artikel sind nicht gewählt: ihre Liste bleibt ohne den Treffer.
            CollectionAssert.DoesNotContain(Nummern(F.ListView_Artikel), "SE-A3")

            ' Unter drei Zeichen sucht ENTER nicht.
            F.txt_Suche.Text = "Mo"
            Testumgebung.TasteLos(F.txt_Suche, Keys.Enter)
            ' "Mo" would match SE-K4, yet the term and the customer list stay unchanged, so the
            ' two-letter entry was ignored.
            Assert.AreEqual("Quendlinger", GlobalSuchString)
            CollectionAssert.AreEqual({"SE-K3"}, Nummern(F.ListView_Kunden))

            ' "Suche zurücksetzen" zeigt wieder alle Kunden und den Hinweistext.
            Testumgebung.Klicke(F.PictureBox4)
            Assert.AreEqual("", GlobalSuchString)
            StringAssert.StartsWith("Volltextsuche", F.txt_Suche.Text)
            ' IsSubsetOf rather than equality, since customers saved by other tests are listed
            ' too.
            CollectionAssert.IsSubsetOf({"SE-K3", "SE-K4"}, Nummern(F.ListView_Kunden))
        Finally
            SucheBeenden(Alt)
        End Try
    End Sub

    <Test>
    Public Sub Volltextsuche_OhneTrefferZeigtExterneListen()
        Dim AltListe = Testumgebung.Einstellungen.CSVListe1
        Dim Liste = Path.Combine(Testumgebung.Datenordner, "S7_extern.csv")
        ' A CSV with a header and two rows, of which only the first contains the search term.
        File.WriteAllLines(Liste, {"Nummer;Name", "4711;Plattenwerk Kranzlgruber", "4712;Sonstwer"})
        Try
            ' The search finds no hit in the program's own data, so it shows the list set in
            ' CSVListe1. The number of the hit appears in SubItems(1).
            Testumgebung.Einstellungen.CSVListe1 = Liste
            Dim F = Startseite()
            F.txt_Suche.Text = "Kranzlgruber"
            Testumgebung.TasteLos(F.txt_Suche, Keys.Enter)
            Assert.IsTrue(F.Panel_ExterneSuche.Visible)
            Assert.AreEqual(1, F.ListView_ExterneSuche.Items.Count)
            Assert.AreEqual("4711", F.ListView_ExterneSuche.Items(0).SubItems(1).Text)
            ' Schließen führt zurück zur Startseite.
            Testumgebung.Klicke(F.btn_ExterneSucheSchliessen)
            Assert.IsFalse(F.Panel_ExterneSuche.Visible)
            Assert.IsTrue(F.Panel1.Visible)
        Finally
            ' The reset runs in Finally so the term can't filter other tests' lists even after a
            ' failed assertion.
            Testumgebung.Klicke(Global.TelreNo.My.MyProject.Forms.frm_Hauptform.PictureBox4)
            Testumgebung.Einstellungen.CSVListe1 = AltListe
        End Try
    End Sub

    <Test>
    Public Sub Praesentationsmodus_VerbirgtZahlenUndBleibtFuerRechte2()
        ' The current user is kept because the test switches to a user with Rechte 2.
        Dim AltBenutzer = AktuellerBenutzer
        Dim F = Startseite()
        Try
            ' Setting both the stored value and the check box to False gives a defined start, and
            ' the click then turns the mode on.
            Testumgebung.Einstellungen.Praesentationsmodus = False
            F.CheckBox_Präsentationsmodus.Checked = False
            Testumgebung.Klicke(F.CheckBox_Präsentationsmodus)
            Assert.IsTrue(Testumgebung.Einstellungen.Praesentationsmodus)
            ' In presentation mode Panel5 hides, and the Erlös, Umsatz and EK columns are removed
            ' from their lists.
            Assert.IsFalse(F.Panel5.Visible)
            CollectionAssert.DoesNotContain(Spalten(F.listview_Auftraege), "Erlös")
            CollectionAssert.DoesNotContain(Spalten(F.ListView_Kunden), "Umsatz")
            CollectionAssert.DoesNotContain(Spalten(F.ListView_Artikel), "EK")

            ' Benutzer mit Rechte 2 können den Modus nicht verlassen.
            AktuellerBenutzer = Enumerable.Range(1, 99).First(Function(i) Mitarbeiter(i).Rechte = 2)
            Testumgebung.Klicke(F.CheckBox_Präsentationsmodus)
            Assert.IsTrue(F.CheckBox_Präsentationsmodus.Checked)
            Assert.IsTrue(Testumgebung.Einstellungen.Praesentationsmodus)

            AktuellerBenutzer = AltBenutzer
            ' Back as the original user, one click leaves the mode and shows the figures again.
            Testumgebung.Klicke(F.CheckBox_Präsentationsmodus)
            Assert.IsFalse(Testumgebung.Einstellungen.Praesentationsmodus)
            Assert.IsTrue(F.Panel5.Visible)
            CollectionAssert.Contains(Spalten(F.listview_Auftraege), "Erlös")
        Finally
            AktuellerBenutzer = AltBenutzer
            Testumgebung.Einstellungen.Praesentationsmodus = False
            F.CheckBox_Präsentationsmodus.Checked = False
        End Try
    End Sub

    <Test>
    Public Sub Prognose_ZaehltOffeneRechnungenMitErloes()
        Dim F = Startseite()
        Testumgebung.Klicke(F.btn_Panel5Aktualisieren)
        ' The labels are read before and after adding one invoice, so invoices from other tests
        ' only shift the baseline.
        Dim Vorher = CDbl(F.lbl_aktuellerUmsatz.Text)
        Dim ErloesVorher = CDbl(F.lbl_SummeErloese.Text)
        SpeichereRechnung("SE-RE2", "Prognosekunde", 250, 100)
        Testumgebung.Klicke(F.btn_Panel5Aktualisieren)
        ' Net 250 is added to the current turnover and Erlös 100 to the sum of earnings. The gross
        ' of 300 does not count. CDbl parses in the current culture.
        Assert.AreEqual(Vorher + 250, CDbl(F.lbl_aktuellerUmsatz.Text), 0.001)
        Assert.AreEqual(ErloesVorher + 100, CDbl(F.lbl_SummeErloese.Text), 0.001)
        Assert.AreEqual(Year(Now).ToString, F.lbl_heuer.Text)
    End Sub

    <Test>
    Public Sub Fenster_LegtPanelsNeuUndMerktSichPlatzUndGroesse()
        Dim F = Startseite()
        ' SetBounds changes the visible size only when the window is in Normal state.
        F.WindowState = FormWindowState.Normal
        F.SetBounds(40, 30, 1400, 850)
        ' SizeChanged legt die Panels auf die neue Breite.
        Assert.AreEqual(F.ClientSize.Width - 230, F.Panel1.Width)
        Assert.AreEqual(F.ClientSize.Width - 230, F.Panel5.Width)
        ' Diagramm und Positionsrahmen folgen der neuen Größe schon beim ersten Mal.
        Assert.AreEqual(F.Panel_Firmenuebersicht.Width - 4, F.Chart1.Width)
        Assert.AreEqual(F.Panel_TrennerAuftrag3.Top - 35, F.Panel_RundUmAuftragsPositionen.Bottom)
        ' Closing stores position and size and clears Programmistgestartet.
        F.Close()
        Assert.AreEqual(40, Testumgebung.Einstellungen.FensterPositionX)
        Assert.AreEqual(1400, Testumgebung.Einstellungen.FensterBreite)
        Assert.IsFalse(Testumgebung.Einstellungen.Programmistgestartet)

        ' The two panel flags are set before the new form is shown. The test then expects Panel4
        ' collapsed to 60 and Panel3 expanded to 122.
        Testumgebung.Einstellungen.ExpandPanel4 = False
        Testumgebung.Einstellungen.ExpandPanel3 = True
        ' After Close the default instance is a new form, which must come up with the saved bounds
        ' 40, 30, 1400, 850.
        Dim Neu = Global.TelreNo.My.MyProject.Forms.frm_Hauptform
        Neu.Show()
        Assert.AreEqual(New Drawing.Rectangle(40, 30, 1400, 850), Neu.Bounds)
        Assert.AreEqual(60, Neu.Panel4.Height)
        Assert.AreEqual(122, Neu.Panel3.Height)
        Assert.IsTrue(Neu.Panel1.Visible)
    End Sub

    <Test>
    Public Sub Schnellzugriff_EinstellungenSpringenBeimAktivierenZuWeitereEinstellungen()
        Dim F = Startseite()
        Dim Individuell As Boolean
        ' Der Sprung geschieht in Activated, das Mono nur mit einem Fenstermanager meldet.
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 2000}
        ' A WinForms timer ticks on the UI thread, so it keeps running inside the modal dialog's
        ' message loop and checks every two seconds.
        AddHandler Uhr.Tick, Sub()
                                 ' Looks for a settings form shown modally. Until one appears, the
                                 ' tick does nothing.
                                 Dim E = Application.OpenForms.OfType(Of frm_Einstellungen).FirstOrDefault(Function(Fenster) Fenster.Modal)
                                 If E Is Nothing Then Exit Sub
                                 ' Stopped first so the tick can't run again while the dialog
                                 ' closes.
                                 Uhr.Stop()
                                 ' A visible Panel_Individuell shows the dialog jumped to the
                                 ' further settings.
                                 Individuell = E.Panel_Individuell.Visible
                                 E.Close()
                             End Sub
        Uhr.Start()
        Testumgebung.Klicke(F.btn_Quicklinks)
        ' The quick link is found by its Tag "Settings". The click returns once the timer has
        ' closed the modal dialog.
        F.ContextMenuQuicklinks.Items.Cast(Of ToolStripItem).First(Function(i) i.Tag.ToString = "Settings").PerformClick()
        ' Stopped again in case no dialog was found.
        Uhr.Stop()
        Assert.IsTrue(Individuell)
        ' The jump flag is expected to be reset after the dialog was shown.
        Assert.IsFalse(SpringeZuWeitereEinstellungen)
    End Sub

End Class
