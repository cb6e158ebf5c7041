Partial Public Class frm_Hauptform

    ''' <summary>
    ''' True while the compose panel (Panel_Emailversand) covers the reading pane; the layout then
    ''' hides Panel_RundUmEmailInhalt.
    ''' </summary>
    Private EmailIstOffen As Boolean

    ''' <summary>
    ''' Empties the reading pane below the mail list.
    ''' </summary>
    Private Sub LoescheEmailAnzeigevonPanel()
        lbl_EmailAbsender.Text = ""
        lbl_EmailBetreff.Text = ""
        lbl_Gesendetamvon.Text = ""
        RichTextBox_EmailText.Clear()
        ListBox_EmailAnhang.Items.Clear()
        PictureBox_Bueroklammer.Visible = False
    End Sub

    ''' <summary>
    ''' Lists the loaded mails of AktuellerEmailOrdner. With SuchergebnisAllerOrdner the result of a
    ''' search is shown from every folder, with the folder in an extra column. Mails flagged
    ''' geloescht are never listed. The Tag of each row holds its index in Emails().
    ''' </summary>
    Private Sub ZeigeEmailsInListview(ByVal SuchergebnisAllerOrdner As Boolean)
        Dim Anzahl As Integer = 0
        Dim Ungelesen As Integer = 0
        Dim FetteSchrift As New Font(ListView_Emails.Font, FontStyle.Bold)

        With ListView_Emails
            .BeginUpdate()
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Datum", 120, HorizontalAlignment.Left)
            .Columns.Add("Absender", 220, HorizontalAlignment.Left)
            .Columns.Add("Empfänger", 220, HorizontalAlignment.Left)
            .Columns.Add("Betreff", 400, HorizontalAlignment.Left)
            .Columns.Add("Anhänge", 60, HorizontalAlignment.Right)
            If SuchergebnisAllerOrdner = True Then .Columns.Add("Ordner", 100, HorizontalAlignment.Left)
        End With

        For i As Integer = 0 To MaxEmailsGeladen
            If Emails(i).geloescht = True Then Continue For
            If SuchergebnisAllerOrdner = False And Emails(i).MailOrdner <> AktuellerEmailOrdner Then Continue For

            Dim l As ListViewItem = ListView_Emails.Items.Add(Emails(i).ErhaltenAm.ToString("dd.MM.yyyy HH:mm"))
            l.Tag = i
            If Emails(i).AbsenderName <> "" Then
                l.SubItems.Add(Emails(i).AbsenderName & " <" & Emails(i).AbsenderAdresse & ">")
            Else
                l.SubItems.Add(Emails(i).AbsenderAdresse)
            End If
            l.SubItems.Add(Emails(i).Empfaenger)
            l.SubItems.Add(Emails(i).Betreff)
            If Emails(i).Attachements > 0 Then l.SubItems.Add(Emails(i).Attachements.ToString) Else l.SubItems.Add("")
            If SuchergebnisAllerOrdner = True Then l.SubItems.Add(Emails(i).MailOrdner)

            If Emails(i).gelesen = False Then
                l.Font = FetteSchrift
                Ungelesen += 1
            End If
            Anzahl += 1
        Next
        ListView_Emails.EndUpdate()

        lbl_AnzahlEmailsInListe.Text = Anzahl.ToString & " Emails"
        lbl_MailboxUntertitel.Text = Ungelesen.ToString & " ungelesene Emails"
        ZeigeEmailOrdnerKnoepfe()
    End Sub

    ''' <summary>
    ''' True while the template list is being filled, so its SelectedIndexChanged does not apply a
    ''' template then.
    ''' </summary>
    Private EmailVorlagenWerdenGeladen As Boolean

    ''' <summary>
    ''' Index in Emails() of the selected mail, -1 when none is selected.
    ''' </summary>
    Private Function GewaehlteEmail() As Integer
        If ListView_Emails.SelectedItems.Count = 0 Then Return -1
        Return CInt(ListView_Emails.SelectedItems(0).Tag)
    End Function

    Private Function EmailAnhangOrdner() As String
        Return System.IO.Path.Combine(TelreNo_DatenOrdner, "MailAttachements")
    End Function

#Region "Ordner"

    ''' <summary>
    ''' The folder buttons are labelled with the folder names.
    ''' </summary>
    Private Sub btn_PFPosteingang_Click(sender As Object, e As EventArgs) Handles btn_PFPosteingang.Click, btn_PFPostausgang.Click, btn_PFArchiv.Click, btn_PFPapierkorb.Click
        AktuellerEmailOrdner = CType(sender, Button).Text
        ZeigeEmailOrdner()
    End Sub

    ''' <summary>
    ''' Loads the mails again and lists those of AktuellerEmailOrdner; its button is shown as the
    ''' active one.
    ''' </summary>
    Private Sub ZeigeEmailOrdner()
        LoescheEmailAnzeigevonPanel()
        LadeAlleEmailsOhneBody("")
        ZeigeEmailsInListview(False)
        ' btn_mailbox starts every visit in Gesendete and loads only when nothing is loaded, so
        ' the list of another folder must be replaced then.
        MailboxGeladen = (AktuellerEmailOrdner = "Gesendete")
    End Sub

    ''' <summary>
    ''' The button of AktuellerEmailOrdner is shown as the active one; in Archiv and Papierkorb the
    ''' archive button moves a mail back, and the trash can be emptied in the trash.
    ''' </summary>
    Private Sub ZeigeEmailOrdnerKnoepfe()
        For Each OrdnerButton As Button In New Button() {btn_PFPosteingang, btn_PFPostausgang, btn_PFArchiv, btn_PFPapierkorb}
            If OrdnerButton.Text = AktuellerEmailOrdner Then
                OrdnerButton.BackColor = Farbe_ButtonsGruen
                OrdnerButton.ForeColor = Color.White
            Else
                OrdnerButton.BackColor = Farbe_ButtonsHell
                OrdnerButton.ForeColor = Farbe_ButtonsSchwarz
            End If
        Next
        If AktuellerEmailOrdner = "Archiv" Or AktuellerEmailOrdner = "Papierkorb" Then
            btn_EmailarchivierenoderUndo.Text = "wiederherstellen"
        Else
            btn_EmailarchivierenoderUndo.Text = "archivieren"
        End If
        btn_Papierkorbleeren.Visible = (AktuellerEmailOrdner = "Papierkorb")
    End Sub

    ''' <summary>
    ''' Opens the mailbox on the folder of the mail with this UniqueID and selects it.
    ''' </summary>
    Private Sub ZeigeEmail(ByVal UniqueID As String)
        btn_mailbox_Click(btn_mailbox, EventArgs.Empty)
        LadeAlleEmailsOhneBody("")
        For i As Integer = 0 To MaxEmailsGeladen
            If Emails(i).UniqueID = UniqueID And Emails(i).geloescht = False Then
                AktuellerEmailOrdner = Emails(i).MailOrdner
                ZeigeEmailOrdner()
                For Each l As ListViewItem In ListView_Emails.Items
                    If Emails(CInt(l.Tag)).UniqueID = UniqueID Then
                        l.Selected = True
                        l.EnsureVisible()
                    End If
                Next
                Exit Sub
            End If
        Next
        MessageBox.Show("Die Email " & UniqueID & " wurde nicht gefunden!", "Email nicht gefunden", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Email lesen"

    Private Sub ListView_Emails_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Emails.SelectedIndexChanged
        Dim i As Integer = GewaehlteEmail()
        If i < 0 Then Exit Sub

        If Emails(i).AbsenderName <> "" Then lbl_EmailAbsender.Text = Emails(i).AbsenderName & " <" & Emails(i).AbsenderAdresse & ">" Else lbl_EmailAbsender.Text = Emails(i).AbsenderAdresse
        lbl_EmailBetreff.Text = Emails(i).Betreff
        lbl_Gesendetamvon.Text = Emails(i).ErhaltenAm.ToString("dd.MM.yyyy HH:mm") & "  an: " & Emails(i).Empfaenger
        ' The stored content is HTML; the reading pane shows its text.
        RichTextBox_EmailText.Text = WandleHTMLInText(LadeEmailInhalt(Emails(i).UniqueID))

        ' Attachments are kept as MailAttachements/<UniqueID>*.
        ListBox_EmailAnhang.Items.Clear()
        If System.IO.Directory.Exists(EmailAnhangOrdner()) Then
            For Each Datei As String In System.IO.Directory.GetFiles(EmailAnhangOrdner(), Emails(i).UniqueID & "*")
                ListBox_EmailAnhang.Items.Add(System.IO.Path.GetFileName(Datei))
            Next
        End If
        PictureBox_Bueroklammer.Visible = ListBox_EmailAnhang.Items.Count > 0

        If Emails(i).gelesen = False Then
            EmailWurdeGelesen(Emails(i).UniqueID)
            Emails(i).gelesen = True
            ListView_Emails.SelectedItems(0).Font = ListView_Emails.Font
            lbl_MailboxUntertitel.Text = ListView_Emails.Items.Cast(Of ListViewItem).Count(Function(l) l.Font.Bold).ToString & " ungelesene Emails"
        End If
    End Sub

    Private Sub ListView_Emails_KeyUp(sender As Object, e As KeyEventArgs) Handles ListView_Emails.KeyUp
        If e.KeyCode = Keys.Delete Then btn_EmailLoeschen_Click(sender, e)
    End Sub

    Private Sub ListBox_EmailAnhang_DoubleClick(sender As Object, e As EventArgs) Handles ListBox_EmailAnhang.DoubleClick
        If ListBox_EmailAnhang.SelectedItem Is Nothing Then Exit Sub
        OeffneLink(System.IO.Path.Combine(EmailAnhangOrdner(), ListBox_EmailAnhang.SelectedItem.ToString))
    End Sub

    Private Sub RichTextBox_EmailText_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox_EmailText.LinkClicked
        OeffneLink(e.LinkText)
    End Sub

#End Region

#Region "Löschen, Archiv, Papierkorb"

    ''' <summary>
    ''' Moves the selected mail to the trash; in the trash it is deleted for good with its
    ''' attachments.
    ''' </summary>
    Private Sub btn_EmailLoeschen_Click(sender As Object, e As EventArgs) Handles btn_EmailLoeschen.Click, LöschenToolStripMenuItem.Click
        Dim i As Integer = GewaehlteEmail()
        If i < 0 Then Exit Sub
        If AktuellerEmailOrdner = "Papierkorb" Then
            If MessageBox.Show("Soll die Email """ & Emails(i).Betreff & """ endgültig gelöscht werden?", "Email löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            LoescheEmailAusDerDatenbank(Emails(i).UniqueID)
            LoescheEmailAnlagenVonDatentraeger(Emails(i).UniqueID)
        Else
            ArchiviereEmail(Emails(i).UniqueID, "Papierkorb")
        End If
        ZeigeEmailOrdner()
    End Sub

    ''' <summary>
    ''' Archives the selected mail; in Archiv and Papierkorb it goes back to Gesendete when one of
    ''' the accounts sent it, otherwise to Posteingang.
    ''' </summary>
    Private Sub btn_EmailarchivierenoderUndo_Click(sender As Object, e As EventArgs) Handles btn_EmailarchivierenoderUndo.Click, ArchivierenToolStripMenuItem.Click
        Dim i As Integer = GewaehlteEmail()
        If i < 0 Then Exit Sub
        Dim Ziel As String = "Archiv"
        If AktuellerEmailOrdner = "Archiv" Or AktuellerEmailOrdner = "Papierkorb" Then
            Ziel = "Posteingang"
            For k As Integer = 0 To 9
                If EmailKonten(k).EmailAdresse <> "" And EmailKonten(k).EmailAdresse = Emails(i).AbsenderAdresse Then Ziel = "Gesendete"
            Next
        End If
        ArchiviereEmail(Emails(i).UniqueID, Ziel)
        ZeigeEmailOrdner()
    End Sub

    Private Sub btn_Papierkorbleeren_Click(sender As Object, e As EventArgs) Handles btn_Papierkorbleeren.Click
        If MessageBox.Show("Sollen alle Emails im Papierkorb endgültig gelöscht werden?", "Papierkorb leeren", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' The attachments first, while the rows still name them.
        LadeAlleEmailsOhneBody("")
        For i As Integer = 0 To MaxEmailsGeladen
            If Emails(i).MailOrdner = "Papierkorb" And Emails(i).geloescht = False Then LoescheEmailAnlagenVonDatentraeger(Emails(i).UniqueID)
        Next
        LoeschePapierkorbEmailAusDerDatenbank("Papierkorb")
        ZeigeEmailOrdner()
    End Sub

#End Region

#Region "Neue Email"

    Private Sub btn_NeueEmailverfassen_Click(sender As Object, e As EventArgs) Handles btn_NeueEmailverfassen.Click, ToolStripMenuItem2.Click
        OeffneNeueEmail("", "", "")
        ' A new mail starts with the standard template.
        For y As Integer = 1 To 100
            If EmailVorlagen(y).Bezeichnung <> "" And EmailVorlagen(y).AlsStandard = 1 Then WendeEmailVorlageAn(y)
        Next
    End Sub

    Private Sub AntwortenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AntwortenToolStripMenuItem.Click
        Dim i As Integer = GewaehlteEmail()
        If i < 0 Then Exit Sub
        ' A reply to a sent mail goes to its recipients again.
        If Emails(i).MailOrdner = "Gesendete" Then
            OeffneNeueEmail(Emails(i).Empfaenger, "AW: " & Emails(i).Betreff, ZitiereEmail(i))
        Else
            OeffneNeueEmail(Emails(i).AbsenderAdresse, "AW: " & Emails(i).Betreff, ZitiereEmail(i))
        End If
    End Sub

    ''' <summary>
    ''' Forwards the text and the first two attachments of the selected mail.
    ''' </summary>
    Private Sub WeiterleitenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeiterleitenToolStripMenuItem.Click
        Dim i As Integer = GewaehlteEmail()
        If i < 0 Then Exit Sub
        OeffneNeueEmail("", "WG: " & Emails(i).Betreff, ZitiereEmail(i))
        If System.IO.Directory.Exists(EmailAnhangOrdner()) Then
            Dim Anhaenge() As String = System.IO.Directory.GetFiles(EmailAnhangOrdner(), Emails(i).UniqueID & "*")
            If Anhaenge.Length > 0 Then
                textbox_Anlage1.Text = AnhangOhneKennung(Anhaenge(0), Emails(i).UniqueID)
                CheckBox_Anlage1.Checked = True
            End If
            If Anhaenge.Length > 1 Then
                Textbox_Anlage2.Text = AnhangOhneKennung(Anhaenge(1), Emails(i).UniqueID)
                CheckBox_Anlage2.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A copy of a stored attachment in the temp folder under its name without the UniqueID in
    ''' front, so it is sent on under its own name.
    ''' </summary>
    Private Function AnhangOhneKennung(ByVal Datei As String, ByVal UniqueID As String) As String
        Dim Name As String = System.IO.Path.GetFileName(Datei).Substring(UniqueID.Length).TrimStart("_"c)
        If Name = "" Then Return Datei
        Dim Kopie As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Name)
        System.IO.File.Copy(Datei, Kopie, True)
        Return Kopie
    End Function

    Private Function ZitiereEmail(ByVal i As Integer) As String
        Return vbNewLine & vbNewLine & "----- Ursprüngliche Nachricht -----" & vbNewLine &
            "Von: " & Emails(i).AbsenderName & " <" & Emails(i).AbsenderAdresse & ">" & vbNewLine &
            "Gesendet: " & Emails(i).ErhaltenAm.ToString("dd.MM.yyyy HH:mm") & vbNewLine &
            "An: " & Emails(i).Empfaenger & vbNewLine &
            "Betreff: " & Emails(i).Betreff & vbNewLine & vbNewLine &
            WandleHTMLInText(LadeEmailInhalt(Emails(i).UniqueID))
    End Function

    ''' <summary>
    ''' Shows the compose panel over the reading pane with the given recipient, subject and text.
    ''' </summary>
    Private Sub OeffneNeueEmail(ByVal An As String, ByVal Betreff As String, ByVal Text As String)
        FuelleEmailVorlagen("")
        BefuelleComboMitPlatzhaltern(ComboBox_NeueEmailPlatzhalter)
        ' Without an account of the user the first is taken: NeueEmailSenden would match an empty
        ' account name to an unused slot.
        BefuelleComboMitEmailkonten(ComboBox_EmailSendeKonto)
        If ComboBox_EmailSendeKonto.Text = "" And ComboBox_EmailSendeKonto.Items.Count > 0 Then ComboBox_EmailSendeKonto.SelectedIndex = 0

        ' Addresses used before are offered while typing.
        Dim Adressen As New AutoCompleteStringCollection
        For y As Integer = 0 To EmailAutoComplete.Length - 1
            If EmailAutoComplete(y).Text <> "" Then Adressen.Add(EmailAutoComplete(y).Text)
        Next
        textbox_NeuEmailan.AutoCompleteCustomSource = Adressen

        textbox_NeuEmailan.Text = An
        textbox_NeuEmailcc.Text = ""
        textbox_NeuEmailbcc.Text = ""
        textbox_NeuEmailBetreff.Text = Betreff
        RichTextBox_NeueEmail.Clear()
        RichTextBox_NeueEmail.Text = Text
        textbox_Anlage1.Text = ""
        Textbox_Anlage2.Text = ""
        CheckBox_Anlage1.Checked = False
        CheckBox_Anlage2.Checked = False
        LokalesEmailHeaderImageFile = ""
        PictureBox_HeaderImage.Visible = False

        EmailIstOffen = True
        Panel_RundUmEmailInhalt.Visible = False
        Panel_Emailversand.Visible = True
        Panel_Emailversand.BringToFront()
        textbox_NeuEmailan.Focus()
    End Sub

    Private Sub SchliesseNeueEmail()
        ' The header image belongs to this mail only; other mails sent by the program would
        ' carry it too.
        LokalesEmailHeaderImageFile = ""
        Panel_Emailversand.Visible = False
        EmailIstOffen = False
        Panel_RundUmEmailInhalt.Visible = True
    End Sub

    Private Sub btn_Emailverwerfen_Click(sender As Object, e As EventArgs) Handles btn_Emailverwerfen.Click
        If MessageBox.Show("Soll die Email verworfen werden?", "Email verwerfen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        SchliesseNeueEmail()
    End Sub

    ''' <summary>
    ''' Sends the mail of the compose panel through NeueEmailSenden; a sent mail is kept in the
    ''' folder Gesendete with copies of its attachments, and its addresses are remembered for the
    ''' autocomplete.
    ''' </summary>
    Private Sub btn_Emailsenden_Click(sender As Object, e As EventArgs) Handles btn_Emailsenden.Click
        ReDim NeueEmailDaten(1)
        With NeueEmailDaten(1)
            .AbsenderKonto = ComboBox_EmailSendeKonto.Text
            .An = textbox_NeuEmailan.Text
            .CC = textbox_NeuEmailcc.Text
            .BCC = textbox_NeuEmailbcc.Text
            .Betreff = textbox_NeuEmailBetreff.Text
            .Inhalt = ConvertRTFToHTML(RichTextBox_NeueEmail.Rtf)
            .AnlageAutomatisch = ""
            If CheckBox_Anlage1.Checked = True Then .Anlage1 = textbox_Anlage1.Text Else .Anlage1 = ""
            If CheckBox_Anlage2.Checked = True Then .Anlage2 = Textbox_Anlage2.Text Else .Anlage2 = ""
        End With

        Me.Cursor = Cursors.WaitCursor
        GlobalEmailError = ""
        NeueEmailSenden()
        Me.Cursor = Cursors.Default

        ' No sender account or no recipient: NeueEmailSenden has said so itself.
        If GlobalEmailError = "" Then Exit Sub
        If GlobalEmailError <> "Email erfolgreich gesendet." Then
            MessageBox.Show(GlobalEmailError, "Email senden", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        SpeichereGesendeteEmail()
        MerkeEmailAdressen(NeueEmailDaten(1).An & ";" & NeueEmailDaten(1).CC & ";" & NeueEmailDaten(1).BCC)
        SchliesseNeueEmail()
        lbl_globaleProgramminfos.Text = GlobalEmailError
        AktuellerEmailOrdner = "Gesendete"
        ZeigeEmailOrdner()
    End Sub

    ''' <summary>
    ''' Writes NeueEmailDaten(1) as a mail of the folder Gesendete into the mail database.
    ''' </summary>
    Private Sub SpeichereGesendeteEmail()
        Dim Konto As Integer = 0
        For k As Integer = 0 To 9
            If NeueEmailDaten(1).AbsenderKonto = EmailKonten(k).Kontoname Then
                Konto = k
                Exit For
            End If
        Next

        Dim i As Integer = MaxEmailsGeladen + 1
        Emails(i) = New EmailMessageStructure
        With Emails(i)
            .UniqueID = "TelreNo" & Now.ToString("yyyyMMddHHmmssfff")
            .AbsenderAdresse = EmailKonten(Konto).EmailAdresse
            .AbsenderName = EmailKonten(Konto).EmailKlartextName & ""
            .Empfaenger = NeueEmailDaten(1).An
            .CC = NeueEmailDaten(1).CC
            .BCC = NeueEmailDaten(1).BCC
            .Betreff = NeueEmailDaten(1).Betreff
            .Inhalt = NeueEmailDaten(1).Inhalt
            .MailGroesse = NeueEmailDaten(1).Groesse
            .ErhaltenAm = Now
            .MailOrdner = "Gesendete"
            .VerknuepfterAuftrag = ""
            .VerknuepfterKunde = ""
            .gelesen = True
            For Each Anlage As String In New String() {NeueEmailDaten(1).Anlage1, NeueEmailDaten(1).Anlage2}
                If Anlage <> "" AndAlso System.IO.File.Exists(Anlage) Then
                    System.IO.File.Copy(Anlage, System.IO.Path.Combine(EmailAnhangOrdner(), .UniqueID & "_" & System.IO.Path.GetFileName(Anlage)), True)
                    .Attachements += 1
                End If
            Next
        End With
        SchreibeNeueEmailKomplett(i)
    End Sub

    ''' <summary>
    ''' Adds every new address of the list (separated by ; or ,) to the autocomplete list.
    ''' </summary>
    Private Sub MerkeEmailAdressen(ByVal Adressliste As String)
        For Each Adresse As String In Adressliste.Replace(",", ";").Replace(" ", "").Split(";"c)
            If Adresse = "" Then Continue For
            Dim Frei As Integer = -1
            Dim Bekannt As Boolean = False
            For y As Integer = 0 To EmailAutoComplete.Length - 1
                If EmailAutoComplete(y).Text = Adresse Then Bekannt = True
                If Frei < 0 And EmailAutoComplete(y).Text = "" Then Frei = y
            Next
            If Bekannt = False And Frei >= 0 Then EmailAutoComplete(Frei).Text = Adresse
        Next
        SchreibeAutocompleteListe()
    End Sub

    Private Sub btn_addAnlage1_Click(sender As Object, e As EventArgs) Handles btn_addAnlage1.Click, btn_addAnlage2.Click
        Using Dialog As New OpenFileDialog
            Dialog.Title = "Anlage auswählen"
            If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            If sender Is btn_addAnlage1 Then
                textbox_Anlage1.Text = Dialog.FileName
                CheckBox_Anlage1.Checked = True
            Else
                Textbox_Anlage2.Text = Dialog.FileName
                CheckBox_Anlage2.Checked = True
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Chooses the image shown above the text (sent as attachment and referenced in the HTML);
    ''' the cross beside it removes it again.
    ''' </summary>
    Private Sub btn_NeueEmailBildeinfuegen_Click(sender As Object, e As EventArgs) Handles btn_NeueEmailBildeinfuegen.Click
        Using Dialog As New OpenFileDialog
            Dialog.Title = "Grafik oben auswählen"
            Dialog.Filter = "Bilder|*.jpg;*.jpeg;*.png;*.gif;*.bmp|Alle Dateien|*.*"
            If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            LokalesEmailHeaderImageFile = Dialog.FileName
            PictureBox_HeaderImage.Visible = True
        End Using
    End Sub

    Private Sub PictureBox_HeaderImage_Click(sender As Object, e As EventArgs) Handles PictureBox_HeaderImage.Click
        LokalesEmailHeaderImageFile = ""
        PictureBox_HeaderImage.Visible = False
    End Sub

    Private Sub btn_InsertPlatzhalter_Click(sender As Object, e As EventArgs) Handles btn_InsertPlatzhalter.Click
        RichTextBox_NeueEmail.SelectedText = ComboBox_NeueEmailPlatzhalter.Text
        RichTextBox_NeueEmail.Focus()
    End Sub

    Private Sub ComboBox_NeueEmailFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_NeueEmailFont.SelectedIndexChanged, ComboBox_NeueEmailFontSize.SelectedIndexChanged
        Dim Groesse As Single = 9
        Single.TryParse(ComboBox_NeueEmailFontSize.Text, Groesse)
        Dim Stil As FontStyle = FontStyle.Regular
        If RichTextBox_NeueEmail.SelectionFont IsNot Nothing Then Stil = RichTextBox_NeueEmail.SelectionFont.Style
        RichTextBox_NeueEmail.SelectionFont = New Font(ComboBox_NeueEmailFont.Text, Groesse, Stil)
        RichTextBox_NeueEmail.Focus()
    End Sub

    ''' <summary>
    ''' b, i and u switch their style on or off for the selected text.
    ''' </summary>
    Private Sub btn_NeueEmailBold_Click(sender As Object, e As EventArgs) Handles btn_NeueEmailBold.Click, btn_NeueEmailItalic.Click, btn_NeueEmailUnderlinend.Click
        Dim Schrift As Font = RichTextBox_NeueEmail.SelectionFont
        If Schrift Is Nothing Then Schrift = RichTextBox_NeueEmail.Font
        Dim Stil As FontStyle = FontStyle.Bold
        If sender Is btn_NeueEmailItalic Then Stil = FontStyle.Italic
        If sender Is btn_NeueEmailUnderlinend Then Stil = FontStyle.Underline
        RichTextBox_NeueEmail.SelectionFont = New Font(Schrift, Schrift.Style Xor Stil)
        RichTextBox_NeueEmail.Focus()
    End Sub

#End Region

#Region "Vorlagen"

    Private Function EmailVorlagenIndex(ByVal Bezeichnung As String) As Integer
        For y As Integer = 1 To 100
            If EmailVorlagen(y).Bezeichnung <> "" And EmailVorlagen(y).Bezeichnung = Bezeichnung Then Return y
        Next
        Return 0
    End Function

    Private Sub ComboBox_EmailVorlagen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_EmailVorlagen.SelectedIndexChanged
        If EmailVorlagenWerdenGeladen = True Or ComboBox_EmailVorlagen.SelectedIndex < 0 Then Exit Sub
        Dim y As Integer = EmailVorlagenIndex(ComboBox_EmailVorlagen.SelectedItem.ToString)
        If y > 0 Then WendeEmailVorlageAn(y)
    End Sub

    ''' <summary>
    ''' Puts the template's text in front of the mail text; its subject (into an empty subject)
    ''' and its header image are taken when it has them.
    ''' </summary>
    Private Sub WendeEmailVorlageAn(ByVal y As Integer)
        EmailVorlagenWerdenGeladen = True
        ComboBox_EmailVorlagen.Text = EmailVorlagen(y).Bezeichnung
        EmailVorlagenWerdenGeladen = False
        If EmailVorlagen(y).Betreff <> "" And Trim(textbox_NeuEmailBetreff.Text) = "" Then textbox_NeuEmailBetreff.Text = EmailVorlagen(y).Betreff
        RichTextBox_NeueEmail.Select(0, 0)
        If EmailVorlagen(y).Text & "" Like "{\rtf*" Then
            RichTextBox_NeueEmail.SelectedRtf = EmailVorlagen(y).Text
        Else
            RichTextBox_NeueEmail.SelectedText = EmailVorlagen(y).Text & ""
        End If
        If EmailVorlagen(y).HeaderImageFile <> "" Then
            LokalesEmailHeaderImageFile = EmailVorlagen(y).HeaderImageFile
            PictureBox_HeaderImage.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Saves subject, text and header image of the compose panel under the name in the template
    ''' list, replacing a template of that name.
    ''' </summary>
    Private Sub btn_EmailVorlageSpeichern_Click(sender As Object, e As EventArgs) Handles btn_EmailVorlageSpeichern.Click
        Dim Name As String = Trim(ComboBox_EmailVorlagen.Text)
        If Name = "" Then
            MessageBox.Show("Bitte geben Sie im Feld Vorlage einen Namen für die Vorlage ein!", "Vorlage speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim y As Integer = EmailVorlagenIndex(Name)
        If y = 0 Then
            For z As Integer = 100 To 1 Step -1
                If EmailVorlagen(z).Bezeichnung = "" Then y = z
            Next
        End If
        If y = 0 Then
            MessageBox.Show("Es können höchstens 100 Vorlagen gespeichert werden!", "Vorlage speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        EmailVorlagen(y).Bezeichnung = Name
        EmailVorlagen(y).Betreff = textbox_NeuEmailBetreff.Text
        EmailVorlagen(y).Text = RichTextBox_NeueEmail.Rtf
        EmailVorlagen(y).HeaderImageFile = LokalesEmailHeaderImageFile
        SchreibeEmailVorlagen()
        FuelleEmailVorlagen(Name)
    End Sub

    Private Sub btn_EmailVorlageLoeschen_Click(sender As Object, e As EventArgs) Handles btn_EmailVorlageLoeschen.Click
        Dim y As Integer = EmailVorlagenIndex(Trim(ComboBox_EmailVorlagen.Text))
        If y = 0 Then Exit Sub
        If MessageBox.Show("Soll die Vorlage """ & EmailVorlagen(y).Bezeichnung & """ gelöscht werden?", "Vorlage löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        EmailVorlagen(y) = New EmailvorlagenStructure
        SchreibeEmailVorlagen()
        FuelleEmailVorlagen("")
    End Sub

    ''' <summary>
    ''' The chosen template becomes the one a new mail starts with.
    ''' </summary>
    Private Sub btn_EmailVorlageStandard_Click(sender As Object, e As EventArgs) Handles btn_EmailVorlageStandard.Click
        Dim y As Integer = EmailVorlagenIndex(Trim(ComboBox_EmailVorlagen.Text))
        If y = 0 Then Exit Sub
        For z As Integer = 0 To EmailVorlagen.Length - 1
            EmailVorlagen(z).AlsStandard = 0
        Next
        EmailVorlagen(y).AlsStandard = 1
        SchreibeEmailVorlagen()
        lbl_globaleProgramminfos.Text = "Standardvorlage: " & EmailVorlagen(y).Bezeichnung
    End Sub

    Private Sub FuelleEmailVorlagen(ByVal Auswahl As String)
        EmailVorlagenWerdenGeladen = True
        BefuelleComboMitEmailVorlagen(ComboBox_EmailVorlagen)
        ComboBox_EmailVorlagen.Text = Auswahl
        EmailVorlagenWerdenGeladen = False
    End Sub

#End Region

#Region "Kontextmenü"

    Private Sub EmailDruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmailDruckenToolStripMenuItem.Click
        Dim i As Integer = GewaehlteEmail()
        If i < 0 Then Exit Sub
        DruckeEmail(i)
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        SpeichereListeAlsCSV(ListView_Emails, "Emailliste " & AktuellerEmailOrdner)
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        DruckeListeA4(ListView_Emails, "Email Liste", AktuellerEmailOrdner)
    End Sub

    ''' <summary>
    ''' A new reminder for the selected mail, with the mail as its reference.
    ''' </summary>
    Private Sub btn_WiedervorlageEmail_Click(sender As Object, e As EventArgs) Handles btn_WiedervorlageEmail.Click
        Dim i As Integer = GewaehlteEmail()
        If i < 0 Then Exit Sub
        Dim Betreff As String = Emails(i).Betreff
        Dim Inhalt As String = "Email von " & Emails(i).AbsenderAdresse & " vom " & Emails(i).ErhaltenAm.ToString("dd.MM.yyyy HH:mm")
        Dim UniqueID As String = Emails(i).UniqueID
        btn_wiedervorlage_Click(btn_wiedervorlage, EventArgs.Empty)
        NeueWiedervorlage("Email", UniqueID, Betreff, Inhalt)
    End Sub

#End Region

End Class
