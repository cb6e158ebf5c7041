Partial Public Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Wichtig! Die folgende Prozedur wird vom Windows Form-Designer benötigt.
    'Das Bearbeiten ist mit Hilfe des Windows Form-Designers möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Me.ComboBox_NKZahlart.TabIndex = 234
        Me.TextBox_NKAnsprechpartner3.Location = New System.Drawing.Point(25, 66)
        Me.TextBox_NKAnsprechpartner3.MaxLength = 255
        Me.TextBox_NKAnsprechpartner3.Name = "TextBox_NKAnsprechpartner3"
        Me.TextBox_NKAnsprechpartner3.Size = New System.Drawing.Size(232, 20)
        Me.TextBox_NKAnsprechpartner3.TabIndex = 229
        Me.ComboBox_NKVersandart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_NKVersandart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NKVersandart.FormattingEnabled = True
        Me.ComboBox_NKVersandart.Items.AddRange(New Object() {"Vor Ort Service", "Lieferung frei Haus", "Lieferung per Postversand", "Lieferung per Spedition", "Nachnahme", "Selbstabholung", "Lieferung von Drittfirma", "Paketdienst", "DHL", "GLS", "DPD", "UPS", "Fedex", "Hermes", "EMS"})
        Me.ComboBox_NKVersandart.Location = New System.Drawing.Point(820, 40)
        Me.ComboBox_NKVersandart.MaxLength = 255
        Me.ComboBox_NKVersandart.Name = "ComboBox_NKVersandart"
        Me.ComboBox_NKVersandart.Size = New System.Drawing.Size(189, 21)
        Me.ComboBox_NKVersandart.TabIndex = 233
        Me.TextBox_NKAnsprechpartnerT3.Location = New System.Drawing.Point(264, 66)
        Me.TextBox_NKAnsprechpartnerT3.MaxLength = 255
        Me.TextBox_NKAnsprechpartnerT3.Name = "TextBox_NKAnsprechpartnerT3"
        Me.TextBox_NKAnsprechpartnerT3.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_NKAnsprechpartnerT3.TabIndex = 230
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Gray
        Me.Label82.Location = New System.Drawing.Point(706, 42)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(61, 13)
        Me.Label82.TabIndex = 159
        Me.Label82.Text = "Versandart:"
        Me.Checkbox_Ansprechpartner2.AutoSize = True
        Me.Checkbox_Ansprechpartner2.Location = New System.Drawing.Point(5, 45)
        Me.Checkbox_Ansprechpartner2.Name = "Checkbox_Ansprechpartner2"
        Me.Checkbox_Ansprechpartner2.Size = New System.Drawing.Size(15, 14)
        Me.Checkbox_Ansprechpartner2.TabIndex = 156
        Me.Checkbox_Ansprechpartner2.UseVisualStyleBackColor = True
        Me.TextBox_NKAnsprechpartnerE2.Location = New System.Drawing.Point(471, 42)
        Me.TextBox_NKAnsprechpartnerE2.MaxLength = 255
        Me.TextBox_NKAnsprechpartnerE2.Name = "TextBox_NKAnsprechpartnerE2"
        Me.TextBox_NKAnsprechpartnerE2.Size = New System.Drawing.Size(204, 20)
        Me.TextBox_NKAnsprechpartnerE2.TabIndex = 228
        Me.TextBox_NKAnsprechpartner2.Location = New System.Drawing.Point(25, 42)
        Me.TextBox_NKAnsprechpartner2.MaxLength = 255
        Me.TextBox_NKAnsprechpartner2.Name = "TextBox_NKAnsprechpartner2"
        Me.TextBox_NKAnsprechpartner2.Size = New System.Drawing.Size(232, 20)
        Me.TextBox_NKAnsprechpartner2.TabIndex = 226
        Me.TextBox_NKAnsprechpartnerT2.Location = New System.Drawing.Point(264, 42)
        Me.TextBox_NKAnsprechpartnerT2.MaxLength = 255
        Me.TextBox_NKAnsprechpartnerT2.Name = "TextBox_NKAnsprechpartnerT2"
        Me.TextBox_NKAnsprechpartnerT2.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_NKAnsprechpartnerT2.TabIndex = 227
        Me.Checkbox_Ansprechpartner1.AutoSize = True
        Me.Checkbox_Ansprechpartner1.Location = New System.Drawing.Point(5, 21)
        Me.Checkbox_Ansprechpartner1.Name = "Checkbox_Ansprechpartner1"
        Me.Checkbox_Ansprechpartner1.Size = New System.Drawing.Size(15, 14)
        Me.Checkbox_Ansprechpartner1.TabIndex = 152
        Me.Checkbox_Ansprechpartner1.UseVisualStyleBackColor = True
        Me.TextBox_NKAnsprechpartnerE1.Location = New System.Drawing.Point(471, 18)
        Me.TextBox_NKAnsprechpartnerE1.MaxLength = 255
        Me.TextBox_NKAnsprechpartnerE1.Name = "TextBox_NKAnsprechpartnerE1"
        Me.TextBox_NKAnsprechpartnerE1.Size = New System.Drawing.Size(204, 20)
        Me.TextBox_NKAnsprechpartnerE1.TabIndex = 225
        Me.TextBox_NKAnsprechpartner1.Location = New System.Drawing.Point(25, 18)
        Me.TextBox_NKAnsprechpartner1.MaxLength = 255
        Me.TextBox_NKAnsprechpartner1.Name = "TextBox_NKAnsprechpartner1"
        Me.TextBox_NKAnsprechpartner1.Size = New System.Drawing.Size(232, 20)
        Me.TextBox_NKAnsprechpartner1.TabIndex = 223
        Me.TextBox_NKAnsprechpartnerT1.Location = New System.Drawing.Point(264, 18)
        Me.TextBox_NKAnsprechpartnerT1.MaxLength = 255
        Me.TextBox_NKAnsprechpartnerT1.Name = "TextBox_NKAnsprechpartnerT1"
        Me.TextBox_NKAnsprechpartnerT1.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_NKAnsprechpartnerT1.TabIndex = 224
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(22, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.TabIndex = 150
        Me.Label16.Text = "Name / Position:"
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(468, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 148
        Me.Label17.Text = "Email:"
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(262, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 146
        Me.Label19.Text = "Telefon:"
        Me.Panel_NKGrau1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_NKGrau1.Location = New System.Drawing.Point(0, 61)
        Me.Panel_NKGrau1.Name = "Panel_NKGrau1"
        Me.Panel_NKGrau1.Size = New System.Drawing.Size(1054, 6)
        Me.Panel_NKGrau1.TabIndex = 152
        Me.Panel_NK_rundumRechnungsadresse.BackColor = System.Drawing.Color.White
        Me.Panel_NK_rundumRechnungsadresse.Controls.Add(Me.RichTextBox_NKAdressvorschau)
        Me.Panel_NK_rundumRechnungsadresse.Location = New System.Drawing.Point(774, 512)
        Me.Panel_NK_rundumRechnungsadresse.Name = "Panel_NK_rundumRechnungsadresse"
        Me.Panel_NK_rundumRechnungsadresse.Size = New System.Drawing.Size(242, 72)
        Me.Panel_NK_rundumRechnungsadresse.TabIndex = 144
        Me.RichTextBox_NKAdressvorschau.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_NKAdressvorschau.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_NKAdressvorschau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RichTextBox_NKAdressvorschau.Location = New System.Drawing.Point(8, 9)
        Me.RichTextBox_NKAdressvorschau.Name = "RichTextBox_NKAdressvorschau"
        Me.RichTextBox_NKAdressvorschau.Size = New System.Drawing.Size(230, 56)
        Me.RichTextBox_NKAdressvorschau.TabIndex = 79
        Me.RichTextBox_NKAdressvorschau.Text = "Muster Süßwaren GmbH & Co. KG" & Global.Microsoft.VisualBasic.ChrW(10) & "Herr Max Mustermann" & Global.Microsoft.VisualBasic.ChrW(10) & "Muster" & _
    "straße 33" & Global.Microsoft.VisualBasic.ChrW(10) & "1234 Musterort" & Global.Microsoft.VisualBasic.ChrW(10) & "Österreich"
        Me.TextBox_NK_UID.Location = New System.Drawing.Point(870, 115)
        Me.TextBox_NK_UID.MaxLength = 255
        Me.TextBox_NK_UID.Name = "TextBox_NK_UID"
        Me.TextBox_NK_UID.Size = New System.Drawing.Size(99, 20)
        Me.TextBox_NK_UID.TabIndex = 218
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(793, 116)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 13)
        Me.Label22.TabIndex = 142
        Me.Label22.Text = "UID-Nummer:"
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Gray
        Me.Label66.Location = New System.Drawing.Point(792, 189)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(66, 13)
        Me.Label66.TabIndex = 138
        Me.Label66.Text = "Preisgruppe:"
        Me.ComboBox_NKPreisgruppe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NKPreisgruppe.FormattingEnabled = True
        Me.ComboBox_NKPreisgruppe.Items.AddRange(New Object() {"Kundenpreis", "Händlerpreis", "Großhandelspreis", "Spezialpreis", "Hier noch aus globaler Datenbank die Bezeichner lesen!!!"})
        Me.ComboBox_NKPreisgruppe.Location = New System.Drawing.Point(869, 187)
        Me.ComboBox_NKPreisgruppe.Name = "ComboBox_NKPreisgruppe"
        Me.ComboBox_NKPreisgruppe.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox_NKPreisgruppe.TabIndex = 219
        Me.ComboBox_NKPreisgruppe.Text = "Kundenpreis"
        Me.textbox_NK_Kundennummer.Location = New System.Drawing.Point(787, 32)
        Me.textbox_NK_Kundennummer.Name = "textbox_NK_Kundennummer"
        Me.textbox_NK_Kundennummer.Size = New System.Drawing.Size(83, 20)
        Me.textbox_NK_Kundennummer.TabIndex = 137
        Me.textbox_NK_Kundennummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(786, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Kundennummer:"
        Me.btn_KundeSpeichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_KundeSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_KundeSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KundeSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundeSpeichern.ForeColor = System.Drawing.Color.White
        Me.btn_KundeSpeichern.Location = New System.Drawing.Point(898, 588)
        Me.btn_KundeSpeichern.Name = "btn_KundeSpeichern"
        Me.btn_KundeSpeichern.Size = New System.Drawing.Size(118, 45)
        Me.btn_KundeSpeichern.TabIndex = 239
        Me.btn_KundeSpeichern.Text = "Kunde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "speichern"
        Me.btn_KundeSpeichern.UseVisualStyleBackColor = False
        Me.btn_KundeAbbrechen.BackColor = System.Drawing.Color.White
        Me.btn_KundeAbbrechen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_KundeAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KundeAbbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundeAbbrechen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_KundeAbbrechen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_KundeAbbrechen.Location = New System.Drawing.Point(774, 588)
        Me.btn_KundeAbbrechen.Name = "btn_KundeAbbrechen"
        Me.btn_KundeAbbrechen.Size = New System.Drawing.Size(118, 45)
        Me.btn_KundeAbbrechen.TabIndex = 240
        Me.btn_KundeAbbrechen.Text = "  abbrechen"
        Me.btn_KundeAbbrechen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_KundeAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_KundeAbbrechen.UseVisualStyleBackColor = False
        Me.lbl_KundeBearbeitenTitel.AutoSize = True
        Me.lbl_KundeBearbeitenTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KundeBearbeitenTitel.ForeColor = System.Drawing.Color.Green
        Me.lbl_KundeBearbeitenTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_KundeBearbeitenTitel.Name = "lbl_KundeBearbeitenTitel"
        Me.lbl_KundeBearbeitenTitel.Size = New System.Drawing.Size(173, 31)
        Me.lbl_KundeBearbeitenTitel.TabIndex = 0
        Me.lbl_KundeBearbeitenTitel.Text = "Neuer Kunde"
        Me.lbl_KundeBearbeitenTitel.UseMnemonic = False
        Me.PanelAdresseL.Controls.Add(Me.PictureBox_LieferAdrLoeschen)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKOrtL)
        Me.PanelAdresseL.Controls.Add(Me.Label101)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKVornameL)
        Me.PanelAdresseL.Controls.Add(Me.Label103)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKLandL)
        Me.PanelAdresseL.Controls.Add(Me.Label104)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKPLZL)
        Me.PanelAdresseL.Controls.Add(Me.Label105)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKStrasseL)
        Me.PanelAdresseL.Controls.Add(Me.Label106)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKZusatzL)
        Me.PanelAdresseL.Controls.Add(Me.Label107)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKNachnameL)
        Me.PanelAdresseL.Controls.Add(Me.Label108)
        Me.PanelAdresseL.Controls.Add(Me.TextBox_NKFirmaL)
        Me.PanelAdresseL.Controls.Add(Me.btn_Lieferanschriftkopieren)
        Me.PanelAdresseL.Controls.Add(Me.Label109)
        Me.PanelAdresseL.Location = New System.Drawing.Point(393, 106)
        Me.PanelAdresseL.Name = "PanelAdresseL"
        Me.PanelAdresseL.Size = New System.Drawing.Size(372, 199)
        Me.PanelAdresseL.TabIndex = 192
        Me.PictureBox_LieferAdrLoeschen.Image = My.Resources.Resources.abbruch
        Me.PictureBox_LieferAdrLoeschen.Location = New System.Drawing.Point(353, 12)
        Me.PictureBox_LieferAdrLoeschen.Name = "PictureBox_LieferAdrLoeschen"
        Me.PictureBox_LieferAdrLoeschen.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_LieferAdrLoeschen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_LieferAdrLoeschen.TabIndex = 219
        Me.PictureBox_LieferAdrLoeschen.TabStop = False
        Me.TextBox_NKOrtL.Location = New System.Drawing.Point(176, 152)
        Me.TextBox_NKOrtL.MaxLength = 255
        Me.TextBox_NKOrtL.Name = "TextBox_NKOrtL"
        Me.TextBox_NKOrtL.Size = New System.Drawing.Size(194, 20)
        Me.TextBox_NKOrtL.TabIndex = 216
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Gray
        Me.Label101.Location = New System.Drawing.Point(146, 155)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(24, 13)
        Me.Label101.TabIndex = 175
        Me.Label101.Text = "Ort:"
        Me.TextBox_NKVornameL.Location = New System.Drawing.Point(260, 37)
        Me.TextBox_NKVornameL.MaxLength = 255
        Me.TextBox_NKVornameL.Name = "TextBox_NKVornameL"
        Me.TextBox_NKVornameL.Size = New System.Drawing.Size(110, 20)
        Me.TextBox_NKVornameL.TabIndex = 211
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Gray
        Me.Label103.Location = New System.Drawing.Point(196, 40)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(52, 13)
        Me.Label103.TabIndex = 170
        Me.Label103.Text = "Vorname:"
        Me.TextBox_NKLandL.Location = New System.Drawing.Point(77, 176)
        Me.TextBox_NKLandL.MaxLength = 255
        Me.TextBox_NKLandL.Name = "TextBox_NKLandL"
        Me.TextBox_NKLandL.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKLandL.TabIndex = 217
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Gray
        Me.Label104.Location = New System.Drawing.Point(11, 179)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(34, 13)
        Me.Label104.TabIndex = 168
        Me.Label104.Text = "Land:"
        Me.TextBox_NKPLZL.Location = New System.Drawing.Point(77, 152)
        Me.TextBox_NKPLZL.MaxLength = 255
        Me.TextBox_NKPLZL.Name = "TextBox_NKPLZL"
        Me.TextBox_NKPLZL.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_NKPLZL.TabIndex = 215
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Gray
        Me.Label105.Location = New System.Drawing.Point(11, 155)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(30, 13)
        Me.Label105.TabIndex = 166
        Me.Label105.Text = "PLZ:"
        Me.TextBox_NKStrasseL.Location = New System.Drawing.Point(77, 128)
        Me.TextBox_NKStrasseL.MaxLength = 255
        Me.TextBox_NKStrasseL.Name = "TextBox_NKStrasseL"
        Me.TextBox_NKStrasseL.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKStrasseL.TabIndex = 214
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Gray
        Me.Label106.Location = New System.Drawing.Point(11, 131)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(45, 13)
        Me.Label106.TabIndex = 164
        Me.Label106.Text = "Strasse:"
        Me.TextBox_NKZusatzL.Location = New System.Drawing.Point(77, 95)
        Me.TextBox_NKZusatzL.MaxLength = 255
        Me.TextBox_NKZusatzL.Name = "TextBox_NKZusatzL"
        Me.TextBox_NKZusatzL.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKZusatzL.TabIndex = 213
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Gray
        Me.Label107.Location = New System.Drawing.Point(11, 98)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(39, 13)
        Me.Label107.TabIndex = 162
        Me.Label107.Text = "Zusatz"
        Me.TextBox_NKNachnameL.Location = New System.Drawing.Point(77, 37)
        Me.TextBox_NKNachnameL.MaxLength = 255
        Me.TextBox_NKNachnameL.Name = "TextBox_NKNachnameL"
        Me.TextBox_NKNachnameL.Size = New System.Drawing.Size(110, 20)
        Me.TextBox_NKNachnameL.TabIndex = 210
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Gray
        Me.Label108.Location = New System.Drawing.Point(11, 40)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(62, 13)
        Me.Label108.TabIndex = 160
        Me.Label108.Text = "Nachname:"
        Me.TextBox_NKFirmaL.Location = New System.Drawing.Point(77, 71)
        Me.TextBox_NKFirmaL.MaxLength = 255
        Me.TextBox_NKFirmaL.Name = "TextBox_NKFirmaL"
        Me.TextBox_NKFirmaL.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_NKFirmaL.TabIndex = 212
        Me.btn_Lieferanschriftkopieren.BackColor = System.Drawing.Color.White
        Me.btn_Lieferanschriftkopieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Lieferanschriftkopieren.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Lieferanschriftkopieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Lieferanschriftkopieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Lieferanschriftkopieren.Location = New System.Drawing.Point(13, 7)
        Me.btn_Lieferanschriftkopieren.Name = "btn_Lieferanschriftkopieren"
        Me.btn_Lieferanschriftkopieren.Size = New System.Drawing.Size(24, 20)
        Me.btn_Lieferanschriftkopieren.TabIndex = 170
        Me.btn_Lieferanschriftkopieren.Text = "→"
        Me.btn_Lieferanschriftkopieren.UseVisualStyleBackColor = False
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Gray
        Me.Label109.Location = New System.Drawing.Point(11, 74)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(35, 13)
        Me.Label109.TabIndex = 158
        Me.Label109.Text = "Firma:"
        Me.lbl_NKFreifeld3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NKFreifeld3.ForeColor = System.Drawing.Color.Gray
        Me.lbl_NKFreifeld3.Location = New System.Drawing.Point(11, 592)
        Me.lbl_NKFreifeld3.Name = "lbl_NKFreifeld3"
        Me.lbl_NKFreifeld3.Size = New System.Drawing.Size(76, 40)
        Me.lbl_NKFreifeld3.TabIndex = 187
        Me.lbl_NKFreifeld3.Text = "Freifeld 3:"
        Me.lbl_NKFreifeld2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NKFreifeld2.ForeColor = System.Drawing.Color.Gray
        Me.lbl_NKFreifeld2.Location = New System.Drawing.Point(11, 547)
        Me.lbl_NKFreifeld2.Name = "lbl_NKFreifeld2"
        Me.lbl_NKFreifeld2.Size = New System.Drawing.Size(76, 36)
        Me.lbl_NKFreifeld2.TabIndex = 185
        Me.lbl_NKFreifeld2.Text = "Freifeld 2:"
        Me.lbl_NKFreifeld1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NKFreifeld1.ForeColor = System.Drawing.Color.Gray
        Me.lbl_NKFreifeld1.Location = New System.Drawing.Point(11, 509)
        Me.lbl_NKFreifeld1.Name = "lbl_NKFreifeld1"
        Me.lbl_NKFreifeld1.Size = New System.Drawing.Size(77, 33)
        Me.lbl_NKFreifeld1.TabIndex = 183
        Me.lbl_NKFreifeld1.Text = "Freifeld 1:"
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(-2, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(185, 31)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Auftrag offen"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_LLAuftragsnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LLAuftragsnummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_LLAuftragsnummer.Location = New System.Drawing.Point(7, 64)
        Me.lbl_LLAuftragsnummer.Name = "lbl_LLAuftragsnummer"
        Me.lbl_LLAuftragsnummer.Size = New System.Drawing.Size(175, 23)
        Me.lbl_LLAuftragsnummer.TabIndex = 40
        Me.lbl_LLAuftragsnummer.Text = "RE201800112"
        Me.Label44.Location = New System.Drawing.Point(7, 50)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(117, 14)
        Me.Label44.TabIndex = 41
        Me.Label44.Text = "Auftragsnummer:"
        Me.lbl_AuftragsInfoLinksKdNr.Location = New System.Drawing.Point(7, 97)
        Me.lbl_AuftragsInfoLinksKdNr.Name = "lbl_AuftragsInfoLinksKdNr"
        Me.lbl_AuftragsInfoLinksKdNr.Size = New System.Drawing.Size(175, 16)
        Me.lbl_AuftragsInfoLinksKdNr.TabIndex = 43
        Me.lbl_AuftragsInfoLinksKdNr.Text = "Kundennummer 11220"
        Me.lbl_AuftragsInfoLinksAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AuftragsInfoLinksAdresse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_AuftragsInfoLinksAdresse.Location = New System.Drawing.Point(7, 112)
        Me.lbl_AuftragsInfoLinksAdresse.Name = "lbl_AuftragsInfoLinksAdresse"
        Me.lbl_AuftragsInfoLinksAdresse.Size = New System.Drawing.Size(175, 123)
        Me.lbl_AuftragsInfoLinksAdresse.TabIndex = 44
        Me.lbl_AuftragsInfoLinksAdresse.Text = "Firma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vorname Nachname" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Straße PLZ ORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Land" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Telefon" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email"
        Me.lbl_LLAuftragsgesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LLAuftragsgesamt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_LLAuftragsgesamt.Location = New System.Drawing.Point(9, 250)
        Me.lbl_LLAuftragsgesamt.Name = "lbl_LLAuftragsgesamt"
        Me.lbl_LLAuftragsgesamt.Size = New System.Drawing.Size(175, 23)
        Me.lbl_LLAuftragsgesamt.TabIndex = 45
        Me.lbl_LLAuftragsgesamt.Text = "0,00"
        Me.lbl_AuftragBruttoNettoLinks.Location = New System.Drawing.Point(9, 237)
        Me.lbl_AuftragBruttoNettoLinks.Name = "lbl_AuftragBruttoNettoLinks"
        Me.lbl_AuftragBruttoNettoLinks.Size = New System.Drawing.Size(117, 14)
        Me.lbl_AuftragBruttoNettoLinks.TabIndex = 46
        Me.lbl_AuftragBruttoNettoLinks.Text = "Auftrag brutto:"
        Me.btn_AuftragBearbeitenLinks.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_AuftragBearbeitenLinks.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_AuftragBearbeitenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragBearbeitenLinks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragBearbeitenLinks.ForeColor = System.Drawing.Color.White
        Me.btn_AuftragBearbeitenLinks.Location = New System.Drawing.Point(10, 284)
        Me.btn_AuftragBearbeitenLinks.Name = "btn_AuftragBearbeitenLinks"
        Me.btn_AuftragBearbeitenLinks.Size = New System.Drawing.Size(87, 35)
        Me.btn_AuftragBearbeitenLinks.TabIndex = 63
        Me.btn_AuftragBearbeitenLinks.TabStop = False
        Me.btn_AuftragBearbeitenLinks.Text = "bearbeiten"
        Me.btn_AuftragBearbeitenLinks.UseVisualStyleBackColor = False
        Me.Panel_AuftragsDatenLinks.BackColor = System.Drawing.Color.White
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.Label43)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.btn_AuftragAnsichtLinks)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.btn_AuftragBearbeitenLinks)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.lbl_AuftragBruttoNettoLinks)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.lbl_LLAuftragsgesamt)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.lbl_AuftragsInfoLinksAdresse)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.lbl_AuftragsInfoLinksKdNr)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.Label44)
        Me.Panel_AuftragsDatenLinks.Controls.Add(Me.lbl_LLAuftragsnummer)
        Me.Panel_AuftragsDatenLinks.Location = New System.Drawing.Point(1438, 265)
        Me.Panel_AuftragsDatenLinks.Name = "Panel_AuftragsDatenLinks"
        Me.Panel_AuftragsDatenLinks.Size = New System.Drawing.Size(200, 325)
        Me.Panel_AuftragsDatenLinks.TabIndex = 76
        Me.Panel_AuftragsDatenLinks.Visible = False
        Me.btn_AuftragAnsichtLinks.BackColor = System.Drawing.Color.White
        Me.btn_AuftragAnsichtLinks.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragAnsichtLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AuftragAnsichtLinks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragAnsichtLinks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragAnsichtLinks.Image = My.Resources.Resources.pdficon16
        Me.btn_AuftragAnsichtLinks.Location = New System.Drawing.Point(100, 284)
        Me.btn_AuftragAnsichtLinks.Name = "btn_AuftragAnsichtLinks"
        Me.btn_AuftragAnsichtLinks.Size = New System.Drawing.Size(87, 35)
        Me.btn_AuftragAnsichtLinks.TabIndex = 333
        Me.btn_AuftragAnsichtLinks.TabStop = False
        Me.btn_AuftragAnsichtLinks.Text = "Vorschau"
        Me.btn_AuftragAnsichtLinks.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragAnsichtLinks.UseVisualStyleBackColor = False
        Me.btn_AuftragAbbrechenLinks.BackColor = System.Drawing.Color.White
        Me.btn_AuftragAbbrechenLinks.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_AuftragAbbrechenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AuftragAbbrechenLinks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragAbbrechenLinks.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_AuftragAbbrechenLinks.Location = New System.Drawing.Point(0, 436)
        Me.btn_AuftragAbbrechenLinks.Name = "btn_AuftragAbbrechenLinks"
        Me.btn_AuftragAbbrechenLinks.Size = New System.Drawing.Size(153, 29)
        Me.btn_AuftragAbbrechenLinks.TabIndex = 334
        Me.btn_AuftragAbbrechenLinks.Text = "abbrechen"
        Me.btn_AuftragAbbrechenLinks.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragAbbrechenLinks.UseVisualStyleBackColor = False
        Me.btn_Kunden.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Kunden.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Kunden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Kunden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Kunden.ForeColor = System.Drawing.Color.Gray
        Me.btn_Kunden.Location = New System.Drawing.Point(0, 210)
        Me.btn_Kunden.Name = "btn_Kunden"
        Me.btn_Kunden.Size = New System.Drawing.Size(197, 49)
        Me.btn_Kunden.TabIndex = 3
        Me.btn_Kunden.Text = "   KUNDEN"
        Me.btn_Kunden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kunden.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_Kunden, "alle Kunden anzeigen")
        Me.btn_Kunden.UseVisualStyleBackColor = False
        Me.Panel_NeuerArtikel.AllowDrop = True
        Me.Panel_NeuerArtikel.BackColor = System.Drawing.Color.White
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label165)
        Me.Panel_NeuerArtikel.Controls.Add(Me.panel_NAStueckliste)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_Bildbearbeitung)
        Me.Panel_NeuerArtikel.Controls.Add(Me.ListBox_WG2)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_ArtikelUntereLeiste)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAWG2)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAOnlineFlag)
        Me.Panel_NeuerArtikel.Controls.Add(Me.btn_WiedervorlageArtikel)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_NAShopbilder)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label142)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_NAPreise)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label130)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label129)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label128)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label127)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NALieferzeit)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label126)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAMindestbestellmenge)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label124)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NABestellnummer)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label123)
        Me.Panel_NeuerArtikel.Controls.Add(Me.ComboBox_NALieferant)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label122)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_NAgrau3)
        Me.Panel_NeuerArtikel.Controls.Add(Me.checkbox_NAWebaktiv)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAOnlineLagerstand)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label102)
        Me.Panel_NeuerArtikel.Controls.Add(Me.btn_NARTFloeschen)
        Me.Panel_NeuerArtikel.Controls.Add(Me.ComboBox_NAEinheit)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_NAFarbe)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAOnlineReihung)
        Me.Panel_NeuerArtikel.Controls.Add(Me.btn_NAUnderline)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label118)
        Me.Panel_NeuerArtikel.Controls.Add(Me.btn_NAitalic)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_NAgrau2)
        Me.Panel_NeuerArtikel.Controls.Add(Me.btn_NABold)
        Me.Panel_NeuerArtikel.Controls.Add(Me.checkbox_NAgesperrt)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label120)
        Me.Panel_NeuerArtikel.Controls.Add(Me.ComboBox_NAWG1)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label119)
        Me.Panel_NeuerArtikel.Controls.Add(Me.CheckBox_NALagerartikel)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAMindestlagerstand)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label117)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NALagerstand)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label116)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAGewicht)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label115)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label114)
        Me.Panel_NeuerArtikel.Controls.Add(Me.PictureBox_ArtVonArtikeltext)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_NArundumArtikeltext)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label_NAArtikeltext)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAGarantie)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label94)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAEAN)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label93)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAHerstellernummer)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label92)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel11)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NABezeichnung)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label25)
        Me.Panel_NeuerArtikel.Controls.Add(Me.TextBox_NAArtikelnummer)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Label91)
        Me.Panel_NeuerArtikel.Controls.Add(Me.Panel_NAgrau1)
        Me.Panel_NeuerArtikel.Controls.Add(Me.lbl_NAArtikelnummer)
        Me.Panel_NeuerArtikel.Controls.Add(Me.lbl_ArtikelBearbeitenTitel)
        Me.Panel_NeuerArtikel.Location = New System.Drawing.Point(1623, 632)
        Me.Panel_NeuerArtikel.Name = "Panel_NeuerArtikel"
        Me.Panel_NeuerArtikel.Size = New System.Drawing.Size(207, 593)
        Me.Panel_NeuerArtikel.TabIndex = 78
        Me.Panel_NeuerArtikel.Visible = False
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Gray
        Me.Label165.Location = New System.Drawing.Point(907, 531)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(50, 13)
        Me.Label165.TabIndex = 311
        Me.Label165.Text = "Reihung:"
        Me.panel_NAStueckliste.BackColor = System.Drawing.Color.White
        Me.panel_NAStueckliste.Controls.Add(Me.btn_SLallemontieren)
        Me.panel_NAStueckliste.Controls.Add(Me.Label132)
        Me.panel_NAStueckliste.Controls.Add(Me.btn_SLNeuePosition)
        Me.panel_NAStueckliste.Controls.Add(Me.btn_SLeinszerlegen)
        Me.panel_NAStueckliste.Controls.Add(Me.btn_SLeinsmontieren)
        Me.panel_NAStueckliste.Controls.Add(Me.btn_SLPosLoeschen)
        Me.panel_NAStueckliste.Controls.Add(Me.btn_SLPlus)
        Me.panel_NAStueckliste.Controls.Add(Me.btn_SLMinus)
        Me.panel_NAStueckliste.Controls.Add(Me.Label131)
        Me.panel_NAStueckliste.Controls.Add(Me.ListView_Stueckliste)
        Me.panel_NAStueckliste.Location = New System.Drawing.Point(643, 27)
        Me.panel_NAStueckliste.Name = "panel_NAStueckliste"
        Me.panel_NAStueckliste.Size = New System.Drawing.Size(762, 176)
        Me.panel_NAStueckliste.TabIndex = 302
        Me.panel_NAStueckliste.Visible = False
        Me.btn_SLallemontieren.BackColor = System.Drawing.Color.White
        Me.btn_SLallemontieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLallemontieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SLallemontieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SLallemontieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLallemontieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SLallemontieren.Location = New System.Drawing.Point(428, 141)
        Me.btn_SLallemontieren.Name = "btn_SLallemontieren"
        Me.btn_SLallemontieren.Size = New System.Drawing.Size(114, 23)
        Me.btn_SLallemontieren.TabIndex = 285
        Me.btn_SLallemontieren.Text = "alle montieren"
        Me.btn_SLallemontieren.UseVisualStyleBackColor = False
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Gray
        Me.Label132.Location = New System.Drawing.Point(245, 145)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(43, 13)
        Me.Label132.TabIndex = 284
        Me.Label132.Text = "Menge:"
        Me.btn_SLNeuePosition.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLNeuePosition.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLNeuePosition.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SLNeuePosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SLNeuePosition.ForeColor = System.Drawing.Color.White
        Me.btn_SLNeuePosition.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SLNeuePosition.Location = New System.Drawing.Point(11, 141)
        Me.btn_SLNeuePosition.Name = "btn_SLNeuePosition"
        Me.btn_SLNeuePosition.Size = New System.Drawing.Size(104, 23)
        Me.btn_SLNeuePosition.TabIndex = 256
        Me.btn_SLNeuePosition.Text = "neue Position"
        Me.btn_SLNeuePosition.UseVisualStyleBackColor = False
        Me.btn_SLeinszerlegen.BackColor = System.Drawing.Color.White
        Me.btn_SLeinszerlegen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLeinszerlegen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SLeinszerlegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SLeinszerlegen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLeinszerlegen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SLeinszerlegen.Location = New System.Drawing.Point(647, 141)
        Me.btn_SLeinszerlegen.Name = "btn_SLeinszerlegen"
        Me.btn_SLeinszerlegen.Size = New System.Drawing.Size(100, 23)
        Me.btn_SLeinszerlegen.TabIndex = 255
        Me.btn_SLeinszerlegen.Text = "1x zerlegen"
        Me.btn_SLeinszerlegen.UseVisualStyleBackColor = False
        Me.btn_SLeinsmontieren.BackColor = System.Drawing.Color.White
        Me.btn_SLeinsmontieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLeinsmontieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SLeinsmontieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SLeinsmontieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLeinsmontieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SLeinsmontieren.Location = New System.Drawing.Point(548, 141)
        Me.btn_SLeinsmontieren.Name = "btn_SLeinsmontieren"
        Me.btn_SLeinsmontieren.Size = New System.Drawing.Size(93, 23)
        Me.btn_SLeinsmontieren.TabIndex = 254
        Me.btn_SLeinsmontieren.Text = "1x montieren"
        Me.btn_SLeinsmontieren.UseVisualStyleBackColor = False
        Me.btn_SLPosLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_SLPosLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLPosLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SLPosLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SLPosLoeschen.ForeColor = System.Drawing.Color.Red
        Me.btn_SLPosLoeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_SLPosLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SLPosLoeschen.Location = New System.Drawing.Point(121, 141)
        Me.btn_SLPosLoeschen.Name = "btn_SLPosLoeschen"
        Me.btn_SLPosLoeschen.Size = New System.Drawing.Size(116, 23)
        Me.btn_SLPosLoeschen.TabIndex = 253
        Me.btn_SLPosLoeschen.Text = "Position löschen"
        Me.btn_SLPosLoeschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SLPosLoeschen.UseVisualStyleBackColor = False
        Me.btn_SLPlus.BackColor = System.Drawing.Color.White
        Me.btn_SLPlus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLPlus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SLPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SLPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLPlus.Location = New System.Drawing.Point(330, 141)
        Me.btn_SLPlus.Name = "btn_SLPlus"
        Me.btn_SLPlus.Size = New System.Drawing.Size(24, 23)
        Me.btn_SLPlus.TabIndex = 252
        Me.btn_SLPlus.Text = "+"
        Me.btn_SLPlus.UseVisualStyleBackColor = False
        Me.btn_SLMinus.BackColor = System.Drawing.Color.White
        Me.btn_SLMinus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SLMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SLMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SLMinus.Location = New System.Drawing.Point(302, 141)
        Me.btn_SLMinus.Name = "btn_SLMinus"
        Me.btn_SLMinus.Size = New System.Drawing.Size(24, 23)
        Me.btn_SLMinus.TabIndex = 251
        Me.btn_SLMinus.Text = "-"
        Me.btn_SLMinus.UseVisualStyleBackColor = False
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(5, 5)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(116, 24)
        Me.Label131.TabIndex = 179
        Me.Label131.Text = "Stückliste"
        Me.ListView_Stueckliste.BackColor = System.Drawing.Color.White
        Me.ListView_Stueckliste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView_Stueckliste.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Stueckliste.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_Stueckliste.FullRowSelect = True
        Me.ListView_Stueckliste.GridLines = True
        Me.ListView_Stueckliste.HideSelection = False
        Me.ListView_Stueckliste.Location = New System.Drawing.Point(11, 32)
        Me.ListView_Stueckliste.Name = "ListView_Stueckliste"
        Me.ListView_Stueckliste.ShowItemToolTips = True
        Me.ListView_Stueckliste.Size = New System.Drawing.Size(736, 101)
        Me.ListView_Stueckliste.TabIndex = 34
        Me.ListView_Stueckliste.TabStop = False
        Me.ListView_Stueckliste.UseCompatibleStateImageBehavior = False
        Me.ListView_Stueckliste.View = System.Windows.Forms.View.Details
        Me.Panel_Bildbearbeitung.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Bildbearbeitung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_quick2)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_quick1)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.Label180)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.TrackBar_Contrast)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.Label178)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.TrackBar_Vignette)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_BildNeuBerechnen)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_OriginalBildWiederherstellen)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_beschneiden2)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_beschneiden3)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_beschneiden1)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.Label177)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.TrackBar_Helligkeit)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_Bildbearbeitungabbrechen)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.Label182)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.lbl_bild3)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_Bildverwenden4)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.lbl_bild2)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_Bildverwenden3)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.lbl_bild1)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_Bildverwenden2)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.lbl_Originalbild)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.btn_BildverwendenOriginal)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.PictureBox_Foto3)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.PictureBox_Foto2)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.PictureBox_Foto1)
        Me.Panel_Bildbearbeitung.Controls.Add(Me.PictureBox_FotoOriginal)
        Me.Panel_Bildbearbeitung.Location = New System.Drawing.Point(1070, 5)
        Me.Panel_Bildbearbeitung.Name = "Panel_Bildbearbeitung"
        Me.Panel_Bildbearbeitung.Size = New System.Drawing.Size(677, 558)
        Me.Panel_Bildbearbeitung.TabIndex = 310
        Me.Panel_Bildbearbeitung.Visible = False
        Me.btn_quick2.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_quick2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_quick2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_quick2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_quick2.ForeColor = System.Drawing.Color.White
        Me.btn_quick2.Location = New System.Drawing.Point(434, 13)
        Me.btn_quick2.Name = "btn_quick2"
        Me.btn_quick2.Size = New System.Drawing.Size(62, 24)
        Me.btn_quick2.TabIndex = 329
        Me.btn_quick2.Text = "auto 2"
        Me.btn_quick2.UseVisualStyleBackColor = False
        Me.btn_quick1.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_quick1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_quick1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_quick1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_quick1.ForeColor = System.Drawing.Color.White
        Me.btn_quick1.Location = New System.Drawing.Point(370, 13)
        Me.btn_quick1.Name = "btn_quick1"
        Me.btn_quick1.Size = New System.Drawing.Size(62, 24)
        Me.btn_quick1.TabIndex = 328
        Me.btn_quick1.Text = "auto 1"
        Me.btn_quick1.UseVisualStyleBackColor = False
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(311, 159)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(49, 13)
        Me.Label180.TabIndex = 327
        Me.Label180.Text = "Kontrast:"
        Me.TrackBar_Contrast.LargeChange = 1
        Me.TrackBar_Contrast.Location = New System.Drawing.Point(317, 177)
        Me.TrackBar_Contrast.Maximum = 50
        Me.TrackBar_Contrast.Name = "TrackBar_Contrast"
        Me.TrackBar_Contrast.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_Contrast.Size = New System.Drawing.Size(45, 85)
        Me.TrackBar_Contrast.TabIndex = 326
        Me.TrackBar_Contrast.TickFrequency = 5
        Me.TrackBar_Contrast.TickStyle = System.Windows.Forms.TickStyle.[Both]
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(313, 300)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(46, 13)
        Me.Label178.TabIndex = 325
        Me.Label178.Text = "Vignette"
        Me.TrackBar_Vignette.LargeChange = 1
        Me.TrackBar_Vignette.Location = New System.Drawing.Point(317, 325)
        Me.TrackBar_Vignette.Maximum = 100
        Me.TrackBar_Vignette.Minimum = 1
        Me.TrackBar_Vignette.Name = "TrackBar_Vignette"
        Me.TrackBar_Vignette.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_Vignette.Size = New System.Drawing.Size(45, 194)
        Me.TrackBar_Vignette.TabIndex = 324
        Me.TrackBar_Vignette.TickFrequency = 5
        Me.TrackBar_Vignette.TickStyle = System.Windows.Forms.TickStyle.[Both]
        Me.TrackBar_Vignette.Value = 10
        Me.btn_BildNeuBerechnen.BackColor = System.Drawing.Color.White
        Me.btn_BildNeuBerechnen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_BildNeuBerechnen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BildNeuBerechnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BildNeuBerechnen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_BildNeuBerechnen.Location = New System.Drawing.Point(197, 266)
        Me.btn_BildNeuBerechnen.Name = "btn_BildNeuBerechnen"
        Me.btn_BildNeuBerechnen.Size = New System.Drawing.Size(29, 21)
        Me.btn_BildNeuBerechnen.TabIndex = 323
        Me.btn_BildNeuBerechnen.Text = "→"
        Me.btn_BildNeuBerechnen.UseVisualStyleBackColor = False
        Me.btn_BildNeuBerechnen.Visible = False
        Me.btn_OriginalBildWiederherstellen.BackColor = System.Drawing.Color.White
        Me.btn_OriginalBildWiederherstellen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_OriginalBildWiederherstellen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub
End Class
