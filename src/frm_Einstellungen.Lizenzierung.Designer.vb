Partial Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Button_ZANeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ZANeu.ForeColor = System.Drawing.Color.White
        Me.Button_ZANeu.Location = New System.Drawing.Point(714, 243)
        Me.Button_ZANeu.Name = "Button_ZANeu"
        Me.Button_ZANeu.Size = New System.Drawing.Size(94, 26)
        Me.Button_ZANeu.TabIndex = 316
        Me.Button_ZANeu.Text = "neu"
        Me.Button_ZANeu.UseVisualStyleBackColor = False
        '
        'Button_ZA_Loeschen
        '
        Me.Button_ZA_Loeschen.BackColor = System.Drawing.Color.White
        Me.Button_ZA_Loeschen.Enabled = False
        Me.Button_ZA_Loeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.Button_ZA_Loeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_ZA_Loeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ZA_Loeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.Button_ZA_Loeschen.Image = My.Resources.Resources.abbruch
        Me.Button_ZA_Loeschen.Location = New System.Drawing.Point(910, 243)
        Me.Button_ZA_Loeschen.Name = "Button_ZA_Loeschen"
        Me.Button_ZA_Loeschen.Size = New System.Drawing.Size(70, 26)
        Me.Button_ZA_Loeschen.TabIndex = 315
        Me.Button_ZA_Loeschen.UseVisualStyleBackColor = False
        '
        'TextBox_ZABezeichnung
        '
        Me.TextBox_ZABezeichnung.Location = New System.Drawing.Point(787, 84)
        Me.TextBox_ZABezeichnung.MaxLength = 256
        Me.TextBox_ZABezeichnung.Name = "TextBox_ZABezeichnung"
        Me.TextBox_ZABezeichnung.Size = New System.Drawing.Size(192, 20)
        Me.TextBox_ZABezeichnung.TabIndex = 314
        '
        'Button_ZASpeichern
        '
        Me.Button_ZASpeichern.BackColor = System.Drawing.Color.White
        Me.Button_ZASpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_ZASpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_ZASpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ZASpeichern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_ZASpeichern.Location = New System.Drawing.Point(813, 243)
        Me.Button_ZASpeichern.Name = "Button_ZASpeichern"
        Me.Button_ZASpeichern.Size = New System.Drawing.Size(92, 26)
        Me.Button_ZASpeichern.TabIndex = 313
        Me.Button_ZASpeichern.Text = "speichern"
        Me.Button_ZASpeichern.UseVisualStyleBackColor = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Gray
        Me.Label63.Location = New System.Drawing.Point(710, 87)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(72, 13)
        Me.Label63.TabIndex = 312
        Me.Label63.Text = "Bezeichnung:"
        '
        'Panel_RundUmZahlartKonfig
        '
        Me.Panel_RundUmZahlartKonfig.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmZahlartKonfig.Controls.Add(Me.ListView_Zahlarten)
        Me.Panel_RundUmZahlartKonfig.Location = New System.Drawing.Point(22, 87)
        Me.Panel_RundUmZahlartKonfig.Name = "Panel_RundUmZahlartKonfig"
        Me.Panel_RundUmZahlartKonfig.Size = New System.Drawing.Size(664, 184)
        Me.Panel_RundUmZahlartKonfig.TabIndex = 62
        '
        'ListView_Zahlarten
        '
        Me.ListView_Zahlarten.BackColor = System.Drawing.Color.White
        Me.ListView_Zahlarten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Zahlarten.FullRowSelect = True
        Me.ListView_Zahlarten.GridLines = True
        Me.ListView_Zahlarten.HideSelection = False
        Me.ListView_Zahlarten.Location = New System.Drawing.Point(3, 2)
        Me.ListView_Zahlarten.Name = "ListView_Zahlarten"
        Me.ListView_Zahlarten.ShowItemToolTips = True
        Me.ListView_Zahlarten.Size = New System.Drawing.Size(658, 177)
        Me.ListView_Zahlarten.TabIndex = 35
        Me.ListView_Zahlarten.TabStop = False
        Me.ListView_Zahlarten.UseCompatibleStateImageBehavior = False
        Me.ListView_Zahlarten.View = System.Windows.Forms.View.Details
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(16, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(293, 31)
        Me.Label32.TabIndex = 60
        Me.Label32.Text = "Zahlarten konfigurieren"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(19, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(911, 20)
        Me.Label33.TabIndex = 61
        Me.Label33.Text = "Zahlarten aktivieren/deaktivieren, mit Fiskalfunktion und Kassenbuch verknüpfen u" &
    "nd unter Schnellverkauf anzeigen."
        '
        'Panel_Lizenzierung
        '
        Me.Panel_Lizenzierung.AutoScroll = True
        Me.Panel_Lizenzierung.BackColor = System.Drawing.Color.White
        Me.Panel_Lizenzierung.Controls.Add(Me.TextBox_MandantAktivierungscode)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label201)
        Me.Panel_Lizenzierung.Controls.Add(Me.Panel_Mandant)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_Mandantenanwenden)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label200)
        Me.Panel_Lizenzierung.Controls.Add(Me.lbl_MandantenfunktionTitel)
        Me.Panel_Lizenzierung.Controls.Add(Me.Panel40)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_DongleAktualisieren)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_Datenwartung)
        Me.Panel_Lizenzierung.Controls.Add(Me.ComboBox_ArchivierJahr)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label3)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_VerwaisteDatenLoeschen)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_AuftraegeArchivieren)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label186)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label189)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_allebuchunenloeschen)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_alledatenloeschen)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label193)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_Lizenzverlaengern)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_Updatedurchfuehren)
        Me.Panel_Lizenzierung.Controls.Add(Me.lbl_SNVersionsnummer)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label192)
        Me.Panel_Lizenzierung.Controls.Add(Me.lbl_SNGueltigkeitsdauer)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label190)
        Me.Panel_Lizenzierung.Controls.Add(Me.lbl_SNSN)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label143)
        Me.Panel_Lizenzierung.Controls.Add(Me.lbl_SN_Titel)
        Me.Panel_Lizenzierung.Controls.Add(Me.Panel38)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_LizenzAktivieren)
        Me.Panel_Lizenzierung.Controls.Add(Me.btn_Demoverwenden)
        Me.Panel_Lizenzierung.Controls.Add(Me.lbl_DongleNummer)
        Me.Panel_Lizenzierung.Controls.Add(Me.TextBox_SNTeil3)
        Me.Panel_Lizenzierung.Controls.Add(Me.TextBox_SNTeil2)
        Me.Panel_Lizenzierung.Controls.Add(Me.TextBox_SNTeil1)
        Me.Panel_Lizenzierung.Controls.Add(Me.Label183)
        Me.Panel_Lizenzierung.Controls.Add(Me.PictureBox10)
        Me.Panel_Lizenzierung.Controls.Add(Me.PictureBox11)
        Me.Panel_Lizenzierung.Location = New System.Drawing.Point(1980, 56)
        Me.Panel_Lizenzierung.Name = "Panel_Lizenzierung"
        Me.Panel_Lizenzierung.Size = New System.Drawing.Size(152, 671)
        Me.Panel_Lizenzierung.TabIndex = 83
        Me.Panel_Lizenzierung.Visible = False
        '
        'TextBox_MandantAktivierungscode
        '
        Me.TextBox_MandantAktivierungscode.Location = New System.Drawing.Point(820, 464)
        Me.TextBox_MandantAktivierungscode.Name = "TextBox_MandantAktivierungscode"
        Me.TextBox_MandantAktivierungscode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_MandantAktivierungscode.Size = New System.Drawing.Size(169, 20)
        Me.TextBox_MandantAktivierungscode.TabIndex = 389
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.Gray
        Me.Label201.Location = New System.Drawing.Point(668, 467)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(130, 13)
        Me.Label201.TabIndex = 388
        Me.Label201.Text = "Aktivierungscode (PSSN):"
        '
        'Panel_Mandant
        '
        Me.Panel_Mandant.Controls.Add(Me.ButtonMandant4Pfadaendern)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant4Pfad)
        Me.Panel_Mandant.Controls.Add(Me.Label208)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant4Name)
        Me.Panel_Mandant.Controls.Add(Me.Label209)
        Me.Panel_Mandant.Controls.Add(Me.CheckBox_Mandant4Aktiv)
        Me.Panel_Mandant.Controls.Add(Me.ButtonMandant3Pfadaendern)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant3Pfad)
        Me.Panel_Mandant.Controls.Add(Me.Label206)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant3Name)
        Me.Panel_Mandant.Controls.Add(Me.Label207)
        Me.Panel_Mandant.Controls.Add(Me.CheckBox_Mandant3Aktiv)
        Me.Panel_Mandant.Controls.Add(Me.ButtonMandant2Pfadaendern)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant2Pfad)
        Me.Panel_Mandant.Controls.Add(Me.Label204)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant2Name)
        Me.Panel_Mandant.Controls.Add(Me.Label205)
        Me.Panel_Mandant.Controls.Add(Me.CheckBox_Mandant2Aktiv)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant1Pfad)
        Me.Panel_Mandant.Controls.Add(Me.Label203)
        Me.Panel_Mandant.Controls.Add(Me.TextBox_Mandant1Name)
        Me.Panel_Mandant.Controls.Add(Me.Label202)
        Me.Panel_Mandant.Controls.Add(Me.CheckBox_Mandant1Aktiv)
        Me.Panel_Mandant.Controls.Add(Me.lbl_verwaistanzeige)
        Me.Panel_Mandant.Enabled = False
        Me.Panel_Mandant.Location = New System.Drawing.Point(23, 521)
        Me.Panel_Mandant.Name = "Panel_Mandant"
        Me.Panel_Mandant.Size = New System.Drawing.Size(977, 119)
        Me.Panel_Mandant.TabIndex = 387
        '
        'ButtonMandant4Pfadaendern
        '
        Me.ButtonMandant4Pfadaendern.BackColor = System.Drawing.Color.White
        Me.ButtonMandant4Pfadaendern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonMandant4Pfadaendern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMandant4Pfadaendern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMandant4Pfadaendern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonMandant4Pfadaendern.Location = New System.Drawing.Point(936, 89)
        Me.ButtonMandant4Pfadaendern.Name = "ButtonMandant4Pfadaendern"
        Me.ButtonMandant4Pfadaendern.Size = New System.Drawing.Size(30, 20)
        Me.ButtonMandant4Pfadaendern.TabIndex = 385
        Me.ButtonMandant4Pfadaendern.Text = "..."
        Me.ButtonMandant4Pfadaendern.UseVisualStyleBackColor = False
        '
        'TextBox_Mandant4Pfad
        '
        Me.TextBox_Mandant4Pfad.Location = New System.Drawing.Point(677, 89)
        Me.TextBox_Mandant4Pfad.Name = "TextBox_Mandant4Pfad"
        Me.TextBox_Mandant4Pfad.Size = New System.Drawing.Size(254, 20)
        Me.TextBox_Mandant4Pfad.TabIndex = 384
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.ForeColor = System.Drawing.Color.Gray
        Me.Label208.Location = New System.Drawing.Point(602, 92)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(69, 13)
        Me.Label208.TabIndex = 383
        Me.Label208.Text = "Datenordner:"
        '
        'TextBox_Mandant4Name
        '
        Me.TextBox_Mandant4Name.Location = New System.Drawing.Point(677, 65)
        Me.TextBox_Mandant4Name.MaxLength = 100
        Me.TextBox_Mandant4Name.Name = "TextBox_Mandant4Name"
        Me.TextBox_Mandant4Name.Size = New System.Drawing.Size(289, 20)
        Me.TextBox_Mandant4Name.TabIndex = 382
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.ForeColor = System.Drawing.Color.Gray
        Me.Label209.Location = New System.Drawing.Point(602, 68)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(72, 13)
        Me.Label209.TabIndex = 381
        Me.Label209.Text = "Bezeichnung:"
        '
        'CheckBox_Mandant4Aktiv
        '
        Me.CheckBox_Mandant4Aktiv.AutoSize = True
        Me.CheckBox_Mandant4Aktiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Mandant4Aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Mandant4Aktiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Mandant4Aktiv.Location = New System.Drawing.Point(508, 66)
        Me.CheckBox_Mandant4Aktiv.Name = "CheckBox_Mandant4Aktiv"
        Me.CheckBox_Mandant4Aktiv.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox_Mandant4Aktiv.TabIndex = 380
        Me.CheckBox_Mandant4Aktiv.Text = "Mandant 4"
        Me.CheckBox_Mandant4Aktiv.UseVisualStyleBackColor = True
        '
        'ButtonMandant3Pfadaendern
        '
        Me.ButtonMandant3Pfadaendern.BackColor = System.Drawing.Color.White
        Me.ButtonMandant3Pfadaendern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonMandant3Pfadaendern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMandant3Pfadaendern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMandant3Pfadaendern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonMandant3Pfadaendern.Location = New System.Drawing.Point(936, 32)
        Me.ButtonMandant3Pfadaendern.Name = "ButtonMandant3Pfadaendern"
        Me.ButtonMandant3Pfadaendern.Size = New System.Drawing.Size(30, 20)
        Me.ButtonMandant3Pfadaendern.TabIndex = 379
        Me.ButtonMandant3Pfadaendern.Text = "..."
        Me.ButtonMandant3Pfadaendern.UseVisualStyleBackColor = False
        '
        'TextBox_Mandant3Pfad
        '
        Me.TextBox_Mandant3Pfad.Location = New System.Drawing.Point(677, 32)
        Me.TextBox_Mandant3Pfad.Name = "TextBox_Mandant3Pfad"
        Me.TextBox_Mandant3Pfad.Size = New System.Drawing.Size(254, 20)
        Me.TextBox_Mandant3Pfad.TabIndex = 378
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.Gray
        Me.Label206.Location = New System.Drawing.Point(602, 35)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(69, 13)
        Me.Label206.TabIndex = 377
        Me.Label206.Text = "Datenordner:"
        '
        'TextBox_Mandant3Name
        '
        Me.TextBox_Mandant3Name.Location = New System.Drawing.Point(677, 8)
        Me.TextBox_Mandant3Name.MaxLength = 100
        Me.TextBox_Mandant3Name.Name = "TextBox_Mandant3Name"
        Me.TextBox_Mandant3Name.Size = New System.Drawing.Size(289, 20)
        Me.TextBox_Mandant3Name.TabIndex = 376
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.Gray
        Me.Label207.Location = New System.Drawing.Point(602, 11)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(72, 13)
        Me.Label207.TabIndex = 375
        Me.Label207.Text = "Bezeichnung:"
        '
        'CheckBox_Mandant3Aktiv
        '
        Me.CheckBox_Mandant3Aktiv.AutoSize = True
        Me.CheckBox_Mandant3Aktiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Mandant3Aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Mandant3Aktiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Mandant3Aktiv.Location = New System.Drawing.Point(508, 9)
        Me.CheckBox_Mandant3Aktiv.Name = "CheckBox_Mandant3Aktiv"
        Me.CheckBox_Mandant3Aktiv.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox_Mandant3Aktiv.TabIndex = 374
        Me.CheckBox_Mandant3Aktiv.Text = "Mandant 3"
        Me.CheckBox_Mandant3Aktiv.UseVisualStyleBackColor = True
        '
        'ButtonMandant2Pfadaendern
        '
        Me.ButtonMandant2Pfadaendern.BackColor = System.Drawing.Color.White
        Me.ButtonMandant2Pfadaendern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonMandant2Pfadaendern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMandant2Pfadaendern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMandant2Pfadaendern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonMandant2Pfadaendern.Location = New System.Drawing.Point(434, 88)
        Me.ButtonMandant2Pfadaendern.Name = "ButtonMandant2Pfadaendern"
        Me.ButtonMandant2Pfadaendern.Size = New System.Drawing.Size(30, 20)
        Me.ButtonMandant2Pfadaendern.TabIndex = 373
        Me.ButtonMandant2Pfadaendern.Text = "..."
        Me.ButtonMandant2Pfadaendern.UseVisualStyleBackColor = False
        '
        'TextBox_Mandant2Pfad
        '
        Me.TextBox_Mandant2Pfad.Location = New System.Drawing.Point(175, 88)
        Me.TextBox_Mandant2Pfad.Name = "TextBox_Mandant2Pfad"
        Me.TextBox_Mandant2Pfad.Size = New System.Drawing.Size(254, 20)
        Me.TextBox_Mandant2Pfad.TabIndex = 372
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.Gray
        Me.Label204.Location = New System.Drawing.Point(100, 91)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(69, 13)
        Me.Label204.TabIndex = 371
        Me.Label204.Text = "Datenordner:"
        '
        'TextBox_Mandant2Name
        '
        Me.TextBox_Mandant2Name.Location = New System.Drawing.Point(175, 64)
        Me.TextBox_Mandant2Name.MaxLength = 100
        Me.TextBox_Mandant2Name.Name = "TextBox_Mandant2Name"
        Me.TextBox_Mandant2Name.Size = New System.Drawing.Size(289, 20)
        Me.TextBox_Mandant2Name.TabIndex = 370
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.Gray
        Me.Label205.Location = New System.Drawing.Point(100, 67)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(72, 13)
        Me.Label205.TabIndex = 369
        Me.Label205.Text = "Bezeichnung:"
        '
        'CheckBox_Mandant2Aktiv
        '
        Me.CheckBox_Mandant2Aktiv.AutoSize = True
        Me.CheckBox_Mandant2Aktiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Mandant2Aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Mandant2Aktiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Mandant2Aktiv.Location = New System.Drawing.Point(6, 65)
        Me.CheckBox_Mandant2Aktiv.Name = "CheckBox_Mandant2Aktiv"
        Me.CheckBox_Mandant2Aktiv.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox_Mandant2Aktiv.TabIndex = 368
        Me.CheckBox_Mandant2Aktiv.Text = "Mandant 2"
        Me.CheckBox_Mandant2Aktiv.UseVisualStyleBackColor = True
        '
        'TextBox_Mandant1Pfad
        '
        Me.TextBox_Mandant1Pfad.Enabled = False
        Me.TextBox_Mandant1Pfad.Location = New System.Drawing.Point(175, 32)
        Me.TextBox_Mandant1Pfad.Name = "TextBox_Mandant1Pfad"
        Me.TextBox_Mandant1Pfad.Size = New System.Drawing.Size(289, 20)
        Me.TextBox_Mandant1Pfad.TabIndex = 366
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.Gray
        Me.Label203.Location = New System.Drawing.Point(100, 35)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(69, 13)
        Me.Label203.TabIndex = 365
        Me.Label203.Text = "Datenordner:"
        '
        'TextBox_Mandant1Name
        '
        Me.TextBox_Mandant1Name.Location = New System.Drawing.Point(175, 8)
        Me.TextBox_Mandant1Name.MaxLength = 100
        Me.TextBox_Mandant1Name.Name = "TextBox_Mandant1Name"
        Me.TextBox_Mandant1Name.Size = New System.Drawing.Size(289, 20)
        Me.TextBox_Mandant1Name.TabIndex = 362
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.ForeColor = System.Drawing.Color.Gray
        Me.Label202.Location = New System.Drawing.Point(100, 11)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(72, 13)
        Me.Label202.TabIndex = 361
        Me.Label202.Text = "Bezeichnung:"
        '
        'CheckBox_Mandant1Aktiv
        '
        Me.CheckBox_Mandant1Aktiv.AutoSize = True
        Me.CheckBox_Mandant1Aktiv.Checked = True
        Me.CheckBox_Mandant1Aktiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Mandant1Aktiv.Enabled = False
        Me.CheckBox_Mandant1Aktiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Mandant1Aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Mandant1Aktiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Mandant1Aktiv.Location = New System.Drawing.Point(6, 9)
        Me.CheckBox_Mandant1Aktiv.Name = "CheckBox_Mandant1Aktiv"
        Me.CheckBox_Mandant1Aktiv.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox_Mandant1Aktiv.TabIndex = 360
        Me.CheckBox_Mandant1Aktiv.Text = "Mandant 1"
        Me.CheckBox_Mandant1Aktiv.UseVisualStyleBackColor = True
        '
        'lbl_verwaistanzeige
        '
        Me.lbl_verwaistanzeige.AutoSize = True
        Me.lbl_verwaistanzeige.ForeColor = System.Drawing.Color.Gray
        Me.lbl_verwaistanzeige.Location = New System.Drawing.Point(820, 91)
        Me.lbl_verwaistanzeige.Name = "lbl_verwaistanzeige"
        Me.lbl_verwaistanzeige.Size = New System.Drawing.Size(0, 13)
        Me.lbl_verwaistanzeige.TabIndex = 355
        '
        'btn_Mandantenanwenden
        '
        Me.btn_Mandantenanwenden.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Mandantenanwenden.Enabled = False
        Me.btn_Mandantenanwenden.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Mandantenanwenden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Mandantenanwenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mandantenanwenden.ForeColor = System.Drawing.Color.White
        Me.btn_Mandantenanwenden.Location = New System.Drawing.Point(820, 490)
        Me.btn_Mandantenanwenden.Name = "btn_Mandantenanwenden"
        Me.btn_Mandantenanwenden.Size = New System.Drawing.Size(169, 26)
        Me.btn_Mandantenanwenden.TabIndex = 386
        Me.btn_Mandantenanwenden.Text = "Änderungen anwenden"
        Me.btn_Mandantenanwenden.UseVisualStyleBackColor = False
        '
        'Label200
        '
        Me.Label200.ForeColor = System.Drawing.Color.Gray
        Me.Label200.Location = New System.Drawing.Point(26, 501)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(675, 21)
        Me.Label200.TabIndex = 359
        Me.Label200.Text = "Legen Sie mehrere Mandaten an und verwalten Sie mehrere Firmen oder eine Testinst" &
    "allation zu Schulungszwecken"
        '
        'lbl_MandantenfunktionTitel
        '
        Me.lbl_MandantenfunktionTitel.AutoSize = True
        Me.lbl_MandantenfunktionTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantenfunktionTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_MandantenfunktionTitel.Location = New System.Drawing.Point(23, 464)
        Me.lbl_MandantenfunktionTitel.Name = "lbl_MandantenfunktionTitel"
        Me.lbl_MandantenfunktionTitel.Size = New System.Drawing.Size(245, 31)
        Me.lbl_MandantenfunktionTitel.TabIndex = 358
        Me.lbl_MandantenfunktionTitel.Text = "Mandantenfunktion"
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel40.Location = New System.Drawing.Point(0, 444)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(1034, 6)
        Me.Panel40.TabIndex = 329
        '
        'btn_DongleAktualisieren
        '
        Me.btn_DongleAktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_DongleAktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_DongleAktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DongleAktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DongleAktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_DongleAktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_DongleAktualisieren.Location = New System.Drawing.Point(802, 74)
        Me.btn_DongleAktualisieren.Name = "btn_DongleAktualisieren"
        Me.btn_DongleAktualisieren.Size = New System.Drawing.Size(32, 25)
        Me.btn_DongleAktualisieren.TabIndex = 357
        Me.btn_DongleAktualisieren.TabStop = False
        Me.btn_DongleAktualisieren.UseVisualStyleBackColor = False
        '
        'btn_Datenwartung
        '
        Me.btn_Datenwartung.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Datenwartung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Datenwartung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Datenwartung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Datenwartung.ForeColor = System.Drawing.Color.White
        Me.btn_Datenwartung.Location = New System.Drawing.Point(359, 369)
        Me.btn_Datenwartung.Name = "btn_Datenwartung"
        Me.btn_Datenwartung.Size = New System.Drawing.Size(302, 26)
        Me.btn_Datenwartung.TabIndex = 356
        Me.btn_Datenwartung.Text = "Jährliche Datenbankwartung ausführen"
        Me.btn_Datenwartung.UseVisualStyleBackColor = False
        '
        'ComboBox_ArchivierJahr
        '
        Me.ComboBox_ArchivierJahr.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_ArchivierJahr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_ArchivierJahr.FormattingEnabled = True
        Me.ComboBox_ArchivierJahr.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.ComboBox_ArchivierJahr.Location = New System.Drawing.Point(917, 372)
        Me.ComboBox_ArchivierJahr.MaxLength = 4
        Me.ComboBox_ArchivierJahr.Name = "ComboBox_ArchivierJahr"
        Me.ComboBox_ArchivierJahr.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox_ArchivierJahr.TabIndex = 354
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(865, 377)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 353
        Me.Label3.Text = "älter als:"
        '
        'btn_VerwaisteDatenLoeschen
        '
        Me.btn_VerwaisteDatenLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_VerwaisteDatenLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_VerwaisteDatenLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_VerwaisteDatenLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_VerwaisteDatenLoeschen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_VerwaisteDatenLoeschen.Location = New System.Drawing.Point(359, 401)
        Me.btn_VerwaisteDatenLoeschen.Name = "btn_VerwaisteDatenLoeschen"
        Me.btn_VerwaisteDatenLoeschen.Size = New System.Drawing.Size(302, 26)
        Me.btn_VerwaisteDatenLoeschen.TabIndex = 351
        Me.btn_VerwaisteDatenLoeschen.Text = "verwaiste Kundendaten löschen"
        Me.btn_VerwaisteDatenLoeschen.UseVisualStyleBackColor = False
        '
        'btn_AuftraegeArchivieren
        '
        Me.btn_AuftraegeArchivieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftraegeArchivieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftraegeArchivieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AuftraegeArchivieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftraegeArchivieren.ForeColor = System.Drawing.Color.White
        Me.btn_AuftraegeArchivieren.Location = New System.Drawing.Point(684, 370)
        Me.btn_AuftraegeArchivieren.Name = "btn_AuftraegeArchivieren"
        Me.btn_AuftraegeArchivieren.Size = New System.Drawing.Size(167, 26)
        Me.btn_AuftraegeArchivieren.TabIndex = 350
        Me.btn_AuftraegeArchivieren.Text = "alte Aufträge löschen"
        Me.btn_AuftraegeArchivieren.UseVisualStyleBackColor = False
        '
        'Label186
        '
        Me.Label186.ForeColor = System.Drawing.Color.Gray
        Me.Label186.Location = New System.Drawing.Point(23, 343)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(675, 21)
        Me.Label186.TabIndex = 348
        Me.Label186.Text = "Hier können Sie alle Demodaten löschen, oder alle gebuchten Daten löschen (um neu" &
    " zu beginnen)."
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Gray
        Me.Label189.Location = New System.Drawing.Point(20, 306)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(395, 31)
        Me.Label189.TabIndex = 347
        Me.Label189.Text = "Systemreset und Datenwartung"
        '
        'btn_allebuchunenloeschen
        '
        Me.btn_allebuchunenloeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_allebuchunenloeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_allebuchunenloeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_allebuchunenloeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_allebuchunenloeschen.ForeColor = System.Drawing.Color.White
        Me.btn_allebuchunenloeschen.Location = New System.Drawing.Point(26, 401)
        Me.btn_allebuchunenloeschen.Name = "btn_allebuchunenloeschen"
        Me.btn_allebuchunenloeschen.Size = New System.Drawing.Size(301, 26)
        Me.btn_allebuchunenloeschen.TabIndex = 346
        Me.btn_allebuchunenloeschen.Text = "Buchungen löschen / Neubeginn"
        Me.btn_allebuchunenloeschen.UseVisualStyleBackColor = False
        '
        'btn_alledatenloeschen
        '
        Me.btn_alledatenloeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_alledatenloeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_alledatenloeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_alledatenloeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_alledatenloeschen.ForeColor = System.Drawing.Color.White
        Me.btn_alledatenloeschen.Location = New System.Drawing.Point(26, 369)
        Me.btn_alledatenloeschen.Name = "btn_alledatenloeschen"
        Me.btn_alledatenloeschen.Size = New System.Drawing.Size(301, 26)
        Me.btn_alledatenloeschen.TabIndex = 344
        Me.btn_alledatenloeschen.Text = "alle Daten löschen"
        Me.btn_alledatenloeschen.UseVisualStyleBackColor = False
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Gray
        Me.Label193.Location = New System.Drawing.Point(16, 21)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(308, 31)
        Me.Label193.TabIndex = 340
        Me.Label193.Text = "Seriennummer eingeben"
        '
        'btn_Lizenzverlaengern
        '
        Me.btn_Lizenzverlaengern.BackColor = System.Drawing.Color.White
        Me.btn_Lizenzverlaengern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Lizenzverlaengern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Lizenzverlaengern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Lizenzverlaengern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Lizenzverlaengern.Location = New System.Drawing.Point(338, 241)
        Me.btn_Lizenzverlaengern.Name = "btn_Lizenzverlaengern"
        Me.btn_Lizenzverlaengern.Size = New System.Drawing.Size(132, 26)
        Me.btn_Lizenzverlaengern.TabIndex = 339
        Me.btn_Lizenzverlaengern.Text = "Lizenz verlängern"
        Me.btn_Lizenzverlaengern.UseVisualStyleBackColor = False
        '
        'btn_Updatedurchfuehren
        '
        Me.btn_Updatedurchfuehren.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Updatedurchfuehren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Updatedurchfuehren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Updatedurchfuehren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Updatedurchfuehren.ForeColor = System.Drawing.Color.White
        Me.btn_Updatedurchfuehren.Location = New System.Drawing.Point(475, 241)
        Me.btn_Updatedurchfuehren.Name = "btn_Updatedurchfuehren"
        Me.btn_Updatedurchfuehren.Size = New System.Drawing.Size(165, 26)
        Me.btn_Updatedurchfuehren.TabIndex = 338
        Me.btn_Updatedurchfuehren.Text = "kostenloses Update"
        Me.btn_Updatedurchfuehren.UseVisualStyleBackColor = False
        '
        'lbl_SNVersionsnummer
        '
        Me.lbl_SNVersionsnummer.AutoSize = True
        Me.lbl_SNVersionsnummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_SNVersionsnummer.Location = New System.Drawing.Point(479, 185)
        Me.lbl_SNVersionsnummer.Name = "lbl_SNVersionsnummer"
        Me.lbl_SNVersionsnummer.Size = New System.Drawing.Size(329, 13)
        Me.lbl_SNVersionsnummer.TabIndex = 337
        Me.lbl_SNVersionsnummer.Text = "ERP2 07.02.2019 (Update erforderlich bis spätestens 30. April 2019)"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.ForeColor = System.Drawing.Color.Gray
        Me.Label192.Location = New System.Drawing.Point(336, 185)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(87, 13)
        Me.Label192.TabIndex = 336
        Me.Label192.Text = "Versionsnummer:"
        '
        'lbl_SNGueltigkeitsdauer
        '
        Me.lbl_SNGueltigkeitsdauer.AutoSize = True
        Me.lbl_SNGueltigkeitsdauer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_SNGueltigkeitsdauer.Location = New System.Drawing.Point(479, 160)
        Me.lbl_SNGueltigkeitsdauer.Name = "lbl_SNGueltigkeitsdauer"
        Me.lbl_SNGueltigkeitsdauer.Size = New System.Drawing.Size(58, 13)
        Me.lbl_SNGueltigkeitsdauer.TabIndex = 335
        Me.lbl_SNGueltigkeitsdauer.Text = "unbekannt"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.ForeColor = System.Drawing.Color.Gray
        Me.Label190.Location = New System.Drawing.Point(336, 160)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(119, 13)
        Me.Label190.TabIndex = 334
        Me.Label190.Text = "Lizenz Gültigkeitsdauer:"
        '
        'lbl_SNSN
        '
        Me.lbl_SNSN.AutoSize = True
        Me.lbl_SNSN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_SNSN.Location = New System.Drawing.Point(479, 136)
        Me.lbl_SNSN.Name = "lbl_SNSN"
        Me.lbl_SNSN.Size = New System.Drawing.Size(115, 13)
        Me.lbl_SNSN.TabIndex = 331
        Me.lbl_SNSN.Text = "11111-1111111111-11"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.Color.Gray
        Me.Label143.Location = New System.Drawing.Point(336, 136)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(127, 13)
        Me.Label143.TabIndex = 330
        Me.Label143.Text = "Programm Seriennummer:"
        '
        'lbl_SN_Titel
        '
        Me.lbl_SN_Titel.AutoSize = True
        Me.lbl_SN_Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SN_Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_SN_Titel.Location = New System.Drawing.Point(332, 90)
        Me.lbl_SN_Titel.Name = "lbl_SN_Titel"
        Me.lbl_SN_Titel.Size = New System.Drawing.Size(342, 31)
        Me.lbl_SN_Titel.TabIndex = 329
        Me.lbl_SN_Titel.Text = "Lizenzstatus: Demoversion"
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel38.Location = New System.Drawing.Point(0, 290)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(1034, 6)
        Me.Panel38.TabIndex = 328
        '
        'btn_LizenzAktivieren
        '
        Me.btn_LizenzAktivieren.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_LizenzAktivieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LizenzAktivieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LizenzAktivieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LizenzAktivieren.ForeColor = System.Drawing.Color.White
        Me.btn_LizenzAktivieren.Location = New System.Drawing.Point(820, 241)
        Me.btn_LizenzAktivieren.Name = "btn_LizenzAktivieren"
        Me.btn_LizenzAktivieren.Size = New System.Drawing.Size(169, 26)
        Me.btn_LizenzAktivieren.TabIndex = 327
        Me.btn_LizenzAktivieren.Text = "Lizenz aktivieren"
        Me.btn_LizenzAktivieren.UseVisualStyleBackColor = False
        '
        'btn_Demoverwenden
        '
        Me.btn_Demoverwenden.BackColor = System.Drawing.Color.White
        Me.btn_Demoverwenden.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Demoverwenden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Demoverwenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Demoverwenden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Demoverwenden.Location = New System.Drawing.Point(646, 241)
        Me.btn_Demoverwenden.Name = "btn_Demoverwenden"
        Me.btn_Demoverwenden.Size = New System.Drawing.Size(170, 26)
        Me.btn_Demoverwenden.TabIndex = 53
        Me.btn_Demoverwenden.Text = "Demoversion verwenden"
        Me.btn_Demoverwenden.UseVisualStyleBackColor = False
        '
        'lbl_DongleNummer
        '
        Me.lbl_DongleNummer.ForeColor = System.Drawing.Color.Gray
        Me.lbl_DongleNummer.Location = New System.Drawing.Point(833, 177)
        Me.lbl_DongleNummer.Name = "lbl_DongleNummer"
        Me.lbl_DongleNummer.Size = New System.Drawing.Size(153, 21)
        Me.lbl_DongleNummer.TabIndex = 34
        Me.lbl_DongleNummer.Text = "Kein Lizenzmodul gefunden"
        Me.lbl_DongleNummer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox_SNTeil3
        '
        Me.TextBox_SNTeil3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_SNTeil3.Location = New System.Drawing.Point(248, 113)
        Me.TextBox_SNTeil3.MaxLength = 2
        Me.TextBox_SNTeil3.Name = "TextBox_SNTeil3"
        Me.TextBox_SNTeil3.Size = New System.Drawing.Size(29, 26)
        Me.TextBox_SNTeil3.TabIndex = 30
        Me.TextBox_SNTeil3.Text = "00"
        Me.TextBox_SNTeil3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_SNTeil2
        '
        Me.TextBox_SNTeil2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_SNTeil2.Location = New System.Drawing.Point(143, 112)
        Me.TextBox_SNTeil2.MaxLength = 8
        Me.TextBox_SNTeil2.Name = "TextBox_SNTeil2"
        Me.TextBox_SNTeil2.Size = New System.Drawing.Size(96, 26)
        Me.TextBox_SNTeil2.TabIndex = 29
        Me.TextBox_SNTeil2.Text = "00000000"
        Me.TextBox_SNTeil2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_SNTeil1
        '
        Me.TextBox_SNTeil1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_SNTeil1.Location = New System.Drawing.Point(73, 111)
        Me.TextBox_SNTeil1.MaxLength = 5
        Me.TextBox_SNTeil1.Name = "TextBox_SNTeil1"
        Me.TextBox_SNTeil1.Size = New System.Drawing.Size(61, 26)
        Me.TextBox_SNTeil1.TabIndex = 28
        Me.TextBox_SNTeil1.Text = "99999"
        Me.TextBox_SNTeil1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label183
        '
        Me.Label183.ForeColor = System.Drawing.Color.Gray
        Me.Label183.Location = New System.Drawing.Point(19, 57)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(585, 19)
        Me.Label183.TabIndex = 33
        Me.Label183.Text = "Bitte schließen Sie das USB-Lizenzmodul an und geben Ihre Nutzungslizenznummer vo" &
    "n Ihrer Lizenzkarte ein. " & ChrW(13) & ChrW(10)
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.dongleUSBEinstecken
        Me.PictureBox10.Location = New System.Drawing.Point(852, 83)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(108, 77)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 26
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.Lizenzkarte
        Me.PictureBox11.Location = New System.Drawing.Point(22, 82)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(300, 194)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 326
        Me.PictureBox11.TabStop = False
        '
        'Panel_Individuell
        '
        Me.Panel_Individuell.AutoScroll = True
        Me.Panel_Individuell.BackColor = System.Drawing.Color.White
        Me.Panel_Individuell.Controls.Add(Me.Button_UID_Test)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_UID_UID)
        Me.Panel_Individuell.Controls.Add(Me.Label216)
        Me.Panel_Individuell.Controls.Add(Me.Label211)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_UID_Pin)
        Me.Panel_Individuell.Controls.Add(Me.Label212)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_UID_Benutzer)
        Me.Panel_Individuell.Controls.Add(Me.Label213)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_UID_TID)
        Me.Panel_Individuell.Controls.Add(Me.Label214)
        Me.Panel_Individuell.Controls.Add(Me.Label215)
        Me.Panel_Individuell.Controls.Add(Me.Panel41)
        Me.Panel_Individuell.Controls.Add(Me.CheckBox_ZeitpunktDerLeistung)
        Me.Panel_Individuell.Controls.Add(Me.btn_TestPayLinkZahlung)
        Me.Panel_Individuell.Controls.Add(Me.Label210)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_PayLink)
        Me.Panel_Individuell.Controls.Add(Me.Label187)
        Me.Panel_Individuell.Controls.Add(Me.CheckBox_Deutschland)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_QuicklinkURL)
        Me.Panel_Individuell.Controls.Add(Me.Label185)
        Me.Panel_Individuell.Controls.Add(Me.btn_QuicklinkNeu)
        Me.Panel_Individuell.Controls.Add(Me.btn_QuicklinkLoeschen)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_QuicklinkBezeichnung)
        Me.Panel_Individuell.Controls.Add(Me.btn_QuicklinkSpeichern)
        Me.Panel_Individuell.Controls.Add(Me.Label195)
        Me.Panel_Individuell.Controls.Add(Me.Panel_QuickLinks)
        Me.Panel_Individuell.Controls.Add(Me.Label184)
        Me.Panel_Individuell.Controls.Add(Me.Panel30)
        Me.Panel_Individuell.Controls.Add(Me.btn_OSFunktionFreigeben)
        Me.Panel_Individuell.Controls.Add(Me.CheckBox_PDFViewer)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_Firmenbezeichnungaufberichten)
        Me.Panel_Individuell.Controls.Add(Me.checkbox_LagerBuchungBeiLieferschein)
        Me.Panel_Individuell.Controls.Add(Me.Label177)
        Me.Panel_Individuell.Controls.Add(Me.Panel34)
        Me.Panel_Individuell.Controls.Add(Me.PictureBox_QRCode)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_ZahlCodeEmpfaenger)
        Me.Panel_Individuell.Controls.Add(Me.Label145)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_ZahlCodeBIC)
        Me.Panel_Individuell.Controls.Add(Me.Label175)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_ZahlCodeIban)
        Me.Panel_Individuell.Controls.Add(Me.Label176)
        Me.Panel_Individuell.Controls.Add(Me.PictureBox9)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_PayPalFehlgeschlagen)
        Me.Panel_Individuell.Controls.Add(Me.Label174)
        Me.Panel_Individuell.Controls.Add(Me.btn_TestPayPalZahlung)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_ShopZahlSeite)
        Me.Panel_Individuell.Controls.Add(Me.Label148)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_PayPalErfolgreich)
        Me.Panel_Individuell.Controls.Add(Me.Label147)
        Me.Panel_Individuell.Controls.Add(Me.TextBox_PayPalEmail)
        Me.Panel_Individuell.Controls.Add(Me.Label133)
        Me.Panel_Individuell.Controls.Add(Me.Panel33)
        Me.Panel_Individuell.Controls.Add(Me.Panel32)
        Me.Panel_Individuell.Controls.Add(Me.Panel31)
        Me.Panel_Individuell.Controls.Add(Me.Label149)
        Me.Panel_Individuell.Controls.Add(Me.Label150)
        Me.Panel_Individuell.Controls.Add(Me.Label146)
        Me.Panel_Individuell.Controls.Add(Me.Label144)
        Me.Panel_Individuell.Controls.Add(Me.Label142)
        Me.Panel_Individuell.Controls.Add(Me.Label130)
        Me.Panel_Individuell.Controls.Add(Me.Label7)
        Me.Panel_Individuell.Location = New System.Drawing.Point(1797, 43)
        Me.Panel_Individuell.Name = "Panel_Individuell"
        Me.Panel_Individuell.Size = New System.Drawing.Size(148, 705)
        Me.Panel_Individuell.TabIndex = 84
        Me.Panel_Individuell.Visible = False
        '
        'Button_UID_Test
        '
        Me.Button_UID_Test.BackColor = System.Drawing.Color.White
        Me.Button_UID_Test.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_UID_Test.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_UID_Test.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UID_Test.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_UID_Test.Location = New System.Drawing.Point(939, 435)
        Me.Button_UID_Test.Name = "Button_UID_Test"
        Me.Button_UID_Test.Size = New System.Drawing.Size(59, 43)
        Me.Button_UID_Test.TabIndex = 419
        Me.Button_UID_Test.Text = "Test"
        Me.Button_UID_Test.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_UID_Test.UseVisualStyleBackColor = False
        '
        'TextBox_UID_UID
        '
        Me.TextBox_UID_UID.Location = New System.Drawing.Point(583, 457)
        Me.TextBox_UID_UID.MaxLength = 80
        Me.TextBox_UID_UID.Name = "TextBox_UID_UID"
        Me.TextBox_UID_UID.Size = New System.Drawing.Size(109, 20)
        Me.TextBox_UID_UID.TabIndex = 418
        '
        'Label216
        '
        Me.Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.ForeColor = System.Drawing.Color.Gray
        Me.Label216.Location = New System.Drawing.Point(696, 459)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(121, 20)
        Me.Label216.TabIndex = 417
        Me.Label216.Text = "Webservice Pin:"
        '
        'Label211
        '
        Me.Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.ForeColor = System.Drawing.Color.Gray
        Me.Label211.Location = New System.Drawing.Point(528, 409)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(484, 20)
        Me.Label211.TabIndex = 416
        Me.Label211.Text = "Rechtsklick auf ? bei UID-Nummer im Kundendatensatz prüft die UID-Nummer"
        '
        'TextBox_UID_Pin
        '
        Me.TextBox_UID_Pin.Location = New System.Drawing.Point(823, 458)
        Me.TextBox_UID_Pin.MaxLength = 80
        Me.TextBox_UID_Pin.Name = "TextBox_UID_Pin"
        Me.TextBox_UID_Pin.Size = New System.Drawing.Size(110, 20)
        Me.TextBox_UID_Pin.TabIndex = 415
        '
        'Label212
        '
        Me.Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.Gray
        Me.Label212.Location = New System.Drawing.Point(528, 460)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(49, 20)
        Me.Label212.TabIndex = 414
        Me.Label212.Text = "UID:"
        '
        'TextBox_UID_Benutzer
        '
        Me.TextBox_UID_Benutzer.Location = New System.Drawing.Point(823, 435)
        Me.TextBox_UID_Benutzer.MaxLength = 80
        Me.TextBox_UID_Benutzer.Name = "TextBox_UID_Benutzer"
        Me.TextBox_UID_Benutzer.Size = New System.Drawing.Size(110, 20)
        Me.TextBox_UID_Benutzer.TabIndex = 413
        '
        'Label213
        '
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.Gray
        Me.Label213.Location = New System.Drawing.Point(696, 435)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(121, 20)
        Me.Label213.TabIndex = 412
        Me.Label213.Text = "Webservice Benutzer:"
        '
        'TextBox_UID_TID
        '
        Me.TextBox_UID_TID.Location = New System.Drawing.Point(583, 435)
        Me.TextBox_UID_TID.MaxLength = 80
        Me.TextBox_UID_TID.Name = "TextBox_UID_TID"
        Me.TextBox_UID_TID.Size = New System.Drawing.Size(109, 20)
        Me.TextBox_UID_TID.TabIndex = 411
        '
        'Label214
        '
        Me.Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.ForeColor = System.Drawing.Color.Gray
        Me.Label214.Location = New System.Drawing.Point(528, 436)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(49, 20)
        Me.Label214.TabIndex = 410
        Me.Label214.Text = "TID:"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.ForeColor = System.Drawing.Color.Gray
        Me.Label215.Location = New System.Drawing.Point(525, 376)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(487, 31)
        Me.Label215.TabIndex = 409
        Me.Label215.Text = "UID-Prüfung Stufe 2 über FinanzOnline"
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel41.Location = New System.Drawing.Point(499, 360)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(6, 135)
        Me.Panel41.TabIndex = 408
        '
        'CheckBox_ZeitpunktDerLeistung
        '
        Me.CheckBox_ZeitpunktDerLeistung.AutoSize = True
        Me.CheckBox_ZeitpunktDerLeistung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ZeitpunktDerLeistung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ZeitpunktDerLeistung.Location = New System.Drawing.Point(22, 626)
        Me.CheckBox_ZeitpunktDerLeistung.Name = "CheckBox_ZeitpunktDerLeistung"
        Me.CheckBox_ZeitpunktDerLeistung.Size = New System.Drawing.Size(297, 17)
        Me.CheckBox_ZeitpunktDerLeistung.TabIndex = 336
        Me.CheckBox_ZeitpunktDerLeistung.Text = "Zeitpunkt der Leistung im Fußtext auf Rechnung anzeigen"
        Me.CheckBox_ZeitpunktDerLeistung.UseVisualStyleBackColor = True
        '
        'btn_TestPayLinkZahlung
        '
        Me.btn_TestPayLinkZahlung.BackColor = System.Drawing.Color.White
        Me.btn_TestPayLinkZahlung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_TestPayLinkZahlung.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_TestPayLinkZahlung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TestPayLinkZahlung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_TestPayLinkZahlung.Location = New System.Drawing.Point(823, 316)
        Me.btn_TestPayLinkZahlung.Name = "btn_TestPayLinkZahlung"
        Me.btn_TestPayLinkZahlung.Size = New System.Drawing.Size(175, 21)
        Me.btn_TestPayLinkZahlung.TabIndex = 407
        Me.btn_TestPayLinkZahlung.Text = "Test PayLink VTerminal"
        Me.btn_TestPayLinkZahlung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_TestPayLinkZahlung.UseVisualStyleBackColor = False
        '
        'Label210
        '
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.ForeColor = System.Drawing.Color.Gray
        Me.Label210.Location = New System.Drawing.Point(811, 266)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(187, 20)
        Me.Label210.TabIndex = 406
        Me.Label210.Text = "(https://XXX.pay-link.eu/de/vpos"
        '
        'TextBox_PayLink
        '
        Me.TextBox_PayLink.Location = New System.Drawing.Point(545, 261)
    End Sub

End Class
