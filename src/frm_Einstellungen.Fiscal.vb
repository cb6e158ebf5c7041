Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This holds the FiscalBelege position of the selected row. 0 means no selection and blocks
    ''' reprinting.
    ''' </summary>
    Private AktuellerFiscalBelegIndex As Integer = 0

    ''' <summary>
    ''' Schreibt die EFSTA-Einstellungen in die Steuerelemente und listet die Fiscalbelege.
    ''' </summary>
    Private Sub LadeFiscalEinstellungenInForm()
        CheckBox_EFSTAverwenden.Checked = My.Settings.EFSTA_Aktiv
        CheckBox_StatusFenster.Checked = My.Settings.EFSTA_StatusFensterAnzeigen
        TextBox_EFSTA_IP.Text = My.Settings.EFSTA_IP
        TextBox_Kassennummer.Text = My.Settings.EFSTA_Kassennummer
        ' The link text is rebuilt from the IP and port here and again whenever the IP changes, so
        ' it always shows the address the link opens.
        LinkLabel_EFSTADienst.Text = "http://" & My.Settings.EFSTA_IP & ":" & My.Settings.EFSTA_Port & "/config"
        ' Prüfen und Startbeleg gehen, sobald ein Register eingerichtet ist; die Einrichtung selbst bleibt dem Adminzugang vorbehalten
        btn_statetest.Enabled = My.Settings.EFSTA_Aktiv
        ' The test and start-receipt buttons follow the active flag and are switched again
        ' whenever that flag is clicked.
        btn_Startbeleg.Enabled = My.Settings.EFSTA_Aktiv
        ZeigeFiscalBelegeInListView()
    End Sub

    Private Sub ZeigeFiscalBelegeInListView()
        ' The receipts are reloaded before the list is built, so a newly created zero receipt
        ' shows up.
        LadeFiscalBelege("")
        ' Die unsichtbare erste Spalte hält den Platz in FiscalBelege
        BereiteListeImRahmenVor(ListView_Fiscalbelege, Panel_RundUmFiscalBelegNachdruck)
        With ListView_Fiscalbelege
            .Columns.Add("Beleg", 60, HorizontalAlignment.Right)
            .Columns.Add("Datum", 120, HorizontalAlignment.Left)
            .Columns.Add("Auftrag", 130, HorizontalAlignment.Left)
            .Columns.Add("Betrag", 70, HorizontalAlignment.Right)
        End With
        ' Entries are read from position 1, and the loop ends at the first receipt number of 0, so
        ' filled entries are expected to follow each other without gaps. Slot 0 is never listed.
        For f As Integer = 1 To FiscalBelege.Length - 1
            If FiscalBelege(f).BarBelegNummer = 0 Then Exit For
            ' The item text holds the array position, which the selection handler reads back.
            Dim l As ListViewItem = ListView_Fiscalbelege.Items.Add(f.ToString)
            l.SubItems.Add(FiscalBelege(f).BarBelegNummer.ToString)
            l.SubItems.Add(FiscalBelege(f).Datum.ToString)
            l.SubItems.Add(FiscalBelege(f).Auftragsnummer)
            l.SubItems.Add(FormatNumber(FiscalBelege(f).Betrag, 2))
            ' The stored register code of each receipt becomes the row's tooltip.
            l.ToolTipText = FiscalBelege(f).EFSTA_Code
        Next
        ListView_Fiscalbelege.EndUpdate()
        ' The index is reset because the rebuilt list has no selection, so a double-click does
        ' nothing until a row is picked.
        AktuellerFiscalBelegIndex = 0
    End Sub

    ''' <summary>
    ''' Der Code für den Adminzugang ist nicht im Programm hinterlegt: jeder eingegebene Code wird abgewiesen
    ''' und die Registereinstellungen bleiben gesperrt.
    ''' </summary>
    Private Sub TextBox_Admin_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Admin.TextChanged
        ' Every change in the admin box disables the register settings again.
        TextBox_EFSTA_IP.Enabled = False
        TextBox_Kassennummer.Enabled = False
        CheckBox_EFSTAverwenden.Enabled = False
        CheckBox_StatusFenster.Enabled = False
    End Sub

    Private Sub TextBox_Admin_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Admin.KeyUp
        ' Because Or is used, any key other than Enter, or a blank entry, ends the handler.
        ' Otherwise the refusal is shown and the box is emptied.
        If e.KeyCode <> Keys.Enter Or Trim(TextBox_Admin.Text) = "" Then Exit Sub
        MessageBox.Show("Der Adminzugang konnte nicht bestätigt werden. Die Konfiguration der technischen Sicherheitseinrichtung bleibt gesperrt.", "Adminzugang verweigert", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBox_Admin.Text = ""
    End Sub

    Private Sub CheckBox_EFSTAverwenden_Click(sender As Object, e As EventArgs) Handles CheckBox_EFSTAverwenden.Click
        ' The checked state is saved at once, and the two register buttons follow it.
        My.Settings.EFSTA_Aktiv = CheckBox_EFSTAverwenden.Checked
        btn_statetest.Enabled = My.Settings.EFSTA_Aktiv
        btn_Startbeleg.Enabled = My.Settings.EFSTA_Aktiv
    End Sub

    Private Sub CheckBox_StatusFenster_Click(sender As Object, e As EventArgs) Handles CheckBox_StatusFenster.Click
        My.Settings.EFSTA_StatusFensterAnzeigen = CheckBox_StatusFenster.Checked
    End Sub

    Private Sub TextBox_EFSTA_IP_TextChanged(sender As Object, e As EventArgs) Handles TextBox_EFSTA_IP.TextChanged, TextBox_EFSTA_IP.KeyUp, TextBox_EFSTA_IP.LostFocus
        ' TextChanged also fires while the form loads the saved values; this guard stops those
        ' writes. The IP is stored trimmed.
        If Not EinstellungenTeilBGeladen Then Exit Sub
        My.Settings.EFSTA_IP = Trim(TextBox_EFSTA_IP.Text)
        LinkLabel_EFSTADienst.Text = "http://" & My.Settings.EFSTA_IP & ":" & My.Settings.EFSTA_Port & "/config"
    End Sub

    Private Sub TextBox_Kassennummer_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Kassennummer.TextChanged, TextBox_Kassennummer.KeyUp, TextBox_Kassennummer.LostFocus
        If Not EinstellungenTeilBGeladen Then Exit Sub
        My.Settings.EFSTA_Kassennummer = Trim(TextBox_Kassennummer.Text)
    End Sub

    Private Sub LinkLabel_EFSTADienst_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_EFSTADienst.LinkClicked
        OeffneLink(LinkLabel_EFSTADienst.Text)
    End Sub

    Private Sub btn_statetest_Click(sender As Object, e As EventArgs) Handles btn_statetest.Click
        Cursor = Cursors.WaitCursor
        Dim Ergebnis As String = GetEFSTA_STATE_V2()
        ' The wait cursor is reset before any message box, so it does not stay on during the
        ' dialog.
        Cursor = Cursors.Default
        ' Bei "NOEFSTA" hat GetEFSTA_STATE_V2 den Fehler schon gemeldet
        If Ergebnis = "NOEFSTA" Then Exit Sub
        ' While the register is active, the main form's status line is updated with the register
        ' id, till number and version filled by the state query.
        If My.Settings.EFSTA_Aktiv Then frm_Hauptform.lbl_UserInfoUnten.Text = "EFSTA " & EFSTA_STATE_RNcloud & "." & My.Settings.EFSTA_Kassennummer & " Ver." & EFSTA_STATE_version
        MessageBox.Show(Ergebnis, "EFSTA Register", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btn_Nullbeleg_Click(sender As Object, e As EventArgs) Handles btn_Nullbeleg.Click
        ' An empty type creates a plain zero receipt, while the start-receipt button passes
        ' "Startbeleg".
        ErstelleNullbelegUndListe("")
    End Sub

    Private Sub btn_Startbeleg_Click(sender As Object, e As EventArgs) Handles btn_Startbeleg.Click
        ErstelleNullbelegUndListe("Startbeleg")
    End Sub

    Private Sub ErstelleNullbelegUndListe(ArtDesNullbeleges As String)
        Cursor = Cursors.WaitCursor
        ErstelleEFSTANullBeleg(ArtDesNullbeleges)
        ' The list is rebuilt after the receipt is created so that the new one appears.
        ZeigeFiscalBelegeInListView()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Ordnerwahl mit dem Datenordner als Vorschlag (dorthin legt auch die Datensicherung das EFR-Backup); "" bei Abbruch.
    ''' </summary>
    Private Function WaehleZielordner() As String
        ' The data folder is preselected. On cancel the function returns "", and every caller
        ' stops then.
        FolderBrowserDialog1.SelectedPath = TelreNo_DatenOrdner
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Return ""
        Return FolderBrowserDialog1.SelectedPath
    End Function

    ''' <summary>
    ''' JSON Export DEP: das Datenerfassungsprotokoll des Registers in einen gewählten Ordner.
    ''' </summary>
    Private Sub btn_EFSTAProtokoll_Click(sender As Object, e As EventArgs) Handles btn_EFSTAProtokoll.Click
        Dim Zielordner As String = WaehleZielordner()
        If Zielordner = "" Then Exit Sub
        EfstaDEPExport(Zielordner)
    End Sub

    Private Sub btn_EFRBACKUP_Click(sender As Object, e As EventArgs) Handles btn_EFRBACKUP.Click
        Dim Zielordner As String = WaehleZielordner()
        If Zielordner = "" Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' Der Dateiname braucht EFSTA_STATE_RNcloud, das nur die Zustandsabfrage füllt
        If GetEFSTA_STATE_V2() = "NOEFSTA" Then
            ' The cursor is also reset on this early exit.
            Cursor = Cursors.Default
            Exit Sub
        End If
        EFSTABackupV2(Zielordner)
        Cursor = Cursors.Default
        ' The expected file name is built from the register id and till number, and only whether
        ' that file exists decides which message is shown.
        Dim Datei As String = IO.Path.Combine(Zielordner, EFSTA_STATE_RNcloud & "." & My.Settings.EFSTA_Kassennummer & "_Backup.zip")
        If IO.File.Exists(Datei) Then
            MessageBox.Show("Die Sicherung des EFR wurde gespeichert:" & vbCrLf & Datei, "EFR Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Die Sicherung des EFR konnte nicht erstellt werden!", "EFR Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Finanzexport: alle Fiscalbelege aus Fiscal_DB.erp2 als CSV (und XML) in einen gewählten Ordner.
    ''' </summary>
    Private Sub btn_Finanzexport_Click(sender As Object, e As EventArgs) Handles btn_Finanzexport.Click
        Dim Zielordner As String = WaehleZielordner()
        If Zielordner = "" Then Exit Sub
        ' The file name carries the current date as year, month and day digits.
        Dim Datei As String = IO.Path.Combine(Zielordner, "TelreNo_Fiscalbelege_" & Now.ToString("yyyyMMdd") & ".csv")
        ExportAccessTabelleinCSV(IO.Path.Combine(TelreNo_DatenOrdner, "Fiscal_DB.erp2"), "SELECT * FROM Kommunikation ORDER BY barbelegnummer", Datei, DatenbankPasswort, "Fiscalbelege")
        ' A success message appears only when the file exists; otherwise nothing is shown.
        If IO.File.Exists(Datei) Then MessageBox.Show("Die Fiscalbelege wurden exportiert:" & vbCrLf & Datei, "Finanzexport", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ListView_Fiscalbelege_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Fiscalbelege.SelectedIndexChanged
        If ListView_Fiscalbelege.SelectedItems.Count = 0 Then Exit Sub
        ' The array position is read back from the hidden first column.
        AktuellerFiscalBelegIndex = CInt(ListView_Fiscalbelege.SelectedItems(0).SubItems(0).Text)
    End Sub

    ''' <summary>
    ''' Druckt den gewählten Fiscalbeleg mit seinem gespeicherten Code nach.
    ''' </summary>
    Private Sub ListView_Fiscalbelege_DoubleClick(sender As Object, e As EventArgs) Handles ListView_Fiscalbelege.DoubleClick
        ' 0 means no row has been selected since the list was last rebuilt.
        If AktuellerFiscalBelegIndex = 0 Then Exit Sub
        With FiscalBelege(AktuellerFiscalBelegIndex)
            ' The reprint passes the stored code and label again, with "Nachdruck" put before the
            ' order number.
            DruckeBarbeleg(.BarBelegNummer, "Nachdruck " & .Auftragsnummer, .Datum, .Zahlart, .Betrag, .EFSTA_Code, .EFSTA_Label)
        End With
    End Sub

End Class
