Partial Public Class frm_Hauptform

    ''' <summary>
    ''' The three payment buttons of the quick sale settle the open order in full with their own
    ''' payment type (the button text) and open the next sale at once.
    ''' </summary>
    Private Sub btn_SVZahlung_Click(sender As Object, e As EventArgs) Handles btn_SVZahlung1.Click, btn_SVZahlung2.Click, btn_SVZahlung3.Click
        ZeigeGesamtpreis()
        ' Nothing to pay without positions.
        If AktuellerAuftrag(1).Bruttobetrag = 0 Then Exit Sub
        Dim Zahlart As String = CType(sender, Button).Text
        RechneAuftragAb(Zahlart, AktuellerAuftrag(1).Bruttobetrag - AktuellerAuftrag(1).Abschlag)

        OeffneEinenNeuneAuftrag(1)
        ZeigeAuftragInForm()
        ' ZeigeAuftragInForm hides the quick-sale panel; it stays where btn_schnellverkauf_Click laid it out.
        Panel_Schnellverkauf.BringToFront()
        Panel_Schnellverkauf.Visible = True
    End Sub

    Private Sub btn_Schnellverkaufbeenden_Click(sender As Object, e As EventArgs) Handles btn_Schnellverkaufbeenden.Click
        ' The quick-sale button switches the quick sale off again.
        If SchnellverkaufAktiv = True Then btn_schnellverkauf_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Makes keys of the 20 best-selling articles of this year (LadeUndBerechneArtikelUmsaetze);
    ''' they start white.
    ''' </summary>
    Private Sub btn_Schnelltastenautombefuellen_Click(sender As Object, e As EventArgs) Handles btn_Schnelltastenautombefuellen.Click
        Me.Cursor = Cursors.WaitCursor
        LadeUndBerechneArtikelUmsaetze(Year(Now))
        Dim Anzahl As Integer = 0
        For i As Integer = 0 To MaxPOSA
            If AuftragPosAuswertung(i).Artikelnummer <> "" Then
                ZuSchnellVerkaufHinzufuegen(AuftragPosAuswertung(i).Artikelnummer, 5)
                Anzahl += 1
                If Anzahl = 20 Then Exit For
            End If
        Next
        ProgressBar_LadeAlles.Visible = False
        Me.Cursor = Cursors.Default
        If Anzahl = 0 Then
            MessageBox.Show("In diesem Jahr wurden noch keine Artikel verkauft.", "Keine Verkaufszahlen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ErstelleSchnelltasten()
    End Sub

    ''' <summary>
    ''' Sets the colour flag of the key the quick-sale menu was opened on; 0 removes the key.
    ''' </summary>
    Private Sub SetzeSchnelltastenFarbe(ByVal FarbFlag As Integer)
        Dim Taste As Control = ContextMenuSchnelltasten.SourceControl
        If Taste Is Nothing OrElse Not Taste.Name.StartsWith("Schnelltaste_") Then Exit Sub
        ZuSchnellVerkaufHinzufuegen(SchnellArtikelListe(CInt(Taste.Tag)).Artikelnummer, FarbFlag)
        ErstelleSchnelltasten()
    End Sub

    Private Sub SchnelltasteEntfernenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SchnelltasteEntfernenToolStripMenuItem.Click
        SetzeSchnelltastenFarbe(0)
    End Sub

    ''' <summary>
    ''' Colour flags as ErstelleSchnelltasten shows them: 1 rot, 2 grün, 3 blau, 4 gelb (the item
    ''' named Grau), 5 weiß.
    ''' </summary>
    Private Sub SchnelltastenFarbe_Click(sender As Object, e As EventArgs) Handles RotToolStripMenuItem.Click, GrünToolStripMenuItem.Click, BlauToolStripMenuItem.Click, GrauToolStripMenuItem.Click, WeißToolStripMenuItem.Click
        If sender Is RotToolStripMenuItem Then SetzeSchnelltastenFarbe(1)
        If sender Is GrünToolStripMenuItem Then SetzeSchnelltastenFarbe(2)
        If sender Is BlauToolStripMenuItem Then SetzeSchnelltastenFarbe(3)
        If sender Is GrauToolStripMenuItem Then SetzeSchnelltastenFarbe(4)
        If sender Is WeißToolStripMenuItem Then SetzeSchnelltastenFarbe(5)
    End Sub

End Class
