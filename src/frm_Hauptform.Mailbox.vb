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

            ' Unread mails are shown in bold.
            If Emails(i).gelesen = False Then
                l.Font = FetteSchrift
                Ungelesen += 1
            End If
            Anzahl += 1
        Next
        ListView_Emails.EndUpdate()

        lbl_AnzahlEmailsInListe.Text = Anzahl.ToString & " Emails"
        lbl_MailboxUntertitel.Text = Ungelesen.ToString & " ungelesene Emails"
    End Sub

End Class
