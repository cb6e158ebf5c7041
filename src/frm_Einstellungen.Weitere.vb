Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ' Platz in EmailKonten() zu jedem Eintrag von combobox_MailboxAuswaehlen (der letzte Eintrag legt ein neues Konto an)
    Private EmailKontoIndizes As New List(Of Integer)

#Region "Weitere Einstellungen"

    ''' <summary>
    ''' Fills the "Weitere Einstellungen" controls from My.Settings, then builds the quicklink list
    ''' and the Mandanten part. Nothing here writes back. The handlers below store each value as
    ''' soon as its control changes or loses focus, so the page has no single save step. The
    ''' Deutschland and Zeitpunkt check boxes react only to Click, which setting Checked in code
    ''' does not raise. The PDF viewer and Lagerbuchung boxes also handle CheckedChanged, so loading
    ''' them writes the same value straight back.
    ''' </summary>
    Private Sub LadeWeitereEinstellungenInForm()
        TextBox_UID_TID.Text = My.Settings.UID_TID
        TextBox_UID_Benutzer.Text = My.Settings.UID_Benutzer
        TextBox_UID_Pin.Text = My.Settings.UID_Pin
        TextBox_UID_UID.Text = My.Settings.UID_UID
        TextBox_PayPalEmail.Text = My.Settings.OSPayPalEmail
        TextBox_PayPalErfolgreich.Text = My.Settings.PayPalZielseiteErfolgreich
        TextBox_PayPalFehlgeschlagen.Text = My.Settings.PayPalZielseiteFehlgeschlagen
        TextBox_ShopZahlSeite.Text = My.Settings.ShopURLBezahlSeite
        TextBox_PayLink.Text = My.Settings.PayLink
        TextBox_ZahlCodeIban.Text = My.Settings.ZahlCodeIBAN
        TextBox_ZahlCodeBIC.Text = My.Settings.ZahlCodeBIC
        TextBox_ZahlCodeEmpfaenger.Text = My.Settings.ZahlCodeEmpfaenger
        CheckBox_Deutschland.Checked = My.Settings.Deutschland
        CheckBox_ZeitpunktDerLeistung.Checked = My.Settings.ZeitpunktDerLeistungDrucken
        CheckBox_PDFViewer.Checked = My.Settings.UseInternPDFViewer
        TextBox_Firmenbezeichnungaufberichten.Text = My.Settings.Firmenbezeichnung
        checkbox_LagerBuchungBeiLieferschein.Checked = My.Settings.LagerBuchungBeiLieferschein
        ZeigeQuicklinksInListView()
        LadeMandantenInForm()
    End Sub

    ''' <summary>
    ''' All four UID boxes share this handler, and each key release stores all four trimmed values
    ''' at once. The settings therefore hold the current text even if the form closes while the
    ''' cursor is still in a box. Leading and trailing blanks never reach the settings.
    ''' </summary>
    Private Sub TextBox_UID_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_UID_TID.KeyUp, TextBox_UID_Benutzer.KeyUp, TextBox_UID_Pin.KeyUp, TextBox_UID_UID.KeyUp
        My.Settings.UID_TID = Trim(TextBox_UID_TID.Text)
        My.Settings.UID_Benutzer = Trim(TextBox_UID_Benutzer.Text)
        My.Settings.UID_Pin = Trim(TextBox_UID_Pin.Text)
        My.Settings.UID_UID = Trim(TextBox_UID_UID.Text)
    End Sub

    ''' <summary>
    ''' Prüft die eigene UID über FinanzOnline und zeigt so, ob die Zugangsdaten stimmen.
    ''' </summary>
    Private Sub Button_UID_Test_Click(sender As Object, e As EventArgs) Handles Button_UID_Test.Click
        ' The wait cursor is reset before the message box opens, so it is not left busy while the
        ' dialog waits. PruefeUID returns a text that is shown together with the shared
        ' GepruefteUID_Meldung. Its check uses the stored setting, not the text box, which the
        ' KeyUp handler has already synchronised.
        Cursor = Cursors.WaitCursor
        Dim Ergebnis As String = PruefeUID(My.Settings.UID_UID)
        Cursor = Cursors.Default
        MessageBox.Show(Ergebnis & vbNewLine & GepruefteUID_Meldung, "UID-Prüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Stores four trimmed values at once whenever any one of the four boxes loses focus. The
    ''' Fehlgeschlagen box is not in this group and is stored by its own TextChanged handler below.
    ''' </summary>
    Private Sub TextBox_PayPal_LostFocus(sender As Object, e As EventArgs) Handles TextBox_PayPalEmail.LostFocus, TextBox_PayPalErfolgreich.LostFocus, TextBox_ShopZahlSeite.LostFocus, TextBox_PayLink.LostFocus
        My.Settings.OSPayPalEmail = Trim(TextBox_PayPalEmail.Text)
        My.Settings.PayPalZielseiteErfolgreich = Trim(TextBox_PayPalErfolgreich.Text)
        My.Settings.ShopURLBezahlSeite = Trim(TextBox_ShopZahlSeite.Text)
        My.Settings.PayLink = Trim(TextBox_PayLink.Text)
    End Sub

    Private Sub TextBox_PayPalFehlgeschlagen_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PayPalFehlgeschlagen.TextChanged
        My.Settings.PayPalZielseiteFehlgeschlagen = Trim(TextBox_PayPalFehlgeschlagen.Text)
    End Sub

    Private Sub btn_TestPayPalZahlung_Click(sender As Object, e As EventArgs) Handles btn_TestPayPalZahlung.Click
        ' Calls the LostFocus handler directly so that text still being edited is stored before
        ' the link is built from the settings. ErstellePayPalLink gets a fixed test label and 1 as
        ' its second argument. An empty result means no link could be built, and then no browser
        ' is opened.
        TextBox_PayPal_LostFocus(sender, e)
        Dim Link As String = ErstellePayPalLink("Testzahlung", 1)
        If Link <> "" Then OeffneLink(Link)
    End Sub

    Private Sub btn_TestPayLinkZahlung_Click(sender As Object, e As EventArgs) Handles btn_TestPayLinkZahlung.Click
        ' Same order as the PayPal test: store the pending shop and link fields first, then build
        ' the test link with empty third and fourth arguments. Open it only when the result is not
        ' empty.
        TextBox_PayPal_LostFocus(sender, e)
        Dim Link As String = ErstelleShopZahlungsLinkVPos("Testzahlung", 1, "", "")
        If Link <> "" Then OeffneLink(Link)
    End Sub

    ''' <summary>
    ''' Stores IBAN, BIC and recipient together, trimmed, when any of the three boxes loses focus.
    ''' </summary>
    Private Sub TextBox_ZahlCode_LostFocus(sender As Object, e As EventArgs) Handles TextBox_ZahlCodeIban.LostFocus, TextBox_ZahlCodeBIC.LostFocus, TextBox_ZahlCodeEmpfaenger.LostFocus
        My.Settings.ZahlCodeIBAN = Trim(TextBox_ZahlCodeIban.Text)
        My.Settings.ZahlCodeBIC = Trim(TextBox_ZahlCodeBIC.Text)
        My.Settings.ZahlCodeEmpfaenger = Trim(TextBox_ZahlCodeEmpfaenger.Text)
    End Sub

    Private Sub CheckBox_Deutschland_Click(sender As Object, e As EventArgs) Handles CheckBox_Deutschland.Click
        ' Click fires after the box has toggled, so Checked already holds the new state here.
        My.Settings.Deutschland = CheckBox_Deutschland.Checked
    End Sub

    Private Sub CheckBox_ZeitpunktDerLeistung_Click(sender As Object, e As EventArgs) Handles CheckBox_ZeitpunktDerLeistung.Click
        My.Settings.ZeitpunktDerLeistungDrucken = CheckBox_ZeitpunktDerLeistung.Checked
    End Sub

    ''' <summary>
    ''' Handles both CheckedChanged and Click, so a user click stores the value twice, and setting
    ''' Checked while loading stores it once.
    ''' </summary>
    Private Sub CheckBox_PDFViewer_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_PDFViewer.CheckedChanged, CheckBox_PDFViewer.Click
        My.Settings.UseInternPDFViewer = CheckBox_PDFViewer.Checked
    End Sub

    Private Sub TextBox_Firmenbezeichnungaufberichten_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Firmenbezeichnungaufberichten.LostFocus
        My.Settings.Firmenbezeichnung = Trim(TextBox_Firmenbezeichnungaufberichten.Text)
    End Sub

    Private Sub checkbox_LagerBuchungBeiLieferschein_CheckedChanged(sender As Object, e As EventArgs) Handles checkbox_LagerBuchungBeiLieferschein.CheckedChanged, checkbox_LagerBuchungBeiLieferschein.Click
        My.Settings.LagerBuchungBeiLieferschein = checkbox_LagerBuchungBeiLieferschein.Checked
    End Sub

    ''' <summary>
    ''' Freischaltcodes bestätigt nur der Lizenzserver; ohne seine Bestätigung bleibt die Funktion gesperrt.
    ''' </summary>
    Private Sub btn_OSFunktionFreigeben_Click(sender As Object, e As EventArgs) Handles btn_OSFunktionFreigeben.Click
        Dim Freischaltcode As String = InputBox("Bitte geben Sie den Freischaltcode ein:", "Funktion freigeben")
        ' Cancelling the InputBox returns an empty string, so cancel and a blank entry both end
        ' here without any message.
        If Trim(Freischaltcode) = "" Then Exit Sub
        MessageBox.Show("Der Freischaltcode konnte vom Lizenzserver nicht bestätigt werden. Die Funktion bleibt gesperrt.", "Freischaltcode ungültig", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Rebuilds the quicklink list from the Quicklinks array, starting at slot 1, so slot 0 is
    ''' never shown. A slot counts as used only when its Bezeichnung is not empty. Each row's item
    ''' text is the slot number, which the selection handler reads back. At the end the selection is
    ''' reset: QuickLinkIndex 0 makes Save and Delete do nothing until a row is picked again, and
    ''' the edit boxes are emptied.
    ''' </summary>
    Private Sub ZeigeQuicklinksInListView()
        BereiteListeImRahmenVor(ListView_Quicklinks, Panel_QuickLinks)
        With ListView_Quicklinks
            .Columns.Add("Bezeichnung", 200, HorizontalAlignment.Left)
            .Columns.Add("URL / Programm", 300, HorizontalAlignment.Left)
        End With
        ' Example: if slots 1 and 3 have names and slot 2 is empty, the rows carry item texts "1"
        ' and "3", and slot 2 is skipped.
        For f = 1 To UBound(Quicklinks)
            If Quicklinks(f).Bezeichnung <> "" Then
                Dim l As ListViewItem = ListView_Quicklinks.Items.Add(f.ToString)
                l.SubItems.Add(Quicklinks(f).Bezeichnung)
                l.SubItems.Add(Quicklinks(f).URL)
            End If
        Next
        ListView_Quicklinks.EndUpdate()
        QuickLinkIndex = 0
        TextBox_QuicklinkBezeichnung.Text = ""
        TextBox_QuicklinkURL.Text = ""
    End Sub

    Private Sub ListView_Quicklinks_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Quicklinks.SelectedIndexChanged
        If ListView_Quicklinks.SelectedItems.Count = 0 Then Exit Sub
        ' The item text holds the array slot number, not the row position, so gaps left by deleted
        ' links do not shift the lookup. The string is converted implicitly to the index type.
        QuickLinkIndex = ListView_Quicklinks.SelectedItems(0).SubItems(0).Text
        TextBox_QuicklinkBezeichnung.Text = Quicklinks(QuickLinkIndex).Bezeichnung
        TextBox_QuicklinkURL.Text = Quicklinks(QuickLinkIndex).URL
        btn_QuicklinkSpeichern.Enabled = True
        btn_QuicklinkLoeschen.Enabled = True
    End Sub

    Private Sub btn_QuicklinkNeu_Click(sender As Object, e As EventArgs) Handles btn_QuicklinkNeu.Click
        ' Takes the first slot with an empty Bezeichnung and gives it a default name. For example,
        ' with slots 1 and 2 used it names slot 3 "Neuer Quicklink 3". If no slot is free, nothing
        ' changes, but the list is still written and redrawn.
        For f = 1 To UBound(Quicklinks)
            If Quicklinks(f).Bezeichnung = "" Then
                Quicklinks(f).Bezeichnung = "Neuer Quicklink " & f.ToString
                Quicklinks(f).URL = ""
                Exit For
            End If
        Next
        SchreibeQuicklinks()
        ZeigeQuicklinksInListView()
    End Sub

    Private Sub btn_QuicklinkSpeichern_Click(sender As Object, e As EventArgs) Handles btn_QuicklinkSpeichern.Click
        ' QuickLinkIndex 0 means no row is selected, because slot 0 is never listed. Both Save and
        ' Delete use this as their guard.
        If QuickLinkIndex = 0 Then Exit Sub
        ' A Bezeichnung is required because an empty one marks the slot as free. Saving without a
        ' name would make the link vanish from the list.
        If PflichtfeldFehlt(TextBox_QuicklinkBezeichnung, "Die Bezeichnung muss angegeben werden!") Then Exit Sub
        Quicklinks(QuickLinkIndex).Bezeichnung = Trim(TextBox_QuicklinkBezeichnung.Text)
        Quicklinks(QuickLinkIndex).URL = Trim(TextBox_QuicklinkURL.Text)
        SchreibeQuicklinks()
        ZeigeQuicklinksInListView()
    End Sub

    Private Sub btn_QuicklinkLoeschen_Click(sender As Object, e As EventArgs) Handles btn_QuicklinkLoeschen.Click
        If QuickLinkIndex = 0 Then Exit Sub
        ' Emptying the Bezeichnung is the delete. The slot is then skipped by the list and reused
        ' by the "new" button.
        Quicklinks(QuickLinkIndex).Bezeichnung = ""
        Quicklinks(QuickLinkIndex).URL = ""
        SchreibeQuicklinks()
        ZeigeQuicklinksInListView()
    End Sub

#End Region

#Region "Formulardesigner"

    ''' <summary>
    ''' Copies every designer control into Rechnungsformular(1) in memory only. Writing to storage
    ''' happens only in btn_RL_Speichern_Click through SchreibeRechnungsformular. The preview calls
    ''' this too, so the in-memory form keeps the previewed values even when they are never saved.
    ''' </summary>
    Private Sub SchreibeFormularDesignerDatenAusForm()
        With Rechnungsformular(1)
            .Kopfzentrieren = Checkbox_RLBriefkopfzentrieren.Checked
            .Kopfzeile1 = textbox_RL_Zeile1.Text
            .Kopfzeile2 = textbox_RL_Zeile2.Text
            .Kopfzeile3 = textbox_RL_Zeile3.Text
            .Absender = textbox_RL_Absender.Text
            .Fusszeile1 = textbox_RL_Fusszeile1.Text
            .Fusszeile2 = textbox_RL_Fusszeile2.Text
            .Fusszeile3 = textbox_RL_Fusszeile3.Text
            .Logooben = textbox_RL_Logooben.Text
            .Logorechts = textbox_RL_Logorechts.Text
            .Unterschrift = textbox_RL_Unterschrift.Text
            .KundeUID = CheckBox_RL_KundeUID.Checked
            .KundeTelefon = CheckBox_RL_KundeTelefon.Checked
            .KundeEmail = CheckBox_RL_KundeEmail.Checked
            .Bestellreferenz = CheckBox_RL_Bestellreferenz.Checked
            .Bearbeiter = CheckBox_RL_Bearbeiter.Checked
            .Kundennummer = CheckBox_RL_Kundennummer.Checked
            .FIS = CheckBox_RL_FIS.Checked
            .Garantie = CheckBox_RL_Garantie.Checked
            .Artikelzusatztext = CheckBox_RL_Artikelzusatztext.Checked
            .Gewicht = CheckBox_RL_Gewicht.Checked
            .Seriennummer = CheckBox_RL_Seriennummer.Checked
            .Artikelfoto = CheckBox_RL_Artikelfoto.Checked
            .Bruttopreise = CheckBox_RL_Bruttopreise.Checked
            .Artikelnummer = CheckBox_RL_Artikelnummer.Checked
            .NureinElementInFusszeile = CheckBox_RL_NureinElementInFusszeile.Checked
            .EANCodezeigen = CheckBox_RL_EAN.Checked
            .EANCodeinTextform = CheckBox_RL_EANTextform.Checked
            .RabattierungenBeiEinzelProdukten = CheckBox_RL_RabattierungbeiProdukten.Checked
            .Gesamtrabattanzeigen = CheckBox_RL_Gesamtrabatt.Checked
            .NurAufAngebotUndLieferschein = CheckBox_RL_ANLI.Checked
            .PreiseAufLieferschein = CheckBox_RL_Preiseauflieferschein.Checked
            .LogoOberhalb = Checkbox_RLLogoOberhalb.Checked
            ' LogoBreite 0 bedeutet Standardbreite
            If Checkbox_RLEigeneBreite.Checked = True And IsNumeric(textbox_RLEigeneBreite.Text) Then
                .LogoBreite = CDbl(textbox_RLEigeneBreite.Text)
            Else
                .LogoBreite = 0
            End If
        End With
    End Sub

    Private Sub btn_RL_Speichern_Click(sender As Object, e As EventArgs) Handles btn_RL_Speichern.Click
        ' The controls must be copied into Rechnungsformular(1) before SchreibeRechnungsformular
        ' runs, or the previously held values would be written.
        SchreibeFormularDesignerDatenAusForm()
        SchreibeRechnungsformular()
        MessageBox.Show("Das Formular wurde gespeichert.", "Formulardesigner", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Zeigt den aktuellen Auftrag mit den noch nicht gespeicherten Formulareinstellungen in Panel_RL_PDFRahmenVorschau.
    ''' </summary>
    Private Sub btn_RL_PDFVorschau_Click(sender As Object, e As EventArgs) Handles btn_RL_PDFVorschau.Click
        ' Copies the unsaved control values first so that ErstelleAuftragsPDF, with False as its
        ' second argument, renders with them into the preview panel. The panel is then shown and
        ' brought in front of the other controls.
        SchreibeFormularDesignerDatenAusForm()
        Cursor = Cursors.WaitCursor
        ErstelleAuftragsPDF(Panel_RL_PDFRahmenVorschau, False)
        Panel_RL_PDFRahmenVorschau.Visible = True
        Panel_RL_PDFRahmenVorschau.BringToFront()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lets the user pick an image file and puts its path into Feld and the loaded image into
    ''' Vorschau. FileName is cleared so the previous choice is not offered again. Cancel returns
    ''' False and leaves the text box and preview unchanged.
    ''' </summary>
    Private Function WaehleBild(Feld As TextBox, Vorschau As PictureBox) As Boolean
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Bilder|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return False
        Feld.Text = OpenFileDialog1.FileName
        Vorschau.Image = Image.FromFile(OpenFileDialog1.FileName)
        Return True
    End Function

    Private Sub btn_RL_Logooben_Click(sender As Object, e As EventArgs) Handles btn_RL_Logooben.Click
        WaehleBild(textbox_RL_Logooben, PictureBox_RL_Logooben)
    End Sub

    Private Sub btn_RL_Logorechts_Click(sender As Object, e As EventArgs) Handles btn_RL_Logorechts.Click
        WaehleBild(textbox_RL_Logorechts, PictureBox_RL_Logorechts)
    End Sub

    Private Sub btn_RL_Unterschrift_Click(sender As Object, e As EventArgs) Handles btn_RL_Unterschrift.Click
        WaehleBild(textbox_RL_Unterschrift, PictureBox_Unterschrift)
    End Sub

    Private Sub Checkbox_RLEigeneBreite_Click(sender As Object, e As EventArgs) Handles Checkbox_RLEigeneBreite.Click
        ' The width box is visible only while a custom width is chosen. Its text is still
        ' evaluated only together with the check box when the data is copied.
        textbox_RLEigeneBreite.Visible = Checkbox_RLEigeneBreite.Checked
    End Sub

    Private Sub CheckBox_RL_NureinElementInFusszeile_Click(sender As Object, e As EventArgs) Handles CheckBox_RL_NureinElementInFusszeile.Click
        ' Mit nur einem Element wird nur die erste Fußzeile gedruckt
        textbox_RL_Fusszeile2.Enabled = Not CheckBox_RL_NureinElementInFusszeile.Checked
        textbox_RL_Fusszeile3.Enabled = Not CheckBox_RL_NureinElementInFusszeile.Checked
    End Sub

    Private Sub CheckBox_RL_Bestellreferenz_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_RL_Bestellreferenz.CheckedChanged
        ' Unlike the other check boxes, this one writes into Rechnungsformular(1) at once, not
        ' only when saving or previewing.
        Rechnungsformular(1).Bestellreferenz = CheckBox_RL_Bestellreferenz.Checked
    End Sub

#End Region

#Region "Email Konten"

    ''' <summary>
    ''' Reloads the accounts and fills the mailbox combo from the ten slots 0 to 9. Only slots with
    ''' an address are listed, and their slot numbers go into EmailKontoIndizes in the same order.
    ''' For example, used slots 0 and 3 give EmailKontoIndizes {0, 3} and the combo entries account
    ''' 0, account 3 and "neues Konto anlegen ...". Setting SelectedIndex to 0 moves it from -1
    ''' after Clear, which raises SelectedIndexChanged and loads the first entry. With no accounts,
    ''' that first entry is the "new account" line.
    ''' </summary>
    Private Sub LadeEmailKontenInForm()
        LadeEmailKonten()
        BefuelleComboMitMitarbeitern(ComboBox_EmailMitarbeiter)
        EmailKontoIndizes.Clear()
        combobox_MailboxAuswaehlen.Items.Clear()
        For k = 0 To 9
            If EmailKonten(k).EmailAdresse <> "" Then
                EmailKontoIndizes.Add(k)
                combobox_MailboxAuswaehlen.Items.Add(EmailKonten(k).Kontoname & " (" & EmailKonten(k).EmailAdresse & ")")
            End If
        Next
        combobox_MailboxAuswaehlen.Items.Add("neues Konto anlegen ...")
        combobox_MailboxAuswaehlen.SelectedIndex = 0
    End Sub

    Private Sub combobox_MailboxAuswaehlen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combobox_MailboxAuswaehlen.SelectedIndexChanged
        If combobox_MailboxAuswaehlen.SelectedIndex < 0 Then Exit Sub
        ' Any combo index below the count of listed accounts maps through EmailKontoIndizes to its
        ' slot. In the example {0, 3}, index 1 means slot 3 and index 2 is the "new account"
        ' entry.
        If combobox_MailboxAuswaehlen.SelectedIndex < EmailKontoIndizes.Count Then
            AktuellerEmailKontoIndex = EmailKontoIndizes(combobox_MailboxAuswaehlen.SelectedIndex)
        Else
            ' erster freier Platz (LadeEmailKonten liest höchstens 10 Konten)
            AktuellerEmailKontoIndex = -1
            For k = 0 To 9
                If EmailKonten(k).EmailAdresse = "" Then
                    AktuellerEmailKontoIndex = k
                    ' The free slot is reset to an empty structure so that no values from an
                    ' earlier account remain in it.
                    EmailKonten(k) = New EmailKontenStruct
                    Exit For
                End If
            Next
            If AktuellerEmailKontoIndex = -1 Then
                MessageBox.Show("Es können höchstens 10 Emailkonten angelegt werden!", "Emailkonten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' When all ten slots are full, the method leaves before EmailKontoInBearbeitung is
                ' set and before the fields are refilled, so the edit boxes keep their previous
                ' contents.
                AktuellerEmailKontoIndex = 0
                Exit Sub
            End If
        End If
        ' Marks that a slot has been loaded for editing. Save and Delete refuse to act until this
        ' is set.
        EmailKontoInBearbeitung = True
        With EmailKonten(AktuellerEmailKontoIndex)
            textbox_EmailKontoname.Text = .Kontoname
            textbox_EmailAdresse.Text = .EmailAdresse
            textbox_EmailName.Text = .EmailKlartextName
            textbox_EmailPOP3Server.Text = .pop3Server
            textbox_EmailSMTPServer.Text = .smtpServer
            textbox_EmailLogin.Text = .Login
            textbox_EmailPassword.Text = .Password
            textbox_EmailPop3Port.Text = .pop3Port.ToString
            textbox_EmailSMTPPort.Text = .smtpPort.ToString
            checkbox_EmailPop3SSLErforderlich.Checked = .POP3SSLErforderlich
            CheckBox_EmailSMTPSSLErforderlich.Checked = .SMTPSSLErforderlich
            CheckBox_SPAAnmeldungErforderlich.Checked = .POP3SPAErforderlich
            textbox_EmailAntwortadresse.Text = .AntwortAdresse
            CheckBox_EmailStandardKonto.Checked = .IstStandardAccount
            ComboBox_EmailMitarbeiter.Text = .Mitarbeiter
            ' SSLProtocol ist der Wert von System.Security.Authentication.SslProtocols (siehe EmailVerbindungstest)
            Select Case .SSLProtocol
                Case 12
                    ComboBox_EmailVerschluesselung.SelectedIndex = 1
                Case 192
                    ComboBox_EmailVerschluesselung.SelectedIndex = 2
                Case 3072
                    ComboBox_EmailVerschluesselung.SelectedIndex = 3
                Case 240
                    ComboBox_EmailVerschluesselung.SelectedIndex = 4
                Case Else
                    ComboBox_EmailVerschluesselung.SelectedIndex = 0
            End Select
        End With
        ' The test results from another account would be misleading, so both labels are cleared
        ' whenever a slot is loaded.
        lbl_EmailPOPTest.Text = ""
        lbl_EmailSMTPTest.Text = ""
    End Sub

    ''' <summary>
    ''' Only the four named providers fill in servers and ports. Any other text exits and leaves
    ''' every field as it was. After a preset, the login is taken from the address if it is still
    ''' empty.
    ''' </summary>
    Private Sub ComboBox_EmailProvider_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_EmailProvider.SelectedIndexChanged
        Select Case ComboBox_EmailProvider.Text
            Case "GMAIL"
                textbox_EmailPOP3Server.Text = "pop.gmail.com"
                textbox_EmailSMTPServer.Text = "smtp.gmail.com"
            Case "GMX"
                textbox_EmailPOP3Server.Text = "pop.gmx.net"
                textbox_EmailSMTPServer.Text = "mail.gmx.net"
            Case "IONOS"
                textbox_EmailPOP3Server.Text = "pop.ionos.de"
                textbox_EmailSMTPServer.Text = "smtp.ionos.de"
            Case "World4You"
                textbox_EmailPOP3Server.Text = "pop3.world4you.com"
                textbox_EmailSMTPServer.Text = "smtp.world4you.com"
            Case Else
                Exit Sub
        End Select
        ' POP3 über SSL, SMTP über STARTTLS (EmailsSMTPSendeTest schaltet es ein, wenn der Server es anbietet)
        textbox_EmailPop3Port.Text = "995"
        checkbox_EmailPop3SSLErforderlich.Checked = True
        textbox_EmailSMTPPort.Text = "587"
        CheckBox_EmailSMTPSSLErforderlich.Checked = False
        ' Index 4 is saved as the value 240 by the save method.
        ComboBox_EmailVerschluesselung.SelectedIndex = 4
        If textbox_EmailLogin.Text = "" Then textbox_EmailLogin.Text = textbox_EmailAdresse.Text
    End Sub

    Private Sub textbox_EmailAdresse_LostFocus(sender As Object, e As EventArgs) Handles textbox_EmailAdresse.LostFocus
        ' Trims the address and uses it as the default login and account name when those are still
        ' blank. This runs on every loss of focus but never overwrites values already entered.
        textbox_EmailAdresse.Text = Trim(textbox_EmailAdresse.Text)
        If textbox_EmailLogin.Text = "" Then textbox_EmailLogin.Text = textbox_EmailAdresse.Text
        If textbox_EmailKontoname.Text = "" Then textbox_EmailKontoname.Text = textbox_EmailAdresse.Text
    End Sub

    ''' <summary>
    ''' Es gibt nur ein Standardkonto: die anderen Konten verlieren die Markierung sofort.
    ''' </summary>
    Private Sub CheckBox_EmailStandardKonto_Click(sender As Object, e As EventArgs) Handles CheckBox_EmailStandardKonto.Click
        ' Unticking does nothing to the other accounts. Ticking removes the flag from every other
        ' stored account and saves each of them at once. This happens before the current account
        ' is saved, and is not undone if the current account is never saved.
        If CheckBox_EmailStandardKonto.Checked = False Then Exit Sub
        For k = 0 To 9
            If k <> AktuellerEmailKontoIndex And EmailKonten(k).EmailAdresse <> "" And EmailKonten(k).IstStandardAccount = True Then
                EmailKonten(k).IstStandardAccount = False
                SpeichereEmailKonto(k)
            End If
        Next
    End Sub

    Private Sub btn_KontoSpeichern_Click(sender As Object, e As EventArgs) Handles btn_KontoSpeichern.Click
        ' Nothing is saved until an account or a free slot has been loaded by the selection
        ' handler.
        If EmailKontoInBearbeitung = False Then Exit Sub
        If PflichtfeldFehlt(textbox_EmailAdresse, "Die Emailadresse muss angegeben werden!") Then Exit Sub
        ' Both ports are checked before CInt below, so non-numeric text stops here with a message
        ' instead of failing during conversion.
        If Not IsNumeric(textbox_EmailPop3Port.Text) Or Not IsNumeric(textbox_EmailSMTPPort.Text) Then
            MessageBox.Show("Die Ports müssen Zahlen sein!", "Angaben fehlen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' SpeichereEmailKonto ersetzt über die Emailadresse: bei geänderter Adresse zuerst die alte Zeile löschen
        If EmailKonten(AktuellerEmailKontoIndex).EmailAdresse <> "" And EmailKonten(AktuellerEmailKontoIndex).EmailAdresse <> Trim(textbox_EmailAdresse.Text) Then
            EmailKonten(AktuellerEmailKontoIndex).Loeschbit = True
            SpeichereEmailKonto(AktuellerEmailKontoIndex)
            EmailKonten(AktuellerEmailKontoIndex).Loeschbit = False
        End If
        With EmailKonten(AktuellerEmailKontoIndex)
            .Kontoname = textbox_EmailKontoname.Text
            .EmailAdresse = Trim(textbox_EmailAdresse.Text)
            .EmailKlartextName = textbox_EmailName.Text
            .pop3Server = Trim(textbox_EmailPOP3Server.Text)
            .smtpServer = Trim(textbox_EmailSMTPServer.Text)
            .Login = textbox_EmailLogin.Text
            .Password = textbox_EmailPassword.Text
            .pop3Port = CInt(textbox_EmailPop3Port.Text)
            .smtpPort = CInt(textbox_EmailSMTPPort.Text)
            .POP3SSLErforderlich = checkbox_EmailPop3SSLErforderlich.Checked
            .SMTPSSLErforderlich = CheckBox_EmailSMTPSSLErforderlich.Checked
            .POP3SPAErforderlich = CheckBox_SPAAnmeldungErforderlich.Checked
            ' One check box controls the SPA setting for both POP3 and SMTP.
            .SMTPSPAErforderlich = CheckBox_SPAAnmeldungErforderlich.Checked
            .AntwortAdresse = textbox_EmailAntwortadresse.Text
            .IstStandardAccount = CheckBox_EmailStandardKonto.Checked
            .Mitarbeiter = ComboBox_EmailMitarbeiter.Text
            Select Case ComboBox_EmailVerschluesselung.SelectedIndex
                Case 1
                    .SSLProtocol = 12
                Case 2
                    .SSLProtocol = 192
                Case 3
                    .SSLProtocol = 3072
                Case 4
                    .SSLProtocol = 240
                Case Else
                    .SSLProtocol = 0
            End Select
            .Loeschbit = False
        End With
        SpeichereEmailKonto(AktuellerEmailKontoIndex)

        If CheckBox_EmailTestBeimSpeichern.Checked = True Then
            ' GlobalEmailError is cleared before each test, so each label shows only the message
            ' from its own test. The POP3 label is refreshed at once, so it shows while the SMTP
            ' test is still running.
            GlobalEmailError = ""
            EmailVerbindungstest(AktuellerEmailKontoIndex)
            lbl_EmailPOPTest.Text = GlobalEmailError
            lbl_EmailPOPTest.Refresh()
            GlobalEmailError = ""
            EmailsSMTPSendeTest(AktuellerEmailKontoIndex)
            lbl_EmailSMTPTest.Text = GlobalEmailError
            ' die Ergebnisfelder sind im Designer ausgeblendet
            lbl_EmailPOPTest.Visible = True
            lbl_EmailSMTPTest.Visible = True
        End If
        ' Reloading the combo raises SelectedIndexChanged, which clears both result labels. That
        ' happens once in LadeEmailKontenInForm and again when the saved account is reselected, so
        ' the results are kept here and restored afterwards.
        Dim POPTest As String = lbl_EmailPOPTest.Text
        Dim SMTPTest As String = lbl_EmailSMTPTest.Text
        Dim Adresse As String = Trim(textbox_EmailAdresse.Text)
        LadeEmailKontenInForm()
        ' das gespeicherte Konto bleibt ausgewählt
        For i = 0 To EmailKontoIndizes.Count - 1
            If EmailKonten(EmailKontoIndizes(i)).EmailAdresse = Adresse Then combobox_MailboxAuswaehlen.SelectedIndex = i
        Next
        lbl_EmailPOPTest.Text = POPTest
        lbl_EmailSMTPTest.Text = SMTPTest
        Cursor = Cursors.Default
    End Sub

    Private Sub btn_KontoLoeschen_Click(sender As Object, e As EventArgs) Handles btn_KontoLoeschen.Click
        If EmailKontoInBearbeitung = False Then Exit Sub
        ' A freshly created slot has no address and thus no stored record, so there is nothing to
        ' delete.
        If EmailKonten(AktuellerEmailKontoIndex).EmailAdresse = "" Then Exit Sub
        If MessageBox.Show("Soll das Emailkonto '" & EmailKonten(AktuellerEmailKontoIndex).EmailAdresse & "' gelöscht werden?", "Konto löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' Deleting is done by saving the slot with Loeschbit set. The reload afterwards rebuilds
        ' the list without it and selects the first entry again.
        EmailKonten(AktuellerEmailKontoIndex).Loeschbit = True
        SpeichereEmailKonto(AktuellerEmailKontoIndex)
        LadeEmailKontenInForm()
    End Sub

    Private Sub btn_MailboxStatistikAktualisieren_Click(sender As Object, e As EventArgs) Handles btn_MailboxStatistikAktualisieren.Click
        Dim Datei As String = IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2")
        ' Opens the mail database file in the data folder with Mode=Read, because only counts and
        ' sums are read. OleDb parameters are positional, so each "?" takes the value added for
        ' it, regardless of its name.
        Dim myDB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Datei & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        myDB.Open()
        ' Counts mails whose geloescht field is False. The next two queries count the mails in the
        ' folders "Gesendete" and "Papierkorb".
        Dim CMD As New System.Data.OleDb.OleDbCommand("SELECT COUNT(*) FROM emails WHERE geloescht=?", myDB)
        CMD.Parameters.AddWithValue("?", False)
        lbl_MBS_Aktive.Text = CMD.ExecuteScalar().ToString
        CMD.Dispose()
        CMD = New System.Data.OleDb.OleDbCommand("SELECT COUNT(*) FROM emails WHERE MailOrdner=?", myDB)
        CMD.Parameters.AddWithValue("?", "Gesendete")
        lbl_MBS_Gesendet.Text = CMD.ExecuteScalar().ToString
        CMD.Dispose()
        CMD = New System.Data.OleDb.OleDbCommand("SELECT COUNT(*) FROM emails WHERE MailOrdner=?", myDB)
        CMD.Parameters.AddWithValue("?", "Papierkorb")
        lbl_MBS_Papierkorb.Text = CMD.ExecuteScalar().ToString
        CMD.Dispose()
        CMD = New System.Data.OleDb.OleDbCommand("SELECT SUM(MailGroesse) FROM emails", myDB)
        Dim Summe As Object = CMD.ExecuteScalar()
        CMD.Dispose()
        myDB.Close()
        ' SUM returns DBNull when the table has no rows, and that case is shown as 0.
        If IsDBNull(Summe) Or Summe Is Nothing Then Summe = 0
        ' Converts bytes to megabytes with two decimals. For example, 5,242,880 bytes becomes 5.00
        ' MB. The first label sums the stored mail sizes, and the second shows the size of the
        ' database file itself.
        lbl_MBS_DBSize.Text = FormatNumber(CDbl(Summe) / 1024 / 1024, 2) & " MB"
        lbl_MBS_Datenbankgroesse.Text = FormatNumber(New IO.FileInfo(Datei).Length / 1024 / 1024, 2) & " MB"
    End Sub

    Private Sub btn_MailboxInhaltLoeschen_Click(sender As Object, e As EventArgs) Handles btn_MailboxInhaltLoeschen.Click
        ' Deletion starts only after an explicit Yes. Afterwards a label is shown, and the
        ' statistics labels are not recalculated.
        If MessageBox.Show("Sollen alle Emails aus der Mailbox gelöscht werden?", "Mailbox löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Exit Sub
        Cursor = Cursors.WaitCursor
        LoescheAlleEmailsAusDerDatenbank()
        Cursor = Cursors.Default
        lbl_Mailboxgeloescht.Visible = True
    End Sub

    Private Sub btn_EmailAutoCompleteLoeschen_Click(sender As Object, e As EventArgs) Handles btn_EmailAutoCompleteLoeschen.Click
        ' ReDim replaces the array with a new empty one whose highest index is
        ' MaxAutoCompleteAnzahl, dropping every stored address. SchreibeAutocompleteListe then
        ' writes that empty list.
        ReDim EmailAutoComplete(MaxAutoCompleteAnzahl)
        SchreibeAutocompleteListe()
        MessageBox.Show("Die Autovervollständigung der Emailadressen wurde gelöscht.", "Autovervollständigung", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
