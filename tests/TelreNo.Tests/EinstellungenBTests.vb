' Einstellungsfenster Teil B über seine eigenen Handler: Datensicherung, CSV-Import und Fiscalmodul
' (gegen den EFSTA-Stand-in stubs/EfstaRegister auf 127.0.0.1:5618, den der Code fest anspricht).
Public Class EinstellungenBTests

    ''' <summary>
    ''' This is the one settings window shared by all tests. The fiscal settings test replaces it
    ''' with a new instance.
    ''' </summary>
    Private E As frm_Einstellungen
    ''' <summary>
    ''' Set only when StarteRegister launches the process itself. It stays Nothing when something
    ''' was already listening, so StoppeRegister leaves that listener alone.
    ''' </summary>
    Private Register As Process
    ''' <summary>
    ''' A per-run temporary folder for backups, CSV files, PDFs and exports, deleted recursively at
    ''' teardown.
    ''' </summary>
    Private Ordner As String

    <OneTimeSetUp>
    Public Sub Vorbereiten()
        Testumgebung.StarteDialogWaechter()
        Ordner = Path.Combine(Path.GetTempPath(), "TelreNoESB_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Ordner)
        ' The My.Forms default instance is created on first access and again after it has been
        ' closed. The fiscal test relies on this to get a freshly loaded window.
        E = Global.TelreNo.My.MyProject.Forms.frm_Einstellungen
        E.Show()
    End Sub

    <OneTimeTearDown>
    Public Sub Schliessen()
        ' The register process is stopped before the window closes, and the fiscal flag is cleared
        ' so that later fixtures do not reach for the register.
        StoppeRegister()
        E.Close()
        Testumgebung.Einstellungen.EFSTA_Aktiv = False
        Directory.Delete(Ordner, True)
    End Sub

    <SetUp>
    Public Sub JedesMal()
        ' Every confirmation is answered with Yes by default. Meldungen is cleared so that
        ' Contains checks see only this test's messages.
        Testumgebung.Antwort = DialogResult.Yes
        Testumgebung.Meldungen.Clear()
        Testumgebung.Einstellungen.EFSTA_IP = "127.0.0.1"
        Testumgebung.Einstellungen.EFSTA_Kassennummer = "ESB"
        Testumgebung.Einstellungen.UseInternPDFViewer = False
    End Sub

    ''' <summary>
    ''' Any successful TCP connect counts as an answer, whatever program is listening, and any
    ''' exception counts as unreachable.
    ''' </summary>
    Private Function RegisterAntwortet() As Boolean
        Try
            Using Verbindung As New System.Net.Sockets.TcpClient("127.0.0.1", 5618)
                Return True
            End Using
        Catch
            Return False
        End Try
    End Function

    Private Sub StarteRegister()
        If RegisterAntwortet() Then Return
        ' The path climbs five levels from the test output folder to the repository root, and the
        ' program is launched through mono with the port as its argument.
        Dim Exe As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../../stubs/EfstaRegister/bin/Debug/net48/EfstaRegister.exe"))
        Assert.IsTrue(File.Exists(Exe), "EFSTA-Stand-in nicht gebaut: " & Exe)
        Register = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ 5618") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Polls up to 50 times at 100 ms intervals, about 5 seconds, before failing the test.
        For i As Integer = 1 To 50
            If RegisterAntwortet() Then Return
            Thread.Sleep(100)
        Next
        Assert.Fail("EFSTA-Stand-in antwortet nicht auf 127.0.0.1:5618")
    End Sub

    Private Sub StoppeRegister()
        If Register Is Nothing Then Return
        ' Kills the process only if it is still running, then waits up to 5 seconds so the port is
        ' released before the next probe. The unreachable-register test depends on that.
        If Not Register.HasExited Then Register.Kill()
        Register.WaitForExit(5000)
        Register = Nothing
    End Sub

    ' Wie unter Application.Run laufen ProgressChanged und RunWorkerCompleted auf dem Fensterthread; ohne
    ' diesen Kontext liefen sie auf dem Threadpool und zeichneten dort Fenster (Heap-Fehler unter Mono).
    Private Class Fensterkontext
        Inherits SynchronizationContext

        ''' <summary>
        ''' The window whose message loop runs every posted callback.
        ''' </summary>
        Private ReadOnly Fenster As Control

        Public Sub New(Fenster As Control)
            Me.Fenster = Fenster
        End Sub

        ''' <summary>
        ''' Post queues the callback onto the window thread with BeginInvoke. Send is not
        ''' overridden, so it keeps the base behaviour of running on the calling thread.
        ''' </summary>
        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            Fenster.BeginInvoke(d, state)
        End Sub
    End Class

    ''' <summary>
    ''' Each call writes a uniquely named file in the fixture folder. UTF-8 keeps the umlaut in
    ''' "Söhne" intact.
    ''' </summary>
    Private Function SchreibeCSV(Zeilen As String()) As String
        Dim Datei As String = Path.Combine(Ordner, Guid.NewGuid().ToString("N") & ".csv")
        File.WriteAllLines(Datei, Zeilen, System.Text.Encoding.UTF8)
        Return Datei
    End Function

    <Test>
    Public Sub Datensicherung_SchreibtZipDesDatenordnersOhnePdfOrdner()
        ' The backup target is the fixture folder. A marker file placed in the data pdf folder
        ' proves that folder is left out of the archive.
        Testumgebung.Einstellungen.DatensicherungsPfad = Ordner
        File.WriteAllText(Path.Combine(TelreNo_DatenOrdner, "pdf", "ESB_nicht_sichern.pdf"), "x")
        Dim Kontext = SynchronizationContext.Current
        ' While this context is installed, the worker's events are posted to the window. The
        ' previous context is restored in Finally even if the click throws.
        SynchronizationContext.SetSynchronizationContext(New Fensterkontext(E))
        Try
            Testumgebung.Klicke(E.btn_Datensicherung)
            Dim Uhr = Stopwatch.StartNew()
            ' Posted callbacks run only when DoEvents pumps messages, so the loop pumps while the
            ' worker is busy, up to 60 seconds. The final DoEvents drains the completion callback
            ' posted as the worker finishes.
            Do While BGW_Datensicherung.IsBusy And Uhr.Elapsed.TotalSeconds < 60
                Application.DoEvents()
                Thread.Sleep(50)
            Loop
            Application.DoEvents()
        Finally
            SynchronizationContext.SetSynchronizationContext(Kontext)
        End Try
        ' The expected name is built from the machine name and the current short date, so a backup
        ' that crosses midnight would not be found under it.
        Dim Zip As String = Path.Combine(Ordner, "ERP2_Sicherung_" & Environment.MachineName & "_" & Now.ToShortDateString & ".zip")
        Assert.IsTrue(File.Exists(Zip), DatenSicherungsMeldungen)
        Using Archiv = System.IO.Compression.ZipFile.OpenRead(Zip)
            ' Backslashes are normalised so entry names compare equal whichever separator the
            ' archive used.
            Dim Namen = Archiv.Entries.Select(Function(a) a.FullName.Replace("\", "/")).ToList()
            CollectionAssert.Contains(Namen, "Kunden_DB.erp2")
            CollectionAssert.Contains(Namen, "Fiscal_DB.erp2")
            Assert.IsFalse(Namen.Any(Function(n) n.ToLower.StartsWith("pdf/")), String.Join(", ", Namen))
        End Using
        Assert.AreEqual("Datensicherung abgeschlossen!", DatenSicherungsMeldungen)
    End Sub

    <Test>
    Public Sub Datensicherung_OhneSicherungspfad_StartetNicht()
        ' The subfolder does not exist, so the click has to refuse before the worker starts.
        Testumgebung.Einstellungen.DatensicherungsPfad = Path.Combine(Ordner, "fehlt")
        Testumgebung.Klicke(E.btn_Datensicherung)
        Assert.IsFalse(BGW_Datensicherung.IsBusy)
        CollectionAssert.Contains(Testumgebung.Meldungen, "Sicherungspfad fehlt")
    End Sub

    <Test>
    Public Sub CSVImport_DreiKunden_ZuordnungPerListeUndFehlendeSpalteBleibtLeer()
        Dim Kennung As String = "ESBK" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Testumgebung.Klicke(E.btn_importexport)
        E.ComboBox_Trennzeichen.Text = "auto"
        ' The second row quotes a field containing the separator, which must stay one value. The
        ' third row ends before the Stadt column.
        E.LeseCSVImportDatei(SchreibeCSV({"Kundennummer;Vorname;Nachname;PLZ;Stadt",
                                         Kennung & "1;Anna;""Huber; Söhne"";1010;Wien",
                                         Kennung & "2;Bernd;Berger;8010;Graz",
                                         Kennung & "3;Eva;Maier;4020"}), 1)
        ' The list holds one item per header column, five in all.
        Assert.AreEqual(5, E.ListView_CSVImport.Items.Count)
        ' The PLZ header is mapped to Postleitzahl automatically, while Stadt gets no automatic
        ' mapping.
        Assert.AreEqual("Postleitzahl", E.ListView_CSVImport.Items(3).SubItems(2).Text, "PLZ wird Postleitzahl")
        Assert.AreEqual("", E.ListView_CSVImport.Items(4).SubItems(2).Text, "Stadt ist nicht zugeordnet")
        ' Zuordnung wie ein Benutzer: Spalte wählen, internes Feld eintragen, nächste Spalte wählen
        E.ListView_CSVImport.Items(4).Selected = True
        Assert.AreEqual("Stadt", E.TextBox_DatenfelderExtern.Text)
        E.ComboBox_DatenfelderIntern.Text = "Ort"
        E.ListView_CSVImport.Items(0).Selected = True
        Assert.AreEqual("Ort", E.ListView_CSVImport.Items(4).SubItems(2).Text)

        Testumgebung.Klicke(E.btn_DatenImportieren)
        CollectionAssert.Contains(Testumgebung.Meldungen, "CSV Import")
        LadeEinzelKundenInfo(Kennung & "1")
        Assert.AreEqual("Huber; Söhne", AktuellerKunde(1).Nachname)
        Assert.AreEqual("Wien", AktuellerKunde(1).Ort)
        LadeEinzelKundenInfo(Kennung & "2")
        Assert.AreEqual("Graz", AktuellerKunde(1).Ort)
        LadeEinzelKundenInfo(Kennung & "3")
        Assert.AreEqual("Maier", AktuellerKunde(1).Nachname)
        Assert.AreEqual("4020", AktuellerKunde(1).Postleitzahl)
        ' A value missing from a short line leaves the field empty instead of failing the import.
        Assert.AreEqual("", AktuellerKunde(1).Ort)
    End Sub

    <Test>
    Public Sub CSVImport_DreiArtikel_KommaUndPunktAlsDezimalzeichen_OhneNummerNeueNummern()
        Dim Kennung As String = "ESBA" & Guid.NewGuid().ToString("N").Substring(0, 6)
        E.ComboBox_Trennzeichen.Text = "auto"
        ' The comma separator is detected automatically. The quoted "1.234,50" is read with a dot
        ' for thousands and a comma for decimals, giving 1234.5, while the unquoted "3.99" is read
        ' with a dot for decimals. The third row has no article number.
        E.LeseCSVImportDatei(SchreibeCSV({"Artikelnummer,Bezeichnung,Preis,Steuersatz",
                                         Kennung & "1,Hammer " & Kennung & ",""1.234,50"",20",
                                         Kennung & "2,Zange " & Kennung & ",3.99,10",
                                         ",Ohne Nummer " & Kennung & ",7,20"}), 2)
        Testumgebung.Klicke(E.btn_DatenImportieren)
        LadeEinzelArtikelInfo(Kennung & "1", "")
        Assert.AreEqual(1234.5, AktuellerArtikel(1).VK.Einzelpreis, 0.001)
        ' An imported article without a unit gets "Stück".
        Assert.AreEqual("Stück", AktuellerArtikel(1).Einheit)
        LadeEinzelArtikelInfo(Kennung & "2", "")
        Assert.AreEqual(3.99, AktuellerArtikel(1).VK.Einzelpreis, 0.001)
        Assert.AreEqual(10.0, AktuellerArtikel(1).Steuersatz, 0.001)
        ' All three descriptions contain the prefix, so loading by description returns 3 only if
        ' the row without a number was also saved.
        LadeArtikelDatenbankFuerArtikelliste(Kennung, "bezeichnung")
        Assert.AreEqual(3, MaxArtikelGeladen, "alle drei gespeichert, der ohne Nummer mit einer neuen")
    End Sub

    <Test>
    Public Sub Shop24JSONExport_NurFreigegebeneWebartikel()
        Dim Kennung As String = "ESBJ" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The three articles are web-enabled, not web-enabled, and web-enabled but locked. Only
        ' the first may appear in the export.
        For Each Artikel In {New With {.Nr = "W", .Web = 1, .Gesperrt = 0}, New With {.Nr = "N", .Web = 0, .Gesperrt = 0}, New With {.Nr = "G", .Web = 1, .Gesperrt = 1}}
            AktuellerArtikel(1) = New ArtikelStructure With {.Artikelnummer = Kennung & Artikel.Nr, .Bezeichnung = "Artikel " & Kennung, .Web = Artikel.Web, .gesperrt = Artikel.Gesperrt}
            AktuellerArtikel(1).VK.Einzelpreis = 12.5
            SpeichereAktuellenArtikel()
        Next
        Dim Desktop As String = Path.Combine(Ordner, "Desktop")
        ' Under Mono the desktop folder follows XDG_DESKTOP_DIR, so the export lands in the
        ' fixture folder. The variable is cleared again in Finally.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
        Try
            Testumgebung.Klicke(E.Button_Shop24JSONExport)
            Dim Json As String = File.ReadAllText(Path.Combine(Desktop, "TelreNo_Shop24_Artikelexport.json"))
            StringAssert.StartsWith("[{", Json)
            ' This exact fragment checks the field order, the empty short text and that the price
            ' 12.5 is written with a dot.
            StringAssert.Contains("{""artikelnummer"":""" & Kennung & "W"",""bezeichnung"":""Artikel " & Kennung & """,""kurztext"":"""",""preis"":12.5,", Json)
            StringAssert.DoesNotContain(Kennung & "N", Json)
            StringAssert.DoesNotContain(Kennung & "G", Json)
        Finally
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
        End Try
    End Sub

    <Test>
    Public Sub Etikettenvorschau_ZeigtArtikel_BruttoSchalterSchreibtEinstellung()
        Dim Kennung As String = "ESBE" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' A net price of 12.5 at 20 % tax gives a gross label of 15,00 (12.5 × 1.2), and the net
        ' label shows 12,50.
        AktuellerArtikel(1) = New ArtikelStructure With {.Artikelnummer = Kennung, .Bezeichnung = "Etikett " & Kennung, .Steuersatz = 20}
        AktuellerArtikel(1).VK.Einzelpreis = 12.5
        SpeichereAktuellenArtikel()
        LadeArtikelDatenbankFuerArtikelliste("", "bezeichnung")
        Dim Pdf As String = Path.Combine(Ordner, Kennung & ".pdf")
        Testumgebung.Klicke(E.btn_etiketten)
        Try
            E.ComboBox_Etikettenlayout.Text = "1 Barcode, Preis, Text, 30 * 60 mm"
            E.ComboBox_EtikettenArtikelFuerVorschau.Text = "Etikett " & Kennung
            ' Unchecking first makes the click below switch the box on, whatever setting was saved
            ' before.
            E.CheckBox_Etikettenbrutto.Checked = False
            Testumgebung.Klicke(E.CheckBox_Etikettenbrutto)
            Assert.IsTrue(Testumgebung.Einstellungen.EtikettenBrutto)
            Assert.AreSame(E.Panel_Etikettendrucker, VPEReport.Parent)
            VPEReport.WriteDoc(Pdf)
            ' Code page 28591 maps each byte to one character, so text literals in the PDF,
            ' written in parentheses, can be searched.
            StringAssert.Contains("(15,00)", File.ReadAllText(Pdf, System.Text.Encoding.GetEncoding(28591)))
            StringAssert.Contains(Kennung, File.ReadAllText(Pdf, System.Text.Encoding.GetEncoding(28591)))

            Testumgebung.Klicke(E.CheckBox_Etikettenbrutto)
            Assert.IsFalse(Testumgebung.Einstellungen.EtikettenBrutto)
            VPEReport.WriteDoc(Pdf)
            StringAssert.Contains("(12,50)", File.ReadAllText(Pdf, System.Text.Encoding.GetEncoding(28591)))
        Finally
            ' Schließen gäbe den gemeinsamen VPEReport mit dem Fenster frei (im Programm öffnet ShowDialog es nur)
            E.Panel_Etikettendrucker.Controls.Remove(VPEReport)
        End Try
    End Sub

    <Test>
    Public Sub Fiscaleinstellungen_NeuesFensterZeigtSieUndUeberschreibtSieNicht()
        ' The settings are written before a new window is created. The reopened window must
        ' display them, and loading must not write the box values back over them.
        Testumgebung.Einstellungen.EFSTA_Kassennummer = "ESBX"
        Testumgebung.Einstellungen.EFSTA_Aktiv = True
        Try
            E.Close()
            E = Global.TelreNo.My.MyProject.Forms.frm_Einstellungen
            E.Show()
            Assert.AreEqual("ESBX", Testumgebung.Einstellungen.EFSTA_Kassennummer)
            Assert.AreEqual("ESBX", E.TextBox_Kassennummer.Text)
            Assert.AreEqual("127.0.0.1", E.TextBox_EFSTA_IP.Text)
            Assert.IsTrue(E.CheckBox_EFSTAverwenden.Checked)
            Assert.IsTrue(E.btn_statetest.Enabled)
            ' Editing the box writes straight through to the settings, without a save step.
            E.TextBox_Kassennummer.Text = "ESBY"
            Assert.AreEqual("ESBY", Testumgebung.Einstellungen.EFSTA_Kassennummer)
        Finally
            Testumgebung.Einstellungen.EFSTA_Aktiv = False
        End Try
    End Sub

    <Test>
    Public Sub Registerpruefung_ZeigtZustandDesRegisters()
        StarteRegister()
        Testumgebung.Klicke(E.btn_importexport)
        Testumgebung.Klicke(E.btn_statetest)
        CollectionAssert.Contains(Testumgebung.Meldungen, "EFSTA Register")
        ' These globals are filled from the register's state reply, so the company name is the one
        ' the register program reports.
        Assert.AreEqual("EfstaRegister Stand-in", EFSTA_STATE_Company)
        Assert.AreNotEqual("", EFSTA_STATE_RNcloud)
    End Sub

    <Test>
    Public Sub Nullbeleg_LandetInFiscalDB_PdfMitCode_AusgabefensterZeigtGesendetesUndEmpfangenes()
        StarteRegister()
        Testumgebung.Einstellungen.EFSTA_StatusFensterAnzeigen = True
        ' Deleting the file first makes the existence check below prove that this run wrote it.
        Dim Pdf As String = Path.Combine(TelreNo_DatenOrdner, "pdf", "Barbeleg_Nullbeleg ()_" & Now.ToShortDateString & ".pdf")
        If File.Exists(Pdf) Then File.Delete(Pdf)
        ' Reads the next free receipt number before the click, and the zero receipt must be stored
        ' under exactly that number.
        Dim Nummer As Long = GetEFSTADatenbankNeuenEintrag()
        Try
            Testumgebung.Klicke(E.btn_Nullbeleg)
            LadeFiscalBelege("")
            Assert.AreEqual(Nummer, FiscalBelege(1).BarBelegNummer)
            Assert.AreEqual("Nullbeleg-" & Nummer.ToString, FiscalBelege(1).Auftragsnummer)
            ' The code begins with the register prefix, the cash register id ESB and the receipt
            ' name, and the rest varies per reply.
            StringAssert.StartsWith("_R1-AT0_ESB_Nullbeleg-" & Nummer.ToString & "_", FiscalBelege(1).EFSTA_Code)
            StringAssert.StartsWith("Kasse ESB Beleg", FiscalBelege(1).EFSTA_Label)
            Assert.AreEqual(0.0, FiscalBelege(1).Betrag)
            ' The list shows the newest receipt at the top.
            Assert.AreEqual(Nummer.ToString, E.ListView_Fiscalbelege.Items(0).SubItems(1).Text, "neuer Beleg oben in der Liste")
            ' Nachdruck per Doppelklick auf den Beleg
            Testumgebung.Klicke(E.btn_Fiscalmodul)
            E.ListView_Fiscalbelege.Items(0).Selected = True
            Testumgebung.DoppelKlicke(E.ListView_Fiscalbelege)
            ' A reprint is named after the receipt with "Nachdruck" in front, and its PDF must
            ' carry the stored code as a text literal.
            Dim Nachdruck As String = Path.Combine(TelreNo_DatenOrdner, "pdf", "Barbeleg_Nachdruck Nullbeleg-" & Nummer.ToString & "_" & Now.ToShortDateString & ".pdf")
            Assert.IsTrue(File.Exists(Nachdruck), Nachdruck)
            StringAssert.Contains("(_R1-AT0_ESB_Nullbeleg-" & Nummer.ToString, File.ReadAllText(Nachdruck, System.Text.Encoding.GetEncoding(28591)))

            Assert.IsTrue(File.Exists(Pdf), Pdf)
            Dim Inhalt As String = File.ReadAllText(Pdf, System.Text.Encoding.GetEncoding(28591))
            StringAssert.Contains("Kassen-ID: ESB", Inhalt)
            StringAssert.Contains("Belegnummer: " & Nummer.ToString, Inhalt)
            StringAssert.Contains("_R1-AT0_ESB", Inhalt)

            ' With the status window setting on, the output window is shown with the outgoing XML
            ' and the received reply.
            Assert.IsTrue(Global.TelreNo.My.MyProject.Forms.frm_EFSTA_Ausgabefenster.Visible)
            StringAssert.Contains("OUTGOING XML:", Global.TelreNo.My.MyProject.Forms.frm_EFSTA_Ausgabefenster.RichTextBox1.Text)
            StringAssert.Contains("TN='Nullbeleg-" & Nummer.ToString & "'", Global.TelreNo.My.MyProject.Forms.frm_EFSTA_Ausgabefenster.RichTextBox1.Text)
            StringAssert.Contains("RECEIVE:", Global.TelreNo.My.MyProject.Forms.frm_EFSTA_Ausgabefenster.RichTextBox1.Text)
        Finally
            Testumgebung.Einstellungen.EFSTA_StatusFensterAnzeigen = False
            ' The output window is closed in Finally so it does not stay open for other tests.
            Global.TelreNo.My.MyProject.Forms.frm_EFSTA_Ausgabefenster.Close()
        End Try
    End Sub

    <Test>
    Public Sub FuenfBelegeHintereinander_ErreichenAlleDasRegister()
        StarteRegister()
        ' Five sends in a row must each return "OK", and none may report the service as
        ' unreachable.
        For i As Integer = 1 To 5
            Assert.AreEqual("OK", SendEFSTA_V2("<Tra><ESR D='2026-01-01T00:00:00' TT='ESB' TN='Folge" & i & "'></ESR></Tra>"), "Beleg " & i)
        Next
        CollectionAssert.DoesNotContain(Testumgebung.Meldungen, "EFSTA Webservice nicht erreichbar!")
    End Sub

    <Test>
    Public Sub DEPExportUndRegistersicherung_SchreibenIhreDateien()
        StarteRegister()
        Dim Ziel As String = Path.Combine(Ordner, "DEP")
        Directory.CreateDirectory(Ziel)
        EfstaDEPExport(Ziel)
        ' The export file is named after the register id and today's date in yyyyMMdd form.
        Dim Dep As String = Path.Combine(Ziel, "DEP_ESB_" & Now.ToString("yyyyMMdd") & ".json")
        Assert.IsTrue(File.Exists(Dep), String.Join(", ", Directory.GetFiles(Ziel)))
        StringAssert.StartsWith("{""Belege"":[", File.ReadAllText(Dep))

        ' The state query has to run first, because the backup file name is built from
        ' EFSTA_STATE_RNcloud.
        GetEFSTA_STATE_V2()
        EFSTABackupV2(Ziel)
        Using Archiv = System.IO.Compression.ZipFile.OpenRead(Path.Combine(Ziel, EFSTA_STATE_RNcloud & ".ESB_Backup.zip"))
            ' Single() fails unless the archive holds exactly one entry.
            Assert.AreEqual("Belege.json", Archiv.Entries.Single().FullName)
        End Using
    End Sub

    <Test>
    Public Sub RegisterNichtErreichbar_ERRORUndAusfallLabel_NullbelegWirdNichtGespeichert()
        StoppeRegister()
        ' If something still answers after the process is stopped, the failure path cannot be
        ' tested, so the test is skipped.
        If RegisterAntwortet() Then Assert.Ignore("Port 5618 ist von einem anderen Prozess belegt")
        ' With nothing listening, the send returns "ERROR" and sets the failure label, an ER002
        ' warning and an empty code.
        Assert.AreEqual("ERROR", SendEFSTA_V2("<Tra><ESR D='2026-01-01T00:00:00' TT='ESB' TN='X'></ESR></Tra>"))
        Assert.AreEqual("Sicherheitseinrichtung ausgefallen", EFSTA_TRAC_Label)
        StringAssert.StartsWith("ER002", EFSTA_TRAC_Warning)
        Assert.AreEqual("", EFSTA_TRAC_Code)
        CollectionAssert.Contains(Testumgebung.Meldungen, "EFSTA Webservice nicht erreichbar!")

        Dim Nummer As Long = GetEFSTADatenbankNeuenEintrag()
        Testumgebung.Klicke(E.btn_Nullbeleg)
        ' An unchanged next number means the zero receipt was not stored.
        Assert.AreEqual(Nummer, GetEFSTADatenbankNeuenEintrag(), "kein Beleg gespeichert")

        ' Auch die Registersicherung meldet, dass sie nichts schreiben konnte.
        EFSTABackupV2(Ordner)
        CollectionAssert.Contains(Testumgebung.Meldungen, "EFR Backup")
    End Sub

    <Test>
    Public Sub SignaturkarteAusgefallen_NeustartOhneAntwort_BelegBleibtSigniert()
        StoppeRegister()
        ' The HttpListener takes the register's port. If the port is busy, Start throws and the
        ' test is skipped.
        Dim Dienst As New System.Net.HttpListener
        Dienst.Prefixes.Add("http://127.0.0.1:5618/")
        Try
            Dienst.Start()
        Catch ex As System.Net.HttpListenerException
            Assert.Ignore("Port 5618 ist belegt")
        End Try
        Dim Code As String = "_R1-AT0_ESB_Ausfall"
        ' Der Beleg wird mit ausgefallener Signaturkarte verzeichnet; beim Neustart bricht der Dienst die Verbindung ab.
        Dienst.GetContextAsync().ContinueWith(Sub(t)
                                                  Dim Daten = System.Text.Encoding.UTF8.GetBytes("<TraC><Result RC=""OK""/><Fis><Code>" & Code & "</Code><Tag>Sicherheitseinrichtung ausgefallen</Tag></Fis></TraC>")
                                                  t.Result.Response.OutputStream.Write(Daten, 0, Daten.Length)
                                                  t.Result.Response.Close()
                                                  Dienst.GetContext().Response.Abort()
                                              End Sub)
        Try
            ' Even though the second exchange is aborted, the send still returns "OK" and keeps
            ' the code and label from the first reply, while reporting the unreachable signature
            ' card.
            Assert.AreEqual("OK", SendEFSTA_V2("<Tra><ESR D='2026-01-01T00:00:00' TT='ESB' TN='Ausfall'></ESR></Tra>"))
            CollectionAssert.Contains(Testumgebung.Meldungen, "Signaturkarte nicht erreichbar")
            Assert.AreEqual(Code, EFSTA_TRAC_Code)
            Assert.AreEqual("Sicherheitseinrichtung ausgefallen", EFSTA_TRAC_Label)
        Finally
            ' Closing the listener frees the port for later tests.
            Dienst.Close()
        End Try
    End Sub

End Class
