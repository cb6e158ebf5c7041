Partial Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Das Folgende ist für den Windows Form-Designer erforderlich.
    'Der Windows Form-Designer kann dies modifizieren. Verwenden Sie dazu nicht den Code-Editor.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Einstellungen))
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.Label53)
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.Label52)
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.TrackBar_JPEGKomprimierung)
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.Label34)
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.CheckBox_BildgroesseEinschraenken)
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.Label42)
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.Label43)
        Me.Panel_Dokumentenerfassung.Location = New System.Drawing.Point(672, 0)
        Me.Panel_Dokumentenerfassung.Name = "Panel_Dokumentenerfassung"
        Me.Panel_Dokumentenerfassung.Size = New System.Drawing.Size(354, 148)
        Me.Panel_Dokumentenerfassung.TabIndex = 24
        '
        'btn_Scantest
        '
        Me.btn_Scantest.BackColor = System.Drawing.Color.White
        Me.btn_Scantest.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Scantest.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Scantest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Scantest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Scantest.Location = New System.Drawing.Point(17, 108)
        Me.btn_Scantest.Name = "btn_Scantest"
        Me.btn_Scantest.Size = New System.Drawing.Size(130, 26)
        Me.btn_Scantest.TabIndex = 282
        Me.btn_Scantest.Text = "Scantest"
        Me.btn_Scantest.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Gray
        Me.Label53.Location = New System.Drawing.Point(267, 123)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(62, 13)
        Me.Label53.TabIndex = 128
        Me.Label53.Text = "große Datei"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Gray
        Me.Label52.Location = New System.Drawing.Point(183, 123)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(63, 13)
        Me.Label52.TabIndex = 127
        Me.Label52.Text = "kleine Datei"
        '
        'TrackBar_JPEGKomprimierung
        '
        Me.TrackBar_JPEGKomprimierung.AutoSize = False
        Me.TrackBar_JPEGKomprimierung.LargeChange = 20
        Me.TrackBar_JPEGKomprimierung.Location = New System.Drawing.Point(177, 97)
        Me.TrackBar_JPEGKomprimierung.Maximum = 90
        Me.TrackBar_JPEGKomprimierung.Minimum = 15
        Me.TrackBar_JPEGKomprimierung.Name = "TrackBar_JPEGKomprimierung"
        Me.TrackBar_JPEGKomprimierung.Size = New System.Drawing.Size(155, 27)
        Me.TrackBar_JPEGKomprimierung.SmallChange = 10
        Me.TrackBar_JPEGKomprimierung.TabIndex = 126
        Me.TrackBar_JPEGKomprimierung.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar_JPEGKomprimierung.Value = 50
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(180, 79)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(152, 13)
        Me.Label34.TabIndex = 125
        Me.Label34.Text = "JPEG Bildqualität (Dateigröße):"
        '
        'CheckBox_BildgroesseEinschraenken
        '
        Me.CheckBox_BildgroesseEinschraenken.AutoSize = True
        Me.CheckBox_BildgroesseEinschraenken.Checked = True
        Me.CheckBox_BildgroesseEinschraenken.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_BildgroesseEinschraenken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_BildgroesseEinschraenken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_BildgroesseEinschraenken.Location = New System.Drawing.Point(17, 76)
        Me.CheckBox_BildgroesseEinschraenken.Name = "CheckBox_BildgroesseEinschraenken"
        Me.CheckBox_BildgroesseEinschraenken.Size = New System.Drawing.Size(132, 17)
        Me.CheckBox_BildgroesseEinschraenken.TabIndex = 17
        Me.CheckBox_BildgroesseEinschraenken.Text = "Bildgröße beschränken"
        Me.CheckBox_BildgroesseEinschraenken.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(12, 10)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(288, 31)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Dokomentenerfassung"
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(15, 47)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(317, 20)
        Me.Label43.TabIndex = 15
        Me.Label43.Text = "Scan- und Bildeinstellung für die Dokumentenerfassung"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frm_Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(3122, 1166)
        Me.Controls.Add(Me.Panel_importexport)
        Me.Controls.Add(Me.Panel_onlineshopsetup)
        Me.Controls.Add(Me.Panel_formulardesigner)
        Me.Controls.Add(Me.panel_emailsetup)
        Me.Controls.Add(Me.Panel_fiscalmodul)
        Me.Controls.Add(Me.Panel_allgemein)
        Me.Controls.Add(Me.Panel_Zahlarten)
        Me.Controls.Add(Me.Panel_Warengruppen)
        Me.Controls.Add(Me.Panel_Individuell)
        Me.Controls.Add(Me.Panel_Lizenzierung)
        Me.Controls.Add(Me.Panel_Grundeinstellungen)
        Me.Controls.Add(Me.Panel_etikettensetup)
        Me.Controls.Add(Me.Panel_ganzunten)
        Me.Controls.Add(Me.btn_sonstiges)
        Me.Controls.Add(Me.btn_warengruppen)
        Me.Controls.Add(Me.btn_zurueck)
        Me.Controls.Add(Me.btn_importexport)
        Me.Controls.Add(Me.btn_Fiscalmodul)
        Me.Controls.Add(Me.btn_onlineshop)
        Me.Controls.Add(Me.btn_emailsetup)
        Me.Controls.Add(Me.btn_formulardesigner)
        Me.Controls.Add(Me.btn_etiketten)
        Me.Controls.Add(Me.btn_individuell)
        Me.Controls.Add(Me.btn_allgemeineeinstellungen)
        Me.Controls.Add(Me.btn_Lizenzierung)
        Me.Controls.Add(Me.btn_zahlarten)
        Me.Controls.Add(Me.Panel_LinksOben)
        Me.Controls.Add(Me.Panel_Volltextsuche)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Einstellungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TelreNo Business-Software - Einstellungen"
        Me.Panel_ganzunten.ResumeLayout(False)
        Me.Panel_ganzunten.PerformLayout()
        Me.Panel_LinksOben.ResumeLayout(False)
        Me.Panel_LinksOben.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Volltextsuche.ResumeLayout(False)
        Me.Panel_Volltextsuche.PerformLayout()
        Me.Panel_allgemein.ResumeLayout(False)
        Me.PanelD1.ResumeLayout(False)
        Me.PanelD1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel_StandardwerteAuftrag.ResumeLayout(False)
        Me.Panel_StandardwerteAuftrag.PerformLayout()
        CType(Me.PictureBox_GoogleMapsE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelD5.ResumeLayout(False)
        Me.PanelD5.PerformLayout()
        Me.PanelD3.ResumeLayout(False)
        Me.PanelD3.PerformLayout()
        Me.PanelD4.ResumeLayout(False)
        Me.PanelD4.PerformLayout()
        Me.Panel_rundumBenutzer.ResumeLayout(False)
        Me.PanelD2.ResumeLayout(False)
        Me.PanelD2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Netzwerkspeedtest.ResumeLayout(False)
        Me.Panel_Netzwerkspeedtest.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel_Warengruppen.ResumeLayout(False)
        Me.Panel_Warengruppen.PerformLayout()
        Me.Panel_Preiserhoehung.ResumeLayout(False)
        Me.Panel_Preiserhoehung.PerformLayout()
        Me.Panel_RundUmNebenleistungenListview.ResumeLayout(False)
        Me.Panel_RundUmWarengruppenListview.ResumeLayout(False)
        Me.Panel_Zahlarten.ResumeLayout(False)
        Me.Panel_Zahlarten.PerformLayout()
        Me.Panel_RundumNummernkreise.ResumeLayout(False)
        Me.Panel_RundUmZahlartKonfig.ResumeLayout(False)
        Me.Panel_Lizenzierung.ResumeLayout(False)
        Me.Panel_Lizenzierung.PerformLayout()
        Me.Panel_Mandant.ResumeLayout(False)
        Me.Panel_Mandant.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Individuell.ResumeLayout(False)
        Me.Panel_Individuell.PerformLayout()
        Me.Panel_QuickLinks.ResumeLayout(False)
        CType(Me.PictureBox_QRCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_etikettensetup.ResumeLayout(False)
        Me.Panel_etikettensetup.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_formulardesigner.ResumeLayout(False)
        Me.Panel_formulardesigner.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        CType(Me.PictureBox_RL_Logooben, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.PictureBox_RL_Logorechts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PDFRahmen.ResumeLayout(False)
        Me.Panel_PDFRahmen.PerformLayout()
        CType(Me.PictureBox_Unterschrift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_emailsetup.ResumeLayout(False)
        Me.panel_emailsetup.PerformLayout()
        Me.Panel_MailboxStatistik.ResumeLayout(False)
        Me.Panel_MailboxStatistik.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel_onlineshopsetup.ResumeLayout(False)
        Me.Panel_onlineshopsetup.PerformLayout()
        Me.Panel_WIX_Exporteinstellungen.ResumeLayout(False)
        Me.Panel_WIX_Exporteinstellungen.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFTPZugang.ResumeLayout(False)
        Me.PanelFTPZugang.PerformLayout()
        Me.Panel_fiscalmodul.ResumeLayout(False)
        Me.Panel_fiscalmodul.PerformLayout()
        Me.Panel_RundUmFiscalBelegNachdruck.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_importexport.ResumeLayout(False)
        Me.Panel_importexport.PerformLayout()
        Me.Panel_RundUmCSVImport.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel_Grundeinstellungen.ResumeLayout(False)
        Me.Panel_Datenpfad.ResumeLayout(False)
        Me.Panel_Datenpfad.PerformLayout()
        Me.panel_Offlinemodus.ResumeLayout(False)
        Me.panel_Offlinemodus.PerformLayout()
        Me.Panel_Textbausteine.ResumeLayout(False)
        Me.Panel_Textbausteine.PerformLayout()
        Me.Panel_Rundumtextbausteine.ResumeLayout(False)
        Me.Panel_Zahlungsbedingungen.ResumeLayout(False)
        Me.Panel_Zahlungsbedingungen.PerformLayout()
        Me.Panel_rundumZahlungsbedingungen.ResumeLayout(False)
        Me.Panel_Scanvorschau.ResumeLayout(False)
        Me.Panel_Scanvorschau.PerformLayout()
        CType(Me.PictureBox_Scanvorschau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dokumentenerfassung.ResumeLayout(False)
        Me.Panel_Dokumentenerfassung.PerformLayout()
        CType(Me.TrackBar_JPEGKomprimierung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
