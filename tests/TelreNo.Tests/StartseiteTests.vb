' Rahmen und Startseite des Hauptfensters: Volltextsuche, Präsentationsmodus, Prognose, Fenster.
Public Class StartseiteTests

    <OneTimeSetUp>
    Public Sub Vorbereiten()
        Testumgebung.StarteDialogWaechter()
    End Sub

    Private Shared ReadOnly Property Einstellungen As Global.TelreNo.My.MySettings
        Get
            Return Global.TelreNo.My.MySettings.Default
        End Get
    End Property

    Private Shared Function Startseite() As frm_Hauptform
        Dim F = Global.TelreNo.My.MyProject.Forms.frm_Hauptform
        If Not F.Visible Then F.Show()
        Testumgebung.Klicke(F.btn_startseite)
        Return F
    End Function

    Private Shared Sub Enter(Feld As Control)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Feld, {New KeyEventArgs(Keys.Enter)})
    End Sub

    Private Shared Sub SpeichereKunden(Nummer As String, Nachname As String)
        ReDim AktuellerKunde(1)
        AktuellerKunde(1).Kundennummer = Nummer
        AktuellerKunde(1).Nachname = Nachname
        SpeichereAktuellenKunden(Nummer)
    End Sub

    Private Shared Sub SpeichereArtikel(Nummer As String, Bezeichnung As String)
        ReDim AktuellerArtikel(1)
        AktuellerArtikel(1).Artikelnummer = Nummer
        AktuellerArtikel(1).Bezeichnung = Bezeichnung
        SpeichereAktuellenArtikel()
    End Sub

    ' Eine offene Rechnung mit Netto- und Erlösbetrag, gespeichert wie aus dem Auftragseditor.
    Private Shared Sub SpeichereRechnung(Nummer As String, Nachname As String, Netto As Double, Erloes As Double)
        ReDim AktuellerAuftrag(1)
        ReDim AuftragsPositionen(MaxAuftragsPosAnzeige)
        With AktuellerAuftrag(1)
            .Auftragsnummer = Nummer
            .Art = 1
            .Nachname = Nachname
            .Auftragsdatum = Now
            .Zahldatum = Now
            .Faelligkeitsdatum = Now
            .Lieferdatum = Now
            .Nettobetrag = Netto
            .Bruttobetrag = Netto * 1.2
            .Erloes = Erloes
            .aktiv = 0
        End With
        AuftragIstNeu = True
        SpeichereAuftragUndPositionen(Nummer)
    End Sub

    Private Shared Function Spalten(Liste As ListView) As List(Of String)
        Return Liste.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToList()
    End Function

    Private Shared Function Nummern(Liste As ListView) As List(Of String)
        Return Liste.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).ToList()
    End Function

    <Test>
    Public Sub Volltextsuche_FindetNamenInAuftraegenKundenUndArtikeln()
        Dim Alt = {Einstellungen.SucheAuftraege, Einstellungen.SucheKunden, Einstellungen.SucheArtikel, Einstellungen.SucheMailbox, Einstellungen.SucheWiedervorlagen}
        Try
            Einstellungen.SucheAuftraege = True
            Einstellungen.SucheKunden = True
            Einstellungen.SucheArtikel = True
            Einstellungen.SucheMailbox = False
            Einstellungen.SucheWiedervorlagen = False
            SpeichereKunden("S7-K1", "Zwirbelhuber")
            SpeichereKunden("S7-K2", "Andersmann")
            SpeichereArtikel("S7-A1", "Zwirbelhuber-Ventil")
            SpeichereRechnung("S7-RE1", "Zwirbelhuber", 10, 4)

            Dim F = Startseite()
            F.ComboBox_Auftragsjahr.Text = "alle Jahre"
            F.ComboBox_AuftragsTyp.Text = "alle Aufträge"
            F.CheckBox_nurLieferanten.Checked = False
            F.txt_Suche.Text = "zwirbelhuber"
            Enter(F.txt_Suche)

            Assert.AreEqual("zwirbelhuber", GlobalSuchString)
            CollectionAssert.AreEqual({"S7-RE1"}, Nummern(F.listview_Auftraege))
            CollectionAssert.AreEqual({"S7-K1"}, Nummern(F.ListView_Kunden))
            CollectionAssert.AreEqual({"S7-A1"}, Nummern(F.ListView_Artikel))
            StringAssert.Contains("1 Aufträge, 1 Kunden, 1 Artikel", F.lbl_globaleProgramminfos.Text)
            ' Von der Startseite aus öffnet die Suche den ersten Bereich mit Treffern.
            Assert.IsTrue(F.Panel_Auftrag.Visible)
            Assert.IsFalse(F.Panel1.Visible)
        Finally
            ' Eine stehende Suche filterte auch die Listen anderer Tests (GlobalSuchString).
            Testumgebung.Klicke(Global.TelreNo.My.MyProject.Forms.frm_Hauptform.PictureBox4)
            Einstellungen.SucheAuftraege = Alt(0)
            Einstellungen.SucheKunden = Alt(1)
            Einstellungen.SucheArtikel = Alt(2)
            Einstellungen.SucheMailbox = Alt(3)
            Einstellungen.SucheWiedervorlagen = Alt(4)
        End Try
    End Sub

    <Test>
    Public Sub Volltextsuche_NurGewaehlteBereicheAbDreiZeichenUndZuruecksetzen()
        Dim Alt = {Einstellungen.SucheAuftraege, Einstellungen.SucheKunden, Einstellungen.SucheArtikel, Einstellungen.SucheMailbox, Einstellungen.SucheWiedervorlagen}
        Try
            Einstellungen.SucheAuftraege = False
            Einstellungen.SucheKunden = True
            Einstellungen.SucheArtikel = False
            Einstellungen.SucheMailbox = False
            Einstellungen.SucheWiedervorlagen = False
            SpeichereKunden("S7-K3", "Quendlinger")
            SpeichereKunden("S7-K4", "Mosbichler")
            SpeichereArtikel("S7-A3", "Quendlinger-Schraube")

            Dim F = Startseite()
            F.CheckBox_nurLieferanten.Checked = False
            F.txt_Suche.Text = "Quendlinger"
            Enter(F.txt_Suche)
            CollectionAssert.AreEqual({"S7-K3"}, Nummern(F.ListView_Kunden))
            ' Artikel sind nicht gewählt: ihre Liste bleibt ohne den Treffer.
            CollectionAssert.DoesNotContain(Nummern(F.ListView_Artikel), "S7-A3")

            ' Unter drei Zeichen sucht ENTER nicht.
            F.txt_Suche.Text = "Mo"
            Enter(F.txt_Suche)
            Assert.AreEqual("Quendlinger", GlobalSuchString)
            CollectionAssert.AreEqual({"S7-K3"}, Nummern(F.ListView_Kunden))

            ' "Suche zurücksetzen" zeigt wieder alle Kunden und den Hinweistext.
            Testumgebung.Klicke(F.PictureBox4)
            Assert.AreEqual("", GlobalSuchString)
            StringAssert.StartsWith("Volltextsuche", F.txt_Suche.Text)
            CollectionAssert.IsSubsetOf({"S7-K3", "S7-K4"}, Nummern(F.ListView_Kunden))
        Finally
            ' Eine stehende Suche filterte auch die Listen anderer Tests (GlobalSuchString).
            Testumgebung.Klicke(Global.TelreNo.My.MyProject.Forms.frm_Hauptform.PictureBox4)
            Einstellungen.SucheAuftraege = Alt(0)
            Einstellungen.SucheKunden = Alt(1)
            Einstellungen.SucheArtikel = Alt(2)
            Einstellungen.SucheMailbox = Alt(3)
            Einstellungen.SucheWiedervorlagen = Alt(4)
        End Try
    End Sub

    <Test>
    Public Sub Volltextsuche_OhneTrefferZeigtExterneListen()
        Dim AltListe = Einstellungen.CSVListe1
        Dim Liste = Path.Combine(Testumgebung.Datenordner, "S7_extern.csv")
        File.WriteAllLines(Liste, {"Nummer;Name", "4711;Plattenwerk Kranzlgruber", "4712;Sonstwer"})
        Try
            Einstellungen.CSVListe1 = Liste
            Dim F = Startseite()
            F.txt_Suche.Text = "Kranzlgruber"
            Enter(F.txt_Suche)
            Assert.IsTrue(F.Panel_ExterneSuche.Visible)
            Assert.AreEqual(1, F.ListView_ExterneSuche.Items.Count)
            Assert.AreEqual("4711", F.ListView_ExterneSuche.Items(0).SubItems(1).Text)
            ' Schließen führt zurück zur Startseite.
            Testumgebung.Klicke(F.btn_ExterneSucheSchliessen)
            Assert.IsFalse(F.Panel_ExterneSuche.Visible)
            Assert.IsTrue(F.Panel1.Visible)
        Finally
            Testumgebung.Klicke(Global.TelreNo.My.MyProject.Forms.frm_Hauptform.PictureBox4)
            Einstellungen.CSVListe1 = AltListe
        End Try
    End Sub

    <Test>
    Public Sub Praesentationsmodus_VerbirgtZahlenUndBleibtFuerRechte2()
        Dim AltBenutzer = AktuellerBenutzer
        Dim F = Startseite()
        Try
            Einstellungen.Praesentationsmodus = False
            F.CheckBox_Präsentationsmodus.Checked = False
            Testumgebung.Klicke(F.CheckBox_Präsentationsmodus)
            Assert.IsTrue(Einstellungen.Praesentationsmodus)
            Assert.IsFalse(F.Panel5.Visible)
            CollectionAssert.DoesNotContain(Spalten(F.listview_Auftraege), "Erlös")
            CollectionAssert.DoesNotContain(Spalten(F.ListView_Kunden), "Umsatz")
            CollectionAssert.DoesNotContain(Spalten(F.ListView_Artikel), "EK")

            ' Benutzer mit Rechte 2 können den Modus nicht verlassen.
            AktuellerBenutzer = Enumerable.Range(1, 99).First(Function(i) Mitarbeiter(i).Rechte = 2)
            Testumgebung.Klicke(F.CheckBox_Präsentationsmodus)
            Assert.IsTrue(F.CheckBox_Präsentationsmodus.Checked)
            Assert.IsTrue(Einstellungen.Praesentationsmodus)

            AktuellerBenutzer = AltBenutzer
            Testumgebung.Klicke(F.CheckBox_Präsentationsmodus)
            Assert.IsFalse(Einstellungen.Praesentationsmodus)
            Assert.IsTrue(F.Panel5.Visible)
            CollectionAssert.Contains(Spalten(F.listview_Auftraege), "Erlös")
        Finally
            AktuellerBenutzer = AltBenutzer
            Einstellungen.Praesentationsmodus = False
            F.CheckBox_Präsentationsmodus.Checked = False
        End Try
    End Sub

    <Test>
    Public Sub Prognose_ZaehltOffeneRechnungenMitErloes()
        Dim F = Startseite()
        Testumgebung.Klicke(F.btn_Panel5Aktualisieren)
        Dim Vorher = CDbl(F.lbl_aktuellerUmsatz.Text)
        Dim ErloesVorher = CDbl(F.lbl_SummeErloese.Text)
        SpeichereRechnung("S7-RE2", "Prognosekunde", 250, 100)
        Testumgebung.Klicke(F.btn_Panel5Aktualisieren)
        Assert.AreEqual(Vorher + 250, CDbl(F.lbl_aktuellerUmsatz.Text), 0.001)
        Assert.AreEqual(ErloesVorher + 100, CDbl(F.lbl_SummeErloese.Text), 0.001)
        Assert.AreEqual(Year(Now).ToString, F.lbl_heuer.Text)
    End Sub

    <Test>
    Public Sub Fenster_LegtPanelsNeuUndMerktSichPlatzUndGroesse()
        Dim F = Startseite()
        F.WindowState = FormWindowState.Normal
        F.SetBounds(40, 30, 1400, 850)
        ' SizeChanged legt die Panels auf die neue Breite.
        Assert.AreEqual(F.ClientSize.Width - 230, F.Panel1.Width)
        Assert.AreEqual(F.ClientSize.Width - 230, F.Panel5.Width)
        F.Close()
        Assert.AreEqual(40, Einstellungen.FensterPositionX)
        Assert.AreEqual(1400, Einstellungen.FensterBreite)
        Assert.IsFalse(Einstellungen.Programmistgestartet)

        Einstellungen.ExpandPanel4 = False
        Einstellungen.ExpandPanel3 = True
        Dim Neu = Global.TelreNo.My.MyProject.Forms.frm_Hauptform
        Neu.Show()
        Assert.AreEqual(New Drawing.Rectangle(40, 30, 1400, 850), Neu.Bounds)
        Assert.AreEqual(60, Neu.Panel4.Height)
        Assert.AreEqual(122, Neu.Panel3.Height)
        Assert.IsTrue(Neu.Panel1.Visible)
    End Sub

End Class
