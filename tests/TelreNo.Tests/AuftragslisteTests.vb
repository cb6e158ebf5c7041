' Auftragsliste, Belegansicht und Ausgabe: Filter, Weiterführen in eine andere Belegart,
' Status, Mailversand mit PDF-Anlage. Eigene Aufträge mit der Kennung dieses Laufs.
Public Class AuftragslisteTests
    Inherits HauptfensterTests

    ''' <summary>
    ''' The prefix is built from the time of day down to milliseconds, so this run's order numbers
    ''' differ from numbers that earlier runs left in the shared database. It is Shared, so the four
    ''' instance fields below all use the same prefix.
    ''' </summary>
    Private Shared ReadOnly Kennung As String = "ALT" & Now.ToString("HHmmssfff")
    ''' <summary>
    ''' A and B share the year 2019 but differ in type and archive state, and C is dated today. D
    ''' gets its own order so the status test can change it without touching the orders the filter
    ''' tests rely on.
    ''' </summary>
    Private ReadOnly A As String = Kennung & "A"   ' Rechnung 2019, offen
    Private ReadOnly B As String = Kennung & "B"   ' Lieferschein 2019, archiviert
    Private ReadOnly C As String = Kennung & "C"   ' Rechnung heute, offen
    Private ReadOnly D As String = Kennung & "D"   ' Rechnung heute, offen (Status)

    ''' <summary>
    ''' This runs once for the fixture, so every test works on the same four stored orders. Of
    ''' these, the status test changes only D.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub Vorbereiten()
        LegeAuftragAn(A, 1, #3/15/2019#, 0)
        ' Art 2 with aktiv 1 gives an archived delivery note, while aktiv 0 marks an order as
        ' open, as the filter assertions below show.
        LegeAuftragAn(B, 2, #4/20/2019#, 1)
        LegeAuftragAn(C, 1, Now, 0)
        LegeAuftragAn(D, 1, Now, 0)
    End Sub

    ''' <summary>
    ''' A test that leaves a copy or continuation open would otherwise stop the next test from
    ''' loading another order, which the duplicate test demonstrates.
    ''' </summary>
    <SetUp>
    Public Sub OhneOffenenAuftrag()
        AuftragistOffen = False
    End Sub

    ''' <summary>
    ''' Resets the global editor and list state so that later fixtures start with the list showing
    ''' only open orders.
    ''' </summary>
    <OneTimeTearDown>
    Public Sub Aufraeumen()
        AuftragistOffen = False
        ZeigeNurOffeneAuftraege = True
    End Sub

    ' Ein Auftrag mit zwei Positionen (netto 30, brutto 36), gespeichert wie vom Auftragseditor.
    Private Shared Sub LegeAuftragAn(Nummer As String, Art As Integer, Datum As Date, aktiv As Integer)
        Dim Auftrag As New AuftragsStructure
        With Auftrag
            .Auftragsnummer = Nummer : .Art = Art : .aktiv = aktiv : .steuerbar = 1
            .Auftragsdatum = Datum : .Lieferdatum = Datum : .Faelligkeitsdatum = Datum : .Zahldatum = Datum
            .Firma = "Firma " & Nummer : .Nachname = "Muster" : .Strasse = "Hauptstraße 1" : .PostLeitZahl = "1010" : .Ort = "Wien" : .Land = "Österreich"
            .Email = "kunde@example.test" : .Nettobetrag = 30 : .Bruttobetrag = 36
        End With
        ' The array has two zero-based slots, while dbPosition counts from 1.
        Dim Positionen(1) As AuftragPosStructure
        For p As Integer = 1 To 2
            With Positionen(p - 1)
                .Auftragsnummer = Nummer : .dbPosition = p : .Artikelnummer = "ART" & p : .Artikelbezeichnung = "Schraube " & p
                ' Menge equals the position number, so position 1 is worth 10 and position 2 is
                ' worth 20. That gives the 30 net, plus 20 % tax for 36 gross, matching the header
                ' totals and the "36,00" the mail test looks for.
                .Menge = p : .Einheit = "Stk" : .Preis = 10 : .Normalpreis = 10 : .Steuer = 20
            End With
        Next
        Testumgebung.SpeichereAuftrag(Auftrag, Positionen)
    End Sub

    ''' <summary>
    ''' Returns the text of each list item in display order, which is the order number the tests
    ''' compare against.
    ''' </summary>
    Private Function Nummern() As List(Of String)
        Return F.listview_Auftraege.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).ToList()
    End Function

    ''' <summary>
    ''' Widens the list to all years, all types and all orders so every test order appears, then
    ''' selects exactly the given numbers. Called with no arguments, it deselects everything, which
    ''' the status test uses to trigger the no-selection message.
    ''' </summary>
    Private Sub WaehleAus(ParamArray Auswahl As String())
        F.ComboBox_Auftragsjahr.Text = "alle Jahre"
        F.ComboBox_AuftragsTyp.Text = "alle Aufträge"
        Testumgebung.Klicke(F.btn_alleauftraege)
        For Each l As ListViewItem In F.listview_Auftraege.Items
            l.Selected = Auswahl.Contains(l.Text)
        Next
    End Sub

    <Test>
    Public Sub Liste_FiltertNachJahrTypUndOffenOderAlle()
        Testumgebung.Klicke(F.btn_Auftrag)
        F.ComboBox_Auftragsjahr.Text = "2019"
        F.ComboBox_AuftragsTyp.Text = "alle Aufträge"
        ' With year 2019 and the open filter, A is listed, B is excluded as archived and C is
        ' excluded because it is dated today.
        Testumgebung.Klicke(F.btn_offeneauftraege)
        CollectionAssert.Contains(Nummern(), A)
        CollectionAssert.DoesNotContain(Nummern(), B, "archiviert")
        CollectionAssert.DoesNotContain(Nummern(), C, "anderes Jahr")
        Assert.AreEqual("Offene Aufträge", F.lbl_Auftragtitel.Text)

        ' The all-orders button adds the archived B but keeps the year filter, so C is still
        ' missing.
        Testumgebung.Klicke(F.btn_alleauftraege)
        CollectionAssert.IsSubsetOf({A, B}, Nummern())
        CollectionAssert.DoesNotContain(Nummern(), C)

        F.ComboBox_AuftragsTyp.Text = "Lieferschein"
        ' The type filter now combines with the year filter, and B is the only delivery note.
        Testumgebung.Klicke(F.btn_AuftraegeAktualisieren)
        CollectionAssert.Contains(Nummern(), B)
        CollectionAssert.DoesNotContain(Nummern(), A)

        ' After the search is cleared, C is listed again, so at least the year filter has been
        ' reset.
        Testumgebung.Klicke(F.btn_AuftragssucheLoeschen)
        CollectionAssert.IsSubsetOf({A, B, C}, Nummern())
    End Sub

    <Test>
    Public Sub Weiterfuehren_InLieferschein_UebernimmtPositionenUnterNeuerNummer()
        WaehleAus(A)
        F.InLieferscheinToolStripMenuItem.PerformClick()

        ' AktuellerAuftrag and AuftragsPositionen are used from index 1 throughout these tests.
        Dim Neu As String = AktuellerAuftrag(1).Auftragsnummer
        Assert.AreNotEqual(A, Neu)
        Assert.AreEqual(2, AktuellerAuftrag(1).Art)
        ' Both flags must be set on the new note, because an open order is what stops later
        ' actions from loading a different one.
        Assert.IsTrue(AuftragIstNeu And AuftragistOffen)
        Assert.IsTrue(F.Panel_NeuerAuftrag.Visible)
        Assert.AreEqual(Now.Date, AktuellerAuftrag(1).Auftragsdatum.Date)
        StringAssert.Contains("aus Rechnung " & A, AktuellerAuftrag(1).Beleghistory)
        Assert.AreEqual(2, F.ListView_AuftragsPosInAuftrag.Items.Count)

        ' gespeichert wie vom Editor: der neue Lieferschein hält die Positionen, die Rechnung bleibt
        SpeichereAuftragUndPositionen(Neu)
        ' Reloading the new number returns a delivery note with both positions, and reloading A
        ' shows it is still an invoice. The continuation therefore copies the order rather than
        ' converting it.
        LadeAuftragUndPositionen(Neu)
        Assert.AreEqual(2, AktuellerAuftrag(1).Art)
        Assert.AreEqual("Schraube 2", AuftragsPositionen(2).Artikelbezeichnung)
        Assert.AreEqual(2, AuftragsPositionen(2).Menge)
        LadeAuftragUndPositionen(A)
        Assert.AreEqual(1, AktuellerAuftrag(1).Art)
    End Sub

    <Test>
    Public Sub Duplizieren_BehaeltArt_UndUeberschreibtKeinenOffenenAuftrag()
        ' Unlike a continuation, a duplicate keeps type 1 and starts with an empty document
        ' history.
        WaehleAus(C)
        F.MenueAuftragDuplizieren.PerformClick()
        Dim Kopie As String = AktuellerAuftrag(1).Auftragsnummer
        Assert.AreNotEqual(C, Kopie)
        Assert.AreEqual(1, AktuellerAuftrag(1).Art)
        Assert.AreEqual("", AktuellerAuftrag(1).Beleghistory)

        ' Solange die Kopie offen ist, lädt weder Weiterführen noch Bearbeiten einen anderen Auftrag.
        Testumgebung.Meldungen.Clear()
        ' AuftragistOffen is still set from the duplicate, so both the continuation and the edit
        ' button only show "Auftrag geöffnet", which makes two messages, and the copy stays
        ' loaded.
        WaehleAus(A)
        F.InRechnungToolStripMenuItem.PerformClick()
        Testumgebung.Klicke(F.btn_auftragbearbeiten)
        Assert.AreEqual(Kopie, AktuellerAuftrag(1).Auftragsnummer)
        Assert.AreEqual(2, Testumgebung.Meldungen.Where(Function(m) m = "Auftrag geöffnet").Count())
    End Sub

    <Test>
    Public Sub Zusammenfuehren_HaengtPositionenAnDenErstenAuftrag()
        ' A is selected first, so it receives C's positions and keeps its own number instead of
        ' becoming a new order.
        WaehleAus(A, C)
        F.ToolStripMenuItem3.PerformClick()
        Assert.AreEqual(A, AktuellerAuftrag(1).Auftragsnummer)
        Assert.IsFalse(AuftragIstNeu)
        Assert.IsTrue(F.Panel_NeuerAuftrag.Visible)
        ' Skip(1) passes over the unused slot 0. The expected values are A's two positions, then
        ' C's two, then an empty fifth slot; appending "" turns an unset description into an empty
        ' string so it compares equal.
        Assert.AreEqual({"Schraube 1", "Schraube 2", "Schraube 1", "Schraube 2", ""}, AuftragsPositionen.Skip(1).Take(5).Select(Function(p) p.Artikelbezeichnung & "").ToArray())
        ' Positions are renumbered in sequence, so C's second position becomes dbPosition 4.
        Assert.AreEqual(4, AuftragsPositionen(4).dbPosition)
    End Sub

    <Test>
    Public Sub Status_NeinFaerbtEin_JaArchiviert_OhneAuswahlNurMeldung()
        WaehleAus(D)
        ' Answering No leaves D marked with aktiv 2, and answering Yes archives it with aktiv 1.
        ' Each click rebuilds the list, so D is selected again before every check. The item's Tag
        ' holds its index into Auftragsliste.
        Testumgebung.Antwort = DialogResult.No
        Testumgebung.Klicke(F.btn_archivieren)
        WaehleAus(D)
        Assert.AreEqual(2, F.listview_Auftraege.SelectedItems.Cast(Of ListViewItem).Select(Function(l) Auftragsliste(CInt(l.Tag)).aktiv).Single())

        Testumgebung.Antwort = DialogResult.Yes
        Testumgebung.Klicke(F.btn_archivieren)
        WaehleAus(D)
        Assert.AreEqual(1, Auftragsliste(CInt(F.listview_Auftraege.SelectedItems(0).Tag)).aktiv)

        Testumgebung.Meldungen.Clear()
        ' With nothing selected, printing and status each show the no-selection message exactly
        ' once, in that order.
        WaehleAus()
        Testumgebung.Klicke(F.btn_AuftragDrucken)
        F.MenueAuftragStatus.PerformClick()
        Assert.AreEqual({"Kein Auftrag ausgewählt", "Kein Auftrag ausgewählt"}, Testumgebung.Meldungen.ToArray())
    End Sub

    <Test>
    Public Sub Mailen_SendetBelegAlsPDFAnlageMitKundePositionenUndSumme()
        ' Account 0 is pointed at a local receiver whose Empfang task completes with the received
        ' message. The Finally block restores the original account even if the click throws.
        Dim Gegenstelle As New SmtpGegenstelle
        Dim Vorher As EmailKontenStruct = EmailKonten(0)
        EmailKonten(0) = New EmailKontenStruct With {.Kontoname = "AL", .EmailAdresse = "buero@example.test", .smtpServer = "127.0.0.1", .smtpPort = Gegenstelle.Port}
        Try
            WaehleAus(A)
            F.MenueAuftragMailen.PerformClick()
        Finally
            EmailKonten(0) = Vorher
        End Try

        Assert.IsTrue(F.Panel_PDFAnsicht.Visible)
        Dim Datei As String = NeueEmailDaten(1).AnlageAutomatisch
        Assert.AreEqual(Path.Combine(Testumgebung.Datenordner, "pdf", "Rechnung_" & A & ".pdf"), Datei)
        ' Code page 1252 maps each byte to one character, so plain text in the PDF stream can be
        ' searched, including "Österreich" and "36,00".
        Dim Inhalt As String = File.ReadAllText(Datei, System.Text.Encoding.GetEncoding(1252))
        For Each Teil In {"Firma " & A, "Schraube 1", "Schraube 2", "Rechnungsbetrag netto", "36,00"}
            StringAssert.Contains(Teil, Inhalt)
        Next

        ' Sending does not finish within the click, so the test waits up to 10 seconds for the
        ' receiver before checking the status text and the raw message.
        Assert.IsTrue(Gegenstelle.Empfang.Wait(10000), "keine Mail angekommen")
        Assert.AreEqual("Email erfolgreich gesendet.", GlobalEmailError)
        StringAssert.Contains("kunde@example.test", Gegenstelle.Empfang.Result)
        StringAssert.Contains("Rechnung_" & A & ".pdf", Gegenstelle.Empfang.Result)
        StringAssert.Contains("Content-Disposition: attachment", Gegenstelle.Empfang.Result)
    End Sub

End Class
