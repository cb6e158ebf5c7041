Partial Public Class frm_Hauptform

    ''' <summary>
    ''' Shows AktuellerAuftrag(1) with its positions in the document view: ErstelleAuftragsPDF draws
    ''' it into Panel_PDFRahmen (as a delivery note while InstantLieferschein is set).
    ''' </summary>
    Private Sub ZeigePDFAnsicht()
        Me.SuspendLayout()
        ZeigeBereich(btn_Auftrag, Panel_PDFAnsicht)
        lbl_PDFAnsichtUntertitel.Text = AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung & " " & AktuellerAuftrag(1).Auftragsnummer
        CheckBox_DruckeKopf.Checked = My.Settings.DruckeKopfzeile
        CheckBox_DruckeFuss.Checked = My.Settings.DruckeFusszeile
        CheckBox_Preisvorteilausblenden.Checked = My.Settings.Preisvorteilausblenden
        Me.ResumeLayout()
        ErstelleAuftragsPDF(Panel_PDFRahmen)
    End Sub

    ''' <summary>
    ''' Writes the document shown in the view as PDF into Ordner (default: the data folder's pdf
    ''' folder) as &lt;Typ&gt;_&lt;Nummer&gt;.pdf and returns the file.
    ''' </summary>
    Private Function SchreibeAuftragsPDF(Optional ByVal Ordner As String = "", Optional ByVal Endung As String = ".pdf") As String
        If Ordner = "" Then Ordner = IO.Path.Combine(TelreNo_DatenOrdner, "pdf")
        Dim Datei As String = IO.Path.Combine(Ordner, Belegname() & Endung)
        VPEReport.SaveFileName = IO.Path.GetFileName(Datei)
        VPEReport.WriteDoc(Datei)
        Return Datei
    End Function

    ''' <summary>
    ''' &lt;Typ&gt;_&lt;Nummer&gt; of the document shown, Lieferschein_&lt;Nummer&gt; for the instant delivery note.
    ''' </summary>
    Private Function Belegname() As String
        If InstantLieferschein = True Then Return "Lieferschein_" & AktuellerAuftrag(1).Auftragsnummer
        Return AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung & "_" & AktuellerAuftrag(1).Auftragsnummer
    End Function

    ''' <summary>
    ''' Prints on the printer of the payment type chosen for the order (set by ErstelleAuftragsPDF);
    ''' without one the print dialog decides.
    ''' </summary>
    Private Sub btn_PDFAnsichtDrucken_Click(sender As Object, e As EventArgs) Handles btn_PDFAnsichtDrucken.Click
        VPEReport.SaveFileName = Belegname()
        VPEReport.Device = Ausgabedrucker
        VPEReport.DevCopies = Math.Max(AusgabedruckerKopien, 1)
        VPEReport.PrintDoc(Ausgabedrucker = "")
    End Sub

    Private Sub btn_PDFAnsichtPDFAnzeigen_Click(sender As Object, e As EventArgs) Handles btn_PDFAnsichtPDFAnzeigen.Click
        OeffneLink(SchreibeAuftragsPDF())
    End Sub

    Private Sub btn_PDFAufDesktop_Click(sender As Object, e As EventArgs) Handles btn_PDFAufDesktop.Click
        SchreibeAuftragsPDF(My.Computer.FileSystem.SpecialDirectories.Desktop)
        MessageBox.Show("Das PDF wurde auf dem Desktop gespeichert!", "Gespeichert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Exports the document in the format chosen in ComboBox_PDFAnsichtExport into the pdf folder.
    ''' </summary>
    Private Sub btn_PDFAnsichtExport_Click(sender As Object, e As EventArgs) Handles btn_PDFAnsichtExport.Click
        Dim Datei As String = SchreibeAuftragsPDF("", ComboBox_PDFAnsichtExport.Text)
        MessageBox.Show("Der Auftrag wurde exportiert:" & vbCrLf & Datei, "Export", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    Private Sub ComboBox_PDFAnsichtExport_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_PDFAnsichtExport.SelectedIndexChanged
        btn_PDFAnsichtExport.Text = "Export nach " & ComboBox_PDFAnsichtExport.Text
    End Sub

    ''' <summary>
    ''' Switches between the document and its instant delivery note (ErstelleAuftragsPDF sets the
    ''' button caption).
    ''' </summary>
    Private Sub btn_PDFAnsichtInstantLieferschein_Click(sender As Object, e As EventArgs) Handles btn_PDFAnsichtInstantLieferschein.Click
        InstantLieferschein = Not InstantLieferschein
        ErstelleAuftragsPDF(Panel_PDFRahmen)
    End Sub

    ''' <summary>
    ''' Sends the document as PDF to the order's mail address, from the user's mail account (else
    ''' the standard account), through NeueEmailSenden.
    ''' </summary>
    Private Sub btn_PDFAnsichtMailen_Click(sender As Object, e As EventArgs) Handles btn_PDFAnsichtMailen.Click
        Dim Titel As String = AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung & " " & AktuellerAuftrag(1).Auftragsnummer
        If InstantLieferschein = True Then Titel = "Lieferschein " & AktuellerAuftrag(1).Auftragsnummer
        If MessageBox.Show(Titel & " als PDF an " & AktuellerAuftrag(1).Email & " senden?", "Auftrag mailen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub

        ReDim NeueEmailDaten(1)
        With NeueEmailDaten(1)
            .AbsenderKonto = EmailKonten(0).Kontoname
            For k As Integer = 0 To 9
                If EmailKonten(k).Kontoname <> "" And EmailKonten(k).Mitarbeiter = Mitarbeiter(AktuellerBenutzer).Name Then .AbsenderKonto = EmailKonten(k).Kontoname
            Next
            .An = AktuellerAuftrag(1).Email
            .Betreff = Titel
            .Inhalt = "Sehr geehrte Damen und Herren,<br><br>anbei erhalten Sie " & Titel & ".<br><br>Mit freundlichen Grüßen<br>" & Mitarbeiter(AktuellerBenutzer).Name
            .AnlageAutomatisch = SchreibeAuftragsPDF()
        End With

        Me.Cursor = Cursors.WaitCursor
        GlobalEmailError = ""
        NeueEmailSenden()
        Me.Cursor = Cursors.Default
        If GlobalEmailError <> "" Then MessageBox.Show(GlobalEmailError, "Auftrag mailen", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Header, footer and price advantage are print settings; the document is drawn again.
    ''' </summary>
    Private Sub CheckBox_DruckeKopf_Click(sender As Object, e As EventArgs) Handles CheckBox_DruckeKopf.Click, CheckBox_DruckeFuss.Click, CheckBox_Preisvorteilausblenden.Click
        ' Header and price advantage are already written by their CheckedChanged.
        My.Settings.DruckeFusszeile = CheckBox_DruckeFuss.Checked
        ErstelleAuftragsPDF(Panel_PDFRahmen)
    End Sub

    Private Sub CheckBox_DruckeKopf_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_DruckeKopf.CheckedChanged, CheckBox_Preisvorteilausblenden.CheckedChanged
        If sender Is CheckBox_DruckeKopf Then
            My.Settings.DruckeKopfzeile = CheckBox_DruckeKopf.Checked
        Else
            My.Settings.Preisvorteilausblenden = CheckBox_Preisvorteilausblenden.Checked
        End If
    End Sub

    ''' <summary>
    ''' Save and cancel of the order open in the editor, as its own buttons do. An order only
    ''' shown from the list is not open in the editor and is not saved from here.
    ''' </summary>
    Private Sub btn_AuftragSpeichernLinks_Click(sender As Object, e As EventArgs) Handles btn_AuftragSpeichernLinks.Click
        If AuftragistOffen = False Then Exit Sub
        InvokeOnClick(btn_AuftragSpeichern, e)
    End Sub

    Private Sub btn_AuftragAbbrechenLinks_Click(sender As Object, e As EventArgs) Handles btn_AuftragAbbrechenLinks.Click
        InstantLieferschein = False
        btn_auftragabbrechen_Click(sender, e)
    End Sub

End Class
