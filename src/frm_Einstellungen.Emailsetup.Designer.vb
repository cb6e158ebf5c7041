Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.btn_RL_Logorechts.Text = "..."
        Me.btn_RL_Logorechts.UseVisualStyleBackColor = False
        'CheckBox_RL_Bestellreferenz
        Me.CheckBox_RL_Bestellreferenz.AutoSize = True
        Me.CheckBox_RL_Bestellreferenz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Bestellreferenz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Bestellreferenz.Location = New System.Drawing.Point(120, 177)
        Me.CheckBox_RL_Bestellreferenz.Name = "CheckBox_RL_Bestellreferenz"
        Me.CheckBox_RL_Bestellreferenz.Size = New System.Drawing.Size(92, 17)
        Me.CheckBox_RL_Bestellreferenz.TabIndex = 79
        Me.CheckBox_RL_Bestellreferenz.Text = "Bestellreferenz"
        Me.CheckBox_RL_Bestellreferenz.UseVisualStyleBackColor = True
        'PictureBox_RL_Logorechts
        Me.PictureBox_RL_Logorechts.Location = New System.Drawing.Point(120, 103)
        Me.PictureBox_RL_Logorechts.Name = "PictureBox_RL_Logorechts"
        Me.PictureBox_RL_Logorechts.Size = New System.Drawing.Size(83, 68)
        Me.PictureBox_RL_Logorechts.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_RL_Logorechts.TabIndex = 78
        Me.PictureBox_RL_Logorechts.TabStop = False
        'textbox_RL_Logorechts
        Me.textbox_RL_Logorechts.Location = New System.Drawing.Point(13, 75)
        Me.textbox_RL_Logorechts.Name = "textbox_RL_Logorechts"
        Me.textbox_RL_Logorechts.Size = New System.Drawing.Size(159, 20)
        Me.textbox_RL_Logorechts.TabIndex = 77
        'Label153
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Gray
        Me.Label153.Location = New System.Drawing.Point(10, 54)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(66, 13)
        Me.Label153.TabIndex = 76
        Me.Label153.Text = "Logo rechts:"
        'CheckBox_RL_KundeUID
        Me.CheckBox_RL_KundeUID.AutoSize = True
        Me.CheckBox_RL_KundeUID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_KundeUID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_KundeUID.Location = New System.Drawing.Point(13, 154)
        Me.CheckBox_RL_KundeUID.Name = "CheckBox_RL_KundeUID"
        Me.CheckBox_RL_KundeUID.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox_RL_KundeUID.TabIndex = 63
        Me.CheckBox_RL_KundeUID.Text = "Kunde UID"
        Me.CheckBox_RL_KundeUID.UseVisualStyleBackColor = True
        'CheckBox_RL_KundeEmail
        Me.CheckBox_RL_KundeEmail.AutoSize = True
        Me.CheckBox_RL_KundeEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_KundeEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_KundeEmail.Location = New System.Drawing.Point(13, 200)
        Me.CheckBox_RL_KundeEmail.Name = "CheckBox_RL_KundeEmail"
        Me.CheckBox_RL_KundeEmail.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox_RL_KundeEmail.TabIndex = 67
        Me.CheckBox_RL_KundeEmail.Text = "Kunde Email"
        Me.CheckBox_RL_KundeEmail.UseVisualStyleBackColor = True
        'CheckBox_RL_KundeTelefon
        Me.CheckBox_RL_KundeTelefon.AutoSize = True
        Me.CheckBox_RL_KundeTelefon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_KundeTelefon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_KundeTelefon.Location = New System.Drawing.Point(13, 177)
        Me.CheckBox_RL_KundeTelefon.Name = "CheckBox_RL_KundeTelefon"
        Me.CheckBox_RL_KundeTelefon.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox_RL_KundeTelefon.TabIndex = 66
        Me.CheckBox_RL_KundeTelefon.Text = "Kunde Telefon"
        Me.CheckBox_RL_KundeTelefon.UseVisualStyleBackColor = True
        'CheckBox_RL_Bearbeiter
        Me.CheckBox_RL_Bearbeiter.AutoSize = True
        Me.CheckBox_RL_Bearbeiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Bearbeiter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Bearbeiter.Location = New System.Drawing.Point(13, 106)
        Me.CheckBox_RL_Bearbeiter.Name = "CheckBox_RL_Bearbeiter"
        Me.CheckBox_RL_Bearbeiter.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox_RL_Bearbeiter.TabIndex = 65
        Me.CheckBox_RL_Bearbeiter.Text = "Bearbeiter"
        Me.CheckBox_RL_Bearbeiter.UseVisualStyleBackColor = True
        'Panel_PDFRahmen
        Me.Panel_PDFRahmen.BackColor = System.Drawing.Color.White
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Preiseauflieferschein)
        Me.Panel_PDFRahmen.Controls.Add(Me.Panel39)
        Me.Panel_PDFRahmen.Controls.Add(Me.Panel37)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Artikelnummer)
        Me.Panel_PDFRahmen.Controls.Add(Me.PictureBox_Unterschrift)
        Me.Panel_PDFRahmen.Controls.Add(Me.btn_RL_Unterschrift)
        Me.Panel_PDFRahmen.Controls.Add(Me.textbox_RL_Unterschrift)
        Me.Panel_PDFRahmen.Controls.Add(Me.Label199)
        Me.Panel_PDFRahmen.Controls.Add(Me.Panel25)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_ANLI)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Bruttopreise)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Gesamtrabatt)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_RabattierungbeiProdukten)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Artikelfoto)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Seriennummer)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Garantie)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Gewicht)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_Artikelzusatztext)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_EAN)
        Me.Panel_PDFRahmen.Controls.Add(Me.CheckBox_RL_EANTextform)
        Me.Panel_PDFRahmen.Controls.Add(Me.Label164)
        Me.Panel_PDFRahmen.Location = New System.Drawing.Point(8, 329)
        Me.Panel_PDFRahmen.Name = "Panel_PDFRahmen"
        Me.Panel_PDFRahmen.Size = New System.Drawing.Size(769, 152)
        Me.Panel_PDFRahmen.TabIndex = 62
        'CheckBox_RL_Preiseauflieferschein
        Me.CheckBox_RL_Preiseauflieferschein.AutoSize = True
        Me.CheckBox_RL_Preiseauflieferschein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Preiseauflieferschein.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Preiseauflieferschein.Location = New System.Drawing.Point(234, 22)
        Me.CheckBox_RL_Preiseauflieferschein.Name = "CheckBox_RL_Preiseauflieferschein"
        Me.CheckBox_RL_Preiseauflieferschein.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox_RL_Preiseauflieferschein.TabIndex = 335
        Me.CheckBox_RL_Preiseauflieferschein.Text = "Preise auf Lieferschein"
        Me.CheckBox_RL_Preiseauflieferschein.UseVisualStyleBackColor = True
        'Panel39
        Me.Panel39.BackColor = System.Drawing.Color.Purple
        Me.Panel39.Location = New System.Drawing.Point(393, 123)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(45, 1)
        Me.Panel39.TabIndex = 334
        'Panel37
        Me.Panel37.BackColor = System.Drawing.Color.Purple
        Me.Panel37.Location = New System.Drawing.Point(393, 98)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(30, 1)
        Me.Panel37.TabIndex = 333
        'CheckBox_RL_Artikelnummer
        Me.CheckBox_RL_Artikelnummer.AutoSize = True
        Me.CheckBox_RL_Artikelnummer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Artikelnummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Artikelnummer.Location = New System.Drawing.Point(234, 67)
        Me.CheckBox_RL_Artikelnummer.Name = "CheckBox_RL_Artikelnummer"
        Me.CheckBox_RL_Artikelnummer.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox_RL_Artikelnummer.TabIndex = 332
        Me.CheckBox_RL_Artikelnummer.Text = "Artikelnummer anzeigen"
        Me.CheckBox_RL_Artikelnummer.UseVisualStyleBackColor = True
        'PictureBox_Unterschrift
        Me.PictureBox_Unterschrift.Location = New System.Drawing.Point(663, 41)
        Me.PictureBox_Unterschrift.Name = "PictureBox_Unterschrift"
        Me.PictureBox_Unterschrift.Size = New System.Drawing.Size(91, 49)
        Me.PictureBox_Unterschrift.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Unterschrift.TabIndex = 331
        Me.PictureBox_Unterschrift.TabStop = False
        'btn_RL_Unterschrift
        Me.btn_RL_Unterschrift.BackColor = System.Drawing.Color.White
        Me.btn_RL_Unterschrift.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RL_Unterschrift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RL_Unterschrift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RL_Unterschrift.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RL_Unterschrift.Location = New System.Drawing.Point(724, 15)
        Me.btn_RL_Unterschrift.Name = "btn_RL_Unterschrift"
        Me.btn_RL_Unterschrift.Size = New System.Drawing.Size(30, 20)
        Me.btn_RL_Unterschrift.TabIndex = 330
        Me.btn_RL_Unterschrift.Text = "..."
        Me.btn_RL_Unterschrift.UseVisualStyleBackColor = False
        'textbox_RL_Unterschrift
        Me.textbox_RL_Unterschrift.Location = New System.Drawing.Point(518, 15)
        Me.textbox_RL_Unterschrift.Name = "textbox_RL_Unterschrift"
        Me.textbox_RL_Unterschrift.Size = New System.Drawing.Size(200, 20)
        Me.textbox_RL_Unterschrift.TabIndex = 329
        'Label199
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.Gray
        Me.Label199.Location = New System.Drawing.Point(448, 20)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(64, 13)
        Me.Label199.TabIndex = 328
        Me.Label199.Text = "Unterschrift:"
        'Panel25
        Me.Panel25.BackColor = System.Drawing.Color.Purple
        Me.Panel25.Location = New System.Drawing.Point(422, 99)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(1, 25)
        Me.Panel25.TabIndex = 327
        'CheckBox_RL_ANLI
        Me.CheckBox_RL_ANLI.AutoSize = True
        Me.CheckBox_RL_ANLI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_ANLI.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox_RL_ANLI.Location = New System.Drawing.Point(447, 116)
        Me.CheckBox_RL_ANLI.Name = "CheckBox_RL_ANLI"
        Me.CheckBox_RL_ANLI.Size = New System.Drawing.Size(297, 17)
        Me.CheckBox_RL_ANLI.TabIndex = 326
        Me.CheckBox_RL_ANLI.Text = "Artikelfotos nur bei Angebot | Barcode nur auf Lieferschein"
        Me.CheckBox_RL_ANLI.UseVisualStyleBackColor = True
        'CheckBox_RL_Bruttopreise
        Me.CheckBox_RL_Bruttopreise.AutoSize = True
        Me.CheckBox_RL_Bruttopreise.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Bruttopreise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Bruttopreise.Location = New System.Drawing.Point(447, 90)
        Me.CheckBox_RL_Bruttopreise.Name = "CheckBox_RL_Bruttopreise"
        Me.CheckBox_RL_Bruttopreise.Size = New System.Drawing.Size(176, 17)
        Me.CheckBox_RL_Bruttopreise.TabIndex = 321
        Me.CheckBox_RL_Bruttopreise.Text = "Bruttopreise bei Artikelpositionen"
        Me.CheckBox_RL_Bruttopreise.UseVisualStyleBackColor = True
        'CheckBox_RL_Gesamtrabatt
        Me.CheckBox_RL_Gesamtrabatt.AutoSize = True
        Me.CheckBox_RL_Gesamtrabatt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Gesamtrabatt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Gesamtrabatt.Location = New System.Drawing.Point(447, 67)
        Me.CheckBox_RL_Gesamtrabatt.Name = "CheckBox_RL_Gesamtrabatt"
        Me.CheckBox_RL_Gesamtrabatt.Size = New System.Drawing.Size(132, 17)
        Me.CheckBox_RL_Gesamtrabatt.TabIndex = 325
        Me.CheckBox_RL_Gesamtrabatt.Text = "Gesamtrabatt anzeigen"
        Me.CheckBox_RL_Gesamtrabatt.UseVisualStyleBackColor = True
        'CheckBox_RL_RabattierungbeiProdukten
        Me.CheckBox_RL_RabattierungbeiProdukten.AutoSize = True
        Me.CheckBox_RL_RabattierungbeiProdukten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_RabattierungbeiProdukten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_RabattierungbeiProdukten.Location = New System.Drawing.Point(447, 45)
        Me.CheckBox_RL_RabattierungbeiProdukten.Name = "CheckBox_RL_RabattierungbeiProdukten"
        Me.CheckBox_RL_RabattierungbeiProdukten.Size = New System.Drawing.Size(192, 17)
        Me.CheckBox_RL_RabattierungbeiProdukten.TabIndex = 324
        Me.CheckBox_RL_RabattierungbeiProdukten.Text = "Rabattierungen bei Einzelprodukten"
        Me.CheckBox_RL_RabattierungbeiProdukten.UseVisualStyleBackColor = True
        'CheckBox_RL_Artikelfoto
        Me.CheckBox_RL_Artikelfoto.AutoSize = True
        Me.CheckBox_RL_Artikelfoto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Artikelfoto.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox_RL_Artikelfoto.Location = New System.Drawing.Point(234, 113)
        Me.CheckBox_RL_Artikelfoto.Name = "CheckBox_RL_Artikelfoto"
        Me.CheckBox_RL_Artikelfoto.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox_RL_Artikelfoto.TabIndex = 315
        Me.CheckBox_RL_Artikelfoto.Text = "Artikelfoto anzeigen"
        Me.CheckBox_RL_Artikelfoto.UseVisualStyleBackColor = True
        'CheckBox_RL_Seriennummer
        Me.CheckBox_RL_Seriennummer.AutoSize = True
        Me.CheckBox_RL_Seriennummer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Seriennummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Seriennummer.Location = New System.Drawing.Point(14, 45)
        Me.CheckBox_RL_Seriennummer.Name = "CheckBox_RL_Seriennummer"
        Me.CheckBox_RL_Seriennummer.Size = New System.Drawing.Size(136, 17)
        Me.CheckBox_RL_Seriennummer.TabIndex = 314
        Me.CheckBox_RL_Seriennummer.Text = "Seriennummer anzeigen"
        Me.CheckBox_RL_Seriennummer.UseVisualStyleBackColor = True
        'CheckBox_RL_Garantie
        Me.CheckBox_RL_Garantie.AutoSize = True
        Me.CheckBox_RL_Garantie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Garantie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Garantie.Location = New System.Drawing.Point(14, 67)
        Me.CheckBox_RL_Garantie.Name = "CheckBox_RL_Garantie"
        Me.CheckBox_RL_Garantie.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox_RL_Garantie.TabIndex = 309
        Me.CheckBox_RL_Garantie.Text = "Garantie anzeigen"
        Me.CheckBox_RL_Garantie.UseVisualStyleBackColor = True
        'CheckBox_RL_Gewicht
        Me.CheckBox_RL_Gewicht.AutoSize = True
        Me.CheckBox_RL_Gewicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Gewicht.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Gewicht.Location = New System.Drawing.Point(14, 113)
        Me.CheckBox_RL_Gewicht.Name = "CheckBox_RL_Gewicht"
        Me.CheckBox_RL_Gewicht.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox_RL_Gewicht.TabIndex = 313
        Me.CheckBox_RL_Gewicht.Text = "Gewicht anzeigen"
        Me.CheckBox_RL_Gewicht.UseVisualStyleBackColor = True
        'CheckBox_RL_Artikelzusatztext
        Me.CheckBox_RL_Artikelzusatztext.AutoSize = True
        Me.CheckBox_RL_Artikelzusatztext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Artikelzusatztext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Artikelzusatztext.Location = New System.Drawing.Point(234, 45)
        Me.CheckBox_RL_Artikelzusatztext.Name = "CheckBox_RL_Artikelzusatztext"
        Me.CheckBox_RL_Artikelzusatztext.Size = New System.Drawing.Size(145, 17)
        Me.CheckBox_RL_Artikelzusatztext.TabIndex = 310
        Me.CheckBox_RL_Artikelzusatztext.Text = "Artikelzusatztext anzeigen"
        Me.CheckBox_RL_Artikelzusatztext.UseVisualStyleBackColor = True
        'CheckBox_RL_EAN
        Me.CheckBox_RL_EAN.AutoSize = True
        Me.CheckBox_RL_EAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_EAN.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox_RL_EAN.Location = New System.Drawing.Point(234, 90)
        Me.CheckBox_RL_EAN.Name = "CheckBox_RL_EAN"
        Me.CheckBox_RL_EAN.Size = New System.Drawing.Size(159, 17)
        Me.CheckBox_RL_EAN.TabIndex = 312
        Me.CheckBox_RL_EAN.Text = "EAN-Code grafisch anzeigen"
        Me.CheckBox_RL_EAN.UseVisualStyleBackColor = True
        'CheckBox_RL_EANTextform
        Me.CheckBox_RL_EANTextform.AutoSize = True
        Me.CheckBox_RL_EANTextform.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_EANTextform.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_EANTextform.Location = New System.Drawing.Point(14, 90)
        Me.CheckBox_RL_EANTextform.Name = "CheckBox_RL_EANTextform"
        Me.CheckBox_RL_EANTextform.Size = New System.Drawing.Size(177, 17)
        Me.CheckBox_RL_EANTextform.TabIndex = 311
        Me.CheckBox_RL_EANTextform.Text = "EAN-Code  in Textform anzeigen"
        Me.CheckBox_RL_EANTextform.UseVisualStyleBackColor = True
        'Label164
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.Gray
        Me.Label164.Location = New System.Drawing.Point(8, 6)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(214, 31)
        Me.Label164.TabIndex = 308
        Me.Label164.Text = "Artikelpositionen"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(16, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(226, 31)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Formulardesigner"
        'panel_emailsetup
        Me.panel_emailsetup.AutoScroll = True
        Me.panel_emailsetup.BackColor = System.Drawing.Color.White
        Me.panel_emailsetup.Controls.Add(Me.lbl_EmailSMTPTest)
        Me.panel_emailsetup.Controls.Add(Me.lbl_EmailPOPTest)
        Me.panel_emailsetup.Controls.Add(Me.Panel14)
        Me.panel_emailsetup.Controls.Add(Me.Label92)
        Me.panel_emailsetup.Controls.Add(Me.Panel6)
        Me.panel_emailsetup.Controls.Add(Me.Panel_MailboxStatistik)
        Me.panel_emailsetup.Controls.Add(Me.Panel_MailboxQuer1)
        Me.panel_emailsetup.Controls.Add(Me.combobox_MailboxAuswaehlen)
        Me.panel_emailsetup.Controls.Add(Me.Label57)
        Me.panel_emailsetup.Controls.Add(Me.Panel4)
        Me.panel_emailsetup.Controls.Add(Me.Label11)
        Me.panel_emailsetup.Location = New System.Drawing.Point(310, 58)
        Me.panel_emailsetup.Name = "panel_emailsetup"
        Me.panel_emailsetup.Size = New System.Drawing.Size(120, 690)
        Me.panel_emailsetup.TabIndex = 87
        Me.panel_emailsetup.Visible = False
        'lbl_EmailSMTPTest
        Me.lbl_EmailSMTPTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmailSMTPTest.ForeColor = System.Drawing.Color.Green
        Me.lbl_EmailSMTPTest.Location = New System.Drawing.Point(594, 554)
        Me.lbl_EmailSMTPTest.Name = "lbl_EmailSMTPTest"
        Me.lbl_EmailSMTPTest.Size = New System.Drawing.Size(423, 80)
        Me.lbl_EmailSMTPTest.TabIndex = 316
        Me.lbl_EmailSMTPTest.Text = "Verbindungstestinfos SMTP"
        Me.lbl_EmailSMTPTest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_EmailSMTPTest.Visible = False
        'lbl_EmailPOPTest
        Me.lbl_EmailPOPTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmailPOPTest.ForeColor = System.Drawing.Color.Green
        Me.lbl_EmailPOPTest.Location = New System.Drawing.Point(594, 468)
        Me.lbl_EmailPOPTest.Name = "lbl_EmailPOPTest"
        Me.lbl_EmailPOPTest.Size = New System.Drawing.Size(423, 80)
        Me.lbl_EmailPOPTest.TabIndex = 315
        Me.lbl_EmailPOPTest.Text = "Verbindungstestinfos POP"
        Me.lbl_EmailPOPTest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_EmailPOPTest.Visible = False
        'Panel14
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel14.Location = New System.Drawing.Point(582, 458)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(6, 184)
        Me.Panel14.TabIndex = 315
        'Label92
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Gray
        Me.Label92.Location = New System.Drawing.Point(16, 79)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(319, 31)
        Me.Label92.TabIndex = 314
        Me.Label92.Text = "Email Kontoeinstellungen"
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(0, 454)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1034, 6)
        Me.Panel6.TabIndex = 313
        'Panel_MailboxStatistik
        Me.Panel_MailboxStatistik.AutoScroll = True
        Me.Panel_MailboxStatistik.BackColor = System.Drawing.Color.White
        Me.Panel_MailboxStatistik.Controls.Add(Me.btn_MailboxStatistikAktualisieren)
        Me.Panel_MailboxStatistik.Controls.Add(Me.lbl_MBS_Papierkorb)
        Me.Panel_MailboxStatistik.Controls.Add(Me.lbl_MBS_Gesendet)
        Me.Panel_MailboxStatistik.Controls.Add(Me.lbl_MBS_Aktive)
        Me.Panel_MailboxStatistik.Controls.Add(Me.lbl_MBS_DBSize)
        Me.Panel_MailboxStatistik.Controls.Add(Me.lbl_MBS_Datenbankgroesse)
        Me.Panel_MailboxStatistik.Controls.Add(Me.Label81)
        Me.Panel_MailboxStatistik.Controls.Add(Me.lbl_MBS_Gesendetasdf)
        Me.Panel_MailboxStatistik.Controls.Add(Me.Label78)
        Me.Panel_MailboxStatistik.Controls.Add(Me.Label76)
        Me.Panel_MailboxStatistik.Controls.Add(Me.Label74)
        Me.Panel_MailboxStatistik.Controls.Add(Me.Label73)
        Me.Panel_MailboxStatistik.Location = New System.Drawing.Point(3, 466)
        Me.Panel_MailboxStatistik.Name = "Panel_MailboxStatistik"
        Me.Panel_MailboxStatistik.Size = New System.Drawing.Size(573, 161)
        Me.Panel_MailboxStatistik.TabIndex = 312
        'btn_MailboxStatistikAktualisieren
        Me.btn_MailboxStatistikAktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_MailboxStatistikAktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MailboxStatistikAktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_MailboxStatistikAktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MailboxStatistikAktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MailboxStatistikAktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_MailboxStatistikAktualisieren.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_MailboxStatistikAktualisieren.Location = New System.Drawing.Point(295, 45)
        Me.btn_MailboxStatistikAktualisieren.Name = "btn_MailboxStatistikAktualisieren"
        Me.btn_MailboxStatistikAktualisieren.Size = New System.Drawing.Size(183, 27)
        Me.btn_MailboxStatistikAktualisieren.TabIndex = 93
        Me.btn_MailboxStatistikAktualisieren.Text = "Statistik aktualisieren"
        Me.btn_MailboxStatistikAktualisieren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MailboxStatistikAktualisieren.UseVisualStyleBackColor = False
        'lbl_MBS_Papierkorb
        Me.lbl_MBS_Papierkorb.AutoSize = True
        Me.lbl_MBS_Papierkorb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MBS_Papierkorb.ForeColor = System.Drawing.Color.Black
        Me.lbl_MBS_Papierkorb.Location = New System.Drawing.Point(436, 104)
        Me.lbl_MBS_Papierkorb.Name = "lbl_MBS_Papierkorb"
        Me.lbl_MBS_Papierkorb.Size = New System.Drawing.Size(13, 13)
        Me.lbl_MBS_Papierkorb.TabIndex = 92
        Me.lbl_MBS_Papierkorb.Text = "0"
        'lbl_MBS_Gesendet
        Me.lbl_MBS_Gesendet.AutoSize = True
        Me.lbl_MBS_Gesendet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MBS_Gesendet.ForeColor = System.Drawing.Color.Black
        Me.lbl_MBS_Gesendet.Location = New System.Drawing.Point(436, 84)
        Me.lbl_MBS_Gesendet.Name = "lbl_MBS_Gesendet"
        Me.lbl_MBS_Gesendet.Size = New System.Drawing.Size(13, 13)
        Me.lbl_MBS_Gesendet.TabIndex = 90
        Me.lbl_MBS_Gesendet.Text = "0"
        'lbl_MBS_Aktive
        Me.lbl_MBS_Aktive.AutoSize = True
        Me.lbl_MBS_Aktive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MBS_Aktive.ForeColor = System.Drawing.Color.Black
        Me.lbl_MBS_Aktive.Location = New System.Drawing.Point(196, 104)
        Me.lbl_MBS_Aktive.Name = "lbl_MBS_Aktive"
        Me.lbl_MBS_Aktive.Size = New System.Drawing.Size(13, 13)
        Me.lbl_MBS_Aktive.TabIndex = 87
        Me.lbl_MBS_Aktive.Text = "0"
        'lbl_MBS_DBSize
        Me.lbl_MBS_DBSize.AutoSize = True
        Me.lbl_MBS_DBSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MBS_DBSize.ForeColor = System.Drawing.Color.Black
        Me.lbl_MBS_DBSize.Location = New System.Drawing.Point(196, 83)
        Me.lbl_MBS_DBSize.Name = "lbl_MBS_DBSize"
        Me.lbl_MBS_DBSize.Size = New System.Drawing.Size(13, 13)
        Me.lbl_MBS_DBSize.TabIndex = 85
        Me.lbl_MBS_DBSize.Text = "0"
        'lbl_MBS_Datenbankgroesse
        Me.lbl_MBS_Datenbankgroesse.AutoSize = True
        Me.lbl_MBS_Datenbankgroesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MBS_Datenbankgroesse.ForeColor = System.Drawing.Color.Black
        Me.lbl_MBS_Datenbankgroesse.Location = New System.Drawing.Point(196, 63)
        Me.lbl_MBS_Datenbankgroesse.Name = "lbl_MBS_Datenbankgroesse"
        Me.lbl_MBS_Datenbankgroesse.Size = New System.Drawing.Size(13, 13)
        Me.lbl_MBS_Datenbankgroesse.TabIndex = 84
        Me.lbl_MBS_Datenbankgroesse.Text = "0"
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Gray
        Me.Label81.Location = New System.Drawing.Point(294, 104)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(107, 13)
        Me.Label81.TabIndex = 82
        Me.Label81.Text = "Emails im Papierkorb:"
        'lbl_MBS_Gesendetasdf
        Me.lbl_MBS_Gesendetasdf.AutoSize = True
        Me.lbl_MBS_Gesendetasdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MBS_Gesendetasdf.ForeColor = System.Drawing.Color.Gray
        Me.lbl_MBS_Gesendetasdf.Location = New System.Drawing.Point(294, 84)
        Me.lbl_MBS_Gesendetasdf.Name = "lbl_MBS_Gesendetasdf"
        Me.lbl_MBS_Gesendetasdf.Size = New System.Drawing.Size(100, 13)
        Me.lbl_MBS_Gesendetasdf.TabIndex = 80
        Me.lbl_MBS_Gesendetasdf.Text = "Emails in Gesendet:"
        'Label78
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Gray
        Me.Label78.Location = New System.Drawing.Point(16, 104)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(105, 13)
        Me.Label78.TabIndex = 79
        Me.Label78.Text = "Emails am Computer:"
        'Label76
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Gray
        Me.Label76.Location = New System.Drawing.Point(16, 83)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(144, 13)
        Me.Label76.TabIndex = 77
        Me.Label76.Text = "MailboxGröße ohne Anlagen:"
        'Label74
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Gray
        Me.Label74.Location = New System.Drawing.Point(16, 63)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(137, 13)
        Me.Label74.TabIndex = 75
        Me.Label74.Text = "Mailboxgröße inkl. Anlagen:"
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Gray
        Me.Label73.Location = New System.Drawing.Point(13, 8)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(199, 31)
        Me.Label73.TabIndex = 1
        Me.Label73.Text = "Mailboxstatistik"
        'Panel_MailboxQuer1
        Me.Panel_MailboxQuer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_MailboxQuer1.Location = New System.Drawing.Point(0, 63)
        Me.Panel_MailboxQuer1.Name = "Panel_MailboxQuer1"
        Me.Panel_MailboxQuer1.Size = New System.Drawing.Size(1034, 6)
        Me.Panel_MailboxQuer1.TabIndex = 310
        'combobox_MailboxAuswaehlen
        Me.combobox_MailboxAuswaehlen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.combobox_MailboxAuswaehlen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.combobox_MailboxAuswaehlen.FormattingEnabled = True
        Me.combobox_MailboxAuswaehlen.Location = New System.Drawing.Point(636, 85)
        Me.combobox_MailboxAuswaehlen.Name = "combobox_MailboxAuswaehlen"
        Me.combobox_MailboxAuswaehlen.Size = New System.Drawing.Size(370, 21)
        Me.combobox_MailboxAuswaehlen.TabIndex = 63
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Gray
        Me.Label57.Location = New System.Drawing.Point(527, 88)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(103, 13)
        Me.Label57.TabIndex = 62
        Me.Label57.Text = "Email Konto wählen:"
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.btn_EmailAutoCompleteLoeschen)
        Me.Panel4.Controls.Add(Me.lbl_Mailboxgeloescht)
        Me.Panel4.Controls.Add(Me.btn_MailboxInhaltLoeschen)
        Me.Panel4.Controls.Add(Me.Label83)
        Me.Panel4.Controls.Add(Me.CheckBox_EmailTestBeimSpeichern)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Label72)
        Me.Panel4.Controls.Add(Me.btn_KontoSpeichern)
        Me.Panel4.Controls.Add(Me.ComboBox_EmailMitarbeiter)
        Me.Panel4.Controls.Add(Me.ComboBox_EmailProvider)
        Me.Panel4.Controls.Add(Me.Label75)
        Me.Panel4.Controls.Add(Me.CheckBox_EmailStandardKonto)
        Me.Panel4.Controls.Add(Me.Label71)
        Me.Panel4.Controls.Add(Me.btn_KontoLoeschen)
        Me.Panel4.Controls.Add(Me.ComboBox_EmailVerschluesselung)
        Me.Panel4.Controls.Add(Me.textbox_EmailSMTPPort)
        Me.Panel4.Controls.Add(Me.Label70)
        Me.Panel4.Controls.Add(Me.Label69)
        Me.Panel4.Controls.Add(Me.checkbox_EmailPop3SSLErforderlich)
        Me.Panel4.Controls.Add(Me.textbox_EmailPop3Port)
        Me.Panel4.Controls.Add(Me.Label68)
        Me.Panel4.Controls.Add(Me.CheckBox_EmailSMTPSSLErforderlich)
        Me.Panel4.Controls.Add(Me.textbox_EmailAntwortadresse)
        Me.Panel4.Controls.Add(Me.Label66)
        Me.Panel4.Controls.Add(Me.textbox_EmailKontoname)
        Me.Panel4.Controls.Add(Me.Label65)
        Me.Panel4.Controls.Add(Me.CheckBox_SPAAnmeldungErforderlich)
        Me.Panel4.Controls.Add(Me.textbox_EmailPassword)
        Me.Panel4.Controls.Add(Me.Label61)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Controls.Add(Me.textbox_EmailLogin)
        Me.Panel4.Controls.Add(Me.Label64)
        Me.Panel4.Controls.Add(Me.textbox_EmailSMTPServer)
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Controls.Add(Me.Label59)
        Me.Panel4.Controls.Add(Me.textbox_EmailPOP3Server)
        Me.Panel4.Controls.Add(Me.Label60)
        Me.Panel4.Controls.Add(Me.textbox_EmailAdresse)
        Me.Panel4.Controls.Add(Me.Label56)
        Me.Panel4.Controls.Add(Me.Label55)
        Me.Panel4.Controls.Add(Me.textbox_EmailName)
        Me.Panel4.Controls.Add(Me.Label54)
        Me.Panel4.Controls.Add(Me.checkbox_EmailKennwortspeichern)
        Me.Panel4.Controls.Add(Me.Label84)
        Me.Panel4.Location = New System.Drawing.Point(1, 111)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1026, 325)
        Me.Panel4.TabIndex = 16
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(184, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(133, 13)
        Me.Label12.TabIndex = 329
        Me.Label12.Text = "(wird aktuell nicht benötigt)"
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(907, 221)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 13)
        Me.Label48.TabIndex = 328
        Me.Label48.Text = "Email Autocomplete"
        'btn_EmailAutoCompleteLoeschen
        Me.btn_EmailAutoCompleteLoeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_EmailAutoCompleteLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_EmailAutoCompleteLoeschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_EmailAutoCompleteLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EmailAutoCompleteLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EmailAutoCompleteLoeschen.ForeColor = System.Drawing.Color.White
        Me.btn_EmailAutoCompleteLoeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_EmailAutoCompleteLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_EmailAutoCompleteLoeschen.Location = New System.Drawing.Point(910, 236)
        Me.btn_EmailAutoCompleteLoeschen.Name = "btn_EmailAutoCompleteLoeschen"
        Me.btn_EmailAutoCompleteLoeschen.Size = New System.Drawing.Size(93, 26)
        Me.btn_EmailAutoCompleteLoeschen.TabIndex = 327
        Me.btn_EmailAutoCompleteLoeschen.Text = "  löschen"
        Me.btn_EmailAutoCompleteLoeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_EmailAutoCompleteLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_EmailAutoCompleteLoeschen.UseVisualStyleBackColor = False
        'lbl_Mailboxgeloescht
        Me.lbl_Mailboxgeloescht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mailboxgeloescht.ForeColor = System.Drawing.Color.Red
        Me.lbl_Mailboxgeloescht.Location = New System.Drawing.Point(909, 265)
        Me.lbl_Mailboxgeloescht.Name = "lbl_Mailboxgeloescht"
        Me.lbl_Mailboxgeloescht.Size = New System.Drawing.Size(94, 54)
        Me.lbl_Mailboxgeloescht.TabIndex = 325
        Me.lbl_Mailboxgeloescht.Text = "Die komplette Mailbox wurde gelöscht."
        Me.lbl_Mailboxgeloescht.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Mailboxgeloescht.Visible = False
        'btn_MailboxInhaltLoeschen
        Me.btn_MailboxInhaltLoeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_MailboxInhaltLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_MailboxInhaltLoeschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_MailboxInhaltLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_MailboxInhaltLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MailboxInhaltLoeschen.ForeColor = System.Drawing.Color.White
        Me.btn_MailboxInhaltLoeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_MailboxInhaltLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_MailboxInhaltLoeschen.Location = New System.Drawing.Point(910, 182)
        Me.btn_MailboxInhaltLoeschen.Name = "btn_MailboxInhaltLoeschen"
        Me.btn_MailboxInhaltLoeschen.Size = New System.Drawing.Size(93, 26)
        Me.btn_MailboxInhaltLoeschen.TabIndex = 323
        Me.btn_MailboxInhaltLoeschen.Text = "  löschen"
        Me.btn_MailboxInhaltLoeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_MailboxInhaltLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MailboxInhaltLoeschen.UseVisualStyleBackColor = False
        'Label83
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Gray
        Me.Label83.Location = New System.Drawing.Point(909, 40)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(94, 61)
        Me.Label83.TabIndex = 322
        Me.Label83.Text = "GMAIL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GMX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IONOS (1&&1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "World4you"
        'CheckBox_EmailTestBeimSpeichern
        Me.CheckBox_EmailTestBeimSpeichern.AutoSize = True
        Me.CheckBox_EmailTestBeimSpeichern.Checked = True
        Me.CheckBox_EmailTestBeimSpeichern.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_EmailTestBeimSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_EmailTestBeimSpeichern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_EmailTestBeimSpeichern.Location = New System.Drawing.Point(470, 257)
        Me.CheckBox_EmailTestBeimSpeichern.Name = "CheckBox_EmailTestBeimSpeichern"
        Me.CheckBox_EmailTestBeimSpeichern.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_EmailTestBeimSpeichern.TabIndex = 321
        Me.CheckBox_EmailTestBeimSpeichern.Text = "Verbindungstest beim speichern"
        Me.CheckBox_EmailTestBeimSpeichern.UseVisualStyleBackColor = True
        'Panel8
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.Panel8.Location = New System.Drawing.Point(436, 23)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 279)
        Me.Panel8.TabIndex = 320
        'Panel5
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(883, 23)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1, 279)
        Me.Panel5.TabIndex = 319
        'Label72
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Gray
        Me.Label72.Location = New System.Drawing.Point(15, 171)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(124, 13)
        Me.Label72.TabIndex = 314
        Me.Label72.Text = "Verknüpft mit Mitarbeiter:"
        'btn_KontoSpeichern
        Me.btn_KontoSpeichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_KontoSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_KontoSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KontoSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KontoSpeichern.ForeColor = System.Drawing.Color.White
        Me.btn_KontoSpeichern.Location = New System.Drawing.Point(470, 280)
        Me.btn_KontoSpeichern.Name = "btn_KontoSpeichern"
        Me.btn_KontoSpeichern.Size = New System.Drawing.Size(202, 29)
        Me.btn_KontoSpeichern.TabIndex = 241
        Me.btn_KontoSpeichern.Text = "Konto speichern"
        Me.btn_KontoSpeichern.UseVisualStyleBackColor = False
        'ComboBox_EmailMitarbeiter
        Me.ComboBox_EmailMitarbeiter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_EmailMitarbeiter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_EmailMitarbeiter.FormattingEnabled = True
        Me.ComboBox_EmailMitarbeiter.Location = New System.Drawing.Point(187, 168)
        Me.ComboBox_EmailMitarbeiter.Name = "ComboBox_EmailMitarbeiter"
        Me.ComboBox_EmailMitarbeiter.Size = New System.Drawing.Size(214, 21)
        Me.ComboBox_EmailMitarbeiter.TabIndex = 313
        'ComboBox_EmailProvider
        Me.ComboBox_EmailProvider.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_EmailProvider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_EmailProvider.FormattingEnabled = True
        Me.ComboBox_EmailProvider.Items.AddRange(New Object() {"GMAIL", "GMX", "IONOS", "World4You"})
        Me.ComboBox_EmailProvider.Location = New System.Drawing.Point(910, 100)
        Me.ComboBox_EmailProvider.Name = "ComboBox_EmailProvider"
        Me.ComboBox_EmailProvider.Size = New System.Drawing.Size(93, 21)
        Me.ComboBox_EmailProvider.TabIndex = 317
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(907, 22)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(105, 13)
        Me.Label75.TabIndex = 318
        Me.Label75.Text = "Voreinstellungen:"
        'CheckBox_EmailStandardKonto
        Me.CheckBox_EmailStandardKonto.AutoSize = True
        Me.CheckBox_EmailStandardKonto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_EmailStandardKonto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_EmailStandardKonto.Location = New System.Drawing.Point(187, 145)
        Me.CheckBox_EmailStandardKonto.Name = "CheckBox_EmailStandardKonto"
        Me.CheckBox_EmailStandardKonto.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox_EmailStandardKonto.TabIndex = 312
        Me.CheckBox_EmailStandardKonto.Text = "Standardkonto"
        Me.CheckBox_EmailStandardKonto.UseVisualStyleBackColor = True
        'Label71
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(15, 285)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(110, 13)
        Me.Label71.TabIndex = 102
        Me.Label71.Text = "SSL Verschlüsselung:"
        'btn_KontoLoeschen
        Me.btn_KontoLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_KontoLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_KontoLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KontoLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KontoLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_KontoLoeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_KontoLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_KontoLoeschen.Location = New System.Drawing.Point(678, 280)
        Me.btn_KontoLoeschen.Name = "btn_KontoLoeschen"
        Me.btn_KontoLoeschen.Size = New System.Drawing.Size(142, 29)
        Me.btn_KontoLoeschen.TabIndex = 80
        Me.btn_KontoLoeschen.Text = "Konto löschen"
        Me.btn_KontoLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_KontoLoeschen.UseVisualStyleBackColor = False
        'ComboBox_EmailVerschluesselung
        Me.ComboBox_EmailVerschluesselung.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_EmailVerschluesselung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_EmailVerschluesselung.FormattingEnabled = True
        Me.ComboBox_EmailVerschluesselung.Items.AddRange(New Object() {"Keinen", "SSL2", "TLS", "TLS12", "automatisch"})
        Me.ComboBox_EmailVerschluesselung.Location = New System.Drawing.Point(187, 282)
        Me.ComboBox_EmailVerschluesselung.Name = "ComboBox_EmailVerschluesselung"
        Me.ComboBox_EmailVerschluesselung.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox_EmailVerschluesselung.TabIndex = 101
        Me.ComboBox_EmailVerschluesselung.Text = "automatsch"
        'textbox_EmailSMTPPort
        Me.textbox_EmailSMTPPort.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailSMTPPort.Location = New System.Drawing.Point(639, 68)
        Me.textbox_EmailSMTPPort.Name = "textbox_EmailSMTPPort"
        Me.textbox_EmailSMTPPort.Size = New System.Drawing.Size(57, 20)
        Me.textbox_EmailSMTPPort.TabIndex = 100
        'Label70
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Gray
        Me.Label70.Location = New System.Drawing.Point(467, 71)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(29, 13)
        Me.Label70.TabIndex = 99
        Me.Label70.Text = "Port:"
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(467, 22)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(171, 13)
        Me.Label69.TabIndex = 98
        Me.Label69.Text = "Postausgangsserver (SMTP):"
        'checkbox_EmailPop3SSLErforderlich
        Me.checkbox_EmailPop3SSLErforderlich.AutoSize = True
        Me.checkbox_EmailPop3SSLErforderlich.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_EmailPop3SSLErforderlich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_EmailPop3SSLErforderlich.Location = New System.Drawing.Point(303, 257)
        Me.checkbox_EmailPop3SSLErforderlich.Name = "checkbox_EmailPop3SSLErforderlich"
        Me.checkbox_EmailPop3SSLErforderlich.Size = New System.Drawing.Size(98, 17)
        Me.checkbox_EmailPop3SSLErforderlich.TabIndex = 97
        Me.checkbox_EmailPop3SSLErforderlich.Text = "SSL erforderlich"
        Me.checkbox_EmailPop3SSLErforderlich.UseVisualStyleBackColor = True
        'textbox_EmailPop3Port
        Me.textbox_EmailPop3Port.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailPop3Port.Location = New System.Drawing.Point(187, 256)
        Me.textbox_EmailPop3Port.Name = "textbox_EmailPop3Port"
        Me.textbox_EmailPop3Port.Size = New System.Drawing.Size(57, 20)
        Me.textbox_EmailPop3Port.TabIndex = 96
        'Label68
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Gray
        Me.Label68.Location = New System.Drawing.Point(15, 259)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(29, 13)
        Me.Label68.TabIndex = 95
        Me.Label68.Text = "Port:"
        'CheckBox_EmailSMTPSSLErforderlich
        Me.CheckBox_EmailSMTPSSLErforderlich.AutoSize = True
        Me.CheckBox_EmailSMTPSSLErforderlich.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_EmailSMTPSSLErforderlich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_EmailSMTPSSLErforderlich.Location = New System.Drawing.Point(639, 95)
        Me.CheckBox_EmailSMTPSSLErforderlich.Name = "CheckBox_EmailSMTPSSLErforderlich"
        Me.CheckBox_EmailSMTPSSLErforderlich.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox_EmailSMTPSSLErforderlich.TabIndex = 94
        Me.CheckBox_EmailSMTPSSLErforderlich.Text = "SSL erforderlich"
        Me.CheckBox_EmailSMTPSSLErforderlich.UseVisualStyleBackColor = True
        'textbox_EmailAntwortadresse
        Me.textbox_EmailAntwortadresse.Location = New System.Drawing.Point(187, 116)
        Me.textbox_EmailAntwortadresse.Name = "textbox_EmailAntwortadresse"
        Me.textbox_EmailAntwortadresse.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailAntwortadresse.TabIndex = 93
        'Label66
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Gray
        Me.Label66.Location = New System.Drawing.Point(15, 119)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(83, 13)
        Me.Label66.TabIndex = 92
        Me.Label66.Text = "Antwortadresse:"
        'textbox_EmailKontoname
        Me.textbox_EmailKontoname.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailKontoname.Location = New System.Drawing.Point(187, 91)
        Me.textbox_EmailKontoname.Name = "textbox_EmailKontoname"
        Me.textbox_EmailKontoname.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailKontoname.TabIndex = 91
        'Label65
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Gray
        Me.Label65.Location = New System.Drawing.Point(15, 94)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(134, 13)
        Me.Label65.TabIndex = 90
        Me.Label65.Text = "Kontobezeichnung (intern):"
        'CheckBox_SPAAnmeldungErforderlich
        Me.CheckBox_SPAAnmeldungErforderlich.AutoSize = True
        Me.CheckBox_SPAAnmeldungErforderlich.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SPAAnmeldungErforderlich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SPAAnmeldungErforderlich.Location = New System.Drawing.Point(470, 210)
        Me.CheckBox_SPAAnmeldungErforderlich.Name = "CheckBox_SPAAnmeldungErforderlich"
        Me.CheckBox_SPAAnmeldungErforderlich.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox_SPAAnmeldungErforderlich.TabIndex = 89
        Me.CheckBox_SPAAnmeldungErforderlich.Text = "SPA (not used)"
        Me.CheckBox_SPAAnmeldungErforderlich.UseVisualStyleBackColor = True
        Me.CheckBox_SPAAnmeldungErforderlich.Visible = False
        'textbox_EmailPassword
        Me.textbox_EmailPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailPassword.Location = New System.Drawing.Point(639, 185)
        Me.textbox_EmailPassword.Name = "textbox_EmailPassword"
        Me.textbox_EmailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textbox_EmailPassword.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailPassword.TabIndex = 88
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(467, 186)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(55, 13)
        Me.Label61.TabIndex = 87
        Me.Label61.Text = "Kennwort:"
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(467, 141)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(224, 13)
        Me.Label62.TabIndex = 86
        Me.Label62.Text = "Anmeldeinformationen (POP3 + SMTP)"
        'textbox_EmailLogin
        Me.textbox_EmailLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailLogin.Location = New System.Drawing.Point(639, 161)
        Me.textbox_EmailLogin.Name = "textbox_EmailLogin"
        Me.textbox_EmailLogin.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailLogin.TabIndex = 85
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Gray
        Me.Label64.Location = New System.Drawing.Point(467, 164)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(115, 13)
        Me.Label64.TabIndex = 84
        Me.Label64.Text = "Benutzername / Login:"
        'textbox_EmailSMTPServer
        Me.textbox_EmailSMTPServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailSMTPServer.Location = New System.Drawing.Point(639, 45)
        Me.textbox_EmailSMTPServer.Name = "textbox_EmailSMTPServer"
        Me.textbox_EmailSMTPServer.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailSMTPServer.TabIndex = 83
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Gray
        Me.Label58.Location = New System.Drawing.Point(467, 48)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(78, 13)
        Me.Label58.TabIndex = 82
        Me.Label58.Text = "Serveradresse:"
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(15, 213)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(162, 13)
        Me.Label59.TabIndex = 81
        Me.Label59.Text = "Posteingangsserver (POP3)"
        'textbox_EmailPOP3Server
        Me.textbox_EmailPOP3Server.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailPOP3Server.Location = New System.Drawing.Point(187, 233)
    End Sub

End Class
