Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Panel_rundumKundenUmsatzVorschau.Controls.Add(Me.ListView_Kundenumsaetze)
        Me.Panel_rundumKundenUmsatzVorschau.Location = New System.Drawing.Point(267, 259)
        Me.Panel_rundumKundenUmsatzVorschau.Name = "Panel_rundumKundenUmsatzVorschau"
        Me.Panel_rundumKundenUmsatzVorschau.Size = New System.Drawing.Size(483, 99)
        Me.Panel_rundumKundenUmsatzVorschau.TabIndex = 58
        '
        'ListView_Kundenumsaetze
        '
        Me.ListView_Kundenumsaetze.BackColor = System.Drawing.Color.White
        Me.ListView_Kundenumsaetze.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Kundenumsaetze.ContextMenuStrip = Me.ContextMenuKundenVerkaufsPositionen
        Me.ListView_Kundenumsaetze.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Kundenumsaetze.FullRowSelect = True
        Me.ListView_Kundenumsaetze.GridLines = True
        Me.ListView_Kundenumsaetze.HideSelection = False
        Me.ListView_Kundenumsaetze.Location = New System.Drawing.Point(3, 14)
        Me.ListView_Kundenumsaetze.Name = "ListView_Kundenumsaetze"
        Me.ListView_Kundenumsaetze.ShowItemToolTips = True
        Me.ListView_Kundenumsaetze.Size = New System.Drawing.Size(464, 76)
        Me.ListView_Kundenumsaetze.TabIndex = 35
        Me.ListView_Kundenumsaetze.TabStop = False
        Me.ListView_Kundenumsaetze.UseCompatibleStateImageBehavior = False
        Me.ListView_Kundenumsaetze.View = System.Windows.Forms.View.Details
        '
        'ContextMenuKundenVerkaufsPositionen
        '
        Me.ContextMenuKundenVerkaufsPositionen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PositionenAlsCSVSpeichernToolStripMenuItem, Me.PositionenDruckenToolStripMenuItem})
        Me.ContextMenuKundenVerkaufsPositionen.Name = "ContextMenuAuftragsPosVorschau"
        Me.ContextMenuKundenVerkaufsPositionen.Size = New System.Drawing.Size(226, 48)
        '
        'PositionenAlsCSVSpeichernToolStripMenuItem
        '
        Me.PositionenAlsCSVSpeichernToolStripMenuItem.Name = "PositionenAlsCSVSpeichernToolStripMenuItem"
        Me.PositionenAlsCSVSpeichernToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.PositionenAlsCSVSpeichernToolStripMenuItem.Text = "Positionen als CSV speichern"
        '
        'PositionenDruckenToolStripMenuItem
        '
        Me.PositionenDruckenToolStripMenuItem.Name = "PositionenDruckenToolStripMenuItem"
        Me.PositionenDruckenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.PositionenDruckenToolStripMenuItem.Text = "Positionen drucken"
        '
        'btn_kundeloeschen
        '
        Me.btn_kundeloeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_kundeloeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_kundeloeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_kundeloeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_kundeloeschen.ForeColor = System.Drawing.Color.White
        Me.btn_kundeloeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_kundeloeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_kundeloeschen.Location = New System.Drawing.Point(182, 221)
        Me.btn_kundeloeschen.Name = "btn_kundeloeschen"
        Me.btn_kundeloeschen.Size = New System.Drawing.Size(93, 26)
        Me.btn_kundeloeschen.TabIndex = 53
        Me.btn_kundeloeschen.TabStop = False
        Me.btn_kundeloeschen.Text = " löschen"
        Me.btn_kundeloeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_kundeloeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_kundeloeschen.UseVisualStyleBackColor = False
        '
        'btn_Kundebearbeiten
        '
        Me.btn_Kundebearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_Kundebearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Kundebearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Kundebearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Kundebearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Kundebearbeiten.Location = New System.Drawing.Point(83, 221)
        Me.btn_Kundebearbeiten.Name = "btn_Kundebearbeiten"
        Me.btn_Kundebearbeiten.Size = New System.Drawing.Size(93, 26)
        Me.btn_Kundebearbeiten.TabIndex = 51
        Me.btn_Kundebearbeiten.TabStop = False
        Me.btn_Kundebearbeiten.Text = "bearbeiten"
        Me.btn_Kundebearbeiten.UseVisualStyleBackColor = False
        '
        'Panel_AdresseVomKunden
        '
        Me.Panel_AdresseVomKunden.BackColor = System.Drawing.Color.White
        Me.Panel_AdresseVomKunden.Controls.Add(Me.lbl_TelefonNummerGross)
        Me.Panel_AdresseVomKunden.Controls.Add(Me.RichTextBox_KundeAdresse)
        Me.Panel_AdresseVomKunden.Location = New System.Drawing.Point(22, 259)
        Me.Panel_AdresseVomKunden.Name = "Panel_AdresseVomKunden"
        Me.Panel_AdresseVomKunden.Size = New System.Drawing.Size(239, 99)
        Me.Panel_AdresseVomKunden.TabIndex = 37
        '
        'lbl_TelefonNummerGross
        '
        Me.lbl_TelefonNummerGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TelefonNummerGross.ForeColor = System.Drawing.Color.Black
        Me.lbl_TelefonNummerGross.Location = New System.Drawing.Point(2, 71)
        Me.lbl_TelefonNummerGross.Name = "lbl_TelefonNummerGross"
        Me.lbl_TelefonNummerGross.Size = New System.Drawing.Size(233, 25)
        Me.lbl_TelefonNummerGross.TabIndex = 46
        Me.lbl_TelefonNummerGross.Text = "Telefon oder Email"
        '
        'RichTextBox_KundeAdresse
        '
        Me.RichTextBox_KundeAdresse.BackColor = System.Drawing.Color.White
        Me.RichTextBox_KundeAdresse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_KundeAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RichTextBox_KundeAdresse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RichTextBox_KundeAdresse.Location = New System.Drawing.Point(6, 10)
        Me.RichTextBox_KundeAdresse.Name = "RichTextBox_KundeAdresse"
        Me.RichTextBox_KundeAdresse.Size = New System.Drawing.Size(223, 67)
        Me.RichTextBox_KundeAdresse.TabIndex = 36
        Me.RichTextBox_KundeAdresse.TabStop = False
        Me.RichTextBox_KundeAdresse.Text = ""
        '
        'lbl_KundenVerwaltungTitel
        '
        Me.lbl_KundenVerwaltungTitel.AutoSize = True
        Me.lbl_KundenVerwaltungTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KundenVerwaltungTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_KundenVerwaltungTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_KundenVerwaltungTitel.Name = "lbl_KundenVerwaltungTitel"
        Me.lbl_KundenVerwaltungTitel.Size = New System.Drawing.Size(159, 31)
        Me.lbl_KundenVerwaltungTitel.TabIndex = 0
        Me.lbl_KundenVerwaltungTitel.Text = "Alle Kunden"
        '
        'lbl_willkommendashboard
        '
        Me.lbl_willkommendashboard.AutoSize = True
        Me.lbl_willkommendashboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_willkommendashboard.ForeColor = System.Drawing.Color.Black
        Me.lbl_willkommendashboard.Location = New System.Drawing.Point(204, 59)
        Me.lbl_willkommendashboard.Name = "lbl_willkommendashboard"
        Me.lbl_willkommendashboard.Size = New System.Drawing.Size(253, 31)
        Me.lbl_willkommendashboard.TabIndex = 45
        Me.lbl_willkommendashboard.Text = "Willkommen Max"
        '
        'btn_kassenbuch
        '
        Me.btn_kassenbuch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_kassenbuch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_kassenbuch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_kassenbuch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_kassenbuch.ForeColor = System.Drawing.Color.Gray
        Me.btn_kassenbuch.Location = New System.Drawing.Point(0, 546)
        Me.btn_kassenbuch.Name = "btn_kassenbuch"
        Me.btn_kassenbuch.Size = New System.Drawing.Size(197, 49)
        Me.btn_kassenbuch.TabIndex = 10
        Me.btn_kassenbuch.Text = "   KASSENBUCH"
        Me.btn_kassenbuch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_kassenbuch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_kassenbuch, "Kassenbuch öffnen")
        Me.btn_kassenbuch.UseVisualStyleBackColor = False
        '
        'btn_berichte
        '
        Me.btn_berichte.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_berichte.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_berichte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_berichte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_berichte.ForeColor = System.Drawing.Color.Gray
        Me.btn_berichte.Location = New System.Drawing.Point(0, 594)
        Me.btn_berichte.Name = "btn_berichte"
        Me.btn_berichte.Size = New System.Drawing.Size(197, 49)
        Me.btn_berichte.TabIndex = 11
        Me.btn_berichte.Text = "   BERICHTE"
        Me.btn_berichte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_berichte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_berichte, "Tages-, Monats- oder Jahresberichte erstellen")
        Me.btn_berichte.UseVisualStyleBackColor = False
        '
        'btn_lager
        '
        Me.btn_lager.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_lager.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_lager.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_lager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_lager.ForeColor = System.Drawing.Color.Gray
        Me.btn_lager.Location = New System.Drawing.Point(0, 642)
        Me.btn_lager.Name = "btn_lager"
        Me.btn_lager.Size = New System.Drawing.Size(197, 49)
        Me.btn_lager.TabIndex = 12
        Me.btn_lager.Text = "   LAGER"
        Me.btn_lager.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_lager.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_lager, "Lagerstandsfunktionen, Lagerlisten, Inventur und Lagerzugänge")
        Me.btn_lager.UseVisualStyleBackColor = False
        '
        'btn_spezial
        '
        Me.btn_spezial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_spezial.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_spezial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_spezial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_spezial.ForeColor = System.Drawing.Color.Gray
        Me.btn_spezial.Location = New System.Drawing.Point(0, 690)
        Me.btn_spezial.Name = "btn_spezial"
        Me.btn_spezial.Size = New System.Drawing.Size(197, 49)
        Me.btn_spezial.TabIndex = 13
        Me.btn_spezial.Text = "   NOTIZEN"
        Me.btn_spezial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_spezial.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_spezial, "Notizen und Sonderfunktionen")
        Me.btn_spezial.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.btn_Panel5Aktualisieren)
        Me.Panel5.Controls.Add(Me.Panel_UmsatzSummenInPanel5)
        Me.Panel5.Controls.Add(Me.Panel_HochrechnungInPanel5)
        Me.Panel5.Controls.Add(Me.lbl_Panel5Untertitel)
        Me.Panel5.Controls.Add(Me.lbl_Panel5Titel)
        Me.Panel5.Controls.Add(Me.lbl_OpenClosePanel5)
        Me.Panel5.Location = New System.Drawing.Point(954, 533)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(237, 95)
        Me.Panel5.TabIndex = 51
        '
        'btn_Panel5Aktualisieren
        '
        Me.btn_Panel5Aktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_Panel5Aktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Panel5Aktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Panel5Aktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Panel5Aktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Panel5Aktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_Panel5Aktualisieren.Location = New System.Drawing.Point(578, 62)
        Me.btn_Panel5Aktualisieren.Name = "btn_Panel5Aktualisieren"
        Me.btn_Panel5Aktualisieren.Size = New System.Drawing.Size(34, 26)
        Me.btn_Panel5Aktualisieren.TabIndex = 32
        Me.btn_Panel5Aktualisieren.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_Panel5Aktualisieren, "Hochrechnung neu berechnen")
        Me.btn_Panel5Aktualisieren.UseVisualStyleBackColor = False
        '
        'Panel_UmsatzSummenInPanel5
        '
        Me.Panel_UmsatzSummenInPanel5.Controls.Add(Me.PictureBox1)
        Me.Panel_UmsatzSummenInPanel5.Controls.Add(Me.Label18)
        Me.Panel_UmsatzSummenInPanel5.Controls.Add(Me.lbl_SummeErloese)
        Me.Panel_UmsatzSummenInPanel5.Controls.Add(Me.Label2)
        Me.Panel_UmsatzSummenInPanel5.Controls.Add(Me.lbl_AktuellerRohertrag)
        Me.Panel_UmsatzSummenInPanel5.Controls.Add(Me.Label10)
        Me.Panel_UmsatzSummenInPanel5.Controls.Add(Me.lbl_aktuellerUmsatz)
        Me.Panel_UmsatzSummenInPanel5.Location = New System.Drawing.Point(621, 60)
        Me.Panel_UmsatzSummenInPanel5.Name = "Panel_UmsatzSummenInPanel5"
        Me.Panel_UmsatzSummenInPanel5.Size = New System.Drawing.Size(310, 86)
        Me.Panel_UmsatzSummenInPanel5.TabIndex = 52
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Geldscheine
        Me.PictureBox1.Location = New System.Drawing.Point(205, 39)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(156, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(149, 13)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "ausstehende Erlöse:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_SummeErloese
        '
        Me.lbl_SummeErloese.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SummeErloese.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_SummeErloese.Location = New System.Drawing.Point(157, 11)
        Me.lbl_SummeErloese.Name = "lbl_SummeErloese"
        Me.lbl_SummeErloese.Size = New System.Drawing.Size(148, 31)
        Me.lbl_SummeErloese.TabIndex = 56
        Me.lbl_SummeErloese.Text = "n/a"
        Me.lbl_SummeErloese.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lbl_SummeErloese, "Summe der Erlöse aller noch offenen Aufträge")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(1, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 17)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "offener Rohertrag"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_AktuellerRohertrag
        '
        Me.lbl_AktuellerRohertrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AktuellerRohertrag.ForeColor = System.Drawing.Color.Black
        Me.lbl_AktuellerRohertrag.Location = New System.Drawing.Point(2, 49)
        Me.lbl_AktuellerRohertrag.Name = "lbl_AktuellerRohertrag"
        Me.lbl_AktuellerRohertrag.Size = New System.Drawing.Size(148, 31)
        Me.lbl_AktuellerRohertrag.TabIndex = 54
        Me.lbl_AktuellerRohertrag.Text = "n/a"
        Me.lbl_AktuellerRohertrag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lbl_AktuellerRohertrag, "Summe Rohertrag aller noch offenen Aufträge")
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(1, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(149, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "offene Aufträge:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_aktuellerUmsatz
        '
        Me.lbl_aktuellerUmsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_aktuellerUmsatz.ForeColor = System.Drawing.Color.OrangeRed
        Me.lbl_aktuellerUmsatz.Location = New System.Drawing.Point(2, 11)
        Me.lbl_aktuellerUmsatz.Name = "lbl_aktuellerUmsatz"
        Me.lbl_aktuellerUmsatz.Size = New System.Drawing.Size(148, 31)
        Me.lbl_aktuellerUmsatz.TabIndex = 52
        Me.lbl_aktuellerUmsatz.Text = "n/a"
        Me.lbl_aktuellerUmsatz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lbl_aktuellerUmsatz, "Summe aller noch offenen Aufträge")
        '
        'Panel_HochrechnungInPanel5
        '
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.lbl_AEVorjahr)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.lbl_ErloesVorjahr)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.lbl_ErloesHeuer)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.lbl_AEheuer)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Label3)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Panel_ErloesHeuer)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Panel_ErloesVorjahr)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Panel_AEHeuer)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Panel_Heuer)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Panel_AEVorjahr)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Label1)
        Me.Panel_HochrechnungInPanel5.Controls.Add(Me.Panel_Vorjahr)
        Me.Panel_HochrechnungInPanel5.Location = New System.Drawing.Point(20, 77)
        Me.Panel_HochrechnungInPanel5.Name = "Panel_HochrechnungInPanel5"
        Me.Panel_HochrechnungInPanel5.Size = New System.Drawing.Size(592, 63)
        Me.Panel_HochrechnungInPanel5.TabIndex = 40
        '
        'lbl_AEVorjahr
        '
        Me.lbl_AEVorjahr.AutoSize = True
        Me.lbl_AEVorjahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_AEVorjahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AEVorjahr.ForeColor = System.Drawing.Color.White
        Me.lbl_AEVorjahr.Location = New System.Drawing.Point(58, 20)
        Me.lbl_AEVorjahr.Name = "lbl_AEVorjahr"
        Me.lbl_AEVorjahr.Size = New System.Drawing.Size(64, 13)
        Me.lbl_AEVorjahr.TabIndex = 41
        Me.lbl_AEVorjahr.Text = "berechne ..."
        Me.lbl_AEVorjahr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lbl_AEVorjahr, "Umsätze vom Vorjahr")
        '
        'lbl_ErloesVorjahr
        '
        Me.lbl_ErloesVorjahr.AutoSize = True
        Me.lbl_ErloesVorjahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_ErloesVorjahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ErloesVorjahr.ForeColor = System.Drawing.Color.White
        Me.lbl_ErloesVorjahr.Location = New System.Drawing.Point(326, 20)
        Me.lbl_ErloesVorjahr.Name = "lbl_ErloesVorjahr"
        Me.lbl_ErloesVorjahr.Size = New System.Drawing.Size(64, 13)
        Me.lbl_ErloesVorjahr.TabIndex = 42
        Me.lbl_ErloesVorjahr.Text = "berechne ..."
        Me.lbl_ErloesVorjahr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lbl_ErloesVorjahr, "Erlöse vom Vorjahr")
        '
        'lbl_ErloesHeuer
        '
        Me.lbl_ErloesHeuer.AutoSize = True
        Me.lbl_ErloesHeuer.BackColor = System.Drawing.Color.LimeGreen
        Me.lbl_ErloesHeuer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ErloesHeuer.ForeColor = System.Drawing.Color.White
        Me.lbl_ErloesHeuer.Location = New System.Drawing.Point(326, 39)
        Me.lbl_ErloesHeuer.Name = "lbl_ErloesHeuer"
        Me.lbl_ErloesHeuer.Size = New System.Drawing.Size(76, 13)
        Me.lbl_ErloesHeuer.TabIndex = 42
        Me.lbl_ErloesHeuer.Text = "berechne ..."
        Me.lbl_ErloesHeuer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lbl_ErloesHeuer, "Hochrechnung Erlöse dieses Jahr")
        '
        'lbl_AEheuer
        '
        Me.lbl_AEheuer.AutoSize = True
        Me.lbl_AEheuer.BackColor = System.Drawing.Color.LimeGreen
        Me.lbl_AEheuer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AEheuer.ForeColor = System.Drawing.Color.White
        Me.lbl_AEheuer.Location = New System.Drawing.Point(58, 39)
        Me.lbl_AEheuer.Name = "lbl_AEheuer"
        Me.lbl_AEheuer.Size = New System.Drawing.Size(76, 13)
        Me.lbl_AEheuer.TabIndex = 42
        Me.lbl_AEheuer.Text = "berechne ..."
        Me.lbl_AEheuer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lbl_AEheuer, "Hochrechnung Umsätze dieses Jahr")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(319, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Erlöse Hochrechnung"
        '
        'Panel_ErloesHeuer
        '
        Me.Panel_ErloesHeuer.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel_ErloesHeuer.Location = New System.Drawing.Point(322, 39)
        Me.Panel_ErloesHeuer.Name = "Panel_ErloesHeuer"
        Me.Panel_ErloesHeuer.Size = New System.Drawing.Size(262, 17)
        Me.Panel_ErloesHeuer.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.Panel_ErloesHeuer, "Hochrechnung Erlöse dieses Jahr")
        '
        'Panel_ErloesVorjahr
        '
        Me.Panel_ErloesVorjahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel_ErloesVorjahr.ForeColor = System.Drawing.Color.White
        Me.Panel_ErloesVorjahr.Location = New System.Drawing.Point(322, 20)
        Me.Panel_ErloesVorjahr.Name = "Panel_ErloesVorjahr"
        Me.Panel_ErloesVorjahr.Size = New System.Drawing.Size(262, 17)
        Me.Panel_ErloesVorjahr.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.Panel_ErloesVorjahr, "Erlöse vom Vorjahr")
        '
        'Panel_AEHeuer
        '
        Me.Panel_AEHeuer.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel_AEHeuer.Location = New System.Drawing.Point(54, 39)
        Me.Panel_AEHeuer.Name = "Panel_AEHeuer"
        Me.Panel_AEHeuer.Size = New System.Drawing.Size(262, 17)
        Me.Panel_AEHeuer.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.Panel_AEHeuer, "Hochrechnung Umsätze dieses Jahr")
        '
        'Panel_Heuer
        '
        Me.Panel_Heuer.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel_Heuer.Controls.Add(Me.lbl_heuer)
        Me.Panel_Heuer.Location = New System.Drawing.Point(6, 39)
        Me.Panel_Heuer.Name = "Panel_Heuer"
        Me.Panel_Heuer.Size = New System.Drawing.Size(42, 17)
        Me.Panel_Heuer.TabIndex = 43
        '
        'lbl_heuer
        '
        Me.lbl_heuer.AutoSize = True
        Me.lbl_heuer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_heuer.ForeColor = System.Drawing.Color.White
        Me.lbl_heuer.Location = New System.Drawing.Point(4, 0)
        Me.lbl_heuer.Name = "lbl_heuer"
        Me.lbl_heuer.Size = New System.Drawing.Size(33, 13)
        Me.lbl_heuer.TabIndex = 43
        Me.lbl_heuer.Text = "20xx"
        Me.lbl_heuer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_AEVorjahr
        '
        Me.Panel_AEVorjahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel_AEVorjahr.ForeColor = System.Drawing.Color.White
        Me.Panel_AEVorjahr.Location = New System.Drawing.Point(54, 20)
        Me.Panel_AEVorjahr.Name = "Panel_AEVorjahr"
        Me.Panel_AEVorjahr.Size = New System.Drawing.Size(262, 17)
        Me.Panel_AEVorjahr.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.Panel_AEVorjahr, "Umsätze vom Vorjahr")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(51, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Auftragseingänge Hochrechnung"
        '
        'Panel_Vorjahr
        '
        Me.Panel_Vorjahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel_Vorjahr.Controls.Add(Me.lbl_vorjahr)
        Me.Panel_Vorjahr.ForeColor = System.Drawing.Color.White
        Me.Panel_Vorjahr.Location = New System.Drawing.Point(6, 20)
        Me.Panel_Vorjahr.Name = "Panel_Vorjahr"
        Me.Panel_Vorjahr.Size = New System.Drawing.Size(42, 17)
        Me.Panel_Vorjahr.TabIndex = 0
        '
        'lbl_vorjahr
        '
        Me.lbl_vorjahr.AutoSize = True
        Me.lbl_vorjahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_vorjahr.ForeColor = System.Drawing.Color.White
        Me.lbl_vorjahr.Location = New System.Drawing.Point(4, 0)
        Me.lbl_vorjahr.Name = "lbl_vorjahr"
        Me.lbl_vorjahr.Size = New System.Drawing.Size(29, 13)
        Me.lbl_vorjahr.TabIndex = 42
        Me.lbl_vorjahr.Text = "20xx"
        Me.lbl_vorjahr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Panel5Untertitel
        '
        Me.lbl_Panel5Untertitel.AutoSize = True
        Me.lbl_Panel5Untertitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel5Untertitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel5Untertitel.Location = New System.Drawing.Point(20, 50)
        Me.lbl_Panel5Untertitel.Name = "lbl_Panel5Untertitel"
        Me.lbl_Panel5Untertitel.Size = New System.Drawing.Size(378, 13)
        Me.lbl_Panel5Untertitel.TabIndex = 39
        Me.lbl_Panel5Untertitel.Text = "Umsatz / Erlös: aktuelle Hochrechnungen im Vergleich zum kompletten Vorjahr"
        '
        'lbl_Panel5Titel
        '
        Me.lbl_Panel5Titel.AutoSize = True
        Me.lbl_Panel5Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel5Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel5Titel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_Panel5Titel.Name = "lbl_Panel5Titel"
        Me.lbl_Panel5Titel.Size = New System.Drawing.Size(350, 31)
        Me.lbl_Panel5Titel.TabIndex = 38
        Me.lbl_Panel5Titel.Text = "Umsatz- und Erlösprognose"
        '
        'lbl_OpenClosePanel5
        '
        Me.lbl_OpenClosePanel5.ForeColor = System.Drawing.Color.Gray
        Me.lbl_OpenClosePanel5.Location = New System.Drawing.Point(640, 18)
        Me.lbl_OpenClosePanel5.Name = "lbl_OpenClosePanel5"
        Me.lbl_OpenClosePanel5.Size = New System.Drawing.Size(25, 25)
        Me.lbl_OpenClosePanel5.TabIndex = 25
        Me.lbl_OpenClosePanel5.Text = "▲"
        Me.lbl_OpenClosePanel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl_OpenClosePanel5, "Panel auf- oder zuklappen")
        '
        'Panel_Artikel
        '
        Me.Panel_Artikel.BackColor = System.Drawing.Color.White
        Me.Panel_Artikel.Controls.Add(Me.Panel_Artikelhistory)
        Me.Panel_Artikel.Controls.Add(Me.btn_ArtikelhistorySchließen)
        Me.Panel_Artikel.Controls.Add(Me.lbl_falscheSteuersaetze)
        Me.Panel_Artikel.Controls.Add(Me.lbl_ArtikelVerwaltungtitel)
        Me.Panel_Artikel.Controls.Add(Me.btn_etikettendrucken)
        Me.Panel_Artikel.Controls.Add(Me.btn_neuerArtikel)
        Me.Panel_Artikel.Controls.Add(Me.Panel_ArtikelSortierungen)
        Me.Panel_Artikel.Controls.Add(Me.Panel_rundUmArtikelListview)
        Me.Panel_Artikel.Controls.Add(Me.btn_ArtikelInAuftragUebernehmen)
        Me.Panel_Artikel.Controls.Add(Me.btn_ArtikelLoeschen)
        Me.Panel_Artikel.Controls.Add(Me.btn_ArtikelBearbeiten)
        Me.Panel_Artikel.Controls.Add(Me.Panel_rundumArtikelInfos)
        Me.Panel_Artikel.Location = New System.Drawing.Point(1879, 576)
        Me.Panel_Artikel.Name = "Panel_Artikel"
        Me.Panel_Artikel.Size = New System.Drawing.Size(540, 384)
        Me.Panel_Artikel.TabIndex = 52
        Me.Panel_Artikel.Visible = False
        '
        'Panel_Artikelhistory
        '
        Me.Panel_Artikelhistory.BackColor = System.Drawing.Color.White
        Me.Panel_Artikelhistory.Controls.Add(Me.ListView_Artikelhistory)
        Me.Panel_Artikelhistory.Location = New System.Drawing.Point(8, 211)
        Me.Panel_Artikelhistory.Name = "Panel_Artikelhistory"
        Me.Panel_Artikelhistory.Size = New System.Drawing.Size(189, 141)
        Me.Panel_Artikelhistory.TabIndex = 97
        Me.Panel_Artikelhistory.Visible = False
        '
        'ListView_Artikelhistory
        '
        Me.ListView_Artikelhistory.BackColor = System.Drawing.Color.White
        Me.ListView_Artikelhistory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Artikelhistory.ContextMenuStrip = Me.ContextMenuStripArtikelHistory
        Me.ListView_Artikelhistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Artikelhistory.FullRowSelect = True
        Me.ListView_Artikelhistory.GridLines = True
        Me.ListView_Artikelhistory.HideSelection = False
        Me.ListView_Artikelhistory.Location = New System.Drawing.Point(3, 13)
        Me.ListView_Artikelhistory.Name = "ListView_Artikelhistory"
        Me.ListView_Artikelhistory.ShowItemToolTips = True
        Me.ListView_Artikelhistory.Size = New System.Drawing.Size(144, 67)
        Me.ListView_Artikelhistory.TabIndex = 34
        Me.ListView_Artikelhistory.TabStop = False
        Me.ListView_Artikelhistory.UseCompatibleStateImageBehavior = False
        Me.ListView_Artikelhistory.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripArtikelHistory
        '
        Me.ContextMenuStripArtikelHistory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15})
        Me.ContextMenuStripArtikelHistory.Name = "ContextMenuAuftragsPosVorschau"
        Me.ContextMenuStripArtikelHistory.Size = New System.Drawing.Size(240, 70)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItem13.Text = "Artikelhistory als CSV speichern"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItem14.Text = "Artikelhistory drucken"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItem15.Text = "Artikelhistory schließen"
        '
        'btn_ArtikelhistorySchließen
        '
        Me.btn_ArtikelhistorySchließen.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ArtikelhistorySchließen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ArtikelhistorySchließen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_ArtikelhistorySchließen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ArtikelhistorySchließen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtikelhistorySchließen.ForeColor = System.Drawing.Color.White
        Me.btn_ArtikelhistorySchließen.Location = New System.Drawing.Point(209, 17)
        Me.btn_ArtikelhistorySchließen.Name = "btn_ArtikelhistorySchließen"
        Me.btn_ArtikelhistorySchließen.Size = New System.Drawing.Size(158, 26)
        Me.btn_ArtikelhistorySchließen.TabIndex = 291
        Me.btn_ArtikelhistorySchließen.TabStop = False
        Me.btn_ArtikelhistorySchließen.Text = "Artikelhistory schließen"
        Me.btn_ArtikelhistorySchließen.UseVisualStyleBackColor = False
        Me.btn_ArtikelhistorySchließen.Visible = False
        '
        'lbl_falscheSteuersaetze
        '
        Me.lbl_falscheSteuersaetze.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_falscheSteuersaetze.ForeColor = System.Drawing.Color.Red
        Me.lbl_falscheSteuersaetze.Location = New System.Drawing.Point(18, 42)
        Me.lbl_falscheSteuersaetze.Name = "lbl_falscheSteuersaetze"
        Me.lbl_falscheSteuersaetze.Size = New System.Drawing.Size(340, 21)
        Me.lbl_falscheSteuersaetze.TabIndex = 96
        Me.lbl_falscheSteuersaetze.Text = "Achtung: falsche Steuersätze vorhanden!"
        Me.lbl_falscheSteuersaetze.Visible = False
        '
        'lbl_ArtikelVerwaltungtitel
        '
        Me.lbl_ArtikelVerwaltungtitel.AutoSize = True
        Me.lbl_ArtikelVerwaltungtitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ArtikelVerwaltungtitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ArtikelVerwaltungtitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_ArtikelVerwaltungtitel.Name = "lbl_ArtikelVerwaltungtitel"
        Me.lbl_ArtikelVerwaltungtitel.Size = New System.Drawing.Size(142, 31)
        Me.lbl_ArtikelVerwaltungtitel.TabIndex = 0
        Me.lbl_ArtikelVerwaltungtitel.Text = "Alle Artikel"
        '
        'btn_etikettendrucken
        '
        Me.btn_etikettendrucken.BackColor = System.Drawing.Color.White
        Me.btn_etikettendrucken.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_etikettendrucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_etikettendrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_etikettendrucken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_etikettendrucken.Location = New System.Drawing.Point(330, 221)
        Me.btn_etikettendrucken.Name = "btn_etikettendrucken"
        Me.btn_etikettendrucken.Size = New System.Drawing.Size(140, 26)
        Me.btn_etikettendrucken.TabIndex = 53
        Me.btn_etikettendrucken.TabStop = False
        Me.btn_etikettendrucken.Text = "Etiketten drucken"
        Me.btn_etikettendrucken.UseVisualStyleBackColor = False
        '
        'btn_neuerArtikel
        '
        Me.btn_neuerArtikel.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_neuerArtikel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_neuerArtikel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_neuerArtikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuerArtikel.ForeColor = System.Drawing.Color.White
        Me.btn_neuerArtikel.Location = New System.Drawing.Point(22, 221)
        Me.btn_neuerArtikel.Name = "btn_neuerArtikel"
        Me.btn_neuerArtikel.Size = New System.Drawing.Size(104, 26)
        Me.btn_neuerArtikel.TabIndex = 63
        Me.btn_neuerArtikel.TabStop = False
        Me.btn_neuerArtikel.Text = "neuer Artikel"
        Me.btn_neuerArtikel.UseVisualStyleBackColor = False
        '
        'Panel_ArtikelSortierungen
        '
        Me.Panel_ArtikelSortierungen.Controls.Add(Me.Label40)
        Me.Panel_ArtikelSortierungen.Controls.Add(Me.ComboBox_Warengruppe)
        Me.Panel_ArtikelSortierungen.Controls.Add(Me.btn_ArtikelsucheLoeschen)
        Me.Panel_ArtikelSortierungen.Controls.Add(Me.btn_Artikelaktualisieren)
        Me.Panel_ArtikelSortierungen.Controls.Add(Me.Label14)
        Me.Panel_ArtikelSortierungen.Controls.Add(Me.ComboBox_ArtikelSortierung)
        Me.Panel_ArtikelSortierungen.Location = New System.Drawing.Point(244, 20)
        Me.Panel_ArtikelSortierungen.Name = "Panel_ArtikelSortierungen"
        Me.Panel_ArtikelSortierungen.Size = New System.Drawing.Size(506, 39)
        Me.Panel_ArtikelSortierungen.TabIndex = 61
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(5, 10)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(75, 13)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "Warengruppe:"
        '
        'ComboBox_Warengruppe
        '
        Me.ComboBox_Warengruppe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Warengruppe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Warengruppe.FormattingEnabled = True
        Me.ComboBox_Warengruppe.Items.AddRange(New Object() {"FUNK", "BO", "KK", "RKS", "KT", "BGO"})
        Me.ComboBox_Warengruppe.Location = New System.Drawing.Point(82, 7)
        Me.ComboBox_Warengruppe.Name = "ComboBox_Warengruppe"
        Me.ComboBox_Warengruppe.Size = New System.Drawing.Size(133, 21)
        Me.ComboBox_Warengruppe.TabIndex = 53
        Me.ComboBox_Warengruppe.TabStop = False
        '
        'btn_ArtikelsucheLoeschen
        '
        Me.btn_ArtikelsucheLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_ArtikelsucheLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_ArtikelsucheLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ArtikelsucheLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtikelsucheLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_ArtikelsucheLoeschen.Image = My.Resources.Resources.abbruch
        Me.btn_ArtikelsucheLoeschen.Location = New System.Drawing.Point(231, 1)
        Me.btn_ArtikelsucheLoeschen.Name = "btn_ArtikelsucheLoeschen"
        Me.btn_ArtikelsucheLoeschen.Size = New System.Drawing.Size(32, 25)
        Me.btn_ArtikelsucheLoeschen.TabIndex = 52
        Me.btn_ArtikelsucheLoeschen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_ArtikelsucheLoeschen, "Suchparameter löschen und Ansicht aktualisieren")
        Me.btn_ArtikelsucheLoeschen.UseVisualStyleBackColor = False
        '
        'btn_Artikelaktualisieren
        '
        Me.btn_Artikelaktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_Artikelaktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Artikelaktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Artikelaktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Artikelaktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Artikelaktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_Artikelaktualisieren.Location = New System.Drawing.Point(268, 1)
        Me.btn_Artikelaktualisieren.Name = "btn_Artikelaktualisieren"
        Me.btn_Artikelaktualisieren.Size = New System.Drawing.Size(32, 25)
        Me.btn_Artikelaktualisieren.TabIndex = 51
        Me.btn_Artikelaktualisieren.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_Artikelaktualisieren, "Ansicht aktualisieren")
        Me.btn_Artikelaktualisieren.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(309, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Sortierung:"
        '
        'ComboBox_ArtikelSortierung
        '
        Me.ComboBox_ArtikelSortierung.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_ArtikelSortierung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_ArtikelSortierung.FormattingEnabled = True
        Me.ComboBox_ArtikelSortierung.Items.AddRange(New Object() {"Warengruppe", "Artikelnummer", "Bezeichnung", "Bestand"})
        Me.ComboBox_ArtikelSortierung.Location = New System.Drawing.Point(373, 7)
        Me.ComboBox_ArtikelSortierung.Name = "ComboBox_ArtikelSortierung"
        Me.ComboBox_ArtikelSortierung.Size = New System.Drawing.Size(131, 21)
        Me.ComboBox_ArtikelSortierung.TabIndex = 3
        Me.ComboBox_ArtikelSortierung.TabStop = False
        Me.ComboBox_ArtikelSortierung.Text = "Warengruppe"
        '
        'Panel_rundUmArtikelListview
        '
        Me.Panel_rundUmArtikelListview.BackColor = System.Drawing.Color.White
        Me.Panel_rundUmArtikelListview.Controls.Add(Me.ListView_Artikel)
        Me.Panel_rundUmArtikelListview.Location = New System.Drawing.Point(22, 65)
        Me.Panel_rundUmArtikelListview.Name = "Panel_rundUmArtikelListview"
        Me.Panel_rundUmArtikelListview.Size = New System.Drawing.Size(728, 141)
        Me.Panel_rundUmArtikelListview.TabIndex = 59
        '
        'ListView_Artikel
        '
        Me.ListView_Artikel.BackColor = System.Drawing.Color.White
        Me.ListView_Artikel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Artikel.ContextMenuStrip = Me.ContextMenuArtikel
        Me.ListView_Artikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Artikel.FullRowSelect = True
        Me.ListView_Artikel.GridLines = True
        Me.ListView_Artikel.HideSelection = False
        Me.ListView_Artikel.Location = New System.Drawing.Point(3, 13)
        Me.ListView_Artikel.Name = "ListView_Artikel"
        Me.ListView_Artikel.ShowItemToolTips = True
        Me.ListView_Artikel.Size = New System.Drawing.Size(706, 94)
        Me.ListView_Artikel.TabIndex = 34
        Me.ListView_Artikel.TabStop = False
        Me.ListView_Artikel.UseCompatibleStateImageBehavior = False
        Me.ListView_Artikel.View = System.Windows.Forms.View.Details
        '
        'ContextMenuArtikel
        '
        Me.ContextMenuArtikel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menue_Artikel_neu, Me.menue_Artikel_bearbeiten, Me.menue_Artikel_loeschen, Me.ToolStripSeparator9, Me.ToolStripMenuItem1, Me.menue_Artikel_zuAuftragHinzu, Me.menue_Artikel_zuSchnellverkaufhinzu, Me.ToolStripSeparator7, Me.ArtikellisteAlsCSVSpeichernToolStripMenuItem, Me.ArtikellisteDruckenToolStripMenuItem, Me.ToolStripSeparator8, Me.ArtikelhistoryToolStripMenuItem})
        Me.ContextMenuArtikel.Name = "ContextMenuStrip1"
        Me.ContextMenuArtikel.Size = New System.Drawing.Size(262, 220)
        '
        'menue_Artikel_neu
        '
        Me.menue_Artikel_neu.Name = "menue_Artikel_neu"
        Me.menue_Artikel_neu.Size = New System.Drawing.Size(261, 22)
        Me.menue_Artikel_neu.Text = "neu"
        '
        'menue_Artikel_bearbeiten
        '
        Me.menue_Artikel_bearbeiten.Enabled = False
        Me.menue_Artikel_bearbeiten.Name = "menue_Artikel_bearbeiten"
        Me.menue_Artikel_bearbeiten.Size = New System.Drawing.Size(261, 22)
        Me.menue_Artikel_bearbeiten.Text = "bearbeiten"
        '
        'menue_Artikel_loeschen
        '
        Me.menue_Artikel_loeschen.Enabled = False
        Me.menue_Artikel_loeschen.Name = "menue_Artikel_loeschen"
        Me.menue_Artikel_loeschen.Size = New System.Drawing.Size(261, 22)
        Me.menue_Artikel_loeschen.Text = "löschen"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(258, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(261, 22)
        Me.ToolStripMenuItem1.Text = "Etiketten drucken"
        '
        'menue_Artikel_zuAuftragHinzu
        '
        Me.menue_Artikel_zuAuftragHinzu.Enabled = False
        Me.menue_Artikel_zuAuftragHinzu.Name = "menue_Artikel_zuAuftragHinzu"
        Me.menue_Artikel_zuAuftragHinzu.Size = New System.Drawing.Size(261, 22)
        Me.menue_Artikel_zuAuftragHinzu.Text = "in Auftrag übernehmen"
        '
        'menue_Artikel_zuSchnellverkaufhinzu
        '
        Me.menue_Artikel_zuSchnellverkaufhinzu.Name = "menue_Artikel_zuSchnellverkaufhinzu"
        Me.menue_Artikel_zuSchnellverkaufhinzu.Size = New System.Drawing.Size(261, 22)
        Me.menue_Artikel_zuSchnellverkaufhinzu.Text = "als Schnellverkaufstaste hinzufügen"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(258, 6)
        '
        'ArtikellisteAlsCSVSpeichernToolStripMenuItem
        '
        Me.ArtikellisteAlsCSVSpeichernToolStripMenuItem.Name = "ArtikellisteAlsCSVSpeichernToolStripMenuItem"
        Me.ArtikellisteAlsCSVSpeichernToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ArtikellisteAlsCSVSpeichernToolStripMenuItem.Text = "Artikelliste als CSV speichern"
        '
        'ArtikellisteDruckenToolStripMenuItem
        '
        Me.ArtikellisteDruckenToolStripMenuItem.Name = "ArtikellisteDruckenToolStripMenuItem"
        Me.ArtikellisteDruckenToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ArtikellisteDruckenToolStripMenuItem.Text = "Artikelliste drucken"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(258, 6)
        '
        'ArtikelhistoryToolStripMenuItem
        '
        Me.ArtikelhistoryToolStripMenuItem.Name = "ArtikelhistoryToolStripMenuItem"
        Me.ArtikelhistoryToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ArtikelhistoryToolStripMenuItem.Text = "Artikelhistory "
        '
        'btn_ArtikelInAuftragUebernehmen
        '
        Me.btn_ArtikelInAuftragUebernehmen.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_ArtikelInAuftragUebernehmen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_ArtikelInAuftragUebernehmen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ArtikelInAuftragUebernehmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtikelInAuftragUebernehmen.ForeColor = System.Drawing.Color.White
        Me.btn_ArtikelInAuftragUebernehmen.Location = New System.Drawing.Point(476, 221)
        Me.btn_ArtikelInAuftragUebernehmen.Name = "btn_ArtikelInAuftragUebernehmen"
        Me.btn_ArtikelInAuftragUebernehmen.Size = New System.Drawing.Size(167, 26)
        Me.btn_ArtikelInAuftragUebernehmen.TabIndex = 54
        Me.btn_ArtikelInAuftragUebernehmen.TabStop = False
        Me.btn_ArtikelInAuftragUebernehmen.Text = "in Auftrag übernehmen"
        Me.btn_ArtikelInAuftragUebernehmen.UseVisualStyleBackColor = False
        Me.btn_ArtikelInAuftragUebernehmen.Visible = False
        '
        'btn_ArtikelLoeschen
        '
        Me.btn_ArtikelLoeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_ArtikelLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_ArtikelLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ArtikelLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtikelLoeschen.ForeColor = System.Drawing.Color.White
        Me.btn_ArtikelLoeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_ArtikelLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ArtikelLoeschen.Location = New System.Drawing.Point(231, 221)
        Me.btn_ArtikelLoeschen.Name = "btn_ArtikelLoeschen"
        Me.btn_ArtikelLoeschen.Size = New System.Drawing.Size(93, 26)
        Me.btn_ArtikelLoeschen.TabIndex = 53
        Me.btn_ArtikelLoeschen.TabStop = False
        Me.btn_ArtikelLoeschen.Text = " löschen"
        Me.btn_ArtikelLoeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ArtikelLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_ArtikelLoeschen.UseVisualStyleBackColor = False
        '
        'btn_ArtikelBearbeiten
        '
        Me.btn_ArtikelBearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_ArtikelBearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ArtikelBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ArtikelBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtikelBearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ArtikelBearbeiten.Location = New System.Drawing.Point(132, 221)
        Me.btn_ArtikelBearbeiten.Name = "btn_ArtikelBearbeiten"
        Me.btn_ArtikelBearbeiten.Size = New System.Drawing.Size(93, 26)
        Me.btn_ArtikelBearbeiten.TabIndex = 51
        Me.btn_ArtikelBearbeiten.TabStop = False
        Me.btn_ArtikelBearbeiten.Text = "bearbeiten"
        Me.btn_ArtikelBearbeiten.UseVisualStyleBackColor = False
        '
        'Panel_rundumArtikelInfos
        '
        Me.Panel_rundumArtikelInfos.BackColor = System.Drawing.Color.White
        Me.Panel_rundumArtikelInfos.Controls.Add(Me.PictureBox_ArtikelVorschauBild4)
        Me.Panel_rundumArtikelInfos.Controls.Add(Me.PictureBox_ArtikelVorschauBild3)
        Me.Panel_rundumArtikelInfos.Controls.Add(Me.PictureBox_ArtikelVorschauBild2)
        Me.Panel_rundumArtikelInfos.Controls.Add(Me.Panel_ArtikelPreisVorschau)
        Me.Panel_rundumArtikelInfos.Controls.Add(Me.lbl_ArtikeltextVorschau)
        Me.Panel_rundumArtikelInfos.Controls.Add(Me.PictureBox_ArtikelVorschauBild1)
        Me.Panel_rundumArtikelInfos.Controls.Add(Me.RichTextBox_ArtikelVorschau)
        Me.Panel_rundumArtikelInfos.Location = New System.Drawing.Point(22, 259)
        Me.Panel_rundumArtikelInfos.Name = "Panel_rundumArtikelInfos"
        Me.Panel_rundumArtikelInfos.Size = New System.Drawing.Size(1550, 99)
        Me.Panel_rundumArtikelInfos.TabIndex = 37
        '
        'PictureBox_ArtikelVorschauBild4
        '
        Me.PictureBox_ArtikelVorschauBild4.Location = New System.Drawing.Point(1199, 1)
        Me.PictureBox_ArtikelVorschauBild4.Name = "PictureBox_ArtikelVorschauBild4"
        Me.PictureBox_ArtikelVorschauBild4.Size = New System.Drawing.Size(124, 97)
        Me.PictureBox_ArtikelVorschauBild4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_ArtikelVorschauBild4.TabIndex = 56
        Me.PictureBox_ArtikelVorschauBild4.TabStop = False
        Me.PictureBox_ArtikelVorschauBild4.Visible = False
        '
        'PictureBox_ArtikelVorschauBild3
        '
        Me.PictureBox_ArtikelVorschauBild3.Location = New System.Drawing.Point(1072, 1)
        Me.PictureBox_ArtikelVorschauBild3.Name = "PictureBox_ArtikelVorschauBild3"
        Me.PictureBox_ArtikelVorschauBild3.Size = New System.Drawing.Size(124, 97)
        Me.PictureBox_ArtikelVorschauBild3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_ArtikelVorschauBild3.TabIndex = 55
        Me.PictureBox_ArtikelVorschauBild3.TabStop = False
        Me.PictureBox_ArtikelVorschauBild3.Visible = False
        '
        'PictureBox_ArtikelVorschauBild2
        '
        Me.PictureBox_ArtikelVorschauBild2.Location = New System.Drawing.Point(944, 1)
        Me.PictureBox_ArtikelVorschauBild2.Name = "PictureBox_ArtikelVorschauBild2"
        Me.PictureBox_ArtikelVorschauBild2.Size = New System.Drawing.Size(124, 97)
        Me.PictureBox_ArtikelVorschauBild2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_ArtikelVorschauBild2.TabIndex = 54
        Me.PictureBox_ArtikelVorschauBild2.TabStop = False
        Me.PictureBox_ArtikelVorschauBild2.Visible = False
        '
        'Panel_ArtikelPreisVorschau
        '
        Me.Panel_ArtikelPreisVorschau.Controls.Add(Me.Label42)
        Me.Panel_ArtikelPreisVorschau.Controls.Add(Me.Label28)
        Me.Panel_ArtikelPreisVorschau.Controls.Add(Me.lbl_ArtikelVorschauVK)
        Me.Panel_ArtikelPreisVorschau.Controls.Add(Me.lbl_ArtikelVorschauGarantie)
        Me.Panel_ArtikelPreisVorschau.Controls.Add(Me.lbl_Garantielbl)
        Me.Panel_ArtikelPreisVorschau.Controls.Add(Me.lbl_ArtikelVorschauLager)
        Me.Panel_ArtikelPreisVorschau.Controls.Add(Me.lbl_ArtikelNummerInVorschau)
        Me.Panel_ArtikelPreisVorschau.Location = New System.Drawing.Point(742, 9)
        Me.Panel_ArtikelPreisVorschau.Name = "Panel_ArtikelPreisVorschau"
        Me.Panel_ArtikelPreisVorschau.Size = New System.Drawing.Size(191, 81)
        Me.Panel_ArtikelPreisVorschau.TabIndex = 53
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 36)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(66, 13)
        Me.Label42.TabIndex = 53
        Me.Label42.Text = "Lagerstand: "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 57)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "VK:"
        '
        'lbl_ArtikelVorschauVK
        '
        Me.lbl_ArtikelVorschauVK.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ArtikelVorschauVK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_ArtikelVorschauVK.Location = New System.Drawing.Point(42, 51)
        Me.lbl_ArtikelVorschauVK.Name = "lbl_ArtikelVorschauVK"
        Me.lbl_ArtikelVorschauVK.Size = New System.Drawing.Size(140, 27)
        Me.lbl_ArtikelVorschauVK.TabIndex = 52
        Me.lbl_ArtikelVorschauVK.Text = "€9.999,99"
        Me.lbl_ArtikelVorschauVK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_ArtikelVorschauGarantie
        '
        Me.lbl_ArtikelVorschauGarantie.Location = New System.Drawing.Point(78, 21)
        Me.lbl_ArtikelVorschauGarantie.Name = "lbl_ArtikelVorschauGarantie"
        Me.lbl_ArtikelVorschauGarantie.Size = New System.Drawing.Size(104, 14)
        Me.lbl_ArtikelVorschauGarantie.TabIndex = 41
        Me.lbl_ArtikelVorschauGarantie.Text = "24 Monate"
        Me.lbl_ArtikelVorschauGarantie.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Garantielbl
        '
        Me.lbl_Garantielbl.AutoSize = True
        Me.lbl_Garantielbl.Location = New System.Drawing.Point(6, 21)
        Me.lbl_Garantielbl.Name = "lbl_Garantielbl"
        Me.lbl_Garantielbl.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Garantielbl.TabIndex = 40
    End Sub

End Class
