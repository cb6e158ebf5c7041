Partial Public Class frm_Hauptform

    ''' <summary>
    ''' True: large sales preview (399 px) under a short customer list. Read from
    ''' My.Settings.KundenDividerStatus in frm_Hauptform_SizeChanged.
    ''' </summary>
    Private KundenDividerStatus As Boolean

    ''' <summary>
    ''' Fills ListView_Kunden from Kundenliste(1..MaxKundenGeladen) as loaded; the array index is
    ''' kept in each item's Tag. In presentation mode the sales column is left out.
    ''' </summary>
    Private Sub BefuelleKundenListe()
        ListView_Kunden.BeginUpdate()
        With ListView_Kunden
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("KdNr", 80, HorizontalAlignment.Left)
            .Columns.Add("Firma", 200, HorizontalAlignment.Left)
            .Columns.Add("Name", 180, HorizontalAlignment.Left)
            .Columns.Add("Strasse", 160, HorizontalAlignment.Left)
            .Columns.Add("PLZ", 60, HorizontalAlignment.Left)
            .Columns.Add("Ort", 130, HorizontalAlignment.Left)
            .Columns.Add("Land", 80, HorizontalAlignment.Left)
            .Columns.Add("Telefon", 120, HorizontalAlignment.Left)
            .Columns.Add("Email", 180, HorizontalAlignment.Left)
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("Umsatz", 90, HorizontalAlignment.Right)
        End With

        For i As Integer = 1 To MaxKundenGeladen
            With Kundenliste(i)
                Dim l As ListViewItem = ListView_Kunden.Items.Add(.Kundennummer)
                l.Tag = i
                l.SubItems.Add(.Firma)
                l.SubItems.Add(Trim(.Vorname & " " & .Nachname))
                l.SubItems.Add(.Strasse)
                l.SubItems.Add(.Postleitzahl)
                l.SubItems.Add(.Ort)
                l.SubItems.Add(.Land)
                l.SubItems.Add(.Telefon)
                l.SubItems.Add(.Email)
                If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.Gesamtumsatz, 2))
            End With
        Next
        ListView_Kunden.EndUpdate()

        ZeigeAnzahlDatensaetze()
    End Sub

End Class
