' Mailbox: Senden über NeueEmailSenden, Ordner, Löschen, Archiv und Papierkorb über die Handler des Hauptfensters.
Public Class MailboxTests
    Inherits HauptfensterTests

    ' Öffnet das Verfassen mit einem eigenen Konto (Konto 0 auf den Port) und füllt die Felder.
    Private Sub Verfasse(Port As Integer, An As String, Betreff As String, Optional Anlage As String = "")
        ' Account slot 0 is overwritten with a local SMTP target on the given port. Callers keep
        ' the old entry and put it back in Finally.
        EmailKonten(0) = New EmailKontenStruct With {.Kontoname = "MBX", .EmailAdresse = "absender@example.test", .EmailKlartextName = "Büro MBX", .smtpServer = "127.0.0.1", .smtpPort = Port}
        Testumgebung.Klicke(F.btn_mailbox)
        Testumgebung.Klicke(F.btn_NeueEmailverfassen)
        ' The account is chosen by the same Kontoname, MBX, that was just set in slot 0.
        F.ComboBox_EmailSendeKonto.Text = "MBX"
        F.textbox_NeuEmailan.Text = An
        F.textbox_NeuEmailBetreff.Text = Betreff
        F.RichTextBox_NeueEmail.Text = "Text zu " & Betreff
        F.textbox_Anlage1.Text = Anlage
        ' The attachment is ticked only when a path is given, so an empty Anlage sends without an
        ' attachment.
        F.CheckBox_Anlage1.Checked = Anlage <> ""
    End Sub

    Private Function ZeilenMit(Text As String) As List(Of ListViewItem)
        ' Column index 3 holds the subject. Each test uses a fresh subject from NeueKennung, so
        ' matching on it finds only that test's mails.
        Return F.ListView_Emails.Items.Cast(Of ListViewItem).Where(Function(l) l.SubItems(3).Text = Text).ToList()
    End Function

    Private Sub Ordner(Knopf As Button)
        Testumgebung.Klicke(Knopf)
    End Sub

    ' Legt eine empfangene Mail mit einer Anlage im Posteingang an, wie der Abruf sie speichert.
    Private Function LegeEmailAn(Betreff As String) As String
        ' Loading with an empty filter sets MaxEmailsGeladen to the last used index, so the new
        ' mail goes into the next slot of Emails.
        LadeAlleEmailsOhneBody("")
        Dim i As Integer = MaxEmailsGeladen + 1
        ' Attachements = 1 together with the file written below lets the view show the paper clip
        ' and an attachment entry.
        Emails(i) = New mdl_Email.EmailMessageStructure With {.UniqueID = Testumgebung.NeueKennung("MBX-"), .AbsenderAdresse = "kunde@example.test", .AbsenderName = "Kunde", .Empfaenger = "absender@example.test", .CC = "", .BCC = "", .Betreff = Betreff, .Inhalt = "<p>Hallo</p>", .Attachements = 1, .ErhaltenAm = Now, .MailOrdner = "Posteingang", .VerknuepfterAuftrag = "", .VerknuepfterKunde = ""}
        SchreibeNeueEmailKomplett(i)
        ' The file is named UniqueID plus "_liste.txt". Forwarding sends it as liste.txt, and
        ' emptying the recycle bin must delete it.
        File.WriteAllText(Path.Combine(Testumgebung.Datenordner, "MailAttachements", Emails(i).UniqueID & "_liste.txt"), "x")
        Return Emails(i).UniqueID
    End Function

    <Test>
    Public Sub Senden_MitAnlage_KommtAnUndLiegtInGesendete()
        Dim Betreff As String = Testumgebung.NeueKennung("MBX-")
        Dim Anlage As String = Path.Combine(Path.GetTempPath(), Betreff & "_anlage.txt")
        File.WriteAllText(Anlage, "Inhalt der Anlage")
        ' The receiver listens on a local port, and Empfang completes with the raw text of the
        ' received message.
        Dim Gegenstelle As New SmtpGegenstelle
        Dim Vorher As EmailKontenStruct = EmailKonten(0)
        Try
            Verfasse(Gegenstelle.Port, "kunde@example.test", Betreff, Anlage)
            Testumgebung.Klicke(F.btn_Emailsenden)
        Finally
            ' The account is restored right after the click. The assertions below only read what
            ' was sent and stored.
            EmailKonten(0) = Vorher
        End Try

        ' Waits up to ten seconds for the message. The raw text must carry the subject header, the
        ' recipient, the attachment name and the attachment disposition.
        Assert.IsTrue(Gegenstelle.Empfang.Wait(10000), "keine Mail angekommen")
        Assert.AreEqual("Email erfolgreich gesendet.", GlobalEmailError)
        StringAssert.Contains("Subject: " & Betreff, Gegenstelle.Empfang.Result)
        StringAssert.Contains("kunde@example.test", Gegenstelle.Empfang.Result)
        StringAssert.Contains(Betreff & "_anlage.txt", Gegenstelle.Empfang.Result)
        StringAssert.Contains("Content-Disposition: attachment", Gegenstelle.Empfang.Result)

        ' Gesendete zeigt die Mail mit ihrer Anlage, das Verfassen ist zu.
        Assert.IsFalse(F.Panel_Emailversand.Visible)
        Assert.AreEqual("Gesendete", AktuellerEmailOrdner)
        Assert.AreEqual(1, ZeilenMit(Betreff).Count)
        ' Selecting the row loads its details. The attachment entry ends with the original file
        ' name.
        ZeilenMit(Betreff)(0).Selected = True
        Assert.AreEqual(Betreff, F.lbl_EmailBetreff.Text)
        Assert.AreEqual(1, F.ListBox_EmailAnhang.Items.Count)
        StringAssert.EndsWith(Betreff & "_anlage.txt", F.ListBox_EmailAnhang.Items(0).ToString)
        ' Sending also adds the recipient to EmailAutoComplete.
        Assert.IsTrue(EmailAutoComplete.Any(Function(a) a.Text = "kunde@example.test"), "Adresse für die Autovervollständigung")
    End Sub

    <Test>
    Public Sub Senden_OhneEmpfaengerOderOhneServer_BleibtOffenUndSpeichertNichts()
        Dim Betreff As String = Testumgebung.NeueKennung("MBX-")
        Dim Vorher As EmailKontenStruct = EmailKonten(0)
        ' Port 0 lets the system pick a free port. Stopping the listener again leaves a port where
        ' nothing accepts connections.
        Dim Lauscher As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        Lauscher.Start()
        Dim FreierPort As Integer = CType(Lauscher.LocalEndpoint, System.Net.IPEndPoint).Port
        Lauscher.Stop()
        Try
            ' Ohne Empfänger lehnt NeueEmailSenden selbst ab (ohne Verbindung).
            Verfasse(FreierPort, "", Betreff)
            Testumgebung.Klicke(F.btn_Emailsenden)
            Assert.AreEqual("", GlobalEmailError)
            Assert.IsTrue(F.Panel_Emailversand.Visible)

            ' Niemand nimmt an: Fehlermeldung, die Mail bleibt im Verfassen.
            F.textbox_NeuEmailan.Text = "kunde@example.test"
            Testumgebung.Klicke(F.btn_Emailsenden)
            StringAssert.StartsWith("Fehler beim Versenden", GlobalEmailError)
            ' The connection failure also shows up in Meldungen.
            Assert.Contains("Email senden", Testumgebung.Meldungen)
            Assert.IsTrue(F.Panel_Emailversand.Visible)
        Finally
            EmailKonten(0) = Vorher
        End Try
        Testumgebung.Klicke(F.btn_Emailverwerfen)
        Assert.IsFalse(F.Panel_Emailversand.Visible)
        ' Discarding stores nothing, so filtering by the subject finds no mail and
        ' MaxEmailsGeladen is -1, its value for an empty result.
        LadeAlleEmailsOhneBody(Betreff)
        Assert.AreEqual(-1, MaxEmailsGeladen)
    End Sub

    <Test>
    Public Sub Empfang_LangerBetreffMitApostroph_UndMehrMailsAlsDieListeFasst()
        ' Das Apostroph steht an Stelle 254; gespeichert werden die ersten 254 Zeichen.
        Dim Betreff As String = Testumgebung.NeueKennung("MBX-").PadRight(253, "x"c) & "'s Angebot"
        Dim Id As String = LegeEmailAn(Betreff)
        ' A second mail guarantees at least two in the folder, more than the limit of 0 below lets
        ' through.
        LegeEmailAn(Testumgebung.NeueKennung("MBX-"))
        LadeAlleEmailsOhneBody("")
        ' Only indexes 0 to MaxEmailsGeladen come from this load, so the search is limited to
        ' them. The first 254 characters end exactly on the apostrophe.
        Assert.AreEqual(Left(Betreff, 254), Emails.Take(MaxEmailsGeladen + 1).Single(Function(m) m.UniqueID = Id).Betreff)

        ' Mehr Mails, als die Liste fasst: geladen werden nur die ersten.
        Dim Vorher As Integer = MaxEmailAnzeige
        ' With MaxEmailAnzeige = 0 only index 0 is loaded, so MaxEmailsGeladen ends at 0.
        MaxEmailAnzeige = 0
        Try
            LadeAlleEmailsOhneBody("")
        Finally
            MaxEmailAnzeige = Vorher
        End Try
        Assert.AreEqual(0, MaxEmailsGeladen)
    End Sub

    <Test>
    Public Sub Ordner_LoeschenArchivUndPapierkorb()
        Dim A As String = Testumgebung.NeueKennung("MBX-")
        Dim B As String = Testumgebung.NeueKennung("MBX-")
        Dim IdA As String = LegeEmailAn(A)
        Dim IdB As String = LegeEmailAn(B)
        Dim AnlageA As String = Path.Combine(Testumgebung.Datenordner, "MailAttachements", IdA & "_liste.txt")

        Testumgebung.Klicke(F.btn_mailbox)
        Ordner(F.btn_PFPosteingang)
        Assert.AreEqual(1, ZeilenMit(A).Count)
        ' A freshly stored mail is bold as unread. Selecting it marks it read, which the recycle
        ' bin check later sees as a non-bold row.
        Assert.IsTrue(ZeilenMit(A)(0).Font.Bold, "ungelesen")
        ZeilenMit(A)(0).Selected = True
        Assert.AreEqual("Kunde <kunde@example.test>", F.lbl_EmailAbsender.Text)
        StringAssert.Contains("Hallo", F.RichTextBox_EmailText.Text)
        Assert.IsTrue(F.PictureBox_Bueroklammer.Visible)

        ' Löschen legt in den Papierkorb, archivieren ins Archiv; gelesen bleibt gespeichert.
        Testumgebung.Klicke(F.btn_EmailLoeschen)
        ZeilenMit(B)(0).Selected = True
        Testumgebung.Klicke(F.btn_EmailarchivierenoderUndo)
        Assert.AreEqual(0, ZeilenMit(A).Count + ZeilenMit(B).Count, "Posteingang nach Löschen/Archivieren")
        Ordner(F.btn_PFArchiv)
        Assert.AreEqual(1, ZeilenMit(B).Count, "Archiv")
        ' In the archive the same button restores instead of archiving.
        Assert.AreEqual("wiederherstellen", F.btn_EmailarchivierenoderUndo.Text)
        ZeilenMit(B)(0).Selected = True
        Testumgebung.Klicke(F.btn_EmailarchivierenoderUndo)
        Ordner(F.btn_PFPosteingang)
        Assert.AreEqual(1, ZeilenMit(B).Count, "aus dem Archiv zurück")
        Ordner(F.btn_PFPapierkorb)
        Assert.AreEqual(1, ZeilenMit(A).Count)
        Assert.IsTrue(F.btn_Papierkorbleeren.Visible)
        Assert.IsFalse(ZeilenMit(A)(0).Font.Bold, "gelesen")

        ' Leeren löscht Inhalt und Anhänge.
        Testumgebung.Klicke(F.btn_Papierkorbleeren)
        Assert.AreEqual(0, ZeilenMit(A).Count, "Papierkorb geleert")
        Assert.IsFalse(File.Exists(AnlageA), "Anhang gelöscht")
        LadeAlleEmailsOhneBody("")
        Assert.IsTrue(Emails.Take(MaxEmailsGeladen + 1).Single(Function(m) m.UniqueID = IdA).geloescht)

        ' Aus dem Papierkorb gelöscht ist die Zeile ganz weg.
        Ordner(F.btn_PFPosteingang)
        ZeilenMit(B)(0).Selected = True
        Testumgebung.Klicke(F.btn_EmailLoeschen)
        Ordner(F.btn_PFPapierkorb)
        ZeilenMit(B)(0).Selected = True
        Testumgebung.Klicke(F.btn_EmailLoeschen)
        LadeAlleEmailsOhneBody("")
        Assert.IsFalse(Emails.Take(MaxEmailsGeladen + 1).Any(Function(m) m.UniqueID = IdB))
    End Sub

    <Test>
    Public Sub AntwortenWeiterleitenUndVorlage()
        Dim A As String = Testumgebung.NeueKennung("MBX-")
        LegeEmailAn(A)
        Testumgebung.Klicke(F.btn_mailbox)
        Ordner(F.btn_PFPosteingang)
        ZeilenMit(A)(0).Selected = True

        ' Reply takes the sender as recipient, prefixes "AW: " and quotes the body.
        F.AntwortenToolStripMenuItem.PerformClick()
        Assert.IsTrue(F.Panel_Emailversand.Visible)
        Assert.AreEqual("kunde@example.test", F.textbox_NeuEmailan.Text)
        Assert.AreEqual("AW: " & A, F.textbox_NeuEmailBetreff.Text)
        StringAssert.Contains("Hallo", F.RichTextBox_NeueEmail.Text)

        ' Forward clears the recipient, prefixes "WG: " and attaches the stored file.
        F.WeiterleitenToolStripMenuItem.PerformClick()
        Assert.AreEqual("", F.textbox_NeuEmailan.Text)
        Assert.AreEqual("WG: " & A, F.textbox_NeuEmailBetreff.Text)
        ' Die Anlage geht unter ihrem eigenen Namen weiter.
        Assert.AreEqual(Path.Combine(Path.GetTempPath(), "liste.txt"), F.textbox_Anlage1.Text)
        Assert.IsTrue(F.CheckBox_Anlage1.Checked)

        ' Als Standard gespeicherte Vorlage: eine neue Mail beginnt mit ihr.
        F.textbox_NeuEmailBetreff.Text = "Betreff " & A
        F.RichTextBox_NeueEmail.Text = "Vorlagentext " & A
        F.ComboBox_EmailVorlagen.Text = A
        ' The template is saved under the combo box text A and then marked as the default, so a
        ' new mail starts with its subject and text.
        Testumgebung.Klicke(F.btn_EmailVorlageSpeichern)
        Testumgebung.Klicke(F.btn_EmailVorlageStandard)
        Testumgebung.Klicke(F.btn_NeueEmailverfassen)
        Assert.AreEqual("Betreff " & A, F.textbox_NeuEmailBetreff.Text)
        StringAssert.StartsWith("Vorlagentext " & A, F.RichTextBox_NeueEmail.Text)
        ' After deleting, reloading EmailVorlagen confirms the template is gone.
        Testumgebung.Klicke(F.btn_EmailVorlageLoeschen)
        LadeEmailVorlagen()
        Assert.IsFalse(EmailVorlagen.Any(Function(v) v.Bezeichnung = A))
        Testumgebung.Klicke(F.btn_Emailverwerfen)
    End Sub

End Class
