Partial Public Class frm_Hauptform

    ''' <summary>
    ''' Fills ListView_Artikel from Artikelliste(1..MaxArtikelGeladen) as loaded; the array index is
    ''' kept in each item's Tag. Stock is shown for stock articles only (Lagerartikel = 1). In
    ''' presentation mode the purchase price column is left out.
    ''' </summary>
    Private Sub BefuelleArtikelListe()
        ListView_Artikel.BeginUpdate()
        With ListView_Artikel
            ' Clear also drops the columns, so they are made again on every call.
            .Clear()
            .Columns.Add("Artikelnummer", 110, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung", 280, HorizontalAlignment.Left)
            .Columns.Add("Warengruppe", 100, HorizontalAlignment.Left)
            .Columns.Add("Einheit", 60, HorizontalAlignment.Left)
            .Columns.Add("VK netto", 90, HorizontalAlignment.Right)
            .Columns.Add("MwSt %", 60, HorizontalAlignment.Right)
            .Columns.Add("Bestand", 70, HorizontalAlignment.Right)
            If My.Settings.Praesentationsmodus = False Then .Columns.Add("EK", 90, HorizontalAlignment.Right)
        End With

        ' MaxArtikelGeladen is -1 when the database could not be opened, so the loop does not run.
        For i As Integer = 1 To MaxArtikelGeladen
            With Artikelliste(i)
                Dim l As ListViewItem = ListView_Artikel.Items.Add(.Artikelnummer)
                l.Tag = i
                l.SubItems.Add(.Bezeichnung)
                l.SubItems.Add(.Warengruppe)
                l.SubItems.Add(.Einheit)
                l.SubItems.Add(FormatNumber(.VK.Einzelpreis, 2))
                l.SubItems.Add(FormatNumber(.Steuersatz, 2))
                If .Lagerartikel = 1 Then l.SubItems.Add(FormatNumber(.Bestand, 2)) Else l.SubItems.Add("")
                If My.Settings.Praesentationsmodus = False Then l.SubItems.Add(FormatNumber(.EK, 2))
            End With
        Next
        ListView_Artikel.EndUpdate()

        ZeigeAnzahlDatensaetze()
    End Sub

End Class
