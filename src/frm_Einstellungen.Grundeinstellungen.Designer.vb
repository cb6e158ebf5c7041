Partial Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Wichtig für den Designer: Die folgende Prozedur ist erforderlich.
    'Hinweis: Die folgende Prozedur kann mit dem Windows Form-Designer geändert werden.  
    'Das Bearbeiten mit dem Code-Editor kann zu Fehlern führen.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Einstellungen))
        Me.ComboBox_Trennzeichen.MaxLength = 255
        Me.ComboBox_Trennzeichen.Name = "ComboBox_Trennzeichen"
        Me.ComboBox_Trennzeichen.Size = New System.Drawing.Size(77, 21)
        Me.ComboBox_Trennzeichen.TabIndex = 349
        Me.ComboBox_Trennzeichen.Text = "auto"
        '
        'lbl_Importstatus
        '
        Me.lbl_Importstatus.AutoSize = True
        Me.lbl_Importstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Importstatus.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Importstatus.Location = New System.Drawing.Point(339, 306)
        Me.lbl_Importstatus.Name = "lbl_Importstatus"
        Me.lbl_Importstatus.Size = New System.Drawing.Size(154, 13)
        Me.lbl_Importstatus.TabIndex = 348
        Me.lbl_Importstatus.Text = "Datei: --   Anzahl Datensätze: --"
        '
        'CheckBox_AlteDatenLoeschen
        '
        Me.CheckBox_AlteDatenLoeschen.AutoSize = True
        Me.CheckBox_AlteDatenLoeschen.Enabled = False
        Me.CheckBox_AlteDatenLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AlteDatenLoeschen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AlteDatenLoeschen.Location = New System.Drawing.Point(729, 512)
        Me.CheckBox_AlteDatenLoeschen.Name = "CheckBox_AlteDatenLoeschen"
        Me.CheckBox_AlteDatenLoeschen.Size = New System.Drawing.Size(111, 17)
        Me.CheckBox_AlteDatenLoeschen.TabIndex = 347
        Me.CheckBox_AlteDatenLoeschen.Text = "alle Daten löschen"
        Me.CheckBox_AlteDatenLoeschen.UseVisualStyleBackColor = True
        '
        'btn_DatenImportieren
        '
        Me.btn_DatenImportieren.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_DatenImportieren.Enabled = False
        Me.btn_DatenImportieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_DatenImportieren.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_DatenImportieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DatenImportieren.ForeColor = System.Drawing.Color.White
        Me.btn_DatenImportieren.Location = New System.Drawing.Point(854, 507)
        Me.btn_DatenImportieren.Name = "btn_DatenImportieren"
        Me.btn_DatenImportieren.Size = New System.Drawing.Size(142, 26)
        Me.btn_DatenImportieren.TabIndex = 346
        Me.btn_DatenImportieren.Text = "Daten importieren"
        Me.btn_DatenImportieren.UseVisualStyleBackColor = False
        '
        'TextBox_DatenfelderExtern
        '
        Me.TextBox_DatenfelderExtern.BackColor = System.Drawing.Color.GreenYellow
        Me.TextBox_DatenfelderExtern.Enabled = False
        Me.TextBox_DatenfelderExtern.Location = New System.Drawing.Point(114, 511)
        Me.TextBox_DatenfelderExtern.Name = "TextBox_DatenfelderExtern"
        Me.TextBox_DatenfelderExtern.Size = New System.Drawing.Size(192, 20)
        Me.TextBox_DatenfelderExtern.TabIndex = 345
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.Color.Gray
        Me.Label188.Location = New System.Drawing.Point(27, 514)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(82, 13)
        Me.Label188.TabIndex = 344
        Me.Label188.Text = "Fremddatensatz"
        '
        'ComboBox_DatenfelderIntern
        '
        Me.ComboBox_DatenfelderIntern.BackColor = System.Drawing.Color.Gold
        Me.ComboBox_DatenfelderIntern.Enabled = False
        Me.ComboBox_DatenfelderIntern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_DatenfelderIntern.FormattingEnabled = True
        Me.ComboBox_DatenfelderIntern.Items.AddRange(New Object() {"Herr", "Frau", "Firma"})
        Me.ComboBox_DatenfelderIntern.Location = New System.Drawing.Point(491, 511)
        Me.ComboBox_DatenfelderIntern.MaxLength = 255
        Me.ComboBox_DatenfelderIntern.Name = "ComboBox_DatenfelderIntern"
        Me.ComboBox_DatenfelderIntern.Size = New System.Drawing.Size(227, 21)
        Me.ComboBox_DatenfelderIntern.TabIndex = 343
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Gray
        Me.Label172.Location = New System.Drawing.Point(320, 514)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(159, 13)
        Me.Label172.TabIndex = 342
        Me.Label172.Text = "zuordnen zu internem Datensatz"
        '
        'Panel_RundUmCSVImport
        '
        Me.Panel_RundUmCSVImport.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmCSVImport.Controls.Add(Me.ListView_CSVImport)
        Me.Panel_RundUmCSVImport.Location = New System.Drawing.Point(27, 341)
        Me.Panel_RundUmCSVImport.Name = "Panel_RundUmCSVImport"
        Me.Panel_RundUmCSVImport.Size = New System.Drawing.Size(969, 160)
        Me.Panel_RundUmCSVImport.TabIndex = 341
        '
        'ListView_CSVImport
        '
        Me.ListView_CSVImport.BackColor = System.Drawing.Color.White
        Me.ListView_CSVImport.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_CSVImport.FullRowSelect = True
        Me.ListView_CSVImport.GridLines = True
        Me.ListView_CSVImport.HideSelection = False
        Me.ListView_CSVImport.Location = New System.Drawing.Point(4, 4)
        Me.ListView_CSVImport.Name = "ListView_CSVImport"
        Me.ListView_CSVImport.ShowItemToolTips = True
        Me.ListView_CSVImport.Size = New System.Drawing.Size(773, 144)
        Me.ListView_CSVImport.TabIndex = 35
        Me.ListView_CSVImport.TabStop = False
        Me.ListView_CSVImport.UseCompatibleStateImageBehavior = False
        Me.ListView_CSVImport.View = System.Windows.Forms.View.Details
        '
        'btn_Kundenimport
        '
        Me.btn_Kundenimport.BackColor = System.Drawing.Color.White
        Me.btn_Kundenimport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Kundenimport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Kundenimport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Kundenimport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Kundenimport.Location = New System.Drawing.Point(168, 306)
        Me.btn_Kundenimport.Name = "btn_Kundenimport"
        Me.btn_Kundenimport.Size = New System.Drawing.Size(134, 26)
        Me.btn_Kundenimport.TabIndex = 340
        Me.btn_Kundenimport.Text = "Kundenimport"
        Me.btn_Kundenimport.UseVisualStyleBackColor = False
        '
        'lbl_CSVImport
        '
        Me.lbl_CSVImport.AutoSize = True
        Me.lbl_CSVImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CSVImport.ForeColor = System.Drawing.Color.Gray
        Me.lbl_CSVImport.Location = New System.Drawing.Point(24, 268)
        Me.lbl_CSVImport.Name = "lbl_CSVImport"
        Me.lbl_CSVImport.Size = New System.Drawing.Size(389, 31)
        Me.lbl_CSVImport.TabIndex = 339
        Me.lbl_CSVImport.Text = "CSV Import Artikel und Kunden"
        '
        'btn_Artikelimport
        '
        Me.btn_Artikelimport.BackColor = System.Drawing.Color.White
        Me.btn_Artikelimport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Artikelimport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Artikelimport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Artikelimport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Artikelimport.Location = New System.Drawing.Point(28, 306)
        Me.btn_Artikelimport.Name = "btn_Artikelimport"
        Me.btn_Artikelimport.Size = New System.Drawing.Size(134, 26)
        Me.btn_Artikelimport.TabIndex = 338
        Me.btn_Artikelimport.Text = "Artikelimport"
        Me.btn_Artikelimport.UseVisualStyleBackColor = False
        '
        'ProgressBar_Datensicherung
        '
        Me.ProgressBar_Datensicherung.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar_Datensicherung.Location = New System.Drawing.Point(479, 620)
        Me.ProgressBar_Datensicherung.Name = "ProgressBar_Datensicherung"
        Me.ProgressBar_Datensicherung.Size = New System.Drawing.Size(514, 10)
        Me.ProgressBar_Datensicherung.TabIndex = 337
        '
        'lbl_datensicherung
        '
        Me.lbl_datensicherung.ForeColor = System.Drawing.Color.Gray
        Me.lbl_datensicherung.Location = New System.Drawing.Point(479, 601)
        Me.lbl_datensicherung.Name = "lbl_datensicherung"
        Me.lbl_datensicherung.Size = New System.Drawing.Size(517, 18)
        Me.lbl_datensicherung.TabIndex = 336
        Me.lbl_datensicherung.Text = "Datensicherungsfortschrittsanzeige"
        '
        'btn_Datensicherung
        '
        Me.btn_Datensicherung.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Datensicherung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Datensicherung.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Datensicherung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Datensicherung.ForeColor = System.Drawing.Color.White
        Me.btn_Datensicherung.Location = New System.Drawing.Point(28, 605)
        Me.btn_Datensicherung.Name = "btn_Datensicherung"
        Me.btn_Datensicherung.Size = New System.Drawing.Size(218, 26)
        Me.btn_Datensicherung.TabIndex = 335
        Me.btn_Datensicherung.Text = "Datensicherung durchführen"
        Me.btn_Datensicherung.UseVisualStyleBackColor = False
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel36.Location = New System.Drawing.Point(0, 546)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(1034, 6)
        Me.Panel36.TabIndex = 334
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel35.Location = New System.Drawing.Point(0, 248)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(1034, 6)
        Me.Panel35.TabIndex = 333
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.checkbox_AIMPBestellungen)
        Me.Panel1.Controls.Add(Me.checkbox_AIMPFiscal)
        Me.Panel1.Controls.Add(Me.CheckBox_AIMPKassenbuch)
        Me.Panel1.Controls.Add(Me.lbl_importausgabe)
        Me.Panel1.Controls.Add(Me.checkbox_AIMPGlobal)
        Me.Panel1.Controls.Add(Me.ProgressBar_ImportVonAuftrag)
        Me.Panel1.Controls.Add(Me.CheckBox_AIMPscans)
        Me.Panel1.Controls.Add(Me.lbl_waehlensie)
        Me.Panel1.Controls.Add(Me.checkbox_AIMPProduktbilder)
        Me.Panel1.Controls.Add(Me.checkbox_AIMPAuftraege)
        Me.Panel1.Controls.Add(Me.checkbox_AIMPKunden)
        Me.Panel1.Controls.Add(Me.checkbox_AIMPArtikel)
        Me.Panel1.Controls.Add(Me.btn_BAOrdnerSuchen)
        Me.Panel1.Controls.Add(Me.btn_BAimportstarten)
        Me.Panel1.Controls.Add(Me.lbl_Panel1Untertitel)
        Me.Panel1.Controls.Add(Me.lbl_Panel1Titel)
        Me.Panel1.Location = New System.Drawing.Point(22, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 226)
        Me.Panel1.TabIndex = 1
        '
        'checkbox_AIMPBestellungen
        '
        Me.checkbox_AIMPBestellungen.AutoSize = True
        Me.checkbox_AIMPBestellungen.Enabled = False
        Me.checkbox_AIMPBestellungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_AIMPBestellungen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_AIMPBestellungen.Location = New System.Drawing.Point(504, 97)
        Me.checkbox_AIMPBestellungen.Name = "checkbox_AIMPBestellungen"
        Me.checkbox_AIMPBestellungen.Size = New System.Drawing.Size(84, 17)
        Me.checkbox_AIMPBestellungen.TabIndex = 72
        Me.checkbox_AIMPBestellungen.Text = "Bestellungen"
        Me.checkbox_AIMPBestellungen.UseVisualStyleBackColor = True
        '
        'checkbox_AIMPFiscal
        '
        Me.checkbox_AIMPFiscal.AutoSize = True
        Me.checkbox_AIMPFiscal.BackColor = System.Drawing.Color.White
        Me.checkbox_AIMPFiscal.Enabled = False
        Me.checkbox_AIMPFiscal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_AIMPFiscal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_AIMPFiscal.Location = New System.Drawing.Point(410, 81)
        Me.checkbox_AIMPFiscal.Name = "checkbox_AIMPFiscal"
        Me.checkbox_AIMPFiscal.Size = New System.Drawing.Size(82, 17)
        Me.checkbox_AIMPFiscal.TabIndex = 71
        Me.checkbox_AIMPFiscal.Text = "Fiscalbelege"
        Me.checkbox_AIMPFiscal.UseVisualStyleBackColor = False
        '
        'CheckBox_AIMPKassenbuch
        '
        Me.CheckBox_AIMPKassenbuch.AutoSize = True
        Me.CheckBox_AIMPKassenbuch.Enabled = False
        Me.CheckBox_AIMPKassenbuch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AIMPKassenbuch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AIMPKassenbuch.Location = New System.Drawing.Point(735, 81)
        Me.CheckBox_AIMPKassenbuch.Name = "CheckBox_AIMPKassenbuch"
        Me.CheckBox_AIMPKassenbuch.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox_AIMPKassenbuch.TabIndex = 70
        Me.CheckBox_AIMPKassenbuch.Text = "Kassenbuch"
        Me.CheckBox_AIMPKassenbuch.UseVisualStyleBackColor = True
        '
        'lbl_importausgabe
        '
        Me.lbl_importausgabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_importausgabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_importausgabe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_importausgabe.Location = New System.Drawing.Point(8, 124)
        Me.lbl_importausgabe.Name = "lbl_importausgabe"
        Me.lbl_importausgabe.Padding = New System.Windows.Forms.Padding(5)
        Me.lbl_importausgabe.Size = New System.Drawing.Size(968, 81)
        Me.lbl_importausgabe.TabIndex = 69
        '
        'checkbox_AIMPGlobal
        '
        Me.checkbox_AIMPGlobal.AutoSize = True
        Me.checkbox_AIMPGlobal.Enabled = False
        Me.checkbox_AIMPGlobal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_AIMPGlobal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_AIMPGlobal.Location = New System.Drawing.Point(610, 98)
        Me.checkbox_AIMPGlobal.Name = "checkbox_AIMPGlobal"
        Me.checkbox_AIMPGlobal.Size = New System.Drawing.Size(86, 17)
        Me.checkbox_AIMPGlobal.TabIndex = 67
        Me.checkbox_AIMPGlobal.Text = "Einstellungen"
        Me.checkbox_AIMPGlobal.UseVisualStyleBackColor = True
        '
        'ProgressBar_ImportVonAuftrag
        '
        Me.ProgressBar_ImportVonAuftrag.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar_ImportVonAuftrag.Location = New System.Drawing.Point(8, 205)
        Me.ProgressBar_ImportVonAuftrag.Name = "ProgressBar_ImportVonAuftrag"
        Me.ProgressBar_ImportVonAuftrag.Size = New System.Drawing.Size(968, 14)
        Me.ProgressBar_ImportVonAuftrag.TabIndex = 65
        Me.ProgressBar_ImportVonAuftrag.Value = 40
        Me.ProgressBar_ImportVonAuftrag.Visible = False
        '
        'CheckBox_AIMPscans
        '
        Me.CheckBox_AIMPscans.AutoSize = True
        Me.CheckBox_AIMPscans.Enabled = False
        Me.CheckBox_AIMPscans.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AIMPscans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AIMPscans.Location = New System.Drawing.Point(610, 81)
        Me.CheckBox_AIMPscans.Name = "CheckBox_AIMPscans"
        Me.CheckBox_AIMPscans.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox_AIMPscans.TabIndex = 50
        Me.CheckBox_AIMPscans.Text = "Dokumentenscans"
        Me.CheckBox_AIMPscans.UseVisualStyleBackColor = True
        '
        'lbl_waehlensie
        '
        Me.lbl_waehlensie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_waehlensie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_waehlensie.Location = New System.Drawing.Point(238, 83)
        Me.lbl_waehlensie.Name = "lbl_waehlensie"
        Me.lbl_waehlensie.Size = New System.Drawing.Size(77, 31)
        Me.lbl_waehlensie.TabIndex = 49
        Me.lbl_waehlensie.Text = "Datensätze wählen:"
        '
        'checkbox_AIMPProduktbilder
        '
        Me.checkbox_AIMPProduktbilder.AutoSize = True
        Me.checkbox_AIMPProduktbilder.Enabled = False
        Me.checkbox_AIMPProduktbilder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_AIMPProduktbilder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_AIMPProduktbilder.Location = New System.Drawing.Point(735, 97)
        Me.checkbox_AIMPProduktbilder.Name = "checkbox_AIMPProduktbilder"
        Me.checkbox_AIMPProduktbilder.Size = New System.Drawing.Size(85, 17)
        Me.checkbox_AIMPProduktbilder.TabIndex = 25
        Me.checkbox_AIMPProduktbilder.Text = "Produktbilder"
        Me.checkbox_AIMPProduktbilder.UseVisualStyleBackColor = True
        '
        'checkbox_AIMPAuftraege
        '
        Me.checkbox_AIMPAuftraege.AutoSize = True
        Me.checkbox_AIMPAuftraege.BackColor = System.Drawing.Color.White
        Me.checkbox_AIMPAuftraege.Enabled = False
        Me.checkbox_AIMPAuftraege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_AIMPAuftraege.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_AIMPAuftraege.Location = New System.Drawing.Point(329, 81)
        Me.checkbox_AIMPAuftraege.Name = "checkbox_AIMPAuftraege"
        Me.checkbox_AIMPAuftraege.Size = New System.Drawing.Size(63, 17)
        Me.checkbox_AIMPAuftraege.TabIndex = 24
        Me.checkbox_AIMPAuftraege.Text = "Aufträge"
        Me.checkbox_AIMPAuftraege.UseVisualStyleBackColor = False
        '
        'checkbox_AIMPKunden
        '
        Me.checkbox_AIMPKunden.AutoSize = True
        Me.checkbox_AIMPKunden.Enabled = False
        Me.checkbox_AIMPKunden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_AIMPKunden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_AIMPKunden.Location = New System.Drawing.Point(329, 97)
        Me.checkbox_AIMPKunden.Name = "checkbox_AIMPKunden"
        Me.checkbox_AIMPKunden.Size = New System.Drawing.Size(60, 17)
        Me.checkbox_AIMPKunden.TabIndex = 23
        Me.checkbox_AIMPKunden.Text = "Kunden"
        Me.checkbox_AIMPKunden.UseVisualStyleBackColor = True
        '
        'checkbox_AIMPArtikel
        '
        Me.checkbox_AIMPArtikel.AutoSize = True
        Me.checkbox_AIMPArtikel.Enabled = False
        Me.checkbox_AIMPArtikel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_AIMPArtikel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_AIMPArtikel.Location = New System.Drawing.Point(410, 97)
        Me.checkbox_AIMPArtikel.Name = "checkbox_AIMPArtikel"
        Me.checkbox_AIMPArtikel.Size = New System.Drawing.Size(52, 17)
        Me.checkbox_AIMPArtikel.TabIndex = 22
        Me.checkbox_AIMPArtikel.Text = "Artikel"
        Me.checkbox_AIMPArtikel.UseVisualStyleBackColor = True
        '
        'btn_BAOrdnerSuchen
        '
        Me.btn_BAOrdnerSuchen.BackColor = System.Drawing.Color.White
        Me.btn_BAOrdnerSuchen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_BAOrdnerSuchen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_BAOrdnerSuchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BAOrdnerSuchen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_BAOrdnerSuchen.Location = New System.Drawing.Point(8, 81)
        Me.btn_BAOrdnerSuchen.Name = "btn_BAOrdnerSuchen"
        Me.btn_BAOrdnerSuchen.Size = New System.Drawing.Size(212, 33)
        Me.btn_BAOrdnerSuchen.TabIndex = 21
        Me.btn_BAOrdnerSuchen.Text = "TorleVia Auftrag Daten suchen ..."
        Me.btn_BAOrdnerSuchen.UseVisualStyleBackColor = False
        '
        'btn_BAimportstarten
        '
        Me.btn_BAimportstarten.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_BAimportstarten.Enabled = False
        Me.btn_BAimportstarten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_BAimportstarten.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_BAimportstarten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BAimportstarten.ForeColor = System.Drawing.Color.White
        Me.btn_BAimportstarten.Location = New System.Drawing.Point(858, 83)
        Me.btn_BAimportstarten.Name = "btn_BAimportstarten"
        Me.btn_BAimportstarten.Size = New System.Drawing.Size(118, 33)
        Me.btn_BAimportstarten.TabIndex = 12
        Me.btn_BAimportstarten.Text = "Import starten"
        Me.btn_BAimportstarten.UseVisualStyleBackColor = False
        '
        'lbl_Panel1Untertitel
        '
        Me.lbl_Panel1Untertitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel1Untertitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel1Untertitel.Location = New System.Drawing.Point(5, 38)
        Me.lbl_Panel1Untertitel.Name = "lbl_Panel1Untertitel"
        Me.lbl_Panel1Untertitel.Size = New System.Drawing.Size(971, 38)
        Me.lbl_Panel1Untertitel.TabIndex = 1
        Me.lbl_Panel1Untertitel.Text = resources.GetString("lbl_Panel1Untertitel.Text")
        '
        'lbl_Panel1Titel
        '
        Me.lbl_Panel1Titel.AutoSize = True
        Me.lbl_Panel1Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel1Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel1Titel.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Panel1Titel.Name = "lbl_Panel1Titel"
        Me.lbl_Panel1Titel.Size = New System.Drawing.Size(480, 31)
        Me.lbl_Panel1Titel.TabIndex = 0
        Me.lbl_Panel1Titel.Text = "Import aus TorleVia Auftrag Professionell"
        '
        'btn_sonstiges
        '
        Me.btn_sonstiges.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_sonstiges.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_sonstiges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_sonstiges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_sonstiges.ForeColor = System.Drawing.Color.Gray
        Me.btn_sonstiges.Location = New System.Drawing.Point(0, 162)
        Me.btn_sonstiges.Name = "btn_sonstiges"
        Me.btn_sonstiges.Size = New System.Drawing.Size(197, 49)
        Me.btn_sonstiges.TabIndex = 78
        Me.btn_sonstiges.Text = "   GRUNDEINSTELLUNGEN"
        Me.btn_sonstiges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_sonstiges.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_sonstiges, "Grundeinstellungen")
        Me.btn_sonstiges.UseVisualStyleBackColor = False
        '
        'Panel_Grundeinstellungen
        '
        Me.Panel_Grundeinstellungen.AutoScroll = True
        Me.Panel_Grundeinstellungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_Grundeinstellungen.Controls.Add(Me.Panel_Datenpfad)
        Me.Panel_Grundeinstellungen.Controls.Add(Me.panel_Offlinemodus)
        Me.Panel_Grundeinstellungen.Controls.Add(Me.Panel_Textbausteine)
        Me.Panel_Grundeinstellungen.Controls.Add(Me.Panel_Zahlungsbedingungen)
        Me.Panel_Grundeinstellungen.Controls.Add(Me.Panel_Scanvorschau)
        Me.Panel_Grundeinstellungen.Controls.Add(Me.Panel_Dokumentenerfassung)
        Me.Panel_Grundeinstellungen.Controls.Add(Me.Panel_Netzwerkspeedtest)
        Me.Panel_Grundeinstellungen.Location = New System.Drawing.Point(1352, 82)
        Me.Panel_Grundeinstellungen.Name = "Panel_Grundeinstellungen"
        Me.Panel_Grundeinstellungen.Size = New System.Drawing.Size(147, 658)
        Me.Panel_Grundeinstellungen.TabIndex = 91
        Me.Panel_Grundeinstellungen.Visible = False
        '
        'Panel_Datenpfad
        '
        Me.Panel_Datenpfad.BackColor = System.Drawing.Color.White
        Me.Panel_Datenpfad.Controls.Add(Me.CheckBox_Datenpfad)
        Me.Panel_Datenpfad.Controls.Add(Me.Label85)
        Me.Panel_Datenpfad.Controls.Add(Me.btn_NetzwerkpfadAendern)
        Me.Panel_Datenpfad.Controls.Add(Me.TextBox_NetzwerkPfad)
        Me.Panel_Datenpfad.Controls.Add(Me.Label49)
        Me.Panel_Datenpfad.Controls.Add(Me.Label88)
        Me.Panel_Datenpfad.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Datenpfad.Name = "Panel_Datenpfad"
        Me.Panel_Datenpfad.Size = New System.Drawing.Size(649, 109)
        Me.Panel_Datenpfad.TabIndex = 255
        '
        'CheckBox_Datenpfad
        '
        Me.CheckBox_Datenpfad.AutoSize = True
        Me.CheckBox_Datenpfad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Datenpfad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Datenpfad.Location = New System.Drawing.Point(476, 23)
        Me.CheckBox_Datenpfad.Name = "CheckBox_Datenpfad"
        Me.CheckBox_Datenpfad.Size = New System.Drawing.Size(153, 17)
        Me.CheckBox_Datenpfad.TabIndex = 284
        Me.CheckBox_Datenpfad.Text = "Datenpfad = Programmpfad"
        Me.CheckBox_Datenpfad.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Gray
        Me.Label85.Location = New System.Drawing.Point(12, 10)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(140, 31)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Datenpfad"
        '
        'btn_NetzwerkpfadAendern
        '
        Me.btn_NetzwerkpfadAendern.BackColor = System.Drawing.Color.White
        Me.btn_NetzwerkpfadAendern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NetzwerkpfadAendern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NetzwerkpfadAendern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NetzwerkpfadAendern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NetzwerkpfadAendern.Location = New System.Drawing.Point(499, 68)
        Me.btn_NetzwerkpfadAendern.Name = "btn_NetzwerkpfadAendern"
        Me.btn_NetzwerkpfadAendern.Size = New System.Drawing.Size(130, 26)
        Me.btn_NetzwerkpfadAendern.TabIndex = 283
        Me.btn_NetzwerkpfadAendern.Text = "Pfad ändern"
        Me.btn_NetzwerkpfadAendern.UseVisualStyleBackColor = False
        '
        'TextBox_NetzwerkPfad
        '
        Me.TextBox_NetzwerkPfad.Location = New System.Drawing.Point(86, 72)
        Me.TextBox_NetzwerkPfad.Name = "TextBox_NetzwerkPfad"
        Me.TextBox_NetzwerkPfad.Size = New System.Drawing.Size(399, 20)
        Me.TextBox_NetzwerkPfad.TabIndex = 75
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Gray
        Me.Label49.Location = New System.Drawing.Point(16, 75)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(60, 13)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "Datenpfad:"
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Gray
        Me.Label88.Location = New System.Drawing.Point(15, 47)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(470, 20)
        Me.Label88.TabIndex = 15
        Me.Label88.Text = "Geben Sie den Ort der Daten im Netzwerk oder lokal auf Ihrem Computer an"
        '
        'panel_Offlinemodus
        '
        Me.panel_Offlinemodus.BackColor = System.Drawing.Color.White
        Me.panel_Offlinemodus.Controls.Add(Me.ProgressBar_offlinemodus)
        Me.panel_Offlinemodus.Controls.Add(Me.btn_offlinemodus)
        Me.panel_Offlinemodus.Controls.Add(Me.Label50)
        Me.panel_Offlinemodus.Controls.Add(Me.Label51)
        Me.panel_Offlinemodus.Location = New System.Drawing.Point(671, 488)
        Me.panel_Offlinemodus.Name = "panel_Offlinemodus"
        Me.panel_Offlinemodus.Size = New System.Drawing.Size(354, 159)
        Me.panel_Offlinemodus.TabIndex = 25
        '
        'ProgressBar_offlinemodus
        '
        Me.ProgressBar_offlinemodus.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar_offlinemodus.Location = New System.Drawing.Point(19, 133)
        Me.ProgressBar_offlinemodus.Name = "ProgressBar_offlinemodus"
        Me.ProgressBar_offlinemodus.Size = New System.Drawing.Size(310, 10)
        Me.ProgressBar_offlinemodus.TabIndex = 129
        Me.ProgressBar_offlinemodus.Value = 40
        Me.ProgressBar_offlinemodus.Visible = False
        '
        'btn_offlinemodus
        '
        Me.btn_offlinemodus.BackColor = System.Drawing.Color.White
        Me.btn_offlinemodus.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_offlinemodus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_offlinemodus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_offlinemodus.ForeColor = System.Drawing.Color.Silver
        Me.btn_offlinemodus.Image = My.Resources.Resources.button_aus_grau
        Me.btn_offlinemodus.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_offlinemodus.Location = New System.Drawing.Point(19, 95)
        Me.btn_offlinemodus.Name = "btn_offlinemodus"
        Me.btn_offlinemodus.Size = New System.Drawing.Size(310, 33)
        Me.btn_offlinemodus.TabIndex = 128
        Me.btn_offlinemodus.Text = "  Offline Modus"
        Me.btn_offlinemodus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_offlinemodus.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Gray
        Me.Label50.Location = New System.Drawing.Point(13, 8)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(181, 31)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Offline Modus"
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Gray
        Me.Label51.Location = New System.Drawing.Point(16, 48)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(323, 38)
        Me.Label51.TabIndex = 15
        Me.Label51.Text = "Arbeiten Sie vorübergehend unabhängig vom Firmennetzwerk um auf wichtige Daten le" & _
    "send zuzugreifen"
        '
        'Panel_Textbausteine
        '
        Me.Panel_Textbausteine.BackColor = System.Drawing.Color.White
        Me.Panel_Textbausteine.Controls.Add(Me.TextBox_TextbausteineLangtext)
        Me.Panel_Textbausteine.Controls.Add(Me.Label90)
        Me.Panel_Textbausteine.Controls.Add(Me.btn_TextbausteineNeu)
        Me.Panel_Textbausteine.Controls.Add(Me.btn_textbausteineLoeschen)
        Me.Panel_Textbausteine.Controls.Add(Me.TextBox_TextbausteineKurztext)
        Me.Panel_Textbausteine.Controls.Add(Me.btn_TextbausteineSpeichern)
        Me.Panel_Textbausteine.Controls.Add(Me.Label91)
        Me.Panel_Textbausteine.Controls.Add(Me.Panel_Rundumtextbausteine)
        Me.Panel_Textbausteine.Controls.Add(Me.Label93)
        Me.Panel_Textbausteine.Controls.Add(Me.btn_OSKonfigurationErstellen)
        Me.Panel_Textbausteine.Location = New System.Drawing.Point(0, 373)
        Me.Panel_Textbausteine.Name = "Panel_Textbausteine"
        Me.Panel_Textbausteine.Size = New System.Drawing.Size(648, 274)
        Me.Panel_Textbausteine.TabIndex = 256
        '
        'TextBox_TextbausteineLangtext
        '
        Me.TextBox_TextbausteineLangtext.Location = New System.Drawing.Point(122, 195)
        Me.TextBox_TextbausteineLangtext.Multiline = True
        Me.TextBox_TextbausteineLangtext.Name = "TextBox_TextbausteineLangtext"
        Me.TextBox_TextbausteineLangtext.Size = New System.Drawing.Size(507, 62)
        Me.TextBox_TextbausteineLangtext.TabIndex = 81
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Gray
        Me.Label90.Location = New System.Drawing.Point(16, 199)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(51, 13)
        Me.Label90.TabIndex = 80
        Me.Label90.Text = "Langtext:"
        '
        'btn_TextbausteineNeu
        '
        Me.btn_TextbausteineNeu.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_TextbausteineNeu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_TextbausteineNeu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_TextbausteineNeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextbausteineNeu.ForeColor = System.Drawing.Color.White
        Me.btn_TextbausteineNeu.Location = New System.Drawing.Point(464, 165)
        Me.btn_TextbausteineNeu.Name = "btn_TextbausteineNeu"
        Me.btn_TextbausteineNeu.Size = New System.Drawing.Size(43, 26)
        Me.btn_TextbausteineNeu.TabIndex = 79
        Me.btn_TextbausteineNeu.Text = "neu"
        Me.btn_TextbausteineNeu.UseVisualStyleBackColor = False
        '
        'btn_textbausteineLoeschen
        '
        Me.btn_textbausteineLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_textbausteineLoeschen.Enabled = False
        Me.btn_textbausteineLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_textbausteineLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_textbausteineLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_textbausteineLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_textbausteineLoeschen.Image = My.Resources.Resources.abbruch
        Me.btn_textbausteineLoeschen.Location = New System.Drawing.Point(597, 165)
        Me.btn_textbausteineLoeschen.Name = "btn_textbausteineLoeschen"
        Me.btn_textbausteineLoeschen.Size = New System.Drawing.Size(32, 26)
        Me.btn_textbausteineLoeschen.TabIndex = 77
        Me.btn_textbausteineLoeschen.UseVisualStyleBackColor = False
        '
        'TextBox_TextbausteineKurztext
        '
        Me.TextBox_TextbausteineKurztext.Location = New System.Drawing.Point(122, 169)
        Me.TextBox_TextbausteineKurztext.Name = "TextBox_TextbausteineKurztext"
        Me.TextBox_TextbausteineKurztext.Size = New System.Drawing.Size(335, 20)
        Me.TextBox_TextbausteineKurztext.TabIndex = 73
        '
        'btn_TextbausteineSpeichern
        '
        Me.btn_TextbausteineSpeichern.BackColor = System.Drawing.Color.White
        Me.btn_TextbausteineSpeichern.Enabled = False
        Me.btn_TextbausteineSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_TextbausteineSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_TextbausteineSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TextbausteineSpeichern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_TextbausteineSpeichern.Location = New System.Drawing.Point(513, 165)
        Me.btn_TextbausteineSpeichern.Name = "btn_TextbausteineSpeichern"
        Me.btn_TextbausteineSpeichern.Size = New System.Drawing.Size(79, 26)
        Me.btn_TextbausteineSpeichern.TabIndex = 65
        Me.btn_TextbausteineSpeichern.Text = "speichern"
        Me.btn_TextbausteineSpeichern.UseVisualStyleBackColor = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Gray
        Me.Label91.Location = New System.Drawing.Point(16, 173)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(92, 13)
        Me.Label91.TabIndex = 62
        Me.Label91.Text = "Kurzbezeichnung:"
        '
        'Panel_Rundumtextbausteine
        '
        Me.Panel_Rundumtextbausteine.BackColor = System.Drawing.Color.White
        Me.Panel_Rundumtextbausteine.Controls.Add(Me.ListView_Textbausteine)
        Me.Panel_Rundumtextbausteine.Location = New System.Drawing.Point(18, 70)
        Me.Panel_Rundumtextbausteine.Name = "Panel_Rundumtextbausteine"
        Me.Panel_Rundumtextbausteine.Size = New System.Drawing.Size(611, 80)
        Me.Panel_Rundumtextbausteine.TabIndex = 59
        '
        'ListView_Textbausteine
        '
        Me.ListView_Textbausteine.BackColor = System.Drawing.Color.White
        Me.ListView_Textbausteine.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Textbausteine.FullRowSelect = True
        Me.ListView_Textbausteine.GridLines = True
        Me.ListView_Textbausteine.HideSelection = False
        Me.ListView_Textbausteine.Location = New System.Drawing.Point(18, 11)
        Me.ListView_Textbausteine.Name = "ListView_Textbausteine"
        Me.ListView_Textbausteine.ShowItemToolTips = True
        Me.ListView_Textbausteine.Size = New System.Drawing.Size(244, 38)
        Me.ListView_Textbausteine.TabIndex = 35
        Me.ListView_Textbausteine.TabStop = False
        Me.ListView_Textbausteine.UseCompatibleStateImageBehavior = False
        Me.ListView_Textbausteine.View = System.Windows.Forms.View.Details
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Gray
        Me.Label93.Location = New System.Drawing.Point(12, 9)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(362, 31)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "Textbausteine / Schlusstexte"
        '
        'btn_OSKonfigurationErstellen
        '
        Me.btn_OSKonfigurationErstellen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OSKonfigurationErstellen.ForeColor = System.Drawing.Color.Gray
        Me.btn_OSKonfigurationErstellen.Location = New System.Drawing.Point(15, 46)
        Me.btn_OSKonfigurationErstellen.Name = "btn_OSKonfigurationErstellen"
        Me.btn_OSKonfigurationErstellen.Size = New System.Drawing.Size(358, 20)
        Me.btn_OSKonfigurationErstellen.TabIndex = 15
        Me.btn_OSKonfigurationErstellen.Text = "Bearbeiten Sie hier öfter benötigte, vorgefertigte Texte"
        '
        'Panel_Zahlungsbedingungen
        '
        Me.Panel_Zahlungsbedingungen.BackColor = System.Drawing.Color.White
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.TextBox_ZahlungsbedingungLang)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.Label89)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.btn_ZahlungsbedingungNeu)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.btn_ZahlungsbedingungLoeschen)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.TextBox_ZahlungsbedingungKurz)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.btn_ZahlungsbedingungSpeichern)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.Label77)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.Panel_rundumZahlungsbedingungen)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.Label86)
        Me.Panel_Zahlungsbedingungen.Controls.Add(Me.Label87)
        Me.Panel_Zahlungsbedingungen.Location = New System.Drawing.Point(0, 129)
        Me.Panel_Zahlungsbedingungen.Name = "Panel_Zahlungsbedingungen"
        Me.Panel_Zahlungsbedingungen.Size = New System.Drawing.Size(648, 222)
        Me.Panel_Zahlungsbedingungen.TabIndex = 254
        '
        'TextBox_ZahlungsbedingungLang
        '
        Me.TextBox_ZahlungsbedingungLang.Location = New System.Drawing.Point(122, 189)
        Me.TextBox_ZahlungsbedingungLang.Name = "TextBox_ZahlungsbedingungLang"
        Me.TextBox_ZahlungsbedingungLang.Size = New System.Drawing.Size(507, 20)
        Me.TextBox_ZahlungsbedingungLang.TabIndex = 81
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Gray
        Me.Label89.Location = New System.Drawing.Point(16, 193)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(51, 13)
        Me.Label89.TabIndex = 80
        Me.Label89.Text = "Langtext:"
        '
        'btn_ZahlungsbedingungNeu
        '
        Me.btn_ZahlungsbedingungNeu.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_ZahlungsbedingungNeu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_ZahlungsbedingungNeu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ZahlungsbedingungNeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ZahlungsbedingungNeu.ForeColor = System.Drawing.Color.White
        Me.btn_ZahlungsbedingungNeu.Location = New System.Drawing.Point(464, 159)
        Me.btn_ZahlungsbedingungNeu.Name = "btn_ZahlungsbedingungNeu"
        Me.btn_ZahlungsbedingungNeu.Size = New System.Drawing.Size(43, 26)
        Me.btn_ZahlungsbedingungNeu.TabIndex = 79
        Me.btn_ZahlungsbedingungNeu.Text = "neu"
        Me.btn_ZahlungsbedingungNeu.UseVisualStyleBackColor = False
        '
        'btn_ZahlungsbedingungLoeschen
        '
        Me.btn_ZahlungsbedingungLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_ZahlungsbedingungLoeschen.Enabled = False
        Me.btn_ZahlungsbedingungLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_ZahlungsbedingungLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ZahlungsbedingungLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ZahlungsbedingungLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_ZahlungsbedingungLoeschen.Image = My.Resources.Resources.abbruch
        Me.btn_ZahlungsbedingungLoeschen.Location = New System.Drawing.Point(597, 159)
        Me.btn_ZahlungsbedingungLoeschen.Name = "btn_ZahlungsbedingungLoeschen"
        Me.btn_ZahlungsbedingungLoeschen.Size = New System.Drawing.Size(32, 26)
        Me.btn_ZahlungsbedingungLoeschen.TabIndex = 77
        Me.btn_ZahlungsbedingungLoeschen.UseVisualStyleBackColor = False
        '
        'TextBox_ZahlungsbedingungKurz
        '
        Me.TextBox_ZahlungsbedingungKurz.Location = New System.Drawing.Point(122, 163)
        Me.TextBox_ZahlungsbedingungKurz.Name = "TextBox_ZahlungsbedingungKurz"
        Me.TextBox_ZahlungsbedingungKurz.Size = New System.Drawing.Size(335, 20)
        Me.TextBox_ZahlungsbedingungKurz.TabIndex = 73
        '
        'btn_ZahlungsbedingungSpeichern
        '
        Me.btn_ZahlungsbedingungSpeichern.BackColor = System.Drawing.Color.White
        Me.btn_ZahlungsbedingungSpeichern.Enabled = False
        Me.btn_ZahlungsbedingungSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZahlungsbedingungSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ZahlungsbedingungSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ZahlungsbedingungSpeichern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZahlungsbedingungSpeichern.Location = New System.Drawing.Point(513, 159)
        Me.btn_ZahlungsbedingungSpeichern.Name = "btn_ZahlungsbedingungSpeichern"
        Me.btn_ZahlungsbedingungSpeichern.Size = New System.Drawing.Size(79, 26)
        Me.btn_ZahlungsbedingungSpeichern.TabIndex = 65
        Me.btn_ZahlungsbedingungSpeichern.Text = "speichern"
        Me.btn_ZahlungsbedingungSpeichern.UseVisualStyleBackColor = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Gray
        Me.Label77.Location = New System.Drawing.Point(16, 167)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(92, 13)
        Me.Label77.TabIndex = 62
        Me.Label77.Text = "Kurzbezeichnung:"
        '
        'Panel_rundumZahlungsbedingungen
        '
        Me.Panel_rundumZahlungsbedingungen.BackColor = System.Drawing.Color.White
        Me.Panel_rundumZahlungsbedingungen.Controls.Add(Me.ListView_Zahlungsbedingungen)
        Me.Panel_rundumZahlungsbedingungen.Location = New System.Drawing.Point(18, 70)
        Me.Panel_rundumZahlungsbedingungen.Name = "Panel_rundumZahlungsbedingungen"
        Me.Panel_rundumZahlungsbedingungen.Size = New System.Drawing.Size(611, 80)
        Me.Panel_rundumZahlungsbedingungen.TabIndex = 59
        '
        'ListView_Zahlungsbedingungen
        '
        Me.ListView_Zahlungsbedingungen.BackColor = System.Drawing.Color.White
        Me.ListView_Zahlungsbedingungen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Zahlungsbedingungen.FullRowSelect = True
        Me.ListView_Zahlungsbedingungen.GridLines = True
        Me.ListView_Zahlungsbedingungen.HideSelection = False
        Me.ListView_Zahlungsbedingungen.Location = New System.Drawing.Point(26, 21)
        Me.ListView_Zahlungsbedingungen.Name = "ListView_Zahlungsbedingungen"
        Me.ListView_Zahlungsbedingungen.ShowItemToolTips = True
        Me.ListView_Zahlungsbedingungen.Size = New System.Drawing.Size(244, 43)
        Me.ListView_Zahlungsbedingungen.TabIndex = 35
        Me.ListView_Zahlungsbedingungen.TabStop = False
        Me.ListView_Zahlungsbedingungen.UseCompatibleStateImageBehavior = False
        Me.ListView_Zahlungsbedingungen.View = System.Windows.Forms.View.Details
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Gray
        Me.Label86.Location = New System.Drawing.Point(12, 9)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(282, 31)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Zahlungsbedingungen"
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Gray
        Me.Label87.Location = New System.Drawing.Point(15, 46)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(358, 20)
        Me.Label87.TabIndex = 15
        Me.Label87.Text = "Bearbeiten Sie die Liste der Zahlungsbedingungen"
        '
        'Panel_Scanvorschau
        '
        Me.Panel_Scanvorschau.BackColor = System.Drawing.Color.White
        Me.Panel_Scanvorschau.Controls.Add(Me.lbl_ScanvorschauInfo)
        Me.Panel_Scanvorschau.Controls.Add(Me.btn_Scanvorschauschliessen)
        Me.Panel_Scanvorschau.Controls.Add(Me.PictureBox_Scanvorschau)
        Me.Panel_Scanvorschau.Location = New System.Drawing.Point(655, 14)
        Me.Panel_Scanvorschau.Name = "Panel_Scanvorschau"
        Me.Panel_Scanvorschau.Size = New System.Drawing.Size(68, 83)
        Me.Panel_Scanvorschau.TabIndex = 253
        Me.Panel_Scanvorschau.Visible = False
        '
        'lbl_ScanvorschauInfo
        '
        Me.lbl_ScanvorschauInfo.AutoSize = True
        Me.lbl_ScanvorschauInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ScanvorschauInfo.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ScanvorschauInfo.Location = New System.Drawing.Point(6, 426)
        Me.lbl_ScanvorschauInfo.Name = "lbl_ScanvorschauInfo"
        Me.lbl_ScanvorschauInfo.Size = New System.Drawing.Size(93, 13)
        Me.lbl_ScanvorschauInfo.TabIndex = 284
        Me.lbl_ScanvorschauInfo.Text = "1.234 kb 800x600"
        '
        'btn_Scanvorschauschliessen
        '
        Me.btn_Scanvorschauschliessen.BackColor = System.Drawing.Color.White
        Me.btn_Scanvorschauschliessen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Scanvorschauschliessen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Scanvorschauschliessen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Scanvorschauschliessen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Scanvorschauschliessen.Location = New System.Drawing.Point(171, 419)
        Me.btn_Scanvorschauschliessen.Name = "btn_Scanvorschauschliessen"
        Me.btn_Scanvorschauschliessen.Size = New System.Drawing.Size(130, 26)
        Me.btn_Scanvorschauschliessen.TabIndex = 283
        Me.btn_Scanvorschauschliessen.Text = "Schließen"
        Me.btn_Scanvorschauschliessen.UseVisualStyleBackColor = False
        '
        'PictureBox_Scanvorschau
        '
        Me.PictureBox_Scanvorschau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Scanvorschau.InitialImage = Nothing
        Me.PictureBox_Scanvorschau.Location = New System.Drawing.Point(6, 7)
        Me.PictureBox_Scanvorschau.Name = "PictureBox_Scanvorschau"
        Me.PictureBox_Scanvorschau.Size = New System.Drawing.Size(295, 407)
        Me.PictureBox_Scanvorschau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Scanvorschau.TabIndex = 252
        Me.PictureBox_Scanvorschau.TabStop = False
        '
        'Panel_Dokumentenerfassung
        '
        Me.Panel_Dokumentenerfassung.BackColor = System.Drawing.Color.White
        Me.Panel_Dokumentenerfassung.Controls.Add(Me.btn_Scantest)
    End Sub

End Class
