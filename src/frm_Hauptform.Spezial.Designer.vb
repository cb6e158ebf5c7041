Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.btn_LieferscheinScan.TabIndex = 341
        Me.btn_LieferscheinScan.TabStop = False
        Me.btn_LieferscheinScan.Text = "   Lieferschein" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   scannen"
        Me.btn_LieferscheinScan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_LieferscheinScan.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btn_LieferscheinScan.UseVisualStyleBackColor = False
        '
        'Panel_Lagerlisten
        '
        Me.Panel_Lagerlisten.Controls.Add(Me.ListView_LagerListen)
        Me.Panel_Lagerlisten.Location = New System.Drawing.Point(936, 175)
        Me.Panel_Lagerlisten.Name = "Panel_Lagerlisten"
        Me.Panel_Lagerlisten.Size = New System.Drawing.Size(132, 285)
        Me.Panel_Lagerlisten.TabIndex = 311
        Me.Panel_Lagerlisten.Visible = False
        '
        'ListView_LagerListen
        '
        Me.ListView_LagerListen.AllowDrop = True
        Me.ListView_LagerListen.BackColor = System.Drawing.Color.White
        Me.ListView_LagerListen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_LagerListen.ContextMenuStrip = Me.ContextMenuStripLagerListen
        Me.ListView_LagerListen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_LagerListen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_LagerListen.FullRowSelect = True
        Me.ListView_LagerListen.GridLines = True
        Me.ListView_LagerListen.HideSelection = False
        Me.ListView_LagerListen.Location = New System.Drawing.Point(17, 20)
        Me.ListView_LagerListen.MultiSelect = False
        Me.ListView_LagerListen.Name = "ListView_LagerListen"
        Me.ListView_LagerListen.ShowItemToolTips = True
        Me.ListView_LagerListen.Size = New System.Drawing.Size(83, 91)
        Me.ListView_LagerListen.TabIndex = 35
        Me.ListView_LagerListen.TabStop = False
        Me.ListView_LagerListen.UseCompatibleStateImageBehavior = False
        Me.ListView_LagerListen.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripLagerListen
        '
        Me.ContextMenuStripLagerListen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeDruckenToolStripMenuItem, Me.ListeAlsCSVSpeichernToolStripMenuItem})
        Me.ContextMenuStripLagerListen.Name = "ContextMenuStripLagerListen"
        Me.ContextMenuStripLagerListen.Size = New System.Drawing.Size(194, 48)
        '
        'ListeDruckenToolStripMenuItem
        '
        Me.ListeDruckenToolStripMenuItem.Name = "ListeDruckenToolStripMenuItem"
        Me.ListeDruckenToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ListeDruckenToolStripMenuItem.Text = "Liste drucken"
        '
        'ListeAlsCSVSpeichernToolStripMenuItem
        '
        Me.ListeAlsCSVSpeichernToolStripMenuItem.Name = "ListeAlsCSVSpeichernToolStripMenuItem"
        Me.ListeAlsCSVSpeichernToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ListeAlsCSVSpeichernToolStripMenuItem.Text = "Liste als CSV speichern"
        '
        'btn_LLieferscheinsuche
        '
        Me.btn_LLieferscheinsuche.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LLieferscheinsuche.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LLieferscheinsuche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LLieferscheinsuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LLieferscheinsuche.ForeColor = System.Drawing.Color.White
        Me.btn_LLieferscheinsuche.Location = New System.Drawing.Point(714, 73)
        Me.btn_LLieferscheinsuche.Name = "btn_LLieferscheinsuche"
        Me.btn_LLieferscheinsuche.Size = New System.Drawing.Size(274, 26)
        Me.btn_LLieferscheinsuche.TabIndex = 309
        Me.btn_LLieferscheinsuche.TabStop = False
        Me.btn_LLieferscheinsuche.Text = "Lieferschein- und Seriennummernsuche"
        Me.btn_LLieferscheinsuche.UseVisualStyleBackColor = False
        '
        'btn_LInventur
        '
        Me.btn_LInventur.BackColor = System.Drawing.Color.White
        Me.btn_LInventur.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LInventur.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LInventur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LInventur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LInventur.Location = New System.Drawing.Point(601, 73)
        Me.btn_LInventur.Name = "btn_LInventur"
        Me.btn_LInventur.Size = New System.Drawing.Size(107, 26)
        Me.btn_LInventur.TabIndex = 308
        Me.btn_LInventur.TabStop = False
        Me.btn_LInventur.Text = "Inventurliste"
        Me.btn_LInventur.UseVisualStyleBackColor = False
        '
        'btn_LBestellvorschlag
        '
        Me.btn_LBestellvorschlag.BackColor = System.Drawing.Color.White
        Me.btn_LBestellvorschlag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LBestellvorschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LBestellvorschlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LBestellvorschlag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LBestellvorschlag.Location = New System.Drawing.Point(332, 73)
        Me.btn_LBestellvorschlag.Name = "btn_LBestellvorschlag"
        Me.btn_LBestellvorschlag.Size = New System.Drawing.Size(263, 26)
        Me.btn_LBestellvorschlag.TabIndex = 307
        Me.btn_LBestellvorschlag.TabStop = False
        Me.btn_LBestellvorschlag.Text = "Lagerstand, Bestellvorschlag, Lagerwert"
        Me.btn_LBestellvorschlag.UseVisualStyleBackColor = False
        '
        'btn_Lagerzugang
        '
        Me.btn_Lagerzugang.BackColor = System.Drawing.Color.White
        Me.btn_Lagerzugang.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Lagerzugang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Lagerzugang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Lagerzugang.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Lagerzugang.Location = New System.Drawing.Point(177, 73)
        Me.btn_Lagerzugang.Name = "btn_Lagerzugang"
        Me.btn_Lagerzugang.Size = New System.Drawing.Size(149, 26)
        Me.btn_Lagerzugang.TabIndex = 53
        Me.btn_Lagerzugang.TabStop = False
        Me.btn_Lagerzugang.Text = "Lagerzugang erfassen"
        Me.btn_Lagerzugang.UseVisualStyleBackColor = False
        '
        'btn_LBestellungerfassen
        '
        Me.btn_LBestellungerfassen.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_LBestellungerfassen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LBestellungerfassen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LBestellungerfassen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LBestellungerfassen.ForeColor = System.Drawing.Color.White
        Me.btn_LBestellungerfassen.Location = New System.Drawing.Point(22, 73)
        Me.btn_LBestellungerfassen.Name = "btn_LBestellungerfassen"
        Me.btn_LBestellungerfassen.Size = New System.Drawing.Size(149, 26)
        Me.btn_LBestellungerfassen.TabIndex = 52
        Me.btn_LBestellungerfassen.TabStop = False
        Me.btn_LBestellungerfassen.Text = "Bestellung erfassen"
        Me.btn_LBestellungerfassen.UseVisualStyleBackColor = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Gray
        Me.Label70.Location = New System.Drawing.Point(20, 48)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(471, 13)
        Me.Label70.TabIndex = 2
        Me.Label70.Text = "Bestellungen erfassen und zubuchen, Lagerlisten, Lagerwerte, Inventurlisten, Lief" & _
            "erscheinsuche ..."
        '
        'lbl_LagerTitel
        '
        Me.lbl_LagerTitel.AutoSize = True
        Me.lbl_LagerTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LagerTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_LagerTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_LagerTitel.Name = "lbl_LagerTitel"
        Me.lbl_LagerTitel.Size = New System.Drawing.Size(215, 31)
        Me.lbl_LagerTitel.TabIndex = 0
        Me.lbl_LagerTitel.Text = "Lagerverwaltung"
        '
        'Panel_Spezial
        '
        Me.Panel_Spezial.BackColor = System.Drawing.Color.White
        Me.Panel_Spezial.ContextMenuStrip = Me.ContextMenuStripNotizen
        Me.Panel_Spezial.Controls.Add(Me.Panel_TSE)
        Me.Panel_Spezial.Controls.Add(Me.Panel_ExterneCSVListen)
        Me.Panel_Spezial.Controls.Add(Me.CheckBox_grosseNotizen)
        Me.Panel_Spezial.Controls.Add(Me.CheckBox_automanordnen)
        Me.Panel_Spezial.Controls.Add(Me.Label170)
        Me.Panel_Spezial.Controls.Add(Me.btn_NeueNotiz)
        Me.Panel_Spezial.Controls.Add(Me.btn_Kundenspezifischfreischaltung)
        Me.Panel_Spezial.Controls.Add(Me.TextBox_KundenspezifischFreischaltung)
        Me.Panel_Spezial.Controls.Add(Me.Panel16_LeisteNotitzen)
        Me.Panel_Spezial.Controls.Add(Me.Label21)
        Me.Panel_Spezial.Controls.Add(Me.Panel_KundenFunktion1)
        Me.Panel_Spezial.Location = New System.Drawing.Point(593, 137)
        Me.Panel_Spezial.Name = "Panel_Spezial"
        Me.Panel_Spezial.Size = New System.Drawing.Size(189, 533)
        Me.Panel_Spezial.TabIndex = 61
        Me.Panel_Spezial.Visible = False
        '
        'ContextMenuStripNotizen
        '
        Me.ContextMenuStripNotizen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeueNotizToolStripMenuItem, Me.AutomatischAnordnenToolStripMenuItem})
        Me.ContextMenuStripNotizen.Name = "ContextMenuStripNotizen"
        Me.ContextMenuStripNotizen.Size = New System.Drawing.Size(218, 48)
        '
        'NeueNotizToolStripMenuItem
        '
        Me.NeueNotizToolStripMenuItem.Name = "NeueNotizToolStripMenuItem"
        Me.NeueNotizToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.NeueNotizToolStripMenuItem.Text = "Neue Notiz"
        '
        'AutomatischAnordnenToolStripMenuItem
        '
        Me.AutomatischAnordnenToolStripMenuItem.Name = "AutomatischAnordnenToolStripMenuItem"
        Me.AutomatischAnordnenToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.AutomatischAnordnenToolStripMenuItem.Text = "Alle automatisch anordnen"
        '
        'Panel_TSE
        '
        Me.Panel_TSE.BackColor = System.Drawing.Color.White
        Me.Panel_TSE.Controls.Add(Me.Button_TSEWebservice)
        Me.Panel_TSE.Controls.Add(Me.Button_AktualisiereTSE)
        Me.Panel_TSE.Controls.Add(Me.Label197)
        Me.Panel_TSE.Controls.Add(Me.TextBox_TSEErgebnis)
        Me.Panel_TSE.Controls.Add(Me.Label200)
        Me.Panel_TSE.Location = New System.Drawing.Point(791, 108)
        Me.Panel_TSE.Name = "Panel_TSE"
        Me.Panel_TSE.Size = New System.Drawing.Size(576, 289)
        Me.Panel_TSE.TabIndex = 344
        Me.Panel_TSE.Visible = False
        '
        'Button_TSEWebservice
        '
        Me.Button_TSEWebservice.BackColor = System.Drawing.Color.White
        Me.Button_TSEWebservice.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_TSEWebservice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_TSEWebservice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_TSEWebservice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_TSEWebservice.Location = New System.Drawing.Point(311, 63)
        Me.Button_TSEWebservice.Name = "Button_TSEWebservice"
        Me.Button_TSEWebservice.Size = New System.Drawing.Size(192, 26)
        Me.Button_TSEWebservice.TabIndex = 263
        Me.Button_TSEWebservice.TabStop = False
        Me.Button_TSEWebservice.Text = "TSE Webservice aufrufen"
        Me.Button_TSEWebservice.UseVisualStyleBackColor = False
        '
        'Button_AktualisiereTSE
        '
        Me.Button_AktualisiereTSE.BackColor = System.Drawing.Color.White
        Me.Button_AktualisiereTSE.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_AktualisiereTSE.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_AktualisiereTSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AktualisiereTSE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_AktualisiereTSE.Image = My.Resources.Resources.aktualisieren
        Me.Button_AktualisiereTSE.Location = New System.Drawing.Point(512, 63)
        Me.Button_AktualisiereTSE.Name = "Button_AktualisiereTSE"
        Me.Button_AktualisiereTSE.Size = New System.Drawing.Size(30, 27)
        Me.Button_AktualisiereTSE.TabIndex = 262
        Me.Button_AktualisiereTSE.TabStop = False
        Me.Button_AktualisiereTSE.UseVisualStyleBackColor = False
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Gray
        Me.Label197.Location = New System.Drawing.Point(28, 76)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(84, 13)
        Me.Label197.TabIndex = 261
        Me.Label197.Text = "TSE Grundaten:"
        '
        'TextBox_TSEErgebnis
        '
        Me.TextBox_TSEErgebnis.Location = New System.Drawing.Point(29, 96)
        Me.TextBox_TSEErgebnis.Multiline = True
        Me.TextBox_TSEErgebnis.Name = "TextBox_TSEErgebnis"
        Me.TextBox_TSEErgebnis.Size = New System.Drawing.Size(513, 175)
        Me.TextBox_TSEErgebnis.TabIndex = 260
        Me.TextBox_TSEErgebnis.TabStop = False
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.Gray
        Me.Label200.Location = New System.Drawing.Point(25, 23)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(290, 31)
        Me.Label200.TabIndex = 0
        Me.Label200.Text = "TSE Daten aufbereiten"
        '
        'Panel_ExterneCSVListen
        '
        Me.Panel_ExterneCSVListen.BackColor = System.Drawing.Color.White
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Label194)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Button_CSVListeSuchen3)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.TextBox_CSVListe3)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Label193)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Button_CSVListeSuchen2)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.TextBox_CSVListe2)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Label192)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Button_CSVListeSuchen1)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.TextBox_CSVListe1)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Label206)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.btn_CSVListenSchließen)
        Me.Panel_ExterneCSVListen.Controls.Add(Me.Label196)
        Me.Panel_ExterneCSVListen.Location = New System.Drawing.Point(63, 405)
        Me.Panel_ExterneCSVListen.Name = "Panel_ExterneCSVListen"
        Me.Panel_ExterneCSVListen.Size = New System.Drawing.Size(673, 216)
        Me.Panel_ExterneCSVListen.TabIndex = 261
        Me.Panel_ExterneCSVListen.Visible = False
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.ForeColor = System.Drawing.Color.Gray
        Me.Label194.Location = New System.Drawing.Point(30, 64)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(366, 13)
        Me.Label194.TabIndex = 391
        Me.Label194.Text = "Wählen Sie bis zu drei CSV oder TXT Dateien für eine externe Volltextsuche"
        '
        'Button_CSVListeSuchen3
        '
        Me.Button_CSVListeSuchen3.BackColor = System.Drawing.Color.White
        Me.Button_CSVListeSuchen3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_CSVListeSuchen3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CSVListeSuchen3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CSVListeSuchen3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_CSVListeSuchen3.Location = New System.Drawing.Point(588, 155)
        Me.Button_CSVListeSuchen3.Name = "Button_CSVListeSuchen3"
        Me.Button_CSVListeSuchen3.Size = New System.Drawing.Size(30, 20)
        Me.Button_CSVListeSuchen3.TabIndex = 390
        Me.Button_CSVListeSuchen3.Text = "..."
        Me.Button_CSVListeSuchen3.UseVisualStyleBackColor = False
        '
        'TextBox_CSVListe3
        '
        Me.TextBox_CSVListe3.Location = New System.Drawing.Point(107, 155)
        Me.TextBox_CSVListe3.Name = "TextBox_CSVListe3"
        Me.TextBox_CSVListe3.Size = New System.Drawing.Size(475, 20)
        Me.TextBox_CSVListe3.TabIndex = 389
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Gray
        Me.Label193.Location = New System.Drawing.Point(32, 158)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(68, 13)
        Me.Label193.TabIndex = 388
        Me.Label193.Text = "CSV-Datei 3:"
        '
        'Button_CSVListeSuchen2
        '
        Me.Button_CSVListeSuchen2.BackColor = System.Drawing.Color.White
        Me.Button_CSVListeSuchen2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_CSVListeSuchen2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CSVListeSuchen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CSVListeSuchen2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_CSVListeSuchen2.Location = New System.Drawing.Point(588, 129)
        Me.Button_CSVListeSuchen2.Name = "Button_CSVListeSuchen2"
        Me.Button_CSVListeSuchen2.Size = New System.Drawing.Size(30, 20)
        Me.Button_CSVListeSuchen2.TabIndex = 387
        Me.Button_CSVListeSuchen2.Text = "..."
        Me.Button_CSVListeSuchen2.UseVisualStyleBackColor = False
        '
        'TextBox_CSVListe2
        '
        Me.TextBox_CSVListe2.Location = New System.Drawing.Point(107, 129)
        Me.TextBox_CSVListe2.Name = "TextBox_CSVListe2"
        Me.TextBox_CSVListe2.Size = New System.Drawing.Size(475, 20)
        Me.TextBox_CSVListe2.TabIndex = 386
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Gray
        Me.Label192.Location = New System.Drawing.Point(32, 132)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(68, 13)
        Me.Label192.TabIndex = 385
        Me.Label192.Text = "CSV-Datei 2:"
        '
        'Button_CSVListeSuchen1
        '
        Me.Button_CSVListeSuchen1.BackColor = System.Drawing.Color.White
        Me.Button_CSVListeSuchen1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_CSVListeSuchen1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CSVListeSuchen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CSVListeSuchen1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_CSVListeSuchen1.Location = New System.Drawing.Point(588, 102)
        Me.Button_CSVListeSuchen1.Name = "Button_CSVListeSuchen1"
        Me.Button_CSVListeSuchen1.Size = New System.Drawing.Size(30, 20)
        Me.Button_CSVListeSuchen1.TabIndex = 384
        Me.Button_CSVListeSuchen1.Text = "..."
        Me.Button_CSVListeSuchen1.UseVisualStyleBackColor = False
        '
        'TextBox_CSVListe1
        '
        Me.TextBox_CSVListe1.Location = New System.Drawing.Point(107, 102)
        Me.TextBox_CSVListe1.Name = "TextBox_CSVListe1"
        Me.TextBox_CSVListe1.Size = New System.Drawing.Size(475, 20)
        Me.TextBox_CSVListe1.TabIndex = 383
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.Gray
        Me.Label206.Location = New System.Drawing.Point(32, 105)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(68, 13)
        Me.Label206.TabIndex = 382
        Me.Label206.Text = "CSV-Datei 1:"
        '
        'btn_CSVListenSchließen
        '
        Me.btn_CSVListenSchließen.BackColor = System.Drawing.Color.White
        Me.btn_CSVListenSchließen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_CSVListenSchließen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_CSVListenSchließen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_CSVListenSchließen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_CSVListenSchließen.Location = New System.Drawing.Point(623, 23)
        Me.btn_CSVListenSchließen.Name = "btn_CSVListenSchließen"
        Me.btn_CSVListenSchließen.Size = New System.Drawing.Size(24, 20)
        Me.btn_CSVListenSchließen.TabIndex = 258
        Me.btn_CSVListenSchließen.TabStop = False
        Me.btn_CSVListenSchließen.Text = "X"
        Me.btn_CSVListenSchließen.UseVisualStyleBackColor = False
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.Gray
        Me.Label196.Location = New System.Drawing.Point(25, 23)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(535, 31)
        Me.Label196.TabIndex = 0
        Me.Label196.Text = "Externe Artikellisten / Lieferantenpreislisten"
        '
        'CheckBox_grosseNotizen
        '
        Me.CheckBox_grosseNotizen.AutoSize = True
        Me.CheckBox_grosseNotizen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_grosseNotizen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_grosseNotizen.Location = New System.Drawing.Point(583, 31)
        Me.CheckBox_grosseNotizen.Name = "CheckBox_grosseNotizen"
        Me.CheckBox_grosseNotizen.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox_grosseNotizen.TabIndex = 343
        Me.CheckBox_grosseNotizen.TabStop = False
        Me.CheckBox_grosseNotizen.Text = "grössere Notizen"
        Me.CheckBox_grosseNotizen.UseVisualStyleBackColor = True
        '
        'CheckBox_automanordnen
        '
        Me.CheckBox_automanordnen.AutoSize = True
        Me.CheckBox_automanordnen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_automanordnen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_automanordnen.Location = New System.Drawing.Point(703, 30)
        Me.CheckBox_automanordnen.Name = "CheckBox_automanordnen"
        Me.CheckBox_automanordnen.Size = New System.Drawing.Size(158, 17)
        Me.CheckBox_automanordnen.TabIndex = 342
        Me.CheckBox_automanordnen.TabStop = False
        Me.CheckBox_automanordnen.Text = "immer automatisch anordnen"
        Me.CheckBox_automanordnen.UseVisualStyleBackColor = True
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.ForeColor = System.Drawing.Color.Gray
        Me.Label170.Location = New System.Drawing.Point(279, 35)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(127, 13)
        Me.Label170.TabIndex = 341
        Me.Label170.Text = "Erweiterungen aktivieren:"
        '
        'btn_NeueNotiz
        '
        Me.btn_NeueNotiz.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_NeueNotiz.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_NeueNotiz.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NeueNotiz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeueNotiz.ForeColor = System.Drawing.Color.White
        Me.btn_NeueNotiz.Location = New System.Drawing.Point(922, 27)
        Me.btn_NeueNotiz.Name = "btn_NeueNotiz"
        Me.btn_NeueNotiz.Size = New System.Drawing.Size(104, 26)
        Me.btn_NeueNotiz.TabIndex = 212
        Me.btn_NeueNotiz.TabStop = False
        Me.btn_NeueNotiz.Text = "Neue Notiz"
        Me.btn_NeueNotiz.UseVisualStyleBackColor = False
        '
        'btn_Kundenspezifischfreischaltung
        '
        Me.btn_Kundenspezifischfreischaltung.BackColor = System.Drawing.Color.White
        Me.btn_Kundenspezifischfreischaltung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Kundenspezifischfreischaltung.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Kundenspezifischfreischaltung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Kundenspezifischfreischaltung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Kundenspezifischfreischaltung.Location = New System.Drawing.Point(499, 32)
        Me.btn_Kundenspezifischfreischaltung.Name = "btn_Kundenspezifischfreischaltung"
        Me.btn_Kundenspezifischfreischaltung.Size = New System.Drawing.Size(28, 20)
        Me.btn_Kundenspezifischfreischaltung.TabIndex = 171
        Me.btn_Kundenspezifischfreischaltung.TabStop = False
        Me.btn_Kundenspezifischfreischaltung.Text = "←"
        Me.btn_Kundenspezifischfreischaltung.UseVisualStyleBackColor = False
        '
        'TextBox_KundenspezifischFreischaltung
        '
        Me.TextBox_KundenspezifischFreischaltung.Location = New System.Drawing.Point(412, 32)
        Me.TextBox_KundenspezifischFreischaltung.MaxLength = 255
        Me.TextBox_KundenspezifischFreischaltung.Name = "TextBox_KundenspezifischFreischaltung"
        Me.TextBox_KundenspezifischFreischaltung.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_KundenspezifischFreischaltung.Size = New System.Drawing.Size(89, 20)
        Me.TextBox_KundenspezifischFreischaltung.TabIndex = 211
        Me.TextBox_KundenspezifischFreischaltung.TabStop = False
        Me.TextBox_KundenspezifischFreischaltung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel16_LeisteNotitzen
        '
        Me.Panel16_LeisteNotitzen.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel16_LeisteNotitzen.Location = New System.Drawing.Point(0, 71)
        Me.Panel16_LeisteNotitzen.Name = "Panel16_LeisteNotitzen"
        Me.Panel16_LeisteNotitzen.Size = New System.Drawing.Size(1054, 6)
        Me.Panel16_LeisteNotitzen.TabIndex = 153
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(20, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(107, 31)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Notizen"
        '
        'Panel_KundenFunktion1
        '
        Me.Panel_KundenFunktion1.BackColor = System.Drawing.Color.White
        Me.Panel_KundenFunktion1.Controls.Add(Me.btn_RKSVDef2)
        Me.Panel_KundenFunktion1.Controls.Add(Me.btn_RKSVDef1)
        Me.Panel_KundenFunktion1.Controls.Add(Me.btn_RKSVPanelzumachen)
        Me.Panel_KundenFunktion1.Controls.Add(Me.Label145)
        Me.Panel_KundenFunktion1.Controls.Add(Me.ComboBox_Kartendrucker)
        Me.Panel_KundenFunktion1.Controls.Add(Me.CheckBox_AtrustIstSteuerneummer)
        Me.Panel_KundenFunktion1.Controls.Add(Me.TextBox_AtrustPfad1)
        Me.Panel_KundenFunktion1.Controls.Add(Me.Label144)
        Me.Panel_KundenFunktion1.Controls.Add(Me.TextBox_AtrustPfad2)
        Me.Panel_KundenFunktion1.Controls.Add(Me.Label143)
        Me.Panel_KundenFunktion1.Controls.Add(Me.TextBox_AtrustUID)
        Me.Panel_KundenFunktion1.Controls.Add(Me.Label39)
        Me.Panel_KundenFunktion1.Controls.Add(Me.PictureBox5)
        Me.Panel_KundenFunktion1.Controls.Add(Me.textbox_ATrustausgabe)
        Me.Panel_KundenFunktion1.Controls.Add(Me.btn_Atrustkartedrucken)
        Me.Panel_KundenFunktion1.Controls.Add(Me.btn_AtrustUIDundschreiben)
        Me.Panel_KundenFunktion1.Controls.Add(Me.Label31)
        Me.Panel_KundenFunktion1.Location = New System.Drawing.Point(63, 106)
        Me.Panel_KundenFunktion1.Name = "Panel_KundenFunktion1"
        Me.Panel_KundenFunktion1.Size = New System.Drawing.Size(602, 289)
        Me.Panel_KundenFunktion1.TabIndex = 17
        Me.Panel_KundenFunktion1.Visible = False
        '
        'btn_RKSVDef2
        '
        Me.btn_RKSVDef2.BackColor = System.Drawing.Color.White
        Me.btn_RKSVDef2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RKSVDef2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_RKSVDef2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RKSVDef2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RKSVDef2.Location = New System.Drawing.Point(562, 245)
        Me.btn_RKSVDef2.Name = "btn_RKSVDef2"
        Me.btn_RKSVDef2.Size = New System.Drawing.Size(24, 20)
        Me.btn_RKSVDef2.TabIndex = 260
        Me.btn_RKSVDef2.TabStop = False
        Me.btn_RKSVDef2.Text = "←"
        Me.btn_RKSVDef2.UseVisualStyleBackColor = False
        '
        'btn_RKSVDef1
        '
        Me.btn_RKSVDef1.BackColor = System.Drawing.Color.White
        Me.btn_RKSVDef1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RKSVDef1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_RKSVDef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RKSVDef1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RKSVDef1.Location = New System.Drawing.Point(562, 220)
        Me.btn_RKSVDef1.Name = "btn_RKSVDef1"
        Me.btn_RKSVDef1.Size = New System.Drawing.Size(24, 20)
        Me.btn_RKSVDef1.TabIndex = 259
        Me.btn_RKSVDef1.TabStop = False
        Me.btn_RKSVDef1.Text = "←"
        Me.btn_RKSVDef1.UseVisualStyleBackColor = False
        '
        'btn_RKSVPanelzumachen
        '
        Me.btn_RKSVPanelzumachen.BackColor = System.Drawing.Color.White
        Me.btn_RKSVPanelzumachen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RKSVPanelzumachen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_RKSVPanelzumachen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RKSVPanelzumachen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RKSVPanelzumachen.Location = New System.Drawing.Point(560, 28)
        Me.btn_RKSVPanelzumachen.Name = "btn_RKSVPanelzumachen"
        Me.btn_RKSVPanelzumachen.Size = New System.Drawing.Size(24, 20)
        Me.btn_RKSVPanelzumachen.TabIndex = 258
        Me.btn_RKSVPanelzumachen.TabStop = False
        Me.btn_RKSVPanelzumachen.Text = "X"
        Me.btn_RKSVPanelzumachen.UseVisualStyleBackColor = False
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Gray
        Me.Label145.Location = New System.Drawing.Point(27, 150)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(77, 13)
        Me.Label145.TabIndex = 257
        Me.Label145.Text = "Kartendrucker:"
        '
        'ComboBox_Kartendrucker
        '
        Me.ComboBox_Kartendrucker.FormattingEnabled = True
        Me.ComboBox_Kartendrucker.Location = New System.Drawing.Point(110, 147)
        Me.ComboBox_Kartendrucker.Name = "ComboBox_Kartendrucker"
        Me.ComboBox_Kartendrucker.Size = New System.Drawing.Size(142, 21)
        Me.ComboBox_Kartendrucker.TabIndex = 256
        Me.ComboBox_Kartendrucker.TabStop = False
        Me.ComboBox_Kartendrucker.Text = "A-Trust-Kartendrucker"
        '
        'CheckBox_AtrustIstSteuerneummer
        '
        Me.CheckBox_AtrustIstSteuerneummer.AutoSize = True
        Me.CheckBox_AtrustIstSteuerneummer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AtrustIstSteuerneummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AtrustIstSteuerneummer.Location = New System.Drawing.Point(161, 68)
        Me.CheckBox_AtrustIstSteuerneummer.Name = "CheckBox_AtrustIstSteuerneummer"
        Me.CheckBox_AtrustIstSteuerneummer.Size = New System.Drawing.Size(202, 17)
        Me.CheckBox_AtrustIstSteuerneummer.TabIndex = 255
        Me.CheckBox_AtrustIstSteuerneummer.TabStop = False
        Me.CheckBox_AtrustIstSteuerneummer.Text = "ist Steuernummer (Format 00 000 000)"
        Me.CheckBox_AtrustIstSteuerneummer.UseVisualStyleBackColor = True
        '
        'TextBox_AtrustPfad1
        '
        Me.TextBox_AtrustPfad1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox_AtrustPfad1.Location = New System.Drawing.Point(118, 220)
        Me.TextBox_AtrustPfad1.MaxLength = 255
        Me.TextBox_AtrustPfad1.Name = "TextBox_AtrustPfad1"
        Me.TextBox_AtrustPfad1.Size = New System.Drawing.Size(431, 20)
        Me.TextBox_AtrustPfad1.TabIndex = 253
        Me.TextBox_AtrustPfad1.TabStop = False
        Me.TextBox_AtrustPfad1.Text = "C:\Program Files (x86)\A-Trust GmbH\a.sign Client\ASignLauncher.exe"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Gray
        Me.Label144.Location = New System.Drawing.Point(32, 223)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(80, 13)
        Me.Label144.TabIndex = 252
        Me.Label144.Text = "A-Trust ASIGN:"
        '
        'TextBox_AtrustPfad2
        '
        Me.TextBox_AtrustPfad2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox_AtrustPfad2.Location = New System.Drawing.Point(118, 244)
        Me.TextBox_AtrustPfad2.MaxLength = 255
        Me.TextBox_AtrustPfad2.Name = "TextBox_AtrustPfad2"
        Me.TextBox_AtrustPfad2.Size = New System.Drawing.Size(431, 20)
        Me.TextBox_AtrustPfad2.TabIndex = 250
        Me.TextBox_AtrustPfad2.TabStop = False
        Me.TextBox_AtrustPfad2.Text = "E:\A-Trust\ATrustRegistrierkasseChip\ATrustRegistrierkasseChip.exe"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Gray
        Me.Label143.Location = New System.Drawing.Point(32, 247)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(68, 13)
        Me.Label143.TabIndex = 249
        Me.Label143.Text = "A-Trust Chip:"
        '
        'TextBox_AtrustUID
        '
        Me.TextBox_AtrustUID.Location = New System.Drawing.Point(62, 67)
        Me.TextBox_AtrustUID.MaxLength = 255
        Me.TextBox_AtrustUID.Name = "TextBox_AtrustUID"
        Me.TextBox_AtrustUID.Size = New System.Drawing.Size(88, 20)
        Me.TextBox_AtrustUID.TabIndex = 248
        Me.TextBox_AtrustUID.TabStop = False
        Me.TextBox_AtrustUID.Text = "ATU"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(27, 70)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 13)
        Me.Label39.TabIndex = 247
        Me.Label39.Text = "UID:"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.SmartCard25
        Me.PictureBox5.Location = New System.Drawing.Point(561, 72)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 246
        Me.PictureBox5.TabStop = False
        '
        'textbox_ATrustausgabe
        '
        Me.textbox_ATrustausgabe.Location = New System.Drawing.Point(266, 98)
        Me.textbox_ATrustausgabe.Multiline = True
        Me.textbox_ATrustausgabe.Name = "textbox_ATrustausgabe"
        Me.textbox_ATrustausgabe.Size = New System.Drawing.Size(320, 115)
        Me.textbox_ATrustausgabe.TabIndex = 245
        Me.textbox_ATrustausgabe.TabStop = False
        '
        'btn_Atrustkartedrucken
        '
        Me.btn_Atrustkartedrucken.BackColor = System.Drawing.Color.White
        Me.btn_Atrustkartedrucken.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Atrustkartedrucken.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Atrustkartedrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Atrustkartedrucken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Atrustkartedrucken.Image = My.Resources.Resources.DruckerIconFuerListview
        Me.btn_Atrustkartedrucken.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Atrustkartedrucken.Location = New System.Drawing.Point(30, 179)
        Me.btn_Atrustkartedrucken.Name = "btn_Atrustkartedrucken"
        Me.btn_Atrustkartedrucken.Size = New System.Drawing.Size(222, 32)
        Me.btn_Atrustkartedrucken.TabIndex = 244
        Me.btn_Atrustkartedrucken.TabStop = False
        Me.btn_Atrustkartedrucken.Text = "  Karte bedrucken"
        Me.btn_Atrustkartedrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Atrustkartedrucken.UseVisualStyleBackColor = False
        '
        'btn_AtrustUIDundschreiben
        '
        Me.btn_AtrustUIDundschreiben.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_AtrustUIDundschreiben.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_AtrustUIDundschreiben.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AtrustUIDundschreiben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AtrustUIDundschreiben.ForeColor = System.Drawing.Color.White
        Me.btn_AtrustUIDundschreiben.Location = New System.Drawing.Point(30, 93)
        Me.btn_AtrustUIDundschreiben.Name = "btn_AtrustUIDundschreiben"
        Me.btn_AtrustUIDundschreiben.Size = New System.Drawing.Size(222, 32)
        Me.btn_AtrustUIDundschreiben.TabIndex = 240
        Me.btn_AtrustUIDundschreiben.Text = "UID prüfen / Signatur schreiben"
        Me.btn_AtrustUIDundschreiben.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(25, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(348, 31)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "RKSV Smartcard Erstellung"
        '
        'Panel_NeuerAuftrag
        '
        Me.Panel_NeuerAuftrag.BackColor = System.Drawing.Color.White
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_LieferAdresseAuftragsbezogen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_auftragLieferadresseBearbeiten)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_EdiktSucheImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label176)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.txt_ArtNeuWG)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label173)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.txt_ArtNeuGarantie)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label68)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.txt_ArtNeuEAN)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label46)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label33)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.txt_ArtNeuGewicht)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_MailenImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.PictureBox_GoogleMapsA)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_WiedervorlageAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Txt_ArtNeuArtikeltext)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.lbl_ArtNrPlatzhalter)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_addseriennummer)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.lbl_AuftragStatus)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.lbl_neuerauftragTitel)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_UIDpruefungImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_AddArtikelDetails)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.ComboBox_Nebenleistungen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_SchickeMailVonAuftragAus)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_AuftragSpeichern)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.TabControl_Auftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_AuftragDruckenImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_NeuerAuftragOben)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.lbl_textart)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_TrennerAuftrag3)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.lbl_titelart)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_PosLoeschen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_ArtNeuVerwerfen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_PosBearbeiten)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_ArtNeuUebernehmen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_posdown)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_posup)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Txt_ArtNeuArtikelbezeichnung)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.TextBox_AnsprechpartnerImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label38)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.TextBox_EmailImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label37)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.TextBox_TelefonImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label36)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_AnsprechpartnerAendern)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_KundeAendernAusAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_RundUmLieferadresse)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_RundUmRechnungsadresse)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_TrennerAuftrag2)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_RundUmAuftragsPositionen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.TextBox_UIDImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_ArtikelSucheImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label57)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.TextBox_ArtikelnummerImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label56)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.ComboBox_PositionArt)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label48)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Textbox_KundennummerImAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Panel_TrennerAuftrag1)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.lbl_RabattAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label50)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.ComboBox_PreisgruppeAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.CheckBox_SteuerbareUmsaetzeAuftrag)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_KundeSuchen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.Label49)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.btn_auftragabbrechen)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.lbl_Versandpreis)
        Me.Panel_NeuerAuftrag.Controls.Add(Me.TextBox_Versandpreis)
        Me.Panel_NeuerAuftrag.Location = New System.Drawing.Point(1316, 58)
        Me.Panel_NeuerAuftrag.Name = "Panel_NeuerAuftrag"
        Me.Panel_NeuerAuftrag.Size = New System.Drawing.Size(242, 280)
        Me.Panel_NeuerAuftrag.TabIndex = 62
        Me.Panel_NeuerAuftrag.Visible = False
        '
        'Panel_LieferAdresseAuftragsbezogen
        '
        Me.Panel_LieferAdresseAuftragsbezogen.BackColor = System.Drawing.Color.White
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.btn_AuftragsbezLieferAdresseLoeschen)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.btn_AuftragsbezLieferAdresseSpeichern)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label191)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LAORT)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label184)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LAVorname)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label185)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LALand)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LAPLZ)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label186)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LAStrasse)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label187)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LAZusatz)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label188)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LAName)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label189)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.TextBox_LAFirma)
        Me.Panel_LieferAdresseAuftragsbezogen.Controls.Add(Me.Label190)
        Me.Panel_LieferAdresseAuftragsbezogen.Location = New System.Drawing.Point(1030, 105)
        Me.Panel_LieferAdresseAuftragsbezogen.Name = "Panel_LieferAdresseAuftragsbezogen"
        Me.Panel_LieferAdresseAuftragsbezogen.Size = New System.Drawing.Size(283, 172)
        Me.Panel_LieferAdresseAuftragsbezogen.TabIndex = 344
        Me.Panel_LieferAdresseAuftragsbezogen.Visible = False
        '
        'btn_AuftragsbezLieferAdresseLoeschen
        '
        Me.btn_AuftragsbezLieferAdresseLoeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_AuftragsbezLieferAdresseLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_AuftragsbezLieferAdresseLoeschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_AuftragsbezLieferAdresseLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragsbezLieferAdresseLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragsbezLieferAdresseLoeschen.ForeColor = System.Drawing.Color.White
        Me.btn_AuftragsbezLieferAdresseLoeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_AuftragsbezLieferAdresseLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AuftragsbezLieferAdresseLoeschen.Location = New System.Drawing.Point(175, 137)
        Me.btn_AuftragsbezLieferAdresseLoeschen.Name = "btn_AuftragsbezLieferAdresseLoeschen"
        Me.btn_AuftragsbezLieferAdresseLoeschen.Size = New System.Drawing.Size(25, 21)
        Me.btn_AuftragsbezLieferAdresseLoeschen.TabIndex = 1009
        Me.btn_AuftragsbezLieferAdresseLoeschen.TabStop = False
        Me.btn_AuftragsbezLieferAdresseLoeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_AuftragsbezLieferAdresseLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_AuftragsbezLieferAdresseLoeschen, "Inhalt löschen")
        Me.btn_AuftragsbezLieferAdresseLoeschen.UseVisualStyleBackColor = False
        '
        'btn_AuftragsbezLieferAdresseSpeichern
        '
        Me.btn_AuftragsbezLieferAdresseSpeichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_AuftragsbezLieferAdresseSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragsbezLieferAdresseSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AuftragsbezLieferAdresseSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragsbezLieferAdresseSpeichern.ForeColor = System.Drawing.Color.White
        Me.btn_AuftragsbezLieferAdresseSpeichern.Location = New System.Drawing.Point(203, 137)
        Me.btn_AuftragsbezLieferAdresseSpeichern.Name = "btn_AuftragsbezLieferAdresseSpeichern"
        Me.btn_AuftragsbezLieferAdresseSpeichern.Size = New System.Drawing.Size(66, 21)
        Me.btn_AuftragsbezLieferAdresseSpeichern.TabIndex = 1010
        Me.btn_AuftragsbezLieferAdresseSpeichern.Text = "speichern"
        Me.btn_AuftragsbezLieferAdresseSpeichern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_AuftragsbezLieferAdresseSpeichern, "Als Lieferadresse beim Auftrag hinterlegen")
        Me.btn_AuftragsbezLieferAdresseSpeichern.UseVisualStyleBackColor = False
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.Gray
        Me.Label191.Location = New System.Drawing.Point(11, 142)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(34, 13)
        Me.Label191.TabIndex = 233
        Me.Label191.Text = "Land:"
        '
        'TextBox_LAORT
        '
        Me.TextBox_LAORT.Location = New System.Drawing.Point(127, 114)
        Me.TextBox_LAORT.MaxLength = 255
        Me.TextBox_LAORT.Name = "TextBox_LAORT"
        Me.TextBox_LAORT.Size = New System.Drawing.Size(142, 20)
        Me.TextBox_LAORT.TabIndex = 1007
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Gray
        Me.Label184.Location = New System.Drawing.Point(99, 118)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(24, 13)
        Me.Label184.TabIndex = 224
        Me.Label184.Text = "Ort:"
        '
        'TextBox_LAVorname
        '
        Me.TextBox_LAVorname.Location = New System.Drawing.Point(189, 19)
        Me.TextBox_LAVorname.MaxLength = 255
        Me.TextBox_LAVorname.Name = "TextBox_LAVorname"
        Me.TextBox_LAVorname.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_LAVorname.TabIndex = 1002
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.Gray
        Me.Label185.Location = New System.Drawing.Point(136, 23)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(52, 13)
        Me.Label185.TabIndex = 223
        Me.Label185.Text = "Vorname:"
        '
        'TextBox_LALand
        '
        Me.TextBox_LALand.Location = New System.Drawing.Point(52, 138)
        Me.TextBox_LALand.MaxLength = 255
        Me.TextBox_LALand.Name = "TextBox_LALand"
        Me.TextBox_LALand.Size = New System.Drawing.Size(117, 20)
        Me.TextBox_LALand.TabIndex = 1008
        '
        'TextBox_LAPLZ
        '
        Me.TextBox_LAPLZ.Location = New System.Drawing.Point(52, 114)
        Me.TextBox_LAPLZ.MaxLength = 255
        Me.TextBox_LAPLZ.Name = "TextBox_LAPLZ"
        Me.TextBox_LAPLZ.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_LAPLZ.TabIndex = 1006
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.Color.Gray
        Me.Label186.Location = New System.Drawing.Point(10, 117)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(30, 13)
        Me.Label186.TabIndex = 222
        Me.Label186.Text = "PLZ:"
        '
        'TextBox_LAStrasse
        '
        Me.TextBox_LAStrasse.Location = New System.Drawing.Point(52, 90)
        Me.TextBox_LAStrasse.MaxLength = 255
        Me.TextBox_LAStrasse.Name = "TextBox_LAStrasse"
        Me.TextBox_LAStrasse.Size = New System.Drawing.Size(217, 20)
        Me.TextBox_LAStrasse.TabIndex = 1005
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Gray
        Me.Label187.Location = New System.Drawing.Point(10, 93)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(41, 13)
        Me.Label187.TabIndex = 221
        Me.Label187.Text = "Straße:"
        '
        'TextBox_LAZusatz
        '
        Me.TextBox_LAZusatz.Location = New System.Drawing.Point(52, 66)
        Me.TextBox_LAZusatz.MaxLength = 255
        Me.TextBox_LAZusatz.Name = "TextBox_LAZusatz"
        Me.TextBox_LAZusatz.Size = New System.Drawing.Size(217, 20)
        Me.TextBox_LAZusatz.TabIndex = 1004
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.Color.Gray
        Me.Label188.Location = New System.Drawing.Point(10, 69)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(39, 13)
        Me.Label188.TabIndex = 220
    End Sub

End Class
