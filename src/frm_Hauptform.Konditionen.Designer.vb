Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.Label188.Text = "Zusatz"
        '
        'TextBox_LAName
        '
        Me.TextBox_LAName.Location = New System.Drawing.Point(52, 20)
        Me.TextBox_LAName.MaxLength = 255
        Me.TextBox_LAName.Name = "TextBox_LAName"
        Me.TextBox_LAName.Size = New System.Drawing.Size(81, 20)
        Me.TextBox_LAName.TabIndex = 1001
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Gray
        Me.Label189.Location = New System.Drawing.Point(10, 23)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(38, 13)
        Me.Label189.TabIndex = 219
        Me.Label189.Text = "Name:"
        '
        'TextBox_LAFirma
        '
        Me.TextBox_LAFirma.Location = New System.Drawing.Point(52, 43)
        Me.TextBox_LAFirma.MaxLength = 255
        Me.TextBox_LAFirma.Name = "TextBox_LAFirma"
        Me.TextBox_LAFirma.Size = New System.Drawing.Size(217, 20)
        Me.TextBox_LAFirma.TabIndex = 1003
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.Gray
        Me.Label190.Location = New System.Drawing.Point(10, 46)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(35, 13)
        Me.Label190.TabIndex = 218
        Me.Label190.Text = "Firma:"
        '
        'btn_auftragLieferadresseBearbeiten
        '
        Me.btn_auftragLieferadresseBearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_auftragLieferadresseBearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_auftragLieferadresseBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_auftragLieferadresseBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_auftragLieferadresseBearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_auftragLieferadresseBearbeiten.Location = New System.Drawing.Point(883, 106)
        Me.btn_auftragLieferadresseBearbeiten.Name = "btn_auftragLieferadresseBearbeiten"
        Me.btn_auftragLieferadresseBearbeiten.Size = New System.Drawing.Size(66, 20)
        Me.btn_auftragLieferadresseBearbeiten.TabIndex = 1011
        Me.btn_auftragLieferadresseBearbeiten.Text = "bearbeiten"
        Me.ToolTip1.SetToolTip(Me.btn_auftragLieferadresseBearbeiten, "Lieferadresse individuell für diesen Auftrag bearbeiten")
        Me.btn_auftragLieferadresseBearbeiten.UseVisualStyleBackColor = False
        '
        'btn_EdiktSucheImAuftrag
        '
        Me.btn_EdiktSucheImAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_EdiktSucheImAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EdiktSucheImAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EdiktSucheImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EdiktSucheImAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EdiktSucheImAuftrag.Location = New System.Drawing.Point(953, 106)
        Me.btn_EdiktSucheImAuftrag.Name = "btn_EdiktSucheImAuftrag"
        Me.btn_EdiktSucheImAuftrag.Size = New System.Drawing.Size(66, 20)
        Me.btn_EdiktSucheImAuftrag.TabIndex = 343
        Me.btn_EdiktSucheImAuftrag.Text = "§ Edikt ?"
        Me.ToolTip1.SetToolTip(Me.btn_EdiktSucheImAuftrag, "Suche nach Insolvenzfällen (Firmenbezeichnung und Nachname)")
        Me.btn_EdiktSucheImAuftrag.UseVisualStyleBackColor = False
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label176.Location = New System.Drawing.Point(382, 149)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(36, 13)
        Me.Label176.TabIndex = 342
        Me.Label176.Text = "Maps:"
        '
        'txt_ArtNeuWG
        '
        Me.txt_ArtNeuWG.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ArtNeuWG.Location = New System.Drawing.Point(1036, 461)
        Me.txt_ArtNeuWG.MaxLength = 255
        Me.txt_ArtNeuWG.Name = "txt_ArtNeuWG"
        Me.txt_ArtNeuWG.Size = New System.Drawing.Size(38, 20)
        Me.txt_ArtNeuWG.TabIndex = 341
        Me.txt_ArtNeuWG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ArtNeuWG.Visible = False
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.Gray
        Me.Label173.Location = New System.Drawing.Point(1033, 448)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(78, 13)
        Me.Label173.TabIndex = 340
        Me.Label173.Text = "WG Platzhalter"
        Me.Label173.Visible = False
        '
        'txt_ArtNeuGarantie
        '
        Me.txt_ArtNeuGarantie.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ArtNeuGarantie.Location = New System.Drawing.Point(1036, 424)
        Me.txt_ArtNeuGarantie.MaxLength = 255
        Me.txt_ArtNeuGarantie.Name = "txt_ArtNeuGarantie"
        Me.txt_ArtNeuGarantie.Size = New System.Drawing.Size(38, 20)
        Me.txt_ArtNeuGarantie.TabIndex = 339
        Me.txt_ArtNeuGarantie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ArtNeuGarantie.Visible = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Gray
        Me.Label68.Location = New System.Drawing.Point(1033, 411)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(96, 13)
        Me.Label68.TabIndex = 338
        Me.Label68.Text = "GarantiePlatzhalter"
        Me.Label68.Visible = False
        '
        'txt_ArtNeuEAN
        '
        Me.txt_ArtNeuEAN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ArtNeuEAN.Location = New System.Drawing.Point(1034, 387)
        Me.txt_ArtNeuEAN.MaxLength = 255
        Me.txt_ArtNeuEAN.Name = "txt_ArtNeuEAN"
        Me.txt_ArtNeuEAN.Size = New System.Drawing.Size(38, 20)
        Me.txt_ArtNeuEAN.TabIndex = 337
        Me.txt_ArtNeuEAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ArtNeuEAN.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Gray
        Me.Label46.Location = New System.Drawing.Point(1031, 372)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(78, 13)
        Me.Label46.TabIndex = 336
        Me.Label46.Text = "EANPlatzhalter"
        Me.Label46.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(1030, 335)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(95, 13)
        Me.Label33.TabIndex = 335
        Me.Label33.Text = "GewichtPlatzhalter"
        Me.Label33.Visible = False
        '
        'txt_ArtNeuGewicht
        '
        Me.txt_ArtNeuGewicht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ArtNeuGewicht.Location = New System.Drawing.Point(1033, 348)
        Me.txt_ArtNeuGewicht.MaxLength = 255
        Me.txt_ArtNeuGewicht.Name = "txt_ArtNeuGewicht"
        Me.txt_ArtNeuGewicht.Size = New System.Drawing.Size(38, 20)
        Me.txt_ArtNeuGewicht.TabIndex = 334
        Me.txt_ArtNeuGewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ArtNeuGewicht.Visible = False
        '
        'btn_MailenImAuftrag
        '
        Me.btn_MailenImAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_MailenImAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MailenImAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_MailenImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MailenImAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MailenImAuftrag.Image = Global.TelreNo.My.Resources.Resources.EmailIconFuerListview
        Me.btn_MailenImAuftrag.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_MailenImAuftrag.Location = New System.Drawing.Point(900, 562)
        Me.btn_MailenImAuftrag.Name = "btn_MailenImAuftrag"
        Me.btn_MailenImAuftrag.Size = New System.Drawing.Size(118, 29)
        Me.btn_MailenImAuftrag.TabIndex = 333
        Me.btn_MailenImAuftrag.Text = " mailen"
        Me.btn_MailenImAuftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MailenImAuftrag.UseVisualStyleBackColor = False
        '
        'PictureBox_GoogleMapsA
        '
        Me.PictureBox_GoogleMapsA.Image = Global.TelreNo.My.Resources.Resources.pointsmall
        Me.PictureBox_GoogleMapsA.Location = New System.Drawing.Point(422, 148)
        Me.PictureBox_GoogleMapsA.Name = "PictureBox_GoogleMapsA"
        Me.PictureBox_GoogleMapsA.Size = New System.Drawing.Size(12, 16)
        Me.PictureBox_GoogleMapsA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_GoogleMapsA.TabIndex = 332
        Me.PictureBox_GoogleMapsA.TabStop = False
        '
        'btn_WiedervorlageAuftrag
        '
        Me.btn_WiedervorlageAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_WiedervorlageAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WiedervorlageAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WiedervorlageAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WiedervorlageAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WiedervorlageAuftrag.Image = Global.TelreNo.My.Resources.Resources.uhrschwarz12
        Me.btn_WiedervorlageAuftrag.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_WiedervorlageAuftrag.Location = New System.Drawing.Point(20, 446)
        Me.btn_WiedervorlageAuftrag.Name = "btn_WiedervorlageAuftrag"
        Me.btn_WiedervorlageAuftrag.Size = New System.Drawing.Size(24, 24)
        Me.btn_WiedervorlageAuftrag.TabIndex = 331
        Me.btn_WiedervorlageAuftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WiedervorlageAuftrag.UseVisualStyleBackColor = False
        '
        'Txt_ArtNeuArtikeltext
        '
        Me.Txt_ArtNeuArtikeltext.Location = New System.Drawing.Point(64, 405)
        Me.Txt_ArtNeuArtikeltext.MaxLength = 20055
        Me.Txt_ArtNeuArtikeltext.Multiline = True
        Me.Txt_ArtNeuArtikeltext.Name = "Txt_ArtNeuArtikeltext"
        Me.Txt_ArtNeuArtikeltext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_ArtNeuArtikeltext.Size = New System.Drawing.Size(387, 66)
        Me.Txt_ArtNeuArtikeltext.TabIndex = 965
        '
        'lbl_ArtNrPlatzhalter
        '
        Me.lbl_ArtNrPlatzhalter.AutoSize = True
        Me.lbl_ArtNrPlatzhalter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ArtNrPlatzhalter.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ArtNrPlatzhalter.Location = New System.Drawing.Point(1033, 301)
        Me.lbl_ArtNrPlatzhalter.Name = "lbl_ArtNrPlatzhalter"
        Me.lbl_ArtNrPlatzhalter.Size = New System.Drawing.Size(95, 13)
        Me.lbl_ArtNrPlatzhalter.TabIndex = 128
        Me.lbl_ArtNrPlatzhalter.Text = "StdPreisPlatzhalter"
        Me.lbl_ArtNrPlatzhalter.Visible = False
        '
        'btn_addseriennummer
        '
        Me.btn_addseriennummer.BackColor = System.Drawing.Color.White
        Me.btn_addseriennummer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_addseriennummer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_addseriennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_addseriennummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_addseriennummer.Location = New System.Drawing.Point(828, 448)
        Me.btn_addseriennummer.Name = "btn_addseriennummer"
        Me.btn_addseriennummer.Size = New System.Drawing.Size(155, 25)
        Me.btn_addseriennummer.TabIndex = 145
        Me.btn_addseriennummer.Text = "Seriennummer ändern"
        Me.btn_addseriennummer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_addseriennummer.UseVisualStyleBackColor = False
        Me.btn_addseriennummer.Visible = False
        '
        'lbl_AuftragStatus
        '
        Me.lbl_AuftragStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AuftragStatus.ForeColor = System.Drawing.Color.LimeGreen
        Me.lbl_AuftragStatus.Location = New System.Drawing.Point(18, 47)
        Me.lbl_AuftragStatus.Name = "lbl_AuftragStatus"
        Me.lbl_AuftragStatus.Size = New System.Drawing.Size(175, 26)
        Me.lbl_AuftragStatus.TabIndex = 94
        Me.lbl_AuftragStatus.Text = "neu, ungespeichert"
        '
        'lbl_neuerauftragTitel
        '
        Me.lbl_neuerauftragTitel.AutoSize = True
        Me.lbl_neuerauftragTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_neuerauftragTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_neuerauftragTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_neuerauftragTitel.Name = "lbl_neuerauftragTitel"
        Me.lbl_neuerauftragTitel.Size = New System.Drawing.Size(102, 31)
        Me.lbl_neuerauftragTitel.TabIndex = 0
        Me.lbl_neuerauftragTitel.Text = "Auftrag"
        '
        'btn_UIDpruefungImAuftrag
        '
        Me.btn_UIDpruefungImAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_UIDpruefungImAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_UIDpruefungImAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_UIDpruefungImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_UIDpruefungImAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_UIDpruefungImAuftrag.Location = New System.Drawing.Point(246, 172)
        Me.btn_UIDpruefungImAuftrag.Name = "btn_UIDpruefungImAuftrag"
        Me.btn_UIDpruefungImAuftrag.Size = New System.Drawing.Size(58, 20)
        Me.btn_UIDpruefungImAuftrag.TabIndex = 144
        Me.btn_UIDpruefungImAuftrag.Text = "check"
        Me.btn_UIDpruefungImAuftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_UIDpruefungImAuftrag.UseVisualStyleBackColor = False
        '
        'Panel_AddArtikelDetails
        '
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuNormalpreis)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Label_StandardPreisNormalpreis)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuSteuer)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Label35)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuSeriennummer)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Label64)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.lbl_ArtNeuInfos)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuEK)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.lbl_ek)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuRabatt)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Label61)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuPreis)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Label60)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuEinheit)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Label59)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Txt_ArtNeuMenge)
        Me.Panel_AddArtikelDetails.Controls.Add(Me.Label55)
        Me.Panel_AddArtikelDetails.Location = New System.Drawing.Point(12, 339)
        Me.Panel_AddArtikelDetails.Name = "Panel_AddArtikelDetails"
        Me.Panel_AddArtikelDetails.Size = New System.Drawing.Size(549, 42)
        Me.Panel_AddArtikelDetails.TabIndex = 141
        '
        'Txt_ArtNeuNormalpreis
        '
        Me.Txt_ArtNeuNormalpreis.ContextMenuStrip = Me.ContextMenuPreis
        Me.Txt_ArtNeuNormalpreis.Location = New System.Drawing.Point(309, 16)
        Me.Txt_ArtNeuNormalpreis.Name = "Txt_ArtNeuNormalpreis"
        Me.Txt_ArtNeuNormalpreis.Size = New System.Drawing.Size(46, 20)
        Me.Txt_ArtNeuNormalpreis.TabIndex = 962
        Me.Txt_ArtNeuNormalpreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ContextMenuPreis
        '
        Me.ContextMenuPreis.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BruttopreisUndSteuerEingebenToolStripMenuItem})
        Me.ContextMenuPreis.Name = "ContextMenuPreis"
        Me.ContextMenuPreis.Size = New System.Drawing.Size(245, 26)
        '
        'BruttopreisUndSteuerEingebenToolStripMenuItem
        '
        Me.BruttopreisUndSteuerEingebenToolStripMenuItem.Name = "BruttopreisUndSteuerEingebenToolStripMenuItem"
        Me.BruttopreisUndSteuerEingebenToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.BruttopreisUndSteuerEingebenToolStripMenuItem.Text = "Bruttopreis und Steuer eingeben"
        '
        'Label_StandardPreisNormalpreis
        '
        Me.Label_StandardPreisNormalpreis.AutoSize = True
        Me.Label_StandardPreisNormalpreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StandardPreisNormalpreis.ForeColor = System.Drawing.Color.Gray
        Me.Label_StandardPreisNormalpreis.Location = New System.Drawing.Point(306, 0)
        Me.Label_StandardPreisNormalpreis.Name = "Label_StandardPreisNormalpreis"
        Me.Label_StandardPreisNormalpreis.Size = New System.Drawing.Size(46, 13)
        Me.Label_StandardPreisNormalpreis.TabIndex = 319
        Me.Label_StandardPreisNormalpreis.Text = "StdPreis"
        '
        'Txt_ArtNeuSteuer
        '
        Me.Txt_ArtNeuSteuer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_ArtNeuSteuer.Location = New System.Drawing.Point(260, 16)
        Me.Txt_ArtNeuSteuer.MaxLength = 255
        Me.Txt_ArtNeuSteuer.Name = "Txt_ArtNeuSteuer"
        Me.Txt_ArtNeuSteuer.Size = New System.Drawing.Size(46, 20)
        Me.Txt_ArtNeuSteuer.TabIndex = 961
        Me.Txt_ArtNeuSteuer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(258, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 13)
        Me.Label35.TabIndex = 126
        Me.Label35.Text = "Steuer"
        '
        'Txt_ArtNeuSeriennummer
        '
        Me.Txt_ArtNeuSeriennummer.Location = New System.Drawing.Point(358, 16)
        Me.Txt_ArtNeuSeriennummer.MaxLength = 255
        Me.Txt_ArtNeuSeriennummer.Name = "Txt_ArtNeuSeriennummer"
        Me.Txt_ArtNeuSeriennummer.Size = New System.Drawing.Size(183, 20)
        Me.Txt_ArtNeuSeriennummer.TabIndex = 963
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Gray
        Me.Label64.Location = New System.Drawing.Point(356, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(74, 13)
        Me.Label64.TabIndex = 116
        Me.Label64.Text = "Seriennummer"
        '
        'lbl_ArtNeuInfos
        '
        Me.lbl_ArtNeuInfos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ArtNeuInfos.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ArtNeuInfos.Location = New System.Drawing.Point(381, 0)
        Me.lbl_ArtNeuInfos.Name = "lbl_ArtNeuInfos"
        Me.lbl_ArtNeuInfos.Size = New System.Drawing.Size(159, 13)
        Me.lbl_ArtNeuInfos.TabIndex = 114
        Me.lbl_ArtNeuInfos.Text = "Normalpreis"
        Me.lbl_ArtNeuInfos.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_ArtNeuEK
        '
        Me.Txt_ArtNeuEK.BackColor = System.Drawing.Color.White
        Me.Txt_ArtNeuEK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_ArtNeuEK.Location = New System.Drawing.Point(206, 16)
        Me.Txt_ArtNeuEK.MaxLength = 255
        Me.Txt_ArtNeuEK.Name = "Txt_ArtNeuEK"
        Me.Txt_ArtNeuEK.Size = New System.Drawing.Size(49, 20)
        Me.Txt_ArtNeuEK.TabIndex = 960
        Me.Txt_ArtNeuEK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ek
        '
        Me.lbl_ek.AutoSize = True
        Me.lbl_ek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ek.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ek.Location = New System.Drawing.Point(206, 0)
        Me.lbl_ek.Name = "lbl_ek"
        Me.lbl_ek.Size = New System.Drawing.Size(21, 13)
        Me.lbl_ek.TabIndex = 112
        Me.lbl_ek.Text = "EK"
        '
        'Txt_ArtNeuRabatt
        '
        Me.Txt_ArtNeuRabatt.Location = New System.Drawing.Point(158, 16)
        Me.Txt_ArtNeuRabatt.MaxLength = 255
        Me.Txt_ArtNeuRabatt.Name = "Txt_ArtNeuRabatt"
        Me.Txt_ArtNeuRabatt.Size = New System.Drawing.Size(44, 20)
        Me.Txt_ArtNeuRabatt.TabIndex = 958
        Me.Txt_ArtNeuRabatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(158, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(47, 13)
        Me.Label61.TabIndex = 110
        Me.Label61.Text = "Rabatt%"
        '
        'Txt_ArtNeuPreis
        '
        Me.Txt_ArtNeuPreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ArtNeuPreis.Location = New System.Drawing.Point(93, 16)
        Me.Txt_ArtNeuPreis.MaxLength = 255
        Me.Txt_ArtNeuPreis.Name = "Txt_ArtNeuPreis"
        Me.Txt_ArtNeuPreis.Size = New System.Drawing.Size(61, 20)
        Me.Txt_ArtNeuPreis.TabIndex = 957
        Me.Txt_ArtNeuPreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(91, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(67, 13)
        Me.Label60.TabIndex = 108
        Me.Label60.Text = "Preis/Einheit"
        '
        'Txt_ArtNeuEinheit
        '
        Me.Txt_ArtNeuEinheit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_ArtNeuEinheit.Location = New System.Drawing.Point(51, 16)
        Me.Txt_ArtNeuEinheit.MaxLength = 255
        Me.Txt_ArtNeuEinheit.Name = "Txt_ArtNeuEinheit"
        Me.Txt_ArtNeuEinheit.Size = New System.Drawing.Size(38, 20)
        Me.Txt_ArtNeuEinheit.TabIndex = 956
        Me.Txt_ArtNeuEinheit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(50, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 13)
        Me.Label59.TabIndex = 106
        Me.Label59.Text = "Einheit"
        '
        'Txt_ArtNeuMenge
        '
        Me.Txt_ArtNeuMenge.Location = New System.Drawing.Point(8, 16)
        Me.Txt_ArtNeuMenge.MaxLength = 255
        Me.Txt_ArtNeuMenge.Name = "Txt_ArtNeuMenge"
        Me.Txt_ArtNeuMenge.Size = New System.Drawing.Size(38, 20)
        Me.Txt_ArtNeuMenge.TabIndex = 955
        Me.Txt_ArtNeuMenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Gray
        Me.Label55.Location = New System.Drawing.Point(6, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 13)
        Me.Label55.TabIndex = 104
        Me.Label55.Text = "Menge"
        '
        'ComboBox_Nebenleistungen
        '
        Me.ComboBox_Nebenleistungen.BackColor = System.Drawing.Color.LightGreen
        Me.ComboBox_Nebenleistungen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Nebenleistungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Nebenleistungen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Nebenleistungen.FormattingEnabled = True
        Me.ComboBox_Nebenleistungen.Location = New System.Drawing.Point(5, 287)
        Me.ComboBox_Nebenleistungen.Name = "ComboBox_Nebenleistungen"
        Me.ComboBox_Nebenleistungen.Size = New System.Drawing.Size(398, 28)
        Me.ComboBox_Nebenleistungen.TabIndex = 140
        Me.ComboBox_Nebenleistungen.Visible = False
        '
        'btn_SchickeMailVonAuftragAus
        '
        Me.btn_SchickeMailVonAuftragAus.BackColor = System.Drawing.Color.White
        Me.btn_SchickeMailVonAuftragAus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SchickeMailVonAuftragAus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SchickeMailVonAuftragAus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SchickeMailVonAuftragAus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SchickeMailVonAuftragAus.Image = Global.TelreNo.My.Resources.Resources.icon_mail_weisserhintergrund
        Me.btn_SchickeMailVonAuftragAus.Location = New System.Drawing.Point(409, 241)
        Me.btn_SchickeMailVonAuftragAus.Name = "btn_SchickeMailVonAuftragAus"
        Me.btn_SchickeMailVonAuftragAus.Size = New System.Drawing.Size(29, 20)
        Me.btn_SchickeMailVonAuftragAus.TabIndex = 139
        Me.btn_SchickeMailVonAuftragAus.UseVisualStyleBackColor = False
        '
        'btn_AuftragSpeichern
        '
        Me.btn_AuftragSpeichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_AuftragSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_AuftragSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragSpeichern.ForeColor = System.Drawing.Color.White
        Me.btn_AuftragSpeichern.Image = Global.TelreNo.My.Resources.Resources.floppyicon161
        Me.btn_AuftragSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AuftragSpeichern.Location = New System.Drawing.Point(900, 594)
        Me.btn_AuftragSpeichern.Name = "btn_AuftragSpeichern"
        Me.btn_AuftragSpeichern.Size = New System.Drawing.Size(118, 45)
        Me.btn_AuftragSpeichern.TabIndex = 328
        Me.btn_AuftragSpeichern.Text = "  speichern"
        Me.btn_AuftragSpeichern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragSpeichern.UseVisualStyleBackColor = False
        '
        'TabControl_Auftrag
        '
        Me.TabControl_Auftrag.Controls.Add(Me.TabPage1)
        Me.TabControl_Auftrag.Controls.Add(Me.TabPage2)
        Me.TabControl_Auftrag.Controls.Add(Me.TabPage3)
        Me.TabControl_Auftrag.Controls.Add(Me.TabPage4)
        Me.TabControl_Auftrag.Controls.Add(Me.TabPage5)
        Me.TabControl_Auftrag.Location = New System.Drawing.Point(18, 493)
        Me.TabControl_Auftrag.Name = "TabControl_Auftrag"
        Me.TabControl_Auftrag.SelectedIndex = 0
        Me.TabControl_Auftrag.Size = New System.Drawing.Size(863, 150)
        Me.TabControl_Auftrag.TabIndex = 138
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.btn_IGTextStandard)
        Me.TabPage1.Controls.Add(Me.DateTimePicker_Faelligkeit)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.Label172)
        Me.TabPage1.Controls.Add(Me.TextBox_Rabatt)
        Me.TabPage1.Controls.Add(Me.btn_RabattAufalles)
        Me.TabPage1.Controls.Add(Me.ComboBox_IGTexte)
        Me.TabPage1.Controls.Add(Me.lbl_IGTEXT)
        Me.TabPage1.Controls.Add(Me.btn_ZuAbrechnung)
        Me.TabPage1.Controls.Add(Me.btn_StandardZahlungskonditionenimAuftrag)
        Me.TabPage1.Controls.Add(Me.lbl_SummenbildungAuftrag)
        Me.TabPage1.Controls.Add(Me.Label67)
        Me.TabPage1.Controls.Add(Me.ComboBox_Zahlart)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.ComboBox_Lieferart)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.ComboBox_Zahlungsbedingungen)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(855, 124)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Zahlungsbedingungen, Rabatte  und Endbetrag"
        '
        'btn_IGTextStandard
        '
        Me.btn_IGTextStandard.BackColor = System.Drawing.Color.White
        Me.btn_IGTextStandard.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_IGTextStandard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_IGTextStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_IGTextStandard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_IGTextStandard.Location = New System.Drawing.Point(794, 84)
        Me.btn_IGTextStandard.Name = "btn_IGTextStandard"
        Me.btn_IGTextStandard.Size = New System.Drawing.Size(35, 20)
        Me.btn_IGTextStandard.TabIndex = 334
        Me.btn_IGTextStandard.Text = "Std."
        Me.btn_IGTextStandard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_IGTextStandard, "Diesen IG-Text als Standard festlegen")
        Me.btn_IGTextStandard.UseVisualStyleBackColor = False
        '
        'DateTimePicker_Faelligkeit
        '
        Me.DateTimePicker_Faelligkeit.CustomFormat = ""
        Me.DateTimePicker_Faelligkeit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_Faelligkeit.Location = New System.Drawing.Point(113, 16)
        Me.DateTimePicker_Faelligkeit.Name = "DateTimePicker_Faelligkeit"
        Me.DateTimePicker_Faelligkeit.Size = New System.Drawing.Size(133, 20)
        Me.DateTimePicker_Faelligkeit.TabIndex = 333
        Me.DateTimePicker_Faelligkeit.Value = New Date(2018, 10, 1, 13, 21, 6, 0)
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Gray
        Me.Label72.Location = New System.Drawing.Point(6, 18)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(51, 13)
        Me.Label72.TabIndex = 332
        Me.Label72.Text = "Fälligkeit:"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Gray
        Me.Label172.Location = New System.Drawing.Point(814, 13)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(15, 13)
        Me.Label172.TabIndex = 331
        Me.Label172.Text = "%"
        '
        'TextBox_Rabatt
        '
        Me.TextBox_Rabatt.Location = New System.Drawing.Point(761, 10)
        Me.TextBox_Rabatt.MaxLength = 3
        Me.TextBox_Rabatt.Name = "TextBox_Rabatt"
        Me.TextBox_Rabatt.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_Rabatt.TabIndex = 330
        Me.TextBox_Rabatt.Text = "0,00"
        Me.TextBox_Rabatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_RabattAufalles
        '
        Me.btn_RabattAufalles.BackColor = System.Drawing.Color.White
        Me.btn_RabattAufalles.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RabattAufalles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RabattAufalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RabattAufalles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_RabattAufalles.Location = New System.Drawing.Point(761, 36)
        Me.btn_RabattAufalles.Name = "btn_RabattAufalles"
        Me.btn_RabattAufalles.Size = New System.Drawing.Size(68, 39)
        Me.btn_RabattAufalles.TabIndex = 329
        Me.btn_RabattAufalles.Text = "Rabatt auf alles"
        Me.btn_RabattAufalles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_RabattAufalles.UseVisualStyleBackColor = False
        '
        'ComboBox_IGTexte
        '
        Me.ComboBox_IGTexte.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_IGTexte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_IGTexte.FormattingEnabled = True
        Me.ComboBox_IGTexte.Items.AddRange(New Object() {"4300 steuerfreie IG-Lieferung", "4301 Softwaredownload (Übergang der Steuerschuld)", "4301 Leistungsort ist Sitz des Empfängers (Übergang der Steuerschuld)", "4200 Ausfuhrlieferung Drittland / nicht steuerbar", "", "steuerfreie IG-Lieferung", "Softwaredownload (Übergang der Steuerschuld)", "Leistungsort ist Sitz des Empfängers (Übergang der Steuerschuld)", "Ausfuhrlieferung Drittland / nicht steuerbar"})
        Me.ComboBox_IGTexte.Location = New System.Drawing.Point(478, 84)
        Me.ComboBox_IGTexte.Name = "ComboBox_IGTexte"
        Me.ComboBox_IGTexte.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox_IGTexte.TabIndex = 96
        '
        'lbl_IGTEXT
        '
        Me.lbl_IGTEXT.AutoSize = True
        Me.lbl_IGTEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IGTEXT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_IGTEXT.Location = New System.Drawing.Point(417, 86)
        Me.lbl_IGTEXT.Name = "lbl_IGTEXT"
        Me.lbl_IGTEXT.Size = New System.Drawing.Size(49, 15)
        Me.lbl_IGTEXT.TabIndex = 98
        Me.lbl_IGTEXT.Text = "IG-Text:"
        '
        'btn_ZuAbrechnung
        '
        Me.btn_ZuAbrechnung.BackColor = System.Drawing.Color.White
        Me.btn_ZuAbrechnung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZuAbrechnung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ZuAbrechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ZuAbrechnung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZuAbrechnung.Location = New System.Drawing.Point(370, 85)
        Me.btn_ZuAbrechnung.Name = "btn_ZuAbrechnung"
        Me.btn_ZuAbrechnung.Size = New System.Drawing.Size(26, 20)
        Me.btn_ZuAbrechnung.TabIndex = 328
        Me.btn_ZuAbrechnung.Text = "→"
        Me.btn_ZuAbrechnung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_ZuAbrechnung, "Wechseln zu Bezahlen")
        Me.btn_ZuAbrechnung.UseVisualStyleBackColor = False
        '
        'btn_StandardZahlungskonditionenimAuftrag
        '
        Me.btn_StandardZahlungskonditionenimAuftrag.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_StandardZahlungskonditionenimAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_StandardZahlungskonditionenimAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_StandardZahlungskonditionenimAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_StandardZahlungskonditionenimAuftrag.ForeColor = System.Drawing.Color.White
        Me.btn_StandardZahlungskonditionenimAuftrag.Location = New System.Drawing.Point(255, 14)
        Me.btn_StandardZahlungskonditionenimAuftrag.Name = "btn_StandardZahlungskonditionenimAuftrag"
        Me.btn_StandardZahlungskonditionenimAuftrag.Size = New System.Drawing.Size(113, 21)
        Me.btn_StandardZahlungskonditionenimAuftrag.TabIndex = 117
        Me.btn_StandardZahlungskonditionenimAuftrag.Text = "automatisch"
        Me.btn_StandardZahlungskonditionenimAuftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_StandardZahlungskonditionenimAuftrag.UseVisualStyleBackColor = False
        '
        'lbl_SummenbildungAuftrag
        '
        Me.lbl_SummenbildungAuftrag.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_SummenbildungAuftrag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_SummenbildungAuftrag.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SummenbildungAuftrag.ForeColor = System.Drawing.Color.Green
        Me.lbl_SummenbildungAuftrag.Location = New System.Drawing.Point(418, 11)
        Me.lbl_SummenbildungAuftrag.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_SummenbildungAuftrag.Name = "lbl_SummenbildungAuftrag"
        Me.lbl_SummenbildungAuftrag.Size = New System.Drawing.Size(323, 64)
        Me.lbl_SummenbildungAuftrag.TabIndex = 97
        Me.lbl_SummenbildungAuftrag.Text = "Netto Artikelpositionen      0,000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Positionsrabatt:      0,0000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Umsatzsteuer        0,000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rechnungsbetrag     0,000"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Gray
        Me.Label67.Location = New System.Drawing.Point(6, 84)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(43, 13)
        Me.Label67.TabIndex = 76
        Me.Label67.Text = "Zahlart:"
        '
        'ComboBox_Zahlart
        '
        Me.ComboBox_Zahlart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Zahlart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Zahlart.FormattingEnabled = True
        Me.ComboBox_Zahlart.Items.AddRange(New Object() {"Barzahlung", "PayPal", "EC-Karte", "Kreditkarte", "Banküberweisung", "Nachnahme", "Amazon Payment", "Shop Payment", "Gutschrift", "Sonstige"})
        Me.ComboBox_Zahlart.Location = New System.Drawing.Point(113, 85)
        Me.ComboBox_Zahlart.Name = "ComboBox_Zahlart"
        Me.ComboBox_Zahlart.Size = New System.Drawing.Size(255, 21)
        Me.ComboBox_Zahlart.TabIndex = 327
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Gray
        Me.Label63.Location = New System.Drawing.Point(7, 63)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(61, 13)
        Me.Label63.TabIndex = 74
        Me.Label63.Text = "Versandart:"
        '
        'ComboBox_Lieferart
        '
        Me.ComboBox_Lieferart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Lieferart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Lieferart.FormattingEnabled = True
        Me.ComboBox_Lieferart.Location = New System.Drawing.Point(113, 62)
        Me.ComboBox_Lieferart.Name = "ComboBox_Lieferart"
        Me.ComboBox_Lieferart.Size = New System.Drawing.Size(255, 21)
        Me.ComboBox_Lieferart.TabIndex = 326
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(6, 41)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(104, 13)
        Me.Label47.TabIndex = 72
        Me.Label47.Text = "Zahlungsbedingung:"
        '
        'ComboBox_Zahlungsbedingungen
        '
        Me.ComboBox_Zahlungsbedingungen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Zahlungsbedingungen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Zahlungsbedingungen.FormattingEnabled = True
        Me.ComboBox_Zahlungsbedingungen.Location = New System.Drawing.Point(113, 39)
        Me.ComboBox_Zahlungsbedingungen.Name = "ComboBox_Zahlungsbedingungen"
        Me.ComboBox_Zahlungsbedingungen.Size = New System.Drawing.Size(255, 21)
        Me.ComboBox_Zahlungsbedingungen.TabIndex = 325
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.DateTimePicker_Intern)
        Me.TabPage2.Controls.Add(Me.btn_alsLieferdatum)
        Me.TabPage2.Controls.Add(Me.ComboBox_Schlusstexte)
        Me.TabPage2.Controls.Add(Me.TextBox_AuftragFooter)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(855, 124)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Schlusstext"
        '
        'DateTimePicker_Intern
        '
        Me.DateTimePicker_Intern.CustomFormat = ""
        Me.DateTimePicker_Intern.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_Intern.Location = New System.Drawing.Point(620, 7)
        Me.DateTimePicker_Intern.Name = "DateTimePicker_Intern"
        Me.DateTimePicker_Intern.Size = New System.Drawing.Size(107, 20)
        Me.DateTimePicker_Intern.TabIndex = 338
        Me.DateTimePicker_Intern.Value = New Date(2018, 10, 1, 13, 21, 6, 0)
        '
        'btn_alsLieferdatum
        '
        Me.btn_alsLieferdatum.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_alsLieferdatum.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_alsLieferdatum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_alsLieferdatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_alsLieferdatum.ForeColor = System.Drawing.Color.White
        Me.btn_alsLieferdatum.Location = New System.Drawing.Point(736, 5)
        Me.btn_alsLieferdatum.Name = "btn_alsLieferdatum"
        Me.btn_alsLieferdatum.Size = New System.Drawing.Size(113, 21)
        Me.btn_alsLieferdatum.TabIndex = 337
        Me.btn_alsLieferdatum.Text = "als Lieferdatum"
        Me.btn_alsLieferdatum.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_alsLieferdatum.UseVisualStyleBackColor = False
        '
        'ComboBox_Schlusstexte
        '
        Me.ComboBox_Schlusstexte.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Schlusstexte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Schlusstexte.FormattingEnabled = True
        Me.ComboBox_Schlusstexte.Location = New System.Drawing.Point(84, 6)
        Me.ComboBox_Schlusstexte.Name = "ComboBox_Schlusstexte"
        Me.ComboBox_Schlusstexte.Size = New System.Drawing.Size(524, 21)
        Me.ComboBox_Schlusstexte.TabIndex = 128
        '
        'TextBox_AuftragFooter
        '
        Me.TextBox_AuftragFooter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_AuftragFooter.Location = New System.Drawing.Point(6, 30)
        Me.TextBox_AuftragFooter.Multiline = True
        Me.TextBox_AuftragFooter.Name = "TextBox_AuftragFooter"
        Me.TextBox_AuftragFooter.Size = New System.Drawing.Size(843, 83)
        Me.TextBox_AuftragFooter.TabIndex = 126
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Gray
        Me.Label74.Location = New System.Drawing.Point(6, 12)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(70, 13)
        Me.Label74.TabIndex = 127
        Me.Label74.Text = "Schlusstexte:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.CheckBox_ArchiviertManuell)
        Me.TabPage3.Controls.Add(Me.Label133)
        Me.TabPage3.Controls.Add(Me.btn_AuftragAbrechnenArchivieren)
        Me.TabPage3.Controls.Add(Me.lbl_AndereZahlart)
        Me.TabPage3.Controls.Add(Me.ComboBox_ZahlartAbschluss)
        Me.TabPage3.Controls.Add(Me.btn_AuftragAbrechnenInAuftrag)
        Me.TabPage3.Controls.Add(Me.DateTimePicker_Bezahldatum)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.TextBox_AbschlagsZahlung)
        Me.TabPage3.Controls.Add(Me.Label77)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(855, 124)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Status ändern"
        '
        'CheckBox_ArchiviertManuell
        '
        Me.CheckBox_ArchiviertManuell.AutoSize = True
        Me.CheckBox_ArchiviertManuell.Checked = True
        Me.CheckBox_ArchiviertManuell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_ArchiviertManuell.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ArchiviertManuell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ArchiviertManuell.Location = New System.Drawing.Point(111, 44)
        Me.CheckBox_ArchiviertManuell.Name = "CheckBox_ArchiviertManuell"
        Me.CheckBox_ArchiviertManuell.Size = New System.Drawing.Size(66, 17)
        Me.CheckBox_ArchiviertManuell.TabIndex = 331
        Me.CheckBox_ArchiviertManuell.Text = "archiviert"
        Me.CheckBox_ArchiviertManuell.UseVisualStyleBackColor = True
        Me.CheckBox_ArchiviertManuell.Visible = False
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Gray
        Me.Label133.Location = New System.Drawing.Point(4, 13)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(160, 31)
        Me.Label133.TabIndex = 330
        Me.Label133.Text = "Abrechnung"
        '
        'btn_AuftragAbrechnenArchivieren
        '
        Me.btn_AuftragAbrechnenArchivieren.BackColor = System.Drawing.Color.White
        Me.btn_AuftragAbrechnenArchivieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragAbrechnenArchivieren.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragAbrechnenArchivieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragAbrechnenArchivieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragAbrechnenArchivieren.Location = New System.Drawing.Point(541, 41)
        Me.btn_AuftragAbrechnenArchivieren.Name = "btn_AuftragAbrechnenArchivieren"
        Me.btn_AuftragAbrechnenArchivieren.Size = New System.Drawing.Size(283, 61)
        Me.btn_AuftragAbrechnenArchivieren.TabIndex = 121
        Me.btn_AuftragAbrechnenArchivieren.Text = "Auftrag archivieren"
        Me.btn_AuftragAbrechnenArchivieren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragAbrechnenArchivieren.UseVisualStyleBackColor = False
        '
        'lbl_AndereZahlart
        '
        Me.lbl_AndereZahlart.AutoSize = True
        Me.lbl_AndereZahlart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AndereZahlart.ForeColor = System.Drawing.Color.Gray
        Me.lbl_AndereZahlart.Location = New System.Drawing.Point(263, 23)
        Me.lbl_AndereZahlart.Name = "lbl_AndereZahlart"
        Me.lbl_AndereZahlart.Size = New System.Drawing.Size(140, 13)
        Me.lbl_AndereZahlart.TabIndex = 329
        Me.lbl_AndereZahlart.Text = "Eine andere Zahlart wählen:"
        '
        'ComboBox_ZahlartAbschluss
        '
        Me.ComboBox_ZahlartAbschluss.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_ZahlartAbschluss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_ZahlartAbschluss.FormattingEnabled = True
        Me.ComboBox_ZahlartAbschluss.Items.AddRange(New Object() {"Barzahlung", "PayPal", "EC-Karte", "Kreditkarte", "Banküberweisung", "Nachnahme", "Amazon Payment", "Shop Payment", "Gutschrift", "Sonstige"})
        Me.ComboBox_ZahlartAbschluss.Location = New System.Drawing.Point(436, 20)
        Me.ComboBox_ZahlartAbschluss.Name = "ComboBox_ZahlartAbschluss"
        Me.ComboBox_ZahlartAbschluss.Size = New System.Drawing.Size(401, 21)
        Me.ComboBox_ZahlartAbschluss.TabIndex = 328
        '
        'btn_AuftragAbrechnenInAuftrag
        '
        Me.btn_AuftragAbrechnenInAuftrag.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_AuftragAbrechnenInAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragAbrechnenInAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragAbrechnenInAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragAbrechnenInAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragAbrechnenInAuftrag.Location = New System.Drawing.Point(263, 49)
        Me.btn_AuftragAbrechnenInAuftrag.Name = "btn_AuftragAbrechnenInAuftrag"
        Me.btn_AuftragAbrechnenInAuftrag.Size = New System.Drawing.Size(574, 61)
        Me.btn_AuftragAbrechnenInAuftrag.TabIndex = 122
        Me.btn_AuftragAbrechnenInAuftrag.Text = "  Barzahlung"
        Me.btn_AuftragAbrechnenInAuftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragAbrechnenInAuftrag.UseVisualStyleBackColor = False
        '
        'DateTimePicker_Bezahldatum
        '
        Me.DateTimePicker_Bezahldatum.CustomFormat = ""
        Me.DateTimePicker_Bezahldatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_Bezahldatum.Location = New System.Drawing.Point(111, 66)
        Me.DateTimePicker_Bezahldatum.Name = "DateTimePicker_Bezahldatum"
        Me.DateTimePicker_Bezahldatum.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker_Bezahldatum.TabIndex = 116
        Me.DateTimePicker_Bezahldatum.Value = New Date(2018, 10, 1, 13, 21, 6, 0)
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Gray
        Me.Label69.Location = New System.Drawing.Point(6, 69)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(71, 13)
        Me.Label69.TabIndex = 115
        Me.Label69.Text = "Bezahldatum:"
        '
        'TextBox_AbschlagsZahlung
        '
        Me.TextBox_AbschlagsZahlung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_AbschlagsZahlung.Enabled = False
        Me.TextBox_AbschlagsZahlung.Location = New System.Drawing.Point(111, 89)
        Me.TextBox_AbschlagsZahlung.Name = "TextBox_AbschlagsZahlung"
        Me.TextBox_AbschlagsZahlung.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_AbschlagsZahlung.TabIndex = 101
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Gray
        Me.Label77.Location = New System.Drawing.Point(6, 91)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(96, 13)
        Me.Label77.TabIndex = 100
        Me.Label77.Text = "Barbelegssummen:"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.btn_MahnLangtextaendern3)
        Me.TabPage4.Controls.Add(Me.btn_MahnLangtextaendern2)
        Me.TabPage4.Controls.Add(Me.btn_MahnLangtextaendern1)
        Me.TabPage4.Controls.Add(Me.CheckBox_MahnungLangtextDrucken)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.ComboBox_FormularMahnung3)
        Me.TabPage4.Controls.Add(Me.ComboBox_FormularMahnung2)
        Me.TabPage4.Controls.Add(Me.ComboBox_FormularMahnung1)
        Me.TabPage4.Controls.Add(Me.btn_MahnungMailen3)
        Me.TabPage4.Controls.Add(Me.btn_MahnungMailen2)
        Me.TabPage4.Controls.Add(Me.btn_MahnungMailen1)
        Me.TabPage4.Controls.Add(Me.btn_delMahnDatum3)
        Me.TabPage4.Controls.Add(Me.TextBox_Mahndatum3)
        Me.TabPage4.Controls.Add(Me.btn_SetMahnDatum3)
        Me.TabPage4.Controls.Add(Me.Label80)
        Me.TabPage4.Controls.Add(Me.btn_delMahnDatum2)
        Me.TabPage4.Controls.Add(Me.TextBox_Mahndatum2)
        Me.TabPage4.Controls.Add(Me.btn_SetMahnDatum2)
        Me.TabPage4.Controls.Add(Me.Label79)
        Me.TabPage4.Controls.Add(Me.btn_delMahnDatum1)
        Me.TabPage4.Controls.Add(Me.TextBox_Mahndatum1)
        Me.TabPage4.Controls.Add(Me.btn_SetMahnDatum1)
        Me.TabPage4.Controls.Add(Me.CheckBox_Mahnungdurchgefuehrt)
        Me.TabPage4.Controls.Add(Me.Label76)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(855, 124)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Mahnwesen"
        '
        'btn_MahnLangtextaendern3
        '
        Me.btn_MahnLangtextaendern3.BackColor = System.Drawing.Color.White
        Me.btn_MahnLangtextaendern3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnLangtextaendern3.FlatStyle = System.Windows.Forms.FlatStyle.Popup

    End Sub

End Class
