Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Me.ComboBox_PositionArt.Items.AddRange(New Object() {"Stammartikel", "Nebenleistung", "Textposition"})
        Me.ComboBox_PositionArt.Location = New System.Drawing.Point(20, 298)
        Me.ComboBox_PositionArt.Name = "ComboBox_PositionArt"
        Me.ComboBox_PositionArt.Size = New System.Drawing.Size(133, 26)
        Me.ComboBox_PositionArt.TabIndex = 97
        Me.ComboBox_PositionArt.Text = "Stammartikel"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(444, 113)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(102, 13)
        Me.Label48.TabIndex = 80
        Me.Label48.Text = "Rechnungsadresse:"
        '
        'Textbox_KundennummerImAuftrag
        '
        Me.Textbox_KundennummerImAuftrag.BackColor = System.Drawing.Color.LightGreen
        Me.Textbox_KundennummerImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox_KundennummerImAuftrag.Location = New System.Drawing.Point(133, 116)
        Me.Textbox_KundennummerImAuftrag.Name = "Textbox_KundennummerImAuftrag"
        Me.Textbox_KundennummerImAuftrag.Size = New System.Drawing.Size(199, 26)
        Me.Textbox_KundennummerImAuftrag.TabIndex = 306
        '
        'Panel_TrennerAuftrag1
        '
        Me.Panel_TrennerAuftrag1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_TrennerAuftrag1.Location = New System.Drawing.Point(0, 89)
        Me.Panel_TrennerAuftrag1.Name = "Panel_TrennerAuftrag1"
        Me.Panel_TrennerAuftrag1.Size = New System.Drawing.Size(1200, 6)
        Me.Panel_TrennerAuftrag1.TabIndex = 76
        '
        'lbl_RabattAuftrag
        '
        Me.lbl_RabattAuftrag.AutoSize = True
        Me.lbl_RabattAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RabattAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_RabattAuftrag.Location = New System.Drawing.Point(247, 154)
        Me.lbl_RabattAuftrag.Name = "lbl_RabattAuftrag"
        Me.lbl_RabattAuftrag.Size = New System.Drawing.Size(39, 13)
        Me.lbl_RabattAuftrag.TabIndex = 71
        Me.lbl_RabattAuftrag.Text = "0,00 %"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Gray
        Me.Label50.Location = New System.Drawing.Point(17, 151)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(66, 13)
        Me.Label50.TabIndex = 69
        Me.Label50.Text = "Preisgruppe:"
        '
        'ComboBox_PreisgruppeAuftrag
        '
        Me.ComboBox_PreisgruppeAuftrag.Enabled = False
        Me.ComboBox_PreisgruppeAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_PreisgruppeAuftrag.FormattingEnabled = True
        Me.ComboBox_PreisgruppeAuftrag.Items.AddRange(New Object() {"Kundenpreis", "Händlerpreis", "Großhandelspreis", "Spezialpreis", "Hier noch aus globaler Datenbank die Bezeichner lesen!!!"})
        Me.ComboBox_PreisgruppeAuftrag.Location = New System.Drawing.Point(133, 149)
        Me.ComboBox_PreisgruppeAuftrag.Name = "ComboBox_PreisgruppeAuftrag"
        Me.ComboBox_PreisgruppeAuftrag.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox_PreisgruppeAuftrag.TabIndex = 70
        Me.ComboBox_PreisgruppeAuftrag.Text = "Kundenpreis"
        '
        'CheckBox_SteuerbareUmsaetzeAuftrag
        '
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.AutoSize = True
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.Checked = True
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.Enabled = False
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.Location = New System.Drawing.Point(319, 172)
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.Name = "CheckBox_SteuerbareUmsaetzeAuftrag"
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.Size = New System.Drawing.Size(117, 17)
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.TabIndex = 67
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.Text = "steuerbare Umsätze"
        Me.CheckBox_SteuerbareUmsaetzeAuftrag.UseVisualStyleBackColor = True
        '
        'btn_KundeSuchen
        '
        Me.btn_KundeSuchen.BackColor = System.Drawing.Color.White
        Me.btn_KundeSuchen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeSuchen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KundeSuchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundeSuchen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeSuchen.Image = My.Resources.Resources.lupe
        Me.btn_KundeSuchen.Location = New System.Drawing.Point(333, 116)
        Me.btn_KundeSuchen.Name = "btn_KundeSuchen"
        Me.btn_KundeSuchen.Size = New System.Drawing.Size(33, 26)
        Me.btn_KundeSuchen.TabIndex = 66
        Me.btn_KundeSuchen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_KundeSuchen.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(16, 119)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 20)
        Me.Label49.TabIndex = 60
        Me.Label49.Text = "Kunde:"
        '
        'btn_auftragabbrechen
        '
        Me.btn_auftragabbrechen.BackColor = System.Drawing.Color.White
        Me.btn_auftragabbrechen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_auftragabbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_auftragabbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_auftragabbrechen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_auftragabbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_auftragabbrechen.Location = New System.Drawing.Point(900, 496)
        Me.btn_auftragabbrechen.Name = "btn_auftragabbrechen"
        Me.btn_auftragabbrechen.Size = New System.Drawing.Size(118, 29)
        Me.btn_auftragabbrechen.TabIndex = 330
        Me.btn_auftragabbrechen.Text = " abbrechen"
        Me.btn_auftragabbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_auftragabbrechen.UseVisualStyleBackColor = False
        '
        'lbl_Versandpreis
        '
        Me.lbl_Versandpreis.AutoSize = True
        Me.lbl_Versandpreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Versandpreis.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Versandpreis.Location = New System.Drawing.Point(19, 357)
        Me.lbl_Versandpreis.Name = "lbl_Versandpreis"
        Me.lbl_Versandpreis.Size = New System.Drawing.Size(33, 13)
        Me.lbl_Versandpreis.TabIndex = 143
        Me.lbl_Versandpreis.Text = "Preis:"
        Me.lbl_Versandpreis.Visible = False
        '
        'TextBox_Versandpreis
        '
        Me.TextBox_Versandpreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Versandpreis.Location = New System.Drawing.Point(64, 355)
        Me.TextBox_Versandpreis.Name = "TextBox_Versandpreis"
        Me.TextBox_Versandpreis.Size = New System.Drawing.Size(59, 20)
        Me.TextBox_Versandpreis.TabIndex = 142
        Me.TextBox_Versandpreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Versandpreis.Visible = False
        '
        'btn_mailbox
        '
        Me.btn_mailbox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_mailbox.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_mailbox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_mailbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_mailbox.ForeColor = System.Drawing.Color.Gray
        Me.btn_mailbox.Location = New System.Drawing.Point(0, 306)
        Me.btn_mailbox.Name = "btn_mailbox"
        Me.btn_mailbox.Size = New System.Drawing.Size(197, 49)
        Me.btn_mailbox.TabIndex = 5
        Me.btn_mailbox.Text = "   MAILBOX          "
        Me.btn_mailbox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_mailbox.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_mailbox, "Mailbox öffnen")
        Me.btn_mailbox.UseVisualStyleBackColor = False
        '
        'btn_startseite
        '
        Me.btn_startseite.BackColor = System.Drawing.Color.White
        Me.btn_startseite.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_startseite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_startseite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_startseite.ForeColor = System.Drawing.Color.LimeGreen
        Me.btn_startseite.Location = New System.Drawing.Point(0, 114)
        Me.btn_startseite.Name = "btn_startseite"
        Me.btn_startseite.Size = New System.Drawing.Size(197, 49)
        Me.btn_startseite.TabIndex = 1
        Me.btn_startseite.Text = "   DASHBOARD      "
        Me.btn_startseite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_startseite.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btn_startseite.UseVisualStyleBackColor = False
        '
        'btn_schnellverkauf
        '
        Me.btn_schnellverkauf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_schnellverkauf.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_schnellverkauf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_schnellverkauf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_schnellverkauf.ForeColor = System.Drawing.Color.Gray
        Me.btn_schnellverkauf.Location = New System.Drawing.Point(0, 354)
        Me.btn_schnellverkauf.Name = "btn_schnellverkauf"
        Me.btn_schnellverkauf.Size = New System.Drawing.Size(197, 49)
        Me.btn_schnellverkauf.TabIndex = 6
        Me.btn_schnellverkauf.Text = "   SCHNELLVERKAUF"
        Me.btn_schnellverkauf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_schnellverkauf.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_schnellverkauf, "Schnell einen oder mehrere Artikel verkaufen")
        Me.btn_schnellverkauf.UseVisualStyleBackColor = False
        '
        'ContextMenuSchnelltasten
        '
        Me.ContextMenuSchnelltasten.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchnelltasteEntfernenToolStripMenuItem, Me.FarbeÄndernToolStripMenuItem})
        Me.ContextMenuSchnelltasten.Name = "ContextMenuSchnelltasten"
        Me.ContextMenuSchnelltasten.Size = New System.Drawing.Size(192, 48)
        '
        'SchnelltasteEntfernenToolStripMenuItem
        '
        Me.SchnelltasteEntfernenToolStripMenuItem.Name = "SchnelltasteEntfernenToolStripMenuItem"
        Me.SchnelltasteEntfernenToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.SchnelltasteEntfernenToolStripMenuItem.Text = "Schnelltaste entfernen"
        '
        'FarbeÄndernToolStripMenuItem
        '
        Me.FarbeÄndernToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RotToolStripMenuItem, Me.GrünToolStripMenuItem, Me.BlauToolStripMenuItem, Me.GrauToolStripMenuItem, Me.WeißToolStripMenuItem})
        Me.FarbeÄndernToolStripMenuItem.Name = "FarbeÄndernToolStripMenuItem"
        Me.FarbeÄndernToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.FarbeÄndernToolStripMenuItem.Text = "Farbe ändern"
        '
        'RotToolStripMenuItem
        '
        Me.RotToolStripMenuItem.BackColor = System.Drawing.Color.Tomato
        Me.RotToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.RotToolStripMenuItem.Name = "RotToolStripMenuItem"
        Me.RotToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.RotToolStripMenuItem.Text = "rot"
        '
        'GrünToolStripMenuItem
        '
        Me.GrünToolStripMenuItem.BackColor = System.Drawing.Color.LightGreen
        Me.GrünToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.GrünToolStripMenuItem.Name = "GrünToolStripMenuItem"
        Me.GrünToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.GrünToolStripMenuItem.Text = "grün"
        '
        'BlauToolStripMenuItem
        '
        Me.BlauToolStripMenuItem.BackColor = System.Drawing.Color.LightBlue
        Me.BlauToolStripMenuItem.Name = "BlauToolStripMenuItem"
        Me.BlauToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.BlauToolStripMenuItem.Text = "blau"
        '
        'GrauToolStripMenuItem
        '
        Me.GrauToolStripMenuItem.BackColor = System.Drawing.Color.Yellow
        Me.GrauToolStripMenuItem.Name = "GrauToolStripMenuItem"
        Me.GrauToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.GrauToolStripMenuItem.Text = "gelb"
        '
        'WeißToolStripMenuItem
        '
        Me.WeißToolStripMenuItem.Name = "WeißToolStripMenuItem"
        Me.WeißToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.WeißToolStripMenuItem.Text = "weiß"
        '
        'TimerMahnung
        '
        Me.TimerMahnung.Interval = 1000
        '
        'Panel_NeuerKunde
        '
        Me.Panel_NeuerKunde.BackColor = System.Drawing.Color.White
        Me.Panel_NeuerKunde.Controls.Add(Me.Label_Shopbestellnr)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_Shopbestellnr)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_Kundenumsatz)
        Me.Panel_NeuerKunde.Controls.Add(Me.ListBox_PLZOrt)
        Me.Panel_NeuerKunde.Controls.Add(Me.CheckBox_TelAutoformat)
        Me.Panel_NeuerKunde.Controls.Add(Me.btn_EdiktSuche)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label175)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label174)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel_KundeMaps)
        Me.Panel_NeuerKunde.Controls.Add(Me.PictureBox_GoogleMapsL)
        Me.Panel_NeuerKunde.Controls.Add(Me.PictureBox_GoogleMapsR)
        Me.Panel_NeuerKunde.Controls.Add(Me.btn_WiedervorlageKunde)
        Me.Panel_NeuerKunde.Controls.Add(Me.btn_NKStandardZahlungskonditionen)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel9)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label113)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label112)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label111)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label110)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_NK_UIDKundendaten)
        Me.Panel_NeuerKunde.Controls.Add(Me.btn_NK_UIDPruefenUndHinzufuegen)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_NKFreifeld4)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NKFreifeld4)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NKFreifeld2)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NKFreifeld3)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NKFreifeld1)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel_NKGrau3)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_NK_TitelUmsatz)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_NK_Umsatz)
        Me.Panel_NeuerKunde.Controls.Add(Me.CheckBox_NKIstLieferant)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label88)
        Me.Panel_NeuerKunde.Controls.Add(Me.CheckBox_NKGesperrt)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label87)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label86)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel14)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel_NKGrau2)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel12)
        Me.Panel_NeuerKunde.Controls.Add(Me.CheckBox_NKEinzugsermaechtigung)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label84)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NKBIC)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label85)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NKIBAN)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label24)
        Me.Panel_NeuerKunde.Controls.Add(Me.btn_uidpruefenkunde)
        Me.Panel_NeuerKunde.Controls.Add(Me.PanelAdresseR)
        Me.Panel_NeuerKunde.Controls.Add(Me.CheckBox_NKSteuerbar)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NKRabatt)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label73)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel8)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel_NKGrau1)
        Me.Panel_NeuerKunde.Controls.Add(Me.Panel_NK_rundumRechnungsadresse)
        Me.Panel_NeuerKunde.Controls.Add(Me.TextBox_NK_UID)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label22)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label66)
        Me.Panel_NeuerKunde.Controls.Add(Me.ComboBox_NKPreisgruppe)
        Me.Panel_NeuerKunde.Controls.Add(Me.textbox_NK_Kundennummer)
        Me.Panel_NeuerKunde.Controls.Add(Me.Label7)
        Me.Panel_NeuerKunde.Controls.Add(Me.btn_KundeSpeichern)
        Me.Panel_NeuerKunde.Controls.Add(Me.btn_KundeAbbrechen)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_KundeBearbeitenTitel)
        Me.Panel_NeuerKunde.Controls.Add(Me.PanelAdresseL)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_NKFreifeld3)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_NKFreifeld2)
        Me.Panel_NeuerKunde.Controls.Add(Me.lbl_NKFreifeld1)
        Me.Panel_NeuerKunde.Location = New System.Drawing.Point(1723, 110)
        Me.Panel_NeuerKunde.Name = "Panel_NeuerKunde"
        Me.Panel_NeuerKunde.Size = New System.Drawing.Size(261, 437)
        Me.Panel_NeuerKunde.TabIndex = 77
        Me.Panel_NeuerKunde.Visible = False
        '
        'Label_Shopbestellnr
        '
        Me.Label_Shopbestellnr.AutoSize = True
        Me.Label_Shopbestellnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Shopbestellnr.ForeColor = System.Drawing.Color.Gray
        Me.Label_Shopbestellnr.Location = New System.Drawing.Point(388, 473)
        Me.Label_Shopbestellnr.Name = "Label_Shopbestellnr"
        Me.Label_Shopbestellnr.Size = New System.Drawing.Size(47, 13)
        Me.Label_Shopbestellnr.TabIndex = 276
        Me.Label_Shopbestellnr.Text = "#SHOP:"
        '
        'TextBox_Shopbestellnr
        '
        Me.TextBox_Shopbestellnr.Location = New System.Drawing.Point(445, 470)
        Me.TextBox_Shopbestellnr.MaxLength = 255
        Me.TextBox_Shopbestellnr.Name = "TextBox_Shopbestellnr"
        Me.TextBox_Shopbestellnr.Size = New System.Drawing.Size(99, 20)
        Me.TextBox_Shopbestellnr.TabIndex = 275
        '
        'TextBox_Kundenumsatz
        '
        Me.TextBox_Kundenumsatz.Location = New System.Drawing.Point(954, 32)
        Me.TextBox_Kundenumsatz.Name = "TextBox_Kundenumsatz"
        Me.TextBox_Kundenumsatz.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_Kundenumsatz.TabIndex = 274
        Me.TextBox_Kundenumsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_Kundenumsatz.Visible = False
        '
        'ListBox_PLZOrt
        '
        Me.ListBox_PLZOrt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListBox_PLZOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox_PLZOrt.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_PLZOrt.FormattingEnabled = True
        Me.ListBox_PLZOrt.ItemHeight = 14
        Me.ListBox_PLZOrt.Location = New System.Drawing.Point(445, 4)
        Me.ListBox_PLZOrt.Name = "ListBox_PLZOrt"
        Me.ListBox_PLZOrt.Size = New System.Drawing.Size(196, 86)
        Me.ListBox_PLZOrt.TabIndex = 218
        Me.ListBox_PLZOrt.Visible = False
        '
        'CheckBox_TelAutoformat
        '
        Me.CheckBox_TelAutoformat.AutoSize = True
        Me.CheckBox_TelAutoformat.Checked = True
        Me.CheckBox_TelAutoformat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_TelAutoformat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_TelAutoformat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_TelAutoformat.Location = New System.Drawing.Point(273, 328)
        Me.CheckBox_TelAutoformat.Name = "CheckBox_TelAutoformat"
        Me.CheckBox_TelAutoformat.Size = New System.Drawing.Size(186, 17)
        Me.CheckBox_TelAutoformat.TabIndex = 273
        Me.CheckBox_TelAutoformat.Text = "Telefonnummer autom. formatieren"
        Me.CheckBox_TelAutoformat.UseVisualStyleBackColor = True
        '
        'btn_EdiktSuche
        '
        Me.btn_EdiktSuche.BackColor = System.Drawing.Color.White
        Me.btn_EdiktSuche.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EdiktSuche.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EdiktSuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EdiktSuche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EdiktSuche.Location = New System.Drawing.Point(236, 77)
        Me.btn_EdiktSuche.Name = "btn_EdiktSuche"
        Me.btn_EdiktSuche.Size = New System.Drawing.Size(66, 20)
        Me.btn_EdiktSuche.TabIndex = 272
        Me.btn_EdiktSuche.Text = "§ Edikt ?"
        Me.ToolTip1.SetToolTip(Me.btn_EdiktSuche, "Suche nach Insolvenzfällen (Firmenbezeichnung und Nachname)")
        Me.btn_EdiktSuche.UseVisualStyleBackColor = False
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label175.Location = New System.Drawing.Point(714, 79)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(36, 13)
        Me.Label175.TabIndex = 271
        Me.Label175.Text = "Maps:"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label174.Location = New System.Drawing.Point(321, 79)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(36, 13)
        Me.Label174.TabIndex = 270
        Me.Label174.Text = "Maps:"
        '
        'Panel_KundeMaps
        '
        Me.Panel_KundeMaps.Location = New System.Drawing.Point(14, 645)
        Me.Panel_KundeMaps.Name = "Panel_KundeMaps"
        Me.Panel_KundeMaps.Size = New System.Drawing.Size(1005, 122)
        Me.Panel_KundeMaps.TabIndex = 269
        Me.Panel_KundeMaps.Visible = False
        '
        'PictureBox_GoogleMapsL
        '
        Me.PictureBox_GoogleMapsL.Image = My.Resources.Resources.pointsmall
        Me.PictureBox_GoogleMapsL.Location = New System.Drawing.Point(753, 78)
        Me.PictureBox_GoogleMapsL.Name = "PictureBox_GoogleMapsL"
        Me.PictureBox_GoogleMapsL.Size = New System.Drawing.Size(12, 16)
        Me.PictureBox_GoogleMapsL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_GoogleMapsL.TabIndex = 268
        Me.PictureBox_GoogleMapsL.TabStop = False
        '
        'PictureBox_GoogleMapsR
        '
        Me.PictureBox_GoogleMapsR.Image = My.Resources.Resources.pointsmall
        Me.PictureBox_GoogleMapsR.Location = New System.Drawing.Point(360, 78)
        Me.PictureBox_GoogleMapsR.Name = "PictureBox_GoogleMapsR"
        Me.PictureBox_GoogleMapsR.Size = New System.Drawing.Size(12, 16)
        Me.PictureBox_GoogleMapsR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_GoogleMapsR.TabIndex = 267
        Me.PictureBox_GoogleMapsR.TabStop = False
        '
        'btn_WiedervorlageKunde
        '
        Me.btn_WiedervorlageKunde.BackColor = System.Drawing.Color.White
        Me.btn_WiedervorlageKunde.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WiedervorlageKunde.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WiedervorlageKunde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WiedervorlageKunde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WiedervorlageKunde.Image = My.Resources.Resources.uhrschwarz12
        Me.btn_WiedervorlageKunde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_WiedervorlageKunde.Location = New System.Drawing.Point(14, 608)
        Me.btn_WiedervorlageKunde.Name = "btn_WiedervorlageKunde"
        Me.btn_WiedervorlageKunde.Size = New System.Drawing.Size(24, 24)
        Me.btn_WiedervorlageKunde.TabIndex = 266
        Me.btn_WiedervorlageKunde.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WiedervorlageKunde.UseVisualStyleBackColor = False
        '
        'btn_NKStandardZahlungskonditionen
        '
        Me.btn_NKStandardZahlungskonditionen.BackColor = System.Drawing.Color.White
        Me.btn_NKStandardZahlungskonditionen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NKStandardZahlungskonditionen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NKStandardZahlungskonditionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NKStandardZahlungskonditionen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NKStandardZahlungskonditionen.Location = New System.Drawing.Point(975, 332)
        Me.btn_NKStandardZahlungskonditionen.Name = "btn_NKStandardZahlungskonditionen"
        Me.btn_NKStandardZahlungskonditionen.Size = New System.Drawing.Size(44, 23)
        Me.btn_NKStandardZahlungskonditionen.TabIndex = 198
        Me.btn_NKStandardZahlungskonditionen.Text = "auto"
        Me.btn_NKStandardZahlungskonditionen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_NKStandardZahlungskonditionen.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(699, 316)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(6, 145)
        Me.Panel9.TabIndex = 197
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(775, 475)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(241, 24)
        Me.Label113.TabIndex = 196
        Me.Label113.Text = "Adressfeldvorschau"
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(714, 328)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(283, 24)
        Me.Label112.TabIndex = 195
        Me.Label112.Text = "Zahlung und Lieferung"
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(13, 324)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(185, 24)
        Me.Label111.TabIndex = 194
        Me.Label111.Text = "Ansprechpartner"
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(13, 475)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(241, 24)
        Me.Label110.TabIndex = 193
        Me.Label110.Text = "Zusätzliche Informationen"
        '
        'lbl_NK_UIDKundendaten
        '
        Me.lbl_NK_UIDKundendaten.AutoSize = True
        Me.lbl_NK_UIDKundendaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NK_UIDKundendaten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_NK_UIDKundendaten.Location = New System.Drawing.Point(795, 139)
        Me.lbl_NK_UIDKundendaten.Name = "lbl_NK_UIDKundendaten"
        Me.lbl_NK_UIDKundendaten.Size = New System.Drawing.Size(110, 13)
        Me.lbl_NK_UIDKundendaten.TabIndex = 191
        Me.lbl_NK_UIDKundendaten.Text = "Ergebnis UID-Prüfung"
        Me.lbl_NK_UIDKundendaten.Visible = False
        '
        'btn_NK_UIDPruefenUndHinzufuegen
        '
        Me.btn_NK_UIDPruefenUndHinzufuegen.BackColor = System.Drawing.Color.White
        Me.btn_NK_UIDPruefenUndHinzufuegen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NK_UIDPruefenUndHinzufuegen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NK_UIDPruefenUndHinzufuegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NK_UIDPruefenUndHinzufuegen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NK_UIDPruefenUndHinzufuegen.Location = New System.Drawing.Point(993, 115)
        Me.btn_NK_UIDPruefenUndHinzufuegen.Name = "btn_NK_UIDPruefenUndHinzufuegen"
        Me.btn_NK_UIDPruefenUndHinzufuegen.Size = New System.Drawing.Size(25, 20)
        Me.btn_NK_UIDPruefenUndHinzufuegen.TabIndex = 190
        Me.btn_NK_UIDPruefenUndHinzufuegen.Text = "←"
        Me.btn_NK_UIDPruefenUndHinzufuegen.UseVisualStyleBackColor = False
        '
        'lbl_NKFreifeld4
        '
        Me.lbl_NKFreifeld4.AutoSize = True
        Me.lbl_NKFreifeld4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NKFreifeld4.ForeColor = System.Drawing.Color.Gray
        Me.lbl_NKFreifeld4.Location = New System.Drawing.Point(388, 495)
        Me.lbl_NKFreifeld4.Name = "lbl_NKFreifeld4"
        Me.lbl_NKFreifeld4.Size = New System.Drawing.Size(53, 13)
        Me.lbl_NKFreifeld4.TabIndex = 189
        Me.lbl_NKFreifeld4.Text = "Freifeld 4:"
        '
        'TextBox_NKFreifeld4
        '
        Me.TextBox_NKFreifeld4.Location = New System.Drawing.Point(391, 512)
        Me.TextBox_NKFreifeld4.Multiline = True
        Me.TextBox_NKFreifeld4.Name = "TextBox_NKFreifeld4"
        Me.TextBox_NKFreifeld4.Size = New System.Drawing.Size(370, 121)
        Me.TextBox_NKFreifeld4.TabIndex = 238
        '
        'TextBox_NKFreifeld2
        '
        Me.TextBox_NKFreifeld2.Location = New System.Drawing.Point(79, 548)
        Me.TextBox_NKFreifeld2.MaxLength = 255
        Me.TextBox_NKFreifeld2.Multiline = True
        Me.TextBox_NKFreifeld2.Name = "TextBox_NKFreifeld2"
        Me.TextBox_NKFreifeld2.Size = New System.Drawing.Size(302, 32)
        Me.TextBox_NKFreifeld2.TabIndex = 236
        '
        'TextBox_NKFreifeld3
        '
        Me.TextBox_NKFreifeld3.Location = New System.Drawing.Point(79, 586)
        Me.TextBox_NKFreifeld3.MaxLength = 255
        Me.TextBox_NKFreifeld3.Multiline = True
        Me.TextBox_NKFreifeld3.Name = "TextBox_NKFreifeld3"
        Me.TextBox_NKFreifeld3.Size = New System.Drawing.Size(302, 47)
        Me.TextBox_NKFreifeld3.TabIndex = 237
        '
        'TextBox_NKFreifeld1
        '
        Me.TextBox_NKFreifeld1.Location = New System.Drawing.Point(79, 511)
        Me.TextBox_NKFreifeld1.MaxLength = 255
        Me.TextBox_NKFreifeld1.Multiline = True
        Me.TextBox_NKFreifeld1.Name = "TextBox_NKFreifeld1"
        Me.TextBox_NKFreifeld1.Size = New System.Drawing.Size(302, 32)
        Me.TextBox_NKFreifeld1.TabIndex = 265
        '
        'Panel_NKGrau3
        '
        Me.Panel_NKGrau3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_NKGrau3.Location = New System.Drawing.Point(0, 457)
        Me.Panel_NKGrau3.Name = "Panel_NKGrau3"
        Me.Panel_NKGrau3.Size = New System.Drawing.Size(1054, 6)
        Me.Panel_NKGrau3.TabIndex = 175
        '
        'lbl_NK_TitelUmsatz
        '
        Me.lbl_NK_TitelUmsatz.Location = New System.Drawing.Point(911, 15)
        Me.lbl_NK_TitelUmsatz.Name = "lbl_NK_TitelUmsatz"
        Me.lbl_NK_TitelUmsatz.Size = New System.Drawing.Size(107, 13)
        Me.lbl_NK_TitelUmsatz.TabIndex = 181
        Me.lbl_NK_TitelUmsatz.Text = "Kundenumsatz:"
        '
        'lbl_NK_Umsatz
        '
        Me.lbl_NK_Umsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NK_Umsatz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_NK_Umsatz.Location = New System.Drawing.Point(911, 29)
        Me.lbl_NK_Umsatz.Name = "lbl_NK_Umsatz"
        Me.lbl_NK_Umsatz.Size = New System.Drawing.Size(107, 23)
        Me.lbl_NK_Umsatz.TabIndex = 180
        Me.lbl_NK_Umsatz.Text = "1.266,98"
        '
        'CheckBox_NKIstLieferant
        '
        Me.CheckBox_NKIstLieferant.AutoSize = True
        Me.CheckBox_NKIstLieferant.Checked = True
        Me.CheckBox_NKIstLieferant.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_NKIstLieferant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NKIstLieferant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_NKIstLieferant.Location = New System.Drawing.Point(653, 474)
        Me.CheckBox_NKIstLieferant.Name = "CheckBox_NKIstLieferant"
        Me.CheckBox_NKIstLieferant.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox_NKIstLieferant.TabIndex = 167
        Me.CheckBox_NKIstLieferant.Text = "Ist Lieferant"
        Me.CheckBox_NKIstLieferant.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(793, 75)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(152, 24)
        Me.Label88.TabIndex = 179
        Me.Label88.Text = "Konditionen"
        '
        'CheckBox_NKGesperrt
        '
        Me.CheckBox_NKGesperrt.AutoSize = True
        Me.CheckBox_NKGesperrt.Checked = True
        Me.CheckBox_NKGesperrt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_NKGesperrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NKGesperrt.ForeColor = System.Drawing.Color.Red
        Me.CheckBox_NKGesperrt.Location = New System.Drawing.Point(653, 492)
        Me.CheckBox_NKGesperrt.Name = "CheckBox_NKGesperrt"
        Me.CheckBox_NKGesperrt.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox_NKGesperrt.TabIndex = 168
        Me.CheckBox_NKGesperrt.Text = "Kunde ist gesperrt"
        Me.CheckBox_NKGesperrt.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(402, 75)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(185, 24)
        Me.Label87.TabIndex = 178
        Me.Label87.Text = "Lieferanschrift"
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(13, 75)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(185, 24)
        Me.Label86.TabIndex = 176
        Me.Label86.Text = "Rechnungsanschrift"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel14.Location = New System.Drawing.Point(386, 65)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(6, 250)
        Me.Panel14.TabIndex = 175
        '
        'Panel_NKGrau2
        '
        Me.Panel_NKGrau2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_NKGrau2.Location = New System.Drawing.Point(0, 312)
        Me.Panel_NKGrau2.Name = "Panel_NKGrau2"
        Me.Panel_NKGrau2.Size = New System.Drawing.Size(1054, 6)
        Me.Panel_NKGrau2.TabIndex = 174
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel12.Location = New System.Drawing.Point(779, 66)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(6, 250)
        Me.Panel12.TabIndex = 173
        '
        'CheckBox_NKEinzugsermaechtigung
        '
        Me.CheckBox_NKEinzugsermaechtigung.AutoSize = True
        Me.CheckBox_NKEinzugsermaechtigung.Checked = True
        Me.CheckBox_NKEinzugsermaechtigung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_NKEinzugsermaechtigung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NKEinzugsermaechtigung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_NKEinzugsermaechtigung.Location = New System.Drawing.Point(871, 282)
        Me.CheckBox_NKEinzugsermaechtigung.Name = "CheckBox_NKEinzugsermaechtigung"
        Me.CheckBox_NKEinzugsermaechtigung.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox_NKEinzugsermaechtigung.TabIndex = 172
        Me.CheckBox_NKEinzugsermaechtigung.Text = "Einzugsermächtigung"
        Me.CheckBox_NKEinzugsermaechtigung.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Gray
        Me.Label84.Location = New System.Drawing.Point(792, 263)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(66, 13)
        Me.Label84.TabIndex = 158
        Me.Label84.Text = "BIC/SWIFT:"
        '
        'TextBox_NKBIC
        '
        Me.TextBox_NKBIC.Location = New System.Drawing.Point(869, 259)
        Me.TextBox_NKBIC.MaxLength = 255
        Me.TextBox_NKBIC.Name = "TextBox_NKBIC"
        Me.TextBox_NKBIC.Size = New System.Drawing.Size(149, 20)
        Me.TextBox_NKBIC.TabIndex = 222
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Gray
        Me.Label85.Location = New System.Drawing.Point(1001, 216)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(15, 13)
        Me.Label85.TabIndex = 171
        Me.Label85.Text = "%"
        '
        'TextBox_NKIBAN
        '
        Me.TextBox_NKIBAN.Location = New System.Drawing.Point(869, 236)
        Me.TextBox_NKIBAN.MaxLength = 255
        Me.TextBox_NKIBAN.Name = "TextBox_NKIBAN"
        Me.TextBox_NKIBAN.Size = New System.Drawing.Size(149, 20)
        Me.TextBox_NKIBAN.TabIndex = 221
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(792, 239)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 156
        Me.Label24.Text = "IBAN:"
        '
        'btn_uidpruefenkunde
        '
        Me.btn_uidpruefenkunde.BackColor = System.Drawing.Color.White
        Me.btn_uidpruefenkunde.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_uidpruefenkunde.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_uidpruefenkunde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_uidpruefenkunde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_uidpruefenkunde.Location = New System.Drawing.Point(969, 115)
        Me.btn_uidpruefenkunde.Name = "btn_uidpruefenkunde"
        Me.btn_uidpruefenkunde.Size = New System.Drawing.Size(25, 20)
        Me.btn_uidpruefenkunde.TabIndex = 169
        Me.btn_uidpruefenkunde.Text = "?"
        Me.btn_uidpruefenkunde.UseVisualStyleBackColor = False
        '
        'PanelAdresseR
        '
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKOrtR)
        Me.PanelAdresseR.Controls.Add(Me.Label100)
        Me.PanelAdresseR.Controls.Add(Me.ComboBox_NKAnredeR)
        Me.PanelAdresseR.Controls.Add(Me.Label99)
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKVornameR)
        Me.PanelAdresseR.Controls.Add(Me.Label98)
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKLandR)
        Me.PanelAdresseR.Controls.Add(Me.Label97)
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKPLZR)
        Me.PanelAdresseR.Controls.Add(Me.Label96)
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKStrasseR)
        Me.PanelAdresseR.Controls.Add(Me.Label95)
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKZusatzR)
        Me.PanelAdresseR.Controls.Add(Me.Label90)
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKNachnameR)
        Me.PanelAdresseR.Controls.Add(Me.Label89)
        Me.PanelAdresseR.Controls.Add(Me.TextBox_NKFirmaR)
        Me.PanelAdresseR.Controls.Add(Me.Label5)
        Me.PanelAdresseR.Location = New System.Drawing.Point(2, 106)
        Me.PanelAdresseR.Name = "PanelAdresseR"
        Me.PanelAdresseR.Size = New System.Drawing.Size(372, 199)
        Me.PanelAdresseR.TabIndex = 164
        '
        'TextBox_NKOrtR
        '
        Me.TextBox_NKOrtR.Location = New System.Drawing.Point(176, 152)
        Me.TextBox_NKOrtR.MaxLength = 255
        Me.TextBox_NKOrtR.Name = "TextBox_NKOrtR"
        Me.TextBox_NKOrtR.Size = New System.Drawing.Size(194, 20)
        Me.TextBox_NKOrtR.TabIndex = 208
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Gray
        Me.Label100.Location = New System.Drawing.Point(146, 155)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(24, 13)
        Me.Label100.TabIndex = 175
        Me.Label100.Text = "Ort:"
        '
        'ComboBox_NKAnredeR
        '
        Me.ComboBox_NKAnredeR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NKAnredeR.FormattingEnabled = True
        Me.ComboBox_NKAnredeR.Items.AddRange(New Object() {"Herr", "Frau", "Firma"})
        Me.ComboBox_NKAnredeR.Location = New System.Drawing.Point(77, 11)
        Me.ComboBox_NKAnredeR.MaxLength = 255
        Me.ComboBox_NKAnredeR.Name = "ComboBox_NKAnredeR"
        Me.ComboBox_NKAnredeR.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox_NKAnredeR.TabIndex = 201
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Gray
        Me.Label99.Location = New System.Drawing.Point(11, 14)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(44, 13)
        Me.Label99.TabIndex = 172
        Me.Label99.Text = "Anrede:"
        '
        'TextBox_NKVornameR
        '
        Me.TextBox_NKVornameR.Location = New System.Drawing.Point(260, 37)
        Me.TextBox_NKVornameR.MaxLength = 255
        Me.TextBox_NKVornameR.Name = "TextBox_NKVornameR"
        Me.TextBox_NKVornameR.Size = New System.Drawing.Size(110, 20)
        Me.TextBox_NKVornameR.TabIndex = 203
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Gray
        Me.Label98.Location = New System.Drawing.Point(196, 40)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(52, 13)
        Me.Label98.TabIndex = 170
        Me.Label98.Text = "Vorname:"
        '
        'TextBox_NKLandR
        '
        Me.TextBox_NKLandR.Location = New System.Drawing.Point(77, 176)
        Me.TextBox_NKLandR.MaxLength = 255
        Me.TextBox_NKLandR.Name = "TextBox_NKLandR"
        Me.TextBox_NKLandR.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKLandR.TabIndex = 209
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Gray
        Me.Label97.Location = New System.Drawing.Point(11, 179)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(34, 13)
        Me.Label97.TabIndex = 168
        Me.Label97.Text = "Land:"
        '
        'TextBox_NKPLZR
        '
        Me.TextBox_NKPLZR.Location = New System.Drawing.Point(77, 152)
        Me.TextBox_NKPLZR.MaxLength = 255
        Me.TextBox_NKPLZR.Name = "TextBox_NKPLZR"
        Me.TextBox_NKPLZR.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_NKPLZR.TabIndex = 207
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Gray
        Me.Label96.Location = New System.Drawing.Point(11, 155)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(30, 13)
        Me.Label96.TabIndex = 166
        Me.Label96.Text = "PLZ:"
        '
        'TextBox_NKStrasseR
        '
        Me.TextBox_NKStrasseR.Location = New System.Drawing.Point(77, 128)
        Me.TextBox_NKStrasseR.MaxLength = 255
        Me.TextBox_NKStrasseR.Name = "TextBox_NKStrasseR"
        Me.TextBox_NKStrasseR.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKStrasseR.TabIndex = 206
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Gray
        Me.Label95.Location = New System.Drawing.Point(11, 131)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(45, 13)
        Me.Label95.TabIndex = 164
        Me.Label95.Text = "Strasse:"
        '
        'TextBox_NKZusatzR
        '
        Me.TextBox_NKZusatzR.Location = New System.Drawing.Point(77, 95)
        Me.TextBox_NKZusatzR.MaxLength = 255
        Me.TextBox_NKZusatzR.Name = "TextBox_NKZusatzR"
        Me.TextBox_NKZusatzR.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKZusatzR.TabIndex = 205
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Gray
        Me.Label90.Location = New System.Drawing.Point(11, 98)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(39, 13)
        Me.Label90.TabIndex = 162
        Me.Label90.Text = "Zusatz"
        '
        'TextBox_NKNachnameR
        '
        Me.TextBox_NKNachnameR.Location = New System.Drawing.Point(77, 37)
        Me.TextBox_NKNachnameR.MaxLength = 255
        Me.TextBox_NKNachnameR.Name = "TextBox_NKNachnameR"
        Me.TextBox_NKNachnameR.Size = New System.Drawing.Size(110, 20)
        Me.TextBox_NKNachnameR.TabIndex = 202
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Gray
        Me.Label89.Location = New System.Drawing.Point(11, 40)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(62, 13)
        Me.Label89.TabIndex = 160
        Me.Label89.Text = "Nachname:"
        '
        'TextBox_NKFirmaR
        '
        Me.TextBox_NKFirmaR.Location = New System.Drawing.Point(77, 71)
        Me.TextBox_NKFirmaR.MaxLength = 255
        Me.TextBox_NKFirmaR.Name = "TextBox_NKFirmaR"
        Me.TextBox_NKFirmaR.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKFirmaR.TabIndex = 204
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(11, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 158
        Me.Label5.Text = "Firma:"
        '
        'CheckBox_NKSteuerbar
        '
        Me.CheckBox_NKSteuerbar.AutoSize = True
        Me.CheckBox_NKSteuerbar.Checked = True
        Me.CheckBox_NKSteuerbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_NKSteuerbar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NKSteuerbar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_NKSteuerbar.Location = New System.Drawing.Point(951, 95)
        Me.CheckBox_NKSteuerbar.Name = "CheckBox_NKSteuerbar"
        Me.CheckBox_NKSteuerbar.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_NKSteuerbar.TabIndex = 156
        Me.CheckBox_NKSteuerbar.Text = "steuerbar"
        Me.CheckBox_NKSteuerbar.UseVisualStyleBackColor = True
        '
        'TextBox_NKRabatt
        '
        Me.TextBox_NKRabatt.Location = New System.Drawing.Point(869, 212)
        Me.TextBox_NKRabatt.MaxLength = 255
        Me.TextBox_NKRabatt.Name = "TextBox_NKRabatt"
        Me.TextBox_NKRabatt.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_NKRabatt.TabIndex = 220
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Gray
        Me.Label73.Location = New System.Drawing.Point(792, 214)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(42, 13)
        Me.Label73.TabIndex = 154
        Me.Label73.Text = "Rabatt:"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label83)
        Me.Panel8.Controls.Add(Me.Checkbox_Ansprechpartner3)
        Me.Panel8.Controls.Add(Me.Label81)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartnerE3)
        Me.Panel8.Controls.Add(Me.ComboBox_NKZahlungsbedingungen)
        Me.Panel8.Controls.Add(Me.ComboBox_NKZahlart)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartner3)
        Me.Panel8.Controls.Add(Me.ComboBox_NKVersandart)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartnerT3)
        Me.Panel8.Controls.Add(Me.Label82)
        Me.Panel8.Controls.Add(Me.Checkbox_Ansprechpartner2)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartnerE2)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartner2)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartnerT2)
        Me.Panel8.Controls.Add(Me.Checkbox_Ansprechpartner1)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartnerE1)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartner1)
        Me.Panel8.Controls.Add(Me.TextBox_NKAnsprechpartnerT1)
        Me.Panel8.Controls.Add(Me.Label16)
        Me.Panel8.Controls.Add(Me.Label17)
        Me.Panel8.Controls.Add(Me.Label19)
        Me.Panel8.Location = New System.Drawing.Point(9, 358)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1022, 89)
        Me.Panel8.TabIndex = 153
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Gray
        Me.Label83.Location = New System.Drawing.Point(706, 18)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(104, 13)
        Me.Label83.TabIndex = 157
        Me.Label83.Text = "Zahlungsbedingung:"
        '
        'Checkbox_Ansprechpartner3
        '
        Me.Checkbox_Ansprechpartner3.AutoSize = True
        Me.Checkbox_Ansprechpartner3.Location = New System.Drawing.Point(5, 69)
        Me.Checkbox_Ansprechpartner3.Name = "Checkbox_Ansprechpartner3"
        Me.Checkbox_Ansprechpartner3.Size = New System.Drawing.Size(15, 14)
        Me.Checkbox_Ansprechpartner3.TabIndex = 160
        Me.Checkbox_Ansprechpartner3.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Gray
        Me.Label81.Location = New System.Drawing.Point(706, 67)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(43, 13)
        Me.Label81.TabIndex = 161
        Me.Label81.Text = "Zahlart:"
        '
        'TextBox_NKAnsprechpartnerE3
        '
        Me.TextBox_NKAnsprechpartnerE3.Location = New System.Drawing.Point(471, 66)
        Me.TextBox_NKAnsprechpartnerE3.MaxLength = 255
        Me.TextBox_NKAnsprechpartnerE3.Name = "TextBox_NKAnsprechpartnerE3"
        Me.TextBox_NKAnsprechpartnerE3.Size = New System.Drawing.Size(204, 20)
        Me.TextBox_NKAnsprechpartnerE3.TabIndex = 231
        '
        'ComboBox_NKZahlungsbedingungen
        '
        Me.ComboBox_NKZahlungsbedingungen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_NKZahlungsbedingungen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NKZahlungsbedingungen.FormattingEnabled = True
        Me.ComboBox_NKZahlungsbedingungen.Location = New System.Drawing.Point(820, 15)
        Me.ComboBox_NKZahlungsbedingungen.MaxLength = 255
        Me.ComboBox_NKZahlungsbedingungen.Name = "ComboBox_NKZahlungsbedingungen"
        Me.ComboBox_NKZahlungsbedingungen.Size = New System.Drawing.Size(189, 21)
        Me.ComboBox_NKZahlungsbedingungen.TabIndex = 232
        '
        'ComboBox_NKZahlart
        '
        Me.ComboBox_NKZahlart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_NKZahlart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NKZahlart.FormattingEnabled = True
        Me.ComboBox_NKZahlart.Items.AddRange(New Object() {"Barzahlung", "PayPal", "EC-Karte", "Kreditkarte", "Banküberweisung", "Nachnahme", "Amazon Payment", "Shop Payment"})
        Me.ComboBox_NKZahlart.Location = New System.Drawing.Point(820, 65)
        Me.ComboBox_NKZahlart.MaxLength = 255
        Me.ComboBox_NKZahlart.Name = "ComboBox_NKZahlart"
        Me.ComboBox_NKZahlart.Size = New System.Drawing.Size(189, 21)
    End Sub

End Class
