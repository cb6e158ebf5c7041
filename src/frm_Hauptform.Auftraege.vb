Partial Public Class frm_Hauptform

    Private Sub btn_Auftrag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Auftrag.Click
        ' Aufträge Button
        Me.SuspendLayout()
        VersteckeAllePanels()
        btn_Auftrag.BackColor = Farbe_ButtonsHell
        btn_Auftrag.ForeColor = Farbe_ButtonTextGruen

        Panel_Auftrag.BringToFront()
        Panel_Auftrag.Refresh()
        Panel_Auftrag.Visible = True

        ' The list is loaded on the first visit, and again whenever AuftraegeGeladen has been
        ' cleared (e.g. by btn_auftragabbrechen_Click); otherwise the last list stays.
        If AuftraegeGeladen = False Then
            LadeAuftragsDatenbankFuerAuftragsliste(txt_Suche.Text, ComboBox_Auftragsjahr.Text, ComboBox_AuftragsTyp.Text, ComboBox_SortierungAuftrag.Text)
            BefuelleAuftragsListe()
            AuftraegeGeladen = True
        End If

        Me.ResumeLayout()
        txt_Suche.Focus()
    End Sub

    ''' <summary>
    ''' Fills listview_Auftraege from Auftragsliste(1..MaxAuftraegeGeladen) as loaded; the array
    ''' index is kept in each item's Tag. The payment date is shown only for closed orders (aktiv =
    ''' 1), colour-marked orders get their FarbCodes colour. In presentation mode the earnings
    ''' column is left out.
    ''' </summary>
    Private Sub BefuelleAuftragsListe()
        listview_Auftraege.BeginUpdate()
        With listview_Auftraege
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Nummer", 100, HorizontalAlignment.Left)
            .Columns.Add("Art", 110, HorizontalAlignment.Left)
            .Columns.Add("Datum", 80, HorizontalAlignment.Center)
            .Columns.Add("KdNr", 70, HorizontalAlignment.Left)
            .Columns.Add("Kunde", 220, HorizontalAlignment.Left)
            .Columns.Add("PLZ / Ort", 160, HorizontalAlignment.Left)
            .Columns.Add("Brutto", 90, HorizontalAlignment.Right)
            .Columns.Add("bezahlt am", 80, HorizontalAlignment.Center)
            .Columns.Add("Mahnstufe", 70, HorizontalAlignment.Center)
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("Erlös", 90, HorizontalAlignment.Right)
        End With

        For i As Integer = 1 To MaxAuftraegeGeladen
            With Auftragsliste(i)
                Dim l As ListViewItem = listview_Auftraege.Items.Add(.Auftragsnummer)
                l.Tag = i
                ' aktiv 2 to 7 is a colour mark on an open order (AendereAuftragFarbe), drawn with FarbCodes.
                If .aktiv > 1 Then l.BackColor = FarbCodes(.aktiv)
                l.SubItems.Add(AuftragsTypen(.Art).Bezeichnung)
                l.SubItems.Add(.Auftragsdatum.ToShortDateString)
                l.SubItems.Add(.Kundennummer)
                If .Firma <> "" Then l.SubItems.Add(.Firma) Else l.SubItems.Add(Trim(.Vorname & " " & .Nachname))
                l.SubItems.Add(Trim(.PostLeitZahl & " " & .Ort))
                l.SubItems.Add(FormatNumber(.Bruttobetrag, 2))
                If .aktiv = 1 Then l.SubItems.Add(.Zahldatum.ToShortDateString) Else l.SubItems.Add("")
                If .Mahnstatus <> 0 Then l.SubItems.Add(.Mahnstatus.ToString) Else l.SubItems.Add("")
                If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.Erloes, 2))
            End With
        Next
        listview_Auftraege.EndUpdate()

        If ZeigeNurOffeneAuftraege = True Then lbl_Auftragtitel.Text = "Offene Aufträge" Else lbl_Auftragtitel.Text = "Alle Aufträge"
        ZeigeAnzahlDatensaetze()
    End Sub

End Class
