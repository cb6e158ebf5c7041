Partial Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Einstellungen))
        Me.TextBox_PayLink.MaxLength = 80
        Me.TextBox_PayLink.Name = "TextBox_PayLink"
        Me.TextBox_PayLink.Size = New System.Drawing.Size(256, 20)
        Me.TextBox_PayLink.TabIndex = 405
        '
        'Label187
        '
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Gray
        Me.Label187.Location = New System.Drawing.Point(413, 264)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(185, 20)
        Me.Label187.TabIndex = 404
        Me.Label187.Text = "PayLink VTerminal URL:"
        '
        'CheckBox_Deutschland
        '
        Me.CheckBox_Deutschland.AutoSize = True
        Me.CheckBox_Deutschland.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Deutschland.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Deutschland.Location = New System.Drawing.Point(22, 603)
        Me.CheckBox_Deutschland.Name = "CheckBox_Deutschland"
        Me.CheckBox_Deutschland.Size = New System.Drawing.Size(314, 17)
        Me.CheckBox_Deutschland.TabIndex = 403
        Me.CheckBox_Deutschland.Text = "Deutschland Einstellung (Rechnungskorrektur statt Gutschrift)"
        Me.CheckBox_Deutschland.UseVisualStyleBackColor = True
        '
        'TextBox_QuicklinkURL
        '
        Me.TextBox_QuicklinkURL.Location = New System.Drawing.Point(575, 618)
        Me.TextBox_QuicklinkURL.Name = "TextBox_QuicklinkURL"
        Me.TextBox_QuicklinkURL.Size = New System.Drawing.Size(423, 20)
        Me.TextBox_QuicklinkURL.TabIndex = 402
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.Gray
        Me.Label185.Location = New System.Drawing.Point(469, 622)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(65, 13)
        Me.Label185.TabIndex = 401
        Me.Label185.Text = "URL / Pfad:"
        '
        'btn_QuicklinkNeu
        '
        Me.btn_QuicklinkNeu.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_QuicklinkNeu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_QuicklinkNeu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_QuicklinkNeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_QuicklinkNeu.ForeColor = System.Drawing.Color.White
        Me.btn_QuicklinkNeu.Location = New System.Drawing.Point(833, 588)
        Me.btn_QuicklinkNeu.Name = "btn_QuicklinkNeu"
        Me.btn_QuicklinkNeu.Size = New System.Drawing.Size(43, 26)
        Me.btn_QuicklinkNeu.TabIndex = 400
        Me.btn_QuicklinkNeu.Text = "neu"
        Me.btn_QuicklinkNeu.UseVisualStyleBackColor = False
        '
        'btn_QuicklinkLoeschen
        '
        Me.btn_QuicklinkLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_QuicklinkLoeschen.Enabled = False
        Me.btn_QuicklinkLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_QuicklinkLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_QuicklinkLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_QuicklinkLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_QuicklinkLoeschen.Image = My.Resources.Resources.abbruch
        Me.btn_QuicklinkLoeschen.Location = New System.Drawing.Point(966, 588)
        Me.btn_QuicklinkLoeschen.Name = "btn_QuicklinkLoeschen"
        Me.btn_QuicklinkLoeschen.Size = New System.Drawing.Size(32, 26)
        Me.btn_QuicklinkLoeschen.TabIndex = 399
        Me.btn_QuicklinkLoeschen.UseVisualStyleBackColor = False
        '
        'TextBox_QuicklinkBezeichnung
        '
        Me.TextBox_QuicklinkBezeichnung.Location = New System.Drawing.Point(575, 592)
        Me.TextBox_QuicklinkBezeichnung.Name = "TextBox_QuicklinkBezeichnung"
        Me.TextBox_QuicklinkBezeichnung.Size = New System.Drawing.Size(252, 20)
        Me.TextBox_QuicklinkBezeichnung.TabIndex = 398
        '
        'btn_QuicklinkSpeichern
        '
        Me.btn_QuicklinkSpeichern.BackColor = System.Drawing.Color.White
        Me.btn_QuicklinkSpeichern.Enabled = False
        Me.btn_QuicklinkSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_QuicklinkSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_QuicklinkSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_QuicklinkSpeichern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_QuicklinkSpeichern.Location = New System.Drawing.Point(882, 588)
        Me.btn_QuicklinkSpeichern.Name = "btn_QuicklinkSpeichern"
        Me.btn_QuicklinkSpeichern.Size = New System.Drawing.Size(79, 26)
        Me.btn_QuicklinkSpeichern.TabIndex = 397
        Me.btn_QuicklinkSpeichern.Text = "speichern"
        Me.btn_QuicklinkSpeichern.UseVisualStyleBackColor = False
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Gray
        Me.Label195.Location = New System.Drawing.Point(469, 596)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(98, 13)
        Me.Label195.TabIndex = 396
        Me.Label195.Text = "Menübezeichnung:"
        '
        'Panel_QuickLinks
        '
        Me.Panel_QuickLinks.BackColor = System.Drawing.Color.White
        Me.Panel_QuickLinks.Controls.Add(Me.ListView_Quicklinks)
        Me.Panel_QuickLinks.Location = New System.Drawing.Point(574, 507)
        Me.Panel_QuickLinks.Name = "Panel_QuickLinks"
        Me.Panel_QuickLinks.Size = New System.Drawing.Size(424, 76)
        Me.Panel_QuickLinks.TabIndex = 395
        '
        'ListView_Quicklinks
        '
        Me.ListView_Quicklinks.BackColor = System.Drawing.Color.White
        Me.ListView_Quicklinks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Quicklinks.FullRowSelect = True
        Me.ListView_Quicklinks.GridLines = True
        Me.ListView_Quicklinks.HideSelection = False
        Me.ListView_Quicklinks.Location = New System.Drawing.Point(26, 21)
        Me.ListView_Quicklinks.Name = "ListView_Quicklinks"
        Me.ListView_Quicklinks.ShowItemToolTips = True
        Me.ListView_Quicklinks.Size = New System.Drawing.Size(244, 43)
        Me.ListView_Quicklinks.TabIndex = 35
        Me.ListView_Quicklinks.TabStop = False
        Me.ListView_Quicklinks.UseCompatibleStateImageBehavior = False
        Me.ListView_Quicklinks.View = System.Windows.Forms.View.Details
        '
        'Label184
        '
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Gray
        Me.Label184.Location = New System.Drawing.Point(461, 508)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(100, 75)
        Me.Label184.TabIndex = 394
        Me.Label184.Text = "Quick- links"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel30.Location = New System.Drawing.Point(444, 495)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(6, 154)
        Me.Panel30.TabIndex = 393
        '
        'btn_OSFunktionFreigeben
        '
        Me.btn_OSFunktionFreigeben.BackColor = System.Drawing.Color.White
        Me.btn_OSFunktionFreigeben.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_OSFunktionFreigeben.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_OSFunktionFreigeben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OSFunktionFreigeben.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_OSFunktionFreigeben.Location = New System.Drawing.Point(206, 315)
        Me.btn_OSFunktionFreigeben.Name = "btn_OSFunktionFreigeben"
        Me.btn_OSFunktionFreigeben.Size = New System.Drawing.Size(151, 21)
        Me.btn_OSFunktionFreigeben.TabIndex = 392
        Me.btn_OSFunktionFreigeben.Text = "Funktion freigeben"
        Me.btn_OSFunktionFreigeben.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_OSFunktionFreigeben.UseVisualStyleBackColor = False
        '
        'CheckBox_PDFViewer
        '
        Me.CheckBox_PDFViewer.AutoSize = True
        Me.CheckBox_PDFViewer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_PDFViewer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_PDFViewer.Location = New System.Drawing.Point(22, 580)
        Me.CheckBox_PDFViewer.Name = "CheckBox_PDFViewer"
        Me.CheckBox_PDFViewer.Size = New System.Drawing.Size(274, 17)
        Me.CheckBox_PDFViewer.TabIndex = 391
        Me.CheckBox_PDFViewer.Text = "PDF Dokumente mit dem internen VPE Viewer öffnen"
        Me.CheckBox_PDFViewer.UseVisualStyleBackColor = True
        '
        'TextBox_Firmenbezeichnungaufberichten
        '
        Me.TextBox_Firmenbezeichnungaufberichten.Location = New System.Drawing.Point(22, 160)
        Me.TextBox_Firmenbezeichnungaufberichten.MaxLength = 80
        Me.TextBox_Firmenbezeichnungaufberichten.Name = "TextBox_Firmenbezeichnungaufberichten"
        Me.TextBox_Firmenbezeichnungaufberichten.Size = New System.Drawing.Size(976, 20)
        Me.TextBox_Firmenbezeichnungaufberichten.TabIndex = 359
        '
        'checkbox_LagerBuchungBeiLieferschein
        '
        Me.checkbox_LagerBuchungBeiLieferschein.AutoSize = True
        Me.checkbox_LagerBuchungBeiLieferschein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_LagerBuchungBeiLieferschein.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_LagerBuchungBeiLieferschein.Location = New System.Drawing.Point(22, 556)
        Me.checkbox_LagerBuchungBeiLieferschein.Name = "checkbox_LagerBuchungBeiLieferschein"
        Me.checkbox_LagerBuchungBeiLieferschein.Size = New System.Drawing.Size(251, 17)
        Me.checkbox_LagerBuchungBeiLieferschein.TabIndex = 390
        Me.checkbox_LagerBuchungBeiLieferschein.Text = "Lagerbuchung bei Lieferschein (statt Rechnung)"
        Me.checkbox_LagerBuchungBeiLieferschein.UseVisualStyleBackColor = True
        '
        'Label177
        '
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Gray
        Me.Label177.Location = New System.Drawing.Point(19, 408)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(352, 20)
        Me.Label177.TabIndex = 389
        Me.Label177.Text = "Rasche und unkomplizierte Banküberweisung per QR-Code. "
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel34.Location = New System.Drawing.Point(0, 490)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(1034, 6)
        Me.Panel34.TabIndex = 388
        '
        'PictureBox_QRCode
        '
        Me.PictureBox_QRCode.Image = My.Resources.Resources.zahlenmitcode
        Me.PictureBox_QRCode.Location = New System.Drawing.Point(383, 376)
        Me.PictureBox_QRCode.Name = "PictureBox_QRCode"
        Me.PictureBox_QRCode.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox_QRCode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_QRCode.TabIndex = 387
        Me.PictureBox_QRCode.TabStop = False
        '
        'TextBox_ZahlCodeEmpfaenger
        '
        Me.TextBox_ZahlCodeEmpfaenger.Location = New System.Drawing.Point(91, 456)
        Me.TextBox_ZahlCodeEmpfaenger.MaxLength = 80
        Me.TextBox_ZahlCodeEmpfaenger.Name = "TextBox_ZahlCodeEmpfaenger"
        Me.TextBox_ZahlCodeEmpfaenger.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_ZahlCodeEmpfaenger.TabIndex = 386
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Gray
        Me.Label145.Location = New System.Drawing.Point(19, 459)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(110, 20)
        Me.Label145.TabIndex = 385
        Me.Label145.Text = "Empfänger:"
        '
        'TextBox_ZahlCodeBIC
        '
        Me.TextBox_ZahlCodeBIC.Location = New System.Drawing.Point(285, 432)
        Me.TextBox_ZahlCodeBIC.MaxLength = 80
        Me.TextBox_ZahlCodeBIC.Name = "TextBox_ZahlCodeBIC"
        Me.TextBox_ZahlCodeBIC.Size = New System.Drawing.Size(86, 20)
        Me.TextBox_ZahlCodeBIC.TabIndex = 383
        '
        'Label175
        '
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Gray
        Me.Label175.Location = New System.Drawing.Point(252, 435)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(59, 20)
        Me.Label175.TabIndex = 382
        Me.Label175.Text = "BIC:"
        '
        'TextBox_ZahlCodeIban
        '
        Me.TextBox_ZahlCodeIban.Location = New System.Drawing.Point(91, 432)
        Me.TextBox_ZahlCodeIban.MaxLength = 80
        Me.TextBox_ZahlCodeIban.Name = "TextBox_ZahlCodeIban"
        Me.TextBox_ZahlCodeIban.Size = New System.Drawing.Size(155, 20)
        Me.TextBox_ZahlCodeIban.TabIndex = 381
        '
        'Label176
        '
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.Gray
        Me.Label176.Location = New System.Drawing.Point(19, 435)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(70, 20)
        Me.Label176.TabIndex = 380
        Me.Label176.Text = "IBAN:"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.paypal
        Me.PictureBox9.Location = New System.Drawing.Point(928, 224)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(70, 29)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 379
        Me.PictureBox9.TabStop = False
        '
        'TextBox_PayPalFehlgeschlagen
        '
        Me.TextBox_PayPalFehlgeschlagen.Location = New System.Drawing.Point(545, 288)
        Me.TextBox_PayPalFehlgeschlagen.MaxLength = 80
        Me.TextBox_PayPalFehlgeschlagen.Name = "TextBox_PayPalFehlgeschlagen"
        Me.TextBox_PayPalFehlgeschlagen.Size = New System.Drawing.Size(256, 20)
        Me.TextBox_PayPalFehlgeschlagen.TabIndex = 377
        '
        'Label174
        '
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Gray
        Me.Label174.Location = New System.Drawing.Point(413, 291)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(185, 20)
        Me.Label174.TabIndex = 376
        Me.Label174.Text = "PayPal fehlgeschlagen:"
        '
        'btn_TestPayPalZahlung
        '
        Me.btn_TestPayPalZahlung.BackColor = System.Drawing.Color.White
        Me.btn_TestPayPalZahlung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_TestPayPalZahlung.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_TestPayPalZahlung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TestPayPalZahlung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_TestPayPalZahlung.Location = New System.Drawing.Point(823, 292)
        Me.btn_TestPayPalZahlung.Name = "btn_TestPayPalZahlung"
        Me.btn_TestPayPalZahlung.Size = New System.Drawing.Size(175, 21)
        Me.btn_TestPayPalZahlung.TabIndex = 374
        Me.btn_TestPayPalZahlung.Text = "Test PayPal Link"
        Me.btn_TestPayPalZahlung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_TestPayPalZahlung.UseVisualStyleBackColor = False
        '
        'TextBox_ShopZahlSeite
        '
        Me.TextBox_ShopZahlSeite.Enabled = False
        Me.TextBox_ShopZahlSeite.Location = New System.Drawing.Point(363, 316)
        Me.TextBox_ShopZahlSeite.MaxLength = 80
        Me.TextBox_ShopZahlSeite.Name = "TextBox_ShopZahlSeite"
        Me.TextBox_ShopZahlSeite.Size = New System.Drawing.Size(438, 20)
        Me.TextBox_ShopZahlSeite.TabIndex = 367
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Gray
        Me.Label148.Location = New System.Drawing.Point(19, 319)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(185, 20)
        Me.Label148.TabIndex = 366
        Me.Label148.Text = "Shop-URL (https://www.shop.example/):"
        '
        'TextBox_PayPalErfolgreich
        '
        Me.TextBox_PayPalErfolgreich.Location = New System.Drawing.Point(151, 289)
        Me.TextBox_PayPalErfolgreich.MaxLength = 80
        Me.TextBox_PayPalErfolgreich.Name = "TextBox_PayPalErfolgreich"
        Me.TextBox_PayPalErfolgreich.Size = New System.Drawing.Size(256, 20)
        Me.TextBox_PayPalErfolgreich.TabIndex = 365
        '
        'Label147
        '
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Gray
        Me.Label147.Location = New System.Drawing.Point(19, 292)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(227, 20)
        Me.Label147.TabIndex = 364
        Me.Label147.Text = "PayPal erfolgreich:"
        '
        'TextBox_PayPalEmail
        '
        Me.TextBox_PayPalEmail.Location = New System.Drawing.Point(151, 263)
        Me.TextBox_PayPalEmail.MaxLength = 80
        Me.TextBox_PayPalEmail.Name = "TextBox_PayPalEmail"
        Me.TextBox_PayPalEmail.Size = New System.Drawing.Size(256, 20)
        Me.TextBox_PayPalEmail.TabIndex = 363
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Gray
        Me.Label133.Location = New System.Drawing.Point(19, 266)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(185, 20)
        Me.Label133.TabIndex = 362
        Me.Label133.Text = "PayPal Empfänger Email: "
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel33.Location = New System.Drawing.Point(0, 355)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(1034, 6)
        Me.Panel33.TabIndex = 361
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel32.Location = New System.Drawing.Point(0, 207)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(1034, 6)
        Me.Panel32.TabIndex = 360
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel31.Location = New System.Drawing.Point(0, 78)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(1034, 6)
        Me.Panel31.TabIndex = 323
        '
        'Label149
        '
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Gray
        Me.Label149.Location = New System.Drawing.Point(19, 138)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(1005, 24)
        Me.Label149.TabIndex = 26
        Me.Label149.Text = "Firmenbezeichnung auf Berichten und auf Barbelegen. Geben Sie hier Firmenname, Adr" & _
    "esse ung ggf. UID-Nummer an:"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.Gray
        Me.Label150.Location = New System.Drawing.Point(16, 102)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(252, 31)
        Me.Label150.TabIndex = 25
        Me.Label150.Text = "Firmenbezeichnung"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Gray
        Me.Label146.Location = New System.Drawing.Point(16, 375)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(312, 31)
        Me.Label146.TabIndex = 21
        Me.Label146.Text = "Sofort zahlen - QR-Code"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Gray
        Me.Label144.Location = New System.Drawing.Point(16, 507)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(369, 31)
        Me.Label144.TabIndex = 19
        Me.Label144.Text = "Flags und Lagereinstellungen"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Gray
        Me.Label142.Location = New System.Drawing.Point(16, 224)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(677, 31)
        Me.Label142.TabIndex = 17
        Me.Label142.Text = "Email Zahlungslinks für Paypal und PayLink VTerminal "
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Gray
        Me.Label130.Location = New System.Drawing.Point(19, 48)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(464, 20)
        Me.Label130.TabIndex = 16
        Me.Label130.Text = "Verschiedene, thematisch unabhängige Einstellungen für TelreNo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(16, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(277, 31)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Weitere Einstellungen"
        '
        'Panel_etikettensetup
        '
        Me.Panel_etikettensetup.AutoScroll = True
        Me.Panel_etikettensetup.BackColor = System.Drawing.Color.White
        Me.Panel_etikettensetup.Controls.Add(Me.CheckBox_Etiketteaktiv)
        Me.Panel_etikettensetup.Controls.Add(Me.CheckBox_Etikettenbrutto)
        Me.Panel_etikettensetup.Controls.Add(Me.btn_etikettenkaufen)
        Me.Panel_etikettensetup.Controls.Add(Me.lbl_EtikettenLayoutNichtGeeignet)
        Me.Panel_etikettensetup.Controls.Add(Me.CheckBox_Etiketten29mm)
        Me.Panel_etikettensetup.Controls.Add(Me.btn_EtiketteAktualisieren)
        Me.Panel_etikettensetup.Controls.Add(Me.ComboBox_EtikettenArtikelFuerVorschau)
        Me.Panel_etikettensetup.Controls.Add(Me.Label173)
        Me.Panel_etikettensetup.Controls.Add(Me.btn_TestEtikette)
        Me.Panel_etikettensetup.Controls.Add(Me.Label171)
        Me.Panel_etikettensetup.Controls.Add(Me.ComboBox_Etikettenlayout)
        Me.Panel_etikettensetup.Controls.Add(Me.Label169)
        Me.Panel_etikettensetup.Controls.Add(Me.ComboBox_Etikettendrucker)
        Me.Panel_etikettensetup.Controls.Add(Me.Label168)
        Me.Panel_etikettensetup.Controls.Add(Me.PictureBox6)
        Me.Panel_etikettensetup.Controls.Add(Me.Label167)
        Me.Panel_etikettensetup.Controls.Add(Me.Panel29)
        Me.Panel_etikettensetup.Controls.Add(Me.Panel_Etikettendrucker)
        Me.Panel_etikettensetup.Controls.Add(Me.Label166)
        Me.Panel_etikettensetup.Controls.Add(Me.Label8)
        Me.Panel_etikettensetup.Location = New System.Drawing.Point(2334, 34)
        Me.Panel_etikettensetup.Name = "Panel_etikettensetup"
        Me.Panel_etikettensetup.Size = New System.Drawing.Size(174, 635)
        Me.Panel_etikettensetup.TabIndex = 85
        Me.Panel_etikettensetup.Visible = False
        '
        'CheckBox_Etiketteaktiv
        '
        Me.CheckBox_Etiketteaktiv.AutoSize = True
        Me.CheckBox_Etiketteaktiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Etiketteaktiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Etiketteaktiv.Location = New System.Drawing.Point(487, 163)
        Me.CheckBox_Etiketteaktiv.Name = "CheckBox_Etiketteaktiv"
        Me.CheckBox_Etiketteaktiv.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox_Etiketteaktiv.TabIndex = 344
        Me.CheckBox_Etiketteaktiv.Text = "Formular aktiv"
        Me.CheckBox_Etiketteaktiv.UseVisualStyleBackColor = True
        '
        'CheckBox_Etikettenbrutto
        '
        Me.CheckBox_Etikettenbrutto.AutoSize = True
        Me.CheckBox_Etikettenbrutto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Etikettenbrutto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Etikettenbrutto.Location = New System.Drawing.Point(127, 247)
        Me.CheckBox_Etikettenbrutto.Name = "CheckBox_Etikettenbrutto"
        Me.CheckBox_Etikettenbrutto.Size = New System.Drawing.Size(188, 17)
        Me.CheckBox_Etikettenbrutto.TabIndex = 343
        Me.CheckBox_Etikettenbrutto.Text = "Brutto-Preise auf Etiketten drucken"
        Me.CheckBox_Etikettenbrutto.UseVisualStyleBackColor = True
        '
        'btn_etikettenkaufen
        '
        Me.btn_etikettenkaufen.BackColor = System.Drawing.Color.White
        Me.btn_etikettenkaufen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_etikettenkaufen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_etikettenkaufen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_etikettenkaufen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_etikettenkaufen.Location = New System.Drawing.Point(796, 272)
        Me.btn_etikettenkaufen.Name = "btn_etikettenkaufen"
        Me.btn_etikettenkaufen.Size = New System.Drawing.Size(216, 26)
        Me.btn_etikettenkaufen.TabIndex = 342
        Me.btn_etikettenkaufen.Text = "Drucker und Etiketten kaufen"
        Me.btn_etikettenkaufen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_etikettenkaufen.UseVisualStyleBackColor = False
        '
        'lbl_EtikettenLayoutNichtGeeignet
        '
        Me.lbl_EtikettenLayoutNichtGeeignet.AutoSize = True
        Me.lbl_EtikettenLayoutNichtGeeignet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EtikettenLayoutNichtGeeignet.ForeColor = System.Drawing.Color.Red
        Me.lbl_EtikettenLayoutNichtGeeignet.Location = New System.Drawing.Point(124, 188)
        Me.lbl_EtikettenLayoutNichtGeeignet.Name = "lbl_EtikettenLayoutNichtGeeignet"
        Me.lbl_EtikettenLayoutNichtGeeignet.Size = New System.Drawing.Size(273, 13)
        Me.lbl_EtikettenLayoutNichtGeeignet.TabIndex = 341
        Me.lbl_EtikettenLayoutNichtGeeignet.Text = "Gewähltes Layout nicht für 29mm Papierformat geeignet!"
        Me.lbl_EtikettenLayoutNichtGeeignet.Visible = False
        '
        'CheckBox_Etiketten29mm
        '
        Me.CheckBox_Etiketten29mm.AutoSize = True
        Me.CheckBox_Etiketten29mm.Checked = True
        Me.CheckBox_Etiketten29mm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Etiketten29mm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Etiketten29mm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Etiketten29mm.Location = New System.Drawing.Point(487, 181)
        Me.CheckBox_Etiketten29mm.Name = "CheckBox_Etiketten29mm"
        Me.CheckBox_Etiketten29mm.Size = New System.Drawing.Size(117, 17)
        Me.CheckBox_Etiketten29mm.TabIndex = 340
        Me.CheckBox_Etiketten29mm.Text = "29mm Sonderformat"
        Me.CheckBox_Etiketten29mm.UseVisualStyleBackColor = True
        '
        'btn_EtiketteAktualisieren
        '
        Me.btn_EtiketteAktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_EtiketteAktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EtiketteAktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EtiketteAktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EtiketteAktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EtiketteAktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_EtiketteAktualisieren.Location = New System.Drawing.Point(796, 582)
        Me.btn_EtiketteAktualisieren.Name = "btn_EtiketteAktualisieren"
        Me.btn_EtiketteAktualisieren.Size = New System.Drawing.Size(32, 26)
        Me.btn_EtiketteAktualisieren.TabIndex = 338
        Me.btn_EtiketteAktualisieren.UseVisualStyleBackColor = False
        '
        'ComboBox_EtikettenArtikelFuerVorschau
        '
        Me.ComboBox_EtikettenArtikelFuerVorschau.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_EtikettenArtikelFuerVorschau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_EtikettenArtikelFuerVorschau.FormattingEnabled = True
        Me.ComboBox_EtikettenArtikelFuerVorschau.Location = New System.Drawing.Point(127, 211)
        Me.ComboBox_EtikettenArtikelFuerVorschau.Name = "ComboBox_EtikettenArtikelFuerVorschau"
        Me.ComboBox_EtikettenArtikelFuerVorschau.Size = New System.Drawing.Size(327, 21)
        Me.ComboBox_EtikettenArtikelFuerVorschau.TabIndex = 337
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.Gray
        Me.Label173.Location = New System.Drawing.Point(19, 214)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(102, 13)
        Me.Label173.TabIndex = 336
        Me.Label173.Text = "Artikel für Vorschau:"
        '
        'btn_TestEtikette
        '
        Me.btn_TestEtikette.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_TestEtikette.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_TestEtikette.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_TestEtikette.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_TestEtikette.ForeColor = System.Drawing.Color.White
        Me.btn_TestEtikette.Location = New System.Drawing.Point(796, 614)
        Me.btn_TestEtikette.Name = "btn_TestEtikette"
        Me.btn_TestEtikette.Size = New System.Drawing.Size(216, 26)
        Me.btn_TestEtikette.TabIndex = 332
        Me.btn_TestEtikette.Text = "Testetikette drucken"
        Me.btn_TestEtikette.UseVisualStyleBackColor = False
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.Gray
        Me.Label171.Location = New System.Drawing.Point(19, 165)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(87, 13)
        Me.Label171.TabIndex = 330
        Me.Label171.Text = "Etiketten-Layout:"
        '
        'ComboBox_Etikettenlayout
        '
        Me.ComboBox_Etikettenlayout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Etikettenlayout.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Etikettenlayout.FormattingEnabled = True
        Me.ComboBox_Etikettenlayout.Items.AddRange(New Object() {"1 Barcode, Preis, Text, 30 * 60 mm", "2 Preis, Text, 30 * 60 mm", "3 Preis, Text, 20 * 60 mm", "4 Nur Barcode (60mm/29mm)", "5 Barcode, Text, 30 * 60 mm", "6 Preis, Text, (60mm/29mm)", "7 Barcode, Bild, Text, 30 * 60 mm", "8 Bild, Preis, Text, 30 * 60 mm", "9 Barcode, Bild, Preis, Text, 115 * 60 mm"})
        Me.ComboBox_Etikettenlayout.Location = New System.Drawing.Point(127, 162)
        Me.ComboBox_Etikettenlayout.Name = "ComboBox_Etikettenlayout"
        Me.ComboBox_Etikettenlayout.Size = New System.Drawing.Size(327, 21)
        Me.ComboBox_Etikettenlayout.TabIndex = 327
        Me.ComboBox_Etikettenlayout.Text = "1 Barcode, Preis, Text, 30 * 60 mm"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Gray
        Me.Label169.Location = New System.Drawing.Point(19, 137)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(88, 13)
        Me.Label169.TabIndex = 324
        Me.Label169.Text = "Etikettendrucker:"
        '
        'ComboBox_Etikettendrucker
        '
        Me.ComboBox_Etikettendrucker.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Etikettendrucker.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Etikettendrucker.FormattingEnabled = True
        Me.ComboBox_Etikettendrucker.Location = New System.Drawing.Point(127, 134)
        Me.ComboBox_Etikettendrucker.Name = "ComboBox_Etikettendrucker"
        Me.ComboBox_Etikettendrucker.Size = New System.Drawing.Size(327, 21)
        Me.ComboBox_Etikettendrucker.TabIndex = 325
        Me.ComboBox_Etikettendrucker.Text = "... bitte Drucker wählen ..."
        '
        'Label168
        '
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Gray
        Me.Label168.Location = New System.Drawing.Point(19, 249)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(124, 18)
        Me.Label168.TabIndex = 323
        Me.Label168.Text = "Etikettenvorschau:"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(863, 106)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(152, 140)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 19
        Me.PictureBox6.TabStop = False
        '
        'Label167
        '
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.Gray
        Me.Label167.Location = New System.Drawing.Point(124, 106)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(578, 26)
        Me.Label167.TabIndex = 20
        Me.Label167.Text = "TelreNo unterstützt alle BROTHER QL Etikettendrucker und kompatible Drucker mi" & _
    "t Endlosetiketten."
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel29.Location = New System.Drawing.Point(0, 78)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(1034, 6)
        Me.Panel29.TabIndex = 322
        '
        'Panel_Etikettendrucker
        '
        Me.Panel_Etikettendrucker.Location = New System.Drawing.Point(22, 273)
        Me.Panel_Etikettendrucker.Name = "Panel_Etikettendrucker"
        Me.Panel_Etikettendrucker.Size = New System.Drawing.Size(764, 368)
        Me.Panel_Etikettendrucker.TabIndex = 21
        '
        'Label166
        '
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Gray
        Me.Label166.Location = New System.Drawing.Point(19, 48)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(384, 18)
        Me.Label166.TabIndex = 18
        Me.Label166.Text = "Artikeletiketten Größe und Inhalt definieren"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(16, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(199, 31)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Etiketten Setup"
        '
        'Panel_formulardesigner
        '
        Me.Panel_formulardesigner.AutoScroll = True
        Me.Panel_formulardesigner.BackColor = System.Drawing.Color.White
        Me.Panel_formulardesigner.Controls.Add(Me.btn_RL_Speichern)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel28)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel27)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel26)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel_RL_PDFRahmenVorschau)
        Me.Panel_formulardesigner.Controls.Add(Me.btn_RL_PDFVorschau)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel24)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel23)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel22)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel21)
        Me.Panel_formulardesigner.Controls.Add(Me.Panel_PDFRahmen)
        Me.Panel_formulardesigner.Controls.Add(Me.Label10)
        Me.Panel_formulardesigner.Location = New System.Drawing.Point(604, 71)
        Me.Panel_formulardesigner.Name = "Panel_formulardesigner"
        Me.Panel_formulardesigner.Size = New System.Drawing.Size(345, 397)
        Me.Panel_formulardesigner.TabIndex = 86
        Me.Panel_formulardesigner.Visible = False
        '
        'btn_RL_Speichern
        '
        Me.btn_RL_Speichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_RL_Speichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_RL_Speichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_RL_Speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RL_Speichern.ForeColor = System.Drawing.Color.White
        Me.btn_RL_Speichern.Location = New System.Drawing.Point(803, 607)
        Me.btn_RL_Speichern.Name = "btn_RL_Speichern"
        Me.btn_RL_Speichern.Size = New System.Drawing.Size(90, 26)
        Me.btn_RL_Speichern.TabIndex = 319
        Me.btn_RL_Speichern.Text = "speichern"
        Me.btn_RL_Speichern.UseVisualStyleBackColor = False
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel28.Location = New System.Drawing.Point(785, 325)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(6, 325)
        Me.Panel28.TabIndex = 318
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel27.Location = New System.Drawing.Point(0, 485)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(790, 6)
        Me.Panel27.TabIndex = 317
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel26.Location = New System.Drawing.Point(0, 320)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(1034, 6)
        Me.Panel26.TabIndex = 316
        '
        'Panel_RL_PDFRahmenVorschau
        '
        Me.Panel_RL_PDFRahmenVorschau.BackColor = System.Drawing.Color.White
        Me.Panel_RL_PDFRahmenVorschau.Location = New System.Drawing.Point(803, 329)
        Me.Panel_RL_PDFRahmenVorschau.Name = "Panel_RL_PDFRahmenVorschau"
        Me.Panel_RL_PDFRahmenVorschau.Size = New System.Drawing.Size(218, 273)
        Me.Panel_RL_PDFRahmenVorschau.TabIndex = 315
        '
        'btn_RL_PDFVorschau
        '
        Me.btn_RL_PDFVorschau.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RL_PDFVorschau.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_RL_PDFVorschau.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_RL_PDFVorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RL_PDFVorschau.ForeColor = System.Drawing.Color.White
        Me.btn_RL_PDFVorschau.Location = New System.Drawing.Point(899, 607)
        Me.btn_RL_PDFVorschau.Name = "btn_RL_PDFVorschau"
        Me.btn_RL_PDFVorschau.Size = New System.Drawing.Size(122, 26)
        Me.btn_RL_PDFVorschau.TabIndex = 314
        Me.btn_RL_PDFVorschau.Text = "PDF Vorschau"
        Me.btn_RL_PDFVorschau.UseVisualStyleBackColor = False
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.White
        Me.Panel24.Controls.Add(Me.textbox_RL_Fusszeile1)
        Me.Panel24.Controls.Add(Me.Label165)
        Me.Panel24.Controls.Add(Me.Label163)
        Me.Panel24.Controls.Add(Me.textbox_RL_Fusszeile3)
        Me.Panel24.Controls.Add(Me.textbox_RL_Fusszeile2)
        Me.Panel24.Controls.Add(Me.CheckBox_RL_NureinElementInFusszeile)
        Me.Panel24.Location = New System.Drawing.Point(8, 495)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(769, 149)
        Me.Panel24.TabIndex = 313
        '
        'textbox_RL_Fusszeile1
        '
        Me.textbox_RL_Fusszeile1.Location = New System.Drawing.Point(14, 49)
        Me.textbox_RL_Fusszeile1.Multiline = True
        Me.textbox_RL_Fusszeile1.Name = "textbox_RL_Fusszeile1"
        Me.textbox_RL_Fusszeile1.Size = New System.Drawing.Size(740, 88)
        Me.textbox_RL_Fusszeile1.TabIndex = 305
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Gray
        Me.Label165.Location = New System.Drawing.Point(134, 25)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(139, 13)
        Me.Label165.TabIndex = 310
        Me.Label165.Text = "maximal 5 Zeilen pro Spalte!"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Gray
        Me.Label163.Location = New System.Drawing.Point(11, 10)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(119, 31)
        Me.Label163.TabIndex = 309
        Me.Label163.Text = "Fußzeile"
        '
        'textbox_RL_Fusszeile3
        '
        Me.textbox_RL_Fusszeile3.Location = New System.Drawing.Point(511, 50)
        Me.textbox_RL_Fusszeile3.Multiline = True
        Me.textbox_RL_Fusszeile3.Name = "textbox_RL_Fusszeile3"
        Me.textbox_RL_Fusszeile3.Size = New System.Drawing.Size(243, 88)
        Me.textbox_RL_Fusszeile3.TabIndex = 307
        '
        'textbox_RL_Fusszeile2
        '
        Me.textbox_RL_Fusszeile2.Location = New System.Drawing.Point(263, 49)
        Me.textbox_RL_Fusszeile2.Multiline = True
        Me.textbox_RL_Fusszeile2.Name = "textbox_RL_Fusszeile2"
        Me.textbox_RL_Fusszeile2.Size = New System.Drawing.Size(243, 88)
        Me.textbox_RL_Fusszeile2.TabIndex = 306
        '
        'CheckBox_RL_NureinElementInFusszeile
        '
        Me.CheckBox_RL_NureinElementInFusszeile.AutoSize = True
        Me.CheckBox_RL_NureinElementInFusszeile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_NureinElementInFusszeile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_NureinElementInFusszeile.Location = New System.Drawing.Point(412, 16)
        Me.CheckBox_RL_NureinElementInFusszeile.Name = "CheckBox_RL_NureinElementInFusszeile"
        Me.CheckBox_RL_NureinElementInFusszeile.Size = New System.Drawing.Size(248, 17)
        Me.CheckBox_RL_NureinElementInFusszeile.TabIndex = 64
        Me.CheckBox_RL_NureinElementInFusszeile.Text = "nur ein großes Element in der Fußzeile anzeigen"
        Me.CheckBox_RL_NureinElementInFusszeile.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.White
        Me.Panel23.Controls.Add(Me.Checkbox_RLLogoOberhalb)
        Me.Panel23.Controls.Add(Me.textbox_RLEigeneBreite)
        Me.Panel23.Controls.Add(Me.Checkbox_RLEigeneBreite)
        Me.Panel23.Controls.Add(Me.Label161)
        Me.Panel23.Controls.Add(Me.textbox_RL_Zeile3)
        Me.Panel23.Controls.Add(Me.Label160)
        Me.Panel23.Controls.Add(Me.textbox_RL_Zeile2)
        Me.Panel23.Controls.Add(Me.Label159)
        Me.Panel23.Controls.Add(Me.textbox_RL_Zeile1)
        Me.Panel23.Controls.Add(Me.Label158)
        Me.Panel23.Controls.Add(Me.textbox_RL_Absender)
        Me.Panel23.Controls.Add(Me.Label157)
        Me.Panel23.Controls.Add(Me.btn_RL_Logooben)
        Me.Panel23.Controls.Add(Me.PictureBox_RL_Logooben)
        Me.Panel23.Controls.Add(Me.textbox_RL_Logooben)
        Me.Panel23.Controls.Add(Me.Label156)
        Me.Panel23.Controls.Add(Me.Checkbox_RLBriefkopfzentrieren)
        Me.Panel23.Location = New System.Drawing.Point(8, 74)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(769, 242)
        Me.Panel23.TabIndex = 312
        '
        'Checkbox_RLLogoOberhalb
        '
        Me.Checkbox_RLLogoOberhalb.AutoSize = True
        Me.Checkbox_RLLogoOberhalb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Checkbox_RLLogoOberhalb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Checkbox_RLLogoOberhalb.Location = New System.Drawing.Point(96, 151)
        Me.Checkbox_RLLogoOberhalb.Name = "Checkbox_RLLogoOberhalb"
        Me.Checkbox_RLLogoOberhalb.Size = New System.Drawing.Size(226, 17)
        Me.Checkbox_RLLogoOberhalb.TabIndex = 311
        Me.Checkbox_RLLogoOberhalb.Text = "Logo oberhalb des Kopftextes positionieren"
        Me.Checkbox_RLLogoOberhalb.UseVisualStyleBackColor = True
        '
        'textbox_RLEigeneBreite
        '
        Me.textbox_RLEigeneBreite.Location = New System.Drawing.Point(250, 170)
        Me.textbox_RLEigeneBreite.Name = "textbox_RLEigeneBreite"
        Me.textbox_RLEigeneBreite.Size = New System.Drawing.Size(72, 20)
        Me.textbox_RLEigeneBreite.TabIndex = 310
        Me.textbox_RLEigeneBreite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textbox_RLEigeneBreite.Visible = False
        '
        'Checkbox_RLEigeneBreite
        '
        Me.Checkbox_RLEigeneBreite.AutoSize = True
        Me.Checkbox_RLEigeneBreite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Checkbox_RLEigeneBreite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Checkbox_RLEigeneBreite.Location = New System.Drawing.Point(96, 170)
        Me.Checkbox_RLEigeneBreite.Name = "Checkbox_RLEigeneBreite"
        Me.Checkbox_RLEigeneBreite.Size = New System.Drawing.Size(140, 17)
        Me.Checkbox_RLEigeneBreite.TabIndex = 308
        Me.Checkbox_RLEigeneBreite.Text = "Eigene Logobreite in cm:"
        Me.Checkbox_RLEigeneBreite.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.Gray
        Me.Label161.Location = New System.Drawing.Point(8, 12)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(126, 31)
        Me.Label161.TabIndex = 307
        Me.Label161.Text = "Kopfzeile"
        '
        'textbox_RL_Zeile3
        '
        Me.textbox_RL_Zeile3.Location = New System.Drawing.Point(95, 100)
        Me.textbox_RL_Zeile3.Name = "textbox_RL_Zeile3"
        Me.textbox_RL_Zeile3.Size = New System.Drawing.Size(659, 20)
        Me.textbox_RL_Zeile3.TabIndex = 306
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.Gray
        Me.Label160.Location = New System.Drawing.Point(11, 103)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(42, 13)
        Me.Label160.TabIndex = 305
        Me.Label160.Text = "Zeile 3:"
        '
        'textbox_RL_Zeile2
        '
        Me.textbox_RL_Zeile2.Location = New System.Drawing.Point(95, 75)
        Me.textbox_RL_Zeile2.Name = "textbox_RL_Zeile2"
        Me.textbox_RL_Zeile2.Size = New System.Drawing.Size(659, 20)
        Me.textbox_RL_Zeile2.TabIndex = 304
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Gray
        Me.Label159.Location = New System.Drawing.Point(11, 78)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(42, 13)
        Me.Label159.TabIndex = 303
        Me.Label159.Text = "Zeile 2:"
        '
        'textbox_RL_Zeile1
        '
        Me.textbox_RL_Zeile1.Location = New System.Drawing.Point(95, 49)
        Me.textbox_RL_Zeile1.Name = "textbox_RL_Zeile1"
        Me.textbox_RL_Zeile1.Size = New System.Drawing.Size(659, 20)
        Me.textbox_RL_Zeile1.TabIndex = 302
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Gray
        Me.Label158.Location = New System.Drawing.Point(11, 52)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(59, 16)
        Me.Label158.TabIndex = 301
        Me.Label158.Text = "Zeile 1:"
        '
        'textbox_RL_Absender
        '
        Me.textbox_RL_Absender.Location = New System.Drawing.Point(95, 215)
        Me.textbox_RL_Absender.Name = "textbox_RL_Absender"
        Me.textbox_RL_Absender.Size = New System.Drawing.Size(659, 20)
        Me.textbox_RL_Absender.TabIndex = 300
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Gray
        Me.Label157.Location = New System.Drawing.Point(11, 217)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(55, 13)
        Me.Label157.TabIndex = 299
        Me.Label157.Text = "Absender:"
        '
        'btn_RL_Logooben
        '
        Me.btn_RL_Logooben.BackColor = System.Drawing.Color.White
        Me.btn_RL_Logooben.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RL_Logooben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RL_Logooben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RL_Logooben.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RL_Logooben.Location = New System.Drawing.Point(351, 125)
        Me.btn_RL_Logooben.Name = "btn_RL_Logooben"
        Me.btn_RL_Logooben.Size = New System.Drawing.Size(30, 20)
        Me.btn_RL_Logooben.TabIndex = 298
        Me.btn_RL_Logooben.Text = "..."
        Me.btn_RL_Logooben.UseVisualStyleBackColor = False
        '
        'PictureBox_RL_Logooben
        '
        Me.PictureBox_RL_Logooben.Location = New System.Drawing.Point(387, 126)
        Me.PictureBox_RL_Logooben.Name = "PictureBox_RL_Logooben"
        Me.PictureBox_RL_Logooben.Size = New System.Drawing.Size(367, 82)
        Me.PictureBox_RL_Logooben.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_RL_Logooben.TabIndex = 78
        Me.PictureBox_RL_Logooben.TabStop = False
        '
        'textbox_RL_Logooben
        '
        Me.textbox_RL_Logooben.Location = New System.Drawing.Point(95, 125)
        Me.textbox_RL_Logooben.Name = "textbox_RL_Logooben"
        Me.textbox_RL_Logooben.Size = New System.Drawing.Size(257, 20)
        Me.textbox_RL_Logooben.TabIndex = 77
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Gray
        Me.Label156.Location = New System.Drawing.Point(11, 128)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(61, 13)
        Me.Label156.TabIndex = 76
        Me.Label156.Text = "Logo oben:"
        '
        'Checkbox_RLBriefkopfzentrieren
        '
        Me.Checkbox_RLBriefkopfzentrieren.AutoSize = True
        Me.Checkbox_RLBriefkopfzentrieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Checkbox_RLBriefkopfzentrieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Checkbox_RLBriefkopfzentrieren.Location = New System.Drawing.Point(647, 23)
        Me.Checkbox_RLBriefkopfzentrieren.Name = "Checkbox_RLBriefkopfzentrieren"
        Me.Checkbox_RLBriefkopfzentrieren.Size = New System.Drawing.Size(114, 17)
        Me.Checkbox_RLBriefkopfzentrieren.TabIndex = 63
        Me.Checkbox_RLBriefkopfzentrieren.Text = "Briefkopf zentrieren"
        Me.Checkbox_RLBriefkopfzentrieren.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel22.Location = New System.Drawing.Point(0, 61)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1034, 6)
        Me.Panel22.TabIndex = 311
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.Controls.Add(Me.CheckBox_RL_Kundennummer)
        Me.Panel21.Controls.Add(Me.CheckBox_RL_FIS)
        Me.Panel21.Controls.Add(Me.Label162)
        Me.Panel21.Controls.Add(Me.btn_RL_Logorechts)
        Me.Panel21.Controls.Add(Me.CheckBox_RL_Bestellreferenz)
        Me.Panel21.Controls.Add(Me.PictureBox_RL_Logorechts)
        Me.Panel21.Controls.Add(Me.textbox_RL_Logorechts)
        Me.Panel21.Controls.Add(Me.Label153)
        Me.Panel21.Controls.Add(Me.CheckBox_RL_KundeUID)
        Me.Panel21.Controls.Add(Me.CheckBox_RL_KundeEmail)
        Me.Panel21.Controls.Add(Me.CheckBox_RL_KundeTelefon)
        Me.Panel21.Controls.Add(Me.CheckBox_RL_Bearbeiter)
        Me.Panel21.Location = New System.Drawing.Point(788, 74)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(233, 241)
        Me.Panel21.TabIndex = 68
        '
        'CheckBox_RL_Kundennummer
        '
        Me.CheckBox_RL_Kundennummer.AutoSize = True
        Me.CheckBox_RL_Kundennummer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_Kundennummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_Kundennummer.Location = New System.Drawing.Point(13, 130)
        Me.CheckBox_RL_Kundennummer.Name = "CheckBox_RL_Kundennummer"
        Me.CheckBox_RL_Kundennummer.Size = New System.Drawing.Size(97, 17)
        Me.CheckBox_RL_Kundennummer.TabIndex = 329
        Me.CheckBox_RL_Kundennummer.Text = "Kundennummer"
        Me.CheckBox_RL_Kundennummer.UseVisualStyleBackColor = True
        '
        'CheckBox_RL_FIS
        '
        Me.CheckBox_RL_FIS.AutoSize = True
        Me.CheckBox_RL_FIS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_RL_FIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_RL_FIS.Location = New System.Drawing.Point(120, 200)
        Me.CheckBox_RL_FIS.Name = "CheckBox_RL_FIS"
        Me.CheckBox_RL_FIS.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_RL_FIS.TabIndex = 328
        Me.CheckBox_RL_FIS.Text = "FIS-Code"
        Me.CheckBox_RL_FIS.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Gray
        Me.Label162.Location = New System.Drawing.Point(7, 12)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(184, 31)
        Me.Label162.TabIndex = 308
        Me.Label162.Text = "Auftragsdaten"
        '
        'btn_RL_Logorechts
        '
        Me.btn_RL_Logorechts.BackColor = System.Drawing.Color.White
        Me.btn_RL_Logorechts.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RL_Logorechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RL_Logorechts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RL_Logorechts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RL_Logorechts.Location = New System.Drawing.Point(173, 75)
        Me.btn_RL_Logorechts.Name = "btn_RL_Logorechts"
        Me.btn_RL_Logorechts.Size = New System.Drawing.Size(30, 20)
        Me.btn_RL_Logorechts.TabIndex = 298
    End Sub
End Class
