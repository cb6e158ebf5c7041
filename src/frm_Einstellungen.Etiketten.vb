Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Layout (1 bis 9), dessen Etikette*_aktiv gerade in CheckBox_Etiketteaktiv steht.
    ''' </summary>
    Private EtikettenLayoutNr As Integer = 0

    ''' <summary>
    ''' The printer list is filled before the saved printer name is put into the combo. The saved
    ''' layout is set before LadeEtiketteAktiv reads its number from the combo text.
    ''' </summary>
    Private Sub LadeEtikettenEinstellungenInForm()
        CheckBox_Etiketten29mm.Checked = My.Settings.Etiketten29mm
        CheckBox_Etikettenbrutto.Checked = My.Settings.EtikettenBrutto
        BefuelleComboMitDruckern(ComboBox_Etikettendrucker)
        If My.Settings.Etikettendrucker <> "" Then ComboBox_Etikettendrucker.Text = My.Settings.Etikettendrucker
        If My.Settings.EtikettenLayout <> "" Then ComboBox_Etikettenlayout.Text = My.Settings.EtikettenLayout
        LadeEtiketteAktiv()
        BefuelleComboMitArtikeln(ComboBox_EtikettenArtikelFuerVorschau)
    End Sub

    Private Sub LadeEtiketteAktiv()
        ' The layout number comes from the first character of the combo text, for example a text
        ' starting with "3" gives 3. A non-digit gives 0, which leaves the checkbox untouched.
        EtikettenLayoutNr = CInt(Val(Microsoft.VisualBasic.Left(ComboBox_Etikettenlayout.Text, 1)))
        ' The setting name is built from the number, so layout 3 reads Etikette3_aktiv.
        If EtikettenLayoutNr >= 1 And EtikettenLayoutNr <= 9 Then CheckBox_Etiketteaktiv.Checked = CBool(My.Settings("Etikette" & EtikettenLayoutNr.ToString & "_aktiv"))
    End Sub

    ''' <summary>
    ''' Schreibt Layout, 29 mm, Bruttopreise und "Formular aktiv" des bisherigen Layouts in die Einstellungen.
    ''' </summary>
    Private Sub SchreibeEtikettenEinstellungen()
        My.Settings.EtikettenLayout = ComboBox_Etikettenlayout.Text
        My.Settings.Etiketten29mm = CheckBox_Etiketten29mm.Checked
        My.Settings.EtikettenBrutto = CheckBox_Etikettenbrutto.Checked
        ' This uses the number recorded by the last LadeEtiketteAktiv call, not the current combo
        ' text, so the checkbox is stored under the layout it was loaded for.
        If EtikettenLayoutNr >= 1 And EtikettenLayoutNr <= 9 Then My.Settings("Etikette" & EtikettenLayoutNr.ToString & "_aktiv") = CheckBox_Etiketteaktiv.Checked
    End Sub

    ''' <summary>
    ''' Zeichnet die Etikette des gewählten Vorschau-Artikels in Panel_Etikettendrucker.
    ''' </summary>
    Private Sub ZeigeEtikettenVorschau()
        EtikettenErstellen(ComboBox_Etikettendrucker.Text, ComboBox_EtikettenArtikelFuerVorschau.Text, ComboBox_Etikettenlayout.Text, 1, Panel_Etikettendrucker)
    End Sub

    Private Sub CheckBox_Etiketten_Click(sender As Object, e As EventArgs) Handles CheckBox_Etiketten29mm.Click, CheckBox_Etikettenbrutto.Click
        SchreibeEtikettenEinstellungen()
        ZeigeEtikettenVorschau()
    End Sub

    Private Sub ComboBox_Etikettenlayout_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Etikettenlayout.SelectedIndexChanged, ComboBox_Etikettenlayout.LostFocus
        ' The loaded flag keeps this handler from writing settings while the form is still filling
        ' its controls.
        If Not EinstellungenTeilBGeladen Then Exit Sub
        ' Order matters here. The checkbox is first saved under the previous layout number, and
        ' only then does LadeEtiketteAktiv switch to the new number and load its flag. In reverse
        ' order, the old checkbox state would overwrite the new layout's setting.
        SchreibeEtikettenEinstellungen()
        LadeEtiketteAktiv()
        ZeigeEtikettenVorschau()
    End Sub

    Private Sub ComboBox_Etikettendrucker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Etikettendrucker.SelectedIndexChanged, ComboBox_Etikettendrucker.LostFocus
        If Not EinstellungenTeilBGeladen Then Exit Sub
        ' Nur ein gewählter Drucker wird gespeichert, nicht der Hinweistext
        If ComboBox_Etikettendrucker.SelectedIndex >= 0 Then My.Settings.Etikettendrucker = ComboBox_Etikettendrucker.Text
    End Sub

    ''' <summary>
    ''' The refresh button is bound here too, so clicking it saves the settings and redraws the
    ''' preview just like picking another article.
    ''' </summary>
    Private Sub ComboBox_EtikettenArtikelFuerVorschau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_EtikettenArtikelFuerVorschau.SelectedIndexChanged, ComboBox_EtikettenArtikelFuerVorschau.LostFocus, btn_EtiketteAktualisieren.Click
        If Not EinstellungenTeilBGeladen Then Exit Sub
        SchreibeEtikettenEinstellungen()
        ZeigeEtikettenVorschau()
    End Sub

    ''' <summary>
    ''' Druckt eine Etikette des Vorschau-Artikels auf dem Etikettendrucker.
    ''' </summary>
    Private Sub btn_TestEtikette_Click(sender As Object, e As EventArgs) Handles btn_TestEtikette.Click
        SchreibeEtikettenEinstellungen()
        ' This is the same call as the preview but without a target panel, which prints one label
        ' on the chosen printer.
        EtikettenErstellen(ComboBox_Etikettendrucker.Text, ComboBox_EtikettenArtikelFuerVorschau.Text, ComboBox_Etikettenlayout.Text, 1)
    End Sub

    Private Sub btn_etikettenkaufen_Click(sender As Object, e As EventArgs) Handles btn_etikettenkaufen.Click
        OeffneLink("https://www.shop.example/shop.asp?WG=AKT")
    End Sub

End Class
