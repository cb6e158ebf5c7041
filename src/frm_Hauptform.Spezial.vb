Partial Public Class frm_Hauptform

#Region "Kundenspezifische Freischaltung"

    ''' <summary>
    ''' The rules of the customer-specific unlock codes are not part of this program, so every code
    ''' is refused and the extensions stay locked.
    ''' </summary>
    Private Sub btn_Kundenspezifischfreischaltung_Click(sender As Object, e As EventArgs) Handles btn_Kundenspezifischfreischaltung.Click
        If Trim(TextBox_KundenspezifischFreischaltung.Text) = "" Then Exit Sub
        MessageBox.Show("Der Freischaltcode ist ungültig. Die Erweiterung bleibt gesperrt.", "Erweiterung aktivieren", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub TextBox_KundenspezifischFreischaltung_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_KundenspezifischFreischaltung.KeyUp
        If e.KeyCode = Keys.Enter Then btn_Kundenspezifischfreischaltung_Click(sender, e)
    End Sub

#End Region

#Region "Externe CSV-Listen"

    Private Sub Button_CSVListeSuchen1_Click(sender As Object, e As EventArgs) Handles Button_CSVListeSuchen1.Click, Button_CSVListeSuchen2.Click, Button_CSVListeSuchen3.Click
        Dim Feld As TextBox = TextBox_CSVListe1
        If sender Is Button_CSVListeSuchen2 Then Feld = TextBox_CSVListe2
        If sender Is Button_CSVListeSuchen3 Then Feld = TextBox_CSVListe3
        Using Dialog As New OpenFileDialog
            Dialog.Title = "CSV-Liste auswählen"
            Dialog.Filter = "CSV- und Textdateien|*.csv;*.txt|Alle Dateien|*.*"
            If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            Feld.Text = Dialog.FileName
        End Using
        TextBox_CSVListe1_LostFocus(Feld, e)
    End Sub

    Private Sub TextBox_CSVListe1_LostFocus(sender As Object, e As EventArgs) Handles TextBox_CSVListe1.LostFocus, TextBox_CSVListe2.LostFocus, TextBox_CSVListe3.LostFocus
        If sender Is TextBox_CSVListe1 Then My.Settings.CSVListe1 = Trim(TextBox_CSVListe1.Text)
        If sender Is TextBox_CSVListe2 Then My.Settings.CSVListe2 = Trim(TextBox_CSVListe2.Text)
        If sender Is TextBox_CSVListe3 Then My.Settings.CSVListe3 = Trim(TextBox_CSVListe3.Text)
        BeobachteExterneListen()
    End Sub

    Private Function ExterneListen() As String()
        Return New String() {My.Settings.CSVListe1, My.Settings.CSVListe2, My.Settings.CSVListe3}
    End Function

    ''' <summary>
    ''' Watches the folder of the first CSV list of the settings that exists.
    ''' </summary>
    Private Sub BeobachteExterneListen()
        For Each Liste As String In ExterneListen()
            If Liste <> "" AndAlso System.IO.File.Exists(Liste) Then
                FileSystemWatcherExtern.Path = System.IO.Path.GetDirectoryName(Liste)
                FileSystemWatcherExtern.EnableRaisingEvents = True
                Exit Sub
            End If
        Next
        FileSystemWatcherExtern.EnableRaisingEvents = False
    End Sub

    ''' <summary>
    ''' Searches the three CSV lists named in the settings for lines holding the text (in any case)
    ''' and lists them in ListView_ExterneSuche: the list's file name, then one column per field
    ''' (separated by ; or a tab, otherwise by a comma). Returns the number of hits.
    ''' </summary>
    Friend Function DurchsucheExterneListen(ByVal Suchbegriff As String) As Integer
        Dim Treffer As Integer = 0
        BeobachteExterneListen()
        ListView_ExterneSuche.BeginUpdate()
        ListView_ExterneSuche.Clear()
        ListView_ExterneSuche.Columns.Add("Liste", 150, HorizontalAlignment.Left)
        For Each Liste As String In ExterneListen()
            If Liste = "" OrElse System.IO.File.Exists(Liste) = False Then Continue For
            For Each Zeile As String In System.IO.File.ReadLines(Liste, System.Text.Encoding.Default)
                If Zeile.IndexOf(Suchbegriff, StringComparison.CurrentCultureIgnoreCase) < 0 Then Continue For
                Dim Trenner As Char = ","c
                If Zeile.Contains(vbTab) Then Trenner = CChar(vbTab)
                If Zeile.Contains(";") Then Trenner = ";"c
                Dim Felder() As String = Zeile.Split(Trenner)
                Do While ListView_ExterneSuche.Columns.Count <= Felder.Length
                    ListView_ExterneSuche.Columns.Add("", 150, HorizontalAlignment.Left)
                Loop
                Dim l As ListViewItem = ListView_ExterneSuche.Items.Add(System.IO.Path.GetFileName(Liste))
                For Each Wert As String In Felder
                    l.SubItems.Add(Wert.Trim(""""c))
                Next
                Treffer += 1
            Next
        Next
        ListView_ExterneSuche.EndUpdate()
        LBL_CSVErgebnisse.Text = Treffer.ToString & " Treffer für """ & Suchbegriff & """"
        Return Treffer
    End Function

    ''' <summary>
    ''' Shows the hits of the external lists for the search text in their own panel.
    ''' </summary>
    Friend Sub ZeigeExterneSuche(ByVal Suchbegriff As String)
        VersteckeAllePanels()
        DurchsucheExterneListen(Suchbegriff)
        Panel_ExterneSuche.BringToFront()
        Panel_ExterneSuche.Visible = True
    End Sub

    ''' <summary>
    ''' A list changed on disk: hits on show are searched again.
    ''' </summary>
    Private Sub FileSystemWatcherExtern_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles FileSystemWatcherExtern.Changed
        If Panel_ExterneSuche.Visible = False Or GlobalSuchString = "" Then Exit Sub
        If Array.IndexOf(ExterneListen(), e.FullPath) < 0 Then Exit Sub
        DurchsucheExterneListen(GlobalSuchString)
    End Sub

    Private Sub btn_CSVListenSchließen_Click(sender As Object, e As EventArgs) Handles btn_CSVListenSchließen.Click
        Panel_ExterneCSVListen.Visible = False
        LadeNotizen()
        ZeigeNotizen()
    End Sub

#End Region

#Region "RKSV-Smartcard und TSE"

    Private Sub btn_RKSVPanelzumachen_Click(sender As Object, e As EventArgs) Handles btn_RKSVPanelzumachen.Click
        Panel_KundenFunktion1.Visible = False
        LadeNotizen()
        ZeigeNotizen()
    End Sub

    Private Sub TextBox_AtrustPfad1_LostFocus(sender As Object, e As EventArgs) Handles TextBox_AtrustPfad1.LostFocus, TextBox_AtrustPfad2.LostFocus
        If sender Is TextBox_AtrustPfad1 Then My.Settings.PfadATrustASIGN = TextBox_AtrustPfad1.Text
        If sender Is TextBox_AtrustPfad2 Then My.Settings.PfadATrustChip = TextBox_AtrustPfad2.Text
    End Sub

    ''' <summary>
    ''' The arrows start the A-Trust program beside them: a.sign client, chip program.
    ''' </summary>
    Private Sub btn_RKSVDef1_Click(sender As Object, e As EventArgs) Handles btn_RKSVDef1.Click, btn_RKSVDef2.Click
        If sender Is btn_RKSVDef1 Then OeffneLink(My.Settings.PfadATrustASIGN) Else OeffneLink(My.Settings.PfadATrustChip)
    End Sub

    ''' <summary>
    ''' Checks the UID at FinanzOnline (a tax number is not checked), then starts the A-Trust chip
    ''' program that writes the signature card.
    ''' </summary>
    Private Sub btn_AtrustUIDundschreiben_Click(sender As Object, e As EventArgs) Handles btn_AtrustUIDundschreiben.Click
        If CheckBox_AtrustIstSteuerneummer.Checked = False Then
            textbox_ATrustausgabe.Text = PruefeUID(TextBox_AtrustUID.Text)
            If GepruefteUID_IstGueltig = False Then Exit Sub
        End If
        OeffneLink(My.Settings.PfadATrustChip)
    End Sub

    ''' <summary>
    ''' Prints the card with the UID or tax number and the name found by the UID check.
    ''' </summary>
    Private Sub btn_Atrustkartedrucken_Click(sender As Object, e As EventArgs) Handles btn_Atrustkartedrucken.Click
        DruckeChipKarte(TextBox_AtrustUID.Text, Trim(GepruefteUID_Name), ComboBox_Kartendrucker.Text)
    End Sub

    Private Sub Button_AktualisiereTSE_Click(sender As Object, e As EventArgs) Handles Button_AktualisiereTSE.Click
        TextBox_TSEErgebnis.Text = GetEFSTA_STATE_V2()
    End Sub

    Private Sub Button_TSEWebservice_Click(sender As Object, e As EventArgs) Handles Button_TSEWebservice.Click
        OeffneLink("http://" & My.Settings.EFSTA_IP & ":5618/state")
    End Sub

#End Region

End Class
