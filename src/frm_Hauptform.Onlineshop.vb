Partial Public Class frm_Hauptform

    ' Files waiting for Timer_Upload: local file and its path below the FTP address.
    Private UploadDateien As New List(Of KeyValuePair(Of String, String))
    Private UploadAnzahl As Integer = 0

    Private Sub btn_ShopStartseite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ShopStartseite.Click
        lbl_OSURL.Text = "Shop-URL: " & My.Settings.OSURL
        WebBrowser_Shop.Navigate(My.Settings.OSURL)
    End Sub

    Private Sub btn_OSReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OSReload.Click
        WebBrowser_Shop.Refresh()
    End Sub

    ''' <summary>
    ''' WIX and WooCommerce get a CSV export on the desktop. The other shops get the shop copy of
    ''' the article database (Onlineshop.erp2): web articles only, without internal fields, texts
    ''' as HTML, uploaded to the FTP server.
    ''' </summary>
    Private Sub btn_OSDBUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OSDBUpload.Click
        Me.Cursor = Cursors.WaitCursor
        Select Case My.Settings.Onlineshop_Anbieter
            Case 1
                WIX_CSV_Export()
                ' The export loads Artikelliste, which the article area shares.
                ArtikelGeladen = False
            Case 2
                WOO_CSV_Export()
                ArtikelGeladen = False
            Case Else
                Dim Shopdatenbank As String = System.IO.Path.Combine(TelreNo_DatenOrdner, "Onlineshop.erp2")
                System.IO.File.Copy(System.IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2"), Shopdatenbank, True)
                DatenbankFeldAusOnlineShopEntfernen()
                OnlineShopDatenbankInHTMLUmwandlen()
                StarteUpload(New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)(Shopdatenbank, "Onlineshop.erp2")})
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btn_AlleBilderHochladen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AlleBilderHochladen.Click
        LadeBilderHoch(False)
    End Sub

    Private Sub btn_BilderVonHeuteHochladen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BilderVonHeuteHochladen.Click
        LadeBilderHoch(True)
    End Sub

    ''' <summary>
    ''' Uploads the product photos (all, or those changed today) into Produktfotos on the FTP
    ''' server. Before that, ListRemoteFiles deletes there all photos, or only the old photos of
    ''' the articles about to be uploaded (files are named "Artikelnummer_n.jpg").
    ''' </summary>
    Private Sub LadeBilderHoch(ByVal NurVonHeute As Boolean)
        Dim Liste As New List(Of KeyValuePair(Of String, String))
        Dim Artikelnummern As New List(Of String)
        For Each Datei As String In System.IO.Directory.GetFiles(System.IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos"))
            If NurVonHeute = True And System.IO.File.GetLastWriteTime(Datei).Date <> Today Then Continue For
            Dim Name As String = System.IO.Path.GetFileName(Datei)
            Liste.Add(New KeyValuePair(Of String, String)(Datei, "Produktfotos/" & Name))
            If Name.Contains("_") AndAlso Not Artikelnummern.Contains(Name.Substring(0, Name.LastIndexOf("_"))) Then Artikelnummern.Add(Name.Substring(0, Name.LastIndexOf("_")))
        Next
        If Liste.Count = 0 Then
            lbl_UploadFortschritt.Text = "Keine Bilder zum Hochladen"
            lbl_UploadFortschritt.Visible = True
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        If NurVonHeute = False Then
            ListRemoteFiles(FTPAdresse() & "Produktfotos", My.Settings.OSFTPLogin, VernamCode(My.Settings.OSFTPPasswort, "YOUR_VERNAM_KEY"), "")
        Else
            For Each Artikelnummer As String In Artikelnummern
                ListRemoteFiles(FTPAdresse() & "Produktfotos", My.Settings.OSFTPLogin, VernamCode(My.Settings.OSFTPPasswort, "YOUR_VERNAM_KEY"), Artikelnummer)
            Next
        End If
        Me.Cursor = Cursors.Default
        StarteUpload(Liste)
    End Sub

    ''' <summary>
    ''' My.Settings.OSFTPServer as an ftp:// address ending in "/".
    ''' </summary>
    Friend Function FTPAdresse() As String
        Dim Adresse As String = Trim(My.Settings.OSFTPServer)
        If Not Adresse.ToLower.StartsWith("ftp://") Then Adresse = "ftp://" & Adresse
        If Not Adresse.EndsWith("/") Then Adresse &= "/"
        Return Adresse
    End Function

    Private Sub StarteUpload(ByVal Liste As List(Of KeyValuePair(Of String, String)))
        UploadDateien = Liste
        UploadAnzahl = Liste.Count
        ProgressBar_Upload.Minimum = 0
        ProgressBar_Upload.Maximum = UploadAnzahl
        ProgressBar_Upload.Value = 0
        ProgressBar_Upload.Visible = True
        lbl_UploadFortschritt.Text = "Uploadfortschritt"
        lbl_UploadFortschritt.Visible = True
        Timer_Upload.Start()
    End Sub

    ''' <summary>
    ''' Uploads one waiting file per tick, so the window stays usable. The first failure stops
    ''' the upload with the server's message.
    ''' </summary>
    Private Sub Timer_Upload_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Upload.Tick
        Timer_Upload.Stop()
        If UploadDateien.Count = 0 Then Exit Sub
        Dim Datei As KeyValuePair(Of String, String) = UploadDateien(0)
        UploadDateien.RemoveAt(0)
        lbl_UploadFortschritt.Text = "[" & (UploadAnzahl - UploadDateien.Count).ToString & "/" & UploadAnzahl.ToString & "] " & Datei.Value
        lbl_UploadFortschritt.Refresh()
        Try
            Using Client As New System.Net.WebClient
                Client.Credentials = New System.Net.NetworkCredential(My.Settings.OSFTPLogin, VernamCode(My.Settings.OSFTPPasswort, "YOUR_VERNAM_KEY"))
                Client.UploadFile(FTPAdresse() & Datei.Value, Datei.Key)
            End Using
        Catch ex As Exception
            UploadDateien.Clear()
            ProgressBar_Upload.Visible = False
            lbl_UploadFortschritt.Text = "Upload abgebrochen"
            MessageBox.Show(ex.Message, "Upload fehlgeschlagen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ProgressBar_Upload.Value = UploadAnzahl - UploadDateien.Count
        If UploadDateien.Count > 0 Then
            Timer_Upload.Start()
        Else
            ProgressBar_Upload.Visible = False
            lbl_UploadFortschritt.Text = UploadAnzahl.ToString & " Dateien hochgeladen"
        End If
    End Sub

End Class
