Partial Public Class frm_Hauptform

    Private Sub btn_WVheute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_WVheute.Click
        ZeigeWiedervorlagen("heute")
    End Sub

    ''' <summary>
    ''' Loads the reminders of one period and lists them. Zeitraum is one of the texts the
    ''' loader knows ("heute", "diesen Monat", "nächsten Monat", "alle", "Archiv"); these are also
    ''' the texts of the period buttons, so the button with that text is shown as the active one.
    ''' The Tag of each row holds its index in Wiedervorlagen().
    ''' </summary>
    Private Sub ZeigeWiedervorlagen(ByVal Zeitraum As String)
        Me.Cursor = Cursors.WaitCursor

        For Each ZeitraumButton As Button In New Button() {btn_WVheute, btn_WVmonat, btn_WVNachestenMonat, btn_WValle, btn_WVArchiv}
            If ZeitraumButton.Text = Zeitraum Then
                ZeitraumButton.BackColor = Farbe_ButtonsGruen
                ZeitraumButton.ForeColor = Color.White
            Else
                ZeitraumButton.BackColor = Farbe_ButtonsHell
                ZeitraumButton.ForeColor = Farbe_ButtonsSchwarz
            End If
        Next

        LadeWiedervorlagen(GlobalSuchString, Zeitraum, My.Settings.WiederVorlageSortierung)

        With ListView_Wiedervorlage
            .BeginUpdate()
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Fällig", 110, HorizontalAlignment.Left)
            .Columns.Add("Titel", 250, HorizontalAlignment.Left)
            .Columns.Add("Kategorie", 120, HorizontalAlignment.Left)
            .Columns.Add("Referenz", 120, HorizontalAlignment.Left)
            .Columns.Add("Bearbeiter", 120, HorizontalAlignment.Left)
            .Columns.Add("Inhalt", 400, HorizontalAlignment.Left)
        End With

        For i As Integer = 1 To MaxWiedervorlagenGeladen
            Dim l As ListViewItem = ListView_Wiedervorlage.Items.Add(Wiedervorlagen(i).Faelligkeit)
            l.Tag = i
            l.SubItems.Add(Wiedervorlagen(i).Titel)
            l.SubItems.Add(Wiedervorlagen(i).Kategorie)
            l.SubItems.Add(Wiedervorlagen(i).Referenz)
            l.SubItems.Add(Wiedervorlagen(i).Bearbeiter)
            l.SubItems.Add(Wiedervorlagen(i).Inhalt)
            ' Done reminders stay in the list, greyed out.
            If Wiedervorlagen(i).erledigt = True Then l.ForeColor = Color.Gray
        Next
        ListView_Wiedervorlage.EndUpdate()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the open reminders due today (and the three days before, as the loader's "heute"
    ''' period does) on the start page.
    ''' </summary>
    Private Sub BefuelleWiedervorlagenListeStartpanel()
        LadeWiedervorlagen("", "heute", My.Settings.WiederVorlageSortierung)
        ' The load above replaces the Wiedervorlagen array that the reminder area lists, so that
        ' area must load its own period again on its next visit.
        WiederVorlagenGeladen = False

        With ListView_Panel4Aufgaben
            .BeginUpdate()
            .Clear()
            .Columns.Add("Fällig", 110, HorizontalAlignment.Left)
            .Columns.Add("Titel", 300, HorizontalAlignment.Left)
            .Columns.Add("Bearbeiter", 150, HorizontalAlignment.Left)
        End With

        For i As Integer = 1 To MaxWiedervorlagenGeladen
            If Wiedervorlagen(i).erledigt = True Then Continue For
            Dim l As ListViewItem = ListView_Panel4Aufgaben.Items.Add(Wiedervorlagen(i).Faelligkeit)
            l.SubItems.Add(Wiedervorlagen(i).Titel)
            l.SubItems.Add(Wiedervorlagen(i).Bearbeiter)
        Next
        ListView_Panel4Aufgaben.EndUpdate()
    End Sub

End Class
