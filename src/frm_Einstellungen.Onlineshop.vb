Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Schreibt die WIX/WooCommerce-Exporteinstellungen in die Steuerelemente.
    ''' </summary>
    Private Sub LadeOnlineshopEinstellungenInForm()
        ' Setting Checked from code does not raise Click, so CheckBox_WIX_Click does not write the
        ' settings back while the form is being filled.
        CheckBox_WIX_Bruttopreise.Checked = My.Settings.WIX_Bruttopreise
        CheckBox_WIX_Verfuegbarkeiten.Checked = My.Settings.WIX_Verfuegbarkeiten
        CheckBox_WIX_OutOfStock.Checked = My.Settings.WIX_OutOfStock
        CheckBox_WIX_ExakteStueckzahlen.Checked = My.Settings.WIX_ExakteStueckzahlen
        TextBox_WIX_BilderURL.Text = My.Settings.WIX_URL
        ' Der Designer parkt die WIX/WooCommerce-Exporteinstellungen außerhalb des Bereichs
        Panel_WIX_Exporteinstellungen.Left = 620
        Panel_WIX_Exporteinstellungen.Top = 4
        Panel_WIX_Exporteinstellungen.Visible = True
    End Sub

    Private Sub TextBox_OSURL_TextChanged(sender As Object, e As EventArgs) Handles TextBox_OSURL.TextChanged
        ' While EinstellungenTeilBGeladen is False, text changes are ignored, so filling the box
        ' from code before the flag is set leaves My.Settings.OSURL untouched.
        If Not EinstellungenTeilBGeladen Then Exit Sub
        My.Settings.OSURL = TextBox_OSURL.Text
    End Sub

    ''' <summary>
    ''' Spaces are trimmed and every trailing slash is removed, so "shop/bilder//" is stored as
    ''' "shop/bilder" and the appended path starts with exactly one slash.
    ''' </summary>
    Private Sub TextBox_WIX_BilderURL_LostFocus(sender As Object, e As EventArgs) Handles TextBox_WIX_BilderURL.LostFocus
        ' Der Export hängt "/Produktfotos/" selbst an
        My.Settings.WIX_URL = Trim(TextBox_WIX_BilderURL.Text).TrimEnd("/"c)
    End Sub

    ''' <summary>
    ''' One handler serves all four boxes and writes all four states, whichever box was clicked.
    ''' </summary>
    Private Sub CheckBox_WIX_Click(sender As Object, e As EventArgs) Handles CheckBox_WIX_Bruttopreise.Click, CheckBox_WIX_Verfuegbarkeiten.Click, CheckBox_WIX_OutOfStock.Click, CheckBox_WIX_ExakteStueckzahlen.Click
        My.Settings.WIX_Bruttopreise = CheckBox_WIX_Bruttopreise.Checked
        My.Settings.WIX_Verfuegbarkeiten = CheckBox_WIX_Verfuegbarkeiten.Checked
        My.Settings.WIX_OutOfStock = CheckBox_WIX_OutOfStock.Checked
        My.Settings.WIX_ExakteStueckzahlen = CheckBox_WIX_ExakteStueckzahlen.Checked
    End Sub

    Private Sub Button_WIX_CSV_Export_Click(sender As Object, e As EventArgs) Handles Button_WIX_CSV_Export.Click
        ' Stores the same normalised URL as the LostFocus handler, so the export reads what the
        ' box holds at the moment of the click.
        My.Settings.WIX_URL = Trim(TextBox_WIX_BilderURL.Text).TrimEnd("/"c)
        ' Unter Linux gibt es den Desktop-Ordner vielleicht noch nicht
        IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Desktop)
        Cursor = Cursors.WaitCursor
        ' Onlineshop_Anbieter 2 selects the WooCommerce export, and any other value runs the WIX
        ' export.
        If My.Settings.Onlineshop_Anbieter = 2 Then WOO_CSV_Export() Else WIX_CSV_Export()
        Cursor = Cursors.Default
    End Sub

    Private Sub LinkLabel_wix_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_wix.LinkClicked
        OeffneLink("https://" & LinkLabel_wix.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        OeffneLink("https://" & LinkLabel1.Text)
    End Sub

    ''' <summary>
    ''' Die FTP-Zugangsdaten schaltet nur ein bestätigter Freischaltcode frei; das Programm hält keine Regel dafür.
    ''' </summary>
    Private Sub btn_OSFTPFreigeben_Click(sender As Object, e As EventArgs) Handles btn_OSFTPFreigeben.Click
        Dim Freischaltcode As String = InputBox("Bitte geben Sie den Freischaltcode für den FTP-Zugang ein:", "Funktion freigeben")
        ' Cancelling the InputBox returns an empty string, so cancel and blank input both leave
        ' without a message.
        If Trim(Freischaltcode) = "" Then Exit Sub
        MessageBox.Show("Der Freischaltcode konnte nicht bestätigt werden. Der FTP-Zugang bleibt gesperrt.", "Freischaltcode ungültig", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Schreibt alle Webartikel (Web = 1, nicht gesperrt) als JSON auf den Desktop.
    ''' </summary>
    Private Sub Button_Shop24JSONExport_Click(sender As Object, e As EventArgs) Handles Button_Shop24JSONExport.Click
        Cursor = Cursors.WaitCursor
        ' The loop below reads Artikelliste from index 1 up to MaxArtikelGeladen, as filled by
        ' this call, so index 0 is not exported.
        LadeArtikelDatenbankFuerArtikelliste("", "Artikelnummer", "")
        Dim Artikel As New List(Of Dictionary(Of String, Object))
        For x As Integer = 1 To MaxArtikelGeladen
            ' An article is exported only when gesperrt is 0 and Web is 1, so gesperrt 1 or Web 2
            ' drops it.
            If Artikelliste(x).gesperrt = 0 And Artikelliste(x).Web = 1 Then
                ' Each dictionary becomes one JSON object, and its lower-case keys become the
                ' field names in the file.
                Artikel.Add(New Dictionary(Of String, Object) From {
                    {"artikelnummer", Artikelliste(x).Artikelnummer}, {"bezeichnung", Artikelliste(x).Bezeichnung},
                    {"kurztext", Artikelliste(x).WebKurzText}, {"preis", Artikelliste(x).VK.Einzelpreis},
                    {"steuersatz", Artikelliste(x).Steuersatz}, {"bestand", Artikelliste(x).Bestand},
                    {"warengruppe", Artikelliste(x).Warengruppe}, {"ean", Artikelliste(x).EAN}, {"gewicht", Artikelliste(x).Gewicht}})
            End If
        Next
        IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Desktop)
        ' The file name is fixed, so WriteAllText replaces an earlier export on the desktop.
        Dim Datei As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "TelreNo_Shop24_Artikelexport.json")
        ' MaxJsonLength is raised so large article lists do not exceed the serializer's default
        ' limit, and UTF8Encoding(False) writes the file without a byte order mark.
        IO.File.WriteAllText(Datei, New System.Web.Script.Serialization.JavaScriptSerializer() With {.MaxJsonLength = Integer.MaxValue}.Serialize(Artikel), New System.Text.UTF8Encoding(False))
        Cursor = Cursors.Default
        ' With no matching articles, the file holds an empty array and the label reads "0 Artikel
        ' exportiert".
        Label_Artikelexport.Text = Artikel.Count.ToString & " Artikel exportiert"
        MessageBox.Show("Die Exportdatei wurde auf dem Desktop gespeichert!", "Gespeichert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Löscht die Dateien des Artikels (Artikelnummer_n.*) im Ordner Produktfotos des Shop-FTP-Servers.
    ''' </summary>
    Private Sub Button_Shop24ArtLoeschen_Click(sender As Object, e As EventArgs) Handles Button_Shop24ArtLoeschen.Click
        Dim Artikelnummer As String = Trim(TextBox_Shop24Artikelnummer.Text)
        ' A blank article number leaves before the confirmation question is asked.
        If Artikelnummer = "" Then Exit Sub
        If MessageBox.Show("Soll der Artikel " & Artikelnummer & " im Shop gelöscht werden?", "Artikel im Shop löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' FTPAdresse() is joined to "Produktfotos" without a separator, so its result has to end
        ' with one. The stored password is passed through VernamCode, and the article number is
        ' handed over as the match.
        ListRemoteFiles(frm_Hauptform.FTPAdresse() & "Produktfotos", My.Settings.OSFTPLogin, VernamCode(My.Settings.OSFTPPasswort, "YOUR_VERNAM_KEY"), Artikelnummer)
        Cursor = Cursors.Default
    End Sub

End Class
